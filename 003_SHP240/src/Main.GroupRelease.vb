' Handles the release of a group tile on the main form: it picks a group, then either connects
' that group's ticked, active outputs to the mixer and telephone paths or releases them and
' restores music routing. The group comes from the tile name, GroupAutoOffPos, or is fixed at 1
' when TempSender is "TelAO" or "AO2eTst". Routing is built up in OGroup, O50V and the SerCardBits
' flags, then pushed out with TelSend, CpuSend and SendABData, with WaitDoevents pauses between
' steps. An optional pre-tone runs on the PreTone background worker, and the "TelAO" and "AO2eTst"
' paths wait for PreTonePlaying to fall before playing a beep. Paging, the test timer and
' telephone mute are small handlers beside it.
Imports System.Net.Sockets
Imports System.ComponentModel.ByteConverter
Imports System.Threading
Imports System.Media
Imports System.ComponentModel
Imports System.Deployment.Application
Imports WMPLib
Imports System.Drawing.Printing
Imports System.Threading.Thread
Imports Alvas
Imports Alvas.Audio
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports System.Runtime.InteropServices.Marshal
Imports System.Security.AccessControl
Imports System.Management
Partial Class Main
    Inherits System.Windows.Forms.Form

#Region "var"
    ''' <summary>
    ''' Copied from Configuratie.PreTone.Text just before PreTone.RunWorkerAsync, so it is in place
    ''' when the worker starts.
    ''' </summary>
    Dim PreToneFLname As String

