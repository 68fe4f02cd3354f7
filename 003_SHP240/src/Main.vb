Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Microsoft.Win32.SafeHandles
Imports System.IO.Ports
Imports System.Management
Imports System.Drawing
Imports System.Drawing.Imaging

Partial Friend Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, never from the
        ' finalizer, where they may already be finalized.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form must always be disposed, whichever path was taken above.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents SecondsTimer As System.Windows.Forms.Timer
    Public WithEvents LedTimer As System.Windows.Forms.Timer
    Public WithEvents DisplayNummer As System.Windows.Forms.Label

    Private Property S As New Sound
    Public MonitorState As Integer = -1
#Region "Load / Unload / Resize / Config"

    Public Sub New()
        InitializeComponent()
    End Sub

    Dim ForgetFirstClick As Boolean = False

    Dim NTPTime As New Date
    Dim NTPTimeOut As Int32 = 0

#Region "Buffers/Arrays / Declaration"

    Public RingtoneAbort As Boolean = False

#End Region

#Region "Keyboard"

#Region "Perform HIDSKEYS logical route"
    ''' <summary>
    ''' Kept in a field so the callback delegate stays reachable for the life of the form; a
    ''' delegate passed to native code can otherwise be collected while still in use.
    ''' </summary>
    Dim proc As New LowLevelKeyboardProcDelegate(AddressOf HookCallback)

#End Region

#End Region


#End Region

#Region "Serial Communication / Cross Function Comm"

    'Buffers
    Dim RecieveDataByte(100) As Byte            '= Recieve Buffer to fill at the incomming datareceivedevent
    Dim KaartPatroon(5) As Byte                 '= data buffer for the relay status

    'Arrays
    Dim HaakArrayKopie(10) As Boolean           ' Slave haak status
    ''' <summary>
    ''' VB array bounds are upper indices, so (3 - 1) gives three elements, 0 to 2.
    ''' </summary>
    Dim TstHaakCopy(3 - 1) As Boolean           ' Master haakstatus
    Dim O50VArrayKopie(10) As Boolean           ' O Relays uitgang 50V status
    Dim OToestelArrayKopie(10) As Boolean       ' O Relays uitgang LD-relays status
    Dim EHaakArrayKopie(10) As Boolean          ' Ext Slave haak status
    Dim TstEHaakCopy(3 - 1) As Boolean          ' EXt Master haak status
    Dim CpuInput() As Boolean = {False, True, True}
    'Master inputs
    Dim CpuInputCopy(3 - 1) As Boolean          ' Master inputs status
    Dim TelInput(5 - 1) As Boolean              ' Handset input status
    Dim TelInputCopy(5 - 1) As Boolean          ' Handset input  backup
    ''' <summary>
    ''' A bound of -1 makes an empty array of length 0 rather than Nothing, so Length and ReDim
    ''' Preserve work on it at once.
    ''' </summary>
    Dim WachtrijArray(-1) As Integer            ' Queue buffer

    'Flags
    Dim OnlineFlag As Boolean = False
    Dim LastOToestel As Integer = 0
    Dim CurCallTone As String = ""              ' MIDI/WAVE
    Dim CalltoneFLname As String = ""           ' Filename of the calltone
    Dim RXLedOn As Boolean = False              'Data LED flag
    Dim TXLedOn As Boolean = False              'Data LED flag

#End Region

#Region "ON/OFF-HOOK / LD-Contact / Loudspeaker control"
    ''' <summary>
    ''' Bound 240 gives 241 elements, indices 0 to 240.
    ''' </summary>
    Dim KopieToestelBits(240) As Boolean
    Dim Kopie50vBits(240) As Boolean
    Dim KopieLgrpBits(48) As Boolean
    Dim MousePointer As Boolean = True
    Dim HookchangeFlag As Boolean = False
    Dim SendBusy As Boolean = False
    Dim LijnTestCardPointer As Integer = 1
    Dim LijnTestPos As Integer = 1
    Dim LijnTestTryAgain As Boolean = False
    Dim LijnTestBusy As Boolean = False
    Dim CheckRXBuffersize As Integer = 0
    Dim OnlineMinutes As Integer = 10
    Dim OffhookMinutes As Integer = 10
    Dim GroupAutoOff As Boolean = False
    Dim GroupAutoOffPos As Integer = 0
#End Region

#Region "Clock"
    Public MinuteP As New Bitmap(My.Resources.Minute)
    Public SecondP As New Bitmap(My.Resources.Second)
    Public HourP As New Bitmap(My.Resources.Hour)
    Public CenterP As New Bitmap(My.Resources.center)
    Public TMPIMG As New Bitmap(376, 376)
    ''' <summary>
    ''' Field initializers run in declaration order, so TMPIMG must stay above this line or
    ''' FromImage would receive Nothing.
    ''' </summary>
    Public Graph As Graphics = Graphics.FromImage(TMPIMG)
    Public DrawString As String = ""
#End Region

#Region "MISC: Hotline netwerken"


    Public SetAnotherCall As Boolean = False
    Public ResetAnotherCall As Boolean = False


#End Region

#Region "Check CPU Serial is Secure USB key"
    ''' <summary>
    ''' These run as field initializers, before InitializeComponent in New; an exception here stops
    ''' the form from being created.
    ''' </summary>
    Dim CPUserial As String = GetCPUId()
    Dim HDserial As String = GetHDSerial()
    Dim AppNaam As String = "SHP2402718179"
#End Region

#Region "Shutdown / Reboot"

    Dim TempExit As Boolean = False

#End Region

End Class
