' Runs the background jobs that play audio files over the classroom system and drive the serial
' card around each playback. Each hardware change is sent as a 13-byte frame built in SendByte:
' byte 1 is &HAA, byte 2 a command, byte 3 &H57, bytes 4 to 10 the payload and bytes 11 and 12 a
' checksum, and only then is SendData called. The playlist worker saves the current output arrays
' and switch states, plays up to six files one after another, and then restores them; its
' completion handler resets the phone and buzzer relays. The call-tone and pre-tone workers each
' play one file through the shared PlayAudio player and S volume object, and stop waiting once
' playback ends or their playing flag is cleared.
Imports System.IO.Ports
Imports Alvas.Audio
Imports System.Timers
Imports System.Windows.Forms
Imports System.ComponentModel


Partial Friend Class Main
    Inherits System.Windows.Forms.Form


#Region "Globale variabelen"

    ''' <summary>
    ''' Shows which playlist group is playing; it is made visible just before each file starts and
    ''' hidden again after each item.
    ''' </summary>
    Friend WithEvents LTText As System.Windows.Forms.Label

#End Region

#Region "Muziek afspelen"

    ''' <summary>
    ''' Plays the files in LTPlayList(1) to LTPlayList(6) in order, routing each to its own
    ''' classrooms and groups, and puts the previous outputs and switch states back at the end.
    ''' Playing and LestijdFlag are True while a file plays and False on exit.
    ''' </summary>
    Private Sub PlayLestijd_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles PlayLestijd.DoWork

        Dim LtBitsToestel(6) As Boolean
        Dim ExtRel3Aan, ExtRel4Aan As Boolean
        Dim x, i, k As Integer

        ExtRel3Aan = False
        ExtRel4Aan = False
        ' Snapshot of six switch states so that the same states can be restored after the loop,
        ' because each playlist item rewires the mixer.
        LtBitsToestel(1) = SerCardBits.SetToestel1
        LtBitsToestel(2) = SerCardBits.SetToestel2
        LtBitsToestel(3) = SerCardBits.SetToestelToMixer
        LtBitsToestel(4) = SerCardBits.SetPcToMixer
        LtBitsToestel(5) = SerCardBits.SetMixerTo50V
        LtBitsToestel(6) = SerCardBits.SetMixerToAudio

        Playing = False

        ' The arrays are copied in full, indices 0 to 240 for classrooms and 0 to 48 for groups,
        ' so the restore after the loop returns them exactly as they were before playback.
        Array.Copy(OToestel, KopieToestelBits, 241)
        Array.Copy(O50V, Kopie50vBits, 241)
        Array.Copy(OGroup, KopieLgrpBits, 49)

        MuziekComKnop.Enabled = False
        Pollen(False)
        Array.Clear(OToestel, 0, 241)
        Array.Clear(O50V, 0, 241)
        Array.Clear(OGroup, 0, 49)
        WaitDoevents(50)
        SerCardBits.ClrAllMixer()
        ' Clearing all 13 entries zeroes SendByte(0) through SendByte(12), so unused
        ' bytes add nothing to the checksum.
        Array.Clear(SendByte, 0, 13)
        SendByte(1) = &HAA
        SendByte(2) = &H1F
        SendByte(3) = &H57
        SendByte(7) = MixerBits
        SendByte(8) = RelaisBits1
        SendByte(9) = RelaisBits2
        ' The checksum is the sum of bytes 2 to 10, kept to 8 bits. With all payload bytes zero,
        ' &H1F + &H57 = &H76, so byte 11 becomes &H36 and byte 12 becomes &H37.
        Dim rc As Integer = (Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10)))
        rc = rc And &HFF
        ' Each nibble of the checksum is ORed with &H30 and sent as its own byte, so bytes 11 and
        ' 12 always fall between &H30 and &H3F.
        SendByte(11) = CByte(rc And &HF Or &H30)
        SendByte(12) = CByte((rc And &HF0) >> 4 Or &H30)

        If SendData() = "BAD" Then
            TXerror = True
        End If

        LestijdPointer = 0

        For x = 1 To 6
            LestijdPointer = x
            ExtRel3Aan = False
            ExtRel4Aan = False
            ' An empty entry skips all routing and playback but still goes through the wait loop
            ' and PlayStop below.
            If Not LTPlayList(x) = "" Then
                ' Each item starts from empty classroom and group outputs, so targets from the
                ' previous item are not carried over.
                Array.Clear(O50V, 0, 241)
                Array.Clear(OGroup, 0, 49)

                For i = 1 To 240
                    ' A classroom is fed only when its pattern bit is set, its handset is not
                    ' off the hook and it is not muted.
                    If LTBitPatternClass(x, i) = True And Haak(i) = False And ToestelMute(i) = False Then
                        O50V(i) = True
                    End If
                Next i

                For k = 1 To 48
                    If LTBitPatterngroup(x, k) = True Then
                        OGroup(k) = True
                    End If
                    ' ExtRel3Aan and ExtRel4Aan become True if any selected group is marked in row 1 or row
                    ' 2 of ExtRelArray.
                    If OGroup(k) And ExtRelArray(1, k) Then
                        ExtRel3Aan = True
                    End If
                    If OGroup(k) And ExtRelArray(2, k) Then
                        ExtRel4Aan = True
                    End If
                Next k
                WaitDoevents(50)
                ' The phone-relay frame is sent only while TelefoonComKnop is enabled. Otherwise
                ' the external and buzzer relay settings for this item are not changed.
                If TelefoonComKnop.Enabled Then
                    If ExtRel3Aan Then SerCardBits.SetTelRelais3 = True Else SerCardBits.SetTelRelais3 = False
                    If ExtRel4Aan Then SerCardBits.SetTelRelais4 = True Else SerCardBits.SetTelRelais4 = False
                    If ZoemerRel(x, 1) Then SerCardBits.SetZoemerRelais1 = True Else SerCardBits.SetZoemerRelais1 = False
                    If ZoemerRel(x, 2) Then SerCardBits.SetZoemerRelais2 = True Else SerCardBits.SetZoemerRelais2 = False
                    SerCardBits.SetTelRelais1 = True
                    WaitDoevents(50)
                    ' Command &H20 carries the four TelD bytes in bytes 4 to 7 instead of the
                    ' mixer and relay bytes that command &H1F uses.
                    Array.Clear(SendByte, 0, 13)
                    SendByte(1) = &HAA
                    SendByte(2) = &H20
                    SendByte(3) = &H57
                    SendByte(4) = TelD1Bits
                    SendByte(5) = TelD2Bits
                    SendByte(6) = TelD3Bits
                    SendByte(7) = TelD4Bits
                    rc = (Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10)))
                    rc = rc And &HFF
                    SendByte(11) = CByte(rc And &HF Or &H30)
                    SendByte(12) = CByte((rc And &HF0) >> 4 Or &H30)
                    If SendData() = "BAD" Then TXerror = True
                    WaitDoevents(150)
                End If
                ' Sends the newly built O50V and OGroup state to each card from 1 to MaxKaarten
                ' before the audio route is switched on.
                For y As Integer = 1 To MaxKaarten
                    SendABData(y)
                Next
                WaitDoevents(50)

                ' Clears the mixer and connects only the PC input to the 50V output, so the file
                ' plays only to the classrooms selected above.
                SerCardBits.ClrAllMixer()
                SerCardBits.SetMixerTo50V = True
                SerCardBits.SetPcToMixer = True
                Array.Clear(SendByte, 0, 13)
                SendByte(1) = &HAA
                SendByte(2) = &H1F
                SendByte(3) = &H57
                SendByte(7) = MixerBits
                SendByte(8) = RelaisBits1
                SendByte(9) = RelaisBits2
                rc = (Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10)))
                rc = rc And &HFF
                SendByte(11) = CByte(rc And &HF Or &H30)
                SendByte(12) = CByte((rc And &HF0) >> 4 Or &H30)
                If SendData() = "BAD" Then TXerror = True
                WaitDoevents(50)
                Playing = True
                LestijdFlag = True
                Try
                    If Not LTPlayList(x) = "" Then
                        LestijdPointer = x
                        Try
                            PlayAudio.PlayStop()
                            WaitDoevents(100)
                            ' Retries the volume after raising it by one each time the message is
                            ' "Cannot Set Volume". Any other error exits at once. For example,
                            ' starting at 3 it tries 4, 5 and so on, and stops without another
                            ' attempt once the value reaches S.GetMax. The raised value stays in
                            ' LTVolume for later runs.
                            Do
                                Try
                                    S.SetVolume(LTVolume(LestijdPointer))
                                    Exit Do
                                Catch ex As System.Exception
                                    If ex.Message = "Cannot Set Volume" Then LTVolume(LestijdPointer) = LTVolume(LestijdPointer) + 1 Else Exit Do
                                    If LTVolume(LestijdPointer) >= S.GetMax Then
                                        Exit Do
                                    End If
                                End Try
                            Loop
                            LTText.Visible = True
                            LTText.Text = "Lestijdgroep " & LestijdPointer.ToString & " Actief"
                            PlayAudio.PlayStart(LTPlayList(LestijdPointer), -1, 16000)
                            Playing = True
                        Catch

                        End Try
                    End If
                Catch

                End Try
            End If

            ' The wait ends when the file finishes or when Playing is cleared, so clearing Playing
            ' moves on to the next item.
            While PlayAudio.IsPlaying() = True And Playing = True
                Application.DoEvents()
            End While
            LTText.Visible = False
            LestijdPointer = 0
            PlayAudio.PlayStop()
        Next

        ' Restores the six switch states saved before the loop.
        SerCardBits.SetToestel1 = LtBitsToestel(1)
        SerCardBits.SetToestel2 = LtBitsToestel(2)
        SerCardBits.SetToestelToMixer = LtBitsToestel(3)
        SerCardBits.SetPcToMixer = LtBitsToestel(4)
        SerCardBits.SetMixerTo50V = LtBitsToestel(5)
        SerCardBits.SetMixerToAudio = LtBitsToestel(6)
        ' Unlike the opening frame, which left byte 6 at zero, this frame carries ToestelBits in
        ' byte 6.
        Array.Clear(SendByte, 0, 13)
        SendByte(1) = &HAA
        SendByte(2) = &H1F
        SendByte(3) = &H57
        SendByte(6) = ToestelBits
        SendByte(7) = MixerBits
        SendByte(8) = RelaisBits1
        SendByte(9) = RelaisBits2
        rc = (Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10)))
        rc = rc And &HFF
        SendByte(11) = CByte(rc And &HF Or &H30)
        SendByte(12) = CByte((rc And &HF0) >> 4 Or &H30)

        If SendData() = "BAD" Then TXerror = True

        ' The saved outputs are copied back and sent to every card, so classrooms return to their
        ' state before playback.
        Array.Copy(KopieToestelBits, OToestel, 241)
        Array.Copy(Kopie50vBits, O50V, 241)
        Array.Copy(KopieLgrpBits, OGroup, 49)
        WaitDoevents(50)
        For y As Integer = 1 To MaxKaarten
            SendABData(y)
        Next
        WaitDoevents(50)

        Pollen(True)
        Playing = False
        LestijdFlag = False
    End Sub

    ''' <summary>
    ''' Plays the file named in CalltoneFLname once at CallToneVolume and returns only after
    ''' playback ends or CallTonePlaying is cleared. LestijdComKnop stays disabled until the
    ''' completion handler enables it again.
    ''' </summary>
    Private Sub Calltone_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Calltone.DoWork

        ' Turns off the cross-thread check so that this worker can change LestijdComKnop and other
        ' form controls directly.
        Control.CheckForIllegalCrossThreadCalls = False
        LestijdComKnop.Enabled = False
        CallTonePlaying = True
        If Not CalltoneFLname = "" Then
            Try
                PlayAudio.PlayStop()
                WaitDoevents(100)
                Do
                    Try
                        S.SetVolume(CallToneVolume)
                        Exit Do
                    Catch ex As System.Exception
                        If ex.Message = "Cannot Set Volume" Then CallToneVolume = CallToneVolume + 1 Else Exit Do
                        If CallToneVolume >= S.GetMax Then
                            Exit Do
                        End If

                    End Try

                Loop
                WaitDoevents(100)
                PlayAudio.PlayStart(CalltoneFLname, -1, 16000)
            Catch ex As System.Exception
                ' A failure to start playback clears the flag, so the wait loop below ends at
                ' once.
                CallTonePlaying = False
            End Try
        End If

        While PlayAudio.IsPlaying() = True And CallTonePlaying = True
            Application.DoEvents()
        End While

    End Sub


    ''' <summary>
    ''' Undoes the call-tone routing. It clears the 50V outputs on the cards, clears the classroom
    ''' selection, sends a status frame, and resets the 30 classroom labels and the TX LED. It then
    ''' re-enables the playlist button and resumes with LastClassroomClick set to -1.
    ''' </summary>
    Private Sub CallTone_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Dim rc As Integer
        Dim offset As Integer = -1
        Dim aantalrijen As Integer = Configuratie.ABData.RowCount - 1
        For k = 0 To aantalrijen
            If Val(Configuratie.ABData.Item(0, k).Value) = LastClassroomClick Then
                offset = k + 1
            End If
        Next
        While offset > 30
            offset = offset - 30
        End While
        Array.Clear(O50V, 0, 241)
        ' Sends one card for each full ten rows of ABData. With 35 rows, x takes the values 10, 20
        ' and 30, so cards 1, 2 and 3 are sent and the last five rows start no further card.
        For x = 10 To Configuratie.ABData.RowCount Step 10
            SendABData(x / 10)
            WaitDoevents(50)
        Next
        Array.Clear(LokSelected, 0, 241)
        CheckSelected()
        WaitDoevents(50)
        ' Only indices 0 to 11 are cleared here; byte 12 is overwritten by the checksum below.
        Array.Clear(SendByte, 0, 12)
        SendByte(1) = &HAA
        SendByte(2) = &H1F
        SendByte(3) = &H57
        SendByte(6) = ToestelBits
        SendByte(7) = MixerBits
        SendByte(8) = RelaisBits1
        SendByte(9) = RelaisBits2
        rc = (Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10)))
        rc = rc And &HFF
        SendByte(11) = CByte(rc And &HF Or &H30)
        SendByte(12) = CByte((rc And &HF0) >> 4 Or &H30)
        If SendData() = "BAD" Then TXerror = True
        WaitDoevents(50)
        ' Resets the labels Loknm1 to Loknm30 to the black-on-orange colours, dropping any
        ' highlight from the call.
        For i = 1 To 30
            Me.Controls.Item("Loknm" & Trim(Str(i))).BackColor = Color.Black
            Me.Controls.Item("Loknm" & Trim(Str(i))).ForeColor = Color.Orange
        Next
        TXLedOn = False
        ' With TX now off, the LED image depends only on RXLedOn: 6 when receiving, otherwise 5.
        If RXLedOn = True Then DataLed.ImageIndex = 6 Else DataLed.ImageIndex = 5
        DataLed.Refresh()
        Application.DoEvents()
        TXledTimer.Enabled = False
        ' The playlist button comes back only if neither NoodFlag nor OntruimingFlag is set.
        If Not NoodFlag And Not OntruimingFlag Then LestijdComKnop.Enabled = True
        Pollen(True)
        CallTonePlaying = False
        LastClassroomClick = -1
    End Sub

    ''' <summary>
    ''' Plays PreToneFLname once at PretoneVolume, using the same volume-retry logic as the other
    ''' workers. After playback it disconnects the PC input from the mixer and sends that state, and
    ''' then clears PreTonePlaying.
    ''' </summary>
    Private Sub PreTone_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles PreTone.DoWork

        PreTonePlaying = True

        If Not PreToneFLname = "" Then
            Try
                PlayAudio.PlayStop()
                WaitDoevents(100)
                Do
                    Try
                        S.SetVolume(PretoneVolume)
                        Exit Do
                    Catch ex As System.Exception
                        If ex.Message = "Cannot Set Volume" Then PretoneVolume = PretoneVolume + 1 Else Exit Do
                        If PretoneVolume >= S.GetMax Then
                            Exit Do
                        End If
                    End Try

                Loop
                WaitDoevents(100)
                PlayAudio.PlayStart(PreToneFLname, -1, 16000)
            Catch

            End Try
        End If

        ' This wait runs even when no file name is set or playback failed; in that case it ends as
        ' soon as the player reports that it is not playing.
        While PlayAudio.IsPlaying() = True And PreTonePlaying = True
            Application.DoEvents()
        End While
        PlayAudio.PlayStop()
        ' Removing the PC feed before the frame is built means the next mixer state no longer
        ' passes PC audio onward.
        SerCardBits.SetPcToMixer = False
        WaitDoevents(50)

        Dim rc As Integer
        Array.Clear(SendByte, 0, 13)
        SendByte(1) = &HAA
        SendByte(2) = &H1F
        SendByte(3) = &H57
        SendByte(6) = ToestelBits
        SendByte(7) = MixerBits
        SendByte(8) = RelaisBits1
        SendByte(9) = RelaisBits2

        rc = (Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10)))
        rc = rc And &HFF
        SendByte(11) = CByte(rc And &HF Or &H30)
        SendByte(12) = CByte((rc And &HF0) >> 4 Or &H30)

        If SendData() = "BAD" Then TXerror = True
        WaitDoevents(50)
        PreTonePlaying = False

    End Sub

    ''' <summary>
    ''' Runs after the playlist worker. When MuziekFlag is set it routes the audio input to the 50V
    ''' output, then turns off both buzzer relays and TelRelais1 and sends the phone frame. Finally
    ''' it enables MuziekComKnop only when allowed and refreshes the classroom display.
    ''' </summary>
    Private Sub PlayLestijd_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        Dim RC As Integer = 0

        ' Music routing replaces the PC-to-mixer path that the playlist left, so background music
        ' continues after the scheduled files.
        If MuziekFlag Then
            SerCardBits.ClrAllMixer()
            SerCardBits.SetMixerTo50V = True
            SerCardBits.SetAudioToMixer = True
            Array.Clear(SendByte, 0, 13)
            SendByte(1) = &HAA
            SendByte(2) = &H1F
            SendByte(3) = &H57
            SendByte(6) = ToestelBits
            SendByte(7) = MixerBits
            SendByte(8) = RelaisBits1
            SendByte(9) = RelaisBits2
            RC = (Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10)))
            RC = RC And &HFF
            SendByte(11) = CByte(RC And &HF Or &H30)
            SendByte(12) = CByte((RC And &HF0) >> 4 Or &H30)
            If SendData() = "BAD" Then TXerror = True
        End If

        Pollen(False)
        WaitDoevents(50)
        Array.Clear(SendByte, 0, 13)
        SerCardBits.SetZoemerRelais1 = False
        SerCardBits.SetZoemerRelais2 = False
        SerCardBits.SetTelRelais1 = False
        SendByte(1) = &HAA
        SendByte(2) = &H20
        SendByte(3) = &H57
        SendByte(4) = TelD1Bits
        ' Only the low three bits of TelD2Bits are sent in this frame.
        SendByte(5) = TelD2Bits And &H7
        SendByte(6) = TelD3Bits
        SendByte(7) = TelD4Bits
        RC = (Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10)))
        RC = RC And &HFF
        SendByte(11) = CByte(RC And &HF Or &H30)
        SendByte(12) = CByte((RC And &HF0) >> 4 Or &H30)

        If SendData() = "BAD" Then TXerror = True
        WaitDoevents(150)

        ' MuziekComKnop is enabled only when MaxMuziek is checked and neither NoodFlag nor
        ' OntruimingFlag is set; otherwise it stays disabled.
        If Configuratie.MaxMuziek.Checked And Not NoodFlag And Not OntruimingFlag Then
            MuziekComKnop.Enabled = True
        Else
            MuziekComKnop.Enabled = False
        End If

        RefreshLokalen()


        Pollen(True)

    End Sub

    ''' <summary>
    ''' When the player reports that it is done and nothing is playing, the volume goes back to
    ''' MainVolume. This undoes the per-file volume that each worker set.
    ''' </summary>
    Private Sub PlayerDone(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlayAudio.DonePlayEvent
        If Not PlayAudio.IsPlaying() Then
            S.SetVolume(MainVolume)
        End If
    End Sub

    ''' <summary>
    ''' Reads the string from the rightmost character leftward, giving each digit the weight 2^i.
    ''' For example, "1011" gives 1 + 2 + 0 + 8 = 11 and returns "11". An empty string returns "0",
    ''' and a non-digit character makes CInt throw.
    ''' </summary>
    Private Function BinaryToDec(ByRef bin As String) As String
        Dim dec As Double = 0
        For i As Integer = 0 To bin.Length - 1
            dec += CInt(bin(bin.Length - 1 - i).ToString) * (2 ^ i)
        Next
        Return dec.ToString
    End Function

#End Region
End Class
