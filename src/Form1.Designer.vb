Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FIleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PołożeniePlikuiniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TechnicalSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.TSL1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TSL2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TS3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.RTB1 = New System.Windows.Forms.RichTextBox()
        Me.VProgressBar1 = New VIBlend.WinForms.Controls.vCircularProgressBar()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.VGroupBox2 = New VIBlend.WinForms.Controls.vGroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button112 = New System.Windows.Forms.Button()
        Me.Button113 = New System.Windows.Forms.Button()
        Me.VGroupBox4 = New VIBlend.WinForms.Controls.vGroupBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Button114 = New System.Windows.Forms.Button()
        Me.VGroupBox1 = New VIBlend.WinForms.Controls.vGroupBox()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Label276 = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.VGroupBox9 = New VIBlend.WinForms.Controls.vGroupBox()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Label288 = New System.Windows.Forms.Label()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Label286 = New System.Windows.Forms.Label()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Label282 = New System.Windows.Forms.Label()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Label280 = New System.Windows.Forms.Label()
        Me.Label289 = New System.Windows.Forms.Label()
        Me.Label284 = New System.Windows.Forms.Label()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.Label281 = New System.Windows.Forms.Label()
        Me.Label290 = New System.Windows.Forms.Label()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.ComboBox33 = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker8 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.ComboBox34 = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker9 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox38 = New System.Windows.Forms.CheckBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.ComboBox35 = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker12 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox39 = New System.Windows.Forms.CheckBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.ComboBox36 = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.DateTimePicker13 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox40 = New System.Windows.Forms.CheckBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.ComboBox37 = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown24 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.DateTimePicker24 = New System.Windows.Forms.DateTimePicker()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.CheckBox45 = New System.Windows.Forms.CheckBox()
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.Label311 = New System.Windows.Forms.Label()
        Me.CheckBox60 = New System.Windows.Forms.CheckBox()
        Me.CheckBox61 = New System.Windows.Forms.CheckBox()
        Me.CheckBox62 = New System.Windows.Forms.CheckBox()
        Me.CheckBox63 = New System.Windows.Forms.CheckBox()
        Me.CheckBox64 = New System.Windows.Forms.CheckBox()
        Me.CheckBox65 = New System.Windows.Forms.CheckBox()
        Me.CheckBox66 = New System.Windows.Forms.CheckBox()
        Me.CheckBox68 = New System.Windows.Forms.CheckBox()
        Me.Button98 = New System.Windows.Forms.Button()
        Me.Button90 = New System.Windows.Forms.Button()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.CheckBox70 = New System.Windows.Forms.CheckBox()
        Me.CheckBox72 = New System.Windows.Forms.CheckBox()
        Me.CheckBox74 = New System.Windows.Forms.CheckBox()
        Me.CheckBox75 = New System.Windows.Forms.CheckBox()
        Me.CheckBox73 = New System.Windows.Forms.CheckBox()
        Me.CheckBox71 = New System.Windows.Forms.CheckBox()
        Me.CheckBox69 = New System.Windows.Forms.CheckBox()
        Me.CheckBox76 = New System.Windows.Forms.CheckBox()
        Me.Button100 = New System.Windows.Forms.Button()
        Me.Button91 = New System.Windows.Forms.Button()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.CheckBox78 = New System.Windows.Forms.CheckBox()
        Me.CheckBox80 = New System.Windows.Forms.CheckBox()
        Me.CheckBox82 = New System.Windows.Forms.CheckBox()
        Me.CheckBox83 = New System.Windows.Forms.CheckBox()
        Me.CheckBox81 = New System.Windows.Forms.CheckBox()
        Me.CheckBox79 = New System.Windows.Forms.CheckBox()
        Me.CheckBox77 = New System.Windows.Forms.CheckBox()
        Me.CheckBox84 = New System.Windows.Forms.CheckBox()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Button92 = New System.Windows.Forms.Button()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.CheckBox86 = New System.Windows.Forms.CheckBox()
        Me.CheckBox88 = New System.Windows.Forms.CheckBox()
        Me.CheckBox90 = New System.Windows.Forms.CheckBox()
        Me.CheckBox91 = New System.Windows.Forms.CheckBox()
        Me.CheckBox89 = New System.Windows.Forms.CheckBox()
        Me.CheckBox87 = New System.Windows.Forms.CheckBox()
        Me.CheckBox85 = New System.Windows.Forms.CheckBox()
        Me.CheckBox92 = New System.Windows.Forms.CheckBox()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button93 = New System.Windows.Forms.Button()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.CheckBox94 = New System.Windows.Forms.CheckBox()
        Me.CheckBox96 = New System.Windows.Forms.CheckBox()
        Me.CheckBox98 = New System.Windows.Forms.CheckBox()
        Me.CheckBox99 = New System.Windows.Forms.CheckBox()
        Me.CheckBox97 = New System.Windows.Forms.CheckBox()
        Me.CheckBox95 = New System.Windows.Forms.CheckBox()
        Me.CheckBox93 = New System.Windows.Forms.CheckBox()
        Me.CheckBox100 = New System.Windows.Forms.CheckBox()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button94 = New System.Windows.Forms.Button()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.ComboBox42 = New System.Windows.Forms.ComboBox()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.NumericUpDown41 = New System.Windows.Forms.NumericUpDown()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Button116 = New System.Windows.Forms.Button()
        Me.GroupBox44 = New System.Windows.Forms.GroupBox()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.ComboBox43 = New System.Windows.Forms.ComboBox()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.NumericUpDown44 = New System.Windows.Forms.NumericUpDown()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.ComboBox45 = New System.Windows.Forms.ComboBox()
        Me.Button135 = New System.Windows.Forms.Button()
        Me.Button133 = New System.Windows.Forms.Button()
        Me.Button132 = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox41 = New System.Windows.Forms.CheckBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.NumericUpDown49 = New System.Windows.Forms.NumericUpDown()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.CheckBox50 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown29 = New System.Windows.Forms.NumericUpDown()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.NumericUpDown30 = New System.Windows.Forms.NumericUpDown()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.ComboBox39 = New System.Windows.Forms.ComboBox()
        Me.Button89 = New System.Windows.Forms.Button()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.NumericUpDown38 = New System.Windows.Forms.NumericUpDown()
        Me.Button83 = New System.Windows.Forms.Button()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.NumericUpDown37 = New System.Windows.Forms.NumericUpDown()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.NumericUpDown36 = New System.Windows.Forms.NumericUpDown()
        Me.Button81 = New System.Windows.Forms.Button()
        Me.Button82 = New System.Windows.Forms.Button()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.TrackBar3 = New System.Windows.Forms.TrackBar()
        Me.TrackBar4 = New System.Windows.Forms.TrackBar()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.CheckBox46 = New System.Windows.Forms.CheckBox()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.ComboBox40 = New System.Windows.Forms.ComboBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.CheckBox48 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown28 = New System.Windows.Forms.NumericUpDown()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.VGroupBox6 = New VIBlend.WinForms.Controls.vGroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.NumericUpDown25 = New System.Windows.Forms.NumericUpDown()
        Me.Label317 = New System.Windows.Forms.Label()
        Me.NumericUpDown40 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox49 = New System.Windows.Forms.CheckBox()
        Me.CheckBox52 = New System.Windows.Forms.CheckBox()
        Me.CheckBox42 = New System.Windows.Forms.CheckBox()
        Me.CheckBox44 = New System.Windows.Forms.CheckBox()
        Me.CheckBox43 = New System.Windows.Forms.CheckBox()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.DateTimePicker35 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker34 = New System.Windows.Forms.DateTimePicker()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.ComboBox32 = New System.Windows.Forms.ComboBox()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.DateTimePicker11 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker29 = New System.Windows.Forms.DateTimePicker()
        Me.Button117 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.VGroupBox7 = New VIBlend.WinForms.Controls.vGroupBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.VTrackBar2 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VGroupBox8 = New VIBlend.WinForms.Controls.vGroupBox()
        Me.ComboBox31 = New System.Windows.Forms.ComboBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.NumericUpDown27 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox47 = New System.Windows.Forms.CheckBox()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.CheckBox101 = New System.Windows.Forms.CheckBox()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.NumericUpDown43 = New System.Windows.Forms.NumericUpDown()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.VTrackBar1 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown31 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown32 = New System.Windows.Forms.NumericUpDown()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.CheckBox51 = New System.Windows.Forms.CheckBox()
        Me.CheckBox67 = New System.Windows.Forms.CheckBox()
        Me.CheckBox102 = New System.Windows.Forms.CheckBox()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.Button124 = New System.Windows.Forms.Button()
        Me.Button125 = New System.Windows.Forms.Button()
        Me.Button126 = New System.Windows.Forms.Button()
        Me.Button127 = New System.Windows.Forms.Button()
        Me.Button128 = New System.Windows.Forms.Button()
        Me.Button130 = New System.Windows.Forms.Button()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.NumericUpDown50 = New System.Windows.Forms.NumericUpDown()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.NumericUpDown51 = New System.Windows.Forms.NumericUpDown()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.TrackBar5 = New System.Windows.Forms.TrackBar()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.Button110 = New System.Windows.Forms.Button()
        Me.Button111 = New System.Windows.Forms.Button()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.VProgressBar1a = New VIBlend.WinForms.Controls.vProgressBar()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox59 = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.ComboBox41 = New System.Windows.Forms.ComboBox()
        Me.Button115 = New System.Windows.Forms.Button()
        Me.CheckBox53 = New System.Windows.Forms.CheckBox()
        Me.GroupBox43 = New System.Windows.Forms.GroupBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.NumericUpDown42 = New System.Windows.Forms.NumericUpDown()
        Me.Button129 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.ComboBox44 = New System.Windows.Forms.ComboBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Button131 = New System.Windows.Forms.Button()
        Me.Button134 = New System.Windows.Forms.Button()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Button121 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Button107 = New System.Windows.Forms.Button()
        Me.Button108 = New System.Windows.Forms.Button()
        Me.Button119 = New System.Windows.Forms.Button()
        Me.Button120 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button109 = New System.Windows.Forms.Button()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker36 = New System.Windows.Forms.DateTimePicker()
        Me.Button122 = New System.Windows.Forms.Button()
        Me.Button123 = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox7 = New System.Windows.Forms.RichTextBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.VTrackBar19 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar18 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar17 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar16 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar14 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar13 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar12 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.VTrackBar11 = New VIBlend.WinForms.Controls.vTrackBar()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Button99 = New System.Windows.Forms.Button()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button168 = New System.Windows.Forms.Button()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker16 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker17 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker18 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar4 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker19 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar5 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker20 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar6 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker21 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar7 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker22 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar8 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker23 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar9 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker32 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar18 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker30 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar16 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker28 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar14 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker10 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar12 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker31 = New System.Windows.Forms.DateTimePicker()
        Me.ProgressBar17 = New System.Windows.Forms.ProgressBar()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.DateTimePicker25 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker26 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker27 = New System.Windows.Forms.DateTimePicker()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.Button136 = New System.Windows.Forms.Button()
        Me.Button137 = New System.Windows.Forms.Button()
        Me.Button138 = New System.Windows.Forms.Button()
        Me.Button139 = New System.Windows.Forms.Button()
        Me.Button140 = New System.Windows.Forms.Button()
        Me.Button141 = New System.Windows.Forms.Button()
        Me.Button142 = New System.Windows.Forms.Button()
        Me.Button143 = New System.Windows.Forms.Button()
        Me.Button144 = New System.Windows.Forms.Button()
        Me.Button145 = New System.Windows.Forms.Button()
        Me.Button146 = New System.Windows.Forms.Button()
        Me.Button162 = New System.Windows.Forms.Button()
        Me.CheckBox103 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown45 = New System.Windows.Forms.NumericUpDown()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.VButton1 = New VIBlend.WinForms.Controls.vButton()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button84 = New System.Windows.Forms.Button()
        Me.Button85 = New System.Windows.Forms.Button()
        Me.Button86 = New System.Windows.Forms.Button()
        Me.Button87 = New System.Windows.Forms.Button()
        Me.Button88 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Button118 = New System.Windows.Forms.Button()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ProgressBar10 = New System.Windows.Forms.ProgressBar()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.VGroupBox2.SuspendLayout()
        Me.VGroupBox4.SuspendLayout()
        Me.VGroupBox1.SuspendLayout()
        Me.VGroupBox9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.VGroupBox6.SuspendLayout()
        Me.VGroupBox7.SuspendLayout()
        Me.VGroupBox8.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VTrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VTrackBar19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VTrackBar18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VTrackBar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VTrackBar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VTrackBar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VTrackBar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VTrackBar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VTrackBar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown45, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FIleToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1240, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'FIleToolStripMenuItem
        '
        Me.FIleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PołożeniePlikuiniToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FIleToolStripMenuItem.Name = "FIleToolStripMenuItem"
        Me.FIleToolStripMenuItem.Size = New System.Drawing.Size(75, 22)
        Me.FIleToolStripMenuItem.Text = "&File"
        '
        'PołożeniePlikuiniToolStripMenuItem
        '
        Me.PołożeniePlikuiniToolStripMenuItem.Name = "PołożeniePlikuiniToolStripMenuItem"
        Me.PołożeniePlikuiniToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.PołożeniePlikuiniToolStripMenuItem.Text = "INI file location"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(75, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TechnicalSupportToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(75, 22)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'TechnicalSupportToolStripMenuItem
        '
        Me.TechnicalSupportToolStripMenuItem.Name = "TechnicalSupportToolStripMenuItem"
        Me.TechnicalSupportToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.TechnicalSupportToolStripMenuItem.Text = "Technical support"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(82, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSL1, Me.TSL2, Me.ToolStripStatusLabel3, Me.TS3, Me.ToolStripStatusLabel4})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 798)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1240, 22)
        Me.StatusStrip1.TabIndex = 1
        '
        'TSL1
        '
        Me.TSL1.Name = "TSL1"
        Me.TSL1.Text = "Link:"
        '
        'TSL2
        '
        Me.TSL2.Name = "TSL2"
        Me.TSL2.Text = "Disconnected"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Text = "Firmware revision: -"
        '
        'TS3
        '
        Me.TS3.Name = "TS3"
        Me.TS3.Spring = True
        Me.TS3.Text = ""
        Me.TS3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RTB1
        '
        Me.RTB1.HideSelection = False
        Me.RTB1.Location = New System.Drawing.Point(4, 632)
        Me.RTB1.Name = "RTB1"
        Me.RTB1.ReadOnly = True
        Me.RTB1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RTB1.Size = New System.Drawing.Size(1100, 160)
        Me.RTB1.TabIndex = 2
        '
        'VProgressBar1
        '
        Me.VProgressBar1.Location = New System.Drawing.Point(1116, 640)
        Me.VProgressBar1.Maximum = 200
        Me.VProgressBar1.Name = "VProgressBar1"
        Me.VProgressBar1.Size = New System.Drawing.Size(110, 110)
        Me.VProgressBar1.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Location = New System.Drawing.Point(4, 28)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1232, 600)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.VGroupBox2)
        Me.TabPage1.Controls.Add(Me.VGroupBox4)
        Me.TabPage1.Controls.Add(Me.VGroupBox1)
        Me.TabPage1.Controls.Add(Me.VGroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox21)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1224, 574)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Connection"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Enabled = False
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1224, 574)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Dose settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox27)
        Me.TabPage5.Controls.Add(Me.GroupBox41)
        Me.TabPage5.Controls.Add(Me.GroupBox44)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1224, 574)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Advanced dose"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox10)
        Me.TabPage7.Controls.Add(Me.GroupBox1)
        Me.TabPage7.Controls.Add(Me.GroupBox20)
        Me.TabPage7.Controls.Add(Me.GroupBox17)
        Me.TabPage7.Controls.Add(Me.GroupBox16)
        Me.TabPage7.Controls.Add(Me.GroupBox25)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1224, 574)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "Manual control"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label80)
        Me.TabPage8.Controls.Add(Me.Label5)
        Me.TabPage8.Controls.Add(Me.Label139)
        Me.TabPage8.Controls.Add(Me.Label129)
        Me.TabPage8.Controls.Add(Me.Label196)
        Me.TabPage8.Controls.Add(Me.GroupBox11)
        Me.TabPage8.Controls.Add(Me.GroupBox9)
        Me.TabPage8.Controls.Add(Me.GroupBox5)
        Me.TabPage8.Controls.Add(Me.GroupBox3)
        Me.TabPage8.Controls.Add(Me.GroupBox2)
        Me.TabPage8.Controls.Add(Me.CheckBox46)
        Me.TabPage8.Controls.Add(Me.GroupBox39)
        Me.TabPage8.Controls.Add(Me.GroupBox45)
        Me.TabPage8.Enabled = False
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1224, 574)
        Me.TabPage8.TabIndex = 4
        Me.TabPage8.Text = "Liquid setup"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.VGroupBox6)
        Me.TabPage2.Controls.Add(Me.VGroupBox7)
        Me.TabPage2.Controls.Add(Me.VGroupBox8)
        Me.TabPage2.Enabled = False
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1224, 574)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "ATO settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox15)
        Me.TabPage6.Controls.Add(Me.Label333)
        Me.TabPage6.Controls.Add(Me.Button124)
        Me.TabPage6.Controls.Add(Me.Button125)
        Me.TabPage6.Controls.Add(Me.Button126)
        Me.TabPage6.Controls.Add(Me.Button127)
        Me.TabPage6.Controls.Add(Me.Button128)
        Me.TabPage6.Controls.Add(Me.Button130)
        Me.TabPage6.Controls.Add(Me.Label204)
        Me.TabPage6.Controls.Add(Me.NumericUpDown50)
        Me.TabPage6.Controls.Add(Me.Label327)
        Me.TabPage6.Controls.Add(Me.Label332)
        Me.TabPage6.Controls.Add(Me.Label220)
        Me.TabPage6.Controls.Add(Me.NumericUpDown51)
        Me.TabPage6.Controls.Add(Me.Label221)
        Me.TabPage6.Controls.Add(Me.TrackBar5)
        Me.TabPage6.Controls.Add(Me.Label334)
        Me.TabPage6.Controls.Add(Me.GroupBox22)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1224, 574)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "AWC"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.GroupBox28)
        Me.TabPage9.Controls.Add(Me.GroupBox26)
        Me.TabPage9.Controls.Add(Me.GroupBox24)
        Me.TabPage9.Controls.Add(Me.GroupBox40)
        Me.TabPage9.Controls.Add(Me.GroupBox43)
        Me.TabPage9.Controls.Add(Me.GroupBox14)
        Me.TabPage9.Controls.Add(Me.GroupBox23)
        Me.TabPage9.Controls.Add(Me.RichTextBox1)
        Me.TabPage9.Controls.Add(Me.RichTextBox5)
        Me.TabPage9.Controls.Add(Me.RichTextBox7)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1224, 574)
        Me.TabPage9.TabIndex = 7
        Me.TabPage9.Text = "System"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'VGroupBox2
        '
        Me.VGroupBox2.Controls.Add(Me.Label15)
        Me.VGroupBox2.Controls.Add(Me.ComboBox1)
        Me.VGroupBox2.Controls.Add(Me.Button2)
        Me.VGroupBox2.Controls.Add(Me.Button112)
        Me.VGroupBox2.Controls.Add(Me.Button113)
        Me.VGroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.VGroupBox2.Name = "VGroupBox2"
        Me.VGroupBox2.Size = New System.Drawing.Size(300, 170)
        Me.VGroupBox2.TabIndex = 0
        Me.VGroupBox2.TabStop = False
        Me.VGroupBox2.Text = "Bluetooth connection"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 28)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "COM port"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(90, 24)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(196, 21)
        Me.ComboBox1.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 56)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(274, 30)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Connect"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button112
        '
        Me.Button112.Enabled = False
        Me.Button112.Location = New System.Drawing.Point(12, 92)
        Me.Button112.Name = "Button112"
        Me.Button112.Size = New System.Drawing.Size(274, 30)
        Me.Button112.TabIndex = 3
        Me.Button112.Text = "Disconnect"
        Me.Button112.UseVisualStyleBackColor = True
        '
        'Button113
        '
        Me.Button113.Enabled = False
        Me.Button113.Location = New System.Drawing.Point(12, 128)
        Me.Button113.Name = "Button113"
        Me.Button113.Size = New System.Drawing.Size(274, 30)
        Me.Button113.TabIndex = 4
        Me.Button113.Text = "Read settings"
        Me.Button113.UseVisualStyleBackColor = True
        '
        'VGroupBox4
        '
        Me.VGroupBox4.Controls.Add(Me.Label48)
        Me.VGroupBox4.Controls.Add(Me.Label42)
        Me.VGroupBox4.Controls.Add(Me.Label49)
        Me.VGroupBox4.Controls.Add(Me.Label28)
        Me.VGroupBox4.Controls.Add(Me.Label86)
        Me.VGroupBox4.Controls.Add(Me.Label87)
        Me.VGroupBox4.Controls.Add(Me.Button114)
        Me.VGroupBox4.Location = New System.Drawing.Point(8, 186)
        Me.VGroupBox4.Name = "VGroupBox4"
        Me.VGroupBox4.Size = New System.Drawing.Size(300, 170)
        Me.VGroupBox4.TabIndex = 1
        Me.VGroupBox4.TabStop = False
        Me.VGroupBox4.Text = "Water temperature"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(12, 28)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(46, 13)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Actual:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(120, 28)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(16, 13)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "--"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(12, 56)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(52, 13)
        Me.Label49.TabIndex = 2
        Me.Label49.Text = "Highest:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(120, 56)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(16, 13)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "--"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(12, 84)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(46, 13)
        Me.Label86.TabIndex = 4
        Me.Label86.Text = "Lowest:"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(120, 84)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(16, 13)
        Me.Label87.TabIndex = 5
        Me.Label87.Text = "--"
        '
        'Button114
        '
        Me.Button114.Location = New System.Drawing.Point(12, 120)
        Me.Button114.Name = "Button114"
        Me.Button114.Size = New System.Drawing.Size(274, 30)
        Me.Button114.TabIndex = 6
        Me.Button114.Text = "Refresh"
        Me.Button114.UseVisualStyleBackColor = True
        '
        'VGroupBox1
        '
        Me.VGroupBox1.Controls.Add(Me.Label269)
        Me.VGroupBox1.Controls.Add(Me.Label270)
        Me.VGroupBox1.Controls.Add(Me.Label271)
        Me.VGroupBox1.Controls.Add(Me.Label272)
        Me.VGroupBox1.Controls.Add(Me.Label273)
        Me.VGroupBox1.Controls.Add(Me.Label274)
        Me.VGroupBox1.Controls.Add(Me.Label275)
        Me.VGroupBox1.Controls.Add(Me.Label276)
        Me.VGroupBox1.Controls.Add(Me.Button11)
        Me.VGroupBox1.Location = New System.Drawing.Point(318, 8)
        Me.VGroupBox1.Name = "VGroupBox1"
        Me.VGroupBox1.Size = New System.Drawing.Size(340, 210)
        Me.VGroupBox1.TabIndex = 2
        Me.VGroupBox1.TabStop = False
        Me.VGroupBox1.Text = "Active alarms"
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Location = New System.Drawing.Point(12, 28)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(106, 13)
        Me.Label269.TabIndex = 0
        Me.Label269.Text = "Temperature alarm"
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(220, 28)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(16, 13)
        Me.Label270.TabIndex = 1
        Me.Label270.Text = "No"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(12, 56)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(76, 13)
        Me.Label271.TabIndex = 2
        Me.Label271.Text = "Liquid alarm"
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(220, 56)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(16, 13)
        Me.Label272.TabIndex = 3
        Me.Label272.Text = "No"
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Location = New System.Drawing.Point(12, 84)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(58, 13)
        Me.Label273.TabIndex = 4
        Me.Label273.Text = "ATO alarm"
        '
        'Label274
        '
        Me.Label274.AutoSize = True
        Me.Label274.Location = New System.Drawing.Point(220, 84)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(16, 13)
        Me.Label274.TabIndex = 5
        Me.Label274.Text = "No"
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.Location = New System.Drawing.Point(12, 112)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(64, 13)
        Me.Label275.TabIndex = 6
        Me.Label275.Text = "High water"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.Location = New System.Drawing.Point(220, 112)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(16, 13)
        Me.Label276.TabIndex = 7
        Me.Label276.Text = "No"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(12, 150)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(316, 30)
        Me.Button11.TabIndex = 8
        Me.Button11.Text = "Check"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'VGroupBox9
        '
        Me.VGroupBox9.Controls.Add(Me.Label277)
        Me.VGroupBox9.Controls.Add(Me.Label288)
        Me.VGroupBox9.Controls.Add(Me.Label283)
        Me.VGroupBox9.Controls.Add(Me.Label292)
        Me.VGroupBox9.Controls.Add(Me.Label278)
        Me.VGroupBox9.Controls.Add(Me.Label291)
        Me.VGroupBox9.Controls.Add(Me.Label286)
        Me.VGroupBox9.Controls.Add(Me.Label293)
        Me.VGroupBox9.Controls.Add(Me.Label279)
        Me.VGroupBox9.Controls.Add(Me.Label287)
        Me.VGroupBox9.Controls.Add(Me.Label282)
        Me.VGroupBox9.Controls.Add(Me.Label294)
        Me.VGroupBox9.Controls.Add(Me.Label280)
        Me.VGroupBox9.Controls.Add(Me.Label289)
        Me.VGroupBox9.Controls.Add(Me.Label284)
        Me.VGroupBox9.Controls.Add(Me.Label295)
        Me.VGroupBox9.Controls.Add(Me.Label281)
        Me.VGroupBox9.Controls.Add(Me.Label290)
        Me.VGroupBox9.Controls.Add(Me.Label285)
        Me.VGroupBox9.Controls.Add(Me.Label296)
        Me.VGroupBox9.Location = New System.Drawing.Point(668, 8)
        Me.VGroupBox9.Name = "VGroupBox9"
        Me.VGroupBox9.Size = New System.Drawing.Size(548, 230)
        Me.VGroupBox9.TabIndex = 3
        Me.VGroupBox9.TabStop = False
        Me.VGroupBox9.Text = "Pump activities"
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(12, 30)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(40, 13)
        Me.Label277.TabIndex = 0
        Me.Label277.Text = "Dosed:"
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.Location = New System.Drawing.Point(80, 30)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(40, 13)
        Me.Label288.TabIndex = 1
        Me.Label288.Text = "Pump 1"
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(320, 30)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(10, 13)
        Me.Label283.TabIndex = 2
        Me.Label283.Text = "0"
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(400, 30)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(52, 13)
        Me.Label292.TabIndex = 3
        Me.Label292.Text = "ml today"
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(12, 66)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(40, 13)
        Me.Label278.TabIndex = 4
        Me.Label278.Text = "Dosed:"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(80, 66)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(40, 13)
        Me.Label291.TabIndex = 5
        Me.Label291.Text = "Pump 2"
        '
        'Label286
        '
        Me.Label286.AutoSize = True
        Me.Label286.Location = New System.Drawing.Point(320, 66)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(10, 13)
        Me.Label286.TabIndex = 6
        Me.Label286.Text = "0"
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(400, 66)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(52, 13)
        Me.Label293.TabIndex = 7
        Me.Label293.Text = "ml today"
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(12, 102)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(40, 13)
        Me.Label279.TabIndex = 8
        Me.Label279.Text = "Dosed:"
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.Location = New System.Drawing.Point(80, 102)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(40, 13)
        Me.Label287.TabIndex = 9
        Me.Label287.Text = "Pump 3"
        '
        'Label282
        '
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(320, 102)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(10, 13)
        Me.Label282.TabIndex = 10
        Me.Label282.Text = "0"
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(400, 102)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(52, 13)
        Me.Label294.TabIndex = 11
        Me.Label294.Text = "ml today"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(12, 138)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(40, 13)
        Me.Label280.TabIndex = 12
        Me.Label280.Text = "Dosed:"
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.Location = New System.Drawing.Point(80, 138)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(40, 13)
        Me.Label289.TabIndex = 13
        Me.Label289.Text = "Pump 4"
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(320, 138)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(10, 13)
        Me.Label284.TabIndex = 14
        Me.Label284.Text = "0"
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(400, 138)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(52, 13)
        Me.Label295.TabIndex = 15
        Me.Label295.Text = "ml today"
        '
        'Label281
        '
        Me.Label281.AutoSize = True
        Me.Label281.Location = New System.Drawing.Point(12, 174)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(40, 13)
        Me.Label281.TabIndex = 16
        Me.Label281.Text = "Dosed:"
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.Location = New System.Drawing.Point(80, 174)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(40, 13)
        Me.Label290.TabIndex = 17
        Me.Label290.Text = "Pump 5"
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(320, 174)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(10, 13)
        Me.Label285.TabIndex = 18
        Me.Label285.Text = "0"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(400, 174)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(52, 13)
        Me.Label296.TabIndex = 19
        Me.Label296.Text = "ml today"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label264)
        Me.GroupBox6.Controls.Add(Me.Label33)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label171)
        Me.GroupBox6.Controls.Add(Me.Label183)
        Me.GroupBox6.Controls.Add(Me.Label182)
        Me.GroupBox6.Controls.Add(Me.CheckBox6)
        Me.GroupBox6.Controls.Add(Me.Label159)
        Me.GroupBox6.Controls.Add(Me.ComboBox33)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox6.Controls.Add(Me.ComboBox8)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker8)
        Me.GroupBox6.Controls.Add(Me.CheckBox8)
        Me.GroupBox6.Controls.Add(Me.Label160)
        Me.GroupBox6.Controls.Add(Me.ComboBox34)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox6.Controls.Add(Me.ComboBox9)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker9)
        Me.GroupBox6.Controls.Add(Me.CheckBox38)
        Me.GroupBox6.Controls.Add(Me.Label161)
        Me.GroupBox6.Controls.Add(Me.ComboBox35)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown7)
        Me.GroupBox6.Controls.Add(Me.ComboBox10)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker12)
        Me.GroupBox6.Controls.Add(Me.CheckBox39)
        Me.GroupBox6.Controls.Add(Me.Label162)
        Me.GroupBox6.Controls.Add(Me.ComboBox36)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown23)
        Me.GroupBox6.Controls.Add(Me.ComboBox11)
        Me.GroupBox6.Controls.Add(Me.Label175)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker13)
        Me.GroupBox6.Controls.Add(Me.CheckBox40)
        Me.GroupBox6.Controls.Add(Me.Label163)
        Me.GroupBox6.Controls.Add(Me.ComboBox37)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown24)
        Me.GroupBox6.Controls.Add(Me.ComboBox12)
        Me.GroupBox6.Controls.Add(Me.Label176)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker24)
        Me.GroupBox6.Controls.Add(Me.Label78)
        Me.GroupBox6.Controls.Add(Me.Label79)
        Me.GroupBox6.Controls.Add(Me.CheckBox45)
        Me.GroupBox6.Controls.Add(Me.RichTextBox6)
        Me.GroupBox6.Controls.Add(Me.Label131)
        Me.GroupBox6.Controls.Add(Me.Button35)
        Me.GroupBox6.Controls.Add(Me.Button36)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker5)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1208, 558)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Daily dose"
        '
        'Label264
        '
        Me.Label264.AutoSize = True
        Me.Label264.Location = New System.Drawing.Point(256, 24)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(88, 13)
        Me.Label264.TabIndex = 0
        Me.Label264.Text = "Channel on/off"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(336, 24)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(94, 13)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "Daily dose [ml]"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(426, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Doses per day"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(566, 24)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(82, 13)
        Me.Label171.TabIndex = 3
        Me.Label171.Text = "Per dose [ml]"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(646, 24)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(58, 13)
        Me.Label183.TabIndex = 4
        Me.Label183.Text = "Dose time"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(730, 24)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(52, 13)
        Me.Label182.TabIndex = 5
        Me.Label182.Text = "Schedule"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(16, 52)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox6.TabIndex = 6
        Me.CheckBox6.Text = "Pump 1"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(110, 55)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(40, 13)
        Me.Label159.TabIndex = 7
        Me.Label159.Text = "Pump 1"
        '
        'ComboBox33
        '
        Me.ComboBox33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox33.FormattingEnabled = True
        Me.ComboBox33.Items.AddRange(New Object() {"On", "Off"})
        Me.ComboBox33.Location = New System.Drawing.Point(256, 52)
        Me.ComboBox33.Name = "ComboBox33"
        Me.ComboBox33.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox33.TabIndex = 8
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.DecimalPlaces = 1
        Me.NumericUpDown2.Enabled = False
        Me.NumericUpDown2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown2.Location = New System.Drawing.Point(336, 52)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown2.TabIndex = 9
        Me.NumericUpDown2.Value = New Decimal(New Integer() {1, 0, 0, 65536})
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Enabled = False
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"1", "2", "4", "6", "12", "24", "5", "144", "11"})
        Me.ComboBox8.Location = New System.Drawing.Point(426, 52)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox8.TabIndex = 10
        '
        'DateTimePicker8
        '
        Me.DateTimePicker8.CustomFormat = "HH:mm"
        Me.DateTimePicker8.Enabled = False
        Me.DateTimePicker8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker8.Location = New System.Drawing.Point(646, 52)
        Me.DateTimePicker8.Name = "DateTimePicker8"
        Me.DateTimePicker8.ShowUpDown = True
        Me.DateTimePicker8.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker8.TabIndex = 11
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(16, 86)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox8.TabIndex = 12
        Me.CheckBox8.Text = "Pump 2"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(110, 89)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(40, 13)
        Me.Label160.TabIndex = 13
        Me.Label160.Text = "Pump 2"
        '
        'ComboBox34
        '
        Me.ComboBox34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox34.FormattingEnabled = True
        Me.ComboBox34.Items.AddRange(New Object() {"On", "Off"})
        Me.ComboBox34.Location = New System.Drawing.Point(256, 86)
        Me.ComboBox34.Name = "ComboBox34"
        Me.ComboBox34.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox34.TabIndex = 14
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.DecimalPlaces = 2
        Me.NumericUpDown3.Enabled = False
        Me.NumericUpDown3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown3.Location = New System.Drawing.Point(336, 86)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {65535, 0, 0, 131072})
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown3.TabIndex = 15
        Me.NumericUpDown3.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ComboBox9
        '
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.Enabled = False
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"1", "2", "4", "6", "12", "24", "5", "11"})
        Me.ComboBox9.Location = New System.Drawing.Point(426, 86)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox9.TabIndex = 16
        '
        'DateTimePicker9
        '
        Me.DateTimePicker9.CustomFormat = "HH:mm"
        Me.DateTimePicker9.Enabled = False
        Me.DateTimePicker9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker9.Location = New System.Drawing.Point(646, 86)
        Me.DateTimePicker9.Name = "DateTimePicker9"
        Me.DateTimePicker9.ShowUpDown = True
        Me.DateTimePicker9.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker9.TabIndex = 17
        '
        'CheckBox38
        '
        Me.CheckBox38.AutoSize = True
        Me.CheckBox38.Location = New System.Drawing.Point(16, 120)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox38.TabIndex = 18
        Me.CheckBox38.Text = "Pump 3"
        Me.CheckBox38.UseVisualStyleBackColor = True
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(110, 123)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(40, 13)
        Me.Label161.TabIndex = 19
        Me.Label161.Text = "Pump 3"
        '
        'ComboBox35
        '
        Me.ComboBox35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox35.FormattingEnabled = True
        Me.ComboBox35.Items.AddRange(New Object() {"On", "Off"})
        Me.ComboBox35.Location = New System.Drawing.Point(256, 120)
        Me.ComboBox35.Name = "ComboBox35"
        Me.ComboBox35.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox35.TabIndex = 20
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.DecimalPlaces = 2
        Me.NumericUpDown7.Enabled = False
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown7.Location = New System.Drawing.Point(336, 120)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {65535, 0, 0, 131072})
        Me.NumericUpDown7.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown7.TabIndex = 21
        Me.NumericUpDown7.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ComboBox10
        '
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox10.Enabled = False
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"1", "2", "4", "6", "12", "24", "5", "11"})
        Me.ComboBox10.Location = New System.Drawing.Point(426, 120)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox10.TabIndex = 22
        '
        'DateTimePicker12
        '
        Me.DateTimePicker12.CustomFormat = "HH:mm"
        Me.DateTimePicker12.Enabled = False
        Me.DateTimePicker12.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker12.Location = New System.Drawing.Point(646, 120)
        Me.DateTimePicker12.Name = "DateTimePicker12"
        Me.DateTimePicker12.ShowUpDown = True
        Me.DateTimePicker12.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker12.TabIndex = 23
        '
        'CheckBox39
        '
        Me.CheckBox39.AutoSize = True
        Me.CheckBox39.Location = New System.Drawing.Point(16, 154)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox39.TabIndex = 24
        Me.CheckBox39.Text = "Pump 4"
        Me.CheckBox39.UseVisualStyleBackColor = True
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(110, 157)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(40, 13)
        Me.Label162.TabIndex = 25
        Me.Label162.Text = "Pump 4"
        '
        'ComboBox36
        '
        Me.ComboBox36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox36.FormattingEnabled = True
        Me.ComboBox36.Items.AddRange(New Object() {"On", "Off"})
        Me.ComboBox36.Location = New System.Drawing.Point(256, 154)
        Me.ComboBox36.Name = "ComboBox36"
        Me.ComboBox36.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox36.TabIndex = 26
        '
        'NumericUpDown23
        '
        Me.NumericUpDown23.DecimalPlaces = 2
        Me.NumericUpDown23.Enabled = False
        Me.NumericUpDown23.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown23.Location = New System.Drawing.Point(336, 154)
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {65535, 0, 0, 131072})
        Me.NumericUpDown23.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.NumericUpDown23.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown23.TabIndex = 27
        Me.NumericUpDown23.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ComboBox11
        '
        Me.ComboBox11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox11.Enabled = False
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"1", "2", "4", "6", "12", "24", "5", "11"})
        Me.ComboBox11.Location = New System.Drawing.Point(426, 154)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox11.TabIndex = 28
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(566, 157)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(10, 13)
        Me.Label175.TabIndex = 29
        Me.Label175.Text = "0"
        '
        'DateTimePicker13
        '
        Me.DateTimePicker13.CustomFormat = "HH:mm"
        Me.DateTimePicker13.Enabled = False
        Me.DateTimePicker13.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker13.Location = New System.Drawing.Point(646, 154)
        Me.DateTimePicker13.Name = "DateTimePicker13"
        Me.DateTimePicker13.ShowUpDown = True
        Me.DateTimePicker13.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker13.TabIndex = 30
        '
        'CheckBox40
        '
        Me.CheckBox40.AutoSize = True
        Me.CheckBox40.Location = New System.Drawing.Point(16, 188)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox40.TabIndex = 31
        Me.CheckBox40.Text = "Pump 5"
        Me.CheckBox40.UseVisualStyleBackColor = True
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(110, 191)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(40, 13)
        Me.Label163.TabIndex = 32
        Me.Label163.Text = "Pump 5"
        '
        'ComboBox37
        '
        Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox37.FormattingEnabled = True
        Me.ComboBox37.Items.AddRange(New Object() {"On", "Off"})
        Me.ComboBox37.Location = New System.Drawing.Point(256, 188)
        Me.ComboBox37.Name = "ComboBox37"
        Me.ComboBox37.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox37.TabIndex = 33
        '
        'NumericUpDown24
        '
        Me.NumericUpDown24.DecimalPlaces = 2
        Me.NumericUpDown24.Enabled = False
        Me.NumericUpDown24.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown24.Location = New System.Drawing.Point(336, 188)
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {65535, 0, 0, 131072})
        Me.NumericUpDown24.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown24.TabIndex = 34
        Me.NumericUpDown24.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'ComboBox12
        '
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.Enabled = False
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"1", "2", "4", "6", "12", "24", "5", "11"})
        Me.ComboBox12.Location = New System.Drawing.Point(426, 188)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox12.TabIndex = 35
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(566, 191)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(10, 13)
        Me.Label176.TabIndex = 36
        Me.Label176.Text = "0"
        '
        'DateTimePicker24
        '
        Me.DateTimePicker24.CustomFormat = "HH:mm"
        Me.DateTimePicker24.Enabled = False
        Me.DateTimePicker24.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker24.Location = New System.Drawing.Point(646, 188)
        Me.DateTimePicker24.Name = "DateTimePicker24"
        Me.DateTimePicker24.ShowUpDown = True
        Me.DateTimePicker24.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker24.TabIndex = 37
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(730, 52)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(220, 300)
        Me.Label78.TabIndex = 38
        Me.Label78.Text = ""
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(960, 52)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(220, 300)
        Me.Label79.TabIndex = 39
        Me.Label79.Text = ""
        '
        'CheckBox45
        '
        Me.CheckBox45.AutoSize = True
        Me.CheckBox45.Location = New System.Drawing.Point(16, 230)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox45.TabIndex = 40
        Me.CheckBox45.Text = "Dosing active"
        Me.CheckBox45.UseVisualStyleBackColor = True
        '
        'RichTextBox6
        '
        Me.RichTextBox6.Location = New System.Drawing.Point(16, 260)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.ReadOnly = True
        Me.RichTextBox6.Size = New System.Drawing.Size(620, 60)
        Me.RichTextBox6.TabIndex = 41
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(16, 334)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(82, 13)
        Me.Label131.TabIndex = 42
        Me.Label131.Text = "Save settings"
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(16, 356)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(120, 30)
        Me.Button35.TabIndex = 43
        Me.Button35.Text = "Read"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(146, 356)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(120, 30)
        Me.Button36.TabIndex = 44
        Me.Button36.Text = "Save"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'DateTimePicker5
        '
        Me.DateTimePicker5.CustomFormat = "HH:mm"
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker5.Location = New System.Drawing.Point(646, 230)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.ShowUpDown = True
        Me.DateTimePicker5.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker5.TabIndex = 45
        Me.DateTimePicker5.Visible = False
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.GroupBox29)
        Me.GroupBox27.Controls.Add(Me.GroupBox30)
        Me.GroupBox27.Controls.Add(Me.GroupBox31)
        Me.GroupBox27.Controls.Add(Me.GroupBox34)
        Me.GroupBox27.Controls.Add(Me.GroupBox37)
        Me.GroupBox27.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(1208, 330)
        Me.GroupBox27.TabIndex = 0
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Advanced dose configuration"
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Label311)
        Me.GroupBox29.Controls.Add(Me.CheckBox60)
        Me.GroupBox29.Controls.Add(Me.CheckBox61)
        Me.GroupBox29.Controls.Add(Me.CheckBox62)
        Me.GroupBox29.Controls.Add(Me.CheckBox63)
        Me.GroupBox29.Controls.Add(Me.CheckBox64)
        Me.GroupBox29.Controls.Add(Me.CheckBox65)
        Me.GroupBox29.Controls.Add(Me.CheckBox66)
        Me.GroupBox29.Controls.Add(Me.CheckBox68)
        Me.GroupBox29.Controls.Add(Me.Button98)
        Me.GroupBox29.Controls.Add(Me.Button90)
        Me.GroupBox29.Location = New System.Drawing.Point(10, 22)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(228, 298)
        Me.GroupBox29.TabIndex = 0
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Pump 1"
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.Location = New System.Drawing.Point(10, 20)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(40, 13)
        Me.Label311.TabIndex = 0
        Me.Label311.Text = "Pump 1"
        '
        'CheckBox60
        '
        Me.CheckBox60.AutoSize = True
        Me.CheckBox60.Location = New System.Drawing.Point(10, 44)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox60.TabIndex = 1
        Me.CheckBox60.Text = "Monday"
        Me.CheckBox60.UseVisualStyleBackColor = True
        '
        'CheckBox61
        '
        Me.CheckBox61.AutoSize = True
        Me.CheckBox61.Location = New System.Drawing.Point(10, 68)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox61.TabIndex = 2
        Me.CheckBox61.Text = "Tuesday"
        Me.CheckBox61.UseVisualStyleBackColor = True
        '
        'CheckBox62
        '
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.Location = New System.Drawing.Point(10, 92)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox62.TabIndex = 3
        Me.CheckBox62.Text = "Wednesday"
        Me.CheckBox62.UseVisualStyleBackColor = True
        '
        'CheckBox63
        '
        Me.CheckBox63.AutoSize = True
        Me.CheckBox63.Location = New System.Drawing.Point(10, 116)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox63.TabIndex = 4
        Me.CheckBox63.Text = "Thursday"
        Me.CheckBox63.UseVisualStyleBackColor = True
        '
        'CheckBox64
        '
        Me.CheckBox64.AutoSize = True
        Me.CheckBox64.Location = New System.Drawing.Point(10, 140)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox64.TabIndex = 5
        Me.CheckBox64.Text = "Friday"
        Me.CheckBox64.UseVisualStyleBackColor = True
        '
        'CheckBox65
        '
        Me.CheckBox65.AutoSize = True
        Me.CheckBox65.Location = New System.Drawing.Point(10, 164)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox65.TabIndex = 6
        Me.CheckBox65.Text = "Saturday"
        Me.CheckBox65.UseVisualStyleBackColor = True
        '
        'CheckBox66
        '
        Me.CheckBox66.AutoSize = True
        Me.CheckBox66.Location = New System.Drawing.Point(10, 188)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox66.TabIndex = 7
        Me.CheckBox66.Text = "Sunday"
        Me.CheckBox66.UseVisualStyleBackColor = True
        '
        'CheckBox68
        '
        Me.CheckBox68.AutoSize = True
        Me.CheckBox68.Location = New System.Drawing.Point(10, 216)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox68.TabIndex = 8
        Me.CheckBox68.Text = "Stirrer enabled"
        Me.CheckBox68.UseVisualStyleBackColor = True
        '
        'Button98
        '
        Me.Button98.Location = New System.Drawing.Point(10, 250)
        Me.Button98.Name = "Button98"
        Me.Button98.Size = New System.Drawing.Size(100, 28)
        Me.Button98.TabIndex = 9
        Me.Button98.Text = "Read"
        Me.Button98.UseVisualStyleBackColor = True
        '
        'Button90
        '
        Me.Button90.Location = New System.Drawing.Point(116, 250)
        Me.Button90.Name = "Button90"
        Me.Button90.Size = New System.Drawing.Size(100, 28)
        Me.Button90.TabIndex = 10
        Me.Button90.Text = "Save"
        Me.Button90.UseVisualStyleBackColor = True
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.Label312)
        Me.GroupBox30.Controls.Add(Me.CheckBox70)
        Me.GroupBox30.Controls.Add(Me.CheckBox72)
        Me.GroupBox30.Controls.Add(Me.CheckBox74)
        Me.GroupBox30.Controls.Add(Me.CheckBox75)
        Me.GroupBox30.Controls.Add(Me.CheckBox73)
        Me.GroupBox30.Controls.Add(Me.CheckBox71)
        Me.GroupBox30.Controls.Add(Me.CheckBox69)
        Me.GroupBox30.Controls.Add(Me.CheckBox76)
        Me.GroupBox30.Controls.Add(Me.Button100)
        Me.GroupBox30.Controls.Add(Me.Button91)
        Me.GroupBox30.Location = New System.Drawing.Point(248, 22)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(228, 298)
        Me.GroupBox30.TabIndex = 1
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Pump 2"
        '
        'Label312
        '
        Me.Label312.AutoSize = True
        Me.Label312.Location = New System.Drawing.Point(10, 20)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(40, 13)
        Me.Label312.TabIndex = 0
        Me.Label312.Text = "Pump 2"
        '
        'CheckBox70
        '
        Me.CheckBox70.AutoSize = True
        Me.CheckBox70.Location = New System.Drawing.Point(10, 44)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox70.TabIndex = 1
        Me.CheckBox70.Text = "Monday"
        Me.CheckBox70.UseVisualStyleBackColor = True
        '
        'CheckBox72
        '
        Me.CheckBox72.AutoSize = True
        Me.CheckBox72.Location = New System.Drawing.Point(10, 68)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox72.TabIndex = 2
        Me.CheckBox72.Text = "Tuesday"
        Me.CheckBox72.UseVisualStyleBackColor = True
        '
        'CheckBox74
        '
        Me.CheckBox74.AutoSize = True
        Me.CheckBox74.Location = New System.Drawing.Point(10, 92)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox74.TabIndex = 3
        Me.CheckBox74.Text = "Wednesday"
        Me.CheckBox74.UseVisualStyleBackColor = True
        '
        'CheckBox75
        '
        Me.CheckBox75.AutoSize = True
        Me.CheckBox75.Location = New System.Drawing.Point(10, 116)
        Me.CheckBox75.Name = "CheckBox75"
        Me.CheckBox75.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox75.TabIndex = 4
        Me.CheckBox75.Text = "Thursday"
        Me.CheckBox75.UseVisualStyleBackColor = True
        '
        'CheckBox73
        '
        Me.CheckBox73.AutoSize = True
        Me.CheckBox73.Location = New System.Drawing.Point(10, 140)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox73.TabIndex = 5
        Me.CheckBox73.Text = "Friday"
        Me.CheckBox73.UseVisualStyleBackColor = True
        '
        'CheckBox71
        '
        Me.CheckBox71.AutoSize = True
        Me.CheckBox71.Location = New System.Drawing.Point(10, 164)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox71.TabIndex = 6
        Me.CheckBox71.Text = "Saturday"
        Me.CheckBox71.UseVisualStyleBackColor = True
        '
        'CheckBox69
        '
        Me.CheckBox69.AutoSize = True
        Me.CheckBox69.Location = New System.Drawing.Point(10, 188)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox69.TabIndex = 7
        Me.CheckBox69.Text = "Sunday"
        Me.CheckBox69.UseVisualStyleBackColor = True
        '
        'CheckBox76
        '
        Me.CheckBox76.AutoSize = True
        Me.CheckBox76.Location = New System.Drawing.Point(10, 216)
        Me.CheckBox76.Name = "CheckBox76"
        Me.CheckBox76.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox76.TabIndex = 8
        Me.CheckBox76.Text = "Stirrer enabled"
        Me.CheckBox76.UseVisualStyleBackColor = True
        '
        'Button100
        '
        Me.Button100.Location = New System.Drawing.Point(10, 250)
        Me.Button100.Name = "Button100"
        Me.Button100.Size = New System.Drawing.Size(100, 28)
        Me.Button100.TabIndex = 9
        Me.Button100.Text = "Read"
        Me.Button100.UseVisualStyleBackColor = True
        '
        'Button91
        '
        Me.Button91.Location = New System.Drawing.Point(116, 250)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(100, 28)
        Me.Button91.TabIndex = 10
        Me.Button91.Text = "Save"
        Me.Button91.UseVisualStyleBackColor = True
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.Label313)
        Me.GroupBox31.Controls.Add(Me.CheckBox78)
        Me.GroupBox31.Controls.Add(Me.CheckBox80)
        Me.GroupBox31.Controls.Add(Me.CheckBox82)
        Me.GroupBox31.Controls.Add(Me.CheckBox83)
        Me.GroupBox31.Controls.Add(Me.CheckBox81)
        Me.GroupBox31.Controls.Add(Me.CheckBox79)
        Me.GroupBox31.Controls.Add(Me.CheckBox77)
        Me.GroupBox31.Controls.Add(Me.CheckBox84)
        Me.GroupBox31.Controls.Add(Me.Button101)
        Me.GroupBox31.Controls.Add(Me.Button92)
        Me.GroupBox31.Location = New System.Drawing.Point(486, 22)
        Me.GroupBox31.Name = "GroupBox31"
        Me.GroupBox31.Size = New System.Drawing.Size(228, 298)
        Me.GroupBox31.TabIndex = 2
        Me.GroupBox31.TabStop = False
        Me.GroupBox31.Text = "Pump 3"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(10, 20)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(40, 13)
        Me.Label313.TabIndex = 0
        Me.Label313.Text = "Pump 3"
        '
        'CheckBox78
        '
        Me.CheckBox78.AutoSize = True
        Me.CheckBox78.Location = New System.Drawing.Point(10, 44)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox78.TabIndex = 1
        Me.CheckBox78.Text = "Monday"
        Me.CheckBox78.UseVisualStyleBackColor = True
        '
        'CheckBox80
        '
        Me.CheckBox80.AutoSize = True
        Me.CheckBox80.Location = New System.Drawing.Point(10, 68)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox80.TabIndex = 2
        Me.CheckBox80.Text = "Tuesday"
        Me.CheckBox80.UseVisualStyleBackColor = True
        '
        'CheckBox82
        '
        Me.CheckBox82.AutoSize = True
        Me.CheckBox82.Location = New System.Drawing.Point(10, 92)
        Me.CheckBox82.Name = "CheckBox82"
        Me.CheckBox82.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox82.TabIndex = 3
        Me.CheckBox82.Text = "Wednesday"
        Me.CheckBox82.UseVisualStyleBackColor = True
        '
        'CheckBox83
        '
        Me.CheckBox83.AutoSize = True
        Me.CheckBox83.Location = New System.Drawing.Point(10, 116)
        Me.CheckBox83.Name = "CheckBox83"
        Me.CheckBox83.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox83.TabIndex = 4
        Me.CheckBox83.Text = "Thursday"
        Me.CheckBox83.UseVisualStyleBackColor = True
        '
        'CheckBox81
        '
        Me.CheckBox81.AutoSize = True
        Me.CheckBox81.Location = New System.Drawing.Point(10, 140)
        Me.CheckBox81.Name = "CheckBox81"
        Me.CheckBox81.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox81.TabIndex = 5
        Me.CheckBox81.Text = "Friday"
        Me.CheckBox81.UseVisualStyleBackColor = True
        '
        'CheckBox79
        '
        Me.CheckBox79.AutoSize = True
        Me.CheckBox79.Location = New System.Drawing.Point(10, 164)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox79.TabIndex = 6
        Me.CheckBox79.Text = "Saturday"
        Me.CheckBox79.UseVisualStyleBackColor = True
        '
        'CheckBox77
        '
        Me.CheckBox77.AutoSize = True
        Me.CheckBox77.Location = New System.Drawing.Point(10, 188)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox77.TabIndex = 7
        Me.CheckBox77.Text = "Sunday"
        Me.CheckBox77.UseVisualStyleBackColor = True
        '
        'CheckBox84
        '
        Me.CheckBox84.AutoSize = True
        Me.CheckBox84.Location = New System.Drawing.Point(10, 216)
        Me.CheckBox84.Name = "CheckBox84"
        Me.CheckBox84.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox84.TabIndex = 8
        Me.CheckBox84.Text = "Stirrer enabled"
        Me.CheckBox84.UseVisualStyleBackColor = True
        '
        'Button101
        '
        Me.Button101.Location = New System.Drawing.Point(10, 250)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(100, 28)
        Me.Button101.TabIndex = 9
        Me.Button101.Text = "Read"
        Me.Button101.UseVisualStyleBackColor = True
        '
        'Button92
        '
        Me.Button92.Location = New System.Drawing.Point(116, 250)
        Me.Button92.Name = "Button92"
        Me.Button92.Size = New System.Drawing.Size(100, 28)
        Me.Button92.TabIndex = 10
        Me.Button92.Text = "Save"
        Me.Button92.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Label314)
        Me.GroupBox34.Controls.Add(Me.CheckBox86)
        Me.GroupBox34.Controls.Add(Me.CheckBox88)
        Me.GroupBox34.Controls.Add(Me.CheckBox90)
        Me.GroupBox34.Controls.Add(Me.CheckBox91)
        Me.GroupBox34.Controls.Add(Me.CheckBox89)
        Me.GroupBox34.Controls.Add(Me.CheckBox87)
        Me.GroupBox34.Controls.Add(Me.CheckBox85)
        Me.GroupBox34.Controls.Add(Me.CheckBox92)
        Me.GroupBox34.Controls.Add(Me.Button102)
        Me.GroupBox34.Controls.Add(Me.Button93)
        Me.GroupBox34.Location = New System.Drawing.Point(724, 22)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(228, 298)
        Me.GroupBox34.TabIndex = 3
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Pump 4"
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(10, 20)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(40, 13)
        Me.Label314.TabIndex = 0
        Me.Label314.Text = "Pump 4"
        '
        'CheckBox86
        '
        Me.CheckBox86.AutoSize = True
        Me.CheckBox86.Location = New System.Drawing.Point(10, 44)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox86.TabIndex = 1
        Me.CheckBox86.Text = "Monday"
        Me.CheckBox86.UseVisualStyleBackColor = True
        '
        'CheckBox88
        '
        Me.CheckBox88.AutoSize = True
        Me.CheckBox88.Location = New System.Drawing.Point(10, 68)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox88.TabIndex = 2
        Me.CheckBox88.Text = "Tuesday"
        Me.CheckBox88.UseVisualStyleBackColor = True
        '
        'CheckBox90
        '
        Me.CheckBox90.AutoSize = True
        Me.CheckBox90.Location = New System.Drawing.Point(10, 92)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox90.TabIndex = 3
        Me.CheckBox90.Text = "Wednesday"
        Me.CheckBox90.UseVisualStyleBackColor = True
        '
        'CheckBox91
        '
        Me.CheckBox91.AutoSize = True
        Me.CheckBox91.Location = New System.Drawing.Point(10, 116)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox91.TabIndex = 4
        Me.CheckBox91.Text = "Thursday"
        Me.CheckBox91.UseVisualStyleBackColor = True
        '
        'CheckBox89
        '
        Me.CheckBox89.AutoSize = True
        Me.CheckBox89.Location = New System.Drawing.Point(10, 140)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox89.TabIndex = 5
        Me.CheckBox89.Text = "Friday"
        Me.CheckBox89.UseVisualStyleBackColor = True
        '
        'CheckBox87
        '
        Me.CheckBox87.AutoSize = True
        Me.CheckBox87.Location = New System.Drawing.Point(10, 164)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox87.TabIndex = 6
        Me.CheckBox87.Text = "Saturday"
        Me.CheckBox87.UseVisualStyleBackColor = True
        '
        'CheckBox85
        '
        Me.CheckBox85.AutoSize = True
        Me.CheckBox85.Location = New System.Drawing.Point(10, 188)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox85.TabIndex = 7
        Me.CheckBox85.Text = "Sunday"
        Me.CheckBox85.UseVisualStyleBackColor = True
        '
        'CheckBox92
        '
        Me.CheckBox92.AutoSize = True
        Me.CheckBox92.Location = New System.Drawing.Point(10, 216)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox92.TabIndex = 8
        Me.CheckBox92.Text = "Stirrer enabled"
        Me.CheckBox92.UseVisualStyleBackColor = True
        '
        'Button102
        '
        Me.Button102.Location = New System.Drawing.Point(10, 250)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(100, 28)
        Me.Button102.TabIndex = 9
        Me.Button102.Text = "Read"
        Me.Button102.UseVisualStyleBackColor = True
        '
        'Button93
        '
        Me.Button93.Location = New System.Drawing.Point(116, 250)
        Me.Button93.Name = "Button93"
        Me.Button93.Size = New System.Drawing.Size(100, 28)
        Me.Button93.TabIndex = 10
        Me.Button93.Text = "Save"
        Me.Button93.UseVisualStyleBackColor = True
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.Label315)
        Me.GroupBox37.Controls.Add(Me.CheckBox94)
        Me.GroupBox37.Controls.Add(Me.CheckBox96)
        Me.GroupBox37.Controls.Add(Me.CheckBox98)
        Me.GroupBox37.Controls.Add(Me.CheckBox99)
        Me.GroupBox37.Controls.Add(Me.CheckBox97)
        Me.GroupBox37.Controls.Add(Me.CheckBox95)
        Me.GroupBox37.Controls.Add(Me.CheckBox93)
        Me.GroupBox37.Controls.Add(Me.CheckBox100)
        Me.GroupBox37.Controls.Add(Me.Button103)
        Me.GroupBox37.Controls.Add(Me.Button94)
        Me.GroupBox37.Location = New System.Drawing.Point(962, 22)
        Me.GroupBox37.Name = "GroupBox37"
        Me.GroupBox37.Size = New System.Drawing.Size(228, 298)
        Me.GroupBox37.TabIndex = 4
        Me.GroupBox37.TabStop = False
        Me.GroupBox37.Text = "Pump 5"
        '
        'Label315
        '
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(10, 20)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(40, 13)
        Me.Label315.TabIndex = 0
        Me.Label315.Text = "Pump 5"
        '
        'CheckBox94
        '
        Me.CheckBox94.AutoSize = True
        Me.CheckBox94.Location = New System.Drawing.Point(10, 44)
        Me.CheckBox94.Name = "CheckBox94"
        Me.CheckBox94.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox94.TabIndex = 1
        Me.CheckBox94.Text = "Monday"
        Me.CheckBox94.UseVisualStyleBackColor = True
        '
        'CheckBox96
        '
        Me.CheckBox96.AutoSize = True
        Me.CheckBox96.Location = New System.Drawing.Point(10, 68)
        Me.CheckBox96.Name = "CheckBox96"
        Me.CheckBox96.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox96.TabIndex = 2
        Me.CheckBox96.Text = "Tuesday"
        Me.CheckBox96.UseVisualStyleBackColor = True
        '
        'CheckBox98
        '
        Me.CheckBox98.AutoSize = True
        Me.CheckBox98.Location = New System.Drawing.Point(10, 92)
        Me.CheckBox98.Name = "CheckBox98"
        Me.CheckBox98.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox98.TabIndex = 3
        Me.CheckBox98.Text = "Wednesday"
        Me.CheckBox98.UseVisualStyleBackColor = True
        '
        'CheckBox99
        '
        Me.CheckBox99.AutoSize = True
        Me.CheckBox99.Location = New System.Drawing.Point(10, 116)
        Me.CheckBox99.Name = "CheckBox99"
        Me.CheckBox99.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox99.TabIndex = 4
        Me.CheckBox99.Text = "Thursday"
        Me.CheckBox99.UseVisualStyleBackColor = True
        '
        'CheckBox97
        '
        Me.CheckBox97.AutoSize = True
        Me.CheckBox97.Location = New System.Drawing.Point(10, 140)
        Me.CheckBox97.Name = "CheckBox97"
        Me.CheckBox97.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox97.TabIndex = 5
        Me.CheckBox97.Text = "Friday"
        Me.CheckBox97.UseVisualStyleBackColor = True
        '
        'CheckBox95
        '
        Me.CheckBox95.AutoSize = True
        Me.CheckBox95.Location = New System.Drawing.Point(10, 164)
        Me.CheckBox95.Name = "CheckBox95"
        Me.CheckBox95.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox95.TabIndex = 6
        Me.CheckBox95.Text = "Saturday"
        Me.CheckBox95.UseVisualStyleBackColor = True
        '
        'CheckBox93
        '
        Me.CheckBox93.AutoSize = True
        Me.CheckBox93.Location = New System.Drawing.Point(10, 188)
        Me.CheckBox93.Name = "CheckBox93"
        Me.CheckBox93.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox93.TabIndex = 7
        Me.CheckBox93.Text = "Sunday"
        Me.CheckBox93.UseVisualStyleBackColor = True
        '
        'CheckBox100
        '
        Me.CheckBox100.AutoSize = True
        Me.CheckBox100.Location = New System.Drawing.Point(10, 216)
        Me.CheckBox100.Name = "CheckBox100"
        Me.CheckBox100.Size = New System.Drawing.Size(112, 17)
        Me.CheckBox100.TabIndex = 8
        Me.CheckBox100.Text = "Stirrer enabled"
        Me.CheckBox100.UseVisualStyleBackColor = True
        '
        'Button103
        '
        Me.Button103.Location = New System.Drawing.Point(10, 250)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(100, 28)
        Me.Button103.TabIndex = 9
        Me.Button103.Text = "Read"
        Me.Button103.UseVisualStyleBackColor = True
        '
        'Button94
        '
        Me.Button94.Location = New System.Drawing.Point(116, 250)
        Me.Button94.Name = "Button94"
        Me.Button94.Size = New System.Drawing.Size(100, 28)
        Me.Button94.TabIndex = 10
        Me.Button94.Text = "Save"
        Me.Button94.UseVisualStyleBackColor = True
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.Label321)
        Me.GroupBox41.Controls.Add(Me.ComboBox42)
        Me.GroupBox41.Controls.Add(Me.Label322)
        Me.GroupBox41.Controls.Add(Me.NumericUpDown41)
        Me.GroupBox41.Controls.Add(Me.Label323)
        Me.GroupBox41.Controls.Add(Me.Button116)
        Me.GroupBox41.Location = New System.Drawing.Point(8, 346)
        Me.GroupBox41.Name = "GroupBox41"
        Me.GroupBox41.Size = New System.Drawing.Size(480, 100)
        Me.GroupBox41.TabIndex = 1
        Me.GroupBox41.TabStop = False
        Me.GroupBox41.Text = "Delay doses"
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(12, 32)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(34, 13)
        Me.Label321.TabIndex = 0
        Me.Label321.Text = "Delay"
        '
        'ComboBox42
        '
        Me.ComboBox42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox42.FormattingEnabled = True
        Me.ComboBox42.Items.AddRange(New Object() {"Pump 1", "Pump 2", "Pump 3", "Pump 4", "Pump 5"})
        Me.ComboBox42.Location = New System.Drawing.Point(60, 28)
        Me.ComboBox42.Name = "ComboBox42"
        Me.ComboBox42.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox42.TabIndex = 1
        '
        'Label322
        '
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(170, 32)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(22, 13)
        Me.Label322.TabIndex = 2
        Me.Label322.Text = "for"
        '
        'NumericUpDown41
        '
        Me.NumericUpDown41.DecimalPlaces = 1
        Me.NumericUpDown41.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericUpDown41.Location = New System.Drawing.Point(200, 28)
        Me.NumericUpDown41.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NumericUpDown41.Name = "NumericUpDown41"
        Me.NumericUpDown41.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown41.TabIndex = 3
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(266, 32)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(10, 13)
        Me.Label323.TabIndex = 4
        Me.Label323.Text = "h"
        '
        'Button116
        '
        Me.Button116.Location = New System.Drawing.Point(300, 24)
        Me.Button116.Name = "Button116"
        Me.Button116.Size = New System.Drawing.Size(100, 28)
        Me.Button116.TabIndex = 5
        Me.Button116.Text = "Set"
        Me.Button116.UseVisualStyleBackColor = True
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.Label344)
        Me.GroupBox44.Controls.Add(Me.ComboBox43)
        Me.GroupBox44.Controls.Add(Me.Label341)
        Me.GroupBox44.Controls.Add(Me.NumericUpDown44)
        Me.GroupBox44.Controls.Add(Me.Label342)
        Me.GroupBox44.Controls.Add(Me.Label165)
        Me.GroupBox44.Controls.Add(Me.ComboBox45)
        Me.GroupBox44.Controls.Add(Me.Button135)
        Me.GroupBox44.Controls.Add(Me.Button133)
        Me.GroupBox44.Controls.Add(Me.Button132)
        Me.GroupBox44.Location = New System.Drawing.Point(498, 346)
        Me.GroupBox44.Name = "GroupBox44"
        Me.GroupBox44.Size = New System.Drawing.Size(560, 220)
        Me.GroupBox44.TabIndex = 2
        Me.GroupBox44.TabStop = False
        Me.GroupBox44.Text = "Magnetic stirrer settings"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(12, 32)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(82, 13)
        Me.Label344.TabIndex = 0
        Me.Label344.Text = "Stirrer model"
        '
        'ComboBox43
        '
        Me.ComboBox43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox43.FormattingEnabled = True
        Me.ComboBox43.Items.AddRange(New Object() {"Model 1", "Model 2"})
        Me.ComboBox43.Location = New System.Drawing.Point(140, 28)
        Me.ComboBox43.Name = "ComboBox43"
        Me.ComboBox43.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox43.TabIndex = 1
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(12, 64)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(82, 13)
        Me.Label341.TabIndex = 2
        Me.Label341.Text = "Stirring time"
        '
        'NumericUpDown44
        '
        Me.NumericUpDown44.Location = New System.Drawing.Point(140, 60)
        Me.NumericUpDown44.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown44.Name = "NumericUpDown44"
        Me.NumericUpDown44.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown44.TabIndex = 3
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.Location = New System.Drawing.Point(226, 64)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(46, 13)
        Me.Label342.TabIndex = 4
        Me.Label342.Text = "seconds"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(12, 96)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(70, 13)
        Me.Label165.TabIndex = 5
        Me.Label165.Text = "Stir method"
        '
        'ComboBox45
        '
        Me.ComboBox45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox45.FormattingEnabled = True
        Me.ComboBox45.Items.AddRange(New Object() {"Mode 0", "Mode 1", "Mode 2", "Mode 3", "Mode 4", "Mode 5", "Mode 6"})
        Me.ComboBox45.Location = New System.Drawing.Point(140, 92)
        Me.ComboBox45.Name = "ComboBox45"
        Me.ComboBox45.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox45.TabIndex = 6
        '
        'Button135
        '
        Me.Button135.Location = New System.Drawing.Point(310, 90)
        Me.Button135.Name = "Button135"
        Me.Button135.Size = New System.Drawing.Size(140, 28)
        Me.Button135.TabIndex = 7
        Me.Button135.Text = "Stir by hand"
        Me.Button135.UseVisualStyleBackColor = True
        '
        'Button133
        '
        Me.Button133.Location = New System.Drawing.Point(12, 140)
        Me.Button133.Name = "Button133"
        Me.Button133.Size = New System.Drawing.Size(100, 28)
        Me.Button133.TabIndex = 8
        Me.Button133.Text = "Read"
        Me.Button133.UseVisualStyleBackColor = True
        '
        'Button132
        '
        Me.Button132.Location = New System.Drawing.Point(122, 140)
        Me.Button132.Name = "Button132"
        Me.Button132.Size = New System.Drawing.Size(100, 28)
        Me.Button132.TabIndex = 9
        Me.Button132.Text = "Save"
        Me.Button132.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label247)
        Me.GroupBox10.Controls.Add(Me.PictureBox29)
        Me.GroupBox10.Controls.Add(Me.Label43)
        Me.GroupBox10.Controls.Add(Me.ComboBox15)
        Me.GroupBox10.Controls.Add(Me.Label246)
        Me.GroupBox10.Controls.Add(Me.PictureBox30)
        Me.GroupBox10.Controls.Add(Me.Label40)
        Me.GroupBox10.Controls.Add(Me.ComboBox16)
        Me.GroupBox10.Controls.Add(Me.Label245)
        Me.GroupBox10.Controls.Add(Me.PictureBox31)
        Me.GroupBox10.Controls.Add(Me.Label14)
        Me.GroupBox10.Controls.Add(Me.ComboBox17)
        Me.GroupBox10.Controls.Add(Me.Label244)
        Me.GroupBox10.Controls.Add(Me.PictureBox32)
        Me.GroupBox10.Controls.Add(Me.Label16)
        Me.GroupBox10.Controls.Add(Me.ComboBox18)
        Me.GroupBox10.Controls.Add(Me.Label243)
        Me.GroupBox10.Controls.Add(Me.PictureBox33)
        Me.GroupBox10.Controls.Add(Me.Label201)
        Me.GroupBox10.Controls.Add(Me.ComboBox19)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(520, 250)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Manual pump control"
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Location = New System.Drawing.Point(12, 36)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(40, 13)
        Me.Label247.TabIndex = 0
        Me.Label247.Text = "Pump 1"
        '
        'PictureBox29
        '
        Me.PictureBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox29.Location = New System.Drawing.Point(160, 24)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(40, 36)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox29.TabIndex = 1
        Me.PictureBox29.TabStop = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(216, 36)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(22, 13)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "Off"
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"Precise", "Moderate", "Fast"})
        Me.ComboBox15.Location = New System.Drawing.Point(280, 32)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox15.TabIndex = 3
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Location = New System.Drawing.Point(12, 80)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(40, 13)
        Me.Label246.TabIndex = 4
        Me.Label246.Text = "Pump 2"
        '
        'PictureBox30
        '
        Me.PictureBox30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox30.Location = New System.Drawing.Point(160, 68)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(40, 36)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox30.TabIndex = 5
        Me.PictureBox30.TabStop = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(216, 80)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(22, 13)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "Off"
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {"Precise", "Moderate", "Fast"})
        Me.ComboBox16.Location = New System.Drawing.Point(280, 76)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox16.TabIndex = 7
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Location = New System.Drawing.Point(12, 124)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(40, 13)
        Me.Label245.TabIndex = 8
        Me.Label245.Text = "Pump 3"
        '
        'PictureBox31
        '
        Me.PictureBox31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox31.Location = New System.Drawing.Point(160, 112)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(40, 36)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox31.TabIndex = 9
        Me.PictureBox31.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(216, 124)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 13)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "Off"
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"Precise", "Moderate", "Fast"})
        Me.ComboBox17.Location = New System.Drawing.Point(280, 120)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox17.TabIndex = 11
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Location = New System.Drawing.Point(12, 168)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(40, 13)
        Me.Label244.TabIndex = 12
        Me.Label244.Text = "Pump 4"
        '
        'PictureBox32
        '
        Me.PictureBox32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox32.Location = New System.Drawing.Point(160, 156)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(40, 36)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox32.TabIndex = 13
        Me.PictureBox32.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(216, 168)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(22, 13)
        Me.Label16.TabIndex = 14
        Me.Label16.Text = "Off"
        '
        'ComboBox18
        '
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox18.FormattingEnabled = True
        Me.ComboBox18.Items.AddRange(New Object() {"Precise", "Moderate", "Fast"})
        Me.ComboBox18.Location = New System.Drawing.Point(280, 164)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox18.TabIndex = 15
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Location = New System.Drawing.Point(12, 212)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(40, 13)
        Me.Label243.TabIndex = 16
        Me.Label243.Text = "Pump 5"
        '
        'PictureBox33
        '
        Me.PictureBox33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox33.Location = New System.Drawing.Point(160, 200)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(40, 36)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox33.TabIndex = 17
        Me.PictureBox33.TabStop = False
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(216, 212)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(22, 13)
        Me.Label201.TabIndex = 18
        Me.Label201.Text = "Off"
        '
        'ComboBox19
        '
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox19.FormattingEnabled = True
        Me.ComboBox19.Items.AddRange(New Object() {"Precise", "Moderate", "Fast"})
        Me.ComboBox19.Location = New System.Drawing.Point(280, 208)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox19.TabIndex = 19
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox41)
        Me.GroupBox1.Controls.Add(Me.ComboBox13)
        Me.GroupBox1.Controls.Add(Me.ComboBox14)
        Me.GroupBox1.Controls.Add(Me.Button37)
        Me.GroupBox1.Controls.Add(Me.Button38)
        Me.GroupBox1.Controls.Add(Me.Label208)
        Me.GroupBox1.Controls.Add(Me.Label210)
        Me.GroupBox1.Controls.Add(Me.Label211)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown49)
        Me.GroupBox1.Controls.Add(Me.Button64)
        Me.GroupBox1.Controls.Add(Me.CheckBox50)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown29)
        Me.GroupBox1.Controls.Add(Me.Button48)
        Me.GroupBox1.Controls.Add(Me.Label84)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown30)
        Me.GroupBox1.Controls.Add(Me.Button42)
        Me.GroupBox1.Controls.Add(Me.Label310)
        Me.GroupBox1.Controls.Add(Me.ComboBox39)
        Me.GroupBox1.Controls.Add(Me.Button89)
        Me.GroupBox1.Location = New System.Drawing.Point(540, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(676, 330)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pump calibration"
        '
        'CheckBox41
        '
        Me.CheckBox41.AutoSize = True
        Me.CheckBox41.Location = New System.Drawing.Point(16, 26)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(118, 17)
        Me.CheckBox41.TabIndex = 0
        Me.CheckBox41.Text = "Calibration mode"
        Me.CheckBox41.UseVisualStyleBackColor = True
        '
        'ComboBox13
        '
        Me.ComboBox13.FormattingEnabled = True
        Me.ComboBox13.Items.AddRange(New Object() {"Pump 1", "Pump 2", "Pump 3", "Pump 4", "Pump 5"})
        Me.ComboBox13.Location = New System.Drawing.Point(16, 56)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox13.TabIndex = 1
        Me.ComboBox13.Text = "Choose pump"
        '
        'ComboBox14
        '
        Me.ComboBox14.FormattingEnabled = True
        Me.ComboBox14.Items.AddRange(New Object() {"10ml"})
        Me.ComboBox14.Location = New System.Drawing.Point(186, 56)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox14.TabIndex = 2
        Me.ComboBox14.Text = "Calibration level"
        '
        'Button37
        '
        Me.Button37.Enabled = False
        Me.Button37.Location = New System.Drawing.Point(16, 88)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(160, 30)
        Me.Button37.TabIndex = 3
        Me.Button37.Text = "Start calibration"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Enabled = False
        Me.Button38.Location = New System.Drawing.Point(186, 88)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(160, 30)
        Me.Button38.TabIndex = 4
        Me.Button38.Text = "Save results"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Label208
        '
        Me.Label208.AutoSize = True
        Me.Label208.Location = New System.Drawing.Point(360, 96)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(22, 13)
        Me.Label208.TabIndex = 5
        Me.Label208.Text = "0.0"
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(16, 136)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(76, 13)
        Me.Label210.TabIndex = 6
        Me.Label210.Text = "Average flow"
        '
        'Label211
        '
        Me.Label211.AutoSize = True
        Me.Label211.Location = New System.Drawing.Point(140, 136)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(10, 13)
        Me.Label211.TabIndex = 7
        Me.Label211.Text = "0"
        '
        'NumericUpDown49
        '
        Me.NumericUpDown49.Location = New System.Drawing.Point(16, 166)
        Me.NumericUpDown49.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown49.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown49.Name = "NumericUpDown49"
        Me.NumericUpDown49.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown49.TabIndex = 8
        Me.NumericUpDown49.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button64
        '
        Me.Button64.Location = New System.Drawing.Point(106, 162)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(160, 28)
        Me.Button64.TabIndex = 9
        Me.Button64.Text = "Read calibration"
        Me.Button64.UseVisualStyleBackColor = True
        '
        'CheckBox50
        '
        Me.CheckBox50.AutoSize = True
        Me.CheckBox50.Location = New System.Drawing.Point(16, 204)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(160, 17)
        Me.CheckBox50.TabIndex = 10
        Me.CheckBox50.Text = "Precise flow adjustment"
        Me.CheckBox50.UseVisualStyleBackColor = True
        '
        'NumericUpDown29
        '
        Me.NumericUpDown29.DecimalPlaces = 2
        Me.NumericUpDown29.Enabled = False
        Me.NumericUpDown29.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown29.Location = New System.Drawing.Point(16, 232)
        Me.NumericUpDown29.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown29.Minimum = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericUpDown29.Name = "NumericUpDown29"
        Me.NumericUpDown29.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown29.TabIndex = 11
        Me.NumericUpDown29.Value = New Decimal(New Integer() {1, 0, 0, 131072})
        '
        'Button48
        '
        Me.Button48.Enabled = False
        Me.Button48.Location = New System.Drawing.Point(106, 228)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(160, 28)
        Me.Button48.TabIndex = 12
        Me.Button48.Text = "Apply dose"
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(16, 276)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(40, 13)
        Me.Label84.TabIndex = 13
        Me.Label84.Text = "Amount"
        '
        'NumericUpDown30
        '
        Me.NumericUpDown30.Location = New System.Drawing.Point(80, 272)
        Me.NumericUpDown30.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown30.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown30.Name = "NumericUpDown30"
        Me.NumericUpDown30.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown30.TabIndex = 14
        Me.NumericUpDown30.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(150, 268)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(160, 28)
        Me.Button42.TabIndex = 15
        Me.Button42.Text = "Check calibration"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Label310
        '
        Me.Label310.AutoSize = True
        Me.Label310.Location = New System.Drawing.Point(360, 136)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(70, 13)
        Me.Label310.TabIndex = 16
        Me.Label310.Text = "Manual dose"
        Me.Label310.Visible = False
        '
        'ComboBox39
        '
        Me.ComboBox39.FormattingEnabled = True
        Me.ComboBox39.Items.AddRange(New Object() {"Pump 1", "Pump 2", "Pump 3", "Pump 4", "Pump 5"})
        Me.ComboBox39.Location = New System.Drawing.Point(360, 160)
        Me.ComboBox39.Name = "ComboBox39"
        Me.ComboBox39.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox39.TabIndex = 17
        Me.ComboBox39.Text = "Choose pump"
        Me.ComboBox39.Visible = False
        '
        'Button89
        '
        Me.Button89.Location = New System.Drawing.Point(510, 158)
        Me.Button89.Name = "Button89"
        Me.Button89.Size = New System.Drawing.Size(100, 28)
        Me.Button89.TabIndex = 18
        Me.Button89.Text = "Start dose"
        Me.Button89.UseVisualStyleBackColor = True
        Me.Button89.Visible = False
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.Label268)
        Me.GroupBox20.Controls.Add(Me.ComboBox38)
        Me.GroupBox20.Controls.Add(Me.Label265)
        Me.GroupBox20.Controls.Add(Me.NumericUpDown38)
        Me.GroupBox20.Controls.Add(Me.Button83)
        Me.GroupBox20.Location = New System.Drawing.Point(8, 266)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(520, 110)
        Me.GroupBox20.TabIndex = 2
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Manual dose"
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(12, 32)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(28, 13)
        Me.Label268.TabIndex = 0
        Me.Label268.Text = "Pump"
        '
        'ComboBox38
        '
        Me.ComboBox38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox38.FormattingEnabled = True
        Me.ComboBox38.Items.AddRange(New Object() {"Pump 1", "Pump 2", "Pump 3", "Pump 4", "Pump 5"})
        Me.ComboBox38.Location = New System.Drawing.Point(110, 28)
        Me.ComboBox38.Name = "ComboBox38"
        Me.ComboBox38.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox38.TabIndex = 1
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(12, 64)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(70, 13)
        Me.Label265.TabIndex = 2
        Me.Label265.Text = "Amount [ml]"
        '
        'NumericUpDown38
        '
        Me.NumericUpDown38.Location = New System.Drawing.Point(110, 60)
        Me.NumericUpDown38.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown38.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown38.Name = "NumericUpDown38"
        Me.NumericUpDown38.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown38.TabIndex = 3
        Me.NumericUpDown38.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Button83
        '
        Me.Button83.Location = New System.Drawing.Point(260, 40)
        Me.Button83.Name = "Button83"
        Me.Button83.Size = New System.Drawing.Size(120, 30)
        Me.Button83.TabIndex = 4
        Me.Button83.Text = "Start dose"
        Me.Button83.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.Label266)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown37)
        Me.GroupBox17.Controls.Add(Me.Label267)
        Me.GroupBox17.Controls.Add(Me.NumericUpDown36)
        Me.GroupBox17.Controls.Add(Me.Button81)
        Me.GroupBox17.Controls.Add(Me.Button82)
        Me.GroupBox17.Location = New System.Drawing.Point(8, 384)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(520, 100)
        Me.GroupBox17.TabIndex = 3
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Registers 1040/1042"
        '
        'Label266
        '
        Me.Label266.AutoSize = True
        Me.Label266.Location = New System.Drawing.Point(12, 32)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(34, 13)
        Me.Label266.TabIndex = 0
        Me.Label266.Text = "Hours"
        '
        'NumericUpDown37
        '
        Me.NumericUpDown37.Location = New System.Drawing.Point(90, 28)
        Me.NumericUpDown37.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown37.Name = "NumericUpDown37"
        Me.NumericUpDown37.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown37.TabIndex = 1
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.Location = New System.Drawing.Point(12, 64)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(46, 13)
        Me.Label267.TabIndex = 2
        Me.Label267.Text = "Minutes"
        '
        'NumericUpDown36
        '
        Me.NumericUpDown36.Location = New System.Drawing.Point(90, 60)
        Me.NumericUpDown36.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown36.Name = "NumericUpDown36"
        Me.NumericUpDown36.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown36.TabIndex = 3
        '
        'Button81
        '
        Me.Button81.Location = New System.Drawing.Point(200, 26)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(100, 28)
        Me.Button81.TabIndex = 4
        Me.Button81.Text = "Write"
        Me.Button81.UseVisualStyleBackColor = True
        '
        'Button82
        '
        Me.Button82.Location = New System.Drawing.Point(200, 60)
        Me.Button82.Name = "Button82"
        Me.Button82.Size = New System.Drawing.Size(100, 28)
        Me.Button82.TabIndex = 5
        Me.Button82.Text = "Read"
        Me.Button82.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.TrackBar3)
        Me.GroupBox16.Controls.Add(Me.TrackBar4)
        Me.GroupBox16.Controls.Add(Me.Label122)
        Me.GroupBox16.Controls.Add(Me.Label124)
        Me.GroupBox16.Controls.Add(Me.Button77)
        Me.GroupBox16.Location = New System.Drawing.Point(540, 346)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(676, 106)
        Me.GroupBox16.TabIndex = 4
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Pump tests"
        '
        'TrackBar3
        '
        Me.TrackBar3.Location = New System.Drawing.Point(12, 40)
        Me.TrackBar3.Maximum = 255
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar3.TabIndex = 0
        '
        'TrackBar4
        '
        Me.TrackBar4.Location = New System.Drawing.Point(230, 40)
        Me.TrackBar4.Maximum = 255
        Me.TrackBar4.Name = "TrackBar4"
        Me.TrackBar4.Size = New System.Drawing.Size(200, 45)
        Me.TrackBar4.TabIndex = 1
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(16, 22)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(52, 13)
        Me.Label122.TabIndex = 2
        Me.Label122.Text = "P1 speed"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(234, 22)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(52, 13)
        Me.Label124.TabIndex = 3
        Me.Label124.Text = "P2 speed"
        '
        'Button77
        '
        Me.Button77.Location = New System.Drawing.Point(450, 40)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(140, 30)
        Me.Button77.TabIndex = 4
        Me.Button77.Text = "Pumps 1+2 on"
        Me.Button77.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(8, 158)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(82, 13)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "Capacity [ml]"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 183)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Liquid left [ml]"
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(8, 208)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(94, 13)
        Me.Label139.TabIndex = 2
        Me.Label139.Text = "Daily dose [ml]"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(8, 233)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(58, 13)
        Me.Label129.TabIndex = 3
        Me.Label129.Text = "Days left"
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(8, 288)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(70, 13)
        Me.Label196.TabIndex = 4
        Me.Label196.Text = "Refill [ml]"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.ComboBox20)
        Me.GroupBox11.Controls.Add(Me.PictureBox1)
        Me.GroupBox11.Controls.Add(Me.Label186)
        Me.GroupBox11.Controls.Add(Me.Label54)
        Me.GroupBox11.Controls.Add(Me.Label144)
        Me.GroupBox11.Controls.Add(Me.Label134)
        Me.GroupBox11.Controls.Add(Me.CheckBox2)
        Me.GroupBox11.Controls.Add(Me.TextBox1)
        Me.GroupBox11.Controls.Add(Me.TextBox15)
        Me.GroupBox11.Controls.Add(Me.Button4)
        Me.GroupBox11.Location = New System.Drawing.Point(124, 8)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(192, 345)
        Me.GroupBox11.TabIndex = 5
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Pump 1"
        '
        'ComboBox20
        '
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox20.Enabled = False
        Me.ComboBox20.FormattingEnabled = True
        Me.ComboBox20.Items.AddRange(New Object() {"Liquid 0", "Liquid 1", "Liquid 2", "Liquid 3", "Liquid 4", "Liquid 5", "Liquid 6", "Liquid 7", "Liquid 8", "Liquid 9"})
        Me.ComboBox20.Location = New System.Drawing.Point(10, 22)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox20.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(60, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(70, 90)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(60, 150)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(10, 13)
        Me.Label186.TabIndex = 2
        Me.Label186.Text = "0"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(60, 175)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(10, 13)
        Me.Label54.TabIndex = 3
        Me.Label54.Text = "0"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(60, 200)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(10, 13)
        Me.Label144.TabIndex = 4
        Me.Label144.Text = "0"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(60, 225)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(10, 13)
        Me.Label134.TabIndex = 5
        Me.Label134.Text = "0"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(10, 255)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox2.TabIndex = 6
        Me.CheckBox2.Text = "Unlock"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(10, 280)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(90, 20)
        Me.TextBox1.TabIndex = 7
        '
        'TextBox15
        '
        Me.TextBox15.Enabled = False
        Me.TextBox15.Location = New System.Drawing.Point(106, 280)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(40, 20)
        Me.TextBox15.TabIndex = 8
        Me.TextBox15.Text = "ml"
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Location = New System.Drawing.Point(10, 310)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(170, 28)
        Me.Button4.TabIndex = 9
        Me.Button4.Text = "Refill"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.ComboBox21)
        Me.GroupBox9.Controls.Add(Me.PictureBox2)
        Me.GroupBox9.Controls.Add(Me.Label192)
        Me.GroupBox9.Controls.Add(Me.Label55)
        Me.GroupBox9.Controls.Add(Me.Label145)
        Me.GroupBox9.Controls.Add(Me.Label135)
        Me.GroupBox9.Controls.Add(Me.CheckBox7)
        Me.GroupBox9.Controls.Add(Me.TextBox2)
        Me.GroupBox9.Controls.Add(Me.TextBox16)
        Me.GroupBox9.Controls.Add(Me.Button17)
        Me.GroupBox9.Location = New System.Drawing.Point(324, 8)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(192, 345)
        Me.GroupBox9.TabIndex = 6
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Pump 2"
        '
        'ComboBox21
        '
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox21.Enabled = False
        Me.ComboBox21.FormattingEnabled = True
        Me.ComboBox21.Items.AddRange(New Object() {"Liquid 0", "Liquid 1", "Liquid 2", "Liquid 3", "Liquid 4", "Liquid 5", "Liquid 6", "Liquid 7", "Liquid 8", "Liquid 9"})
        Me.ComboBox21.Location = New System.Drawing.Point(10, 22)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox21.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(60, 50)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(70, 90)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(60, 150)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(10, 13)
        Me.Label192.TabIndex = 2
        Me.Label192.Text = "0"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(60, 175)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(10, 13)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = "0"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(60, 200)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(10, 13)
        Me.Label145.TabIndex = 4
        Me.Label145.Text = "0"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(60, 225)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(10, 13)
        Me.Label135.TabIndex = 5
        Me.Label135.Text = "0"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(10, 255)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox7.TabIndex = 6
        Me.CheckBox7.Text = "Unlock"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(10, 280)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(90, 20)
        Me.TextBox2.TabIndex = 7
        '
        'TextBox16
        '
        Me.TextBox16.Enabled = False
        Me.TextBox16.Location = New System.Drawing.Point(106, 280)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(40, 20)
        Me.TextBox16.TabIndex = 8
        Me.TextBox16.Text = "ml"
        '
        'Button17
        '
        Me.Button17.Enabled = False
        Me.Button17.Location = New System.Drawing.Point(10, 310)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(170, 28)
        Me.Button17.TabIndex = 9
        Me.Button17.Text = "Refill"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ComboBox22)
        Me.GroupBox5.Controls.Add(Me.PictureBox7)
        Me.GroupBox5.Controls.Add(Me.Label193)
        Me.GroupBox5.Controls.Add(Me.Label91)
        Me.GroupBox5.Controls.Add(Me.Label146)
        Me.GroupBox5.Controls.Add(Me.Label136)
        Me.GroupBox5.Controls.Add(Me.CheckBox9)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.TextBox17)
        Me.GroupBox5.Controls.Add(Me.Button27)
        Me.GroupBox5.Location = New System.Drawing.Point(524, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(192, 345)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Pump 3"
        '
        'ComboBox22
        '
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox22.Enabled = False
        Me.ComboBox22.FormattingEnabled = True
        Me.ComboBox22.Items.AddRange(New Object() {"Liquid 0", "Liquid 1", "Liquid 2", "Liquid 3", "Liquid 4", "Liquid 5", "Liquid 6", "Liquid 7", "Liquid 8", "Liquid 9"})
        Me.ComboBox22.Location = New System.Drawing.Point(10, 22)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox22.TabIndex = 0
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.Location = New System.Drawing.Point(60, 50)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(70, 90)
        Me.PictureBox7.TabIndex = 1
        Me.PictureBox7.TabStop = False
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(60, 150)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(10, 13)
        Me.Label193.TabIndex = 2
        Me.Label193.Text = "0"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(60, 175)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(10, 13)
        Me.Label91.TabIndex = 3
        Me.Label91.Text = "0"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(60, 200)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(10, 13)
        Me.Label146.TabIndex = 4
        Me.Label146.Text = "0"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(60, 225)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(10, 13)
        Me.Label136.TabIndex = 5
        Me.Label136.Text = "0"
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(10, 255)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox9.TabIndex = 6
        Me.CheckBox9.Text = "Unlock"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(10, 280)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(90, 20)
        Me.TextBox3.TabIndex = 7
        '
        'TextBox17
        '
        Me.TextBox17.Enabled = False
        Me.TextBox17.Location = New System.Drawing.Point(106, 280)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(40, 20)
        Me.TextBox17.TabIndex = 8
        Me.TextBox17.Text = "ml"
        '
        'Button27
        '
        Me.Button27.Enabled = False
        Me.Button27.Location = New System.Drawing.Point(10, 310)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(170, 28)
        Me.Button27.TabIndex = 9
        Me.Button27.Text = "Refill"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox23)
        Me.GroupBox3.Controls.Add(Me.PictureBox19)
        Me.GroupBox3.Controls.Add(Me.Label194)
        Me.GroupBox3.Controls.Add(Me.Label92)
        Me.GroupBox3.Controls.Add(Me.Label147)
        Me.GroupBox3.Controls.Add(Me.Label137)
        Me.GroupBox3.Controls.Add(Me.CheckBox31)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Controls.Add(Me.TextBox18)
        Me.GroupBox3.Controls.Add(Me.Button31)
        Me.GroupBox3.Location = New System.Drawing.Point(724, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(192, 345)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Pump 4"
        '
        'ComboBox23
        '
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox23.Enabled = False
        Me.ComboBox23.FormattingEnabled = True
        Me.ComboBox23.Items.AddRange(New Object() {"Liquid 0", "Liquid 1", "Liquid 2", "Liquid 3", "Liquid 4", "Liquid 5", "Liquid 6", "Liquid 7", "Liquid 8", "Liquid 9"})
        Me.ComboBox23.Location = New System.Drawing.Point(10, 22)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox23.TabIndex = 0
        '
        'PictureBox19
        '
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox19.Location = New System.Drawing.Point(60, 50)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(70, 90)
        Me.PictureBox19.TabIndex = 1
        Me.PictureBox19.TabStop = False
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Location = New System.Drawing.Point(60, 150)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(10, 13)
        Me.Label194.TabIndex = 2
        Me.Label194.Text = "0"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(60, 175)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(10, 13)
        Me.Label92.TabIndex = 3
        Me.Label92.Text = "0"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(60, 200)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(10, 13)
        Me.Label147.TabIndex = 4
        Me.Label147.Text = "0"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(60, 225)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(10, 13)
        Me.Label137.TabIndex = 5
        Me.Label137.Text = "0"
        '
        'CheckBox31
        '
        Me.CheckBox31.AutoSize = True
        Me.CheckBox31.Location = New System.Drawing.Point(10, 255)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox31.TabIndex = 6
        Me.CheckBox31.Text = "Unlock"
        Me.CheckBox31.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(10, 280)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(90, 20)
        Me.TextBox4.TabIndex = 7
        '
        'TextBox18
        '
        Me.TextBox18.Enabled = False
        Me.TextBox18.Location = New System.Drawing.Point(106, 280)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(40, 20)
        Me.TextBox18.TabIndex = 8
        Me.TextBox18.Text = "ml"
        '
        'Button31
        '
        Me.Button31.Enabled = False
        Me.Button31.Location = New System.Drawing.Point(10, 310)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(170, 28)
        Me.Button31.TabIndex = 9
        Me.Button31.Text = "Refill"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox24)
        Me.GroupBox2.Controls.Add(Me.PictureBox20)
        Me.GroupBox2.Controls.Add(Me.Label195)
        Me.GroupBox2.Controls.Add(Me.Label123)
        Me.GroupBox2.Controls.Add(Me.Label148)
        Me.GroupBox2.Controls.Add(Me.Label138)
        Me.GroupBox2.Controls.Add(Me.CheckBox37)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Controls.Add(Me.TextBox19)
        Me.GroupBox2.Controls.Add(Me.Button33)
        Me.GroupBox2.Location = New System.Drawing.Point(924, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 345)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pump 5"
        '
        'ComboBox24
        '
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox24.Enabled = False
        Me.ComboBox24.FormattingEnabled = True
        Me.ComboBox24.Items.AddRange(New Object() {"Liquid 0", "Liquid 1", "Liquid 2", "Liquid 3", "Liquid 4", "Liquid 5", "Liquid 6", "Liquid 7", "Liquid 8", "Liquid 9"})
        Me.ComboBox24.Location = New System.Drawing.Point(10, 22)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox24.TabIndex = 0
        '
        'PictureBox20
        '
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox20.Location = New System.Drawing.Point(60, 50)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(70, 90)
        Me.PictureBox20.TabIndex = 1
        Me.PictureBox20.TabStop = False
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Location = New System.Drawing.Point(60, 150)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(10, 13)
        Me.Label195.TabIndex = 2
        Me.Label195.Text = "0"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(60, 175)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(10, 13)
        Me.Label123.TabIndex = 3
        Me.Label123.Text = "0"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(60, 200)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(10, 13)
        Me.Label148.TabIndex = 4
        Me.Label148.Text = "0"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(60, 225)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(10, 13)
        Me.Label138.TabIndex = 5
        Me.Label138.Text = "0"
        '
        'CheckBox37
        '
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.Location = New System.Drawing.Point(10, 255)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox37.TabIndex = 6
        Me.CheckBox37.Text = "Unlock"
        Me.CheckBox37.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Enabled = False
        Me.TextBox8.Location = New System.Drawing.Point(10, 280)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(90, 20)
        Me.TextBox8.TabIndex = 7
        '
        'TextBox19
        '
        Me.TextBox19.Enabled = False
        Me.TextBox19.Location = New System.Drawing.Point(106, 280)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(40, 20)
        Me.TextBox19.TabIndex = 8
        Me.TextBox19.Text = "ml"
        '
        'Button33
        '
        Me.Button33.Enabled = False
        Me.Button33.Location = New System.Drawing.Point(10, 310)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(170, 28)
        Me.Button33.TabIndex = 9
        Me.Button33.Text = "Refill"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'CheckBox46
        '
        Me.CheckBox46.AutoSize = True
        Me.CheckBox46.Location = New System.Drawing.Point(124, 360)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(124, 17)
        Me.CheckBox46.TabIndex = 10
        Me.CheckBox46.Text = "Edit liquid names"
        Me.CheckBox46.UseVisualStyleBackColor = True
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.ComboBox40)
        Me.GroupBox39.Controls.Add(Me.TextBox12)
        Me.GroupBox39.Controls.Add(Me.Button105)
        Me.GroupBox39.Location = New System.Drawing.Point(124, 390)
        Me.GroupBox39.Name = "GroupBox39"
        Me.GroupBox39.Size = New System.Drawing.Size(480, 120)
        Me.GroupBox39.TabIndex = 11
        Me.GroupBox39.TabStop = False
        Me.GroupBox39.Text = "Personalized liquid"
        '
        'ComboBox40
        '
        Me.ComboBox40.FormattingEnabled = True
        Me.ComboBox40.Items.AddRange(New Object() {"Pump 1", "Pump 2", "Pump 3", "Pump 4", "Pump 5"})
        Me.ComboBox40.Location = New System.Drawing.Point(12, 30)
        Me.ComboBox40.Name = "ComboBox40"
        Me.ComboBox40.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox40.TabIndex = 0
        Me.ComboBox40.Text = "Choose pump"
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(162, 30)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(200, 20)
        Me.TextBox12.TabIndex = 1
        '
        'Button105
        '
        Me.Button105.Location = New System.Drawing.Point(370, 26)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(100, 28)
        Me.Button105.TabIndex = 2
        Me.Button105.Text = "Set"
        Me.Button105.UseVisualStyleBackColor = True
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.CheckBox48)
        Me.GroupBox45.Controls.Add(Me.NumericUpDown28)
        Me.GroupBox45.Controls.Add(Me.Button41)
        Me.GroupBox45.Location = New System.Drawing.Point(614, 390)
        Me.GroupBox45.Name = "GroupBox45"
        Me.GroupBox45.Size = New System.Drawing.Size(480, 120)
        Me.GroupBox45.TabIndex = 12
        Me.GroupBox45.TabStop = False
        Me.GroupBox45.Text = "Liquid low level alarm"
        '
        'CheckBox48
        '
        Me.CheckBox48.AutoSize = True
        Me.CheckBox48.Location = New System.Drawing.Point(12, 32)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox48.TabIndex = 0
        Me.CheckBox48.Text = "Alarm on"
        Me.CheckBox48.UseVisualStyleBackColor = True
        '
        'NumericUpDown28
        '
        Me.NumericUpDown28.Location = New System.Drawing.Point(160, 30)
        Me.NumericUpDown28.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown28.Name = "NumericUpDown28"
        Me.NumericUpDown28.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown28.TabIndex = 1
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(260, 26)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(100, 28)
        Me.Button41.TabIndex = 2
        Me.Button41.Text = "Set"
        Me.Button41.UseVisualStyleBackColor = True
        '
        'VGroupBox6
        '
        Me.VGroupBox6.Controls.Add(Me.CheckBox1)
        Me.VGroupBox6.Controls.Add(Me.Label85)
        Me.VGroupBox6.Controls.Add(Me.NumericUpDown25)
        Me.VGroupBox6.Controls.Add(Me.Label317)
        Me.VGroupBox6.Controls.Add(Me.NumericUpDown40)
        Me.VGroupBox6.Controls.Add(Me.CheckBox49)
        Me.VGroupBox6.Controls.Add(Me.CheckBox52)
        Me.VGroupBox6.Controls.Add(Me.CheckBox42)
        Me.VGroupBox6.Controls.Add(Me.CheckBox44)
        Me.VGroupBox6.Controls.Add(Me.CheckBox43)
        Me.VGroupBox6.Controls.Add(Me.Label324)
        Me.VGroupBox6.Controls.Add(Me.DateTimePicker35)
        Me.VGroupBox6.Controls.Add(Me.DateTimePicker34)
        Me.VGroupBox6.Controls.Add(Me.ComboBox7)
        Me.VGroupBox6.Controls.Add(Me.Button32)
        Me.VGroupBox6.Controls.Add(Me.Button12)
        Me.VGroupBox6.Controls.Add(Me.Label261)
        Me.VGroupBox6.Controls.Add(Me.ComboBox32)
        Me.VGroupBox6.Controls.Add(Me.Label262)
        Me.VGroupBox6.Controls.Add(Me.DateTimePicker11)
        Me.VGroupBox6.Controls.Add(Me.DateTimePicker29)
        Me.VGroupBox6.Controls.Add(Me.Button117)
        Me.VGroupBox6.Controls.Add(Me.Button15)
        Me.VGroupBox6.Location = New System.Drawing.Point(8, 8)
        Me.VGroupBox6.Name = "VGroupBox6"
        Me.VGroupBox6.Size = New System.Drawing.Size(600, 560)
        Me.VGroupBox6.TabIndex = 0
        Me.VGroupBox6.TabStop = False
        Me.VGroupBox6.Text = "Auto top-off system"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(16, 28)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(88, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "ATO enabled"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(16, 62)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(70, 13)
        Me.Label85.TabIndex = 1
        Me.Label85.Text = "Refill time"
        '
        'NumericUpDown25
        '
        Me.NumericUpDown25.Location = New System.Drawing.Point(200, 58)
        Me.NumericUpDown25.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown25.Name = "NumericUpDown25"
        Me.NumericUpDown25.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown25.TabIndex = 2
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.Location = New System.Drawing.Point(16, 94)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(58, 13)
        Me.Label317.TabIndex = 3
        Me.Label317.Text = "ATO delay"
        '
        'NumericUpDown40
        '
        Me.NumericUpDown40.Location = New System.Drawing.Point(200, 90)
        Me.NumericUpDown40.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown40.Name = "NumericUpDown40"
        Me.NumericUpDown40.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown40.TabIndex = 4
        '
        'CheckBox49
        '
        Me.CheckBox49.AutoSize = True
        Me.CheckBox49.Location = New System.Drawing.Point(16, 124)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(106, 17)
        Me.CheckBox49.TabIndex = 5
        Me.CheckBox49.Text = "Optical sensor"
        Me.CheckBox49.UseVisualStyleBackColor = True
        '
        'CheckBox52
        '
        Me.CheckBox52.AutoSize = True
        Me.CheckBox52.Location = New System.Drawing.Point(16, 150)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox52.TabIndex = 6
        Me.CheckBox52.Text = "Upper sensor"
        Me.CheckBox52.UseVisualStyleBackColor = True
        '
        'CheckBox42
        '
        Me.CheckBox42.AutoSize = True
        Me.CheckBox42.Location = New System.Drawing.Point(16, 176)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(88, 17)
        Me.CheckBox42.TabIndex = 7
        Me.CheckBox42.Text = "Sound alarm"
        Me.CheckBox42.UseVisualStyleBackColor = True
        '
        'CheckBox44
        '
        Me.CheckBox44.AutoSize = True
        Me.CheckBox44.Location = New System.Drawing.Point(16, 202)
        Me.CheckBox44.Name = "CheckBox44"
        Me.CheckBox44.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox44.TabIndex = 8
        Me.CheckBox44.Text = "Short beep"
        Me.CheckBox44.UseVisualStyleBackColor = True
        '
        'CheckBox43
        '
        Me.CheckBox43.AutoSize = True
        Me.CheckBox43.Location = New System.Drawing.Point(16, 228)
        Me.CheckBox43.Name = "CheckBox43"
        Me.CheckBox43.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox43.TabIndex = 9
        Me.CheckBox43.Text = "Unsuccessful alarm"
        Me.CheckBox43.UseVisualStyleBackColor = True
        '
        'Label324
        '
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(16, 262)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(106, 13)
        Me.Label324.TabIndex = 10
        Me.Label324.Text = "Active alarm time"
        '
        'DateTimePicker35
        '
        Me.DateTimePicker35.CustomFormat = "HH:mm"
        Me.DateTimePicker35.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker35.Location = New System.Drawing.Point(200, 258)
        Me.DateTimePicker35.Name = "DateTimePicker35"
        Me.DateTimePicker35.ShowUpDown = True
        Me.DateTimePicker35.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker35.TabIndex = 11
        '
        'DateTimePicker34
        '
        Me.DateTimePicker34.CustomFormat = "HH:mm"
        Me.DateTimePicker34.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker34.Location = New System.Drawing.Point(280, 258)
        Me.DateTimePicker34.Name = "DateTimePicker34"
        Me.DateTimePicker34.ShowUpDown = True
        Me.DateTimePicker34.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker34.TabIndex = 12
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"Alarm type 1", "Alarm type 2", "Alarm type 3", "Alarm type 4", "Alarm type 5"})
        Me.ComboBox7.Location = New System.Drawing.Point(16, 296)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox7.TabIndex = 13
        Me.ComboBox7.Text = "Alarm type"
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(200, 292)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(120, 28)
        Me.Button32.TabIndex = 14
        Me.Button32.Text = "Test alarm"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(16, 330)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(160, 28)
        Me.Button12.TabIndex = 15
        Me.Button12.Text = "Reset ATO alarm"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Location = New System.Drawing.Point(16, 372)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(76, 13)
        Me.Label261.TabIndex = 16
        Me.Label261.Text = "Turn off ATO"
        '
        'ComboBox32
        '
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox32.FormattingEnabled = True
        Me.ComboBox32.Items.AddRange(New Object() {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday", "Disabled"})
        Me.ComboBox32.Location = New System.Drawing.Point(200, 368)
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox32.TabIndex = 17
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(16, 404)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(94, 13)
        Me.Label262.TabIndex = 18
        Me.Label262.Text = "in time between"
        '
        'DateTimePicker11
        '
        Me.DateTimePicker11.CustomFormat = "HH:mm"
        Me.DateTimePicker11.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker11.Location = New System.Drawing.Point(200, 400)
        Me.DateTimePicker11.Name = "DateTimePicker11"
        Me.DateTimePicker11.ShowUpDown = True
        Me.DateTimePicker11.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker11.TabIndex = 19
        '
        'DateTimePicker29
        '
        Me.DateTimePicker29.CustomFormat = "HH:mm"
        Me.DateTimePicker29.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker29.Location = New System.Drawing.Point(280, 400)
        Me.DateTimePicker29.Name = "DateTimePicker29"
        Me.DateTimePicker29.ShowUpDown = True
        Me.DateTimePicker29.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker29.TabIndex = 20
        '
        'Button117
        '
        Me.Button117.Location = New System.Drawing.Point(16, 450)
        Me.Button117.Name = "Button117"
        Me.Button117.Size = New System.Drawing.Size(160, 30)
        Me.Button117.TabIndex = 21
        Me.Button117.Text = "Read settings"
        Me.Button117.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(186, 450)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(160, 30)
        Me.Button15.TabIndex = 22
        Me.Button15.Text = "Save settings"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'VGroupBox7
        '
        Me.VGroupBox7.Controls.Add(Me.Button13)
        Me.VGroupBox7.Controls.Add(Me.Label32)
        Me.VGroupBox7.Controls.Add(Me.VTrackBar2)
        Me.VGroupBox7.Location = New System.Drawing.Point(618, 8)
        Me.VGroupBox7.Name = "VGroupBox7"
        Me.VGroupBox7.Size = New System.Drawing.Size(598, 140)
        Me.VGroupBox7.TabIndex = 1
        Me.VGroupBox7.TabStop = False
        Me.VGroupBox7.Text = "DC pump control"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(16, 28)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(160, 30)
        Me.Button13.TabIndex = 0
        Me.Button13.Text = "Manual turn on"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(16, 76)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 13)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "Pump power"
        '
        'VTrackBar2
        '
        Me.VTrackBar2.Enabled = False
        Me.VTrackBar2.Location = New System.Drawing.Point(120, 70)
        Me.VTrackBar2.Maximum = 255
        Me.VTrackBar2.Name = "VTrackBar2"
        Me.VTrackBar2.Size = New System.Drawing.Size(300, 45)
        Me.VTrackBar2.TabIndex = 2
        '
        'VGroupBox8
        '
        Me.VGroupBox8.Controls.Add(Me.ComboBox31)
        Me.VGroupBox8.Controls.Add(Me.Label88)
        Me.VGroupBox8.Controls.Add(Me.NumericUpDown26)
        Me.VGroupBox8.Controls.Add(Me.Label120)
        Me.VGroupBox8.Controls.Add(Me.NumericUpDown27)
        Me.VGroupBox8.Controls.Add(Me.CheckBox47)
        Me.VGroupBox8.Controls.Add(Me.Button43)
        Me.VGroupBox8.Controls.Add(Me.Button44)
        Me.VGroupBox8.Controls.Add(Me.CheckBox101)
        Me.VGroupBox8.Controls.Add(Me.Label338)
        Me.VGroupBox8.Controls.Add(Me.NumericUpDown43)
        Me.VGroupBox8.Controls.Add(Me.Label339)
        Me.VGroupBox8.Controls.Add(Me.VTrackBar1)
        Me.VGroupBox8.Controls.Add(Me.Button47)
        Me.VGroupBox8.Location = New System.Drawing.Point(618, 156)
        Me.VGroupBox8.Name = "VGroupBox8"
        Me.VGroupBox8.Size = New System.Drawing.Size(598, 400)
        Me.VGroupBox8.TabIndex = 2
        Me.VGroupBox8.TabStop = False
        Me.VGroupBox8.Text = "Temperature sensor"
        '
        'ComboBox31
        '
        Me.ComboBox31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox31.FormattingEnabled = True
        Me.ComboBox31.Items.AddRange(New Object() {"°C (Celsius)", "°F (Fahrenheit)"})
        Me.ComboBox31.Location = New System.Drawing.Point(16, 28)
        Me.ComboBox31.Name = "ComboBox31"
        Me.ComboBox31.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox31.TabIndex = 0
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(16, 66)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(52, 13)
        Me.Label88.TabIndex = 1
        Me.Label88.Text = "Low temp"
        '
        'NumericUpDown26
        '
        Me.NumericUpDown26.DecimalPlaces = 1
        Me.NumericUpDown26.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown26.Location = New System.Drawing.Point(140, 62)
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown26.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown26.TabIndex = 2
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(16, 98)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(58, 13)
        Me.Label120.TabIndex = 3
        Me.Label120.Text = "High temp"
        '
        'NumericUpDown27
        '
        Me.NumericUpDown27.DecimalPlaces = 1
        Me.NumericUpDown27.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown27.Location = New System.Drawing.Point(140, 94)
        Me.NumericUpDown27.Maximum = New Decimal(New Integer() {65535, 0, 0, 65536})
        Me.NumericUpDown27.Name = "NumericUpDown27"
        Me.NumericUpDown27.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown27.TabIndex = 4
        '
        'CheckBox47
        '
        Me.CheckBox47.AutoSize = True
        Me.CheckBox47.Location = New System.Drawing.Point(16, 128)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(124, 17)
        Me.CheckBox47.TabIndex = 5
        Me.CheckBox47.Text = "Temperature alarm"
        Me.CheckBox47.UseVisualStyleBackColor = True
        '
        'Button43
        '
        Me.Button43.Location = New System.Drawing.Point(16, 158)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(140, 28)
        Me.Button43.TabIndex = 6
        Me.Button43.Text = "Reset high temp"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(166, 158)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(140, 28)
        Me.Button44.TabIndex = 7
        Me.Button44.Text = "Reset low temp"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'CheckBox101
        '
        Me.CheckBox101.AutoSize = True
        Me.CheckBox101.Location = New System.Drawing.Point(16, 204)
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.Size = New System.Drawing.Size(142, 17)
        Me.CheckBox101.TabIndex = 8
        Me.CheckBox101.Text = "Cool breeze start on"
        Me.CheckBox101.UseVisualStyleBackColor = True
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(16, 238)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(64, 13)
        Me.Label338.TabIndex = 9
        Me.Label338.Text = "Start temp"
        '
        'NumericUpDown43
        '
        Me.NumericUpDown43.DecimalPlaces = 1
        Me.NumericUpDown43.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown43.Location = New System.Drawing.Point(140, 234)
        Me.NumericUpDown43.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown43.Name = "NumericUpDown43"
        Me.NumericUpDown43.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown43.TabIndex = 10
        '
        'Label339
        '
        Me.Label339.AutoSize = True
        Me.Label339.Location = New System.Drawing.Point(16, 276)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(58, 13)
        Me.Label339.TabIndex = 11
        Me.Label339.Text = "Fan speed"
        '
        'VTrackBar1
        '
        Me.VTrackBar1.Location = New System.Drawing.Point(140, 270)
        Me.VTrackBar1.Maximum = 255
        Me.VTrackBar1.Name = "VTrackBar1"
        Me.VTrackBar1.Size = New System.Drawing.Size(300, 45)
        Me.VTrackBar1.TabIndex = 12
        '
        'Button47
        '
        Me.Button47.Location = New System.Drawing.Point(16, 340)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(160, 30)
        Me.Button47.TabIndex = 13
        Me.Button47.Text = "Save settings"
        Me.Button47.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.NumericUpDown31)
        Me.GroupBox15.Controls.Add(Me.NumericUpDown32)
        Me.GroupBox15.Controls.Add(Me.Label133)
        Me.GroupBox15.Controls.Add(Me.Label143)
        Me.GroupBox15.Controls.Add(Me.Label184)
        Me.GroupBox15.Controls.Add(Me.Label185)
        Me.GroupBox15.Controls.Add(Me.Label231)
        Me.GroupBox15.Controls.Add(Me.Label232)
        Me.GroupBox15.Controls.Add(Me.Label225)
        Me.GroupBox15.Controls.Add(Me.Label226)
        Me.GroupBox15.Controls.Add(Me.Label227)
        Me.GroupBox15.Controls.Add(Me.Label228)
        Me.GroupBox15.Controls.Add(Me.Label229)
        Me.GroupBox15.Controls.Add(Me.Label230)
        Me.GroupBox15.Controls.Add(Me.Label239)
        Me.GroupBox15.Controls.Add(Me.Label240)
        Me.GroupBox15.Controls.Add(Me.Label234)
        Me.GroupBox15.Controls.Add(Me.Label236)
        Me.GroupBox15.Controls.Add(Me.Label241)
        Me.GroupBox15.Controls.Add(Me.Label235)
        Me.GroupBox15.Controls.Add(Me.Label237)
        Me.GroupBox15.Controls.Add(Me.Label242)
        Me.GroupBox15.Controls.Add(Me.CheckBox51)
        Me.GroupBox15.Controls.Add(Me.CheckBox67)
        Me.GroupBox15.Controls.Add(Me.CheckBox102)
        Me.GroupBox15.Controls.Add(Me.Button66)
        Me.GroupBox15.Controls.Add(Me.Button67)
        Me.GroupBox15.Controls.Add(Me.Label248)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(600, 560)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Automatic water change"
        '
        'NumericUpDown31
        '
        Me.NumericUpDown31.Location = New System.Drawing.Point(260, 28)
        Me.NumericUpDown31.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown31.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown31.Name = "NumericUpDown31"
        Me.NumericUpDown31.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown31.TabIndex = 0
        Me.NumericUpDown31.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericUpDown32
        '
        Me.NumericUpDown32.Location = New System.Drawing.Point(260, 58)
        Me.NumericUpDown32.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.NumericUpDown32.Name = "NumericUpDown32"
        Me.NumericUpDown32.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown32.TabIndex = 1
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(16, 32)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(130, 13)
        Me.Label133.TabIndex = 2
        Me.Label133.Text = "Aquarium water volume"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(370, 32)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(40, 13)
        Me.Label143.TabIndex = 3
        Me.Label143.Text = "liters"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(16, 62)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(118, 13)
        Me.Label184.TabIndex = 4
        Me.Label184.Text = "Weekly water change"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(370, 62)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(40, 13)
        Me.Label185.TabIndex = 5
        Me.Label185.Text = "liters"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(16, 92)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(130, 13)
        Me.Label231.TabIndex = 6
        Me.Label231.Text = "Weekly water change %"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(260, 92)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(10, 13)
        Me.Label232.TabIndex = 7
        Me.Label232.Text = "0"
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Location = New System.Drawing.Point(16, 122)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(112, 13)
        Me.Label225.TabIndex = 8
        Me.Label225.Text = "Daily water change"
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Location = New System.Drawing.Point(260, 122)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(10, 13)
        Me.Label226.TabIndex = 9
        Me.Label226.Text = "0"
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Location = New System.Drawing.Point(370, 122)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(40, 13)
        Me.Label227.TabIndex = 10
        Me.Label227.Text = "liters"
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Location = New System.Drawing.Point(16, 152)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(118, 13)
        Me.Label228.TabIndex = 11
        Me.Label228.Text = "Single water change"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(260, 152)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(28, 13)
        Me.Label229.TabIndex = 12
        Me.Label229.Text = "0.00"
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(370, 152)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(40, 13)
        Me.Label230.TabIndex = 13
        Me.Label230.Text = "liters"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(16, 182)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(112, 13)
        Me.Label239.TabIndex = 14
        Me.Label239.Text = "Single change [ml]"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(260, 182)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(10, 13)
        Me.Label240.TabIndex = 15
        Me.Label240.Text = "0"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(16, 212)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(124, 13)
        Me.Label234.TabIndex = 16
        Me.Label234.Text = "Pump 4 - waste water"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(260, 212)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(10, 13)
        Me.Label236.TabIndex = 17
        Me.Label236.Text = "0"
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(370, 212)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(10, 13)
        Me.Label241.TabIndex = 18
        Me.Label241.Text = "0"
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(16, 242)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(124, 13)
        Me.Label235.TabIndex = 19
        Me.Label235.Text = "Pump 5 - fresh water"
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(260, 242)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(10, 13)
        Me.Label237.TabIndex = 20
        Me.Label237.Text = "0"
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Location = New System.Drawing.Point(370, 242)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(10, 13)
        Me.Label242.TabIndex = 21
        Me.Label242.Text = "0"
        '
        'CheckBox51
        '
        Me.CheckBox51.AutoSize = True
        Me.CheckBox51.Location = New System.Drawing.Point(16, 280)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(148, 17)
        Me.CheckBox51.TabIndex = 22
        Me.CheckBox51.Text = "AWC with dosing pumps"
        Me.CheckBox51.UseVisualStyleBackColor = True
        '
        'CheckBox67
        '
        Me.CheckBox67.AutoSize = True
        Me.CheckBox67.Location = New System.Drawing.Point(16, 306)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(124, 17)
        Me.CheckBox67.TabIndex = 23
        Me.CheckBox67.Text = "AWC with DC pumps"
        Me.CheckBox67.UseVisualStyleBackColor = True
        '
        'CheckBox102
        '
        Me.CheckBox102.AutoSize = True
        Me.CheckBox102.Location = New System.Drawing.Point(16, 332)
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.Size = New System.Drawing.Size(82, 17)
        Me.CheckBox102.TabIndex = 24
        Me.CheckBox102.Text = "AWC option"
        Me.CheckBox102.UseVisualStyleBackColor = True
        '
        'Button66
        '
        Me.Button66.Location = New System.Drawing.Point(16, 366)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(120, 30)
        Me.Button66.TabIndex = 25
        Me.Button66.Text = "Read"
        Me.Button66.UseVisualStyleBackColor = True
        '
        'Button67
        '
        Me.Button67.Location = New System.Drawing.Point(146, 366)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(120, 30)
        Me.Button67.TabIndex = 26
        Me.Button67.Text = "Save settings"
        Me.Button67.UseVisualStyleBackColor = True
        '
        'Label248
        '
        Me.Label248.Location = New System.Drawing.Point(16, 410)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(560, 80)
        Me.Label248.TabIndex = 27
        Me.Label248.Text = "Instruction"
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label333.Location = New System.Drawing.Point(618, 8)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(100, 13)
        Me.Label333.TabIndex = 1
        Me.Label333.Text = "DC pump settings"
        '
        'Button124
        '
        Me.Button124.Enabled = False
        Me.Button124.Location = New System.Drawing.Point(618, 32)
        Me.Button124.Name = "Button124"
        Me.Button124.Size = New System.Drawing.Size(100, 28)
        Me.Button124.TabIndex = 2
        Me.Button124.Text = "Test DC1"
        Me.Button124.UseVisualStyleBackColor = True
        '
        'Button125
        '
        Me.Button125.Location = New System.Drawing.Point(724, 32)
        Me.Button125.Name = "Button125"
        Me.Button125.Size = New System.Drawing.Size(100, 28)
        Me.Button125.TabIndex = 3
        Me.Button125.Text = "Stop DC1"
        Me.Button125.UseVisualStyleBackColor = True
        '
        'Button126
        '
        Me.Button126.Enabled = False
        Me.Button126.Location = New System.Drawing.Point(836, 32)
        Me.Button126.Name = "Button126"
        Me.Button126.Size = New System.Drawing.Size(100, 28)
        Me.Button126.TabIndex = 4
        Me.Button126.Text = "Test DC2"
        Me.Button126.UseVisualStyleBackColor = True
        '
        'Button127
        '
        Me.Button127.Location = New System.Drawing.Point(942, 32)
        Me.Button127.Name = "Button127"
        Me.Button127.Size = New System.Drawing.Size(100, 28)
        Me.Button127.TabIndex = 5
        Me.Button127.Text = "Stop DC2"
        Me.Button127.UseVisualStyleBackColor = True
        '
        'Button128
        '
        Me.Button128.Location = New System.Drawing.Point(618, 70)
        Me.Button128.Name = "Button128"
        Me.Button128.Size = New System.Drawing.Size(140, 28)
        Me.Button128.TabIndex = 6
        Me.Button128.Text = "Start calibration"
        Me.Button128.UseVisualStyleBackColor = True
        '
        'Button130
        '
        Me.Button130.Location = New System.Drawing.Point(766, 70)
        Me.Button130.Name = "Button130"
        Me.Button130.Size = New System.Drawing.Size(140, 28)
        Me.Button130.TabIndex = 7
        Me.Button130.Text = "Read calibration"
        Me.Button130.UseVisualStyleBackColor = True
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(618, 110)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(52, 13)
        Me.Label204.TabIndex = 8
        Me.Label204.Text = "DC1 flow"
        '
        'NumericUpDown50
        '
        Me.NumericUpDown50.DecimalPlaces = 2
        Me.NumericUpDown50.Location = New System.Drawing.Point(700, 106)
        Me.NumericUpDown50.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown50.Name = "NumericUpDown50"
        Me.NumericUpDown50.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown50.TabIndex = 9
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.Location = New System.Drawing.Point(800, 110)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(10, 13)
        Me.Label327.TabIndex = 10
        Me.Label327.Text = "0"
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(900, 110)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(10, 13)
        Me.Label332.TabIndex = 11
        Me.Label332.Text = "0"
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Location = New System.Drawing.Point(618, 140)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(52, 13)
        Me.Label220.TabIndex = 12
        Me.Label220.Text = "DC2 flow"
        '
        'NumericUpDown51
        '
        Me.NumericUpDown51.DecimalPlaces = 2
        Me.NumericUpDown51.Location = New System.Drawing.Point(700, 136)
        Me.NumericUpDown51.Maximum = New Decimal(New Integer() {30000, 0, 0, 0})
        Me.NumericUpDown51.Name = "NumericUpDown51"
        Me.NumericUpDown51.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown51.TabIndex = 13
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Location = New System.Drawing.Point(800, 140)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(10, 13)
        Me.Label221.TabIndex = 14
        Me.Label221.Text = "0"
        '
        'TrackBar5
        '
        Me.TrackBar5.Location = New System.Drawing.Point(618, 166)
        Me.TrackBar5.Maximum = 255
        Me.TrackBar5.Name = "TrackBar5"
        Me.TrackBar5.Size = New System.Drawing.Size(300, 45)
        Me.TrackBar5.TabIndex = 15
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(930, 176)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(10, 13)
        Me.Label334.TabIndex = 16
        Me.Label334.Text = "0"
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.Button1)
        Me.GroupBox28.Controls.Add(Me.Button26)
        Me.GroupBox28.Controls.Add(Me.Button23)
        Me.GroupBox28.Controls.Add(Me.Button49)
        Me.GroupBox28.Controls.Add(Me.Button25)
        Me.GroupBox28.Controls.Add(Me.Button59)
        Me.GroupBox28.Controls.Add(Me.Button78)
        Me.GroupBox28.Controls.Add(Me.Button110)
        Me.GroupBox28.Controls.Add(Me.Button111)
        Me.GroupBox28.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(300, 370)
        Me.GroupBox28.TabIndex = 0
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Doser management"
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(10, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(280, 30)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Default settings"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Enabled = False
        Me.Button26.Location = New System.Drawing.Point(10, 60)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(280, 30)
        Me.Button26.TabIndex = 1
        Me.Button26.Text = "Clean memory"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Enabled = False
        Me.Button23.Location = New System.Drawing.Point(10, 98)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(280, 30)
        Me.Button23.TabIndex = 2
        Me.Button23.Text = "Soft reset"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(10, 136)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(280, 30)
        Me.Button49.TabIndex = 3
        Me.Button49.Text = "Emergency connect"
        Me.Button49.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Enabled = False
        Me.Button25.Location = New System.Drawing.Point(10, 174)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(280, 30)
        Me.Button25.TabIndex = 4
        Me.Button25.Text = "Firmware upgrade"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button59
        '
        Me.Button59.Enabled = False
        Me.Button59.Location = New System.Drawing.Point(10, 212)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(280, 30)
        Me.Button59.TabIndex = 5
        Me.Button59.Text = "Memory backup"
        Me.Button59.UseVisualStyleBackColor = True
        '
        'Button78
        '
        Me.Button78.Enabled = False
        Me.Button78.Location = New System.Drawing.Point(10, 250)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(280, 30)
        Me.Button78.TabIndex = 6
        Me.Button78.Text = "Restore backup"
        Me.Button78.UseVisualStyleBackColor = True
        '
        'Button110
        '
        Me.Button110.Location = New System.Drawing.Point(10, 288)
        Me.Button110.Name = "Button110"
        Me.Button110.Size = New System.Drawing.Size(280, 30)
        Me.Button110.TabIndex = 7
        Me.Button110.Text = "Calibration backup"
        Me.Button110.UseVisualStyleBackColor = True
        '
        'Button111
        '
        Me.Button111.Location = New System.Drawing.Point(10, 326)
        Me.Button111.Name = "Button111"
        Me.Button111.Size = New System.Drawing.Size(280, 30)
        Me.Button111.TabIndex = 8
        Me.Button111.Text = "Calibration restore"
        Me.Button111.UseVisualStyleBackColor = True
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.VProgressBar1a)
        Me.GroupBox26.Controls.Add(Me.Label89)
        Me.GroupBox26.Location = New System.Drawing.Point(8, 386)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(300, 110)
        Me.GroupBox26.TabIndex = 1
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Firmware upgrade"
        '
        'VProgressBar1a
        '
        Me.VProgressBar1a.Location = New System.Drawing.Point(10, 28)
        Me.VProgressBar1a.Name = "VProgressBar1a"
        Me.VProgressBar1a.Size = New System.Drawing.Size(280, 20)
        Me.VProgressBar1a.TabIndex = 0
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(10, 60)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(4, 13)
        Me.Label89.TabIndex = 1
        Me.Label89.Text = ""
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.DateTimePicker4)
        Me.GroupBox24.Controls.Add(Me.DateTimePicker3)
        Me.GroupBox24.Controls.Add(Me.CheckBox4)
        Me.GroupBox24.Controls.Add(Me.CheckBox59)
        Me.GroupBox24.Controls.Add(Me.Button5)
        Me.GroupBox24.Location = New System.Drawing.Point(318, 8)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(300, 150)
        Me.GroupBox24.TabIndex = 2
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Date/time settings"
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker4.Location = New System.Drawing.Point(12, 26)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePicker4.TabIndex = 0
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.CustomFormat = "HH:mm:ss"
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker3.Location = New System.Drawing.Point(132, 26)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.ShowUpDown = True
        Me.DateTimePicker3.Size = New System.Drawing.Size(80, 20)
        Me.DateTimePicker3.TabIndex = 1
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(12, 58)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox4.TabIndex = 2
        Me.CheckBox4.Text = "User time"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox59
        '
        Me.CheckBox59.AutoSize = True
        Me.CheckBox59.Location = New System.Drawing.Point(12, 84)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(118, 17)
        Me.CheckBox59.TabIndex = 3
        Me.CheckBox59.Text = "Calibration mode"
        Me.CheckBox59.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Enabled = False
        Me.Button5.Location = New System.Drawing.Point(12, 110)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 28)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Set"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.Label320)
        Me.GroupBox40.Controls.Add(Me.ComboBox41)
        Me.GroupBox40.Controls.Add(Me.Button115)
        Me.GroupBox40.Controls.Add(Me.CheckBox53)
        Me.GroupBox40.Location = New System.Drawing.Point(318, 166)
        Me.GroupBox40.Name = "GroupBox40"
        Me.GroupBox40.Size = New System.Drawing.Size(300, 130)
        Me.GroupBox40.TabIndex = 3
        Me.GroupBox40.TabStop = False
        Me.GroupBox40.Text = "Optical sensor configuration"
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(12, 30)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(82, 13)
        Me.Label320.TabIndex = 0
        Me.Label320.Text = "Use sensor as"
        '
        'ComboBox41
        '
        Me.ComboBox41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox41.FormattingEnabled = True
        Me.ComboBox41.Items.AddRange(New Object() {"ATO mode 1", "ATO mode 2"})
        Me.ComboBox41.Location = New System.Drawing.Point(120, 26)
        Me.ComboBox41.Name = "ComboBox41"
        Me.ComboBox41.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox41.TabIndex = 1
        '
        'Button115
        '
        Me.Button115.Location = New System.Drawing.Point(12, 58)
        Me.Button115.Name = "Button115"
        Me.Button115.Size = New System.Drawing.Size(100, 28)
        Me.Button115.TabIndex = 2
        Me.Button115.Text = "Set"
        Me.Button115.UseVisualStyleBackColor = True
        '
        'CheckBox53
        '
        Me.CheckBox53.AutoSize = True
        Me.CheckBox53.Location = New System.Drawing.Point(12, 96)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(94, 17)
        Me.CheckBox53.TabIndex = 3
        Me.CheckBox53.Text = "Sensor check"
        Me.CheckBox53.UseVisualStyleBackColor = True
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.TextBox22)
        Me.GroupBox43.Controls.Add(Me.NumericUpDown42)
        Me.GroupBox43.Controls.Add(Me.Button129)
        Me.GroupBox43.Controls.Add(Me.Button9)
        Me.GroupBox43.Location = New System.Drawing.Point(318, 304)
        Me.GroupBox43.Name = "GroupBox43"
        Me.GroupBox43.Size = New System.Drawing.Size(300, 150)
        Me.GroupBox43.TabIndex = 4
        Me.GroupBox43.TabStop = False
        Me.GroupBox43.Text = "Doser name/number"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(12, 28)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(180, 20)
        Me.TextBox22.TabIndex = 0
        '
        'NumericUpDown42
        '
        Me.NumericUpDown42.Location = New System.Drawing.Point(200, 28)
        Me.NumericUpDown42.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown42.Name = "NumericUpDown42"
        Me.NumericUpDown42.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown42.TabIndex = 1
        '
        'Button129
        '
        Me.Button129.Location = New System.Drawing.Point(12, 62)
        Me.Button129.Name = "Button129"
        Me.Button129.Size = New System.Drawing.Size(100, 28)
        Me.Button129.TabIndex = 2
        Me.Button129.Text = "Set"
        Me.Button129.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(120, 62)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(160, 28)
        Me.Button9.TabIndex = 3
        Me.Button9.Text = "Factory name"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.ComboBox44)
        Me.GroupBox14.Controls.Add(Me.Label164)
        Me.GroupBox14.Controls.Add(Me.Button131)
        Me.GroupBox14.Controls.Add(Me.Button134)
        Me.GroupBox14.Location = New System.Drawing.Point(628, 8)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(290, 140)
        Me.GroupBox14.TabIndex = 5
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Language settings"
        '
        'ComboBox44
        '
        Me.ComboBox44.FormattingEnabled = True
        Me.ComboBox44.Items.AddRange(New Object() {"English", "Polish", "French"})
        Me.ComboBox44.Location = New System.Drawing.Point(12, 28)
        Me.ComboBox44.Name = "ComboBox44"
        Me.ComboBox44.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox44.TabIndex = 0
        Me.ComboBox44.Text = "Choose language"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(190, 32)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(4, 13)
        Me.Label164.TabIndex = 1
        Me.Label164.Text = ""
        '
        'Button131
        '
        Me.Button131.Location = New System.Drawing.Point(12, 64)
        Me.Button131.Name = "Button131"
        Me.Button131.Size = New System.Drawing.Size(100, 28)
        Me.Button131.TabIndex = 2
        Me.Button131.Text = "Read"
        Me.Button131.UseVisualStyleBackColor = True
        '
        'Button134
        '
        Me.Button134.Location = New System.Drawing.Point(122, 64)
        Me.Button134.Name = "Button134"
        Me.Button134.Size = New System.Drawing.Size(100, 28)
        Me.Button134.TabIndex = 3
        Me.Button134.Text = "Save"
        Me.Button134.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.TextBox11)
        Me.GroupBox23.Controls.Add(Me.Button45)
        Me.GroupBox23.Controls.Add(Me.TextBox13)
        Me.GroupBox23.Controls.Add(Me.TextBox14)
        Me.GroupBox23.Controls.Add(Me.Button106)
        Me.GroupBox23.Controls.Add(Me.TextBox20)
        Me.GroupBox23.Controls.Add(Me.Button121)
        Me.GroupBox23.Controls.Add(Me.Button104)
        Me.GroupBox23.Controls.Add(Me.Button107)
        Me.GroupBox23.Controls.Add(Me.Button108)
        Me.GroupBox23.Controls.Add(Me.Button119)
        Me.GroupBox23.Controls.Add(Me.Button120)
        Me.GroupBox23.Controls.Add(Me.Button46)
        Me.GroupBox23.Controls.Add(Me.Button62)
        Me.GroupBox23.Controls.Add(Me.Button61)
        Me.GroupBox23.Controls.Add(Me.Button109)
        Me.GroupBox23.Controls.Add(Me.GroupBox42)
        Me.GroupBox23.Controls.Add(Me.Button24)
        Me.GroupBox23.Location = New System.Drawing.Point(628, 156)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(588, 410)
        Me.GroupBox23.TabIndex = 6
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Service"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(12, 30)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(80, 20)
        Me.TextBox11.TabIndex = 0
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(190, 26)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(130, 28)
        Me.Button45.TabIndex = 1
        Me.Button45.Text = "Read register"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(12, 64)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(80, 20)
        Me.TextBox13.TabIndex = 2
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(98, 64)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(80, 20)
        Me.TextBox14.TabIndex = 3
        '
        'Button106
        '
        Me.Button106.Location = New System.Drawing.Point(190, 60)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(130, 28)
        Me.Button106.TabIndex = 4
        Me.Button106.Text = "Write register"
        Me.Button106.UseVisualStyleBackColor = True
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(12, 98)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(80, 20)
        Me.TextBox20.TabIndex = 5
        '
        'Button121
        '
        Me.Button121.Location = New System.Drawing.Point(190, 94)
        Me.Button121.Name = "Button121"
        Me.Button121.Size = New System.Drawing.Size(130, 28)
        Me.Button121.TabIndex = 6
        Me.Button121.Text = "Read value"
        Me.Button121.UseVisualStyleBackColor = True
        '
        'Button104
        '
        Me.Button104.Location = New System.Drawing.Point(12, 136)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(130, 28)
        Me.Button104.TabIndex = 7
        Me.Button104.Text = "Read EEPROM"
        Me.Button104.UseVisualStyleBackColor = True
        '
        'Button107
        '
        Me.Button107.Location = New System.Drawing.Point(152, 136)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(130, 28)
        Me.Button107.TabIndex = 8
        Me.Button107.Text = "Command 23"
        Me.Button107.UseVisualStyleBackColor = True
        '
        'Button108
        '
        Me.Button108.Location = New System.Drawing.Point(292, 136)
        Me.Button108.Name = "Button108"
        Me.Button108.Size = New System.Drawing.Size(130, 28)
        Me.Button108.TabIndex = 9
        Me.Button108.Text = "Command 24"
        Me.Button108.UseVisualStyleBackColor = True
        '
        'Button119
        '
        Me.Button119.Location = New System.Drawing.Point(432, 136)
        Me.Button119.Name = "Button119"
        Me.Button119.Size = New System.Drawing.Size(130, 28)
        Me.Button119.TabIndex = 10
        Me.Button119.Text = "ATI1"
        Me.Button119.UseVisualStyleBackColor = True
        '
        'Button120
        '
        Me.Button120.Location = New System.Drawing.Point(12, 170)
        Me.Button120.Name = "Button120"
        Me.Button120.Size = New System.Drawing.Size(130, 28)
        Me.Button120.TabIndex = 11
        Me.Button120.Text = "List ports"
        Me.Button120.UseVisualStyleBackColor = True
        '
        'Button46
        '
        Me.Button46.Location = New System.Drawing.Point(152, 170)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(130, 28)
        Me.Button46.TabIndex = 12
        Me.Button46.Text = "Read 538"
        Me.Button46.UseVisualStyleBackColor = True
        '
        'Button62
        '
        Me.Button62.Location = New System.Drawing.Point(292, 170)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(130, 28)
        Me.Button62.TabIndex = 13
        Me.Button62.Text = "Read 150"
        Me.Button62.UseVisualStyleBackColor = True
        '
        'Button61
        '
        Me.Button61.Location = New System.Drawing.Point(432, 170)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(130, 28)
        Me.Button61.TabIndex = 14
        Me.Button61.Text = "Write P1 dose"
        Me.Button61.UseVisualStyleBackColor = True
        '
        'Button109
        '
        Me.Button109.Location = New System.Drawing.Point(12, 204)
        Me.Button109.Name = "Button109"
        Me.Button109.Size = New System.Drawing.Size(130, 28)
        Me.Button109.TabIndex = 15
        Me.Button109.Text = "Read temperature"
        Me.Button109.UseVisualStyleBackColor = True
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.DateTimePicker36)
        Me.GroupBox42.Controls.Add(Me.Button122)
        Me.GroupBox42.Controls.Add(Me.Button123)
        Me.GroupBox42.Location = New System.Drawing.Point(12, 250)
        Me.GroupBox42.Name = "GroupBox42"
        Me.GroupBox42.Size = New System.Drawing.Size(300, 70)
        Me.GroupBox42.TabIndex = 16
        Me.GroupBox42.TabStop = False
        Me.GroupBox42.Text = "Time 1040/1042"
        '
        'DateTimePicker36
        '
        Me.DateTimePicker36.CustomFormat = "HH:mm"
        Me.DateTimePicker36.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker36.Location = New System.Drawing.Point(12, 30)
        Me.DateTimePicker36.Name = "DateTimePicker36"
        Me.DateTimePicker36.ShowUpDown = True
        Me.DateTimePicker36.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker36.TabIndex = 0
        '
        'Button122
        '
        Me.Button122.Location = New System.Drawing.Point(90, 26)
        Me.Button122.Name = "Button122"
        Me.Button122.Size = New System.Drawing.Size(90, 28)
        Me.Button122.TabIndex = 1
        Me.Button122.Text = "Save"
        Me.Button122.UseVisualStyleBackColor = True
        '
        'Button123
        '
        Me.Button123.Location = New System.Drawing.Point(190, 26)
        Me.Button123.Name = "Button123"
        Me.Button123.Size = New System.Drawing.Size(90, 28)
        Me.Button123.TabIndex = 2
        Me.Button123.Text = "Read"
        Me.Button123.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(928, 8)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(100, 30)
        Me.RichTextBox1.TabIndex = 7
        Me.RichTextBox1.Visible = False
        '
        'RichTextBox5
        '
        Me.RichTextBox5.Location = New System.Drawing.Point(928, 48)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.Size = New System.Drawing.Size(100, 30)
        Me.RichTextBox5.TabIndex = 8
        Me.RichTextBox5.Visible = False
        '
        'RichTextBox7
        '
        Me.RichTextBox7.Location = New System.Drawing.Point(928, 88)
        Me.RichTextBox7.Name = "RichTextBox7"
        Me.RichTextBox7.Size = New System.Drawing.Size(100, 30)
        Me.RichTextBox7.TabIndex = 9
        Me.RichTextBox7.Visible = False
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.ListBox1)
        Me.GroupBox21.Controls.Add(Me.Button19)
        Me.GroupBox21.Controls.Add(Me.Button21)
        Me.GroupBox21.Controls.Add(Me.DateTimePicker6)
        Me.GroupBox21.Controls.Add(Me.DateTimePicker7)
        Me.GroupBox21.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox21.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox21.Controls.Add(Me.NumericUpDown8)
        Me.GroupBox21.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox21.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox21.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox21.Controls.Add(Me.NumericUpDown12)
        Me.GroupBox21.Controls.Add(Me.NumericUpDown13)
        Me.GroupBox21.Controls.Add(Me.VTrackBar19)
        Me.GroupBox21.Controls.Add(Me.VTrackBar18)
        Me.GroupBox21.Controls.Add(Me.VTrackBar17)
        Me.GroupBox21.Controls.Add(Me.VTrackBar16)
        Me.GroupBox21.Controls.Add(Me.VTrackBar14)
        Me.GroupBox21.Controls.Add(Me.VTrackBar13)
        Me.GroupBox21.Controls.Add(Me.VTrackBar12)
        Me.GroupBox21.Controls.Add(Me.VTrackBar11)
        Me.GroupBox21.Controls.Add(Me.Label72)
        Me.GroupBox21.Controls.Add(Me.Label73)
        Me.GroupBox21.Controls.Add(Me.Label74)
        Me.GroupBox21.Controls.Add(Me.Label75)
        Me.GroupBox21.Controls.Add(Me.CheckBox3)
        Me.GroupBox21.Controls.Add(Me.Button99)
        Me.GroupBox21.Controls.Add(Me.CheckBox32)
        Me.GroupBox21.Controls.Add(Me.ComboBox5)
        Me.GroupBox21.Controls.Add(Me.NumericUpDown22)
        Me.GroupBox21.Controls.Add(Me.Button6)
        Me.GroupBox21.Controls.Add(Me.Button7)
        Me.GroupBox21.Controls.Add(Me.Button16)
        Me.GroupBox21.Controls.Add(Me.Button18)
        Me.GroupBox21.Controls.Add(Me.Button22)
        Me.GroupBox21.Controls.Add(Me.Button168)
        Me.GroupBox21.Controls.Add(Me.Button28)
        Me.GroupBox21.Controls.Add(Me.VButton1)
        Me.GroupBox21.Controls.Add(Me.Button34)
        Me.GroupBox21.Controls.Add(Me.Button53)
        Me.GroupBox21.Controls.Add(Me.Button54)
        Me.GroupBox21.Controls.Add(Me.Button55)
        Me.GroupBox21.Controls.Add(Me.Button56)
        Me.GroupBox21.Controls.Add(Me.Button57)
        Me.GroupBox21.Controls.Add(Me.Button60)
        Me.GroupBox21.Controls.Add(Me.Button63)
        Me.GroupBox21.Controls.Add(Me.Button84)
        Me.GroupBox21.Controls.Add(Me.Button85)
        Me.GroupBox21.Controls.Add(Me.Button86)
        Me.GroupBox21.Controls.Add(Me.Button87)
        Me.GroupBox21.Controls.Add(Me.Button88)
        Me.GroupBox21.Controls.Add(Me.Button52)
        Me.GroupBox21.Controls.Add(Me.Button65)
        Me.GroupBox21.Controls.Add(Me.Button118)
        Me.GroupBox21.Controls.Add(Me.CheckBox10)
        Me.GroupBox21.Controls.Add(Me.CheckBox11)
        Me.GroupBox21.Controls.Add(Me.CheckBox12)
        Me.GroupBox21.Controls.Add(Me.CheckBox13)
        Me.GroupBox21.Controls.Add(Me.CheckBox14)
        Me.GroupBox21.Controls.Add(Me.CheckBox15)
        Me.GroupBox21.Controls.Add(Me.CheckBox16)
        Me.GroupBox21.Controls.Add(Me.CheckBox17)
        Me.GroupBox21.Controls.Add(Me.Chart2)
        Me.GroupBox21.Controls.Add(Me.Chart3)
        Me.GroupBox21.Controls.Add(Me.Chart4)
        Me.GroupBox21.Controls.Add(Me.RichTextBox2)
        Me.GroupBox21.Controls.Add(Me.ComboBox6)
        Me.GroupBox21.Controls.Add(Me.ComboBox30)
        Me.GroupBox21.Controls.Add(Me.GroupBox4)
        Me.GroupBox21.Controls.Add(Me.Label34)
        Me.GroupBox21.Controls.Add(Me.ProgressBar10)
        Me.GroupBox21.Location = New System.Drawing.Point(318, 244)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(898, 322)
        Me.GroupBox21.TabIndex = 4
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Lamp"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(8, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(330, 199)
        Me.ListBox1.TabIndex = 0
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(8, 226)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(100, 26)
        Me.Button19.TabIndex = 1
        Me.Button19.Text = "Insert row"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(114, 226)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(100, 26)
        Me.Button21.TabIndex = 2
        Me.Button21.Text = "Delete row"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'DateTimePicker6
        '
        Me.DateTimePicker6.CustomFormat = "HH:mm"
        Me.DateTimePicker6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker6.Location = New System.Drawing.Point(220, 230)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.ShowUpDown = True
        Me.DateTimePicker6.Size = New System.Drawing.Size(56, 20)
        Me.DateTimePicker6.TabIndex = 3
        '
        'DateTimePicker7
        '
        Me.DateTimePicker7.CustomFormat = "HH:mm"
        Me.DateTimePicker7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker7.Location = New System.Drawing.Point(280, 230)
        Me.DateTimePicker7.Name = "DateTimePicker7"
        Me.DateTimePicker7.ShowUpDown = True
        Me.DateTimePicker7.Size = New System.Drawing.Size(56, 20)
        Me.DateTimePicker7.TabIndex = 4
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(8, 262)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(38, 20)
        Me.NumericUpDown4.TabIndex = 5
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(49, 262)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(38, 20)
        Me.NumericUpDown6.TabIndex = 6
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.Location = New System.Drawing.Point(90, 262)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(38, 20)
        Me.NumericUpDown8.TabIndex = 7
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.Location = New System.Drawing.Point(131, 262)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(38, 20)
        Me.NumericUpDown9.TabIndex = 8
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Location = New System.Drawing.Point(172, 262)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(38, 20)
        Me.NumericUpDown10.TabIndex = 9
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.Location = New System.Drawing.Point(213, 262)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(38, 20)
        Me.NumericUpDown11.TabIndex = 10
        '
        'NumericUpDown12
        '
        Me.NumericUpDown12.Location = New System.Drawing.Point(254, 262)
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.NumericUpDown12.Size = New System.Drawing.Size(38, 20)
        Me.NumericUpDown12.TabIndex = 11
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Location = New System.Drawing.Point(295, 262)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(38, 20)
        Me.NumericUpDown13.TabIndex = 12
        '
        'VTrackBar19
        '
        Me.VTrackBar19.Location = New System.Drawing.Point(346, 20)
        Me.VTrackBar19.Maximum = 250
        Me.VTrackBar19.Name = "VTrackBar19"
        Me.VTrackBar19.Size = New System.Drawing.Size(140, 45)
        Me.VTrackBar19.TabIndex = 13
        '
        'VTrackBar18
        '
        Me.VTrackBar18.Location = New System.Drawing.Point(346, 66)
        Me.VTrackBar18.Maximum = 250
        Me.VTrackBar18.Name = "VTrackBar18"
        Me.VTrackBar18.Size = New System.Drawing.Size(140, 45)
        Me.VTrackBar18.TabIndex = 14
        '
        'VTrackBar17
        '
        Me.VTrackBar17.Location = New System.Drawing.Point(346, 112)
        Me.VTrackBar17.Maximum = 250
        Me.VTrackBar17.Name = "VTrackBar17"
        Me.VTrackBar17.Size = New System.Drawing.Size(140, 45)
        Me.VTrackBar17.TabIndex = 15
        '
        'VTrackBar16
        '
        Me.VTrackBar16.Location = New System.Drawing.Point(346, 158)
        Me.VTrackBar16.Maximum = 250
        Me.VTrackBar16.Name = "VTrackBar16"
        Me.VTrackBar16.Size = New System.Drawing.Size(140, 45)
        Me.VTrackBar16.TabIndex = 16
        '
        'VTrackBar14
        '
        Me.VTrackBar14.Location = New System.Drawing.Point(496, 20)
        Me.VTrackBar14.Maximum = 250
        Me.VTrackBar14.Name = "VTrackBar14"
        Me.VTrackBar14.Size = New System.Drawing.Size(140, 45)
        Me.VTrackBar14.TabIndex = 17
        '
        'VTrackBar13
        '
        Me.VTrackBar13.Location = New System.Drawing.Point(496, 66)
        Me.VTrackBar13.Maximum = 250
        Me.VTrackBar13.Name = "VTrackBar13"
        Me.VTrackBar13.Size = New System.Drawing.Size(140, 45)
        Me.VTrackBar13.TabIndex = 18
        '
        'VTrackBar12
        '
        Me.VTrackBar12.Location = New System.Drawing.Point(496, 112)
        Me.VTrackBar12.Maximum = 250
        Me.VTrackBar12.Name = "VTrackBar12"
        Me.VTrackBar12.Size = New System.Drawing.Size(140, 45)
        Me.VTrackBar12.TabIndex = 19
        '
        'VTrackBar11
        '
        Me.VTrackBar11.Location = New System.Drawing.Point(496, 158)
        Me.VTrackBar11.Maximum = 250
        Me.VTrackBar11.Name = "VTrackBar11"
        Me.VTrackBar11.Size = New System.Drawing.Size(140, 45)
        Me.VTrackBar11.TabIndex = 20
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(646, 30)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(10, 13)
        Me.Label72.TabIndex = 21
        Me.Label72.Text = "0"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(646, 76)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(10, 13)
        Me.Label73.TabIndex = 22
        Me.Label73.Text = "0"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(646, 122)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(10, 13)
        Me.Label74.TabIndex = 23
        Me.Label74.Text = "0"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(646, 168)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(10, 13)
        Me.Label75.TabIndex = 24
        Me.Label75.Text = "0"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(346, 210)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox3.TabIndex = 25
        Me.CheckBox3.Text = "Override"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Button99
        '
        Me.Button99.Location = New System.Drawing.Point(440, 206)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(120, 26)
        Me.Button99.TabIndex = 26
        Me.Button99.Text = "Override off"
        Me.Button99.UseVisualStyleBackColor = True
        '
        'CheckBox32
        '
        Me.CheckBox32.AutoSize = True
        Me.CheckBox32.Location = New System.Drawing.Point(346, 240)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox32.TabIndex = 27
        Me.CheckBox32.Text = "Lamp flag"
        Me.CheckBox32.UseVisualStyleBackColor = True
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"Mode 0", "Mode 1", "Manual"})
        Me.ComboBox5.Location = New System.Drawing.Point(440, 238)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(120, 21)
        Me.ComboBox5.TabIndex = 28
        '
        'NumericUpDown22
        '
        Me.NumericUpDown22.Location = New System.Drawing.Point(566, 238)
        Me.NumericUpDown22.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.NumericUpDown22.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown22.TabIndex = 29
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.Location = New System.Drawing.Point(346, 272)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(68, 26)
        Me.Button6.TabIndex = 30
        Me.Button6.Text = "PAR read"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(418, 272)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(68, 26)
        Me.Button7.TabIndex = 31
        Me.Button7.Text = "PAR send"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Enabled = False
        Me.Button16.Location = New System.Drawing.Point(490, 272)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(68, 26)
        Me.Button16.TabIndex = 32
        Me.Button16.Text = "Timers read"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Enabled = False
        Me.Button18.Location = New System.Drawing.Point(562, 272)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(68, 26)
        Me.Button18.TabIndex = 33
        Me.Button18.Text = "Timers send"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(700, 20)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(180, 26)
        Me.Button22.TabIndex = 34
        Me.Button22.Text = "Lamp name 1"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button168
        '
        Me.Button168.Location = New System.Drawing.Point(700, 52)
        Me.Button168.Name = "Button168"
        Me.Button168.Size = New System.Drawing.Size(180, 26)
        Me.Button168.TabIndex = 35
        Me.Button168.Text = "Lamp name 2"
        Me.Button168.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.CheckBox27)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker16)
        Me.GroupBox22.Controls.Add(Me.ProgressBar2)
        Me.GroupBox22.Controls.Add(Me.CheckBox28)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker17)
        Me.GroupBox22.Controls.Add(Me.ProgressBar3)
        Me.GroupBox22.Controls.Add(Me.CheckBox29)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker18)
        Me.GroupBox22.Controls.Add(Me.ProgressBar4)
        Me.GroupBox22.Controls.Add(Me.CheckBox30)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker19)
        Me.GroupBox22.Controls.Add(Me.ProgressBar5)
        Me.GroupBox22.Controls.Add(Me.CheckBox33)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker20)
        Me.GroupBox22.Controls.Add(Me.ProgressBar6)
        Me.GroupBox22.Controls.Add(Me.CheckBox34)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker21)
        Me.GroupBox22.Controls.Add(Me.ProgressBar7)
        Me.GroupBox22.Controls.Add(Me.CheckBox35)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker22)
        Me.GroupBox22.Controls.Add(Me.ProgressBar8)
        Me.GroupBox22.Controls.Add(Me.CheckBox36)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker23)
        Me.GroupBox22.Controls.Add(Me.ProgressBar9)
        Me.GroupBox22.Controls.Add(Me.CheckBox21)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker32)
        Me.GroupBox22.Controls.Add(Me.ProgressBar18)
        Me.GroupBox22.Controls.Add(Me.CheckBox22)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker30)
        Me.GroupBox22.Controls.Add(Me.ProgressBar16)
        Me.GroupBox22.Controls.Add(Me.CheckBox23)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker28)
        Me.GroupBox22.Controls.Add(Me.ProgressBar14)
        Me.GroupBox22.Controls.Add(Me.CheckBox24)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker10)
        Me.GroupBox22.Controls.Add(Me.ProgressBar12)
        Me.GroupBox22.Controls.Add(Me.CheckBox25)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker31)
        Me.GroupBox22.Controls.Add(Me.ProgressBar17)
        Me.GroupBox22.Controls.Add(Me.Label98)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker25)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker26)
        Me.GroupBox22.Controls.Add(Me.DateTimePicker27)
        Me.GroupBox22.Controls.Add(Me.Button10)
        Me.GroupBox22.Controls.Add(Me.Button51)
        Me.GroupBox22.Controls.Add(Me.Button58)
        Me.GroupBox22.Location = New System.Drawing.Point(618, 220)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(598, 346)
        Me.GroupBox22.TabIndex = 17
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Lamp tube service life"
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.Location = New System.Drawing.Point(8, 20)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox27.TabIndex = 0
        Me.CheckBox27.Text = "Tube 1"
        Me.CheckBox27.UseVisualStyleBackColor = True
        '
        'DateTimePicker16
        '
        Me.DateTimePicker16.Enabled = False
        Me.DateTimePicker16.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker16.Location = New System.Drawing.Point(80, 18)
        Me.DateTimePicker16.Name = "DateTimePicker16"
        Me.DateTimePicker16.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker16.TabIndex = 1
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(182, 20)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar2.TabIndex = 2
        '
        'CheckBox28
        '
        Me.CheckBox28.AutoSize = True
        Me.CheckBox28.Location = New System.Drawing.Point(8, 46)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox28.TabIndex = 3
        Me.CheckBox28.Text = "Tube 2"
        Me.CheckBox28.UseVisualStyleBackColor = True
        '
        'DateTimePicker17
        '
        Me.DateTimePicker17.Enabled = False
        Me.DateTimePicker17.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker17.Location = New System.Drawing.Point(80, 44)
        Me.DateTimePicker17.Name = "DateTimePicker17"
        Me.DateTimePicker17.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker17.TabIndex = 4
        '
        'ProgressBar3
        '
        Me.ProgressBar3.Location = New System.Drawing.Point(182, 46)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar3.TabIndex = 5
        '
        'CheckBox29
        '
        Me.CheckBox29.AutoSize = True
        Me.CheckBox29.Location = New System.Drawing.Point(8, 72)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox29.TabIndex = 6
        Me.CheckBox29.Text = "Tube 3"
        Me.CheckBox29.UseVisualStyleBackColor = True
        '
        'DateTimePicker18
        '
        Me.DateTimePicker18.Enabled = False
        Me.DateTimePicker18.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker18.Location = New System.Drawing.Point(80, 70)
        Me.DateTimePicker18.Name = "DateTimePicker18"
        Me.DateTimePicker18.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker18.TabIndex = 7
        '
        'ProgressBar4
        '
        Me.ProgressBar4.Location = New System.Drawing.Point(182, 72)
        Me.ProgressBar4.Name = "ProgressBar4"
        Me.ProgressBar4.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar4.TabIndex = 8
        '
        'CheckBox30
        '
        Me.CheckBox30.AutoSize = True
        Me.CheckBox30.Location = New System.Drawing.Point(8, 98)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox30.TabIndex = 9
        Me.CheckBox30.Text = "Tube 4"
        Me.CheckBox30.UseVisualStyleBackColor = True
        '
        'DateTimePicker19
        '
        Me.DateTimePicker19.Enabled = False
        Me.DateTimePicker19.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker19.Location = New System.Drawing.Point(80, 96)
        Me.DateTimePicker19.Name = "DateTimePicker19"
        Me.DateTimePicker19.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker19.TabIndex = 10
        '
        'ProgressBar5
        '
        Me.ProgressBar5.Location = New System.Drawing.Point(182, 98)
        Me.ProgressBar5.Name = "ProgressBar5"
        Me.ProgressBar5.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar5.TabIndex = 11
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.Location = New System.Drawing.Point(8, 124)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox33.TabIndex = 12
        Me.CheckBox33.Text = "Tube 5"
        Me.CheckBox33.UseVisualStyleBackColor = True
        '
        'DateTimePicker20
        '
        Me.DateTimePicker20.Enabled = False
        Me.DateTimePicker20.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker20.Location = New System.Drawing.Point(80, 122)
        Me.DateTimePicker20.Name = "DateTimePicker20"
        Me.DateTimePicker20.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker20.TabIndex = 13
        '
        'ProgressBar6
        '
        Me.ProgressBar6.Location = New System.Drawing.Point(182, 124)
        Me.ProgressBar6.Name = "ProgressBar6"
        Me.ProgressBar6.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar6.TabIndex = 14
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.Location = New System.Drawing.Point(8, 150)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox34.TabIndex = 15
        Me.CheckBox34.Text = "Tube 6"
        Me.CheckBox34.UseVisualStyleBackColor = True
        '
        'DateTimePicker21
        '
        Me.DateTimePicker21.Enabled = False
        Me.DateTimePicker21.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker21.Location = New System.Drawing.Point(80, 148)
        Me.DateTimePicker21.Name = "DateTimePicker21"
        Me.DateTimePicker21.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker21.TabIndex = 16
        '
        'ProgressBar7
        '
        Me.ProgressBar7.Location = New System.Drawing.Point(182, 150)
        Me.ProgressBar7.Name = "ProgressBar7"
        Me.ProgressBar7.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar7.TabIndex = 17
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.Location = New System.Drawing.Point(8, 176)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox35.TabIndex = 18
        Me.CheckBox35.Text = "Tube 7"
        Me.CheckBox35.UseVisualStyleBackColor = True
        '
        'DateTimePicker22
        '
        Me.DateTimePicker22.Enabled = False
        Me.DateTimePicker22.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker22.Location = New System.Drawing.Point(80, 174)
        Me.DateTimePicker22.Name = "DateTimePicker22"
        Me.DateTimePicker22.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker22.TabIndex = 19
        '
        'ProgressBar8
        '
        Me.ProgressBar8.Location = New System.Drawing.Point(182, 176)
        Me.ProgressBar8.Name = "ProgressBar8"
        Me.ProgressBar8.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar8.TabIndex = 20
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.Location = New System.Drawing.Point(8, 202)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(58, 17)
        Me.CheckBox36.TabIndex = 21
        Me.CheckBox36.Text = "Tube 8"
        Me.CheckBox36.UseVisualStyleBackColor = True
        '
        'DateTimePicker23
        '
        Me.DateTimePicker23.Enabled = False
        Me.DateTimePicker23.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker23.Location = New System.Drawing.Point(80, 200)
        Me.DateTimePicker23.Name = "DateTimePicker23"
        Me.DateTimePicker23.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker23.TabIndex = 22
        '
        'ProgressBar9
        '
        Me.ProgressBar9.Location = New System.Drawing.Point(182, 202)
        Me.ProgressBar9.Name = "ProgressBar9"
        Me.ProgressBar9.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar9.TabIndex = 23
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(300, 20)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox21.TabIndex = 24
        Me.CheckBox21.Text = "Channel 1"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'DateTimePicker32
        '
        Me.DateTimePicker32.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker32.Location = New System.Drawing.Point(380, 18)
        Me.DateTimePicker32.Name = "DateTimePicker32"
        Me.DateTimePicker32.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker32.TabIndex = 25
        '
        'ProgressBar18
        '
        Me.ProgressBar18.Location = New System.Drawing.Point(482, 20)
        Me.ProgressBar18.Name = "ProgressBar18"
        Me.ProgressBar18.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar18.TabIndex = 26
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(300, 46)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox22.TabIndex = 27
        Me.CheckBox22.Text = "Channel 2"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'DateTimePicker30
        '
        Me.DateTimePicker30.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker30.Location = New System.Drawing.Point(380, 44)
        Me.DateTimePicker30.Name = "DateTimePicker30"
        Me.DateTimePicker30.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker30.TabIndex = 28
        '
        'ProgressBar16
        '
        Me.ProgressBar16.Location = New System.Drawing.Point(482, 46)
        Me.ProgressBar16.Name = "ProgressBar16"
        Me.ProgressBar16.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar16.TabIndex = 29
        '
        'CheckBox23
        '
        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Location = New System.Drawing.Point(300, 72)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox23.TabIndex = 30
        Me.CheckBox23.Text = "Channel 3"
        Me.CheckBox23.UseVisualStyleBackColor = True
        '
        'DateTimePicker28
        '
        Me.DateTimePicker28.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker28.Location = New System.Drawing.Point(380, 70)
        Me.DateTimePicker28.Name = "DateTimePicker28"
        Me.DateTimePicker28.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker28.TabIndex = 31
        '
        'ProgressBar14
        '
        Me.ProgressBar14.Location = New System.Drawing.Point(482, 72)
        Me.ProgressBar14.Name = "ProgressBar14"
        Me.ProgressBar14.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar14.TabIndex = 32
        '
        'CheckBox24
        '
        Me.CheckBox24.AutoSize = True
        Me.CheckBox24.Location = New System.Drawing.Point(300, 98)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox24.TabIndex = 33
        Me.CheckBox24.Text = "Channel 4"
        Me.CheckBox24.UseVisualStyleBackColor = True
        '
        'DateTimePicker10
        '
        Me.DateTimePicker10.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker10.Location = New System.Drawing.Point(380, 96)
        Me.DateTimePicker10.Name = "DateTimePicker10"
        Me.DateTimePicker10.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker10.TabIndex = 34
        '
        'ProgressBar12
        '
        Me.ProgressBar12.Location = New System.Drawing.Point(482, 98)
        Me.ProgressBar12.Name = "ProgressBar12"
        Me.ProgressBar12.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar12.TabIndex = 35
        '
        'CheckBox25
        '
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.Location = New System.Drawing.Point(300, 124)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox25.TabIndex = 36
        Me.CheckBox25.Text = "Channel 5"
        Me.CheckBox25.UseVisualStyleBackColor = True
        '
        'DateTimePicker31
        '
        Me.DateTimePicker31.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker31.Location = New System.Drawing.Point(380, 122)
        Me.DateTimePicker31.Name = "DateTimePicker31"
        Me.DateTimePicker31.Size = New System.Drawing.Size(96, 20)
        Me.DateTimePicker31.TabIndex = 37
        '
        'ProgressBar17
        '
        Me.ProgressBar17.Location = New System.Drawing.Point(482, 124)
        Me.ProgressBar17.Name = "ProgressBar17"
        Me.ProgressBar17.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar17.TabIndex = 38
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(300, 156)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(70, 13)
        Me.Label98.TabIndex = 39
        Me.Label98.Text = "Light hours"
        '
        'DateTimePicker25
        '
        Me.DateTimePicker25.CustomFormat = "HH:mm"
        Me.DateTimePicker25.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker25.Location = New System.Drawing.Point(300, 176)
        Me.DateTimePicker25.Name = "DateTimePicker25"
        Me.DateTimePicker25.ShowUpDown = True
        Me.DateTimePicker25.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker25.TabIndex = 40
        '
        'DateTimePicker26
        '
        Me.DateTimePicker26.CustomFormat = "HH:mm"
        Me.DateTimePicker26.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker26.Location = New System.Drawing.Point(370, 176)
        Me.DateTimePicker26.Name = "DateTimePicker26"
        Me.DateTimePicker26.ShowUpDown = True
        Me.DateTimePicker26.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker26.TabIndex = 41
        '
        'DateTimePicker27
        '
        Me.DateTimePicker27.CustomFormat = "HH:mm"
        Me.DateTimePicker27.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker27.Location = New System.Drawing.Point(440, 176)
        Me.DateTimePicker27.Name = "DateTimePicker27"
        Me.DateTimePicker27.ShowUpDown = True
        Me.DateTimePicker27.Size = New System.Drawing.Size(70, 20)
        Me.DateTimePicker27.TabIndex = 42
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(8, 240)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(130, 28)
        Me.Button10.TabIndex = 43
        Me.Button10.Text = "Tube dates"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button51
        '
        Me.Button51.Location = New System.Drawing.Point(144, 240)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(130, 28)
        Me.Button51.TabIndex = 44
        Me.Button51.Text = "Read tubes"
        Me.Button51.UseVisualStyleBackColor = True
        '
        'Button58
        '
        Me.Button58.Location = New System.Drawing.Point(300, 240)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(130, 28)
        Me.Button58.TabIndex = 45
        Me.Button58.Text = "Channel dates"
        Me.Button58.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Button136)
        Me.GroupBox25.Controls.Add(Me.Button137)
        Me.GroupBox25.Controls.Add(Me.Button138)
        Me.GroupBox25.Controls.Add(Me.Button139)
        Me.GroupBox25.Controls.Add(Me.Button140)
        Me.GroupBox25.Controls.Add(Me.Button141)
        Me.GroupBox25.Controls.Add(Me.Button142)
        Me.GroupBox25.Controls.Add(Me.Button143)
        Me.GroupBox25.Controls.Add(Me.Button144)
        Me.GroupBox25.Controls.Add(Me.Button145)
        Me.GroupBox25.Controls.Add(Me.Button146)
        Me.GroupBox25.Controls.Add(Me.Button162)
        Me.GroupBox25.Controls.Add(Me.CheckBox103)
        Me.GroupBox25.Controls.Add(Me.NumericUpDown45)
        Me.GroupBox25.Controls.Add(Me.Label166)
        Me.GroupBox25.Location = New System.Drawing.Point(540, 460)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(676, 106)
        Me.GroupBox25.TabIndex = 5
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Spectrometer"
        '
        'Button136
        '
        Me.Button136.Location = New System.Drawing.Point(8, 18)
        Me.Button136.Name = "Button136"
        Me.Button136.Size = New System.Drawing.Size(104, 26)
        Me.Button136.TabIndex = 0
        Me.Button136.Text = "Command 145"
        Me.Button136.UseVisualStyleBackColor = True
        '
        'Button137
        '
        Me.Button137.Location = New System.Drawing.Point(118, 18)
        Me.Button137.Name = "Button137"
        Me.Button137.Size = New System.Drawing.Size(104, 26)
        Me.Button137.TabIndex = 1
        Me.Button137.Text = "Command 144"
        Me.Button137.UseVisualStyleBackColor = True
        '
        'Button138
        '
        Me.Button138.Location = New System.Drawing.Point(228, 18)
        Me.Button138.Name = "Button138"
        Me.Button138.Size = New System.Drawing.Size(104, 26)
        Me.Button138.TabIndex = 2
        Me.Button138.Text = "Read 1116"
        Me.Button138.UseVisualStyleBackColor = True
        '
        'Button139
        '
        Me.Button139.Location = New System.Drawing.Point(338, 18)
        Me.Button139.Name = "Button139"
        Me.Button139.Size = New System.Drawing.Size(104, 26)
        Me.Button139.TabIndex = 3
        Me.Button139.Text = "Command 146"
        Me.Button139.UseVisualStyleBackColor = True
        '
        'Button140
        '
        Me.Button140.Location = New System.Drawing.Point(448, 18)
        Me.Button140.Name = "Button140"
        Me.Button140.Size = New System.Drawing.Size(104, 26)
        Me.Button140.TabIndex = 4
        Me.Button140.Text = "Command 147"
        Me.Button140.UseVisualStyleBackColor = True
        '
        'Button141
        '
        Me.Button141.Location = New System.Drawing.Point(558, 18)
        Me.Button141.Name = "Button141"
        Me.Button141.Size = New System.Drawing.Size(104, 26)
        Me.Button141.TabIndex = 5
        Me.Button141.Text = "Command 149"
        Me.Button141.UseVisualStyleBackColor = True
        '
        'Button142
        '
        Me.Button142.Location = New System.Drawing.Point(8, 46)
        Me.Button142.Name = "Button142"
        Me.Button142.Size = New System.Drawing.Size(104, 26)
        Me.Button142.TabIndex = 6
        Me.Button142.Text = "Command 148"
        Me.Button142.UseVisualStyleBackColor = True
        '
        'Button143
        '
        Me.Button143.Location = New System.Drawing.Point(118, 46)
        Me.Button143.Name = "Button143"
        Me.Button143.Size = New System.Drawing.Size(104, 26)
        Me.Button143.TabIndex = 7
        Me.Button143.Text = "Command 150"
        Me.Button143.UseVisualStyleBackColor = True
        '
        'Button144
        '
        Me.Button144.Location = New System.Drawing.Point(228, 46)
        Me.Button144.Name = "Button144"
        Me.Button144.Size = New System.Drawing.Size(104, 26)
        Me.Button144.TabIndex = 8
        Me.Button144.Text = "Get water"
        Me.Button144.UseVisualStyleBackColor = True
        '
        'Button145
        '
        Me.Button145.Location = New System.Drawing.Point(338, 46)
        Me.Button145.Name = "Button145"
        Me.Button145.Size = New System.Drawing.Size(104, 26)
        Me.Button145.TabIndex = 9
        Me.Button145.Text = "Stray light"
        Me.Button145.UseVisualStyleBackColor = True
        '
        'Button146
        '
        Me.Button146.Location = New System.Drawing.Point(448, 46)
        Me.Button146.Name = "Button146"
        Me.Button146.Size = New System.Drawing.Size(104, 26)
        Me.Button146.TabIndex = 10
        Me.Button146.Text = "Command 162"
        Me.Button146.UseVisualStyleBackColor = True
        '
        'Button162
        '
        Me.Button162.Location = New System.Drawing.Point(558, 46)
        Me.Button162.Name = "Button162"
        Me.Button162.Size = New System.Drawing.Size(104, 26)
        Me.Button162.TabIndex = 11
        Me.Button162.Text = "Absorbances"
        Me.Button162.UseVisualStyleBackColor = True
        '
        'CheckBox103
        '
        Me.CheckBox103.AutoSize = True
        Me.CheckBox103.Location = New System.Drawing.Point(8, 78)
        Me.CheckBox103.Name = "CheckBox103"
        Me.CheckBox103.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox103.TabIndex = 12
        Me.CheckBox103.Text = "Set 1114"
        Me.CheckBox103.UseVisualStyleBackColor = True
        '
        'NumericUpDown45
        '
        Me.NumericUpDown45.Location = New System.Drawing.Point(100, 76)
        Me.NumericUpDown45.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown45.Name = "NumericUpDown45"
        Me.NumericUpDown45.Size = New System.Drawing.Size(80, 20)
        Me.NumericUpDown45.TabIndex = 13
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(200, 80)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(10, 13)
        Me.Label166.TabIndex = 14
        Me.Label166.Text = "0"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(432, 204)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(130, 28)
        Me.Button24.TabIndex = 17
        Me.Button24.Text = "Memory read"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(700, 84)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(180, 26)
        Me.Button28.TabIndex = 36
        Me.Button28.Text = "PAR list"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'VButton1
        '
        Me.VButton1.Location = New System.Drawing.Point(700, 116)
        Me.VButton1.Name = "VButton1"
        Me.VButton1.Size = New System.Drawing.Size(180, 26)
        Me.VButton1.TabIndex = 37
        Me.VButton1.Text = "Lamp test"
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(0, 0)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(100, 28)
        Me.Button34.TabIndex = 38
        Me.Button34.Text = "Button34"
        Me.Button34.UseVisualStyleBackColor = True
        Me.Button34.Visible = False
        '
        'Button53
        '
        Me.Button53.Location = New System.Drawing.Point(0, 0)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(100, 28)
        Me.Button53.TabIndex = 39
        Me.Button53.Text = "Button53"
        Me.Button53.UseVisualStyleBackColor = True
        Me.Button53.Visible = False
        '
        'Button54
        '
        Me.Button54.Location = New System.Drawing.Point(0, 0)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(100, 28)
        Me.Button54.TabIndex = 40
        Me.Button54.Text = "Button54"
        Me.Button54.UseVisualStyleBackColor = True
        Me.Button54.Visible = False
        '
        'Button55
        '
        Me.Button55.Location = New System.Drawing.Point(0, 0)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(100, 28)
        Me.Button55.TabIndex = 41
        Me.Button55.Text = "Button55"
        Me.Button55.UseVisualStyleBackColor = True
        Me.Button55.Visible = False
        '
        'Button56
        '
        Me.Button56.Location = New System.Drawing.Point(0, 0)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(100, 28)
        Me.Button56.TabIndex = 42
        Me.Button56.Text = "Button56"
        Me.Button56.UseVisualStyleBackColor = True
        Me.Button56.Visible = False
        '
        'Button57
        '
        Me.Button57.Location = New System.Drawing.Point(0, 0)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(100, 28)
        Me.Button57.TabIndex = 43
        Me.Button57.Text = "Button57"
        Me.Button57.UseVisualStyleBackColor = True
        Me.Button57.Visible = False
        '
        'Button60
        '
        Me.Button60.Location = New System.Drawing.Point(0, 0)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(100, 28)
        Me.Button60.TabIndex = 44
        Me.Button60.Text = "Button60"
        Me.Button60.UseVisualStyleBackColor = True
        Me.Button60.Visible = False
        '
        'Button63
        '
        Me.Button63.Location = New System.Drawing.Point(0, 0)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(100, 28)
        Me.Button63.TabIndex = 45
        Me.Button63.Text = "Button63"
        Me.Button63.UseVisualStyleBackColor = True
        Me.Button63.Visible = False
        '
        'Button84
        '
        Me.Button84.Location = New System.Drawing.Point(0, 0)
        Me.Button84.Name = "Button84"
        Me.Button84.Size = New System.Drawing.Size(100, 28)
        Me.Button84.TabIndex = 46
        Me.Button84.Text = "Button84"
        Me.Button84.UseVisualStyleBackColor = True
        Me.Button84.Visible = False
        '
        'Button85
        '
        Me.Button85.Location = New System.Drawing.Point(0, 0)
        Me.Button85.Name = "Button85"
        Me.Button85.Size = New System.Drawing.Size(100, 28)
        Me.Button85.TabIndex = 47
        Me.Button85.Text = "Button85"
        Me.Button85.UseVisualStyleBackColor = True
        Me.Button85.Visible = False
        '
        'Button86
        '
        Me.Button86.Location = New System.Drawing.Point(0, 0)
        Me.Button86.Name = "Button86"
        Me.Button86.Size = New System.Drawing.Size(100, 28)
        Me.Button86.TabIndex = 48
        Me.Button86.Text = "Button86"
        Me.Button86.UseVisualStyleBackColor = True
        Me.Button86.Visible = False
        '
        'Button87
        '
        Me.Button87.Location = New System.Drawing.Point(0, 0)
        Me.Button87.Name = "Button87"
        Me.Button87.Size = New System.Drawing.Size(100, 28)
        Me.Button87.TabIndex = 49
        Me.Button87.Text = "Button87"
        Me.Button87.UseVisualStyleBackColor = True
        Me.Button87.Visible = False
        '
        'Button88
        '
        Me.Button88.Location = New System.Drawing.Point(0, 0)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(100, 28)
        Me.Button88.TabIndex = 50
        Me.Button88.Text = "Button88"
        Me.Button88.UseVisualStyleBackColor = True
        Me.Button88.Visible = False
        '
        'Button52
        '
        Me.Button52.Location = New System.Drawing.Point(0, 0)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(100, 28)
        Me.Button52.TabIndex = 51
        Me.Button52.Text = "Button52"
        Me.Button52.UseVisualStyleBackColor = True
        Me.Button52.Visible = False
        '
        'Button65
        '
        Me.Button65.Location = New System.Drawing.Point(0, 0)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(100, 28)
        Me.Button65.TabIndex = 52
        Me.Button65.Text = "Button65"
        Me.Button65.UseVisualStyleBackColor = True
        Me.Button65.Visible = False
        '
        'Button118
        '
        Me.Button118.Location = New System.Drawing.Point(0, 0)
        Me.Button118.Name = "Button118"
        Me.Button118.Size = New System.Drawing.Size(100, 28)
        Me.Button118.TabIndex = 53
        Me.Button118.Text = "Button118"
        Me.Button118.UseVisualStyleBackColor = True
        Me.Button118.Visible = False
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox10.TabIndex = 54
        Me.CheckBox10.Text = "Channel 1"
        Me.CheckBox10.UseVisualStyleBackColor = True
        Me.CheckBox10.Visible = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox11.TabIndex = 55
        Me.CheckBox11.Text = "Channel 2"
        Me.CheckBox11.UseVisualStyleBackColor = True
        Me.CheckBox11.Visible = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox12.TabIndex = 56
        Me.CheckBox12.Text = "Channel 3"
        Me.CheckBox12.UseVisualStyleBackColor = True
        Me.CheckBox12.Visible = False
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox13.TabIndex = 57
        Me.CheckBox13.Text = "Channel 4"
        Me.CheckBox13.UseVisualStyleBackColor = True
        Me.CheckBox13.Visible = False
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox14.TabIndex = 58
        Me.CheckBox14.Text = "Channel 5"
        Me.CheckBox14.UseVisualStyleBackColor = True
        Me.CheckBox14.Visible = False
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox15.TabIndex = 59
        Me.CheckBox15.Text = "Channel 6"
        Me.CheckBox15.UseVisualStyleBackColor = True
        Me.CheckBox15.Visible = False
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox16.TabIndex = 60
        Me.CheckBox16.Text = "Channel 7"
        Me.CheckBox16.UseVisualStyleBackColor = True
        Me.CheckBox16.Visible = False
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(0, 0)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox17.TabIndex = 61
        Me.CheckBox17.Text = "Channel 8"
        Me.CheckBox17.UseVisualStyleBackColor = True
        Me.CheckBox17.Visible = False
        '
        'Chart2
        '
        Me.Chart2.Location = New System.Drawing.Point(0, 0)
        Me.Chart2.Name = "Chart2"
        Me.Chart2.Size = New System.Drawing.Size(100, 100)
        Me.Chart2.TabIndex = 62
        Me.Chart2.Visible = False
        '
        'Chart3
        '
        Me.Chart3.Location = New System.Drawing.Point(0, 0)
        Me.Chart3.Name = "Chart3"
        Me.Chart3.Size = New System.Drawing.Size(100, 100)
        Me.Chart3.TabIndex = 63
        Me.Chart3.Visible = False
        '
        'Chart4
        '
        Me.Chart4.Location = New System.Drawing.Point(0, 0)
        Me.Chart4.Name = "Chart4"
        Me.Chart4.Size = New System.Drawing.Size(100, 100)
        Me.Chart4.TabIndex = 64
        Me.Chart4.Visible = False
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(100, 30)
        Me.RichTextBox2.TabIndex = 65
        Me.RichTextBox2.Visible = False
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(0, 0)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox6.TabIndex = 66
        Me.ComboBox6.Visible = False
        '
        'ComboBox30
        '
        Me.ComboBox30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox30.FormattingEnabled = True
        Me.ComboBox30.Location = New System.Drawing.Point(0, 0)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox30.TabIndex = 67
        Me.ComboBox30.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(100, 50)
        Me.GroupBox4.TabIndex = 68
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = ""
        Me.GroupBox4.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(0, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(4, 13)
        Me.Label34.TabIndex = 69
        Me.Label34.Text = ""
        Me.Label34.Visible = False
        '
        'ProgressBar10
        '
        Me.ProgressBar10.Location = New System.Drawing.Point(0, 0)
        Me.ProgressBar10.Name = "ProgressBar10"
        Me.ProgressBar10.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar10.TabIndex = 70
        Me.ProgressBar10.Visible = False
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 19200
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = ""
        '
        'Timer4
        '
        Me.Timer4.Interval = 100
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1240, 820)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.RTB1)
        Me.Controls.Add(Me.VProgressBar1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Doser"
        CType(Me.NumericUpDown45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VTrackBar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VTrackBar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VTrackBar13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VTrackBar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VTrackBar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VTrackBar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VTrackBar18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VTrackBar19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VTrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.VGroupBox8.ResumeLayout(False)
        Me.VGroupBox8.PerformLayout()
        Me.VGroupBox7.ResumeLayout(False)
        Me.VGroupBox7.PerformLayout()
        Me.VGroupBox6.ResumeLayout(False)
        Me.VGroupBox6.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.VGroupBox9.ResumeLayout(False)
        Me.VGroupBox9.PerformLayout()
        Me.VGroupBox1.ResumeLayout(False)
        Me.VGroupBox1.PerformLayout()
        Me.VGroupBox4.ResumeLayout(False)
        Me.VGroupBox4.PerformLayout()
        Me.VGroupBox2.ResumeLayout(False)
        Me.VGroupBox2.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents VTrackBar18 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents VTrackBar19 As VIBlend.WinForms.Controls.vTrackBar
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Button99 As System.Windows.Forms.Button
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Protected Friend WithEvents VCheckBox7 As VIBlend.WinForms.Controls.vCheckBox
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents VGroupBox2 As VIBlend.WinForms.Controls.vGroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Database1DataSet As DrasaRex.Database1DataSet
    Friend WithEvents Database1DataSetBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents VProgressBar1 As VIBlend.WinForms.Controls.vCircularProgressBar
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents VProgressBar2 As VIBlend.WinForms.Controls.vProgressBar
    Friend WithEvents GroupBox28 As GroupBox
    Friend WithEvents GroupBox26 As GroupBox
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Chart4 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents CheckBox17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents Button60 As System.Windows.Forms.Button
    Friend WithEvents VButton1 As VIBlend.WinForms.Controls.vButton
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents Label71 As Label
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents Label94 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents DateTimePicker13 As DateTimePicker
    Friend WithEvents DateTimePicker12 As DateTimePicker
    Friend WithEvents PictureBox14 As PictureBox
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
End Class
