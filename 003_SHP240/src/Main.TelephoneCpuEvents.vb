' Handles frames received from the telephone interface and the CPU card, and builds the frames
' sent back to them. TelSerialEvent branches on byte 3 of RecieveDataByte into an input report, a
' call-in with a PIN, or a hang-up. CPUSerialEvent reads hook and input bits from a CPU frame and
' answers queued callers or disconnects. Both save the previous state arrays before updating them
' and act only on bits that changed. Outgoing frames share SendByte and one checksum layout, and
' Pollen(False) and Pollen(True) wrap sequences that send several frames. SendInitPatroon sends
' whatever KaartPatroon held after the last CalcInitPatroon call.
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Threading

Partial Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Started only when IsBusy is False, because calling RunWorkerAsync on a busy BackgroundWorker
    ''' throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents RingtoneBackground As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Acts on the telephone frame in RecieveDataByte and ends with a 150 ms wait and Pollen(True).
    ''' It changes TelInput, the output arrays, the call flags, DisplayNummer and the card bits
    ''' through SerCardBits.
    ''' </summary>
    Private Sub TelSerialEvent()

        Dim InputPort As Byte = 0
        Dim TelCPU As Boolean = False
        Dim PIN As String = "" : Dim TelVol As Integer = 0
        Dim IsNTTAntwoord As Boolean
        Dim CntAB As Integer
        Dim ToestelNr As Integer
#If Not Disable_All_ExceptionCatching Then
        ' Unless Disable_All_ExceptionCatching is defined, any exception below is discarded and
        ' execution goes on to the closing wait and Pollen(True).
        Try
