' Draws the organisation banner, repaints the current page of 30 station slots from the
' Configuratie address table and the hook, online, mute and selection arrays, and checks
' registration against a key file tied to the CPU and disk serials. It also handles the menu and
' tray icon, polls the connection with retries, shows the NTP result, loops the ringtone on a
' background worker and maps line-card numbers to address bytes. RefreshLokalen always finishes by
' calling CheckSelected, and both derive table rows from PageCounter. DemoMode links the
' registration outcome, the banner text and the connection check.
Imports Microsoft.VisualBasic
Imports AxWAV_Player_Recorder
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports VB = Microsoft.VisualBasic

Partial Friend Class Main
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Volume handed to S.SetVolume when the ringtone starts; RingtoneBackground raises it by one
    ''' each time the device refuses a level.
    ''' </summary>
    Public TelVolume As Integer
    Public RingToneSelect As Integer 'Variabel voor Ringtone keuze
    'Variabelen voor registratie
    'Registratie sleutel formats
    Private Const VALID_CHARACTERS As String = "0123456789ABCDEFGHJKLMNPQRSTUVWXYZ"
    ''' <summary>
    ''' Digits-only alphabet for the numeric request-code parts.
    ''' </summary>
    Private Const VALID_NUMMERIC As String = "0123456789"

    ''' <summary>
    ''' Shows PageCounter plus one, so the first page reads 1.
    ''' </summary>
    Friend WithEvents PaginaNr As System.Windows.Forms.Label

    Public Sub SetOrganisatie()
        Dim TekstBrush, SchaduwBrush As SolidBrush
        Dim TekstFont As Font
        Dim G As Graphics
        Dim XPos As Single
        Dim Tekst As String
        ' The banner height is fixed at 43 pixels, which leaves room for the 24-pixel font drawn
        ' at y 8 and its shadow at y 9.
        Dim Bmp As New Bitmap(OrganisatiePic.Width, 43)
        G = Graphics.FromImage(Bmp)
        TekstFont = New Font("Arial", 24, FontStyle.Regular, GraphicsUnit.Pixel)
        TekstBrush = New SolidBrush(Color.Black)
        SchaduwBrush = New SolidBrush(Color.LightGray)
        Tekst = Configuratie.Organisatie.Text
        OrganisatiePic.Image = Bmp
        If DemoMode Then
            TekstBrush.Color = Color.Blue
            SchaduwBrush.Color = Color.LightBlue
            Tekst = "Demomode"
        End If
        ' Centres the text: a 300-pixel box with 100-pixel text gives XPos 100; text wider than
        ' the box gives a negative XPos and is clipped on both sides.
        XPos = (OrganisatiePic.Width - G.MeasureString(Tekst, TekstFont).Width) / 2
        ' The shadow is drawn first, 2 pixels right and 1 down, so the main text covers it.
        G.DrawString(Tekst, TekstFont, SchaduwBrush, XPos + 2, 9)
        G.DrawString(Tekst, TekstFont, TekstBrush, XPos, 8)
        OrganisatiePic.Image = Bmp
    End Sub

    Public Sub RefreshLokalen()
        Dim Index, I, ToestelNr As Integer
        ' A negative page is clamped to the first page before any row index is computed.
        If PageCounter < 0 Then PageCounter = 0
        Index = 0
        Try
            For I = 1 To 30
                ' Str puts a leading space before positive numbers, so Trim is needed to build
                ' names such as "MutePic1".
                Me.Controls("MutePic" & Trim(Str(I))).Visible = False
                Me.Controls("Loknr" & Trim(Str(I))).Text = ""
                Me.Controls("Loknm" & Trim(Str(I))).Text = ""
                Me.Controls("Loknr" & Trim(Str(I))).BackColor = Color.Black
                Me.Controls("Loknr" & Trim(Str(I))).ForeColor = Color.Lime
                LokImageArray(I).Image = Nothing
                ' Zero-based table row for this slot: slot 1 on the second page (PageCounter 1)
                ' maps to row 30.
                Index = I + 30 * PageCounter - 1
                Try
                    ' The station number is read before the range test, so a row past the end of
                    ' the table throws here and the inner Catch leaves the slot blank.
                    ToestelNr = CInt(Configuratie.ABData(0, Index).Value)
                    ' Only rows below MaxAB whose column 1 is checked are shown; And evaluates
                    ' both sides.
                    If Index < Val(Configuratie.MaxAB.Text) And Configuratie.ABData(1, Index).Value = True Then
                        Me.Controls("Loknr" & Trim(Str(I))).Text = CStr(Configuratie.ABData(2, Index).Value)
                        ' Colour precedence: OToestel gives yellow; otherwise off-hook and not
                        ' muted gives red; off-hook and muted gives yellow plus the mute icon;
                        ' on-hook stays black with lime text.
                        If OToestel(ToestelNr) Then
                            Me.Controls("Loknr" & Trim(Str(I))).BackColor = Color.Yellow
                            Me.Controls("Loknr" & Trim(Str(I))).ForeColor = Color.Black
                        Else
                            If Haak(ToestelNr) Then
                                If Not ToestelMute(ToestelNr) Then
                                    Me.Controls("Loknr" & Trim(Str(I))).BackColor = Color.Red
                                    Me.Controls("Loknr" & Trim(Str(I))).ForeColor = Color.Black
                                Else
                                    Me.Controls("Loknr" & Trim(Str(I))).BackColor = Color.Yellow
                                    Me.Controls("Loknr" & Trim(Str(I))).ForeColor = Color.Black
                                    Me.Controls("MutePic" & Trim(Str(I))).Visible = True
                                End If
                            Else
                                Me.Controls("Loknr" & Trim(Str(I))).BackColor = Color.Black
                                Me.Controls("Loknr" & Trim(Str(I))).ForeColor = Color.Lime
                            End If
                        End If
                        Me.Controls("Loknm" & Trim(Str(I))).Text = CStr(Configuratie.ABData(3, Index).Value)
                        ' The halted-phone image appears when either the off-hook table or the
                        ' online table holds 0 for this station.
                        If OffHookTabel(ToestelNr) = 0 Or OnlineTabel(ToestelNr) = 0 Then
                            LokImageArray(I).Image = My.Resources.TelefoonHalt
                        Else
                            LokImageArray(I).Image = My.Resources.telefoon
                        End If
                        ' Lets the UI repaint between slots; other event handlers can run at this
                        ' point.
                        System.Windows.Forms.Application.DoEvents()
                    End If
                    ' This test sits outside the visibility check and overrides the colours with
                    ' yellow on black while the station is on-hook and its auto-answer timer is
                    ' still running.
                    If Not Haak(ToestelNr) And AutoAnswerTimer(ToestelNr) > 0 Then
                        Me.Controls("Loknr" & Trim(Str(I))).BackColor = Color.Black
                        Me.Controls("Loknr" & Trim(Str(I))).ForeColor = Color.Yellow
                    End If
                Catch exLokaal As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        PaginaNr.Text = CStr(PageCounter + 1)
        ' Name-label colours are applied only after every slot has been repainted.
        CheckSelected()
    End Sub

    Public Sub CheckSelected()
        Dim IetsGeselecteerd As Boolean
        Dim LokNr, I, J, K As Integer
        Try
            IetsGeselecteerd = False
            LokNr = -1
            For I = 1 To 30
                ' Guards against rows past the table end; the row is I - 1 + 30 * PageCounter, the
                ' same row RefreshLokalen uses for this slot.
                If I + 30 * PageCounter <= Configuratie.ABData.RowCount Then
                    LokNr = CInt(Configuratie.ABData(0, I - 1 + 30 * PageCounter).Value)
                    ' LokSelected is indexed by the station number from column 0, not by slot or
                    ' row.
                    If Not LokSelected(LokNr) Then
                        ' Unselected names are orange on black, selected ones black on red; any
                        ' exception stops the loop and leaves the remaining labels as they were.
                        Me.Controls("Loknm" & Trim(Str(I))).BackColor = Color.Black
                        Me.Controls("Loknm" & Trim(Str(I))).ForeColor = Color.Orange
                    Else
                        Me.Controls("Loknm" & Trim(Str(I))).BackColor = Color.Red
                        Me.Controls("Loknm" & Trim(Str(I))).ForeColor = Color.Black
                    End If
                Else
                    Me.Controls("Loknm" & Trim(Str(I))).BackColor = Color.Black
                    Me.Controls("Loknm" & Trim(Str(I))).ForeColor = Color.Orange
                End If
            Next
            For J = 1 To 240
                If LokSelected(J) Then IetsGeselecteerd = True
            Next
            For K = 1 To 15
                If GrpSelected(K) Then IetsGeselecteerd = True
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ConfiguratieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguratieToolStripMenuItem.Click

        ' Modal: the main form waits until the configuration dialog closes.
        Configuratie.ShowDialog()
    End Sub
    Private Sub ProgrammaAfsluitenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProgrammaAfsluitenToolStripMenuItem.Click
        ' Only hides the window; the program keeps running and the tray icon or menu item restores
        ' it.
        Visible = False
    End Sub

    Private Sub Afsluiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfsluitenToolStripMenuItem.Click
        If MsgBox("Wilt u het programma SHP240 beeindigen?", MsgBoxStyle.YesNo, "Mededeling") = MsgBoxResult.Yes Then
            ' When a PIN is configured, PINOK is read once the password dialog has closed.
            If Not Configuratie.PIN.Text = "" Then Password.ShowDialog()
            If PINOK Or Configuratie.PIN.Text = "" Then
                ' End skips normal form shutdown, so the tray icon is disposed first to remove it
                ' from the notification area.
                NotifyIcon1.Dispose()
                End
            End If
        End If
    End Sub
    Private Sub PSH60120ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles PSH60120ToolStripMenuItem.Click
        Visible = True
        Me.WindowState = FormWindowState.Normal
    End Sub


    ''' <summary>
    ''' Without a CDCODE in the registry the program enters demo mode. Otherwise it decodes Reg.cob,
    ''' checks the stored serials and version, and recomputes the activation code. If any step fails
    ''' it falls to Retry, which shows the registration dialog and writes a new Reg.cob.
    ''' </summary>
    Private Sub CheckRegistration()
        Dim Key1 As String = ""
        Dim Key2 As String = ""
        Dim YYY As String
        Dim CheckSum As String
        Dim Tmpstr As String
        Dim Tmpstr2 As String
        Dim Arcode As String
        Dim FNm As Integer
        Dim I, J, K As Integer

        Key1 = CStr(My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\SHP240\Registration", "CDCODE", Nothing))
        YYY = CStr(My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\SHP240\Registration", "VERSION", Nothing))
        Tmpstr2 = Key1
        If Not Key1 = "" Then
            ' Takes every seventh character of the CD code (positions 1, 8, 15, 22 and 29) as the
            ' seed for the checksum part.
            Tmpstr = Mid(Key1, 1, 1)
            Tmpstr = Tmpstr & Mid(Key1, 8, 1)
            Tmpstr = Tmpstr & Mid(Key1, 15, 1)
            Tmpstr = Tmpstr & Mid(Key1, 22, 1)
            Tmpstr = Tmpstr & Mid(Key1, 29, 1)
            'Check By Reading Configuration File
            FNm = FreeFile()
            ' Sets the working directory so the relative name "Reg.cob" resolves to the program
            ' folder; this also changes relative paths elsewhere.
            My.Computer.FileSystem.CurrentDirectory = My.Application.Info.DirectoryPath
            If My.Computer.FileSystem.FileExists("Reg.cob") Then
                FileOpen(FNm, "Reg.cob", OpenMode.Input, , OpenShare.Shared)
                ' Input reads one field, which matches the single quoted string written by Write
                ' below.
                Input(FNm, Key1)
                FileClose(FNm)
                For I = 1 To Len(Key1)
                    ' complement with 255
                    Mid$(Key1, I, 1) = Chr(255 - Asc(Mid$(Key1, I, 1)))
                Next I
                ' reverse string
                Key1 = StrReverse(Key1)
                'Check InputString
                Dim Splitstring() = Split(Key1, Chr(13))
                ' The writer stores version, CPU serial, HD serial and codes separated by CR, so
                ' parts 1 and 2 must equal the current serials unless the split yields exactly two
                ' parts.
                If Not Splitstring.Length = 2 Then
                    If Not Splitstring(1) = CPUserial Then GoTo Retry
                    If Not Splitstring(2) = HDserial Then GoTo Retry
                End If
                'Check Versie
                If Not VB.Left(Key1, 1) = VB.Left(My.Application.Info.Version.ToString(), 1) Then
                    ' After a version mismatch control falls through to Retry, so a fresh
                    ' activation is requested.
                    Key1 = VB.Right(Key1, 29)
                Else
                    ' The stored licence code is appended without a separator, so it is taken as
                    ' the last 29 characters.
                    Key2 = VB.Right(Key1, 29)
                    ' compare registered key number
                    CheckSum = CreateKey(Tmpstr, AppNaam, NUMMERICCHK_FORMAT, VALID_NUMMERIC)
                    If Not Splitstring.Length = 2 Then
                        ' add cpu serial number to hd serial number
                        Key1 = CreateKey(Tmpstr2, AppNaam & VB.Left(My.Application.Info.Version.ToString(), 1) & CPUserial & HDserial, NUMMERIC_FORMAT, VALID_NUMMERIC)
                        ' add CPU serial to key number
                        Key1 = CreateKey(Key1, CPUserial, NUMMERIC_FORMAT, VALID_NUMMERIC)
                        ' add HD serial to key number
                        Key1 = CreateKey(Key1, HDserial, NUMMERIC_FORMAT, VALID_NUMMERIC)
                        'mid CheckSum
                        CheckSum = Mid(CheckSum, 6, 4) & "-" & Key1 & "-" & StrReverse(Mid(CheckSum, 1, 4))
                    Else
                        CheckSum = Mid(CheckSum, 6, 4) & "-" & CreateKey(Tmpstr2, AppNaam & VB.Left(My.Application.Info.Version.ToString(), 1) & CPUserial & HDserial, NUMMERIC_FORMAT, VALID_NUMMERIC) & "-" & StrReverse(Mid(CheckSum, 1, 4))
                    End If
                    ' The activation code is seeded with the first four request characters and
                    ' then folded with the four-character groups starting at 6, 11, 16, 21, 26,
                    ' 31, 36 and 41.
                    Key1 = CreateKey(CheckSum, VB.Left(CheckSum, 4), ACTIVATION_FORMAT, VALID_CHARACTERS)
                    For J = 6 To 44 Step 5
                        Key1 = CreateKey(Key1, Mid(CheckSum, J, 4), ACTIVATION_FORMAT, VALID_CHARACTERS)
                    Next
                    If Key2 = Key1 Then
                        DemoMode = False
                    Else
                        GoTo Retry
                    End If
                    ' Leaves before Retry once the stored code matches.
                    Exit Sub
                End If
            End If
' Reached when Reg.cob is missing or its serials, version or code do not match.
Retry:
            System.Windows.Forms.Application.DoEvents()
            ' Key1 was overwritten while decoding, so the CD code is read from the registry again
            ' for display.
            Registratie.CDcodeTxt.Text = CStr(My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\SHP240\Registration", "CDCODE", Nothing))
            CheckSum = CreateKey(Tmpstr, AppNaam, NUMMERICCHK_FORMAT, VALID_NUMMERIC)
            Key1 = CreateKey(Tmpstr2, AppNaam & VB.Left(My.Application.Info.Version.ToString(), 1) & CPUserial & HDserial, NUMMERIC_FORMAT, VALID_NUMMERIC)
            Key1 = CreateKey(Key1, CPUserial, NUMMERIC_FORMAT, VALID_NUMMERIC)
            Key1 = CreateKey(Key1, HDserial, NUMMERIC_FORMAT, VALID_NUMMERIC)
            ' Builds the same request code as the successful path, so a user always sees a code
            ' derived from this machine's serials.
            CheckSum = Mid(CheckSum, 6, 4) & "-" & Key1 & "-" & StrReverse(Mid(CheckSum, 1, 4))
            Registratie.RequestCode.Text = CheckSum
            Arcode = CreateKey(Registratie.RequestCode.Text, VB.Left(Registratie.RequestCode.Text, 4), ACTIVATION_FORMAT, VALID_CHARACTERS)
            For J = 6 To 44 Step 5
                Arcode = CreateKey(Arcode, Mid(Registratie.RequestCode.Text, J, 4), ACTIVATION_FORMAT, VALID_CHARACTERS)
            Next
            ' The expected activation code is kept in LicentieCode before the dialog opens.
            LicentieCode = Arcode
            ' DemoMode is cleared before the dialog, and the file is written only if it is still
            ' False afterwards.
            DemoMode = False
            If SplashScreen.Visible = True Then SplashScreen.Close()
            Registratie.ShowDialog()
            System.Windows.Forms.Application.DoEvents()
            If Not DemoMode Then
                FNm = FreeFile()
                ' Output mode replaces any existing Reg.cob.
                FileOpen(FNm, "Reg.cob", OpenMode.Output, , OpenShare.Shared)
                Key1 = CStr(My.Application.Info.Version.ToString) & Chr(13)
                Key1 = Key1 & CPUserial & Chr(13)
                Key1 = Key1 & HDserial & Chr(13)
                Key1 = Key1 & Mid(CheckSum, 6, 4) & "-" & CreateKey(Tmpstr2, AppNaam & VB.Left(My.Application.Info.Version.ToString(), 1) & CPUserial & HDserial, NUMMERIC_FORMAT, VALID_NUMMERIC) & "-" & StrReverse(Mid(CheckSum, 1, 4))
                ' File content: version, CPU serial and HD serial each followed by CR, then the
                ' request code and licence code joined together.
                Key1 = Key1 & LicentieCode
                ' Reverse then complement, the mirror of the read order of complement then
                ' reverse.
                Key1 = StrReverse(Key1)
                For I = 1 To Len(Key1)
                    ' complement with 255
                    Mid$(Key1, I, 1) = Chr(255 - Asc(Mid$(Key1, I, 1)))
                Next I
                Write(FNm, Key1)
                FileClose(FNm)
            End If
        Else
            ' No CD code at all means demo mode, and the registration dialog is not shown.
            DemoMode = True
        End If
    End Sub

    Private Sub CheckConTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckConTimer.Tick
        Dim TimeOutCounter As Integer
        Dim ComTime As Date

        If DemoMode Then Exit Sub
        ' The timer is stopped while waiting because DoEvents would otherwise let further ticks
        ' start overlapping polls.
        CheckConTimer.Enabled = False
        'Als er twee maal een time out plaats vind
        TimeOutCounter = 2
        ' Polling is skipped while busy, while the configuration window is open, or while
        ' LestijdFlag is set.
        If Not BusyFlag And Not Configuratie.Visible And Not LestijdFlag Then
Retry:
            Pollen(True)
            ' Each attempt waits up to 2000 ms for PolFlag or IsNoPol, so two failed attempts take
            ' about four seconds before the message appears.
            ComTime = Now.AddMilliseconds(2000)
            Do While ComTime > Now
                Application.DoEvents()
                If PolFlag Or IsNoPol Then
                    CheckConTimer.Enabled = True
                    Exit Sub
                End If
            Loop
            TimeOutCounter = TimeOutCounter - 1
            If TimeOutCounter > 0 Then GoTo Retry
            MessageboxShow("Er is een communicatie probleem." & vbCrLf & "Sluit het programma en controleer de communicatie poort.", False, True, False)
        End If
        CheckConTimer.Enabled = True
    End Sub

    Private Sub NTPBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles NTPBackgroundWorker.DoWork
        GetNTPTime()
    End Sub

    Private Sub NTPBackgroundWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles NTPBackgroundWorker.RunWorkerCompleted
        ' Runs after GetNTPTime finishes; an empty CurrentNTP means no time was obtained, shown as
        ' a red N/A.
        Configuratie.NTPSite.Text = CurrentNTP
        If Not CurrentNTP = "" Then
            Configuratie.TijdDatum.ForeColor = Color.Green
            Configuratie.TijdDatum.Text = Format(Now, "dd-MM-yyyy   HH:mm:ss")
            ' Stores the current hour in HourChange after the time is updated.
            HourChange = CInt(Format(TimeOfDay, "HH"))
        Else
            Configuratie.TijdDatum.ForeColor = Color.Red
            Configuratie.TijdDatum.Text = "N/A"
        End If
    End Sub

    Private Sub Button1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' TouchTimer switches itself off on its first tick, so while it is enabled a touch
        ' happened within the last interval.
        TouchTimer.Enabled = True
        ' Forwards the press to the talk button handler with synthesized left-button arguments,
        ' only while that button is enabled.
        If SpreekComKnop.Enabled Then Me.SpreekKnop_MouseDown(SpreekComKnop, New HandledMouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
    End Sub

    Private Sub Button1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        TouchTimer.Enabled = True
        If SpreekComKnop.Enabled Then Me.SpreekKnop_MouseUp(SpreekComKnop, New HandledMouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
    End Sub

    Private Sub TouchTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TouchTimer.Tick
        TouchTimer.Enabled = False
    End Sub

    Private Sub RingtoneBackground_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles RingtoneBackground.DoWork
        ' Cleared at the start so an abort from an earlier ring does not stop this one.
        RingtoneAbort = False
        WaitDoevents(100)
        Do
            Try
                S.SetVolume(TelVolume)
            Catch ex As Exception
                ' On "Cannot Set Volume" the level is raised by one and retried until it reaches
                ' S.GetMax; any other error or a successful set ends the loop.
                If ex.Message = "Cannot Set Volume" Then TelVolume += 1 Else Exit Do
                If TelVolume >= S.GetMax Then Exit Do
                Continue Do
            End Try
            Exit Do
        Loop
        WaitDoevents(100)
Retry:
        PlayAudio.PlayStart((Application.StartupPath & "\Geluiden\Ringtone.WAV"), RingToneSelect, 16000)
        ' Waits in a loop until playback ends or RingtoneAbort is set from another thread.
        While PlayAudio.IsPlaying And Not (RingtoneAbort)
        End While
        ' Restarts the file so the ring repeats until it is aborted.
        If Not RingtoneAbort Then GoTo Retry
    End Sub

    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Visible = True
            Me.WindowState = FormWindowState.Normal
            ' Setting TopMost and clearing it brings the window to the front without leaving it
            ' always on top.
            TopMost = True
            TopMost = False
        End If
    End Sub

    Private Sub FakeConfigFoutTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FakeConfigFoutTimer.Tick
        ' One-shot timer: it disables itself on its first tick.
        FakeConfigFoutTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Signature of a low-level keyboard hook procedure: hook code, message identifier and a
    ''' pointer to the key data.
    ''' </summary>
    Private Delegate Function LowLevelKeyboardProcDelegate(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    ''' <summary>Target of the keyboard hook delegate; nothing installs the hook, so keys pass on.</summary>
    Private Function HookCallback(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
        Return IntPtr.Zero
    End Function

    ''' <summary>The address byte of line card KaartAdres (1..24): the inverse of GetCardAdres.</summary>
    Public Function SetCardadres(ByVal KaartAdres As Integer) As Byte
        ' Six cards share each block of eight addresses: card 6 gives 6, card 7 gives 9, card 24
        ' gives 30.
        Return CByte(((KaartAdres - 1) \ 6) * 8 + ((KaartAdres - 1) Mod 6) + 1)
    End Function

    ''' <summary>
    ''' Two 32-bit integers, laid out like the Win32 POINT structure.
    ''' </summary>
    Public Structure POINTAPI
        Public x As Integer
        Public y As Integer
    End Structure
End Class
