' Handles the configuration form's sound previews, grid row clipboard, numeric input filters and a
' count histogram. Each preview handler follows the same path: it stops current playback, waits,
' applies the volume from its trackbar, then starts the tone file named in a text box on the
' selected sound card. Cut, copy and paste choose ABData or LSGrpGrid by the selected tab, and
' pass row values through the shared KopieABRegel and KopieABGrpRegel arrays. PaintNTTGraph can
' first fill NTTTelling with counts read through SerCardBits, then draws them as 256 bars, while
' the mouse handlers show the counts around the pointer.
Partial Public Class Configuratie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stops playback and waits 100 before starting, so the new tone does not overlap the old one.
    ''' If SetVolume fails with the exact message "Cannot Set Volume", the trackbar is raised by one
    ''' and the call is retried. The raised value stays on the trackbar. Any exception from stopping
    ''' or starting is swallowed, so a bad file path just plays nothing.
    ''' </summary>
    Private Sub PreTonePlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreTonePlay.Click

        Try
            Main.PlayAudio.PlayStop()
            Main.WaitDoevents(100)

            While 1
                Try
                    SetVolume(GrpTrack.Value)
                    Exit While
                Catch ex As Exception
                    ' Only that exact message leads to a retry; any other exception ends the loop
                    ' and playback still starts at whatever volume is current.
                    If ex.Message = "Cannot Set Volume" Then GrpTrack.Value += 1 Else Exit While
                    ' The check runs after the increment, so the top value is never tried: with
                    ' GetMax() = 10 and a failure at 9, the value becomes 10 and the loop exits
                    ' without calling SetVolume(10).
                    If GrpTrack.Value >= GetMax() Then Exit While
                End Try
            End While

            With PreTone
                ' The text box content is passed as the file to play, with the sound card's list
                ' index and 16000 as given.
                Main.PlayAudio.PlayStart(.Text, SoundcardComboBox.SelectedIndex, 16000)
            End With

        Catch

        End Try


    End Sub

    Private Sub CallTone_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CallTone.TextChanged

        ' The play button is enabled only while a tone is filled in, so an empty path cannot be
        ' started from the button.
        If CallTone.Text = "" Then CallTonePlay.Enabled = False Else CallTonePlay.Enabled = True

    End Sub

    ''' <summary>
    ''' Same stop, volume-retry and start sequence as the pre-tone preview, using LokTrack for
    ''' volume and CallTone as the file.
    ''' </summary>
    Private Sub CallTonePlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CallTonePlay.Click

        Try
            Main.PlayAudio.PlayStop()
            Main.WaitDoevents(100)

            While 1
                Try
                    SetVolume(LokTrack.Value)
                    Exit While
                Catch ex As Exception
                    If ex.Message = "Cannot Set Volume" Then LokTrack.Value += 1 Else Exit While
                    If LokTrack.Value >= GetMax() Then Exit While
                End Try
            End While

            With CallTone
                Main.PlayAudio.PlayStart(.Text, SoundcardComboBox.SelectedIndex, 16000)
            End With

        Catch

        End Try


    End Sub

    Private Sub SecondAlarm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SecondAlarm.TextChanged

        If SecondAlarm.Text = "" Then SecondAlarmPlay.Enabled = False Else SecondAlarmPlay.Enabled = True

    End Sub

    ''' <summary>
    ''' Same sequence again, with SecondAlarmTrack for volume and SecondAlarm as the file.
    ''' </summary>
    Private Sub SecondAlarmPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondAlarmPlay.Click

        Try
            Main.PlayAudio.PlayStop()
            Main.WaitDoevents(100)

            While 1
                Try
                    SetVolume(SecondAlarmTrack.Value)
                    Exit While
                Catch ex As Exception
                    If ex.Message = "Cannot Set Volume" Then SecondAlarmTrack.Value += 1 Else Exit While
                    If SecondAlarmTrack.Value >= GetMax() Then Exit While
                End Try
            End While

            With SecondAlarm
                Main.PlayAudio.PlayStart(.Text, SoundcardComboBox.SelectedIndex, 16000)
            End With

        Catch

        End Try


    End Sub

    ''' <summary>
    ''' Shared by the six LT preview buttons. The digit in the button name picks both the trackbar
    ''' and the text box, so every button must be named "LT&lt;n&gt;PrePlay".
    ''' </summary>
    Private Sub LTPrePlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LT1PrePlay.Click, LT2PrePlay.Click, LT3PrePlay.Click, LT4PrePlay.Click, LT5PrePlay.Click, LT6PrePlay.Click

        Dim Index As String
        Dim Nr As Integer

        ' Character 3 of the name is the digit: "LT4PrePlay" gives Index "4" and Nr 4. Index
        ' builds the control name, and Nr selects the trackbar.
        Index = Mid(sender.name, 3, 1)
        Nr = Val(Mid(sender.name, 3, 1))

        Try
            Main.PlayAudio.PlayStop()
            Main.WaitDoevents(100)

            ' Each case repeats the volume-retry loop on its own trackbar. A digit outside 1 to 6
            ' sets no volume but still tries to play.
            Select Case Nr
                Case 1
                    While 1
                        Try
                            SetVolume(LT1Track.Value)
                            Exit While
                        Catch ex As Exception
                            If ex.Message = "Cannot Set Volume" Then LT1Track.Value += 1 Else Exit While
                            If LT1Track.Value >= GetMax() Then Exit While
                        End Try
                    End While
                Case 2
                    While 1
                        Try
                            SetVolume(LT2Track.Value)
                            Exit While
                        Catch ex As Exception
                            If ex.Message = "Cannot Set Volume" Then LT2Track.Value += 1 Else Exit While
                            If LT2Track.Value >= GetMax() Then Exit While
                        End Try
                    End While
                Case 3
                    While 1
                        Try
                            SetVolume(LT3Track.Value)
                            Exit While
                        Catch ex As Exception
                            If ex.Message = "Cannot Set Volume" Then LT3Track.Value += 1 Else Exit While
                            If LT3Track.Value >= GetMax() Then Exit While
                        End Try
                    End While
                Case 4
                    While 1
                        Try
                            SetVolume(LT4Track.Value)
                            Exit While
                        Catch ex As Exception
                            If ex.Message = "Cannot Set Volume" Then LT4Track.Value += 1 Else Exit While
                            If LT4Track.Value >= GetMax() Then Exit While
                        End Try
                    End While
                Case 5
                    While 1
                        Try
                            SetVolume(LT5Track.Value)
                            Exit While
                        Catch ex As Exception
                            If ex.Message = "Cannot Set Volume" Then LT5Track.Value += 1 Else Exit While
                            If LT5Track.Value >= GetMax() Then Exit While
                        End Try
                    End While
                Case 6
                    While 1
                        Try
                            SetVolume(LT6Track.Value)
                            Exit While
                        Catch ex As Exception
                            If ex.Message = "Cannot Set Volume" Then LT6Track.Value += 1 Else Exit While
                            If LT6Track.Value >= GetMax() Then Exit While
                        End Try
                    End While
            End Select

            ' Looks the text box up by name inside LTTonen, for example "LTToon4". A missing
            ' control throws, and the outer Catch swallows it.
            With LTTonen.Controls("LTToon" & Index)
                Main.PlayAudio.PlayStart(.Text, SoundcardComboBox.SelectedIndex, 16000)
            End With

        Catch

        End Try

    End Sub

    Private Sub MaxAB_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxAB.TextUpdate

        ' Anything typed is replaced by the grid's row count, so the box always shows
        ' ABData.RowCount.
        MaxAB.Text = ABData.RowCount

    End Sub

    Private Sub MaxGrp_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxGrp.TextUpdate

        ' Likewise forces the box to GrpDescrpGrid.RowCount.
        MaxGrp.Text = GrpDescrpGrid.RowCount

    End Sub

    Private Sub MaxLT_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxLT.TextUpdate

        ' The checks run from 1 to 6 and each later match overwrites the earlier one, so the
        ' highest enabled LTDef wins. If none is enabled, the text is left unchanged.
        If LTDef1.Enabled = True Then MaxLT.Text = 1
        If LTDef2.Enabled = True Then MaxLT.Text = 2
        If LTDef3.Enabled = True Then MaxLT.Text = 3
        If LTDef4.Enabled = True Then MaxLT.Text = 4
        If LTDef5.Enabled = True Then MaxLT.Text = 5
        If LTDef6.Enabled = True Then MaxLT.Text = 6

    End Sub

    Private Sub LTToon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LTToon1.TextChanged, LTToon2.TextChanged, LTToon3.TextChanged, LTToon4.TextChanged, LTToon5.TextChanged, LTToon6.TextChanged

        Dim Index As String

        ' Character 7 of "LTToon3" is "3", which is used to find the matching "LT3PrePlay" button.
        Index = Mid(sender.name, 7, 1)

        If LTTonen.Controls("LTToon" & Index).Text = "" Then LTTonen.Controls("LT" & Index & "PrePlay").Enabled = False Else LTTonen.Controls("LT" & Index & "PrePlay").Enabled = True

    End Sub

    Private Sub Alarm2Actief_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Alarm2TimerActief.CheckedChanged

        ' The alarm time can only be edited while the timer checkbox is ticked.
        If Alarm2TimerActief.Checked = False Then Alarm2Tijd.Enabled = False Else Alarm2Tijd.Enabled = True

    End Sub

    ''' <summary>
    ''' On tab 1 the current ABData row is cut; on any other tab the current LSGrpGrid row is cut.
    ''' Column 0 is skipped in both grids. The first 50 buffer slots are cleared first, so values
    ''' left from an earlier, wider row are not pasted later. Only the ABData branch calls
    ''' ABData_CellEndEdit, with Nothing as the event arguments, so that grid's end-of-edit handling
    ''' runs after the cells are emptied.
    ''' </summary>
    Private Sub RegelKnippen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegelKnippenToolStripMenuItem2.Click

        If Tabbladen.SelectedIndex = 1 Then
            Array.Clear(KopieABRegel, 0, 50)
            For i As Integer = 1 To ABData.ColumnCount - 1
                KopieABRegel(i) = ABData.Item(i, ABData.CurrentCell.RowIndex).Value
                ABData.Item(i, ABData.CurrentCell.RowIndex).Value = Nothing
            Next
            ABData_CellEndEdit(sender, Nothing)
        Else
            Array.Clear(KopieABGrpRegel, 0, 50)
            For i As Integer = 1 To LSGrpGrid.ColumnCount - 1
                KopieABGrpRegel(i) = LSGrpGrid.Item(i, LSGrpGrid.CurrentCell.RowIndex).Value
                LSGrpGrid.Item(i, LSGrpGrid.CurrentCell.RowIndex).Value = Nothing
            Next
        End If

    End Sub

    ''' <summary>
    ''' Copies the current row into the same buffers as a cut but leaves the cells alone.
    ''' ABData_CellEndEdit still runs for tab 1.
    ''' </summary>
    Private Sub RegelKopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegelKopierenToolStripMenuItem.Click

        If Tabbladen.SelectedIndex = 1 Then
            Array.Clear(KopieABRegel, 0, 50)
            For i As Integer = 1 To ABData.ColumnCount - 1
                KopieABRegel(i) = ABData.Item(i, ABData.CurrentCell.RowIndex).Value
            Next
            ABData_CellEndEdit(sender, Nothing)
        Else
            Array.Clear(KopieABGrpRegel, 0, 50)
            For i As Integer = 1 To LSGrpGrid.ColumnCount - 1
                KopieABGrpRegel(i) = LSGrpGrid.Item(i, LSGrpGrid.CurrentCell.RowIndex).Value
            Next
        End If


    End Sub

    ''' <summary>
    ''' Writes buffer slots 1 and up into the current row. Pasting without a prior cut or copy
    ''' writes whatever the buffer holds.
    ''' </summary>
    Private Sub RegelPlakken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegelPlakkenToolStripMenuItem.Click

        If Tabbladen.SelectedIndex = 1 Then
            For i As Integer = 1 To ABData.ColumnCount - 1
                ABData.Item(i, ABData.CurrentCell.RowIndex).Value = KopieABRegel(i)
            Next
            ABData_CellEndEdit(sender, Nothing)
        Else
            For i As Integer = 1 To LSGrpGrid.ColumnCount - 1
                LSGrpGrid.Item(i, LSGrpGrid.CurrentCell.RowIndex).Value = KopieABGrpRegel(i)
            Next
        End If

    End Sub

    ''' <summary>
    ''' These six menu items only forward to the three row handlers above, so both menus act on the
    ''' same buffers and tab rule.
    ''' </summary>
    Private Sub RegelKnippenToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegelKnippenToolStripMenuItem1.Click
      RegelKnippen_Click(sender, Nothing)

    End Sub

    Private Sub RegelKopierenToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegelKopierenToolStripMenuItem1.Click
      RegelKopieren_Click(sender, Nothing)

    End Sub

    Private Sub RegelPlakkenToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegelPlakkenToolStripMenuItem1.Click
      RegelPlakken_Click(sender, Nothing)

    End Sub

    Private Sub RegelKnippenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegelKnippenToolStripMenuItem.Click
      RegelKnippen_Click(sender, Nothing)

    End Sub

    Private Sub RegelKopierenToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegelKopierenToolStripMenuItem2.Click
      RegelKopieren_Click(sender, Nothing)

    End Sub

    Private Sub RegelPlakkenToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegelPlakkenToolStripMenuItem2.Click
      RegelPlakken_Click(sender, Nothing)

    End Sub

    Private Sub Configuratie_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

          ' Reapplies the MaxTel checkbox logic each time the form is shown or hidden, passing
          ' Nothing as the event arguments.
          MaxTel_CheckedChanged(sender, Nothing)

    End Sub

    Private Sub CallinPIN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CallinPIN.KeyPress

        ' Rejects any character above '9', and anything below '0' that is not a control key. So
        ' 'A' and '-' are blocked, while digits and Backspace (a control character) get through.
        If (e.KeyChar < "0"c And Not Char.IsControl(e.KeyChar)) Or e.KeyChar > "9" Then e.Handled = True

    End Sub

    Private Sub CallGeneralPIN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CallGeneralPIN.KeyPress

        ' Same digits-only filter as CallinPIN.
        If (e.KeyChar < "0"c And Not Char.IsControl(e.KeyChar)) Or e.KeyChar > "9" Then e.Handled = True

    End Sub

    Public Sub CpuResetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CpuResetButton.Click

        ' The button stays disabled through the whole sequence so a second click cannot start a
        ' second reset. The waits separate the reset, the Pollen(False) call and re-enabling the
        ' button.
        CpuResetButton.Enabled = False

        Main.WaitDoevents(50)
        SerCardBits.CpuReset()

        Main.WaitDoevents(400)
        Main.Pollen(False)

        Main.WaitDoevents(200)

        CpuResetButton.Enabled = True


    End Sub

    Private Sub NTTButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NTTButton.Click


        ' Showing the panel redraws the stored counts without measuring. Hiding it calls Rackpaint
        ' to redraw what the panel covered.
        If NTTPanel.Visible = False Then
            NTTPanel.Visible = True
            PaintNTTGraph(False)
        Else
            NTTPanel.Visible = False
            Rackpaint()
        End If

    End Sub

    Private Sub MeasureNTT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasureNTT.Click


        ' Takes a new measurement series and then draws it.
        PaintNTTGraph(True)


    End Sub

    Private Sub NTTGraph_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NTTGraph.MouseMove


        ' Bars have their baseline at y = 120, so below y = 118 the pointer is over the axis and
        ' labels, and the readout is hidden.
        If e.Y > 118 Then
            NTTResult.Visible = False
            Exit Sub
        Else
            NTTResult.Visible = True
        End If
        ' PaintNTTGraph draws bin j at x = j + 5, so the centre bin is e.X - 5. The five shown
        ' bins are e.X - 7 to e.X - 3. At e.X = 7 that is bins 0 to 4, and at e.X = 258 it is bins
        ' 251 to 255, so the limits keep every index inside 0 to 255.
        If e.X > 6 And e.X < 259 Then
            ' Up to x = 200 the label sits to the right of the pointer, and beyond that it flips
            ' to the left so it stays within the graph.
            If e.X < 200 Then
                NTTResult.Left = e.X + 5
            Else
                NTTResult.Left = e.X - NTTResult.Width - 5
            End If
            NTTResult.Top = e.Y - 5
            NTTResult.Text = Str(e.X - 5 - 2) & " = " & Str(NTTTelling(e.X - 5 - 2)) & vbNewLine
            NTTResult.Text = NTTResult.Text & Str(e.X - 5 - 1) & " = " & Str(NTTTelling(e.X - 5 - 1)) & vbNewLine
            NTTResult.Text = NTTResult.Text & Str(e.X - 5) & " = " & Str(NTTTelling(e.X - 5)) & vbNewLine
            NTTResult.Text = NTTResult.Text & Str(e.X - 5 + 1) & " = " & Str(NTTTelling(e.X - 5 + 1)) & vbNewLine
            NTTResult.Text = NTTResult.Text & Str(e.X - 5 + 2) & " = " & Str(NTTTelling(e.X - 5 + 2))
        End If
        ' Redraws the axis and bars on every move, since drawing through CreateGraphics is done
        ' directly on the control.
        Call PaintNTTGraph(False)

    End Sub

    Private Sub NTTGraph_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NTTGraph.MouseEnter


        ' 50 by 70 pixels fits the five lines of bin numbers and counts.
        NTTResult.Width = 50
        NTTResult.Height = 70
        NTTResult.Visible = True

    End Sub

    Private Sub NTTPanel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NTTPanel.MouseEnter


        ' The panel's MouseEnter fires when the pointer leaves the graph for the surrounding
        ' panel, which hides the readout.
        NTTResult.Visible = False

    End Sub

    ''' <summary>
    ''' When Measure is True, clears the counts and takes MaxMeasure samples. After each
    ''' SerCardBits.MeasureNTT call the bin at index NTTSet is incremented, then the code waits
    ''' MeasureDelay. NTTTestBusy is True only during the sampling loop. With or without measuring,
    ''' it then draws the axis, ticks, labels and one vertical bar per bin.
    ''' </summary>
    Private Sub PaintNTTGraph(ByVal Measure As Boolean)


        Dim bs As SolidBrush
        Dim hp As Font
        Dim lp As Font
        Dim gp As Graphics
        Dim p As Pen
        Dim LinePos As Integer
        Dim GrLen As Integer
        Dim j As Integer

        bs = New SolidBrush(Color.Black)
        hp = New Font("Arial", 8)
        lp = New Font("Microsoft Sans Serif", 7)
        GrLen = 0
        LinePos = 0

        If Measure = True Then

            ' Clearing 256 entries matches the bins 0 to 255 that are drawn below. Refresh wipes
            ' the old bars before sampling starts.
            Array.Clear(NTTTelling, 0, 256)
            NTTGraph.Refresh()

            Call Main.Pollen(False)

            ProgressMeasure.Visible = True
            ' Val of an empty or zero box gives 0, so the loop runs no samples and only the
            ' cleared, empty graph is drawn.
            ProgressMeasure.Maximum = Val(MaxMeasure.Text)
            NTTTestBusy = True
            For j = 1 To Val(MaxMeasure.Text)
                ProgressMeasure.Value = j
                SerCardBits.MeasureNTT()
                NTTTelling(NTTSet) += 1
                Call Main.WaitDoevents(Val(MeasureDelay.Text))
            Next
            NTTTestBusy = False

            ProgressMeasure.Visible = False

        End If

        p = New Pen(Color.Black, 1)
        gp = NTTGraph.CreateGraphics()

        gp.DrawLine(p, 5, 120, 260, 120)
        ' A tick every 10 pixels. The ones at x = 5, 55 and so on to 255 mark bins 0, 50 to 250
        ' and reach down to y = 130, while the rest are short.
        For j = 5 To 260 Step 10
            If j = 5 Or j = 55 Or j = 105 Or j = 155 Or j = 205 Or j = 255 Then
                gp.DrawLine(p, j, 130, j, 120)
            Else
                gp.DrawLine(p, j, 125, j, 120)
            End If
        Next
        ' Closes the axis with a short tick at x = 260, one pixel past bin 255.
        gp.DrawLine(p, 260, 125, 260, 120)

        ' Label x positions are set by hand to sit roughly centred under the long ticks.
        gp.DrawString("0", lp, bs, 2, 132)
        gp.DrawString("50", lp, bs, 49, 132)
        gp.DrawString("100", lp, bs, 96, 132)
        gp.DrawString("150", lp, bs, 147, 132)
        gp.DrawString("200", lp, bs, 197, 132)
        gp.DrawString("250", lp, bs, 246, 132)

        ' Each count adds 2 pixels of height: a count of 15 draws from y = 120 up to y = 90. A
        ' count of 60 reaches the top, and higher counts run past it.
        For j = 0 To 255
            gp.DrawLine(p, j + 5, 120, j + 5, 120 - (NTTTelling(j) * 2))
        Next


    End Sub

    Private Sub MaxMeasure_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MaxMeasure.KeyPress


        ' Only digits and control keys are accepted. Enter is a control character, so it needs its
        ' own check to be blocked.
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then e.Handled = True
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True

    End Sub

    Private Sub MeasureDelay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MeasureDelay.KeyPress


        ' Same digits-only filter for the delay box.
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then e.Handled = True
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True

    End Sub

    Private Sub NTTHigh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NTTHigh.KeyPress


        ' Same filter for the upper limit.
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then e.Handled = True
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True

    End Sub

    Private Sub NTTLow_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NTTLow.KeyPress


        ' Same filter for the lower limit.
        If Not Char.IsNumber(e.KeyChar) And Not Char.IsControl(e.KeyChar) Then e.Handled = True
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True

    End Sub

    Private Sub NTTLow_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NTTLow.LostFocus


        ' Keeps the lower limit under the upper one: with High 100 and Low 150, Low becomes " 99",
        ' with the leading space that Str gives positive numbers.
        If Val(NTTLow.Text) > Val(NTTHigh.Text) Then NTTLow.Text = Str(Val(NTTHigh.Text) - 1)

    End Sub

    Private Sub NTTHigh_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NTTHigh.LostFocus


        ' The reverse guard: with Low 150 and High 100, High becomes " 151".
        If Val(NTTHigh.Text) < Val(NTTLow.Text) Then NTTHigh.Text = Str(Val(NTTLow.Text) + 1)

    End Sub

    Private Sub MeasureDelay_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasureDelay.LostFocus


        ' Caps the delay between samples at 300. There is no lower bound, so an empty box gives
        ' Val = 0.
        If Val(MeasureDelay.Text) > 300 Then MeasureDelay.Text = "300"

    End Sub

    Private Sub MaxMeasure_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxMeasure.LostFocus


        ' Caps the sample count at 1000, which also bounds the progress bar maximum set during
        ' measuring.
        If Val(MaxMeasure.Text) > 1000 Then MaxMeasure.Text = "1000"

    End Sub


End Class
