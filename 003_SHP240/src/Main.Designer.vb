Partial Class Main
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas avec l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DisplayNummer = New System.Windows.Forms.Label()
        Me.RMleeg = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SecondsTimer = New System.Windows.Forms.Timer(Me.components)
        Me.LedTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Loknr1 = New System.Windows.Forms.TextBox()
        Me.Loknr2 = New System.Windows.Forms.TextBox()
        Me.Loknr3 = New System.Windows.Forms.TextBox()
        Me.Loknr4 = New System.Windows.Forms.TextBox()
        Me.Loknr5 = New System.Windows.Forms.TextBox()
        Me.Loknr6 = New System.Windows.Forms.TextBox()
        Me.Loknr7 = New System.Windows.Forms.TextBox()
        Me.Loknr8 = New System.Windows.Forms.TextBox()
        Me.Loknr9 = New System.Windows.Forms.TextBox()
        Me.Loknr10 = New System.Windows.Forms.TextBox()
        Me.Loknr11 = New System.Windows.Forms.TextBox()
        Me.Loknr12 = New System.Windows.Forms.TextBox()
        Me.Loknr13 = New System.Windows.Forms.TextBox()
        Me.Loknr14 = New System.Windows.Forms.TextBox()
        Me.Loknr15 = New System.Windows.Forms.TextBox()
        Me.Loknr16 = New System.Windows.Forms.TextBox()
        Me.Loknr17 = New System.Windows.Forms.TextBox()
        Me.Loknr18 = New System.Windows.Forms.TextBox()
        Me.Loknr19 = New System.Windows.Forms.TextBox()
        Me.Loknr20 = New System.Windows.Forms.TextBox()
        Me.Loknr21 = New System.Windows.Forms.TextBox()
        Me.Loknr22 = New System.Windows.Forms.TextBox()
        Me.Loknr23 = New System.Windows.Forms.TextBox()
        Me.Loknr24 = New System.Windows.Forms.TextBox()
        Me.Loknr25 = New System.Windows.Forms.TextBox()
        Me.Loknr27 = New System.Windows.Forms.TextBox()
        Me.Loknr26 = New System.Windows.Forms.TextBox()
        Me.Loknr28 = New System.Windows.Forms.TextBox()
        Me.Loknr29 = New System.Windows.Forms.TextBox()
        Me.Loknr30 = New System.Windows.Forms.TextBox()
        Me.Loknm1 = New System.Windows.Forms.TextBox()
        Me.Loknm2 = New System.Windows.Forms.TextBox()
        Me.Loknm3 = New System.Windows.Forms.TextBox()
        Me.Loknm4 = New System.Windows.Forms.TextBox()
        Me.Loknm5 = New System.Windows.Forms.TextBox()
        Me.Loknm6 = New System.Windows.Forms.TextBox()
        Me.Loknm7 = New System.Windows.Forms.TextBox()
        Me.Loknm8 = New System.Windows.Forms.TextBox()
        Me.Loknm9 = New System.Windows.Forms.TextBox()
        Me.Loknm10 = New System.Windows.Forms.TextBox()
        Me.Loknm12 = New System.Windows.Forms.TextBox()
        Me.Loknm11 = New System.Windows.Forms.TextBox()
        Me.Loknm13 = New System.Windows.Forms.TextBox()
        Me.Loknm14 = New System.Windows.Forms.TextBox()
        Me.Loknm15 = New System.Windows.Forms.TextBox()
        Me.Loknm16 = New System.Windows.Forms.TextBox()
        Me.Loknm17 = New System.Windows.Forms.TextBox()
        Me.Loknm18 = New System.Windows.Forms.TextBox()
        Me.Loknm19 = New System.Windows.Forms.TextBox()
        Me.Loknm20 = New System.Windows.Forms.TextBox()
        Me.Loknm21 = New System.Windows.Forms.TextBox()
        Me.Loknm22 = New System.Windows.Forms.TextBox()
        Me.Loknm23 = New System.Windows.Forms.TextBox()
        Me.Loknm24 = New System.Windows.Forms.TextBox()
        Me.Loknm25 = New System.Windows.Forms.TextBox()
        Me.Loknm26 = New System.Windows.Forms.TextBox()
        Me.Loknm27 = New System.Windows.Forms.TextBox()
        Me.Loknm28 = New System.Windows.Forms.TextBox()
        Me.Loknm29 = New System.Windows.Forms.TextBox()
        Me.Loknm30 = New System.Windows.Forms.TextBox()
        Me.CallerName1 = New System.Windows.Forms.TextBox()
        Me.CallerNr1 = New System.Windows.Forms.TextBox()
        Me.CallerNr2 = New System.Windows.Forms.TextBox()
        Me.CallerNr3 = New System.Windows.Forms.TextBox()
        Me.CallerNr4 = New System.Windows.Forms.TextBox()
        Me.CallerNr5 = New System.Windows.Forms.TextBox()
        Me.CallerNr6 = New System.Windows.Forms.TextBox()
        Me.CallerName2 = New System.Windows.Forms.TextBox()
        Me.CallerName3 = New System.Windows.Forms.TextBox()
        Me.CallerName4 = New System.Windows.Forms.TextBox()
        Me.CallerName5 = New System.Windows.Forms.TextBox()
        Me.CallerName6 = New System.Windows.Forms.TextBox()
        Me.RM_Main = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ConfiguratieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LestijdenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProgrammaAfsluitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.RMSysTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PSH60120ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AfsluitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Groupnm1 = New System.Windows.Forms.TextBox()
        Me.Groupnm2 = New System.Windows.Forms.TextBox()
        Me.Groupnm3 = New System.Windows.Forms.TextBox()
        Me.Groupnm4 = New System.Windows.Forms.TextBox()
        Me.Groupnm5 = New System.Windows.Forms.TextBox()
        Me.Groupnm6 = New System.Windows.Forms.TextBox()
        Me.Groupnm7 = New System.Windows.Forms.TextBox()
        Me.Groupnm8 = New System.Windows.Forms.TextBox()
        Me.Groupnm9 = New System.Windows.Forms.TextBox()
        Me.Groupnm10 = New System.Windows.Forms.TextBox()
        Me.Groupnm11 = New System.Windows.Forms.TextBox()
        Me.Groupnm12 = New System.Windows.Forms.TextBox()
        Me.Groupnm13 = New System.Windows.Forms.TextBox()
        Me.Groupnm14 = New System.Windows.Forms.TextBox()
        Me.Groupnm15 = New System.Windows.Forms.TextBox()
        Me.MuzLed = New System.Windows.Forms.PictureBox()
        Me.LestijdLed = New System.Windows.Forms.PictureBox()
        Me.GroupPic15 = New System.Windows.Forms.PictureBox()
        Me.GroupPic14 = New System.Windows.Forms.PictureBox()
        Me.GroupPic13 = New System.Windows.Forms.PictureBox()
        Me.RightPage = New System.Windows.Forms.Button()
        Me.PictureBox67 = New System.Windows.Forms.PictureBox()
        Me.LeftPage = New System.Windows.Forms.Button()
        Me.GroupPic1 = New System.Windows.Forms.PictureBox()
        Me.GroupPic12 = New System.Windows.Forms.PictureBox()
        Me.GroupPic11 = New System.Windows.Forms.PictureBox()
        Me.GroupPic10 = New System.Windows.Forms.PictureBox()
        Me.GroupPic9 = New System.Windows.Forms.PictureBox()
        Me.GroupPic2 = New System.Windows.Forms.PictureBox()
        Me.GroupPic3 = New System.Windows.Forms.PictureBox()
        Me.GroupPic4 = New System.Windows.Forms.PictureBox()
        Me.GroupPic5 = New System.Windows.Forms.PictureBox()
        Me.GroupPic6 = New System.Windows.Forms.PictureBox()
        Me.GroupPic7 = New System.Windows.Forms.PictureBox()
        Me.LokPic14 = New System.Windows.Forms.PictureBox()
        Me.RMLokalen = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.KnipPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyPic = New System.Windows.Forms.ToolStripMenuItem()
        Me.PastePic = New System.Windows.Forms.ToolStripMenuItem()
        Me.LokPic6 = New System.Windows.Forms.PictureBox()
        Me.GroupPic8 = New System.Windows.Forms.PictureBox()
        Me.LokPic15 = New System.Windows.Forms.PictureBox()
        Me.LokPic7 = New System.Windows.Forms.PictureBox()
        Me.LokPic13 = New System.Windows.Forms.PictureBox()
        Me.LokPic12 = New System.Windows.Forms.PictureBox()
        Me.LokPic11 = New System.Windows.Forms.PictureBox()
        Me.LokPic10 = New System.Windows.Forms.PictureBox()
        Me.LokPic9 = New System.Windows.Forms.PictureBox()
        Me.LokPic8 = New System.Windows.Forms.PictureBox()
        Me.LokPic4 = New System.Windows.Forms.PictureBox()
        Me.LokPic5 = New System.Windows.Forms.PictureBox()
        Me.LokPic3 = New System.Windows.Forms.PictureBox()
        Me.LokPic2 = New System.Windows.Forms.PictureBox()
        Me.LokPic1 = New System.Windows.Forms.PictureBox()
        Me.CallerPic6 = New System.Windows.Forms.PictureBox()
        Me.CallerPic5 = New System.Windows.Forms.PictureBox()
        Me.CallerPic4 = New System.Windows.Forms.PictureBox()
        Me.CallerPic3 = New System.Windows.Forms.PictureBox()
        Me.CallerPic2 = New System.Windows.Forms.PictureBox()
        Me.CallerPic1 = New System.Windows.Forms.PictureBox()
        Me.KnopTelNum7 = New System.Windows.Forms.PictureBox()
        Me.LokPic27 = New System.Windows.Forms.PictureBox()
        Me.LokPic18 = New System.Windows.Forms.PictureBox()
        Me.LokPic21 = New System.Windows.Forms.PictureBox()
        Me.LokPic29 = New System.Windows.Forms.PictureBox()
        Me.LokPic30 = New System.Windows.Forms.PictureBox()
        Me.LokPic28 = New System.Windows.Forms.PictureBox()
        Me.LokPic26 = New System.Windows.Forms.PictureBox()
        Me.LokPic25 = New System.Windows.Forms.PictureBox()
        Me.LokPic24 = New System.Windows.Forms.PictureBox()
        Me.LokPic23 = New System.Windows.Forms.PictureBox()
        Me.LokPic22 = New System.Windows.Forms.PictureBox()
        Me.LokPic20 = New System.Windows.Forms.PictureBox()
        Me.LokPic19 = New System.Windows.Forms.PictureBox()
        Me.LokPic17 = New System.Windows.Forms.PictureBox()
        Me.LokPic16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox50 = New System.Windows.Forms.PictureBox()
        Me.Wachtrijpanel = New System.Windows.Forms.PictureBox()
        Me.Telefoonpanel = New System.Windows.Forms.PictureBox()
        Me.TelefoonLed = New System.Windows.Forms.PictureBox()
        Me.KnopTelNum1 = New System.Windows.Forms.PictureBox()
        Me.KnopTelNum2 = New System.Windows.Forms.PictureBox()
        Me.KnopTelNum3 = New System.Windows.Forms.PictureBox()
        Me.KnopTelNum4 = New System.Windows.Forms.PictureBox()
        Me.KnopTelNum5 = New System.Windows.Forms.PictureBox()
        Me.KnopTelNum6 = New System.Windows.Forms.PictureBox()
        Me.KnopTelNum8 = New System.Windows.Forms.PictureBox()
        Me.KnopTelNum9 = New System.Windows.Forms.PictureBox()
        Me.KnopTelNumStar = New System.Windows.Forms.PictureBox()
        Me.KnopTelNum0 = New System.Windows.Forms.PictureBox()
        Me.KnopTelNumGate = New System.Windows.Forms.PictureBox()
        Me.PictureBox69 = New System.Windows.Forms.PictureBox()
        Me.PictureBox70 = New System.Windows.Forms.PictureBox()
        Me.DagNachtLed = New System.Windows.Forms.PictureBox()
        Me.OntruimingLed = New System.Windows.Forms.PictureBox()
        Me.NoodLed = New System.Windows.Forms.PictureBox()
        Me.AOLed = New System.Windows.Forms.PictureBox()
        Me.SpreekLed = New System.Windows.Forms.PictureBox()
        Me.OrganisatiePic = New System.Windows.Forms.PictureBox()
        Me.MuziekComKnop = New System.Windows.Forms.Button()
        Me.LestijdComKnop = New System.Windows.Forms.Button()
        Me.DagNachtComKnop = New System.Windows.Forms.Button()
        Me.TelefoonComKnop = New System.Windows.Forms.Button()
        Me.SpreekComKnop = New System.Windows.Forms.Button()
        Me.DisconnectComKnop = New System.Windows.Forms.Button()
        Me.NoodComKnop = New System.Windows.Forms.Button()
        Me.OntruimingComKnop = New System.Windows.Forms.Button()
        Me.PlayLestijd = New System.ComponentModel.BackgroundWorker()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialTimer = New System.Windows.Forms.Timer(Me.components)
        Me.OproepSoundTimer = New System.Windows.Forms.Timer(Me.components)
        Me.OffHookTimer = New System.Windows.Forms.Timer(Me.components)
        Me.LijnFout = New System.Windows.Forms.Button()
        Me.LedPic = New System.Windows.Forms.ImageList(Me.components)
        Me.ToestelFout = New System.Windows.Forms.Button()
        Me.ConfigFout = New System.Windows.Forms.Button()
        Me.DataLed = New System.Windows.Forms.Button()
        Me.SPKnopMinimaliseer = New System.Windows.Forms.Button()
        Me.SPKnopInfo = New System.Windows.Forms.Button()
        Me.SPKnopConfig = New System.Windows.Forms.Button()
        Me.SPKnopAfsluiten = New System.Windows.Forms.Button()
        Me.Calltone = New System.ComponentModel.BackgroundWorker()
        Me.CallButtonDelay = New System.Windows.Forms.Timer(Me.components)
        Me.PreTone = New System.ComponentModel.BackgroundWorker()
        Me.TXledTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RXLedTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DataLedReset = New System.Windows.Forms.Timer(Me.components)
        Me.OnlineTimer = New System.Windows.Forms.Timer(Me.components)
        Me.AckNackTimer = New System.Windows.Forms.Timer(Me.components)
        Me.LijnTestTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ResetRXBuffer = New System.Windows.Forms.Timer(Me.components)
        Me.ConfigFoutTimer = New System.Windows.Forms.Timer(Me.components)
        Me.ServiceTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PaginaN = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PaginaNr = New System.Windows.Forms.Label()
        Me.TestTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Alarm2Timer = New System.Windows.Forms.Timer(Me.components)
        Me.DayNightTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Mixer1 = New Alvas.Audio.Mixer()
        Me.Player1 = New Alvas.Audio.Player()
        Me.SpreekKnopTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MutePic1 = New System.Windows.Forms.PictureBox()
        Me.MutePic2 = New System.Windows.Forms.PictureBox()
        Me.MutePic3 = New System.Windows.Forms.PictureBox()
        Me.MutePic4 = New System.Windows.Forms.PictureBox()
        Me.MutePic5 = New System.Windows.Forms.PictureBox()
        Me.MutePic6 = New System.Windows.Forms.PictureBox()
        Me.MutePic7 = New System.Windows.Forms.PictureBox()
        Me.MutePic8 = New System.Windows.Forms.PictureBox()
        Me.MutePic9 = New System.Windows.Forms.PictureBox()
        Me.MutePic10 = New System.Windows.Forms.PictureBox()
        Me.MutePic11 = New System.Windows.Forms.PictureBox()
        Me.MutePic12 = New System.Windows.Forms.PictureBox()
        Me.MutePic14 = New System.Windows.Forms.PictureBox()
        Me.MutePic15 = New System.Windows.Forms.PictureBox()
        Me.MutePic16 = New System.Windows.Forms.PictureBox()
        Me.MutePic17 = New System.Windows.Forms.PictureBox()
        Me.MutePic18 = New System.Windows.Forms.PictureBox()
        Me.MutePic19 = New System.Windows.Forms.PictureBox()
        Me.MutePic20 = New System.Windows.Forms.PictureBox()
        Me.MutePic21 = New System.Windows.Forms.PictureBox()
        Me.MutePic22 = New System.Windows.Forms.PictureBox()
        Me.MutePic23 = New System.Windows.Forms.PictureBox()
        Me.MutePic24 = New System.Windows.Forms.PictureBox()
        Me.MutePic25 = New System.Windows.Forms.PictureBox()
        Me.MutePic26 = New System.Windows.Forms.PictureBox()
        Me.MutePic27 = New System.Windows.Forms.PictureBox()
        Me.MutePic28 = New System.Windows.Forms.PictureBox()
        Me.MutePic29 = New System.Windows.Forms.PictureBox()
        Me.MutePic30 = New System.Windows.Forms.PictureBox()
        Me.MutePic13 = New System.Windows.Forms.PictureBox()
        Me.TelMutePic = New System.Windows.Forms.PictureBox()
        Me.BusyTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TelAoTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PlayAudio = New AxWAV_Player_Recorder.AxcWave()
        Me.CheckConTimer = New System.Windows.Forms.Timer(Me.components)
        Me.NTPBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.NTPListBox = New System.Windows.Forms.ListBox()
        Me.Datum = New System.Windows.Forms.Label()
        Me.Tijd = New System.Windows.Forms.Label()
        Me.LTText = New System.Windows.Forms.Label()
        Me.AtomPicture = New System.Windows.Forms.PictureBox()
        Me.TouchTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RingtoneBackground = New System.ComponentModel.BackgroundWorker()
        Me.FakeConfigFoutTimer = New System.Windows.Forms.Timer(Me.components)
        Me.RM_Main.SuspendLayout()
        Me.RMSysTray.SuspendLayout()
        CType(Me.MuzLed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LestijdLed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RMLokalen.SuspendLayout()
        CType(Me.LokPic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPic8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallerPic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallerPic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallerPic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallerPic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallerPic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CallerPic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopTelNum7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LokPic16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Wachtrijpanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Telefoonpanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelefoonLed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopTelNum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopTelNum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopTelNum3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopTelNum4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopTelNum5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopTelNum6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopTelNum8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopTelNum9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopTelNumStar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopTelNum0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopTelNumGate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DagNachtLed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OntruimingLed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoodLed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AOLed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpreekLed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrganisatiePic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MutePic13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelMutePic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayAudio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AtomPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DisplayNummer
        '
        resources.ApplyResources(Me.DisplayNummer, "DisplayNummer")
        Me.DisplayNummer.BackColor = System.Drawing.Color.White
        Me.DisplayNummer.ContextMenuStrip = Me.RMleeg
        Me.DisplayNummer.Cursor = System.Windows.Forms.Cursors.Default
        Me.DisplayNummer.ForeColor = System.Drawing.Color.Black
        Me.DisplayNummer.Name = "DisplayNummer"
        '
        'RMleeg
        '
        Me.RMleeg.Name = "RMleeg"
        resources.ApplyResources(Me.RMleeg, "RMleeg")
        '
        'SecondsTimer
        '
        Me.SecondsTimer.Enabled = True
        Me.SecondsTimer.Interval = 1000
        '
        'LedTimer
        '
        Me.LedTimer.Enabled = True
        Me.LedTimer.Interval = 300
        '
        'Loknr1
        '
        Me.Loknr1.BackColor = System.Drawing.Color.Black
        Me.Loknr1.ContextMenuStrip = Me.RMleeg
        Me.Loknr1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Loknr1, "Loknr1")
        Me.Loknr1.ForeColor = System.Drawing.Color.Lime
        Me.Loknr1.Name = "Loknr1"
        Me.Loknr1.ReadOnly = True
        Me.Loknr1.TabStop = False
        '
        'Loknr2
        '
        resources.ApplyResources(Me.Loknr2, "Loknr2")
        Me.Loknr2.BackColor = System.Drawing.Color.Black
        Me.Loknr2.ContextMenuStrip = Me.RMleeg
        Me.Loknr2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr2.ForeColor = System.Drawing.Color.Lime
        Me.Loknr2.Name = "Loknr2"
        Me.Loknr2.TabStop = False
        '
        'Loknr3
        '
        resources.ApplyResources(Me.Loknr3, "Loknr3")
        Me.Loknr3.BackColor = System.Drawing.Color.Black
        Me.Loknr3.ContextMenuStrip = Me.RMleeg
        Me.Loknr3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr3.ForeColor = System.Drawing.Color.Lime
        Me.Loknr3.Name = "Loknr3"
        Me.Loknr3.TabStop = False
        '
        'Loknr4
        '
        resources.ApplyResources(Me.Loknr4, "Loknr4")
        Me.Loknr4.BackColor = System.Drawing.Color.Black
        Me.Loknr4.ContextMenuStrip = Me.RMleeg
        Me.Loknr4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr4.ForeColor = System.Drawing.Color.Lime
        Me.Loknr4.Name = "Loknr4"
        Me.Loknr4.TabStop = False
        '
        'Loknr5
        '
        resources.ApplyResources(Me.Loknr5, "Loknr5")
        Me.Loknr5.BackColor = System.Drawing.Color.Black
        Me.Loknr5.ContextMenuStrip = Me.RMleeg
        Me.Loknr5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr5.ForeColor = System.Drawing.Color.Lime
        Me.Loknr5.Name = "Loknr5"
        Me.Loknr5.TabStop = False
        '
        'Loknr6
        '
        resources.ApplyResources(Me.Loknr6, "Loknr6")
        Me.Loknr6.BackColor = System.Drawing.Color.Black
        Me.Loknr6.ContextMenuStrip = Me.RMleeg
        Me.Loknr6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr6.ForeColor = System.Drawing.Color.Lime
        Me.Loknr6.Name = "Loknr6"
        Me.Loknr6.TabStop = False
        '
        'Loknr7
        '
        resources.ApplyResources(Me.Loknr7, "Loknr7")
        Me.Loknr7.BackColor = System.Drawing.Color.Black
        Me.Loknr7.ContextMenuStrip = Me.RMleeg
        Me.Loknr7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr7.ForeColor = System.Drawing.Color.Lime
        Me.Loknr7.Name = "Loknr7"
        Me.Loknr7.TabStop = False
        '
        'Loknr8
        '
        resources.ApplyResources(Me.Loknr8, "Loknr8")
        Me.Loknr8.BackColor = System.Drawing.Color.Black
        Me.Loknr8.ContextMenuStrip = Me.RMleeg
        Me.Loknr8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr8.ForeColor = System.Drawing.Color.Lime
        Me.Loknr8.Name = "Loknr8"
        Me.Loknr8.TabStop = False
        '
        'Loknr9
        '
        resources.ApplyResources(Me.Loknr9, "Loknr9")
        Me.Loknr9.BackColor = System.Drawing.Color.Black
        Me.Loknr9.ContextMenuStrip = Me.RMleeg
        Me.Loknr9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr9.ForeColor = System.Drawing.Color.Lime
        Me.Loknr9.Name = "Loknr9"
        Me.Loknr9.TabStop = False
        '
        'Loknr10
        '
        resources.ApplyResources(Me.Loknr10, "Loknr10")
        Me.Loknr10.BackColor = System.Drawing.Color.Black
        Me.Loknr10.ContextMenuStrip = Me.RMleeg
        Me.Loknr10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr10.ForeColor = System.Drawing.Color.Lime
        Me.Loknr10.Name = "Loknr10"
        Me.Loknr10.TabStop = False
        '
        'Loknr11
        '
        Me.Loknr11.AcceptsTab = True
        resources.ApplyResources(Me.Loknr11, "Loknr11")
        Me.Loknr11.BackColor = System.Drawing.Color.Black
        Me.Loknr11.ContextMenuStrip = Me.RMleeg
        Me.Loknr11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr11.ForeColor = System.Drawing.Color.Lime
        Me.Loknr11.Name = "Loknr11"
        Me.Loknr11.TabStop = False
        '
        'Loknr12
        '
        Me.Loknr12.AcceptsReturn = True
        resources.ApplyResources(Me.Loknr12, "Loknr12")
        Me.Loknr12.BackColor = System.Drawing.Color.Black
        Me.Loknr12.ContextMenuStrip = Me.RMleeg
        Me.Loknr12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr12.ForeColor = System.Drawing.Color.Lime
        Me.Loknr12.Name = "Loknr12"
        Me.Loknr12.TabStop = False
        '
        'Loknr13
        '
        resources.ApplyResources(Me.Loknr13, "Loknr13")
        Me.Loknr13.BackColor = System.Drawing.Color.Black
        Me.Loknr13.ContextMenuStrip = Me.RMleeg
        Me.Loknr13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr13.ForeColor = System.Drawing.Color.Lime
        Me.Loknr13.Name = "Loknr13"
        Me.Loknr13.TabStop = False
        '
        'Loknr14
        '
        resources.ApplyResources(Me.Loknr14, "Loknr14")
        Me.Loknr14.BackColor = System.Drawing.Color.Black
        Me.Loknr14.ContextMenuStrip = Me.RMleeg
        Me.Loknr14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr14.ForeColor = System.Drawing.Color.Lime
        Me.Loknr14.Name = "Loknr14"
        Me.Loknr14.TabStop = False
        '
        'Loknr15
        '
        resources.ApplyResources(Me.Loknr15, "Loknr15")
        Me.Loknr15.BackColor = System.Drawing.Color.Black
        Me.Loknr15.ContextMenuStrip = Me.RMleeg
        Me.Loknr15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr15.ForeColor = System.Drawing.Color.Lime
        Me.Loknr15.Name = "Loknr15"
        Me.Loknr15.TabStop = False
        '
        'Loknr16
        '
        Me.Loknr16.BackColor = System.Drawing.Color.Black
        Me.Loknr16.ContextMenuStrip = Me.RMleeg
        Me.Loknr16.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Loknr16, "Loknr16")
        Me.Loknr16.ForeColor = System.Drawing.Color.Lime
        Me.Loknr16.Name = "Loknr16"
        Me.Loknr16.TabStop = False
        '
        'Loknr17
        '
        resources.ApplyResources(Me.Loknr17, "Loknr17")
        Me.Loknr17.BackColor = System.Drawing.Color.Black
        Me.Loknr17.ContextMenuStrip = Me.RMleeg
        Me.Loknr17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr17.ForeColor = System.Drawing.Color.Lime
        Me.Loknr17.Name = "Loknr17"
        Me.Loknr17.TabStop = False
        '
        'Loknr18
        '
        resources.ApplyResources(Me.Loknr18, "Loknr18")
        Me.Loknr18.BackColor = System.Drawing.Color.Black
        Me.Loknr18.ContextMenuStrip = Me.RMleeg
        Me.Loknr18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr18.ForeColor = System.Drawing.Color.Lime
        Me.Loknr18.Name = "Loknr18"
        Me.Loknr18.TabStop = False
        '
        'Loknr19
        '
        resources.ApplyResources(Me.Loknr19, "Loknr19")
        Me.Loknr19.BackColor = System.Drawing.Color.Black
        Me.Loknr19.ContextMenuStrip = Me.RMleeg
        Me.Loknr19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr19.ForeColor = System.Drawing.Color.Lime
        Me.Loknr19.Name = "Loknr19"
        Me.Loknr19.TabStop = False
        '
        'Loknr20
        '
        resources.ApplyResources(Me.Loknr20, "Loknr20")
        Me.Loknr20.BackColor = System.Drawing.Color.Black
        Me.Loknr20.ContextMenuStrip = Me.RMleeg
        Me.Loknr20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr20.ForeColor = System.Drawing.Color.Lime
        Me.Loknr20.Name = "Loknr20"
        Me.Loknr20.TabStop = False
        '
        'Loknr21
        '
        resources.ApplyResources(Me.Loknr21, "Loknr21")
        Me.Loknr21.BackColor = System.Drawing.Color.Black
        Me.Loknr21.ContextMenuStrip = Me.RMleeg
        Me.Loknr21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr21.ForeColor = System.Drawing.Color.Lime
        Me.Loknr21.Name = "Loknr21"
        Me.Loknr21.TabStop = False
        '
        'Loknr22
        '
        resources.ApplyResources(Me.Loknr22, "Loknr22")
        Me.Loknr22.BackColor = System.Drawing.Color.Black
        Me.Loknr22.ContextMenuStrip = Me.RMleeg
        Me.Loknr22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr22.ForeColor = System.Drawing.Color.Lime
        Me.Loknr22.Name = "Loknr22"
        Me.Loknr22.TabStop = False
        '
        'Loknr23
        '
        resources.ApplyResources(Me.Loknr23, "Loknr23")
        Me.Loknr23.BackColor = System.Drawing.Color.Black
        Me.Loknr23.ContextMenuStrip = Me.RMleeg
        Me.Loknr23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr23.ForeColor = System.Drawing.Color.Lime
        Me.Loknr23.Name = "Loknr23"
        Me.Loknr23.TabStop = False
        '
        'Loknr24
        '
        resources.ApplyResources(Me.Loknr24, "Loknr24")
        Me.Loknr24.BackColor = System.Drawing.Color.Black
        Me.Loknr24.ContextMenuStrip = Me.RMleeg
        Me.Loknr24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr24.ForeColor = System.Drawing.Color.Lime
        Me.Loknr24.Name = "Loknr24"
        Me.Loknr24.TabStop = False
        '
        'Loknr25
        '
        resources.ApplyResources(Me.Loknr25, "Loknr25")
        Me.Loknr25.BackColor = System.Drawing.Color.Black
        Me.Loknr25.ContextMenuStrip = Me.RMleeg
        Me.Loknr25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr25.ForeColor = System.Drawing.Color.Lime
        Me.Loknr25.Name = "Loknr25"
        Me.Loknr25.TabStop = False
        '
        'Loknr27
        '
        resources.ApplyResources(Me.Loknr27, "Loknr27")
        Me.Loknr27.BackColor = System.Drawing.Color.Black
        Me.Loknr27.ContextMenuStrip = Me.RMleeg
        Me.Loknr27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr27.ForeColor = System.Drawing.Color.Lime
        Me.Loknr27.Name = "Loknr27"
        Me.Loknr27.TabStop = False
        '
        'Loknr26
        '
        resources.ApplyResources(Me.Loknr26, "Loknr26")
        Me.Loknr26.BackColor = System.Drawing.Color.Black
        Me.Loknr26.ContextMenuStrip = Me.RMleeg
        Me.Loknr26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr26.ForeColor = System.Drawing.Color.Lime
        Me.Loknr26.Name = "Loknr26"
        Me.Loknr26.TabStop = False
        '
        'Loknr28
        '
        resources.ApplyResources(Me.Loknr28, "Loknr28")
        Me.Loknr28.BackColor = System.Drawing.Color.Black
        Me.Loknr28.ContextMenuStrip = Me.RMleeg
        Me.Loknr28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr28.ForeColor = System.Drawing.Color.Lime
        Me.Loknr28.Name = "Loknr28"
        Me.Loknr28.TabStop = False
        '
        'Loknr29
        '
        resources.ApplyResources(Me.Loknr29, "Loknr29")
        Me.Loknr29.BackColor = System.Drawing.Color.Black
        Me.Loknr29.ContextMenuStrip = Me.RMleeg
        Me.Loknr29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr29.ForeColor = System.Drawing.Color.Lime
        Me.Loknr29.Name = "Loknr29"
        Me.Loknr29.TabStop = False
        '
        'Loknr30
        '
        resources.ApplyResources(Me.Loknr30, "Loknr30")
        Me.Loknr30.BackColor = System.Drawing.Color.Black
        Me.Loknr30.ContextMenuStrip = Me.RMleeg
        Me.Loknr30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknr30.ForeColor = System.Drawing.Color.Lime
        Me.Loknr30.Name = "Loknr30"
        Me.Loknr30.TabStop = False
        '
        'Loknm1
        '
        Me.Loknm1.BackColor = System.Drawing.Color.Black
        Me.Loknm1.ContextMenuStrip = Me.RMleeg
        Me.Loknm1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Loknm1, "Loknm1")
        Me.Loknm1.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm1.Name = "Loknm1"
        Me.Loknm1.TabStop = False
        '
        'Loknm2
        '
        resources.ApplyResources(Me.Loknm2, "Loknm2")
        Me.Loknm2.BackColor = System.Drawing.Color.Black
        Me.Loknm2.ContextMenuStrip = Me.RMleeg
        Me.Loknm2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm2.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm2.Name = "Loknm2"
        Me.Loknm2.TabStop = False
        '
        'Loknm3
        '
        resources.ApplyResources(Me.Loknm3, "Loknm3")
        Me.Loknm3.BackColor = System.Drawing.Color.Black
        Me.Loknm3.ContextMenuStrip = Me.RMleeg
        Me.Loknm3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm3.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm3.Name = "Loknm3"
        Me.Loknm3.TabStop = False
        '
        'Loknm4
        '
        resources.ApplyResources(Me.Loknm4, "Loknm4")
        Me.Loknm4.BackColor = System.Drawing.Color.Black
        Me.Loknm4.ContextMenuStrip = Me.RMleeg
        Me.Loknm4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm4.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm4.Name = "Loknm4"
        Me.Loknm4.TabStop = False
        '
        'Loknm5
        '
        resources.ApplyResources(Me.Loknm5, "Loknm5")
        Me.Loknm5.BackColor = System.Drawing.Color.Black
        Me.Loknm5.ContextMenuStrip = Me.RMleeg
        Me.Loknm5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm5.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm5.Name = "Loknm5"
        Me.Loknm5.TabStop = False
        '
        'Loknm6
        '
        resources.ApplyResources(Me.Loknm6, "Loknm6")
        Me.Loknm6.BackColor = System.Drawing.Color.Black
        Me.Loknm6.ContextMenuStrip = Me.RMleeg
        Me.Loknm6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm6.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm6.Name = "Loknm6"
        Me.Loknm6.TabStop = False
        '
        'Loknm7
        '
        resources.ApplyResources(Me.Loknm7, "Loknm7")
        Me.Loknm7.BackColor = System.Drawing.Color.Black
        Me.Loknm7.ContextMenuStrip = Me.RMleeg
        Me.Loknm7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm7.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm7.Name = "Loknm7"
        Me.Loknm7.TabStop = False
        '
        'Loknm8
        '
        resources.ApplyResources(Me.Loknm8, "Loknm8")
        Me.Loknm8.BackColor = System.Drawing.Color.Black
        Me.Loknm8.ContextMenuStrip = Me.RMleeg
        Me.Loknm8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm8.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm8.Name = "Loknm8"
        Me.Loknm8.TabStop = False
        '
        'Loknm9
        '
        resources.ApplyResources(Me.Loknm9, "Loknm9")
        Me.Loknm9.BackColor = System.Drawing.Color.Black
        Me.Loknm9.ContextMenuStrip = Me.RMleeg
        Me.Loknm9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm9.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm9.Name = "Loknm9"
        Me.Loknm9.TabStop = False
        '
        'Loknm10
        '
        resources.ApplyResources(Me.Loknm10, "Loknm10")
        Me.Loknm10.BackColor = System.Drawing.Color.Black
        Me.Loknm10.ContextMenuStrip = Me.RMleeg
        Me.Loknm10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm10.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm10.Name = "Loknm10"
        Me.Loknm10.TabStop = False
        '
        'Loknm12
        '
        resources.ApplyResources(Me.Loknm12, "Loknm12")
        Me.Loknm12.BackColor = System.Drawing.Color.Black
        Me.Loknm12.ContextMenuStrip = Me.RMleeg
        Me.Loknm12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm12.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm12.Name = "Loknm12"
        Me.Loknm12.TabStop = False
        '
        'Loknm11
        '
        resources.ApplyResources(Me.Loknm11, "Loknm11")
        Me.Loknm11.BackColor = System.Drawing.Color.Black
        Me.Loknm11.ContextMenuStrip = Me.RMleeg
        Me.Loknm11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm11.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm11.Name = "Loknm11"
        Me.Loknm11.TabStop = False
        '
        'Loknm13
        '
        resources.ApplyResources(Me.Loknm13, "Loknm13")
        Me.Loknm13.BackColor = System.Drawing.Color.Black
        Me.Loknm13.ContextMenuStrip = Me.RMleeg
        Me.Loknm13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm13.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm13.Name = "Loknm13"
        Me.Loknm13.TabStop = False
        '
        'Loknm14
        '
        resources.ApplyResources(Me.Loknm14, "Loknm14")
        Me.Loknm14.BackColor = System.Drawing.Color.Black
        Me.Loknm14.ContextMenuStrip = Me.RMleeg
        Me.Loknm14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm14.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm14.Name = "Loknm14"
        Me.Loknm14.TabStop = False
        '
        'Loknm15
        '
        resources.ApplyResources(Me.Loknm15, "Loknm15")
        Me.Loknm15.BackColor = System.Drawing.Color.Black
        Me.Loknm15.ContextMenuStrip = Me.RMleeg
        Me.Loknm15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm15.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm15.Name = "Loknm15"
        Me.Loknm15.TabStop = False
        '
        'Loknm16
        '
        Me.Loknm16.BackColor = System.Drawing.Color.Black
        Me.Loknm16.ContextMenuStrip = Me.RMleeg
        Me.Loknm16.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Loknm16, "Loknm16")
        Me.Loknm16.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm16.Name = "Loknm16"
        Me.Loknm16.TabStop = False
        '
        'Loknm17
        '
        resources.ApplyResources(Me.Loknm17, "Loknm17")
        Me.Loknm17.BackColor = System.Drawing.Color.Black
        Me.Loknm17.ContextMenuStrip = Me.RMleeg
        Me.Loknm17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm17.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm17.Name = "Loknm17"
        Me.Loknm17.TabStop = False
        '
        'Loknm18
        '
        resources.ApplyResources(Me.Loknm18, "Loknm18")
        Me.Loknm18.BackColor = System.Drawing.Color.Black
        Me.Loknm18.ContextMenuStrip = Me.RMleeg
        Me.Loknm18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm18.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm18.Name = "Loknm18"
        Me.Loknm18.TabStop = False
        '
        'Loknm19
        '
        resources.ApplyResources(Me.Loknm19, "Loknm19")
        Me.Loknm19.BackColor = System.Drawing.Color.Black
        Me.Loknm19.ContextMenuStrip = Me.RMleeg
        Me.Loknm19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm19.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm19.Name = "Loknm19"
        Me.Loknm19.TabStop = False
        '
        'Loknm20
        '
        resources.ApplyResources(Me.Loknm20, "Loknm20")
        Me.Loknm20.BackColor = System.Drawing.Color.Black
        Me.Loknm20.ContextMenuStrip = Me.RMleeg
        Me.Loknm20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm20.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm20.Name = "Loknm20"
        Me.Loknm20.TabStop = False
        '
        'Loknm21
        '
        resources.ApplyResources(Me.Loknm21, "Loknm21")
        Me.Loknm21.BackColor = System.Drawing.Color.Black
        Me.Loknm21.ContextMenuStrip = Me.RMleeg
        Me.Loknm21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm21.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm21.Name = "Loknm21"
        Me.Loknm21.TabStop = False
        '
        'Loknm22
        '
        resources.ApplyResources(Me.Loknm22, "Loknm22")
        Me.Loknm22.BackColor = System.Drawing.Color.Black
        Me.Loknm22.ContextMenuStrip = Me.RMleeg
        Me.Loknm22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm22.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm22.Name = "Loknm22"
        Me.Loknm22.TabStop = False
        '
        'Loknm23
        '
        resources.ApplyResources(Me.Loknm23, "Loknm23")
        Me.Loknm23.BackColor = System.Drawing.Color.Black
        Me.Loknm23.ContextMenuStrip = Me.RMleeg
        Me.Loknm23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm23.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm23.Name = "Loknm23"
        Me.Loknm23.TabStop = False
        '
        'Loknm24
        '
        resources.ApplyResources(Me.Loknm24, "Loknm24")
        Me.Loknm24.BackColor = System.Drawing.Color.Black
        Me.Loknm24.ContextMenuStrip = Me.RMleeg
        Me.Loknm24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm24.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm24.Name = "Loknm24"
        Me.Loknm24.TabStop = False
        '
        'Loknm25
        '
        resources.ApplyResources(Me.Loknm25, "Loknm25")
        Me.Loknm25.BackColor = System.Drawing.Color.Black
        Me.Loknm25.ContextMenuStrip = Me.RMleeg
        Me.Loknm25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm25.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm25.Name = "Loknm25"
        Me.Loknm25.TabStop = False
        '
        'Loknm26
        '
        resources.ApplyResources(Me.Loknm26, "Loknm26")
        Me.Loknm26.BackColor = System.Drawing.Color.Black
        Me.Loknm26.ContextMenuStrip = Me.RMleeg
        Me.Loknm26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm26.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm26.Name = "Loknm26"
        Me.Loknm26.TabStop = False
        '
        'Loknm27
        '
        resources.ApplyResources(Me.Loknm27, "Loknm27")
        Me.Loknm27.BackColor = System.Drawing.Color.Black
        Me.Loknm27.ContextMenuStrip = Me.RMleeg
        Me.Loknm27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm27.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm27.Name = "Loknm27"
        Me.Loknm27.TabStop = False
        '
        'Loknm28
        '
        resources.ApplyResources(Me.Loknm28, "Loknm28")
        Me.Loknm28.BackColor = System.Drawing.Color.Black
        Me.Loknm28.ContextMenuStrip = Me.RMleeg
        Me.Loknm28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm28.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm28.Name = "Loknm28"
        Me.Loknm28.TabStop = False
        '
        'Loknm29
        '
        resources.ApplyResources(Me.Loknm29, "Loknm29")
        Me.Loknm29.BackColor = System.Drawing.Color.Black
        Me.Loknm29.ContextMenuStrip = Me.RMleeg
        Me.Loknm29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm29.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm29.Name = "Loknm29"
        Me.Loknm29.TabStop = False
        '
        'Loknm30
        '
        resources.ApplyResources(Me.Loknm30, "Loknm30")
        Me.Loknm30.BackColor = System.Drawing.Color.Black
        Me.Loknm30.ContextMenuStrip = Me.RMleeg
        Me.Loknm30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loknm30.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Loknm30.Name = "Loknm30"
        Me.Loknm30.TabStop = False
        '
        'CallerName1
        '
        resources.ApplyResources(Me.CallerName1, "CallerName1")
        Me.CallerName1.BackColor = System.Drawing.Color.Black
        Me.CallerName1.ContextMenuStrip = Me.RMleeg
        Me.CallerName1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallerName1.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.CallerName1.Name = "CallerName1"
        Me.CallerName1.ReadOnly = True
        Me.CallerName1.TabStop = False
        '
        'CallerNr1
        '
        resources.ApplyResources(Me.CallerNr1, "CallerNr1")
        Me.CallerNr1.BackColor = System.Drawing.Color.Black
        Me.CallerNr1.ContextMenuStrip = Me.RMleeg
        Me.CallerNr1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallerNr1.ForeColor = System.Drawing.Color.Lime
        Me.CallerNr1.Name = "CallerNr1"
        Me.CallerNr1.ReadOnly = True
        Me.CallerNr1.TabStop = False
        '
        'CallerNr2
        '
        resources.ApplyResources(Me.CallerNr2, "CallerNr2")
        Me.CallerNr2.BackColor = System.Drawing.Color.Black
        Me.CallerNr2.ContextMenuStrip = Me.RMleeg
        Me.CallerNr2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallerNr2.ForeColor = System.Drawing.Color.Lime
        Me.CallerNr2.Name = "CallerNr2"
        Me.CallerNr2.ReadOnly = True
        Me.CallerNr2.TabStop = False
        '
        'CallerNr3
        '
        resources.ApplyResources(Me.CallerNr3, "CallerNr3")
        Me.CallerNr3.BackColor = System.Drawing.Color.Black
        Me.CallerNr3.ContextMenuStrip = Me.RMleeg
        Me.CallerNr3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallerNr3.ForeColor = System.Drawing.Color.Lime
        Me.CallerNr3.Name = "CallerNr3"
        Me.CallerNr3.ReadOnly = True
        Me.CallerNr3.TabStop = False
        '
        'CallerNr4
        '
        resources.ApplyResources(Me.CallerNr4, "CallerNr4")
        Me.CallerNr4.BackColor = System.Drawing.Color.Black
        Me.CallerNr4.ContextMenuStrip = Me.RMleeg
        Me.CallerNr4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallerNr4.ForeColor = System.Drawing.Color.Lime
        Me.CallerNr4.Name = "CallerNr4"
        Me.CallerNr4.ReadOnly = True
        Me.CallerNr4.TabStop = False
        '
        'CallerNr5
        '
        resources.ApplyResources(Me.CallerNr5, "CallerNr5")
        Me.CallerNr5.BackColor = System.Drawing.Color.Black
        Me.CallerNr5.ContextMenuStrip = Me.RMleeg
        Me.CallerNr5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallerNr5.ForeColor = System.Drawing.Color.Lime
        Me.CallerNr5.Name = "CallerNr5"
        Me.CallerNr5.ReadOnly = True
        Me.CallerNr5.TabStop = False
        '
        'CallerNr6
        '
        resources.ApplyResources(Me.CallerNr6, "CallerNr6")
        Me.CallerNr6.BackColor = System.Drawing.Color.Black
        Me.CallerNr6.ContextMenuStrip = Me.RMleeg
        Me.CallerNr6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallerNr6.ForeColor = System.Drawing.Color.Lime
        Me.CallerNr6.Name = "CallerNr6"
        Me.CallerNr6.ReadOnly = True
        Me.CallerNr6.TabStop = False
        '
        'CallerName2
        '
        resources.ApplyResources(Me.CallerName2, "CallerName2")
        Me.CallerName2.BackColor = System.Drawing.Color.Black
        Me.CallerName2.ContextMenuStrip = Me.RMleeg
        Me.CallerName2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallerName2.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.CallerName2.Name = "CallerName2"
        Me.CallerName2.ReadOnly = True
        Me.CallerName2.TabStop = False
        '
        'CallerName3
        '
        resources.ApplyResources(Me.CallerName3, "CallerName3")
        Me.CallerName3.BackColor = System.Drawing.Color.Black
        Me.CallerName3.ContextMenuStrip = Me.RMleeg
        Me.CallerName3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallerName3.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.CallerName3.Name = "CallerName3"
        Me.CallerName3.ReadOnly = True
        Me.CallerName3.TabStop = False
        '
        'CallerName4
        '
        resources.ApplyResources(Me.CallerName4, "CallerName4")
        Me.CallerName4.BackColor = System.Drawing.Color.Black
        Me.CallerName4.ContextMenuStrip = Me.RMleeg
        Me.CallerName4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallerName4.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.CallerName4.Name = "CallerName4"
        Me.CallerName4.ReadOnly = True
        Me.CallerName4.TabStop = False
        '
        'CallerName5
        '
        resources.ApplyResources(Me.CallerName5, "CallerName5")
        Me.CallerName5.BackColor = System.Drawing.Color.Black
        Me.CallerName5.ContextMenuStrip = Me.RMleeg
        Me.CallerName5.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallerName5.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.CallerName5.Name = "CallerName5"
        Me.CallerName5.ReadOnly = True
        Me.CallerName5.TabStop = False
        '
        'CallerName6
        '
        resources.ApplyResources(Me.CallerName6, "CallerName6")
        Me.CallerName6.BackColor = System.Drawing.Color.Black
        Me.CallerName6.ContextMenuStrip = Me.RMleeg
        Me.CallerName6.Cursor = System.Windows.Forms.Cursors.Default
        Me.CallerName6.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.CallerName6.Name = "CallerName6"
        Me.CallerName6.ReadOnly = True
        Me.CallerName6.TabStop = False
        '
        'RM_Main
        '
        Me.RM_Main.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfiguratieToolStripMenuItem, Me.LestijdenToolStripMenuItem, Me.ToolStripMenuItem1, Me.ProgrammaAfsluitenToolStripMenuItem})
        Me.RM_Main.Name = "RM_Main"
        Me.RM_Main.ShowImageMargin = False
        resources.ApplyResources(Me.RM_Main, "RM_Main")
        '
        'ConfiguratieToolStripMenuItem
        '
        Me.ConfiguratieToolStripMenuItem.Name = "ConfiguratieToolStripMenuItem"
        resources.ApplyResources(Me.ConfiguratieToolStripMenuItem, "ConfiguratieToolStripMenuItem")
        '
        'LestijdenToolStripMenuItem
        '
        Me.LestijdenToolStripMenuItem.Name = "LestijdenToolStripMenuItem"
        resources.ApplyResources(Me.LestijdenToolStripMenuItem, "LestijdenToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'ProgrammaAfsluitenToolStripMenuItem
        '
        Me.ProgrammaAfsluitenToolStripMenuItem.Name = "ProgrammaAfsluitenToolStripMenuItem"
        resources.ApplyResources(Me.ProgrammaAfsluitenToolStripMenuItem, "ProgrammaAfsluitenToolStripMenuItem")
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.RMSysTray
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        '
        'RMSysTray
        '
        Me.RMSysTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PSH60120ToolStripMenuItem, Me.ToolStripMenuItem2, Me.AfsluitenToolStripMenuItem})
        Me.RMSysTray.Name = "RMSysTray"
        resources.ApplyResources(Me.RMSysTray, "RMSysTray")
        '
        'PSH60120ToolStripMenuItem
        '
        Me.PSH60120ToolStripMenuItem.Name = "PSH60120ToolStripMenuItem"
        resources.ApplyResources(Me.PSH60120ToolStripMenuItem, "PSH60120ToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'AfsluitenToolStripMenuItem
        '
        Me.AfsluitenToolStripMenuItem.Name = "AfsluitenToolStripMenuItem"
        resources.ApplyResources(Me.AfsluitenToolStripMenuItem, "AfsluitenToolStripMenuItem")
        '
        'Groupnm1
        '
        Me.Groupnm1.BackColor = System.Drawing.Color.Black
        Me.Groupnm1.ContextMenuStrip = Me.RMleeg
        Me.Groupnm1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Groupnm1, "Groupnm1")
        Me.Groupnm1.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm1.Name = "Groupnm1"
        Me.Groupnm1.TabStop = False
        '
        'Groupnm2
        '
        resources.ApplyResources(Me.Groupnm2, "Groupnm2")
        Me.Groupnm2.BackColor = System.Drawing.Color.Black
        Me.Groupnm2.ContextMenuStrip = Me.RMleeg
        Me.Groupnm2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm2.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm2.Name = "Groupnm2"
        Me.Groupnm2.TabStop = False
        '
        'Groupnm3
        '
        resources.ApplyResources(Me.Groupnm3, "Groupnm3")
        Me.Groupnm3.BackColor = System.Drawing.Color.Black
        Me.Groupnm3.ContextMenuStrip = Me.RMleeg
        Me.Groupnm3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm3.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm3.Name = "Groupnm3"
        Me.Groupnm3.TabStop = False
        '
        'Groupnm4
        '
        resources.ApplyResources(Me.Groupnm4, "Groupnm4")
        Me.Groupnm4.BackColor = System.Drawing.Color.Black
        Me.Groupnm4.ContextMenuStrip = Me.RMleeg
        Me.Groupnm4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm4.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm4.Name = "Groupnm4"
        Me.Groupnm4.TabStop = False
        '
        'Groupnm5
        '
        resources.ApplyResources(Me.Groupnm5, "Groupnm5")
        Me.Groupnm5.BackColor = System.Drawing.Color.Black
        Me.Groupnm5.ContextMenuStrip = Me.RMleeg
        Me.Groupnm5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm5.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm5.Name = "Groupnm5"
        Me.Groupnm5.TabStop = False
        '
        'Groupnm6
        '
        resources.ApplyResources(Me.Groupnm6, "Groupnm6")
        Me.Groupnm6.BackColor = System.Drawing.Color.Black
        Me.Groupnm6.ContextMenuStrip = Me.RMleeg
        Me.Groupnm6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm6.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm6.Name = "Groupnm6"
        Me.Groupnm6.TabStop = False
        '
        'Groupnm7
        '
        resources.ApplyResources(Me.Groupnm7, "Groupnm7")
        Me.Groupnm7.BackColor = System.Drawing.Color.Black
        Me.Groupnm7.ContextMenuStrip = Me.RMleeg
        Me.Groupnm7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm7.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm7.Name = "Groupnm7"
        Me.Groupnm7.TabStop = False
        '
        'Groupnm8
        '
        resources.ApplyResources(Me.Groupnm8, "Groupnm8")
        Me.Groupnm8.BackColor = System.Drawing.Color.Black
        Me.Groupnm8.ContextMenuStrip = Me.RMleeg
        Me.Groupnm8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm8.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm8.Name = "Groupnm8"
        Me.Groupnm8.TabStop = False
        '
        'Groupnm9
        '
        resources.ApplyResources(Me.Groupnm9, "Groupnm9")
        Me.Groupnm9.BackColor = System.Drawing.Color.Black
        Me.Groupnm9.ContextMenuStrip = Me.RMleeg
        Me.Groupnm9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm9.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm9.Name = "Groupnm9"
        Me.Groupnm9.TabStop = False
        '
        'Groupnm10
        '
        resources.ApplyResources(Me.Groupnm10, "Groupnm10")
        Me.Groupnm10.BackColor = System.Drawing.Color.Black
        Me.Groupnm10.ContextMenuStrip = Me.RMleeg
        Me.Groupnm10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm10.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm10.Name = "Groupnm10"
        Me.Groupnm10.TabStop = False
        '
        'Groupnm11
        '
        resources.ApplyResources(Me.Groupnm11, "Groupnm11")
        Me.Groupnm11.BackColor = System.Drawing.Color.Black
        Me.Groupnm11.ContextMenuStrip = Me.RMleeg
        Me.Groupnm11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm11.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm11.Name = "Groupnm11"
        Me.Groupnm11.TabStop = False
        '
        'Groupnm12
        '
        resources.ApplyResources(Me.Groupnm12, "Groupnm12")
        Me.Groupnm12.BackColor = System.Drawing.Color.Black
        Me.Groupnm12.ContextMenuStrip = Me.RMleeg
        Me.Groupnm12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm12.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm12.Name = "Groupnm12"
        Me.Groupnm12.TabStop = False
        '
        'Groupnm13
        '
        resources.ApplyResources(Me.Groupnm13, "Groupnm13")
        Me.Groupnm13.BackColor = System.Drawing.Color.Black
        Me.Groupnm13.ContextMenuStrip = Me.RMleeg
        Me.Groupnm13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm13.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm13.Name = "Groupnm13"
        Me.Groupnm13.TabStop = False
        '
        'Groupnm14
        '
        resources.ApplyResources(Me.Groupnm14, "Groupnm14")
        Me.Groupnm14.BackColor = System.Drawing.Color.Black
        Me.Groupnm14.ContextMenuStrip = Me.RMleeg
        Me.Groupnm14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm14.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm14.Name = "Groupnm14"
        Me.Groupnm14.TabStop = False
        '
        'Groupnm15
        '
        resources.ApplyResources(Me.Groupnm15, "Groupnm15")
        Me.Groupnm15.BackColor = System.Drawing.Color.Black
        Me.Groupnm15.ContextMenuStrip = Me.RMleeg
        Me.Groupnm15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Groupnm15.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Groupnm15.Name = "Groupnm15"
        Me.Groupnm15.TabStop = False
        '
        'MuzLed
        '
        resources.ApplyResources(Me.MuzLed, "MuzLed")
        Me.MuzLed.ContextMenuStrip = Me.RMleeg
        Me.MuzLed.Cursor = System.Windows.Forms.Cursors.Default
        Me.MuzLed.Name = "MuzLed"
        Me.MuzLed.TabStop = False
        '
        'LestijdLed
        '
        resources.ApplyResources(Me.LestijdLed, "LestijdLed")
        Me.LestijdLed.ContextMenuStrip = Me.RMleeg
        Me.LestijdLed.Cursor = System.Windows.Forms.Cursors.Default
        Me.LestijdLed.Name = "LestijdLed"
        Me.LestijdLed.TabStop = False
        '
        'GroupPic15
        '
        resources.ApplyResources(Me.GroupPic15, "GroupPic15")
        Me.GroupPic15.BackColor = System.Drawing.Color.White
        Me.GroupPic15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic15.ContextMenuStrip = Me.RMleeg
        Me.GroupPic15.Name = "GroupPic15"
        Me.GroupPic15.TabStop = False
        '
        'GroupPic14
        '
        resources.ApplyResources(Me.GroupPic14, "GroupPic14")
        Me.GroupPic14.BackColor = System.Drawing.Color.White
        Me.GroupPic14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic14.ContextMenuStrip = Me.RMleeg
        Me.GroupPic14.Name = "GroupPic14"
        Me.GroupPic14.TabStop = False
        '
        'GroupPic13
        '
        resources.ApplyResources(Me.GroupPic13, "GroupPic13")
        Me.GroupPic13.BackColor = System.Drawing.Color.White
        Me.GroupPic13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic13.ContextMenuStrip = Me.RMleeg
        Me.GroupPic13.Name = "GroupPic13"
        Me.GroupPic13.TabStop = False
        '
        'RightPage
        '
        resources.ApplyResources(Me.RightPage, "RightPage")
        Me.RightPage.ContextMenuStrip = Me.RMleeg
        Me.RightPage.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.RightPage.FlatAppearance.BorderSize = 3
        Me.RightPage.Name = "RightPage"
        Me.RightPage.UseVisualStyleBackColor = True
        '
        'PictureBox67
        '
        resources.ApplyResources(Me.PictureBox67, "PictureBox67")
        Me.PictureBox67.ContextMenuStrip = Me.RMleeg
        Me.PictureBox67.Name = "PictureBox67"
        Me.PictureBox67.TabStop = False
        '
        'LeftPage
        '
        resources.ApplyResources(Me.LeftPage, "LeftPage")
        Me.LeftPage.ContextMenuStrip = Me.RMleeg
        Me.LeftPage.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.LeftPage.FlatAppearance.BorderSize = 3
        Me.LeftPage.Name = "LeftPage"
        Me.LeftPage.UseVisualStyleBackColor = True
        '
        'GroupPic1
        '
        Me.GroupPic1.BackColor = System.Drawing.Color.White
        Me.GroupPic1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic1.ContextMenuStrip = Me.RMleeg
        resources.ApplyResources(Me.GroupPic1, "GroupPic1")
        Me.GroupPic1.Name = "GroupPic1"
        Me.GroupPic1.TabStop = False
        '
        'GroupPic12
        '
        resources.ApplyResources(Me.GroupPic12, "GroupPic12")
        Me.GroupPic12.BackColor = System.Drawing.Color.White
        Me.GroupPic12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic12.ContextMenuStrip = Me.RMleeg
        Me.GroupPic12.Name = "GroupPic12"
        Me.GroupPic12.TabStop = False
        '
        'GroupPic11
        '
        resources.ApplyResources(Me.GroupPic11, "GroupPic11")
        Me.GroupPic11.BackColor = System.Drawing.Color.White
        Me.GroupPic11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic11.ContextMenuStrip = Me.RMleeg
        Me.GroupPic11.Name = "GroupPic11"
        Me.GroupPic11.TabStop = False
        '
        'GroupPic10
        '
        resources.ApplyResources(Me.GroupPic10, "GroupPic10")
        Me.GroupPic10.BackColor = System.Drawing.Color.White
        Me.GroupPic10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic10.ContextMenuStrip = Me.RMleeg
        Me.GroupPic10.Name = "GroupPic10"
        Me.GroupPic10.TabStop = False
        '
        'GroupPic9
        '
        resources.ApplyResources(Me.GroupPic9, "GroupPic9")
        Me.GroupPic9.BackColor = System.Drawing.Color.White
        Me.GroupPic9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic9.ContextMenuStrip = Me.RMleeg
        Me.GroupPic9.Name = "GroupPic9"
        Me.GroupPic9.TabStop = False
        '
        'GroupPic2
        '
        resources.ApplyResources(Me.GroupPic2, "GroupPic2")
        Me.GroupPic2.BackColor = System.Drawing.Color.White
        Me.GroupPic2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic2.ContextMenuStrip = Me.RMleeg
        Me.GroupPic2.Name = "GroupPic2"
        Me.GroupPic2.TabStop = False
        '
        'GroupPic3
        '
        resources.ApplyResources(Me.GroupPic3, "GroupPic3")
        Me.GroupPic3.BackColor = System.Drawing.Color.White
        Me.GroupPic3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic3.ContextMenuStrip = Me.RMleeg
        Me.GroupPic3.Name = "GroupPic3"
        Me.GroupPic3.TabStop = False
        '
        'GroupPic4
        '
        resources.ApplyResources(Me.GroupPic4, "GroupPic4")
        Me.GroupPic4.BackColor = System.Drawing.Color.White
        Me.GroupPic4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic4.ContextMenuStrip = Me.RMleeg
        Me.GroupPic4.Name = "GroupPic4"
        Me.GroupPic4.TabStop = False
        '
        'GroupPic5
        '
        resources.ApplyResources(Me.GroupPic5, "GroupPic5")
        Me.GroupPic5.BackColor = System.Drawing.Color.White
        Me.GroupPic5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic5.ContextMenuStrip = Me.RMleeg
        Me.GroupPic5.Name = "GroupPic5"
        Me.GroupPic5.TabStop = False
        '
        'GroupPic6
        '
        resources.ApplyResources(Me.GroupPic6, "GroupPic6")
        Me.GroupPic6.BackColor = System.Drawing.Color.White
        Me.GroupPic6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic6.ContextMenuStrip = Me.RMleeg
        Me.GroupPic6.Name = "GroupPic6"
        Me.GroupPic6.TabStop = False
        '
        'GroupPic7
        '
        resources.ApplyResources(Me.GroupPic7, "GroupPic7")
        Me.GroupPic7.BackColor = System.Drawing.Color.White
        Me.GroupPic7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic7.ContextMenuStrip = Me.RMleeg
        Me.GroupPic7.Name = "GroupPic7"
        Me.GroupPic7.TabStop = False
        '
        'LokPic14
        '
        resources.ApplyResources(Me.LokPic14, "LokPic14")
        Me.LokPic14.BackColor = System.Drawing.Color.White
        Me.LokPic14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic14.ContextMenuStrip = Me.RMleeg
        Me.LokPic14.Name = "LokPic14"
        Me.LokPic14.TabStop = False
        '
        'RMLokalen
        '
        Me.RMLokalen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KnipPic, Me.CopyPic, Me.PastePic})
        Me.RMLokalen.Name = "RMLokalen"
        resources.ApplyResources(Me.RMLokalen, "RMLokalen")
        '
        'KnipPic
        '
        Me.KnipPic.Name = "KnipPic"
        resources.ApplyResources(Me.KnipPic, "KnipPic")
        '
        'CopyPic
        '
        Me.CopyPic.Name = "CopyPic"
        resources.ApplyResources(Me.CopyPic, "CopyPic")
        '
        'PastePic
        '
        Me.PastePic.Name = "PastePic"
        resources.ApplyResources(Me.PastePic, "PastePic")
        '
        'LokPic6
        '
        resources.ApplyResources(Me.LokPic6, "LokPic6")
        Me.LokPic6.BackColor = System.Drawing.Color.White
        Me.LokPic6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic6.ContextMenuStrip = Me.RMleeg
        Me.LokPic6.Name = "LokPic6"
        Me.LokPic6.TabStop = False
        '
        'GroupPic8
        '
        resources.ApplyResources(Me.GroupPic8, "GroupPic8")
        Me.GroupPic8.BackColor = System.Drawing.Color.White
        Me.GroupPic8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GroupPic8.ContextMenuStrip = Me.RMleeg
        Me.GroupPic8.Name = "GroupPic8"
        Me.GroupPic8.TabStop = False
        '
        'LokPic15
        '
        resources.ApplyResources(Me.LokPic15, "LokPic15")
        Me.LokPic15.BackColor = System.Drawing.Color.White
        Me.LokPic15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic15.ContextMenuStrip = Me.RMleeg
        Me.LokPic15.Name = "LokPic15"
        Me.LokPic15.TabStop = False
        '
        'LokPic7
        '
        resources.ApplyResources(Me.LokPic7, "LokPic7")
        Me.LokPic7.BackColor = System.Drawing.Color.White
        Me.LokPic7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic7.ContextMenuStrip = Me.RMleeg
        Me.LokPic7.Name = "LokPic7"
        Me.LokPic7.TabStop = False
        '
        'LokPic13
        '
        resources.ApplyResources(Me.LokPic13, "LokPic13")
        Me.LokPic13.BackColor = System.Drawing.Color.White
        Me.LokPic13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic13.ContextMenuStrip = Me.RMleeg
        Me.LokPic13.Name = "LokPic13"
        Me.LokPic13.TabStop = False
        '
        'LokPic12
        '
        resources.ApplyResources(Me.LokPic12, "LokPic12")
        Me.LokPic12.BackColor = System.Drawing.Color.White
        Me.LokPic12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic12.ContextMenuStrip = Me.RMleeg
        Me.LokPic12.Name = "LokPic12"
        Me.LokPic12.TabStop = False
        '
        'LokPic11
        '
        resources.ApplyResources(Me.LokPic11, "LokPic11")
        Me.LokPic11.BackColor = System.Drawing.Color.White
        Me.LokPic11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic11.ContextMenuStrip = Me.RMleeg
        Me.LokPic11.Name = "LokPic11"
        Me.LokPic11.TabStop = False
        '
        'LokPic10
        '
        resources.ApplyResources(Me.LokPic10, "LokPic10")
        Me.LokPic10.BackColor = System.Drawing.Color.White
        Me.LokPic10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic10.ContextMenuStrip = Me.RMleeg
        Me.LokPic10.Name = "LokPic10"
        Me.LokPic10.TabStop = False
        '
        'LokPic9
        '
        resources.ApplyResources(Me.LokPic9, "LokPic9")
        Me.LokPic9.BackColor = System.Drawing.Color.White
        Me.LokPic9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic9.ContextMenuStrip = Me.RMleeg
        Me.LokPic9.Name = "LokPic9"
        Me.LokPic9.TabStop = False
        '
        'LokPic8
        '
        resources.ApplyResources(Me.LokPic8, "LokPic8")
        Me.LokPic8.BackColor = System.Drawing.Color.White
        Me.LokPic8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic8.ContextMenuStrip = Me.RMleeg
        Me.LokPic8.Name = "LokPic8"
        Me.LokPic8.TabStop = False
        '
        'LokPic4
        '
        resources.ApplyResources(Me.LokPic4, "LokPic4")
        Me.LokPic4.BackColor = System.Drawing.Color.White
        Me.LokPic4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic4.ContextMenuStrip = Me.RMleeg
        Me.LokPic4.Name = "LokPic4"
        Me.LokPic4.TabStop = False
        '
        'LokPic5
        '
        resources.ApplyResources(Me.LokPic5, "LokPic5")
        Me.LokPic5.BackColor = System.Drawing.Color.White
        Me.LokPic5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic5.ContextMenuStrip = Me.RMleeg
        Me.LokPic5.Name = "LokPic5"
        Me.LokPic5.TabStop = False
        '
        'LokPic3
        '
        resources.ApplyResources(Me.LokPic3, "LokPic3")
        Me.LokPic3.BackColor = System.Drawing.Color.White
        Me.LokPic3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic3.ContextMenuStrip = Me.RMleeg
        Me.LokPic3.Name = "LokPic3"
        Me.LokPic3.TabStop = False
        '
        'LokPic2
        '
        resources.ApplyResources(Me.LokPic2, "LokPic2")
        Me.LokPic2.BackColor = System.Drawing.Color.White
        Me.LokPic2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic2.ContextMenuStrip = Me.RMleeg
        Me.LokPic2.Name = "LokPic2"
        Me.LokPic2.TabStop = False
        '
        'LokPic1
        '
        Me.LokPic1.BackColor = System.Drawing.Color.White
        Me.LokPic1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic1.ContextMenuStrip = Me.RMleeg
        resources.ApplyResources(Me.LokPic1, "LokPic1")
        Me.LokPic1.Name = "LokPic1"
        Me.LokPic1.TabStop = False
        '
        'CallerPic6
        '
        resources.ApplyResources(Me.CallerPic6, "CallerPic6")
        Me.CallerPic6.BackColor = System.Drawing.Color.White
        Me.CallerPic6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CallerPic6.ContextMenuStrip = Me.RMleeg
        Me.CallerPic6.Name = "CallerPic6"
        Me.CallerPic6.TabStop = False
        '
        'CallerPic5
        '
        resources.ApplyResources(Me.CallerPic5, "CallerPic5")
        Me.CallerPic5.BackColor = System.Drawing.Color.White
        Me.CallerPic5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CallerPic5.ContextMenuStrip = Me.RMleeg
        Me.CallerPic5.Name = "CallerPic5"
        Me.CallerPic5.TabStop = False
        '
        'CallerPic4
        '
        resources.ApplyResources(Me.CallerPic4, "CallerPic4")
        Me.CallerPic4.BackColor = System.Drawing.Color.White
        Me.CallerPic4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CallerPic4.ContextMenuStrip = Me.RMleeg
        Me.CallerPic4.Name = "CallerPic4"
        Me.CallerPic4.TabStop = False
        '
        'CallerPic3
        '
        resources.ApplyResources(Me.CallerPic3, "CallerPic3")
        Me.CallerPic3.BackColor = System.Drawing.Color.White
        Me.CallerPic3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CallerPic3.ContextMenuStrip = Me.RMleeg
        Me.CallerPic3.Name = "CallerPic3"
        Me.CallerPic3.TabStop = False
        '
        'CallerPic2
        '
        resources.ApplyResources(Me.CallerPic2, "CallerPic2")
        Me.CallerPic2.BackColor = System.Drawing.Color.White
        Me.CallerPic2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CallerPic2.ContextMenuStrip = Me.RMleeg
        Me.CallerPic2.Name = "CallerPic2"
        Me.CallerPic2.TabStop = False
        '
        'CallerPic1
        '
        resources.ApplyResources(Me.CallerPic1, "CallerPic1")
        Me.CallerPic1.BackColor = System.Drawing.Color.White
        Me.CallerPic1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CallerPic1.ContextMenuStrip = Me.RMleeg
        Me.CallerPic1.Name = "CallerPic1"
        Me.CallerPic1.TabStop = False
        '
        'KnopTelNum7
        '
        resources.ApplyResources(Me.KnopTelNum7, "KnopTelNum7")
        Me.KnopTelNum7.BackColor = System.Drawing.Color.Silver
        Me.KnopTelNum7.ContextMenuStrip = Me.RMleeg
        Me.KnopTelNum7.Name = "KnopTelNum7"
        Me.KnopTelNum7.TabStop = False
        '
        'LokPic27
        '
        resources.ApplyResources(Me.LokPic27, "LokPic27")
        Me.LokPic27.BackColor = System.Drawing.Color.White
        Me.LokPic27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic27.ContextMenuStrip = Me.RMleeg
        Me.LokPic27.Name = "LokPic27"
        Me.LokPic27.TabStop = False
        '
        'LokPic18
        '
        resources.ApplyResources(Me.LokPic18, "LokPic18")
        Me.LokPic18.BackColor = System.Drawing.Color.White
        Me.LokPic18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic18.ContextMenuStrip = Me.RMleeg
        Me.LokPic18.Name = "LokPic18"
        Me.LokPic18.TabStop = False
        '
        'LokPic21
        '
        resources.ApplyResources(Me.LokPic21, "LokPic21")
        Me.LokPic21.BackColor = System.Drawing.Color.White
        Me.LokPic21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic21.ContextMenuStrip = Me.RMleeg
        Me.LokPic21.Name = "LokPic21"
        Me.LokPic21.TabStop = False
        '
        'LokPic29
        '
        resources.ApplyResources(Me.LokPic29, "LokPic29")
        Me.LokPic29.BackColor = System.Drawing.Color.White
        Me.LokPic29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic29.ContextMenuStrip = Me.RMleeg
        Me.LokPic29.Name = "LokPic29"
        Me.LokPic29.TabStop = False
        '
        'LokPic30
        '
        resources.ApplyResources(Me.LokPic30, "LokPic30")
        Me.LokPic30.BackColor = System.Drawing.Color.White
        Me.LokPic30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic30.ContextMenuStrip = Me.RMleeg
        Me.LokPic30.Name = "LokPic30"
        Me.LokPic30.TabStop = False
        '
        'LokPic28
        '
        resources.ApplyResources(Me.LokPic28, "LokPic28")
        Me.LokPic28.BackColor = System.Drawing.Color.White
        Me.LokPic28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic28.ContextMenuStrip = Me.RMleeg
        Me.LokPic28.Name = "LokPic28"
        Me.LokPic28.TabStop = False
        '
        'LokPic26
        '
        resources.ApplyResources(Me.LokPic26, "LokPic26")
        Me.LokPic26.BackColor = System.Drawing.Color.White
        Me.LokPic26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic26.ContextMenuStrip = Me.RMleeg
        Me.LokPic26.Name = "LokPic26"
        Me.LokPic26.TabStop = False
        '
        'LokPic25
        '
        resources.ApplyResources(Me.LokPic25, "LokPic25")
        Me.LokPic25.BackColor = System.Drawing.Color.White
        Me.LokPic25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic25.ContextMenuStrip = Me.RMleeg
        Me.LokPic25.Name = "LokPic25"
        Me.LokPic25.TabStop = False
        '
        'LokPic24
        '
        resources.ApplyResources(Me.LokPic24, "LokPic24")
        Me.LokPic24.BackColor = System.Drawing.Color.White
        Me.LokPic24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic24.ContextMenuStrip = Me.RMleeg
        Me.LokPic24.Name = "LokPic24"
        Me.LokPic24.TabStop = False
        '
        'LokPic23
        '
        resources.ApplyResources(Me.LokPic23, "LokPic23")
        Me.LokPic23.BackColor = System.Drawing.Color.White
        Me.LokPic23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic23.ContextMenuStrip = Me.RMleeg
        Me.LokPic23.Name = "LokPic23"
        Me.LokPic23.TabStop = False
        '
        'LokPic22
        '
        resources.ApplyResources(Me.LokPic22, "LokPic22")
        Me.LokPic22.BackColor = System.Drawing.Color.White
        Me.LokPic22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic22.ContextMenuStrip = Me.RMleeg
        Me.LokPic22.Name = "LokPic22"
        Me.LokPic22.TabStop = False
        '
        'LokPic20
        '
        resources.ApplyResources(Me.LokPic20, "LokPic20")
        Me.LokPic20.BackColor = System.Drawing.Color.White
        Me.LokPic20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic20.ContextMenuStrip = Me.RMleeg
        Me.LokPic20.Name = "LokPic20"
        Me.LokPic20.TabStop = False
        '
        'LokPic19
        '
        resources.ApplyResources(Me.LokPic19, "LokPic19")
        Me.LokPic19.BackColor = System.Drawing.Color.White
        Me.LokPic19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic19.ContextMenuStrip = Me.RMleeg
        Me.LokPic19.Name = "LokPic19"
        Me.LokPic19.TabStop = False
        '
        'LokPic17
        '
        resources.ApplyResources(Me.LokPic17, "LokPic17")
        Me.LokPic17.BackColor = System.Drawing.Color.White
        Me.LokPic17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic17.ContextMenuStrip = Me.RMleeg
        Me.LokPic17.Name = "LokPic17"
        Me.LokPic17.TabStop = False
        '
        'LokPic16
        '
        Me.LokPic16.BackColor = System.Drawing.Color.White
        Me.LokPic16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LokPic16.ContextMenuStrip = Me.RMleeg
        resources.ApplyResources(Me.LokPic16, "LokPic16")
        Me.LokPic16.Name = "LokPic16"
        Me.LokPic16.TabStop = False
        '
        'PictureBox50
        '
        resources.ApplyResources(Me.PictureBox50, "PictureBox50")
        Me.PictureBox50.BackgroundImage = My.Resources.Resources.ABPos
        Me.PictureBox50.ContextMenuStrip = Me.RMleeg
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.TabStop = False
        '
        'Wachtrijpanel
        '
        resources.ApplyResources(Me.Wachtrijpanel, "Wachtrijpanel")
        Me.Wachtrijpanel.ContextMenuStrip = Me.RMleeg
        Me.Wachtrijpanel.Name = "Wachtrijpanel"
        Me.Wachtrijpanel.TabStop = False
        '
        'Telefoonpanel
        '
        resources.ApplyResources(Me.Telefoonpanel, "Telefoonpanel")
        Me.Telefoonpanel.BackColor = System.Drawing.Color.Transparent
        Me.Telefoonpanel.ContextMenuStrip = Me.RMleeg
        Me.Telefoonpanel.Name = "Telefoonpanel"
        Me.Telefoonpanel.TabStop = False
        '
        'TelefoonLed
        '
        resources.ApplyResources(Me.TelefoonLed, "TelefoonLed")
        Me.TelefoonLed.ContextMenuStrip = Me.RMleeg
        Me.TelefoonLed.Cursor = System.Windows.Forms.Cursors.Default
        Me.TelefoonLed.Name = "TelefoonLed"
        Me.TelefoonLed.TabStop = False
        '
        'KnopTelNum1
        '
        resources.ApplyResources(Me.KnopTelNum1, "KnopTelNum1")
        Me.KnopTelNum1.BackColor = System.Drawing.Color.Silver
        Me.KnopTelNum1.ContextMenuStrip = Me.RMleeg
        Me.KnopTelNum1.Name = "KnopTelNum1"
        Me.KnopTelNum1.TabStop = False
        '
        'KnopTelNum2
        '
        resources.ApplyResources(Me.KnopTelNum2, "KnopTelNum2")
        Me.KnopTelNum2.BackColor = System.Drawing.Color.Silver
        Me.KnopTelNum2.ContextMenuStrip = Me.RMleeg
        Me.KnopTelNum2.Name = "KnopTelNum2"
        Me.KnopTelNum2.TabStop = False
        '
        'KnopTelNum3
        '
        resources.ApplyResources(Me.KnopTelNum3, "KnopTelNum3")
        Me.KnopTelNum3.BackColor = System.Drawing.Color.Silver
        Me.KnopTelNum3.ContextMenuStrip = Me.RMleeg
        Me.KnopTelNum3.Name = "KnopTelNum3"
        Me.KnopTelNum3.TabStop = False
        '
        'KnopTelNum4
        '
        resources.ApplyResources(Me.KnopTelNum4, "KnopTelNum4")
        Me.KnopTelNum4.BackColor = System.Drawing.Color.Silver
        Me.KnopTelNum4.ContextMenuStrip = Me.RMleeg
        Me.KnopTelNum4.Name = "KnopTelNum4"
        Me.KnopTelNum4.TabStop = False
        '
        'KnopTelNum5
        '
        resources.ApplyResources(Me.KnopTelNum5, "KnopTelNum5")
        Me.KnopTelNum5.BackColor = System.Drawing.Color.Silver
        Me.KnopTelNum5.ContextMenuStrip = Me.RMleeg
        Me.KnopTelNum5.Name = "KnopTelNum5"
        Me.KnopTelNum5.TabStop = False
        '
        'KnopTelNum6
        '
        resources.ApplyResources(Me.KnopTelNum6, "KnopTelNum6")
        Me.KnopTelNum6.BackColor = System.Drawing.Color.Silver
        Me.KnopTelNum6.ContextMenuStrip = Me.RMleeg
        Me.KnopTelNum6.Name = "KnopTelNum6"
        Me.KnopTelNum6.TabStop = False
        '
        'KnopTelNum8
        '
        resources.ApplyResources(Me.KnopTelNum8, "KnopTelNum8")
        Me.KnopTelNum8.BackColor = System.Drawing.Color.Silver
        Me.KnopTelNum8.ContextMenuStrip = Me.RMleeg
        Me.KnopTelNum8.Name = "KnopTelNum8"
        Me.KnopTelNum8.TabStop = False
        '
        'KnopTelNum9
        '
        resources.ApplyResources(Me.KnopTelNum9, "KnopTelNum9")
        Me.KnopTelNum9.BackColor = System.Drawing.Color.Silver
        Me.KnopTelNum9.ContextMenuStrip = Me.RMleeg
        Me.KnopTelNum9.Name = "KnopTelNum9"
        Me.KnopTelNum9.TabStop = False
        '
        'KnopTelNumStar
        '
        resources.ApplyResources(Me.KnopTelNumStar, "KnopTelNumStar")
        Me.KnopTelNumStar.BackColor = System.Drawing.Color.Silver
        Me.KnopTelNumStar.ContextMenuStrip = Me.RMleeg
        Me.KnopTelNumStar.Name = "KnopTelNumStar"
        Me.KnopTelNumStar.TabStop = False
        '
        'KnopTelNum0
        '
        resources.ApplyResources(Me.KnopTelNum0, "KnopTelNum0")
        Me.KnopTelNum0.BackColor = System.Drawing.Color.Silver
        Me.KnopTelNum0.ContextMenuStrip = Me.RMleeg
        Me.KnopTelNum0.Name = "KnopTelNum0"
        Me.KnopTelNum0.TabStop = False
        '
        'KnopTelNumGate
        '
        resources.ApplyResources(Me.KnopTelNumGate, "KnopTelNumGate")
        Me.KnopTelNumGate.BackColor = System.Drawing.Color.Silver
        Me.KnopTelNumGate.ContextMenuStrip = Me.RMleeg
        Me.KnopTelNumGate.Name = "KnopTelNumGate"
        Me.KnopTelNumGate.TabStop = False
        '
        'PictureBox69
        '
        Me.PictureBox69.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PictureBox69, "PictureBox69")
        Me.PictureBox69.Name = "PictureBox69"
        Me.PictureBox69.TabStop = False
        '
        'PictureBox70
        '
        Me.PictureBox70.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.PictureBox70, "PictureBox70")
        Me.PictureBox70.Name = "PictureBox70"
        Me.PictureBox70.TabStop = False
        '
        'DagNachtLed
        '
        resources.ApplyResources(Me.DagNachtLed, "DagNachtLed")
        Me.DagNachtLed.ContextMenuStrip = Me.RMleeg
        Me.DagNachtLed.Cursor = System.Windows.Forms.Cursors.Default
        Me.DagNachtLed.Name = "DagNachtLed"
        Me.DagNachtLed.TabStop = False
        '
        'OntruimingLed
        '
        resources.ApplyResources(Me.OntruimingLed, "OntruimingLed")
        Me.OntruimingLed.ContextMenuStrip = Me.RMleeg
        Me.OntruimingLed.Cursor = System.Windows.Forms.Cursors.Default
        Me.OntruimingLed.Name = "OntruimingLed"
        Me.OntruimingLed.TabStop = False
        '
        'NoodLed
        '
        resources.ApplyResources(Me.NoodLed, "NoodLed")
        Me.NoodLed.ContextMenuStrip = Me.RMleeg
        Me.NoodLed.Cursor = System.Windows.Forms.Cursors.Default
        Me.NoodLed.Name = "NoodLed"
        Me.NoodLed.TabStop = False
        '
        'AOLed
        '
        resources.ApplyResources(Me.AOLed, "AOLed")
        Me.AOLed.ContextMenuStrip = Me.RMleeg
        Me.AOLed.Cursor = System.Windows.Forms.Cursors.Default
        Me.AOLed.Name = "AOLed"
        Me.AOLed.TabStop = False
        '
        'SpreekLed
        '
        resources.ApplyResources(Me.SpreekLed, "SpreekLed")
        Me.SpreekLed.ContextMenuStrip = Me.RMleeg
        Me.SpreekLed.Cursor = System.Windows.Forms.Cursors.Default
        Me.SpreekLed.Name = "SpreekLed"
        Me.SpreekLed.TabStop = False
        '
        'OrganisatiePic
        '
        resources.ApplyResources(Me.OrganisatiePic, "OrganisatiePic")
        Me.OrganisatiePic.BackColor = System.Drawing.Color.Transparent
        Me.OrganisatiePic.ContextMenuStrip = Me.RMleeg
        Me.OrganisatiePic.Name = "OrganisatiePic"
        Me.OrganisatiePic.TabStop = False
        '
        'MuziekComKnop
        '
        resources.ApplyResources(Me.MuziekComKnop, "MuziekComKnop")
        Me.MuziekComKnop.ContextMenuStrip = Me.RMleeg
        Me.MuziekComKnop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.MuziekComKnop.FlatAppearance.BorderSize = 0
        Me.MuziekComKnop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.MuziekComKnop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.MuziekComKnop.Name = "MuziekComKnop"
        Me.MuziekComKnop.UseVisualStyleBackColor = False
        '
        'LestijdComKnop
        '
        resources.ApplyResources(Me.LestijdComKnop, "LestijdComKnop")
        Me.LestijdComKnop.ContextMenuStrip = Me.RMleeg
        Me.LestijdComKnop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.LestijdComKnop.FlatAppearance.BorderSize = 0
        Me.LestijdComKnop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.LestijdComKnop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.LestijdComKnop.Name = "LestijdComKnop"
        Me.LestijdComKnop.UseVisualStyleBackColor = False
        '
        'DagNachtComKnop
        '
        resources.ApplyResources(Me.DagNachtComKnop, "DagNachtComKnop")
        Me.DagNachtComKnop.ContextMenuStrip = Me.RMleeg
        Me.DagNachtComKnop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.DagNachtComKnop.FlatAppearance.BorderSize = 0
        Me.DagNachtComKnop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.DagNachtComKnop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.DagNachtComKnop.Name = "DagNachtComKnop"
        Me.DagNachtComKnop.UseVisualStyleBackColor = False
        '
        'TelefoonComKnop
        '
        resources.ApplyResources(Me.TelefoonComKnop, "TelefoonComKnop")
        Me.TelefoonComKnop.ContextMenuStrip = Me.RMleeg
        Me.TelefoonComKnop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.TelefoonComKnop.FlatAppearance.BorderSize = 0
        Me.TelefoonComKnop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.TelefoonComKnop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.TelefoonComKnop.Name = "TelefoonComKnop"
        Me.TelefoonComKnop.UseVisualStyleBackColor = False
        '
        'SpreekComKnop
        '
        resources.ApplyResources(Me.SpreekComKnop, "SpreekComKnop")
        Me.SpreekComKnop.ContextMenuStrip = Me.RMleeg
        Me.SpreekComKnop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SpreekComKnop.FlatAppearance.BorderSize = 0
        Me.SpreekComKnop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SpreekComKnop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SpreekComKnop.Name = "SpreekComKnop"
        Me.SpreekComKnop.UseVisualStyleBackColor = False
        '
        'DisconnectComKnop
        '
        resources.ApplyResources(Me.DisconnectComKnop, "DisconnectComKnop")
        Me.DisconnectComKnop.ContextMenuStrip = Me.RMleeg
        Me.DisconnectComKnop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.DisconnectComKnop.FlatAppearance.BorderSize = 0
        Me.DisconnectComKnop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.DisconnectComKnop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.DisconnectComKnop.Name = "DisconnectComKnop"
        Me.DisconnectComKnop.UseVisualStyleBackColor = False
        '
        'NoodComKnop
        '
        resources.ApplyResources(Me.NoodComKnop, "NoodComKnop")
        Me.NoodComKnop.ContextMenuStrip = Me.RMleeg
        Me.NoodComKnop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.NoodComKnop.FlatAppearance.BorderSize = 0
        Me.NoodComKnop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.NoodComKnop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.NoodComKnop.Name = "NoodComKnop"
        Me.NoodComKnop.UseVisualStyleBackColor = False
        '
        'OntruimingComKnop
        '
        resources.ApplyResources(Me.OntruimingComKnop, "OntruimingComKnop")
        Me.OntruimingComKnop.ContextMenuStrip = Me.RMleeg
        Me.OntruimingComKnop.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.OntruimingComKnop.FlatAppearance.BorderSize = 0
        Me.OntruimingComKnop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.OntruimingComKnop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.OntruimingComKnop.Name = "OntruimingComKnop"
        Me.OntruimingComKnop.UseVisualStyleBackColor = False
        '
        'PlayLestijd
        '
        Me.PlayLestijd.WorkerReportsProgress = True
        Me.PlayLestijd.WorkerSupportsCancellation = True
        '
        'SerialPort1
        '
        Me.SerialPort1.ReadBufferSize = 8192
        Me.SerialPort1.ReadTimeout = 100
        Me.SerialPort1.WriteBufferSize = 8192
        Me.SerialPort1.WriteTimeout = 100
        '
        'SerialTimer
        '
        Me.SerialTimer.Enabled = True
        Me.SerialTimer.Interval = 1
        '
        'OproepSoundTimer
        '
        Me.OproepSoundTimer.Interval = 10000
        '
        'OffHookTimer
        '
        Me.OffHookTimer.Enabled = True
        Me.OffHookTimer.Interval = 60000
        '
        'LijnFout
        '
        Me.LijnFout.ContextMenuStrip = Me.RMleeg
        Me.LijnFout.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.LijnFout.FlatAppearance.BorderSize = 0
        Me.LijnFout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.LijnFout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        resources.ApplyResources(Me.LijnFout, "LijnFout")
        Me.LijnFout.ForeColor = System.Drawing.Color.Blue
        Me.LijnFout.ImageList = Me.LedPic
        Me.LijnFout.Name = "LijnFout"
        Me.LijnFout.UseVisualStyleBackColor = False
        '
        'LedPic
        '
        Me.LedPic.ImageStream = CType(resources.GetObject("LedPic.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.LedPic.TransparentColor = System.Drawing.Color.Transparent
        Me.LedPic.Images.SetKeyName(0, "LijnFout Off.gif")
        Me.LedPic.Images.SetKeyName(1, "LijnFout On.gif")
        Me.LedPic.Images.SetKeyName(2, "ToestelFout Off.gif")
        Me.LedPic.Images.SetKeyName(3, "ToestelFout On.gif")
        Me.LedPic.Images.SetKeyName(4, "UnusedLed.gif")
        Me.LedPic.Images.SetKeyName(5, "DataLed offoff.gif")
        Me.LedPic.Images.SetKeyName(6, "DataLed onoff.gif")
        Me.LedPic.Images.SetKeyName(7, "DataLed offon.gif")
        Me.LedPic.Images.SetKeyName(8, "DataLed onon.gif")
        Me.LedPic.Images.SetKeyName(9, "ConfigFout Off.gif")
        Me.LedPic.Images.SetKeyName(10, "ConfigFout On.gif")
        '
        'ToestelFout
        '
        Me.ToestelFout.ContextMenuStrip = Me.RMleeg
        Me.ToestelFout.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.ToestelFout.FlatAppearance.BorderSize = 0
        Me.ToestelFout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.ToestelFout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        resources.ApplyResources(Me.ToestelFout, "ToestelFout")
        Me.ToestelFout.ForeColor = System.Drawing.Color.Blue
        Me.ToestelFout.ImageList = Me.LedPic
        Me.ToestelFout.Name = "ToestelFout"
        Me.ToestelFout.UseVisualStyleBackColor = False
        '
        'ConfigFout
        '
        Me.ConfigFout.ContextMenuStrip = Me.RMleeg
        Me.ConfigFout.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.ConfigFout.FlatAppearance.BorderSize = 0
        Me.ConfigFout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.ConfigFout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        resources.ApplyResources(Me.ConfigFout, "ConfigFout")
        Me.ConfigFout.ForeColor = System.Drawing.Color.Blue
        Me.ConfigFout.ImageList = Me.LedPic
        Me.ConfigFout.Name = "ConfigFout"
        Me.ConfigFout.UseVisualStyleBackColor = False
        '
        'DataLed
        '
        Me.DataLed.ContextMenuStrip = Me.RMleeg
        Me.DataLed.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.DataLed.FlatAppearance.BorderSize = 0
        Me.DataLed.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.DataLed.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        resources.ApplyResources(Me.DataLed, "DataLed")
        Me.DataLed.ForeColor = System.Drawing.Color.Blue
        Me.DataLed.ImageList = Me.LedPic
        Me.DataLed.Name = "DataLed"
        Me.DataLed.UseVisualStyleBackColor = False
        '
        'SPKnopMinimaliseer
        '
        resources.ApplyResources(Me.SPKnopMinimaliseer, "SPKnopMinimaliseer")
        Me.SPKnopMinimaliseer.ContextMenuStrip = Me.RMleeg
        Me.SPKnopMinimaliseer.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SPKnopMinimaliseer.FlatAppearance.BorderSize = 0
        Me.SPKnopMinimaliseer.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SPKnopMinimaliseer.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SPKnopMinimaliseer.ForeColor = System.Drawing.Color.Blue
        Me.SPKnopMinimaliseer.Name = "SPKnopMinimaliseer"
        Me.SPKnopMinimaliseer.UseVisualStyleBackColor = False
        '
        'SPKnopInfo
        '
        resources.ApplyResources(Me.SPKnopInfo, "SPKnopInfo")
        Me.SPKnopInfo.ContextMenuStrip = Me.RMleeg
        Me.SPKnopInfo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SPKnopInfo.FlatAppearance.BorderSize = 0
        Me.SPKnopInfo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SPKnopInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SPKnopInfo.ForeColor = System.Drawing.Color.Blue
        Me.SPKnopInfo.Name = "SPKnopInfo"
        Me.SPKnopInfo.UseVisualStyleBackColor = False
        '
        'SPKnopConfig
        '
        resources.ApplyResources(Me.SPKnopConfig, "SPKnopConfig")
        Me.SPKnopConfig.ContextMenuStrip = Me.RMleeg
        Me.SPKnopConfig.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SPKnopConfig.FlatAppearance.BorderSize = 0
        Me.SPKnopConfig.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SPKnopConfig.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SPKnopConfig.ForeColor = System.Drawing.Color.Blue
        Me.SPKnopConfig.Name = "SPKnopConfig"
        Me.SPKnopConfig.UseVisualStyleBackColor = False
        '
        'SPKnopAfsluiten
        '
        resources.ApplyResources(Me.SPKnopAfsluiten, "SPKnopAfsluiten")
        Me.SPKnopAfsluiten.ContextMenuStrip = Me.RMleeg
        Me.SPKnopAfsluiten.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SPKnopAfsluiten.FlatAppearance.BorderSize = 0
        Me.SPKnopAfsluiten.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SPKnopAfsluiten.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(25, 25, 25)
        Me.SPKnopAfsluiten.ForeColor = System.Drawing.Color.Blue
        Me.SPKnopAfsluiten.Name = "SPKnopAfsluiten"
        Me.SPKnopAfsluiten.UseVisualStyleBackColor = False
        '
        'Calltone
        '
        Me.Calltone.WorkerSupportsCancellation = True
        '
        'CallButtonDelay
        '
        Me.CallButtonDelay.Interval = 2000
        '
        'PreTone
        '
        Me.PreTone.WorkerReportsProgress = True
        Me.PreTone.WorkerSupportsCancellation = True
        '
        'TXledTimer
        '
        Me.TXledTimer.Interval = 50
        '
        'RXLedTimer
        '
        Me.RXLedTimer.Interval = 50
        '
        'DataLedReset
        '
        Me.DataLedReset.Enabled = True
        '
        'OnlineTimer
        '
        Me.OnlineTimer.Enabled = True
        Me.OnlineTimer.Interval = 60000
        '
        'AckNackTimer
        '
        Me.AckNackTimer.Interval = 200
        '
        'LijnTestTimer
        '
        Me.LijnTestTimer.Interval = 12500
        '
        'ResetRXBuffer
        '
        Me.ResetRXBuffer.Enabled = True
        Me.ResetRXBuffer.Interval = 2345
        '
        'ConfigFoutTimer
        '
        Me.ConfigFoutTimer.Interval = 12000
        '
        'ServiceTimer
        '
        Me.ServiceTimer.Interval = 5000
        '
        'PaginaN
        '
        resources.ApplyResources(Me.PaginaN, "PaginaN")
        Me.PaginaN.BackColor = System.Drawing.Color.Black
        Me.PaginaN.Cursor = System.Windows.Forms.Cursors.Default
        Me.PaginaN.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.PaginaN.Name = "PaginaN"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        '
        'PaginaNr
        '
        resources.ApplyResources(Me.PaginaNr, "PaginaNr")
        Me.PaginaNr.ForeColor = System.Drawing.Color.Red
        Me.PaginaNr.Name = "PaginaNr"
        '
        'TestTimer
        '
        Me.TestTimer.Interval = 5000
        '
        'Player1
        '
        Me.Player1.FileName = ""
        '
        'SpreekKnopTimer
        '
        Me.SpreekKnopTimer.Interval = 180000
        '
        'MutePic1
        '
        resources.ApplyResources(Me.MutePic1, "MutePic1")
        Me.MutePic1.Name = "MutePic1"
        Me.MutePic1.TabStop = False
        '
        'MutePic2
        '
        resources.ApplyResources(Me.MutePic2, "MutePic2")
        Me.MutePic2.Name = "MutePic2"
        Me.MutePic2.TabStop = False
        '
        'MutePic3
        '
        resources.ApplyResources(Me.MutePic3, "MutePic3")
        Me.MutePic3.Name = "MutePic3"
        Me.MutePic3.TabStop = False
        '
        'MutePic4
        '
        resources.ApplyResources(Me.MutePic4, "MutePic4")
        Me.MutePic4.Name = "MutePic4"
        Me.MutePic4.TabStop = False
        '
        'MutePic5
        '
        resources.ApplyResources(Me.MutePic5, "MutePic5")
        Me.MutePic5.Name = "MutePic5"
        Me.MutePic5.TabStop = False
        '
        'MutePic6
        '
        resources.ApplyResources(Me.MutePic6, "MutePic6")
        Me.MutePic6.Name = "MutePic6"
        Me.MutePic6.TabStop = False
        '
        'MutePic7
        '
        resources.ApplyResources(Me.MutePic7, "MutePic7")
        Me.MutePic7.Name = "MutePic7"
        Me.MutePic7.TabStop = False
        '
        'MutePic8
        '
        resources.ApplyResources(Me.MutePic8, "MutePic8")
        Me.MutePic8.Name = "MutePic8"
        Me.MutePic8.TabStop = False
        '
        'MutePic9
        '
        resources.ApplyResources(Me.MutePic9, "MutePic9")
        Me.MutePic9.Name = "MutePic9"
        Me.MutePic9.TabStop = False
        '
        'MutePic10
        '
        resources.ApplyResources(Me.MutePic10, "MutePic10")
        Me.MutePic10.Name = "MutePic10"
        Me.MutePic10.TabStop = False
        '
        'MutePic11
        '
        resources.ApplyResources(Me.MutePic11, "MutePic11")
        Me.MutePic11.Name = "MutePic11"
        Me.MutePic11.TabStop = False
        '
        'MutePic12
        '
        resources.ApplyResources(Me.MutePic12, "MutePic12")
        Me.MutePic12.Name = "MutePic12"
        Me.MutePic12.TabStop = False
        '
        'MutePic14
        '
        resources.ApplyResources(Me.MutePic14, "MutePic14")
        Me.MutePic14.Name = "MutePic14"
        Me.MutePic14.TabStop = False
        '
        'MutePic15
        '
        resources.ApplyResources(Me.MutePic15, "MutePic15")
        Me.MutePic15.Name = "MutePic15"
        Me.MutePic15.TabStop = False
        '
        'MutePic16
        '
        resources.ApplyResources(Me.MutePic16, "MutePic16")
        Me.MutePic16.Name = "MutePic16"
        Me.MutePic16.TabStop = False
        '
        'MutePic17
        '
        resources.ApplyResources(Me.MutePic17, "MutePic17")
        Me.MutePic17.Name = "MutePic17"
        Me.MutePic17.TabStop = False
        '
        'MutePic18
        '
        resources.ApplyResources(Me.MutePic18, "MutePic18")
        Me.MutePic18.Name = "MutePic18"
        Me.MutePic18.TabStop = False
        '
        'MutePic19
        '
        resources.ApplyResources(Me.MutePic19, "MutePic19")
        Me.MutePic19.Name = "MutePic19"
        Me.MutePic19.TabStop = False
        '
        'MutePic20
        '
        resources.ApplyResources(Me.MutePic20, "MutePic20")
        Me.MutePic20.Name = "MutePic20"
        Me.MutePic20.TabStop = False
        '
        'MutePic21
        '
        resources.ApplyResources(Me.MutePic21, "MutePic21")
        Me.MutePic21.Name = "MutePic21"
        Me.MutePic21.TabStop = False
        '
        'MutePic22
        '
        resources.ApplyResources(Me.MutePic22, "MutePic22")
        Me.MutePic22.Name = "MutePic22"
        Me.MutePic22.TabStop = False
        '
        'MutePic23
        '
        resources.ApplyResources(Me.MutePic23, "MutePic23")
        Me.MutePic23.Name = "MutePic23"
        Me.MutePic23.TabStop = False
        '
        'MutePic24
        '
        resources.ApplyResources(Me.MutePic24, "MutePic24")
        Me.MutePic24.Name = "MutePic24"
        Me.MutePic24.TabStop = False
        '
        'MutePic25
        '
        resources.ApplyResources(Me.MutePic25, "MutePic25")
        Me.MutePic25.Name = "MutePic25"
        Me.MutePic25.TabStop = False
        '
        'MutePic26
        '
        resources.ApplyResources(Me.MutePic26, "MutePic26")
        Me.MutePic26.Name = "MutePic26"
        Me.MutePic26.TabStop = False
        '
        'MutePic27
        '
        resources.ApplyResources(Me.MutePic27, "MutePic27")
        Me.MutePic27.Name = "MutePic27"
        Me.MutePic27.TabStop = False
        '
        'MutePic28
        '
        resources.ApplyResources(Me.MutePic28, "MutePic28")
        Me.MutePic28.Name = "MutePic28"
        Me.MutePic28.TabStop = False
        '
        'MutePic29
        '
        resources.ApplyResources(Me.MutePic29, "MutePic29")
        Me.MutePic29.Name = "MutePic29"
        Me.MutePic29.TabStop = False
        '
        'MutePic30
        '
        resources.ApplyResources(Me.MutePic30, "MutePic30")
        Me.MutePic30.Name = "MutePic30"
        Me.MutePic30.TabStop = False
        '
        'MutePic13
        '
        resources.ApplyResources(Me.MutePic13, "MutePic13")
        Me.MutePic13.Name = "MutePic13"
        Me.MutePic13.TabStop = False
        '
        'TelMutePic
        '
        resources.ApplyResources(Me.TelMutePic, "TelMutePic")
        Me.TelMutePic.BackColor = System.Drawing.Color.White
        Me.TelMutePic.Name = "TelMutePic"
        Me.TelMutePic.TabStop = False
        '
        'BusyTimer
        '
        Me.BusyTimer.Enabled = True
        '
        'TelAoTimer
        '
        Me.TelAoTimer.Interval = 120000
        '
        'PlayAudio
        '
        resources.ApplyResources(Me.PlayAudio, "PlayAudio")
        Me.PlayAudio.Name = "PlayAudio"
        Me.PlayAudio.OcxState = CType(resources.GetObject("PlayAudio.OcxState"), System.Windows.Forms.AxHost.State)
        '
        'CheckConTimer
        '
        Me.CheckConTimer.Interval = 10000
        '
        'NTPListBox
        '
        Me.NTPListBox.FormattingEnabled = True
        resources.ApplyResources(Me.NTPListBox, "NTPListBox")
        Me.NTPListBox.Name = "NTPListBox"
        '
        'Datum
        '
        resources.ApplyResources(Me.Datum, "Datum")
        Me.Datum.BackColor = System.Drawing.Color.Black
        Me.Datum.Cursor = System.Windows.Forms.Cursors.Default
        Me.Datum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Datum.ForeColor = System.Drawing.Color.Gray
        Me.Datum.Name = "Datum"
        '
        'Tijd
        '
        resources.ApplyResources(Me.Tijd, "Tijd")
        Me.Tijd.BackColor = System.Drawing.Color.Black
        Me.Tijd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tijd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tijd.ForeColor = System.Drawing.Color.Gray
        Me.Tijd.Name = "Tijd"
        '
        'LTText
        '
        resources.ApplyResources(Me.LTText, "LTText")
        Me.LTText.ForeColor = System.Drawing.Color.Lime
        Me.LTText.Name = "LTText"
        '
        'AtomPicture
        '
        resources.ApplyResources(Me.AtomPicture, "AtomPicture")
        Me.AtomPicture.Image = My.Resources.Resources.TimeSyncBad1
        Me.AtomPicture.Name = "AtomPicture"
        Me.AtomPicture.TabStop = False
        '
        'TouchTimer
        '
        Me.TouchTimer.Interval = 200
        '
        'RingtoneBackground
        '
        Me.RingtoneBackground.WorkerSupportsCancellation = True
        '
        'FakeConfigFoutTimer
        '
        Me.FakeConfigFoutTimer.Interval = 5000
        '
        'Main
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.Black
        Me.ContextMenuStrip = Me.RMleeg
        Me.ControlBox = False
        Me.Controls.Add(Me.AtomPicture)
        Me.Controls.Add(Me.TelefoonLed)
        Me.Controls.Add(Me.DagNachtLed)
        Me.Controls.Add(Me.LestijdLed)
        Me.Controls.Add(Me.MuzLed)
        Me.Controls.Add(Me.LTText)
        Me.Controls.Add(Me.Datum)
        Me.Controls.Add(Me.Tijd)
        Me.Controls.Add(Me.TelMutePic)
        Me.Controls.Add(Me.MutePic13)
        Me.Controls.Add(Me.MutePic30)
        Me.Controls.Add(Me.MutePic29)
        Me.Controls.Add(Me.NTPListBox)
        Me.Controls.Add(Me.MutePic28)
        Me.Controls.Add(Me.MutePic27)
        Me.Controls.Add(Me.MutePic26)
        Me.Controls.Add(Me.MutePic25)
        Me.Controls.Add(Me.MutePic24)
        Me.Controls.Add(Me.MutePic23)
        Me.Controls.Add(Me.MutePic22)
        Me.Controls.Add(Me.MutePic21)
        Me.Controls.Add(Me.MutePic20)
        Me.Controls.Add(Me.MutePic19)
        Me.Controls.Add(Me.MutePic18)
        Me.Controls.Add(Me.MutePic17)
        Me.Controls.Add(Me.MutePic16)
        Me.Controls.Add(Me.MutePic15)
        Me.Controls.Add(Me.MutePic14)
        Me.Controls.Add(Me.MutePic12)
        Me.Controls.Add(Me.MutePic11)
        Me.Controls.Add(Me.MutePic10)
        Me.Controls.Add(Me.MutePic9)
        Me.Controls.Add(Me.MutePic8)
        Me.Controls.Add(Me.MutePic7)
        Me.Controls.Add(Me.MutePic6)
        Me.Controls.Add(Me.MutePic5)
        Me.Controls.Add(Me.MutePic4)
        Me.Controls.Add(Me.MutePic3)
        Me.Controls.Add(Me.MutePic2)
        Me.Controls.Add(Me.TelefoonComKnop)
        Me.Controls.Add(Me.OntruimingLed)
        Me.Controls.Add(Me.OntruimingComKnop)
        Me.Controls.Add(Me.MutePic1)
        Me.Controls.Add(Me.PlayAudio)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PaginaNr)
        Me.Controls.Add(Me.PaginaN)
        Me.Controls.Add(Me.SPKnopInfo)
        Me.Controls.Add(Me.SPKnopConfig)
        Me.Controls.Add(Me.SPKnopMinimaliseer)
        Me.Controls.Add(Me.SPKnopAfsluiten)
        Me.Controls.Add(Me.OrganisatiePic)
        Me.Controls.Add(Me.DataLed)
        Me.Controls.Add(Me.ConfigFout)
        Me.Controls.Add(Me.ToestelFout)
        Me.Controls.Add(Me.LijnFout)
        Me.Controls.Add(Me.NoodLed)
        Me.Controls.Add(Me.DagNachtComKnop)
        Me.Controls.Add(Me.NoodComKnop)
        Me.Controls.Add(Me.LestijdComKnop)
        Me.Controls.Add(Me.AOLed)
        Me.Controls.Add(Me.DisconnectComKnop)
        Me.Controls.Add(Me.MuziekComKnop)
        Me.Controls.Add(Me.SpreekLed)
        Me.Controls.Add(Me.SpreekComKnop)
        Me.Controls.Add(Me.CallerName6)
        Me.Controls.Add(Me.CallerName5)
        Me.Controls.Add(Me.Groupnm15)
        Me.Controls.Add(Me.RightPage)
        Me.Controls.Add(Me.PictureBox67)
        Me.Controls.Add(Me.Groupnm14)
        Me.Controls.Add(Me.Groupnm13)
        Me.Controls.Add(Me.GroupPic15)
        Me.Controls.Add(Me.GroupPic14)
        Me.Controls.Add(Me.GroupPic13)
        Me.Controls.Add(Me.LeftPage)
        Me.Controls.Add(Me.CallerName4)
        Me.Controls.Add(Me.Groupnm12)
        Me.Controls.Add(Me.Groupnm11)
        Me.Controls.Add(Me.CallerName3)
        Me.Controls.Add(Me.Groupnm10)
        Me.Controls.Add(Me.GroupPic1)
        Me.Controls.Add(Me.Groupnm9)
        Me.Controls.Add(Me.LokPic14)
        Me.Controls.Add(Me.Groupnm1)
        Me.Controls.Add(Me.Groupnm2)
        Me.Controls.Add(Me.GroupPic12)
        Me.Controls.Add(Me.GroupPic11)
        Me.Controls.Add(Me.GroupPic10)
        Me.Controls.Add(Me.GroupPic9)
        Me.Controls.Add(Me.Groupnm3)
        Me.Controls.Add(Me.Groupnm4)
        Me.Controls.Add(Me.Groupnm5)
        Me.Controls.Add(Me.Groupnm6)
        Me.Controls.Add(Me.Groupnm7)
        Me.Controls.Add(Me.Groupnm8)
        Me.Controls.Add(Me.LokPic6)
        Me.Controls.Add(Me.GroupPic2)
        Me.Controls.Add(Me.GroupPic3)
        Me.Controls.Add(Me.GroupPic4)
        Me.Controls.Add(Me.GroupPic5)
        Me.Controls.Add(Me.GroupPic6)
        Me.Controls.Add(Me.GroupPic7)
        Me.Controls.Add(Me.LokPic15)
        Me.Controls.Add(Me.LokPic7)
        Me.Controls.Add(Me.GroupPic8)
        Me.Controls.Add(Me.LokPic13)
        Me.Controls.Add(Me.LokPic12)
        Me.Controls.Add(Me.LokPic11)
        Me.Controls.Add(Me.LokPic10)
        Me.Controls.Add(Me.LokPic9)
        Me.Controls.Add(Me.LokPic8)
        Me.Controls.Add(Me.LokPic4)
        Me.Controls.Add(Me.LokPic5)
        Me.Controls.Add(Me.LokPic3)
        Me.Controls.Add(Me.LokPic2)
        Me.Controls.Add(Me.LokPic1)
        Me.Controls.Add(Me.CallerName2)
        Me.Controls.Add(Me.CallerNr6)
        Me.Controls.Add(Me.CallerNr5)
        Me.Controls.Add(Me.CallerNr4)
        Me.Controls.Add(Me.CallerNr3)
        Me.Controls.Add(Me.CallerNr2)
        Me.Controls.Add(Me.CallerNr1)
        Me.Controls.Add(Me.CallerName1)
        Me.Controls.Add(Me.CallerPic6)
        Me.Controls.Add(Me.CallerPic5)
        Me.Controls.Add(Me.CallerPic4)
        Me.Controls.Add(Me.CallerPic3)
        Me.Controls.Add(Me.CallerPic2)
        Me.Controls.Add(Me.CallerPic1)
        Me.Controls.Add(Me.KnopTelNum7)
        Me.Controls.Add(Me.LokPic27)
        Me.Controls.Add(Me.Loknm16)
        Me.Controls.Add(Me.Loknm17)
        Me.Controls.Add(Me.Loknr12)
        Me.Controls.Add(Me.Loknm21)
        Me.Controls.Add(Me.Loknm18)
        Me.Controls.Add(Me.Loknm19)
        Me.Controls.Add(Me.Loknm20)
        Me.Controls.Add(Me.Loknm22)
        Me.Controls.Add(Me.Loknm23)
        Me.Controls.Add(Me.Loknm24)
        Me.Controls.Add(Me.Loknm25)
        Me.Controls.Add(Me.Loknm28)
        Me.Controls.Add(Me.Loknm26)
        Me.Controls.Add(Me.Loknm29)
        Me.Controls.Add(Me.Loknm27)
        Me.Controls.Add(Me.Loknm1)
        Me.Controls.Add(Me.Loknm2)
        Me.Controls.Add(Me.Loknm3)
        Me.Controls.Add(Me.Loknm30)
        Me.Controls.Add(Me.Loknm5)
        Me.Controls.Add(Me.Loknm4)
        Me.Controls.Add(Me.Loknm6)
        Me.Controls.Add(Me.Loknm7)
        Me.Controls.Add(Me.Loknm8)
        Me.Controls.Add(Me.Loknm9)
        Me.Controls.Add(Me.Loknm10)
        Me.Controls.Add(Me.Loknm12)
        Me.Controls.Add(Me.Loknm13)
        Me.Controls.Add(Me.Loknr14)
        Me.Controls.Add(Me.Loknm14)
        Me.Controls.Add(Me.Loknm11)
        Me.Controls.Add(Me.Loknr16)
        Me.Controls.Add(Me.Loknr17)
        Me.Controls.Add(Me.Loknr18)
        Me.Controls.Add(Me.Loknm15)
        Me.Controls.Add(Me.Loknr19)
        Me.Controls.Add(Me.Loknr27)
        Me.Controls.Add(Me.Loknr13)
        Me.Controls.Add(Me.Loknr20)
        Me.Controls.Add(Me.Loknr21)
        Me.Controls.Add(Me.Loknr22)
        Me.Controls.Add(Me.Loknr23)
        Me.Controls.Add(Me.Loknr24)
        Me.Controls.Add(Me.Loknr25)
        Me.Controls.Add(Me.Loknr26)
        Me.Controls.Add(Me.Loknr28)
        Me.Controls.Add(Me.Loknr29)
        Me.Controls.Add(Me.Loknr15)
        Me.Controls.Add(Me.Loknr30)
        Me.Controls.Add(Me.Loknr11)
        Me.Controls.Add(Me.Loknr10)
        Me.Controls.Add(Me.Loknr9)
        Me.Controls.Add(Me.LokPic18)
        Me.Controls.Add(Me.Loknr8)
        Me.Controls.Add(Me.Loknr7)
        Me.Controls.Add(Me.Loknr6)
        Me.Controls.Add(Me.Loknr4)
        Me.Controls.Add(Me.Loknr5)
        Me.Controls.Add(Me.Loknr3)
        Me.Controls.Add(Me.Loknr2)
        Me.Controls.Add(Me.Loknr1)
        Me.Controls.Add(Me.LokPic21)
        Me.Controls.Add(Me.LokPic29)
        Me.Controls.Add(Me.LokPic30)
        Me.Controls.Add(Me.LokPic28)
        Me.Controls.Add(Me.LokPic26)
        Me.Controls.Add(Me.LokPic25)
        Me.Controls.Add(Me.LokPic24)
        Me.Controls.Add(Me.LokPic23)
        Me.Controls.Add(Me.LokPic22)
        Me.Controls.Add(Me.LokPic20)
        Me.Controls.Add(Me.LokPic19)
        Me.Controls.Add(Me.LokPic17)
        Me.Controls.Add(Me.LokPic16)
        Me.Controls.Add(Me.KnopTelNumGate)
        Me.Controls.Add(Me.KnopTelNum0)
        Me.Controls.Add(Me.KnopTelNumStar)
        Me.Controls.Add(Me.KnopTelNum9)
        Me.Controls.Add(Me.KnopTelNum8)
        Me.Controls.Add(Me.KnopTelNum6)
        Me.Controls.Add(Me.KnopTelNum5)
        Me.Controls.Add(Me.KnopTelNum4)
        Me.Controls.Add(Me.KnopTelNum3)
        Me.Controls.Add(Me.KnopTelNum2)
        Me.Controls.Add(Me.KnopTelNum1)
        Me.Controls.Add(Me.DisplayNummer)
        Me.Controls.Add(Me.Wachtrijpanel)
        Me.Controls.Add(Me.PictureBox50)
        Me.Controls.Add(Me.Telefoonpanel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.RM_Main.ResumeLayout(False)
        Me.RMSysTray.ResumeLayout(False)
        CType(Me.MuzLed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LestijdLed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RMLokalen.ResumeLayout(False)
        CType(Me.LokPic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPic8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallerPic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallerPic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallerPic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallerPic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallerPic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CallerPic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopTelNum7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LokPic16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Wachtrijpanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Telefoonpanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelefoonLed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopTelNum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopTelNum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopTelNum3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopTelNum4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopTelNum5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopTelNum6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopTelNum8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopTelNum9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopTelNumStar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopTelNum0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopTelNumGate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DagNachtLed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OntruimingLed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoodLed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AOLed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpreekLed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrganisatiePic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MutePic13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelMutePic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayAudio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AtomPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
