' Manages the lesson-time grid and related settings on the configuration form. It cuts, copies and
' pastes single times through the system clipboard and whole columns through the LTDagClipbord
' array. It switches the grid between six groups, copies one group's LTGrp data onto another and
' fills sound-file boxes from a shared OpenFileDialog. It also reshapes ABData and LSGrpGrid when
' the maximum counts change. After grid edits it calls SorteerLT or SaveLTGridToArray, and
' choosing a group calls LoadArrayToLTGrid. Layout and Main updates run only while the form is
' visible, so values set before it is shown leave the grids and Main alone.
Partial Public Class Configuratie
    Inherits System.Windows.Forms.Form

#Region "Variabelen"

    ''' <summary>
    ''' Cuts the current cell's time to the clipboard; an empty cell only clears the clipboard.
    ''' After blanking the cell, the row just above the last grid row is inspected, and if every
    ''' column there is empty the grid loses one row before SorteerLT reorders it.
    ''' </summary>
    Private Sub LTKnippen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTKnippen.Click
        If LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex).Value = "" Then
            My.Computer.Clipboard.Clear()
        Else
            Dim i As Integer
            My.Computer.Clipboard.SetText(LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex).Value)
            LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex).Value = ""
            ' GridLeeg turns True as soon as any cell in the second-to-last row holds text, and
            ' only a row that keeps it False is removed. For example, with 4 rows and row index 2
            ' fully empty, RowCount drops to 3.
            If LestijdGrid.RowCount > 1 Then
                Dim GridLeeg As Boolean = False
                For i = 0 To LestijdGrid.ColumnCount - 1
                    If LestijdGrid.Item(i, LestijdGrid.RowCount - 2).Value <> "" Then GridLeeg = True
                Next
                If GridLeeg = False And LestijdGrid.RowCount > 1 Then LestijdGrid.RowCount -= 1
            End If
            SorteerLT()
        End If
    End Sub

    Private Sub LTKopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTKopieren.Click
        ' As in LTKnippen_Click, an empty cell clears the clipboard (SetText throws on it).
        If LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex).Value = "" Then My.Computer.Clipboard.Clear() Else My.Computer.Clipboard.SetText(LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex).Value)
    End Sub

    ''' <summary>
    ''' Accepts only text shaped like hh:mm, which is exactly five characters with a colon at
    ''' position 3 (Mid counts from 1), such as "08:45". Anything else is ignored without a message.
    ''' </summary>
    Private Sub LTPlakken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTPlakken.Click
        If Len(My.Computer.Clipboard.GetText) <> 5 Then Exit Sub
        If Mid(My.Computer.Clipboard.GetText, 3, 1) <> ":" Then Exit Sub
        ' The duplicate check scans every row of the current column only, so the same time may
        ' still exist in another column.
        For i As Integer = 0 To LestijdGrid.RowCount - 1
            If LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, i).Value = My.Computer.Clipboard.GetText Then
                MsgBox("De ingevoerde lestijd bestaat al.", MsgBoxStyle.OkOnly, "waarschuwing")
                Exit Sub
            End If
        Next
        ' When the current cell sits in the grid's last row, a row is added before writing.
        ' Otherwise the current cell is simply overwritten; both paths end with SorteerLT.
        If My.Computer.Clipboard.GetText <> "" And LestijdGrid.CurrentCell.RowIndex = LestijdGrid.RowCount - 1 Then
            LestijdGrid.RowCount += 1
            LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex - 1).Value = My.Computer.Clipboard.GetText
        Else
            LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, LestijdGrid.CurrentCell.RowIndex).Value = My.Computer.Clipboard.GetText
        End If
        SorteerLT()
    End Sub

    ''' <summary>
    ''' Reuses the double-click editor by calling its handler directly with e as Nothing, so
    ''' LestijdGrid_CellDoubleClick must cope without event arguments. RMLestijd is hidden first so
    ''' the menu closes before the editor opens.
    ''' </summary>
    Private Sub LTWijzigen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTWijzigen.Click
        RMLestijd.Hide()
        LestijdGrid_CellDoubleClick(sender, Nothing)
    End Sub

    Private Sub DagKnippen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DagKnippen.Click
        ' ReDim with RowCount gives RowCount+1 slots, so UBound equals the grid's row count at cut
        ' time and the last slot stays empty. DagPlakken uses that UBound as the number of rows to
        ' paste.
        ReDim LTDagClipbord(LestijdGrid.RowCount)
        Dim i As Integer
        For i = 0 To LestijdGrid.RowCount - 1
            LTDagClipbord(i) = LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, i).Value
            LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, i).Value = ""
        Next
        ' The column was changed, so the grid is written back through SaveLTGridToArray.
        SaveLTGridToArray()
    End Sub

    ''' <summary>
    ''' Captures the current column the same way as DagKnippen_Click but leaves the grid untouched,
    ''' so no save is needed.
    ''' </summary>
    Private Sub DagKopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DagKopieren.Click
        ReDim LTDagClipbord(LestijdGrid.RowCount)
        Dim i As Integer
        For i = 0 To LestijdGrid.RowCount - 1
            LTDagClipbord(i) = LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, i).Value
        Next
    End Sub

    Private Sub DagPlakken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DagPlakken.Click
        Dim i As Integer
        ' The grid grows when the stored column is longer but never shrinks, and rows below the
        ' pasted range keep their values. For example, a column taken from a 6-row grid has UBound
        ' 6, so pasting into a 4-row grid sets RowCount to 6 and writes rows 0 to 5.
        If UBound(LTDagClipbord) > LestijdGrid.RowCount Then LestijdGrid.RowCount = UBound(LTDagClipbord)
        For i = 0 To UBound(LTDagClipbord) - 1
            LestijdGrid.Item(LestijdGrid.CurrentCell.ColumnIndex, i).Value = LTDagClipbord(i)
        Next
        SaveLTGridToArray()
    End Sub

    ''' <summary>
    ''' Hides the copy entry that matches the group currently checked, so a group is never offered
    ''' as a copy target onto itself.
    ''' </summary>
    Private Sub RMGrpCopy_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RMGrpCopy.Opening
        If LRGrp1.Checked Then : GroupCopy1.Visible = False : Else : GroupCopy1.Visible = True : End If
        If LRGrp2.Checked Then : GroupCopy2.Visible = False : Else : GroupCopy2.Visible = True : End If
        If LRGrp3.Checked Then : GroupCopy3.Visible = False : Else : GroupCopy3.Visible = True : End If
        If LRGrp4.Checked Then : GroupCopy4.Visible = False : Else : GroupCopy4.Visible = True : End If
        If LRGrp5.Checked Then : GroupCopy5.Visible = False : Else : GroupCopy5.Visible = True : End If
        If LRGrp6.Checked Then : GroupCopy6.Visible = False : Else : GroupCopy6.Visible = True : End If
    End Sub

    ''' <summary>
    ''' Sets Checked explicitly on MouseDown, so LoadArrayToLTGrid already sees the new group when
    ''' it fills the grid. The other five group handlers below work the same way.
    ''' </summary>
    Private Sub LRGrp1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LRGrp1.MouseDown
        LRGrp1.Checked = True
        LoadArrayToLTGrid()
    End Sub

    Private Sub LRGrp2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LRGrp2.MouseDown
        LRGrp2.Checked = True
        LoadArrayToLTGrid()
    End Sub

    Private Sub LRGrp3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LRGrp3.MouseDown
        LRGrp3.Checked = True
        LoadArrayToLTGrid()
    End Sub

    Private Sub LRGrp4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LRGrp4.MouseDown
        LRGrp4.Checked = True
        LoadArrayToLTGrid()
    End Sub

    Private Sub LRGrp5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LRGrp5.MouseDown
        LRGrp5.Checked = True
        LoadArrayToLTGrid()
    End Sub

    Private Sub LRGrp6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LRGrp6.MouseDown
        LRGrp6.Checked = True
        LoadArrayToLTGrid()
    End Sub

    ''' <summary>
    ''' Copies all 8 × 102 entries of the checked group in LTGrp onto group 1. Only the array
    ''' changes and the grid is not reloaded. If no group is checked, SourceID stays 0 and index 0
    ''' of LTGrp is the source.
    ''' </summary>
    Private Sub GroupCopy1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupCopy1.Click
        Dim SourceID As Integer = 0
        If LRGrp1.Checked Then : SourceID = 1 : End If
        If LRGrp2.Checked Then : SourceID = 2 : End If
        If LRGrp3.Checked Then : SourceID = 3 : End If
        If LRGrp4.Checked Then : SourceID = 4 : End If
        If LRGrp5.Checked Then : SourceID = 5 : End If
        If LRGrp6.Checked Then : SourceID = 6 : End If
        For i As Integer = 0 To 7
            For j As Integer = 0 To 101
                LTGrp(1, i, j) = LTGrp(SourceID, i, j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same as GroupCopy1_Click, with group 2 as the target.
    ''' </summary>
    Private Sub GroupCopy2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupCopy2.Click
        Dim SourceID As Integer = 0
        If LRGrp1.Checked Then : SourceID = 1 : End If
        If LRGrp2.Checked Then : SourceID = 2 : End If
        If LRGrp3.Checked Then : SourceID = 3 : End If
        If LRGrp4.Checked Then : SourceID = 4 : End If
        If LRGrp5.Checked Then : SourceID = 5 : End If
        If LRGrp6.Checked Then : SourceID = 6 : End If
        For i As Integer = 0 To 7
            For j As Integer = 0 To 101
                LTGrp(2, i, j) = LTGrp(SourceID, i, j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same as GroupCopy1_Click, with group 3 as the target.
    ''' </summary>
    Private Sub GroupCopy3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupCopy3.Click
        Dim SourceID As Integer = 0
        If LRGrp1.Checked Then : SourceID = 1 : End If
        If LRGrp2.Checked Then : SourceID = 2 : End If
        If LRGrp3.Checked Then : SourceID = 3 : End If
        If LRGrp4.Checked Then : SourceID = 4 : End If
        If LRGrp5.Checked Then : SourceID = 5 : End If
        If LRGrp6.Checked Then : SourceID = 6 : End If
        For i As Integer = 0 To 7
            For j As Integer = 0 To 101
                LTGrp(3, i, j) = LTGrp(SourceID, i, j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same as GroupCopy1_Click, with group 4 as the target.
    ''' </summary>
    Private Sub GroupCopy4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupCopy4.Click
        Dim SourceID As Integer = 0
        If LRGrp1.Checked Then : SourceID = 1 : End If
        If LRGrp2.Checked Then : SourceID = 2 : End If
        If LRGrp3.Checked Then : SourceID = 3 : End If
        If LRGrp4.Checked Then : SourceID = 4 : End If
        If LRGrp5.Checked Then : SourceID = 5 : End If
        If LRGrp6.Checked Then : SourceID = 6 : End If
        For i As Integer = 0 To 7
            For j As Integer = 0 To 101
                LTGrp(4, i, j) = LTGrp(SourceID, i, j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same as GroupCopy1_Click, with group 5 as the target.
    ''' </summary>
    Private Sub GroupCopy5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupCopy5.Click
        Dim SourceID As Integer = 0
        If LRGrp1.Checked Then : SourceID = 1 : End If
        If LRGrp2.Checked Then : SourceID = 2 : End If
        If LRGrp3.Checked Then : SourceID = 3 : End If
        If LRGrp4.Checked Then : SourceID = 4 : End If
        If LRGrp5.Checked Then : SourceID = 5 : End If
        If LRGrp6.Checked Then : SourceID = 6 : End If
        For i As Integer = 0 To 7
            For j As Integer = 0 To 101
                LTGrp(5, i, j) = LTGrp(SourceID, i, j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Same as GroupCopy1_Click, with group 6 as the target.
    ''' </summary>
    Private Sub GroupCopy6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupCopy6.Click
        Dim SourceID As Integer = 0
        If LRGrp1.Checked Then : SourceID = 1 : End If
        If LRGrp2.Checked Then : SourceID = 2 : End If
        If LRGrp3.Checked Then : SourceID = 3 : End If
        If LRGrp4.Checked Then : SourceID = 4 : End If
        If LRGrp5.Checked Then : SourceID = 5 : End If
        If LRGrp6.Checked Then : SourceID = 6 : End If
        For i As Integer = 0 To 7
            For j As Integer = 0 To 101
                LTGrp(6, i, j) = LTGrp(SourceID, i, j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' One handler serves all six sound buttons. The late-bound sender.name decides which LTToon
    ''' box receives the chosen path.
    ''' </summary>
    Private Sub LTSndBut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LTSndBut1.Click, LTSndBut2.Click, LTSndBut3.Click, LTSndBut4.Click, LTSndBut5.Click, LTSndBut6.Click
        OpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\Geluiden"
        OpenFileDialog.Filter = "Audio files (*.wav)|*.wav"
        OpenFileDialog.FileName = ""
        ' Cancel returns before any text box is touched, so the previous path stays.
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        If sender.name = "LTSndBut1" Then LTToon1.Text = OpenFileDialog.FileName
        If sender.name = "LTSndBut2" Then LTToon2.Text = OpenFileDialog.FileName
        If sender.name = "LTSndBut3" Then LTToon3.Text = OpenFileDialog.FileName
        If sender.name = "LTSndBut4" Then LTToon4.Text = OpenFileDialog.FileName
        If sender.name = "LTSndBut5" Then LTToon5.Text = OpenFileDialog.FileName
        If sender.name = "LTSndBut6" Then LTToon6.Text = OpenFileDialog.FileName
    End Sub

    Private Sub Organisatie_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Organisatie.KeyPress
        ' Enter is marked handled so the text box does not act on it, and focus is moved to
        ' Label22 instead.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            Label22.Focus()
        End If
    End Sub

    Private Sub Organisatie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Organisatie.TextChanged
        ' The Visible guard keeps text set while the form is still being loaded from calling
        ' Main.SetOrganisatie.
        If Me.Visible Then Main.SetOrganisatie()
    End Sub

    ''' <summary>
    ''' Same dialog setup as the lesson-time sound buttons; cancelling keeps the existing PreTone
    ''' path. The next three handlers repeat this for their own boxes.
    ''' </summary>
    Private Sub OpenPreTone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPreTone.Click
        OpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\Geluiden"
        OpenFileDialog.Filter = "Audio files (*.wav)|*.wav"
        OpenFileDialog.FileName = ""
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        PreTone.Text = OpenFileDialog.FileName
    End Sub

    Private Sub OpenCallTone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenCallTone.Click
        OpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\Geluiden"
        OpenFileDialog.Filter = "Audio files (*.wav)|*.wav"
        OpenFileDialog.FileName = ""
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        CallTone.Text = OpenFileDialog.FileName
    End Sub

    Private Sub OpenWRToon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenWRToon.Click
        OpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\Geluiden"
        OpenFileDialog.Filter = "Audio files (*.wav)|*.wav"
        OpenFileDialog.FileName = ""
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        WRTbestand.Text = OpenFileDialog.FileName
    End Sub

    Private Sub OpenSecondAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSecondAlarm.Click
        OpenFileDialog.InitialDirectory = My.Application.Info.DirectoryPath & "\Geluiden"
        OpenFileDialog.Filter = "Audio files (*.wav)|*.wav"
        OpenFileDialog.FileName = ""
        If OpenFileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        SecondAlarm.Text = OpenFileDialog.FileName
    End Sub

    ''' <summary>
    ''' Enables LTDef1 to LTDef6 up to the number in MaxLT, then makes sure the checked default lies
    ''' within that range.
    ''' </summary>
    Private Sub MaxLT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxLT.SelectedIndexChanged
        Dim LTSelected As Boolean = False
        LTDef1.Enabled = True
        If Val(MaxLT.Text) > 0 Then
            LTDef1.Enabled = True
        Else
            LTDef1.Enabled = False
        End If
        If Val(MaxLT.Text) > 1 Then
            LTDef2.Enabled = True
        Else
            LTDef2.Enabled = False
        End If
        If Val(MaxLT.Text) > 2 Then
            LTDef3.Enabled = True
        Else
            LTDef3.Enabled = False
        End If
        If Val(MaxLT.Text) > 3 Then
            LTDef4.Enabled = True
        Else
            LTDef4.Enabled = False
        End If
        If Val(MaxLT.Text) > 4 Then
            LTDef5.Enabled = True
        Else
            LTDef5.Enabled = False
        End If
        If Val(MaxLT.Text) > 5 Then
            LTDef6.Enabled = True
        Else
            LTDef6.Enabled = False
        End If
        ' If nothing is checked and LTDef1 is enabled, LTDef1 becomes checked. A checked default
        ' beyond the maximum also switches to LTDef1; for example, MaxLT 3 with LTDef5 checked
        ' leads to LTDef1 being checked. With MaxLT 0, LTDef1 is unchecked instead.
        If LTDef1.Checked Then LTSelected = True
        If LTDef2.Checked Then LTSelected = True
        If LTDef3.Checked Then LTSelected = True
        If LTDef4.Checked Then LTSelected = True
        If LTDef5.Checked Then LTSelected = True
        If LTDef6.Checked Then LTSelected = True
        If LTDef1.Enabled = True And LTSelected = False Then LTDef1.Checked = True
        If LTDef1.Checked = True And Val(MaxLT.Text) < 1 Then LTDef1.Checked = False
        If LTDef2.Checked = True And Val(MaxLT.Text) < 2 Then LTDef1.Checked = True
        If LTDef3.Checked = True And Val(MaxLT.Text) < 3 Then LTDef1.Checked = True
        If LTDef4.Checked = True And Val(MaxLT.Text) < 4 Then LTDef1.Checked = True
        If LTDef5.Checked = True And Val(MaxLT.Text) < 5 Then LTDef1.Checked = True
        If LTDef6.Checked = True And Val(MaxLT.Text) < 6 Then LTDef1.Checked = True
        ' Columns are named LT1 to LT6 and LTG1 to LTG6, and Trim is needed because Str puts a
        ' leading space before positive numbers. With MaxLT 4, columns 1 to 4 are shown and 5 and
        ' 6 hidden in both grids.
        If Me.Visible = True Then
            ' Lestijden zichtbaar maken
            Dim i As Integer
            For i = 1 To 6
                If i <= Val(MaxLT.Text) Then
                    ABData.Columns("LT" & Trim(Str(i))).Visible = True
                    LSGrpGrid.Columns("LTG" & Trim(Str(i))).Visible = True
                Else
                    ABData.Columns("LT" & Trim(Str(i))).Visible = False
                    LSGrpGrid.Columns("LTG" & Trim(Str(i))).Visible = False
                End If
            Next
        End If
    End Sub

    Private Sub MaxAB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxAB.SelectedIndexChanged
        Dim item As Control = Nothing
        ' Tab pages whose name contains "Service2" are enabled only when MaxAB exceeds 120. This
        ' step runs even while the form is hidden.
        For Each item In Tabbladen.TabPages
            If InStr(item.Name, "Service2") <> 0 Then
                If Val(MaxAB.Text) > 120 Then
                    item.Enabled = True
                Else
                    item.Enabled = False
                End If
            End If
        Next
        If Me.Visible = True Then
            If ABData.RowCount > Val(MaxAB.Text) Then
                ' Answering No puts MaxAB back to the current ABData row count and stops before
                ' any row is touched.
                If MsgBox("Uitvoeren van deze wijziging zal verlies van data tot gevolg hebben!" & vbCrLf & "Wilt u doorgaan?", MsgBoxStyle.YesNo, "Waarschuwing") = MsgBoxResult.No Then
                    MaxAB.Text = ABData.RowCount.ToString
                    Exit Sub
                End If
            End If
            If ABData.RowCount > Val(MaxAB.Text) Then
' Rows are removed by the number in column 0, not by position. Removing one shifts later indices
' while the For bound stays fixed, so the scan restarts from the top via Delrow1 after each
' removal.
Delrow1:
                For i As Integer = 1 To ABData.RowCount
                    If Val(ABData.Item(0, i - 1).Value) > Val(MaxAB.Text) Then
                        ABData.Rows.RemoveAt(i - 1)
                        GoTo Delrow1
                    End If
                Next
            End If
            ' New rows are numbered with three digits; for example, growing from 5 to 8 rows adds
            ' "006", "007" and "008".
            If ABData.RowCount < Val(MaxAB.Text) Then
                Dim OldRowCount As Integer = ABData.RowCount
                ABData.RowCount = Val(MaxAB.Text)
                For i As Integer = OldRowCount + 1 To ABData.RowCount
                    ABData.Item(0, i - 1).Value = Format(i, "000")
                Next
            End If
            ' Setting RowCount again cuts off any rows that remain past the maximum whatever their
            ' numbers.
            ABData.RowCount = Val(MaxAB.Text)
            ' Val(...) / 5 is a Double, and assigning it to the Integer RowCount rounds it, so 60
            ' gives 12 rows and 32 gives 6.
            LSGrpGrid.RowCount = Val(MaxAB.Text) / 5
            For i As Integer = 1 To LSGrpGrid.RowCount
                LSGrpGrid.Item(0, i - 1).Value = i.ToString
            Next
            ' LastPage rises by one for every 30 items above 30, so 95 gives 3 and 240 gives 7.
            LastPage = 0
            If Val(MaxAB.Text) > 30 Then LastPage = 1
            If Val(MaxAB.Text) > 60 Then LastPage = 2
            If Val(MaxAB.Text) > 90 Then LastPage = 3
            If Val(MaxAB.Text) > 120 Then LastPage = 4
            If Val(MaxAB.Text) > 150 Then LastPage = 5
            If Val(MaxAB.Text) > 180 Then LastPage = 6
            If Val(MaxAB.Text) > 210 Then LastPage = 7
            ' Clears LokSelected for every index above the new maximum up to 240 before
            ' Main.CheckSelected is called.
            For i As Integer = Val(MaxAB.Text) + 1 To 240
                LokSelected(i) = False
            Next
            Main.CheckSelected()
        End If
    End Sub
#End Region

End Class
