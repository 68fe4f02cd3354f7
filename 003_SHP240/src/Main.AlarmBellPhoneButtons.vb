' Runs four front-panel buttons on the main form: the Ontruiming alarm toggle, the Lestijd tone
' player, the DagNacht timer toggle and the Telefoon line toggle. Each MouseDown shifts a button
' and its LED down a pixel so it looks pressed, and each MouseUp puts them back. Unless
' ForgetFirstClick swallows the release, the MouseUp then acts on the shared flags. Ontruiming and
' Telefoon first switch off other active modes by calling those handlers directly with e =
' Nothing, call Pollen(False), and drive the cards by setting Variabelen.SerCardBits properties
' and then calling CpuSend or TelSend. Lestijd fills LTPlayList and hands playback to the
' PlayLestijd worker.
Imports System.Threading
Imports System.Management
Imports System.Runtime.InteropServices
Partial Class Main
    Inherits System.Windows.Forms.Form

#Region "Variable definitions for menu screen"
    ''' <summary>
    ''' Enabled and disabled only together with DagNachtFlag by the DagNacht button below, so it
    ''' runs exactly while that flag is True.
    ''' </summary>
    Friend WithEvents DayNightTimer As System.Windows.Forms.Timer
#End Region

#Region "OntruimingKnop"
    ''' <summary>
    ''' Ignored while SendBusy is set. The handler always restores the button and LED position, then
    ''' flips OntruimingFlag and rebuilds the outputs for the new state.
    ''' </summary>
    Private Sub OntruimingKnop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OntruimingComKnop.MouseUp
        If SendBusy Then
        Else
            OntruimingComKnop.Top = SpreekComKnop.Top
            OntruimingLed.Top = OntruimingComKnop.Top + 4
            ' A pending ForgetFirstClick consumes this release and clears itself, so only the next
            ' click acts. The other handlers here use the same rule.
            If ForgetFirstClick _
            Then
                ForgetFirstClick = False
            Else
                Dim GroupAb1Sel As Boolean = False
                Dim GroupAb2Sel As Boolean = False
                ' Confirmation is asked only when switching on and TelInput(1) is False. The
                ' answer "Nee" returns before any flag or output changes, and a TelInput(1)-driven
                ' toggle goes ahead without asking.
                If Not OntruimingFlag And Not TelInput(1) Then
                    If MessageboxShow("U gaat een alarm signaal activeren" & vbNewLine & "Wilt u doorgaan?", True, False, True) = "Nee" Then Exit Sub
                End If

                'If the Lestijd, Muziek, Omroep, or Tel is active, disable then
                If LestijdFlag Then
                    ' This has to run before OntruimingFlag flips, because LestijdKnop_MouseUp
                    ' exits at once while OntruimingFlag is True. The called handlers never read
                    ' e, so Nothing is safe to pass.
                    LestijdKnop_MouseUp(sender, Nothing)
                End If
                If MuziekFlag Then MuziekKnop_MouseUp(sender, Nothing)
                ' Omroep has no handler call here. Its flag is cleared and the Spreek button is
                ' locked directly.
                If OmroepFlag Then
                    OmroepFlag = False
                    SpreekComKnop.Enabled = False
                End If
                If TelefoonFlag Then TelefoonKnop_MouseUp(sender, Nothing)

                If OntruimingFlag = False Then
                    OntruimingFlag = True
                Else
                    OntruimingFlag = False
                End If
                'Set the PC mixer response to Ontruiming & the Muziek output to 50V mixer
                If OntruimingFlag = True Then
                    'Ontruiming = ON
                    'Disable all of the other buttons and enable the one to switch spreek
                    MuziekComKnop.Enabled = False
                    TelefoonComKnop.Enabled = False
                    LestijdComKnop.Enabled = False
                    DisconnectComKnop.Enabled = False
                    DagNachtComKnop.Enabled = False
                    NoodComKnop.Enabled = False
                    ' Stops any Alarm2 sequence by clearing both its flag and its timer.
                    Alarm2Flag = False
                    Alarm2Timer.Enabled = False

                    ' While TelInput(1) is active the button is disabled, so the operator cannot
                    ' switch the alarm off from the panel.
                    If TelInput(1) Then
                        OntruimingComKnop.Enabled = False
                    Else
                        OntruimingComKnop.Enabled = True
                    End If
                ElseIf OntruimingFlag = False Then
                    'Ontruiming = OFF
                    If Configuratie.MaxMuziek.Checked Then
                        MuziekComKnop.Enabled = True 'The computer sound card is connected
                    Else
                        MuziekComKnop.Enabled = False 'The computer sound card is not connected
                    End If
                    If Configuratie.MaxTel.Checked Then
                        TelefoonComKnop.Enabled = True 'The Telephone card is connected
                    Else
                        TelefoonComKnop.Enabled = False 'The Telephone card is not connected
                    End If
                    DagNachtComKnop.Enabled = True
                    LestijdComKnop.Enabled = True
                    NoodComKnop.Enabled = True
                    SpreekKnopTimer.Enabled = False
                    S.SetMuted(False)
                    SpreekFlag = False
                    OntruimingComKnop.Enabled = True
                Else
                    Exit Sub
                End If

                Application.DoEvents()
                ' DoEvents repaints the enable changes before Pollen(False). Only the OFF branch
                ' below calls Pollen(True) again, so in the ON state it stays False.
                Pollen(False)
                'Ontruiming Actions
                If OntruimingFlag Then
                    'Ontruiming = ON
                    My.Computer.Audio.Stop()
                    'Stop the ringtones
                    RingtoneAbort = True
                    ' Clears all 240 LokSelected and 15 GrpSelected entries and repaints labels
                    ' Groupnm1..Groupnm15 black on orange. The labels are looked up by name, so
                    ' each one must exist on the form.
                    For i = 1 To 240
                        LokSelected(i) = False
                    Next
                    For i = 1 To 15
                        GrpSelected(i) = False
                    Next
                    For GroupButton = 1 To 15
                        Me.Controls("Groupnm" & Trim(Str(GroupButton))).BackColor = Color.Black
                        Me.Controls("Groupnm" & Trim(Str(GroupButton))).ForeColor = Color.Orange
                    Next
                    CheckSelected()
                    'If the ontruiming button was active, then all the toestellen & 50V outputs are erased & shut down
                    Array.Clear(OToestel, 0, 241)
                    ' Array.Clear with a length of 241 wipes indices 0-240, and OGroup is cleared
                    ' over 0-48. The arrays must be at least that long or Array.Clear throws.
                    Array.Clear(ToestelMute, 0, 241)
                    Array.Clear(O50V, 0, 241)
                    Array.Clear(OGroup, 0, 49)
                    ' There is one group per 5 boards, for example MaxAB 240 gives 48 groups. Grid
                    ' row GroepNr-1 marks the group active when its cell reads "True". Any active
                    ' group with ExtRelArray(1, g) sets GroupAb1Sel, and with ExtRelArray(2, g)
                    ' sets GroupAb2Sel. These later drive SetTelRelais3 and SetTelRelais4.
                    For GroepNr = 1 To CInt(Val(Configuratie.MaxAB.Text) / 5)
                        If Configuratie.LSGrpGrid.Item("GRActive", GroepNr - 1).Value = "True" Then
                            OGroup(GroepNr) = True
                        End If
                        If OGroup(GroepNr) And ExtRelArray(1, GroepNr) Then
                            GroupAb1Sel = True
                        End If
                        If OGroup(GroepNr) And ExtRelArray(2, GroepNr) Then
                            GroupAb2Sel = True
                        End If
                    Next
                    'For all selected announcement boards in the ABdata gridview
                    'the corresponding data row is read to see if enough 50V outputs are available
                    Dim ROW As Integer = -1
                    ' For each board number the inner loop stops at the ABData row whose first
                    ' column equals it. O50V is indexed by that column value, so an active board
                    ' with Haak False gets its 50V output set.
                    For AbNr = 1 To CInt(Val(Configuratie.MaxAB.Text))
                        For ROW = 0 To Configuratie.ABData.RowCount - 1
                            If Configuratie.ABData.Item(0, ROW).Value = AbNr Then Exit For
                        Next
                        If Configuratie.ABData.Item("AbActive", ROW).Value = "True" And Not Haak(Configuratie.ABData.Item(0, ROW).Value) Then
                            O50V(Configuratie.ABData.Item(0, ROW).Value) = True
                        End If
                    Next
                    ' Hardware order: relays via TelSend, then one SendABData per card, then the
                    ' mixer via CpuSend. WaitDoevents pauses separate the sends.
                    WaitDoevents(50)
                    If GroupAb1Sel Then
                        Variabelen.SerCardBits.SetTelRelais3 = True
                    Else
                        Variabelen.SerCardBits.SetTelRelais3 = False
                    End If
                    If GroupAb2Sel Then
                        Variabelen.SerCardBits.SetTelRelais4 = True
                    Else
                        Variabelen.SerCardBits.SetTelRelais4 = False
                    End If
                    Variabelen.SerCardBits.TelSend()
                    WaitDoevents(50)
                    ' One card per 10 boards, for example MaxAB 240 sends cards 1-24.
                    For Counter As Integer = 1 To CInt(Val(Configuratie.MaxAB.Text) / 10)

                        SendABData(Counter)
                    Next
                    ' ClrAllMixer runs first so that only PcToMixer and MixerTo50V are set when
                    ' CpuSend goes out.
                    Variabelen.SerCardBits.ClrAllMixer()
                    Variabelen.SerCardBits.SetPcToMixer = True
                    Variabelen.SerCardBits.SetMixerTo50V = True
                    Variabelen.SerCardBits.CpuSend()
                    WaitDoevents(100)
                    ' Tries the SlowhoopTrack volume. On a "Cannot Set Volume" exception it raises
                    ' the trackbar by one and retries until it succeeds or the value reaches
                    ' S.GetMax. Any other exception ends the loop silently. For example, 10
                    ' failing twice ends at 12, and the trackbar keeps the raised value.
                    Do
                        Try
                            S.SetVolume(Configuratie.SlowhoopTrack.Value)
                        Catch ex As Exception
                            If ex.Message = "Cannot Set Volume" Then Configuratie.SlowhoopTrack.Value += 1 Else Exit Do
                            If Configuratie.SlowhoopTrack.Value >= S.GetMax Then Exit Do
                            Continue Do
                        End Try
                        Exit Do
                    Loop
                    WaitDoevents(100)
                    ' The whoop loops in the background until My.Computer.Audio.Stop is called, as
                    ' in the OFF branch or on Telefoon MouseDown. Spreek is enabled only while the
                    ' alarm is on.
                    My.Computer.Audio.Play(My.Resources.SlowWhoop, AudioPlayMode.BackgroundLoop)
                    SpreekComKnop.Enabled = True

                Else
                    'Ontruiming = OFF
                    SpreekFlag = False
                    ' Teardown order: stop audio, TelDefault, restore MainVolume, clear the mixer,
                    ' wipe the output arrays, SetAllCardsOff, free O50V_Occupied, and finally
                    ' resume with Pollen(True).
                    SpreekComKnop.Enabled = False
                    My.Computer.Audio.Stop()
                    RingtoneAbort = True

                    WaitDoevents(50)
                    Variabelen.SerCardBits.TelDefault()
                    WaitDoevents(100)
                    S.SetVolume(Variabelen.MainVolume)
                    WaitDoevents(100)
                    Variabelen.SerCardBits.ClrAllMixer()
                    Variabelen.SerCardBits.CpuSend()
                    'If the ontruiming button was active, then all the toestellen & 50V outputs are erased & shut down
                    Array.Clear(OToestel, 0, 241)
                    Array.Clear(ToestelMute, 0, 241)
                    Array.Clear(O50V, 0, 241)
                    Array.Clear(OGroup, 0, 49)
                    WaitDoevents(50)
                    Variabelen.SerCardBits.SetAllCardsOff()
                    WaitDoevents(50)
                    O50V_Occupied = False
                    Pollen(True)
                End If
            End If
        End If
    End Sub
