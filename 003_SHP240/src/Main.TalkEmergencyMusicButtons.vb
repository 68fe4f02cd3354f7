' Handles the mouse events of the SpreekComKnop, DisconnectComKnop, NoodComKnop and MuziekComKnop
' buttons, and the press of OntruimingComKnop. Each click becomes routing changes on SerCardBits,
' which CpuSend or TelSend then push out. Buttons look pressed because MouseDown moves the button
' and its LED one pixel down and MouseUp puts them back. While ForgetFirstClick is set, a click
' only moves the picture, and the MouseUp clears the flag. The handlers share form-wide mode flags
' and the OGroup, O50V, OToestel and ToestelMute arrays, and some call other buttons' MouseUp
' handlers to end a running mode before starting their own.
Partial Friend Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hidden whenever a call is ended from the disconnect handler.
    ''' </summary>
    Friend WithEvents TelMutePic As PictureBox

    ''' <summary>
    ''' Stopped if it is playing when NoodFlag switches on.
    ''' </summary>
    Friend WithEvents PlayAudio As AxWAV_Player_Recorder.AxcWave
    ''' <summary>
    ''' Set True when MuziekFlag switches on, and False when music or NoodFlag switches off.
    ''' </summary>
    Dim O50V_Occupied As Boolean
    ''' <summary>
    ''' Disabled, together with clearing Alarm2Flag, when NoodFlag switches on.
    ''' </summary>
    Friend WithEvents Alarm2Timer As Timer
    ''' <summary>
    ''' Enabled when speech ends while NoodFlag is set or any group is selected; disabled when
    ''' speech starts or NoodFlag switches off.
    ''' </summary>
    Friend WithEvents SpreekKnopTimer As Timer
    ''' <summary>
    ''' While this timer runs, presses on SpreekComKnop are ignored entirely.
    ''' </summary>
    Friend WithEvents TouchTimer As Timer

    ''' <summary>
    ''' Toggles SpreekFlag. Without an active telephone call it switches the handset and mixer bits.
    ''' With TelefoonFlag set it only switches SetToestel1, and only when DisplayNummer shows a call
    ''' in progress.
    ''' </summary>
    Private Sub SpreekKnop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SpreekComKnop.MouseDown

        Dim CharBuffer As String
        Dim GrpSel As Integer
        Dim Cnt As Integer
        Dim Grp As Integer

        If TouchTimer.Enabled() Then Exit Sub

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The pressed position is measured from DisconnectComKnop's resting Top, so repeated
            ' MouseDown events cannot push the button lower than one pixel.
            SpreekComKnop.Top = DisconnectComKnop.Top + 1
            SpreekLed.Top = AOLed.Top + 1

            ' Checked after the visual shift, so the button still looks pressed during an ignored
            ' click.
            If ForgetFirstClick = True Then Exit Sub

            CharBuffer = 0
            GrpSel = 0

            If TelefoonFlag = False Then
                ' SpreekFlag already set: this press ends speech by disconnecting the handset from
                ' the mixer.
                If SpreekFlag = True Then
                    SerCardBits.SetToestel1 = False
                    SerCardBits.SetToestelToMixer = False
                    ' During OntruimingFlag the PC feed is put back onto the mixer once speech
                    ' stops.
                    If OntruimingFlag = True Then SerCardBits.SetPcToMixer = True
                    SpreekFlag = False
                    S.SetMuted(False)
                    If NoodFlag = True Then SpreekKnopTimer.Enabled = True
                    ' The timer is re-armed if any of groups 1 to 15 is still selected; for
                    ' example, GrpSelected(3) = True enables it.
                    For Grp = 1 To 15
                        If GrpSelected(Grp) = True Then SpreekKnopTimer.Enabled = True
                    Next
                Else
                    SerCardBits.SetToestel1 = True
                    SerCardBits.SetToestelToMixer = True
                    ' The PC stays on the mixer only when OmroepFlag and PreTonePlaying are both
                    ' true; otherwise speech gets the mixer alone.
                    If OmroepFlag = True And PreTonePlaying = True Then
                        SerCardBits.SetPcToMixer = True
                    Else
                        SerCardBits.SetPcToMixer = False
                    End If
                    SpreekFlag = True
                    SpreekKnopTimer.Enabled = False
                    S.SetMuted(True)
                End If
                ' All bits are set first and then sent in one CpuSend.
                SerCardBits.CpuSend()
            Else
                ' "Ingesprek met" is exactly 13 characters, so only display texts that start with
                ' it enable toggling during a call.
                If Microsoft.VisualBasic.Left(DisplayNummer.Text, 13) = "Ingesprek met" Then
                    If SpreekFlag = False Then
                        SerCardBits.SetToestel1 = True
                        SerCardBits.CpuSend()
                        ' The pause follows the send, so the flag changes only after the hardware
                        ' has had time to switch.
                        WaitDoevents(50)
                        SpreekFlag = True
                    Else
                        SerCardBits.SetToestel1 = False
                        SerCardBits.CpuSend()
                        WaitDoevents(50)
                        SpreekFlag = False
                    End If

                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Restores the button and, when Configuratie.Talk_Button is unchecked, ends speech on release.
    ''' With the box checked, speech stays latched until the next MouseDown toggles it off.
    ''' </summary>
    Private Sub SpreekKnop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SpreekComKnop.MouseUp
        Dim Grp As Integer
        If e.Button = Windows.Forms.MouseButtons.Left Then
            SpreekComKnop.Top = DisconnectComKnop.Top
            SpreekLed.Top = AOLed.Top

            ' Clearing the flag here makes only one click per setting of ForgetFirstClick get
            ' swallowed.
            If ForgetFirstClick = True Then
                ForgetFirstClick = False
                Exit Sub
            End If

            If SpreekFlag = True And Configuratie.Talk_Button.Checked = False Then
                ' During OntruimingFlag the release sends the PC to the mixer and the mixer to
                ' 50V, and drops the handset.
                If OntruimingFlag = True Then
                    SerCardBits.SetPcToMixer = True
                    SerCardBits.SetMixerTo50V = True
                    SerCardBits.SetToestelToMixer = False
                    SerCardBits.SetToestel1 = False
                Else
                    SerCardBits.SetToestel1 = False
                End If
                SerCardBits.CpuSend()
                SpreekFlag = False
                S.SetMuted(False)
                ' Same timer re-arming rule as the MouseDown off path.
                If NoodFlag = True Then SpreekKnopTimer.Enabled = True
                For Grp = 1 To 15
                    If GrpSelected(Grp) = True Then SpreekKnopTimer.Enabled = True
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only hides AOLed; re-enabling the button does not show it again.
    ''' </summary>
    Private Sub DisconnectComKnop_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DisconnectComKnop.EnabledChanged
        If DisconnectComKnop.Enabled = False Then AOLed.Visible = False
    End Sub

    ''' <summary>
    ''' Ignored while SendBusy is set or while the button is already shifted away from
    ''' SpreekComKnop's Top, so a second MouseDown cannot move it twice.
    ''' </summary>
    Private Sub DisconnectKnop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DisconnectComKnop.MouseDown
        If SendBusy = True Then Exit Sub

        If Not DisconnectComKnop.Top = SpreekComKnop.Top Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then
            DisconnectComKnop.Top = DisconnectComKnop.Top + 1
            AOLed.Top = AOLed.Top + 1
        End If

    End Sub

    ''' <summary>
    ''' With no group selected, a disconnect takes two clicks: the first only sets DisconnectFlag
    ''' and the second tears the connection down. With a group selected, it replays a click on that
    ''' group's control instead.
    ''' </summary>
    Private Sub DisconnectKnop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DisconnectComKnop.MouseUp
        Dim Group As Integer = 0
        Dim ABPointer As Integer
        Dim ToestelOpen As Integer = 0
        Dim ToestelMuteOpen As Integer = 0

        ' The position is restored before the ForgetFirstClick check, so a swallowed click still
        ' pops the button back.
        DisconnectComKnop.Top = SpreekComKnop.Top
        AOLed.Top = SpreekLed.Top
        If ForgetFirstClick = True Then
            ForgetFirstClick = False
        Else

            ' Group ends as the highest selected number; for example, groups 2 and 7 selected give
            ' 7.
            For Grp = 1 To 15
                If GrpSelected(Grp) = True Then Group = Grp
            Next

            If Group = 0 Then
                If DisconnectFlag = False Then
                    DisconnectFlag = True
                Else
                    Pollen(False)
                    WaitDoevents(50)
                    ' When the handset was connected, it is dropped first, and the full reset
                    ' happens only if exactly one connection remains counted.
                    If SerCardBits.SetToestel1 = True Then
                        SerCardBits.SetToestel1 = False
                        SerCardBits.CpuSend()
                        ' Val returns 0 for non-numeric text, in which case the loop does not run.
                        For ABPointer = 1 To Val(Configuratie.MaxAB.Text)
                            If OToestel(ABPointer) = True Then ToestelOpen = ToestelOpen + 1
                            If ToestelMute(ABPointer) = True Then ToestelMuteOpen = ToestelMuteOpen + 1
                        Next
                        ' An off-hook telephone line counts as one more open connection.
                        If TelefoonFlag = True And SerCardBits.SetTelOffHook = True Then ToestelOpen = ToestelOpen + 1
                        ' For example, one OToestel entry with no mutes and no phone gives 1 and
                        ' resets everything; two open stations leave the rest of the routing in
                        ' place.
                        If ToestelOpen + ToestelMuteOpen = 1 Then
                            SerCardBits.ClrAllSpeech()
                            SerCardBits.ClrAllMixer()
                            SerCardBits.TelDefault()

                            DisconnectFlag = False

                            TelefoonFlag = False
                            DisplayNummer.Text = "Niet actief"

                            TempSender = ""
                            TelMutePic.Visible = False
                            DisconnectComKnop.Enabled = False
                            ' OproepSoundTimer restarts only while WachtrijArray still holds
                            ' entries.
                            If WachtrijArray.Length = 0 Then
                                OproepSoundTimer.Enabled = False
                            Else
                                OproepSoundTimer.Enabled = True
                            End If
                        End If
                    Else
                        ' Handset was not connected: reset everything at once, without counting.
                        DisconnectFlag = False
                        SerCardBits.ClrAllSpeech()
                        SerCardBits.ClrAllMixer()
                        SerCardBits.TelDefault()

                        TelefoonFlag = False
                        DisplayNummer.Text = "Niet actief"

                        TempSender = ""
                        TelMutePic.Visible = False
                        DisconnectComKnop.Enabled = False
                        If WachtrijArray.Length = 0 Then
                            OproepSoundTimer.Enabled = False
                        Else
                            OproepSoundTimer.Enabled = True
                        End If
                    End If
                    WaitDoevents(50)
                    Pollen(True)
                End If
            Else
                ' TempSender holds one of these two strings, which is passed as the sender instead
                ' of a control.
                If TempSender = "TelAO" Or TempSender = "AO2eTst" Then
                    Group_MouseDown(TempSender, Nothing)
                    Group_MouseUp(TempSender, Nothing)
                    TempSender = ""
                    TelefoonFlag = False
                    TelMutePic.Visible = False
                Else
                    ' Str(7) gives " 7", so Trim is needed to build the name "GroupPic7".
                    sender = Controls("GroupPic" & Trim(Str(Group)))
                    Group_MouseDown(sender, Nothing)
                    Group_MouseUp(sender, Nothing)
                End If
            End If
            ' Runs on every non-swallowed click, so on the second-click path Pollen(True) is
            ' called a second time.
            Pollen(True)
        End If
    End Sub

    ''' <summary>
    ''' Stops any sound from My.Computer.Audio and sets RingtoneAbort before the mode change on
    ''' MouseUp.
    ''' </summary>
    Private Sub NoodKnop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NoodComKnop.MouseDown
        NoodComKnop.Top = NoodComKnop.Top + 1
        ' The LED sits four pixels below the button's new top.
        NoodLed.Top = NoodComKnop.Top + 4
        If ForgetFirstClick = True Then Exit Sub
        My.Computer.Audio.Stop()
        RingtoneAbort = True
    End Sub


    ''' <summary>
    ''' Toggles NoodFlag. Switching on clears every selection and routing array, marks all active
    ''' groups and every active station whose Haak is False, sets relays 3 and 4, and sends the
    ''' station data. Switching off resets all cards and the mixer.
    ''' </summary>
    Private Sub NoodKnop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NoodComKnop.MouseUp
        Dim AudioPresent As Boolean
        Dim SpreekGrAudio As Boolean
        Dim Grp As Byte
        Dim GrpSel As Integer
        Dim GrpActive As Integer
        Dim ABPointer As Integer
        Dim RowPointer As Integer
        Dim LS_Pointer As Integer
        Dim LS_End As Integer
        Dim Cnt As Integer
        Dim Index As Integer
        Dim SendCount As Integer
        Dim ToestelOpen As Integer = 0
        Dim ToestelMuteOpen As Integer = 0
        Dim SendFaze As Integer

        NoodComKnop.Top = SpreekComKnop.Top
        NoodLed.Top = NoodComKnop.Top + 4
        If ForgetFirstClick = True Then
            ForgetFirstClick = False
            Exit Sub
        End If

        AudioPresent = False
        SpreekGrAudio = False

        ' Play state is cleared before other modes are ended.
        Playing = False
        PreTonePlaying = False
        LestijdFlag = False

        WaitDoevents(50)

        ' These calls run before NoodFlag is toggled, so they see the old mode; when NoodFlag is
        ' already True, MuziekKnop_MouseUp exits without changing anything.
        If DisconnectFlag = True Then DisconnectKnop_MouseUp(sender, Nothing)
        If MuziekFlag = True Then MuziekKnop_MouseUp(sender, Nothing)
        If OmroepFlag = True Then
            OmroepFlag = False
            SpreekComKnop.Enabled = False
        End If

        If TelefoonFlag = True Then TelefoonKnop_MouseUp(sender, Nothing)
        '-------------------------------------------------
        'Voorbereiding van de relais en audiofunctie
        '-------------------------------------------------
        If NoodFlag = False Then
            NoodFlag = True
        Else
            NoodFlag = False
        End If

        ' Emergency mode disables every other mode button; the else branch re-enables them, with
        ' music and telephone depending on the configuration boxes.
        If NoodFlag = True Then
            SpreekKnopTimer.Enabled = True
            LestijdComKnop.Enabled = False
            MuziekComKnop.Enabled = False
            TelefoonComKnop.Enabled = False
            OntruimingComKnop.Enabled = False
            DisconnectComKnop.Enabled = False
            DagNachtComKnop.Enabled = False
            Alarm2Flag = False
            Alarm2Timer.Enabled = False
        Else
            SpreekKnopTimer.Enabled = False
            S.SetMuted(False)

            SpreekFlag = False

            LestijdComKnop.Enabled = True

            If Configuratie.MaxMuziek.Checked = True Then
                MuziekComKnop.Enabled = True
            Else
                MuziekComKnop.Enabled = False
            End If
            If Configuratie.MaxTel.Checked = True Then
                TelefoonComKnop.Enabled = True
            Else
                TelefoonComKnop.Enabled = False
            End If

            DagNachtComKnop.Enabled = True
            OntruimingComKnop.Enabled = True
        End If

        If NoodFlag = True Then
            If PlayAudio.IsPlaying Then PlayAudio.PlayStop()
            WaitDoevents(200)
            '--------------------------------
            'Verwijder alle audio routing
            '--------------------------------
            Pollen(False)
            ' Deselects locations 1 to 240 and groups 1 to 15, and repaints labels Groupnm1 to
            ' Groupnm15, before CheckSelected runs.
            For Loc As Integer = 1 To 240
                LokSelected(Loc) = False
            Next
            For Grp = 1 To 15
                GrpSelected(Grp) = False
            Next
            For GrpSel = 1 To 15
                Me.Controls("Groupnm" & Trim(Str(GrpSel))).BackColor = Color.Black
                Me.Controls("Groupnm" & Trim(Str(GrpSel))).ForeColor = Color.Orange
            Next
            CheckSelected()
            '-------------------------------
            'Alle lokalen,groepen en 50V vrij
            '-------------------------------
            Array.Clear(OToestel, 0, 241)
            ' Clears indices 0 to 240 and 0 to 48, including index 0.
            Array.Clear(ToestelMute, 0, 241)
            Array.Clear(O50V, 0, 241)
            Array.Clear(OGroup, 0, 49)

            ' The group count is MaxAB divided by 5; for example, 240 stations give groups 1 to
            ' 48.
            For GrpActive = 1 To Val(Configuratie.MaxAB.Text) / 5
                If Configuratie.LSGrpGrid.Item("GRActive", GrpActive - 1).Value = True Then
                    OGroup(GrpActive) = True
                    ' ExtRelArray row 1 of any marked group raises AudioPresent, and row 2 raises
                    ' SpreekGrAudio; these decide relays 3 and 4 below.
                    If OGroup(GrpActive) And ExtRelArray(1, GrpActive) = True Then AudioPresent = True
                    If OGroup(GrpActive) And ExtRelArray(2, GrpActive) = True Then SpreekGrAudio = True
                End If
            Next

            RowPointer = -1
            For ABPointer = 1 To Val(Configuratie.MaxAB.Text)
                RowPointer = 0
                ' Scans for the ABData row whose first column equals ABPointer, so the lookup does
                ' not depend on row order.
                For Index = 0 To Configuratie.ABData.RowCount - 1
                    If Configuratie.ABData.Item(0, RowPointer).Value = ABPointer Then Exit For
                    RowPointer = RowPointer + 1
                Next
                ' Only active stations whose Haak entry is False are put on 50V.
                If Configuratie.ABData.Item("AbActive", RowPointer).Value = "True" And Haak(Configuratie.ABData.Item(0, RowPointer).Value) = False Then
                    O50V(Configuratie.ABData.Item(0, RowPointer).Value) = True
                End If
            Next

            WaitDoevents(50)

            If AudioPresent = True Then
                SerCardBits.SetTelRelais3 = True
            Else
                SerCardBits.SetTelRelais3 = False
            End If
            If SpreekGrAudio = True Then
                SerCardBits.SetTelRelais4 = True
            Else
                SerCardBits.SetTelRelais4 = False
            End If

            SerCardBits.TelSend()

            ' SendABData is called MaxAB/10 times; for example, 240 gives 24 calls.
            For SendCount = 1 To Val(Configuratie.MaxAB.Text) / 10
                SendABData(SendCount)
            Next
            WaitDoevents(50)
            SpreekComKnop.Enabled = True
            ' The mixer is cleared first, so only handset to mixer and mixer to 50V are left set
            ' in this send.
            SerCardBits.ClrAllMixer()
            SerCardBits.SetToestelToMixer = True
            SerCardBits.SetMixerTo50V = True
            SerCardBits.CpuSend()

        Else

            Pollen(False)
            WaitDoevents(50)
            SpreekComKnop.Enabled = False
            SerCardBits.TelDefault()
            Array.Clear(OToestel, 0, 241)
            Array.Clear(ToestelMute, 0, 241)
            Array.Clear(O50V, 0, 241)
            Array.Clear(OGroup, 0, 49)
            ' The off path sends the cleared arrays and turns all cards off, then clears the
            ' mixer.
            SerCardBits.SetAllCardsOff()

            WaitDoevents(50)

            O50V_Occupied = False

            SerCardBits.ClrAllMixer()
            SerCardBits.CpuSend()

            WaitDoevents(50)
            Pollen(True)
        End If
        ' SerialTimer is re-enabled after both paths.
        SerialTimer.Enabled = True
    End Sub

    Private Sub MuziekComKnop_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MuziekComKnop.EnabledChanged
        If MuziekComKnop.Enabled = False Then MuzLed.Visible = False
    End Sub

    ''' <summary>
    ''' Ignored while SendBusy is set, but MouseUp still restores the position.
    ''' </summary>
    Private Sub MuziekKnop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MuziekComKnop.MouseDown
        If SendBusy = True Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then
            MuziekComKnop.Top = MuziekComKnop.Top + 1
            MuzLed.Top = LestijdLed.Top + 1
        End If

    End Sub

    ''' <summary>
    ''' Toggles MuziekFlag, unless emergency, evacuation or announcement is active, and pushes the
    ''' music routing. Switching on marks groups flagged both Muziek and GRActive and active
    ''' stations with Audio set and Haak False. Switching off clears relays 3 and 4 and sends the
    ''' cleared stations.
    ''' </summary>
    Private Sub MuziekKnop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MuziekComKnop.MouseUp

        Dim AudioPresent As Boolean
        Dim SpreekGrAudio As Boolean
        Dim Grp As Integer
        Dim ABPointer As Integer
        Dim SendACount As Integer
        Dim SendMAxCount As Integer
        Dim SendBCount As Integer
        Dim SendMBxCount As Integer

        MuziekComKnop.Top = LestijdComKnop.Top
        MuzLed.Top = LestijdLed.Top

        If ForgetFirstClick = True Then
            ForgetFirstClick = False
            Exit Sub
        End If

        AudioPresent = False
        SpreekGrAudio = False

        ' These checks come after the visual restore, so a refused press still pops back.
        If SendBusy = True Then Exit Sub
        If NoodFlag = True Or OntruimingFlag = True Or OmroepFlag = True Then Exit Sub

        If DisconnectFlag = True Then DisconnectKnop_MouseUp(sender, Nothing)
        If LestijdFlag = True Then LestijdKnop_MouseUp(sender, Nothing)
        If TelefoonFlag = True Then TelefoonKnop_MouseUp(sender, Nothing)
        If MuziekFlag = False Then
            MuziekFlag = True
        Else
            MuziekFlag = False
        End If

        Pollen(False)
        WaitDoevents(50)

        ' Only indices 1 to 48 and 1 to 240 are cleared here; index 0 is left untouched.
        Array.Clear(OGroup, 1, 48)
        Array.Clear(O50V, 1, 240)

        If MuziekFlag = True Then
            For Grp = 1 To Val(Configuratie.MaxAB.Text) / 5
                If Configuratie.LSGrpGrid.Item("Muziek", Grp - 1).Value = "True" Then
                    If Configuratie.LSGrpGrid.Item("GRActive", Grp - 1).Value = "True" Then
                        OGroup(Grp) = True
                        If OGroup(Grp) And ExtRelArray(1, Grp) = True Then AudioPresent = True
                        If OGroup(Grp) And ExtRelArray(2, Grp) = True Then SpreekGrAudio = True
                    End If
                End If
            Next

            ' Unlike the emergency handler, rows are indexed directly as ABPointer - 1, and the
            ' station number for O50V is taken from column 0.
            For ABPointer = 1 To Val(Configuratie.MaxAB.Text)
                If Configuratie.ABData.Item("Audio", ABPointer - 1).Value = "True" Then
                    If Configuratie.ABData.Item("AbActive", ABPointer - 1).Value = "True" Then
                        If Haak(Configuratie.ABData.Item(0, ABPointer - 1).Value) = False Then
                            O50V(Configuratie.ABData.Item(0, ABPointer - 1).Value) = True
                        End If
                    End If
                End If
            Next
            O50V_Occupied = True
            ' SerialTimer is off while relay and station data are sent, and restarted after the
            ' final mixer send.
            SerialTimer.Enabled = False
            WaitDoevents(50)

            If AudioPresent = True Then
                SerCardBits.SetTelRelais3 = True
            Else
                SerCardBits.SetTelRelais3 = False
            End If
            If SpreekGrAudio = True Then
                SerCardBits.SetTelRelais4 = True
            Else
                SerCardBits.SetTelRelais4 = False
            End If
            SerCardBits.TelSend()
            WaitDoevents(50)
            For SendACount = 1 To Val(Configuratie.MaxAB.Text) / 10
                SendABData(SendACount)
            Next
            WaitDoevents(50)
            SerCardBits.ClrAllMixer()
            SerCardBits.SetAudioToMixer = True
            SerCardBits.SetMixerTo50V = True
            SerCardBits.CpuSend()
            WaitDoevents(100)
            SerialTimer.Enabled = True

        Else
            ' The arrays were cleared above, so the SendABData calls push every station off.
            O50V_Occupied = False
            SerialTimer.Enabled = False
            WaitDoevents(50)
            SerCardBits.SetTelRelais3 = False
            SerCardBits.SetTelRelais4 = False
            SerCardBits.TelSend()
            WaitDoevents(50)
            For SendBCount = 1 To Val(Configuratie.MaxAB.Text) / 10
                SendABData(SendBCount)
            Next

            SerCardBits.ClrAllMixer()
            If MuziekFlag = True Then
                SerCardBits.SetAudioToMixer = True
                SerCardBits.SetMixerTo50V = True
            End If
            SerCardBits.CpuSend()
            WaitDoevents(100)
            SerialTimer.Enabled = True
        End If

        Pollen(True)

    End Sub


    ''' <summary>
    ''' If Playing is set, audio is stopped and LestijdFlag and Playing are cleared, and
    ''' Application.DoEvents lets that take effect before the button moves.
    ''' </summary>
    Private Sub OntruimingKnop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OntruimingComKnop.MouseDown
        If SendBusy = True Then Exit Sub
        If Playing = True Then
            My.Computer.Audio.Stop()
            RingtoneAbort = True
            LestijdFlag = False
            Playing = False
            Application.DoEvents()
        End If

        If e.Button = Windows.Forms.MouseButtons.Left Then
            OntruimingComKnop.Top = OntruimingComKnop.Top + 1
            ' As with NoodLed, the LED is placed four pixels below the button's new top.
            OntruimingLed.Top = OntruimingComKnop.Top + 4
        End If

    End Sub

End Class
