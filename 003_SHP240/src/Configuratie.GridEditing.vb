' Holds the event handlers of the Configuratie form that keep its grids, its check boxes and
' Main's group labels in step with the chosen limits and with the user's edits. MaxGrp, MaxMuziek
' and MaxTel show or hide the matching columns of ABData and LSGrpGrid, and they act only while
' the form is visible. ABData and LSGrpGrid share the same context menus and clipboard handlers,
' and Tabbladen.SelectedIndex = 1 picks ABData over LSGrpGrid. The edits land in shared arrays
' (ABGridData, ExtRelArray, ZoemerRel, the copy buffers). ScanAllCards_Click polls every card
' channel and marks ConfigError for each active input whose reading falls outside
' OpenLine..ShortLine.
Option Explicit On

Partial Public Class Configuratie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resizes GrpDescrpGrid to the group count in MaxGrp (at most 15), then shows or hides group
    ''' columns 1..15 in both grids and fills or blanks Main's Groupnm labels from the names in
    ''' column 1. When the form is not visible the handler does nothing, so loading values into
    ''' MaxGrp has no effect.
    ''' </summary>
    Private Sub MaxGrp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MaxGrp.SelectedIndexChanged
        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim d As Integer
        If Visible Then
            ' Shrinking drops rows. For example, going from 8 rows to 5 asks for a Yes/No
            ' confirmation first, and No puts the old count back into MaxGrp and leaves everything
            ' as it was.
            If GrpDescrpGrid.RowCount > Val(MaxGrp.Text) Then
                If MsgBox("Uitvoeren van deze wijziging zal verlies van data tot gevolg hebben!" & vbCrLf & "Wilt u doorgaan?", vbYesNo, "Waarschuwing") = vbNo Then
                    MaxGrp.Text = GrpDescrpGrid.RowCount
                    Exit Sub
                End If
            End If
            ' The row count must be set before the loop below reads GrpDescrpGrid row a-1 for
            ' every shown group. A current cell in a dropped row is let go first: Mono keeps it
            ' and the next click in the grid then throws.
            If GrpDescrpGrid.CurrentCellAddress.Y >= Val(MaxGrp.Text) Then GrpDescrpGrid.CurrentCell = Nothing
            GrpDescrpGrid.RowCount = Val(MaxGrp.Text)
            ' Group a is shown when a <= MaxGrp, so with MaxGrp = 5 groups 1..5 get their OGRn and
            ' GRn columns, the loudspeaker image and their name, and groups 6..15 are hidden and
            ' blanked.
            For a = 1 To 15
                If a <= Val(MaxGrp.Text) Then
                    ABData.Columns("OGR" & Trim(Str(a))).Visible = True
                    LSGrpGrid.Columns("GR" & Trim(Str(a))).Visible = True
                    GrpImageArray(a).Image = My.Resources.loudspeaker
                    Main.Controls("Groupnm" & Trim(Str(a))).Text = GrpDescrpGrid.Item(1, a - 1).Value
                Else
                    ABData.Columns("OGR" & Trim(Str(a))).Visible = False
                    LSGrpGrid.Columns("GR" & Trim(Str(a))).Visible = False
                    GrpImageArray(a).Image = Nothing
                    Main.Controls("Groupnm" & Trim(Str(a))).Text = ""
                End If
            Next a
            ' Column 0 is renumbered 1..RowCount so the numbers stay in order after a resize.
            For b = 0 To GrpDescrpGrid.RowCount - 1
                GrpDescrpGrid.Item(0, b).Value = Trim(Str(b + 1))
            Next b
            ' A hidden group must not stay selected, so its flag in GrpSelected is cleared and its
            ' label gets the unselected colours before Main.CheckSelected runs.
            For c = Val(MaxGrp.Text) + 1 To 15
                GrpSelected(c) = False
                Main.Controls("Groupnm" & Trim(Str(c))).BackColor = Color.Black
                Main.Controls("Groupnm" & Trim(Str(c))).ForeColor = Color.Orange
            Next c
            If GrpDescrpGrid.RowCount > 1 Then GrpDescrpGrid.CurrentCell = GrpDescrpGrid.Item(1, 1)
            Main.CheckSelected()
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides the Audio column of ABData and the Muziek column of LSGrpGrid to match the
    ''' check box, only while the form is visible.
    ''' </summary>
    Private Sub MaxMuziek_CheckedChanged(sender As Object, e As EventArgs) Handles MaxMuziek.CheckedChanged
        If Visible Then
            If MaxMuziek.Checked Then
                ABData.Columns("Audio").Visible = True
                LSGrpGrid.Columns("Muziek").Visible = True
            Else
                ABData.Columns("Audio").Visible = False
                LSGrpGrid.Columns("Muziek").Visible = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ticking MaxTel shows the Telefoon and ExtRel3/ExtRel4 columns and enables all the LTnRm
    ''' check boxes together with the related labels and group boxes. Unticking hides and disables
    ''' the same set.
    ''' </summary>
    Private Sub MaxTel_CheckedChanged(sender As Object, e As EventArgs) Handles MaxTel.CheckedChanged
        If Visible Then
            If MaxTel.Checked Then
                ABData.Columns("Telefoon").Visible = True
                LSGrpGrid.Columns("ExtRel3").Visible = True
                LSGrpGrid.Columns("ExtRel4").Visible = True
                LT1R1.Enabled = True
                LT1R2.Enabled = True
                LT2R1.Enabled = True
                LT2R2.Enabled = True
                LT3R1.Enabled = True
                LT3R2.Enabled = True
                LT4R1.Enabled = True
                LT4R2.Enabled = True
                LT5R1.Enabled = True
                LT5R2.Enabled = True
                LT6R1.Enabled = True
                LT6R2.Enabled = True
                TelefoonTrack.Enabled = True
                Label58.Enabled = True
                CallGeneralPIN.Enabled = True
                CallinPIN.Enabled = True
                Label32.Enabled = True
                Label60.Enabled = True
                GroupBox3.Enabled = True
                GroupBox16.Enabled = True
            Else
                ABData.Columns("Telefoon").Visible = False
                LSGrpGrid.Columns("ExtRel3").Visible = False
                LSGrpGrid.Columns("ExtRel4").Visible = False
                LT1R1.Enabled = False
                LT1R2.Enabled = False
                LT2R1.Enabled = False
                LT2R2.Enabled = False
                LT3R1.Enabled = False
                LT3R2.Enabled = False
                LT4R1.Enabled = False
                LT4R2.Enabled = False
                LT5R1.Enabled = False
                LT5R2.Enabled = False
                LT6R1.Enabled = False
                LT6R2.Enabled = False
                TelefoonTrack.Enabled = False
                Label58.Enabled = False
                CallGeneralPIN.Enabled = False
                CallinPIN.Enabled = False
                Label32.Enabled = False
                Label60.Enabled = False
                GroupBox3.Enabled = False
                GroupBox16.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' The check state of Atom2 decides the outcome here, not that of Atom1. When it is off, the
    ''' clock controls are disabled, NTPSite is emptied and TijdDatum shows a red "N/A".
    ''' </summary>
    Private Sub Atom1_CheckedChanged(sender As Object, e As EventArgs) Handles Atom1.CheckedChanged
        If Atom2.Checked = False Then
            AtomClockPicture.Enabled = False
            Label30.Enabled = False
            NTPSite.Text = ""
            TijdDatum.ForeColor = Color.Red
            TijdDatum.Text = "N/A"
        Else
            AtomClockPicture.Enabled = True
            Label30.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Copies the Enabled state of LTDef1 (not its check state) to Main's NoodComKnop and NoodLed.
    ''' </summary>
    Private Sub LTDef1_CheckedChanged(sender As Object, e As EventArgs) Handles LTDef1.CheckedChanged
        If LTDef1.Enabled Then
            Main.NoodComKnop.Enabled = True
            Main.NoodLed.Enabled = True
        Else
            Main.NoodComKnop.Enabled = False
            Main.NoodLed.Enabled = False
        End If
    End Sub
