' Code for the Configuratie settings form. On load it stops polling on Main and sizes the ABData
' and LSGrpGrid grids to the MaxAB, MaxLT, MaxGrp, MaxTel and MaxMuziek settings, hiding the
' columns that are unused. While the form is open, the lesson-time grid is edited through the
' Tijdpakker time picker, and each change is sorted and copied into Variabelen.LTGrp. When the
' form closes, the grids are saved and the settings are copied into Variabelen and Main's labels.
' The bit patterns are then rebuilt, the serial port is reopened, and polling on Main resumes only
' if that port opened.
#Region "Imports"

Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Security
Imports System.Security.Permissions

#End Region

Partial Public Class Configuratie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The steps run in a fixed order: save the grids, copy them to Main, rebuild the patterns,
    ''' reopen the port, then resend. The form stays disabled and ConfigExit stays up until
    ''' everything is done.
    ''' </summary>
    Private Sub Configuratie_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim GroepGebruikt As Boolean = False
        Me.Enabled = False
        ConfigExit.Show()
        NTTPanel.Visible = False
        ' EndEdit commits a cell that is still being edited, so the save calls after it also pick
        ' up that value.
        GrpDescrpGrid.EndEdit()
        SaveConfig()
        LestijdGrid.EndEdit()
        LSGrpGrid.EndEdit()
        SaveLestijden()
        ABData.EndEdit()
        SaveABGrid()
        SaveLSGrpGrid()
        Variabelen.LTVolume(1) = LT1Track.Value
        Variabelen.LTVolume(2) = LT2Track.Value
        Variabelen.LTVolume(3) = LT3Track.Value
        Variabelen.LTVolume(4) = LT4Track.Value
        Variabelen.LTVolume(5) = LT5Track.Value
        Variabelen.LTVolume(6) = LT6Track.Value
        Variabelen.PretoneVolume = GrpTrack.Value
        Variabelen.CallToneVolume = LokTrack.Value

        ' A running single-card scan is stopped through its own click handler, which gets a
        ' Nothing argument.
        If ScanOneCard.Text = "Stop" Then ScanOneCard_Click(sender, Nothing)
        ' Main is reset to page 0, so the 30 slot labels below are filled from ABData rows 0 to
        ' 29.
        Variabelen.PageCounter = 0
        Main.RefreshLokalen()
        Main.WaitDoevents(100)
        If MaxMuziek.Checked = True Then Main.MuziekComKnop.Enabled = True Else Main.MuziekComKnop.Enabled = False
        If MaxTel.Checked = True Then Main.TelefoonComKnop.Enabled = True Else Main.TelefoonComKnop.Enabled = False

        For i = 1 To 30
            If i <= Val(MaxAB.Text) Then
                ' OrElse skips the AbActive lookup when the row does not exist. For example, with
                ' i = 5 and only 4 rows, the slot is left blank and no row is read.
                If i + (30 * Variabelen.PageCounter) > ABData.RowCount OrElse ABData("AbActive", i + (30 * Variabelen.PageCounter) - 1).Value = False Then
                    Main.Controls("Loknr" & Trim(Str(i))).Text = ""
                    Main.Controls("Loknm" & Trim(Str(i))).Text = ""
                    Variabelen.LokImageArray(i).Image = Nothing
                Else
                    ' Column 2 of ABData supplies the slot's number and column 3 its name.
                    Main.Controls("Loknr" & Trim(Str(i))).Text = ABData.Item(2, (i - 1) + (30 * Variabelen.PageCounter)).Value
                    Main.Controls("Loknm" & Trim(Str(i))).Text = ABData.Item(3, (i - 1) + (30 * Variabelen.PageCounter)).Value
                    Variabelen.LokImageArray(i).Image = My.Resources.telefoon
                End If
            Else
                Main.Controls("Loknr" & Trim(Str(i))).Text = ""
                Main.Controls("Loknm" & Trim(Str(i))).Text = ""
                Variabelen.LokImageArray(i).Image = Nothing
            End If
        Next

        For groupnr = 0 To GrpDescrpGrid.RowCount - 1
            Main.Controls("Groupnm" & Trim(Str(groupnr + 1))).Text = GrpDescrpGrid.Item(1, groupnr).Value
        Next

        ' Stations above MaxAB can no longer be selected. With MaxAB = 120, LokSelected 121 to 240
        ' are cleared.
        For ans As Integer = (Val(MaxAB.Text) + 1) To 240
            Variabelen.LokSelected(ans) = False
        Next

        ' Only the stated number of leading elements is cleared before the patterns are rebuilt
        ' for each of the six lesson times.
        System.Array.Clear(Variabelen.LTBitPatternClass, 0, 1687)
        System.Array.Clear(Variabelen.LTBitPatterngroup, 0, 343)
        For lestijd As Integer = 1 To 6
            For AbRij As Integer = 0 To Val(MaxAB.Text) - 1
                If ABData.Item("LT" & Trim(Str(lestijd)), AbRij).Value = True And ABData.Item("AbActive", AbRij).Value = True Then
                    ' The station's ABPos value, not its row index, picks the bit for this lesson
                    ' time.
                    Variabelen.LTBitPatternClass(lestijd, CInt(ABData.Item("ABPos", AbRij).Value)) = True
                End If
            Next
            ' LSGrpGrid has one row per five stations, so MaxAB = 240 gives rows 0 to 47. Group
            ' bits are stored one position up, at pa0 + 1.
            For pa0 As Integer = 0 To Val(MaxAB.Text) / 5 - 1
                If LSGrpGrid.Item("LTG" & Trim(Str(lestijd)), pa0).Value = True And LSGrpGrid.Item("GRActive", pa0).Value = True Then
                    Variabelen.LTBitPatterngroup(lestijd, (pa0 + 1)) = True
                End If
            Next
        Next

        For grs As Integer = Val(MaxGrp.Text) + 1 To 15
            Variabelen.GrpSelected(grs) = False
            Main.Controls("Groupnm" & Trim(Str(grs))).BackColor = Color.Black
            Main.Controls("Groupnm" & Trim(Str(grs))).ForeColor = Color.Orange
        Next

        ' A group gets an icon and a name on Main only if it is within MaxGrp and is ticked in any
        ' ABData OGR column or any LSGrpGrid GR column. Otherwise its icon and name are cleared.
        For g = 1 To 15
            GroepGebruikt = False
            For i As Integer = 0 To Val(MaxAB.Text) - 1
                If ABData.Item("OGR" & Trim(Str(g)), i).Value = True Then GroepGebruikt = True
            Next
            For l As Integer = 0 To (Val(MaxAB.Text) / 5) - 1
                If LSGrpGrid.Item("GR" & Trim(Str(g)), l).Value = True Then GroepGebruikt = True
            Next
            If GroepGebruikt = False Or g > Val(MaxGrp.Text) Then
                Variabelen.GrpImageArray(g).Image = Nothing
                Main.Controls("Groupnm" & Trim(Str(g))).Text = ""
            Else
                Variabelen.GrpImageArray(g).Image = My.Resources.loudspeaker
                Main.Controls("Groupnm" & Trim(Str(g))).Text = GrpDescrpGrid.Item(1, g - 1).Value
            End If
        Next
        ' An error on close is ignored. The pause lets the port settle before it is reopened with
        ' the settings that may have changed.
        Try
            Main.SerialPort1.Close()
        Catch ex As Exception
        End Try
        Main.WaitDoevents(500)
        Try
            Main.SerialPort1.Open()
        Catch ex As Exception
            MsgBox("De geconfigureerde com poort kan niet geopend worden")
        End Try

        If CheckQuitConfig.Checked = True And SystemCheck.Checked = True Then
            ' When the system check runs on exit, AnalogDigital entries 0 to 288 are set to -100
            ' before the splash screen starts the check. The loop then blocks until the splash
            ' screen hides itself.
            For k = 0 To 288
                Variabelen.AnalogDigital(k) = -100
            Next
            SplashScreen.Show()
            SplashScreen.Height = 275
            SplashScreen.Doit()
            While SplashScreen.Visible = True
            End While
        End If

        Main.WaitDoevents(50)


        ' Polling is paused while the init pattern is calculated and sent, then turned back on. If
        ' the port did not open, polling stays off as it was set in Load.
        If Main.SerialPort1.IsOpen = True Then
            Main.Pollen(False)
            Main.CalcInitPatroon()
            Main.SendInitPatroon()
            Main.Pollen(True)
        End If
        Variabelen.FirstConfigFout = False
        Variabelen.ConfigErrorFlag = False
        Main.CheckSelected()
        Variabelen.LijnFoutFlag = False
        ' LijnFoutFlag is raised if any of ConfigError 0 to 288 is set, but only when the system
        ' check is enabled.
        If SystemCheck.Checked = True Then
            For i = 0 To 288
                If Variabelen.ConfigError(i) = True Then Variabelen.LijnFoutFlag = True
            Next
        End If

        Me.Enabled = True
        ' Disposed, not closed: under Mono a Close() here leaves the window open when the window
        ' manager closed the dialog.
        ConfigExit.Dispose()
    End Sub

    Private Sub Configuratie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Tabbladen.SelectedIndex = 0
        ' Polling stays off for as long as the form is open. FormClosing turns it back on.
        Main.Pollen(False)

        ' MaxAB sets the number of station rows. The same value divided by 5 sets the number of
        ' speaker-group rows further down.
        ABData.RowCount = Val(MaxAB.Text)

        ABData.Columns("AO").Visible = False
        LSGrpGrid.Columns("AOG").Visible = False


        ABData.CurrentCell = ABData.Item(0, 0)
        For i = 1 To 6
            If i <= Val(MaxLT.Text) Then
                ABData.Columns("LT" & Trim(Str(i))).Visible = True
                LSGrpGrid.Columns("LTG" & Trim(Str(i))).Visible = True
            Else
                ABData.Columns("LT" & Trim(Str(i))).Visible = False
                LSGrpGrid.Columns("LTG" & Trim(Str(i))).Visible = False
            End If
        Next
        For i = 1 To 15
            If i <= Val(MaxGrp.Text) Then
                ABData.Columns("OGR" & Trim(Str(i))).Visible = True
                LSGrpGrid.Columns("GR" & Trim(Str(i))).Visible = True
            Else
                ABData.Columns("OGR" & Trim(Str(i))).Visible = False
                LSGrpGrid.Columns("GR" & Trim(Str(i))).Visible = False
            End If
        Next
        If MaxTel.Checked = True Then
            ABData.Columns("Telefoon").Visible = True
        Else
            ABData.Columns("Telefoon").Visible = False
        End If
        If MaxMuziek.Checked = True Then
            ABData.Columns("Audio").Visible = True
            LSGrpGrid.Columns("Muziek").Visible = True
        Else
            ABData.Columns("Audio").Visible = False
            LSGrpGrid.Columns("Muziek").Visible = False
        End If
        ' Example: MaxAB = 60 gives 12 rows in LSGrpGrid, numbered 1 to 12 in column 0.
        LSGrpGrid.RowCount = Val(MaxAB.Text) / 5

        For i = 1 To LSGrpGrid.RowCount
            LSGrpGrid(0, i - 1).Value = i.ToString
        Next
        ' If GrpDescrpGrid has fewer than two rows, this throws, and the failure is ignored.
        Try
            GrpDescrpGrid.CurrentCell = GrpDescrpGrid.Item(1, 1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Numbers rows downward from the current cell. Each new value is the cell above plus the
    ''' interval, padded to three digits. Example: current value 101, interval 2, count 3 gives 103,
    ''' 105 and 107 in the next three rows.
    ''' </summary>
    Private Sub UitvoerenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UitvoerenToolStripMenuItem.Click
        Dim verhogen As Integer = 0
        If UitvInterval.Text = "" Then
            MsgBox("Er is geen interval waarde ingevoerd", vbOKOnly, "mededeling")
            Exit Sub
        End If
        If UitvAantal.Text = "" Then
            MsgBox("Er is geen aantal ingevoerd", vbOKOnly, "mededeling")
            Exit Sub
        End If
        For ans As Integer = ABData.CurrentCellAddress.Y To ABData.CurrentCellAddress.Y + (UitvAantal.Text - 1)
            ' MaxAB.Text is converted implicitly. Filling stops before it would write past row
            ' MaxAB - 1.
            If ans + 1 >= MaxAB.Text Then Exit Sub
            verhogen = ABData(ABData.CurrentCellAddress.X, ans).Value
            ABData(ABData.CurrentCellAddress.X, ans + 1).Value = Format((verhogen + Val(UitvInterval.Text)), "000")

        Next
    End Sub



    ''' <summary>
    ''' The checked LRGrp radio button picks the slot in LTGrp; if none is checked, slot 0 is used.
    ''' Cells are stored as LTGrp(group, column, row), and the row count is kept at row index 101 of
    ''' column 0.
    ''' </summary>
    Sub SaveLTGridToArray()
        Dim TempGroup As Integer = 0
        If LRGrp1.Checked = True Then TempGroup = 1
        If LRGrp2.Checked = True Then TempGroup = 2
        If LRGrp3.Checked = True Then TempGroup = 3
        If LRGrp4.Checked = True Then TempGroup = 4
        If LRGrp5.Checked = True Then TempGroup = 5
        If LRGrp6.Checked = True Then TempGroup = 6

        Variabelen.LTGrp(TempGroup, 0, 101) = LestijdGrid.RowCount 'RowCount
        For i = 0 To LestijdGrid.RowCount - 1
            For i2 = 0 To 6
                Variabelen.LTGrp(TempGroup, i2, i) = LestijdGrid.Item(i2, i).Value
            Next
        Next
    End Sub
    ''' <summary>
    ''' This is the reverse of SaveLTGridToArray. A stored count of 0, which means the group was
    ''' never saved, is raised to 1 so the grid still shows one empty row.
    ''' </summary>
    Sub LoadArrayToLTGrid()
        Dim TempGroup As Integer = 0
        If LRGrp1.Checked = True Then TempGroup = 1
        If LRGrp2.Checked = True Then TempGroup = 2
        If LRGrp3.Checked = True Then TempGroup = 3
        If LRGrp4.Checked = True Then TempGroup = 4
        If LRGrp5.Checked = True Then TempGroup = 5
        If LRGrp6.Checked = True Then TempGroup = 6

        If Val(Variabelen.LTGrp(TempGroup, 0, 101)) = 0 Then Variabelen.LTGrp(TempGroup, 0, 101) = 1
        LestijdGrid.RowCount = Variabelen.LTGrp(TempGroup, 0, 101) 'RowCount
        For i = 0 To LestijdGrid.RowCount - 1
            For i2 = 0 To 6
                LestijdGrid.Item(i2, i).Value = Variabelen.LTGrp(TempGroup, i2, i)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Enter commits the time through LostFocus when the picker hides and the focus goes back to the
    ''' grid. Esc sets EscFlag so LostFocus discards the entry.
    ''' </summary>
    Private Sub Tijdpakker_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tijdpakker.KeyPress
        ' Under Mono a hidden control keeps the focus: the grid takes it, so LostFocus runs now.
        If e.KeyChar = ChrW(Keys.Enter) Then
            ' Marking the key as handled keeps the picker from processing Enter itself.
            e.Handled = True
            Tijdpakker.Visible = False
            LestijdGrid.Focus()
        End If
        If e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            EscFlag = True
            Tijdpakker.Visible = False
            LestijdGrid.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On Esc the entry is thrown away. Otherwise the time is rejected if another row in the same
    ''' column already holds it; the current row is skipped, so re-entering a cell's own value is
    ''' allowed.
    ''' </summary>
    Private Sub Tijdpakker_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tijdpakker.LostFocus
        If EscFlag = True Then
            EscFlag = False
            Tijdpakker.Visible = False
        Else
            Dim CelWasGevuld As Boolean = False
            For n = 0 To LestijdGrid.RowCount - 1
                If LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, n).Value = Tijdpakker.Text Then
                    If LestijdGrid.CurrentCell.RowIndex = n Then Continue For
                    MsgBox("De ingevoerde lestijd bestaat al.", , "waarschuwing")
                    Tijdpakker.Visible = False
                    Exit Sub
                End If
            Next
            If LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex).Value <> "" Then CelWasGevuld = True
            ' When the last row is edited, the grid gains a row before the value is written, so
            ' the column keeps a blank row at the end.
            If LestijdGrid.CurrentCell.RowIndex = LestijdGrid.RowCount - 1 Then
                LestijdGrid.RowCount += 1
                LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex - 1).Value = Tijdpakker.Text
            Else
                LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex).Value = Tijdpakker.Text
                ' After a new time is entered in an empty cell, the current cell moves down one
                ' row, so the next entry goes below it.
                If CelWasGevuld = False Then LestijdGrid.CurrentCell = LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex + 1)
            End If
            Tijdpakker.Visible = False
            SorteerLT()
        End If
    End Sub

    ''' <summary>
    ''' Sorts the current column as strings and moves any blanks to the bottom, then trims the blank
    ''' rows at the end. Example: "08:30", "", "08:00" in three rows becomes "08:00", "08:30", "".
    ''' </summary>
    Private Sub SorteerLT()
        ' The array has one more slot than there are rows, and that slot stays Nothing. This is
        ' why the index check below allows w + x up to RowCount.
        Dim arr((LestijdGrid.RowCount)) As String
        For a = 0 To LestijdGrid.RowCount - 1
            arr(a) = LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, a).Value
        Next
        Array.Sort(arr)
        Dim x As Integer = 0
        ' Nothing and empty strings sort to the front, so x counts them and becomes the offset for
        ' the first real time.
        While arr(x) = "" Or arr(x) = Nothing
            If x = arr.Length - 1 Then Exit While
            x += 1
        End While
        For w = 0 To LestijdGrid.RowCount - 1
            If w + x <= LestijdGrid.RowCount Then
                LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, w).Value = arr(w + x)
            Else
                LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, w).Value = ""
            End If
        Next
        ' Rows are removed from the end until the row before the last one has text in any column.
        ' This leaves one blank row below the last filled row in the whole grid.
        While LestijdGrid.RowCount > 1
            For u = 0 To LestijdGrid.Columns.Count - 1
                If LestijdGrid.RowCount < 2 Or LestijdGrid.Item(u, LestijdGrid.RowCount - 2).Value <> "" Then Exit While
            Next
            LestijdGrid.RowCount -= 1
        End While
        SaveLTGridToArray()
    End Sub


    Private Sub LestijdGrid_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles LestijdGrid.CellDoubleClick
        ' The grid is capped at 100 rows. This keeps row indexes below 101, where LTGrp stores the
        ' row count.
        If LestijdGrid.RowCount = 100 Then Exit Sub
        Dim t As Date
        t = Date.Now
        Dim celrec As Rectangle = LestijdGrid.GetCellDisplayRectangle(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex, False)
        Tijdpakker.Left = celrec.Left + 13
        Tijdpakker.Top = celrec.Top + 42
        Tijdpakker.Text = LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex).Value
        Tijdpakker.Visible = True
        ' An empty cell below a filled one starts at the time above plus the LTIntervalCombo
        ' minutes. Example: "08:00" with an interval of 45 gives 08:45. Today's date is joined to
        ' the text so it can be converted to a Date.
        If LestijdGrid.CurrentCell.RowIndex > 0 And LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex).Value = "" Then
            t = Format(Date.Now, "d") + " " + LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex - 1).Value
            t = t.AddMinutes(Val(LTIntervalCombo.Text))
            Tijdpakker.Value = t
        End If
        Tijdpakker.Focus()
        ' The keyboard handlers call this with e set to Nothing, which works because e is never
        ' read.
        My.Computer.Keyboard.SendKeys("{LEFT}")
    End Sub

    Private Sub LestijdGrid_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles LestijdGrid.CellMouseDown
        ' The menu is detached first, so a right-click on a header shows no menu. Otherwise the
        ' clicked cell becomes current, so the menu acts on that cell, and a failure to select it
        ' is ignored.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            LestijdGrid.ContextMenuStrip = Nothing
            If e.RowIndex < 0 Then Exit Sub
            LestijdGrid.ContextMenuStrip = RMLestijd
            Try
                LestijdGrid.CurrentCell = LestijdGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub LestijdGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LestijdGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Delete runs the same code as LTKnippen_Click. Enter is suppressed so the grid does
            ' not move down a row, and the time picker opens instead.
            LTKnippen_Click(sender, Nothing)
        ElseIf e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            LestijdGrid_CellDoubleClick(sender, Nothing)
        Else

        End If
    End Sub

    Private Sub LestijdGrid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LestijdGrid.KeyPress
        ' Only the digits 0 to 9 get through. A digit opens the picker and is sent to it again, so
        ' typing starts the time entry straight away.
        If e.KeyChar < Chr(48) Or e.KeyChar > Chr(57) Then e.Handled = True : Exit Sub
        If Tijdpakker.Visible = False Then
            LestijdGrid_CellDoubleClick(sender, Nothing)
            My.Computer.Keyboard.SendKeys(e.KeyChar)
        End If
    End Sub

End Class
