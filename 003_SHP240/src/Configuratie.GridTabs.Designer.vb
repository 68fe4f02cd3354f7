Partial Class Configuratie
    Inherits System.Windows.Forms.Form


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MaxLT.Size = New System.Drawing.Size(52, 24)
        Me.MaxLT.TabIndex = 4
        Me.MaxLT.Text = "4"
        '
        'MaxGrp
        '
        Me.MaxGrp.FormattingEnabled = True
        Me.MaxGrp.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"})
        Me.MaxGrp.Location = New System.Drawing.Point(142, 48)
        Me.MaxGrp.Name = "MaxGrp"
        Me.MaxGrp.Size = New System.Drawing.Size(52, 24)
        Me.MaxGrp.TabIndex = 2
        Me.MaxGrp.Text = "5"
        '
        'MaxAB
        '
        Me.MaxAB.FormattingEnabled = True
        Me.MaxAB.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100", "110", "120", "130", "140", "150", "160", "170", "180", "190", "200", "210", "220", "230", "240"})
        Me.MaxAB.Location = New System.Drawing.Point(142, 17)
        Me.MaxAB.Name = "MaxAB"
        Me.MaxAB.Size = New System.Drawing.Size(52, 24)
        Me.MaxAB.TabIndex = 0
        Me.MaxAB.Text = "60"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(38, 83)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 16)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Lestijdgroepen :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(42, 52)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(102, 16)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Groepsroepen :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(82, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(62, 16)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "Lokalen :"
        '
        'GroepOmschrijving
        '
        Me.GroepOmschrijving.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroepOmschrijving.Controls.Add(Me.GrpDescrpGrid)
        Me.GroepOmschrijving.Location = New System.Drawing.Point(677, 8)
        Me.GroepOmschrijving.Name = "GroepOmschrijving"
        Me.GroepOmschrijving.Size = New System.Drawing.Size(295, 329)
        Me.GroepOmschrijving.TabIndex = 231
        Me.GroepOmschrijving.TabStop = False
        Me.GroepOmschrijving.Text = "Groepsomschrijving"
        '
        'GrpDescrpGrid
        '
        Me.GrpDescrpGrid.AllowUserToAddRows = False
        Me.GrpDescrpGrid.AllowUserToDeleteRows = False
        Me.GrpDescrpGrid.AllowUserToResizeColumns = False
        Me.GrpDescrpGrid.AllowUserToResizeRows = False
        Me.GrpDescrpGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrpDescrpGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.GrpDescrpGrid.ColumnHeadersHeight = 21
        Me.GrpDescrpGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrpDescrpGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GrNrs, Me.GrpDescr})
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrpDescrpGrid.DefaultCellStyle = DataGridViewCellStyle24
        Me.GrpDescrpGrid.Location = New System.Drawing.Point(11, 22)
        Me.GrpDescrpGrid.MultiSelect = False
        Me.GrpDescrpGrid.Name = "GrpDescrpGrid"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrpDescrpGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GrpDescrpGrid.RowHeadersVisible = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
        Me.GrpDescrpGrid.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.GrpDescrpGrid.RowTemplate.Height = 18
        Me.GrpDescrpGrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.GrpDescrpGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrpDescrpGrid.Size = New System.Drawing.Size(272, 293)
        Me.GrpDescrpGrid.StandardTab = True
        Me.GrpDescrpGrid.TabIndex = 0
        '
        'GrNrs
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.GrNrs.DefaultCellStyle = DataGridViewCellStyle6
        Me.GrNrs.HeaderText = "Nrs"
        Me.GrNrs.Name = "GrNrs"
        Me.GrNrs.ReadOnly = True
        Me.GrNrs.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrNrs.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GrNrs.Width = 30
        '
        'GrpDescr
        '
        Me.GrpDescr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        Me.GrpDescr.DefaultCellStyle = DataGridViewCellStyle12
        Me.GrpDescr.HeaderText = "Omschrijving"
        Me.GrpDescr.Name = "GrpDescr"
        Me.GrpDescr.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrpDescr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ABSet
        '
        Me.ABSet.Controls.Add(Me.ABData)
        Me.ABSet.Location = New System.Drawing.Point(4, 22)
        Me.ABSet.Name = "ABSet"
        Me.ABSet.Padding = New System.Windows.Forms.Padding(3)
        Me.ABSet.Size = New System.Drawing.Size(982, 687)
        Me.ABSet.TabIndex = 0
        Me.ABSet.Text = "Lokalen"
        Me.ABSet.UseVisualStyleBackColor = True
        '
        'ABData
        '
        Me.ABData.AllowUserToAddRows = False
        Me.ABData.AllowUserToDeleteRows = False
        Me.ABData.AllowUserToResizeColumns = False
        Me.ABData.AllowUserToResizeRows = False
        Me.ABData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ABData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.ABData.ColumnHeadersHeight = 25
        Me.ABData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.ABData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ABPos, Me.AbActive, Me.Lok_nr, Me.LokNaam, Me.AO, Me.OGR1, Me.OGR2, Me.OGR3, Me.OGR4, Me.OGR5, Me.OGR6, Me.OGR7, Me.OGR8, Me.OGR9, Me.OGR10, Me.OGR11, Me.OGR12, Me.OGR13, Me.OGR14, Me.OGR15, Me.LT1, Me.LT2, Me.LT3, Me.LT4, Me.LT5, Me.LT6, Me.Audio, Me.Telefoon})
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ABData.DefaultCellStyle = DataGridViewCellStyle21
        Me.ABData.EnableHeadersVisualStyles = False
        Me.ABData.Location = New System.Drawing.Point(3, 3)
        Me.ABData.Margin = New System.Windows.Forms.Padding(0)
        Me.ABData.MultiSelect = False
        Me.ABData.Name = "ABData"
        Me.ABData.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ABData.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.ABData.RowHeadersVisible = False
        Me.ABData.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.ABData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.ABData.ShowCellErrors = False
        Me.ABData.ShowRowErrors = False
        Me.ABData.Size = New System.Drawing.Size(976, 681)
        Me.ABData.TabIndex = 4
        '
        'ABPos
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ABPos.DefaultCellStyle = DataGridViewCellStyle1
        Me.ABPos.Frozen = True
        Me.ABPos.HeaderText = "AB"
        Me.ABPos.MaxInputLength = 3
        Me.ABPos.Name = "ABPos"
        Me.ABPos.ReadOnly = True
        Me.ABPos.Width = 30
        '
        'AbActive
        '
        Me.AbActive.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle2.NullValue = False
        Me.AbActive.DefaultCellStyle = DataGridViewCellStyle2
        Me.AbActive.Frozen = True
        Me.AbActive.HeaderText = "Actief"
        Me.AbActive.Name = "AbActive"
        Me.AbActive.Width = 40
        '
        'Lok_nr
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Lok_nr.DefaultCellStyle = DataGridViewCellStyle3
        Me.Lok_nr.Frozen = True
        Me.Lok_nr.HeaderText = "Lok nr."
        Me.Lok_nr.MaxInputLength = 3
        Me.Lok_nr.Name = "Lok_nr"
        Me.Lok_nr.Width = 47
        '
        'LokNaam
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LokNaam.DefaultCellStyle = DataGridViewCellStyle4
        Me.LokNaam.Frozen = True
        Me.LokNaam.HeaderText = "Omschrijving"
        Me.LokNaam.MaxInputLength = 16
        Me.LokNaam.Name = "LokNaam"
        Me.LokNaam.Width = 150
        '
        'AO
        '
        Me.AO.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle5.NullValue = False
        Me.AO.DefaultCellStyle = DataGridViewCellStyle5
        Me.AO.HeaderText = "AO"
        Me.AO.Name = "AO"
        Me.AO.Width = 28
        '
        'OGR1
        '
        Me.OGR1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.NullValue = False
        Me.OGR1.DefaultCellStyle = DataGridViewCellStyle7
        Me.OGR1.HeaderText = "GR1"
        Me.OGR1.Name = "OGR1"
        Me.OGR1.Width = 35
        '
        'OGR2
        '
        Me.OGR2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle8.NullValue = False
        Me.OGR2.DefaultCellStyle = DataGridViewCellStyle8
        Me.OGR2.HeaderText = "GR2"
        Me.OGR2.Name = "OGR2"
        Me.OGR2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OGR2.Width = 35
        '
        'OGR3
        '
        Me.OGR3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle9.NullValue = False
        Me.OGR3.DefaultCellStyle = DataGridViewCellStyle9
        Me.OGR3.HeaderText = "GR3"
        Me.OGR3.Name = "OGR3"
        Me.OGR3.Width = 35
        '
        'OGR4
        '
        Me.OGR4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle10.NullValue = False
        Me.OGR4.DefaultCellStyle = DataGridViewCellStyle10
        Me.OGR4.HeaderText = "GR4"
        Me.OGR4.Name = "OGR4"
        Me.OGR4.Width = 35
        '
        'OGR5
        '
        Me.OGR5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle11.NullValue = False
        Me.OGR5.DefaultCellStyle = DataGridViewCellStyle11
        Me.OGR5.HeaderText = "GR5"
        Me.OGR5.Name = "OGR5"
        Me.OGR5.Width = 35
        '
        'OGR6
        '
        Me.OGR6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle13.NullValue = False
        Me.OGR6.DefaultCellStyle = DataGridViewCellStyle13
        Me.OGR6.HeaderText = "GR6"
        Me.OGR6.Name = "OGR6"
        Me.OGR6.Width = 35
        '
        'OGR7
        '
        Me.OGR7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle14.NullValue = False
        Me.OGR7.DefaultCellStyle = DataGridViewCellStyle14
        Me.OGR7.HeaderText = "GR7"
        Me.OGR7.Name = "OGR7"
        Me.OGR7.Width = 35
        '
        'OGR8
        '
        Me.OGR8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle15.NullValue = False
        Me.OGR8.DefaultCellStyle = DataGridViewCellStyle15
        Me.OGR8.HeaderText = "GR8"
        Me.OGR8.Name = "OGR8"
        Me.OGR8.Width = 35
        '
        'OGR9
        '
        Me.OGR9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle18.NullValue = False
        Me.OGR9.DefaultCellStyle = DataGridViewCellStyle18
        Me.OGR9.HeaderText = "GR9"
        Me.OGR9.Name = "OGR9"
        Me.OGR9.Width = 35
        '
        'OGR10
        '
        Me.OGR10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle22.NullValue = False
        Me.OGR10.DefaultCellStyle = DataGridViewCellStyle22
        Me.OGR10.HeaderText = "GR10"
        Me.OGR10.Name = "OGR10"
        Me.OGR10.Width = 41
        '
        'OGR11
        '
        Me.OGR11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle25.NullValue = False
        Me.OGR11.DefaultCellStyle = DataGridViewCellStyle25
        Me.OGR11.HeaderText = "GR11"
        Me.OGR11.Name = "OGR11"
        Me.OGR11.Width = 41
        '
        'OGR12
        '
        Me.OGR12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle36.NullValue = False
        Me.OGR12.DefaultCellStyle = DataGridViewCellStyle36
        Me.OGR12.HeaderText = "GR12"
        Me.OGR12.Name = "OGR12"
        Me.OGR12.Width = 41
        '
        'OGR13
        '
        Me.OGR13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle26.NullValue = False
        Me.OGR13.DefaultCellStyle = DataGridViewCellStyle26
        Me.OGR13.HeaderText = "GR13"
        Me.OGR13.Name = "OGR13"
        Me.OGR13.Width = 41
        '
        'OGR14
        '
        Me.OGR14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle27.NullValue = False
        Me.OGR14.DefaultCellStyle = DataGridViewCellStyle27
        Me.OGR14.HeaderText = "GR14"
        Me.OGR14.Name = "OGR14"
        Me.OGR14.Width = 41
        '
        'OGR15
        '
        Me.OGR15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle28.NullValue = False
        Me.OGR15.DefaultCellStyle = DataGridViewCellStyle28
        Me.OGR15.HeaderText = "GR15"
        Me.OGR15.Name = "OGR15"
        Me.OGR15.Width = 41
        '
        'LT1
        '
        Me.LT1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.LT1.HeaderText = "LT1"
        Me.LT1.Name = "LT1"
        Me.LT1.Width = 32
        '
        'LT2
        '
        Me.LT2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.LT2.HeaderText = "LT2"
        Me.LT2.Name = "LT2"
        Me.LT2.Width = 32
        '
        'LT3
        '
        Me.LT3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.LT3.HeaderText = "LT3"
        Me.LT3.Name = "LT3"
        Me.LT3.Width = 32
        '
        'LT4
        '
        Me.LT4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.LT4.HeaderText = "LT4"
        Me.LT4.Name = "LT4"
        Me.LT4.Width = 32
        '
        'LT5
        '
        Me.LT5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.LT5.HeaderText = "LT5"
        Me.LT5.Name = "LT5"
        Me.LT5.Width = 32
        '
        'LT6
        '
        Me.LT6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.LT6.HeaderText = "LT6"
        Me.LT6.Name = "LT6"
        Me.LT6.Width = 32
        '
        'Audio
        '
        Me.Audio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle47.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle47.NullValue = False
        Me.Audio.DefaultCellStyle = DataGridViewCellStyle47
        Me.Audio.HeaderText = "Muziek"
        Me.Audio.Name = "Audio"
        Me.Audio.Width = 47
        '
        'Telefoon
        '
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Telefoon.DefaultCellStyle = DataGridViewCellStyle29
        Me.Telefoon.HeaderText = "Telefoon"
        Me.Telefoon.Name = "Telefoon"
        Me.Telefoon.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LSSet
        '
        Me.LSSet.Controls.Add(Me.LSGrpGrid)
        Me.LSSet.Location = New System.Drawing.Point(4, 22)
        Me.LSSet.Name = "LSSet"
        Me.LSSet.Padding = New System.Windows.Forms.Padding(3)
        Me.LSSet.Size = New System.Drawing.Size(982, 687)
        Me.LSSet.TabIndex = 1
        Me.LSSet.Text = "LS Groepen"
        Me.LSSet.UseVisualStyleBackColor = True
        '
        'LSGrpGrid
        '
        Me.LSGrpGrid.AllowUserToAddRows = False
        Me.LSGrpGrid.AllowUserToDeleteRows = False
        Me.LSGrpGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LSGrpGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.LSGrpGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.LSGrpGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GRPos, Me.GRActive, Me.DataGridViewTextBoxColumn3, Me.AOG, Me.GR1, Me.GR2, Me.GR3, Me.GR4, Me.GR5, Me.GR6, Me.GR7, Me.GR8, Me.GR9, Me.GR10, Me.GR11, Me.GR12, Me.GR13, Me.GR14, Me.GR15, Me.LTG1, Me.LTG2, Me.LTG3, Me.LTG4, Me.LTG5, Me.LTG6, Me.Muziek, Me.ExtRel3, Me.ExtRel4})
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.LSGrpGrid.DefaultCellStyle = DataGridViewCellStyle31
        Me.LSGrpGrid.EnableHeadersVisualStyles = False
        Me.LSGrpGrid.Location = New System.Drawing.Point(3, 2)
        Me.LSGrpGrid.Margin = New System.Windows.Forms.Padding(0)
        Me.LSGrpGrid.Name = "LSGrpGrid"
        Me.LSGrpGrid.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.LSGrpGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.LSGrpGrid.RowHeadersVisible = False
        Me.LSGrpGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.LSGrpGrid.ShowCellErrors = False
        Me.LSGrpGrid.ShowRowErrors = False
        Me.LSGrpGrid.Size = New System.Drawing.Size(976, 684)
        Me.LSGrpGrid.TabIndex = 5
        '
        'GRPos
        '
        Me.GRPos.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GRPos.DefaultCellStyle = DataGridViewCellStyle33
        Me.GRPos.Frozen = True
        Me.GRPos.HeaderText = "GR Pos"
        Me.GRPos.MaxInputLength = 3
        Me.GRPos.Name = "GRPos"
        Me.GRPos.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GRPos.Width = 50
        '
        'GRActive
        '
        Me.GRActive.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle34.NullValue = False
        Me.GRActive.DefaultCellStyle = DataGridViewCellStyle34
        Me.GRActive.Frozen = True
        Me.GRActive.HeaderText = "Actief"
        Me.GRActive.Name = "GRActive"
        Me.GRActive.Width = 40
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn3.HeaderText = "Omschrijving"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 16
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'AOG
        '
        Me.AOG.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle37.NullValue = False
        Me.AOG.DefaultCellStyle = DataGridViewCellStyle37
        Me.AOG.HeaderText = "AO"
        Me.AOG.Name = "AOG"
        Me.AOG.Width = 28
        '
        'GR1
        '
        Me.GR1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle38.NullValue = False
        Me.GR1.DefaultCellStyle = DataGridViewCellStyle38
        Me.GR1.HeaderText = "GR1"
        Me.GR1.Name = "GR1"
        Me.GR1.Width = 35
        '
        'GR2
        '
        Me.GR2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle39.NullValue = False
        Me.GR2.DefaultCellStyle = DataGridViewCellStyle39
        Me.GR2.HeaderText = "GR2"
        Me.GR2.Name = "GR2"
        Me.GR2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GR2.Width = 35
        '
        'GR3
        '
        Me.GR3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle40.NullValue = False
        Me.GR3.DefaultCellStyle = DataGridViewCellStyle40
        Me.GR3.HeaderText = "GR3"
        Me.GR3.Name = "GR3"
        Me.GR3.Width = 35
        '
        'GR4
        '
        Me.GR4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle41.NullValue = False
        Me.GR4.DefaultCellStyle = DataGridViewCellStyle41
        Me.GR4.HeaderText = "GR4"
        Me.GR4.Name = "GR4"
        Me.GR4.Width = 35
        '
        'GR5
        '
        Me.GR5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle42.NullValue = False
        Me.GR5.DefaultCellStyle = DataGridViewCellStyle42
        Me.GR5.HeaderText = "GR5"
        Me.GR5.Name = "GR5"
        Me.GR5.Width = 35
        '
        'GR6
        '
        Me.GR6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle43.NullValue = False
        Me.GR6.DefaultCellStyle = DataGridViewCellStyle43
        Me.GR6.HeaderText = "GR6"
        Me.GR6.Name = "GR6"
        Me.GR6.Width = 35
        '
        'GR7
        '
        Me.GR7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle44.NullValue = False
        Me.GR7.DefaultCellStyle = DataGridViewCellStyle44
        Me.GR7.HeaderText = "GR7"
        Me.GR7.Name = "GR7"
        Me.GR7.Width = 35
        '
        'GR8
        '
        Me.GR8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle45.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle45.NullValue = False
        Me.GR8.DefaultCellStyle = DataGridViewCellStyle45
        Me.GR8.HeaderText = "GR8"
        Me.GR8.Name = "GR8"
        Me.GR8.Width = 35
        '
        'GR9
        '
        Me.GR9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle46.NullValue = False
        Me.GR9.DefaultCellStyle = DataGridViewCellStyle46
        Me.GR9.HeaderText = "GR9"
        Me.GR9.Name = "GR9"
        Me.GR9.Width = 35
        '
        'GR10
        '
        Me.GR10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle48.NullValue = False
        Me.GR10.DefaultCellStyle = DataGridViewCellStyle48
        Me.GR10.HeaderText = "GR10"
        Me.GR10.Name = "GR10"
        Me.GR10.Width = 41
        '
        'GR11
        '
        Me.GR11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle49.NullValue = False
        Me.GR11.DefaultCellStyle = DataGridViewCellStyle49
        Me.GR11.HeaderText = "GR11"
        Me.GR11.Name = "GR11"
        Me.GR11.Width = 41
        '
        'GR12
        '
        Me.GR12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle50.NullValue = False
        Me.GR12.DefaultCellStyle = DataGridViewCellStyle50
        Me.GR12.HeaderText = "GR12"
        Me.GR12.Name = "GR12"
        Me.GR12.Width = 41
        '
        'GR13
        '
        Me.GR13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle51.NullValue = False
        Me.GR13.DefaultCellStyle = DataGridViewCellStyle51
        Me.GR13.HeaderText = "GR13"
        Me.GR13.Name = "GR13"
        Me.GR13.Width = 41
        '
        'GR14
        '
        Me.GR14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle52.NullValue = False
        Me.GR14.DefaultCellStyle = DataGridViewCellStyle52
        Me.GR14.HeaderText = "GR14"
        Me.GR14.Name = "GR14"
        Me.GR14.Width = 41
        '
        'GR15
        '
        Me.GR15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle53.NullValue = False
        Me.GR15.DefaultCellStyle = DataGridViewCellStyle53
        Me.GR15.HeaderText = "GR15"
        Me.GR15.Name = "GR15"
        Me.GR15.Width = 41
        '
        'LTG1
        '
        Me.LTG1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.LTG1.HeaderText = "LT1"
        Me.LTG1.Name = "LTG1"
        Me.LTG1.Width = 32
        '
        'LTG2
        '
        Me.LTG2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.LTG2.HeaderText = "LT2"
        Me.LTG2.Name = "LTG2"
        Me.LTG2.Width = 32
        '
        'LTG3
        '
        Me.LTG3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.LTG3.HeaderText = "LT3"
        Me.LTG3.Name = "LTG3"
        Me.LTG3.Width = 32
        '
        'LTG4
        '
        Me.LTG4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.LTG4.HeaderText = "LT4"
        Me.LTG4.Name = "LTG4"
        Me.LTG4.Width = 32
        '
        'LTG5
        '
        Me.LTG5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.LTG5.HeaderText = "LT5"
        Me.LTG5.Name = "LTG5"
        Me.LTG5.Width = 32
        '
        'LTG6
        '
        Me.LTG6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.LTG6.HeaderText = "LT6"
        Me.LTG6.Name = "LTG6"
        Me.LTG6.Width = 32
        '
        'Muziek
        '
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle54.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle54.NullValue = False
        Me.Muziek.DefaultCellStyle = DataGridViewCellStyle54
        Me.Muziek.HeaderText = "Muziek"
        Me.Muziek.Name = "Muziek"
        Me.Muziek.Width = 50
        '
        'ExtRel3
        '
        Me.ExtRel3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle55.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle55.NullValue = False
        DataGridViewCellStyle55.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle55.SelectionForeColor = System.Drawing.Color.White
        Me.ExtRel3.DefaultCellStyle = DataGridViewCellStyle55
        Me.ExtRel3.HeaderText = "Ext.Rel.3"
        Me.ExtRel3.Name = "ExtRel3"
        Me.ExtRel3.Width = 56
        '
        'ExtRel4
        '
        Me.ExtRel4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle56.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle56.NullValue = False
        DataGridViewCellStyle56.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle56.SelectionForeColor = System.Drawing.Color.White
        Me.ExtRel4.DefaultCellStyle = DataGridViewCellStyle56
        Me.ExtRel4.HeaderText = "Ext.Rel.4"
        Me.ExtRel4.Name = "ExtRel4"
        Me.ExtRel4.Width = 56
        '
        'Lestijd
        '
        Me.Lestijd.Controls.Add(Me.LTGroep)
        Me.Lestijd.Location = New System.Drawing.Point(4, 22)
        Me.Lestijd.Name = "Lestijd"
        Me.Lestijd.Size = New System.Drawing.Size(982, 687)
        Me.Lestijd.TabIndex = 2
        Me.Lestijd.Text = "Lestijd Groepen"
        Me.Lestijd.UseVisualStyleBackColor = True
        '
        'LTGroep
        '
        Me.LTGroep.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTGroep.Controls.Add(Me.GroupBox1)
        Me.LTGroep.Controls.Add(Me.LTTonen)
        Me.LTGroep.Controls.Add(Me.LRGrp2)
        Me.LTGroep.Controls.Add(Me.LRGrp6)
        Me.LTGroep.Controls.Add(Me.LRGrp5)
        Me.LTGroep.Controls.Add(Me.LRGrp4)
        Me.LTGroep.Controls.Add(Me.LRGrp3)
        Me.LTGroep.Controls.Add(Me.LRGrp1)
        Me.LTGroep.Controls.Add(Me.Tijdpakker)
        Me.LTGroep.Controls.Add(Me.LestijdGrid)
        Me.LTGroep.Location = New System.Drawing.Point(10, 10)
        Me.LTGroep.Name = "LTGroep"
        Me.LTGroep.Size = New System.Drawing.Size(962, 662)
        Me.LTGroep.TabIndex = 203
        Me.LTGroep.TabStop = False
        Me.LTGroep.Text = "Lestijden configuratie"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.LT6R1)
        Me.GroupBox1.Controls.Add(Me.LT6R2)
        Me.GroupBox1.Controls.Add(Me.LT5R1)
        Me.GroupBox1.Controls.Add(Me.LT5R2)
        Me.GroupBox1.Controls.Add(Me.LT4R1)
        Me.GroupBox1.Controls.Add(Me.LT4R2)
        Me.GroupBox1.Controls.Add(Me.LT3R1)
        Me.GroupBox1.Controls.Add(Me.LT3R2)
        Me.GroupBox1.Controls.Add(Me.LT2R1)
        Me.GroupBox1.Controls.Add(Me.LT2R2)
        Me.GroupBox1.Controls.Add(Me.LT1R1)
        Me.GroupBox1.Controls.Add(Me.LT1R2)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.LTActive6)
        Me.GroupBox1.Controls.Add(Me.LTActive5)
        Me.GroupBox1.Controls.Add(Me.LTActive4)
        Me.GroupBox1.Controls.Add(Me.LTActive3)
        Me.GroupBox1.Controls.Add(Me.LTActive2)
        Me.GroupBox1.Controls.Add(Me.LTActive1)
        Me.GroupBox1.Controls.Add(Me.LTDescr1)
        Me.GroupBox1.Controls.Add(Me.LTDescr6)
        Me.GroupBox1.Controls.Add(Me.LTDescr5)
        Me.GroupBox1.Controls.Add(Me.LTDescr4)
        Me.GroupBox1.Controls.Add(Me.LTDescr3)
        Me.GroupBox1.Controls.Add(Me.LTDescr2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Location = New System.Drawing.Point(494, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(453, 382)
        Me.GroupBox1.TabIndex = 210
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lestijd groepen configuratie"
        '
        'LT6R1
        '
        Me.LT6R1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT6R1.AutoSize = True
        Me.LT6R1.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LT6R1.Location = New System.Drawing.Point(406, 327)
        Me.LT6R1.Name = "LT6R1"
        Me.LT6R1.Size = New System.Drawing.Size(32, 17)
        Me.LT6R1.TabIndex = 256
        Me.LT6R1.Text = "1"
        Me.LT6R1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LT6R1.UseVisualStyleBackColor = True
        '
        'LT6R2
        '
        Me.LT6R2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT6R2.AutoSize = True
        Me.LT6R2.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LT6R2.Location = New System.Drawing.Point(406, 348)
        Me.LT6R2.Name = "LT6R2"
        Me.LT6R2.Size = New System.Drawing.Size(32, 17)
        Me.LT6R2.TabIndex = 255
        Me.LT6R2.Text = "2"
        Me.LT6R2.UseVisualStyleBackColor = True
        '
        'LT5R1
        '
        Me.LT5R1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT5R1.AutoSize = True
        Me.LT5R1.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LT5R1.Location = New System.Drawing.Point(406, 267)
        Me.LT5R1.Name = "LT5R1"
        Me.LT5R1.Size = New System.Drawing.Size(32, 17)
        Me.LT5R1.TabIndex = 254
        Me.LT5R1.Text = "1"
        Me.LT5R1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LT5R1.UseVisualStyleBackColor = True
        '
        'LT5R2
        '
        Me.LT5R2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT5R2.AutoSize = True
        Me.LT5R2.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LT5R2.Location = New System.Drawing.Point(406, 288)
        Me.LT5R2.Name = "LT5R2"
        Me.LT5R2.Size = New System.Drawing.Size(32, 17)
        Me.LT5R2.TabIndex = 253
        Me.LT5R2.Text = "2"
        Me.LT5R2.UseVisualStyleBackColor = True
        '
        'LT4R1
        '
        Me.LT4R1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT4R1.AutoSize = True
        Me.LT4R1.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LT4R1.Location = New System.Drawing.Point(406, 207)
        Me.LT4R1.Name = "LT4R1"
        Me.LT4R1.Size = New System.Drawing.Size(32, 17)
        Me.LT4R1.TabIndex = 252
        Me.LT4R1.Text = "1"
        Me.LT4R1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LT4R1.UseVisualStyleBackColor = True
        '
        'LT4R2
        '
        Me.LT4R2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT4R2.AutoSize = True
        Me.LT4R2.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LT4R2.Location = New System.Drawing.Point(406, 228)
        Me.LT4R2.Name = "LT4R2"
        Me.LT4R2.Size = New System.Drawing.Size(32, 17)
        Me.LT4R2.TabIndex = 251
        Me.LT4R2.Text = "2"
        Me.LT4R2.UseVisualStyleBackColor = True
        '
        'LT3R1
        '
        Me.LT3R1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT3R1.AutoSize = True
        Me.LT3R1.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LT3R1.Location = New System.Drawing.Point(406, 147)
        Me.LT3R1.Name = "LT3R1"
        Me.LT3R1.Size = New System.Drawing.Size(32, 17)
        Me.LT3R1.TabIndex = 250
        Me.LT3R1.Text = "1"
        Me.LT3R1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LT3R1.UseVisualStyleBackColor = True
        '
        'LT3R2
        '
        Me.LT3R2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT3R2.AutoSize = True
        Me.LT3R2.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LT3R2.Location = New System.Drawing.Point(406, 168)
        Me.LT3R2.Name = "LT3R2"
        Me.LT3R2.Size = New System.Drawing.Size(32, 17)
        Me.LT3R2.TabIndex = 249
        Me.LT3R2.Text = "2"
        Me.LT3R2.UseVisualStyleBackColor = True
        '
        'LT2R1
        '
        Me.LT2R1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT2R1.AutoSize = True
        Me.LT2R1.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LT2R1.Location = New System.Drawing.Point(406, 87)
        Me.LT2R1.Name = "LT2R1"
        Me.LT2R1.Size = New System.Drawing.Size(32, 17)
        Me.LT2R1.TabIndex = 248
        Me.LT2R1.Text = "1"
        Me.LT2R1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LT2R1.UseVisualStyleBackColor = True
        '
        'LT2R2
        '
        Me.LT2R2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT2R2.AutoSize = True
        Me.LT2R2.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LT2R2.Location = New System.Drawing.Point(406, 108)
        Me.LT2R2.Name = "LT2R2"
        Me.LT2R2.Size = New System.Drawing.Size(32, 17)
        Me.LT2R2.TabIndex = 247
        Me.LT2R2.Text = "2"
        Me.LT2R2.UseVisualStyleBackColor = True
        '
        'LT1R1
        '
        Me.LT1R1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT1R1.AutoSize = True
        Me.LT1R1.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LT1R1.Location = New System.Drawing.Point(406, 27)
        Me.LT1R1.Name = "LT1R1"
        Me.LT1R1.Size = New System.Drawing.Size(32, 17)
        Me.LT1R1.TabIndex = 246
        Me.LT1R1.Text = "1"
        Me.LT1R1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.LT1R1.UseVisualStyleBackColor = True
        '
        'LT1R2
        '
        Me.LT1R2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LT1R2.AutoSize = True
        Me.LT1R2.CheckAlign = System.Drawing.ContentAlignment.BottomRight
        Me.LT1R2.Location = New System.Drawing.Point(406, 48)
        Me.LT1R2.Name = "LT1R2"
        Me.LT1R2.Size = New System.Drawing.Size(32, 17)
        Me.LT1R2.TabIndex = 245
        Me.LT1R2.Text = "2"
        Me.LT1R2.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(397, 8)
    End Sub

End Class
