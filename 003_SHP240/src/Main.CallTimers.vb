' Runs the Main form's timer ticks and button-press handlers for call handling on the
' serial-connected hardware. DataLedReset_Tick does most of the work: it turns off the data LED,
' answers queued auto-answer stations, connects a station whose call was accepted, and dials out
' for a calling station. The form fields it works from (BellerAanname, BellerLokaal,
' WachtrijArray, the O* tables) are set elsewhere. Each hardware change stops polling with
' Pollen(False), stages SerCardBits and sends them with CpuSend/TelSend, then resumes polling. The
' other timers handle password-gated dialogs, stale serial input, the busy and queue relays, and
' automatic group release.
Imports System.Threading

Partial Class Main

    Inherits System.Windows.Forms.Form

    Friend WithEvents ServiceTimer As System.Windows.Forms.Timer
    Friend WithEvents TestTimer As System.Windows.Forms.Timer
    Public WithEvents DataLedReset As System.Windows.Forms.Timer

    Private Sub DataLedReset_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataLedReset.Tick

        Dim KaartNr As Integer
        Dim AannameRij As Integer
        Dim BellerRij As Integer
        Dim BellerLokaalTemp As Integer
        Dim Counter As Integer

        With Me

            DataLedReset.Enabled = False
            ' Each LED flag is cleared once it is seen, and the image is picked from whether the
            ' other direction is still lit, so a tick after activity returns the LED to its idle
            ' image.
            If TXLedOn Then
                TXLedOn = False
                If RXLedOn = True Then
                    .DataLed.ImageIndex = 6
                Else
                    .DataLed.ImageIndex = 5
                End If
                .DataLed.Refresh()
                Application.DoEvents()
                .TXledTimer.Enabled = False
            End If

            If RXLedOn Then
                RXLedOn = False
                If TXLedOn = True Then
                    .DataLed.ImageIndex = 7
                Else
                    .DataLed.ImageIndex = 5
                End If
                .DataLed.Refresh()
                Application.DoEvents()
                .RXLedTimer.Enabled = False
            End If

