' Decodes one status frame received from a line card and turns hook changes into queue, display,
' relay and audio-routing updates on the main form. The card address in byte 2 selects a block of
' ten stations. Bytes 4 to 8 are unpacked into the shared Haak, O50V, OToestel and OGroup tables,
' and a snapshot taken first is compared entry by entry to find stations whose hook state changed.
' Lifted handsets are queued by their ABData row or handed to dial-in or call-out handling, while
' replaced handsets leave the queue and may be logged as missed calls. Both timers stay stopped
' for the whole pass and restart only after polling resumes.
Imports System
Imports System.IO.Ports
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Imports System.Threading

Partial Friend Class Main
    Inherits System.Windows.Forms.Form



    'wachtrij ID's


    Private Sub SerialEvent()

        ' Card n owns table indices 10*(n-1)+1 to 10*n, so card 3 maps to stations 21 to 30.
        Dim CardAdres As Integer
        Dim ToestelArrayNummer As Integer
        Dim AudioBord As Integer
        ' Starts at bit 0. The loops below double it only while it is under 128, since 128 doubled
        ' is 256, which does not fit in a Byte.
        Dim DataBitMask As Byte = 1
        Dim ToestelAutoAnswer As Boolean
        Dim i As Integer, j As Integer, k As Integer, l As Integer, x As Integer
        Dim AndByte As Byte = 0
        x = 0
        Dim ToestelCount As Integer = 0
        Dim OToestellenCount As Integer = 0
        Dim MuteToestellenCount As Integer = 0
        Dim AnalogIn As Integer = 0
        Dim Temperatuur As Single = 0
        Dim LokID As Integer
        Dim WachrrijFlag As Boolean = False

        CardAdres = GetCardAdres(RecieveDataByte(2))
        Dim AutoAnswerId As Integer = 0
        ToestelAutoAnswer = False

        ' Reset for every frame. It is set when any of the card's hook bits differs from the
        ' snapshot, and that later triggers HookChange and SendABData.
        HookchangeFlag = False

        ' Both timers are stopped so their Tick handlers cannot run while this method pumps
        ' messages with DoEvents. They are restarted at the very end, also after a GoTo to
        ' lblskip.
        SerialTimer.Enabled = False
        BusyTimer.Enabled = False


        ' Snapshot of the card's ten entries before the frame overwrites them; the hook loop
        ' compares Haak against HaakArrayKopie to detect changes.
        For i = 1 To 10
            HaakArrayKopie(i) = Haak(10 * (CardAdres - 1) + i)
            O50VArrayKopie(i) = O50V(10 * (CardAdres - 1) + i)
            OToestelArrayKopie(i) = OToestel(10 * (CardAdres - 1) + i)
            EHaakArrayKopie(i) = EHaak(10 * (CardAdres - 1) + i)
        Next


        ' Byte 4 holds the hook bits for stations 1 to 8 of the card, bit 0 first. For example,
        ' byte 4 = 5 on card 3 sets Haak(21) and Haak(23) to 1 and the other six to 0.
        For i = 1 To 8
            AndByte = RecieveDataByte(4) And DataBitMask

            If AndByte <> 0 Then
                Haak(10 * (CardAdres - 1) + i) = 1

            Else
                Haak(10 * (CardAdres - 1) + i) = 0
            End If

            If DataBitMask < 128 Then
                DataBitMask = DataBitMask * 2

            End If
        Next

        ' Bits 0 and 1 of byte 5 carry the hook state of stations 9 and 10.
        AndByte = RecieveDataByte(5) And 1

        If AndByte = 1 Then
            Haak(10 * (CardAdres - 1) + 9) = 1
        Else
            Haak(10 * (CardAdres - 1) + 9) = 0
        End If

        AndByte = RecieveDataByte(5) And 2

        If AndByte = 2 Then
            Haak(10 * (CardAdres - 1) + 10) = 1
        Else
            Haak(10 * (CardAdres - 1) + 10) = 0
        End If

        DataBitMask = 1

        ' Byte 6 and bits 0 and 1 of byte 7 fill O50V for stations 1 to 10 in the same way.
        For j = 1 To 8
            AndByte = RecieveDataByte(6) And DataBitMask

            If AndByte <> 0 Then
                O50V(10 * (CardAdres - 1) + j) = 1

            Else
                O50V(10 * (CardAdres - 1) + j) = 0
            End If

            If DataBitMask < 128 Then
                DataBitMask = DataBitMask * 2

            End If
        Next

        AndByte = RecieveDataByte(7) And 1

        If AndByte = 1 Then
            O50V(10 * (CardAdres - 1) + 9) = 1
        Else
            O50V(10 * (CardAdres - 1) + 9) = 0
        End If

        AndByte = RecieveDataByte(7) And 2

        If AndByte = 2 Then
            O50V(10 * (CardAdres - 1) + 10) = 1
        Else
            O50V(10 * (CardAdres - 1) + 10) = 0
        End If

        ' OToestel is split over two bytes: bits 2 to 7 of byte 7 (masks 4 to 128) give stations 1
        ' to 6, and bits 0 to 3 of byte 8 give stations 7 to 10.
        DataBitMask = 4

        For i = 1 To 6
            AndByte = RecieveDataByte(7) And DataBitMask

            If AndByte <> 0 Then
                OToestel(10 * (CardAdres - 1) + i) = 1

            Else
                OToestel(10 * (CardAdres - 1) + i) = 0
            End If

            If DataBitMask < 128 Then
                DataBitMask = DataBitMask * 2

            End If
        Next

        DataBitMask = 1

        For i = 7 To 10
            AndByte = RecieveDataByte(8) And DataBitMask

            If AndByte <> 0 Then
                OToestel(10 * (CardAdres - 1) + i) = 1

            Else
                OToestel(10 * (CardAdres - 1) + i) = 0
            End If

            If DataBitMask < 128 Then
                DataBitMask = DataBitMask * 2

            End If
        Next

        ' Bits 4 and 5 of byte 8 give the card's two OGroup entries, at 2*(CardAdres-1)+1 and +2.
        AndByte = RecieveDataByte(8) And 16

        If AndByte = 16 Then
            OGroup(2 * (CardAdres - 1) + 1) = 1
        Else

            OGroup(2 * (CardAdres - 1) + 1) = 0
        End If
        AndByte = RecieveDataByte(8) And 32

        If AndByte = 32 Then
            OGroup(2 * (CardAdres - 1) + 2) = 1
        Else

            OGroup(2 * (CardAdres - 1) + 2) = 0
        End If

        'offhook ontvangen op geconigureerde lijnkaarten


        For AudioBord = 1 To 10
            ToestelArrayNummer = 10 * (CardAdres - 1) + AudioBord


            ' Only stations whose hook bit changed since the snapshot are handled here; the others
            ' just get their copies refreshed below.
            If HaakArrayKopie(AudioBord) <> Haak(ToestelArrayNummer) Then
                HookchangeFlag = True
                ' Stations beyond the configured MaxAB still set HookchangeFlag but get no queue
                ' or table handling.
                If ToestelArrayNummer > Val(Configuratie.MaxAB.Text) Then Continue For

                Dim AbRij As Integer = -1
                ' Finds the ABData row whose first column holds this station number. The queue
                ' stores this row index, not the station number.
                For i = 0 To (Configuratie.ABData.RowCount - 1)
                    If Val(Configuratie.ABData.Item(0, i).Value) = ToestelArrayNummer Then
                        AbRij = i
                        Exit For
                    End If
                Next


                ' An off-hook from a station marked inactive in ABData is ignored.
                If Haak(10 * (CardAdres - 1) + AudioBord) And Configuratie.ABData.Item("AbActive", AbRij).Value = False Then Continue For

                ' Sets the counter one page before the row's page, at 30 rows per page, then calls
                ' the right-page handler; row 45 gives Int(1.5)-1 = 0.
                PageCounter = Int(AbRij / 30) - 1
                RightPage_Click(Nothing, Nothing)


                ' Handset lifted: the off-hook timeout starts at OffhookMinutes.
                If Haak(ToestelArrayNummer) Then
                    OffHookTabel(ToestelArrayNummer) = OffhookMinutes
                    RefreshLokalen()
                    ' Dial-in or call-out mode claims the station and jumps to lblskip, skipping
                    ' the queue, the remaining stations of this card, the counting and the relay
                    ' logic.
                    If DisplayNummer.Text = "Inbellen actief" And DagNachtFlag Then
                        BellerAanname = ToestelArrayNummer
                        GoTo lblskip
                    ElseIf Configuratie.MaxTel.Checked = True And (SystemBusy() = False) And Configuratie.ABData.Item("Telefoon", AbRij).Value <> "" And DagNachtFlag And Configuratie.Calloutactive.Checked = True Then
                        BellerLokaal = ToestelArrayNummer
                        GoTo lblskip
                    End If

                    AndByte = AndByte Mod 30

                    ' Appends the row to the end of the queue, growing the array by one.
                    ReDim Preserve WachtrijArray(UBound(WachtrijArray) + 1)
                    WachtrijArray(WachtrijArray.Length - 1) = AbRij

                    WachrrijFlag = True

                    AndByte = ToestelArrayNummer Mod 30

                    ' A station with a running auto-answer timer is remembered, so the call sound
                    ' is not started directly at the end.
                    If AutoAnswerTimer(ToestelArrayNummer) > 0 Then
                        AutoAnswerId = ToestelArrayNummer
                        ToestelAutoAnswer = True
                    End If

                    If Configuratie.OproepPopup.Checked Then
                        Me.Visible = True
                        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
                    End If

                    'Verwijdert lok uit wachtrij
                Else

                    ' Handset replaced: if the station's row is still queued, the call went
                    ' unanswered.
                    j = Array.IndexOf(WachtrijArray, AbRij)

                    If j = -1 Then

                    Else

                        ' Logs the time, Lok_nr and LokNaam to the missed-call window, opening the
                        ' window first if it is hidden.
                        If Configuratie.GemOprCheck.Checked = True Then
                            If GemisteOproepen.Visible = False Then

                                GemisteOproepen.Show()
                                With GemisteOproepen.GemOprText
                                    .Text &= Format(Now, "HH:mm") & vbTab
                                    .Text += Configuratie.ABData.Item("Lok_nr", WachtrijArray(j)).Value & vbTab
                                    .Text += Configuratie.ABData.Item("LokNaam", WachtrijArray(j)).Value & vbCrLf
                                End With

                            Else
                                With GemisteOproepen.GemOprText
                                    .Text &= Format(Now, "HH:mm") & vbTab
                                    .Text += Configuratie.ABData.Item("Lok_nr", WachtrijArray(j)).Value & vbTab
                                    .Text += Configuratie.ABData.Item("LokNaam", WachtrijArray(j)).Value & vbCrLf
                                End With
                            End If

                        End If

                        ' Removes the entry by marking it -1, sorting it to the front, reversing
                        ' so it is last, cutting the last slot and reversing back. For example,
                        ' {7,3,12} minus 3 goes {7,-1,12}, {-1,7,12}, {12,7,-1}, {12,7}, {7,12}.
                        ' The remaining queue ends up in ascending row order.
                        WachtrijArray(j) = -1
                        Array.Sort(WachtrijArray)
                        Array.Reverse(WachtrijArray)
                        ReDim Preserve WachtrijArray(UBound(WachtrijArray) - 1)
                        Array.Reverse(WachtrijArray)

                    End If

                    ' Clears this station's tables and mute state. OffHookFlag is then rebuilt: it
                    ' is true if any configured station still has an OffHookTabel or OnlineTabel
                    ' entry of 0.
                    OffHookTabel(ToestelArrayNummer) = -1
                    OnlineTabel(ToestelArrayNummer) = -1
                    ToestelMute(ToestelArrayNummer) = False
                    OffHookFlag = False
                    OnlineFlag = False
                    OToestel(ToestelArrayNummer) = False
                    For I = 1 To Val(Configuratie.MaxAB.Text)
                        If OffHookTabel(I) = 0 Or OnlineTabel(I) = 0 Then OffHookFlag = True
                    Next

                End If

                ' The call-sound timer runs only while something is queued and WRTactive is
                ' checked.
                If WachtrijArray.Length > 0 And Configuratie.WRTactive.Checked Then
                    OproepSoundTimer.Enabled = True
                Else
                    OproepSoundTimer.Enabled = False
                End If

            End If

            ' Keeps the copies in step with the decoded tables for every station of the card,
            ' changed or not.
            O50VArrayKopie(AudioBord) = O50V(10 * (CardAdres - 1) + AudioBord)
            OToestelArrayKopie(AudioBord) = OToestel(10 * (CardAdres - 1) + AudioBord)
            EHaakArrayKopie(AudioBord) = EHaak(10 * (CardAdres - 1) + AudioBord)
        Next


        RefreshLokalen()
        'Haaktellen

        For K = 1 To Val(Configuratie.MaxAB.Text)


            ' Counts over all configured stations, not only this card: connected, muted and
            ' off-hook.
            If OToestel(K) Then OToestellenCount += 1
            If ToestelMute(K) Then MuteToestellenCount += 1
            If Haak(K) Then ToestelCount += 1

        Next K

        ' An off-hook telephone line counts as one more connected station.
        If SerCardBits.SetTelOffHook Then OToestellenCount += 1

        '----------------------------------------------------------------''

        If WachtrijArray.Length > 0 And (OToestellenCount + MuteToestellenCount) = 0 And DagNachtFlag Then

            ' With calls queued, nobody connected and DagNachtFlag set, relay 1 is switched on
            ' only when Toestel2 is checked, RelaisBits1 is 0 and CPU input 1 is set.
            If Configuratie.Toestel2.Checked And RelaisBits1 = 0 Then
                If CpuInput(1) Then
                    SerCardBits.SetRelais1 = True
                    SerCardBits.CpuSend()
                End If
            End If


        ElseIf ((OToestellenCount + MuteToestellenCount) = 0 Or ((OToestellenCount + MuteToestellenCount) = 1 And SerCardBits.SetTelOffHook = True)) Then

            ' Reached when nothing is connected, or only the telephone is. Relay 1 goes off, and
            ' if no handset is lifted and Toestel1 is off, the whole system drops to idle.
            SerCardBits.SetRelais1 = False
            SerCardBits.CpuSend()
            If Not Microsoft.VisualBasic.Left(DisplayNummer.Text, 13) = "Niet actief" And ToestelCount = 0 And SerCardBits.SetToestel1 = False Then
                DisplayNummer.Text = "Niet actief"
                SpreekComKnop.Enabled = False
                DisconnectComKnop.Enabled = False
                DisconnectFlag = False
                TelefoonFlag = False
                If SerCardBits.SetTelOffHook Or SerCardBits.SetTelAudioToAudio = True Or SerCardBits.SetTelAudioTo50V = True Then SerCardBits.TelDefault()
                ' Clears indices 0 to 240 of the station tables and 0 to 48 of OGroup, which
                ' covers 24 cards of ten stations and two groups each.
                Array.Clear(OToestel, 0, 241)
                Array.Clear(ToestelMute, 0, 241)
                Array.Clear(O50V, 0, 241)
                Array.Clear(OGroup, 0, 49)
                SerCardBits.SetAllCardsOff()
                WaitDoevents(50)
            End If
        End If

        '-Resert lijnkaarten als -'
        '-alle telefoons op hoorn zonder te bellen-'

        If (OToestellenCount + MuteToestellenCount) = 1 And SerCardBits.SetToestel1 = False And SerCardBits.SetToestel2 = False Then
            ' A single connected or muted station while neither Toestel1 nor Toestel2 is set is
            ' treated as a leftover: the tables are cleared, the counts zeroed and all cards
            ' switched off.
            Array.Clear(OToestel, 0, 241)
            Array.Clear(ToestelMute, 0, 241)
            Array.Clear(O50V, 0, 241)
            OToestellenCount = 0
            MuteToestellenCount = 0

            SerCardBits.SetAllCardsOff()
            HookChange()
        End If
        WaitDoevents(50)
        LastOToestel = OToestellenCount
        '-nieuwe van lijn van A/B-data uitlezen-'
        If HookchangeFlag = True Then

            ' After any hook change, the card's A/B data is sent. If nothing is connected and the
            ' telephone is on hook, the mixer is cleared, music is routed to 50V when MuziekFlag
            ' is set, and the display returns to idle.
            HookChange()
            SendABData(CardAdres)

            WaitDoevents(50)


            If (OToestellenCount + MuteToestellenCount = 0 And SerCardBits.SetTelOffHook = False) Then

                SerCardBits.ClrAllMixer()
                SerCardBits.SetToestel1 = False
                SerCardBits.SetToestel2 = False

                If MuziekFlag Then
                    SerCardBits.SetAudioToMixer = True
                    SerCardBits.SetMixerTo50V = True
                End If

                SerCardBits.CpuSend()

                DisconnectComKnop.Enabled = False
                DisconnectFlag = False
                TelefoonFlag = False
                DisconnectFlag = False
                DisconnectComKnop.Enabled = False
                DisplayNummer.Text = "Niet actief"
                If SerCardBits.SetTelOffHook Or SerCardBits.SetTelAudioToAudio = True Or SerCardBits.SetTelAudioTo50V = True Then SerCardBits.TelDefault()
            End If
        End If

        ' Runs the sound tick at once for a newly queued call, unless a station was flagged for
        ' auto-answer in this pass.
        If (WachrrijFlag = True) And (ToestelAutoAnswer = False) Then OproepSoundTimer_Tick(Nothing, Nothing)

lblskip:

        ' AutoAnswerId is the last station flagged for auto-answer in this pass, or 0 if none was.
        AutoAnswerPos = AutoAnswerId

        ' Waits 150 ms while pumping messages; any exception raised during the wait is discarded.
        Try
            Dim nexttime As DateTime = Now.AddMilliseconds(150)
            Do While nexttime > Now
                Application.DoEvents()
            Loop
        Catch ex As Exception

        End Try




        ' Polling resumes before the timers are enabled again.
        Pollen(True)

        SerialTimer.Enabled = True
        BusyTimer.Enabled = True


    End Sub

    ''' <summary>
    ''' Declared WithEvents so a Tick handler can bind to it with Handles. SerialEvent stops this
    ''' timer and starts it again around each frame.
    ''' </summary>
    Friend WithEvents BusyTimer As System.Windows.Forms.Timer


End Class