#End Region

#Region "LestijdKnop"
    Private Sub LestijdComKnop_EnabledChanged(sender As Object, e As System.EventArgs) Handles LestijdComKnop.EnabledChanged
        ' Hides the LED on disable and never shows it again on enable.
        If LestijdComKnop.Enabled = False Then LestijdLed.Visible = False
    End Sub
    Private Sub LestijdKnop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LestijdComKnop.MouseDown
        ' The press offset is skipped while the worker plays or a ForgetFirstClick is pending.
        ' MouseUp still resets the position.
        If PlayLestijd.IsBusy Then Exit Sub
        If ForgetFirstClick Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Left Then
            LestijdComKnop.Top += 1
            LestijdLed.Top = MuzLed.Top + 1
        End If
    End Sub
    Private Sub LestijdKnop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LestijdComKnop.MouseUp
        ' The button position resets before any early exit. Clicks are ignored during Nood,
        ' Ontruiming, SendBusy or an active PlayLestijd run. If Playing is set, the click stops
        ' playback; otherwise it picks a tone and starts the worker.
        LestijdComKnop.Top = MuziekComKnop.Top
        LestijdLed.Top = MuzLed.Top
        If NoodFlag Or OntruimingFlag Then Exit Sub
        If SendBusy Or PlayLestijd.IsBusy Then Exit Sub
        If ForgetFirstClick Then
            ForgetFirstClick = False
        Else
            ' Remembers which LTDef option was checked so it can be restored later. If several are
            ' checked the highest number wins, and it stays 0 if none is checked.
            Dim VorigeLTKeuze As Integer
            If Configuratie.LTDef1.Checked = True Then VorigeLTKeuze = 1
            If Configuratie.LTDef2.Checked = True Then VorigeLTKeuze = 2
            If Configuratie.LTDef3.Checked = True Then VorigeLTKeuze = 3
            If Configuratie.LTDef4.Checked = True Then VorigeLTKeuze = 4
            If Configuratie.LTDef5.Checked = True Then VorigeLTKeuze = 5
            If Configuratie.LTDef6.Checked = True Then VorigeLTKeuze = 6
            If Playing Then
                PlayAudio.PlayStop()
                Playing = False
                LestijdFlag = False
                Application.DoEvents()
            ElseIf PlayLestijd.IsBusy Then
                Exit Sub
            Else
                ' Each LTchoice button copies the Enabled state of its matching LTDef option.
                If Configuratie.LTDef1.Enabled Then LTchoice.LT1Button.Enabled = True Else LTchoice.LT1Button.Enabled = False
                If Configuratie.LTDef2.Enabled Then LTchoice.LT2Button.Enabled = True Else LTchoice.LT2Button.Enabled = False
                If Configuratie.LTDef3.Enabled Then LTchoice.LT3Button.Enabled = True Else LTchoice.LT3Button.Enabled = False
                If Configuratie.LTDef4.Enabled Then LTchoice.LT4Button.Enabled = True Else LTchoice.LT4Button.Enabled = False
                If Configuratie.LTDef5.Enabled Then LTchoice.LT5Button.Enabled = True Else LTchoice.LT5Button.Enabled = False
                If Configuratie.LTDef6.Enabled Then LTchoice.LT6Button.Enabled = True Else LTchoice.LT6Button.Enabled = False
                ' A Tag of "Input" skips the dialog and plays the currently checked option.
                ' Otherwise Tag is reset to "" so the dialog's answer can be read. LT1-LT6
                ' temporarily checks that option, and "Exit" restores the previous one and aborts.
                ' A Tag left empty proceeds with the current selection.
                If LTchoice.Tag <> "Input" Then
                    LTchoice.Tag = ""
                    LTchoice.ShowDialog()
                    Me.TopLevel = True
                    If LTchoice.Tag = "LT1" Then Configuratie.LTDef1.Checked = True
                    If LTchoice.Tag = "LT2" Then Configuratie.LTDef2.Checked = True
                    If LTchoice.Tag = "LT3" Then Configuratie.LTDef3.Checked = True
                    If LTchoice.Tag = "LT4" Then Configuratie.LTDef4.Checked = True
                    If LTchoice.Tag = "LT5" Then Configuratie.LTDef5.Checked = True
                    If LTchoice.Tag = "LT6" Then Configuratie.LTDef6.Checked = True
                    If LTchoice.Tag = "Exit" Then
                        If VorigeLTKeuze = 1 Then Configuratie.LTDef1.Checked = True
                        If VorigeLTKeuze = 2 Then Configuratie.LTDef2.Checked = True
                        If VorigeLTKeuze = 3 Then Configuratie.LTDef3.Checked = True
                        If VorigeLTKeuze = 4 Then Configuratie.LTDef4.Checked = True
                        If VorigeLTKeuze = 5 Then Configuratie.LTDef5.Checked = True
                        If VorigeLTKeuze = 6 Then Configuratie.LTDef6.Checked = True
                        Exit Sub
                    End If
                End If
                Me.Opacity = 1
                ' Slots 0-6 are cleared. Each checked LTDefN copies LTToonN into slot N, and an
                ' empty tone text aborts with LestijdFlag False.
                Array.Clear(LTPlayList, 0, 7)
                If Configuratie.LTDef1.Checked Then
                    LTPlayList(1) = Configuratie.LTToon1.Text
                    If LTPlayList(1) = "" Then LestijdFlag = False : Exit Sub
                End If
                If Configuratie.LTDef2.Checked Then
                    LTPlayList(2) = Configuratie.LTToon2.Text
                    If LTPlayList(2) = "" Then LestijdFlag = False : Exit Sub
                End If
                If Configuratie.LTDef3.Checked Then
                    LTPlayList(3) = Configuratie.LTToon3.Text
                    If LTPlayList(3) = "" Then LestijdFlag = False : Exit Sub
                End If
                If Configuratie.LTDef4.Checked Then
                    LTPlayList(4) = Configuratie.LTToon4.Text
                    If LTPlayList(4) = "" Then LestijdFlag = False : Exit Sub
                End If
                If Configuratie.LTDef5.Checked Then
                    LTPlayList(5) = Configuratie.LTToon5.Text
                    If LTPlayList(5) = "" Then LestijdFlag = False : Exit Sub
                End If
                If Configuratie.LTDef6.Checked Then
                    LTPlayList(6) = Configuratie.LTToon6.Text
                    If LTPlayList(6) = "" Then LestijdFlag = False : Exit Sub
                End If
                ' Re-checks the remembered default so that a dialog pick affects only this run.
                ' For example, with LTDef2 as default and LT5 picked, slot 5 plays and LTDef2 is
                ' checked again.
                If VorigeLTKeuze = 1 Then Configuratie.LTDef1.Checked = True
                If VorigeLTKeuze = 2 Then Configuratie.LTDef2.Checked = True
                If VorigeLTKeuze = 3 Then Configuratie.LTDef3.Checked = True
                If VorigeLTKeuze = 4 Then Configuratie.LTDef4.Checked = True
                If VorigeLTKeuze = 5 Then Configuratie.LTDef5.Checked = True
                If VorigeLTKeuze = 6 Then Configuratie.LTDef6.Checked = True
                ' One card per 10 boards is passed through MaxKaarten. The IsBusy guard matters
                ' because BackgroundWorker.RunWorkerAsync throws if the worker is already running.
                MaxKaarten = CInt(Val(Configuratie.MaxAB.Text) / 10)
                If PlayLestijd.IsBusy = False Then
                    PlayLestijd.RunWorkerAsync()
                End If
            End If
        End If
    End Sub
