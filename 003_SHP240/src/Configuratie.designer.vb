Partial Class Configuratie
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Configuratie))
        Me.Tabbladen = New System.Windows.Forms.TabControl
        Me.Algemeen = New System.Windows.Forms.TabPage
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.SoundcardComboBox = New System.Windows.Forms.ComboBox
        Me.ButConfig = New System.Windows.Forms.GroupBox
        Me.Talk_Button = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.CallInterrupt = New System.Windows.Forms.CheckBox
        Me.CallGeneral = New System.Windows.Forms.CheckBox
        Me.Calloutactive = New System.Windows.Forms.CheckBox
        Me.CallinActive = New System.Windows.Forms.CheckBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.PINConfig = New System.Windows.Forms.CheckBox
        Me.PINMinimize = New System.Windows.Forms.CheckBox
        Me.PINClose = New System.Windows.Forms.CheckBox
        Me.CallGeneralPIN = New System.Windows.Forms.TextBox
        Me.CallinPIN = New System.Windows.Forms.TextBox
        Me.PIN = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Alarm2TimerActief = New System.Windows.Forms.CheckBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Alarm2Tijd = New System.Windows.Forms.NumericUpDown
        Me.Label36 = New System.Windows.Forms.Label
        Me.SecondAlarmPlay = New System.Windows.Forms.Button
        Me.SecondAlarm = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.OpenSecondAlarm = New System.Windows.Forms.Button
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.SlowhoopTrack = New System.Windows.Forms.TrackBar
        Me.Label58 = New System.Windows.Forms.Label
        Me.TelefoonTrack = New System.Windows.Forms.TrackBar
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.LT2Track = New System.Windows.Forms.TrackBar
        Me.LT1Track = New System.Windows.Forms.TrackBar
        Me.LT3Track = New System.Windows.Forms.TrackBar
        Me.LT4Track = New System.Windows.Forms.TrackBar
        Me.LT5Track = New System.Windows.Forms.TrackBar
        Me.Label57 = New System.Windows.Forms.Label
        Me.LT6Track = New System.Windows.Forms.TrackBar
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.SecondAlarmTrack = New System.Windows.Forms.TrackBar
        Me.GrpTrack = New System.Windows.Forms.TrackBar
        Me.Label51 = New System.Windows.Forms.Label
        Me.WRTrack = New System.Windows.Forms.TrackBar
        Me.LokTrack = New System.Windows.Forms.TrackBar
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.OproepPopup = New System.Windows.Forms.CheckBox
        Me.Organisatie = New System.Windows.Forms.TextBox
        Me.LTPanel = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.LTDef2 = New System.Windows.Forms.RadioButton
        Me.LTDef6 = New System.Windows.Forms.RadioButton
        Me.LTDef3 = New System.Windows.Forms.RadioButton
        Me.LTDef5 = New System.Windows.Forms.RadioButton
        Me.LTDef4 = New System.Windows.Forms.RadioButton
        Me.LTDef1 = New System.Windows.Forms.RadioButton
        Me.Label22 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.PeriodCheckTime = New System.Windows.Forms.DateTimePicker
        Me.Label47 = New System.Windows.Forms.Label
        Me.PeriodCheck = New System.Windows.Forms.CheckBox
        Me.CheckQuitConfig = New System.Windows.Forms.CheckBox
        Me.StartupCheck = New System.Windows.Forms.CheckBox
        Me.SystemCheck = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.AutoAnswerCheck = New System.Windows.Forms.CheckBox
        Me.CallTonePlay = New System.Windows.Forms.Button
        Me.CallTone = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.OpenCallTone = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.PreTonePlay = New System.Windows.Forms.Button
        Me.VrToon = New System.Windows.Forms.CheckBox
        Me.PreTone = New System.Windows.Forms.TextBox
        Me.OpenPreTone = New System.Windows.Forms.Button
        Me.Label41 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.WRTplay = New System.Windows.Forms.Button
        Me.GemOprCheck = New System.Windows.Forms.CheckBox
        Me.WRTactive = New System.Windows.Forms.CheckBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.WRTbestand = New System.Windows.Forms.TextBox
        Me.WRTinterval = New System.Windows.Forms.NumericUpDown
        Me.OpenWRToon = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.RSPort = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.AtomClockPicture = New System.Windows.Forms.PictureBox
        Me.NTPSite = New System.Windows.Forms.TextBox
        Me.TijdDatum = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Atom2 = New System.Windows.Forms.RadioButton
        Me.Atom1 = New System.Windows.Forms.RadioButton
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Systemlimits = New System.Windows.Forms.GroupBox
        Me.Toestel2 = New System.Windows.Forms.CheckBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.MaxTel = New System.Windows.Forms.CheckBox
        Me.MaxMuziek = New System.Windows.Forms.CheckBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.MaxLT = New System.Windows.Forms.ComboBox
        Me.MaxGrp = New System.Windows.Forms.ComboBox
        Me.MaxAB = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroepOmschrijving = New System.Windows.Forms.GroupBox
        Me.GrpDescrpGrid = New System.Windows.Forms.DataGridView
        Me.GrNrs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrpDescr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ABSet = New System.Windows.Forms.TabPage
        Me.ABData = New System.Windows.Forms.DataGridView
        Me.ABPos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AbActive = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Lok_nr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LokNaam = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AO = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR5 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR6 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR7 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR8 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR9 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR10 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR11 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR12 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR13 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR14 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.OGR15 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LT1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LT2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LT3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LT4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LT5 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LT6 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Audio = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Telefoon = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LSSet = New System.Windows.Forms.TabPage
        Me.LSGrpGrid = New System.Windows.Forms.DataGridView
        Me.GRPos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GRActive = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AOG = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR5 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR6 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR7 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR8 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR9 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR10 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR11 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR12 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR13 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR14 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.GR15 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LTG1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LTG2 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LTG3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LTG4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LTG5 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.LTG6 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Muziek = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ExtRel3 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ExtRel4 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Lestijd = New System.Windows.Forms.TabPage
        Me.LTGroep = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LT6R1 = New System.Windows.Forms.CheckBox
        Me.LT6R2 = New System.Windows.Forms.CheckBox
        Me.LT5R1 = New System.Windows.Forms.CheckBox
        Me.LT5R2 = New System.Windows.Forms.CheckBox
        Me.LT4R1 = New System.Windows.Forms.CheckBox
        Me.LT4R2 = New System.Windows.Forms.CheckBox
        Me.LT3R1 = New System.Windows.Forms.CheckBox
        Me.LT3R2 = New System.Windows.Forms.CheckBox
        Me.LT2R1 = New System.Windows.Forms.CheckBox
        Me.LT2R2 = New System.Windows.Forms.CheckBox
        Me.LT1R1 = New System.Windows.Forms.CheckBox
        Me.LT1R2 = New System.Windows.Forms.CheckBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.LTActive6 = New System.Windows.Forms.CheckBox
        Me.LTActive5 = New System.Windows.Forms.CheckBox
        Me.LTActive4 = New System.Windows.Forms.CheckBox
        Me.LTActive3 = New System.Windows.Forms.CheckBox
        Me.LTActive2 = New System.Windows.Forms.CheckBox
        Me.LTActive1 = New System.Windows.Forms.CheckBox
        Me.LTDescr1 = New System.Windows.Forms.TextBox
        Me.LTDescr6 = New System.Windows.Forms.TextBox
        Me.LTDescr5 = New System.Windows.Forms.TextBox
        Me.LTDescr4 = New System.Windows.Forms.TextBox
        Me.LTDescr3 = New System.Windows.Forms.TextBox
        Me.LTDescr2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.LTTonen = New System.Windows.Forms.GroupBox
        Me.LT6PrePlay = New System.Windows.Forms.Button
        Me.LT5PrePlay = New System.Windows.Forms.Button
        Me.LT4PrePlay = New System.Windows.Forms.Button
        Me.LT3PrePlay = New System.Windows.Forms.Button
        Me.LT2PrePlay = New System.Windows.Forms.Button
        Me.LT1PrePlay = New System.Windows.Forms.Button
        Me.LTSndBut1 = New System.Windows.Forms.Button
        Me.LTSndBut6 = New System.Windows.Forms.Button
        Me.LTSndBut5 = New System.Windows.Forms.Button
        Me.LTSndBut4 = New System.Windows.Forms.Button
        Me.LTSndBut3 = New System.Windows.Forms.Button
        Me.LTSndBut2 = New System.Windows.Forms.Button
        Me.LTToon1 = New System.Windows.Forms.TextBox
        Me.LTToon6 = New System.Windows.Forms.TextBox
        Me.LTToon5 = New System.Windows.Forms.TextBox
        Me.LTToon4 = New System.Windows.Forms.TextBox
        Me.LTToon3 = New System.Windows.Forms.TextBox
        Me.LTToon2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LRGrp2 = New System.Windows.Forms.RadioButton
        Me.RMGrpCopy = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GroupCopy1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupCopy2 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupCopy3 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupCopy4 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupCopy5 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupCopy6 = New System.Windows.Forms.ToolStripMenuItem
        Me.LRGrp6 = New System.Windows.Forms.RadioButton
        Me.LRGrp5 = New System.Windows.Forms.RadioButton
        Me.LRGrp4 = New System.Windows.Forms.RadioButton
        Me.LRGrp3 = New System.Windows.Forms.RadioButton
        Me.LRGrp1 = New System.Windows.Forms.RadioButton
        Me.Tijdpakker = New System.Windows.Forms.DateTimePicker
        Me.LestijdGrid = New System.Windows.Forms.DataGridView
        Me.LTMaandag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LTDinsdag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LTWoensdag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LTDonderdag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LTVrijdag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LTZaterdag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LTZondag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RMLestijd = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LTKnippen = New System.Windows.Forms.ToolStripMenuItem
        Me.LTKopieren = New System.Windows.Forms.ToolStripMenuItem
        Me.LTPlakken = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.LTWijzigen = New System.Windows.Forms.ToolStripMenuItem
        Me.IntervalToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LTIntervalCombo = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.DagKnippen = New System.Windows.Forms.ToolStripMenuItem
        Me.DagKopieren = New System.Windows.Forms.ToolStripMenuItem
        Me.DagPlakken = New System.Windows.Forms.ToolStripMenuItem
        Me.Service = New System.Windows.Forms.TabPage
        Me.NTTButton = New System.Windows.Forms.Button
        Me.CpuResetButton = New System.Windows.Forms.Button
        Me.NTTPanel = New System.Windows.Forms.Panel
        Me.NTTResult = New System.Windows.Forms.TextBox
        Me.MeasureDelay = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.MaxMeasure = New System.Windows.Forms.TextBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.ProgressMeasure = New System.Windows.Forms.ProgressBar
        Me.NTTGraph = New System.Windows.Forms.PictureBox
        Me.MeasureNTT = New System.Windows.Forms.Button
        Me.NTTActive = New System.Windows.Forms.CheckBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.NTTHigh = New System.Windows.Forms.TextBox
        Me.NTTLow = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.MultiSliderPanel = New System.Windows.Forms.Panel
        Me.Ruler = New System.Windows.Forms.PictureBox
        Me.PointerMiddle = New System.Windows.Forms.PictureBox
        Me.PointerLow = New System.Windows.Forms.PictureBox
        Me.ViewValueTxt = New System.Windows.Forms.TextBox
        Me.PointerHigh = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CardAddress = New System.Windows.Forms.NumericUpDown
        Me.Label46 = New System.Windows.Forms.Label
        Me.Autoscan = New System.Windows.Forms.CheckBox
        Me.ScanOneCard = New System.Windows.Forms.Button
        Me.ScanAllCards = New System.Windows.Forms.Button
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.VoortGang = New System.Windows.Forms.ProgressBar
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.RectangleShape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.RMAtom = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VerwijderSiteAdresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.AtomClockBackground = New System.ComponentModel.BackgroundWorker
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.RMABText = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RMTextKnippen = New System.Windows.Forms.ToolStripMenuItem
        Me.RMTextKopieren = New System.Windows.Forms.ToolStripMenuItem
        Me.RMTextPlakken = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.RegelKnippenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegelKopierenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.RegelPlakkenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator
        Me.ABDataRegelOmlaag3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ABDataRegelOmhoog3 = New System.Windows.Forms.ToolStripMenuItem
        Me.RMGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.KolomUitvullenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IntervalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UitvInterval = New System.Windows.Forms.ToolStripComboBox
        Me.AantalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UitvAantal = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.UitvoerenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.RegelKnippenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RegelKopierenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RegelPlakkenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.ABDataRegelomlaag2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ABDataRegelOmhoog2 = New System.Windows.Forms.ToolStripMenuItem
        Me.RMCheckBox = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AllesSelecteren = New System.Windows.Forms.ToolStripMenuItem
        Me.AllesDeselecteren = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.KolomKopieren = New System.Windows.Forms.ToolStripMenuItem
        Me.KolomPlakken = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.RegelKnippenToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.RegelKopierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegelPlakkenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator
        Me.ABDataRegelOmlaag = New System.Windows.Forms.ToolStripMenuItem
        Me.ABDataRegelOmhoog = New System.Windows.Forms.ToolStripMenuItem
        Me.Tabbladen.SuspendLayout()
        Me.Algemeen.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.ButConfig.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.Alarm2Tijd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.SlowhoopTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelefoonTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        CType(Me.LT2Track, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LT1Track, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LT3Track, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LT4Track, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LT5Track, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LT6Track, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondAlarmTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrpTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WRTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.LTPanel.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.WRTinterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.AtomClockPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Systemlimits.SuspendLayout()
        Me.GroepOmschrijving.SuspendLayout()
        CType(Me.GrpDescrpGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ABSet.SuspendLayout()
        CType(Me.ABData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LSSet.SuspendLayout()
        CType(Me.LSGrpGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Lestijd.SuspendLayout()
        Me.LTGroep.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.LTTonen.SuspendLayout()
        Me.RMGrpCopy.SuspendLayout()
        CType(Me.LestijdGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RMLestijd.SuspendLayout()
        Me.Service.SuspendLayout()
        Me.NTTPanel.SuspendLayout()
        CType(Me.NTTGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MultiSliderPanel.SuspendLayout()
        CType(Me.Ruler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PointerMiddle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PointerLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PointerHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.CardAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RMAtom.SuspendLayout()
        Me.RMABText.SuspendLayout()
        Me.RMGrid.SuspendLayout()
        Me.RMCheckBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tabbladen
        '
        Me.Tabbladen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Tabbladen.Controls.Add(Me.Algemeen)
        Me.Tabbladen.Controls.Add(Me.ABSet)
        Me.Tabbladen.Controls.Add(Me.LSSet)
        Me.Tabbladen.Controls.Add(Me.Lestijd)
        Me.Tabbladen.Controls.Add(Me.Service)
        Me.Tabbladen.Location = New System.Drawing.Point(12, 5)
        Me.Tabbladen.Name = "Tabbladen"
        Me.Tabbladen.SelectedIndex = 0
        Me.Tabbladen.Size = New System.Drawing.Size(990, 713)
        Me.Tabbladen.TabIndex = 7
        '
        'Algemeen
        '
        Me.Algemeen.AutoScroll = True
        Me.Algemeen.Controls.Add(Me.GroupBox14)
        Me.Algemeen.Controls.Add(Me.ButConfig)
        Me.Algemeen.Controls.Add(Me.GroupBox16)
        Me.Algemeen.Controls.Add(Me.GroupBox15)
        Me.Algemeen.Controls.Add(Me.GroupBox3)
        Me.Algemeen.Controls.Add(Me.GroupBox12)
        Me.Algemeen.Controls.Add(Me.GroupBox10)
        Me.Algemeen.Controls.Add(Me.GroupBox9)
        Me.Algemeen.Controls.Add(Me.GroupBox7)
        Me.Algemeen.Controls.Add(Me.GroupBox6)
        Me.Algemeen.Controls.Add(Me.GroupBox5)
        Me.Algemeen.Controls.Add(Me.GroupBox4)
        Me.Algemeen.Controls.Add(Me.GroupBox2)
        Me.Algemeen.Controls.Add(Me.Systemlimits)
        Me.Algemeen.Controls.Add(Me.GroepOmschrijving)
        Me.Algemeen.Location = New System.Drawing.Point(4, 22)
        Me.Algemeen.Name = "Algemeen"
        Me.Algemeen.Size = New System.Drawing.Size(982, 687)
        Me.Algemeen.TabIndex = 3
        Me.Algemeen.Text = "Algemeen"
        Me.Algemeen.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox14.Controls.Add(Me.SoundcardComboBox)
        Me.GroupBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(10, 450)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(218, 57)
        Me.GroupBox14.TabIndex = 264
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Configuratie geluiden,"
        '
        'SoundcardComboBox
        '
        Me.SoundcardComboBox.DropDownWidth = 300
        Me.SoundcardComboBox.FormattingEnabled = True
        Me.SoundcardComboBox.Location = New System.Drawing.Point(6, 24)
        Me.SoundcardComboBox.Name = "SoundcardComboBox"
        Me.SoundcardComboBox.Size = New System.Drawing.Size(200, 24)
        Me.SoundcardComboBox.TabIndex = 264
        '
        'ButConfig
        '
        Me.ButConfig.Controls.Add(Me.Talk_Button)
        Me.ButConfig.Controls.Add(Me.Label19)
        Me.ButConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButConfig.Location = New System.Drawing.Point(10, 181)
        Me.ButConfig.Margin = New System.Windows.Forms.Padding(0)
        Me.ButConfig.Name = "ButConfig"
        Me.ButConfig.Padding = New System.Windows.Forms.Padding(0)
        Me.ButConfig.Size = New System.Drawing.Size(218, 59)
        Me.ButConfig.TabIndex = 0
        Me.ButConfig.TabStop = False
        Me.ButConfig.Text = "Drukknop configuratie"
        '
        'Talk_Button
        '
        Me.Talk_Button.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Talk_Button.Checked = True
        Me.Talk_Button.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Talk_Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Talk_Button.Location = New System.Drawing.Point(6, 28)
        Me.Talk_Button.Name = "Talk_Button"
        Me.Talk_Button.Size = New System.Drawing.Size(171, 22)
        Me.Talk_Button.TabIndex = 0
        Me.Talk_Button.Text = "Spreekknop"
        Me.Talk_Button.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Talk_Button.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(137, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 16)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Statisch"
        '
        'GroupBox16
        '
        Me.GroupBox16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox16.Controls.Add(Me.CallInterrupt)
        Me.GroupBox16.Controls.Add(Me.CallGeneral)
        Me.GroupBox16.Controls.Add(Me.Calloutactive)
        Me.GroupBox16.Controls.Add(Me.CallinActive)
        Me.GroupBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox16.Location = New System.Drawing.Point(858, 343)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(114, 178)
        Me.GroupBox16.TabIndex = 262
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Telefoon"
        '
        'CallInterrupt
        '
        Me.CallInterrupt.AutoSize = True
        Me.CallInterrupt.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CallInterrupt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CallInterrupt.Location = New System.Drawing.Point(15, 89)
        Me.CallInterrupt.Name = "CallInterrupt"
        Me.CallInterrupt.Size = New System.Drawing.Size(89, 30)
        Me.CallInterrupt.TabIndex = 251
        Me.CallInterrupt.Text = "gesprek " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "onderbreken:"
        Me.CallInterrupt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CallInterrupt.UseVisualStyleBackColor = True
        Me.CallInterrupt.Visible = False
        '
        'CallGeneral
        '
        Me.CallGeneral.AutoSize = True
        Me.CallGeneral.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CallGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CallGeneral.Location = New System.Drawing.Point(25, 127)
        Me.CallGeneral.Name = "CallGeneral"
        Me.CallGeneral.Size = New System.Drawing.Size(79, 17)
        Me.CallGeneral.TabIndex = 250
        Me.CallGeneral.Text = "A.O. actief:"
        Me.CallGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CallGeneral.UseVisualStyleBackColor = True
        '
        'Calloutactive
        '
        Me.Calloutactive.AutoSize = True
        Me.Calloutactive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Calloutactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Calloutactive.Location = New System.Drawing.Point(36, 58)
        Me.Calloutactive.Name = "Calloutactive"
        Me.Calloutactive.Size = New System.Drawing.Size(67, 30)
        Me.Calloutactive.TabIndex = 249
        Me.Calloutactive.Text = "Uitbellen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "actief"
        Me.Calloutactive.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Calloutactive.UseVisualStyleBackColor = True
        '
        'CallinActive
        '
        Me.CallinActive.AutoSize = True
        Me.CallinActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CallinActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CallinActive.Location = New System.Drawing.Point(6, 21)
        Me.CallinActive.Name = "CallinActive"
        Me.CallinActive.Size = New System.Drawing.Size(98, 17)
        Me.CallinActive.TabIndex = 248
        Me.CallinActive.Text = " Inbellen actief:"
        Me.CallinActive.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox15.Controls.Add(Me.Label77)
        Me.GroupBox15.Controls.Add(Me.PINConfig)
        Me.GroupBox15.Controls.Add(Me.PINMinimize)
        Me.GroupBox15.Controls.Add(Me.PINClose)
        Me.GroupBox15.Controls.Add(Me.CallGeneralPIN)
        Me.GroupBox15.Controls.Add(Me.CallinPIN)
        Me.GroupBox15.Controls.Add(Me.PIN)
        Me.GroupBox15.Controls.Add(Me.Label61)
        Me.GroupBox15.Controls.Add(Me.Label60)
        Me.GroupBox15.Controls.Add(Me.Label32)
        Me.GroupBox15.Controls.Add(Me.ShapeContainer5)
        Me.GroupBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox15.Location = New System.Drawing.Point(677, 343)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(172, 181)
        Me.GroupBox15.TabIndex = 261
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "PIN"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(15, 43)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(84, 13)
        Me.Label77.TabIndex = 245
        Me.Label77.Text = "PIN verplicht bij:"
        '
        'PINConfig
        '
        Me.PINConfig.AutoSize = True
        Me.PINConfig.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PINConfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PINConfig.Location = New System.Drawing.Point(37, 101)
        Me.PINConfig.Name = "PINConfig"
        Me.PINConfig.Size = New System.Drawing.Size(123, 17)
        Me.PINConfig.TabIndex = 244
        Me.PINConfig.Text = "Openen Configuratie"
        Me.PINConfig.UseVisualStyleBackColor = True
        '
        'PINMinimize
        '
        Me.PINMinimize.AutoSize = True
        Me.PINMinimize.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PINMinimize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PINMinimize.Location = New System.Drawing.Point(5, 79)
        Me.PINMinimize.Name = "PINMinimize"
        Me.PINMinimize.Size = New System.Drawing.Size(155, 17)
        Me.PINMinimize.TabIndex = 243
        Me.PINMinimize.Text = "Minimaliseren Hoofdscherm"
        Me.PINMinimize.UseVisualStyleBackColor = True
        '
        'PINClose
        '
        Me.PINClose.AutoSize = True
        Me.PINClose.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PINClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PINClose.Location = New System.Drawing.Point(94, 59)
        Me.PINClose.Name = "PINClose"
        Me.PINClose.Size = New System.Drawing.Size(66, 17)
        Me.PINClose.TabIndex = 242
        Me.PINClose.Text = "Afsluiten"
        Me.PINClose.UseVisualStyleBackColor = True
        '
        'CallGeneralPIN
        '
        Me.CallGeneralPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CallGeneralPIN.Location = New System.Drawing.Point(128, 152)
        Me.CallGeneralPIN.MaxLength = 4
        Me.CallGeneralPIN.Name = "CallGeneralPIN"
        Me.CallGeneralPIN.Size = New System.Drawing.Size(32, 18)
        Me.CallGeneralPIN.TabIndex = 236
        Me.CallGeneralPIN.UseSystemPasswordChar = True
        '
        'CallinPIN
        '
        Me.CallinPIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CallinPIN.Location = New System.Drawing.Point(128, 129)
        Me.CallinPIN.MaxLength = 4
        Me.CallinPIN.Name = "CallinPIN"
        Me.CallinPIN.Size = New System.Drawing.Size(32, 18)
        Me.CallinPIN.TabIndex = 234
        Me.CallinPIN.UseSystemPasswordChar = True
        '
        'PIN
        '
        Me.PIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PIN.Location = New System.Drawing.Point(128, 10)
        Me.PIN.MaxLength = 4
        Me.PIN.Name = "PIN"
        Me.PIN.Size = New System.Drawing.Size(32, 18)
        Me.PIN.TabIndex = 232
        Me.PIN.UseSystemPasswordChar = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(42, 12)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(87, 13)
        Me.Label61.TabIndex = 237
        Me.Label61.Text = "Beveiligings PIN:"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(55, 131)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(74, 13)
        Me.Label60.TabIndex = 235
        Me.Label60.Text = "Tel. inbel PIN:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(56, 154)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(73, 13)
        Me.Label32.TabIndex = 233
        Me.Label32.Text = "Tel. A.O. PIN:"
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(3, 19)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape6})
        Me.ShapeContainer5.Size = New System.Drawing.Size(166, 159)
        Me.ShapeContainer5.TabIndex = 246
        Me.ShapeContainer5.TabStop = False
        '
        'LineShape6
        '
        Me.LineShape6.BorderColor = System.Drawing.SystemColors.ControlLight
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = -9
        Me.LineShape6.X2 = -8
        Me.LineShape6.Y1 = 55
        Me.LineShape6.Y2 = 155
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Alarm2TimerActief)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Alarm2Tijd)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.SecondAlarmPlay)
        Me.GroupBox3.Controls.Add(Me.SecondAlarm)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.OpenSecondAlarm)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(239, 297)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(425, 84)
        Me.GroupBox3.TabIndex = 259
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Extern Alarmsignaal"
        '
        'Alarm2TimerActief
        '
        Me.Alarm2TimerActief.AutoSize = True
        Me.Alarm2TimerActief.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Alarm2TimerActief.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alarm2TimerActief.Location = New System.Drawing.Point(74, 51)
        Me.Alarm2TimerActief.Name = "Alarm2TimerActief"
        Me.Alarm2TimerActief.Size = New System.Drawing.Size(129, 20)
        Me.Alarm2TimerActief.TabIndex = 255
        Me.Alarm2TimerActief.Text = "Alarmtimer actief:"
        Me.Alarm2TimerActief.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(352, 53)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(33, 16)
        Me.Label35.TabIndex = 254
        Me.Label35.Text = "sec."
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Alarm2Tijd
        '
        Me.Alarm2Tijd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Alarm2Tijd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Alarm2Tijd.Location = New System.Drawing.Point(295, 50)
        Me.Alarm2Tijd.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.Alarm2Tijd.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Alarm2Tijd.Name = "Alarm2Tijd"
        Me.Alarm2Tijd.Size = New System.Drawing.Size(57, 22)
        Me.Alarm2Tijd.TabIndex = 252
        Me.Alarm2Tijd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Alarm2Tijd.Value = New Decimal(New Integer() {180, 0, 0, 0})
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(233, 53)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 16)
        Me.Label36.TabIndex = 253
        Me.Label36.Text = "Tijdsduur"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SecondAlarmPlay
        '
        Me.SecondAlarmPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondAlarmPlay.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondAlarmPlay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SecondAlarmPlay.Location = New System.Drawing.Point(358, 20)
        Me.SecondAlarmPlay.Name = "SecondAlarmPlay"
        Me.SecondAlarmPlay.Size = New System.Drawing.Size(27, 23)
        Me.SecondAlarmPlay.TabIndex = 251
        Me.SecondAlarmPlay.Text = "►"
        Me.SecondAlarmPlay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SecondAlarmPlay.UseVisualStyleBackColor = True
        '
        'SecondAlarm
        '
        Me.SecondAlarm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondAlarm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SecondAlarm.Location = New System.Drawing.Point(74, 20)
        Me.SecondAlarm.Name = "SecondAlarm"
        Me.SecondAlarm.Size = New System.Drawing.Size(278, 23)
        Me.SecondAlarm.TabIndex = 226
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(15, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(61, 16)
        Me.Label27.TabIndex = 247
        Me.Label27.Text = "Bestand:"
        '
        'OpenSecondAlarm
        '
        Me.OpenSecondAlarm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpenSecondAlarm.Image = CType(resources.GetObject("OpenSecondAlarm.Image"), System.Drawing.Image)
        Me.OpenSecondAlarm.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OpenSecondAlarm.Location = New System.Drawing.Point(386, 20)
        Me.OpenSecondAlarm.Name = "OpenSecondAlarm"
        Me.OpenSecondAlarm.Size = New System.Drawing.Size(27, 23)
        Me.OpenSecondAlarm.TabIndex = 227
        Me.OpenSecondAlarm.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox12.Controls.Add(Me.Label59)
        Me.GroupBox12.Controls.Add(Me.SlowhoopTrack)
        Me.GroupBox12.Controls.Add(Me.Label58)
        Me.GroupBox12.Controls.Add(Me.TelefoonTrack)
        Me.GroupBox12.Controls.Add(Me.GroupBox13)
        Me.GroupBox12.Controls.Add(Me.Label34)
        Me.GroupBox12.Controls.Add(Me.SecondAlarmTrack)
        Me.GroupBox12.Controls.Add(Me.GrpTrack)
        Me.GroupBox12.Controls.Add(Me.Label51)
        Me.GroupBox12.Controls.Add(Me.WRTrack)
        Me.GroupBox12.Controls.Add(Me.LokTrack)
        Me.GroupBox12.Controls.Add(Me.Label49)
        Me.GroupBox12.Controls.Add(Me.Label50)
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox12.Location = New System.Drawing.Point(239, 527)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(733, 147)
        Me.GroupBox12.TabIndex = 258
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Volume instellingen"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(360, 27)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(62, 15)
        Me.Label59.TabIndex = 278
        Me.Label59.Text = "Slowhoop"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SlowhoopTrack
        '
        Me.SlowhoopTrack.BackColor = System.Drawing.SystemColors.Control
        Me.SlowhoopTrack.Enabled = False
        Me.SlowhoopTrack.Location = New System.Drawing.Point(372, 43)
        Me.SlowhoopTrack.Maximum = 65535
        Me.SlowhoopTrack.Name = "SlowhoopTrack"
        Me.SlowhoopTrack.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.SlowhoopTrack.Size = New System.Drawing.Size(45, 96)
        Me.SlowhoopTrack.TabIndex = 277
        Me.SlowhoopTrack.TickFrequency = 6535
        Me.SlowhoopTrack.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(218, 27)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(55, 15)
        Me.Label58.TabIndex = 276
        Me.Label58.Text = "Telefoon"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TelefoonTrack
        '
        Me.TelefoonTrack.Location = New System.Drawing.Point(230, 43)
        Me.TelefoonTrack.Maximum = 65535
        Me.TelefoonTrack.Name = "TelefoonTrack"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