Opnieuw:
            ' Both operands are evaluated because this is And, not AndAlso. The queue is searched
            ' for the row whose first column equals AutoAnswerPos, and the match's queue index
            ' goes to AutoAnswerClick for CallerPic_click to use.
            If AutoAnswerPos > 0 And WachtrijArray.Length > 0 Then
                AutoAnswerClick = -1
                For Counter = 0 To WachtrijArray.Length - 1
                    If AutoAnswerPos = Val(Configuratie.ABData.Item(0, WachtrijArray(Counter)).Value) Then
                        AutoAnswerClick = Counter
                        ' Setting -1 makes the AutoAnswerTimer(...) > 0 test below fail, so the
                        ' station is not queued again. The rest of this tick is skipped after the
                        ' click.
                        AutoAnswerTimer(AutoAnswerPos) = -1
                        CallerPic_click(Nothing, Nothing)
                        .DataLedReset.Enabled = True
                        Exit Sub
                    End If
                Next
            End If

            If BellerAanname > 0 Then

                My.Computer.Audio.Stop()
                Me.RingtoneAbort = True
                ' Array.Clear with count 49 clears indexes 0 to 48 only.
                Array.Clear(OGroup, 0, 49)
                Pollen(False)
                WaitDoevents(50)

                ' One SendABData call per card at ten stations per card, e.g. MaxAB = 240 sends
                ' cards 1 to 24.
                For KaartNr = 1 To Val(Configuratie.MaxAB.Text) / 10
                    SendABData(KaartNr)
                Next
                WaitDoevents(50)
                OToestel(BellerAanname) = True
                OnlineTabel(BellerAanname) = OnlineMinutes
                RefreshLokalen()
                OffHookTabel(BellerAanname) = -1
                ' Maps the station to its card, e.g. station 23 gives Int(2.2) + 1 = 3, station 10
                ' gives card 1 and station 11 gives card 2.
                SendABData(Int((BellerAanname - 1) / 10) + 1)
                WaitDoevents(50)
                AannameRij = -1
                ' After an early Exit For, AannameRij holds the configuration row of the accepted
                ' station; its Lok_nr cell feeds the display text.
                For AannameRij = 0 To Configuratie.ABData.RowCount - 1
                    If Val(Configuratie.ABData.Item(0, AannameRij).Value) = BellerAanname Then
                        Exit For
                    End If
                Next
                ' Trim removes the leading space that Str adds to positive numbers, e.g. "(23)"
                ' rather than "( 23)".
                .DisplayNummer.Text = "Ingesprek met lokaal " + Configuratie.ABData.Item("Lok_nr", AannameRij).Value + "(" + Trim(Str(BellerAanname)) + ")"

                ' Zeroing the request stops the next tick from connecting the same station again.
                BellerAanname = 0
                ' The mixer state is cleared and sent to the CPU card before the telephone bits
                ' are staged and sent, and polling resumes only after both sends.
                SerCardBits.ClrAllMixer()
                SerCardBits.CpuSend()
                SerCardBits.SetTelOffHook = True
                SerCardBits.SetTelAudioToAudio = True
                SerCardBits.SetTelAudioTo50V = False
                SerCardBits.TelSend()
                Pollen(True)
                If Configuratie.CallInterrupt.Checked Then
                    .SpreekComKnop.Enabled = True
                Else
                    .SpreekComKnop.Enabled = False
                End If
                SpreekFlag = False
                .DisconnectComKnop.Enabled = True
                DisconnectFlag = True
            End If
            If BellerLokaal > 0 Then
                ' For a station with a running auto-answer timer, the call goes into the queue
                ' instead of being dialled. The jump back to Opnieuw then finds that entry at once
                ' and answers it through CallerPic_click.
                If AutoAnswerTimer(BellerLokaal) > 0 Then
                    ' The queue holds configuration rows: the station's row is queued.
                    ReDim Preserve WachtrijArray(WachtrijArray.Length)
                    ' The loop does not exit on a match, so if several rows carry the same station
                    ' number the last one is queued.
                    For AannameRij = 0 To Configuratie.ABData.RowCount - 1
                        If Val(Configuratie.ABData.Item(0, AannameRij).Value) = BellerLokaal Then WachtrijArray(WachtrijArray.Length - 1) = AannameRij
                    Next
                    AutoAnswerPos = BellerLokaal
                    BellerLokaal = 0
                    GoTo Opnieuw
                End If

                ' The number is copied and the field zeroed before the slow hardware steps, so
                ' ticks delivered during WaitDoevents see no pending request.
                BellerLokaalTemp = BellerLokaal
                BellerLokaal = 0

                My.Computer.Audio.Stop()
                Me.RingtoneAbort = True
                Array.Clear(OGroup, 0, 49)
                ' Clearing indexes 0 to 240 of these three tables drops every other station before
                ' only the caller is switched back on.
                Array.Clear(OToestel, 0, 241)
                Array.Clear(ToestelMute, 0, 241)
                Array.Clear(O50V, 0, 241)
                Pollen(False)
                WaitDoevents(50)
                SerCardBits.SetAllCardsOff()
                OToestel(BellerLokaalTemp) = True
                OnlineTabel(BellerLokaalTemp) = OnlineMinutes
                RefreshLokalen()
                OffHookTabel(BellerLokaalTemp) = -1
                WaitDoevents(50)
                ' Same card calculation as for an accepted call, e.g. station 11 sends card 2.
                SendABData(Int((BellerLokaalTemp - 1) / 10) + 1)
                WaitDoevents(50)
                TelefoonFlag = True
                DisconnectFlag = True
                .DisconnectComKnop.Enabled = True
                BellerRij = -1
                For BellerRij = 0 To Configuratie.ABData.RowCount - 1
                    If Val(Configuratie.ABData.Item(0, BellerRij).Value) = BellerLokaalTemp Then
                        Exit For
                    End If
                Next
                .DisplayNummer.Text = "Lokaal " + Configuratie.ABData.Item("Lok_nr", BellerRij).Value + "(" + Trim(Str(BellerLokaalTemp)) + ") belt"

                ' The PC-to-mixer path stays open only while DialTelNumber runs; it is closed and
                ' sent again before polling resumes.
                SerCardBits.ClrAllMixer()
                SerCardBits.SetPcToMixer = True
                SerCardBits.SetMixerToAudio = True
                SerCardBits.CpuSend()
                SerCardBits.SetTelAudioToAudio = True
                SerCardBits.SetTelOffHook = True
                SerCardBits.SetDTMFToTel = True
                SerCardBits.TelSend()
                WaitDoevents(50)
                ' Dials the Telefoon column of the caller's configuration row found in the loop
                ' above.
                DialTelNumber(Configuratie.ABData.Item("Telefoon", BellerRij).Value)
                SerCardBits.SetPcToMixer = False
                SerCardBits.CpuSend()
                Pollen(True)
            End If
            .DataLedReset.Enabled = True
        End With

    End Sub


    ''' <summary>
    ''' A one-shot timer: it clears the configuration error flags and then stops itself.
    ''' </summary>
    Private Sub ConfigFoutTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigFoutTimer.Tick
        ConfigErrorFlag = False
        ConfigFoutTimer.Enabled = False
        FirstConfigFout = False
    End Sub


    ''' <summary>
    ''' ServiceTimer is started by SPKnoppen_MouseDown for the configuration button and stops itself
    ''' here, so each press opens the password dialog once. The button's Top and Height are set to
    ''' fixed values rather than undoing the press offsets. Only the PIN text "Service" unlocks the
    ''' extra configuration controls; any other accepted PIN hides or disables them. PageCounter and
    ''' the station view are reset whether or not a PIN was accepted.
    ''' </summary>
    Private Sub ServiceTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServiceTimer.Tick

        ServiceTimer.Enabled = False

        SPKnopConfig.Top = 1
        SPKnopConfig.Height = 45
        Password.ShowDialog()

        If PINOK Then
            If PINTXT <> "Service" Then
                Configuratie.MultiSliderPanel.Visible = False
                Configuratie.NTTButton.Visible = False
                Configuratie.SecondAlarmTrack.Enabled = False
                Configuratie.Label34.Enabled = False
                Configuratie.SlowhoopTrack.Enabled = False
                Configuratie.Label59.Enabled = False
            Else
                Configuratie.MultiSliderPanel.Visible = True
                Configuratie.NTTButton.Visible = True
                Configuratie.SecondAlarmTrack.Enabled = True
                Configuratie.Label34.Enabled = True
                Configuratie.SlowhoopTrack.Enabled = True
                Configuratie.Label59.Enabled = True

            End If
            Configuratie.ShowDialog()

        End If
        PageCounter = 0
        RefreshLokalen()


    End Sub

    ''' <summary>
    ''' Discards serial input that has sat unread for a whole tick. For example, 12 bytes waiting
    ''' now and 12 at the last tick clears the buffer, while a changing count only updates the
    ''' stored value. Exceptions are ignored, so a port error never stops the timer.
    ''' </summary>
    Private Sub ResetRXBuffer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetRXBuffer.Tick
        If Me.SerialPort1.IsOpen = False Then Exit Sub
        Try

            If CheckRXBuffersize <> 0 And CheckRXBuffersize = SerialPort1.BytesToRead Then
                SerialPort1.DiscardInBuffer()
                Test.TextBox3.Text = SerialPort1.BytesToRead.ToString
            End If
            CheckRXBuffersize = SerialPort1.BytesToRead
        Catch ex As Exception
        End Try


    End Sub

    Private Sub Alarm2Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm2Timer.Tick
        Play_Alarm2()
    End Sub

    ''' <summary>
    ''' In emergency mode the tick acts as a release of the emergency button. Otherwise the highest
    ''' selected group from 1 to 15 becomes GroupAutoOffPos, and a simulated press and release is
    ''' wrapped in GroupAutoOff so the group handlers can tell it apart from a user click.
    ''' </summary>
    Private Sub SpreekKnopTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpreekKnopTimer.Tick
        Dim Counter As Integer

        If NoodFlag Then
            NoodKnop_MouseUp(sender, Nothing)
        Else
            For Counter = 1 To 15

                If GrpSelected(Counter) Then
                    GroupAutoOffPos = Counter
                End If

            Next

            GroupAutoOff = True
            Group_MouseDown(Nothing, Nothing)
            Group_MouseUp(Nothing, Nothing)
            GroupAutoOff = False
        End If
    End Sub

    ''' <summary>
    ''' Skips the tick while a send is in progress. Relay 2 follows whether the queue has entries,
    ''' and it is sent only when its state changes.
    ''' </summary>
    Private Sub BusyTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BusyTimer.Tick
        Dim PollCopy As Boolean
        If SendBusy Then Exit Sub
        ' The polling state is captured before the relay updates call Pollen(True); if MaxTel is
        ' off, that captured state is restored when it differs.
        PollCopy = PolFlag
        If WachtrijArray.Length > 0 Then
            If Not SerCardBits.SetRelais2 Then
                SerCardBits.SetRelais2 = True
                SerCardBits.CpuSend()
                Pollen(True)
            End If
        End If
        If WachtrijArray.Length = 0 Then
            If SerCardBits.SetRelais2 Then
                SerCardBits.SetRelais2 = False
                SerCardBits.CpuSend()
                Pollen(True)
            End If
        End If


        If Not Configuratie.MaxTel.Checked Then
            If Not PollCopy = PolFlag Then
                Pollen(PollCopy)
            End If
            Exit Sub
        End If
        ' Telephone relay 1 is on while a call can be disconnected or an emergency or evacuation
        ' flag is set. BusyFlag remembers the last state sent, so TelSend runs only on a change.
        If Not DisconnectComKnop.Enabled And Not NoodFlag And Not OntruimingFlag Then
            If BusyFlag Then
                BusyFlag = False
                SerCardBits.SetTelRelais1 = False
                SerCardBits.TelSend()
                Pollen(True)
            End If
        Else
            If Not BusyFlag Then
                BusyFlag = True
                SerCardBits.SetTelRelais1 = True
                SerCardBits.TelSend()
                Pollen(True)
            End If

        End If
    End Sub

    ''' <summary>
    ''' A one-shot timer: the test window opens only when the password dialog accepts the PIN
    ''' "Service".
    ''' </summary>
    Private Sub TestTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestTimer.Tick

        TestTimer.Enabled = False

        Password.ShowDialog()

        If PINOK And PINTXT = "Service" Then
            If PINTXT = "Service" Then
                Test.Show()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Performs the same automatic group release as SpreekKnopTimer_Tick, but without the emergency
    ''' check.
    ''' </summary>
    Private Sub TelAoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TelAoTimer.Tick

        Dim Counter As Integer

        For Counter = 1 To 15

            If GrpSelected(Counter) Then
                GroupAutoOffPos = Counter
            End If

        Next

        GroupAutoOff = True
        Group_MouseDown(Nothing, Nothing)
        Group_MouseUp(Nothing, Nothing)
        GroupAutoOff = False

    End Sub


    ''' <summary>
    ''' The pressed look (down 2, shorter by 3) is applied even when the keypad is inactive, so it
    ''' always pairs with the restore in TelKnoppen_MouseUp.
    ''' </summary>
    Private Sub TelKnoppen_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim StartVolume As Integer

        sender.Top = sender.Top + 2
        sender.Height = sender.Height - 3
        If Not TelefoonFlag Then
            Exit Sub
        End If

        ' A display starting with "N" is replaced by the key, and any other text is appended to.
        ' Only the last character of the control's name is used.
        If Strings.Left(DisplayNummer.Text, 1) = "N" Then
            DisplayNummer.Text = Strings.Right(sender.name, 1)
        Else
            DisplayNummer.Text = DisplayNummer.Text & Strings.Right(sender.name, 1)
        End If

        My.Computer.Audio.Stop()
        Me.RingtoneAbort = True

        If InStr(sender.name, "KnopTelNum") <> 0 Then
            ' Volume starts at three quarters of S.GetMax() and rises by one after each "Cannot
            ' Set Volume" error, e.g. 75, 76, ... up to the maximum; any other exception ends the
            ' attempts.
            StartVolume = 0
            StartVolume = S.GetMax() * 0.75
            While True
                Try
                    S.SetVolume(StartVolume)
                Catch ex As Exception
                    If ex.Message = "Cannot Set Volume" Then StartVolume = StartVolume + 1 Else Exit While
                    If StartVolume >= S.GetMax() Then
                        Exit While
                    End If
                    Continue While
                End Try

                Exit While
            End While

            ' "KnopTelNum" is ten characters, so Mid from position 11 gives the key suffix, e.g.
            ' "KnopTelNum7" gives "7" and "KnopTelNumStar" gives "Star".
            If Mid(sender.name, 11) = "0" Then My.Computer.Audio.Play(My.Resources._0, AudioPlayMode.Background)
            If Mid(sender.name, 11) = "1" Then My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
            If Mid(sender.name, 11) = "2" Then My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
            If Mid(sender.name, 11) = "3" Then My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
            If Mid(sender.name, 11) = "4" Then My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
            If Mid(sender.name, 11) = "5" Then My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
            If Mid(sender.name, 11) = "6" Then My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
            If Mid(sender.name, 11) = "7" Then My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
            If Mid(sender.name, 11) = "8" Then My.Computer.Audio.Play(My.Resources._8, AudioPlayMode.Background)
            If Mid(sender.name, 11) = "9" Then My.Computer.Audio.Play(My.Resources._9, AudioPlayMode.Background)
            If Mid(sender.name, 11) = "Star" Then My.Computer.Audio.Play(My.Resources.s, AudioPlayMode.Background)
            If Mid(sender.name, 11) = "Gate" Then My.Computer.Audio.Play(My.Resources.p, AudioPlayMode.Background)

            ' The tone plays in the background while this sleep blocks the UI thread for 300 ms.
            Thread.Sleep(300)
        End If

    End Sub

    ''' <summary>
    ''' Stops any key tone and reverses the press offsets from TelKnoppen_MouseDown.
    ''' </summary>
    Public Sub TelKnoppen_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        My.Computer.Audio.Stop()
        Me.RingtoneAbort = True
        sender.Top = sender.Top - 2
        sender.Height = sender.Height + 3

    End Sub
    ''' <summary>
    ''' The PIN text is cleared at each press, so the password dialog starts from an empty entry.
    ''' For the configuration button, the service dialog is deferred to ServiceTimer_Tick, which
    ''' also resets this button's size.
    ''' </summary>
    Private Sub SPKnoppen_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        sender.Top = sender.Top + 2
        sender.Height = sender.Height - 3
        PINTXT = ""
        If sender.name = "SPKnopConfig" Then
            ServiceTimer.Enabled = True

        End If
    End Sub

End Class
