' Scans one card's twelve inputs over the serial link through Main and stores each reading in the
' shared AnalogDigital array. Readings outside the OpenLine to ShortLine window are flagged in
' ConfigError, and every reading is painted as a colored square on four picture boxes. Three
' draggable pointers set OpenLine, HookTreshHold and ShortLine, which both the scan check and the
' painting read, so a moved pointer changes the colors at the next Rackpaint. A slot still holding
' -100 after the wait following its request counts as no reply. Other handlers keep row 0 of the
' group description grid out of editing, limit the PIN box to digits and play a chosen sound file.
Imports Alvas.Audio
Imports System.IO.Ports
Imports System.Reflection
Partial Public Class Configuratie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The same button starts and stops a scan. With Autoscan unchecked one pass over the card is
    ''' made. With it checked the button reads "Stop" and passes repeat until ScanLoop is cleared.
    ''' </summary>
    Private Sub ScanOneCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScanOneCard.Click
        Dim CardNr As Integer = 0
        Dim GridRij As Integer
        Dim Controlesom As Integer = 0
        Dim Teller As Integer = 0
        Dim Herhaling As Boolean = False
        ' A second click arrives while a scan is running, during one of its DoEvents calls.
        ' Clearing ScanLoop here makes the running pass stop at its GoTo check once it finishes
        ' the current card.
        If ScanOneCard.Text = "Stop" Then
            ScanOneCard.Text = "Abonnee kaart uitlezen"
            ScanLoop = False
            Application.DoEvents()
            Exit Sub
        End If


        If Autoscan.Checked = True Then
            ScanLoop = True
            ScanOneCard.Text = "Stop"
        End If
        VoortGang.Visible = True