#End Region

#Region "DagNachtKnop"
    Private Sub DagNachtKnop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DagNachtComKnop.MouseDown
        ' Only the left button gives the press offset.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            DagNachtComKnop.Top += 1
            DagNachtLed.Top = MuzLed.Top + 1
        End If
    End Sub
    ''' <summary>
    ''' DagNachtFlag and DayNightTimer are toggled together. Other mouse buttons are ignored
    ''' entirely, including the position reset.
    ''' </summary>
    Private Sub DagNachtKnop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DagNachtComKnop.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            DagNachtComKnop.Top = MuziekComKnop.Top
            DagNachtLed.Top = MuzLed.Top
            If ForgetFirstClick Then
                ForgetFirstClick = False
            Else
                If DagNachtFlag = False Then
                    DagNachtFlag = True
                    DayNightTimer.Enabled = True
                Else
                    DagNachtFlag = False
                    DayNightTimer.Enabled = False
                End If
            End If
        End If
    End Sub
#End Region

#Region "TelefoonKnop"
    Private Sub TelefoonComKnop_EnabledChanged(sender As Object, e As System.EventArgs) Handles TelefoonComKnop.EnabledChanged
        ' Hides the LED on disable and never shows it again on enable.
        If TelefoonComKnop.Enabled = False Then TelefoonLed.Visible = False
    End Sub
    Private Sub TelefoonKnop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TelefoonComKnop.MouseDown
        TelefoonComKnop.Top = MuziekComKnop.Top + 1
        TelefoonLed.Top = MuzLed.Top + 1
        ' Audio stops and RingtoneAbort is set on any mouse button press, even if the release is
        ' later swallowed by ForgetFirstClick.
        My.Computer.Audio.Stop()
        RingtoneAbort = True
    End Sub
    Private Sub TelefoonKnop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TelefoonComKnop.MouseUp
        TelefoonComKnop.Top = MuziekComKnop.Top
        TelefoonLed.Top = MuzLed.Top

        If ForgetFirstClick Then
            ForgetFirstClick = False
        Else
            ' Lestijd and Muziek are switched off before the flip. The called handlers do not read
            ' e, so Nothing is passed.
            If LestijdFlag Then LestijdKnop_MouseUp(sender, Nothing)
            If MuziekFlag Then MuziekKnop_MouseUp(sender, Nothing)

            If TelefoonFlag = False Then
                TelefoonFlag = True
            Else
                TelefoonFlag = False
            End If
            Pollen(False)
            If TelefoonFlag Then
                'Telefoon = ON
                'Send the telephone data & turn the telephone on
                WaitDoevents(50)
                ' The mixer bits are added to whatever is already set, with no ClrAllMixer first,
                ' then sent with CpuSend. The off-hook and audio routing follow with TelSend, and
                ' Disconnect becomes available.
                Variabelen.SerCardBits.SetToestel1 = True
                Variabelen.SerCardBits.SetPcToMixer = True
                Variabelen.SerCardBits.SetMixerToAudio = True
                Variabelen.SerCardBits.CpuSend()
                Variabelen.SerCardBits.SetTelOffHook = True
                Variabelen.SerCardBits.SetTelAudioToAudio = True
                Variabelen.SerCardBits.TelSend()
                DisconnectComKnop.Enabled = True
                DisconnectFlag = True
            Else
                'Telefoon = OFF
                If GrpSelected(1) Then
                    ' With group 1 selected, shutdown is handed to DisconnectKnop_MouseUp with
                    ' TempSender "TelAO" as sender. The handler then returns, skipping the rest of
                    ' this branch and Pollen(True).
                    TempSender = "TelAO"
                    DisconnectKnop_MouseUp(TempSender, Nothing)
                    Exit Sub
                End If

                ' If any board 1..MaxAB still has OToestel or ToestelMute set, the mixer and the
                ' Disconnect button are left as they are. Otherwise both are cleared.
                Dim DisCheck As Boolean = False
                For ToestelNummer = 1 To CInt(Val(Configuratie.MaxAB.Text))
                    If OToestel(ToestelNummer) Or ToestelMute(ToestelNummer) Then DisCheck = True
                Next
                If DisCheck = False Then
                    DisconnectFlag = False
                    DisconnectComKnop.Enabled = False
                    Variabelen.SerCardBits.ClrAllMixer()
                    Variabelen.SerCardBits.CpuSend()
                    WaitDoevents(50)
                End If
                ' The telephone card always returns to TelDefault, the display shows "Niet
                ' actief", and MainVolume is restored.
                Variabelen.SerCardBits.TelDefault()
                DisplayNummer.Text = "Niet actief"
                TempSender = ""
                TelMutePic.Visible = False
                S.SetVolume(MainVolume)
            End If
            ' Reached after both ON and OFF, so polling resumes in either case.
            Pollen(True)
        End If
    End Sub
#End Region

End Class
