Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.Picture8 = New System.Windows.Forms.PictureBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Shape11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Command24 = New System.Windows.Forms.Button
        Me.Command22 = New System.Windows.Forms.Button
        Me.Command19 = New System.Windows.Forms.Button
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.Command18 = New System.Windows.Forms.Button
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Command17 = New System.Windows.Forms.Button
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.Check3 = New System.Windows.Forms.CheckBox
        Me.Command16 = New System.Windows.Forms.Button
        Me.Command15 = New System.Windows.Forms.Button
        Me.Check2 = New System.Windows.Forms.CheckBox
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Command14 = New System.Windows.Forms.Button
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.Picture7 = New System.Windows.Forms.PictureBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Shape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.Picture6 = New System.Windows.Forms.PictureBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Shape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Command12 = New System.Windows.Forms.Button
        Me.Command11 = New System.Windows.Forms.Button
        Me.Command13 = New System.Windows.Forms.Button
        Me.Command10 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.Command4 = New System.Windows.Forms.Button
        Me.Command9 = New System.Windows.Forms.Button
        Me.Command8 = New System.Windows.Forms.Button
        Me.Command7 = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Command6 = New System.Windows.Forms.Button
        Me.List1 = New System.Windows.Forms.ListBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command5 = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Picture4 = New System.Windows.Forms.PictureBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.Command2 = New System.Windows.Forms.Button
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Shape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.menufile = New System.Windows.Forms.ToolStripMenuItem
        Me.manuqth = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_tourokukyoku = New System.Windows.Forms.ToolStripMenuItem
        Me.menueisei = New System.Windows.Forms.ToolStripMenuItem
        Me.menukidou = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_e_info = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_schedule = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_cw_mes_set = New System.Windows.Forms.ToolStripMenuItem
        Me.外部プログラム設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.フォームの位置設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.menuh1 = New System.Windows.Forms.ToolStripSeparator
        Me.menuend = New System.Windows.Forms.ToolStripMenuItem
        Me.menuhyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menusun = New System.Windows.Forms.ToolStripMenuItem
        Me.menyusun_hyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menyusun_grafick = New System.Windows.Forms.ToolStripMenuItem
        Me.menyusun_borderless = New System.Windows.Forms.ToolStripMenuItem
        Me.menyusun_hihyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menumoon = New System.Windows.Forms.ToolStripMenuItem
        Me.menumoon_hyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menumoon_grafick = New System.Windows.Forms.ToolStripMenuItem
        Me.menyumoon_borderless = New System.Windows.Forms.ToolStripMenuItem
        Me.menumoon_hihyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menukasei = New System.Windows.Forms.ToolStripMenuItem
        Me.menukasei_hyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menukasei_grafick = New System.Windows.Forms.ToolStripMenuItem
        Me.menyukasei_borderless = New System.Windows.Forms.ToolStripMenuItem
        Me.menukasei_hihyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_kiseki = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_kiseki_hyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_kiseki_hihyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_jikan = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_jikan_hyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_jikan_hihyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_blink = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_blink_hyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_blink_white = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_blink_hihyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_alon = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_alon_hyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_alon_hihyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_local_map = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_local_map_hyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_local_map_hihyouji = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_TIME = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_TIME_CHECK = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_TIME_NOCHECK = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_unyou = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_unyou_oscar = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_unyou_amsat = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_unyou_oscar_asmat = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_rada_info = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_rada_info_on = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_rada_info_off = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_kasieisei = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_kasieisei_tuuti = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_kasieisei_hituuti = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_dde = New System.Windows.Forms.ToolStripMenuItem
        Me.menuhelp = New System.Windows.Forms.ToolStripMenuItem
        Me.menusousa = New System.Windows.Forms.ToolStripMenuItem
        Me.menuhp = New System.Windows.Forms.ToolStripMenuItem
        Me.menuh2 = New System.Windows.Forms.ToolStripSeparator
        Me.menu_ver_func = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_ver_chk_on = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_ver_chk_off = New System.Windows.Forms.ToolStripMenuItem
        Me.menuver = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_gamen_size = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_gsiza_max = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_gsiza_max_map = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_gsiza_min_map = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_gsize_min_rada = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_gsize_24H = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_gsize_24H_rada = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_gsiza_min_map_rada = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_rigu = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_rigu_ft847 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_rigu_ic910 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_rigu_ts2000 = New System.Windows.Forms.ToolStripMenuItem
        Me.menu_rigu_ft736 = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Command23 = New System.Windows.Forms.Button
        Me.Command21 = New System.Windows.Forms.Button
        Me.Inet1 = New AxInetCtlsObjects.AxInet
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Command20 = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Picture5 = New System.Windows.Forms.PictureBox
        Me.Picture3 = New System.Windows.Forms.PictureBox
        Me.Shape2 = New System.Windows.Forms.Label
        Me.Shape3 = New System.Windows.Forms.Label
        Me.Shape4 = New System.Windows.Forms.Label
        Me.Shape5 = New System.Windows.Forms.Label
        Me.Shape6 = New System.Windows.Forms.Label
        Me.Shape9 = New System.Windows.Forms.Label
        Me.Shape10 = New System.Windows.Forms.Label
        Me._Line13_5 = New System.Windows.Forms.Label
        Me._Line13_0 = New System.Windows.Forms.Label
        Me._Line13_1 = New System.Windows.Forms.Label
        Me._Line13_10 = New System.Windows.Forms.Label
        Me._Line13_11 = New System.Windows.Forms.Label
        Me._Line13_12 = New System.Windows.Forms.Label
        Me._Line13_13 = New System.Windows.Forms.Label
        Me._Line13_14 = New System.Windows.Forms.Label
        Me._Line13_15 = New System.Windows.Forms.Label
        Me._Line13_2 = New System.Windows.Forms.Label
        Me._Line13_3 = New System.Windows.Forms.Label
        Me._Line13_4 = New System.Windows.Forms.Label
        Me._Line13_6 = New System.Windows.Forms.Label
        Me._Line13_7 = New System.Windows.Forms.Label
        Me._Line13_8 = New System.Windows.Forms.Label
        Me._Line13_9 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.Line4 = New System.Windows.Forms.Label
        Me.Line5 = New System.Windows.Forms.Label
        Me.Line6 = New System.Windows.Forms.Label
        Me.Line7 = New System.Windows.Forms.Label
        Me.Line8 = New System.Windows.Forms.Label
        Me.Line9 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Line10 = New System.Windows.Forms.Label
        Me.Line11 = New System.Windows.Forms.Label
        Me.Line12 = New System.Windows.Forms.Label
        Me.Line14 = New System.Windows.Forms.Label
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame8.SuspendLayout()
        CType(Me.Picture8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame7.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame4.SuspendLayout()
        CType(Me.Picture6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        CType(Me.Inet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.Color.Yellow
        Me.Frame8.Controls.Add(Me.Picture8)
        Me.Frame8.Controls.Add(Me.Label67)
        Me.Frame8.Controls.Add(Me.Label66)
        Me.Frame8.Controls.Add(Me.Label65)
        Me.Frame8.Controls.Add(Me.Label64)
        Me.Frame8.Controls.Add(Me.Label63)
        Me.Frame8.Controls.Add(Me.ShapeContainer2)
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(418, 584)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(103, 47)
        Me.Frame8.TabIndex = 104
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "火星の情報"
        Me.ToolTip1.SetToolTip(Me.Frame8, "火星の方位、仰角を表示")
        '
        'Picture8
        '
        Me.Picture8.BackColor = System.Drawing.SystemColors.Control
        Me.Picture8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture8.Image = CType(resources.GetObject("Picture8.Image"), System.Drawing.Image)
        Me.Picture8.Location = New System.Drawing.Point(76, 10)
        Me.Picture8.Name = "Picture8"
        Me.Picture8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture8.Size = New System.Drawing.Size(16, 16)
        Me.Picture8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture8.TabIndex = 109
        Me.Picture8.TabStop = False
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Yellow
        Me.Label67.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label67.Enabled = False
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(36, 34)
        Me.Label67.Name = "Label67"
        Me.Label67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label67.Size = New System.Drawing.Size(65, 12)
        Me.Label67.TabIndex = 110
        Me.ToolTip1.SetToolTip(Me.Label67, "電波の往復に要する時間の残り時間。クリックするとリセットされます。")
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Yellow
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(36, 22)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(33, 12)
        Me.Label66.TabIndex = 108
        Me.ToolTip1.SetToolTip(Me.Label66, "火星の仰角")
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Yellow
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(36, 10)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(31, 12)
        Me.Label65.TabIndex = 107
        Me.ToolTip1.SetToolTip(Me.Label65, "火星の方位")
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(6, 22)
        Me.Label64.Name = "Label64"
        Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label64.Size = New System.Drawing.Size(27, 12)
        Me.Label64.TabIndex = 106
        Me.Label64.Text = "仰角"
        Me.ToolTip1.SetToolTip(Me.Label64, "火星の方位、仰角を表示")
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(6, 10)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label63.Size = New System.Drawing.Size(27, 12)
        Me.Label63.TabIndex = 105
        Me.Label63.Text = "方位"
        Me.ToolTip1.SetToolTip(Me.Label63, "火星の方位、仰角を表示")
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 11)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape11})
        Me.ShapeContainer2.Size = New System.Drawing.Size(103, 32)
        Me.ShapeContainer2.TabIndex = 111
        Me.ShapeContainer2.TabStop = False
        '
        'Shape11
        '
        Me.Shape11.BackColor = System.Drawing.SystemColors.Window
        Me.Shape11.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape11.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape11.BorderStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.Shape11.FillColor = System.Drawing.Color.Black
        Me.Shape11.Location = New System.Drawing.Point(4, -3)
        Me.Shape11.Name = "Shape11"
        Me.Shape11.Size = New System.Drawing.Size(29, 27)
        '
        'Command24
        '
        Me.Command24.BackColor = System.Drawing.SystemColors.Control
        Me.Command24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command24.Location = New System.Drawing.Point(415, 633)
        Me.Command24.Name = "Command24"
        Me.Command24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command24.Size = New System.Drawing.Size(81, 36)
        Me.Command24.TabIndex = 100
        Me.Command24.Text = "スケジュール登録開始"
        Me.ToolTip1.SetToolTip(Me.Command24, "衛星のスケジュール設定運用を行います")
        Me.Command24.UseVisualStyleBackColor = False
        '
        'Command22
        '
        Me.Command22.BackColor = System.Drawing.SystemColors.Control
        Me.Command22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command22.Location = New System.Drawing.Point(378, 276)
        Me.Command22.Name = "Command22"
        Me.Command22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command22.Size = New System.Drawing.Size(31, 58)
        Me.Command22.TabIndex = 91
        Me.Command22.Text = "ログ"
        Me.ToolTip1.SetToolTip(Me.Command22, "ログソフトｋｌｏｇの起動")
        Me.Command22.UseVisualStyleBackColor = False
        '
        'Command19
        '
        Me.Command19.BackColor = System.Drawing.SystemColors.Control
        Me.Command19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command19.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command19.Location = New System.Drawing.Point(555, 36)
        Me.Command19.Name = "Command19"
        Me.Command19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command19.Size = New System.Drawing.Size(80, 19)
        Me.Command19.TabIndex = 84
        Me.Command19.Text = "IC910リモート"
        Me.ToolTip1.SetToolTip(Me.Command19, "ＩＣ９１０のリモート制御")
        Me.Command19.UseVisualStyleBackColor = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.Command18)
        Me.Frame7.Controls.Add(Me.Label51)
        Me.Frame7.Controls.Add(Me.Label50)
        Me.Frame7.Controls.Add(Me.Label49)
        Me.Frame7.Controls.Add(Me.Label48)
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(555, 84)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(70, 58)
        Me.Frame7.TabIndex = 78
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Frame7"
        Me.ToolTip1.SetToolTip(Me.Frame7, "２局間の相手局情報")
        '
        'Command18
        '
        Me.Command18.BackColor = System.Drawing.SystemColors.Control
        Me.Command18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command18.Location = New System.Drawing.Point(9, 39)
        Me.Command18.Name = "Command18"
        Me.Command18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command18.Size = New System.Drawing.Size(57, 16)
        Me.Command18.TabIndex = 83
        Me.Command18.Text = "一覧作成"
        Me.ToolTip1.SetToolTip(Me.Command18, "２局間のウィンドウオープンの一覧作成")
        Me.Command18.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(6, 27)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(27, 13)
        Me.Label51.TabIndex = 82
        Me.Label51.Text = "仰角"
        Me.ToolTip1.SetToolTip(Me.Label51, "２局間の相手局情報")
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(6, 12)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(27, 13)
        Me.Label50.TabIndex = 81
        Me.Label50.Text = "方位"
        Me.ToolTip1.SetToolTip(Me.Label50, "２局間の相手局情報")
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(32, 27)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(28, 13)
        Me.Label49.TabIndex = 80
        Me.Label49.Text = "Label49"
        Me.ToolTip1.SetToolTip(Me.Label49, "２局間の相手局情報")
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(32, 12)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(25, 13)
        Me.Label48.TabIndex = 79
        Me.Label48.Text = "Label48"
        Me.ToolTip1.SetToolTip(Me.Label48, "２局間の相手局情報")
        '
        'Command17
        '
        Me.Command17.BackColor = System.Drawing.SystemColors.Control
        Me.Command17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command17.Location = New System.Drawing.Point(330, 306)
        Me.Command17.Name = "Command17"
        Me.Command17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command17.Size = New System.Drawing.Size(44, 30)
        Me.Command17.TabIndex = 75
        Me.Command17.Text = "運用情報 "
        Me.ToolTip1.SetToolTip(Me.Command17, "インターネットに登録されている人工衛星の情報サイトを表示する")
        Me.Command17.UseVisualStyleBackColor = False
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame6.Controls.Add(Me.Check3)
        Me.Frame6.Controls.Add(Me.Command16)
        Me.Frame6.Controls.Add(Me.Command15)
        Me.Frame6.Controls.Add(Me.Check2)
        Me.Frame6.Controls.Add(Me.Check1)
        Me.Frame6.Controls.Add(Me.Label45)
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(255, 273)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(73, 64)
        Me.Frame6.TabIndex = 69
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "音響効果"
        Me.ToolTip1.SetToolTip(Me.Frame6, "可視範囲での音楽演奏")
        '
        'Check3
        '
        Me.Check3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Check3.Checked = True
        Me.Check3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check3.Location = New System.Drawing.Point(2, 23)
        Me.Check3.Name = "Check3"
        Me.Check3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check3.Size = New System.Drawing.Size(67, 14)
        Me.Check3.TabIndex = 99
        Me.Check3.Text = "5分前通知"
        Me.Check3.UseVisualStyleBackColor = False
        '
        'Command16
        '
        Me.Command16.BackColor = System.Drawing.SystemColors.Control
        Me.Command16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command16.Location = New System.Drawing.Point(48, 50)
        Me.Command16.Name = "Command16"
        Me.Command16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command16.Size = New System.Drawing.Size(22, 12)
        Me.Command16.TabIndex = 73
        Me.Command16.Text = "→"
        Me.ToolTip1.SetToolTip(Me.Command16, "次の曲に移動")
        Me.Command16.UseVisualStyleBackColor = False
        '
        'Command15
        '
        Me.Command15.BackColor = System.Drawing.SystemColors.Control
        Me.Command15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command15.Location = New System.Drawing.Point(3, 50)
        Me.Command15.Name = "Command15"
        Me.Command15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command15.Size = New System.Drawing.Size(22, 12)
        Me.Command15.TabIndex = 72
        Me.Command15.Text = "←"
        Me.ToolTip1.SetToolTip(Me.Command15, "前の曲へ移動")
        Me.Command15.UseVisualStyleBackColor = False
        '
        'Check2
        '
        Me.Check2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Check2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check2.Location = New System.Drawing.Point(3, 36)
        Me.Check2.Name = "Check2"
        Me.Check2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check2.Size = New System.Drawing.Size(67, 13)
        Me.Check2.TabIndex = 71
        Me.Check2.Text = "音楽演奏"
        Me.ToolTip1.SetToolTip(Me.Check2, "可視範囲に衛星がある場合に音楽演奏を行う機能 ")
        Me.Check2.UseVisualStyleBackColor = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Check1.Checked = True
        Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(2, 9)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(58, 16)
        Me.Check1.TabIndex = 70
        Me.Check1.Text = "効果音"
        Me.ToolTip1.SetToolTip(Me.Check1, "可視範囲似入った場合に効果音発生")
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.SystemColors.Window
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label45.Location = New System.Drawing.Point(27, 49)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(19, 14)
        Me.Label45.TabIndex = 74
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label45, "現在の演奏の順")
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(59, 341)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(348, 12)
        Me.Label18.TabIndex = 64
        Me.Label18.Text = "0            3            6            9           12          15       " & _
            "   18          21         24"
        Me.ToolTip1.SetToolTip(Me.Label18, "aa")
        '
        'Command14
        '
        Me.Command14.BackColor = System.Drawing.SystemColors.Control
        Me.Command14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command14.Location = New System.Drawing.Point(3, 328)
        Me.Command14.Name = "Command14"
        Me.Command14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command14.Size = New System.Drawing.Size(54, 19)
        Me.Command14.TabIndex = 52
        Me.Command14.Text = "シフト→"
        Me.ToolTip1.SetToolTip(Me.Command14, "日次スケジュールを１２時間シフトさせて表示する")
        Me.Command14.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame5.Controls.Add(Me.Picture7)
        Me.Frame5.Controls.Add(Me.Label39)
        Me.Frame5.Controls.Add(Me.Label38)
        Me.Frame5.Controls.Add(Me.Label41)
        Me.Frame5.Controls.Add(Me.Label40)
        Me.Frame5.Controls.Add(Me.ShapeContainer3)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(522, 543)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(102, 40)
        Me.Frame5.TabIndex = 48
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "月の情報"
        Me.ToolTip1.SetToolTip(Me.Frame5, "月の方位仰角を表示")
        '
        'Picture7
        '
        Me.Picture7.BackColor = System.Drawing.SystemColors.Control
        Me.Picture7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture7.Image = CType(resources.GetObject("Picture7.Image"), System.Drawing.Image)
        Me.Picture7.Location = New System.Drawing.Point(78, 15)
        Me.Picture7.Name = "Picture7"
        Me.Picture7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture7.Size = New System.Drawing.Size(16, 16)
        Me.Picture7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture7.TabIndex = 97
        Me.Picture7.TabStop = False
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(6, 26)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(27, 12)
        Me.Label39.TabIndex = 59
        Me.Label39.Text = "仰角"
        Me.ToolTip1.SetToolTip(Me.Label39, "月の方位仰角を表示")
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(6, 12)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(27, 12)
        Me.Label38.TabIndex = 58
        Me.Label38.Text = "方位"
        Me.ToolTip1.SetToolTip(Me.Label38, "月の方位仰角を表示")
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(38, 24)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(41, 12)
        Me.Label41.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.Label41, "月の仰角")
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(36, 12)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(41, 12)
        Me.Label40.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.Label40, "月の方位")
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 11)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape7})
        Me.ShapeContainer3.Size = New System.Drawing.Size(102, 29)
        Me.ShapeContainer3.TabIndex = 98
        Me.ShapeContainer3.TabStop = False
        '
        'Shape7
        '
        Me.Shape7.BackColor = System.Drawing.SystemColors.Window
        Me.Shape7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape7.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape7.BorderStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.Shape7.FillColor = System.Drawing.Color.Black
        Me.Shape7.Location = New System.Drawing.Point(3, -1)
        Me.Shape7.Name = "Shape7"
        Me.Shape7.Size = New System.Drawing.Size(28, 21)
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame4.Controls.Add(Me.Picture6)
        Me.Frame4.Controls.Add(Me.Label35)
        Me.Frame4.Controls.Add(Me.Label34)
        Me.Frame4.Controls.Add(Me.Label36)
        Me.Frame4.Controls.Add(Me.Label37)
        Me.Frame4.Controls.Add(Me.ShapeContainer4)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(417, 543)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(105, 40)
        Me.Frame4.TabIndex = 46
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "太陽の情報"
        Me.ToolTip1.SetToolTip(Me.Frame4, "太陽の方位、仰角を表示")
        '
        'Picture6
        '
        Me.Picture6.BackColor = System.Drawing.SystemColors.Control
        Me.Picture6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture6.Image = CType(resources.GetObject("Picture6.Image"), System.Drawing.Image)
        Me.Picture6.Location = New System.Drawing.Point(78, 15)
        Me.Picture6.Name = "Picture6"
        Me.Picture6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture6.Size = New System.Drawing.Size(17, 17)
        Me.Picture6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Picture6.TabIndex = 98
        Me.Picture6.TabStop = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(6, 26)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(27, 12)
        Me.Label35.TabIndex = 62
        Me.Label35.Text = "仰角"
        Me.ToolTip1.SetToolTip(Me.Label35, "太陽の方位、仰角を表示")
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(6, 12)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(27, 12)
        Me.Label34.TabIndex = 61
        Me.Label34.Text = "方位"
        Me.ToolTip1.SetToolTip(Me.Label34, "太陽の方位、仰角を表示")
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(36, 12)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(36, 12)
        Me.Label36.TabIndex = 60
        Me.ToolTip1.SetToolTip(Me.Label36, "太陽の方位")
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(35, 24)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(41, 12)
        Me.Label37.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.Label37, "太陽の仰角")
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 11)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape8})
        Me.ShapeContainer4.Size = New System.Drawing.Size(105, 29)
        Me.ShapeContainer4.TabIndex = 99
        Me.ShapeContainer4.TabStop = False
        '
        'Shape8
        '
        Me.Shape8.BackColor = System.Drawing.SystemColors.Window
        Me.Shape8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape8.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape8.BorderStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.Shape8.FillColor = System.Drawing.Color.Black
        Me.Shape8.Location = New System.Drawing.Point(3, -1)
        Me.Shape8.Name = "Shape8"
        Me.Shape8.Size = New System.Drawing.Size(28, 23)
        '
        'Command12
        '
        Me.Command12.BackColor = System.Drawing.SystemColors.Control
        Me.Command12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command12.Location = New System.Drawing.Point(555, 19)
        Me.Command12.Name = "Command12"
        Me.Command12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command12.Size = New System.Drawing.Size(80, 18)
        Me.Command12.TabIndex = 45
        Me.Command12.Text = "FT847リモート"
        Me.ToolTip1.SetToolTip(Me.Command12, "ＦＴ８４７のリモート制御")
        Me.Command12.UseVisualStyleBackColor = False
        '
        'Command11
        '
        Me.Command11.BackColor = System.Drawing.SystemColors.Control
        Me.Command11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command11.Location = New System.Drawing.Point(330, 276)
        Me.Command11.Name = "Command11"
        Me.Command11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command11.Size = New System.Drawing.Size(44, 30)
        Me.Command11.TabIndex = 42
        Me.Command11.Text = "週間予定一覧"
        Me.ToolTip1.SetToolTip(Me.Command11, "選択されている衛星の週間スケジュールを表示します。")
        Me.Command11.UseVisualStyleBackColor = False
        '
        'Command13
        '
        Me.Command13.BackColor = System.Drawing.SystemColors.Control
        Me.Command13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command13.Location = New System.Drawing.Point(138, 9)
        Me.Command13.Name = "Command13"
        Me.Command13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command13.Size = New System.Drawing.Size(46, 34)
        Me.Command13.TabIndex = 51
        Me.Command13.Text = "加速処理"
        Me.ToolTip1.SetToolTip(Me.Command13, "加速シュミレーションを行う")
        Me.Command13.UseVisualStyleBackColor = False
        '
        'Command10
        '
        Me.Command10.BackColor = System.Drawing.SystemColors.Control
        Me.Command10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command10.Location = New System.Drawing.Point(105, 9)
        Me.Command10.Name = "Command10"
        Me.Command10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command10.Size = New System.Drawing.Size(33, 34)
        Me.Command10.TabIndex = 41
        Me.Command10.Text = "+1 DAY"
        Me.ToolTip1.SetToolTip(Me.Command10, "１日後の軌道の表示")
        Me.Command10.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(3, 9)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(36, 34)
        Me.Command1.TabIndex = 40
        Me.Command1.Text = "未来軌道"
        Me.ToolTip1.SetToolTip(Me.Command1, "選択された衛星の未来軌道の予測")
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.Location = New System.Drawing.Point(36, 9)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(33, 34)
        Me.Command4.TabIndex = 39
        Me.Command4.Text = "現在"
        Me.ToolTip1.SetToolTip(Me.Command4, "現在時間での再計算")
        Me.Command4.UseVisualStyleBackColor = False
        '
        'Command9
        '
        Me.Command9.BackColor = System.Drawing.SystemColors.Control
        Me.Command9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9.Location = New System.Drawing.Point(6, 51)
        Me.Command9.Name = "Command9"
        Me.Command9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9.Size = New System.Drawing.Size(37, 18)
        Me.Command9.TabIndex = 33
        Me.Command9.Text = "選択"
        Me.ToolTip1.SetToolTip(Me.Command9, "周波数の選択")
        Me.Command9.UseVisualStyleBackColor = False
        '
        'Command8
        '
        Me.Command8.BackColor = System.Drawing.SystemColors.Control
        Me.Command8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8.Location = New System.Drawing.Point(6, 32)
        Me.Command8.Name = "Command8"
        Me.Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command8.Size = New System.Drawing.Size(37, 18)
        Me.Command8.TabIndex = 32
        Me.Command8.Text = "選択"
        Me.ToolTip1.SetToolTip(Me.Command8, "周波数の選択")
        Me.Command8.UseVisualStyleBackColor = False
        '
        'Command7
        '
        Me.Command7.BackColor = System.Drawing.SystemColors.Control
        Me.Command7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7.Location = New System.Drawing.Point(5, 12)
        Me.Command7.Name = "Command7"
        Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7.Size = New System.Drawing.Size(37, 18)
        Me.Command7.TabIndex = 29
        Me.Command7.Text = "選択"
        Me.ToolTip1.SetToolTip(Me.Command7, "周波数の選択")
        Me.Command7.UseVisualStyleBackColor = False
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(75, 52)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(59, 13)
        Me.Label31.TabIndex = 37
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Label31, "ドップラーシフト")
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(45, 55)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(36, 13)
        Me.Label30.TabIndex = 36
        Me.Label30.Text = "2.4G"
        Me.ToolTip1.SetToolTip(Me.Label30, "ドップラーシフの周波数")
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(72, 35)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(65, 16)
        Me.Label29.TabIndex = 35
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Label29, "ドップラーシフト")
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(43, 35)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(38, 13)
        Me.Label28.TabIndex = 34
        Me.Label28.Text = "436M"
        Me.ToolTip1.SetToolTip(Me.Label28, "ドップラーシフの周波数")
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(69, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(65, 16)
        Me.Label27.TabIndex = 31
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ToolTip1.SetToolTip(Me.Label27, "ドップラーシフト")
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(40, 15)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(36, 16)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "146M"
        Me.ToolTip1.SetToolTip(Me.Label26, "ドップラーシフの周波数")
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.Location = New System.Drawing.Point(416, 672)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(80, 35)
        Me.Command6.TabIndex = 22
        Me.Command6.Text = "アンテナ追尾起動"
        Me.ToolTip1.SetToolTip(Me.Command6, "自動追尾プログラムの起動")
        Me.Command6.UseVisualStyleBackColor = False
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.ItemHeight = 12
        Me.List1.Location = New System.Drawing.Point(6, 598)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(400, 112)
        Me.List1.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.List1, "選択されている衛星のスケジュール")
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame1.Controls.Add(Me.Command3)
        Me.Frame1.Controls.Add(Me.Command5)
        Me.Frame1.Controls.Add(Me.Label17)
        Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(0, 276)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(76, 46)
        Me.Frame1.TabIndex = 15
        Me.Frame1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Frame1, "衛星グループの切り替え")
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(10, 12)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(18, 18)
        Me.Command3.TabIndex = 17
        Me.Command3.Text = "←"
        Me.ToolTip1.SetToolTip(Me.Command3, "衛星クループの切り替え")
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command5
        '
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.Location = New System.Drawing.Point(35, 12)
        Me.Command5.Name = "Command5"
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.Size = New System.Drawing.Size(18, 18)
        Me.Command5.TabIndex = 16
        Me.Command5.Text = "→"
        Me.ToolTip1.SetToolTip(Me.Command5, "衛星クループの切り替え")
        Me.Command5.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(5, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "衛星Ｇ切替"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label17, "衛星グループの切り替え")
        '
        'Picture4
        '
        Me.Picture4.BackColor = System.Drawing.Color.Black
        Me.Picture4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture4.Location = New System.Drawing.Point(419, 335)
        Me.Picture4.Margin = New System.Windows.Forms.Padding(0)
        Me.Picture4.Name = "Picture4"
        Me.Picture4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture4.Size = New System.Drawing.Size(206, 206)
        Me.Picture4.TabIndex = 14
        Me.Picture4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture4, "クリックすると地平線上の軌道画面を表示")
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.SystemColors.Control
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(6, 549)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(49, 17)
        Me.Label61.TabIndex = 102
        Me.Label61.Text = "Label61"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label61, "衛星を切り替える場合に押下")
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.SystemColors.Control
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(6, 518)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(49, 17)
        Me.Label60.TabIndex = 101
        Me.Label60.Text = "Label60"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label60, "衛星を切り替える場合に押下")
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(6, 487)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(49, 17)
        Me.Label16.TabIndex = 57
        Me.Label16.Text = "Label16"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label16, "衛星を切り替える場合に押下")
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(8, 458)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(49, 17)
        Me.Label15.TabIndex = 56
        Me.Label15.Text = "Label15"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label15, "衛星を切り替える場合に押下")
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(6, 427)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(49, 17)
        Me.Label14.TabIndex = 55
        Me.Label14.Text = "Label14"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label14, "衛星を切り替える場合に押下")
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(6, 398)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(49, 17)
        Me.Label13.TabIndex = 54
        Me.Label13.Text = "Label13"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label13, "衛星を切り替える場合に押下")
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(6, 367)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(49, 17)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "Label12"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label12, "衛星を切り替える場合に押下")
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.BackgroundImage = CType(resources.GetObject("Picture2.BackgroundImage"), System.Drawing.Image)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(3, 69)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(402, 205)
        Me.Picture2.TabIndex = 1
        Me.Picture2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture2, "衛星の軌道、可視範囲を表示")
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(572, 674)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(57, 27)
        Me.Command2.TabIndex = 0
        Me.Command2.Text = "終了"
        Me.ToolTip1.SetToolTip(Me.Command2, "プログラムの終了")
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(410, 53)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(143, 12)
        Me.Label55.TabIndex = 90
        Me.ToolTip1.SetToolTip(Me.Label55, "ダウンリンクの周波数")
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(410, 41)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(142, 12)
        Me.Label54.TabIndex = 89
        Me.ToolTip1.SetToolTip(Me.Label54, "アップリンクの周波数")
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(105, 57)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(112, 12)
        Me.Label52.TabIndex = 87
        Me.ToolTip1.SetToolTip(Me.Label52, "自動更新した時間")
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(105, 44)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(173, 13)
        Me.Label33.TabIndex = 44
        Me.Label33.Text = "Label33"
        Me.ToolTip1.SetToolTip(Me.Label33, "クリックすると軌道要素更新へ移動")
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(452, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(97, 17)
        Me.Label25.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.Label25, "人工衛星の速度")
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(342, 42)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(65, 17)
        Me.Label23.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.Label23, "人工衛星の周回数")
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Black
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Yellow
        Me.Label21.Location = New System.Drawing.Point(69, 324)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(141, 14)
        Me.Label21.TabIndex = 23
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label21, "表示されている時間")
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(344, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(68, 17)
        Me.Label6.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.Label6, "人工衛星との距離")
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(262, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(43, 17)
        Me.Label5.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.Label5, "人工衛星の仰角")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(180, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(43, 17)
        Me.Label4.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Label4, "人工衛星の方位")
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(66, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(77, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label3, "選択されている人工衛星の名称")
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Black
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Cyan
        Me.Label46.Location = New System.Drawing.Point(516, 178)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(37, 13)
        Me.Label46.TabIndex = 220
        Me.Label46.Text = "SQA ="
        Me.ToolTip1.SetToolTip(Me.Label46, "スクイットアングル")
        Me.Label46.Visible = False
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Black
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Cyan
        Me.Label47.Location = New System.Drawing.Point(549, 182)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(34, 13)
        Me.Label47.TabIndex = 223
        Me.ToolTip1.SetToolTip(Me.Label47, "スクイットアングル")
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(860, 716)
        Me.ShapeContainer1.TabIndex = 106
        Me.ShapeContainer1.TabStop = False
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.SystemColors.Window
        Me.Shape1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape1.FillColor = System.Drawing.Color.Black
        Me.Shape1.Location = New System.Drawing.Point(0, 570)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Size = New System.Drawing.Size(411, 131)
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menufile, Me.menuhyouji, Me.menuhelp, Me.menu_gamen_size, Me.menu_rigu})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(860, 24)
        Me.MainMenu1.TabIndex = 107
        '
        'menufile
        '
        Me.menufile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.manuqth, Me.menu_tourokukyoku, Me.menueisei, Me.menukidou, Me.menu_e_info, Me.menu_schedule, Me.menu_cw_mes_set, Me.外部プログラム設定ToolStripMenuItem, Me.フォームの位置設定ToolStripMenuItem, Me.menuh1, Me.menuend})
        Me.menufile.Name = "menufile"
        Me.menufile.Size = New System.Drawing.Size(67, 20)
        Me.menufile.Text = "ファイル(&F)"
        '
        'manuqth
        '
        Me.manuqth.Name = "manuqth"
        Me.manuqth.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.manuqth.Size = New System.Drawing.Size(185, 22)
        Me.manuqth.Text = "観測場所設定"
        '
        'menu_tourokukyoku
        '
        Me.menu_tourokukyoku.Name = "menu_tourokukyoku"
        Me.menu_tourokukyoku.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.menu_tourokukyoku.Size = New System.Drawing.Size(185, 22)
        Me.menu_tourokukyoku.Text = "登録局設定"
        '
        'menueisei
        '
        Me.menueisei.Name = "menueisei"
        Me.menueisei.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.menueisei.Size = New System.Drawing.Size(185, 22)
        Me.menueisei.Text = "衛星グループ設定"
        '
        'menukidou
        '
        Me.menukidou.Name = "menukidou"
        Me.menukidou.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.menukidou.Size = New System.Drawing.Size(185, 22)
        Me.menukidou.Text = "軌道要素更新"
        '
        'menu_e_info
        '
        Me.menu_e_info.Name = "menu_e_info"
        Me.menu_e_info.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.menu_e_info.Size = New System.Drawing.Size(185, 22)
        Me.menu_e_info.Text = "衛星の情報登録"
        '
        'menu_schedule
        '
        Me.menu_schedule.Name = "menu_schedule"
        Me.menu_schedule.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.menu_schedule.Size = New System.Drawing.Size(185, 22)
        Me.menu_schedule.Text = "スケジュール登録"
        '
        'menu_cw_mes_set
        '
        Me.menu_cw_mes_set.Name = "menu_cw_mes_set"
        Me.menu_cw_mes_set.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.menu_cw_mes_set.Size = New System.Drawing.Size(185, 22)
        Me.menu_cw_mes_set.Text = "ＣＷメッセージ登録"
        '
        '外部プログラム設定ToolStripMenuItem
        '
        Me.外部プログラム設定ToolStripMenuItem.Name = "外部プログラム設定ToolStripMenuItem"
        Me.外部プログラム設定ToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.外部プログラム設定ToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.外部プログラム設定ToolStripMenuItem.Text = "外部プログラム設定"
        '
        'フォームの位置設定ToolStripMenuItem
        '
        Me.フォームの位置設定ToolStripMenuItem.Name = "フォームの位置設定ToolStripMenuItem"
        Me.フォームの位置設定ToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.フォームの位置設定ToolStripMenuItem.Text = "フォームの位置設定"
        '
        'menuh1
        '
        Me.menuh1.Name = "menuh1"
        Me.menuh1.Size = New System.Drawing.Size(182, 6)
        '
        'menuend
        '
        Me.menuend.Name = "menuend"
        Me.menuend.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.menuend.Size = New System.Drawing.Size(185, 22)
        Me.menuend.Text = "閉じる"
        '
        'menuhyouji
        '
        Me.menuhyouji.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menusun, Me.menumoon, Me.menukasei, Me.menu_kiseki, Me.menu_jikan, Me.menu_blink, Me.menu_alon, Me.menu_local_map, Me.MENU_TIME, Me.menu_unyou, Me.menu_rada_info, Me.menu_kasieisei, Me.menu_dde})
        Me.menuhyouji.Name = "menuhyouji"
        Me.menuhyouji.Size = New System.Drawing.Size(59, 20)
        Me.menuhyouji.Text = "表示(&D)"
        '
        'menusun
        '
        Me.menusun.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menyusun_hyouji, Me.menyusun_grafick, Me.menyusun_borderless, Me.menyusun_hihyouji})
        Me.menusun.Name = "menusun"
        Me.menusun.Size = New System.Drawing.Size(180, 22)
        Me.menusun.Text = "太陽の表示"
        '
        'menyusun_hyouji
        '
        Me.menyusun_hyouji.Name = "menyusun_hyouji"
        Me.menyusun_hyouji.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.menyusun_hyouji.Size = New System.Drawing.Size(147, 22)
        Me.menyusun_hyouji.Text = "表示"
        '
        'menyusun_grafick
        '
        Me.menyusun_grafick.Name = "menyusun_grafick"
        Me.menyusun_grafick.Size = New System.Drawing.Size(147, 22)
        Me.menyusun_grafick.Text = "グラフィック表示"
        '
        'menyusun_borderless
        '
        Me.menyusun_borderless.Name = "menyusun_borderless"
        Me.menyusun_borderless.Size = New System.Drawing.Size(147, 22)
        Me.menyusun_borderless.Text = "境界線非表示"
        '
        'menyusun_hihyouji
        '
        Me.menyusun_hihyouji.Checked = True
        Me.menyusun_hihyouji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menyusun_hihyouji.Name = "menyusun_hihyouji"
        Me.menyusun_hihyouji.Size = New System.Drawing.Size(147, 22)
        Me.menyusun_hihyouji.Text = "非表示"
        '
        'menumoon
        '
        Me.menumoon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menumoon_hyouji, Me.menumoon_grafick, Me.menyumoon_borderless, Me.menumoon_hihyouji})
        Me.menumoon.Name = "menumoon"
        Me.menumoon.Size = New System.Drawing.Size(180, 22)
        Me.menumoon.Text = "月の表示"
        '
        'menumoon_hyouji
        '
        Me.menumoon_hyouji.Name = "menumoon_hyouji"
        Me.menumoon_hyouji.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.menumoon_hyouji.Size = New System.Drawing.Size(147, 22)
        Me.menumoon_hyouji.Text = "表示"
        '
        'menumoon_grafick
        '
        Me.menumoon_grafick.Name = "menumoon_grafick"
        Me.menumoon_grafick.Size = New System.Drawing.Size(147, 22)
        Me.menumoon_grafick.Text = "グラフィック表示"
        '
        'menyumoon_borderless
        '
        Me.menyumoon_borderless.Name = "menyumoon_borderless"
        Me.menyumoon_borderless.Size = New System.Drawing.Size(147, 22)
        Me.menyumoon_borderless.Text = "境界線非表示"
        '
        'menumoon_hihyouji
        '
        Me.menumoon_hihyouji.Checked = True
        Me.menumoon_hihyouji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menumoon_hihyouji.Name = "menumoon_hihyouji"
        Me.menumoon_hihyouji.Size = New System.Drawing.Size(147, 22)
        Me.menumoon_hihyouji.Text = "非表示"
        '
        'menukasei
        '
        Me.menukasei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menukasei_hyouji, Me.menukasei_grafick, Me.menyukasei_borderless, Me.menukasei_hihyouji})
        Me.menukasei.Name = "menukasei"
        Me.menukasei.Size = New System.Drawing.Size(180, 22)
        Me.menukasei.Text = "火星の表示"
        '
        'menukasei_hyouji
        '
        Me.menukasei_hyouji.Name = "menukasei_hyouji"
        Me.menukasei_hyouji.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.menukasei_hyouji.Size = New System.Drawing.Size(147, 22)
        Me.menukasei_hyouji.Text = "表示"
        '
        'menukasei_grafick
        '
        Me.menukasei_grafick.Name = "menukasei_grafick"
        Me.menukasei_grafick.Size = New System.Drawing.Size(147, 22)
        Me.menukasei_grafick.Text = "グラフィック表示"
        '
        'menyukasei_borderless
        '
        Me.menyukasei_borderless.Name = "menyukasei_borderless"
        Me.menyukasei_borderless.Size = New System.Drawing.Size(147, 22)
        Me.menyukasei_borderless.Text = "境界線非表示"
        '
        'menukasei_hihyouji
        '
        Me.menukasei_hihyouji.Checked = True
        Me.menukasei_hihyouji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menukasei_hihyouji.Name = "menukasei_hihyouji"
        Me.menukasei_hihyouji.Size = New System.Drawing.Size(147, 22)
        Me.menukasei_hihyouji.Text = "非表示"
        '
        'menu_kiseki
        '
        Me.menu_kiseki.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_kiseki_hyouji, Me.menu_kiseki_hihyouji})
        Me.menu_kiseki.Name = "menu_kiseki"
        Me.menu_kiseki.Size = New System.Drawing.Size(180, 22)
        Me.menu_kiseki.Text = "衛星の軌跡表示"
        '
        'menu_kiseki_hyouji
        '
        Me.menu_kiseki_hyouji.Checked = True
        Me.menu_kiseki_hyouji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu_kiseki_hyouji.Name = "menu_kiseki_hyouji"
        Me.menu_kiseki_hyouji.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.menu_kiseki_hyouji.Size = New System.Drawing.Size(150, 22)
        Me.menu_kiseki_hyouji.Text = "表示"
        '
        'menu_kiseki_hihyouji
        '
        Me.menu_kiseki_hihyouji.Name = "menu_kiseki_hihyouji"
        Me.menu_kiseki_hihyouji.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.menu_kiseki_hihyouji.Size = New System.Drawing.Size(150, 22)
        Me.menu_kiseki_hihyouji.Text = "非表示"
        '
        'menu_jikan
        '
        Me.menu_jikan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_jikan_hyouji, Me.menu_jikan_hihyouji})
        Me.menu_jikan.Name = "menu_jikan"
        Me.menu_jikan.Size = New System.Drawing.Size(180, 22)
        Me.menu_jikan.Text = "時間線(１時間)表示"
        '
        'menu_jikan_hyouji
        '
        Me.menu_jikan_hyouji.Name = "menu_jikan_hyouji"
        Me.menu_jikan_hyouji.Size = New System.Drawing.Size(110, 22)
        Me.menu_jikan_hyouji.Text = "表示"
        '
        'menu_jikan_hihyouji
        '
        Me.menu_jikan_hihyouji.Checked = True
        Me.menu_jikan_hihyouji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu_jikan_hihyouji.Name = "menu_jikan_hihyouji"
        Me.menu_jikan_hihyouji.Size = New System.Drawing.Size(110, 22)
        Me.menu_jikan_hihyouji.Text = "非表示"
        '
        'menu_blink
        '
        Me.menu_blink.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_blink_hyouji, Me.menu_blink_white, Me.menu_blink_hihyouji})
        Me.menu_blink.Name = "menu_blink"
        Me.menu_blink.Size = New System.Drawing.Size(180, 22)
        Me.menu_blink.Text = "衛星のブリンク"
        '
        'menu_blink_hyouji
        '
        Me.menu_blink_hyouji.Checked = True
        Me.menu_blink_hyouji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu_blink_hyouji.Name = "menu_blink_hyouji"
        Me.menu_blink_hyouji.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.menu_blink_hyouji.Size = New System.Drawing.Size(211, 22)
        Me.menu_blink_hyouji.Text = "表示（ブリンク）"
        '
        'menu_blink_white
        '
        Me.menu_blink_white.Name = "menu_blink_white"
        Me.menu_blink_white.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.menu_blink_white.Size = New System.Drawing.Size(211, 22)
        Me.menu_blink_white.Text = "表示（白に反転）"
        '
        'menu_blink_hihyouji
        '
        Me.menu_blink_hihyouji.Name = "menu_blink_hihyouji"
        Me.menu_blink_hihyouji.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.menu_blink_hihyouji.Size = New System.Drawing.Size(211, 22)
        Me.menu_blink_hihyouji.Text = "非表示 "
        '
        'menu_alon
        '
        Me.menu_alon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_alon_hyouji, Me.menu_alon_hihyouji})
        Me.menu_alon.Name = "menu_alon"
        Me.menu_alon.Size = New System.Drawing.Size(180, 22)
        Me.menu_alon.Text = "ALAT/ALON表示 "
        '
        'menu_alon_hyouji
        '
        Me.menu_alon_hyouji.Checked = True
        Me.menu_alon_hyouji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu_alon_hyouji.Name = "menu_alon_hyouji"
        Me.menu_alon_hyouji.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.menu_alon_hyouji.Size = New System.Drawing.Size(151, 22)
        Me.menu_alon_hyouji.Text = "表示 "
        '
        'menu_alon_hihyouji
        '
        Me.menu_alon_hihyouji.Name = "menu_alon_hihyouji"
        Me.menu_alon_hihyouji.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.menu_alon_hihyouji.Size = New System.Drawing.Size(151, 22)
        Me.menu_alon_hihyouji.Text = "非表示"
        '
        'menu_local_map
        '
        Me.menu_local_map.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_local_map_hyouji, Me.menu_local_map_hihyouji})
        Me.menu_local_map.Name = "menu_local_map"
        Me.menu_local_map.Size = New System.Drawing.Size(180, 22)
        Me.menu_local_map.Text = "ローカル地図表示 "
        '
        'menu_local_map_hyouji
        '
        Me.menu_local_map_hyouji.Name = "menu_local_map_hyouji"
        Me.menu_local_map_hyouji.Size = New System.Drawing.Size(146, 22)
        Me.menu_local_map_hyouji.Text = "起動時表示"
        '
        'menu_local_map_hihyouji
        '
        Me.menu_local_map_hihyouji.Checked = True
        Me.menu_local_map_hihyouji.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu_local_map_hihyouji.Name = "menu_local_map_hihyouji"
        Me.menu_local_map_hihyouji.Size = New System.Drawing.Size(146, 22)
        Me.menu_local_map_hihyouji.Text = "起動時非表示"
        '
        'MENU_TIME
        '
        Me.MENU_TIME.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU_TIME_CHECK, Me.MENU_TIME_NOCHECK})
        Me.MENU_TIME.Name = "MENU_TIME"
        Me.MENU_TIME.Size = New System.Drawing.Size(180, 22)
        Me.MENU_TIME.Text = "時間校正"
        '
        'MENU_TIME_CHECK
        '
        Me.MENU_TIME_CHECK.Name = "MENU_TIME_CHECK"
        Me.MENU_TIME_CHECK.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.MENU_TIME_CHECK.Size = New System.Drawing.Size(219, 22)
        Me.MENU_TIME_CHECK.Text = "起動時時間校正 する"
        '
        'MENU_TIME_NOCHECK
        '
        Me.MENU_TIME_NOCHECK.Checked = True
        Me.MENU_TIME_NOCHECK.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MENU_TIME_NOCHECK.Name = "MENU_TIME_NOCHECK"
        Me.MENU_TIME_NOCHECK.Size = New System.Drawing.Size(219, 22)
        Me.MENU_TIME_NOCHECK.Text = "起動時時間校正 しない"
        '
        'menu_unyou
        '
        Me.menu_unyou.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_unyou_oscar, Me.menu_unyou_amsat, Me.menu_unyou_oscar_asmat})
        Me.menu_unyou.Name = "menu_unyou"
        Me.menu_unyou.Size = New System.Drawing.Size(180, 22)
        Me.menu_unyou.Text = "運用情報の設定"
        '
        'menu_unyou_oscar
        '
        Me.menu_unyou_oscar.Checked = True
        Me.menu_unyou_oscar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu_unyou_oscar.Name = "menu_unyou_oscar"
        Me.menu_unyou_oscar.Size = New System.Drawing.Size(176, 22)
        Me.menu_unyou_oscar.Text = "oscarのサイト"
        '
        'menu_unyou_amsat
        '
        Me.menu_unyou_amsat.Name = "menu_unyou_amsat"
        Me.menu_unyou_amsat.Size = New System.Drawing.Size(176, 22)
        Me.menu_unyou_amsat.Text = "amsatのサイト"
        '
        'menu_unyou_oscar_asmat
        '
        Me.menu_unyou_oscar_asmat.Name = "menu_unyou_oscar_asmat"
        Me.menu_unyou_oscar_asmat.Size = New System.Drawing.Size(176, 22)
        Me.menu_unyou_oscar_asmat.Text = "oscarとamsatの両方"
        '
        'menu_rada_info
        '
        Me.menu_rada_info.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_rada_info_on, Me.menu_rada_info_off})
        Me.menu_rada_info.Name = "menu_rada_info"
        Me.menu_rada_info.Size = New System.Drawing.Size(180, 22)
        Me.menu_rada_info.Text = "レーダ部情報表示"
        '
        'menu_rada_info_on
        '
        Me.menu_rada_info_on.Checked = True
        Me.menu_rada_info_on.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu_rada_info_on.Name = "menu_rada_info_on"
        Me.menu_rada_info_on.Size = New System.Drawing.Size(199, 22)
        Me.menu_rada_info_on.Text = "仰角・方位の表示をする"
        '
        'menu_rada_info_off
        '
        Me.menu_rada_info_off.Name = "menu_rada_info_off"
        Me.menu_rada_info_off.Size = New System.Drawing.Size(199, 22)
        Me.menu_rada_info_off.Text = "仰角・方位の表示をしない"
        '
        'menu_kasieisei
        '
        Me.menu_kasieisei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_kasieisei_tuuti, Me.menu_kasieisei_hituuti})
        Me.menu_kasieisei.Name = "menu_kasieisei"
        Me.menu_kasieisei.Size = New System.Drawing.Size(180, 22)
        Me.menu_kasieisei.Text = "可視範囲の衛星通知"
        '
        'menu_kasieisei_tuuti
        '
        Me.menu_kasieisei_tuuti.Checked = True
        Me.menu_kasieisei_tuuti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu_kasieisei_tuuti.Name = "menu_kasieisei_tuuti"
        Me.menu_kasieisei_tuuti.Size = New System.Drawing.Size(110, 22)
        Me.menu_kasieisei_tuuti.Text = "通知"
        '
        'menu_kasieisei_hituuti
        '
        Me.menu_kasieisei_hituuti.Name = "menu_kasieisei_hituuti"
        Me.menu_kasieisei_hituuti.Size = New System.Drawing.Size(110, 22)
        Me.menu_kasieisei_hituuti.Text = "非通知"
        '
        'menu_dde
        '
        Me.menu_dde.Name = "menu_dde"
        Me.menu_dde.Size = New System.Drawing.Size(180, 22)
        Me.menu_dde.Text = "ＤＤＥ情報表示"
        '
        'menuhelp
        '
        Me.menuhelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menusousa, Me.menuhp, Me.menuh2, Me.menu_ver_func, Me.menuver})
        Me.menuhelp.Name = "menuhelp"
        Me.menuhelp.Size = New System.Drawing.Size(65, 20)
        Me.menuhelp.Text = "ヘルプ(&H)"
        '
        'menusousa
        '
        Me.menusousa.Name = "menusousa"
        Me.menusousa.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.menusousa.Size = New System.Drawing.Size(262, 22)
        Me.menusousa.Text = "操作説明"
        '
        'menuhp
        '
        Me.menuhp.Name = "menuhp"
        Me.menuhp.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.menuhp.Size = New System.Drawing.Size(262, 22)
        Me.menuhp.Text = "ＪＡ９ＺＺＺのホームページ"
        '
        'menuh2
        '
        Me.menuh2.Name = "menuh2"
        Me.menuh2.Size = New System.Drawing.Size(259, 6)
        '
        'menu_ver_func
        '
        Me.menu_ver_func.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_ver_chk_on, Me.menu_ver_chk_off})
        Me.menu_ver_func.Name = "menu_ver_func"
        Me.menu_ver_func.Size = New System.Drawing.Size(262, 22)
        Me.menu_ver_func.Text = "バージョン確認機能"
        '
        'menu_ver_chk_on
        '
        Me.menu_ver_chk_on.Name = "menu_ver_chk_on"
        Me.menu_ver_chk_on.Size = New System.Drawing.Size(203, 22)
        Me.menu_ver_chk_on.Text = "バージョン確認通知をする"
        '
        'menu_ver_chk_off
        '
        Me.menu_ver_chk_off.Checked = True
        Me.menu_ver_chk_off.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu_ver_chk_off.Name = "menu_ver_chk_off"
        Me.menu_ver_chk_off.Size = New System.Drawing.Size(203, 22)
        Me.menu_ver_chk_off.Text = "バージョン確認通知をしない"
        '
        'menuver
        '
        Me.menuver.Name = "menuver"
        Me.menuver.Size = New System.Drawing.Size(262, 22)
        Me.menuver.Text = "バージョン"
        '
        'menu_gamen_size
        '
        Me.menu_gamen_size.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_gsiza_max, Me.menu_gsiza_max_map, Me.menu_gsiza_min_map, Me.menu_gsize_min_rada, Me.menu_gsize_24H, Me.menu_gsize_24H_rada, Me.menu_gsiza_min_map_rada})
        Me.menu_gamen_size.Name = "menu_gamen_size"
        Me.menu_gamen_size.Size = New System.Drawing.Size(71, 20)
        Me.menu_gamen_size.Text = "画面サイズ"
        '
        'menu_gsiza_max
        '
        Me.menu_gsiza_max.Checked = True
        Me.menu_gsiza_max.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menu_gsiza_max.Name = "menu_gsiza_max"
        Me.menu_gsiza_max.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.menu_gsiza_max.Size = New System.Drawing.Size(259, 22)
        Me.menu_gsiza_max.Text = "通常"
        '
        'menu_gsiza_max_map
        '
        Me.menu_gsiza_max_map.Name = "menu_gsiza_max_map"
        Me.menu_gsiza_max_map.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.menu_gsiza_max_map.Size = New System.Drawing.Size(259, 22)
        Me.menu_gsiza_max_map.Text = "拡大（世界地図）"
        '
        'menu_gsiza_min_map
        '
        Me.menu_gsiza_min_map.Name = "menu_gsiza_min_map"
        Me.menu_gsiza_min_map.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.menu_gsiza_min_map.Size = New System.Drawing.Size(259, 22)
        Me.menu_gsiza_min_map.Text = "縮小(世界地図） "
        '
        'menu_gsize_min_rada
        '
        Me.menu_gsize_min_rada.Name = "menu_gsize_min_rada"
        Me.menu_gsize_min_rada.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.menu_gsize_min_rada.Size = New System.Drawing.Size(259, 22)
        Me.menu_gsize_min_rada.Text = "縮小（レーダー）"
        '
        'menu_gsize_24H
        '
        Me.menu_gsize_24H.Name = "menu_gsize_24H"
        Me.menu_gsize_24H.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.menu_gsize_24H.Size = New System.Drawing.Size(259, 22)
        Me.menu_gsize_24H.Text = "２４時間スケジュール"
        '
        'menu_gsize_24H_rada
        '
        Me.menu_gsize_24H_rada.Name = "menu_gsize_24H_rada"
        Me.menu_gsize_24H_rada.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.menu_gsize_24H_rada.Size = New System.Drawing.Size(259, 22)
        Me.menu_gsize_24H_rada.Text = "２４時間スケジュール＋レーダ"
        '
        'menu_gsiza_min_map_rada
        '
        Me.menu_gsiza_min_map_rada.Name = "menu_gsiza_min_map_rada"
        Me.menu_gsiza_min_map_rada.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.menu_gsiza_min_map_rada.Size = New System.Drawing.Size(259, 22)
        Me.menu_gsiza_min_map_rada.Text = "縮小(世界地図）＋レーダ"
        '
        'menu_rigu
        '
        Me.menu_rigu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menu_rigu_ft847, Me.menu_rigu_ic910, Me.menu_rigu_ts2000, Me.menu_rigu_ft736})
        Me.menu_rigu.Name = "menu_rigu"
        Me.menu_rigu.Size = New System.Drawing.Size(88, 20)
        Me.menu_rigu.Text = "リグコントロール"
        '
        'menu_rigu_ft847
        '
        Me.menu_rigu_ft847.Name = "menu_rigu_ft847"
        Me.menu_rigu_ft847.Size = New System.Drawing.Size(146, 22)
        Me.menu_rigu_ft847.Text = "ＦＴ８４７"
        '
        'menu_rigu_ic910
        '
        Me.menu_rigu_ic910.Name = "menu_rigu_ic910"
        Me.menu_rigu_ic910.Size = New System.Drawing.Size(146, 22)
        Me.menu_rigu_ic910.Text = "ＩＣ９１０"
        '
        'menu_rigu_ts2000
        '
        Me.menu_rigu_ts2000.Name = "menu_rigu_ts2000"
        Me.menu_rigu_ts2000.Size = New System.Drawing.Size(146, 22)
        Me.menu_rigu_ts2000.Text = "ＴＳ２０００"
        '
        'menu_rigu_ft736
        '
        Me.menu_rigu_ft736.Name = "menu_rigu_ft736"
        Me.menu_rigu_ft736.Size = New System.Drawing.Size(146, 22)
        Me.menu_rigu_ft736.Text = "ＦＴ７３６"
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 30000
        '
        'Command23
        '
        Me.Command23.BackColor = System.Drawing.SystemColors.Control
        Me.Command23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command23.Location = New System.Drawing.Point(555, 68)
        Me.Command23.Name = "Command23"
        Me.Command23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command23.Size = New System.Drawing.Size(80, 17)
        Me.Command23.TabIndex = 96
        Me.Command23.Text = "FT736リモート"
        Me.Command23.UseVisualStyleBackColor = False
        '
        'Command21
        '
        Me.Command21.BackColor = System.Drawing.SystemColors.Control
        Me.Command21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command21.Location = New System.Drawing.Point(555, 53)
        Me.Command21.Name = "Command21"
        Me.Command21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command21.Size = New System.Drawing.Size(80, 17)
        Me.Command21.TabIndex = 86
        Me.Command21.Text = "TS2000リモート"
        Me.Command21.UseVisualStyleBackColor = False
        '
        'Inet1
        '
        Me.Inet1.Enabled = True
        Me.Inet1.Location = New System.Drawing.Point(372, 594)
        Me.Inet1.Name = "Inet1"
        Me.Inet1.OcxState = CType(resources.GetObject("Inet1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Inet1.Size = New System.Drawing.Size(38, 38)
        Me.Inet1.TabIndex = 105
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.Lime
        Me.Frame3.Controls.Add(Me.Command20)
        Me.Frame3.Controls.Add(Me.Command13)
        Me.Frame3.Controls.Add(Me.Command10)
        Me.Frame3.Controls.Add(Me.Command1)
        Me.Frame3.Controls.Add(Me.Command4)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(69, 276)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(185, 46)
        Me.Frame3.TabIndex = 38
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "時間要素"
        '
        'Command20
        '
        Me.Command20.BackColor = System.Drawing.SystemColors.Control
        Me.Command20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command20.Location = New System.Drawing.Point(70, 9)
        Me.Command20.Name = "Command20"
        Me.Command20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command20.Size = New System.Drawing.Size(33, 34)
        Me.Command20.TabIndex = 85
        Me.Command20.Text = " -1  DAY"
        Me.Command20.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame2.Controls.Add(Me.Command9)
        Me.Frame2.Controls.Add(Me.Command8)
        Me.Frame2.Controls.Add(Me.Command7)
        Me.Frame2.Controls.Add(Me.Label31)
        Me.Frame2.Controls.Add(Me.Label30)
        Me.Frame2.Controls.Add(Me.Label29)
        Me.Frame2.Controls.Add(Me.Label28)
        Me.Frame2.Controls.Add(Me.Label27)
        Me.Frame2.Controls.Add(Me.Label26)
        Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(415, 69)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(140, 73)
        Me.Frame2.TabIndex = 28
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "ドップラー効果 "
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 15000
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 950
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(494, 633)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(155, 33)
        Me.Label62.TabIndex = 103
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(0, 57)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(97, 12)
        Me.Label53.TabIndex = 88
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(0, 44)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(101, 12)
        Me.Label32.TabIndex = 43
        Me.Label32.Text = "前回軌道要素更新日 "
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(416, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(37, 16)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "R/R"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(292, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(56, 16)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "周回数"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 574)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(396, 13)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "-------AOS-----     ------EL MAX------       ------LOS-----"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(4, 588)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(405, 12)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "  時間 　方位　　ＭＡ　　　時間 　方位 　仰角　ＭＡ　  　 時間 　方位　 ＭＡ　可視時間"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(308, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(39, 17)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "距離"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(226, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(39, 17)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "仰角"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(144, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(39, 17)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "方位角"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(-2, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(72, 17)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "人工衛星 "
        '
        'Picture5
        '
        Me.Picture5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Picture5.Location = New System.Drawing.Point(58, 338)
        Me.Picture5.Name = "Picture5"
        Me.Picture5.Size = New System.Drawing.Size(352, 17)
        Me.Picture5.TabIndex = 108
        Me.Picture5.TabStop = False
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.Color.Black
        Me.Picture3.Location = New System.Drawing.Point(0, 358)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.Size = New System.Drawing.Size(414, 213)
        Me.Picture3.TabIndex = 109
        Me.Picture3.TabStop = False
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.Black
        Me.Shape2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape2.Location = New System.Drawing.Point(0, 360)
        Me.Shape2.Name = "Shape2"
        Me.Shape2.Size = New System.Drawing.Size(63, 30)
        Me.Shape2.TabIndex = 110
        '
        'Shape3
        '
        Me.Shape3.BackColor = System.Drawing.Color.Black
        Me.Shape3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape3.Location = New System.Drawing.Point(0, 390)
        Me.Shape3.Name = "Shape3"
        Me.Shape3.Size = New System.Drawing.Size(63, 30)
        Me.Shape3.TabIndex = 111
        '
        'Shape4
        '
        Me.Shape4.BackColor = System.Drawing.Color.Black
        Me.Shape4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape4.Location = New System.Drawing.Point(0, 420)
        Me.Shape4.Name = "Shape4"
        Me.Shape4.Size = New System.Drawing.Size(63, 30)
        Me.Shape4.TabIndex = 112
        '
        'Shape5
        '
        Me.Shape5.BackColor = System.Drawing.Color.Black
        Me.Shape5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape5.Location = New System.Drawing.Point(0, 451)
        Me.Shape5.Name = "Shape5"
        Me.Shape5.Size = New System.Drawing.Size(63, 30)
        Me.Shape5.TabIndex = 113
        '
        'Shape6
        '
        Me.Shape6.BackColor = System.Drawing.Color.Black
        Me.Shape6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape6.Location = New System.Drawing.Point(0, 481)
        Me.Shape6.Name = "Shape6"
        Me.Shape6.Size = New System.Drawing.Size(63, 30)
        Me.Shape6.TabIndex = 114
        '
        'Shape9
        '
        Me.Shape9.BackColor = System.Drawing.Color.Black
        Me.Shape9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape9.Location = New System.Drawing.Point(0, 511)
        Me.Shape9.Name = "Shape9"
        Me.Shape9.Size = New System.Drawing.Size(63, 30)
        Me.Shape9.TabIndex = 115
        '
        'Shape10
        '
        Me.Shape10.BackColor = System.Drawing.Color.Black
        Me.Shape10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape10.Location = New System.Drawing.Point(1, 541)
        Me.Shape10.Name = "Shape10"
        Me.Shape10.Size = New System.Drawing.Size(63, 30)
        Me.Shape10.TabIndex = 116
        '
        '_Line13_5
        '
        Me._Line13_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_5.Location = New System.Drawing.Point(359, 358)
        Me._Line13_5.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_5.Name = "_Line13_5"
        Me._Line13_5.Size = New System.Drawing.Size(1, 215)
        Me._Line13_5.TabIndex = 177
        '
        '_Line13_0
        '
        Me._Line13_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_0.Location = New System.Drawing.Point(289, 356)
        Me._Line13_0.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_0.Name = "_Line13_0"
        Me._Line13_0.Size = New System.Drawing.Size(1, 215)
        Me._Line13_0.TabIndex = 182
        '
        '_Line13_1
        '
        Me._Line13_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_1.Location = New System.Drawing.Point(313, 354)
        Me._Line13_1.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_1.Name = "_Line13_1"
        Me._Line13_1.Size = New System.Drawing.Size(1, 215)
        Me._Line13_1.TabIndex = 183
        '
        '_Line13_10
        '
        Me._Line13_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_10.Location = New System.Drawing.Point(121, 355)
        Me._Line13_10.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_10.Name = "_Line13_10"
        Me._Line13_10.Size = New System.Drawing.Size(1, 215)
        Me._Line13_10.TabIndex = 184
        '
        '_Line13_11
        '
        Me._Line13_11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_11.Location = New System.Drawing.Point(199, 354)
        Me._Line13_11.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_11.Name = "_Line13_11"
        Me._Line13_11.Size = New System.Drawing.Size(1, 215)
        Me._Line13_11.TabIndex = 185
        '
        '_Line13_12
        '
        Me._Line13_12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_12.Location = New System.Drawing.Point(136, 354)
        Me._Line13_12.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_12.Name = "_Line13_12"
        Me._Line13_12.Size = New System.Drawing.Size(1, 215)
        Me._Line13_12.TabIndex = 186
        '
        '_Line13_13
        '
        Me._Line13_13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_13.Location = New System.Drawing.Point(377, 353)
        Me._Line13_13.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_13.Name = "_Line13_13"
        Me._Line13_13.Size = New System.Drawing.Size(1, 215)
        Me._Line13_13.TabIndex = 187
        '
        '_Line13_14
        '
        Me._Line13_14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_14.Location = New System.Drawing.Point(98, 354)
        Me._Line13_14.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_14.Name = "_Line13_14"
        Me._Line13_14.Size = New System.Drawing.Size(1, 215)
        Me._Line13_14.TabIndex = 188
        '
        '_Line13_15
        '
        Me._Line13_15.BackColor = System.Drawing.Color.Silver
        Me._Line13_15.ForeColor = System.Drawing.Color.Black
        Me._Line13_15.Location = New System.Drawing.Point(149, 354)
        Me._Line13_15.Name = "_Line13_15"
        Me._Line13_15.Size = New System.Drawing.Size(1, 215)
        Me._Line13_15.TabIndex = 189
        Me._Line13_15.Text = "_Line13_15"
        '
        '_Line13_2
        '
        Me._Line13_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_2.Location = New System.Drawing.Point(389, 354)
        Me._Line13_2.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_2.Name = "_Line13_2"
        Me._Line13_2.Size = New System.Drawing.Size(1, 215)
        Me._Line13_2.TabIndex = 190
        '
        '_Line13_3
        '
        Me._Line13_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_3.Location = New System.Drawing.Point(341, 354)
        Me._Line13_3.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_3.Name = "_Line13_3"
        Me._Line13_3.Size = New System.Drawing.Size(1, 215)
        Me._Line13_3.TabIndex = 191
        '
        '_Line13_4
        '
        Me._Line13_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_4.Location = New System.Drawing.Point(328, 354)
        Me._Line13_4.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_4.Name = "_Line13_4"
        Me._Line13_4.Size = New System.Drawing.Size(1, 215)
        Me._Line13_4.TabIndex = 192
        '
        '_Line13_6
        '
        Me._Line13_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_6.Location = New System.Drawing.Point(276, 353)
        Me._Line13_6.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_6.Name = "_Line13_6"
        Me._Line13_6.Size = New System.Drawing.Size(1, 215)
        Me._Line13_6.TabIndex = 193
        '
        '_Line13_7
        '
        Me._Line13_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_7.Location = New System.Drawing.Point(260, 354)
        Me._Line13_7.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_7.Name = "_Line13_7"
        Me._Line13_7.Size = New System.Drawing.Size(1, 215)
        Me._Line13_7.TabIndex = 194
        '
        '_Line13_8
        '
        Me._Line13_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_8.Location = New System.Drawing.Point(247, 353)
        Me._Line13_8.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_8.Name = "_Line13_8"
        Me._Line13_8.Size = New System.Drawing.Size(1, 215)
        Me._Line13_8.TabIndex = 195
        '
        '_Line13_9
        '
        Me._Line13_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._Line13_9.Location = New System.Drawing.Point(214, 353)
        Me._Line13_9.Margin = New System.Windows.Forms.Padding(0)
        Me._Line13_9.Name = "_Line13_9"
        Me._Line13_9.Size = New System.Drawing.Size(1, 215)
        Me._Line13_9.TabIndex = 196
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.White
        Me.Line1.Location = New System.Drawing.Point(63, 356)
        Me.Line1.Margin = New System.Windows.Forms.Padding(0)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(1, 212)
        Me.Line1.TabIndex = 197
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.White
        Me.Line2.Location = New System.Drawing.Point(2, 390)
        Me.Line2.Margin = New System.Windows.Forms.Padding(0)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(405, 1)
        Me.Line2.TabIndex = 198
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.White
        Me.Line3.Location = New System.Drawing.Point(3, 420)
        Me.Line3.Margin = New System.Windows.Forms.Padding(0)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(405, 1)
        Me.Line3.TabIndex = 199
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.White
        Me.Line4.Location = New System.Drawing.Point(1, 451)
        Me.Line4.Margin = New System.Windows.Forms.Padding(0)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(405, 1)
        Me.Line4.TabIndex = 200
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.Color.White
        Me.Line5.Location = New System.Drawing.Point(2, 481)
        Me.Line5.Margin = New System.Windows.Forms.Padding(0)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(405, 1)
        Me.Line5.TabIndex = 201
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.Color.White
        Me.Line6.Location = New System.Drawing.Point(3, 358)
        Me.Line6.Margin = New System.Windows.Forms.Padding(0)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(405, 1)
        Me.Line6.TabIndex = 202
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.Color.White
        Me.Line7.Location = New System.Drawing.Point(3, 568)
        Me.Line7.Margin = New System.Windows.Forms.Padding(0)
        Me.Line7.Name = "Line7"
        Me.Line7.Size = New System.Drawing.Size(405, 1)
        Me.Line7.TabIndex = 203
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.Color.White
        Me.Line8.Location = New System.Drawing.Point(410, 354)
        Me.Line8.Margin = New System.Windows.Forms.Padding(0)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(1, 215)
        Me.Line8.TabIndex = 204
        '
        'Line9
        '
        Me.Line9.BackColor = System.Drawing.Color.White
        Me.Line9.Location = New System.Drawing.Point(-1, 354)
        Me.Line9.Margin = New System.Windows.Forms.Padding(0)
        Me.Line9.Name = "Line9"
        Me.Line9.Size = New System.Drawing.Size(1, 215)
        Me.Line9.TabIndex = 205
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(0, 354)
        Me.Label68.Margin = New System.Windows.Forms.Padding(0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(1, 215)
        Me.Label68.TabIndex = 206
        '
        'Line10
        '
        Me.Line10.BackColor = System.Drawing.Color.Red
        Me.Line10.Location = New System.Drawing.Point(230, 353)
        Me.Line10.Margin = New System.Windows.Forms.Padding(0)
        Me.Line10.Name = "Line10"
        Me.Line10.Size = New System.Drawing.Size(1, 215)
        Me.Line10.TabIndex = 207
        '
        'Line11
        '
        Me.Line11.BackColor = System.Drawing.Color.White
        Me.Line11.Location = New System.Drawing.Point(2, 510)
        Me.Line11.Margin = New System.Windows.Forms.Padding(0)
        Me.Line11.Name = "Line11"
        Me.Line11.Size = New System.Drawing.Size(405, 1)
        Me.Line11.TabIndex = 208
        '
        'Line12
        '
        Me.Line12.BackColor = System.Drawing.Color.Yellow
        Me.Line12.Location = New System.Drawing.Point(189, 352)
        Me.Line12.Margin = New System.Windows.Forms.Padding(0)
        Me.Line12.Name = "Line12"
        Me.Line12.Size = New System.Drawing.Size(1, 215)
        Me.Line12.TabIndex = 209
        '
        'Line14
        '
        Me.Line14.BackColor = System.Drawing.Color.White
        Me.Line14.Location = New System.Drawing.Point(2, 540)
        Me.Line14.Margin = New System.Windows.Forms.Padding(0)
        Me.Line14.Name = "Line14"
        Me.Line14.Size = New System.Drawing.Size(405, 1)
        Me.Line14.TabIndex = 210
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.Black
        Me.Picture1.Location = New System.Drawing.Point(417, 148)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(208, 181)
        Me.Picture1.TabIndex = 211
        Me.Picture1.TabStop = False
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Black
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.ForeColor = System.Drawing.Color.Yellow
        Me.Label56.Location = New System.Drawing.Point(423, 301)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(58, 12)
        Me.Label56.TabIndex = 212
        Me.Label56.Text = "Label56"
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Black
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.ForeColor = System.Drawing.Color.Yellow
        Me.Label57.Location = New System.Drawing.Point(424, 315)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(97, 12)
        Me.Label57.TabIndex = 213
        Me.Label57.Text = "Label57"
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Black
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.ForeColor = System.Drawing.Color.Yellow
        Me.Label58.Location = New System.Drawing.Point(559, 300)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(64, 12)
        Me.Label58.TabIndex = 214
        Me.Label58.Text = "Label58"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Black
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.ForeColor = System.Drawing.Color.Yellow
        Me.Label59.Location = New System.Drawing.Point(494, 314)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(127, 12)
        Me.Label59.TabIndex = 215
        Me.Label59.Text = "Label59"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(423, 153)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(22, 17)
        Me.Label2.TabIndex = 216
        Me.Label2.Text = "MA:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(448, 153)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 217
        Me.Label1.Text = "Label1"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Black
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Red
        Me.Label44.Location = New System.Drawing.Point(515, 153)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(37, 13)
        Me.Label44.TabIndex = 218
        Me.Label44.Text = "ALON="
        Me.Label44.Visible = False
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Black
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Yellow
        Me.Label42.Location = New System.Drawing.Point(516, 166)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(37, 13)
        Me.Label42.TabIndex = 219
        Me.Label42.Text = "ALAT="
        Me.Label42.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Yellow
        Me.Label11.Location = New System.Drawing.Point(555, 156)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 221
        Me.Label11.Visible = False
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Black
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Yellow
        Me.Label43.Location = New System.Drawing.Point(555, 169)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(25, 13)
        Me.Label43.TabIndex = 222
        Me.Label43.Visible = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipTitle = "ＫＳＡＴ可視範囲衛星情報"
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Visible = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 11.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(860, 716)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Line14)
        Me.Controls.Add(Me.Line12)
        Me.Controls.Add(Me.Line11)
        Me.Controls.Add(Me.Line10)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.Line9)
        Me.Controls.Add(Me.Line8)
        Me.Controls.Add(Me.Line7)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me._Line13_9)
        Me.Controls.Add(Me._Line13_8)
        Me.Controls.Add(Me._Line13_7)
        Me.Controls.Add(Me._Line13_6)
        Me.Controls.Add(Me._Line13_4)
        Me.Controls.Add(Me._Line13_3)
        Me.Controls.Add(Me._Line13_2)
        Me.Controls.Add(Me._Line13_15)
        Me.Controls.Add(Me._Line13_14)
        Me.Controls.Add(Me._Line13_13)
        Me.Controls.Add(Me._Line13_12)
        Me.Controls.Add(Me._Line13_11)
        Me.Controls.Add(Me._Line13_10)
        Me.Controls.Add(Me._Line13_1)
        Me.Controls.Add(Me._Line13_0)
        Me.Controls.Add(Me._Line13_5)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Shape10)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Shape9)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Shape6)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Shape5)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Shape4)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Shape3)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Shape2)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Command24)
        Me.Controls.Add(Me.Command23)
        Me.Controls.Add(Me.Command22)
        Me.Controls.Add(Me.Command21)
        Me.Controls.Add(Me.Command19)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Command17)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Inet1)
        Me.Controls.Add(Me.Command14)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Command12)
        Me.Controls.Add(Me.Command11)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Command6)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Picture4)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.Picture5)
        Me.Controls.Add(Me.Picture3)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(12, 0)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "軌道計算v2.13"
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        CType(Me.Picture8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame7.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        CType(Me.Picture6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.Inet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
