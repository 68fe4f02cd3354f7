''' <summary>
''' Holds the on/off state of mixer, Toestel, relay and Tel switches as bit bytes, and sends that
''' state as 13-byte SendByte frames through Main.SendData. Each property setter changes one bit in
''' a shared byte (MixerBits, ToestelBits, RelaisBits1/2 or TelD1Bits to TelD4Bits) and records the
''' Boolean its getter returns; nothing is transmitted until CpuSend (address &amp;H1F) or TelSend
''' (address &amp;H20) copies those bytes into the frame. Every method that fills SendByte follows
''' the same order: stop polling if PolStatus is set, build the frame, append a two-byte checksum,
''' call SendData, set TXerror on "BAD", then wait. The clear and reset methods return the bytes and
''' the Boolean mirrors to their all-off pattern, and several senders disable SerialTimer until they
''' finish.
''' </summary>
Public Class SerialSet

    ''' <summary>
    ''' Masks for MixerBits. These routes are active-low: enabling a route clears its bit and
    ''' disabling sets it, so the &amp;HFE written by ClrAllMixer leaves all five routes off. No
    ''' setter touches bits &amp;H1, &amp;H8 or &amp;H80.
    ''' </summary>
    Dim PcToMix As Byte = &H2
    Dim AudioToMix As Byte = &H4
    Dim TstToMix As Byte = &H10
    Dim MixToAudio As Byte = &H20
    Dim MixTo50V As Byte = &H40

    ''' <summary>
    ''' Boolean mirrors that the getters return. They hold only what was last set or reset here;
    ''' nothing in this class reads them back from the device.
    ''' </summary>
    Dim PcToMixer As Boolean
    Dim AudioToMixer As Boolean
    Dim MixerTo50V As Boolean
    Dim MixerToAudio As Boolean
    Dim ToestelToMixer As Boolean
    Dim Toestel1 As Boolean
    Dim Toestel2 As Boolean

    Dim Relais1 As Boolean
    Dim Relais2 As Boolean

    '0 bit
    Dim TelAudioToAudio As Boolean
    Dim TelAudioTo50V As Boolean

    '1 bit
    Dim TelRelais1 As Boolean
    Dim TelRelais2 As Boolean
    Dim TelRelais3 As Boolean
    Dim TelRelais4 As Boolean

    '2 bit
    Dim TelDTMFToTel As Boolean
    Dim TelOffHook As Boolean

    '3 bit
    Dim ZoemerRelais1 As Boolean
    Dim ZoemerRelais2 As Boolean

    '4 bit
    Dim NTTActive As Boolean

    Public Property SetPcToMixer() As Boolean
        Get
            Return PcToMixer
        End Get
        Set(ByVal value As Boolean)
            ' Enabling clears bit &H2. Starting from MixerBits &HFE, enabling gives &HFC. The
            ' change reaches the device only on the next CpuSend.
            If value Then
                MixerBits = MixerBits And Not (PcToMix)
            Else
                MixerBits = MixerBits Or PcToMix
            End If
            PcToMixer = value
        End Set

    End Property

    Public Property SetAudioToMixer() As Boolean
        Get
            Return AudioToMixer
        End Get
        Set(ByVal value As Boolean)
            If value Then
                MixerBits = MixerBits And Not (AudioToMix)
            Else
                MixerBits = MixerBits Or AudioToMix
            End If
            AudioToMixer = value
        End Set
    End Property

    Public Property SetMixerTo50V() As Boolean
        Get
            Return MixerTo50V
        End Get
        Set(ByVal value As Boolean)
            ' Same active-low pattern on mask &H40. These five setters and ClrAllMixer are the
            ' only writers of MixerBits in this class.
            If value Then
                MixerBits = MixerBits And Not (MixTo50V)
            Else
                MixerBits = MixerBits Or MixTo50V
            End If
            MixerTo50V = value
        End Set
    End Property

    Public Property SetMixerToAudio() As Boolean
        Get
            Return MixerToAudio
        End Get
        Set(ByVal value As Boolean)
            If value Then
                MixerBits = MixerBits And Not (MixToAudio)
            Else
                MixerBits = MixerBits Or MixToAudio
            End If
            MixerToAudio = value
        End Set
    End Property

    Public Property SetToestelToMixer() As Boolean
        Get
            Return ToestelToMixer
        End Get
        Set(ByVal value As Boolean)
            If value Then
                MixerBits = MixerBits And Not (TstToMix)
            Else
                MixerBits = MixerBits Or TstToMix
            End If
            ToestelToMixer = value
        End Set
    End Property

    Public Property SetToestel1() As Boolean
        Get
            Return Toestel1
        End Get
        Set(ByVal value As Boolean)
            ' Toestel bits are active-high, unlike MixerBits. And &HFE clears only bit 0, so the
            ' Toestel2 bit &H2 is kept.
            If value Then
                ToestelBits = ToestelBits Or &H1
            Else
                ToestelBits = ToestelBits And &HFE
            End If
            Toestel1 = value
        End Set
    End Property

    Public Property SetToestel2() As Boolean
        Get
            Return Toestel2
        End Get
        Set(ByVal value As Boolean)
            If value Then
                ToestelBits = ToestelBits Or &H2
            Else
                ToestelBits = ToestelBits And &HFD
            End If
            Toestel2 = value
        End Set
    End Property
    Public Property SetRelais1() As Boolean
        Get
            Return Relais1
        End Get
        Set(ByVal value As Boolean)
            ' Relais1 and Relais2 both use bit &H4, but in separate bytes. CpuSend sends
            ' RelaisBits1 and RelaisBits2 as frame bytes 8 and 9.
            If value Then
                RelaisBits1 = RelaisBits1 Or &H4
            Else
                RelaisBits1 = RelaisBits1 And &HFB
            End If
            Relais1 = value
        End Set
    End Property
    Public Property SetRelais2() As Boolean
        Get
            Return Relais2
        End Get
        Set(ByVal value As Boolean)
            If value Then
                RelaisBits2 = RelaisBits2 Or &H4
            Else
                RelaisBits2 = RelaisBits2 And &HFB
            End If
            Relais2 = value
        End Set
    End Property
    Public Property SetTelAudioToAudio() As Boolean
        Get
            Return TelAudioToAudio
        End Get
        Set(ByVal value As Boolean)
            ' This bit is active-low in TelD1Bits, so the &HFF from ClrAllTel leaves this path
            ' off. Enabling it turns &HFF into &HDF.
            If value Then
                TelD1Bits = TelD1Bits And Not &H20
            Else
                TelD1Bits = TelD1Bits Or &H20
            End If
            TelAudioToAudio = value
        End Set
    End Property
    Public Property SetTelAudioTo50V() As Boolean
        Get
            Return TelAudioTo50V
        End Get
        Set(ByVal value As Boolean)
            ' Bit 0 of TelD2Bits is active-low, while bits &H2 to &H10 (the four TelRelais
            ' setters) are active-high. That is why ClrAllTel writes &H1 to TelD2Bits for the
            ' all-off state.
            If value Then
                TelD2Bits = TelD2Bits And Not &H1
            Else
                TelD2Bits = TelD2Bits Or &H1
            End If
            TelAudioTo50V = value
        End Set
    End Property
    Public Property SetTelRelais1() As Boolean
        Get
            Return TelRelais1
        End Get
        Set(ByVal value As Boolean)
            ' Example: starting from TelD2Bits &H1, enabling TelRelais1 and TelRelais3 gives &H1
            ' Or &H2 Or &H8 = &HB.
            If value Then
                TelD2Bits = TelD2Bits Or &H2
            Else
                TelD2Bits = TelD2Bits And Not &H2
            End If
            TelRelais1 = value
        End Set
    End Property
    Public Property SetTelRelais2() As Boolean
        Get
            Return TelRelais2
        End Get
        Set(ByVal value As Boolean)
            If value Then
                TelD2Bits = TelD2Bits Or &H4
            Else
                TelD2Bits = TelD2Bits And Not &H4
            End If
            TelRelais2 = value
        End Set
    End Property
    Public Property SetTelRelais3() As Boolean
        Get
            Return TelRelais3
        End Get
        Set(ByVal value As Boolean)
            If value Then
                TelD2Bits = TelD2Bits Or &H8
            Else
                TelD2Bits = TelD2Bits And Not &H8
            End If
            TelRelais3 = value
        End Set
    End Property
    Public Property SetTelRelais4() As Boolean
        Get
            Return TelRelais4
        End Get
        Set(ByVal value As Boolean)
            If value Then
                TelD2Bits = TelD2Bits Or &H10
            Else
                TelD2Bits = TelD2Bits And Not &H10
            End If
            TelRelais4 = value
        End Set
    End Property
    Public Property SetDTMFToTel() As Boolean
        Get
            Return TelDTMFToTel
        End Get
        Set(ByVal value As Boolean)
            ' Both TelD3Bits setters are active-low, which matches the &HFF that ClrAllTel writes.
            If value Then
                TelD3Bits = TelD3Bits And Not &H20
            Else
                TelD3Bits = TelD3Bits Or &H20
            End If
            TelDTMFToTel = value
        End Set
    End Property

    Public Property SetTelOffHook() As Boolean
        Get
            Return TelOffHook
        End Get
        Set(ByVal value As Boolean)
            If value Then
                TelD3Bits = TelD3Bits And Not &H40
            Else
                TelD3Bits = TelD3Bits Or &H40
            End If
            TelOffHook = value
        End Set
    End Property

    Public Property SetZoemerRelais1() As Boolean
        Get
            Return ZoemerRelais1
        End Get
        Set(ByVal value As Boolean)
            ' TelD4Bits is active-high. ClrAllTel sets it to &H0, so both Zoemer bits start off.
            If value Then
                TelD4Bits = TelD4Bits Or &H10
            Else
                TelD4Bits = TelD4Bits And Not &H10
            End If
            ZoemerRelais1 = value
        End Set
    End Property

    Public Property SetZoemerRelais2() As Boolean
        Get
            Return ZoemerRelais2
        End Get
        Set(ByVal value As Boolean)
            If value Then
                TelD4Bits = TelD4Bits Or &H20
            Else
                TelD4Bits = TelD4Bits And Not &H20
            End If
            ZoemerRelais2 = value
        End Set
    End Property

    Public Property SetNTTActive() As Boolean
        Get
            Return NTTActive
        End Get
        Set(ByVal value As Boolean)
            ' Unlike the other setters, this one transmits at once on address &H20 and does not
            ' disable SerialTimer. Enabling sends the code marked P with the two configuration
            ' values in bytes 4 and 5. Disabling sends S, and those bytes stay zero from
            ' Array.Clear.
            Dim CpuSom As Integer

            ' If polling is running, it is stopped with Pollen(False) and given a 50 wait before
            ' the frame is built. This class never restarts polling.
            If PolStatus Then
                Main.Pollen(False)
                Main.WaitDoevents(50)
            End If
            ' Clears indices 0 to 12, the whole frame, so every byte not written below is zero in
            ' both the frame and the checksum.
            Array.Clear(SendByte, 0, 13)
            SendByte(1) = &HAA
            SendByte(2) = &H20
            If value Then
                SendByte(3) = &H50 ' P
                ' Val of the text is converted to Byte. Empty or non-numeric text gives 0. A value
                ' above 255 or below 0 makes the conversion throw before anything is sent.
                SendByte(4) = Val(Configuratie.NTTLow.Text)
                SendByte(5) = Val(Configuratie.NTTHigh.Text)
            Else
                SendByte(3) = &H53 ' S
            End If
            ' The checksum covers bytes 2 to 10; the start byte is excluded. The sum is cut to 8
            ' bits and split into nibbles. Example for SetNTTActive(False): &H20 + &H53 = 115 =
            ' &H73, so byte 11 = &H33 and byte 12 = &H37.
            CpuSom = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))
            CpuSom = CpuSom And &HFF
            ' Or &H30 maps each nibble into &H30 to &H3F, so both checksum bytes always stay in
            ' that range.
            SendByte(11) = ((CpuSom And &HF) Or &H30)
            SendByte(12) = ((CpuSom \ 16) And &HF) Or &H30

            ' TXerror is only ever set to True in this class, never cleared, so one "BAD" result
            ' stays flagged after later sends succeed.
            If Main.SendData() = "BAD" Then TXerror = True
            Main.WaitDoevents(150)


            ' The mirror is updated after the send and the first wait, even when SendData returned
            ' "BAD".
            NTTActive = value
            Main.WaitDoevents(150)
        End Set
    End Property

    Public Sub SetAllCardsOff()
        ' Sends command &H47 to address &H1F with start byte &H5C and no payload. Checksum: &H1F +
        ' &H47 = 102 = &H66, so bytes 11 and 12 are both &H36.
        Dim CpuSom As Integer

        If PolStatus Then
            Main.Pollen(False)
            Main.WaitDoevents(50)
        End If
        Array.Clear(SendByte, 0, 13)
        SendByte(1) = &H5C
        SendByte(2) = &H1F
        SendByte(3) = &H47

        CpuSom = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))
        CpuSom = CpuSom And &HFF
        SendByte(11) = ((CpuSom And &HF) Or &H30)
        SendByte(12) = ((CpuSom \ 16) And &HF) Or &H30
        If Main.SendData() = "BAD" Then TXerror = True
        Main.WaitDoevents(50)
    End Sub

    Public Sub SetAllCards()
        Dim CpuSom As Integer

        If PolStatus Then
            Main.Pollen(False)
            Main.WaitDoevents(50)
        End If
        ' SendByte is not cleared here. Bytes 4 to 10 keep whatever the previous frame left in
        ' them, and they are sent and counted in the checksum. That is the only way this frame can
        ' differ from the one SetAllCardsOff sends.
        SendByte(1) = &H5C
        SendByte(2) = &H1F
        SendByte(3) = &H47

        CpuSom = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))
        CpuSom = CpuSom And &HFF
        SendByte(11) = ((CpuSom And &HF) Or &H30)
        SendByte(12) = ((CpuSom \ 16) And &HF) Or &H30
        If Main.SendData() = "BAD" Then TXerror = True
        Main.WaitDoevents(50)
    End Sub

    Public Sub MeasureNTT()
        Dim CpuSom As Integer

        If PolStatus Then
            Main.Pollen(False)
            Main.WaitDoevents(50)
        End If
        Array.Clear(SendByte, 0, 13)
        SendByte(1) = &HAA
        SendByte(2) = &H20
        ' Bytes 4 and 5 are sent as zero, and any reply is not read here. Checksum: &H20 + &H4D =
        ' 109 = &H6D, so byte 11 = &H3D and byte 12 = &H36.
        SendByte(3) = &H4D
        SendByte(4) = 0
        SendByte(5) = 0
        CpuSom = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))
        CpuSom = CpuSom And &HFF
        SendByte(11) = ((CpuSom And &HF) Or &H30)
        SendByte(12) = ((CpuSom \ 16) And &HF) Or &H30
        If Main.SendData() = "BAD" Then TXerror = True
        Main.WaitDoevents(50)
    End Sub

    Public Sub ClrAllSpeech()
        ' SerialTimer stays off while the arrays are cleared and SendABData runs for each unit. It
        ' is turned back on only after RefreshLokalen.
        Main.SerialTimer.Enabled = False
        If PolStatus Then
            Main.Pollen(False)
            Main.WaitDoevents(50)
        End If
        ' Clears elements 0 to 240 of both OToestel and ToestelMute.
        Array.Clear(OToestel, 0, 241)
        Array.Clear(ToestelMute, 0, 241)
        Dim Teller, MaxAB As Integer
        ' The configured value is divided by 10, and assigning it to an Integer applies banker's
        ' rounding. "240" gives 24 calls; "25" gives 2.5, which rounds to 2; empty text gives 0,
        ' so the loop does not run.
        MaxAB = Val(Configuratie.MaxAB.Text) / 10
        For Teller = 1 To MaxAB
            Main.SendABData(Teller)
        Next
        Main.WaitDoevents(50)
        Main.RefreshLokalen()
        Main.SerialTimer.Enabled = True
    End Sub

    Public Sub ClrAllMixer()
        ' Resets only local state; nothing is transmitted until CpuSend. RelaisBits1, RelaisBits2
        ' and the Relais mirrors are not changed here.
        ToestelBits = &H0
        MixerBits = &HFE

        PcToMixer = False
        AudioToMixer = False
        MixerTo50V = False
        MixerToAudio = False
        ToestelToMixer = False
        Toestel1 = False
        Toestel2 = False
    End Sub

    Public Sub ClrAllTel()
        ' All-off pattern: active-low TelD1Bits and TelD3Bits have every bit set, TelD2Bits keeps
        ' only its active-low bit 0, and active-high TelD4Bits is cleared. The Boolean mirrors are
        ' not touched; TelReset and TelDefault reset them.
        TelD1Bits = &HFF
        TelD2Bits = &H1
        TelD3Bits = &HFF
        TelD4Bits = &H0
    End Sub

    Public Sub TelReset()
        Dim CpuSom As Integer
        Main.SerialTimer.Enabled = False
        If PolStatus Then
            Main.Pollen(False)
            Main.WaitDoevents(50)
        End If
        ' ClrAllTel runs before bytes 4 to 7 are filled, so the frame carries the all-off pattern
        ' with command &H49. Checksum: &H20 + &H49 + &HFF + &H01 + &HFF + &H00 = 616; 616 And &HFF
        ' = 104 = &H68, so byte 11 = &H38 and byte 12 = &H36.
        ClrAllTel()
        Array.Clear(SendByte, 0, 13)
        SendByte(1) = &HAA
        SendByte(2) = &H20
        SendByte(3) = &H49
        SendByte(4) = TelD1Bits
        SendByte(5) = TelD2Bits
        SendByte(6) = TelD3Bits
        SendByte(7) = TelD4Bits
        CpuSom = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))
        CpuSom = CpuSom And &HFF
        SendByte(11) = ((CpuSom And &HF) Or &H30)
        SendByte(12) = ((CpuSom \ 16) And &HF) Or &H30
        If Main.SendData() = "BAD" Then TXerror = True

        ' The mirrors are set False to match the bytes ClrAllTel wrote, so the getters agree with
        ' what was just sent.
        TelOffHook = False
        ZoemerRelais1 = False
        ZoemerRelais2 = False
        TelDTMFToTel = False
        TelRelais1 = False
        TelRelais2 = False
        TelRelais3 = False
        TelRelais4 = False
        TelAudioToAudio = False
        TelAudioTo50V = False
        Main.WaitDoevents(180)
        Main.SerialTimer.Enabled = True
        Main.DisplayNummer.Text = "Niet actief"
    End Sub

    Public Sub TelDefault()
        Dim CpuSom As Integer
        Main.SerialTimer.Enabled = False
        If PolStatus Then
            Main.Pollen(False)
            Main.WaitDoevents(50)
        End If
        Array.Clear(SendByte, 0, 13)
        ' Builds the same all-off frame as TelReset, but with command &H57, the same command byte
        ' TelSend uses. It also waits longer: 200 after the send, then 150.
        ClrAllTel()
        SendByte(1) = &HAA
        SendByte(2) = &H20
        SendByte(3) = &H57
        SendByte(4) = TelD1Bits
        SendByte(5) = TelD2Bits
        SendByte(6) = TelD3Bits
        SendByte(7) = TelD4Bits
        CpuSom = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))
        CpuSom = CpuSom And &HFF
        SendByte(11) = ((CpuSom And &HF) Or &H30)
        SendByte(12) = ((CpuSom \ 16) And &HF) Or &H30
        If Main.SendData() = "BAD" Then TXerror = True
        Main.WaitDoevents(200)

        TelOffHook = False
        ZoemerRelais1 = False
        ZoemerRelais2 = False
        TelDTMFToTel = False
        TelRelais1 = False
        TelRelais2 = False
        TelRelais3 = False
        TelRelais4 = False
        TelAudioToAudio = False
        TelAudioTo50V = False
        Main.WaitDoevents(150)
        Main.SerialTimer.Enabled = True
        Main.DisplayNummer.Text = "Niet actief"
    End Sub

    Public Sub CpuSend()
        Dim CpuSom As Integer
        Main.SerialTimer.Enabled = False
        If PolStatus Then
            Main.Pollen(False)
            Main.WaitDoevents(50)
        End If
        Array.Clear(SendByte, 0, 13)
        ' Frame for address &H1F: bytes 4 and 5 stay zero, then ToestelBits, MixerBits,
        ' RelaisBits1 and RelaisBits2 fill bytes 6 to 9. Example after ClrAllMixer with both relay
        ' bytes 0: &H1F + &H57 + &H00 + &HFE = 372, and 372 And &HFF = 116 = &H74, so byte 11 =
        ' &H34 and byte 12 = &H37.
        SendByte(1) = &HAA
        SendByte(2) = &H1F
        SendByte(3) = &H57
        SendByte(6) = ToestelBits
        SendByte(7) = MixerBits
        SendByte(8) = RelaisBits1
        SendByte(9) = RelaisBits2
        CpuSom = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))
        CpuSom = CpuSom And &HFF
        SendByte(11) = ((CpuSom And &HF) Or &H30)
        SendByte(12) = ((CpuSom \ 16) And &HF) Or &H30
        If Main.SendData() = "BAD" Then TXerror = True
        Main.WaitDoevents(60)
        Main.SerialTimer.Enabled = True
    End Sub

    Public Sub CpuReset()
        Dim CpuSom As Integer

        Main.SerialTimer.Enabled = False
        If PolStatus Then
            Main.Pollen(False)
            Main.WaitDoevents(50)
        End If
        ' Uses the same frame layout as CpuSend but with command &H49. Local state is cleared only
        ' after SendData, so this frame still carries the bits as they were before the reset.
        Array.Clear(SendByte, 0, 13)
        SendByte(1) = &HAA
        SendByte(2) = &H1F
        SendByte(3) = &H49
        SendByte(6) = ToestelBits
        SendByte(7) = MixerBits
        SendByte(8) = RelaisBits1
        SendByte(9) = RelaisBits2
        CpuSom = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))
        CpuSom = CpuSom And &HFF
        SendByte(11) = ((CpuSom And &HF) Or &H30)
        SendByte(12) = ((CpuSom \ 16) And &HF) Or &H30

        If Main.SendData() = "BAD" Then TXerror = True
        ' ClrAllMixer and the Relais mirrors go back to off, but RelaisBits1 and RelaisBits2 keep
        ' their values and go out unchanged in the next CpuSend.
        ClrAllMixer()
        Relais1 = False
        Relais2 = False
        Main.WaitDoevents(80)

        Main.SerialTimer.Enabled = True
    End Sub

    Public Sub TelSend()
        Dim CpuSom As Integer
        Main.SerialTimer.Enabled = False
        If PolStatus Then
            Main.Pollen(False)
            Main.WaitDoevents(50)
        End If
        ' Sends TelD1Bits to TelD4Bits in bytes 4 to 7 on address &H20. Call it after the Tel
        ' setters, which change only those bytes. It waits 150 before re-enabling SerialTimer,
        ' where CpuSend waits 60.
        Array.Clear(SendByte, 0, 13)
        SendByte(1) = &HAA
        SendByte(2) = &H20
        SendByte(3) = &H57
        SendByte(4) = TelD1Bits
        SendByte(5) = TelD2Bits
        SendByte(6) = TelD3Bits
        SendByte(7) = TelD4Bits
        CpuSom = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))
        CpuSom = CpuSom And &HFF
        SendByte(11) = ((CpuSom And &HF) Or &H30)
        SendByte(12) = ((CpuSom \ 16) And &HF) Or &H30
        If Main.SendData() = "BAD" Then TXerror = True
        Main.WaitDoevents(150)
        Main.SerialTimer.Enabled = True
    End Sub


End Class