' Each pass reads CardAddress again, so changing it during autoscan moves the next pass to that
' card. Card N owns slots (N-1)*12+1 to N*12 of AnalogDigital and ConfigError; card 3 gives CardNr
' 25, so slots 25 to 36, which also become the progress bar range.
Start2:
        'Card address select to CardNr, in SendByte(1) Card Adres and in SendByte(4) Group address/Relay/Input/Output numer
        'Get Card offset
        CardNr = (CardAddress.Value - 1) * 12 + 1
        'Clear SendByte buffer
        Array.Clear(SendByte, 0, 13)
        VoortGang.Minimum = CardNr
        VoortGang.Maximum = CardNr + 11
        Teller = CardNr
        Dim Column As Integer
        For Column = 1 To 12
            '  Get digit
            AnalogDigital(Teller) = -100
            ' Frame: fixed &HAA and &H56 around the card address byte, the column number 1 to 12
            ' in byte 4, zeros in bytes 5 to 10, and a two-character checksum in bytes 11 and 12.
            SendByte(1) = &HAA
            SendByte(2) = My.Forms.Main.SetCardadres(CardAddress.Value)
            SendByte(3) = &H56
            SendByte(4) = Column
            SendByte(5) = &H0
            SendByte(6) = &H0
            SendByte(7) = &H0
            SendByte(8) = &H0
            SendByte(9) = &H0
            SendByte(10) = 0
            ' The checksum sums bytes 2 to 10 only; byte 1 is left out.
            Controlesom = Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10))
            Controlesom = Controlesom And &HFF
            ' Each nibble is Or'ed with &H30. For a sum of &H16B, masking gives &H6B, so byte 11
            ' is &H3B and byte 12 is &H36. Nibbles 10 to 15 become &H3A to &H3F, not the letters A
            ' to F.
            SendByte(11) = (Controlesom And &HF) Or &H30
            SendByte(12) = ((Controlesom >> 4) And &HF) Or &H30
            Controlesom = &H0
            Application.DoEvents()
            ' A "BAD" result only sets TXerror; the column is still waited for and evaluated.
            If My.Forms.Main.SendData() = "BAD" Then
                TXerror = True
            End If
            VoortGang.Value = Teller
            VoortGang.Refresh()
            My.Forms.Main.WaitDoevents(75)
            ' Each column gets one retry. If the slot is still -100 after the wait, Teller and
            ' Column step back so the For loop sends the same request again, and Herhaling=True
            ' marks that pass as the retry. The retry pass resets Herhaling, so its result is
            ' evaluated even if it is still -100. A column is never sent more than twice.
            If Herhaling = False Then
                If AnalogDigital(Teller) = -100 Then
                    Teller = Teller - 1
                    Column = Column - 1
                    Herhaling = True
                End If
            Else
                Herhaling = False
            End If
            Application.DoEvents()
            ' An exception from a grid lookup, such as a row past the end of the grid, is
            ' swallowed and leaves that slot's ConfigError as it was.
            Try
                If Herhaling = False Then
                    ' Columns 1 to 10 map to ABData rows, ten per card; columns 11 and 12 map to
                    ' LSGrpGrid rows, two per card. For example, card 2 column 4 is ABData row 13,
                    ' and card 2 column 12 is LSGrpGrid row 3. A reading is an error only when its
                    ' row is active and the value is below OpenLine or above ShortLine.
                    If Column <= 10 Then
                        GridRij = (Column - 1) + 10 * (CardAddress.Value - 1)
                        If (AnalogDigital(Teller) < OpenLine Or AnalogDigital(Teller) > ShortLine) And ABData.Item("AbActive", GridRij).Value = True Then
                            ConfigError(Teller) = True
                        Else
                            ConfigError(Teller) = False
                        End If
                    Else
                        GridRij = (Column - 11) + 2 * (CardAddress.Value - 1)
                        If (AnalogDigital(Teller) < OpenLine Or AnalogDigital(Teller) > ShortLine) And LSGrpGrid.Item("GRActive", GridRij).Value = True Then
                            ConfigError(Teller) = True
                        Else
                            ConfigError(Teller) = False
                        End If
                    End If
                End If
            Catch ex As Exception
            End Try
            ' On a retry pass Teller was stepped back one, so this increment returns it to the
            ' same slot. Teller and Column therefore always move together.
            Teller = Teller + 1
        Next
        My.Forms.Main.WaitDoevents(100)
        ' Rackpaint redraws all four boxes from AnalogDigital, not only the card just scanned.
        Rackpaint()
        If My.Forms.Main.SerialPort1.IsOpen = True Then My.Forms.Main.SerialPort1.DiscardOutBuffer()
        ' This gives a pending Stop click the chance to clear ScanLoop before the loop check
        ' below.
        Application.DoEvents()
        If ScanLoop = True Then GoTo Start2
        VoortGang.Visible = False
    End Sub


    ''' <summary>
    ''' Paints four boxes of 72 squares each, six cards per box: box 1 holds cards 1 to 6 (slots 1
    ''' to 72), box 2 cards 7 to 12, box 3 cards 13 to 18, box 4 cards 19 to 24. A square is white
    ''' up to OpenLine, green up to HookTreshHold, lime up to ShortLine, red above that and black at
    ''' -100. Negative values other than -100 stay unfilled. Values of 0 and up are also printed
    ''' right-aligned to three characters beside the square.
    ''' </summary>
    Sub Rackpaint()
        Dim WaardeFont As Font = New Font("Arial", 8)
        Dim KopFont As Font = New Font("Microsoft Sans Serif", 7)
        Dim WaardeBrush As New System.Drawing.SolidBrush(Color.Black)
        Dim KopBrush As New System.Drawing.SolidBrush(Color.Blue)
        Dim SlotNr As Integer = 0
        Dim Tekenvlak As Graphics
        Dim buttonPen As Pen = New Pen(System.Drawing.Color.Black, 1)
        Dim Ycord As Integer
        Dim Xcord As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer

        '
        ' Fill pictures
        '
        SlotNr = 11
        ' Refresh repaints the box first and so wipes what the last call drew, because drawing
        ' done through CreateGraphics is not kept by the control.
        PictureBox1.Refresh()
        Tekenvlak = PictureBox1.CreateGraphics()
        Tekenvlak.DrawString("CPU", KopFont, KopBrush, 45, 6)
        Tekenvlak.DrawString("TEL", KopFont, KopBrush, 81, 6)
        Tekenvlak.DrawString("AMP", KopFont, KopBrush, 117, 6)
        Tekenvlak.DrawString("AB6", KopFont, KopBrush, 153, 6)
        Tekenvlak.DrawString("AB5", KopFont, KopBrush, 189, 6)
        Tekenvlak.DrawString("AB4", KopFont, KopBrush, 225, 6)
        Tekenvlak.DrawString("AB3", KopFont, KopBrush, 261, 6)
        Tekenvlak.DrawString("AB2", KopFont, KopBrush, 297, 6)
        Tekenvlak.DrawString("AB1", KopFont, KopBrush, 333, 6)
        Tekenvlak.DrawString("AMP", KopFont, KopBrush, 369, 6)

        ' New Speaker/Relays Layout
        For m = 330 To 150 Step -36
            For n = 45 To 210 Step 14
                ' Jumping n from 73 to 84 gives 12 rows: 45, 59, then 84 to 210 in steps of 14.
                ' This leaves a wider gap after the second row.
                If n = 73 Then
                    n += 11 'Hier tussen in springen
                End If
                Dim Rec As System.Drawing.Rectangle = New Rectangle(m, n, 8, 8)
                If AnalogDigital(SlotNr) >= 0 And AnalogDigital(SlotNr) <= OpenLine Then  'Open
                    Tekenvlak.FillRectangle(Brushes.White, Rec)
                End If
                If AnalogDigital(SlotNr) > OpenLine And AnalogDigital(SlotNr) <= HookTreshHold Then ' Hook
                    Tekenvlak.FillRectangle(Brushes.Green, Rec)
                End If
                If AnalogDigital(SlotNr) > HookTreshHold And AnalogDigital(SlotNr) <= ShortLine Then 'Short Relay
                    Tekenvlak.FillRectangle(Brushes.Lime, Rec)
                End If
                If AnalogDigital(SlotNr) > ShortLine Then   'Short Speaker
                    Tekenvlak.FillRectangle(Brushes.Red, Rec)
                End If

                If AnalogDigital(SlotNr) = -100 Then        'No Reply
                    Tekenvlak.FillRectangle(Brushes.Black, Rec)
                End If

                Tekenvlak.DrawRectangle(buttonPen, Rec)
                If AnalogDigital(SlotNr) >= 0 Then
                    Tekenvlak.DrawString(RSet(AnalogDigital(SlotNr), 3), WaardeFont, WaardeBrush, m + 9, n - 2)

                End If

                ' Each column shows a card's slots 11 and 12 first, then 1 to 10. Starting at 11,
                ' the wrap from 13 back to 1 walks card 1 as 11, 12, 1 to 10 and ends at 11.
                ' Adding 12 below gives 23, so card 2 runs 23, 24, 13 to 22. These wrap checks
                ' cover only cards 1 to 6.
                SlotNr = SlotNr + 1
                If SlotNr = 13 Then SlotNr = 1
                If SlotNr = 25 Then SlotNr = 13
                If SlotNr = 37 Then SlotNr = 25
                If SlotNr = 49 Then SlotNr = 37
                If SlotNr = 61 Then SlotNr = 49
                If SlotNr = 73 Then SlotNr = 61
            Next
            SlotNr = SlotNr + 12
        Next

        ' New VAST 501 Layout
        SlotNr = 83
        ' Box 2 starts at 83, which is card 7's slot 11. The wraps below walk slots 73 to 144 in
        ' the same order as box 1. This box and the next two carry only the AMP and AB headers.
        PictureBox2.Refresh()
        Tekenvlak = PictureBox2.CreateGraphics()

        Tekenvlak.DrawString("AMP", KopFont, KopBrush, 117, 6)
        Tekenvlak.DrawString("AB6", KopFont, KopBrush, 153, 6)
        Tekenvlak.DrawString("AB5", KopFont, KopBrush, 189, 6)
        Tekenvlak.DrawString("AB4", KopFont, KopBrush, 225, 6)
        Tekenvlak.DrawString("AB3", KopFont, KopBrush, 261, 6)
        Tekenvlak.DrawString("AB2", KopFont, KopBrush, 297, 6)
        Tekenvlak.DrawString("AB1", KopFont, KopBrush, 333, 6)
        Tekenvlak.DrawString("AMP", KopFont, KopBrush, 369, 6)


        For l = 330 To 150 Step -36
            For k = 45 To 210 Step 14
                If k = 73 Then
                    k += 11 'Hier tussen in springen
                End If
                Dim Rec As System.Drawing.Rectangle = New Rectangle(l, k, 8, 8)
                If AnalogDigital(SlotNr) >= 0 And AnalogDigital(SlotNr) <= OpenLine Then  'Open
                    Tekenvlak.FillRectangle(Brushes.White, Rec)
                End If
                If AnalogDigital(SlotNr) > OpenLine And AnalogDigital(SlotNr) <= HookTreshHold Then ' Hook
                    Tekenvlak.FillRectangle(Brushes.Green, Rec)
                End If
                If AnalogDigital(SlotNr) > HookTreshHold And AnalogDigital(SlotNr) <= ShortLine Then 'Short Relay
                    Tekenvlak.FillRectangle(Brushes.Lime, Rec)
                End If
                If AnalogDigital(SlotNr) > ShortLine Then   'Short Speaker
                    Tekenvlak.FillRectangle(Brushes.Red, Rec)
                End If

                If AnalogDigital(SlotNr) = -100 Then        'No Reply
                    Tekenvlak.FillRectangle(Brushes.Black, Rec)
                End If

                Tekenvlak.DrawRectangle(buttonPen, Rec)
                If AnalogDigital(SlotNr) >= 0 Then
                    Tekenvlak.DrawString(RSet(AnalogDigital(SlotNr), 3), WaardeFont, WaardeBrush, l + 9, k - 2)
                End If

                SlotNr = SlotNr + 1
                If SlotNr = 85 Then SlotNr = 73
                If SlotNr = 97 Then SlotNr = 85
                If SlotNr = 109 Then SlotNr = 97
                If SlotNr = 121 Then SlotNr = 109
                If SlotNr = 133 Then SlotNr = 121
                If SlotNr = 145 Then SlotNr = 133
            Next
            SlotNr = SlotNr + 12
        Next

        ' New telphone module
        SlotNr = 155
        ' Box 3 starts at 155, which is card 13's slot 11, and covers slots 145 to 216.
        PictureBox3.Refresh()
        Tekenvlak = PictureBox3.CreateGraphics()

        Tekenvlak.DrawString("AMP", KopFont, KopBrush, 117, 6)
        Tekenvlak.DrawString("AB6", KopFont, KopBrush, 153, 6)
        Tekenvlak.DrawString("AB5", KopFont, KopBrush, 189, 6)
        Tekenvlak.DrawString("AB4", KopFont, KopBrush, 225, 6)
        Tekenvlak.DrawString("AB3", KopFont, KopBrush, 261, 6)
        Tekenvlak.DrawString("AB2", KopFont, KopBrush, 297, 6)
        Tekenvlak.DrawString("AB1", KopFont, KopBrush, 333, 6)
        Tekenvlak.DrawString("AMP", KopFont, KopBrush, 369, 6)


        For m = 330 To 150 Step -36
            For n = 45 To 210 Step 14
                If n = 73 Then
                    n += 11 'Hier tussen in springen
                End If
                Dim Rec As System.Drawing.Rectangle = New Rectangle(m, n, 8, 8)
                If AnalogDigital(SlotNr) >= 0 And AnalogDigital(SlotNr) <= OpenLine Then  'Open
                    Tekenvlak.FillRectangle(Brushes.White, Rec)
                End If
                If AnalogDigital(SlotNr) > OpenLine And AnalogDigital(SlotNr) <= HookTreshHold Then ' Hook
                    Tekenvlak.FillRectangle(Brushes.Green, Rec)
                End If
                If AnalogDigital(SlotNr) > HookTreshHold And AnalogDigital(SlotNr) <= ShortLine Then 'Short Relay
                    Tekenvlak.FillRectangle(Brushes.Lime, Rec)
                End If
                If AnalogDigital(SlotNr) > ShortLine Then   'Short Speaker
                    Tekenvlak.FillRectangle(Brushes.Red, Rec)
                End If

                If AnalogDigital(SlotNr) = -100 Then        'No Reply
                    Tekenvlak.FillRectangle(Brushes.Black, Rec)
                End If

                Tekenvlak.DrawRectangle(buttonPen, Rec)
                If AnalogDigital(SlotNr) >= 0 Then
                    Tekenvlak.DrawString(RSet(AnalogDigital(SlotNr), 3), WaardeFont, WaardeBrush, m + 9, n - 2)
                End If


                SlotNr = SlotNr + 1
                If SlotNr = 157 Then SlotNr = 145
                If SlotNr = 169 Then SlotNr = 157
                If SlotNr = 181 Then SlotNr = 169
                If SlotNr = 193 Then SlotNr = 181
                If SlotNr = 205 Then SlotNr = 193
                If SlotNr = 217 Then SlotNr = 205
            Next
            SlotNr = SlotNr + 12
        Next


        ' New Amplifiers Layout
        SlotNr = 227
        ' Box 4 starts at 227, which is card 19's slot 11, and covers slots 217 to 288.
        PictureBox4.Refresh()
        Tekenvlak = PictureBox4.CreateGraphics()

        Tekenvlak.DrawString("AMP", KopFont, KopBrush, 117, 6)
        Tekenvlak.DrawString("AB6", KopFont, KopBrush, 153, 6)
        Tekenvlak.DrawString("AB5", KopFont, KopBrush, 189, 6)
        Tekenvlak.DrawString("AB4", KopFont, KopBrush, 225, 6)
        Tekenvlak.DrawString("AB3", KopFont, KopBrush, 261, 6)
        Tekenvlak.DrawString("AB2", KopFont, KopBrush, 297, 6)
        Tekenvlak.DrawString("AB1", KopFont, KopBrush, 333, 6)
        Tekenvlak.DrawString("AMP", KopFont, KopBrush, 369, 6)


        For Xcord = 330 To 150 Step -36
            For Ycord = 45 To 210 Step 14
                If Ycord = 73 Then
                    Ycord += 11 'Hier tussen in springen
                End If
                Dim Rec As System.Drawing.Rectangle = New Rectangle(Xcord, Ycord, 8, 8)
                If AnalogDigital(SlotNr) >= 0 And AnalogDigital(SlotNr) <= OpenLine Then  'Open
                    Tekenvlak.FillRectangle(Brushes.White, Rec)
                End If
                If AnalogDigital(SlotNr) > OpenLine And AnalogDigital(SlotNr) <= HookTreshHold Then ' Hook
                    Tekenvlak.FillRectangle(Brushes.Green, Rec)
                End If
                If AnalogDigital(SlotNr) > HookTreshHold And AnalogDigital(SlotNr) <= ShortLine Then 'Short Relay
                    Tekenvlak.FillRectangle(Brushes.Lime, Rec)
                End If
                If AnalogDigital(SlotNr) > ShortLine Then   'Short Speaker
                    Tekenvlak.FillRectangle(Brushes.Red, Rec)
                End If

                If AnalogDigital(SlotNr) = -100 Then        'No Reply
                    Tekenvlak.FillRectangle(Brushes.Black, Rec)
                End If

                Tekenvlak.DrawRectangle(buttonPen, Rec)
                If AnalogDigital(SlotNr) >= 0 Then
                    Tekenvlak.DrawString(RSet(AnalogDigital(SlotNr), 3), WaardeFont, WaardeBrush, Xcord + 9, Ycord - 2)
                End If


                SlotNr = SlotNr + 1
                If SlotNr = 229 Then SlotNr = 217
                If SlotNr = 241 Then SlotNr = 229
                If SlotNr = 253 Then SlotNr = 241
                If SlotNr = 265 Then SlotNr = 253
                If SlotNr = 277 Then SlotNr = 265
                If SlotNr = 289 Then SlotNr = 277
            Next
            SlotNr = SlotNr + 12
        Next
    End Sub
    ''' <summary>
    ''' Enter is swallowed and moves focus to Label22 instead. Any other key gets through only if it
    ''' is a digit or a control character such as Backspace.
    ''' </summary>
    Private Sub Wachtwoord_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PIN.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            Label22.Focus()

        End If
        If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar)) Then
            e.Handled = True

        End If
    End Sub


    ''' <summary>
    ''' Row 0 and column 0 are not editing targets, so a click there moves the current cell to
    ''' column 1 of row 1. The Trys cover a grid holding only row 0, when that cell does not exist.
    ''' </summary>
    Private Sub GrpDescrpGrid_CellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrpDescrpGrid.CellMouseDown
        If e.RowIndex = 0 Then
            GrpDescrpGrid.EndEdit()

            Try
                GrpDescrpGrid.CurrentCell = GrpDescrpGrid.Item(1, 1)
            Catch ex As Exception
            End Try

        End If
        If e.ColumnIndex = 0 Then
            GrpDescrpGrid.EndEdit()
            Try
                GrpDescrpGrid.CurrentCell = GrpDescrpGrid.Item(1, 1)
            Catch ex As Exception
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Repeats the mouse-down move to cell (1,1) on release, but without ending an edit.
    ''' </summary>
    Private Sub GrpDescrpGrid_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrpDescrpGrid.CellMouseUp
        If e.RowIndex = 0 Then
            Try
                GrpDescrpGrid.CurrentCell = GrpDescrpGrid.Item(1, 1)
            Catch ex As Exception
            End Try
        End If
        If e.ColumnIndex = 0 Then
            Try
                GrpDescrpGrid.CurrentCell = GrpDescrpGrid.Item(1, 1)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Delete empties the current cell on any row below row 0. Up is blocked on row 1 so the
    ''' keyboard cannot reach row 0, and Left and Right are always blocked, so keys move only up and
    ''' down within a column.
    ''' </summary>
    Private Sub GrpDescrpGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrpDescrpGrid.KeyDown
        If GrpDescrpGrid.CurrentCell.RowIndex > 0 Then
            If e.KeyCode = Keys.Delete Then
                GrpDescrpGrid.Item(GrpDescrpGrid.CurrentCell.ColumnIndex, GrpDescrpGrid.CurrentCell.RowIndex).Value = ""
            End If
        End If
        If e.KeyCode = Keys.Up And GrpDescrpGrid.CurrentCell.RowIndex = 1 Then
            e.SuppressKeyPress = True
        End If

        If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Then
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' The grid is read-only while it holds only row 0 and editable once any further row exists;
    ''' RowsRemoved below applies the same rule.
    ''' </summary>
    Private Sub GrpDescrpGrid_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles GrpDescrpGrid.RowsAdded
        If GrpDescrpGrid.RowCount = 1 Then
            GrpDescrpGrid.ReadOnly = True
        Else
            GrpDescrpGrid.ReadOnly = False
        End If

    End Sub

    Private Sub GrpDescrpGrid_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles GrpDescrpGrid.RowsRemoved
        If GrpDescrpGrid.RowCount = 1 Then
            GrpDescrpGrid.ReadOnly = True
        Else
            GrpDescrpGrid.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Setting CurrentCell raises SelectionChanged again, but the row is then 1, so no further move
    ''' follows. With only row 0 present, nothing moves because cell (1,1) does not exist.
    ''' </summary>
    Private Sub GrpDescrpGrid_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrpDescrpGrid.SelectionChanged
        If GrpDescrpGrid.RowCount > 1 Then
            If GrpDescrpGrid.CurrentCellAddress.Y = 0 Then
                GrpDescrpGrid.CurrentCell = GrpDescrpGrid.Item(1, 1)
            End If
        End If
    End Sub


    ''' <summary>
    ''' The value box shows the current OpenLine while the pointer is held and is hidden again on
    ''' release.
    ''' </summary>
    Private Sub PointerLow_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PointerLow.MouseDown
        ViewValueTxt.Visible = True
        ViewValueTxt.Text = OpenLine
    End Sub
    Private Sub PointerLow_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PointerLow.MouseUp
        ViewValueTxt.Visible = False
    End Sub
    Private Sub PointerLow_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PointerLow.MouseMove
        ' The cursor's screen X minus the form's Left minus 24 is the position compared here; the
        ' pointer's new Left is that minus the panel's Left. The guards skip the move instead of
        ' clamping, so a fast drag past a limit leaves the pointer at the last accepted spot.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ViewValueTxt.Left = PointerLow.Left + 20
            ViewValueTxt.Top = PointerLow.Top + 18
            ' Together these guards keep Left at least Ruler.Left + 6, so OpenLine never goes
            ' below 0. They also keep the pointer at or left of PointerMiddle and at least 10
            ' pixels left of PointerHigh.
            If System.Windows.Forms.Cursor.Position.X - Me.Left - 30 < MultiSliderPanel.Left + Ruler.Left Then Exit Sub
            If System.Windows.Forms.Cursor.Position.X - Me.Left - 24 > MultiSliderPanel.Left + PointerMiddle.Left Then Exit Sub
            If System.Windows.Forms.Cursor.Position.X - Me.Left - 24 > MultiSliderPanel.Left + PointerHigh.Left - 10 Then Exit Sub

            PointerLow.Left = System.Windows.Forms.Cursor.Position.X - Me.Left - 24 - MultiSliderPanel.Left
            ViewValueTxt.Text = PointerLow.Left - Ruler.Left - 6
            ' Threshold equals pointer Left minus Ruler.Left minus 6. With Ruler.Left 10 and
            ' pointer Left 60, OpenLine becomes 44. The middle and high pointers use the same
            ' formula.
            OpenLine = PointerLow.Left - Ruler.Left - 6
        End If
    End Sub

    Private Sub PointerMiddle_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PointerMiddle.MouseDown
        ViewValueTxt.Visible = True
        ViewValueTxt.Text = HookTreshHold
    End Sub
    Private Sub PointerMiddle_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PointerMiddle.MouseUp
        ViewValueTxt.Visible = False
    End Sub
    Private Sub PointerMiddle_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PointerMiddle.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ViewValueTxt.Left = PointerMiddle.Left + 20
            ViewValueTxt.Top = PointerMiddle.Top + 18
            ' The middle pointer stays between the low and high pointers, so HookTreshHold stays
            ' between OpenLine and ShortLine. Rackpaint's green and lime bands rely on that order.
            If System.Windows.Forms.Cursor.Position.X - Me.Left - 24 < MultiSliderPanel.Left + PointerLow.Left Then Exit Sub
            If System.Windows.Forms.Cursor.Position.X - Me.Left - 24 > MultiSliderPanel.Left + PointerHigh.Left Then Exit Sub
            PointerMiddle.Left = System.Windows.Forms.Cursor.Position.X - Me.Left - 24 - MultiSliderPanel.Left
            ViewValueTxt.Text = PointerMiddle.Left - Ruler.Left - 6
            HookTreshHold = PointerMiddle.Left - Ruler.Left - 6
        End If
    End Sub

    Private Sub PointerHigh_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PointerHigh.MouseDown
        ViewValueTxt.Visible = True
        ViewValueTxt.Text = ShortLine
    End Sub
    Private Sub PointerHigh_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PointerHigh.MouseUp
        ViewValueTxt.Visible = False
    End Sub
    Private Sub PointerHigh_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PointerHigh.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ViewValueTxt.Left = PointerHigh.Left + 20
            ViewValueTxt.Top = PointerHigh.Top + 18

            If System.Windows.Forms.Cursor.Position.X - Me.Left - 24 < MultiSliderPanel.Left + PointerMiddle.Left Then Exit Sub
            ' These limits keep Left between Ruler.Left + 16 and Ruler.Left + 261, so ShortLine
            ' stays between 10 and 255.
            If System.Windows.Forms.Cursor.Position.X - Me.Left - 24 > MultiSliderPanel.Left + Ruler.Left + 255 + 6 Then Exit Sub
            If System.Windows.Forms.Cursor.Position.X - Me.Left - 24 < MultiSliderPanel.Left + Ruler.Left + 16 Then Exit Sub
            PointerHigh.Left = System.Windows.Forms.Cursor.Position.X - Me.Left - 24 - MultiSliderPanel.Left
            ViewValueTxt.Text = PointerHigh.Left - Ruler.Left - 6
            ShortLine = PointerHigh.Left - Ruler.Left - 6
        End If

    End Sub
    ''' <summary>
    ''' Play is enabled only while a file name is entered; PreTone below uses the same rule for its
    ''' play button.
    ''' </summary>
    Private Sub WRTbestand_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WRTbestand.TextChanged
        If WRTbestand.Text = "" Then
            WRTplay.Enabled = False
        Else
            WRTplay.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Unmutes ConfigSound, stops any running playback, waits through WaitDoevents(100), sets the
    ''' volume, then plays WRTbestand on the sound card chosen by list index. Any error, including
    ''' one from PlayStart, is swallowed by the outer Catch, so a failed play shows no message.
    ''' </summary>
    Private Sub WRTplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WRTplay.Click
        ConfigSound.SetMuted(False)
        Try
            My.Forms.Main.PlayAudio.PlayStop()
            My.Forms.Main.WaitDoevents(100)
            ' Each "Cannot Set Volume" raises the slider one step and tries again. The loop ends
            ' on success, on any other error or when the slider reaches GetMax, leaving the slider
            ' at the level tried last.
            While True
                Try
                    ConfigSound.SetVolume(WRTrack.Value)
                    Exit While
                Catch ex As Exception
                    If ex.Message = "Cannot Set Volume" Then
                        WRTrack.Value += 1
                    Else
                        Exit While
                    End If
                    If WRTrack.Value >= ConfigSound.GetMax Then Exit While
                End Try
            End While
            My.Forms.Main.PlayAudio.PlayStart(WRTbestand.Text, SoundcardComboBox.SelectedIndex, 16000)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' PreTonePlay is enabled only while PreTone holds text.
    ''' </summary>
    Private Sub PreTone_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreTone.TextChanged
        If PreTone.Text = "" Then
            PreTonePlay.Enabled = False
        Else
            PreTonePlay.Enabled = True
        End If
    End Sub

End Class
