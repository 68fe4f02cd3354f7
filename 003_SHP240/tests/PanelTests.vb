Imports SHP240
Imports System.Reflection
Imports System.Drawing

''' <summary>The main panel's own buttons, pressed as a user presses them, in demo mode.</summary>
Public Class PanelTests
    ''' <summary>
    ''' Combined with the program's base directory, so the path points into the folder the tests run
    ''' from; the tests use it as the pre-tone and as group 1's bell sound.
    ''' </summary>
    Private Shared ReadOnly Wav As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Geluiden", "Ringtone.WAV")
    ''' <summary>
    ''' NonPublic plus Instance reaches both the protected On* methods of Control and the private
    ''' handlers of Main.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>
    ''' Calls the control's protected On* method by reflection, so every handler joined to that
    ''' event runs as for a real left click at (5,5); the MouseEventArgs also fits OnClick, whose
    ''' parameter is EventArgs. Callers must run it on the UI thread, through OnUi or BeginInvoke.
    ''' </summary>
    Friend Shared Sub Raise(c As Control, name As String)
        GetType(Control).GetMethod(name, Flags).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    ''' <summary>A press and release through the handlers joined to the control; answer handles a dialog they open.</summary>
    Private Shared Sub Press(c As Control, Optional answer As Action = Nothing)
        ' BeginInvoke, not Invoke: a handler may open a modal dialog and stay inside it until
        ' answered, so the test thread must stay free to run answer meanwhile.
        Dim r = Program.Main.BeginInvoke(Sub()
            Raise(c, "OnMouseDown")
            Raise(c, "OnMouseUp")
        End Sub)
        If answer IsNot Nothing Then answer()
        ' Both handlers, including any dialog they opened, have returned once the handle is set,
        ' so the assertions after Press see the final state.
        Assert.True(r.AsyncWaitHandle.WaitOne(30000), "handlers ended")
    End Sub

    ''' <summary>Calls a private handler of Main as its timer or tray icon does.</summary>
    Private Shared Sub Handler(name As String)
        ' A Nothing sender and a left-click MouseEventArgs fit both a timer Tick and the tray
        ' icon's MouseClick signature; the call runs synchronously on the UI thread.
        Dim m = GetType(SHP240.Main).GetMethod(name, Flags)
        OnUi(Sub() m.Invoke(Program.Main, {Nothing, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)}))
    End Sub

    ''' <summary>Rings a bell; after the program's own (long) end of it, group 1's WAV has played to its end.</summary>
    Private Shared Sub RingToTheEnd(f As SHP240.Main, ring As Action)
        ' Set by the two handlers below and read on the UI thread through WaitFor; ended marks the
        ' end of the bell's worker, played the end of the WAV.
        Dim ended, played As Boolean
        Dim after As ComponentModel.RunWorkerCompletedEventHandler = Sub() ended = True
        Dim done As EventHandler = Sub() played = True
        AddHandler f.PlayLestijd.RunWorkerCompleted, after
        AddHandler f.PlayAudio.DonePlayEvent, done
        Try
            ' Cleared first, so the later text check proves the ring wrote it.
            OnUi(Sub() f.LTText.Text = "")
            ring()
            ' Sixty seconds, since the program's own end of the bell is long.
            Assert.True(WaitFor(Function() ended, 60000))
            Assert.True(WaitFor(Function() played), "played to its end")
            Assert.Equal("Lestijdgroep 1 Actief", OnUi(Function() f.LTText.Text))
            Assert.False(LestijdFlag Or Playing)
            Assert.True(OnUi(Function() f.Enabled And Not f.LTText.Visible), "panel back")
        Finally
            RemoveHandler f.PlayLestijd.RunWorkerCompleted, after
            RemoveHandler f.PlayAudio.DonePlayEvent, done
        End Try
    End Sub

    ''' <summary>Answers the program's message box with the named button and returns its text.</summary>
    Private Shared Function Answer(button As String) As String
        ' Throws through Assert if no message box shows within 15 s.
        Dim box = WaitForForm(Of MessBox)(15000)
        Assert.NotNull(box)
        ' Read before clicking, since the box closes on the click.
        Dim text = OnUi(Function() box.Label1.Text)
        ' The button is found by its control name, such as "OkButton", "NoButton" or "JaButton";
        ' an unknown name gives Nothing and PerformClick then throws.
        OnUi(Sub() CType(box.Controls(button), Button).PerformClick())
        ' Waiting until the box hides keeps a second Answer from finding the same box again, as
        ' happens when two messages follow one press.
        Assert.True(WaitFor(Function() Not box.Visible))
        Return text
    End Function

    ''' <summary>Routes group 1 to the first loudspeaker group row, as the configuration's LS Groepen tab does.</summary>
    Private Shared Sub Group1(active As Boolean)
        ' Both cells of row 0 are needed; Group1(False) clears both again.
        OnUi(Sub()
            Config.LSGrpGrid("GR1", 0).Value = active
            Config.LSGrpGrid("GRActive", 0).Value = active
        End Sub)
    End Sub

    <Fact>
    Public Sub GroupAnnouncementTurnsTheGroupRedEnablesTalkAndPlaysThePreTone()
        Dim f = Program.Main
        Group1(True)
        OnUi(Sub()
            ' With the pre-tone checked and a WAV named, selecting a group plays that WAV first.
            Config.VrToon.Checked = True
            Config.PreTone.Text = Wav
        End Sub)
        Try
            Press(f.GroupPic1)
            Assert.True(OmroepFlag And GrpSelected(1))
            Assert.Equal(Color.Red, OnUi(Function() f.Groupnm1.BackColor))
            Assert.True(OnUi(Function() f.SpreekComKnop.Enabled), "talk")
            Assert.True(OnUi(Function() f.SpreekKnopTimer.Enabled And Not f.LestijdComKnop.Enabled), "auto-off, no bell")
            ' Either sign counts, since the player or the flag may be the one seen first.
            Assert.True(WaitFor(Function() f.PlayAudio.IsPlaying() Or PreTonePlaying), "pre-tone")
            ' Waiting out the tone keeps the second press from landing while it plays.
            Assert.True(WaitFor(Function() Not PreTonePlaying))
            ' A second press on the same group deselects it.
            Press(f.GroupPic1)
            Assert.False(OmroepFlag Or GrpSelected(1))
            Assert.Equal(Color.Black, OnUi(Function() f.Groupnm1.BackColor))
            Assert.False(OnUi(Function() f.SpreekComKnop.Enabled Or f.DisconnectComKnop.Enabled))
        Finally
            OnUi(Sub() Config.VrToon.Checked = False)
            Group1(False)
        End Try
    End Sub

    <Fact>
    Public Sub AnAnnouncementGoesOffAfterItsTimeWithoutTalking()
        Dim f = Program.Main
        Group1(True)
        Try
            Press(f.GroupPic1)
            ' 180000 ms is three minutes before the announcement goes off by itself.
            Assert.Equal(180000, OnUi(Function() f.SpreekKnopTimer.Interval))
            ' One direct tick stands in for waiting out those three minutes.
            Handler("SpreekKnopTimer_Tick")
            Assert.False(OmroepFlag Or GrpSelected(1))
            Assert.False(OnUi(Function() f.SpreekKnopTimer.Enabled))
        Finally
            Group1(False)
        End Try
    End Sub

    <Fact>
    Public Sub TalkIsPushToTalkOrToggleAndDisconnectEndsTheAnnouncement()
        Dim f = Program.Main
        Group1(True)
        ' Unchecked means push to talk: mouse down starts talking, mouse up stops it.
        OnUi(Sub() Config.Talk_Button.Checked = False)
        Try
            Press(f.GroupPic1)
            ' Only the down event is raised, synchronously, since no dialog opens here.
            OnUi(Sub() Raise(f.SpreekComKnop, "OnMouseDown"))
            Assert.True(SpreekFlag)
            Assert.False(OnUi(Function() f.SpreekKnopTimer.Enabled), "no auto-off while talking")
            OnUi(Sub() Raise(f.SpreekComKnop, "OnMouseUp"))
            Assert.False(SpreekFlag)
            Assert.True(OnUi(Function() f.SpreekKnopTimer.Enabled))
            ' Checked means toggle: each full press flips SpreekFlag.
            OnUi(Sub() Config.Talk_Button.Checked = True)
            Press(f.SpreekComKnop)
            Assert.True(SpreekFlag)
            Press(f.SpreekComKnop)
            Assert.False(SpreekFlag)
            Press(f.DisconnectComKnop)
            Assert.False(OmroepFlag Or GrpSelected(1))
            Assert.False(OnUi(Function() f.DisconnectComKnop.Enabled))
            Assert.Equal("DisconnectComKnop", OnUi(Function() f.DisconnectComKnop.Name))
        Finally
            ' Toggle mode is left on for the tests that follow.
            OnUi(Sub() Config.Talk_Button.Checked = True)
            Group1(False)
        End Try
    End Sub

    <Fact>
    Public Sub WhileAnAlarmOrBellIsActiveAGroupIsRefusedWithAMessage()
        Dim f = Program.Main
        Group1(True)
        Try
            ' The flag is set straight from the test thread, without pressing the emergency
            ' button.
            NoodFlag = True
            Press(f.GroupPic1, Sub() Assert.Contains("Noodomroep aktief", Answer("OkButton")))
            NoodFlag = False
            LestijdFlag = True
            ' A running bell brings two messages in a row within one press, and each must be
            ' answered.
            Press(f.GroupPic1, Sub()
                Assert.Contains("lestijdsignaal", Answer("OkButton"))
                Assert.Contains("lestijdsignaal", Answer("OkButton"))
            End Sub)
            Assert.False(OmroepFlag Or GrpSelected(1))
            ' the last classroom in a call keeps the system busy too
            OToestel(Val(Config.MaxAB.Text)) = True
            Assert.True(OnUi(Function() f.SystemBusy()))
        Finally
            OToestel(Val(Config.MaxAB.Text)) = False
            NoodFlag = False
            LestijdFlag = False
            Group1(False)
        End Try
    End Sub

    <Fact>
    Public Sub MusicGoesOnAndOffWithItsLed()
        Dim f = Program.Main
        ' The music button is enabled only for this test and disabled again at the end.
        OnUi(Sub() f.MuziekComKnop.Enabled = True)
        Try
            Press(f.MuziekComKnop)
            Assert.True(MuziekFlag)
            Assert.True(WaitFor(Function() f.Controls("MuzLed").Visible))
            Press(f.MuziekComKnop)
            Assert.False(MuziekFlag)
        Finally
            ' Reset here in case an assertion stopped the test between the two presses.
            MuziekFlag = False
            OnUi(Sub() f.MuziekComKnop.Enabled = False)
        End Try
    End Sub

    <Fact>
    Public Sub TheBellButtonPlaysTheChosenGroupsWavToItsEnd()
        Dim f = Program.Main
        OnUi(Sub() Config.LTToon1.Text = Wav)
        Try
            RingToTheEnd(f, Sub()
                ' The bell press opens LTchoice modally; the test thread presses LT1Button to
                ' choose group 1 while the press's handler waits inside that dialog.
                Press(f.LestijdComKnop, Sub()
                    Dim choice = WaitForForm(Of LTchoice)()
                    Assert.NotNull(choice)
                    OnUi(Sub() Raise(choice.LT1Button, "OnMouseDown"))
                End Sub)
            End Sub)
        Finally
            OnUi(Sub() Config.LTToon1.Text = "")
        End Try
    End Sub

    <Fact>
    Public Sub TheScheduleRingsTheBellAtAMinuteLestijdenHolds()
        Dim f = Program.Main
        ' Weekday with Monday first gives 1 to 7, so a Wednesday gives 3 and day 2, a 0-based
        ' index into LTGrp.
        Dim day = (Weekday(Now, FirstDayOfWeek.Monday) - 1)
        ' Saved to be put back afterwards.
        Dim active = OnUi(Function() Config.LTActive1.Checked)
        Try
            OnUi(Sub()
                Config.LTToon1.Text = Wav
                Config.LTActive1.Checked = True
                ' Slot 0 of group 1 for today gets the current minute, for example "14:05".
                LTGrp(1, day, 0) = Format(Now, "HH:mm")
                ' -1 is no clock minute (0 to 59), so it can't equal the current one.
                MinuteChange = -1
            End Sub)
            ' One direct tick of the seconds timer, rather than waiting for it.
            RingToTheEnd(f, Sub() Handler("SecondsTimer_Tick"))
        Finally
            OnUi(Sub()
                LTGrp(1, day, 0) = ""
                Config.LTActive1.Checked = active
                Config.LTToon1.Text = ""
            End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub EmergencyDisablesTheOtherButtonsUntilItIsOff()
        Dim f = Program.Main
        ' A function, so each call reads the three buttons afresh on the UI thread.
        Dim others = Function() OnUi(Function() f.LestijdComKnop.Enabled Or f.OntruimingComKnop.Enabled Or f.DagNachtComKnop.Enabled)
        ' Pressed before Try, so a failing press leaves nothing to switch off.
        Press(f.NoodComKnop)
        Try
            Assert.True(NoodFlag)
            Assert.False(others())
            Assert.True(OnUi(Function() f.SpreekComKnop.Enabled))
            Assert.True(WaitFor(Function() f.NoodLed.Visible))
        Finally
            ' Switching off in Finally keeps NoodFlag from reaching later tests even when an
            ' assertion fails.
            Press(f.NoodComKnop)
        End Try
        Assert.False(NoodFlag)
        Assert.True(others())
    End Sub

    <Fact>
    Public Sub EvacuationAsksFirstNeeChangesNothingJaStartsItAndAPressStopsIt()
        Dim f = Program.Main
        ' Answering "Nee" must leave the alarm off and the emergency button usable.
        Press(f.OntruimingComKnop, Sub() Assert.StartsWith("U gaat een alarm signaal activeren", Answer("NoButton")))
        Assert.False(OntruimingFlag)
        Assert.True(OnUi(Function() f.NoodComKnop.Enabled))
        Press(f.OntruimingComKnop, Sub() Answer("JaButton"))
        Try
            ' Waited for, since the alarm may start only after the dialog has closed.
            Assert.True(WaitFor(Function() OntruimingFlag And f.SpreekComKnop.Enabled And Not f.NoodComKnop.Enabled))
        Finally
            Press(f.OntruimingComKnop)
        End Try
        Assert.False(OntruimingFlag)
        Assert.True(OnUi(Function() f.NoodComKnop.Enabled))
    End Sub

    <Fact>
    Public Sub TelephoneShowsTheDialledDigitsAndDayNightToggles()
        Dim f = Program.Main
        OnUi(Sub() f.TelefoonComKnop.Enabled = True)
        Try
            Press(f.TelefoonComKnop)
            Assert.True(TelefoonFlag And DisconnectFlag)
            ' Digits are appended in the order pressed: 5 then 7 give "57".
            Press(f.KnopTelNum5)
            Press(f.KnopTelNum7)
            Assert.Equal("57", OnUi(Function() f.DisplayNummer.Text))
            Press(f.TelefoonComKnop)
            Assert.False(TelefoonFlag)
            Assert.Equal("Niet actief", OnUi(Function() f.DisplayNummer.Text))
        Finally
            OnUi(Sub() f.TelefoonComKnop.Enabled = False)
        End Try
        ' Left as it is, since this button is enabled by default.
        Press(f.DagNachtComKnop)
        Assert.True(DagNachtFlag And OnUi(Function() f.DayNightTimer.Enabled))
        Press(f.DagNachtComKnop)
        Assert.False(DagNachtFlag)
    End Sub

    <Fact>
    Public Sub PagesTurnBetweenTheFirstAndLastPage()
        Dim f = Program.Main
        ' These are buttons clicked directly; page 1 goes to 2 and back.
        OnUi(Sub() f.RightPage.PerformClick())
        Assert.Equal("2", OnUi(Function() f.PaginaNr.Text))
        OnUi(Sub() f.LeftPage.PerformClick())
        Assert.Equal("1", OnUi(Function() f.PaginaNr.Text))
    End Sub

    ''' <summary>Types a PIN (Nothing: the service PIN) on the PIN dialog's keys and presses Enter.</summary>
    Private Shared Sub EnterPin(pin As String, Optional timeoutMs As Integer = 5000)
        Dim dialog = WaitForForm(Of Password)(timeoutMs)
        ' Checks that the dialog's bounds lie within the working area of the primary screen.
        Assert.True(OnUi(Function() Screen.PrimaryScreen.WorkingArea.Contains(dialog.Bounds)), "the PIN dialog lies on the screen")
        OnUi(Sub()
            ' Nothing means the service PIN, the current time's HHmm reversed: at 14:05 "1405"
            ' becomes "5041". Each digit presses the key control named "Knop" plus that digit.
            For Each c In If(pin, StrReverse(Format(Now, "HHmm")))
                Raise(dialog.Controls("Knop" & c), "OnMouseDown")
            Next
            Raise(dialog.Controls("KnopEnter"), "OnMouseDown")
        End Sub)
    End Sub

    <Fact>
    Public Sub PinGuardsMinimiseAndConfiguration()
        Dim f = Program.Main
        OnUi(Sub()
            Config.PIN.Text = "1234"
            Config.PINConfig.Checked = True
            Config.PINMinimize.Checked = True
        End Sub)
        Try
            ' A wrong PIN leaves PINOK false and the configuration closed.
            Press(f.SPKnopConfig, Sub() EnterPin("99"))
            Assert.False(PINOK)
            Assert.False(OnUi(Function() Config.Visible))
            ' The service PIN also unlocks minimising and sets PINTXT to "Service".
            Press(f.SPKnopMinimaliseer, Sub() EnterPin(Nothing))
            Assert.True(PINOK And PINTXT = "Service")
            Assert.True(WaitFor(Function() Not f.Visible))
            ' The tray icon's click handler brings the form back in normal state.
            Handler("NotifyIcon1_MouseClick")
            Assert.True(OnUi(Function() f.Visible And f.WindowState = FormWindowState.Normal))
        Finally
            OnUi(Sub()
                Config.PIN.Text = ""
                ' Restored in Finally so later tests find the panel shown.
                f.Visible = True
                f.WindowState = FormWindowState.Normal
            End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub TheServiceExtrasShowOnlyAfterTheServicePin()
        Dim f = Program.Main
        ' Looks at the Service tab of the dialog that opens and closes it.
        Dim extras = Function() As Boolean()
            Dim dialog = WaitForForm(Of Configuratie)(10000)
            Return OnUi(Function()
                ' A control on a tab page that isn't shown reads Visible as False, so the Service
                ' tab is selected first.
                dialog.Tabbladen.SelectedTab = dialog.Service
                Dim seen = {dialog.NTTButton.Visible, dialog.MultiSliderPanel.Visible, dialog.SecondAlarmTrack.Enabled}
                ' Closing lets the press handler that opened the dialog return.
                dialog.Close()
                Return seen
            End Function)
        End Function
        Press(f.SPKnopConfig, Sub() Assert.Equal({False, False, False}, extras()))
        ' Held: the service timer asks for the PIN after 5 s.
        Dim r = f.BeginInvoke(Sub() Raise(f.SPKnopConfig, "OnMouseDown"))
        ' Ten seconds leaves room for the 5 s hold before the PIN dialog opens.
        EnterPin(Nothing, 10000)
        Assert.Equal({True, True, True}, extras())
        Assert.True(r.AsyncWaitHandle.WaitOne(30000))
        Assert.True(WaitFor(Function() Not Config.Visible, 20000))
        ' Held with the ordinary PIN: the configuration opens without the extras.
        OnUi(Sub() Config.PIN.Text = "1234")
        Try
            ' This handle isn't awaited; waiting for the configuration to close below covers it.
            f.BeginInvoke(Sub() Raise(f.SPKnopConfig, "OnMouseDown"))
            EnterPin("1234", 10000)
            Assert.Equal({False, False, False}, extras())
            Assert.True(WaitFor(Function() Not Config.Visible, 20000))
        Finally
            OnUi(Sub() Config.PIN.Text = "")
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsAndCloseAsksFirst()
        Dim f = Program.Main
        Press(f.SPKnopInfo, Sub()
            Dim about = WaitForForm(Of About)()
            Assert.NotNull(OnUi(Function() about.InfoPicture.Image))
            ' OnClick takes EventArgs, which the MouseEventArgs passed by Raise satisfies.
            OnUi(Sub() Raise(about.OkButton, "OnClick"))
        End Sub)
        ' Answering "Nee" must leave the program running.
        Press(f.SPKnopAfsluiten, Sub() Assert.Contains("beeindigen", Answer("NoButton")))
        Assert.True(OnUi(Function() f.Visible And Not f.IsDisposed))
    End Sub
End Class
