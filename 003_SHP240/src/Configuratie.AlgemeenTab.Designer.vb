Partial Class Configuratie
    Inherits System.Windows.Forms.Form

    'NOTA: De volgende procedure is vereist door de Windows Form-ontwerpfunctie
    'Kan worden gewijzigd met behulp van de Windows Form-ontwerpfunctie.  
    'Gebruik niet de code-editor om deze procedure te wijzigen.
<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Configuratie))
        Me.TelefoonTrack.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TelefoonTrack.Size = New System.Drawing.Size(45, 96)
        Me.TelefoonTrack.TabIndex = 275
        Me.TelefoonTrack.TickFrequency = 6535
        Me.TelefoonTrack.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.GroupBox13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.Controls.Add(Me.LT2Track)
        Me.GroupBox13.Controls.Add(Me.LT1Track)
        Me.GroupBox13.Controls.Add(Me.LT3Track)
        Me.GroupBox13.Controls.Add(Me.LT4Track)
        Me.GroupBox13.Controls.Add(Me.LT5Track)
        Me.GroupBox13.Controls.Add(Me.Label57)
        Me.GroupBox13.Controls.Add(Me.LT6Track)
        Me.GroupBox13.Controls.Add(Me.Label56)
        Me.GroupBox13.Controls.Add(Me.Label52)
        Me.GroupBox13.Controls.Add(Me.Label55)
        Me.GroupBox13.Controls.Add(Me.Label53)
        Me.GroupBox13.Controls.Add(Me.Label54)
        Me.GroupBox13.Location = New System.Drawing.Point(436, 0)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(297, 150)
        Me.GroupBox13.TabIndex = 274
        Me.GroupBox13.TabStop = False
        '
        'LT2Track
        '
        Me.LT2Track.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT2Track.Location = New System.Drawing.Point(62, 41)
        Me.LT2Track.Maximum = 65535
        Me.LT2Track.Name = "LT2Track"
        Me.LT2Track.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.LT2Track.Size = New System.Drawing.Size(45, 96)
        Me.LT2Track.SmallChange = 100
        Me.LT2Track.TabIndex = 259
        Me.LT2Track.TickFrequency = 6535
        Me.LT2Track.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'LT1Track
        '
        Me.LT1Track.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT1Track.Location = New System.Drawing.Point(20, 41)
        Me.LT1Track.Maximum = 65535
        Me.LT1Track.Name = "LT1Track"
        Me.LT1Track.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.LT1Track.Size = New System.Drawing.Size(45, 96)
        Me.LT1Track.SmallChange = 100
        Me.LT1Track.TabIndex = 258
        Me.LT1Track.TickFrequency = 6535
        Me.LT1Track.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'LT3Track
        '
        Me.LT3Track.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT3Track.Location = New System.Drawing.Point(104, 41)
        Me.LT3Track.Maximum = 65535
        Me.LT3Track.Name = "LT3Track"
        Me.LT3Track.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.LT3Track.Size = New System.Drawing.Size(45, 96)
        Me.LT3Track.TabIndex = 260
        Me.LT3Track.TickFrequency = 6535
        Me.LT3Track.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'LT4Track
        '
        Me.LT4Track.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT4Track.Location = New System.Drawing.Point(146, 41)
        Me.LT4Track.Maximum = 65535
        Me.LT4Track.Name = "LT4Track"
        Me.LT4Track.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.LT4Track.Size = New System.Drawing.Size(45, 96)
        Me.LT4Track.SmallChange = 100
        Me.LT4Track.TabIndex = 261
        Me.LT4Track.TickFrequency = 6535
        Me.LT4Track.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'LT5Track
        '
        Me.LT5Track.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT5Track.Location = New System.Drawing.Point(188, 41)
        Me.LT5Track.Maximum = 65535
        Me.LT5Track.Name = "LT5Track"
        Me.LT5Track.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.LT5Track.Size = New System.Drawing.Size(45, 96)
        Me.LT5Track.SmallChange = 100
        Me.LT5Track.TabIndex = 262
        Me.LT5Track.TickFrequency = 6535
        Me.LT5Track.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label57
        '
        Me.Label57.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(237, 27)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(26, 13)
        Me.Label57.TabIndex = 269
        Me.Label57.Text = "LT6"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LT6Track
        '
        Me.LT6Track.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT6Track.Location = New System.Drawing.Point(230, 41)
        Me.LT6Track.Maximum = 65535
        Me.LT6Track.Name = "LT6Track"
        Me.LT6Track.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.LT6Track.Size = New System.Drawing.Size(45, 96)
        Me.LT6Track.SmallChange = 100
        Me.LT6Track.TabIndex = 263
        Me.LT6Track.TickFrequency = 6535
        Me.LT6Track.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label56
        '
        Me.Label56.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(195, 27)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(26, 13)
        Me.Label56.TabIndex = 268
        Me.Label56.Text = "LT5"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(27, 27)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(26, 13)
        Me.Label52.TabIndex = 264
        Me.Label52.Text = "LT1"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(153, 27)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(26, 13)
        Me.Label55.TabIndex = 267
        Me.Label55.Text = "LT4"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(69, 27)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(26, 13)
        Me.Label53.TabIndex = 265
        Me.Label53.Text = "LT2"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(111, 27)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(26, 13)
        Me.Label54.TabIndex = 266
        Me.Label54.Text = "LT3"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(284, 27)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(62, 15)
        Me.Label34.TabIndex = 273
        Me.Label34.Text = "Ext. Alarm"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SecondAlarmTrack
        '
        Me.SecondAlarmTrack.BackColor = System.Drawing.SystemColors.Control
        Me.SecondAlarmTrack.Enabled = False
        Me.SecondAlarmTrack.Location = New System.Drawing.Point(301, 43)
        Me.SecondAlarmTrack.Maximum = 65535
        Me.SecondAlarmTrack.Name = "SecondAlarmTrack"
        Me.SecondAlarmTrack.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.SecondAlarmTrack.Size = New System.Drawing.Size(45, 96)
        Me.SecondAlarmTrack.TabIndex = 271
        Me.SecondAlarmTrack.TickFrequency = 6535
        Me.SecondAlarmTrack.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'GrpTrack
        '
        Me.GrpTrack.Location = New System.Drawing.Point(88, 43)
        Me.GrpTrack.Maximum = 65535
        Me.GrpTrack.Name = "GrpTrack"
        Me.GrpTrack.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.GrpTrack.Size = New System.Drawing.Size(45, 96)
        Me.GrpTrack.SmallChange = 100
        Me.GrpTrack.TabIndex = 254
        Me.GrpTrack.TickFrequency = 6535
        Me.GrpTrack.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(152, 27)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(44, 15)
        Me.Label51.TabIndex = 257
        Me.Label51.Text = "Lokaal"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WRTrack
        '
        Me.WRTrack.Location = New System.Drawing.Point(17, 43)
        Me.WRTrack.Maximum = 65535
        Me.WRTrack.Name = "WRTrack"
        Me.WRTrack.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.WRTrack.Size = New System.Drawing.Size(45, 96)
        Me.WRTrack.TabIndex = 252
        Me.WRTrack.TickFrequency = 6535
        Me.WRTrack.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'LokTrack
        '
        Me.LokTrack.Location = New System.Drawing.Point(159, 43)
        Me.LokTrack.Maximum = 65535
        Me.LokTrack.Name = "LokTrack"
        Me.LokTrack.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.LokTrack.Size = New System.Drawing.Size(45, 96)
        Me.LokTrack.SmallChange = 100
        Me.LokTrack.TabIndex = 256
        Me.LokTrack.TickFrequency = 6535
        Me.LokTrack.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(12, 27)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(51, 15)
        Me.Label49.TabIndex = 253
        Me.Label49.Text = "Wachtrij"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(79, 27)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(56, 15)
        Me.Label50.TabIndex = 255
        Me.Label50.Text = "Voortoon"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.OproepPopup)
        Me.GroupBox10.Controls.Add(Me.Organisatie)
        Me.GroupBox10.Controls.Add(Me.LTPanel)
        Me.GroupBox10.Controls.Add(Me.Label22)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(10, 7)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(218, 171)
        Me.GroupBox10.TabIndex = 251
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Algemene instellingen"
        '
        'OproepPopup
        '
        Me.OproepPopup.AutoSize = True
        Me.OproepPopup.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OproepPopup.Location = New System.Drawing.Point(38, 76)
        Me.OproepPopup.Name = "OproepPopup"
        Me.OproepPopup.Size = New System.Drawing.Size(169, 20)
        Me.OproepPopup.TabIndex = 0
        Me.OproepPopup.Text = "Popup bij oproep actief:"
        Me.OproepPopup.UseVisualStyleBackColor = True
        '
        'Organisatie
        '
        Me.Organisatie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Organisatie.Location = New System.Drawing.Point(7, 49)
        Me.Organisatie.Name = "Organisatie"
        Me.Organisatie.Size = New System.Drawing.Size(201, 22)
        Me.Organisatie.TabIndex = 1
        Me.Organisatie.Text = "Organisatie naam"
        '
        'LTPanel
        '
        Me.LTPanel.Controls.Add(Me.Label20)
        Me.LTPanel.Controls.Add(Me.LTDef2)
        Me.LTPanel.Controls.Add(Me.LTDef6)
        Me.LTPanel.Controls.Add(Me.LTDef3)
        Me.LTPanel.Controls.Add(Me.LTDef5)
        Me.LTPanel.Controls.Add(Me.LTDef4)
        Me.LTPanel.Controls.Add(Me.LTDef1)
        Me.LTPanel.Location = New System.Drawing.Point(5, 104)
        Me.LTPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.LTPanel.Name = "LTPanel"
        Me.LTPanel.Size = New System.Drawing.Size(210, 54)
        Me.LTPanel.TabIndex = 12
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(83, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(110, 16)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "1    2    3    4    5    6"
        '
        'LTDef2
        '
        Me.LTDef2.AutoSize = True
        Me.LTDef2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTDef2.Location = New System.Drawing.Point(100, 22)
        Me.LTDef2.Name = "LTDef2"
        Me.LTDef2.Size = New System.Drawing.Size(14, 13)
        Me.LTDef2.TabIndex = 5
        Me.LTDef2.UseVisualStyleBackColor = True
        '
        'LTDef6
        '
        Me.LTDef6.AutoSize = True
        Me.LTDef6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTDef6.Location = New System.Drawing.Point(177, 22)
        Me.LTDef6.Name = "LTDef6"
        Me.LTDef6.Size = New System.Drawing.Size(14, 13)
        Me.LTDef6.TabIndex = 9
        Me.LTDef6.UseVisualStyleBackColor = True
        '
        'LTDef3
        '
        Me.LTDef3.AutoSize = True
        Me.LTDef3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTDef3.Location = New System.Drawing.Point(121, 22)
        Me.LTDef3.Name = "LTDef3"
        Me.LTDef3.Size = New System.Drawing.Size(14, 13)
        Me.LTDef3.TabIndex = 6
        Me.LTDef3.UseVisualStyleBackColor = True
        '
        'LTDef5
        '
        Me.LTDef5.AutoSize = True
        Me.LTDef5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTDef5.Location = New System.Drawing.Point(158, 22)
        Me.LTDef5.Name = "LTDef5"
        Me.LTDef5.Size = New System.Drawing.Size(14, 13)
        Me.LTDef5.TabIndex = 8
        Me.LTDef5.UseVisualStyleBackColor = True
        '
        'LTDef4
        '
        Me.LTDef4.AutoSize = True
        Me.LTDef4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTDef4.Location = New System.Drawing.Point(140, 22)
        Me.LTDef4.Name = "LTDef4"
        Me.LTDef4.Size = New System.Drawing.Size(14, 13)
        Me.LTDef4.TabIndex = 7
        Me.LTDef4.UseVisualStyleBackColor = True
        '
        'LTDef1
        '
        Me.LTDef1.AutoSize = True
        Me.LTDef1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LTDef1.Checked = True
        Me.LTDef1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTDef1.Location = New System.Drawing.Point(4, 11)
        Me.LTDef1.Name = "LTDef1"
        Me.LTDef1.Size = New System.Drawing.Size(91, 36)
        Me.LTDef1.TabIndex = 4
        Me.LTDef1.TabStop = True
        Me.LTDef1.Text = "Ext. ingang" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "lestijd"
        Me.LTDef1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LTDef1.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(4, 29)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(167, 17)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Organisatie omschrijving:"
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.GroupBox11)
        Me.GroupBox9.Controls.Add(Me.CheckQuitConfig)
        Me.GroupBox9.Controls.Add(Me.StartupCheck)
        Me.GroupBox9.Controls.Add(Me.SystemCheck)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(239, 194)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(425, 97)
        Me.GroupBox9.TabIndex = 250
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Systeemcontrole"
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.Controls.Add(Me.PeriodCheckTime)
        Me.GroupBox11.Controls.Add(Me.Label47)
        Me.GroupBox11.Controls.Add(Me.PeriodCheck)
        Me.GroupBox11.Location = New System.Drawing.Point(266, 0)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(159, 97)
        Me.GroupBox11.TabIndex = 252
        Me.GroupBox11.TabStop = False
        '
        'PeriodCheckTime
        '
        Me.PeriodCheckTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PeriodCheckTime.CustomFormat = "HH:mm"
        Me.PeriodCheckTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PeriodCheckTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.PeriodCheckTime.Location = New System.Drawing.Point(88, 61)
        Me.PeriodCheckTime.Name = "PeriodCheckTime"
        Me.PeriodCheckTime.ShowUpDown = True
        Me.PeriodCheckTime.Size = New System.Drawing.Size(64, 22)
        Me.PeriodCheckTime.TabIndex = 245
        Me.PeriodCheckTime.Value = New Date(2008, 6, 28, 1, 0, 0, 0)
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(30, 64)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(58, 16)
        Me.Label47.TabIndex = 246
        Me.Label47.Text = "Tijdstip :"
        '
        'PeriodCheck
        '
        Me.PeriodCheck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PeriodCheck.AutoSize = True
        Me.PeriodCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PeriodCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PeriodCheck.Location = New System.Drawing.Point(6, 40)
        Me.PeriodCheck.Name = "PeriodCheck"
        Me.PeriodCheck.Size = New System.Drawing.Size(146, 20)
        Me.PeriodCheck.TabIndex = 244
        Me.PeriodCheck.Text = "Periodiek uitvoeren:"
        Me.PeriodCheck.UseVisualStyleBackColor = True
        '
        'CheckQuitConfig
        '
        Me.CheckQuitConfig.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckQuitConfig.AutoSize = True
        Me.CheckQuitConfig.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckQuitConfig.Checked = True
        Me.CheckQuitConfig.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckQuitConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckQuitConfig.Location = New System.Drawing.Point(11, 62)
        Me.CheckQuitConfig.Name = "CheckQuitConfig"
        Me.CheckQuitConfig.Size = New System.Drawing.Size(249, 20)
        Me.CheckQuitConfig.TabIndex = 245
        Me.CheckQuitConfig.Text = "Uitvoeren bij het verlaten configuratie:"
        Me.CheckQuitConfig.UseVisualStyleBackColor = True
        '
        'StartupCheck
        '
        Me.StartupCheck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StartupCheck.AutoSize = True
        Me.StartupCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.StartupCheck.Checked = True
        Me.StartupCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StartupCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartupCheck.Location = New System.Drawing.Point(71, 39)
        Me.StartupCheck.Name = "StartupCheck"
        Me.StartupCheck.Size = New System.Drawing.Size(189, 20)
        Me.StartupCheck.TabIndex = 244
        Me.StartupCheck.Text = "Uitvoeren tijdens opstarten:"
        Me.StartupCheck.UseVisualStyleBackColor = True
        '
        'SystemCheck
        '
        Me.SystemCheck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SystemCheck.AutoSize = True
        Me.SystemCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SystemCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SystemCheck.Location = New System.Drawing.Point(26, 15)
        Me.SystemCheck.Name = "SystemCheck"
        Me.SystemCheck.Size = New System.Drawing.Size(63, 20)
        Me.SystemCheck.TabIndex = 243
        Me.SystemCheck.Text = "Actief:"
        Me.SystemCheck.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.AutoAnswerCheck)
        Me.GroupBox7.Controls.Add(Me.CallTonePlay)
        Me.GroupBox7.Controls.Add(Me.CallTone)
        Me.GroupBox7.Controls.Add(Me.Label40)
        Me.GroupBox7.Controls.Add(Me.OpenCallTone)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(239, 390)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(425, 74)
        Me.GroupBox7.TabIndex = 249
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Lokaal oproeptoon"
        '
        'AutoAnswerCheck
        '
        Me.AutoAnswerCheck.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AutoAnswerCheck.AutoSize = True
        Me.AutoAnswerCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AutoAnswerCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoAnswerCheck.Location = New System.Drawing.Point(116, 47)
        Me.AutoAnswerCheck.Name = "AutoAnswerCheck"
        Me.AutoAnswerCheck.Size = New System.Drawing.Size(236, 20)
        Me.AutoAnswerCheck.TabIndex = 265
        Me.AutoAnswerCheck.Text = "Automatisch oproep beantwoorden"
        Me.AutoAnswerCheck.UseVisualStyleBackColor = True
        '
        'CallTonePlay
        '
        Me.CallTonePlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CallTonePlay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CallTonePlay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CallTonePlay.Location = New System.Drawing.Point(358, 22)
        Me.CallTonePlay.Name = "CallTonePlay"
        Me.CallTonePlay.Size = New System.Drawing.Size(27, 23)
        Me.CallTonePlay.TabIndex = 251
        Me.CallTonePlay.Text = "►"
        Me.CallTonePlay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CallTonePlay.UseVisualStyleBackColor = True
        '
        'CallTone
        '
        Me.CallTone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CallTone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CallTone.Location = New System.Drawing.Point(74, 22)
        Me.CallTone.Name = "CallTone"
        Me.CallTone.Size = New System.Drawing.Size(278, 23)
        Me.CallTone.TabIndex = 226
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(15, 25)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(61, 16)
        Me.Label40.TabIndex = 247
        Me.Label40.Text = "Bestand:"
        '
        'OpenCallTone
        '
        Me.OpenCallTone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpenCallTone.Image = CType(resources.GetObject("OpenCallTone.Image"), System.Drawing.Image)
        Me.OpenCallTone.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OpenCallTone.Location = New System.Drawing.Point(386, 22)
        Me.OpenCallTone.Name = "OpenCallTone"
        Me.OpenCallTone.Size = New System.Drawing.Size(27, 23)
        Me.OpenCallTone.TabIndex = 227
        Me.OpenCallTone.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.PreTonePlay)
        Me.GroupBox6.Controls.Add(Me.VrToon)
        Me.GroupBox6.Controls.Add(Me.PreTone)
        Me.GroupBox6.Controls.Add(Me.OpenPreTone)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(239, 120)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(425, 69)
        Me.GroupBox6.TabIndex = 248
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "A.O. / Groepsroep voortoon"
        '
        'PreTonePlay
        '
        Me.PreTonePlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PreTonePlay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreTonePlay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PreTonePlay.Location = New System.Drawing.Point(358, 36)
        Me.PreTonePlay.Name = "PreTonePlay"
        Me.PreTonePlay.Size = New System.Drawing.Size(27, 23)
        Me.PreTonePlay.TabIndex = 251
        Me.PreTonePlay.Text = "►"
        Me.PreTonePlay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PreTonePlay.UseVisualStyleBackColor = True
        '
        'VrToon
        '
        Me.VrToon.AutoSize = True
        Me.VrToon.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.VrToon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VrToon.Location = New System.Drawing.Point(26, 15)
        Me.VrToon.Name = "VrToon"
        Me.VrToon.Size = New System.Drawing.Size(63, 20)
        Me.VrToon.TabIndex = 247
        Me.VrToon.Text = "Actief:"
        Me.VrToon.UseVisualStyleBackColor = True
        '
        'PreTone
        '
        Me.PreTone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PreTone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PreTone.Location = New System.Drawing.Point(74, 36)
        Me.PreTone.Name = "PreTone"
        Me.PreTone.Size = New System.Drawing.Size(278, 23)
        Me.PreTone.TabIndex = 244
        '
        'OpenPreTone
        '
        Me.OpenPreTone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpenPreTone.Image = CType(resources.GetObject("OpenPreTone.Image"), System.Drawing.Image)
        Me.OpenPreTone.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OpenPreTone.Location = New System.Drawing.Point(386, 36)
        Me.OpenPreTone.Name = "OpenPreTone"
        Me.OpenPreTone.Size = New System.Drawing.Size(27, 23)
        Me.OpenPreTone.TabIndex = 245
        Me.OpenPreTone.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(15, 39)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(61, 16)
        Me.Label41.TabIndex = 246
        Me.Label41.Text = "Bestand:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.WRTplay)
        Me.GroupBox5.Controls.Add(Me.GemOprCheck)
        Me.GroupBox5.Controls.Add(Me.WRTactive)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Controls.Add(Me.WRTbestand)
        Me.GroupBox5.Controls.Add(Me.WRTinterval)
        Me.GroupBox5.Controls.Add(Me.OpenWRToon)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(239, 7)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(425, 109)
        Me.GroupBox5.TabIndex = 241
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Wachtrij oproepsignaal"
        '
        'WRTplay
        '
        Me.WRTplay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WRTplay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WRTplay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.WRTplay.Location = New System.Drawing.Point(358, 52)
        Me.WRTplay.Name = "WRTplay"
        Me.WRTplay.Size = New System.Drawing.Size(27, 23)
        Me.WRTplay.TabIndex = 250
        Me.WRTplay.Text = "►"
        Me.WRTplay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.WRTplay.UseVisualStyleBackColor = True
        '
        'GemOprCheck
        '
        Me.GemOprCheck.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GemOprCheck.AutoSize = True
        Me.GemOprCheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GemOprCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GemOprCheck.Location = New System.Drawing.Point(110, 81)
        Me.GemOprCheck.Name = "GemOprCheck"
        Me.GemOprCheck.Size = New System.Drawing.Size(243, 20)
        Me.GemOprCheck.TabIndex = 249
        Me.GemOprCheck.Text = "Gemiste oproepen zichtbaar maken:"
        Me.GemOprCheck.UseVisualStyleBackColor = True
        '
        'WRTactive
        '
        Me.WRTactive.AutoSize = True
        Me.WRTactive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.WRTactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WRTactive.Location = New System.Drawing.Point(26, 23)
        Me.WRTactive.Name = "WRTactive"
        Me.WRTactive.Size = New System.Drawing.Size(63, 20)
        Me.WRTactive.TabIndex = 242
        Me.WRTactive.Text = "Actief:"
        Me.WRTactive.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(351, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(33, 16)
        Me.Label39.TabIndex = 241
        Me.Label39.Text = "sec."
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WRTbestand
        '
        Me.WRTbestand.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WRTbestand.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WRTbestand.Location = New System.Drawing.Point(74, 52)
        Me.WRTbestand.Name = "WRTbestand"
        Me.WRTbestand.Size = New System.Drawing.Size(278, 23)
        Me.WRTbestand.TabIndex = 236
        '
        'WRTinterval
        '
        Me.WRTinterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WRTinterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WRTinterval.Location = New System.Drawing.Point(300, 22)
        Me.WRTinterval.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.WRTinterval.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.WRTinterval.Name = "WRTinterval"
        Me.WRTinterval.Size = New System.Drawing.Size(52, 22)
        Me.WRTinterval.TabIndex = 239
        Me.WRTinterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.WRTinterval.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'OpenWRToon
        '
        Me.OpenWRToon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpenWRToon.Image = CType(resources.GetObject("OpenWRToon.Image"), System.Drawing.Image)
        Me.OpenWRToon.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OpenWRToon.Location = New System.Drawing.Point(386, 52)
        Me.OpenWRToon.Name = "OpenWRToon"
        Me.OpenWRToon.Size = New System.Drawing.Size(27, 23)
        Me.OpenWRToon.TabIndex = 237
        Me.OpenWRToon.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(129, 25)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(174, 16)
        Me.Label38.TabIndex = 240
        Me.Label38.Text = "Oproepsignaal herhalen na:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(15, 55)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(61, 16)
        Me.Label37.TabIndex = 238
        Me.Label37.Text = "Bestand:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.RSPort)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(239, 469)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(426, 55)
        Me.GroupBox4.TabIndex = 235
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Seriele poort"
        '
        'RSPort
        '
        Me.RSPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RSPort.FormattingEnabled = True
        Me.RSPort.Location = New System.Drawing.Point(17, 21)
        Me.RSPort.Name = "RSPort"
        Me.RSPort.Size = New System.Drawing.Size(87, 24)
        Me.RSPort.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.AtomClockPicture)
        Me.GroupBox2.Controls.Add(Me.NTPSite)
        Me.GroupBox2.Controls.Add(Me.TijdDatum)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Atom2)
        Me.GroupBox2.Controls.Add(Me.Atom1)
        Me.GroupBox2.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(7, 511)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(220, 159)
        Me.GroupBox2.TabIndex = 230
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Atoomklok"
        '
        'AtomClockPicture
        '
        Me.AtomClockPicture.Image = CType(resources.GetObject("AtomClockPicture.Image"), System.Drawing.Image)
        Me.AtomClockPicture.Location = New System.Drawing.Point(187, 87)
        Me.AtomClockPicture.Name = "AtomClockPicture"
        Me.AtomClockPicture.Size = New System.Drawing.Size(22, 22)
        Me.AtomClockPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.AtomClockPicture.TabIndex = 85
        Me.AtomClockPicture.TabStop = False
        '
        'NTPSite
        '
        Me.NTPSite.Location = New System.Drawing.Point(10, 87)
        Me.NTPSite.Name = "NTPSite"
        Me.NTPSite.Size = New System.Drawing.Size(180, 22)
        Me.NTPSite.TabIndex = 8
        '
        'TijdDatum
        '
        Me.TijdDatum.AutoSize = True
        Me.TijdDatum.BackColor = System.Drawing.SystemColors.Control
        Me.TijdDatum.ForeColor = System.Drawing.Color.Red
        Me.TijdDatum.Location = New System.Drawing.Point(9, 135)
        Me.TijdDatum.Name = "TijdDatum"
        Me.TijdDatum.Size = New System.Drawing.Size(133, 16)
        Me.TijdDatum.TabIndex = 9
        Me.TijdDatum.Text = "dd-mm-yy   uu:mm:ss"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.Location = New System.Drawing.Point(9, 117)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(158, 16)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = "Laatst gesynchroniseerd:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Enabled = False
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(7, 74)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(64, 13)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "NTP server:"
        '
        'Atom2
        '
        Me.Atom2.AutoSize = True
        Me.Atom2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Atom2.Location = New System.Drawing.Point(9, 49)
        Me.Atom2.Name = "Atom2"
        Me.Atom2.Size = New System.Drawing.Size(158, 20)
        Me.Atom2.TabIndex = 2
        Me.Atom2.Text = "Internet synchronisatie"
        Me.Atom2.UseVisualStyleBackColor = True
        '
        'Atom1
        '
        Me.Atom1.AutoSize = True
        Me.Atom1.Checked = True
        Me.Atom1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Atom1.Location = New System.Drawing.Point(9, 19)
        Me.Atom1.Name = "Atom1"
        Me.Atom1.Size = New System.Drawing.Size(113, 20)
        Me.Atom1.TabIndex = 0
        Me.Atom1.TabStop = True
        Me.Atom1.Text = "Uitgeschakeld"
        Me.Atom1.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(3, 18)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(214, 138)
        Me.ShapeContainer1.TabIndex = 3
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = -1
        Me.LineShape1.X2 = 210
        Me.LineShape1.Y1 = 27
        Me.LineShape1.Y2 = 27
        '
        'Systemlimits
        '
        Me.Systemlimits.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Systemlimits.Controls.Add(Me.Toestel2)
        Me.Systemlimits.Controls.Add(Me.Label48)
        Me.Systemlimits.Controls.Add(Me.MaxTel)
        Me.Systemlimits.Controls.Add(Me.MaxMuziek)
        Me.Systemlimits.Controls.Add(Me.Label29)
        Me.Systemlimits.Controls.Add(Me.Label28)
        Me.Systemlimits.Controls.Add(Me.MaxLT)
        Me.Systemlimits.Controls.Add(Me.MaxGrp)
        Me.Systemlimits.Controls.Add(Me.MaxAB)
        Me.Systemlimits.Controls.Add(Me.Label26)
        Me.Systemlimits.Controls.Add(Me.Label25)
        Me.Systemlimits.Controls.Add(Me.Label24)
        Me.Systemlimits.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Systemlimits.Location = New System.Drawing.Point(9, 242)
        Me.Systemlimits.Name = "Systemlimits"
        Me.Systemlimits.Size = New System.Drawing.Size(218, 206)
        Me.Systemlimits.TabIndex = 229
        Me.Systemlimits.TabStop = False
        Me.Systemlimits.Text = "Systeemlimieten"
        '
        'Toestel2
        '
        Me.Toestel2.AutoSize = True
        Me.Toestel2.Location = New System.Drawing.Point(141, 164)
        Me.Toestel2.Name = "Toestel2"
        Me.Toestel2.Size = New System.Drawing.Size(15, 14)
        Me.Toestel2.TabIndex = 13
        Me.Toestel2.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(32, 161)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(110, 16)
        Me.Label48.TabIndex = 12
        Me.Label48.Text = "Bedientoestel  2 :"
        '
        'MaxTel
        '
        Me.MaxTel.AutoSize = True
        Me.MaxTel.Location = New System.Drawing.Point(141, 138)
        Me.MaxTel.Name = "MaxTel"
        Me.MaxTel.Size = New System.Drawing.Size(15, 14)
        Me.MaxTel.TabIndex = 11
        Me.MaxTel.UseVisualStyleBackColor = True
        '
        'MaxMuziek
        '
        Me.MaxMuziek.AutoSize = True
        Me.MaxMuziek.Location = New System.Drawing.Point(141, 112)
        Me.MaxMuziek.Name = "MaxMuziek"
        Me.MaxMuziek.Size = New System.Drawing.Size(15, 14)
        Me.MaxMuziek.TabIndex = 10
        Me.MaxMuziek.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(76, 135)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(68, 16)
        Me.Label29.TabIndex = 9
        Me.Label29.Text = "Telefoon :"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(88, 109)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(56, 16)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "Muziek :"
        '
        'MaxLT
        '
        Me.MaxLT.FormattingEnabled = True
        Me.MaxLT.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6"})
        Me.MaxLT.Location = New System.Drawing.Point(142, 79)
        Me.MaxLT.Name = "MaxLT"
    End Sub

End Class
