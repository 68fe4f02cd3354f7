Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's main form once for all tests, as My.Application starts it, on a UI thread
''' of its own; tests act on it through OnUi and wait for what it shows. The tests run from the
''' program's folder (build-and-test.sh), inside stubs/central/run-with-central.sh, so the form
''' opens the central stand-in's line and reads its files there.
''' </summary>
Friend Module Program
    Private Form As SHP240.Main
    Private ReadOnly Ready As New ManualResetEvent(False)
    ''' <summary>Set when the program's message loop (Application.Run) has ended.</summary>
    Public ReadOnly Ended As New ManualResetEvent(False)

    Public ReadOnly Property Main As SHP240.Main
        Get
            SyncLock Ready
                If Form Is Nothing Then
                    Dim ui As New Thread(Sub()
                                             Form = SHP240.My.MyProject.Forms.Main
                                             AddHandler Form.Shown, Sub() Ready.Set()
                                             Application.Run(Form)
                                             Ended.Set()
                                         End Sub)
                    ui.IsBackground = True
                    ui.SetApartmentState(ApartmentState.STA)
                    ui.Start()
                    Ready.WaitOne(60000)
                End If
            End SyncLock
            Return Form
        End Get
    End Property

    ''' <summary>The configuration dialog's default instance, which holds the settings.</summary>
    Public ReadOnly Property Config As SHP240.Configuratie
        Get
            Return SHP240.My.MyProject.Forms.Configuratie
        End Get
    End Property

    Public Sub OnUi(action As Action)
        Main.Invoke(action)
    End Sub

    Public Function OnUi(Of T)(f As Func(Of T)) As T
        Return CType(Main.Invoke(f), T)
    End Function

    ''' <summary>Waits up to timeoutMs for a condition read on the UI thread.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional timeoutMs As Integer = 5000) As Boolean
        Dim until = Date.Now.AddMilliseconds(timeoutMs)
        Do
            If OnUi(condition) Then Return True
            Thread.Sleep(50)
        Loop While Date.Now < until
        Return False
    End Function

    ''' <summary>Waits for a visible form of the given type (a dialog) and returns it.</summary>
    Public Function WaitForForm(Of T As Form)(Optional timeoutMs As Integer = 5000) As T
        Dim found As T = Nothing
        WaitFor(Function()
                    For Each f As Form In Application.OpenForms
                        If TypeOf f Is T AndAlso f.Visible Then found = CType(f, T) : Return True
                    Next
                    Return False
                End Function, timeoutMs)
        Return found
    End Function

    ''' <summary>Sends a command line to the central stand-in (its FIFO, from CENTRAL_FIFO).</summary>
    Public Sub Central(command As String)
        ' Opened for writing only: Mono's append mode seeks, which a FIFO refuses.
        Using fifo As New IO.FileStream(Environment.GetEnvironmentVariable("CENTRAL_FIFO"), IO.FileMode.Open, IO.FileAccess.Write, IO.FileShare.ReadWrite)
            Dim bytes = Text.Encoding.ASCII.GetBytes(command & vbLf)
            fifo.Write(bytes, 0, bytes.Length)
        End Using
    End Sub
End Module
