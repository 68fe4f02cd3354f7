Imports System.Drawing
Imports System.Globalization
Imports SHP240

''' <summary>
''' The clock sync by NTP from the servers in the list (Main.NTPListBox, read from
''' Time servers.txt), started by the clock picture in the configuration in clock mode Internet.
''' The time-server stand-in (stubs/ntp/ntpserver.py) is started on 127.0.0.1:123; where another
''' one is bound there already, that one answers from this machine's clock as well.
''' 127.0.0.2 has nothing listening: the silent host.
''' </summary>
Public Class ClockSyncTests
    ''' <summary>
    ''' Loopback address where no time server is started, so a query sent there gets no answer; the
    ''' tests use it to time the no-answer path and to check that the next server in the list is
    ''' tried.
    ''' </summary>
    Private Const Silent As String = "127.0.0.2"

    ''' <summary>
    ''' Walks up from the test's base directory until a folder holds stubs/ntp/ntpserver.py, then
    ''' starts that script with python3 on port 123, with its path quoted so spaces survive; if no
    ''' ancestor holds it, dir becomes Nothing and reading FullName throws.
    ''' </summary>
    Private Shared Function StartTimeServer() As Process
        Dim dir = New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until IO.File.Exists(IO.Path.Combine(dir.FullName, "stubs", "ntp", "ntpserver.py"))
            dir = dir.Parent
        Loop
        Dim server = Process.Start(New ProcessStartInfo("python3", """" & IO.Path.Combine(dir.FullName, "stubs", "ntp", "ntpserver.py") & """ 123") With {.UseShellExecute = False, .RedirectStandardError = True})
        ' The half-second sleep is the only wait between starting the script and the caller's
        ' first query.
        Threading.Thread.Sleep(500)
        Return server
    End Function

    Private Shared Sub StopTimeServer(server As Process)
        ' The HasExited check keeps Kill from being called on a process that has already ended;
        ' Dispose then frees the process handle in either case.
        If Not server.HasExited Then server.Kill()
        server.Dispose()
    End Sub

    ''' <summary>Puts the servers in the list and clicks the clock picture, in clock mode Internet.</summary>
    Private Shared Sub SyncFrom(ParamArray hosts() As String)
        Dim form = Program.Main
        ' OnClick is protected on Control, so it is fetched by reflection with NonPublic and
        ' Instance and invoked on the picture box, which raises its Click handlers as a real click
        ' would.
        Dim click = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The test fails if the worker is still busy after 10 seconds; only after that are the
        ' mode and the list changed.
        Assert.True(WaitFor(Function() Not form.NTPBackgroundWorker.IsBusy, 10000), "worker idle")
        ' Clear followed by AddRange replaces the whole list, so the hosts stand in the order
        ' passed, and that order decides which server is asked first.
        OnUi(Sub()
                 Config.Atom2.Checked = True
                 form.NTPListBox.Items.Clear()
                 form.NTPListBox.Items.AddRange(hosts)
                 click.Invoke(Config.AtomClockPicture, {EventArgs.Empty})
             End Sub)
    End Sub

    Private Shared Function Shows(server As String, colour As Color) As Boolean
        ' Both the server name and the colour must match in the same poll, so a name left over
        ' from an earlier sync that shows a different colour does not pass.
        Return WaitFor(Function() Config.NTPSite.Text = server AndAlso Config.TijdDatum.ForeColor = colour, 10000)
    End Function

    <Fact>
    Public Sub TheClockPictureShowsTheStandInsServerAndTimeInGreen()
        Dim form = Program.Main
        Dim servers = OnUi(Function() form.NTPListBox.Items.Cast(Of String).ToArray())
        Dim server = StartTimeServer()
        Try
            ' The local server is queried directly first; its time must lie within 5 seconds of
            ' this machine's clock before the UI path is tried.
            Assert.InRange(DNSIP.GetNTPTime("127.0.0.1"), Date.Now.AddSeconds(-5), Date.Now.AddSeconds(5))
            SyncFrom(servers)
            Assert.True(Shows("127.0.0.1", Color.Green), OnUi(Function() Config.NTPSite.Text & " " & Config.TijdDatum.Text))
            ' The exact format has three spaces between date and time and uses the invariant
            ' culture; any other layout throws FormatException and fails the test.
            Dim shown = Date.ParseExact(OnUi(Function() Config.TijdDatum.Text), "dd-MM-yyyy   HH:mm:ss", CultureInfo.InvariantCulture)
            Assert.InRange(shown, Date.Now.AddSeconds(-5), Date.Now.AddSeconds(5))
        Finally
            StopTimeServer(server)
            ' The Finally switches back to Atom1 so that later tests do not run with the Internet
            ' mode on.
            OnUi(Sub() Config.Atom1.Checked = True)
        End Try
    End Sub

    <Fact>
    Public Sub ANewHourSyncsAgainFromTheSecondsTimer()
        Dim form = Program.Main
        Dim server = StartTimeServer()
        Try
            Assert.True(WaitFor(Function() Not form.NTPBackgroundWorker.IsBusy, 10000), "worker idle")
            OnUi(Sub()
                     Config.Atom2.Checked = True
                     ' HourChange is set to the next hour so that it differs from the current hour
                     ' and the seconds timer syncs as on a new hour; Mod 24 turns 23 into 0, and
                     ' at 14:xx it becomes 15.
                     HourChange = (Date.Now.Hour + 1) Mod 24
                 End Sub)
            Assert.True(Shows("127.0.0.1", Color.Green), "synced on the hour")
            ' After the sync HourChange must equal the current hour.
            Assert.Equal(Date.Now.Hour, HourChange)
        Finally
            StopTimeServer(server)
            OnUi(Sub() Config.Atom1.Checked = True)
        End Try
    End Sub

    <Fact>
    Public Sub TheFirstAnsweringServerWinsAndWithoutAnswerItShowsNAInRed()
        Dim form = Program.Main
        ' The list is kept so that the Finally can put it back, since SyncFrom replaces it.
        Dim servers = OnUi(Function() form.NTPListBox.Items.Cast(Of String).ToArray())
        Dim server = StartTimeServer()
        Try
            Dim asked = Stopwatch.StartNew()
            ' The silent host must give the 1900-01-01 value within 3 seconds, so the query times
            ' out instead of hanging.
            Assert.Equal(New Date(1900, 1, 1), DNSIP.GetNTPTime(Silent))
            Assert.InRange(asked.ElapsedMilliseconds, 0, 3000)
            SyncFrom(Silent, "127.0.0.1")
            Assert.True(Shows("127.0.0.1", Color.Green), "first answering server")
            SyncFrom(Silent)
            ' With only the silent host, the site shows empty and the time shows red.
            Assert.True(Shows("", Color.Red), "no answer")
            Assert.Equal("N/A", OnUi(Function() Config.TijdDatum.Text))
        Finally
            StopTimeServer(server)
            OnUi(Sub()
                     form.NTPListBox.Items.Clear()
                     form.NTPListBox.Items.AddRange(servers)
                     Config.Atom1.Checked = True
                 End Sub)
        End Try
    End Sub
End Class