#End If

            ' A frame whose byte 2 isn't 32 returns at once, so the closing Pollen(True) is not
            ' sent for it.
            If RecieveDataByte(2) <> 32 Then Exit Sub
            If RecieveDataByte(3) = 65 Then
                IsNTTAntwoord = True
                ' The frame counts as an NTT answer only if every byte from 5 to 10 equals 48. One
                ' other value is enough to handle it as an input report.
                For index As Integer = 5 To 10
                    If RecieveDataByte(index) <> 48 Then IsNTTAntwoord = False
                Next
                ' An NTT answer arriving while NTTPanel is hidden sets SetNTTActive. While the
                ' panel is shown, byte 4 goes to NTTSet whatever the other bytes hold.
                If IsNTTAntwoord = True And Configuratie.NTTPanel.Visible = False Then
                    SerCardBits.SetNTTActive = True
                ElseIf Configuratie.NTTPanel.Visible Then
                    NTTSet = RecieveDataByte(4)
                Else
                    ' The old states are saved first so that the changes below can be found by
                    ' comparing TelInput with TelInputCopy.
                    Array.Copy(TelInput, TelInputCopy, 5)
                    ' Mask 30 keeps bits 1 to 4, one per input. For example, byte 4 = 11 gives 10,
                    ' which sets inputs 1 and 3 and clears inputs 2 and 4.
                    InputPort = (RecieveDataByte(4) And 30)
                    If (InputPort And 2) = 2 Then
                        TelInput(1) = True
                    Else
                        TelInput(1) = False
                    End If
                    If (InputPort And 4) = 4 Then
                        TelInput(2) = True
                    Else
                        TelInput(2) = False
                    End If
                    If (InputPort And 8) = 8 Then
                        TelInput(3) = True
                    Else
                        TelInput(3) = False
                    End If
                    If (InputPort And 16) = 16 Then
                        TelInput(4) = True
                    Else
                        TelInput(4) = False
                    End If

                    ' Play_Slowhoop is called only when the new input state and OntruimingFlag
                    ' disagree, so a change that already matches the flag triggers nothing. Input
                    ' 2 works the same way with Alarm2Flag.
                    If TelInput(1) <> TelInputCopy(1) Then
                        If TelInput(1) = True And OntruimingFlag = False Then Play_Slowhoop()
                        If TelInput(1) = False And OntruimingFlag = True Then Play_Slowhoop()
                    End If
                    If TelInput(2) <> TelInputCopy(2) Then
                        If TelInput(2) = True And Alarm2Flag = False Then Play_Alarm2()
                        If TelInput(2) = False And Alarm2Flag = True Then Play_Alarm2()
                    End If
                    If TelInput(3) <> TelInputCopy(3) Then
                        If TelInput(3) = True Then
                            ' Only a rising edge counts. The Tag is "Input" only while
                            ' LestijdKnop_MouseUp runs and is cleared right after.
                            LTchoice.Tag = "Input" : LestijdKnop_MouseUp(Nothing, Nothing) : LTchoice.Tag = ""

                        End If
                    End If
                    ' No action is taken on a change of input 4 here, but CPUSerialEvent reads
                    ' TelInput(4).
                    If TelInput(4) <> TelInputCopy(4) Then

                    End If
                End If
            ElseIf RecieveDataByte(3) = 80 Then 'inbellen
                ' The PIN is the decimal text of bytes 4 to 7 joined together. For example, bytes
                ' 1, 2, 3, 4 give "1234", while a byte of 12 adds two characters.
                PIN = RecieveDataByte(4).ToString & RecieveDataByte(5).ToString & RecieveDataByte(6).ToString & RecieveDataByte(7).ToString
                ' An active emergency, evacuation, announcement or lesson-time flag rejects every
                ' call-in, whatever the PIN, by resetting the telephone bits.
                If NoodFlag Or OntruimingFlag Or OmroepFlag Or LestijdFlag Then 'noodsituatie
                    SerCardBits.TelDefault()
                ElseIf Configuratie.CallinPIN.Text <> PIN And Configuratie.CallGeneralPIN.Text <> PIN Then
                    SerCardBits.TelDefault()
                ElseIf Configuratie.CallinPIN.Text = PIN Then
                    ' With DagNachtFlag True, a call-in is only connected when CallinActive is
                    ' checked. Otherwise nothing is sent and the line is not taken off hook.
                    If DagNachtFlag = True Then
                        'controleer of er geinbeld mogen worden
                        'indien Flag true dan CPU10 In cpukaart zetten voor inbellen en 50V
                        If Configuratie.CallinActive.Checked Then
                            Array.Clear(OToestel, 0, 241)
                            Array.Clear(O50V, 0, 241)
                            Array.Clear(OGroup, 0, 49)

                            ' Groups come in fives and AB cards in tens. For example, MaxAB "40"
                            ' enables up to 8 groups from LSGrpGrid rows 0 to 7 and sends data for
                            ' cards 1 to 4.
                            For CntAB = 1 To Val(Configuratie.MaxAB.Text) / 5
                                If Configuratie.LSGrpGrid.Item("GRActive", CntAB - 1).Value = True Then
                                    OGroup(CntAB) = True
                                End If
                            Next
                            DisplayNummer.Text = "Inbellen actief"
                            TelefoonFlag = True
                            For CntAB = 1 To Val(Configuratie.MaxAB.Text) / 10
                                SendABData(CntAB)
                            Next
                            ' The mixer is routed before the line goes off hook, and each step is
                            ' sent with CpuSend or TelSend before the next set of bits is
                            ' prepared.
                            WaitDoevents(50)
                            SerCardBits.ClrAllMixer()
                            SerCardBits.SetPcToMixer = True
                            SerCardBits.SetMixerToAudio = True
                            SerCardBits.SetMixerTo50V = True
                            SerCardBits.CpuSend()
                            SerCardBits.ClrAllTel()
                            SerCardBits.SetTelAudioToAudio = True
                            SerCardBits.SetTelAudioTo50V = False
                            SerCardBits.SetTelOffHook = True
                            SerCardBits.TelSend()
                            WaitDoevents(150)
                            ' SetVolume is retried one step higher each time it throws "Cannot Set
                            ' Volume". The loop stops on success, on any other error, or once the
                            ' track value reaches S.GetMax(). The value reached is then stored in
                            ' TelVolume.
                            Do

                                Try
                                    S.SetVolume(Configuratie.TelefoonTrack.Value)
                                    Exit Do
                                Catch ex As Exception
                                    If ex.Message = "Cannot Set Volume" Then
                                        Configuratie.TelefoonTrack.Value += 1
                                    Else
                                        Exit Do
                                    End If
                                    If Configuratie.TelefoonTrack.Value >= S.GetMax() Then Exit Do
                                End Try
                            Loop

                            WaitDoevents(50)

                            RingToneSelect = Configuratie.SoundcardComboBox.SelectedIndex
                            TelVolume = Configuratie.TelefoonTrack.Value

                            ' The looping ringtone plays while the worker runs. The hang-up branch
                            ' stops it with Audio.Stop and RingtoneAbort.
                            If Not RingtoneBackground.IsBusy Then RingtoneBackground.RunWorkerAsync()
                            My.Computer.Audio.Play(My.Resources.Old_Fashion_www_freeringtones, AudioPlayMode.BackgroundLoop)
                        End If
                    Else
                        ' With DagNachtFlag False, no groups are selected: the ringtone starts
                        ' first, and then the line goes off hook with the mixer routed to audio.
                        TelVolume = Configuratie.TelefoonTrack.Value
                        RingToneSelect = Configuratie.SoundcardComboBox.SelectedIndex

                        If Not RingtoneBackground.IsBusy Then RingtoneBackground.RunWorkerAsync()
                        My.Computer.Audio.Play(My.Resources.Old_Fashion_www_freeringtones, AudioPlayMode.BackgroundLoop)
                        WaitDoevents(100)
                        DisplayNummer.Text = "Inbellen actief"
                        SerCardBits.SetTelOffHook = True
                        SerCardBits.SetTelAudioToAudio = True
                        SerCardBits.TelSend()

                        SerCardBits.ClrAllMixer()
                        SerCardBits.SetPcToMixer = True
                        SerCardBits.SetMixerToAudio = True
                        SerCardBits.CpuSend()
                    End If
                ElseIf Configuratie.CallGeneralPIN.Text = PIN Then 'Start algemene oproep
                    If Configuratie.CallGeneral.Checked Then
                        If Not NoodFlag And Not OntruimingFlag And Not OmroepFlag And Not LestijdFlag Then
                            ' A general call is made by pressing and releasing a group button in
                            ' code with the sender "TelAO". BusyTimer is off during the two calls.
                            TempSender = "TelAO"
                            BusyTimer.Enabled = False
                            Group_MouseDown(TempSender, Nothing)
                            Group_MouseUp(TempSender, Nothing)
                            DisplayNummer.Text = "Actief A.O."
                            BusyTimer.Enabled = True
                        End If
                    Else
                        ' With CallGeneral unchecked, the caller hears BEEP2 over the line.
                        ' Volume, mixer and telephone bits are then reset.
                        SerCardBits.ClrAllMixer()
                        SerCardBits.SetPcToMixer = True
                        SerCardBits.SetMixerToAudio = True
                        SerCardBits.CpuSend()
                        SerCardBits.ClrAllTel()
                        SerCardBits.SetTelAudioToAudio = True
                        SerCardBits.SetTelOffHook = True
                        SerCardBits.TelSend()
                        ' The beep starts at a fifth of the maximum, for example 20 when GetMax
                        ' returns 100, and is raised by the same retry loop as above.
                        TelVol = CInt(S.GetMax() / 5)
                        WaitDoevents(150)
                        Do

                            Try
                                S.SetVolume(TelVol)
                                Exit Do
                            Catch ex As Exception
                                If ex.Message = "Cannot Set Volume" Then
                                    TelVol = TelVol + 1
                                Else
                                    Exit Do
                                End If
                                If TelVol >= S.GetMax() Then Exit Do
                            End Try
                        Loop
                        WaitDoevents(50)
                        My.Computer.Audio.Play(My.Resources.BEEP2, AudioPlayMode.WaitToComplete)
                        S.SetVolume(MainVolume)
                        SerCardBits.ClrAllMixer()
                        SerCardBits.CpuSend()
                        SerCardBits.TelDefault()
                    End If
                End If
            ElseIf RecieveDataByte(3) = 81 Then 'uitbellen
                ' CntAB counts stations that are switched on or muted. A count below 2 later
                ' decides whether the disconnect state is fully cleared.
                CntAB = 0
                For ToestelNr = 1 To Val(Configuratie.MaxAB.Text)
                    If OToestel(ToestelNr) Or ToestelMute(ToestelNr) Then CntAB = CntAB + 1
                Next
                TelefoonFlag = False
                ' Ringing is stopped and the volume restored on every hang-up, before checking
                ' what kind of call it was.
                My.Computer.Audio.Stop()
                RingtoneAbort = True
                S.SetVolume(MainVolume)
                ' A pending call-in, shown by this display text, is undone by clearing all output
                ' arrays and switching all cards off.
                If DisplayNummer.Text = "Inbellen actief" Then
                    Array.Clear(OToestel, 0, 241)
                    Array.Clear(O50V, 0, 241)
                    Array.Clear(OGroup, 0, 49)
                    WaitDoevents(50)
                    SerCardBits.SetAllCardsOff()
                    WaitDoevents(50)
                    DisplayNummer.Text = "Niet actief"
                    BellerAanname = 0
                End If
                ' In a conversation, each switched-on station is released and its card resent.
                If Microsoft.VisualBasic.Left(DisplayNummer.Text, 13) = "Ingesprek met" Then
                    Pollen(False)
                    For ToestelNr = 1 To CInt(Configuratie.MaxAB.Text)
                        If OToestel(ToestelNr) = False Then Continue For
                        OToestel(ToestelNr) = False
                        OnlineTabel(ToestelNr) = -1

                        RefreshLokalen()
                        ' Card number is Int((ToestelNr - 1) / 10) + 1. For example, station 10
                        ' gives Int(0.9) + 1 = 1 and station 23 gives Int(2.2) + 1 = 3.
                        SendABData(Int((ToestelNr - 1) / 10) + 1)
                        DisplayNummer.Text = "Niet actief"
                        WaitDoevents(50)
                    Next
                End If
                ' Pollen(False) and Pollen(True) surround the reset of mixer and telephone bits.
                ' Without DisconnectFlag, only the telephone default is sent.
                If DisconnectFlag Then
                    TempSender = "TelAO"
                    Pollen(False)
                    SerCardBits.ClrAllMixer()
                    SerCardBits.CpuSend()
                    SerCardBits.TelDefault()
                    Pollen(True)
                    ' The disconnect button handler runs only when fewer than two stations were
                    ' counted and the display doesn't start with "Lokaal".
                    If Microsoft.VisualBasic.Left(DisplayNummer.Text, 6) <> "Lokaal" And CntAB < 2 Then DisconnectKnop_MouseUp(TempSender, Nothing)
                    DisplayNummer.Text = "Niet actief"
                    BellerAanname = 0
                    SpreekComKnop.Enabled = False
                    TelefoonFlag = False
                    If CntAB < 2 Then
                        DisconnectFlag = False
                        DisconnectComKnop.Enabled = False
                        SerCardBits.ClrAllSpeech()
                    End If
                Else
                    SerCardBits.TelDefault()
                End If
            End If
