Imports SHP240
Imports System.ComponentModel

''' <summary>The configuration dialog, its four files and its grids.</summary>
Public Class ConfigTests
    ''' <summary>
    ''' Relative names, so the files are read and deleted in the current directory.
    ''' </summary>
    Private Shared ReadOnly Files As String() = {"Config.Dat", "ABData.Dat", "LsGrpData.Dat", "Lestijden.Dat"}

    ' The controls SaveConfig writes (the port and sound card lists are empty here) and the
    ' radio buttons that follow MaxLT.
    Private Shared ReadOnly Saved As String() = Split("Talk_Button Organisatie CallTone MaxAB MaxGrp MaxLT MaxMuziek MaxTel Atom2 Atom1 PIN " &
        "WRTactive WRTinterval WRTbestand PreTone VrToon SystemCheck StartupCheck PeriodCheck PeriodCheckTime CheckQuitConfig " &
        "GemOprCheck Toestel2 WRTrack GrpTrack LokTrack SecondAlarmTrack TelefoonTrack LT1Track LT2Track LT3Track LT4Track " &
        "LT5Track LT6Track SecondAlarm Alarm2TimerActief Alarm2Tijd OproepPopup SlowhoopTrack CallinPIN CallGeneralPIN " &
        "CallinActive Calloutactive CallGeneral CallInterrupt NTTActive NTTLow NTTHigh MeasureDelay MaxMeasure PINClose " &
        "PINMinimize PINConfig AutoAnswerCheck LTDef1 LTDef2 LTDef3 LTDef4 LTDef5 LTDef6")

    Private Shared Function Ctl(name As String) As Control
        ' Takes the first match of a recursive search; a name that matches nothing throws on index
        ' 0.
        Return Config.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Builds one "name=value" string per saved control, through late binding on Object; check
    ''' boxes and radio buttons give Checked, pickers give HH:mm (so the date and seconds are not
    ''' compared), track bars and numeric boxes give Value, and anything else gives Text, for
    ''' example "PIN=False".
    ''' </summary>
    Private Shared Function Values() As String()
        Return Saved.Select(Function(n) As String
                                Dim c As Object = Ctl(n)
                                If TypeOf c Is CheckBox OrElse TypeOf c Is RadioButton Then Return n & "=" & c.Checked
                                If TypeOf c Is DateTimePicker Then Return n & "=" & Format(c.Value, "HH:mm")
                                Return n & "=" & If(TypeOf c Is TrackBar OrElse TypeOf c Is NumericUpDown, c.Value, c.Text)
                            End Function).ToArray()
    End Function

    Private Shared Sub SetValues(values As String())
        For Each v In values
            ' The name is cut at the first "=", and Mid takes everything after it, so a value that
            ' itself holds "=" survives.
            Dim c As Object = Ctl(Split(v, "=")(0)), s = Mid(v, InStr(v, "=") + 1)
            If TypeOf c Is CheckBox OrElse TypeOf c Is RadioButton Then
                ' A radio button is set only when its value is True, because checking one unchecks
                ' the others in its group; check boxes are set either way.
                If CBool(s) OrElse TypeOf c Is CheckBox Then c.Checked = CBool(s)
            ElseIf TypeOf c Is TrackBar OrElse TypeOf c Is NumericUpDown Then
                c.Value = CInt(s)
            ElseIf TypeOf c Is DateTimePicker Then
                ' The fixed date only carries the time, since Values compares just HH:mm.
                c.Value = CDate("2008-06-28 " & s)
            Else
                c.Text = s
            End If
        Next
    End Sub

    ''' <summary>
    ''' Signalled when the BeginInvoke of SPKnoppen_MouseUp has returned, that is after ShowDialog
    ''' has ended.
    ''' </summary>
    Private Shared Shown As IAsyncResult

    Private Shared Sub OpenDialog()
        Dim form = Program.Main
        ' BeginInvoke is used because the handler stays in ShowDialog; the test thread goes on
        ' once the dialog form is found.
        Shown = form.BeginInvoke(Sub() form.SPKnoppen_MouseUp(form.SPKnopConfig, Nothing))
        Assert.NotNull(WaitForForm(Of Configuratie)(10000))
    End Sub

    ' Waits until ShowDialog has returned to SPKnoppen_MouseUp (the dialog saved and the panel rebuilt).
    Private Shared Sub CloseDialog()
        OnUi(Sub() Config.Close())
        Assert.True(Shown.AsyncWaitHandle.WaitOne(20000))
    End Sub

    Private Shared Sub DeleteFiles()
        For Each f In Files : IO.File.Delete(f) : Next
    End Sub

    ' Answers the MsgBox "Waarschuwing"
    Private Shared Sub Answer(button As String)
        ' Polls the open forms for a visible one titled Waarschuwing, using WaitFor's default
        ' timeout.
        Dim box As Form = Nothing
        Assert.True(WaitFor(Function()
                                box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.Text = "Waarschuwing")
                                Return box IsNot Nothing
                            End Function))
        ' The button's text is compared with its ampersands removed, so "&Yes" matches "Yes"; the
        ' click runs on the UI thread.
        OnUi(Sub() box.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = button).PerformClick())
    End Sub

    <Fact>
    Public Sub ClosingTheDialogSavesTheFourFilesAndRebuildsThePanel()
        Dim form = Program.Main
        OpenDialog()
        Try
            OnUi(Sub()
                     Config.ABData(2, 0).Value = "101"
                     ' The doubled quotes put a quote character in the name, to check that saving
                     ' and rebuilding keep it intact.
                     Config.ABData(3, 0).Value = "Lokaal ""A"""
                     Config.ABData("AbActive", 0).Value = True
                 End Sub)
            CloseDialog()
            ' Loknr1 and Loknm1 are the panel controls for row 0 after the rebuild.
            Assert.Equal({"101", "Lokaal ""A"""}, OnUi(Function() {form.Controls("Loknr1").Text, form.Controls("Loknm1").Text}))
            Assert.All(Files, Sub(f) Assert.True(IO.File.Exists(f), f))
        Finally
            OnUi(Sub()
                     ' Columns 1 to 3 of row 0 are cleared and the panel is rebuilt, so later
                     ' tests see no room.
                     For c = 1 To 3 : Config.ABData(c, 0).Value = Nothing : Next
                     form.RefreshLokalen()
                 End Sub)
            DeleteFiles()
        End Try
    End Sub

    ''' <summary>
    ''' Xlib functions reached through P/Invoke on libX11, so this test needs an X display.
    ''' </summary>
    <Runtime.InteropServices.DllImport("libX11.so.6")>
    Private Shared Function XOpenDisplay(name As IntPtr) As IntPtr
    End Function
    <Runtime.InteropServices.DllImport("libX11.so.6")>
    Private Shared Function XInternAtom(display As IntPtr, name As String, onlyIfExists As Boolean) As IntPtr
    End Function
    <Runtime.InteropServices.DllImport("libX11.so.6")>
    Private Shared Function XSendEvent(display As IntPtr, window As IntPtr, propagate As Boolean, mask As IntPtr, ev As IntPtr()) As Integer
    End Function
    <Runtime.InteropServices.DllImport("libX11.so.6")>
    Private Shared Function XCloseDisplay(display As IntPtr) As Integer
    End Function

    <Fact>
    Public Sub ClosedByTheWindowManagerTheWaitWindowGoesToo()
        OpenDialog()
        ' what a window manager sends for its close button or Alt+F4: a WM_DELETE_WINDOW client message (an XEvent of 24 longs)
        Dim hwnd = Type.GetType("System.Windows.Forms.Hwnd, System.Windows.Forms").GetMethod("ObjectFromHandle").Invoke(Nothing, {OnUi(Function() Config.Handle)})
        ' XOpenDisplay with a null name opens the display given by DISPLAY; WholeWindow is the X
        ' window that the event is sent to.
        Dim x = XOpenDisplay(IntPtr.Zero), window = CType(hwnd.GetType().GetProperty("WholeWindow").GetValue(hwnd), IntPtr)
        ' The array follows the client-message event layout: type, serial, send flag, display,
        ' window, message type (the WM_PROTOCOLS atom) and format, then the data longs, the first
        ' being the WM_DELETE_WINDOW atom and the rest zero.
        XSendEvent(x, window, False, IntPtr.Zero, {CType(33, IntPtr), IntPtr.Zero, CType(1, IntPtr), x, window, XInternAtom(x, "WM_PROTOCOLS", False), CType(32, IntPtr),
                   XInternAtom(x, "WM_DELETE_WINDOW", False), IntPtr.Zero, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero,
                   IntPtr.Zero, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero, IntPtr.Zero})
        ' XCloseDisplay flushes the queued event to the server, so the send takes effect only
        ' here.
        XCloseDisplay(x)
        Assert.True(Shown.AsyncWaitHandle.WaitOne(20000))
        ' Once ShowDialog has returned, no ConfigExit wait window may still be visible.
        Assert.False(OnUi(Function() Application.OpenForms.OfType(Of ConfigExit).Any(Function(w) w.Visible)))
        DeleteFiles()
    End Sub

    <Fact>
    Public Sub ConfigDatBringsBackEverySettingAsSaved()
        ' Every saved value is taken before the change, to compare at the end.
        Dim before = OnUi(Function() Values())
        Try
            OnUi(Sub()
                     For i = 0 To Saved.Length - 1
                         Dim c As Object = Ctl(Saved(i))
                         If TypeOf c Is CheckBox Then
                             ' Each kind of control is changed in its own way so that every value
                             ' differs from before: check boxes are flipped and only Atom2 among
                             ' the radio buttons is checked.
                             c.Checked = Not c.Checked
                         ElseIf TypeOf c Is RadioButton Then
                             If Saved(i) = "Atom2" Then c.Checked = True
                         ElseIf TypeOf c Is TrackBar Then
                             ' Track bars move to one third of their range, so a range of 0 to 9
                             ' gives 3.
                             c.Value = c.Minimum + (c.Maximum - c.Minimum) \ 3
                         ElseIf TypeOf c Is NumericUpDown Then
                             c.Value = c.Minimum + 1
                         ElseIf TypeOf c Is DateTimePicker Then
                             ' Adding 95 minutes changes both the hour and the minutes of HH:mm.
                             c.Value = c.Value.AddMinutes(95)
                         ElseIf TypeOf c Is ComboBox Then
                             c.Text = c.Items(0)      ' MaxLT "0": no LTDef checked
                         Else
                             ' Text becomes "Q" plus the index, and Organisatie also gets a quote,
                             ' so index 1 gives Q"1.
                             c.Text = If(Saved(i) = "Organisatie", "Q""", "Q") & i      ' a quote only where one can be typed
                         End If
                     Next
                 End Sub)
            Dim changed = OnUi(Function() Values())
            Assert.Contains("MaxLT=0", changed)
            OnUi(Sub()
                     ' The changed values are saved, the controls are set back to before, and
                     ' loading must then bring back the changed values.
                     Config.SaveConfig()
                     SetValues(before)
                     Config.LoadConfig()
                 End Sub)
            Assert.Equal(changed, OnUi(Function() Values()))
        Finally
            OnUi(Sub()
                     SetValues(before)
                     ' The original values are saved again so that a reload gives them back; the
                     ' files are then deleted.
                     Config.SaveConfig()
                     Config.LoadConfig()
                 End Sub)
            DeleteFiles()
        End Try
        Assert.Equal(before, OnUi(Function() Values()))
    End Sub

    <Fact>
    Public Sub GridsAndBellTimesComeBackFromTheirFiles()
        Dim keep = CType(LTGrp.Clone(), String(,,))
        ' SaveLestijden is not public, so it is invoked by reflection.
        Dim save = GetType(Configuratie).GetMethod("SaveLestijden", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' Reads one cell or value from each store that the three files keep: the room grid, the
        ' group description grid, the LS group grid, LTGrp, the LT2 controls, ZoemerRel and
        ' ExtRelArray.
        Dim cells = Function() OnUi(Function() {CStr(Config.ABData(2, 1).Value), CStr(Config.ABData(3, 1).Value), CStr(Config.ABData("AbActive", 1).Value),
                                                 CStr(Config.ABData(27, 1).Value), CStr(Config.GrpDescrpGrid(1, 1).Value), CStr(Config.LSGrpGrid(2, 1).Value),
                                                 CStr(Config.LSGrpGrid("ExtRel4", 1).Value), LTGrp(2, 3, 4), Config.LTDescr2.Text, CStr(Config.LTActive2.Checked),
                                                 Config.LTToon2.Text, CStr(Config.LT2R1.Checked), CStr(ZoemerRel(2, 1)), CStr(ExtRelArray(2, 2))})
        ' The first values read are kept so that the Finally can restore LTDescr2 and LTActive2.
        Dim empty = cells()
        Try
            OnUi(Sub()
                     Config.ABData(2, 1).Value = "042" : Config.ABData(3, 1).Value = "Lokaal ""B""" : Config.ABData("AbActive", 1).Value = True
                     Config.ABData(27, 1).Value = "12-3" : Config.GrpDescrpGrid(1, 1).Value = "Gang ""1""" : Config.LSGrpGrid(2, 1).Value = "Hal"
                     Config.LSGrpGrid("ExtRel4", 1).Value = True : LTGrp(2, 3, 4) = "09:05" : Config.LTDescr2.Text = "Pauze ""lang"""
                     Config.LTActive2.Checked = Not Config.LTActive2.Checked : Config.LTToon2.Text = "Geluiden\Bel.wav" : Config.LT2R1.Checked = True
                     ZoemerRel(2, 1) = True : ExtRelArray(2, 2) = True
                 End Sub)
            Dim changed = cells()
            OnUi(Sub()
                     ' All three files are written, every value is cleared, and the three loads
                     ' must bring back exactly the changed values.
                     Config.SaveABGrid() : Config.SaveLSGrpGrid() : save.Invoke(Config, Nothing)
                     Config.ABData(2, 1).Value = Nothing : Config.ABData(3, 1).Value = Nothing : Config.ABData("AbActive", 1).Value = Nothing
                     Config.ABData(27, 1).Value = Nothing : Config.GrpDescrpGrid(1, 1).Value = Nothing : Config.LSGrpGrid(2, 1).Value = Nothing
                     Config.LSGrpGrid("ExtRel4", 1).Value = Nothing : LTGrp(2, 3, 4) = "" : Config.LTDescr2.Text = ""
                     Config.LTActive2.Checked = Not Config.LTActive2.Checked : Config.LTToon2.Text = "" : Config.LT2R1.Checked = False
                     ZoemerRel(2, 1) = False : ExtRelArray(2, 2) = False
                     Config.LoadLestijden() : Config.LoadABGrid() : Config.LoadLSGrpGrid()
                 End Sub)
            Assert.Equal(changed, cells())
        Finally
            OnUi(Sub()
                     For Each g As DataGridView In {Config.ABData, Config.LSGrpGrid}
                         ' Columns are cleared from 1 on, which keeps the row numbers in column 0.
                         For Each r As DataGridViewRow In g.Rows : For c = 1 To g.ColumnCount - 1 : r.Cells(c).Value = Nothing : Next : Next
                     Next
                     Config.GrpDescrpGrid(1, 1).Value = Nothing : Config.LTDescr2.Text = empty(8) : Config.LTActive2.Checked = CBool(empty(9))
                     Config.LTToon2.Text = "" : Config.LT2R1.Checked = False : ZoemerRel(2, 1) = False : ExtRelArray(2, 2) = False
                     Array.Copy(keep, LTGrp, keep.Length)
                 End Sub)
            DeleteFiles()
        End Try
    End Sub

    ''' <summary>A left click on the middle of a grid cell, through the grid's own mouse events.</summary>
    Private Shared Sub ClickCell(grid As DataGridView, column As String, row As Integer)
        ' GetCellDisplayRectangle gives an empty rectangle for a cell that is not displayed, so
        ' the grid's tab must be selected before the click.
        Dim r = grid.GetCellDisplayRectangle(grid.Columns(column).Index, row, False)
        ' Down, up, then click, in the order a real click raises them, each at the cell's centre.
        For Each name In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
            GetType(DataGridView).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid,
                {New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)})
        Next
    End Sub

    <Fact>
    Public Sub TheGridsCheckBoxesHoldTheFilesTicksAndAClickTakesOneOff()
        Dim cells = Function() OnUi(Function() {Config.ABData("AbActive", 0).Value, Config.ABData("OGR1", 0).Value, Config.LSGrpGrid("GR1", 0).Value})
        Try
            ' the files as the program writes them, loaded as at the start
            OnUi(Sub()
                     Config.ABData("AbActive", 0).Value = True : Config.ABData("OGR1", 0).Value = True : Config.LSGrpGrid("GR1", 0).Value = True
                     Config.SaveABGrid() : Config.SaveLSGrpGrid()
                     ' Saving and then loading makes the cells hold the values as they are read
                     ' back from the files.
                     Config.LoadABGrid() : Config.LoadLSGrpGrid()
                 End Sub)
            Assert.Equal({True, True, True}, cells())        ' Booleans: Mono draws them ticked
            OpenDialog()
            OnUi(Sub()
                     Config.Tabbladen.SelectedIndex = 1
                     ' One click on a ticked AbActive cell takes the tick off; OGR1 is not
                     ' clicked.
                     ClickCell(Config.ABData, "AbActive", 0)
                     Config.Tabbladen.SelectedIndex = 2
                     ClickCell(Config.LSGrpGrid, "GR1", 0)
                 End Sub)
            CloseDialog()
            OnUi(Sub()
                     Config.LoadABGrid() : Config.LoadLSGrpGrid()
                 End Sub)
            ' The close saves the files, and the reload shows only the two clicked cells unticked.
            Assert.Equal({False, True, False}, cells())
        Finally
            OnUi(Sub()
                     Config.Tabbladen.SelectedIndex = 0
                     For Each g In {Config.ABData, Config.LSGrpGrid}
                         For Each r As DataGridViewRow In g.Rows : For c = 1 To g.ColumnCount - 1 : r.Cells(c).Value = Nothing : Next : Next
                     Next
                     ' no current cells, as before the dialog was first shown (see ConfigPartsTests.CloseDialog)
                     For Each g In {Config.ABData, Config.LSGrpGrid, Config.GrpDescrpGrid} : g.CurrentCell = Nothing : Next
                 End Sub)
            DeleteFiles()
        End Try
    End Sub

    <Fact>
    Public Sub ARowCopiesPastesAndSortsByNumber()
        ' Every cell value of every row is kept, by row index, for the Finally.
        Dim keep = OnUi(Function() Config.ABData.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray()).ToArray())
        Try
            OnUi(Sub()
                     Config.Tabbladen.SelectedIndex = 1
                     Config.ABData(2, 0).Value = "030" : Config.ABData(3, 0).Value = "Hal" : Config.ABData("AbActive", 0).Value = True
                     Config.ABData.CurrentCell = Config.ABData(2, 0)
                     Config.RegelKopierenToolStripMenuItem.PerformClick()
                     Config.ABData.CurrentCell = Config.ABData(2, 2)
                     Config.RegelPlakkenToolStripMenuItem.PerformClick()
                     ' Changing the number of the pasted row is what leaves column 0 at the row's
                     ' own number, 003.
                     Config.ABData(2, 2).Value = "004"
                 End Sub)
            Assert.Equal({"Hal", "True", "003"}, OnUi(Function() {CStr(Config.ABData(3, 2).Value), CStr(Config.ABData("AbActive", 2).Value), CStr(Config.ABData(0, 2).Value)}))
            OnUi(Sub() Config.ABData.Sort(Config.ABData.Columns(2), ListSortDirection.Ascending))
            ' by number, empty numbers last; the whole row moves with its number
            Assert.Equal({"004", "030", Nothing, "003", "001"}, OnUi(Function() {CStr(Config.ABData(2, 0).Value), CStr(Config.ABData(2, 1).Value),
                         CStr(Config.ABData(2, 2).Value), CStr(Config.ABData(0, 0).Value), CStr(Config.ABData(0, 1).Value)}))
        Finally
            OnUi(Sub()
                     ' Values are written back by index, so the rows that the sort reordered get
                     ' their original contents again.
                     For i = 0 To keep.Length - 1 : For c = 0 To keep(i).Length - 1 : Config.ABData(c, i).Value = keep(i)(c) : Next : Next
                     Config.Tabbladen.SelectedIndex = 0
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub ShrinkingTheLimitsAsksFirst()
        OpenDialog()
        Try
            ' BeginInvoke is used because the warning box blocks the UI call until Answer clicks
            ' it from the test thread.
            Program.Main.BeginInvoke(Sub() Config.MaxGrp.Text = "3")
            Answer("No")
            ' Answering No puts MaxGrp back to 5, and the grid keeps its 5 rows.
            Assert.True(WaitFor(Function() Config.MaxGrp.Text = "5" AndAlso Config.GrpDescrpGrid.RowCount = 5))
            ' shrunk to one group while a dropped row is current; then the group's number is clicked
            OnUi(Sub() Config.GrpDescrpGrid.CurrentCell = Config.GrpDescrpGrid(1, 3))
            Program.Main.BeginInvoke(Sub() Config.MaxGrp.Text = "1")
            Answer("Yes")
            Assert.True(WaitFor(Function() Config.GrpDescrpGrid.RowCount = 1))
            OnUi(Sub() ClickCell(Config.GrpDescrpGrid, "GrNrs", 0))
            OnUi(Sub() Config.MaxGrp.Text = "5")
            Program.Main.BeginInvoke(Sub() Config.MaxAB.Text = "30")
            Answer("Yes")
            ' With MaxAB at 30 the LS group grid has 6 rows; at 60 it has 12, which is one row for
            ' every five rooms.
            Assert.True(WaitFor(Function() Config.ABData.RowCount = 30 AndAlso Config.LSGrpGrid.RowCount = 6 AndAlso LastPage = 0))
            OnUi(Sub() Config.MaxAB.Text = "60")   ' growing asks nothing
            Assert.Equal({60, 12, 1}, OnUi(Function() {Config.ABData.RowCount, Config.LSGrpGrid.RowCount, LastPage}))
            ' The new last row is numbered 060 in column 0.
            Assert.Equal("060", OnUi(Function() CStr(Config.ABData(0, 59).Value)))
        Finally
            CloseDialog()
            DeleteFiles()
        End Try
    End Sub

    <Fact>
    Public Sub ABellGroupAndADayCopy()
        Dim keep = CType(LTGrp.Clone(), String(,,))
        Try
            OnUi(Sub()
                     Config.LRGrp1.Checked = True
                     ' Group 1, day column 1, first row gets 08:15 before the grid is loaded from
                     ' the array.
                     LTGrp(1, 1, 0) = "08:15" : LTGrp(1, 0, 101) = "2"
                     Config.LoadArrayToLTGrid()
                     Config.GroupCopy2.PerformClick()
                     Config.LestijdGrid.CurrentCell = Config.LestijdGrid(1, 0)
                     Config.DagKopieren.PerformClick()
                     Config.LestijdGrid.CurrentCell = Config.LestijdGrid(3, 0)
                     Config.DagPlakken.PerformClick()
                 End Sub)
            ' Group copy 2 puts the time into group 2, and the day copy from column 1 to column 3
            ' puts it into both the grid and LTGrp(1, 3, 0).
            Assert.Equal({"08:15", "08:15", "08:15"}, OnUi(Function() {LTGrp(2, 1, 0), CStr(Config.LestijdGrid(3, 0).Value), LTGrp(1, 3, 0)}))
        Finally
            OnUi(Sub()
                     Array.Copy(keep, LTGrp, keep.Length)
                     Config.LoadArrayToLTGrid()
                 End Sub)
        End Try
    End Sub
End Class
