' Switches an evacuation alarm on or off and handles form closing and the F8 key. Each call to
' Play_Slowhoop flips OntruimingFlag, so the same routine both starts and stops the alarm.
' Starting it ends the other active modes, disables the other com buttons, and stops polling. It
' then rebuilds the station and group arrays, sends them to the cards through SendABData and
' SerCardBits, and loops the slow-whoop sound. Stopping it restores the volume, clears the mixer,
' arrays and cards, and resumes polling.
Partial Class Main
    Inherits System.Windows.Forms.Form

    'LU187 Wijziging 1.2.0.0 16-10-2013 Alarmtoon in combinatie met ontruiming
    Private Sub Play_Slowhoop()

        Dim r As Integer
        Dim c As Integer
        Dim g As Integer
        Dim i As Integer
        Dim j As Integer
        Dim z As Integer

        ' While a send is in progress the press is dropped, not queued, and the flag stays as it
        ' was.
        If SendBusy = True Then Exit Sub

        ' Lesson time, music and telephone are ended through their own MouseUp handlers, so each
        ' undoes its own state before the alarm routing overwrites it. OmroepFlag is cleared
        ' directly instead.
        If LestijdFlag = True Then LestijdKnop_MouseUp(Nothing, Nothing)
        If MuziekFlag = True Then MuziekKnop_MouseUp(Nothing, Nothing)
        If OmroepFlag = True Then
            OmroepFlag = False
            SpreekComKnop.Enabled = False
        End If
        If TelefoonFlag = True Then TelefoonKnop_MouseUp(Nothing, Nothing)

        If OntruimingFlag = False Then
            OntruimingFlag = True
        Else
            OntruimingFlag = False
        End If

        If OntruimingFlag = True Then

            MuziekComKnop.Enabled = False
            TelefoonComKnop.Enabled = False
            LestijdComKnop.Enabled = False
            DisconnectComKnop.Enabled = False
            OntruimingComKnop.Enabled = False
            NoodComKnop.Enabled = False

        Else

            ' When the alarm ends, music and telephone buttons come back only if they are checked
            ' in the configuration. Lesson time, emergency and evacuation buttons always come
            ' back.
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

            LestijdComKnop.Enabled = True

            NoodComKnop.Enabled = True
            OntruimingComKnop.Enabled = True

        End If

        ' DoEvents lets the buttons repaint before Pollen(False) halts polling. Polling is turned
        ' back on only in the stop branch.
        System.Windows.Forms.Application.DoEvents()
        Pollen(False)

        If OntruimingFlag = True Then 'Zet GUI & Audio & 

            My.Computer.Audio.Stop()
            RingtoneAbort = True

            For r = 1 To 240
                LokSelected(r) = False
            Next r

            For c = 1 To 15
                GrpSelected(c) = False
            Next c

            For r = 1 To 15
                Controls("Groupnm" & Trim(Str(r))).BackColor = Color.Black
                Controls("Groupnm" & Trim(Str(r))).ForeColor = Color.Orange
            Next r

            CheckSelected()

            ' These calls clear indices 0 to 240 of the station arrays and 0 to 48 of OGroup, so
            ' the 1-based loops below start from all False.
            Array.Clear(OToestel, 0, 241)
            Array.Clear(ToestelMute, 0, 241)
            Array.Clear(O50V, 0, 241)
            Array.Clear(OGroup, 0, 49)

            ' There is one group per five stations, read from grid row g-1. For example, MaxAB
            ' "40" checks groups 1 to 8.
            For g = 1 To CInt(Val(Configuratie.MaxAB.Text) / 5)
                If Configuratie.LSGrpGrid.Item("GRActive", g - 1).Value = "True" Then OGroup(g) = True
            Next g

            j = -1
            ' For each station number i, the inner loop looks for the ABData row whose first cell
            ' equals i. Stations that are active and have Haak False are routed to 50V.
            For i = 1 To CInt(Val(Configuratie.MaxAB.Text))
                For j = 0 To Configuratie.ABData.RowCount - 1
                    If Configuratie.ABData.Item(0, j).Value = i Then Exit For
                Next j
                If Configuratie.ABData.Item("AbActive", j).Value = "True" And Haak(CInt(Configuratie.ABData.Item(0, j).Value)) = False Then
                    O50V(CInt(Configuratie.ABData.Item(0, j).Value)) = True
                End If
            Next i

            ' Station data goes out in blocks of ten, so MaxAB 40 sends blocks 1 to 4.
            For z = 1 To CInt(Val(Configuratie.MaxAB.Text) / 10)
                SendABData(z)
            Next z

            WaitDoevents(50)

            SerCardBits.SetPcToMixer = True
            SerCardBits.SetMixerTo50V = True
            SerCardBits.CpuSend()

            ' An error here is shown, and the routing and flags above stay in alarm state.
            Try
                WaitDoevents(100)
                ' If the message is "Cannot Set Volume", the track value goes up by one and the
                ' call is retried until it succeeds or reaches S.GetMax. Any other message leaves
                ' the loop, and the sound still plays.
                Do 'LU400 Blijven proberen op volume te zetten als de Wav file nog bezig is met laden
                    Try
                        S.SetVolume(Configuratie.SlowhoopTrack.Value)
                        Exit Do
                    Catch exc As Exception
                        Select Case exc.Message
                            Case "Cannot Set Volume"
                                Configuratie.SlowhoopTrack.Value += 1
                            Case Else
                                Exit Do
                        End Select
                        If Configuratie.SlowhoopTrack.Value >= S.GetMax Then Exit Do
                    End Try
                Loop
                WaitDoevents(100)
                My.Computer.Audio.Play(My.Resources.SlowWhoop, AudioPlayMode.BackgroundLoop)
            Catch
                If Not MessBox.Visible = True Then MessageboxShow("Het is niet mogelijk om het ontruimingssignaal hoorbaar te maken", False, True, False)
            End Try


        Else 'zet alles weer goed

            My.Computer.Audio.Stop()
            RingtoneAbort = True

            ' This restores the volume kept in MainVolume, replacing the alarm level.
            S.SetVolume(MainVolume)

            WaitDoevents(50)
            SerCardBits.ClrAllMixer()
            SerCardBits.CpuSend()

            Array.Clear(OToestel, 0, 241)
            Array.Clear(ToestelMute, 0, 241)
            Array.Clear(O50V, 0, 241)
            Array.Clear(OGroup, 0, 49)

            SerCardBits.SetAllCardsOff()
            WaitDoevents(50)
            O50V_Occupied = False

            Pollen(True)
        End If
    End Sub


    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Releases PlayAudio and the tray icon before the form closes.
        PlayAudio.EndInit()
        NotifyIcon1.Dispose()
    End Sub

    Private Sub Main_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F8 toggles the cursor, with MousePointer tracking whether it is shown. e.Handled is set
        ' for every key, not only F8.
        If e.KeyCode = Keys.F8 Then
            Focus()
            If MousePointer = False Then
                MousePointer = True
                Cursor.Show()
            Else
                MousePointer = False
                Cursor.Hide()
            End If
        End If
        e.Handled = True

    End Sub


End Class
