' Handles a mouse press on a group button by turning a spoken announcement to that group on or
' off. The handler stops early when a blocking state flag is set, when a send is busy, or when a
' group other than the selected one is pressed. It finds the group number and checks that the
' configuration grids give the group an output. It then flips OmroepFlag, enables or disables the
' timers and command buttons to match, and flips the group's selection and highlight.
' CheckSelected runs last on the updated GrpSelected array.
Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents TelAoTimer As System.Windows.Forms.Timer

    Private Sub Group_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If ForgetFirstClick Then Exit Sub
        Dim i, k As Integer
        Dim GroepHeeftUitgang As Boolean
        Dim ActiveGrpPos As Integer = 0
        If LestijdFlag Then
            Call MessageboxShow("Functie geblokkeerd!" & vbCrLf & "Wacht tot het lestijdsignaal klaar is.", False, True, False)
            Exit Sub
        End If
        If OntruimingFlag Then
            MessageboxShow("Functie geblokkeerd!" & vbCrLf & "Ontruimingsignaal aktief", False, True, False)
            Exit Sub
        End If
        If NoodFlag Then
            MessageboxShow("Functie geblokkeerd!" & vbCrLf & "Noodomroep aktief", False, True, False)
            Exit Sub
        End If
        If Alarm2Flag Then
            MessageboxShow("Functie geblokkeerd!" & vbCrLf & "Extern alarm aktief", False, True, False)
            Exit Sub
        End If

        If NoodFlag Or OntruimingFlag Then Exit Sub
        If SendBusy Then Exit Sub

        Dim TempGroupPos As Integer = 0
        If TempSender <> "TelAO" And TempSender <> "AO2eTst" And SerCardBits.SetTelOffHook Then
            MessageboxShow("Functie geblokkeerd!" & vbCrLf & "Telefoon aktief", False, True, False)
            Exit Sub
        End If
        ' The highest selected group in slots 1 to 15 becomes the active one, and 0 means none is
        ' selected.
        For i = 1 To 15
            If GrpSelected(i) Then
                ActiveGrpPos = i
            End If
        Next
        Try
            ' While one group is active, a press on any other group picture is ignored. The
            ' exception handler swallows any failure to read the sender's name and continues.
            If ActiveGrpPos <> 0 And Microsoft.VisualBasic.Left(sender.name, 8) = "GroupPic" And Mid(sender.name, 9) <> Trim(Str(ActiveGrpPos)) Then Exit Sub
        Catch ex As Exception
        End Try

        ' The group number comes from one of three sources. The "TelAO" and "AO2eTst" senders
        ' always use group 1, auto-off uses GroupAutoOffPos, and otherwise the digits after the
        ' 8-character prefix are used, so "GroupPic3" gives 3.
        If TempSender = "TelAO" Or TempSender = "AO2eTst" Then
            TempGroupPos = 1
        Else
            If GroupAutoOff Then
                TempGroupPos = GroupAutoOffPos
            Else
                If sender.name = "DisconnectComKnop" Then
                    ' Pressing the disconnect button acts on the active group's picture, so a
                    ' second press on that group turns it off.
                    If ActiveGrpPos > 0 Then sender = Controls("GroupPic" & Trim(Str(ActiveGrpPos)))
                End If
            End If
            If Not GroupAutoOff Then
                TempGroupPos = Val(Mid(sender.name, 9))
            End If
        End If
        GroepHeeftUitgang = False
        ' A group counts as having an output if its "OGR<n>" column in ABData is checked in any of
        ' the MaxAB rows.
        For k = 0 To (Val(Configuratie.MaxAB.Text) - 1)
            If Configuratie.ABData.Item("OGR" & Trim(Str(TempGroupPos)), k).Value = True Then
                GroepHeeftUitgang = True
            End If
        Next
        ' Loudspeaker groups are also checked, with one LSGrpGrid row per five outputs. For
        ' example, a MaxAB of 10 checks rows 0 and 1.
        For k = 0 To ((Val(Configuratie.MaxAB.Text) / 5) - 1)
            If Configuratie.LSGrpGrid.Item("GR" & Trim(Str(TempGroupPos)), k).Value = True Then
                GroepHeeftUitgang = True
            End If
        Next
        If GroepHeeftUitgang = False Then Exit Sub
        If TempGroupPos > Val(Configuratie.MaxGrp.Text) Or CallTonePlaying Then Exit Sub

        ' Every group label is reset to the unselected colours before only the chosen group is
        ' highlighted again.
        For i = 1 To 15
            Me.Controls.Item("Groupnm" & Trim(Str(i))).BackColor = Color.Black
            Me.Controls.Item("Groupnm" & Trim(Str(i))).ForeColor = Color.Orange
        Next i
        If LestijdFlag Then LestijdKnop_MouseUp(sender, Nothing)
        If Not OmroepFlag Then
            OmroepFlag = True
        Else
            OmroepFlag = False
        End If
        ' Turning the announcement on starts SpreekKnopTimer for a local press, or TelAoTimer for
        ' the two telephone senders. Turning it off restores the music and telephone buttons
        ' according to the configuration checkboxes and unmutes S.
        If OmroepFlag Then
            If TempSender <> "TelAO" And TempSender <> "AO2eTst" Then SpreekKnopTimer.Enabled = True
            If TempSender = "TelAO" Or TempSender = "AO2eTst" Then TelAoTimer.Enabled = True
            LestijdComKnop.Enabled = False
            MuziekComKnop.Enabled = False
            If TempSender = "TelAO" Then
                TelefoonComKnop.Enabled = True
                TelefoonFlag = True
            Else
                TelefoonComKnop.Enabled = False
            End If
            DisconnectComKnop.Enabled = True
            DisconnectFlag = True
        Else
            TelefoonFlag = False
            SpreekKnopTimer.Enabled = False
            TelAoTimer.Enabled = False
            LestijdComKnop.Enabled = True
            SpreekFlag = False
            SpreekComKnop.Enabled = False
            S.SetMuted(False)
            If Configuratie.MaxMuziek.Checked Then MuziekComKnop.Enabled = True Else MuziekComKnop.Enabled = False
            DisconnectComKnop.Enabled = False
            DisconnectFlag = False
            If Configuratie.MaxTel.Checked Then TelefoonComKnop.Enabled = True Else TelefoonComKnop.Enabled = False
        End If

        If Not GrpSelected(TempGroupPos) Then
            'Deselect all off groups
            System.Array.Clear(GrpSelected, 1, 15)
            GrpSelected(TempGroupPos) = True
            Me.Controls.Item("Groupnm" & Trim(Str(TempGroupPos))).BackColor = Color.Red
            Me.Controls.Item("Groupnm" & Trim(Str(TempGroupPos))).ForeColor = Color.Black
        Else
            GrpSelected(TempGroupPos) = False
            Me.Controls.Item("Groupnm" & Trim(Str(TempGroupPos))).BackColor = Color.Black
            Me.Controls.Item("Groupnm" & Trim(Str(TempGroupPos))).ForeColor = Color.Orange
        End If
        CheckSelected()
    End Sub

End Class