#If Not Disable_All_ExceptionCatching Then
        Catch

        End Try
#End If
        ' Reached after every branch, including a swallowed exception, but not after the early
        ' return on byte 2.
        WaitDoevents(150)
        Pollen(True)
    End Sub

    ''' <summary>
    ''' Reads the CPU frame's hook byte 4 and input bits in byte 9. It acts only when CpuInput(1)
    ''' changed and Toestel2 is checked, using DagNachtFlag and TelInput(4) to choose the action.
    ''' </summary>
    Private Sub CPUSerialEvent()
        Dim InputPort As Byte = 0
        Dim CpuChange As Boolean = False
        Dim TelCPU As Boolean = False
        Dim CpuCall As Boolean = False
        Dim TestCall As Boolean = False
        CpuChange = False
        CpuCall = False
        TelCPU = False
        TestCall = False
#If Not Disable_All_ExceptionCatching Then
        Try
#End If


        ' Mask 48 keeps bits 4 and 5 of byte 9, so InputPort is 0, 16, 32 or 48.
        InputPort = (RecieveDataByte(9) And 48)
        Array.Copy(TstHaak, TstHaakCopy, 3)
        Array.Copy(TstEHaak, TstEHaakCopy, 3)

        Array.Copy(CpuInput, CpuInputCopy, 3)
        ' Byte 4 values 1, 2 and 3 set hook 1, hook 2, or both. Any other value clears both.
        Select Case RecieveDataByte(4)
            Case 1
                TstHaak(1) = True
                TstHaak(2) = False
            Case 2
                TstHaak(1) = False
                TstHaak(2) = True
            Case 3
                TstHaak(1) = True
                TstHaak(2) = True
            Case Else
                Array.Clear(TstHaak, 0, 3)
        End Select
        If TstHaak(1) <> TstHaakCopy(1) Then
            TestCall = True
        End If
        If TstHaak(2) <> TstHaakCopy(2) Then
            TestCall = True
        End If
        ' InputPort 0 matches no case, so CpuInput keeps its old values and no change is seen.
        Select Case InputPort
            Case 16

                CpuInput(1) = True
                CpuInput(2) = False

            Case 32
                CpuInput(1) = False
                CpuInput(2) = True

            Case 48
                CpuInput(1) = True
                CpuInput(2) = True

        End Select
        ' Day mode without input 4: going False answers the first queued caller, and going True
        ' disconnects if the disconnect button is enabled.
        If CpuInput(1) <> CpuInputCopy(1) And DagNachtFlag = True And TelInput(4) = False And Configuratie.Toestel2.Checked = True Then
            If CpuInput(1) = False Then
                If WachtrijArray.Length > 0 Then
                    ' This return also skips the closing Pollen(True).
                    If NoodFlag Or OntruimingFlag Or Alarm2Flag Then Exit Sub
                    TempSender = "Inp2eTst"
                    CallerPic_click(TempSender, Nothing)
                End If

            ElseIf CpuInput(1) = True Then
                If DisconnectComKnop.Enabled Then DisconnectKnop_MouseUp(Nothing, Nothing)
            End If
            ' Relay 1 is set only while callers are waiting and CpuInput(1) is True.
            If WachtrijArray.Length > 0 And CpuInput(1) = True Then
                WaitDoevents(50)
                SerCardBits.SetRelais1 = True
                SerCardBits.CpuSend()
            End If
        ElseIf (CpuInput(1) <> CpuInputCopy(1)) = True And Configuratie.Toestel2.Checked = True Then
            If CpuInput(1) = True Then

                If (DisconnectComKnop.Enabled = True And SerCardBits.SetToestel2) Then DisconnectKnop_MouseUp(Nothing, Nothing)
            Else
                If TelInput(4) = False Then
                    If CpuInput(1) = True Then

                        If (DisconnectComKnop.Enabled = True And SerCardBits.SetToestel2) Then DisconnectKnop_MouseUp(Nothing, Nothing)

                    End If
                Else
                    ' A busy system returns at once, skipping Pollen(True), unless MuziekFlag is
                    ' set.
                    If SystemBusy() And Not MuziekFlag Then
                        Exit Sub

                    ElseIf DisconnectComKnop.Enabled = False Then
                        ' TempSender is set to "AO2eTst", but the group handlers are called with
                        ' Nothing as sender.
                        TempSender = "AO2eTst"
                        Group_MouseDown(Nothing, Nothing)
                        Group_MouseUp(Nothing, Nothing)
                    End If

                End If
            End If
        End If

