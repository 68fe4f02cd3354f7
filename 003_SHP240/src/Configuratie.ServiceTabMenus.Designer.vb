Partial Class Configuratie
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Configuratie))
		'
		'NTTHigh
		'
		Me.NTTHigh.Size = New System.Drawing.Size(39, 20)
		Me.NTTHigh.TabIndex = 26
		Me.NTTHigh.Text = "160"
		Me.NTTHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'NTTLow
		'
		Me.NTTLow.Location = New System.Drawing.Point(84, 8)
		Me.NTTLow.Name = "NTTLow"
		Me.NTTLow.Size = New System.Drawing.Size(39, 20)
		Me.NTTLow.TabIndex = 27
		Me.NTTLow.Text = "140"
		Me.NTTLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label63
		'
		Me.Label63.AutoSize = True
		Me.Label63.Location = New System.Drawing.Point(11, 36)
		Me.Label63.Name = "Label63"
		Me.Label63.Size = New System.Drawing.Size(76, 13)
		Me.Label63.TabIndex = 29
		Me.Label63.Text = "Drempel hoog:"
		'
		'Label62
		'
		Me.Label62.AutoSize = True
		Me.Label62.Location = New System.Drawing.Point(11, 11)
		Me.Label62.Name = "Label62"
		Me.Label62.Size = New System.Drawing.Size(75, 13)
		Me.Label62.TabIndex = 28
		Me.Label62.Text = "Drempel laag :"
		'
		'ShapeContainer4
		'
		Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer4.Name = "ShapeContainer4"
		Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape4})
		Me.ShapeContainer4.Size = New System.Drawing.Size(274, 268)
		Me.ShapeContainer4.TabIndex = 32
		Me.ShapeContainer4.TabStop = false
		'
		'LineShape4
		'
		Me.LineShape4.BorderColor = System.Drawing.Color.Gray
		Me.LineShape4.Name = "LineShape4"
		Me.LineShape4.X1 = 5
		Me.LineShape4.X2 = 268
		Me.LineShape4.Y1 = 60
		Me.LineShape4.Y2 = 60
		'
		'MultiSliderPanel
		'
		Me.MultiSliderPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.MultiSliderPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.MultiSliderPanel.Controls.Add(Me.Ruler)
		Me.MultiSliderPanel.Controls.Add(Me.PointerMiddle)
		Me.MultiSliderPanel.Controls.Add(Me.PointerLow)
		Me.MultiSliderPanel.Controls.Add(Me.ViewValueTxt)
		Me.MultiSliderPanel.Controls.Add(Me.PointerHigh)
		Me.MultiSliderPanel.Location = New System.Drawing.Point(319, 588)
		Me.MultiSliderPanel.Name = "MultiSliderPanel"
		Me.MultiSliderPanel.Size = New System.Drawing.Size(361, 75)
		Me.MultiSliderPanel.TabIndex = 25
		Me.MultiSliderPanel.Visible = false
		'
		'Ruler
		'
		Me.Ruler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.Ruler.Image = CType(resources.GetObject("Ruler.Image"),System.Drawing.Image)
		Me.Ruler.Location = New System.Drawing.Point(41, 13)
		Me.Ruler.Name = "Ruler"
		Me.Ruler.Size = New System.Drawing.Size(275, 22)
		Me.Ruler.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.Ruler.TabIndex = 20
		Me.Ruler.TabStop = false
		'
		'PointerMiddle
		'
		Me.PointerMiddle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.PointerMiddle.Cursor = System.Windows.Forms.Cursors.Hand
		Me.PointerMiddle.Image = CType(resources.GetObject("PointerMiddle.Image"),System.Drawing.Image)
		Me.PointerMiddle.Location = New System.Drawing.Point(174, 38)
		Me.PointerMiddle.Name = "PointerMiddle"
		Me.PointerMiddle.Size = New System.Drawing.Size(9, 10)
		Me.PointerMiddle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PointerMiddle.TabIndex = 22
		Me.PointerMiddle.TabStop = false
		'
		'PointerLow
		'
		Me.PointerLow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.PointerLow.Cursor = System.Windows.Forms.Cursors.Hand
		Me.PointerLow.Image = CType(resources.GetObject("PointerLow.Image"),System.Drawing.Image)
		Me.PointerLow.Location = New System.Drawing.Point(47, 38)
		Me.PointerLow.Name = "PointerLow"
		Me.PointerLow.Size = New System.Drawing.Size(9, 10)
		Me.PointerLow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PointerLow.TabIndex = 21
		Me.PointerLow.TabStop = false
		'
		'ViewValueTxt
		'
		Me.ViewValueTxt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.ViewValueTxt.BackColor = System.Drawing.Color.Yellow
		Me.ViewValueTxt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ViewValueTxt.Location = New System.Drawing.Point(71, 50)
		Me.ViewValueTxt.Multiline = true
		Me.ViewValueTxt.Name = "ViewValueTxt"
		Me.ViewValueTxt.Size = New System.Drawing.Size(26, 17)
		Me.ViewValueTxt.TabIndex = 24
		Me.ViewValueTxt.Text = "888"
		Me.ViewValueTxt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.ViewValueTxt.Visible = false
		'
		'PointerHigh
		'
		Me.PointerHigh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.PointerHigh.Cursor = System.Windows.Forms.Cursors.Hand
		Me.PointerHigh.Image = CType(resources.GetObject("PointerHigh.Image"),System.Drawing.Image)
		Me.PointerHigh.Location = New System.Drawing.Point(302, 38)
		Me.PointerHigh.Name = "PointerHigh"
		Me.PointerHigh.Size = New System.Drawing.Size(9, 10)
		Me.PointerHigh.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PointerHigh.TabIndex = 23
		Me.PointerHigh.TabStop = false
		'
		'PictureBox4
		'
		Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"),System.Drawing.Image)
		Me.PictureBox4.Location = New System.Drawing.Point(514, 310)
		Me.PictureBox4.Name = "PictureBox4"
		Me.PictureBox4.Size = New System.Drawing.Size(441, 264)
		Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PictureBox4.TabIndex = 5
		Me.PictureBox4.TabStop = false
		'
		'GroupBox8
		'
		Me.GroupBox8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.GroupBox8.Controls.Add(Me.CardAddress)
		Me.GroupBox8.Controls.Add(Me.Label46)
		Me.GroupBox8.Controls.Add(Me.Autoscan)
		Me.GroupBox8.Controls.Add(Me.ScanOneCard)
		Me.GroupBox8.Controls.Add(Me.ScanAllCards)
		Me.GroupBox8.Controls.Add(Me.ShapeContainer3)
		Me.GroupBox8.Location = New System.Drawing.Point(685, 583)
		Me.GroupBox8.Name = "GroupBox8"
		Me.GroupBox8.Size = New System.Drawing.Size(273, 81)
		Me.GroupBox8.TabIndex = 13
		Me.GroupBox8.TabStop = false
		'
		'CardAddress
		'
		Me.CardAddress.Location = New System.Drawing.Point(87, 24)
		Me.CardAddress.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
		Me.CardAddress.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.CardAddress.Name = "CardAddress"
		Me.CardAddress.Size = New System.Drawing.Size(51, 20)
		Me.CardAddress.TabIndex = 3
		Me.CardAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'Label46
		'
		Me.Label46.AutoSize = True
		Me.Label46.Location = New System.Drawing.Point(86, 11)
		Me.Label46.Name = "Label46"
		Me.Label46.Size = New System.Drawing.Size(35, 13)
		Me.Label46.TabIndex = 9
		Me.Label46.Text = "Kaart:"
		'
		'Autoscan
		'
		Me.Autoscan.AutoSize = True
		Me.Autoscan.Location = New System.Drawing.Point(87, 51)
		Me.Autoscan.Name = "Autoscan"
		Me.Autoscan.Size = New System.Drawing.Size(84, 17)
		Me.Autoscan.TabIndex = 5
		Me.Autoscan.Text = "Automatisch"
		Me.Autoscan.UseVisualStyleBackColor = true
		'
		'ScanOneCard
		'
		Me.ScanOneCard.Location = New System.Drawing.Point(8, 14)
		Me.ScanOneCard.Name = "ScanOneCard"
		Me.ScanOneCard.Size = New System.Drawing.Size(71, 59)
		Me.ScanOneCard.TabIndex = 2
		Me.ScanOneCard.Text = "Abonnee kaart uitlezen"
		Me.ScanOneCard.UseVisualStyleBackColor = true
		'
		'ScanAllCards
		'
		Me.ScanAllCards.Location = New System.Drawing.Point(190, 14)
		Me.ScanAllCards.Name = "ScanAllCards"
		Me.ScanAllCards.Size = New System.Drawing.Size(71, 59)
		Me.ScanAllCards.TabIndex = 1
		Me.ScanAllCards.Text = "Alle abonnee  kaarten uitlezen"
		Me.ScanAllCards.UseCompatibleTextRendering = true
		Me.ScanAllCards.UseVisualStyleBackColor = true
		'
		'ShapeContainer3
		'
		Me.ShapeContainer3.Location = New System.Drawing.Point(3, 16)
		Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer3.Name = "ShapeContainer3"
		Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
		Me.ShapeContainer3.Size = New System.Drawing.Size(267, 62)
		Me.ShapeContainer3.TabIndex = 4
		Me.ShapeContainer3.TabStop = false
		'
		'LineShape2
		'
		Me.LineShape2.BorderColor = System.Drawing.SystemColors.ControlDark
		Me.LineShape2.Name = "LineShape2"
		Me.LineShape2.X1 = 178
		Me.LineShape2.X2 = 178
		Me.LineShape2.Y1 = -6
		Me.LineShape2.Y2 = 53
		'
		'Label45
		'
		Me.Label45.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.Label45.AutoSize = True
		Me.Label45.Location = New System.Drawing.Point(37, 645)
		Me.Label45.Name = "Label45"
		Me.Label45.Size = New System.Drawing.Size(87, 13)
		Me.Label45.TabIndex = 12
		Me.Label45.Text = "Lijn kortgesloten."
		'
		'Label44
		'
		Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.Label44.AutoSize = True
		Me.Label44.Location = New System.Drawing.Point(37, 631)
		Me.Label44.Name = "Label44"
		Me.Label44.Size = New System.Drawing.Size(168, 13)
		Me.Label44.TabIndex = 11
		Me.Label44.Text = "Hoorn van de haak/LS groep OK."
		'
		'Label43
		'
		Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.Label43.AutoSize = True
		Me.Label43.Location = New System.Drawing.Point(37, 617)
		Me.Label43.Name = "Label43"
		Me.Label43.Size = New System.Drawing.Size(76, 13)
		Me.Label43.TabIndex = 10
		Me.Label43.Text = "Toestel in rust."
		'
		'Label42
		'
		Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.Label42.AutoSize = True
		Me.Label42.Location = New System.Drawing.Point(37, 603)
		Me.Label42.Name = "Label42"
		Me.Label42.Size = New System.Drawing.Size(51, 13)
		Me.Label42.TabIndex = 9
		Me.Label42.Text = "Open lijn."
		'
		'Label23
		'
		Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.Label23.AutoSize = True
		Me.Label23.Location = New System.Drawing.Point(37, 589)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(129, 13)
		Me.Label23.TabIndex = 8
		Me.Label23.Text = "Aansluiting niet aanwezig."
		'
		'VoortGang
		'
		Me.VoortGang.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.VoortGang.BackColor = System.Drawing.SystemColors.Control
		Me.VoortGang.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
		Me.VoortGang.Location = New System.Drawing.Point(28, 670)
		Me.VoortGang.Maximum = 30
		Me.VoortGang.Minimum = 1
		Me.VoortGang.Name = "VoortGang"
		Me.VoortGang.Size = New System.Drawing.Size(930, 7)
		Me.VoortGang.Step = 1
		Me.VoortGang.Style = System.Windows.Forms.ProgressBarStyle.Continuous
		Me.VoortGang.TabIndex = 6
		Me.VoortGang.Value = 1
		Me.VoortGang.Visible = false
		'
		'PictureBox3
		'
		Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"),System.Drawing.Image)
		Me.PictureBox3.Location = New System.Drawing.Point(27, 310)
		Me.PictureBox3.Name = "PictureBox3"
		Me.PictureBox3.Size = New System.Drawing.Size(441, 264)
		Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PictureBox3.TabIndex = 4
		Me.PictureBox3.TabStop = false
		'
		'PictureBox2
		'
		Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
		Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"),System.Drawing.Image)
		Me.PictureBox2.Location = New System.Drawing.Point(514, 13)
		Me.PictureBox2.Name = "PictureBox2"
		Me.PictureBox2.Size = New System.Drawing.Size(441, 264)
		Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PictureBox2.TabIndex = 3
		Me.PictureBox2.TabStop = false
		'
		'PictureBox1
		'
		Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"),System.Drawing.Image)
		Me.PictureBox1.Location = New System.Drawing.Point(27, 13)
		Me.PictureBox1.Name = "PictureBox1"
		Me.PictureBox1.Size = New System.Drawing.Size(441, 264)
		Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.PictureBox1.TabIndex = 2
		Me.PictureBox1.TabStop = false
		'
		'ShapeContainer2
		'
		Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
		Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer2.Name = "ShapeContainer2"
		Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.RectangleShape5, Me.RectangleShape4, Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1})
		Me.ShapeContainer2.Size = New System.Drawing.Size(982, 687)
		Me.ShapeContainer2.TabIndex = 7
		Me.ShapeContainer2.TabStop = false
		'
		'RectangleShape5
		'
		Me.RectangleShape5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.RectangleShape5.BackColor = System.Drawing.Color.Lime
		Me.RectangleShape5.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.RectangleShape5.Location = New System.Drawing.Point(28, 633)
		Me.RectangleShape5.Name = "RectangleShape5"
		Me.RectangleShape5.Size = New System.Drawing.Size(8, 8)
		'
		'RectangleShape4
		'
		Me.RectangleShape4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.RectangleShape4.BackColor = System.Drawing.Color.Red
		Me.RectangleShape4.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.RectangleShape4.Location = New System.Drawing.Point(28, 647)
		Me.RectangleShape4.Name = "RectangleShape4"
		Me.RectangleShape4.Size = New System.Drawing.Size(8, 8)
		'
		'RectangleShape3
		'
		Me.RectangleShape3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.RectangleShape3.BackColor = System.Drawing.Color.DarkGreen
		Me.RectangleShape3.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.RectangleShape3.Location = New System.Drawing.Point(28, 619)
		Me.RectangleShape3.Name = "RectangleShape3"
		Me.RectangleShape3.Size = New System.Drawing.Size(8, 8)
		'
		'RectangleShape2
		'
		Me.RectangleShape2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.RectangleShape2.BackColor = System.Drawing.Color.White
		Me.RectangleShape2.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
		Me.RectangleShape2.Location = New System.Drawing.Point(28, 605)
		Me.RectangleShape2.Name = "RectangleShape2"
		Me.RectangleShape2.Size = New System.Drawing.Size(8, 8)
		'
		'RectangleShape1
		'
		Me.RectangleShape1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
		Me.RectangleShape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.RectangleShape1.Location = New System.Drawing.Point(28, 591)
		Me.RectangleShape1.Name = "RectangleShape1"
		Me.RectangleShape1.Size = New System.Drawing.Size(8, 8)
		'
		'RMAtom
		'
		Me.RMAtom.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerwijderSiteAdresToolStripMenuItem})
		Me.RMAtom.Name = "RMAtom"
		Me.RMAtom.Size = New System.Drawing.Size(175, 26)
		'
		'VerwijderSiteAdresToolStripMenuItem
		'
		Me.VerwijderSiteAdresToolStripMenuItem.Name = "VerwijderSiteAdresToolStripMenuItem"
		Me.VerwijderSiteAdresToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
		Me.VerwijderSiteAdresToolStripMenuItem.Text = "Verwijder site adres"
		'
		'OpenFileDialog
		'
		Me.OpenFileDialog.FileName = "OpenFileDialog1"
		'
		'AtomClockBackground
		'
		Me.AtomClockBackground.WorkerSupportsCancellation = true
		'
		'RMABText
		'
		Me.RMABText.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RMTextKnippen, Me.RMTextKopieren, Me.RMTextPlakken, Me.ToolStripMenuItem3, Me.RegelKnippenToolStripMenuItem, Me.RegelKopierenToolStripMenuItem2, Me.RegelPlakkenToolStripMenuItem2, Me.ToolStripMenuItem10, Me.ABDataRegelOmlaag3, Me.ABDataRegelOmhoog3})
		Me.RMABText.Name = "RMABText"
		Me.RMABText.Size = New System.Drawing.Size(217, 192)
		'
		'RMTextKnippen
		'
		Me.RMTextKnippen.Name = "RMTextKnippen"
		Me.RMTextKnippen.Size = New System.Drawing.Size(216, 22)
		Me.RMTextKnippen.Text = "Knippen"
		'
		'RMTextKopieren
		'
		Me.RMTextKopieren.Name = "RMTextKopieren"
		Me.RMTextKopieren.Size = New System.Drawing.Size(216, 22)
		Me.RMTextKopieren.Text = "Kopieren"
		'
		'RMTextPlakken
		'
		Me.RMTextPlakken.Name = "RMTextPlakken"
		Me.RMTextPlakken.Size = New System.Drawing.Size(216, 22)
		Me.RMTextPlakken.Text = "Plakken"
		'
		'ToolStripMenuItem3
		'
		Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
		Me.ToolStripMenuItem3.Size = New System.Drawing.Size(213, 6)
		'
		'RegelKnippenToolStripMenuItem
		'
		Me.RegelKnippenToolStripMenuItem.Name = "RegelKnippenToolStripMenuItem"
		Me.RegelKnippenToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
		Me.RegelKnippenToolStripMenuItem.Text = "Regel knippen"
		'
		'RegelKopierenToolStripMenuItem2
		'
		Me.RegelKopierenToolStripMenuItem2.Name = "RegelKopierenToolStripMenuItem2"
		Me.RegelKopierenToolStripMenuItem2.Size = New System.Drawing.Size(216, 22)
		Me.RegelKopierenToolStripMenuItem2.Text = "Regel kopieren"
		'
		'RegelPlakkenToolStripMenuItem2
		'
		Me.RegelPlakkenToolStripMenuItem2.Name = "RegelPlakkenToolStripMenuItem2"
		Me.RegelPlakkenToolStripMenuItem2.Size = New System.Drawing.Size(216, 22)
		Me.RegelPlakkenToolStripMenuItem2.Text = "Regel plakken"
		'
		'ToolStripMenuItem10
		'
		Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
		Me.ToolStripMenuItem10.Size = New System.Drawing.Size(213, 6)
		'
		'ABDataRegelOmlaag3
		'
		Me.ABDataRegelOmlaag3.Name = "ABDataRegelOmlaag3"
		Me.ABDataRegelOmlaag3.ShortcutKeyDisplayString = "Shift+Down"
		Me.ABDataRegelOmlaag3.Size = New System.Drawing.Size(216, 22)
		Me.ABDataRegelOmlaag3.Text = "Regel omlaag"
		'
		'ABDataRegelOmhoog3
		'
		Me.ABDataRegelOmhoog3.Name = "ABDataRegelOmhoog3"
		Me.ABDataRegelOmhoog3.ShortcutKeyDisplayString = "Shift+Up"
		Me.ABDataRegelOmhoog3.Size = New System.Drawing.Size(216, 22)
		Me.ABDataRegelOmhoog3.Text = "Regel omhoog"
		'
		'RMGrid
		'
		Me.RMGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KolomUitvullenToolStripMenuItem, Me.ToolStripMenuItem2, Me.RegelKnippenToolStripMenuItem1, Me.RegelKopierenToolStripMenuItem1, Me.RegelPlakkenToolStripMenuItem1, Me.ToolStripMenuItem8, Me.ABDataRegelomlaag2, Me.ABDataRegelOmhoog2})
		Me.RMGrid.Name = "RMGrid"
		Me.RMGrid.ShowImageMargin = false
		Me.RMGrid.Size = New System.Drawing.Size(192, 148)
		'
		'KolomUitvullenToolStripMenuItem
		'
		Me.KolomUitvullenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IntervalToolStripMenuItem, Me.AantalToolStripMenuItem, Me.ToolStripMenuItem4, Me.UitvoerenToolStripMenuItem})
		Me.KolomUitvullenToolStripMenuItem.Name = "KolomUitvullenToolStripMenuItem"
		Me.KolomUitvullenToolStripMenuItem.ShowShortcutKeys = false
		Me.KolomUitvullenToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
		Me.KolomUitvullenToolStripMenuItem.Text = "Kolom Uitvullen"
		Me.KolomUitvullenToolStripMenuItem.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
		'
		'IntervalToolStripMenuItem
		'
		Me.IntervalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UitvInterval})
		Me.IntervalToolStripMenuItem.Name = "IntervalToolStripMenuItem"
		Me.IntervalToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
		Me.IntervalToolStripMenuItem.Text = "Interval"
		'
		'UitvInterval
		'
		Me.UitvInterval.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
		Me.UitvInterval.Name = "UitvInterval"
		Me.UitvInterval.Size = New System.Drawing.Size(121, 23)
		'
		'AantalToolStripMenuItem
		'
		Me.AantalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UitvAantal})
		Me.AantalToolStripMenuItem.Name = "AantalToolStripMenuItem"
		Me.AantalToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
		Me.AantalToolStripMenuItem.Text = "Aantal"
		'
		'UitvAantal
		'
		Me.UitvAantal.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
		Me.UitvAantal.Name = "UitvAantal"
		Me.UitvAantal.Size = New System.Drawing.Size(121, 23)
		'
		'ToolStripMenuItem4
		'
		Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
		Me.ToolStripMenuItem4.Size = New System.Drawing.Size(122, 6)
		'
		'UitvoerenToolStripMenuItem
		'
		Me.UitvoerenToolStripMenuItem.Name = "UitvoerenToolStripMenuItem"
		Me.UitvoerenToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
		Me.UitvoerenToolStripMenuItem.Text = "Uitvoeren"
		'
		'ToolStripMenuItem2
		'
		Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
		Me.ToolStripMenuItem2.Size = New System.Drawing.Size(188, 6)
		'
		'RegelKnippenToolStripMenuItem1
		'
		Me.RegelKnippenToolStripMenuItem1.Name = "RegelKnippenToolStripMenuItem1"
		Me.RegelKnippenToolStripMenuItem1.Size = New System.Drawing.Size(191, 22)
		Me.RegelKnippenToolStripMenuItem1.Text = "Regel knippen"
		'
		'RegelKopierenToolStripMenuItem1
		'
		Me.RegelKopierenToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.RegelKopierenToolStripMenuItem1.Name = "RegelKopierenToolStripMenuItem1"
		Me.RegelKopierenToolStripMenuItem1.Size = New System.Drawing.Size(191, 22)
		Me.RegelKopierenToolStripMenuItem1.Text = "Regel kopieren"
		'
		'RegelPlakkenToolStripMenuItem1
		'
		Me.RegelPlakkenToolStripMenuItem1.Name = "RegelPlakkenToolStripMenuItem1"
		Me.RegelPlakkenToolStripMenuItem1.Size = New System.Drawing.Size(191, 22)
		Me.RegelPlakkenToolStripMenuItem1.Text = "Regel plakken"
		'
		'ToolStripMenuItem8
		'
		Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
		Me.ToolStripMenuItem8.Size = New System.Drawing.Size(188, 6)
		'
		'ABDataRegelomlaag2
		'
		Me.ABDataRegelomlaag2.Name = "ABDataRegelomlaag2"
		Me.ABDataRegelomlaag2.ShortcutKeyDisplayString = "Shift+Down"
		Me.ABDataRegelomlaag2.Size = New System.Drawing.Size(191, 22)
		Me.ABDataRegelomlaag2.Text = "Regel omlaag"
		'
		'ABDataRegelOmhoog2
		'
		Me.ABDataRegelOmhoog2.Name = "ABDataRegelOmhoog2"
		Me.ABDataRegelOmhoog2.ShortcutKeyDisplayString = "Shift+Up"
		Me.ABDataRegelOmhoog2.Size = New System.Drawing.Size(191, 22)
		Me.ABDataRegelOmhoog2.Text = "Regel omhoog"
		'
		'RMCheckBox
		'
		Me.RMCheckBox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllesSelecteren, Me.AllesDeselecteren, Me.ToolStripMenuItem5, Me.KolomKopieren, Me.KolomPlakken, Me.ToolStripMenuItem1, Me.RegelKnippenToolStripMenuItem2, Me.RegelKopierenToolStripMenuItem, Me.RegelPlakkenToolStripMenuItem, Me.ToolStripMenuItem9, Me.ABDataRegelOmlaag, Me.ABDataRegelOmhoog})
		Me.RMCheckBox.Name = "RMCheckBox"
		Me.RMCheckBox.Size = New System.Drawing.Size(217, 220)
		'
		'AllesSelecteren
		'
		Me.AllesSelecteren.Name = "AllesSelecteren"
		Me.AllesSelecteren.Size = New System.Drawing.Size(216, 22)
		Me.AllesSelecteren.Text = "Alles activeren"
		'
		'AllesDeselecteren
		'
		Me.AllesDeselecteren.Name = "AllesDeselecteren"
		Me.AllesDeselecteren.Size = New System.Drawing.Size(216, 22)
		Me.AllesDeselecteren.Text = "Alles deactiveren"
		'
		'ToolStripMenuItem5
		'
		Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
		Me.ToolStripMenuItem5.Size = New System.Drawing.Size(213, 6)
		'
		'KolomKopieren
		'
		Me.KolomKopieren.Name = "KolomKopieren"
		Me.KolomKopieren.Size = New System.Drawing.Size(216, 22)
		Me.KolomKopieren.Text = "Kolom kopieren"
		'
		'KolomPlakken
		'
		Me.KolomPlakken.Name = "KolomPlakken"
		Me.KolomPlakken.Size = New System.Drawing.Size(216, 22)
		Me.KolomPlakken.Text = "Kolom plakken"
		'
		'ToolStripMenuItem1
		'
		Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
		Me.ToolStripMenuItem1.Size = New System.Drawing.Size(213, 6)
		'
		'RegelKnippenToolStripMenuItem2
		'
		Me.RegelKnippenToolStripMenuItem2.Name = "RegelKnippenToolStripMenuItem2"
		Me.RegelKnippenToolStripMenuItem2.Size = New System.Drawing.Size(216, 22)
		Me.RegelKnippenToolStripMenuItem2.Text = "Regel knippen"
		'
		'RegelKopierenToolStripMenuItem
		'
		Me.RegelKopierenToolStripMenuItem.Name = "RegelKopierenToolStripMenuItem"
		Me.RegelKopierenToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
		Me.RegelKopierenToolStripMenuItem.Text = "Regel kopieren"
		'
		'RegelPlakkenToolStripMenuItem
		'
		Me.RegelPlakkenToolStripMenuItem.Name = "RegelPlakkenToolStripMenuItem"
		Me.RegelPlakkenToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
		Me.RegelPlakkenToolStripMenuItem.Text = "Regel plakken"
		'
		'ToolStripMenuItem9
		'
		Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
		Me.ToolStripMenuItem9.Size = New System.Drawing.Size(213, 6)
		'
		'ABDataRegelOmlaag
		'
		Me.ABDataRegelOmlaag.Name = "ABDataRegelOmlaag"
		Me.ABDataRegelOmlaag.ShortcutKeyDisplayString = "Shift+Down"
		Me.ABDataRegelOmlaag.Size = New System.Drawing.Size(216, 22)
		Me.ABDataRegelOmlaag.Text = "Regel omlaag"
		'
		'ABDataRegelOmhoog
		'
		Me.ABDataRegelOmhoog.Name = "ABDataRegelOmhoog"
		Me.ABDataRegelOmhoog.ShortcutKeyDisplayString = "Shift+Up"
		Me.ABDataRegelOmhoog.Size = New System.Drawing.Size(216, 22)
		Me.ABDataRegelOmhoog.Text = "Regel omhoog"
		'
		'Configuratie
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1016, 730)
		Me.Controls.Add(Me.Tabbladen)
		Me.DoubleBuffered = true
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.MinimizeBox = false
		Me.MinimumSize = New System.Drawing.Size(1024, 757)
		Me.Name = "Configuratie"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Configuratie"
		Me.TopMost = true
		Me.Tabbladen.ResumeLayout(false)
		Me.Algemeen.ResumeLayout(false)
		Me.GroupBox14.ResumeLayout(false)
		Me.ButConfig.ResumeLayout(false)
		Me.ButConfig.PerformLayout
		Me.GroupBox16.ResumeLayout(false)
		Me.GroupBox16.PerformLayout
		Me.GroupBox15.ResumeLayout(false)
		Me.GroupBox15.PerformLayout
		Me.GroupBox3.ResumeLayout(false)
		Me.GroupBox3.PerformLayout
		CType(Me.Alarm2Tijd,System.ComponentModel.ISupportInitialize).EndInit
		Me.GroupBox12.ResumeLayout(false)
		Me.GroupBox12.PerformLayout
		CType(Me.SlowhoopTrack,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.TelefoonTrack,System.ComponentModel.ISupportInitialize).EndInit
		Me.GroupBox13.ResumeLayout(false)
		Me.GroupBox13.PerformLayout
		CType(Me.LT2Track,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.LT1Track,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.LT3Track,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.LT4Track,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.LT5Track,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.LT6Track,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.SecondAlarmTrack,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.GrpTrack,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.WRTrack,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.LokTrack,System.ComponentModel.ISupportInitialize).EndInit
		Me.GroupBox10.ResumeLayout(false)
		Me.GroupBox10.PerformLayout
		Me.LTPanel.ResumeLayout(false)
		Me.LTPanel.PerformLayout
		Me.GroupBox9.ResumeLayout(false)
		Me.GroupBox9.PerformLayout
		Me.GroupBox11.ResumeLayout(false)
		Me.GroupBox11.PerformLayout
		Me.GroupBox7.ResumeLayout(false)
		Me.GroupBox7.PerformLayout
		Me.GroupBox6.ResumeLayout(false)
		Me.GroupBox6.PerformLayout
		Me.GroupBox5.ResumeLayout(false)
		Me.GroupBox5.PerformLayout
		CType(Me.WRTinterval,System.ComponentModel.ISupportInitialize).EndInit
		Me.GroupBox4.ResumeLayout(false)
		Me.GroupBox2.ResumeLayout(false)
		Me.GroupBox2.PerformLayout
		CType(Me.AtomClockPicture,System.ComponentModel.ISupportInitialize).EndInit
		Me.Systemlimits.ResumeLayout(false)
		Me.Systemlimits.PerformLayout
		Me.GroepOmschrijving.ResumeLayout(false)
		CType(Me.GrpDescrpGrid,System.ComponentModel.ISupportInitialize).EndInit
		Me.ABSet.ResumeLayout(false)
		CType(Me.ABData,System.ComponentModel.ISupportInitialize).EndInit
		Me.LSSet.ResumeLayout(false)
		CType(Me.LSGrpGrid,System.ComponentModel.ISupportInitialize).EndInit
		Me.Lestijd.ResumeLayout(false)
		Me.LTGroep.ResumeLayout(false)
		Me.LTGroep.PerformLayout
		Me.GroupBox1.ResumeLayout(false)
		Me.GroupBox1.PerformLayout
		Me.LTTonen.ResumeLayout(false)
		Me.LTTonen.PerformLayout
		Me.RMGrpCopy.ResumeLayout(false)
		CType(Me.LestijdGrid,System.ComponentModel.ISupportInitialize).EndInit
		Me.RMLestijd.ResumeLayout(false)
		Me.Service.ResumeLayout(false)
		Me.Service.PerformLayout
		Me.NTTPanel.ResumeLayout(false)
		Me.NTTPanel.PerformLayout
		CType(Me.NTTGraph,System.ComponentModel.ISupportInitialize).EndInit
		Me.MultiSliderPanel.ResumeLayout(false)
		Me.MultiSliderPanel.PerformLayout
		CType(Me.Ruler,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.PointerMiddle,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.PointerLow,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.PointerHigh,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.PictureBox4,System.ComponentModel.ISupportInitialize).EndInit
		Me.GroupBox8.ResumeLayout(false)
		Me.GroupBox8.PerformLayout
		CType(Me.CardAddress,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.PictureBox3,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
		Me.RMAtom.ResumeLayout(false)
		Me.RMABText.ResumeLayout(false)
		Me.RMGrid.ResumeLayout(false)
		Me.RMCheckBox.ResumeLayout(false)
		Me.ResumeLayout(false)

End Sub
End Class
