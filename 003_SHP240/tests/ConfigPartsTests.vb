Imports SHP240
Imports System.Reflection

''' <summary>The configuration dialog's parts: Service tab against the central stand-in, tones, bell times, grids.</summary>
Public Class ConfigPartsTests
    ''' <summary>
    ''' WAV file under Geluiden beside the program, used as the tone for every preview below.
    ''' </summary>
    Private Shared ReadOnly Wav As String = IO.Path.Combine(Application.StartupPath, "Geluiden", "Ringtone.WAV")
    ''' <summary>
    ''' Result of the BeginInvoke that opens the dialog; CloseDialog waits on its handle, which is
    ''' signalled only after SPKnoppen_MouseUp has returned from the modal dialog.
    ''' </summary>
    Private Shared Shown As IAsyncResult

    ''' <summary>Calls a handler of the dialog (on the UI thread), by default with (Nothing, Nothing).</summary>
    Private Shared Sub Handler(name As String, ParamArray args() As Object)
        ' Looks the name up among public and non-public instance methods of Configuratie and
        ' invokes it on Config; a misspelt name gives Nothing and a NullReferenceException at
        ' Invoke. It does not switch threads itself, and every caller here runs it inside OnUi or
        ' Licensed.
        GetType(Configuratie).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(Config, If(args.Length = 0, {Nothing, Nothing}, args))
    End Sub

    ''' <summary>Runs a on the UI thread with DemoMode off, as a licensed program, and back on.</summary>
    Private Shared Sub Licensed(a As Action)
        OnUi(Sub()
                 DemoMode = False
                 ' Try/Finally puts DemoMode back to True even when a throws, so a failing assert
                 ' does not leave later tests licensed.
                 Try : a() : Finally : DemoMode = True : End Try
             End Sub)
    End Sub

    Private Shared Sub OpenDialog()
        Dim form = Program.Main
        ' BeginInvoke is used instead of OnUi because the handler stays in ShowDialog until the
        ' dialog closes, and waiting on it here would block the test.
        Shown = form.BeginInvoke(Sub() form.SPKnoppen_MouseUp(form.SPKnopConfig, Nothing))
        Assert.NotNull(WaitForForm(Of Configuratie)(10000))
    End Sub

    Private Shared Sub CloseDialog()
        ' Close ends the modal call, and the wait then covers the rest of SPKnoppen_MouseUp, for
        ' up to 20 seconds.
        OnUi(Sub() Config.Close())
        Assert.True(Shown.AsyncWaitHandle.WaitOne(20000))
        ' no current cells, as before the dialog was first shown: Mono keeps a current cell whose row goes while hidden, and fails when the grid is shown again
        OnUi(Sub()
                 For Each g In {Config.ABData, Config.LSGrpGrid, Config.GrpDescrpGrid, Config.LestijdGrid} : g.CurrentCell = Nothing : Next
             End Sub)
        ' The four files are deleted from the current directory; File.Delete does nothing for a
        ' file that is missing.
        For Each f In {"Config.Dat", "ABData.Dat", "LsGrpData.Dat", "Lestijden.Dat"} : IO.File.Delete(f) : Next
    End Sub

    <Fact>
    Public Sub ScanningTheCardsReadsTheCentralAndFlagsActiveLinesOutsideTheThresholds()
        ' The three thresholds are kept so that the Finally can restore them.
        Dim keep = OnUi(Function() {OpenLine, HookTreshHold, ShortLine})
        Try
            OnUi(Sub()
                     ' Thresholds are set to open 50, hook 100 and short 200 on card address 2,
                     ' and rows 0 and 12 are marked active so that their slots are judged.
                     OpenLine = 50 : HookTreshHold = 100 : ShortLine = 200 : Config.CardAddress.Value = 2
                     Config.ABData("AbActive", 0).Value = True : Config.ABData("AbActive", 12).Value = True
                 End Sub)
            ' The central is told to answer 20 for card 2 channel 3, and the sleep gives that
            ' command time to arrive before the scan.
            Central("value 2 3 20") : Threading.Thread.Sleep(200)
            Licensed(Sub() Config.ScanAllCards_Click(Nothing, Nothing))
            ' card 2 channel 3 is slot 15 and ABData row 12; others answer the default 128
            Assert.Equal({128, 20, 128}, OnUi(Function() {AnalogDigital(1), AnalogDigital(15), AnalogDigital(60)}))
            ' Slot 15's value of 20 lies below OpenLine 50 on an active line and is flagged; slot
            ' 1's value of 128 lies between HookTreshHold 100 and ShortLine 200 and is not.
            Assert.Equal({False, True}, OnUi(Function() {ConfigError(1), ConfigError(15)}))
            Central("value 2 3 150") : Threading.Thread.Sleep(200)
            Licensed(Sub() Handler("ScanOneCard_Click"))
            ' A rescan of just this card reads 150, which also lies between 100 and 200, so the
            ' flag on slot 15 is cleared.
            Assert.Equal({150, False}, OnUi(Function() {AnalogDigital(15), ConfigError(15)}))
        Finally
            Central("value 2 3 128")
            OnUi(Sub()
                     OpenLine = keep(0) : HookTreshHold = keep(1) : ShortLine = keep(2) : Config.CardAddress.Value = 1
                     Config.ABData("AbActive", 0).Value = Nothing : Config.ABData("AbActive", 12).Value = Nothing
                     ' Every flag is cleared, not only the one set here.
                     Array.Clear(ConfigError, 0, ConfigError.Length)
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub TheNttPanelCountsTheTelephoneCardsLevelsAndTheCpuResetReachesTheCentral()
        ' NTTTelling is a private instance field, read by reflection; the assert indexes it by the
        ' measured level.
        Dim counts = GetType(Configuratie).GetField("NTTTelling", BindingFlags.NonPublic Or BindingFlags.Instance)
        OpenDialog()
        Try
            OnUi(Sub()
                     Config.Tabbladen.SelectedIndex = 4
                     Handler("NTTButton_Click")
                     ' Three measurements with a delay of 20, while the central reports level 77.
                     Config.MaxMeasure.Text = "3" : Config.MeasureDelay.Text = "20"
                 End Sub)
            Central("level 77") : Threading.Thread.Sleep(200)
            Licensed(Sub() Handler("MeasureNTT_Click"))
            ' At least 2 and at most 3 of the measurements must be counted under level 77.
            Assert.InRange(OnUi(Function() CType(counts.GetValue(Config), Integer())(77)), 2, 3)
            Licensed(Sub() Config.CpuResetButton_Click(Nothing, Nothing))
            Assert.True(OnUi(Function() Config.CpuResetButton.Enabled))
            ' The central's log, named by the CENTRAL_LOG variable and relative to StartupPath,
            ' must contain the line sent for the CPU reset.
            Assert.Contains("< AA 1F 49", IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, Environment.GetEnvironmentVariable("CENTRAL_LOG"))))
        Finally
            Central("level 128")
            OnUi(Sub()
                     If Config.NTTPanel.Visible Then Handler("NTTButton_Click")
                     Config.Tabbladen.SelectedIndex = 0
                 End Sub)
            CloseDialog()
        End Try
    End Sub

    <Fact>
    Public Sub TheTonesPreviewThroughPlayAudioAndTheOrganisationNameIsDrawnOnThePanel()
        ' Each box has a preview handler named after it plus Play_Click; the organisation name is
        ' kept so that the Finally can restore it.
        Dim boxes = {"PreTone", "CallTone", "SecondAlarm"}, name = OnUi(Function() Config.Organisatie.Text), pic As Drawing.Bitmap = Nothing
        OpenDialog()
        Try
            For Each b In boxes
                OnUi(Sub()
                         Config.Controls.Find(b, True)(0).Text = Wav
                         Handler(b & "Play_Click")
                     End Sub)
                ' Playback must be running right after each click and is stopped before the next
                ' box, so each preview is checked on its own.
                Assert.True(OnUi(Function() Program.Main.PlayAudio.IsPlaying()), b)
                OnUi(Sub() Program.Main.PlayAudio.PlayStop())
            Next
            ' drawn in black by a licensed program ("Demomode" in blue otherwise)
            Licensed(Sub()
                         Config.Organisatie.Text = "Testschool"
                         ' The image is cloned on the UI thread so that its pixels can be read on
                         ' the test thread without touching the control's own bitmap.
                         pic = CType(Program.Main.OrganisatiePic.Image.Clone(), Drawing.Bitmap)
                     End Sub)
            ' Every pixel is visited by one index, with x as i Mod width and y as i \ width (width
            ' 100, i 250 gives 50,2); one opaque pixel with each channel below 60 is enough to
            ' pass.
            Assert.Contains(Enumerable.Range(0, pic.Width * pic.Height).Select(Function(i) pic.GetPixel(i Mod pic.Width, i \ pic.Width)),
                            Function(c) c.A = 255 AndAlso c.R < 60 AndAlso c.G < 60 AndAlso c.B < 60)
        Finally
            OnUi(Sub()
                     For Each b In boxes : Config.Controls.Find(b, True)(0).Text = "" : Next
                     Config.Organisatie.Text = name
                 End Sub)
            CloseDialog()
        End Try
    End Sub

    <Fact>
    Public Sub TheTimePickerEntersABellTimeSuggestsTheNextAndTheGroupsToneIsPreviewed()
        ' Cloning the three-dimensional array gives a separate array that the Finally copies back.
        Dim keep = CType(LTGrp.Clone(), String(,,)), grid = OnUi(Function() Config.LestijdGrid)
        OpenDialog()
        Try
            OnUi(Sub()
                     Config.Tabbladen.SelectedIndex = 3 : Config.LRGrp1.Checked = True
                     ' A double-click on column 2, row 0 opens the time picker for that cell.
                     grid.CurrentCell = grid(2, 0)
                     Handler("LestijdGrid_CellDoubleClick")
                     Config.Tijdpakker.Text = "08:15"
                     ' Enter, as the picker's window gets it, enters the time at once
                     GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Config.Tijdpakker, {Message.Create(Config.Tijdpakker.Handle, &H102, CType(13, IntPtr), IntPtr.Zero)})
                     ' A double-click on the next row makes the picker propose a time from the row
                     ' above.
                     grid.CurrentCell = grid(2, 1)
                     Handler("LestijdGrid_CellDoubleClick")
                 End Sub)
            ' the previous time plus the interval (50)
            Assert.Equal({"08:15", "08:15", "09:05", "True"}, OnUi(Function() {CStr(grid(2, 0).Value), LTGrp(1, 2, 0), Config.Tijdpakker.Text, CStr(Config.Tijdpakker.Visible)}))
            OnUi(Sub()
                     ' LostFocus enters the proposed time into LTGrp(1, 2, 1).
                     Handler("Tijdpakker_LostFocus")
                     Config.LTToon3.Text = Wav
                     ' LT3PrePlay is passed as the sender, and the test expects playback of the
                     ' tone set in LTToon3.
                     Handler("LTPrePlay_Click", Config.LT3PrePlay, Nothing)
                 End Sub)
            Assert.Equal({"09:05", "True"}, OnUi(Function() {LTGrp(1, 2, 1), CStr(Program.Main.PlayAudio.IsPlaying())}))
        Finally
            OnUi(Sub()
                     ' Esc: the picker enters nothing
                     Handler("Tijdpakker_KeyPress", Config.Tijdpakker, New KeyPressEventArgs(Chr(27)))
                     Program.Main.PlayAudio.PlayStop()
                     Config.LTToon3.Text = "" : grid.CurrentCell = Nothing
                     ' Array.Copy walks the multidimensional array in row-major order over its
                     ' full length, so every entry is restored; LoadArrayToLTGrid then redraws the
                     ' grid.
                     Array.Copy(keep, LTGrp, keep.Length)
                     Config.LoadArrayToLTGrid()
                     Config.Tabbladen.SelectedIndex = 0
                 End Sub)
            CloseDialog()
        End Try
    End Sub

    <Fact>
    Public Sub TheLokalenGridFillsNumbersActivatesAColumnAndMovesARow()
        ' Returns the first four rows of column c as strings, read on the UI thread.
        Dim cells = Function(c As Integer) OnUi(Function() Enumerable.Range(0, 4).Select(Function(r) CStr(Config.ABData(c, r).Value)).ToArray())
        ' CurrentCellAddress has X -1 when there is no current cell, which the Finally checks.
        Dim at = OnUi(Function() Config.ABData.CurrentCellAddress)
        Try
            OnUi(Sub()
                     Config.Tabbladen.SelectedIndex = 1
                     Config.ABData(2, 0).Value = "005" : Config.ABData.CurrentCell = Config.ABData(2, 0)
                     ' Starting at 005 with interval 5 and count 3 fills 005, 010, 015, 020.
                     Config.UitvInterval.Text = "5" : Config.UitvAantal.Text = "3"
                     Config.UitvoerenToolStripMenuItem.PerformClick()
                     Config.ABData.CurrentCell = Config.ABData("AbActive", 0)
                     Config.AllesSelecteren.PerformClick()
                     Config.ABData.CurrentCell = Config.ABData(2, 1)
                     ' Moving row 1 down swaps rows 1 and 2, giving 005, 015, 010, 020 in column 2
                     ' and 001, 003, 002, 004 in column 0, with the current cell following the row
                     ' to index 2.
                     Config.ABDataRegelomlaag2.PerformClick()
                 End Sub)
            Assert.Equal({"005", "015", "010", "020"}, cells(2))
            Assert.Equal({"001", "003", "002", "004"}, cells(0))
            Assert.True(OnUi(Function() Config.ABData.Rows.Cast(Of DataGridViewRow).All(Function(r) CBool(r.Cells(1).Value)) AndAlso Config.ABData.CurrentCell.RowIndex = 2))
        Finally
            OnUi(Sub()
                     ' Column 0 is renumbered with Format "000", so row index 0 becomes 001.
                     For Each r As DataGridViewRow In Config.ABData.Rows : r.Cells(0).Value = Format(r.Index + 1, "000") : r.Cells(1).Value = Nothing : r.Cells(2).Value = Nothing : Next
                     Config.ABData.CurrentCell = If(at.X < 0, Nothing, Config.ABData(at.X, at.Y))
                     Config.Tabbladen.SelectedIndex = 0
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub CopyingAnEmptyCellEmptiesTheClipboard()
        Try
            OnUi(Sub()
                     For Each copy In New Action() {Sub() Config.LTKopieren.PerformClick(), Sub() Config.RMTextKopieren.PerformClick()}
                         ' The clipboard is preset to "x" so that a copy which empties it can be
                         ' seen; the clipboard calls run on the UI thread.
                         My.Computer.Clipboard.SetText("x")
                         ' The last row of LestijdGrid and cell 27,5 of ABData are expected to be
                         ' empty when copied.
                         Config.LestijdGrid.CurrentCell = Config.LestijdGrid(2, Config.LestijdGrid.RowCount - 1)
                         Config.Tabbladen.SelectedIndex = 1 : Config.ABData.CurrentCell = Config.ABData(27, 5)
                         copy()
                         Assert.False(My.Computer.Clipboard.ContainsText())
                     Next
                 End Sub)
        Finally
            OnUi(Sub()
                     For Each g In {Config.ABData, Config.LestijdGrid} : g.CurrentCell = Nothing : Next
                     Config.Tabbladen.SelectedIndex = 0
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub TheRelayColumnsOfTheLsGroupsActLikeRadioButtons()
        Try
            OnUi(Sub()
                     ' Zip pairs columns 26, 27, 26 with rows 0, 1, 2, giving left clicks at
                     ' (26,0), (27,1) and (26,2).
                     For Each c In {26, 27, 26}.Zip({0, 1, 2}, Function(col, row) New DataGridViewCellMouseEventArgs(col, row, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                         Handler("LSGrpGrid_CellMouseUp", Nothing, c)
                     Next
                 End Sub)
            ' The first index is the relay column (26 gives 1, 27 gives 2) and the second is the
            ' row plus one; the later click on row 2 in column 26 clears row 0, so only (1,3) and
            ' (2,2) stay True.
            Assert.Equal({False, False, True, False, True, False}, OnUi(Function() {ExtRelArray(1, 1), ExtRelArray(1, 2), ExtRelArray(1, 3), ExtRelArray(2, 1), ExtRelArray(2, 2), ExtRelArray(2, 3)}))
            Assert.Equal({"False", "True"}, OnUi(Function() {CStr(Config.LSGrpGrid(26, 0).Value), CStr(Config.LSGrpGrid(27, 1).Value)}))
        Finally
            OnUi(Sub()
                     For Each r As DataGridViewRow In Config.LSGrpGrid.Rows : r.Cells(26).Value = Nothing : r.Cells(27).Value = Nothing : Next
                     Array.Clear(ExtRelArray, 0, ExtRelArray.Length)
                 End Sub)
        End Try
    End Sub
End Class
