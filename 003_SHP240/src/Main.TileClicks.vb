' Handles mouse events on the main form's toolbar buttons, classroom tiles and caller pictures by
' sending serial frames and SerCardBits settings. Toolbar releases are dispatched by sender name,
' and each action can be gated by the PIN in Configuratie through the Password dialog. Pressing a
' tile clears every selection, sends a 'W' frame, marks one ToestelNr in O50V and LokSelected,
' routes the mixer and starts the Calltone worker. Releasing a tile toggles its mute state.
' Clicking a caller removes that entry from WachtrijArray and routes it through the mixer. Shared
' state includes PageCounter, ForgetFirstClick, LastClassroomClick and the blocking flags.
Imports System.Threading
Imports System.Math
Imports System.IO.Ports
Imports System.ComponentModel
Imports Microsoft.Win32

Partial Class Main

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the pressed button back to Top 1 and Height 45, stops ServiceTimer and acts by sender
    ''' name. For each gated action, Password is shown only when a PIN is set and that option is
    ''' checked. The action runs when PINOK holds, the option is off, or the PIN is empty, so with
    ''' no PIN it always runs.
    ''' </summary>
    Sub SPKnoppen_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        sender.Top = 1
        sender.Height = 45
        ServiceTimer.Enabled = False
        Application.DoEvents()
        If sender.name = "SPKnopMinimaliseer" Then
            If Configuratie.PIN.Text <> "" And Configuratie.PINMinimize.Checked Then
                Password.ShowDialog()
            End If
            If PINOK Or Not Configuratie.PINMinimize.Checked Or Configuratie.PIN.Text = "" Then
                Me.WindowState = FormWindowState.Minimized
                Me.Visible = False
            End If
        End If
        If sender.name = "SPKnopConfig" Then
            If Configuratie.PIN.Text <> "" And Configuratie.PINConfig.Checked Then
                Password.ShowDialog()
            End If
            If PINOK Or Not Configuratie.PINConfig.Checked Or Configuratie.PIN.Text = "" Then
                ' The multi-slider panel, NTT button and second-alarm and slow-hoop controls are
                ' shown or enabled only when PINTXT is "Service".
                If PINTXT <> "Service" Then Configuratie.MultiSliderPanel.Visible = False : Configuratie.NTTButton.Visible = False : Configuratie.SecondAlarmTrack.Enabled = False : Configuratie.Label34.Enabled = False : Configuratie.SlowhoopTrack.Enabled = False : Configuratie.Label59.Enabled = False Else Configuratie.MultiSliderPanel.Visible = True : Configuratie.NTTButton.Visible = True : Configuratie.SecondAlarmTrack.Enabled = True : Configuratie.Label34.Enabled = True : Configuratie.SlowhoopTrack.Enabled = True : Configuratie.Label59.Enabled = True
                Configuratie.ShowDialog()
                ' After the dialog the tiles return to page 0 and are redrawn from the
                ' configuration.
                PageCounter = 0
                RefreshLokalen()
            End If
        End If
        If sender.name = "SPKnopAfsluiten" Then
            If MessageboxShow("Wilt u het programma SHP240 beeindigen?", True, False, True) = "Ja" Then
                If Configuratie.PIN.Text <> "" And Configuratie.PINClose.Checked Then
                    Password.ShowDialog()
                End If
                If PINOK Or Not Configuratie.PINClose.Checked Or Configuratie.PIN.Text = "" Then
                    WaitDoevents(50)
                    ' All cards are switched off, with 50 ms pumped waits on both sides.
                    SerCardBits.SetAllCardsOff()
                    WaitDoevents(50)
                    NotifyIcon1.Visible = False
                    NotifyIcon1.Dispose()
                    ' Closed once no wait pumps messages: closed inside one (Pollen, WaitDoevents),
                    ' the wait went on with a disposed form and, under Mono, the program's message
                    ' loop never ended.
                    AddHandler Application.Idle, AddressOf CloseWhenIdle
                End If
            End If
        End If
        If sender.name = "SPKnopInfo" Then
            About.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Stays attached to Idle until an Idle call comes with no DoEvents or ShowDialog frame on the
    ''' stack, then detaches itself before closing so it runs only once.
    ''' </summary>
    Private Sub CloseWhenIdle(ByVal sender As Object, ByVal e As EventArgs)
        ' Mono raises Idle inside DoEvents and modal dialogs too.
        If New StackTrace().GetFrames().Any(Function(f) f.GetMethod().Name = "DoEvents" Or f.GetMethod().Name = "ShowDialog") Then Exit Sub
        RemoveHandler Application.Idle, AddressOf CloseWhenIdle
        Me.Close()
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Starts a call to one tile's ToestelNr. TempExit is set when anything is already selected,
    ''' routed, shown red, or Calltone is busy. The blocking-flag messages are still shown before it
    ''' exits.
    ''' </summary>
    Private Sub Classroom_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim TegelNr As Integer
        Dim ToestelNr As Integer

        If ForgetFirstClick Then Exit Sub

        TempExit = False
        If Array.IndexOf(LokSelected, True) <> -1 Then
            TempExit = True
        ElseIf Array.IndexOf(O50V, True) <> -1 Then
            TempExit = True
        Else
            Dim LoknmRed As Boolean = False
            For t As Integer = 1 To 30
                If Controls("Loknm" + Trim(STR(t))).BackColor = Color.Red Then LoknmRed = True : Exit For
            Next
            If LoknmRed Then
                TempExit = True
            ElseIf Calltone.IsBusy Then
                TempExit = True
            Else
                TegelNr = 0
                If Strings.Left(sender.name, 6) = "LokPic" Then
                    ' Tile number comes from the name after its prefix: "LokPic" names from
                    ' character 7, the others from character 8.
                    TegelNr = Val(Mid(sender.name, 7))
                Else
                    TegelNr = Val(Mid(sender.name, 8))
                End If

                ' Row index is TegelNr + 30 * PageCounter - 1, e.g. tile 5 on page 2 reads row 64.
                ToestelNr = Configuratie.ABData(0, (TegelNr) + 30 * PageCounter - 1).Value
                If (TegelNr + 30 * PageCounter) > Val(Configuratie.MaxAB.Text) Then Exit Sub
                If Configuratie.ABData.Item(1, (TegelNr) + 30 * PageCounter - 1).Value = False Then Exit Sub
                If Haak(ToestelNr) Then Exit Sub

                If e.Button <> MouseButtons.Left Then Exit Sub
            End If
        End If

        If LestijdFlag Then MessageboxShow("Functie geblokkeerd!" + vbCrLf + "Wacht tot het lestijdsignaal klaar is.", False, True, False) : Exit Sub
        If MuziekFlag Then MessageboxShow("Functie geblokkeerd!" + vbCrLf + "Schakel de muziek functie uit", False, True, False) : Exit Sub
        If OmroepFlag Then MessageboxShow("Functie geblokkeerd!" + vbCrLf + "Schakel de omroep functie uit", False, True, False) : Exit Sub
        If OntruimingFlag Then MessageboxShow("Functie geblokkeerd!" + vbCrLf + "Ontruimingsignaal aktief", False, True, False) : Exit Sub
        If NoodFlag Then MessageboxShow("Functie geblokkeerd!" + vbCrLf + "Noodomroep aktief", False, True, False) : Exit Sub
        If Alarm2Flag Then MessageboxShow("Functie geblokkeerd!" + vbCrLf + "Extern alarm aktief", False, True, False) : Exit Sub

        ' A non -1 LastClassroomClick means an earlier tile press is still active, so further
        ' presses are ignored until it is reset.
        If Calltone.IsBusy Or CallTonePlaying Or O50V_Occupied Or LastClassroomClick <> -1 Then Exit Sub

        If TempExit Then TempExit = False : Exit Sub

        Pollen(False)

        Dim KaartNr As Integer = 0

        Controls("Loknm" + Trim(STR(TegelNr))).BackColor = Color.Red
        Controls("Loknm" + Trim(STR(TegelNr))).ForeColor = Color.Black

        Application.DoEvents()

        If Configuratie.AutoAnswerCheck.Checked Then AutoAnswerTimer(ToestelNr) = AutoAnswerSeconds Else AutoAnswerTimer(ToestelNr) = -1

        RefreshLokalen()

        ' Resends every card with O50V cleared: the loop passes 1, 2, 3 for a RowCount of 35, so
        ' the last 5 rows get no card of their own.
        Array.Clear(O50V, 0, 241)
        For DatabaseCounter As Integer = 10 To Configuratie.ABData.RowCount Step 10
            SendABData(DatabaseCounter / 10)
        Next

        Array.Clear(LokSelected, 0, 241)
        CheckSelected()

        WaitDoevents(50)

        ' Entries 0 to 12 are zeroed, so bytes 8 to 10 of the frame stay 0.
        Array.Clear(SendByte, 0, 13)

        SerCardBits.SetZoemerRelais1 = False : SerCardBits.SetZoemerRelais2 = False : SerCardBits.SetTelRelais1 = False

        ' Frame layout: header &HAA, a space, command 'W', four TelD bytes with the second kept to
        ' its low three bits, then two checksum bytes.
        SendByte(1) = &HAA
        SendByte(2) = Asc(" ")

        SendByte(3) = Asc("W")
        SendByte(4) = TelD1Bits
        SendByte(5) = TelD2Bits And &H7
        SendByte(6) = TelD3Bits
        SendByte(7) = TelD4Bits
        ' Controlesom holds the frame checksum. Bytes 8 to 10 count as zero because SendByte was
        ' cleared above.
        Dim Controlesom As Integer = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))

        ' The sum is cut to 8 bits and sent as two nibbles, low first, each ORed with &H30, e.g. a
        ' sum of &H1A3 becomes &HA3, giving byte 11 = &H33 and byte 12 = &H3A.
        Controlesom = Controlesom And &HFF
        SendByte(11) = (Controlesom And &HF) Or &H30
        SendByte(12) = ((Controlesom >> 4) And &HF) Or &H30

        ' A "BAD" reply from SendData only sets TXerror; the selection below still proceeds.
        If SendData() = "BAD" Then TXerror = True
        WaitDoevents(50)

        O50V(ToestelNr) = True
        LokSelected(ToestelNr) = True
        CheckSelected()

        ' KaartNr is ToestelNr / 10 rounded up, e.g. 23 gives 3 and 20 gives 2.
        If (ToestelNr Mod 10) <> 0 Then KaartNr = (Int(ToestelNr / 10)) + 1 Else KaartNr = Int(ToestelNr / 10)
        LastClassroomClick = ToestelNr
        WaitDoevents(50)

        SendABData(KaartNr)
        WaitDoevents(50)

        SerCardBits.SetMixerTo50V = True : SerCardBits.SetPcToMixer = True
        SerCardBits.CpuSend()
        WaitDoevents(50)

        ' The tile name and the CallTone text are stored before the worker starts.
        CurCallTone = sender.name
        CalltoneFLname = Configuratie.CallTone.Text

        ' RunWorkerAsync throws if the worker is already running, and any exception here is
        ' ignored.
        Try
            Calltone.RunWorkerAsync()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Toggles mute for the released tile. MouseDown only returns while ForgetFirstClick is set,
    ''' and this handler clears it, so exactly one press and release is ignored.
    ''' </summary>
    Sub Classroom_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim TegelNr As Integer
        Dim LokPos As Integer
        Dim ToestelNr As Integer

        If NoodFlag Or OntruimingFlag Or Alarm2Flag Then Exit Sub
        If ForgetFirstClick Then ForgetFirstClick = False : Exit Sub

        TegelNr = 0 : LokPos = 0

        'Lokalen label
        If Strings.Left(sender.name, 6) = "LokPic" Then
            ' LokPos is the position across all pages, counted from 1.
            LokPos = Val(Mid(sender.name, 7)) + 30 * PageCounter
        Else
            LokPos = Val(Mid(sender.name, 8)) + 30 * PageCounter
        End If

        ToestelNr = Configuratie.ABData(0, LokPos - 1).Value

        ' Maps the position back to tile 1 to 30, e.g. 61 gives 1 and 60 gives 30.
        If LokPos Mod 30 <> 0 Then
            TegelNr = LokPos Mod 30
        Else
            TegelNr = 30
        End If

        ' A visible mute picture is hidden again. OToestel and ToestelMute are both set to the
        ' current Haak state, and the card is resent.
        If Controls("MutePic" + Trim(STR(TegelNr))).Visible = True Then
            Controls("MutePic" + Trim(STR(TegelNr))).Visible = False
            If Haak(ToestelNr) Then
                OToestel(ToestelNr) = True : ToestelMute(ToestelNr) = True
                ' Card number (ToestelNr - 1) \ 10 + 1, e.g. 10 gives 1 and 11 gives 2, the same
                ' result as KaartNr in MouseDown.
                SendABData((Int((ToestelNr - 1) / 10)) + 1)
                WaitDoevents(50)
            Else
                OToestel(ToestelNr) = False : ToestelMute(ToestelNr) = False
                SendABData((Int((ToestelNr - 1) / 10)) + 1)
                WaitDoevents(50)
            End If
            Exit Sub
        End If

        ' An unmuted station that is on gets muted: its picture is shown, OToestel is cleared and
        ' ToestelMute is set.
        If OToestel(ToestelNr) = True Then
            Controls("MutePic" + Trim(STR(TegelNr))).Visible = True
            OToestel(ToestelNr) = False : ToestelMute(ToestelNr) = True
            SendABData((Int((ToestelNr - 1) / 10)) + 1)
            WaitDoevents(50)
        End If
    End Sub

    ''' <summary>
    ''' Moves focus to OrganisatiePic so the label does not keep it.
    ''' </summary>
    Private Sub Loknm_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        OrganisatiePic.Focus()
    End Sub
    Private Sub Callernm_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        OrganisatiePic.Focus()
    End Sub

    Private Sub CallerPic_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If NoodFlag Or OntruimingFlag Or Alarm2Flag Then Exit Sub
    End Sub
    ''' <summary>
    ''' Connects one queued caller. When TempSender is "Inp2eTst", or sender has no name, the caller
    ''' becomes "CallerInp1". If AutoAnswerClick is set, that queue entry is used instead and its
    ''' auto-answer timer is cancelled.
    ''' </summary>
    Private Sub CallerPic_click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If SendBusy Then Exit Sub

        If NoodFlag Or OntruimingFlag Or Alarm2Flag Then Exit Sub

        If ForgetFirstClick Then ForgetFirstClick = False : Exit Sub

        Dim AantalAan As Integer = 0
        Dim CallerNaam As String = ""
        Dim WachtrijRij As Integer = 0
        Dim WachtrijPlaats As Integer = 0
        If TempSender = "Inp2eTst" Then
            CallerNaam = "CallerInp1"
            TempSender = ""
        Else
            Try
                If Strings.Left(sender.name, 9) = "CallerPic" Then CallerNaam = sender.name
            Catch ex As Exception
                CallerNaam = "CallerInp1"

                If WachtrijArray.Length > 0 And AutoAnswerClick <> -1 Then WachtrijRij = WachtrijArray(AutoAnswerClick)
                If AutoAnswerClick <> -1 Then
                    CallerNaam = "CallerPic" + Trim(STR(AutoAnswerClick + 1))
                    AutoAnswerTimer(Val(Configuratie.ABData(0, WachtrijRij).Value)) = -1
                    AutoAnswerClick = -1
                End If
            End Try
        End If

        ' Counts the stations with OToestel set among 1 to MaxAB; more than one on blocks a new
        ' connection.
        For i As Integer = 1 To Val(Configuratie.MaxAB.Text)
            If OToestel(i) Then AantalAan += 1
        Next

        If AantalAan > 1 Then Exit Sub

        If WachtrijArray.Length = 0 Then Exit Sub

        PlayAudio.PlayStop()

        DisconnectComKnop.Enabled = True
        DisconnectFlag = True

        ' The queue position is the number after character 9, e.g. "CallerPic3" selects
        ' WachtrijArray(2) and "CallerInp1" selects position 1.
        If Val(Mid(CallerNaam, 10)) <= WachtrijArray.Length Then
            ' Rij holds the ABData row of the queued caller.
            Dim Rij As Integer = WachtrijArray(Val(Mid(CallerNaam, 10)) - 1) 'volgende
            OToestel(Val(Configuratie.ABData(0, Rij).Value)) = True
            '
            'Online minuten
            '
            OnlineTabel(Val(Configuratie.ABData(0, Rij).Value)) = OnlineMinutes

            ' The taken row is removed by marking it -1, sorting, reversing so -1 is last,
            ' shrinking by one and reversing again. For {7,3,12} with 3 taken this gives {12,7}
            ' and then {7,12}. The remaining rows end up in ascending order, and only the first
            ' match of a duplicated row is removed.
            WachtrijPlaats = Array.IndexOf(WachtrijArray, Rij)
            If WachtrijPlaats <> -1 Then
                WachtrijArray(WachtrijPlaats) = -1

                Array.Sort(WachtrijArray)
                Array.Reverse(WachtrijArray)
                ReDim Preserve WachtrijArray(WachtrijArray.Length - 2)
                Array.Reverse(WachtrijArray)

            End If

            HookChange()

            OffHookTabel(Val(Configuratie.ABData(0, Rij).Value)) = -1
            Pollen(False)

            SendABData(Int((Val(Configuratie.ABData(0, Rij).Value) - 1) / 10) + 1)

            ' The mixer is rebuilt from clear: audio only when MuziekFlag is set, then Toestel1
            ' for a CallerPic name or Toestel2 for CallerInp1. CpuSend applies these settings.
            SerCardBits.ClrAllMixer()

            If MuziekFlag Then SerCardBits.SetAudioToMixer = True : SerCardBits.SetMixerTo50V = True

            SerCardBits.SetRelais1 = False

            If CallerNaam <> "CallerInp1" Then
                SerCardBits.SetToestel1 = True
            Else
                SerCardBits.SetToestel2 = True
            End If
            SerCardBits.CpuSend() : WaitDoevents(50)

            Pollen(True) : SpreekFlag = False

        End If

    End Sub

    Sub CallerPic_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If NoodFlag Or OntruimingFlag Or Alarm2Flag Then Exit Sub

    End Sub


End Class