#If Not Disable_All_ExceptionCatching Then
        Catch
        End Try
#End If
        Pollen(True)

    End Sub

    ''' <summary>
    ''' Shows up to six queued callers from WachtrijArray in the caller slots. For example, with two
    ''' queued entries, slots 1 and 2 show ABData columns 2 and 3 of those rows, and slots 3 to 6
    ''' show placeholders.
    ''' </summary>
    Private Sub HookChange()
        Dim CallerPos As Integer
        For CallerPos = 1 To 6
            If CallerPos <= WachtrijArray.Length Then

                ' Str puts a leading space before positive numbers, so Trim is needed to build
                ' names like "CallerNr1".
                Me.Controls("CallerNr" & Trim(Str(CallerPos))).Text = Configuratie.ABData(2, WachtrijArray(CallerPos - 1)).Value
                Me.Controls("CallerName" & Trim(Str(CallerPos))).Text = Configuratie.ABData(3, WachtrijArray(CallerPos - 1)).Value
                CallerImageArray(CallerPos).Image = My.Resources.telefoon
            Else
                Me.Controls("CallerNr" & Trim(Str(CallerPos))).Text = "---"
                Me.Controls("CallerName" & Trim(Str(CallerPos))).Text = "- - - - - -"
                CallerImageArray(CallerPos).Image = Nothing
            End If
        Next
        RefreshLokalen()
    End Sub

    ''' <summary>
    ''' Sends KaartPatroon bytes 0 to 4 in data positions 4 to 8 with command byte &amp;H53, using
    ''' the same frame layout and checksum as Pollen.
    ''' </summary>
    Public Sub SendInitPatroon()
        Dim CheckSom As String = 0
        Dim x As Integer = 0
        Pollen(False)
        WaitDoevents(50)
        Array.Clear(SendByte, 0, 12)
        SendByte(1) = &HAA
        SendByte(2) = &H1F
        SendByte(3) = &H53
        SendByte(4) = KaartPatroon(0)
        SendByte(5) = KaartPatroon(1)
        SendByte(6) = KaartPatroon(2)
        SendByte(7) = KaartPatroon(3)
        SendByte(8) = KaartPatroon(4)
        SendByte(9) = 0
        SendByte(10) = 0
        ' The checksum adds bytes 2 to 10 and keeps the low 8 bits. Its low nibble, then its high
        ' nibble, is each ORed with &H30.
        x = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))
        x = x And &HFF
        SendByte(11) = (x And &HF) Or &H30
        SendByte(12) = ((x >> 4) And &HF) Or &H30
        If SendData() = "BAD" Then TXerror = True
        WaitDoevents(50)
        ' After the pattern frame, the telephone defaults and the NTT-active bit are set before
        ' Pollen(True) is sent.
        SerCardBits.TelDefault()
        SerCardBits.SetNTTActive = True
        Pollen(True)
    End Sub

    ''' <summary>
    ''' Builds 33 flags in TempKaart, one per block of ten AB lines plus marker positions, and packs
    ''' flags 0 to 31 into KaartPatroon bytes 0 to 3. Byte 4 follows the MaxTel checkbox.
    ''' </summary>
    Public Sub CalcInitPatroon()
        Dim LusNr As Integer
        Dim TempKaart(32) As Boolean
        Dim CardNr As Integer = 0
        Dim LusFound As Boolean = False
        Dim ToesVlag As Boolean = False
        Dim LusStart As Integer = 0
        Dim Pinstr As String = ""
        Dim AbRow As Integer
        Dim RowGrp As Integer = 0

        Array.Clear(TempKaart, 0, 33)
        ' Each pass covers ten AB line numbers, from LusStart + 1 to LusStart + 10, and gives one
        ' flag at position CardNr.
        For LusStart = 0 To Configuratie.ABData.RowCount - 1 Step 10
            LusFound = False
            AbRow = -1
            For LusNr = 1 To 10
                For SnRow As Integer = 0 To Configuratie.ABData.RowCount - 1
                    ' The last grid row whose column 0 equals the line number is the one used.
                    If Val(Configuratie.ABData(0, SnRow).Value) = LusStart + LusNr Then AbRow = SnRow
                Next
                If AbRow <> -1 Then
                    If Configuratie.ABData("AbActive", AbRow).Value = True Then
                        LusFound = True
                        TempKaart(CardNr) = True
                        ToesVlag = True
                    End If
                End If
            Next
            ' Each block of ten lines spans two groups of five. For example, LusStart 20 gives
            ' RowGrp 4, which checks groups 4 and 5.
            RowGrp = Int(LusStart / 5)
            If Configuratie.LSGrpGrid.Item("GRActive", RowGrp).Value = True Or Configuratie.LSGrpGrid.Item("GRActive", RowGrp + 1).Value = True Then
                LusFound = True
                TempKaart(CardNr) = True
                ToesVlag = True
            End If
            CardNr = CardNr + 1
            ' Positions 6–7, 14–15, 22–23 and 30–31 are skipped as card slots. When a set of six
            ' cards has an active flag, they get 00, 10, 01 and 11 (the lower position first)
            ' respectively, and ToesVlag is reset for the next set.
            If CardNr = 6 And ToesVlag = True Then
                TempKaart(6) = False
                TempKaart(7) = False
                ToesVlag = False
            End If
            If CardNr = 6 Then
                CardNr = CardNr + 2
            End If

            If CardNr > 7 And CardNr < 15 And ToesVlag = True Then
                TempKaart(14) = True
                TempKaart(15) = False
            End If
            If CardNr = 14 Then
                CardNr = CardNr + 2
                ToesVlag = False
            End If
            If CardNr > 15 And CardNr < 23 And ToesVlag = True Then
                TempKaart(22) = False
                TempKaart(23) = True
            End If
            If CardNr = 22 Then
                CardNr = CardNr + 2
                ToesVlag = False
            End If
            If CardNr > 23 And CardNr < 31 And ToesVlag = True Then
                TempKaart(30) = True
                TempKaart(31) = True
            End If
        Next
        ' Flags are added to the front of the string, so the lowest index ends up rightmost. For
        ' example, flags 0 and 2 alone in a row give "00000101".
        For SnRow As Integer = 0 To 3
            Pinstr = ""
            For SnCol As Integer = 0 To 7
                If TempKaart(SnCol + (SnRow * 8)) Then
                    Pinstr = "1" & Pinstr
                Else
                    Pinstr = "0" & Pinstr
                End If
            Next
            KaartPatroon(SnRow) = BinaryToDec(Pinstr)
        Next
        If Configuratie.MaxTel.Checked Then
            KaartPatroon(4) = &HFF
        Else
            KaartPatroon(4) = &H0
        End If
    End Sub

    ''' <summary>
    ''' Sends the &amp;H50 frame for True or &amp;H51 for False. Only True waits for PolFlag to
    ''' confirm, resending if it doesn't arrive.
    ''' </summary>
    Public Sub Pollen(ByVal [Status] As Boolean)
        Dim CheckSom As String = 0
        Dim CheckTime As Date
        Dim x As Integer = 0
        Dim i As Integer = 6

        ' PolFlag is cleared before a True request, so that only a confirmation received during
        ' this call ends the wait.
        PolFlag = If(Status, False, PolFlag)
        Array.Clear(SendByte, 0, 12)
        SendByte(1) = &HAA
        SendByte(2) = &H1F
        If Status Then
            SendByte(3) = &H50
            PolStatus = True
        Else
            SendByte(3) = &H51
            PolStatus = False
        End If
        SendByte(4) = 0
        SendByte(5) = 0
        SendByte(6) = 0
        SendByte(7) = 0
        SendByte(8) = 0
        SendByte(9) = 0
        SendByte(10) = 0

        ' For the &H50 frame: &H1F + &H50 = &H6F, which gives byte 11 = &H3F and byte 12 = &H36.
        x = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))
        x = x And &HFF
        SendByte(11) = (x And &HF) Or &H30
        SendByte(12) = ((x >> 4) And &HF) Or &H30

        x = 0
        ' With i starting at 6, there are six waits of about 300 ms, each followed by a logged
        ' "Retry". A seventh send leaves at once because i is 0, unless PolFlag turns True first.
        Do
            If SendData() = "BAD" Then TXerror = True
            Try
                Application.DoEvents()
            Catch ex As Exception

            End Try
            If Status = False Then Exit Do

            CheckTime = Now().AddMilliseconds(300)
            While CheckTime > Now()
                If PolFlag Then Exit Do
                Application.DoEvents()
                If i = 0 Then Exit Do
            End While
            If PolFlag Then Exit Do
            i = i - 1
            RecieveTestBuffer = RecieveTestBuffer & "Retry" & vbCrLf
        Loop
        ' Nothing here sets TXerror back to False, so after one failed send, ConTestFlag stays
        ' True on later calls.
        WaitForPol = True
        If TXerror = False Then
            ConTestFlag = False
        Else
            ConTestFlag = True
        End If
    End Sub

    ''' <summary>
    ''' Disabling the speech button hides SpreekLed and clears telephone relay 2. Enabling sets the
    ''' relay only when NoodFlag and OntruimingFlag are both clear. Each change is sent with TelSend
    ''' between 50 ms and 150 ms waits.
    ''' </summary>
    Private Sub SpreekComKnop_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpreekComKnop.EnabledChanged
#If Not Disable_All_ExceptionCatching Then
        Try
#End If
        If SpreekComKnop.Enabled = False Then
            SpreekLed.Visible = False
            SerCardBits.SetTelRelais2 = False
            WaitDoevents(50)
            SerCardBits.TelSend()
            WaitDoevents(150)
        Else
            If Not NoodFlag And Not OntruimingFlag Then
                SerCardBits.SetTelRelais2 = True
                WaitDoevents(50)
                SerCardBits.TelSend()
                WaitDoevents(150)
            End If

        End If

#If Not Disable_All_ExceptionCatching Then
        Catch
        End Try
#End If
    End Sub

End Class
