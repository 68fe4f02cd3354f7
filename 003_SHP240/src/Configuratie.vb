' Declares the controls and components of the Configuratie settings form as Friend WithEvents
' fields of a designer-generated partial class that inherits Form. A tab control with five pages
' groups the settings. Most settings come in repeated sets, such as six radio buttons, six text
' boxes, six check boxes and six track bars, plus two data grids whose check box columns form a
' matrix. Each field stays Nothing until something assigns it. Because the fields are WithEvents,
' any Handles clause elsewhere in the partial class attaches to whatever instance the field
' currently holds. The only non-control field is the Date named page.
#Region "Namespaces"

Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.Drawing.Point
Imports System.Management
Imports System.Security.AccessControl

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Configuratie
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new instance to a WithEvents field detaches Handles-bound handlers from the old
    ''' object and attaches them to the new one, and assigning Nothing detaches them. Replacing a
    ''' control at run time therefore moves its event wiring with it. The five tab pages are
    ''' separate fields, so a page can be selected by setting Tabbladen.SelectedTab rather than by a
    ''' fixed index.
    ''' </summary>
    Friend WithEvents Tabbladen As System.Windows.Forms.TabControl
    Friend WithEvents ABSet As System.Windows.Forms.TabPage
    Friend WithEvents LSSet As System.Windows.Forms.TabPage
    Friend WithEvents Lestijd As System.Windows.Forms.TabPage
    Friend WithEvents Algemeen As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Setting DateTimePicker.Value outside MinDate to MaxDate throws ArgumentOutOfRangeException.
    ''' Any Date assigned here must be within that range, including the page field at the end of the
    ''' class.
    ''' </summary>
    Friend WithEvents Tijdpakker As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The seven columns below are plain text columns, so every cell Value is an Object. A cell
    ''' that was never filled holds Nothing, so reading it with ToString needs a Nothing check
    ''' first.
    ''' </summary>
    Friend WithEvents LestijdGrid As System.Windows.Forms.DataGridView
    Friend WithEvents LTMaandag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LTDinsdag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LTWoensdag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LTDonderdag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LTVrijdag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LTZaterdag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LTZondag As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The six radio buttons are declared in the order 1, 2, 6, 5, 4, 3. Declaration order has no
    ''' effect on layout, tab order or which button starts checked; properties set on each control
    ''' decide those.
    ''' </summary>
    Friend WithEvents LTGroep As System.Windows.Forms.GroupBox
    Friend WithEvents LRGrp1 As System.Windows.Forms.RadioButton
    Friend WithEvents LRGrp2 As System.Windows.Forms.RadioButton
    Friend WithEvents LRGrp6 As System.Windows.Forms.RadioButton
    Friend WithEvents LRGrp5 As System.Windows.Forms.RadioButton
    Friend WithEvents LRGrp4 As System.Windows.Forms.RadioButton
    Friend WithEvents LRGrp3 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The six display text boxes are declared in reverse order. Text is never Nothing on a
    ''' TextBox, but it can be empty, so code that parses it must allow for an empty string.
    ''' </summary>
    Friend WithEvents LTTonen As System.Windows.Forms.GroupBox
    Friend WithEvents LTToon6 As System.Windows.Forms.TextBox
    Friend WithEvents LTToon5 As System.Windows.Forms.TextBox
    Friend WithEvents LTToon4 As System.Windows.Forms.TextBox
    Friend WithEvents LTToon3 As System.Windows.Forms.TextBox
    Friend WithEvents LTToon2 As System.Windows.Forms.TextBox
    Friend WithEvents LTToon1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Only the sixth to second send buttons are declared here; LTSndBut1 is declared with the
    ''' service-page fields. Code that handles all six must refer to each field by name, because
    ''' nothing links them into a sequence.
    ''' </summary>
    Friend WithEvents LTSndBut6 As System.Windows.Forms.Button
    Friend WithEvents LTSndBut5 As System.Windows.Forms.Button
    Friend WithEvents LTSndBut4 As System.Windows.Forms.Button
    Friend WithEvents LTSndBut3 As System.Windows.Forms.Button
    Friend WithEvents LTSndBut2 As System.Windows.Forms.Button
    ''' <summary>
    ''' A ContextMenuStrip records the control it was opened from in SourceControl. One menu can
    ''' therefore serve several controls if its item handlers read that property to find the target.
    ''' </summary>
    Friend WithEvents RMGrpCopy As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GroupCopy1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupCopy2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupCopy3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupCopy4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupCopy5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupCopy6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The six description text boxes start with number 1 and then run 6 down to 2.
    ''' </summary>
    Friend WithEvents LTDescr1 As System.Windows.Forms.TextBox
    Friend WithEvents LTDescr6 As System.Windows.Forms.TextBox
    Friend WithEvents LTDescr5 As System.Windows.Forms.TextBox
    Friend WithEvents LTDescr4 As System.Windows.Forms.TextBox
    Friend WithEvents LTDescr3 As System.Windows.Forms.TextBox
    Friend WithEvents LTDescr2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckBox.Checked is True for both Checked and Indeterminate states. Code that must tell
    ''' those apart has to read CheckState instead.
    ''' </summary>
    Friend WithEvents LTActive1 As System.Windows.Forms.CheckBox
    Friend WithEvents LTActive6 As System.Windows.Forms.CheckBox
    Friend WithEvents LTActive5 As System.Windows.Forms.CheckBox
    Friend WithEvents LTActive4 As System.Windows.Forms.CheckBox
    Friend WithEvents LTActive3 As System.Windows.Forms.CheckBox
    Friend WithEvents LTActive2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' A single OpenFileDialog instance keeps its FileName, Filter and InitialDirectory between
    ''' ShowDialog calls. If several browse buttons reuse it, each caller must set those properties
    ''' again. A caller should read FileName only when ShowDialog returns DialogResult.OK.
    ''' </summary>
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ButConfig As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a CheckBox despite the button-like name, so its state is read through Checked and
    ''' not through a Click result.
    ''' </summary>
    Friend WithEvents Talk_Button As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Auto-check radio buttons clear each other only among siblings in the same parent container.
    ''' These six behave as one exclusive set only while they share a parent.
    ''' </summary>
    Friend WithEvents LTDef6 As System.Windows.Forms.RadioButton
    Friend WithEvents LTDef5 As System.Windows.Forms.RadioButton
    Friend WithEvents LTDef4 As System.Windows.Forms.RadioButton
    Friend WithEvents LTDef3 As System.Windows.Forms.RadioButton
    Friend WithEvents LTDef2 As System.Windows.Forms.RadioButton
    Friend WithEvents LTDef1 As System.Windows.Forms.RadioButton
    Friend WithEvents LTPanel As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Organisatie As System.Windows.Forms.TextBox
    Friend WithEvents CallTone As System.Windows.Forms.TextBox
    Friend WithEvents OpenCallTone As System.Windows.Forms.Button
    Friend WithEvents Systemlimits As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' ComboBox.SelectedIndex is -1 when nothing is selected. If the box allows typing, Text can
    ''' hold a value that is not in Items. Code that reads these limits should handle both cases
    ''' before converting to a number.
    ''' </summary>
    Friend WithEvents MaxLT As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents MaxGrp As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' These two limit switches are independent check boxes, not radio buttons, so both can be on
    ''' or off at the same time.
    ''' </summary>
    Friend WithEvents MaxMuziek As System.Windows.Forms.CheckBox
    Friend WithEvents MaxTel As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Atom1 and Atom2 are radio buttons, so they exclude each other only if they share a parent
    ''' container.
    ''' </summary>
    Friend WithEvents Atom1 As System.Windows.Forms.RadioButton
    Friend WithEvents Atom2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' PowerPacks shapes are drawn only when hosted in a ShapeContainer. That is why each group of
    ''' LineShape or RectangleShape fields comes with its own container field.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' A BackgroundWorker runs DoWork on a thread-pool thread, so controls such as TijdDatum or
    ''' AtomClockPicture must not be touched there. Results belong in ProgressChanged or
    ''' RunWorkerCompleted, which are raised on the UI thread when the worker was started from it.
    ''' Calling RunWorkerAsync while IsBusy is True throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents AtomClockBackground As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TijdDatum As System.Windows.Forms.Label
    Friend WithEvents GroepOmschrijving As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This grid's two named columns, GrNrs and GrpDescr, are text columns declared further down.
    ''' Their cell values need the same Nothing check as LestijdGrid.
    ''' </summary>
    Friend WithEvents GrpDescrpGrid As System.Windows.Forms.DataGridView
    Friend WithEvents LTSndBut1 As System.Windows.Forms.Button
    Friend WithEvents Service As System.Windows.Forms.TabPage
    ''' <summary>
    ''' ScanAllCards and ScanOneCard are ordinary buttons. The single-card address comes from
    ''' CardAddress, whose Value is a Decimal.
    ''' </summary>
    Friend WithEvents ScanAllCards As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PIN As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents WRTbestand As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents OpenWRToon As System.Windows.Forms.Button
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, and setting it outside Minimum to Maximum throws
    ''' ArgumentOutOfRangeException. Loading a stored interval must therefore clamp or check it
    ''' first, for example a stored 0 against a Minimum of 1.
    ''' </summary>
    Friend WithEvents WRTinterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents WRTactive As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents MaxAB As System.Windows.Forms.ComboBox
    Friend WithEvents PreTone As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents OpenPreTone As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents VrToon As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' ProgressBar.Value must stay within Minimum to Maximum. Stepping past Maximum with Value =
    ''' Value + n throws, whereas PerformStep stops at Maximum.
    ''' </summary>
    Friend WithEvents VoortGang As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' The five rectangle shapes live in ShapeContainer2 and are drawn only inside that container's
    ''' bounds.
    ''' </summary>
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' CardAddress.Value is Decimal, so it must be converted, for example with CInt, before use as
    ''' an integer address. CInt rounds halves to even, but an integer-only NumericUpDown with
    ''' DecimalPlaces 0 yields whole values.
    ''' </summary>
    Friend WithEvents CardAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents ScanOneCard As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Autoscan As System.Windows.Forms.CheckBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' This picker holds a time of day. Its Value is a full Date, so comparing it with the current
    ''' time needs only the TimeOfDay part.
    ''' </summary>
    Friend WithEvents PeriodCheckTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents PeriodCheck As System.Windows.Forms.CheckBox
    Friend WithEvents StartupCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SystemCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents CheckQuitConfig As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The three pointers and the ruler are plain PictureBoxes inside a Panel, not a slider
    ''' control. Any dragging, limits between pointers, or mapping of position to a value in
    ''' ViewValueTxt must be done in code.
    ''' </summary>
    Friend WithEvents PointerMiddle As System.Windows.Forms.PictureBox
    Friend WithEvents PointerHigh As System.Windows.Forms.PictureBox
    Friend WithEvents PointerLow As System.Windows.Forms.PictureBox
    Friend WithEvents ViewValueTxt As System.Windows.Forms.TextBox
    Friend WithEvents Ruler As System.Windows.Forms.PictureBox
    Friend WithEvents MultiSliderPanel As System.Windows.Forms.Panel
    Friend WithEvents GemOprCheck As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These are ordinary buttons. Playing a sound from one of them runs in whatever handler is
    ''' attached through Handles.
    ''' </summary>
    Friend WithEvents PreTonePlay As System.Windows.Forms.Button
    Friend WithEvents WRTplay As System.Windows.Forms.Button
    Friend WithEvents CallTonePlay As System.Windows.Forms.Button
    Friend WithEvents LT5PrePlay As System.Windows.Forms.Button
    Friend WithEvents LT4PrePlay As System.Windows.Forms.Button
    Friend WithEvents LT3PrePlay As System.Windows.Forms.Button
    Friend WithEvents LT2PrePlay As System.Windows.Forms.Button
    Friend WithEvents LT1PrePlay As System.Windows.Forms.Button
    Friend WithEvents LT6PrePlay As System.Windows.Forms.Button
    Friend WithEvents Toestel2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' TrackBar.Value is an Integer limited to Minimum to Maximum, and setting a value outside that
    ''' range throws ArgumentOutOfRangeException. ValueChanged fires for both user and code changes,
    ''' but Scroll fires only for user movement. Loading saved levels into these bars raises
    ''' ValueChanged and not Scroll.
    ''' </summary>
    Friend WithEvents WRTrack As System.Windows.Forms.TrackBar
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents LokTrack As System.Windows.Forms.TrackBar
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents GrpTrack As System.Windows.Forms.TrackBar
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Six per-item volume bars are declared here in reverse order.
    ''' </summary>
    Friend WithEvents LT6Track As System.Windows.Forms.TrackBar
    Friend WithEvents LT5Track As System.Windows.Forms.TrackBar
    Friend WithEvents LT4Track As System.Windows.Forms.TrackBar
    Friend WithEvents LT3Track As System.Windows.Forms.TrackBar
    Friend WithEvents LT2Track As System.Windows.Forms.TrackBar
    Friend WithEvents LT1Track As System.Windows.Forms.TrackBar
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents SecondAlarmPlay As System.Windows.Forms.Button
    Friend WithEvents SecondAlarm As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents OpenSecondAlarm As System.Windows.Forms.Button
    Friend WithEvents SecondAlarmTrack As System.Windows.Forms.TrackBar
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' There are two check boxes, R1 and R2, for each of the six items, making twelve independent
    ''' boxes in all. None excludes another.
    ''' </summary>
    Friend WithEvents LT1R1 As System.Windows.Forms.CheckBox
    Friend WithEvents LT1R2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents LT6R1 As System.Windows.Forms.CheckBox
    Friend WithEvents LT6R2 As System.Windows.Forms.CheckBox
    Friend WithEvents LT5R1 As System.Windows.Forms.CheckBox
    Friend WithEvents LT5R2 As System.Windows.Forms.CheckBox
    Friend WithEvents LT4R1 As System.Windows.Forms.CheckBox
    Friend WithEvents LT4R2 As System.Windows.Forms.CheckBox
    Friend WithEvents LT3R1 As System.Windows.Forms.CheckBox
    Friend WithEvents LT3R2 As System.Windows.Forms.CheckBox
    Friend WithEvents LT2R1 As System.Windows.Forms.CheckBox
    Friend WithEvents LT2R2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' Same Decimal and range rules as WRTinterval.
    ''' </summary>
    Friend WithEvents Alarm2Tijd As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Alarm2TimerActief As System.Windows.Forms.CheckBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TelefoonTrack As System.Windows.Forms.TrackBar
    Friend WithEvents OproepPopup As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A FontDialog returns its choice in Font only when ShowDialog returns DialogResult.OK. A
    ''' cancelled dialog leaves the previous Font in place.
    ''' </summary>
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents SlowhoopTrack As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' PIN entries are stored as TextBox text, so leading zeros survive only as long as the value
    ''' is kept as a string rather than converted to a number.
    ''' </summary>
    Friend WithEvents CallGeneralPIN As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents CallinPIN As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Three separate call switches; any dependency between them, such as one requiring another, is
    ''' not enforced by the controls themselves.
    ''' </summary>
    Friend WithEvents CallGeneral As System.Windows.Forms.CheckBox
    Friend WithEvents Calloutactive As System.Windows.Forms.CheckBox
    Friend WithEvents CallinActive As System.Windows.Forms.CheckBox
    Friend WithEvents GrNrs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrpDescr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NTTPanel As System.Windows.Forms.Panel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    ''' <summary>
    ''' NTTLow and NTTHigh are free text boxes. Integer.TryParse or Double.TryParse avoids an
    ''' exception on empty or non-numeric text, and nothing in the controls keeps Low below High.
    ''' </summary>
    Friend WithEvents NTTLow As System.Windows.Forms.TextBox
    Friend WithEvents NTTHigh As System.Windows.Forms.TextBox
    Friend WithEvents NTTActive As System.Windows.Forms.CheckBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    ''' <summary>
    ''' The GR, GRActive and AOG check box columns hold Boolean cell values, but a new or untouched
    ''' cell can hold Nothing. A check box cell's edit is committed only when the cell loses focus,
    ''' unless CommitEdit is called from CurrentCellDirtyStateChanged. Without that call,
    ''' CellValueChanged arrives late.
    ''' </summary>
    Friend WithEvents GRPos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GRActive As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AOG As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Fifteen check box columns, GR1 to GR15, form a matrix of on and off flags per grid row.
    ''' </summary>
    Friend WithEvents GR1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR8 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR9 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR10 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR11 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR12 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR13 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR14 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GR15 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Six more check box columns, with the same Nothing and commit rules as the GR columns.
    ''' </summary>
    Friend WithEvents LTG1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LTG2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LTG3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LTG4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LTG5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LTG6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Muziek As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ExtRel3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ExtRel4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' CpuResetButton is a plain button, and whatever reset it triggers runs in its Click handler.
    ''' </summary>
    Friend WithEvents CpuResetButton As System.Windows.Forms.Button
    Friend WithEvents CallInterrupt As System.Windows.Forms.CheckBox
    Friend WithEvents NTTButton As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' Measurement inputs MaxMeasure and MeasureDelay are text boxes, so they need the same
    ''' TryParse care as NTTLow and NTTHigh. ProgressMeasure obeys the ProgressBar range rule
    ''' described above.
    ''' </summary>
    Friend WithEvents MeasureNTT As System.Windows.Forms.Button
    Friend WithEvents NTTGraph As System.Windows.Forms.PictureBox
    Friend WithEvents NTTResult As System.Windows.Forms.TextBox
    Friend WithEvents ProgressMeasure As System.Windows.Forms.ProgressBar
    Friend WithEvents MeasureDelay As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents MaxMeasure As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    ''' <summary>
    ''' Three independent PIN-protection switches, one each for the configuration, minimise and
    ''' close actions named in the fields.
    ''' </summary>
    Friend WithEvents PINConfig As System.Windows.Forms.CheckBox
    Friend WithEvents PINMinimize As System.Windows.Forms.CheckBox
    Friend WithEvents PINClose As System.Windows.Forms.CheckBox
    Friend WithEvents ShapeContainer5 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' This menu's single item is reached through RMAtom, and SourceControl tells which control
    ''' opened it.
    ''' </summary>
    Friend WithEvents RMAtom As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VerwijderSiteAdresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Cut, copy and paste items appear twice here, once as the LT items and once as the Dag items.
    ''' A ToolStripComboBox, LTIntervalCombo, sits inside a submenu and has its own SelectedIndex of
    ''' -1 when empty.
    ''' </summary>
    Friend WithEvents RMLestijd As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LTKnippen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTKopieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTPlakken As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LTWijzigen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IntervalToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LTIntervalCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DagKnippen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DagKopieren As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DagPlakken As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' RMABText holds one cut item.
    ''' </summary>
    Friend WithEvents RMABText As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RMTextKnippen As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' OGR14 and OGR15 are two further check box columns with the same cell rules as GR1 to GR15.
    ''' </summary>
    Friend WithEvents OGR14 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents OGR15 As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' LT1 to LT6 check box columns follow; Audio is a check box column and Telefoon is a text
    ''' column.
    ''' </summary>
    Friend WithEvents LT1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LT2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LT3 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LT4 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LT5 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents LT6 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Audio As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Telefoon As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' AutoAnswerCheck is an independent check box.
    ''' </summary>
    Friend WithEvents AutoAnswerCheck As System.Windows.Forms.CheckBox
    Friend WithEvents AtomClockPicture As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' NTPSite is free text, so a host name entered here is not validated by the control.
    ''' </summary>
    Friend WithEvents NTPSite As System.Windows.Forms.TextBox
    ''' <summary>
    ''' VB Imports are file-scoped, so the System.IO.Ports, System.Management and System.Net.Sockets
    ''' imports above apply only to this file of the partial class. Importing System.Drawing.Point
    ''' brings that structure's shared members, such as Empty, into scope without qualification.
    ''' </summary>
    Friend WithEvents RSPort As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' SoundcardComboBox follows the ComboBox rule that SelectedIndex is -1 when nothing is chosen.
    ''' </summary>
    Friend WithEvents SoundcardComboBox As System.Windows.Forms.ComboBox

    'local variables
    ''' <summary>
    ''' Left unassigned, this Date is 1/1/0001, which is earlier than DateTimePicker.MinimumDateTime
    ''' (1/1/1753). Handing it to a picker's Value before it has been set raises
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Dim page As Date

#Region "card readed"

#End Region

End Class
