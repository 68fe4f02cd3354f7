Imports SHP240
Imports System.Drawing
Imports System.Reflection
Imports System.Linq

''' <summary>
''' Jobs from the central (classroom calls, incoming calls, evacuation, external alarm and bell by
''' input, configuration fault) in demo mode; the sending side in calls of the test's own with
''' DemoMode off. Classrooms are set up as the Lokalen tab would.
''' </summary>
Public Class CentralTests
    Implements IDisposable

    ''' <summary>
    ''' F is the main form from Program.Main; every test reads its controls and calls its handlers,
    ''' so the tests share one running form and Dispose has to undo what each test sets.
    ''' </summary>
    Private ReadOnly F As SHP240.Main = Program.Main
    ''' <summary>
    ''' A playable file under the start folder (Geluiden\Ringtone.WAV), put into the tone fields so
    ''' the program has something to play.
    ''' </summary>
    Private Shared ReadOnly Wav As String = IO.Path.Combine(Application.StartupPath, "Geluiden", "Ringtone.WAV")

    ''' <summary>
    ''' Returns the My.Forms default instance of GemisteOproepen, so the tests read and hide the
    ''' form the program itself fills.
    ''' </summary>
    Private Shared ReadOnly Property Missed As GemisteOproepen
        Get
            Return SHP240.My.MyProject.Forms.GemisteOproepen
        End Get
    End Property

    ''' <summary>
    ''' Sets up the first eight ABData rows: rows below count get active True, number 101 + r and
    ''' name "Lokaal r+1", and the rest get Nothing. Rooms(3) gives 101..103, and Rooms(0) clears
    ''' all eight.
    ''' </summary>
    Private Sub Rooms(count As Integer)
        OnUi(Sub()
                 For r = 0 To 7
                     Config.ABData(1, r).Value = If(r < count, CObj(True), Nothing)
                     ' For r = 2, Format gives "103", the number the caller list shows for station
                     ' 3.
                     Config.ABData(2, r).Value = If(r < count, Format(101 + r, "000"), Nothing)
                     Config.ABData(3, r).Value = If(r < count, "Lokaal " & (r + 1), Nothing)
                 Next
                 ' PageCounter goes back to 0 before the redraw so the tiles show the first page,
                 ' where stations 1..8 sit.
                 PageCounter = 0
                 F.RefreshLokalen()
             End Sub)
    End Sub

    ''' <summary>Lifts or hangs up station n at the central and waits until the program has handled it.</summary>
    Private Sub Station(command As String, n As Integer)
        ' command is "lift" or "hang"; the wait ends when Haak(n) is True for lift and False for
        ' hang, within 10 s.
        Central(command & " " & n)
        Assert.True(WaitFor(Function() Haak(n) = (command = "lift"), 10000), command & " " & n)
        Idle()
    End Sub

    ''' <summary>Waits until the UI thread is not inside a frame's handling (whose waits pump messages).</summary>
    Private Sub Idle()
        ' Environment.StackTrace is the stack of the thread that evaluates this condition, so the
        ' wait ends once SerialTimer_Tick is not on it; the bound is 15 s.
        Assert.True(WaitFor(Function() Not Environment.StackTrace.Contains("SerialTimer_Tick"), 15000), "frame handled")
    End Sub

    Friend Shared Sub Handler(name As String, ParamArray args() As Object)
        ' Finds public or non-public instance methods, so private handlers such as CallerPic_click
        ' can be called; an unknown name gives Nothing and the Invoke then fails.
        Dim m = GetType(SHP240.Main).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        OnUi(Sub() m.Invoke(Program.Main, args))
    End Sub

    ''' <summary>Hangs up every station that is off the hook.</summary>
    Private Sub HangUpAll()
        ' Only stations 1..8, the ones Rooms can set up; each goes through Station, so every
        ' hang-up is awaited before the next.
        For n = 1 To 8
            If Haak(n) Then Station("hang", n)
        Next
    End Sub

    ''' <summary>
    ''' xUnit disposes the test class after each test, so this resets the stations, rooms, options,
    ''' missed-call form and playback and waits for the UI to be idle.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        HangUpAll()
        Rooms(0)
        OnUi(Sub()
                 Config.WRTactive.Checked = False : Config.GemOprCheck.Checked = False
                 Config.CallinPIN.Text = "" : Config.Alarm2TimerActief.Checked = False
                 Missed.GemOprText.Text = "" : Missed.Hide()
                 F.PlayAudio.PlayStop()
             End Sub)
        Idle()
    End Sub

    <Fact>
    Public Sub AClassroomCallsIsQueuedWithTheToneAnsweredMutedAndHangsUp()
        Rooms(3)
        OnUi(Sub()
                 Config.WRTactive.Checked = True
                 ' With no queue tone file set, the tone asserted below is the fallback the
                 ' assertion message names.
                 Config.WRTbestand.Text = ""
             End Sub)
        Central("lift 3")
        Assert.True(WaitFor(Function() F.Loknr3.BackColor = Color.Red AndAlso F.CallerNr1.Text = "103" AndAlso F.CallerName1.Text = "Lokaal 3", 10000))
        Assert.True(WaitFor(Function() F.PlayAudio.IsPlaying()), "queue tone (alarm.wav when none is set)")
        Idle()

        ' Clicking the first caller slot answers station 3: speech on, tile yellow, slot cleared
        ' to "---" and the tone stopped.
        Handler("CallerPic_click", F.CallerPic1, EventArgs.Empty)
        Assert.True(OnUi(Function() OToestel(3) AndAlso F.Loknr3.BackColor = Color.Yellow AndAlso F.CallerNr1.Text = "---" AndAlso F.DisconnectComKnop.Enabled AndAlso Not F.PlayAudio.IsPlaying()))

        OnUi(Sub()
                 ' Each MouseUp on a speaking tile toggles mute; RefreshLokalen redraws so
                 ' MutePic3 can be checked.
                 F.Classroom_MouseUp(F.LokPic3, Nothing)
                 F.RefreshLokalen()
             End Sub)
        Assert.True(OnUi(Function() ToestelMute(3) AndAlso Not OToestel(3) AndAlso F.MutePic3.Visible AndAlso F.Loknr3.BackColor = Color.Yellow), "muted")
        OnUi(Sub() F.Classroom_MouseUp(F.LokPic3, Nothing))
        Assert.True(OnUi(Function() OToestel(3) AndAlso Not F.MutePic3.Visible), "unmuted")

        ' Hanging up clears both the speech and mute state, turns the tile black and disables the
        ' disconnect button.
        Station("hang", 3)
        Assert.True(OnUi(Function() Not OToestel(3) AndAlso Not ToestelMute(3) AndAlso F.Loknr3.BackColor = Color.Black AndAlso Not F.DisconnectComKnop.Enabled))
    End Sub

    <Fact>
    Public Sub ClickingAnIdleTileCallsTheClassroomWithTheCallTone()
        Rooms(2)
        OnUi(Sub() Config.CallTone.Text = Wav)
        Try
            ' A left MouseDown on an idle tile calls station 2: 50 V on, selected, name label red.
            Handler("Classroom_MouseDown", F.LokPic2, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Assert.True(OnUi(Function() O50V(2) AndAlso LokSelected(2) AndAlso F.Loknm2.BackColor = Color.Red), "called")
            Assert.True(WaitFor(Function() CallTonePlaying), "call tone")
            ' The call ends together with the call tone, which resets LastClassroomClick to -1 and
            ' drops O50V and LokSelected.
            Assert.True(WaitFor(Function() LastClassroomClick = -1 AndAlso Not O50V(2) AndAlso Not LokSelected(2), 10000), "call ends with the tone")
        Finally
            ' Cleared in Finally so later tests run without a call tone even if an assertion
            ' failed.
            OnUi(Sub() Config.CallTone.Text = "")
        End Try
    End Sub

    <Fact>
    Public Sub AClassroomCalledJustBeforeIsAnsweredWhenItLiftsAndTheQueueStays()
        Rooms(3)
        OnUi(Sub()
                 Config.AutoAnswerCheck.Checked = True : Config.MaxTel.Checked = True : Config.Calloutactive.Checked = True
                 Config.ABData("Telefoon", 1).Value = "0123"
                 DagNachtFlag = True
                 AutoAnswerSeconds = 60 ' two calls take longer than the 10 s here
             End Sub)
        Try
            ' Station 3 is lifted first so it waits in the queue while the other two are called.
            Station("lift", 3)
            For Each tile In {F.LokPic1, F.LokPic2}
                Handler("Classroom_MouseDown", tile, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                ' Each call is awaited until it ends before the next tile is pressed.
                Assert.True(WaitFor(Function() LastClassroomClick = -1 AndAlso Not CallTonePlaying, 10000), "called")
            Next
            ' station 2 has a number to call out to, but was just called: it is answered, and 3 keeps waiting
            Station("lift", 2)
            ' Station 2 is answered on lifting, while slot 1 still shows 103.
            Assert.True(WaitFor(Function() OToestel(2) AndAlso F.CallerNr1.Text = "103", 10000), "answered, queue kept")
            Assert.True(OnUi(Function() AutoAnswerTimer(1) > 0), "station 1's countdown runs on")
        Finally
            ' Hung up while MaxTel is still on, so the busy relay (BusyFlag) is released before MaxTel goes off.
            HangUpAll()
            ' The result of this wait is not checked; the settings below are reset even on a
            ' timeout.
            WaitFor(Function() Not BusyFlag)
            OnUi(Sub()
                     Config.AutoAnswerCheck.Checked = False : Config.MaxTel.Checked = False : Config.Calloutactive.Checked = False
                     Config.ABData("Telefoon", 1).Value = Nothing
                     DagNachtFlag = False
                     AutoAnswerSeconds = 10
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub AnIncomingCallWithTheRightPinRingsUntilTheCallerHangsUp()
        OnUi(Sub() Config.CallinPIN.Text = "1234")
        ' The central rings with PIN 1234, which matches CallinPIN, so the program shows "Inbellen
        ' actief" and the ringtone worker runs.
        Central("ring 1234")
        Assert.True(WaitFor(Function() F.DisplayNummer.Text = "Inbellen actief" AndAlso F.RingtoneBackground.IsBusy, 10000), "rings")
        Assert.True(WaitFor(Function() F.PlayAudio.IsPlaying()), "Ringtone.WAV")
        Idle()
        Central("hangup")
        Assert.True(WaitFor(Function() F.DisplayNummer.Text = "Niet actief" AndAlso Not F.RingtoneBackground.IsBusy, 10000), "ended")
        Idle()
    End Sub

    <Fact>
    Public Sub AWrongPinIsRefused()
        OnUi(Sub()
                 Config.CallinPIN.Text = "1234"
                 RecieveTestBuffer = ""
             End Sub)
        Central("ring 4321")
        ' The received frame is logged with the telephone card address 32 and the dialled digits 4
        ' 3 2 1; the check waits for it so the refusal is judged after the call came.
        Assert.True(WaitFor(Function() RecieveTestBuffer.Contains("P:  170 32 80 4 3 2 1"), 10000), "call came")
        Idle()
        ' Checked only after Idle, so the display reflects the finished handling.
        Assert.True(OnUi(Function() F.DisplayNummer.Text = "Niet actief" AndAlso Not F.RingtoneBackground.IsBusy))
    End Sub

    <Fact>
    Public Sub TelephoneCardInputsToggleEvacuationRunTheExternalAlarmForItsTimeAndRingTheBell()
        Central("input 1 on")
        Assert.True(WaitFor(Function() OntruimingFlag, 10000), "evacuation on")
        Idle()
        Central("input 1 off")
        Assert.True(WaitFor(Function() Not OntruimingFlag, 10000), "evacuation off")
        Idle()

        ' The current Alarm2Tijd is kept so it can be put back at the end.
        Dim tijd = OnUi(Function() Config.Alarm2Tijd.Value)
        OnUi(Sub()
                 Config.SecondAlarm.Text = Wav
                 Config.Alarm2TimerActief.Checked = True
                 Config.Alarm2Tijd.Value = 5
             End Sub)
        Central("input 2 on")
        ' Alarm2Tijd 5 gives an Alarm2Timer interval of 5000 ms, seconds times 1000.
        Assert.True(WaitFor(Function() Alarm2Flag AndAlso F.Alarm2Timer.Enabled AndAlso F.Alarm2Timer.Interval = 5000, 10000), "external alarm")
        Idle()
        ' 8000 ms leaves 3 s over the 5 s alarm time.
        Assert.True(WaitFor(Function() Not Alarm2Flag, 8000), "off after Alarm2Tijd")
        Central("input 2 off")
        Idle()

        Dim def1 = OnUi(Function() Config.LTDef1.Checked)
        OnUi(Sub()
                 Config.LTDef1.Checked = True
                 Config.LTToon1.Text = Wav
                 ' The upper index of LTPlayList is 6, so length 7 clears every entry.
                 Array.Clear(LTPlayList, 0, 7)
             End Sub)
        Central("input 3 on")
        ' Input 3 puts the LTToon1 file of bell group 1 into LTPlayList(1).
        Assert.True(WaitFor(Function() LTPlayList(1) = Wav, 10000), "bell by input 3")
        Assert.True(WaitFor(Function() Not F.PlayLestijd.IsBusy AndAlso Not LestijdFlag, 15000), "bell played")
        Idle()
        Central("input 3 off")
        Idle()
        OnUi(Sub()
                 Config.LTToon1.Text = ""
                 Config.SecondAlarm.Text = ""
                 Config.LTDef1.Checked = def1
                 Config.Alarm2Tijd.Value = tijd
             End Sub)
    End Sub

    <Fact>
    Public Sub AConfigurationFaultIsLoggedAndLightsTheConfigFoutLed()
        Dim log = IO.Path.Combine(Application.StartupPath, "SHP240.log")
        ' File.Delete does not fail when the log is absent, so the later Exists check sees only
        ' this fault.
        IO.File.Delete(log)
        Central("fault 2")
        Assert.True(WaitFor(Function() IO.File.Exists(log), 10000), "logged")
        ' One line: a date and time in two-digit groups, then four groups of six zeros.
        Assert.Matches("^\d\d-\d\d-\d\d \d\d:\d\d:\d\d +000000 000000 000000 000000\r?\n$", IO.File.ReadAllText(log))
        Idle()
        Central("fault 2")
        ' The second fault raises ConfigErrorFlag and sets the LED image 10.
        Assert.True(WaitFor(Function() ConfigErrorFlag AndAlso F.ConfigFout.ImageIndex = 10, 10000), "ConfigFout LED")
        Idle()
        ' Called with Nothing for sender and args; one tick clears the flag.
        Handler("ConfigFoutTimer_Tick", Nothing, Nothing)
        Assert.False(ConfigErrorFlag)
    End Sub

    <Fact>
    Public Sub AFrameWithAWrongChecksumIsRefused()
        Rooms(1)
        OnUi(Sub() RecieveTestBuffer = "")
        ' The last two bytes, 30 30, are the checksum this frame is sent with; the receiver logs
        ' "checksum fout".
        Central("raw AA 01 41 01 00 00 00 00 00 00 30 30")
        Assert.True(WaitFor(Function() RecieveTestBuffer.Contains("checksum fout"), 10000))
        Idle()
        ' The refused frame is not handled, so station 1 stays on the hook.
        Assert.False(Haak(1))
    End Sub

    <Fact>
    Public Sub ALineThatFailsWhileAFrameIsReadGivesNoFrame()
        ' The private receive buffer is reached by reflection.
        Dim received = GetType(SHP240.Main).GetField("RecieveDataByte", BindingFlags.NonPublic Or BindingFlags.Instance)
        Idle()
        Assert.Equal("", OnUi(Function()
                                  ' Byte 1 is set to 170, the AA start byte, and the port is
                                  ' closed before RecieveData runs; the result must be an empty
                                  ' frame.
                                  CType(received.GetValue(F), Byte())(1) = 170
                                  F.SerialPort1.Close()
                                  Try
                                      Return F.RecieveData()
                                  Finally
                                      ' Reopened in Finally so later tests still have the serial
                                      ' line.
                                      F.SerialPort1.Open()
                                  End Try
                              End Function))
    End Sub

    <Fact>
    Public Sub TheQueueKeepsArrivalOrderShowsSixAndListsMissedCalls()
        Rooms(7)
        OnUi(Sub() Config.GemOprCheck.Checked = True)
        ' Seven stations in this arrival order; the list has six slots, so 107 waits unseen.
        For Each n In {5, 2, 1, 3, 4, 6, 7}
            Station("lift", n)
        Next
        ' The CallerNr1..6 labels are read by name through Controls.
        Assert.Equal({"105", "102", "101", "103", "104", "106"}, OnUi(Function() Enumerable.Range(1, 6).Select(Function(i) F.Controls("CallerNr" & i).Text).ToArray()))
        Station("hang", 5)
        ' With GemOprCheck on, the unanswered station 5 hanging up adds "105<Tab>Lokaal 5" to the
        ' missed calls and shows the form.
        Assert.True(OnUi(Function() Missed.Visible AndAlso Missed.GemOprText.Text.Contains("105" & vbTab & "Lokaal 5")), "missed call")
        ' The queue moves up, so 107 reaches slot 6.
        Assert.Equal("107", OnUi(Function() F.CallerNr6.Text))
    End Sub

    <Fact>
    Public Sub AnUnansweredCallerLeavesTheQueueAfterItsTimeOut()
        Rooms(3)
        Station("lift", 2)
        ' OffHookTabel(2) is set to 1 so a single OffHookTimer tick brings it to 0 and removes
        ' station 2 from slot 1, as asserted.
        OnUi(Sub() OffHookTabel(2) = 1)
        Handler("OffHookTimer_Tick", Nothing, Nothing)
        Assert.True(OnUi(Function() F.CallerNr1.Text = "---" AndAlso OffHookTabel(2) = 0))
    End Sub

    ''' <summary>Runs f on the UI thread with DemoMode off, as a licensed program, and back on.</summary>
    Private Function Licensed(Of T)(f As Func(Of T)) As T
        ' DemoMode goes back to True in Finally, even when f throws.
        Return OnUi(Function()
                        DemoMode = False
                        Try
                            Return f()
                        Finally
                            DemoMode = True
                        End Try
                    End Function)
    End Function

    ''' <summary>SendABData to card 1 (stations 2 on 50 V and 3 on speech when set); True when SendData said "BAD".</summary>
    Private Function SendCard1(Optional outputs As Boolean = False) As Boolean
        Return Licensed(Function()
                            ' TXerror is cleared first so the result reflects only this send;
                            ' outputs chooses whether stations 2 and 3 are switched on in the
                            ' frame.
                            TXerror = False : O50V(2) = outputs : OToestel(3) = outputs
                            F.SendABData(1)
                            ' Both outputs are cleared again so later frames for card 1 do not
                            ' carry them.
                            O50V(2) = False : OToestel(3) = False
                            Return TXerror
                        End Function)
    End Function

    <Fact>
    Public Sub SendingFramesAcksPollsAndTheWatchdog()
        Try
            Assert.True(Licensed(Function()
                                     F.Pollen(True)
                                     Return PolFlag
                                 End Function), "poll answered")
            Assert.False(SendCard1(True), "acknowledged")
            ' The exact frame to card 1, as the central logged it, with the two outputs set.
            Assert.Contains("< AA 01 57 00 00 02 10 00 00 00 3A 36", ReadCentralLog())
            ' A 200 ms pause follows each setting change before the next send.
            Central("badack on") : Threading.Thread.Sleep(200)
            Assert.True(SendCard1(), "wrong ack")
            Central("badack off") : Central("silent on") : Threading.Thread.Sleep(200)
            Assert.True(SendCard1(), "no ack")

            ' The watchdog polls only when nothing else is busy, and warns when no frame at all came back.
            Assert.True(WaitFor(Function() Not BusyFlag And Not LestijdFlag And Not Config.Visible), $"idle {BusyFlag} {LestijdFlag}")
            ' BeginInvoke does not block, because the watchdog shows a modal MessBox; the test
            ' waits for that form and presses OK.
            F.BeginInvoke(Sub() Licensed(Function()
                                             IsNoPol = False
                                             ' IsNoPol is cleared before the tick, so the tick
                                             ' finds no frame has come back.
                                             Return F.GetType().GetMethod("CheckConTimer_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, {Nothing, Nothing})
                                         End Function))
            Dim box = WaitForForm(Of MessBox)(20000)
            Assert.NotNull(box)
            Assert.StartsWith("Er is een communicatie probleem", OnUi(Function() box.Label1.Text))
            OnUi(Sub() box.OkButton.PerformClick())
            ' DemoMode returns through Licensed's Finally once the box is closed.
            Assert.True(WaitFor(Function() DemoMode), "demo mode again")
        Finally
            ' Restores normal answers, and the last SendCard1 sends card 1 with both outputs off.
            Central("badack off") : Central("silent off") : Threading.Thread.Sleep(200)
            SendCard1()
        End Try
    End Sub

    <Fact>
    Public Sub APreToneEndsWithARoutingFrameOfTheCpuCardsOwnBits()
        Dim work = GetType(SHP240.Main).GetMethod("PreTone_DoWork", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The pre-tone worker runs licensed after TelDefault, with Nothing for its arguments.
        Licensed(Function()
                     SerCardBits.TelDefault()
                     Return work.Invoke(F, {Nothing, Nothing})
                 End Function)
        ' The log is split on LF and the last frame to address 1F is taken; Last throws if there
        ' is none.
        Dim frame = ReadCentralLog().Split({vbLf}, StringSplitOptions.None).Last(Function(l) l.StartsWith("< AA 1F 57"))
        ' After 57 come two zero bytes, four bytes of any value, and then a zero byte.
        Assert.Matches("^< AA 1F 57 00 00 .. .. .. .. 00 ", frame)
    End Sub

    Private Shared Function ReadCentralLog() As String
        ' FileShare.ReadWrite lets the log be read while it is still open for writing; the file
        ' name comes from CENTRAL_LOG, relative to the start folder.
        Using s As New IO.FileStream(IO.Path.Combine(Application.StartupPath, Environment.GetEnvironmentVariable("CENTRAL_LOG")), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite), r As New IO.StreamReader(s)
            Return r.ReadToEnd()
        End Using
    End Function
End Class
