Partial Class Configuratie
    Inherits System.Windows.Forms.Form

    'LET OP: De volgende procedure is vereist voor de Windows Form Designer
    'Deze kan worden gewijzigd met de Windows Form Designer.  
    'Gebruik niet de code-editor om deze te wijzigen.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Configuratie))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'Label33
        '
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(52, 13)
        Me.Label33.TabIndex = 244
        Me.Label33.Text = "LT Relais"
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 337)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 13)
        Me.Label18.TabIndex = 243
        Me.Label18.Text = "Actief"
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 277)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 13)
        Me.Label17.TabIndex = 242
        Me.Label17.Text = "Actief"
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 217)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 13)
        Me.Label16.TabIndex = 241
        Me.Label16.Text = "Actief"
        '
        'Label15
        '
        Me.Label15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 157)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 13)
        Me.Label15.TabIndex = 240
        Me.Label15.Text = "Actief"
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 97)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 13)
        Me.Label14.TabIndex = 239
        Me.Label14.Text = "Actief"
        '
        'Label13
        '
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 37)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 13)
        Me.Label13.TabIndex = 238
        Me.Label13.Text = "Actief"
        '
        'LTActive6
        '
        Me.LTActive6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTActive6.AutoSize = True
        Me.LTActive6.Location = New System.Drawing.Point(20, 354)
        Me.LTActive6.Name = "LTActive6"
        Me.LTActive6.Size = New System.Drawing.Size(15, 14)
        Me.LTActive6.TabIndex = 237
        Me.LTActive6.UseVisualStyleBackColor = True
        '
        'LTActive5
        '
        Me.LTActive5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTActive5.AutoSize = True
        Me.LTActive5.Location = New System.Drawing.Point(20, 294)
        Me.LTActive5.Name = "LTActive5"
        Me.LTActive5.Size = New System.Drawing.Size(15, 14)
        Me.LTActive5.TabIndex = 236
        Me.LTActive5.UseVisualStyleBackColor = True
        '
        'LTActive4
        '
        Me.LTActive4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTActive4.AutoSize = True
        Me.LTActive4.Checked = True
        Me.LTActive4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LTActive4.Location = New System.Drawing.Point(20, 234)
        Me.LTActive4.Name = "LTActive4"
        Me.LTActive4.Size = New System.Drawing.Size(15, 14)
        Me.LTActive4.TabIndex = 235
        Me.LTActive4.UseVisualStyleBackColor = True
        '
        'LTActive3
        '
        Me.LTActive3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTActive3.AutoSize = True
        Me.LTActive3.Checked = True
        Me.LTActive3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LTActive3.Location = New System.Drawing.Point(20, 174)
        Me.LTActive3.Name = "LTActive3"
        Me.LTActive3.Size = New System.Drawing.Size(15, 14)
        Me.LTActive3.TabIndex = 234
        Me.LTActive3.UseVisualStyleBackColor = True
        '
        'LTActive2
        '
        Me.LTActive2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTActive2.AutoSize = True
        Me.LTActive2.Checked = True
        Me.LTActive2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LTActive2.Location = New System.Drawing.Point(20, 114)
        Me.LTActive2.Name = "LTActive2"
        Me.LTActive2.Size = New System.Drawing.Size(15, 14)
        Me.LTActive2.TabIndex = 233
        Me.LTActive2.UseVisualStyleBackColor = True
        '
        'LTActive1
        '
        Me.LTActive1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTActive1.AutoSize = True
        Me.LTActive1.Checked = True
        Me.LTActive1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LTActive1.Location = New System.Drawing.Point(20, 54)
        Me.LTActive1.Name = "LTActive1"
        Me.LTActive1.Size = New System.Drawing.Size(15, 14)
        Me.LTActive1.TabIndex = 232
        Me.LTActive1.UseVisualStyleBackColor = True
        '
        'LTDescr1
        '
        Me.LTDescr1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTDescr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTDescr1.Location = New System.Drawing.Point(50, 23)
        Me.LTDescr1.Multiline = True
        Me.LTDescr1.Name = "LTDescr1"
        Me.LTDescr1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LTDescr1.Size = New System.Drawing.Size(350, 45)
        Me.LTDescr1.TabIndex = 220
        '
        'LTDescr6
        '
        Me.LTDescr6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTDescr6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTDescr6.Location = New System.Drawing.Point(50, 323)
        Me.LTDescr6.Multiline = True
        Me.LTDescr6.Name = "LTDescr6"
        Me.LTDescr6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LTDescr6.Size = New System.Drawing.Size(350, 45)
        Me.LTDescr6.TabIndex = 225
        '
        'LTDescr5
        '
        Me.LTDescr5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTDescr5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTDescr5.Location = New System.Drawing.Point(50, 263)
        Me.LTDescr5.Multiline = True
        Me.LTDescr5.Name = "LTDescr5"
        Me.LTDescr5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LTDescr5.Size = New System.Drawing.Size(350, 45)
        Me.LTDescr5.TabIndex = 224
        '
        'LTDescr4
        '
        Me.LTDescr4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTDescr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTDescr4.Location = New System.Drawing.Point(50, 203)
        Me.LTDescr4.Multiline = True
        Me.LTDescr4.Name = "LTDescr4"
        Me.LTDescr4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LTDescr4.Size = New System.Drawing.Size(350, 45)
        Me.LTDescr4.TabIndex = 223
        '
        'LTDescr3
        '
        Me.LTDescr3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTDescr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTDescr3.Location = New System.Drawing.Point(50, 143)
        Me.LTDescr3.Multiline = True
        Me.LTDescr3.Name = "LTDescr3"
        Me.LTDescr3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LTDescr3.Size = New System.Drawing.Size(350, 45)
        Me.LTDescr3.TabIndex = 222
        '
        'LTDescr2
        '
        Me.LTDescr2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTDescr2.Location = New System.Drawing.Point(50, 83)
        Me.LTDescr2.Multiline = True
        Me.LTDescr2.Name = "LTDescr2"
        Me.LTDescr2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LTDescr2.Size = New System.Drawing.Size(350, 45)
        Me.LTDescr2.TabIndex = 221
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 324)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 231
        Me.Label7.Text = "Groep 6:"
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 264)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 230
        Me.Label8.Text = "Groep 5:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 204)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 229
        Me.Label9.Text = "Groep 4:"
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 13)
        Me.Label10.TabIndex = 228
        Me.Label10.Text = "Groep 3:"
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 13)
        Me.Label11.TabIndex = 227
        Me.Label11.Text = "Groep 2:"
        '
        'Label12
        '
        Me.Label12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 13)
        Me.Label12.TabIndex = 226
        Me.Label12.Text = "Groep 1:"
        '
        'LTTonen
        '
        Me.LTTonen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTTonen.Controls.Add(Me.LT6PrePlay)
        Me.LTTonen.Controls.Add(Me.LT5PrePlay)
        Me.LTTonen.Controls.Add(Me.LT4PrePlay)
        Me.LTTonen.Controls.Add(Me.LT3PrePlay)
        Me.LTTonen.Controls.Add(Me.LT2PrePlay)
        Me.LTTonen.Controls.Add(Me.LT1PrePlay)
        Me.LTTonen.Controls.Add(Me.LTSndBut1)
        Me.LTTonen.Controls.Add(Me.LTSndBut6)
        Me.LTTonen.Controls.Add(Me.LTSndBut5)
        Me.LTTonen.Controls.Add(Me.LTSndBut4)
        Me.LTTonen.Controls.Add(Me.LTSndBut3)
        Me.LTTonen.Controls.Add(Me.LTSndBut2)
        Me.LTTonen.Controls.Add(Me.LTToon1)
        Me.LTTonen.Controls.Add(Me.LTToon6)
        Me.LTTonen.Controls.Add(Me.LTToon5)
        Me.LTTonen.Controls.Add(Me.LTToon4)
        Me.LTTonen.Controls.Add(Me.LTToon3)
        Me.LTTonen.Controls.Add(Me.LTToon2)
        Me.LTTonen.Controls.Add(Me.Label6)
        Me.LTTonen.Controls.Add(Me.Label5)
        Me.LTTonen.Controls.Add(Me.Label4)
        Me.LTTonen.Controls.Add(Me.Label3)
        Me.LTTonen.Controls.Add(Me.Label2)
        Me.LTTonen.Controls.Add(Me.Label1)
        Me.LTTonen.Location = New System.Drawing.Point(494, 409)
        Me.LTTonen.Name = "LTTonen"
        Me.LTTonen.Size = New System.Drawing.Size(453, 236)
        Me.LTTonen.TabIndex = 209
        Me.LTTonen.TabStop = False
        Me.LTTonen.Text = "Lestijdgroep geluidsbestanden"
        '
        'LT6PrePlay
        '
        Me.LT6PrePlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT6PrePlay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT6PrePlay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LT6PrePlay.Location = New System.Drawing.Point(391, 192)
        Me.LT6PrePlay.Name = "LT6PrePlay"
        Me.LT6PrePlay.Size = New System.Drawing.Size(27, 23)
        Me.LT6PrePlay.TabIndex = 256
        Me.LT6PrePlay.Text = "►"
        Me.LT6PrePlay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LT6PrePlay.UseVisualStyleBackColor = True
        '
        'LT5PrePlay
        '
        Me.LT5PrePlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT5PrePlay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT5PrePlay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LT5PrePlay.Location = New System.Drawing.Point(391, 160)
        Me.LT5PrePlay.Name = "LT5PrePlay"
        Me.LT5PrePlay.Size = New System.Drawing.Size(27, 23)
        Me.LT5PrePlay.TabIndex = 255
        Me.LT5PrePlay.Text = "►"
        Me.LT5PrePlay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LT5PrePlay.UseVisualStyleBackColor = True
        '
        'LT4PrePlay
        '
        Me.LT4PrePlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT4PrePlay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT4PrePlay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LT4PrePlay.Location = New System.Drawing.Point(391, 127)
        Me.LT4PrePlay.Name = "LT4PrePlay"
        Me.LT4PrePlay.Size = New System.Drawing.Size(27, 23)
        Me.LT4PrePlay.TabIndex = 254
        Me.LT4PrePlay.Text = "►"
        Me.LT4PrePlay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LT4PrePlay.UseVisualStyleBackColor = True
        '
        'LT3PrePlay
        '
        Me.LT3PrePlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT3PrePlay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT3PrePlay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LT3PrePlay.Location = New System.Drawing.Point(391, 95)
        Me.LT3PrePlay.Name = "LT3PrePlay"
        Me.LT3PrePlay.Size = New System.Drawing.Size(27, 23)
        Me.LT3PrePlay.TabIndex = 253
        Me.LT3PrePlay.Text = "►"
        Me.LT3PrePlay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LT3PrePlay.UseVisualStyleBackColor = True
        '
        'LT2PrePlay
        '
        Me.LT2PrePlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT2PrePlay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT2PrePlay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LT2PrePlay.Location = New System.Drawing.Point(391, 60)
        Me.LT2PrePlay.Name = "LT2PrePlay"
        Me.LT2PrePlay.Size = New System.Drawing.Size(27, 23)
        Me.LT2PrePlay.TabIndex = 252
        Me.LT2PrePlay.Text = "►"
        Me.LT2PrePlay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LT2PrePlay.UseVisualStyleBackColor = True
        '
        'LT1PrePlay
        '
        Me.LT1PrePlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT1PrePlay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT1PrePlay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LT1PrePlay.Location = New System.Drawing.Point(391, 27)
        Me.LT1PrePlay.Name = "LT1PrePlay"
        Me.LT1PrePlay.Size = New System.Drawing.Size(27, 23)
        Me.LT1PrePlay.TabIndex = 251
        Me.LT1PrePlay.Text = "►"
        Me.LT1PrePlay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LT1PrePlay.UseVisualStyleBackColor = True
        '
        'LTSndBut1
        '
        Me.LTSndBut1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTSndBut1.Image = CType(resources.GetObject("LTSndBut1.Image"), System.Drawing.Image)
        Me.LTSndBut1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LTSndBut1.Location = New System.Drawing.Point(418, 27)
        Me.LTSndBut1.Name = "LTSndBut1"
        Me.LTSndBut1.Size = New System.Drawing.Size(27, 23)
        Me.LTSndBut1.TabIndex = 226
        Me.LTSndBut1.UseVisualStyleBackColor = True
        '
        'LTSndBut6
        '
        Me.LTSndBut6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTSndBut6.Image = CType(resources.GetObject("LTSndBut6.Image"), System.Drawing.Image)
        Me.LTSndBut6.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LTSndBut6.Location = New System.Drawing.Point(419, 192)
        Me.LTSndBut6.Name = "LTSndBut6"
        Me.LTSndBut6.Size = New System.Drawing.Size(27, 23)
        Me.LTSndBut6.TabIndex = 225
        Me.LTSndBut6.UseVisualStyleBackColor = True
        '
        'LTSndBut5
        '
        Me.LTSndBut5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTSndBut5.Image = CType(resources.GetObject("LTSndBut5.Image"), System.Drawing.Image)
        Me.LTSndBut5.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LTSndBut5.Location = New System.Drawing.Point(419, 160)
        Me.LTSndBut5.Name = "LTSndBut5"
        Me.LTSndBut5.Size = New System.Drawing.Size(27, 23)
        Me.LTSndBut5.TabIndex = 224
        Me.LTSndBut5.UseVisualStyleBackColor = True
        '
        'LTSndBut4
        '
        Me.LTSndBut4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTSndBut4.Image = CType(resources.GetObject("LTSndBut4.Image"), System.Drawing.Image)
        Me.LTSndBut4.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LTSndBut4.Location = New System.Drawing.Point(419, 127)
        Me.LTSndBut4.Name = "LTSndBut4"
        Me.LTSndBut4.Size = New System.Drawing.Size(27, 23)
        Me.LTSndBut4.TabIndex = 223
        Me.LTSndBut4.UseVisualStyleBackColor = True
        '
        'LTSndBut3
        '
        Me.LTSndBut3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTSndBut3.Image = CType(resources.GetObject("LTSndBut3.Image"), System.Drawing.Image)
        Me.LTSndBut3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LTSndBut3.Location = New System.Drawing.Point(419, 95)
        Me.LTSndBut3.Name = "LTSndBut3"
        Me.LTSndBut3.Size = New System.Drawing.Size(27, 23)
        Me.LTSndBut3.TabIndex = 222
        Me.LTSndBut3.UseVisualStyleBackColor = True
        '
        'LTSndBut2
        '
        Me.LTSndBut2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTSndBut2.Image = CType(resources.GetObject("LTSndBut2.Image"), System.Drawing.Image)
        Me.LTSndBut2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LTSndBut2.Location = New System.Drawing.Point(419, 61)
        Me.LTSndBut2.Name = "LTSndBut2"
        Me.LTSndBut2.Size = New System.Drawing.Size(27, 23)
        Me.LTSndBut2.TabIndex = 221
        Me.LTSndBut2.UseVisualStyleBackColor = True
        '
        'LTToon1
        '
        Me.LTToon1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTToon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTToon1.Location = New System.Drawing.Point(50, 27)
        Me.LTToon1.Name = "LTToon1"
        Me.LTToon1.Size = New System.Drawing.Size(327, 23)
        Me.LTToon1.TabIndex = 208
        '
        'LTToon6
        '
        Me.LTToon6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTToon6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTToon6.Location = New System.Drawing.Point(50, 192)
        Me.LTToon6.Name = "LTToon6"
        Me.LTToon6.Size = New System.Drawing.Size(327, 23)
        Me.LTToon6.TabIndex = 213
        '
        'LTToon5
        '
        Me.LTToon5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTToon5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTToon5.Location = New System.Drawing.Point(50, 159)
        Me.LTToon5.Name = "LTToon5"
        Me.LTToon5.Size = New System.Drawing.Size(327, 23)
        Me.LTToon5.TabIndex = 212
        '
        'LTToon4
        '
        Me.LTToon4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTToon4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTToon4.Location = New System.Drawing.Point(50, 126)
        Me.LTToon4.Name = "LTToon4"
        Me.LTToon4.Size = New System.Drawing.Size(327, 23)
        Me.LTToon4.TabIndex = 211
        '
        'LTToon3
        '
        Me.LTToon3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTToon3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTToon3.Location = New System.Drawing.Point(50, 93)
        Me.LTToon3.Name = "LTToon3"
        Me.LTToon3.Size = New System.Drawing.Size(327, 23)
        Me.LTToon3.TabIndex = 210
        '
        'LTToon2
        '
        Me.LTToon2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTToon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTToon2.Location = New System.Drawing.Point(50, 60)
        Me.LTToon2.Name = "LTToon2"
        Me.LTToon2.Size = New System.Drawing.Size(327, 23)
        Me.LTToon2.TabIndex = 209
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 197)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 13)
        Me.Label6.TabIndex = 219
        Me.Label6.Text = "Groep 6:"
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 218
        Me.Label5.Text = "Groep 5:"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 131)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 217
        Me.Label4.Text = "Groep 4:"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 216
        Me.Label3.Text = "Groep 3:"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 215
        Me.Label2.Text = "Groep 2:"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 214
        Me.Label1.Text = "Groep 1:"
        '
        'LRGrp2
        '
        Me.LRGrp2.AutoSize = True
        Me.LRGrp2.ContextMenuStrip = Me.RMGrpCopy
        Me.LRGrp2.Location = New System.Drawing.Point(96, 17)
        Me.LRGrp2.Name = "LRGrp2"
        Me.LRGrp2.Size = New System.Drawing.Size(63, 17)
        Me.LRGrp2.TabIndex = 207
        Me.LRGrp2.Text = "Groep 2"
        Me.LRGrp2.UseVisualStyleBackColor = True
        '
        'RMGrpCopy
        '
        Me.RMGrpCopy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GroupCopy1, Me.GroupCopy2, Me.GroupCopy3, Me.GroupCopy4, Me.GroupCopy5, Me.GroupCopy6})
        Me.RMGrpCopy.Name = "RMGrpCopy"
        Me.RMGrpCopy.Size = New System.Drawing.Size(191, 136)
        '
        'GroupCopy1
        '
        Me.GroupCopy1.Name = "GroupCopy1"
        Me.GroupCopy1.Size = New System.Drawing.Size(190, 22)
        Me.GroupCopy1.Text = "Kopieren naar groep 1"
        '
        'GroupCopy2
        '
        Me.GroupCopy2.Name = "GroupCopy2"
        Me.GroupCopy2.Size = New System.Drawing.Size(190, 22)
        Me.GroupCopy2.Text = "Kopieren naar groep 2"
        '
        'GroupCopy3
        '
        Me.GroupCopy3.Name = "GroupCopy3"
        Me.GroupCopy3.Size = New System.Drawing.Size(190, 22)
        Me.GroupCopy3.Text = "Kopieren naar groep 3"
        '
        'GroupCopy4
        '
        Me.GroupCopy4.Name = "GroupCopy4"
        Me.GroupCopy4.Size = New System.Drawing.Size(190, 22)
        Me.GroupCopy4.Text = "Kopieren naar groep 4"
        '
        'GroupCopy5
        '
        Me.GroupCopy5.Name = "GroupCopy5"
        Me.GroupCopy5.Size = New System.Drawing.Size(190, 22)
        Me.GroupCopy5.Text = "Kopieren naar groep 5"
        '
        'GroupCopy6
        '
        Me.GroupCopy6.Name = "GroupCopy6"
        Me.GroupCopy6.Size = New System.Drawing.Size(190, 22)
        Me.GroupCopy6.Text = "Kopieren naar groep 6"
        '
        'LRGrp6
        '
        Me.LRGrp6.AutoSize = True
        Me.LRGrp6.ContextMenuStrip = Me.RMGrpCopy
        Me.LRGrp6.Location = New System.Drawing.Point(420, 17)
        Me.LRGrp6.Name = "LRGrp6"
        Me.LRGrp6.Size = New System.Drawing.Size(63, 17)
        Me.LRGrp6.TabIndex = 206
        Me.LRGrp6.Text = "Groep 6"
        Me.LRGrp6.UseVisualStyleBackColor = True
        '
        'LRGrp5
        '
        Me.LRGrp5.AutoSize = True
        Me.LRGrp5.ContextMenuStrip = Me.RMGrpCopy
        Me.LRGrp5.Location = New System.Drawing.Point(339, 17)
        Me.LRGrp5.Name = "LRGrp5"
        Me.LRGrp5.Size = New System.Drawing.Size(63, 17)
        Me.LRGrp5.TabIndex = 205
        Me.LRGrp5.Text = "Groep 5"
        Me.LRGrp5.UseVisualStyleBackColor = True
        '
        'LRGrp4
        '
        Me.LRGrp4.AutoSize = True
        Me.LRGrp4.ContextMenuStrip = Me.RMGrpCopy
        Me.LRGrp4.Location = New System.Drawing.Point(258, 17)
        Me.LRGrp4.Name = "LRGrp4"
        Me.LRGrp4.Size = New System.Drawing.Size(63, 17)
        Me.LRGrp4.TabIndex = 204
        Me.LRGrp4.Text = "Groep 4"
        Me.LRGrp4.UseVisualStyleBackColor = True
        '
        'LRGrp3
        '
        Me.LRGrp3.AutoSize = True
        Me.LRGrp3.ContextMenuStrip = Me.RMGrpCopy
        Me.LRGrp3.Location = New System.Drawing.Point(177, 17)
        Me.LRGrp3.Name = "LRGrp3"
        Me.LRGrp3.Size = New System.Drawing.Size(63, 17)
        Me.LRGrp3.TabIndex = 203
        Me.LRGrp3.Text = "Groep 3"
        Me.LRGrp3.UseVisualStyleBackColor = True
        '
        'LRGrp1
        '
        Me.LRGrp1.AutoSize = True
        Me.LRGrp1.Checked = True
        Me.LRGrp1.ContextMenuStrip = Me.RMGrpCopy
        Me.LRGrp1.Location = New System.Drawing.Point(15, 17)
        Me.LRGrp1.Name = "LRGrp1"
        Me.LRGrp1.Size = New System.Drawing.Size(63, 17)
        Me.LRGrp1.TabIndex = 202
        Me.LRGrp1.TabStop = True
        Me.LRGrp1.Text = "Groep 1"
        Me.LRGrp1.UseVisualStyleBackColor = True
        '
        'Tijdpakker
        '
        Me.Tijdpakker.CustomFormat = "HH:mm"
        Me.Tijdpakker.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Tijdpakker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.Tijdpakker.Location = New System.Drawing.Point(213, 45)
        Me.Tijdpakker.Name = "Tijdpakker"
        Me.Tijdpakker.ShowUpDown = True
        Me.Tijdpakker.Size = New System.Drawing.Size(67, 21)
        Me.Tijdpakker.TabIndex = 200
        Me.Tijdpakker.Value = New Date(2006, 11, 24, 0, 0, 0, 0)
        Me.Tijdpakker.Visible = False
        '
        'LestijdGrid
        '
        Me.LestijdGrid.AllowUserToDeleteRows = False
        Me.LestijdGrid.AllowUserToResizeColumns = False
        Me.LestijdGrid.AllowUserToResizeRows = False
        Me.LestijdGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LestijdGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.LestijdGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.LestijdGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LTMaandag, Me.LTDinsdag, Me.LTWoensdag, Me.LTDonderdag, Me.LTVrijdag, Me.LTZaterdag, Me.LTZondag})
        Me.LestijdGrid.ContextMenuStrip = Me.RMLestijd
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LestijdGrid.DefaultCellStyle = DataGridViewCellStyle5
        Me.LestijdGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.LestijdGrid.Location = New System.Drawing.Point(14, 42)
        Me.LestijdGrid.MultiSelect = False
        Me.LestijdGrid.Name = "LestijdGrid"
        Me.LestijdGrid.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LestijdGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.LestijdGrid.RowHeadersVisible = False
        Me.LestijdGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.LestijdGrid.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.LestijdGrid.RowTemplate.ReadOnly = True
        Me.LestijdGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LestijdGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LestijdGrid.Size = New System.Drawing.Size(466, 603)
        Me.LestijdGrid.TabIndex = 201
        '
        'LTMaandag
        '
        Me.LTMaandag.HeaderText = "Maandag"
        Me.LTMaandag.Name = "LTMaandag"
        Me.LTMaandag.ReadOnly = True
        Me.LTMaandag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LTMaandag.Width = 66
        '
        'LTDinsdag
        '
        Me.LTDinsdag.HeaderText = "Dinsdag"
        Me.LTDinsdag.Name = "LTDinsdag"
        Me.LTDinsdag.ReadOnly = True
        Me.LTDinsdag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LTDinsdag.Width = 66
        '
        'LTWoensdag
        '
        Me.LTWoensdag.HeaderText = "Woensdag"
        Me.LTWoensdag.Name = "LTWoensdag"
        Me.LTWoensdag.ReadOnly = True
        Me.LTWoensdag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LTWoensdag.Width = 66
        '
        'LTDonderdag
        '
        Me.LTDonderdag.HeaderText = "Donderdag"
        Me.LTDonderdag.Name = "LTDonderdag"
        Me.LTDonderdag.ReadOnly = True
        Me.LTDonderdag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LTDonderdag.Width = 66
        '
        'LTVrijdag
        '
        Me.LTVrijdag.HeaderText = "Vrijdag"
        Me.LTVrijdag.Name = "LTVrijdag"
        Me.LTVrijdag.ReadOnly = True
        Me.LTVrijdag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LTVrijdag.Width = 66
        '
        'LTZaterdag
        '
        Me.LTZaterdag.HeaderText = "Zaterdag"
        Me.LTZaterdag.Name = "LTZaterdag"
        Me.LTZaterdag.ReadOnly = True
        Me.LTZaterdag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LTZaterdag.Width = 66
        '
        'LTZondag
        '
        Me.LTZondag.HeaderText = "Zondag"
        Me.LTZondag.Name = "LTZondag"
        Me.LTZondag.ReadOnly = True
        Me.LTZondag.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.LTZondag.Width = 66
        '
        'RMLestijd
        '
        Me.RMLestijd.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LTKnippen, Me.LTKopieren, Me.LTPlakken, Me.ToolStripMenuItem6, Me.LTWijzigen, Me.ToolStripMenuItem7, Me.DagKnippen, Me.DagKopieren, Me.DagPlakken})
        Me.RMLestijd.Name = "RMLestijd"
        Me.RMLestijd.Size = New System.Drawing.Size(145, 170)
        '
        'LTKnippen
        '
        Me.LTKnippen.Name = "LTKnippen"
        Me.LTKnippen.Size = New System.Drawing.Size(144, 22)
        Me.LTKnippen.Text = "Knippen"
        '
        'LTKopieren
        '
        Me.LTKopieren.Name = "LTKopieren"
        Me.LTKopieren.Size = New System.Drawing.Size(144, 22)
        Me.LTKopieren.Text = "Kopieren"
        '
        'LTPlakken
        '
        Me.LTPlakken.Name = "LTPlakken"
        Me.LTPlakken.Size = New System.Drawing.Size(144, 22)
        Me.LTPlakken.Text = "Plakken"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(141, 6)
        '
        'LTWijzigen
        '
        Me.LTWijzigen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IntervalToolStripMenuItem1})
        Me.LTWijzigen.Name = "LTWijzigen"
        Me.LTWijzigen.Size = New System.Drawing.Size(144, 22)
        Me.LTWijzigen.Text = "Wijzigen"
        '
        'IntervalToolStripMenuItem1
        '
        Me.IntervalToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LTIntervalCombo})
        Me.IntervalToolStripMenuItem1.Name = "IntervalToolStripMenuItem1"
        Me.IntervalToolStripMenuItem1.Size = New System.Drawing.Size(113, 22)
        Me.IntervalToolStripMenuItem1.Text = "Interval"
        '
        'LTIntervalCombo
        '
        Me.LTIntervalCombo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.LTIntervalCombo.DropDownWidth = 75
        Me.LTIntervalCombo.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60"})
        Me.LTIntervalCombo.Name = "LTIntervalCombo"
        Me.LTIntervalCombo.Size = New System.Drawing.Size(75, 23)
        Me.LTIntervalCombo.Text = "50"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(141, 6)
        '
        'DagKnippen
        '
        Me.DagKnippen.Name = "DagKnippen"
        Me.DagKnippen.Size = New System.Drawing.Size(144, 22)
        Me.DagKnippen.Text = "Dag knippen"
        '
        'DagKopieren
        '
        Me.DagKopieren.Name = "DagKopieren"
        Me.DagKopieren.Size = New System.Drawing.Size(144, 22)
        Me.DagKopieren.Text = "Dag kopieren"
        '
        'DagPlakken
        '
        Me.DagPlakken.Name = "DagPlakken"
        Me.DagPlakken.Size = New System.Drawing.Size(144, 22)
        Me.DagPlakken.Text = "Dag plakken"
        '
        'Service
        '
        Me.Service.BackColor = System.Drawing.Color.Transparent
        Me.Service.Controls.Add(Me.NTTButton)
        Me.Service.Controls.Add(Me.CpuResetButton)
        Me.Service.Controls.Add(Me.NTTPanel)
        Me.Service.Controls.Add(Me.MultiSliderPanel)
        Me.Service.Controls.Add(Me.PictureBox4)
        Me.Service.Controls.Add(Me.GroupBox8)
        Me.Service.Controls.Add(Me.Label45)
        Me.Service.Controls.Add(Me.Label44)
        Me.Service.Controls.Add(Me.Label43)
        Me.Service.Controls.Add(Me.Label42)
        Me.Service.Controls.Add(Me.Label23)
        Me.Service.Controls.Add(Me.VoortGang)
        Me.Service.Controls.Add(Me.PictureBox3)
        Me.Service.Controls.Add(Me.PictureBox2)
        Me.Service.Controls.Add(Me.PictureBox1)
        Me.Service.Controls.Add(Me.ShapeContainer2)
        Me.Service.Location = New System.Drawing.Point(4, 22)
        Me.Service.Name = "Service"
        Me.Service.Size = New System.Drawing.Size(982, 687)
        Me.Service.TabIndex = 4
        Me.Service.Text = "Service"
        Me.Service.UseVisualStyleBackColor = True
        '
        'NTTButton
        '
        Me.NTTButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NTTButton.Location = New System.Drawing.Point(234, 587)
        Me.NTTButton.Name = "NTTButton"
        Me.NTTButton.Size = New System.Drawing.Size(84, 76)
        Me.NTTButton.TabIndex = 29
        Me.NTTButton.Text = "NTT detectie"
        Me.NTTButton.UseVisualStyleBackColor = True
        Me.NTTButton.Visible = False
        '
        'CpuResetButton
        '
        Me.CpuResetButton.BackColor = System.Drawing.Color.Silver
        Me.CpuResetButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CpuResetButton.Location = New System.Drawing.Point(65, 256)
        Me.CpuResetButton.Name = "CpuResetButton"
        Me.CpuResetButton.Size = New System.Drawing.Size(44, 19)
        Me.CpuResetButton.TabIndex = 28
        Me.CpuResetButton.Text = "RESET"
        Me.CpuResetButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CpuResetButton.UseVisualStyleBackColor = False
        '
        'NTTPanel
        '
        Me.NTTPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.NTTPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NTTPanel.Controls.Add(Me.NTTResult)
        Me.NTTPanel.Controls.Add(Me.MeasureDelay)
        Me.NTTPanel.Controls.Add(Me.Label67)
        Me.NTTPanel.Controls.Add(Me.Label66)
        Me.NTTPanel.Controls.Add(Me.MaxMeasure)
        Me.NTTPanel.Controls.Add(Me.Label65)
        Me.NTTPanel.Controls.Add(Me.ProgressMeasure)
        Me.NTTPanel.Controls.Add(Me.NTTGraph)
        Me.NTTPanel.Controls.Add(Me.MeasureNTT)
        Me.NTTPanel.Controls.Add(Me.NTTActive)
        Me.NTTPanel.Controls.Add(Me.Label64)
        Me.NTTPanel.Controls.Add(Me.NTTHigh)
        Me.NTTPanel.Controls.Add(Me.NTTLow)
        Me.NTTPanel.Controls.Add(Me.Label63)
        Me.NTTPanel.Controls.Add(Me.Label62)
        Me.NTTPanel.Controls.Add(Me.ShapeContainer4)
        Me.NTTPanel.Location = New System.Drawing.Point(234, 315)
        Me.NTTPanel.Name = "NTTPanel"
        Me.NTTPanel.Size = New System.Drawing.Size(276, 270)
        Me.NTTPanel.TabIndex = 27
        Me.NTTPanel.Visible = False
        '
        'NTTResult
        '
        Me.NTTResult.BackColor = System.Drawing.Color.Yellow
        Me.NTTResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NTTResult.Location = New System.Drawing.Point(35, 240)
        Me.NTTResult.Multiline = True
        Me.NTTResult.Name = "NTTResult"
        Me.NTTResult.Size = New System.Drawing.Size(20, 20)
        Me.NTTResult.TabIndex = 35
        Me.NTTResult.Visible = False
        '
        'MeasureDelay
        '
        Me.MeasureDelay.Location = New System.Drawing.Point(212, 34)
        Me.MeasureDelay.Name = "MeasureDelay"
        Me.MeasureDelay.Size = New System.Drawing.Size(39, 20)
        Me.MeasureDelay.TabIndex = 39
        Me.MeasureDelay.Text = "0"
        Me.MeasureDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(250, 37)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(20, 13)
        Me.Label67.TabIndex = 41
        Me.Label67.Text = "ms"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(143, 36)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(71, 13)
        Me.Label66.TabIndex = 40
        Me.Label66.Text = "Meet interval:"
        '
        'MaxMeasure
        '
        Me.MaxMeasure.Location = New System.Drawing.Point(212, 8)
        Me.MaxMeasure.Name = "MaxMeasure"
        Me.MaxMeasure.Size = New System.Drawing.Size(39, 20)
        Me.MaxMeasure.TabIndex = 37
        Me.MaxMeasure.Text = "300"
        Me.MaxMeasure.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(129, 10)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(86, 13)
        Me.Label65.TabIndex = 38
        Me.Label65.Text = "Aantal metingen:"
        '
        'ProgressMeasure
        '
        Me.ProgressMeasure.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressMeasure.ForeColor = System.Drawing.Color.Red
        Me.ProgressMeasure.Location = New System.Drawing.Point(6, 62)
        Me.ProgressMeasure.Margin = New System.Windows.Forms.Padding(0)
        Me.ProgressMeasure.Maximum = 300
        Me.ProgressMeasure.Name = "ProgressMeasure"
        Me.ProgressMeasure.Size = New System.Drawing.Size(263, 7)
        Me.ProgressMeasure.Step = 1
        Me.ProgressMeasure.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressMeasure.TabIndex = 36
        Me.ProgressMeasure.Visible = False
        '
        'NTTGraph
        '
        Me.NTTGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NTTGraph.Location = New System.Drawing.Point(5, 71)
        Me.NTTGraph.Name = "NTTGraph"
        Me.NTTGraph.Size = New System.Drawing.Size(265, 159)
        Me.NTTGraph.TabIndex = 34
        Me.NTTGraph.TabStop = False
        '
        'MeasureNTT
        '
        Me.MeasureNTT.Location = New System.Drawing.Point(192, 240)
        Me.MeasureNTT.Name = "MeasureNTT"
        Me.MeasureNTT.Size = New System.Drawing.Size(75, 23)
        Me.MeasureNTT.TabIndex = 33
        Me.MeasureNTT.Text = "Meten"
        Me.MeasureNTT.UseVisualStyleBackColor = True
        '
        'NTTActive
        '
        Me.NTTActive.AutoSize = True
        Me.NTTActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.NTTActive.Checked = True
        Me.NTTActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.NTTActive.Location = New System.Drawing.Point(88, 209)
        Me.NTTActive.Name = "NTTActive"
        Me.NTTActive.Size = New System.Drawing.Size(15, 14)
        Me.NTTActive.TabIndex = 30
        Me.NTTActive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.NTTActive.UseVisualStyleBackColor = True
        Me.NTTActive.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(10, 209)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(82, 13)
        Me.Label64.TabIndex = 31
        Me.Label64.Text = "NTT det. actief:"
        Me.Label64.Visible = False
        '
        'NTTHigh
        '
        Me.NTTHigh.Location = New System.Drawing.Point(84, 34)
        Me.NTTHigh.Name = "NTTHigh"
    End Sub

End Class
