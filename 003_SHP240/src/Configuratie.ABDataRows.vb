' Fixes the order of the ABData grid after the user sorts it on column 2 or 3, by re-sorting
' ascending with whole-row swaps and moving empty cells to the bottom. The context menus move the
' current row one place up or down by swapping cell values with its neighbour. When a menu opens,
' those move items are enabled or disabled based on the current row's position. The class also
' starts the NTP background worker when the clock picture is clicked, keeps focus off NTPSite, and
' reopens the shared serial port when RSPort changes.
Partial Public Class Configuratie
    Inherits System.Windows.Forms.Form

    '------------------------------------------------------------------------------
    ' Verwerken Sorteren ABData grid
    '------------------------------------------------------------------------------
    Private Sub SorteerOpLokNummer(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Re-sorts by the numeric value of column 2 (Val), so "10" follows "9". Each swap jumps
        ' back to label 10 and rescans from the top, so the loop only ends after a full pass with
        ' no swap. Example with "12", "", "3": Val("") is 0, so 12 and "" swap; the blank becomes
        ' "9999" and sinks past 12, then past 3; a last swap gives "3", "12", then the "9999" row,
        ' which is cleared again at the end.
        Dim i, j, k, l, LeegTussen As Integer
        Dim HulpString As String
        ' bij aflopend sorteren wordt er niets gedaan
        If ABData.SortOrder = SortOrder.Descending Then
            ' Descending order from the grid's own sort is kept as it is.
            Exit Sub
        End If
        'Lege velden op het einde zetten
10:     For k = 0 To ABData.RowCount - 2
20:         If ABData.Item(2, k).Value = "" Then ABData.Item(2, k).Value = "9999"
30:         If Val(ABData.Item(2, k).Value) > Val(ABData.Item(2, k + 1).Value) Then
40:             For l = 0 To ABData.ColumnCount - 1
50:                 HulpString = ABData.Item(l, k).Value
60:                 ABData.Item(l, k).Value = ABData.Item(l, k + 1).Value
70:                 ABData.Item(l, k + 1).Value = HulpString
80:             Next l
90:             GoTo 10
100:        End If
110:    Next k
        ' Lege velden herstellen
120:    For LeegTussen = 0 To ABData.RowCount - 1
130:        If ABData.Item(2, LeegTussen).Value = "9999" Then ABData.Item(2, LeegTussen).Value = Nothing
140:    Next
    End Sub

    '----------------------------------------------------------------------
    ' Verwerken Sorteren ABData grid omschrijving
    '-----------------------------------------------------------------------
    Private Sub SorteerOpLokOmschrijving(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Works the same way as the numeric version, but compares column 3 as text. Empty cells
        ' get the placeholder "zz!@#$%" so they sort after descriptions that compare lower. The
        ' placeholder is cleared back to Nothing afterwards.
        Dim j, k, l, LeegTussen As Integer
        Dim HulpString As String
        ' bij aflopend sorteren wordt er niets gedaan
        If ABData.SortOrder = SortOrder.Descending Then
            Exit Sub
        End If
        'Lege velden op het einde zetten
10:     For k = 0 To ABData.RowCount - 2
20:         If ABData.Item(3, k).Value = "" Then ABData.Item(3, k).Value = "zz!@#$%"
30:         If ABData.Item(3, k).Value > ABData.Item(3, k + 1).Value Then
40:             For l = 0 To ABData.ColumnCount - 1
50:                 HulpString = ABData.Item(l, k).Value
60:                 ABData.Item(l, k).Value = ABData.Item(l, k + 1).Value
70:                 ABData.Item(l, k + 1).Value = HulpString
80:             Next l
90:             GoTo 10
100:        End If
110:    Next k
120:    ' Lege velden herstellen
130:    For LeegTussen = 0 To ABData.RowCount - 1
140:        If ABData.Item(3, LeegTussen).Value = "zz!@#$%" Then ABData.Item(3, LeegTussen).Value = Nothing
150:    Next


    End Sub

    '------------------------------------------------------------------------------
    ' Bepaling van de sorteermethode voor kolom 2  en 4
    '------------------------------------------------------------------------------
    Private Sub ABData_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABData.Sorted

10:     If ABData.SortedColumn.Index = 2 Then SorteerOpLokNummer(sender, Nothing)
20:     If ABData.SortedColumn.Index = 3 Then SorteerOpLokOmschrijving(sender, Nothing)

    End Sub

    '------------------------------------------------------------------------------
    ' Verwerken van de Opties bij rechts muisklick
    '------------------------------------------------------------------------------
    Private Sub ABDataRegelomlaag2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABDataRegelomlaag2.Click

        Dim I As Integer
        ' The row swaps cell by cell, from column 0 to the last column, so every column moves
        ' together.
        I = ABData.CurrentRow.Index
        ' The last row has no row below it. With 5 rows, index 3 can swap with index 4, but index
        ' 4 exits here.
        If I > ABData.RowCount - 2 Then Exit Sub
10:     Dim l As Integer
20:     Dim StringHulp As String
30:     For l = 0 To ABData.ColumnCount - 1
40:         StringHulp = ABData.Item(l, I + 1).Value
50:         ABData.Item(l, I + 1).Value = ABData.Item(l, I).Value
60:         ABData.Item(l, I).Value = StringHulp
70:     Next l
80:     ABData.CurrentCell = ABData.Item(2, ABData.CurrentCell.RowIndex + 1)
    End Sub

    ''' <summary>
    ''' After the swap, the current cell moves to column 2 of the row it moved to, so the selection
    ''' follows the moved row.
    ''' </summary>
    Private Sub ABDataRegelOmhoog2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABDataRegelOmhoog2.Click
        Dim I As Integer

        I = ABData.CurrentRow.Index
        ' Row 0 has no row above it, so there is nothing to swap.
        If I < 1 Then Exit Sub
10:     Dim l As Integer
20:     Dim StringHulp As String
30:     For l = 0 To ABData.ColumnCount - 1
40:         StringHulp = ABData.Item(l, I).Value
50:         ABData.Item(l, I).Value = ABData.Item(l, I - 1).Value
60:         ABData.Item(l, I - 1).Value = StringHulp
70:     Next l
80:     ABData.CurrentCell = ABData.Item(2, ABData.CurrentCell.RowIndex - 1)

    End Sub

    ''' <summary>
    ''' The items in the three menus all call the same two swap routines. The sender is passed on
    ''' and the event arguments are dropped.
    ''' </summary>
    Private Sub ABDataRegelOmlaag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABDataRegelOmlaag.Click
        Call ABDataRegelomlaag2_Click(sender, Nothing)
    End Sub

    Private Sub ABDataRegelOmhoog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABDataRegelOmhoog.Click
        Call ABDataRegelOmhoog2_Click(sender, Nothing)
    End Sub

    Private Sub ABDataRegelOmlaag3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABDataRegelOmlaag3.Click
        Call ABDataRegelomlaag2_Click(sender, Nothing)
    End Sub

    Private Sub ABDataRegelOmhoog3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ABDataRegelOmhoog3.Click
        Call ABDataRegelOmhoog2_Click(sender, Nothing)
    End Sub

    ''' <summary>
    ''' Greys out the move items that would fail. Up is disabled on the first row and down on the
    ''' row with index RowCount - 1, which matches the guards in the swap routines.
    ''' </summary>
    Private Sub RMGridCheckBox_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RMGrid.Opening, RMCheckBox.Opening
        ' omhoog verplaatsen als mogelijk uitschakelen
        If ABData.CurrentRow.Index = 0 Then
            ABDataRegelOmhoog.Enabled = False
            ABDataRegelOmhoog2.Enabled = False
            ABDataRegelOmhoog3.Enabled = False
        Else
            ABDataRegelOmhoog.Enabled = True
            ABDataRegelOmhoog2.Enabled = True
            ABDataRegelOmhoog3.Enabled = True
        End If

        ' omlaag verplaatsen als mogelijk uitschakelen
        If ABData.CurrentRow.Index = ABData.RowCount - 1 Then
            ABDataRegelOmlaag.Enabled = False
            ABDataRegelomlaag2.Enabled = False
            ABDataRegelOmlaag3.Enabled = False
        Else
            ABDataRegelOmlaag.Enabled = True
            ABDataRegelomlaag2.Enabled = True
            ABDataRegelOmlaag3.Enabled = True
        End If
    End Sub

    Private Sub AtomClockPicture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AtomClockPicture.Click
        ' RunWorkerAsync throws if the worker is still running, so a repeated click while it is
        ' busy is ignored.
        If Main.NTPBackgroundWorker.IsBusy Then Exit Sub
        Main.NTPBackgroundWorker.RunWorkerAsync()
    End Sub

    Private Sub NTPSite_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NTPSite.GotFocus
        ' Focus is passed straight to Label22, so the NTPSite control never keeps focus for
        ' editing.
        Label22.Focus()
    End Sub

    Private Sub RSPort_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RSPort.SelectedIndexChanged
        ' While StartUpFlag is True, changes to the selection leave the port untouched.
        If StartUpFlag = True Then Exit Sub
        Dim lidataRx As String
        If RSPort.Text = "" Then
            Main.SerialPort1.Close()
        Else
            ' Any exception from closing, renaming or opening the port (for example, a port that
            ' is in use) is shown in a message box.
            Try
                ' The port is closed first because SerialPort does not allow PortName to change
                ' while the port is open.
                Main.SerialPort1.Close()
                Main.SerialPort1.PortName = RSPort.Text
                ' After opening, any bytes already waiting in the receive buffer are read out with
                ' ReadExisting.
                Main.SerialPort1.Open()
                'Open de seriele kommunicatie
                lidataRx = If(Main.SerialPort1.BytesToRead > 0, Main.SerialPort1.ReadExisting, "")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

End Class
