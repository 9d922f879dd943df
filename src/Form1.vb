' Declares the form's controls and components as Friend WithEvents fields, followed by the Public
' and Private fields that Form1's handlers share as state. Because the fields are WithEvents,
' handlers elsewhere in Form1 can attach to them with Handles clauses, and assigning a new
' instance to a field moves those handlers to the new object. Each field holds Nothing until
' something assigns it, so using a control before then throws NullReferenceException. Option
' Compare Text makes string =, <, > and Like comparisons case-insensitive, but only for code in
' this source file; other Form1 source files keep their own setting.
Option Compare Text

Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.ComponentModel
Imports VIBlend.Utilities
Imports VIBlend.WinForms.Controls
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Requierd by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The status labels such as TSL1 to TSL3 and TS3 are ToolStripItems, not members of the form's
    ''' Controls collection, so code reaches them only through these fields or through
    ''' StatusStrip1.Items.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TSL1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' SerialPort1 raises DataReceived on a secondary thread, not the UI thread, so a handler that
    ''' writes to RTB1, the labels or any other control must go through Invoke or BeginInvoke. Open
    ''' throws InvalidOperationException if the port is already open, and
    ''' UnauthorizedAccessException if another process holds it.
    ''' </summary>
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents TSL3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TSL2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Timer1, Timer2 and Timer3 are Windows Forms timers, so Tick runs on the UI thread between
    ''' other messages. Handlers may touch controls directly, but a slow Tick handler stalls the
    ''' whole form, and ticks missed in the meantime do not pile up to run later.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TS3 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' RTB1 and the other RichTextBox fields may only be changed on the UI thread. Writing to them
    ''' from the serial-port or background-worker threads raises InvalidOperationException whenever
    ''' cross-thread checks are on, which is the case under the debugger.
    ''' </summary>
    Friend WithEvents RTB1 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file. On Cancel, FileName
    ''' keeps its previous value, so callers must test the result before they read FileName.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' The menu items belong to MenuStrip1 through its Items and DropDownItems collections, not to
    ''' the form's Controls collection. Their Click handlers bind through these WithEvents fields.
    ''' </summary>
    Friend WithEvents FIleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TechnicalSupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This identifier contains a non-ASCII letter, which Visual Basic allows. The source file's
    ''' encoding must be kept intact, or references to the name will no longer match.
    ''' </summary>
    Friend WithEvents PołożeniePlikuiniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' DoWork runs on a thread-pool thread. ProgressChanged and RunWorkerCompleted come back on the
    ''' UI thread when RunWorkerAsync was called from it. RunWorkerAsync throws
    ''' InvalidOperationException while IsBusy is True, and ReportProgress throws the same exception
    ''' unless WorkerReportsProgress is True.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Click on a Button is raised for a mouse click, for Enter when the button is the form's
    ''' AcceptButton, and for PerformClick from code, and always on the UI thread.
    ''' </summary>
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' Assigning a DateTimePicker's Value outside its MinDate to MaxDate range throws
    ''' ArgumentOutOfRangeException. This holds for every DateTimePicker field declared here.
    ''' </summary>
    Friend WithEvents DateTimePicker7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndex is -1 and SelectedItem is Nothing while no row is selected, including when
    ''' Items is empty, so code that reads the selection must check for that first.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker8 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Value is a Decimal. Assigning a value outside Minimum to Maximum throws
    ''' ArgumentOutOfRangeException. Putting Value into an Integer rounds to even: 2.5 becomes 2 and
    ''' 3.5 becomes 4.
    ''' </summary>
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' ToolTip1 and ToolTip2 are independent components. A control can carry text in both at once,
    ''' and each component's delay and Active settings apply only to the texts set through that
    ''' component.
    ''' </summary>
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Setting a GroupBox's Enabled to False disables every control inside it. Those child controls
    ''' also report Enabled as False until the group box is enabled again.
    ''' </summary>
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    ''' <summary>
    ''' With DropDownStyle left at its default of DropDown, the user can type text that is not in
    ''' Items. Text can then differ from SelectedItem, and SelectedIndex is -1.
    ''' </summary>
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    ''' <summary>
    ''' OverwritePrompt is True by default, so picking an existing file asks the user first.
    ''' FileName is only meaningful after ShowDialog returns DialogResult.OK.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' The V-prefixed fields are VIBlend WinForms controls from VIBlend.WinForms.Controls. Their
    ''' behaviour comes from that library, not from the standard WinForms classes with similar
    ''' names.
    ''' </summary>
    Friend WithEvents VCheckBox1 As VIBlend.WinForms.Controls.vCheckBox
    Friend WithEvents VProgressBar1a As VIBlend.WinForms.Controls.vProgressBar
    ''' <summary>
    ''' Interval is in milliseconds and must be at least 1, or ArgumentOutOfRangeException is
    ''' thrown. Changing Interval while the timer runs restarts the countdown from the new value.
    ''' </summary>
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents VTrackBar6 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar5 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents VTrackBar10 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents VLabel16 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel13 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel12 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents VLabel9 As VIBlend.WinForms.Controls.vLabel
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents VTrackBar11 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar12 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar13 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar14 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar15 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar16 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar17 As VIBlend.WinForms.Controls.vTrackBar
    ''' <summary>
    ''' From here on, most declarations use short type names such as vCheckBox and PictureBox. These
    ''' resolve through namespace imports and name the same classes as the fully qualified forms
    ''' above.
    ''' </summary>
    Friend WithEvents VCheckBox2 As vCheckBox
    Friend WithEvents GroupBox32 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox16 As PictureBox
    Friend WithEvents PictureBox13 As PictureBox
    ''' <summary>
    ''' Assigning a TrackBar Value outside Minimum to Maximum throws ArgumentOutOfRangeException.
    ''' Dragging the bar can only give values inside that range; arrow keys move it by SmallChange
    ''' and Page keys by LargeChange.
    ''' </summary>
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents PictureBox15 As PictureBox
    Friend WithEvents TrackBar2 As TrackBar
    Friend WithEvents Label96 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents Label99 As Label
    Friend WithEvents Label98 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents Button72 As Button
    Friend WithEvents Button71 As Button
    Friend WithEvents Button70 As Button
    Friend WithEvents GroupBox33 As GroupBox
    Friend WithEvents Button74 As Button
    Friend WithEvents Button73 As Button
    Friend WithEvents PictureBox18 As PictureBox
    Friend WithEvents Label95 As Label
    Friend WithEvents ComboBox4 As ComboBox
    Friend WithEvents Label100 As Label
    Friend WithEvents Button75 As Button
    Friend WithEvents ListBox3 As ListBox
    ''' <summary>
    ''' Chart5 and Chart6 are DataVisualization charts. Looking up a series by a name the chart does
    ''' not contain, as in Series("x"), throws ArgumentException instead of returning Nothing.
    ''' </summary>
    Friend WithEvents Chart5 As DataVisualization.Charting.Chart
    ''' <summary>
    ''' Value must stay between Minimum and Maximum, which are 0 and 100 unless changed. With those
    ''' defaults, assigning 101 throws ArgumentOutOfRangeException, so percentages computed
    ''' elsewhere need clamping before they are assigned.
    ''' </summary>
    Friend WithEvents ProgressBar1 As ProgressBar
    ''' <summary>
    ''' CheckedChanged fires when Checked is set from code as well as when the user clicks, so
    ''' loading saved values into these check boxes runs the same handlers.
    ''' </summary>
    Friend WithEvents CheckBox18 As CheckBox
    Friend WithEvents VButton2 As vButton
    Friend WithEvents VTextBox6 As vTextBox
    Friend WithEvents GroupBox35 As GroupBox
    Friend WithEvents VTextBox7 As vTextBox
    ''' <summary>
    ''' TextChanged fires for assignments from code as well as for typing, so filling a TextBox from
    ''' code runs its handler.
    ''' </summary>
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label104 As Label
    Friend WithEvents Label103 As Label
    Friend WithEvents ListBox4 As ListBox
    Friend WithEvents Label105 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Chart6 As DataVisualization.Charting.Chart
    Friend WithEvents CheckBox26 As CheckBox
    Friend WithEvents CheckBox25 As CheckBox
    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents CheckBox23 As CheckBox
    Friend WithEvents CheckBox22 As CheckBox
    Friend WithEvents CheckBox21 As CheckBox
    Friend WithEvents CheckBox20 As CheckBox
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents GroupBox36 As GroupBox
    Friend WithEvents Button78 As Button
    Friend WithEvents Button59 As Button
    Friend WithEvents RichTextBox5 As RichTextBox
    Friend WithEvents Label107 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents Label108 As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents Label110 As Label
    Friend WithEvents Label109 As Label
    Friend WithEvents GroupBox38 As GroupBox
    Friend WithEvents Button79 As Button
    Friend WithEvents Button80 As Button
    Friend WithEvents VGroupBox3 As vGroupBox
    Friend WithEvents NumericUpDown22 As NumericUpDown
    Friend WithEvents ComboBox5 As ComboBox
    Friend WithEvents Label113 As Label
    Friend WithEvents Label112 As Label
    ''' <summary>
    ''' The on-screen order of the tabs comes from TabControl1.TabPages, not from the order of these
    ''' field declarations. TabPage1, 3, 8 and 9 are declared here, and TabPage2, 6 and 5 further
    ''' down.
    ''' </summary>
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents TabPage9 As TabPage
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents ProgressBar4 As ProgressBar
    Friend WithEvents ProgressBar3 As ProgressBar
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents ProgressBar5 As ProgressBar
    Friend WithEvents Label17 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents Label114 As Label
    Friend WithEvents CheckBox27 As CheckBox
    Friend WithEvents CheckBox28 As CheckBox
    Friend WithEvents CheckBox29 As CheckBox
    Friend WithEvents CheckBox30 As CheckBox
    Friend WithEvents DateTimePicker16 As DateTimePicker
    Friend WithEvents DateTimePicker17 As DateTimePicker
    Friend WithEvents DateTimePicker18 As DateTimePicker
    Friend WithEvents DateTimePicker19 As DateTimePicker
    Friend WithEvents Label115 As Label
    Friend WithEvents Label116 As Label
    Friend WithEvents Label117 As Label
    Friend WithEvents Label118 As Label
    Friend WithEvents Button51 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents CheckBox32 As CheckBox
    Friend WithEvents Label101 As Label
    Friend WithEvents ComboBox6 As ComboBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents Label119 As Label
    Friend WithEvents Button21 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents RichTextBox3 As RichTextBox
    Friend WithEvents NumericUpDown14 As NumericUpDown
    Friend WithEvents NumericUpDown15 As NumericUpDown
    Friend WithEvents NumericUpDown16 As NumericUpDown
    Friend WithEvents NumericUpDown17 As NumericUpDown
    Friend WithEvents NumericUpDown18 As NumericUpDown
    Friend WithEvents NumericUpDown19 As NumericUpDown
    Friend WithEvents NumericUpDown20 As NumericUpDown
    Friend WithEvents NumericUpDown21 As NumericUpDown
    Friend WithEvents RichTextBox4 As RichTextBox
    Friend WithEvents DateTimePicker15 As DateTimePicker
    Friend WithEvents DateTimePicker14 As DateTimePicker
    Friend WithEvents Label22 As Label
    Friend WithEvents Button29 As Button
    Friend WithEvents Button30 As Button
    Friend WithEvents VListBox1 As vListBox
    Friend WithEvents GroupBox19 As GroupBox
    Friend WithEvents Button22 As Button
    Friend WithEvents ProgressBar9 As ProgressBar
    Friend WithEvents ProgressBar8 As ProgressBar
    Friend WithEvents ProgressBar7 As ProgressBar
    Friend WithEvents ProgressBar6 As ProgressBar
    Friend WithEvents DateTimePicker23 As DateTimePicker
    Friend WithEvents DateTimePicker22 As DateTimePicker
    Friend WithEvents DateTimePicker21 As DateTimePicker
    Friend WithEvents DateTimePicker20 As DateTimePicker
    Friend WithEvents Label58 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents DateTimePicker27 As DateTimePicker
    Friend WithEvents DateTimePicker26 As DateTimePicker
    Friend WithEvents DateTimePicker25 As DateTimePicker
    Friend WithEvents DateTimePicker24 As DateTimePicker
    Friend WithEvents Label90 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Label122 As Label
    Friend WithEvents CheckBox36 As CheckBox
    Friend WithEvents CheckBox35 As CheckBox
    Friend WithEvents CheckBox34 As CheckBox
    Friend WithEvents CheckBox33 As CheckBox
    Friend WithEvents Label92 As Label
    Friend WithEvents Label91 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label153 As Label
    Friend WithEvents Label128 As Label
    Friend WithEvents Label152 As Label
    Friend WithEvents Label127 As Label
    Friend WithEvents Label151 As Label
    Friend WithEvents Label126 As Label
    Friend WithEvents Label150 As Label
    Friend WithEvents Label125 As Label
    Friend WithEvents Label149 As Label
    Friend WithEvents Label124 As Label
    Friend WithEvents Label148 As Label
    Friend WithEvents Label147 As Label
    Friend WithEvents Label146 As Label
    Friend WithEvents Label145 As Label
    Friend WithEvents Label144 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents Label138 As Label
    Friend WithEvents Label137 As Label
    Friend WithEvents Label136 As Label
    Friend WithEvents Label135 As Label
    Friend WithEvents Label134 As Label
    Friend WithEvents Label139 As Label
    Friend WithEvents Label129 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents PictureBox20 As PictureBox
    Friend WithEvents PictureBox19 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button17 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button33 As Button
    Friend WithEvents Button31 As Button
    Friend WithEvents Button27 As Button
    Friend WithEvents CheckBox37 As CheckBox
    Friend WithEvents CheckBox31 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Label158 As Label
    Friend WithEvents Label157 As Label
    Friend WithEvents Label156 As Label
    Friend WithEvents Label155 As Label
    Friend WithEvents Label154 As Label
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label170 As Label
    Friend WithEvents Label169 As Label
    Friend WithEvents Label168 As Label
    Friend WithEvents Label83 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents ComboBox12 As ComboBox
    Friend WithEvents ComboBox11 As ComboBox
    Friend WithEvents ComboBox10 As ComboBox
    Friend WithEvents ComboBox9 As ComboBox
    Friend WithEvents ComboBox8 As ComboBox
    Friend WithEvents CheckBox40 As CheckBox
    Friend WithEvents CheckBox39 As CheckBox
    Friend WithEvents CheckBox38 As CheckBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents Label163 As Label
    Friend WithEvents Label162 As Label
    Friend WithEvents Label161 As Label
    Friend WithEvents Label160 As Label
    Friend WithEvents Label159 As Label
    Friend WithEvents Label181 As Label
    Friend WithEvents Label180 As Label
    Friend WithEvents Label179 As Label
    Friend WithEvents Label178 As Label
    Friend WithEvents Label177 As Label
    Friend WithEvents Label176 As Label
    Friend WithEvents Label175 As Label
    Friend WithEvents Label174 As Label
    Friend WithEvents Label173 As Label
    Friend WithEvents Label172 As Label
    Friend WithEvents Label171 As Label
    Friend WithEvents Label182 As Label
    Friend WithEvents Button36 As Button
    Friend WithEvents Button35 As Button
    Friend WithEvents Label183 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents Label76 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents Label78 As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label194 As Label
    Friend WithEvents Label193 As Label
    Friend WithEvents Label192 As Label
    Friend WithEvents Label191 As Label
    Friend WithEvents Label190 As Label
    Friend WithEvents Label189 As Label
    Friend WithEvents Label188 As Label
    Friend WithEvents Label187 As Label
    Friend WithEvents Label186 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents Label196 As Label
    ''' <summary>
    ''' This is a second worker with its own IsBusy state, separate from BackgroundWorker1. Both
    ''' workers can run at the same time, so each must be checked on its own before RunWorkerAsync
    ''' is called.
    ''' </summary>
    Friend WithEvents BackgroundWorker2 As BackgroundWorker
    Friend WithEvents Label201 As Label
    ''' <summary>
    ''' A HelpProvider shows the help string or HelpNamespace topic set for the focused control when
    ''' F1 is pressed. HelpProvider2 is a separate instance, so a control's help comes from
    ''' whichever provider its settings were made through.
    ''' </summary>
    Friend WithEvents HelpProvider1 As HelpProvider
    Friend WithEvents PictureBox29 As PictureBox
    Friend WithEvents PictureBox30 As PictureBox
    Friend WithEvents PictureBox33 As PictureBox
    Friend WithEvents PictureBox32 As PictureBox
    Friend WithEvents PictureBox31 As PictureBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ComboBox14 As ComboBox
    Friend WithEvents ComboBox13 As ComboBox
    Friend WithEvents Button37 As Button
    Friend WithEvents Label208 As Label
    Friend WithEvents Label207 As Label
    Friend WithEvents Label210 As Label
    Friend WithEvents CheckBox41 As CheckBox
    Friend WithEvents Label211 As Label
    Friend WithEvents Label212 As Label
    Friend WithEvents Button38 As Button
    Friend WithEvents HelpProvider2 As HelpProvider
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents Button5 As Button
    Friend WithEvents DateTimePicker4 As DateTimePicker
    Friend WithEvents DateTimePicker3 As DateTimePicker
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents VGroupBox4 As vGroupBox
    Friend WithEvents Label48 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Button9 As Button
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents VGroupBox6 As vGroupBox
    Friend WithEvents VGroupBox7 As vGroupBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Button13 As Button
    Friend WithEvents Label32 As Label
    Friend WithEvents VTrackBar2 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Button32 As Button
    Friend WithEvents ComboBox7 As ComboBox
    Friend WithEvents CheckBox42 As CheckBox
    Friend WithEvents Label41 As Label
    Friend WithEvents Button15 As Button
    Friend WithEvents Button42 As Button
    Friend WithEvents Label84 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents ComboBox15 As ComboBox
    Friend WithEvents ComboBox16 As ComboBox
    Friend WithEvents ComboBox17 As ComboBox
    Friend WithEvents ComboBox18 As ComboBox
    Friend WithEvents ComboBox19 As ComboBox
    Friend WithEvents NumericUpDown24 As NumericUpDown
    Friend WithEvents NumericUpDown23 As NumericUpDown
    Friend WithEvents NumericUpDown7 As NumericUpDown
    Friend WithEvents NumericUpDown3 As NumericUpDown
    Friend WithEvents NumericUpDown2 As NumericUpDown
    Friend WithEvents CheckBox44 As CheckBox
    Friend WithEvents CheckBox43 As CheckBox
    Friend WithEvents Label85 As Label
    Friend WithEvents NumericUpDown25 As NumericUpDown
    Friend WithEvents RichTextBox6 As RichTextBox
    Friend WithEvents CheckBox45 As CheckBox
    Friend WithEvents ComboBox20 As ComboBox
    Friend WithEvents ComboBox24 As ComboBox
    Friend WithEvents ComboBox23 As ComboBox
    Friend WithEvents ComboBox22 As ComboBox
    Friend WithEvents ComboBox21 As ComboBox
    Friend WithEvents Button12 As Button
    Friend WithEvents Label87 As Label
    Friend WithEvents Label86 As Label
    Friend WithEvents VGroupBox8 As vGroupBox
    Friend WithEvents Button44 As Button
    Friend WithEvents Button43 As Button
    Friend WithEvents Button45 As Button
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents CheckBox46 As CheckBox
    Friend WithEvents Label120 As Label
    Friend WithEvents Label88 As Label
    Friend WithEvents NumericUpDown27 As NumericUpDown
    Friend WithEvents NumericUpDown26 As NumericUpDown
    Friend WithEvents CheckBox47 As CheckBox
    Friend WithEvents Label202 As Label
    Friend WithEvents Label121 As Label
    Friend WithEvents Button46 As Button
    Friend WithEvents RichTextBox7 As RichTextBox
    Friend WithEvents Button47 As Button
    Friend WithEvents ProgressBar10 As ProgressBar
    Friend WithEvents CheckBox49 As CheckBox
    Friend WithEvents CheckBox48 As CheckBox
    Friend WithEvents NumericUpDown28 As NumericUpDown
    Friend WithEvents Label213 As Label
    Friend WithEvents Button41 As Button
    Friend WithEvents CheckBox50 As CheckBox
    Friend WithEvents NumericUpDown29 As NumericUpDown
    Friend WithEvents Button48 As Button
    Friend WithEvents Label195 As Label
    Friend WithEvents Label123 As Label
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents ComboBox29 As ComboBox
    Friend WithEvents ComboBox28 As ComboBox
    Friend WithEvents ComboBox27 As ComboBox
    Friend WithEvents ComboBox26 As ComboBox
    Friend WithEvents ComboBox25 As ComboBox
    Friend WithEvents CheckBox54 As CheckBox
    Friend WithEvents ProgressBar12 As ProgressBar
    Friend WithEvents ProgressBar14 As ProgressBar
    Friend WithEvents ProgressBar16 As ProgressBar
    Friend WithEvents ProgressBar17 As ProgressBar
    Friend WithEvents ProgressBar18 As ProgressBar
    Friend WithEvents Label51 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents CheckBox55 As CheckBox
    Friend WithEvents CheckBox56 As CheckBox
    Friend WithEvents CheckBox57 As CheckBox
    Friend WithEvents CheckBox58 As CheckBox
    Friend WithEvents DateTimePicker10 As DateTimePicker
    Friend WithEvents DateTimePicker28 As DateTimePicker
    Friend WithEvents DateTimePicker30 As DateTimePicker
    Friend WithEvents DateTimePicker31 As DateTimePicker
    Friend WithEvents DateTimePicker32 As DateTimePicker
    Friend WithEvents Label130 As Label
    Friend WithEvents Label132 As Label
    Friend WithEvents Label140 As Label
    Friend WithEvents Label141 As Label
    Friend WithEvents Label142 As Label
    Friend WithEvents Button52 As Button
    Friend WithEvents Button58 As Button
    Friend WithEvents Button62 As Button
    Friend WithEvents Button61 As Button
    Friend WithEvents Label50 As Label
    Friend WithEvents NumericUpDown30 As NumericUpDown
    Friend WithEvents Label82 As Label
    Friend WithEvents Button64 As Button
    Friend WithEvents Label131 As Label
    Friend WithEvents Button65 As Button
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents Label229 As Label
    Friend WithEvents Label228 As Label
    Friend WithEvents Label226 As Label
    Friend WithEvents Label225 As Label
    Friend WithEvents Button67 As Button
    Friend WithEvents Button66 As Button
    Friend WithEvents NumericUpDown32 As NumericUpDown
    Friend WithEvents NumericUpDown31 As NumericUpDown
    Friend WithEvents Label230 As Label
    Friend WithEvents Label227 As Label
    Friend WithEvents Label185 As Label
    Friend WithEvents Label143 As Label
    Friend WithEvents Label184 As Label
    Friend WithEvents Label133 As Label
    Friend WithEvents Label233 As Label
    Friend WithEvents Label232 As Label
    Friend WithEvents Label231 As Label
    Friend WithEvents Label239 As Label
    Friend WithEvents Label238 As Label
    Friend WithEvents Label237 As Label
    Friend WithEvents Label236 As Label
    Friend WithEvents Label235 As Label
    Friend WithEvents Label234 As Label
    Friend WithEvents CheckBox51 As CheckBox
    Friend WithEvents Label240 As Label
    Friend WithEvents Label242 As Label
    Friend WithEvents Label241 As Label
    Friend WithEvents Label243 As Label
    Friend WithEvents Label244 As Label
    Friend WithEvents Label245 As Label
    Friend WithEvents Label246 As Label
    Friend WithEvents Label247 As Label
    Friend WithEvents Label248 As Label
    Friend WithEvents Button68 As Button
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents Label258 As Label
    Friend WithEvents ComboBox30 As ComboBox
    Friend WithEvents Label256 As Label
    Friend WithEvents Label255 As Label
    Friend WithEvents Label254 As Label
    Friend WithEvents NumericUpDown35 As NumericUpDown
    Friend WithEvents Label257 As Label
    Friend WithEvents Label253 As Label
    Friend WithEvents GroupBox15 As GroupBox
    Friend WithEvents Button76 As Button
    Friend WithEvents Button69 As Button
    Friend WithEvents Label252 As Label
    Friend WithEvents Label251 As Label
    Friend WithEvents NumericUpDown34 As NumericUpDown
    Friend WithEvents NumericUpDown33 As NumericUpDown
    Friend WithEvents Label250 As Label
    Friend WithEvents Label249 As Label
    Friend WithEvents Label260 As Label
    Friend WithEvents Label259 As Label
    Friend WithEvents ComboBox31 As ComboBox
    Friend WithEvents DateTimePicker5 As DateTimePicker
    Friend WithEvents DateTimePicker11 As DateTimePicker
    Friend WithEvents Label263 As Label
    Friend WithEvents Label262 As Label
    Friend WithEvents ComboBox32 As ComboBox
    Friend WithEvents Label261 As Label
    Friend WithEvents DateTimePicker29 As DateTimePicker
    Friend WithEvents CheckBox52 As CheckBox
    Friend WithEvents CheckBox53 As CheckBox
    Friend WithEvents ComboBox37 As ComboBox
    Friend WithEvents Button89 As Button
    Friend WithEvents NumericUpDown39 As NumericUpDown
    Friend WithEvents Label310 As Label
    Friend WithEvents ComboBox39 As ComboBox
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents GroupBox27 As GroupBox
    Friend WithEvents GroupBox37 As GroupBox
    Friend WithEvents Button94 As Button
    Friend WithEvents Label315 As Label
    Friend WithEvents CheckBox93 As CheckBox
    Friend WithEvents CheckBox94 As CheckBox
    Friend WithEvents CheckBox95 As CheckBox
    Friend WithEvents CheckBox96 As CheckBox
    Friend WithEvents CheckBox97 As CheckBox
    Friend WithEvents CheckBox98 As CheckBox
    Friend WithEvents CheckBox99 As CheckBox
    Friend WithEvents GroupBox34 As GroupBox
    Friend WithEvents Button93 As Button
    Friend WithEvents Label314 As Label
    Friend WithEvents CheckBox85 As CheckBox
    Friend WithEvents CheckBox86 As CheckBox
    Friend WithEvents CheckBox87 As CheckBox
    Friend WithEvents CheckBox88 As CheckBox
    Friend WithEvents CheckBox89 As CheckBox
    Friend WithEvents CheckBox90 As CheckBox
    Friend WithEvents CheckBox91 As CheckBox
    Friend WithEvents GroupBox31 As GroupBox
    Friend WithEvents Button92 As Button
    Friend WithEvents Label313 As Label
    Friend WithEvents CheckBox77 As CheckBox
    Friend WithEvents CheckBox78 As CheckBox
    Friend WithEvents CheckBox79 As CheckBox
    Friend WithEvents CheckBox80 As CheckBox
    Friend WithEvents CheckBox81 As CheckBox
    Friend WithEvents CheckBox82 As CheckBox
    Friend WithEvents CheckBox83 As CheckBox
    Friend WithEvents GroupBox30 As GroupBox
    Friend WithEvents Button91 As Button
    Friend WithEvents Label312 As Label
    Friend WithEvents CheckBox69 As CheckBox
    Friend WithEvents CheckBox70 As CheckBox
    Friend WithEvents CheckBox71 As CheckBox
    Friend WithEvents CheckBox72 As CheckBox
    Friend WithEvents CheckBox73 As CheckBox
    Friend WithEvents CheckBox74 As CheckBox
    Friend WithEvents CheckBox75 As CheckBox
    Friend WithEvents GroupBox29 As GroupBox
    Friend WithEvents Button90 As Button
    Friend WithEvents Label311 As Label
    Friend WithEvents CheckBox66 As CheckBox
    Friend WithEvents CheckBox60 As CheckBox
    Friend WithEvents CheckBox65 As CheckBox
    Friend WithEvents CheckBox61 As CheckBox
    Friend WithEvents CheckBox64 As CheckBox
    Friend WithEvents CheckBox62 As CheckBox
    Friend WithEvents CheckBox63 As CheckBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Button95 As Button
    Friend WithEvents Button96 As Button
    Friend WithEvents Label316 As Label
    Friend WithEvents Button97 As Button
    Friend WithEvents DateTimePicker33 As DateTimePicker
    Friend WithEvents Button103 As Button
    Friend WithEvents Button102 As Button
    Friend WithEvents Button101 As Button
    Friend WithEvents Button100 As Button
    Friend WithEvents Button98 As Button
    Friend WithEvents Button104 As Button
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents GroupBox39 As GroupBox
    Friend WithEvents Button105 As Button
    Friend WithEvents ComboBox40 As ComboBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents Label204 As Label
    Friend WithEvents NumericUpDown50 As NumericUpDown
    Friend WithEvents NumericUpDown51 As NumericUpDown
    Friend WithEvents Label215 As Label
    Friend WithEvents Label214 As Label
    Friend WithEvents Label219 As Label
    Friend WithEvents Label221 As Label
    Friend WithEvents Label220 As Label
    Friend WithEvents Label218 As Label
    Friend WithEvents Button168 As Button

    ''' <summary>
    ''' This field starts as Nothing. If it is applied to SerialPort1.PortName, that must happen
    ''' while the port is closed, because setting PortName on an open port throws
    ''' InvalidOperationException.
    ''' </summary>
    Public portcomname As String
    ''' <summary>
    ''' In VB.NET each name in this line takes its own As clause, so all six fields are Integer and
    ''' start at 0. Public fields on a form can be read and written by any code that holds this
    ''' Form1 instance, including the default instance.
    ''' </summary>
    Public yr As Integer, mh As Integer, dy As Integer, hr As Integer, mt As Integer, sd As Integer
    Public langvalue As Integer

    ''' <summary>
    ''' These fields and the _r fields on the next line reuse four of the names above with a suffix.
    ''' They are separate storage, so changing dy leaves dy_s and dy_r unchanged.
    ''' </summary>
    Public dy_s As Integer, hr_s As Integer, mt_s As Integer, sd_s As Integer
    Public dy_r As Integer, hr_r As Integer, mt_r As Integer, sd_r As Integer
    ''' <summary>
    ''' rx starts as Nothing. In VB, rx &amp; "x" gives "x" and Len(rx) gives 0, but rx.Length
    ''' throws NullReferenceException until something is assigned.
    ''' </summary>
    Public rx As String
    Public ontimer As Integer
    ''' <summary>
    ''' This String is paired by name with int_pwm on the next line, but the two are independent
    ''' fields; converting between them is up to the code that sets them. For example, CInt("12")
    ''' gives 12, while CInt of non-numeric text throws InvalidCastException.
    ''' </summary>
    Public str_pwm As String
    Public int_pwm As Integer
    ''' <summary>
    ''' This field has the same String and Integer pairing with int_time. Val("12abc") would give 12
    ''' where CInt throws, so the two conversions behave differently on text that is partly numeric.
    ''' </summary>
    Public str_time As String
    Public int_time As Integer


    Public dgv1enable As Boolean

    ''' <summary>
    ''' Indexed from 1, as Form1_Load fills them: days 1 to 31, slots 1 to 40. Element 0 is not
    ''' used.
    ''' </summary>
    Public monthday(31) As Integer
    ''' <summary>
    ''' Declared with an upper bound of 40, so the array has 41 elements, indices 0 to 40, and index
    ''' 41 throws IndexOutOfRangeException.
    ''' </summary>
    Public timeofday(40) As Integer
    ''' <summary>
    ''' levelofday has the same bounds as timeofday, so one index can address both arrays together.
    ''' A ReDim Preserve applied to one array but not the other breaks that shared bound.
    ''' </summary>
    Public levelofday(40) As Integer


    ''' <summary>
    ''' These are twelve separate Integer fields, each starting at 0, not an array. Code that walks
    ''' through them must name each field, and they cannot be indexed the way monthday can.
    ''' </summary>
    Public styczen As Integer
    Public luty As Integer
    Public marzec As Integer
    Public kwiecien As Integer
    Public maj As Integer
    Public czerwiec As Integer
    Public lipiec As Integer
    Public sierpien As Integer
    Public wrzesien As Integer
    Public listopad As Integer
    Public pazdziernik As Integer
    Public grudzien As Integer
    ''' <summary>
    ''' Declared without a size, so this field is Nothing until an array is assigned. Indexing it or
    ''' reading Length before then throws NullReferenceException, and its length is whatever the
    ''' assigned array has, not the 41 elements of timeofday.
    ''' </summary>
    Public str_timeofday As String()

    ''' <summary>
    ''' A Byte holds 0 to 255. Assigning 256 or -1, or incrementing past 255, throws
    ''' OverflowException unless the project turns off integer overflow checks. The same range
    ''' applies to lc, wifi_on, pumpflag, Customlan and the two state_timer fields.
    ''' </summary>
    Public enable_tcrit As Byte
    ''' <summary>
    ''' vers is text, while ver and frmver below are Integers. The &lt; operator compares strings
    ''' character by character, so "10" &lt; "9" is True, whereas the Integer fields compare
    ''' numerically and 10 &gt; 9.
    ''' </summary>
    Public vers As String
    ''' <summary>
    ''' This field stays Nothing until set, and System.IO.File methods given Nothing as a path throw
    ''' ArgumentNullException.
    ''' </summary>
    Public str_filename As String
    Public lc As Byte
    Public frmver As Integer
    Public ver As Integer

    Public wifi_on As Byte
    Public odpowiedz As String
    ''' <summary>
    ''' Dim at class level makes this field Private to Form1, unlike the Public fields around it. As
    ''' a Long it can count far more seconds than an Integer, which stops at 2,147,483,647, about 68
    ''' years of seconds.
    ''' </summary>
    Dim m_seconds As Long
    Dim state_timer4 As Byte
    ''' <summary>
    ''' This counter is separate from m_seconds, and nothing here links the two, so resetting one
    ''' leaves the other unchanged.
    ''' </summary>
    Dim r_seconds As Long
    Dim state_timer5 As Byte
    Dim czasek As String

    Public pumpflag As Byte
    Public Customlan As Byte

    ''' <summary>
    ''' These Private Strings start as Nothing. Calling s.Length or s.Trim() on them throws
    ''' NullReferenceException until they are assigned, although VB's own functions such as Len
    ''' treat Nothing as a string of length 0.
    ''' </summary>
    Dim dzienna As String
    Dim pojedyncza As String
    Dim procent As String
    ''' <summary>
    ''' strData &amp; newText works even while strData is Nothing, so appending in a loop needs no
    ''' starting value. String methods called on strData before its first assignment do not work and
    ''' throw NullReferenceException.
    ''' </summary>
    Dim strData As String
    ''' <summary>
    ''' A Date field starts at Date.MinValue, so Now minus firstpush before it is set gives a
    ''' TimeSpan of more than seven hundred thousand days rather than a short interval.
    ''' </summary>
    Dim firstpush As Date
End Class