#End Region

    ''' <summary>
    ''' Works in three stages: guards that can end the call early, choosing GrNr, then one of two
    ''' branches on GrpSelected(GrNr) And OmroepFlag. The final block sets the button states, and
    ''' clears TempSender only when OmroepFlag is off.
    ''' </summary>
    Sub Group_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim CounterA, ActiefGrp, GrNr, AOutNr As Integer
        Dim GrActive As Boolean
        Dim StartVolume As Integer
        Dim ForeignRelay3, ForeignRelay4 As Boolean
        If NoodFlag Or OntruimingFlag Or Alarm2Flag Then Exit Sub
        ' Swallows exactly one release and clears the flag, so the next release is processed
        ' normally.
        If ForgetFirstClick Then
            ForgetFirstClick = False
            Exit Sub
        End If
        CallButtonDelay.Enabled = False
        ActiefGrp = 0
        If LestijdFlag Then
            Call MessageboxShow("Functie geblokkeerd!" & vbNewLine & "Wacht tot het lestijdsignaal klaar is.", False, True, False)
            Exit Sub
        End If
        If OntruimingFlag Then
            Call MessageboxShow("Functie geblokkeerd!" & vbNewLine & "Ontruimingsignaal aktief", False, True, False)
            Exit Sub
        End If
        If NoodFlag Then
            Call MessageboxShow("Functie geblokkeerd!" & vbNewLine & "Noodomroep aktief", False, True, False)
            Exit Sub
        End If
        If Alarm2Flag Then
            Call MessageboxShow("Functie geblokkeerd!" & vbNewLine & "Extern alarm aktief", False, True, False)
            Exit Sub
        End If
        If NoodFlag Or OntruimingFlag Then
            Exit Sub
        End If
        If SendBusy Then Exit Sub

        GrActive = False
        GrNr = 0
        AOutNr = 0
        ForeignRelay3 = False
        ForeignRelay4 = False


        ' An off-hook telephone blocks the call unless the call itself comes from the "TelAO" or
        ' "AO2eTst" path.
        If Not TempSender = "TelAO" And Not TempSender = "AO2eTst" And SerCardBits.SetTelOffHook Then
            Call MessageboxShow("Functie geblokkeerd!" & vbNewLine & "Telefoon aktief", False, True, False)
            Exit Sub
        End If

        '////////////////////////GROUP SELECT///////////////////////////////
        For CounterA = 1 To 15

            ' ActiefGrp ends as the highest selected group in 1 to 15, or 0 if none is selected.
            If GrpSelected(CounterA) Then ActiefGrp = CounterA
        Next

        '////////////////////////Organisatie TONE///////////////////////
        Try
            ' With a group already selected, a release on a different group tile is ignored.
            ' Example: ActiefGrp = 3 and sender GroupPic5 gives Mid = "5", not "3", so the handler
            ' exits. The Catch also swallows a sender whose late-bound name cannot be read.
            If (Not ActiefGrp = 0) And Strings.Left(sender.name, 8) = "GroupPic" And Not (Mid(sender.name, 9) = Trim(Str(ActiefGrp))) Then
                Exit Sub

            End If
        Catch ex As Exception

        End Try


        ' Telephone-driven calls always use group 1, and GroupAutoOff uses the stored position;
        ' otherwise the number is the text after the eighth character of the tile name.
        If TempSender = "TelAO" Or TempSender = "AO2eTst" Then
            GrNr = 1

        Else
            If GroupAutoOff Then
                GrNr = GroupAutoOffPos
            Else
                If sender.name = "DisconnectComKnop" Then
                    ' The selected group's tile stands in for the sender, so the parse below
                    ' yields that group's number.
                    If ActiefGrp > 0 Then sender = Controls("GroupPic" & Trim(Str(ActiefGrp)))
                End If
            End If
            If Not GroupAutoOff Then
                ' Example: "GroupPic12" gives Mid = "12", so GrNr = 12.
                GrNr = Val(Mid(sender.name, 9))
            End If
        End If


        ' The group goes on only if at least one output row (ABData column OGR<n>) or line-group
        ' row (LSGrpGrid column GR<n>) is ticked. With MaxAB = 50 that checks ABData rows 0 to 49
        ' and LSGrpGrid rows 0 to 9.
        GrActive = False
        For CounterA = 0 To Val(Configuratie.MaxAB.Text) - 1
            If Configuratie.ABData("OGR" & Trim(Str(GrNr)), CounterA).Value = True Then GrActive = True
        Next

        For CounterA = 0 To Val(Configuratie.MaxAB.Text) / 5 - 1

            If Configuratie.LSGrpGrid("GR" & Trim(Str(GrNr)), CounterA).Value = True Then GrActive = True
        Next
        If GrActive = False Then Exit Sub

        ' Group numbers above MaxGrp, or any call while CallTonePlaying, call Pollen(True) and
        ' leave without changing any outputs.
        If GrNr > Val(Configuratie.MaxGrp.Text) Or CallTonePlaying Then
            Call Pollen(True)
            Exit Sub
        End If

        ' Resets OGroup entries 1 to 48 and O50V entries 1 to 240 so only the group handled here
        ' is marked afterwards.
        Array.Clear(OGroup, 1, 48)

        Array.Clear(O50V, 1, 240)

        ' True means the group is being switched on. False releases the outputs and, if MuziekFlag
        ' is set, routes music instead.
        If (GrpSelected(GrNr) And OmroepFlag) Then                                   ' group is selected, uitrustingsadres is known and line is free

            ' LSGrpGrid row CounterA - 1 maps to OGroup(CounterA). Any marked row whose
            ' ExtRelArray column 1 or 2 is set raises relay 3 or 4 for the whole call.
            For CounterA = 1 To Val(Configuratie.MaxAB.Text) / 5                        ' try to find an active uitrustingsadres in calltable
                If Configuratie.LSGrpGrid("GR" & Trim(Str(GrNr)), CounterA - 1).Value = "True" Then

                    If Configuratie.LSGrpGrid("GRActive", CounterA - 1).Value = "True" Then
                        OGroup(CounterA) = True

                        If OGroup(CounterA) And ExtRelArray(1, CounterA) Then ForeignRelay3 = True

                        If OGroup(CounterA) And ExtRelArray(2, CounterA) Then ForeignRelay4 = True


                    End If
                End If
            Next


            ' The telephone path goes off-hook in the same TelSend that carries the relay 3 and 4
            ' states.
            If TempSender = "TelAO" Then SerCardBits.SetTelOffHook = True

            If ForeignRelay3 Then
                SerCardBits.SetTelRelais3 = True
            Else
                SerCardBits.SetTelRelais3 = False
            End If

            If ForeignRelay4 Then
                SerCardBits.SetTelRelais4 = True
            Else
                SerCardBits.SetTelRelais4 = False
            End If

            SerCardBits.TelSend()

            ' ABData column 0 holds the output number, so O50V is indexed by that number and not
            ' by row. Outputs where Haak is True are skipped.
            For CounterA = 1 To Val(Configuratie.MaxAB.Text)                                           ' try to find an active output in selected group
                If Configuratie.ABData("OGR" & Trim(Str(GrNr)), CounterA - 1).Value = "True" Then
                    AOutNr = Configuratie.ABData(0, CounterA - 1).Value
                    If Configuratie.ABData("AbActive", CounterA - 1).Value = "True" Then
                        If Haak(AOutNr) = False Then
                            O50V(AOutNr) = True
                        End If
                    End If

                End If
            Next

            ' Order matters: the mixer is cleared and sent, then after 150 ms the outputs go out
            ' in blocks. Example: MaxAB = 50 calls SendABData 1 to 5, and then there is a 50 ms
            ' pause before audio is routed.
            Call SerCardBits.ClrAllMixer()
            Call SerCardBits.CpuSend()

            Call WaitDoevents(150)

            O50V_Occupied = True

            For CounterA = 1 To Val(Configuratie.MaxAB.Text) / 10                             'send the CPU array to all the AB'S
                Call SendABData(CounterA)
            Next

            Call WaitDoevents(50)               'wait a littlebit to give the relais a chance.


            ' When the VrToon option is checked, the pre-tone is started; when it is not, the
            ' final Else sets the routing directly.
            If Configuratie.VrToon.Checked Then
                ' The IsBusy check keeps a second RunWorkerAsync from starting while a tone runs.
                ' Any exception from the start is swallowed, and the 200 ms wait gives the worker
                ' time to begin.
                If Not PreTone.IsBusy Then
                    Call SerCardBits.ClrAllMixer()
                    SerCardBits.SetMixerTo50V = True
                    SerCardBits.SetPcToMixer = True
                    SerCardBits.SetToestelToMixer = True
                    Call SerCardBits.CpuSend()

                    Call WaitDoevents(50)

                    PreToneFLname = Configuratie.PreTone.Text

                    Try
                        PreTone.RunWorkerAsync()

                        WaitDoevents(200)
                    Catch ex As Exception

                    End Try
                End If

                ' The telephone path polls every 50 ms until PreTonePlaying is False, then routes
                ' PC to audio and takes the line off-hook with relays 3 and 4 set again after
                ' ClrAllTel.
                If TempSender = "TelAO" Then
                    Do Until PreTonePlaying = False
                        Call WaitDoevents(50)
                    Loop

                    Call SerCardBits.ClrAllMixer()
                    SerCardBits.SetPcToMixer = True
                    SerCardBits.SetMixerToAudio = True
                    Call SerCardBits.CpuSend()
                    Call WaitDoevents(50)
                    SerCardBits.ClrAllTel()
                    If ForeignRelay3 Then
                        SerCardBits.SetTelRelais3 = True
                    Else
                        SerCardBits.SetTelRelais3 = False
                    End If

                    If ForeignRelay4 Then
                        SerCardBits.SetTelRelais4 = True
                    Else
                        SerCardBits.SetTelRelais4 = False
                    End If
                    SerCardBits.SetTelAudioToAudio = True
                    SerCardBits.SetTelOffHook = True
                    SerCardBits.TelSend()



                    ' Starts at a fifth of S.GetMax and steps up by one each time the call throws
                    ' "Cannot Set Volume". Example: GetMax = 100 tries 20, 21, and so on, up to
                    ' 100. Any other exception, or success, leaves the loop.
                    StartVolume = S.GetMax / 5

                    Do
                        Try
                            S.SetVolume(StartVolume)

                        Catch Ex As Exception

                            If Ex.Message = "Cannot Set Volume" Then StartVolume = StartVolume + 1 Else Exit Do
                            If StartVolume >= S.GetMax Then Exit Do

                            Continue Do
                        End Try
                        Exit Do
                    Loop

                    WaitDoevents(150)

                    ' WaitToComplete blocks until the beep ends, so MainVolume is restored only
                    ' afterwards and the mixer is then switched to the 50V output.
                    My.Computer.Audio.Play(My.Resources.BEEP1, AudioPlayMode.WaitToComplete)

                    S.SetVolume(MainVolume)
                    SerCardBits.ClrAllMixer()
                    SerCardBits.SetToestelToMixer = True
                    SerCardBits.SetMixerTo50V = True
                    If TempSender = "AO2eTst" Then
                        SerCardBits.SetToestel2 = True

                    Else

                        SerCardBits.SetToestel2 = False
                    End If

                    Call SerCardBits.CpuSend()
                End If


                ' Same wait, volume search and beep as the "TelAO" path, but without ClrAllTel or
                ' going off-hook. It ends with SetToestel2 set.
                If TempSender = "AO2eTst" Then
                    Do Until PreTonePlaying = False
                        Call WaitDoevents(50)
                    Loop
                    Call SerCardBits.ClrAllMixer()
                    SerCardBits.SetPcToMixer = True
                    SerCardBits.SetMixerToAudio = True
                    Call SerCardBits.CpuSend()
                    If ForeignRelay3 Then
                        SerCardBits.SetTelRelais3 = True
                    Else
                        SerCardBits.SetTelRelais3 = False
                    End If

                    If ForeignRelay4 Then
                        SerCardBits.SetTelRelais4 = True
                    Else
                        SerCardBits.SetTelRelais4 = False
                    End If

                    StartVolume = S.GetMax / 5

                    Do
                        Try
                            S.SetVolume(StartVolume)

                        Catch Ex As Exception

                            If Ex.Message = "Cannot Set Volume" Then StartVolume = StartVolume + 1 Else Exit Do
                            If StartVolume >= S.GetMax Then Exit Do

                            Continue Do
                        End Try
                        Exit Do
                    Loop

                    WaitDoevents(50)

                    My.Computer.Audio.Play(My.Resources.BEEP1, AudioPlayMode.WaitToComplete)


                    S.SetVolume(MainVolume)

                    Call SerCardBits.ClrAllMixer()
                    SerCardBits.SetToestelToMixer = True
                    SerCardBits.SetMixerTo50V = True
                    SerCardBits.SetToestel2 = True
                    Call SerCardBits.CpuSend()


                End If
            Else
                ' Without a pre-tone, "TelAO" goes off-hook with telephone audio and feeds the
                ' mixer to 50V. Other callers route to 50V, with SetToestel2 only for "AO2eTst".
                If TempSender = "TelAO" Then
                    Call SerCardBits.ClrAllTel()
                    If ForeignRelay3 Then
                        SerCardBits.SetTelRelais3 = True
                    Else
                        SerCardBits.SetTelRelais3 = False
                    End If

                    If ForeignRelay4 Then
                        SerCardBits.SetTelRelais4 = True
                    Else
                        SerCardBits.SetTelRelais4 = False
                    End If
                    SerCardBits.SetTelAudioToAudio = True
                    SerCardBits.SetTelOffHook = True
                    SerCardBits.TelSend()
                    Call SerCardBits.ClrAllMixer()
                    SerCardBits.SetMixerTo50V = True
                    SerCardBits.SetToestelToMixer = True
                    Call SerCardBits.CpuSend()

                Else
                    Call SerCardBits.ClrAllMixer()
                    SerCardBits.SetMixerTo50V = True
                    SerCardBits.SetToestelToMixer = True
                    If TempSender = "AO2eTst" Then
                        SerCardBits.SetToestel2 = True
                    Else
                        SerCardBits.SetToestel2 = False
                    End If

                    Call SerCardBits.CpuSend()

                End If

            End If

        Else

            ' Clearing PreTonePlaying while the worker is busy ends the waits at the
            ' PreTonePlaying loops above.
            If PreTone.IsBusy Then PreTonePlaying = False

            O50V_Occupied = False
            Call SerCardBits.ClrAllMixer()
            Call SerCardBits.CpuSend()
            Call SerCardBits.TelDefault()


            ' In music mode, rows ticked "Muziek" mark OGroup, and outputs ticked "Audio" that are
            ' active and not Haak are switched on instead of the group's outputs.
            If MuziekFlag Then                        ' vrije toon line, menu muziek and muziek enabled?

                SerCardBits.SetMixerTo50V = True
                SerCardBits.SetAudioToMixer = True

                For CounterA = 1 To Val(Configuratie.MaxAB.Text) / 5
                    If Configuratie.LSGrpGrid("Muziek", CounterA - 1).Value = "True" Then
                        If Configuratie.LSGrpGrid("GRActive", CounterA - 1).Value = "True" Then OGroup(CounterA) = True
                    End If
                Next


                For CounterA = 1 To Val(Configuratie.MaxAB.Text)                                           ' try to find an active output in selected group
                    AOutNr = Configuratie.ABData(0, CounterA - 1).Value
                    If Configuratie.ABData("Audio", CounterA - 1).Value = "True" Then
                        If Configuratie.ABData("AbActive", CounterA - 1).Value = "True" Then
                            If Haak(AOutNr) = False Then
                                O50V(AOutNr) = True
                            End If
                        End If
                    End If
                Next
                O50V_Occupied = True


            End If
            ' Pollen(False) runs only when PolStatus is set, before the block sends. Pollen(True)
            ' is called once everything has been sent.
            Call WaitDoevents(150)
            If PolStatus Then Pollen(False)
            For CounterA = 1 To Val(Configuratie.MaxAB.Text) / 10                             'send the CPU array to all the AB'S
                Call SendABData(CounterA)
            Next

            Call WaitDoevents(50)
            ' Re-clears the mixer and routes audio to 50V only after the outputs are sent, so
            ' music reaches the outputs just selected.
            If MuziekFlag Then
                Call SerCardBits.ClrAllMixer()
                SerCardBits.SetAudioToMixer = True
                SerCardBits.SetMixerTo50V = True
                Call SerCardBits.CpuSend()      ' aktiveer en send de interne waarden
            End If


            Call WaitDoevents(50)               'wait a littlebit to give the relais a chance.
            Call Pollen(True)

        End If

        ' While OmroepFlag stays set, the button is enabled for non-telephone callers, and
        ' "AO2eTst" also raises relay 2 and disables LestijdComKnop. Otherwise relay 2 drops and
        ' TempSender is cleared for the next call.
        If OmroepFlag Then
            If Not TempSender = "TelAO" Then SpreekComKnop.Enabled = True
            If TempSender = "AO2eTst" Then
                SerCardBits.SetTelRelais2 = True
                SerCardBits.TelSend()
                LestijdComKnop.Enabled = False
            End If
        Else

            If TempSender = "AO2eTst" Then
                SerCardBits.SetTelRelais2 = False
                SerCardBits.TelSend()
            End If
            SpreekComKnop.Enabled = False
            LestijdComKnop.Enabled = True
            TempSender = ""
        End If
    End Sub


    ''' <summary>
    ''' TestTimer runs only while the picture is held down; MouseUp stops it.
    ''' </summary>
    Private Sub OrganisatiePic_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OrganisatiePic.MouseDown

        TestTimer.Enabled = True
    End Sub

    Private Sub OrganisatiePic_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OrganisatiePic.MouseUp
        TestTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' PageCounter stays at 0 or above, and RefreshLokalen runs only when the page actually
    ''' changes. Nothing moves while CallTonePlaying.
    ''' </summary>
    Private Sub LeftPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftPage.Click
        If CallTonePlaying Then Exit Sub
        If PageCounter > 0 Then PageCounter = PageCounter - 1 Else Exit Sub
        Call RefreshLokalen()
    End Sub

    Private Sub RightPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightPage.Click
        If CallTonePlaying Then Exit Sub
        ' Upper bound is LastPage; at that page the click does nothing.
        If PageCounter < LastPage Then PageCounter = PageCounter + 1 Else Exit Sub
        Call RefreshLokalen()
    End Sub

    ''' <summary>
    ''' TelMutePic being visible means telephone audio is off, so each press flips both and sends
    ''' the new state. Presses are ignored unless TelefoonFlag is set.
    ''' </summary>
    Private Sub TelefoonMute_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DisplayNummer.MouseDown, TelMutePic.MouseDown


        If TelefoonFlag Then

            If (TelMutePic.Visible) Then
                TelMutePic.Visible = False

                SerCardBits.SetTelAudioToAudio = True

                SerCardBits.TelSend()
                Pollen(True)
            Else
                TelMutePic.Visible = True
                SerCardBits.SetTelAudioToAudio = False
                SerCardBits.TelSend()
                Pollen(True)
            End If

        End If



    End Sub

End Class
