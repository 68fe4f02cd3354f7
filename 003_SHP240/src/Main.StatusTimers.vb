' Runs the main window's timed behaviour off several timers. LedTimer flips a shared blink phase
' (LedSync) and uses it with module-wide flags to flash status LEDs, page-arrow borders and error
' images. SecondsTimer updates the clock and date, starts scheduled tones and a periodic system
' check once per minute, counts down auto-answer timers, rebuilds the COM port list when the port
' count changes and starts an hourly time sync on NTPBackgroundWorker. The TX/RX LED timers
' disable themselves after one tick, and the off-hook and online timers count down per-extension
' tables that feed the flags LedTimer shows.
Imports System.Threading
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Drawing.Drawing2D
Partial Friend Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Started from SecondsTimer_Tick at most once per hour, and only when it is not already busy.
    ''' </summary>
    Friend WithEvents NTPBackgroundWorker As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Rewritten on every SecondsTimer tick as an upper-case "ddd dd-MM-yy" date.
    ''' </summary>
    Public WithEvents Datum As System.Windows.Forms.Label
    Public WithEvents Tijd As System.Windows.Forms.Label
    ''' <summary>
    ''' Shown only when Configuratie.Atom2 is checked; its image follows the colour of
    ''' Configuratie.TijdDatum.
    ''' </summary>
    Friend WithEvents AtomPicture As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' LedSync flips on each tick and gives the shared on/off phase, so every blinking item below
    ''' changes in step with the others.
    ''' </summary>
    Private Sub LedTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LedTimer.Tick
        If LedSync = False Then
            LedSync = True
        Else
            LedSync = False
        End If

        If SpreekFlag = True Then
            ' Shown only when currently hidden and in the on phase, and hidden in every other
            ' case, so a lit LED always goes dark on the next tick and goes out as soon as the
            ' flag clears.
            If SpreekLed.Visible = False And LedSync = True Then
                SpreekLed.Visible = True
            Else
                SpreekLed.Visible = False
            End If
        Else
            If SpreekLed.Visible = True Then
                SpreekLed.Visible = False
            End If
        End If

        ' While the music button is disabled the LED is forced off whatever MuziekFlag holds.
        If MuziekComKnop.Enabled = True Then
            If MuziekFlag = True Then
                If MuzLed.Visible = False And LedSync = True Then
                    MuzLed.Visible = True
                Else
                    MuzLed.Visible = False
                End If

            Else
                If MuzLed.Visible = True Then
                    MuzLed.Visible = False
                End If
            End If
        Else
            MuzLed.Visible = False
        End If

        If DagNachtFlag = True Then
            ' The button's enabled state is part of the turn-on condition, so a disabled day/night
            ' button keeps this LED dark even with the flag set.
            If DagNachtLed.Visible = False And LedSync = True And DagNachtComKnop.Enabled = True Then
                DagNachtLed.Visible = True
            Else
                DagNachtLed.Visible = False
            End If

        Else
            If DagNachtLed.Visible = True Then
                DagNachtLed.Visible = False
            End If
        End If

        If TelefoonFlag = True Then
            If TelefoonLed.Visible = False And LedSync = True Then
                TelefoonLed.Visible = True
            Else
                TelefoonLed.Visible = False
            End If

        Else
            If TelefoonLed.Visible = True Then
                TelefoonLed.Visible = False
            End If
        End If

        If LestijdFlag = True And LestijdComKnop.Enabled = True Then
            If LestijdLed.Visible = False And LedSync = True Then
                LestijdLed.Visible = True
            Else
                LestijdLed.Visible = False
            End If
        Else
            If LestijdLed.Visible = True Then
                LestijdLed.Visible = False
            End If
        End If

        If DisconnectFlag = True Then
            If AOLed.Visible = False And LedSync = True Then
                AOLed.Visible = True
            Else
                ' In the off phase the LED stays lit while SerCardBits.SetToestel1 is set, so it
                ' shows steady instead of blinking.
                If SerCardBits.SetToestel1 = False Then
                    AOLed.Visible = False
                End If
            End If
        Else
            If AOLed.Visible = True Then
                AOLed.Visible = False
            End If
        End If

        If NoodFlag = True Then
            If NoodLed.Visible = False And LedSync = True Then
                NoodLed.Visible = True
            Else
                NoodLed.Visible = False
            End If
        Else
            If NoodLed.Visible = True Then
                NoodLed.Visible = False
            End If
        End If

        If OntruimingFlag = True And OntruimingComKnop.Enabled = True Then
            If OntruimingLed.Visible = False And LedSync = True Then
                OntruimingLed.Visible = True
            Else
                OntruimingLed.Visible = False
            End If
        Else
            If OntruimingLed.Visible = True Then
                OntruimingLed.Visible = False
            End If
        End If

        ' Between the first and last page the right border copies the left one, so both arrows
        ' blink in the same phase.
        If PageCounter > 0 And PageCounter < LastPage Then
            RightPage.FlatAppearance.BorderColor = LeftPage.FlatAppearance.BorderColor
        End If

        ' At PageCounter 0 a Lime border still enters this branch until an off-phase tick turns it
        ' DarkGray; after that the condition is false and the left arrow stays grey.
        If PageCounter > 0 Or LeftPage.FlatAppearance.BorderColor = Color.Lime Then
            If LeftPage.FlatAppearance.BorderColor = Color.Lime And LedSync = False Then
                LeftPage.FlatAppearance.BorderColor = Color.DarkGray
            Else
                LeftPage.FlatAppearance.BorderColor = Color.Lime
            End If
        End If

        If PageCounter < LastPage Or RightPage.FlatAppearance.BorderColor = Color.Lime Then
            If RightPage.FlatAppearance.BorderColor = Color.Lime And LedSync = False Then
                RightPage.FlatAppearance.BorderColor = Color.DarkGray
            Else
                RightPage.FlatAppearance.BorderColor = Color.Lime
            End If
        End If

        ' The error images come in pairs (0/1, 2/3, 9/10): a set flag alternates between the two,
        ' and a cleared flag returns to the first of the pair.
        If LijnFoutFlag = True Then
            If LijnFout.ImageIndex = 0 And LedSync = True Then
                LijnFout.ImageIndex = 1
            Else
                LijnFout.ImageIndex = 0
            End If
        Else
            If LijnFout.ImageIndex = 1 Then
                LijnFout.ImageIndex = 0
            End If
        End If

        ' OffHookFlag and OnlineFlag are recomputed by OffHookTimer_Tick and OnlineTimer_Tick, so
        ' this image blinks while either table has a counter at 0 for an active extension.
        If OffHookFlag = True Or OnlineFlag = True Then
            If ToestelFout.ImageIndex = 2 And LedSync = True Then
                ToestelFout.ImageIndex = 3
            Else
                ToestelFout.ImageIndex = 2
            End If
        Else
            If ToestelFout.ImageIndex = 3 Then
                ToestelFout.ImageIndex = 2
            End If
        End If

        If ConfigErrorFlag = True Then
            If ConfigFout.ImageIndex = 9 And LedSync = True Then
                ConfigFout.ImageIndex = 10
            Else
                ConfigFout.ImageIndex = 9
            End If
        Else
            If ConfigFout.ImageIndex = 10 Then
                ConfigFout.ImageIndex = 9
            End If
        End If

    End Sub

    Private Sub SecondsTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SecondsTimer.Tick

        Tijd.Text = Format(TimeOfDay, "HH:mm:ss")
        Datum.Text = UCase(Format(Today, "ddd dd-MM-yy"))

        ' MinuteChange is stored only after the block, so the block runs on the first tick of each
        ' new minute.
        If MinuteChange <> CDbl(Format(TimeOfDay, "mm")) Then
            ' Converts Sunday-first numbering to Monday=1..Sunday=7. For example Sunday 1 becomes
            ' 7 and Wednesday 4 becomes 3, so the index DayOfWeek - 1 is 0 for Monday.
            Dim DayOfWeek As Integer = Weekday(Now, FirstDayOfWeek.Sunday)
            If DayOfWeek = 1 Then
                DayOfWeek = 7
            Else
                DayOfWeek = DayOfWeek - 1
            End If
            ' Clears entries 0 to 6, so only the groups that match this minute are left in the
            ' play list.
            Array.Clear(LTPlayList, 0, 7)
            ' The configured value is divided by ten, for example "240" gives 24; Val returns 0
            ' for an empty box.
            MaxKaarten = CInt(Val(Configuratie.MaxAB.Text) / 10)
            ' Six tone groups, each with up to 100 times per weekday; a group's list for the day
            ' ends at its first empty or Nothing entry.
            For kt As Integer = 1 To 6
                For s As Integer = 0 To 99
                    If LTGrp(kt, DayOfWeek - 1, s) = Nothing OrElse LTGrp(kt, DayOfWeek - 1, s) = "" Then
                        Exit For
                    ElseIf LTGrp(kt, DayOfWeek - 1, s) = Format(Now, "HH:mm") Then
                        Dim StartTone As Boolean = False
                        If kt = 1 And Configuratie.LTActive1.Checked = True Then
                            LTPlayList(1) = Configuratie.LTToon1.Text
                            StartTone = True
                        End If
                        If kt = 2 And Configuratie.LTActive2.Checked = True Then
                            LTPlayList(2) = Configuratie.LTToon2.Text
                            StartTone = True
                        End If
                        If kt = 3 And Configuratie.LTActive3.Checked = True Then
                            LTPlayList(3) = Configuratie.LTToon3.Text
                            StartTone = True
                        End If
                        If kt = 4 And Configuratie.LTActive4.Checked = True Then
                            LTPlayList(4) = Configuratie.LTToon4.Text
                            StartTone = True
                        End If
                        If kt = 5 And Configuratie.LTActive5.Checked = True Then
                            LTPlayList(5) = Configuratie.LTToon5.Text
                            StartTone = True
                        End If
                        If kt = 6 And Configuratie.LTActive6.Checked = True Then
                            LTPlayList(6) = Configuratie.LTToon6.Text
                            StartTone = True
                        End If

                        ' If any of the 16 groups is selected, DisconnectKnop_MouseUp runs once
                        ' with TempSender set to "TelAO" before the tone can start.
                        For Grp As Integer = 0 To 15
                            If GrpSelected(Grp) = True Then
                                TempSender = "TelAO"
                                DisconnectKnop_MouseUp(Nothing, Nothing)
                                Exit For
                            End If
                        Next

                        ' No tone starts while the worker is still busy or while an alarm,
                        ' emergency or evacuation flag is set; StartTone is true only when the
                        ' matching group's Active box is checked.
                        If PlayLestijd.IsBusy = False And Alarm2Flag = False And NoodFlag = False And OntruimingFlag = False Then
                            If StartTone = True Then
                                PlayLestijd.RunWorkerAsync()
                            End If
                        End If
                    End If
                Next
            Next
            ' Recorded after the schedule scan, so a slow scan still runs only once for this
            ' minute.
            MinuteChange = CInt(Format(TimeOfDay, "mm"))
            SerialTimer.Enabled = True

            ' Polling is switched off while SplashScreen.Doit runs and switched back on after it,
            ' and the handler does not return until the splash screen is hidden.
            If Configuratie.SystemCheck.Checked = True And Configuratie.PeriodCheck.Checked = True Then
                If Format(Configuratie.PeriodCheckTime.Value, "HH:mm") = Format(Now, "HH:mm") Then
                    SplashScreen.Show()
                    SplashScreen.Height = 275
                    Pollen(False)
                    SplashScreen.Doit()
                    Pollen(True)

                    While SplashScreen.Visible = True
                        'hier niets 'm wacht nu totdat het einde van het progressbar loop is
                    End While
                End If
            End If

        End If


        If Configuratie.Atom2.Checked = True Then
            AtomPicture.Visible = True
            If Configuratie.TijdDatum.ForeColor = Color.Green Then
                AtomPicture.Image = My.Resources.TimeSyncOK1
            Else
                AtomPicture.Image = My.Resources.TimeSyncBad1
            End If
        Else
            AtomPicture.Visible = False
        End If

        ' Each of the 240 entries counts down one per second while above -1. Reaching -1 calls
        ' RefreshLokalen once, for example 2 -> 1 -> 0 -> -1 on the third tick.
        For t As Integer = 1 To 240
            If AutoAnswerTimer(t) > -1 Then
                AutoAnswerTimer(t) -= 1
                If AutoAnswerTimer(t) = -1 Then
                    RefreshLokalen()
                End If
            End If
        Next

        ' TopMost is cleared on the first tick once the form is visible, so the window is forced
        ' to the front only at startup.
        If Me.Visible = True And Me.TopMost = True Then
            Me.TopMost = False
        End If

        ' Items.Count - 1 skips the blank first entry. Only the counts of COM ports are compared, so swapping
        ' one port for another is not seen.
        If Configuratie.RSPort.Items.Count - 1 < My.Computer.Ports.SerialPortNames.Where(Function(n) n Like "COM*").Count Then
            ' Ports are collected by number from 255 down and then added in ascending numeric
            ' order after a blank first item, so COM2 comes before COM10.
            Configuratie.RSPort.Items.Clear()
            Array.Clear(ComArray, 0, 255)
            For t As Integer = 255 To 1 Step -1
                If My.Computer.Ports.SerialPortNames.Contains("COM" & Trim(Str(t))) = True Then
                    ComArray(t) = "COM" & t.ToString
                End If
            Next

            Configuratie.RSPort.Items.Add("")
            For t As Integer = 1 To 255
                If Not ComArray(t) = Nothing Then
                    Configuratie.RSPort.Items.Add(ComArray(t))
                End If
            Next

            Try
                ' Restores the selection saved in TempComPort when ports were last removed.
                Configuratie.RSPort.Text = TempComPort
            Catch ex As Exception

            End Try
        End If

        ' When ports disappear the current selection is saved first. If restoring it throws, the
        ' box is set to the blank item.
        If Configuratie.RSPort.Items.Count - 1 > My.Computer.Ports.SerialPortNames.Where(Function(n) n Like "COM*").Count Then
            TempComPort = Configuratie.RSPort.Text
            Configuratie.RSPort.Items.Clear()
            Array.Clear(ComArray, 0, 255)
            For t As Integer = 255 To 1 Step -1
                If My.Computer.Ports.SerialPortNames.Contains("COM" & Trim(Str(t))) = True Then
                    ComArray(t) = "COM" & t.ToString
                End If
            Next

            Configuratie.RSPort.Items.Add("")
            For t As Integer = 1 To 255
                If Not ComArray(t) = Nothing Then
                    Configuratie.RSPort.Items.Add(ComArray(t))
                End If
            Next

            Try
                Configuratie.RSPort.Text = TempComPort
            Catch ex As Exception
                Configuratie.RSPort.Text = ""
            End Try
        End If

        ' NTPTimeOut counts down in seconds, and while it is above zero both the Atom1 check and
        ' the hourly sync are skipped.
        If NTPTimeOut > 0 Then
            NTPTimeOut -= 1
            Exit Sub 'tijdens timeout hier stoppen
        End If

        If Configuratie.Atom1.Checked = True Then
            Exit Sub
        End If

        ' The hour is recorded even when the worker is busy, so a missed sync waits for the next
        ' hour change.
        If HourChange <> CDbl(Format(TimeOfDay, "HH")) Then
            HourChange = CInt(Format(TimeOfDay, "HH"))
            If NTPBackgroundWorker.IsBusy = False Then
                NTPBackgroundWorker.RunWorkerAsync() 'Sync tijd
            End If
        End If

    End Sub

    ''' <summary>
    ''' Ends the transmit indication: image 6 if receive is still marked on, otherwise 5. Disabling
    ''' itself makes each enable produce one tick; errors here are swallowed.
    ''' </summary>
    Private Sub TXledTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXledTimer.Tick
        Try
            TXLedOn = False
            If RXLedOn = True Then
                DataLed.ImageIndex = 6
            Else
                DataLed.ImageIndex = 5
            End If
            DataLed.Refresh()
            Application.DoEvents()
            TXledTimer.Enabled = False
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Counterpart of TXledTimer_Tick: image 7 while transmit is still on, otherwise 5.
    ''' </summary>
    Private Sub RXLedTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RXLedTimer.Tick
        RXLedOn = False
        If TXLedOn = True Then
            DataLed.ImageIndex = 7
        Else
            DataLed.ImageIndex = 5
        End If
        Application.DoEvents()
        RXLedTimer.Enabled = False
    End Sub

    Private Sub OproepSoundTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OproepSoundTimer.Tick
        ' The queue tone is suppressed during lesson tone, evacuation, emergency and alarm, and
        ' while a call or pre-tone is playing.
        If LestijdFlag = True Or OntruimingFlag = True Or NoodFlag = True Or Alarm2Flag = True Then Exit Sub 'geen wachtrij toon 
        If CallTonePlaying = True Or PreTonePlaying = True Or (SerCardBits.SetTelOffHook = True And SerCardBits.SetPcToMixer = True) Then Exit Sub 'blokkeer wachtrij toon tijdens oproep

        ' Stays True unless some extension is off hook with a remaining OffHookTabel count, and
        ' any extension with OToestel or ToestelMute set ends the tick at once.
        Dim GeenHaakTel As Boolean = True
        'zoek een toestel dat nog niet is opgenomen
        For t As Integer = 1 To 240
            If OToestel(t) = True Then Exit Sub
            If ToestelMute(t) = True Then Exit Sub
            If Haak(t) = True And OffHookTabel(t) > 0 Then GeenHaakTel = False
        Next
        If GeenHaakTel = True Then Exit Sub 'als geen enkel toestel van de haak is; einde, anders doorgaan

        Dim WachtrijToon As String
        ' An empty file box falls back to alarm.wav in the application folder.
        If Configuratie.WRTbestand.Text = "" Then
            WachtrijToon = Application.StartupPath & "\alarm.wav"
        Else
            WachtrijToon = Configuratie.WRTbestand.Text
        End If

        If Configuratie.WRTactive.Checked = True Then
            ' The interval is read again on each tick, in seconds, for example 2.5 gives 2500 ms.
            OproepSoundTimer.Interval = CInt(Configuratie.WRTinterval.Value * 1000)
            Try
                S.SetMuted(False)
                ' Playback is stopped and given short pauses before the volume is set and the tone
                ' restarted, so each tick restarts the tone from the beginning.
                PlayAudio.PlayStop()
                WaitDoevents(100)
                ' On "Cannot Set Volume" the setting is raised by one. The loop ends on success, on
                ' any other error or when the setting reaches S.GetMax.
                Do
                    Try
                        S.SetVolume(Configuratie.WRTrack.Value)
                        Exit Do
                    Catch ex As Exception
                        If ex.Message = "Cannot Set Volume" Then Configuratie.WRTrack.Value += 1 Else Exit Do
                        If Configuratie.WRTrack.Value >= S.GetMax Then Exit Do
                    End Try
                Loop
                WaitDoevents(50)
                PlayAudio.PlayStart(WachtrijToon, Configuratie.SoundcardComboBox.SelectedIndex, 16000)
            Catch ex As Exception
                ' The message appears only if MessBox is not already visible, so repeated ticks do
                ' not stack error boxes.
                If Not MessBox.Visible = True Then MessageboxShow("Het is niet mogelijk om de wachtrijtoon hoorbaar te maken" & vbCrLf & "Mogelijk kan het bestand niet gevonden worden.", False, True, False)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Counts each extension's off-hook counter down by one per tick. When it reaches 0 for an
    ''' active extension, it sets OffHookFlag and removes that extension's row from the waiting
    ''' queue.
    ''' </summary>
    Private Sub OffHookTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OffHookTimer.Tick
        OffHookFlag = False
        Dim WachtrijPos As Integer = 0
        Dim Rij As Integer = -1

        For t As Integer = 1 To Configuratie.ABData.RowCount - 1

            If OffHookTabel(t) > 0 Then
                OffHookTabel(t) -= 1
            End If

            ' Finds the configuration row whose first column equals extension t, so t is an
            ' extension number and Rij is its row.
            For i As Integer = 0 To Configuratie.ABData.RowCount - 1
                If Configuratie.ABData.Item(0, i).Value = t Then
                    Rij = i
                    Exit For
                End If
            Next

            ' A counter at 0 stays at 0, so for an active row this branch repeats on every later
            ' tick, keeping OffHookFlag set and calling RefreshLokalen each time.
            If OffHookTabel(t) = 0 And Configuratie.ABData.Item("AbActive", Rij).Value = True Then
                OffHookFlag = True
                WachtrijPos = -1
                WachtrijPos = Array.IndexOf(WachtrijArray, Rij)
                If WachtrijPos <> -1 Then
                    ' -1 is sorted to the end and cut off. Removing 7 from {3,7,5}: {3,-1,5} ->
                    ' {-1,3,5} -> {5,3,-1} -> {5,3} -> {3,5}. The queue holds configuration rows and
                    ' is left in ascending row order, not arrival order.
                    WachtrijArray(WachtrijPos) = -1
                    Array.Sort(WachtrijArray)
                    Array.Reverse(WachtrijArray)
                    ReDim Preserve WachtrijArray(WachtrijArray.Length - 2)
                    Array.Reverse(WachtrijArray)
                    ' HookChange runs only when a queue entry was actually removed.
                    HookChange()
                End If
                RefreshLokalen()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Counts online counters down only while the extension is off hook (Haak). Going on hook sets
    ''' -1, which stops the countdown so the 0 branch is never reached.
    ''' </summary>
    Private Sub OnlineTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles OnlineTimer.Tick
        OnlineFlag = False
        Dim Rij As Integer = -1
        For t As Integer = 1 To Configuratie.ABData.RowCount - 1
            If OnlineTabel(t) > 0 Then
                If Haak(t) = True Then
                    OnlineTabel(t) -= 1
                Else
                    OnlineTabel(t) = -1
                End If
            End If
            For i As Integer = 0 To Configuratie.ABData.RowCount - 1
                If Configuratie.ABData.Item(0, i).Value = t Then
                    Rij = i
                    Exit For
                End If
            Next

            ' At 0 the counter stays 0, so the active extension is cleared and its data resent on
            ' every later tick.
            If OnlineTabel(t) = 0 And Configuratie.ABData.Item("AbActive", Rij).Value = True Then
                OnlineFlag = True
                OToestel(t) = False
                O50V(t) = False
                ' Sends the group of ten extensions holding t, for example t 1 to 10 gives 1, 11
                ' gives 2 and 25 gives 3.
                SendABData(CInt(Int((t - 1) / 10) + 1))
                RefreshLokalen()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Disables itself after one tick, so each enable of CallButtonDelay re-enables the day/night
    ''' button once after its interval.
    ''' </summary>
    Private Sub CallButtonDelay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CallButtonDelay.Tick
        DagNachtComKnop.Enabled = True
        CallButtonDelay.Enabled = False
    End Sub
End Class