#Region "Configuratie ingang"
    Private Sub ABData_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles ABData.CellMouseDown
        ' Header clicks have a negative index and are ignored. A click in column 0 keeps the
        ' current column and only moves to the clicked row. A right click selects the clicked cell
        ' so the context menu acts on it.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        If e.ColumnIndex < 1 Then
            ABData.CurrentCell = ABData.Item(ABData.CurrentCell.ColumnIndex, e.RowIndex)
        ElseIf e.Button = MouseButtons.Right Then
            ABData.CurrentCell = ABData.Rows(e.RowIndex).Cells(e.ColumnIndex)
        End If
    End Sub
    Private Sub ABData_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles ABData.CellMouseEnter
        ' The menu is cleared first so headers and column 0 get none. The later tests override the
        ' first one, so columns 2, 3 and 27 get their own menu instead of RMCheckBox.
        ABData.ContextMenuStrip = Nothing
        If e.RowIndex < 0 Then Exit Sub

        If e.ColumnIndex > 0 Then ABData.ContextMenuStrip = RMCheckBox
        If e.ColumnIndex = 3 Then ABData.ContextMenuStrip = RMABText
        If e.ColumnIndex = 2 Then ABData.ContextMenuStrip = RMGrid
        If e.ColumnIndex = 27 Then ABData.ContextMenuStrip = RMABText
    End Sub
    Private Sub ABData_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles ABData.CellMouseUp
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
            Exit Sub
        ElseIf e.ColumnIndex = 0 Then
            ' Column 0 can't hold the current cell after a click; it moves to column 1 of the same
            ' row.
            ABData.CurrentCell = ABData.Item(e.ColumnIndex + 1, e.RowIndex)
        End If
    End Sub
    Private Sub ABData_KeyDown(sender As Object, e As KeyEventArgs) Handles ABData.KeyDown
        Dim temp As String
        Dim rij As Integer
        Dim a As Integer
        If e.KeyCode = Keys.Delete Then
            ' Delete empties only the text columns 2, 3 and 27.
            If ABData.CurrentCell.ColumnIndex = 2 Or ABData.CurrentCell.ColumnIndex = 3 Or ABData.CurrentCell.ColumnIndex = 27 Then
                ABData.Item(ABData.CurrentCell.ColumnIndex, ABData.CurrentCell.RowIndex).Value = ""
            End If
        End If

        ' Shift+Down swaps every column of the current row with the next one. On the last row the
        ' key is suppressed. Otherwise it is not marked handled, so the grid still processes it
        ' after the swap.
        If e.Shift And e.KeyCode = Keys.Down Then
            temp = Nothing
            rij = ABData.CurrentRow.Index
            If rij > ABData.RowCount - 2 Then
                e.SuppressKeyPress = True
                Exit Sub
            End If
            For a = 0 To ABData.ColumnCount - 1
                temp = ABData.Item(a, rij + 1).Value
                ABData.Item(a, rij + 1).Value = ABData.Item(a, rij).Value
                ABData.Item(a, rij).Value = temp
            Next a
        End If

        ' Shift+Up swaps with the row above, and on row 0 the key is suppressed instead.
        If e.Shift And e.KeyCode = Keys.Up Then
            temp = Nothing
            rij = ABData.CurrentRow.Index
            If rij < 1 Then
                e.SuppressKeyPress = True
                Exit Sub
            End If
            For a = 0 To ABData.ColumnCount - 1
                temp = ABData.Item(a, rij).Value
                ABData.Item(a, rij).Value = ABData.Item(a, rij - 1).Value
                ABData.Item(a, rij - 1).Value = temp
            Next a
        End If
    End Sub
    ''' <summary>
    ''' Stores the edited value in ABGridData at (column, row) and writes it back so the grid shows
    ''' the stored form. Column 2 is kept as three digits: "7" becomes "007", and because Val stops
    ''' at the first non-digit, "12a" becomes "012".
    ''' </summary>
    Private Sub ABData_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles ABData.CellEndEdit
        Dim rij As Integer
        Dim kolom As Integer
        rij = ABData.CurrentCellAddress.Y
        kolom = ABData.CurrentCellAddress.X
        If kolom = 2 Then
            ABGridData(kolom, rij) = Format(Val(ABData.Item(kolom, rij).Value), "000")
        Else
            ABGridData(kolom, rij) = ABData.Item(kolom, rij).Value
        End If
        ABData.Item(kolom, rij).Value = ABGridData(kolom, rij)
    End Sub
    Private Sub CheckBoxCel_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles ABData.CellValueChanged, LSGrpGrid.CellValueChanged
        ' Under Mono a check box cell draws and toggles only a Boolean: the "True"/"False" text of
        ' the files (and of ABGridData) becomes one, and "" (never ticked) stays empty as Nothing.
        Dim cel As DataGridViewCell = CType(sender, DataGridView).Item(e.ColumnIndex, e.RowIndex)
        If TypeOf cel Is DataGridViewCheckBoxCell AndAlso TypeOf cel.Value Is String Then cel.Value = If(cel.Value = "", Nothing, CObj(CBool(cel.Value)))
    End Sub
    Private Sub ABData_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles ABData.EditingControlShowing
        ' Only the numeric columns 2 and 27 get the key filter. Column 2 also takes the grid's
        ' font for its editor.
        If (ABData.CurrentCell.ColumnIndex = 2 Or ABData.CurrentCell.ColumnIndex = 27) And Not e.Control Is Nothing Then
            Dim txtCel As TextBox = CType(e.Control, TextBox)
            If ABData.CurrentCell.ColumnIndex = 2 Then txtCel.Font = ABData.Font
            ' The grid reuses one editing box: the filter is joined once.
            RemoveHandler txtCel.KeyPress, AddressOf TextBox_KeyPress
            AddHandler txtCel.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub
    Private Sub TextBox_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Digits and control keys such as Backspace get through, and column 27 also takes "-". Any
        ' other key is swallowed, so typing "a" in column 2 leaves the text unchanged.
        If ABData.CurrentCell.ColumnIndex = 2 Or ABData.CurrentCell.ColumnIndex = 27 Then
            If Not Char.IsDigit(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then
                If ABData.CurrentCell.ColumnIndex = 27 And e.KeyChar = "-" Then Exit Sub
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the current column to True in every row of the grid on the active tab (ABData for tab
    ''' 1, LSGrpGrid otherwise). EndEdit then commits the change.
    ''' </summary>
    Private Sub AllesSelecteren_Click(sender As Object, e As EventArgs) Handles AllesSelecteren.Click
        Dim a As Integer
        If Tabbladen.SelectedIndex = 1 Then
            For a = 0 To ABData.RowCount - 1
                ABData.Item(ABData.CurrentCell.ColumnIndex, a).Value = True
            Next a
            ABData.EndEdit()
        Else
            For a = 0 To LSGrpGrid.RowCount - 1
                LSGrpGrid.Item(LSGrpGrid.CurrentCell.ColumnIndex, a).Value = True
            Next a
            LSGrpGrid.EndEdit()
        End If
    End Sub
    ''' <summary>
    ''' Same as AllesSelecteren_Click, but it writes False into every row of the current column.
    ''' </summary>
    Private Sub AllesDeselecteren_Click(sender As Object, e As EventArgs) Handles AllesDeselecteren.Click
        Dim a As Integer
        If Tabbladen.SelectedIndex = 1 Then
            For a = 0 To ABData.RowCount - 1
                ABData.Item(ABData.CurrentCell.ColumnIndex, a).Value = False
            Next a
            ABData.EndEdit()
        Else
            For a = 0 To LSGrpGrid.RowCount - 1
                LSGrpGrid.Item(LSGrpGrid.CurrentCell.ColumnIndex, a).Value = False
            Next a
            LSGrpGrid.EndEdit()
        End If
    End Sub
    ''' <summary>
    ''' Clears the whole buffer (240 entries for ABData, 48 for LSGrpGrid) before copying the
    ''' current column, so rows past RowCount stay Nothing instead of holding an older copy.
    ''' </summary>
    Private Sub KolomKopieren_Click(sender As Object, e As EventArgs) Handles KolomKopieren.Click
        Dim a As Integer
        If Tabbladen.SelectedIndex = 1 Then
            Array.Clear(KopieABCheckKolom, 0, 240)
            For a = 0 To ABData.RowCount - 1
                KopieABCheckKolom(a) = ABData.Item(ABData.CurrentCell.ColumnIndex, a).Value
            Next a
        Else
            Array.Clear(KopieGrpCheckKolom, 0, 48)
            For a = 0 To LSGrpGrid.RowCount - 1
                KopieGrpCheckKolom(a) = LSGrpGrid.Item(LSGrpGrid.CurrentCell.ColumnIndex, a).Value
            Next a
        End If
    End Sub
    ''' <summary>
    ''' Writes the buffer row by row into the current column, which may differ from the copied one,
    ''' so a column can be copied onto another.
    ''' </summary>
    Private Sub KolomPlakken_Click(sender As Object, e As EventArgs) Handles KolomPlakken.Click
        Dim a As Integer
        If Tabbladen.SelectedIndex = 1 Then
            For a = 0 To ABData.RowCount - 1
                ABData.Item(ABData.CurrentCell.ColumnIndex, a).Value = KopieABCheckKolom(a)
            Next a
            ABData.EndEdit()
        Else
            For a = 0 To LSGrpGrid.RowCount - 1
                LSGrpGrid.Item(LSGrpGrid.CurrentCell.ColumnIndex, a).Value = KopieGrpCheckKolom(a)
            Next a
            LSGrpGrid.EndEdit()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Cut: copies the current cell's text to the clipboard, then blanks the cell.
    ''' Clipboard.SetText throws on a null or empty string, and then the clipboard is cleared
    ''' instead.
    ''' </summary>
    Private Sub RMTextKnippen_Click(sender As Object, e As EventArgs) Handles RMTextKnippen.Click
        If Tabbladen.SelectedIndex = 1 Then
            Try
                My.Computer.Clipboard.SetText(ABData.Item(ABData.CurrentCell.ColumnIndex, ABData.CurrentCell.RowIndex).Value)
            Catch ex As Exception
                My.Computer.Clipboard.Clear()
            End Try
            ABData.Item(ABData.CurrentCell.ColumnIndex, ABData.CurrentCell.RowIndex).Value = ""
        Else
            Try
                My.Computer.Clipboard.SetText(LSGrpGrid.Item(LSGrpGrid.CurrentCell.ColumnIndex, LSGrpGrid.CurrentCell.RowIndex).Value)
            Catch ex As Exception
                My.Computer.Clipboard.Clear()
            End Try
            LSGrpGrid.Item(LSGrpGrid.CurrentCell.ColumnIndex, LSGrpGrid.CurrentCell.RowIndex).Value = ""
        End If
    End Sub
    ''' <summary>
    ''' Same as the cut handler but leaves the cell unchanged.
    ''' </summary>
    Private Sub RMTextKopieren_Click(sender As Object, e As EventArgs) Handles RMTextKopieren.Click
        If Tabbladen.SelectedIndex = 1 Then
            Try
                My.Computer.Clipboard.SetText(ABData.Item(ABData.CurrentCell.ColumnIndex, ABData.CurrentCell.RowIndex).Value)
            Catch ex As Exception
                My.Computer.Clipboard.Clear()
            End Try
        Else
            Try
                My.Computer.Clipboard.SetText(LSGrpGrid.Item(LSGrpGrid.CurrentCell.ColumnIndex, LSGrpGrid.CurrentCell.RowIndex).Value)
            Catch ex As Exception
                My.Computer.Clipboard.Clear()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Puts the clipboard text into the current cell of the grid on the active tab.
    ''' </summary>
    Private Sub RMTextPlakken_Click(sender As Object, e As EventArgs) Handles RMTextPlakken.Click
        If Tabbladen.SelectedIndex = 1 Then
            ABData.Item(ABData.CurrentCell.ColumnIndex, ABData.CurrentCell.RowIndex).Value = My.Computer.Clipboard.GetText
        Else
            LSGrpGrid.Item(LSGrpGrid.CurrentCell.ColumnIndex, LSGrpGrid.CurrentCell.RowIndex).Value = My.Computer.Clipboard.GetText
        End If
    End Sub

#Region "Centrale instellingen"
    Private Sub LSGrpGrid_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles LSGrpGrid.CellMouseDown
        ' Mirrors ABData_CellMouseDown: a click in column 0 keeps the current column, and a right
        ' click selects the clicked cell for the context menu.
        If e.RowIndex < 0 Then
            Exit Sub
        ElseIf e.ColumnIndex < 1 Then
            LSGrpGrid.CurrentCell = LSGrpGrid.Item(LSGrpGrid.CurrentCell.ColumnIndex, e.RowIndex)
        ElseIf e.Button = MouseButtons.Right Then
            LSGrpGrid.CurrentCell = LSGrpGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)
        End If
    End Sub
    Private Sub LSGrpGrid_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles LSGrpGrid.CellMouseEnter
        ' A negative row means the header, which gets no menu. Column 2 is text and gets RMABText,
        ' and every other column after 0 gets RMCheckBox.
        LSGrpGrid.ContextMenuStrip = Nothing
        If e.RowIndex < 0 Then
            Exit Sub
        Else
            If e.ColumnIndex > 0 Then LSGrpGrid.ContextMenuStrip = RMCheckBox
            If e.ColumnIndex = 2 Then LSGrpGrid.ContextMenuStrip = RMABText
        End If
    End Sub
    Private Sub LSGrpGrid_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles LSGrpGrid.CellMouseUp
        Dim a As Integer
        Dim b As Integer
        If e.RowIndex < 0 Then
            Exit Sub
        ElseIf e.ColumnIndex = 0 Then
            LSGrpGrid.CurrentCell = LSGrpGrid.Item(e.ColumnIndex + 1, LSGrpGrid.CurrentRow.Index)
        End If
        ' Columns 26 and 27 act like radio buttons: every row is cleared and then the clicked row
        ' is ticked, so at most one row per column stays True.
        If e.ColumnIndex = 26 Or e.ColumnIndex = 27 Then
            For a = 0 To LSGrpGrid.RowCount - 1
                LSGrpGrid.Item(e.ColumnIndex, a).Value = False
            Next a
            LSGrpGrid.Item(e.ColumnIndex, e.RowIndex).Value = True
            ' ExtRelArray is filled 1-based from the ExtRel3 and ExtRel4 columns: row 0 goes to
            ' index 1, row 1 to index 2, and so on.
            For b = 0 To LSGrpGrid.RowCount - 1
                ExtRelArray(1, b + 1) = LSGrpGrid.Item("ExtRel3", b).Value
                ExtRelArray(2, b + 1) = LSGrpGrid.Item("ExtRel4", b).Value
            Next b
        End If
    End Sub
    Private Sub LSGrpGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles LSGrpGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Delete empties only the text column 2 of this grid.
            If LSGrpGrid.CurrentCell.ColumnIndex = 2 Then
                LSGrpGrid.Item(LSGrpGrid.CurrentCell.ColumnIndex, LSGrpGrid.CurrentCell.RowIndex).Value = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any of the twelve boxes reads all of them again into ZoemerRel(n, 1..2), so the array always
    ''' matches the boxes after a click.
    ''' </summary>
    Private Sub Zoemer_MouseUp(sender As Object, e As MouseEventArgs) Handles LT1R1.MouseUp, LT1R2.MouseUp, LT2R1.MouseUp, LT2R2.MouseUp, LT3R1.MouseUp, LT3R2.MouseUp, LT4R1.MouseUp, LT4R2.MouseUp, LT5R1.MouseUp, LT5R2.MouseUp, LT6R1.MouseUp, LT6R2.MouseUp
        ZoemerRel(1, 1) = LT1R1.Checked
        ZoemerRel(1, 2) = LT1R2.Checked
        ZoemerRel(2, 1) = LT2R1.Checked
        ZoemerRel(2, 2) = LT2R2.Checked
        ZoemerRel(3, 1) = LT3R1.Checked
        ZoemerRel(3, 2) = LT3R2.Checked
        ZoemerRel(4, 1) = LT4R1.Checked
        ZoemerRel(4, 2) = LT4R2.Checked
        ZoemerRel(5, 1) = LT5R1.Checked
        ZoemerRel(5, 2) = LT5R2.Checked
        ZoemerRel(6, 1) = LT6R1.Checked
        ZoemerRel(6, 2) = LT6R2.Checked
    End Sub
    Private Sub Tabbladen_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tabbladen.SelectedIndexChanged
        ' On tabs 5 and 6 the rack is painted, Main.WaitDoevents(100) runs, and it is painted
        ' again.
        If Tabbladen.SelectedIndex = 5 Or Tabbladen.SelectedIndex = 6 Then
            Rackpaint()
            Main.WaitDoevents(100)
            Rackpaint()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Polls 12 channels on each card, one card per 10 of MaxAB. For example, MaxAB = 40 gives 4
    ''' cards and 48 steps, which is also the progress bar's range. BBNdx counts the steps 1..48 and
    ''' indexes AnalogDigital and ConfigError.
    ''' </summary>
    Public Sub ScanAllCards_Click(sender As Object, e As EventArgs) Handles ScanAllCards.Click
        Dim Data As Integer
        Dim Herhaling As Boolean = False
        Dim BBNdx As Integer = 0
        Dim a As Integer
        Dim b As Integer
        Main.Pollen(False)
        VoortGang.Visible = True
        Data = 0
        Array.Clear(SendByte, 0, 12)
        VoortGang.Minimum = 1
        VoortGang.Maximum = Val(MaxAB.Text) / 10 * 12
        BBNdx = 1
        For b = 1 To Val(MaxAB.Text) / 10
            For a = 1 To 12
                ' -100 marks "no reading yet", so the value still in place after the wait tells
                ' whether this channel answered.
                AnalogDigital(BBNdx) = -100
                SendByte(1) = &HAA            'STX
                SendByte(2) = Main.SetCardadres(b)      'Cardadres
                SendByte(3) = Asc("V")            'Commando
                SendByte(4) = a                 'Data
                SendByte(5) = &H0               'Data
                SendByte(6) = &H0               'Data
                SendByte(7) = &H0               'Data
                SendByte(8) = &H0               'Data
                SendByte(9) = &H0               'Data
                SendByte(10) = &H0               'Data
                ' The checksum is the sum of bytes 2..10 masked to 8 bits and sent as two nibbles
                ' ORed with &H30, low nibble first. A sum of &H15C masks to &H5C, which gives &H3C
                ' and then &H35.
                Data = CInt(Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10)))
                Data = (Data) And &HFF

                SendByte(11) = CByte(((Data And &HF)) Or &H30)
                SendByte(12) = CByte((((Data >> 4) And &HF)) Or &H30)
                Data = 0

                If Main.SendData = "BAD" Then TXerror = True
                VoortGang.Value = BBNdx
                VoortGang.Refresh()
                Main.WaitDoevents(75)
                ' A missing reading gets one retry. Stepping a and BBNdx back by one makes the
                ' next pass poll the same channel at the same index. On that retry Herhaling is
                ' reset, so the result is judged even if it is still -100.
                If Herhaling = False Then
                    If AnalogDigital(BBNdx) = -100 Then
                        BBNdx -= 1
                        a -= 1
                        Herhaling = True
                    End If
                Else
                    Herhaling = False
                End If

                Application.DoEvents()
                If Herhaling = False Then
                    ' Channels 1..10 map to ABData rows: card 2, channel 3 is row 12. Channels 11
                    ' and 12 map to LSGrpGrid rows two per card: card 2, channel 12 is row 3. Only
                    ' rows whose active column is True can set ConfigError.
                    If a <= 10 Then
                        Data = (a - 1) + 10 * (b - 1)
                        If (AnalogDigital(BBNdx) < OpenLine Or AnalogDigital(BBNdx) > ShortLine) And ABData("AbActive", Data).Value = True Then
                            ConfigError(BBNdx) = True
                        Else
                            ConfigError(BBNdx) = False
                        End If
                    Else
                        Data = (a - 11) + 2 * (b - 1)
                        If (AnalogDigital(BBNdx) < OpenLine Or AnalogDigital(BBNdx) > ShortLine) And LSGrpGrid("GRActive", Data).Value = True Then
                            ConfigError(BBNdx) = True
                        Else
                            ConfigError(BBNdx) = False
                        End If
                    End If
                End If
                BBNdx += 1
            Next a
        Next b
        ' After the last channel the progress bar is hidden and the rack is painted again.
        Main.WaitDoevents(100)
        VoortGang.Visible = False
        Rackpaint()
    End Sub
#Region "Telefoon Configuratie"
#End Region
End Class
