Imports System.Runtime.InteropServices  ' for sound mayday
Imports System.Globalization  ' for culture info for decimal and time separator

Partial Public Class Configuratie
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private WithEvents ConfigSound As New Sound

    ' clipboard for one day column of LestijdGrid, and the Esc flag of Tijdpakker
    Dim LTDagClipbord(0) As String
    Dim EscFlag As Boolean = False

    ''' <summary>
    ''' VB declares upper bounds, so this holds 241 flags, indexes 0 to 240; the buffers below
    ''' likewise get one extra slot.
    ''' </summary>
    Private KopieABCheckKolom(240) As Boolean
    Private KopieGrpCheckKolom(48) As Boolean
    Private KopieABRegel(50) As String
    Private KopieABGrpRegel(50) As String

    Private ScanLoop As Boolean = False

    Private NTTTelling(255) As Integer ' NTT histogram: hits per measured value 0..255

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are freed only on an explicit Dispose, never from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
