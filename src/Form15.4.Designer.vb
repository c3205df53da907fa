Partial Class Form15
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form15))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.Label41 = New System.Windows.Forms.Label
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me._Command21_9 = New System.Windows.Forms.Button
        Me._Command21_8 = New System.Windows.Forms.Button
        Me._Command21_7 = New System.Windows.Forms.Button
        Me._Command21_6 = New System.Windows.Forms.Button
        Me._Command21_5 = New System.Windows.Forms.Button
        Me._Command21_4 = New System.Windows.Forms.Button
        Me._Command21_3 = New System.Windows.Forms.Button
        Me._Command21_2 = New System.Windows.Forms.Button
        Me._Command21_1 = New System.Windows.Forms.Button
        Me._Command21_0 = New System.Windows.Forms.Button
        Me.Command20 = New System.Windows.Forms.Button
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.Command4 = New System.Windows.Forms.Button
        Me.Command5 = New System.Windows.Forms.Button
        Me.Command6 = New System.Windows.Forms.Button
        Me.Command7 = New System.Windows.Forms.Button
        Me.Command8 = New System.Windows.Forms.Button
        Me.Command9 = New System.Windows.Forms.Button
        Me.Command10 = New System.Windows.Forms.Button
        Me.Command11 = New System.Windows.Forms.Button
        Me.Command13 = New System.Windows.Forms.Button
        Me.Command12 = New System.Windows.Forms.Button
        Me.Command14 = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ShapeContainer6 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Shape15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Shape14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Shape10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Shape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Line5 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line4 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Shape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Shape17 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Shape21 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape20 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape19 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape16 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Shape18 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.Line6 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.MENU_15_SETTEI = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_15_SYUDOU = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_15_AUTO_ON = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_15_AUTO_OFF = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_15_1 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU_15_ITI = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_15_2 = New System.Windows.Forms.ToolStripSeparator
        Me.MENU_15_DEBUG = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_15_DEBUG_ON = New System.Windows.Forms.ToolStripMenuItem
        Me.MENU_15_DEBUG_OFF = New System.Windows.Forms.ToolStripMenuItem
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.Frame11 = New System.Windows.Forms.GroupBox
        Me.Combo3 = New System.Windows.Forms.ComboBox
        Me.Frame10 = New System.Windows.Forms.GroupBox
        Me.Slider1 = New AxMSComctlLib.AxSlider
        Me.Label42 = New System.Windows.Forms.Label
        Me.Frame9 = New System.Windows.Forms.GroupBox
        Me.Command22 = New System.Windows.Forms.Button
        Me._Label40_9 = New System.Windows.Forms.Label
        Me._Label40_8 = New System.Windows.Forms.Label
        Me._Label40_7 = New System.Windows.Forms.Label
        Me._Label40_6 = New System.Windows.Forms.Label
        Me._Label40_5 = New System.Windows.Forms.Label
        Me._Label40_4 = New System.Windows.Forms.Label
        Me._Label40_3 = New System.Windows.Forms.Label
        Me._Label40_2 = New System.Windows.Forms.Label
        Me._Label40_1 = New System.Windows.Forms.Label
        Me._Label40_0 = New System.Windows.Forms.Label
        Me.MSComm1 = New AxMSCommLib.AxMSComm
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.Command18 = New System.Windows.Forms.Button
        Me.Command17 = New System.Windows.Forms.Button
        Me.Picture3 = New System.Windows.Forms.Panel
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Command16 = New System.Windows.Forms.Button
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.Command1 = New System.Windows.Forms.Button
        Me.HScroll1 = New System.Windows.Forms.HScrollBar
        Me.HScroll2 = New System.Windows.Forms.HScrollBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Command19 = New System.Windows.Forms.Button
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.Command15 = New System.Windows.Forms.Button
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu1.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame10.SuspendLayout()
        CType(Me.Slider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame9.SuspendLayout()
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame7.SuspendLayout()
        Me.Picture3.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(10, 12)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(21, 13)
        Me.Label41.TabIndex = 101
        Me.Label41.Text = "%S"
        Me.ToolTip1.SetToolTip(Me.Label41, "相手局のシグナルリポート")
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(36, 10)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(83, 18)
        Me.Text1.TabIndex = 100
        Me.ToolTip1.SetToolTip(Me.Text1, "相手局のコールサイン")
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.SystemColors.Control
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(12, 12)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(29, 13)
        Me.Label43.TabIndex = 102
        Me.Label43.Text = "%C"
        Me.ToolTip1.SetToolTip(Me.Label43, "相手局のコールサイン")
        '
        '_Command21_9
        '
        Me._Command21_9.BackColor = System.Drawing.SystemColors.Control
        Me._Command21_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command21_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command21_9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command21_9.Location = New System.Drawing.Point(220, 122)
        Me._Command21_9.Name = "_Command21_9"
        Me._Command21_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command21_9.Size = New System.Drawing.Size(39, 19)
        Me._Command21_9.TabIndex = 85
        Me._Command21_9.Text = "Ｆ１２"
        Me.ToolTip1.SetToolTip(Me._Command21_9, "ファンクションＦ１２キー")
        Me._Command21_9.UseVisualStyleBackColor = False
        '
        '_Command21_8
        '
        Me._Command21_8.BackColor = System.Drawing.SystemColors.Control
        Me._Command21_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command21_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command21_8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command21_8.Location = New System.Drawing.Point(220, 102)
        Me._Command21_8.Name = "_Command21_8"
        Me._Command21_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command21_8.Size = New System.Drawing.Size(39, 19)
        Me._Command21_8.TabIndex = 84
        Me._Command21_8.Text = "Ｆ１１"
        Me.ToolTip1.SetToolTip(Me._Command21_8, "ファンクションＦ１１キー")
        Me._Command21_8.UseVisualStyleBackColor = False
        '
        '_Command21_7
        '
        Me._Command21_7.BackColor = System.Drawing.SystemColors.Control
        Me._Command21_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command21_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command21_7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command21_7.Location = New System.Drawing.Point(220, 82)
        Me._Command21_7.Name = "_Command21_7"
        Me._Command21_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command21_7.Size = New System.Drawing.Size(39, 19)
        Me._Command21_7.TabIndex = 83
        Me._Command21_7.Text = "Ｆ１０"
        Me.ToolTip1.SetToolTip(Me._Command21_7, "ファンクションＦ１０キー")
        Me._Command21_7.UseVisualStyleBackColor = False
        '
        '_Command21_6
        '
        Me._Command21_6.BackColor = System.Drawing.SystemColors.Control
        Me._Command21_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command21_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command21_6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command21_6.Location = New System.Drawing.Point(220, 62)
        Me._Command21_6.Name = "_Command21_6"
        Me._Command21_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command21_6.Size = New System.Drawing.Size(39, 19)
        Me._Command21_6.TabIndex = 82
        Me._Command21_6.Text = "Ｆ９"
        Me.ToolTip1.SetToolTip(Me._Command21_6, "ファンクションＦ９キー")
        Me._Command21_6.UseVisualStyleBackColor = False
        '
        '_Command21_5
        '
        Me._Command21_5.BackColor = System.Drawing.SystemColors.Control
        Me._Command21_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command21_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command21_5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command21_5.Location = New System.Drawing.Point(220, 42)
        Me._Command21_5.Name = "_Command21_5"
        Me._Command21_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command21_5.Size = New System.Drawing.Size(39, 19)
        Me._Command21_5.TabIndex = 81
        Me._Command21_5.Text = "Ｆ８"
        Me.ToolTip1.SetToolTip(Me._Command21_5, "ファンクションＦ８キー")
        Me._Command21_5.UseVisualStyleBackColor = False
        '
        '_Command21_4
        '
        Me._Command21_4.BackColor = System.Drawing.SystemColors.Control
        Me._Command21_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command21_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command21_4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command21_4.Location = New System.Drawing.Point(8, 122)
        Me._Command21_4.Name = "_Command21_4"
        Me._Command21_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command21_4.Size = New System.Drawing.Size(39, 19)
        Me._Command21_4.TabIndex = 80
        Me._Command21_4.Text = "Ｆ７"
        Me.ToolTip1.SetToolTip(Me._Command21_4, "ファンクションＦ７キー")
        Me._Command21_4.UseVisualStyleBackColor = False
        '
        '_Command21_3
        '
        Me._Command21_3.BackColor = System.Drawing.SystemColors.Control
        Me._Command21_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command21_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command21_3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command21_3.Location = New System.Drawing.Point(8, 102)
        Me._Command21_3.Name = "_Command21_3"
        Me._Command21_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command21_3.Size = New System.Drawing.Size(39, 19)
        Me._Command21_3.TabIndex = 79
        Me._Command21_3.Text = "Ｆ６"
        Me.ToolTip1.SetToolTip(Me._Command21_3, "ファンクションＦ６キー")
        Me._Command21_3.UseVisualStyleBackColor = False
        '
        '_Command21_2
        '
        Me._Command21_2.BackColor = System.Drawing.SystemColors.Control
        Me._Command21_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command21_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command21_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command21_2.Location = New System.Drawing.Point(8, 82)
        Me._Command21_2.Name = "_Command21_2"
        Me._Command21_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command21_2.Size = New System.Drawing.Size(39, 19)
        Me._Command21_2.TabIndex = 78
        Me._Command21_2.Text = "Ｆ５"
        Me.ToolTip1.SetToolTip(Me._Command21_2, "ファンクションＦ５キー")
        Me._Command21_2.UseVisualStyleBackColor = False
        '
        '_Command21_1
        '
        Me._Command21_1.BackColor = System.Drawing.SystemColors.Control
        Me._Command21_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command21_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command21_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command21_1.Location = New System.Drawing.Point(8, 62)
        Me._Command21_1.Name = "_Command21_1"
        Me._Command21_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command21_1.Size = New System.Drawing.Size(39, 19)
        Me._Command21_1.TabIndex = 77
        Me._Command21_1.Text = "Ｆ４"
        Me.ToolTip1.SetToolTip(Me._Command21_1, "ファンクションＦ４キー")
        Me._Command21_1.UseVisualStyleBackColor = False
        '
        '_Command21_0
        '
        Me._Command21_0.BackColor = System.Drawing.SystemColors.Control
        Me._Command21_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Command21_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Command21_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me._Command21_0.Location = New System.Drawing.Point(8, 42)
        Me._Command21_0.Name = "_Command21_0"
        Me._Command21_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Command21_0.Size = New System.Drawing.Size(39, 19)
        Me._Command21_0.TabIndex = 75
        Me._Command21_0.Text = "Ｆ３"
        Me.ToolTip1.SetToolTip(Me._Command21_0, "ファンクションＦ３キー")
        Me._Command21_0.UseVisualStyleBackColor = False
        '
        'Command20
        '
        Me.Command20.BackColor = System.Drawing.SystemColors.Control
        Me.Command20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command20.Location = New System.Drawing.Point(48, 430)
        Me.Command20.Name = "Command20"
        Me.Command20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command20.Size = New System.Drawing.Size(59, 21)
        Me.Command20.TabIndex = 73
        Me.Command20.Text = "ＣＷ開始"
        Me.ToolTip1.SetToolTip(Me.Command20, "ＣＷの自動送信を実行します")
        Me.Command20.UseVisualStyleBackColor = False
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Window
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture2.Location = New System.Drawing.Point(18, 282)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(284, 13)
        Me.Picture2.TabIndex = 65
        Me.Picture2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture2, "送信時パワー")
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(18, 244)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(284, 13)
        Me.Picture1.TabIndex = 62
        Me.Picture1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture1, "受信信号強度")
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(72, 90)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(61, 12)
        Me.Label14.TabIndex = 44
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label14, "クリックするとトレース機能を設定する")
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(15, 87)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(43, 16)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "周波数"
        Me.ToolTip1.SetToolTip(Me.Label13, "周波数変換方式")
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(18, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(108, 15)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Label10"
        Me.ToolTip1.SetToolTip(Me.Label10, "人工衛星の受信周波数")
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(21, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(110, 12)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, "人工衛星の送信周波数")
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(6, 168)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(66, 36)
        Me.Command2.TabIndex = 17
        Me.Command2.Text = "TS2000   運用開始"
        Me.ToolTip1.SetToolTip(Me.Command2, "ＴＳ２０００のＣＡＴ運用の開始あるいは停止")
        Me.Command2.UseVisualStyleBackColor = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command3.Location = New System.Drawing.Point(20, 50)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(45, 19)
        Me.Command3.TabIndex = 16
        Me.Command3.Text = "CW"
        Me.ToolTip1.SetToolTip(Me.Command3, "送信電波形式")
        Me.Command3.UseVisualStyleBackColor = False
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command4.Location = New System.Drawing.Point(20, 70)
        Me.Command4.Name = "Command4"
        Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command4.Size = New System.Drawing.Size(45, 19)
        Me.Command4.TabIndex = 15
        Me.Command4.Text = "FM"
        Me.ToolTip1.SetToolTip(Me.Command4, "送信電波形式")
        Me.Command4.UseVisualStyleBackColor = False
        '
        'Command5
        '
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command5.Location = New System.Drawing.Point(20, 30)
        Me.Command5.Name = "Command5"
        Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command5.Size = New System.Drawing.Size(45, 19)
        Me.Command5.TabIndex = 14
        Me.Command5.Text = "LSB"
        Me.ToolTip1.SetToolTip(Me.Command5, "送信電波形式")
        Me.Command5.UseVisualStyleBackColor = False
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command6.Location = New System.Drawing.Point(20, 10)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(45, 19)
        Me.Command6.TabIndex = 13
        Me.Command6.Text = "USB"
        Me.ToolTip1.SetToolTip(Me.Command6, "送信電波形式")
        Me.Command6.UseVisualStyleBackColor = False
        '
        'Command7
        '
        Me.Command7.BackColor = System.Drawing.SystemColors.Control
        Me.Command7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command7.Location = New System.Drawing.Point(20, 13)
        Me.Command7.Name = "Command7"
        Me.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command7.Size = New System.Drawing.Size(41, 19)
        Me.Command7.TabIndex = 11
        Me.Command7.Text = "USB"
        Me.ToolTip1.SetToolTip(Me.Command7, "受信電波形式")
        Me.Command7.UseVisualStyleBackColor = False
        '
        'Command8
        '
        Me.Command8.BackColor = System.Drawing.SystemColors.Control
        Me.Command8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command8.Location = New System.Drawing.Point(20, 33)
        Me.Command8.Name = "Command8"
        Me.Command8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command8.Size = New System.Drawing.Size(41, 19)
        Me.Command8.TabIndex = 10
        Me.Command8.Text = "LSB"
        Me.ToolTip1.SetToolTip(Me.Command8, "受信電波形式")
        Me.Command8.UseVisualStyleBackColor = False
        '
        'Command9
        '
        Me.Command9.BackColor = System.Drawing.SystemColors.Control
        Me.Command9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command9.Location = New System.Drawing.Point(20, 53)
        Me.Command9.Name = "Command9"
        Me.Command9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command9.Size = New System.Drawing.Size(41, 19)
        Me.Command9.TabIndex = 9
        Me.Command9.Text = "CW"
        Me.ToolTip1.SetToolTip(Me.Command9, "受信電波形式")
        Me.Command9.UseVisualStyleBackColor = False
        '
        'Command10
        '
        Me.Command10.BackColor = System.Drawing.SystemColors.Control
        Me.Command10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command10.Location = New System.Drawing.Point(20, 73)
        Me.Command10.Name = "Command10"
        Me.Command10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command10.Size = New System.Drawing.Size(41, 19)
        Me.Command10.TabIndex = 8
        Me.Command10.Text = "FM"
        Me.ToolTip1.SetToolTip(Me.Command10, "受信電波形式")
        Me.Command10.UseVisualStyleBackColor = False
        '
        'Command11
        '
        Me.Command11.BackColor = System.Drawing.SystemColors.Control
        Me.Command11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command11.Location = New System.Drawing.Point(22, 15)
        Me.Command11.Name = "Command11"
        Me.Command11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command11.Size = New System.Drawing.Size(46, 21)
        Me.Command11.TabIndex = 6
        Me.Command11.Text = "自動"
        Me.ToolTip1.SetToolTip(Me.Command11, "自動／手動切り替え")
        Me.Command11.UseVisualStyleBackColor = False
        '
        'Command13
        '
        Me.Command13.BackColor = System.Drawing.SystemColors.Control
        Me.Command13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command13.Location = New System.Drawing.Point(93, 27)
        Me.Command13.Name = "Command13"
        Me.Command13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command13.Size = New System.Drawing.Size(66, 20)
        Me.Command13.TabIndex = 5
        Me.Command13.Text = "周波数取込"
        Me.ToolTip1.SetToolTip(Me.Command13, "ＦＴ８４７の受信周波数の取得")
        Me.Command13.UseVisualStyleBackColor = False
        '
        'Command12
        '
        Me.Command12.BackColor = System.Drawing.SystemColors.Control
        Me.Command12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command12.Location = New System.Drawing.Point(18, 15)
        Me.Command12.Name = "Command12"
        Me.Command12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command12.Size = New System.Drawing.Size(41, 21)
        Me.Command12.TabIndex = 3
        Me.Command12.Text = "自動"
        Me.ToolTip1.SetToolTip(Me.Command12, "自動／手動切り替え")
        Me.Command12.UseVisualStyleBackColor = False
        '
        'Command14
        '
        Me.Command14.BackColor = System.Drawing.SystemColors.Control
        Me.Command14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command14.Location = New System.Drawing.Point(85, 15)
        Me.Command14.Name = "Command14"
        Me.Command14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command14.Size = New System.Drawing.Size(66, 21)
        Me.Command14.TabIndex = 2
        Me.Command14.Text = "周波数取込"
        Me.ToolTip1.SetToolTip(Me.Command14, "ＦＴ８４７の送信周波数の取得")
        Me.Command14.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24.Location = New System.Drawing.Point(402, 324)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(85, 14)
        Me.Label24.TabIndex = 57
        Me.Label24.Text = "－　　　０　　　＋"
        Me.ToolTip1.SetToolTip(Me.Label24, "受信周波数補正値をリセット")
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(420, 303)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(87, 17)
        Me.Label2.TabIndex = 54
        Me.Label2.Text = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, "クリックすると受信周波数固定で運用します")
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(402, 258)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(74, 12)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, "ビーコン周波数")
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label23.Location = New System.Drawing.Point(99, 327)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(84, 14)
        Me.Label23.TabIndex = 49
        Me.Label23.Text = "－　　　０　　　＋"
        Me.ToolTip1.SetToolTip(Me.Label23, "送信周波数補正値をリセット")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(123, 303)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(80, 17)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, "クリックすると送信周波数固定で運用します")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(123, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(86, 19)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, "人工衛星の名称")
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(405, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(169, 16)
        Me.Label15.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.Label15, "ＲＳ２３２Ｃの通信ステータス")
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(405, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(169, 17)
        Me.Label16.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.Label16, "受信ステータス")
        '
        'ShapeContainer6
        '
        Me.ShapeContainer6.Location = New System.Drawing.Point(0, 12)
        Me.ShapeContainer6.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer6.Name = "ShapeContainer6"
        Me.ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape15})
        Me.ShapeContainer6.Size = New System.Drawing.Size(156, 29)
        Me.ShapeContainer6.TabIndex = 4
        Me.ShapeContainer6.TabStop = False
        '
        'Shape15
        '
        Me.Shape15.BackColor = System.Drawing.SystemColors.Window
        Me.Shape15.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape15.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape15.FillColor = System.Drawing.Color.Black
        Me.Shape15.Location = New System.Drawing.Point(5, 2)
        Me.Shape15.Name = "Shape15"
        Me.Shape15.Size = New System.Drawing.Size(11, 21)
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(0, 12)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape14})
        Me.ShapeContainer5.Size = New System.Drawing.Size(164, 35)
        Me.ShapeContainer5.TabIndex = 70
        Me.ShapeContainer5.TabStop = False
        '
        'Shape14
        '
        Me.Shape14.BackColor = System.Drawing.SystemColors.Window
        Me.Shape14.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape14.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape14.FillColor = System.Drawing.Color.Black
        Me.Shape14.Location = New System.Drawing.Point(5, 2)
        Me.Shape14.Name = "Shape14"
        Me.Shape14.Size = New System.Drawing.Size(11, 21)
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 11)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape10, Me.Shape11, Me.Shape12, Me.Shape13})
        Me.ShapeContainer4.Size = New System.Drawing.Size(90, 86)
        Me.ShapeContainer4.TabIndex = 12
        Me.ShapeContainer4.TabStop = False
        '
        'Shape10
        '
        Me.Shape10.BackColor = System.Drawing.SystemColors.Window
        Me.Shape10.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape10.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape10.FillColor = System.Drawing.Color.Black
        Me.Shape10.Location = New System.Drawing.Point(4, 3)
        Me.Shape10.Name = "Shape10"
        Me.Shape10.Size = New System.Drawing.Size(13, 17)
        '
        'Shape11
        '
        Me.Shape11.BackColor = System.Drawing.SystemColors.Window
        Me.Shape11.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape11.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape11.FillColor = System.Drawing.Color.Black
        Me.Shape11.Location = New System.Drawing.Point(4, 23)
        Me.Shape11.Name = "Shape11"
        Me.Shape11.Size = New System.Drawing.Size(13, 17)
        '
        'Shape12
        '
        Me.Shape12.BackColor = System.Drawing.SystemColors.Window
        Me.Shape12.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape12.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape12.FillColor = System.Drawing.Color.Black
        Me.Shape12.Location = New System.Drawing.Point(4, 43)
        Me.Shape12.Name = "Shape12"
        Me.Shape12.Size = New System.Drawing.Size(13, 17)
        '
        'Shape13
        '
        Me.Shape13.BackColor = System.Drawing.SystemColors.Window
        Me.Shape13.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape13.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape13.FillColor = System.Drawing.Color.Black
        Me.Shape13.Location = New System.Drawing.Point(4, 63)
        Me.Shape13.Name = "Shape13"
        Me.Shape13.Size = New System.Drawing.Size(13, 17)
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 11)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape6, Me.Shape7, Me.Shape8, Me.Shape9})
        Me.ShapeContainer3.Size = New System.Drawing.Size(92, 82)
        Me.ShapeContainer3.TabIndex = 17
        Me.ShapeContainer3.TabStop = False
        '
        'Shape6
        '
        Me.Shape6.BackColor = System.Drawing.SystemColors.Window
        Me.Shape6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape6.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape6.FillColor = System.Drawing.Color.Black
        Me.Shape6.Location = New System.Drawing.Point(5, -1)
        Me.Shape6.Name = "Shape6"
        Me.Shape6.Size = New System.Drawing.Size(13, 17)
        '
        'Shape7
        '
        Me.Shape7.BackColor = System.Drawing.SystemColors.Window
        Me.Shape7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape7.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape7.FillColor = System.Drawing.Color.Black
        Me.Shape7.Location = New System.Drawing.Point(4, 19)
        Me.Shape7.Name = "Shape7"
        Me.Shape7.Size = New System.Drawing.Size(13, 17)
        '
        'Shape8
        '
        Me.Shape8.BackColor = System.Drawing.SystemColors.Window
        Me.Shape8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape8.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape8.FillColor = System.Drawing.Color.Black
        Me.Shape8.Location = New System.Drawing.Point(4, 39)
        Me.Shape8.Name = "Shape8"
        Me.Shape8.Size = New System.Drawing.Size(13, 17)
        '
        'Shape9
        '
        Me.Shape9.BackColor = System.Drawing.SystemColors.Window
        Me.Shape9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape9.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape9.FillColor = System.Drawing.Color.Black
        Me.Shape9.Location = New System.Drawing.Point(4, 59)
        Me.Shape9.Name = "Shape9"
        Me.Shape9.Size = New System.Drawing.Size(13, 17)
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line5, Me.Line4, Me.Line3, Me.Shape4, Me.Line1, Me.Line2, Me.Shape17, Me.Shape5})
        Me.ShapeContainer2.Size = New System.Drawing.Size(160, 184)
        Me.ShapeContainer2.TabIndex = 45
        Me.ShapeContainer2.TabStop = False
        '
        'Line5
        '
        Me.Line5.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 159
        Me.Line5.X2 = 141
        Me.Line5.Y1 = 165
        Me.Line5.Y2 = 180
        '
        'Line4
        '
        Me.Line4.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 3
        Me.Line4.X2 = 21
        Me.Line4.Y1 = 168
        Me.Line4.Y2 = 183
        '
        'Line3
        '
        Me.Line3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 21
        Me.Line3.X2 = 3
        Me.Line3.Y1 = 6
        Me.Line3.Y2 = 27
        '
        'Shape4
        '
        Me.Shape4.BackColor = System.Drawing.SystemColors.Window
        Me.Shape4.BorderColor = System.Drawing.SystemColors.Menu
        Me.Shape4.FillColor = System.Drawing.Color.Black
        Me.Shape4.Location = New System.Drawing.Point(9, 84)
        Me.Shape4.Name = "Shape4"
        Me.Shape4.Size = New System.Drawing.Size(138, 22)
        '
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 6
        Me.Line1.X2 = 154
        Me.Line1.Y1 = 78
        Me.Line1.Y2 = 78
        '
        'Line2
        '
        Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 6
        Me.Line2.X2 = 154
        Me.Line2.Y1 = 111
        Me.Line2.Y2 = 111
        '
        'Shape17
        '
        Me.Shape17.BackColor = System.Drawing.Color.Cyan
        Me.Shape17.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape17.BorderColor = System.Drawing.SystemColors.Menu
        Me.Shape17.FillColor = System.Drawing.Color.Black
        Me.Shape17.Location = New System.Drawing.Point(69, 87)
        Me.Shape17.Name = "Shape17"
        Me.Shape17.Size = New System.Drawing.Size(67, 16)
        '
        'Shape5
        '
        Me.Shape5.BackColor = System.Drawing.SystemColors.Window
        Me.Shape5.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape5.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape5.Location = New System.Drawing.Point(6, 9)
        Me.Shape5.Name = "Shape5"
        Me.Shape5.Size = New System.Drawing.Size(149, 169)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape21, Me.Shape20, Me.Shape19, Me.Shape16, Me.Shape3, Me.Shape1, Me.Shape2, Me.Shape18, Me.Line6})
        Me.ShapeContainer1.Size = New System.Drawing.Size(586, 610)
        Me.ShapeContainer1.TabIndex = 76
        Me.ShapeContainer1.TabStop = False
        '
        'Shape21
        '
        Me.Shape21.BackColor = System.Drawing.SystemColors.Window
        Me.Shape21.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape21.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape21.FillColor = System.Drawing.Color.Black
        Me.Shape21.Location = New System.Drawing.Point(21, 303)
        Me.Shape21.Name = "Shape21"
        Me.Shape21.Size = New System.Drawing.Size(10, 19)
        '
        'Shape20
        '
        Me.Shape20.BackColor = System.Drawing.SystemColors.Window
        Me.Shape20.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape20.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape20.FillColor = System.Drawing.Color.Black
        Me.Shape20.Location = New System.Drawing.Point(321, 303)
        Me.Shape20.Name = "Shape20"
        Me.Shape20.Size = New System.Drawing.Size(10, 19)
        '
        'Shape19
        '
        Me.Shape19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Shape19.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape19.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape19.FillColor = System.Drawing.Color.Black
        Me.Shape19.Location = New System.Drawing.Point(15, 219)
        Me.Shape19.Name = "Shape19"
        Me.Shape19.Size = New System.Drawing.Size(292, 79)
        '
        'Shape16
        '
        Me.Shape16.BackColor = System.Drawing.Color.Black
        Me.Shape16.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape16.BorderColor = System.Drawing.Color.Black
        Me.Shape16.FillColor = System.Drawing.SystemColors.Control
        Me.Shape16.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape16.Location = New System.Drawing.Point(312, 276)
        Me.Shape16.Name = "Shape16"
        Me.Shape16.Size = New System.Drawing.Size(265, 25)
        '
        'Shape3
        '
        Me.Shape3.BackColor = System.Drawing.SystemColors.Window
        Me.Shape3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape3.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Shape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape3.Location = New System.Drawing.Point(312, 300)
        Me.Shape3.Name = "Shape3"
        Me.Shape3.Size = New System.Drawing.Size(265, 107)
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.SystemColors.Window
        Me.Shape1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape1.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape1.Location = New System.Drawing.Point(312, 255)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Size = New System.Drawing.Size(264, 20)
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.SystemColors.Window
        Me.Shape2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape2.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Shape2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape2.Location = New System.Drawing.Point(15, 300)
        Me.Shape2.Name = "Shape2"
        Me.Shape2.Size = New System.Drawing.Size(291, 107)
        '
        'Shape18
        '
        Me.Shape18.BackColor = System.Drawing.SystemColors.Window
        Me.Shape18.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape18.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape18.FillColor = System.Drawing.Color.Black
        Me.Shape18.Location = New System.Drawing.Point(3, 216)
        Me.Shape18.Name = "Shape18"
        Me.Shape18.Size = New System.Drawing.Size(580, 199)
        '
        'Line6
        '
        Me.Line6.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Name = "Line6"
        Me.Line6.X1 = 138
        Me.Line6.X2 = 159
        Me.Line6.Y1 = 6
        Me.Line6.Y2 = 27
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU_15_SETTEI})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(586, 26)
        Me.MainMenu1.TabIndex = 77
        '
        'MENU_15_SETTEI
        '
        Me.MENU_15_SETTEI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU_15_SYUDOU, Me.MENU_15_1, Me.MENU_15_ITI, Me.MENU_15_2, Me.MENU_15_DEBUG})
        Me.MENU_15_SETTEI.Name = "MENU_15_SETTEI"
        Me.MENU_15_SETTEI.Size = New System.Drawing.Size(44, 22)
        Me.MENU_15_SETTEI.Text = "設定"
        '
        'MENU_15_SYUDOU
        '
        Me.MENU_15_SYUDOU.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU_15_AUTO_ON, Me.MENU_15_AUTO_OFF})
        Me.MENU_15_SYUDOU.Name = "MENU_15_SYUDOU"
        Me.MENU_15_SYUDOU.Size = New System.Drawing.Size(208, 22)
        Me.MENU_15_SYUDOU.Text = "手動時操作"
        '
        'MENU_15_AUTO_ON
        '
        Me.MENU_15_AUTO_ON.Name = "MENU_15_AUTO_ON"
        Me.MENU_15_AUTO_ON.Size = New System.Drawing.Size(184, 22)
        Me.MENU_15_AUTO_ON.Text = "自動取り込みＯＮ"
        '
        'MENU_15_AUTO_OFF
        '
        Me.MENU_15_AUTO_OFF.Checked = True
        Me.MENU_15_AUTO_OFF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MENU_15_AUTO_OFF.Name = "MENU_15_AUTO_OFF"
        Me.MENU_15_AUTO_OFF.Size = New System.Drawing.Size(184, 22)
        Me.MENU_15_AUTO_OFF.Text = "自動取り込みＯＦＦ"
        '
        'MENU_15_1
        '
        Me.MENU_15_1.Name = "MENU_15_1"
        Me.MENU_15_1.Size = New System.Drawing.Size(205, 6)
        '
        'MENU_15_ITI
        '
        Me.MENU_15_ITI.Name = "MENU_15_ITI"
        Me.MENU_15_ITI.Size = New System.Drawing.Size(208, 22)
        Me.MENU_15_ITI.Text = "WINDOWSの位置決定  "
        '
        'MENU_15_2
        '
        Me.MENU_15_2.Name = "MENU_15_2"
        Me.MENU_15_2.Size = New System.Drawing.Size(205, 6)
        '
        'MENU_15_DEBUG
        '
        Me.MENU_15_DEBUG.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MENU_15_DEBUG_ON, Me.MENU_15_DEBUG_OFF})
        Me.MENU_15_DEBUG.Name = "MENU_15_DEBUG"
        Me.MENU_15_DEBUG.Size = New System.Drawing.Size(208, 22)
        Me.MENU_15_DEBUG.Text = "ＤＥＢＵＧ"
        '
        'MENU_15_DEBUG_ON
        '
        Me.MENU_15_DEBUG_ON.Name = "MENU_15_DEBUG_ON"
        Me.MENU_15_DEBUG_ON.Size = New System.Drawing.Size(148, 22)
        Me.MENU_15_DEBUG_ON.Text = "DEBUG_ON"
        '
        'MENU_15_DEBUG_OFF
        '
        Me.MENU_15_DEBUG_OFF.Checked = True
        Me.MENU_15_DEBUG_OFF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MENU_15_DEBUG_OFF.Name = "MENU_15_DEBUG_OFF"
        Me.MENU_15_DEBUG_OFF.Size = New System.Drawing.Size(148, 22)
        Me.MENU_15_DEBUG_OFF.Text = "DEBUG_OFF"
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.Frame11)
        Me.Frame8.Controls.Add(Me.Frame10)
        Me.Frame8.Controls.Add(Me.Frame9)
        Me.Frame8.Controls.Add(Me._Command21_9)
        Me.Frame8.Controls.Add(Me._Command21_8)
        Me.Frame8.Controls.Add(Me._Command21_7)
        Me.Frame8.Controls.Add(Me._Command21_6)
        Me.Frame8.Controls.Add(Me._Command21_5)
        Me.Frame8.Controls.Add(Me._Command21_4)
        Me.Frame8.Controls.Add(Me._Command21_3)
        Me.Frame8.Controls.Add(Me._Command21_2)
        Me.Frame8.Controls.Add(Me._Command21_1)
        Me.Frame8.Controls.Add(Me._Command21_0)
        Me.Frame8.Controls.Add(Me._Label40_9)
        Me.Frame8.Controls.Add(Me._Label40_8)
        Me.Frame8.Controls.Add(Me._Label40_7)
        Me.Frame8.Controls.Add(Me._Label40_6)
        Me.Frame8.Controls.Add(Me._Label40_5)
        Me.Frame8.Controls.Add(Me._Label40_4)
        Me.Frame8.Controls.Add(Me._Label40_3)
        Me.Frame8.Controls.Add(Me._Label40_2)
        Me.Frame8.Controls.Add(Me._Label40_1)
        Me.Frame8.Controls.Add(Me._Label40_0)
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(4, 464)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame8.Size = New System.Drawing.Size(443, 145)
        Me.Frame8.TabIndex = 74
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "ＣＷ送信制御"
        '
        'Frame11
        '
        Me.Frame11.BackColor = System.Drawing.SystemColors.Control
        Me.Frame11.Controls.Add(Me.Combo3)
        Me.Frame11.Controls.Add(Me.Label41)
        Me.Frame11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame11.Location = New System.Drawing.Point(172, 10)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame11.Size = New System.Drawing.Size(91, 31)
        Me.Frame11.TabIndex = 99
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "シグナルリポート"
        '
        'Combo3
        '
        Me.Combo3.BackColor = System.Drawing.SystemColors.Window
        Me.Combo3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Combo3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo3.Items.AddRange(New Object() {"599", "589", "579", "559", "589", "579"})
        Me.Combo3.Location = New System.Drawing.Point(30, 8)
        Me.Combo3.Name = "Combo3"
        Me.Combo3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Combo3.Size = New System.Drawing.Size(51, 19)
        Me.Combo3.TabIndex = 103
        Me.Combo3.Text = "599"
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me.Slider1)
        Me.Frame10.Controls.Add(Me.Label42)
        Me.Frame10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame10.Location = New System.Drawing.Point(262, 10)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame10.Size = New System.Drawing.Size(111, 31)
        Me.Frame10.TabIndex = 96
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "キーイングスピード"
        '
        'Slider1
        '
        Me.Slider1.Location = New System.Drawing.Point(6, 12)
        Me.Slider1.Max = 60
        Me.Slider1.Min = 10
        Me.Slider1.Name = "Slider1"
        Me.Slider1.OcxState = CType(resources.GetObject("Slider1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Slider1.Size = New System.Drawing.Size(85, 13)
        Me.Slider1.TabIndex = 97
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(92, 12)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(17, 12)
        Me.Label42.TabIndex = 98
        Me.Label42.Text = "30"
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.Command22)
        Me.Frame9.Controls.Add(Me.Text1)
        Me.Frame9.Controls.Add(Me.Label43)
        Me.Frame9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame9.Location = New System.Drawing.Point(4, 10)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(169, 31)
        Me.Frame9.TabIndex = 95
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "コールサイン "
        '
        'Command22
        '
        Me.Command22.BackColor = System.Drawing.SystemColors.Control
        Me.Command22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command22.Location = New System.Drawing.Point(124, 10)
        Me.Command22.Name = "Command22"
        Me.Command22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command22.Size = New System.Drawing.Size(39, 17)
        Me.Command22.TabIndex = 104
        Me.Command22.Text = "クリア"
        Me.Command22.UseVisualStyleBackColor = False
        '
        '_Label40_9
        '
        Me._Label40_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label40_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label40_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label40_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label40_9.Location = New System.Drawing.Point(264, 124)
        Me._Label40_9.Name = "_Label40_9"
        Me._Label40_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label40_9.Size = New System.Drawing.Size(167, 13)
        Me._Label40_9.TabIndex = 94
        Me._Label40_9.Text = "Label40"
        '
        '_Label40_8
        '
        Me._Label40_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label40_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label40_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label40_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label40_8.Location = New System.Drawing.Point(266, 104)
        Me._Label40_8.Name = "_Label40_8"
        Me._Label40_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label40_8.Size = New System.Drawing.Size(167, 13)
        Me._Label40_8.TabIndex = 93
        Me._Label40_8.Text = "Label40"
        '
        '_Label40_7
        '
        Me._Label40_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label40_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label40_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label40_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label40_7.Location = New System.Drawing.Point(264, 84)
        Me._Label40_7.Name = "_Label40_7"
        Me._Label40_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label40_7.Size = New System.Drawing.Size(171, 13)
        Me._Label40_7.TabIndex = 92
        Me._Label40_7.Text = "Label40"
        '
        '_Label40_6
        '
        Me._Label40_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label40_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label40_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label40_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label40_6.Location = New System.Drawing.Point(264, 64)
        Me._Label40_6.Name = "_Label40_6"
        Me._Label40_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label40_6.Size = New System.Drawing.Size(171, 13)
        Me._Label40_6.TabIndex = 91
        Me._Label40_6.Text = "Label40"
        '
        '_Label40_5
        '
        Me._Label40_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label40_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label40_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label40_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label40_5.Location = New System.Drawing.Point(264, 46)
        Me._Label40_5.Name = "_Label40_5"
        Me._Label40_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label40_5.Size = New System.Drawing.Size(173, 13)
        Me._Label40_5.TabIndex = 90
        Me._Label40_5.Text = "Label40"
        '
        '_Label40_4
        '
        Me._Label40_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label40_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label40_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label40_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label40_4.Location = New System.Drawing.Point(52, 124)
        Me._Label40_4.Name = "_Label40_4"
        Me._Label40_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label40_4.Size = New System.Drawing.Size(167, 13)
        Me._Label40_4.TabIndex = 89
        Me._Label40_4.Text = "Label40"
        '
        '_Label40_3
        '
        Me._Label40_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label40_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label40_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label40_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label40_3.Location = New System.Drawing.Point(52, 106)
        Me._Label40_3.Name = "_Label40_3"
        Me._Label40_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label40_3.Size = New System.Drawing.Size(163, 13)
        Me._Label40_3.TabIndex = 88
        Me._Label40_3.Text = "Label40"
        '
        '_Label40_2
        '
        Me._Label40_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label40_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label40_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label40_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label40_2.Location = New System.Drawing.Point(52, 86)
        Me._Label40_2.Name = "_Label40_2"
        Me._Label40_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label40_2.Size = New System.Drawing.Size(165, 13)
        Me._Label40_2.TabIndex = 87
        Me._Label40_2.Text = "Label40"
        '
        '_Label40_1
        '
        Me._Label40_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label40_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label40_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label40_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label40_1.Location = New System.Drawing.Point(52, 66)
        Me._Label40_1.Name = "_Label40_1"
        Me._Label40_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label40_1.Size = New System.Drawing.Size(165, 13)
        Me._Label40_1.TabIndex = 86
        Me._Label40_1.Text = "Label40"
        '
        '_Label40_0
        '
        Me._Label40_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label40_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label40_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label40_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label40_0.Location = New System.Drawing.Point(52, 46)
        Me._Label40_0.Name = "_Label40_0"
        Me._Label40_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label40_0.Size = New System.Drawing.Size(165, 13)
        Me._Label40_0.TabIndex = 76
        Me._Label40_0.Text = "Label40"
        '
        'MSComm1
        '
        Me.MSComm1.Enabled = True
        Me.MSComm1.InputMode = MSCommLib.InputModeConstants.comInputModeBinary
        Me.MSComm1.Location = New System.Drawing.Point(9, 120)
        Me.MSComm1.Name = "MSComm1"
        Me.MSComm1.OcxState = CType(resources.GetObject("MSComm1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MSComm1.Size = New System.Drawing.Size(38, 38)
        Me.MSComm1.TabIndex = 75
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1700
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.Command18)
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(312, 222)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(265, 31)
        Me.Frame7.TabIndex = 67
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "機能スイッチ"
        '
        'Command18
        '
        Me.Command18.BackColor = System.Drawing.SystemColors.Control
        Me.Command18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command18.Location = New System.Drawing.Point(9, 12)
        Me.Command18.Name = "Command18"
        Me.Command18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command18.Size = New System.Drawing.Size(73, 18)
        Me.Command18.TabIndex = 68
        Me.Command18.Text = "トレースＯＮ"
        Me.Command18.UseVisualStyleBackColor = False
        '
        'Command17
        '
        Me.Command17.BackColor = System.Drawing.SystemColors.Control
        Me.Command17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command17.Location = New System.Drawing.Point(516, 257)
        Me.Command17.Name = "Command17"
        Me.Command17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command17.Size = New System.Drawing.Size(58, 17)
        Me.Command17.TabIndex = 45
        Me.Command17.Text = "ビーコン受信"
        Me.Command17.UseVisualStyleBackColor = False
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.SystemColors.Control
        Me.Picture3.Controls.Add(Me.Frame6)
        Me.Picture3.Controls.Add(Me.Frame5)
        Me.Picture3.Controls.Add(Me.Label14)
        Me.Picture3.Controls.Add(Me.Label13)
        Me.Picture3.Controls.Add(Me.Label9)
        Me.Picture3.Controls.Add(Me.Label10)
        Me.Picture3.Controls.Add(Me.Label11)
        Me.Picture3.Controls.Add(Me.Label12)
        Me.Picture3.Controls.Add(Me.ShapeContainer2)
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture3.Location = New System.Drawing.Point(225, 24)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(160, 184)
        Me.Picture3.TabIndex = 34
        Me.Picture3.TabStop = True
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame6.Controls.Add(Me.Label33)
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(9, VK_NUMLOCK)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(139, 31)
        Me.Frame6.TabIndex = 37
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "衛星の送信周波数範囲"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(6, 12)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(127, 16)
        Me.Label33.TabIndex = 38
        Me.Label33.Text = "Label33"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame5.Controls.Add(Me.Label32)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(12, 45)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(139, 31)
        Me.Frame5.TabIndex = 35
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "衛星の受信周波数範囲 "
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(6, 15)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(127, 13)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = "Label32"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(18, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(121, 16)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "衛星の受信周波数 "
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(12, 114)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(106, 12)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "衛星の発信周波数"
        '
        'Command16
        '
        Me.Command16.BackColor = System.Drawing.SystemColors.Control
        Me.Command16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command16.Location = New System.Drawing.Point(417, 426)
        Me.Command16.Name = "Command16"
        Me.Command16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command16.Size = New System.Drawing.Size(43, 32)
        Me.Command16.TabIndex = 30
        Me.Command16.Text = "ＰＴＴ"
        Me.Command16.UseVisualStyleBackColor = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(396, 279)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(136, 19)
        Me.Check1.TabIndex = 28
        Me.Check1.Text = "受信コンバータ "
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(525, 426)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(46, 33)
        Me.Command1.TabIndex = 20
        Me.Command1.Text = "終了"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'HScroll1
        '
        Me.HScroll1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll1.LargeChange = 5
        Me.HScroll1.Location = New System.Drawing.Point(98, 342)
        Me.HScroll1.Maximum = 1004
        Me.HScroll1.Minimum = -1000
        Me.HScroll1.Name = "HScroll1"
        Me.HScroll1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScroll1.Size = New System.Drawing.Size(86, 16)
        Me.HScroll1.TabIndex = 19
        Me.HScroll1.TabStop = True
        '
        'HScroll2
        '
        Me.HScroll2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScroll2.LargeChange = 5
        Me.HScroll2.Location = New System.Drawing.Point(401, 339)
        Me.HScroll2.Maximum = 1004
        Me.HScroll2.Minimum = -1000
        Me.HScroll2.Name = "HScroll2"
        Me.HScroll2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScroll2.Size = New System.Drawing.Size(86, 16)
        Me.HScroll2.TabIndex = 18
        Me.HScroll2.TabStop = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame1.Controls.Add(Me.Command3)
        Me.Frame1.Controls.Add(Me.Command4)
        Me.Frame1.Controls.Add(Me.Command5)
        Me.Frame1.Controls.Add(Me.Command6)
        Me.Frame1.Controls.Add(Me.ShapeContainer3)
        Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(206, 309)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(92, 93)
        Me.Frame1.TabIndex = 12
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "送信電波形式"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame2.Controls.Add(Me.Command7)
        Me.Frame2.Controls.Add(Me.Command8)
        Me.Frame2.Controls.Add(Me.Command9)
        Me.Frame2.Controls.Add(Me.Command10)
        Me.Frame2.Controls.Add(Me.ShapeContainer4)
        Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(490, 306)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(90, 97)
        Me.Frame2.TabIndex = 7
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "受信電波形式"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame3.Controls.Add(Me.Command19)
        Me.Frame3.Controls.Add(Me.Command11)
        Me.Frame3.Controls.Add(Me.Command13)
        Me.Frame3.Controls.Add(Me.ShapeContainer5)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(324, 357)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(164, 47)
        Me.Frame3.TabIndex = 4
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "自動周波数調整"
        '
        'Command19
        '
        Me.Command19.BackColor = System.Drawing.SystemColors.Control
        Me.Command19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command19.Location = New System.Drawing.Point(93, 9)
        Me.Command19.Name = "Command19"
        Me.Command19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command19.Size = New System.Drawing.Size(67, 19)
        Me.Command19.TabIndex = 69
        Me.Command19.Text = "自動取込"
        Me.Command19.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame4.Controls.Add(Me.Command12)
        Me.Frame4.Controls.Add(Me.Command14)
        Me.Frame4.Controls.Add(Me.ShapeContainer6)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(28, 360)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(156, 41)
        Me.Frame4.TabIndex = 1
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "自動周波数調整"
        '
        'Command15
        '
        Me.Command15.BackColor = System.Drawing.SystemColors.Control
        Me.Command15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command15.Location = New System.Drawing.Point(466, 426)
        Me.Command15.Name = "Command15"
        Me.Command15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command15.Size = New System.Drawing.Size(55, 33)
        Me.Command15.TabIndex = 0
        Me.Command15.Text = "ＳＯ－５０オン信号"
        Me.Command15.UseVisualStyleBackColor = False
        Me.Command15.Visible = False
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(483, 258)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(25, 12)
        Me.Label39.TabIndex = 72
        Me.Label39.Text = "Label39"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(18, 221)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(54, 13)
        Me.Label19.TabIndex = 66
        Me.Label19.Text = "信号強度"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(18, 270)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(288, 12)
        Me.Label20.TabIndex = 64
        Me.Label20.Text = "0   5               30           50                             100"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(18, 260)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(45, 12)
        Me.Label18.TabIndex = 63
        Me.Label18.Text = "POWER"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(18, 232)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(245, 12)
        Me.Label17.TabIndex = 61
        Me.Label17.Text = "0   1   2   3   4   5   6   7   8   9 +20 +40 +60 "
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(489, 282)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(76, 13)
        Me.Label35.TabIndex = 60
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(327, 339)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(34, 13)
        Me.Label27.TabIndex = 59
        Me.Label27.Text = "0"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(363, 339)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(35, 17)
        Me.Label30.TabIndex = 58
        Me.Label30.Text = "KHZ"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(333, 324)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(58, 13)
        Me.Label26.TabIndex = 56
        Me.Label26.Text = "周波数補正"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(330, 306)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(88, 13)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "受信周波数"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(318, 258)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(79, 13)
        Me.Label7.TabIndex = 53
        Me.Label7.Text = "ビーコン周波数"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(24, 345)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(34, 13)
        Me.Label29.TabIndex = 51
        Me.Label29.Text = "0"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(60, 345)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(30, 12)
        Me.Label31.TabIndex = 50
        Me.Label31.Text = "KHZ"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(27, 327)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(58, 13)
        Me.Label28.TabIndex = 48
        Me.Label28.Text = "周波数補正"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(33, 306)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(86, 13)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "送信周波数"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(0, 51)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(220, 37)
        Me.Label38.TabIndex = 33
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(248, 612)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(151, 19)
        Me.Label37.TabIndex = 32
        Me.Label37.Text = "Label37"
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(56, 614)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(169, 19)
        Me.Label36.TabIndex = 31
        Me.Label36.Text = "Label36"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(346, 430)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(17, 22)
        Me.Label34.TabIndex = 29
        Me.Label34.Text = "←"
        Me.Label34.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(27, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(76, 19)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "人工衛星"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(369, 429)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(21, 22)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "→"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(322, 430)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(17, 22)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "←"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(405, 75)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(148, 22)
        Me.Label25.TabIndex = 21
        '
        'Form15
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(586, 610)
        Me.Controls.Add(Me.Frame8)
        Me.Controls.Add(Me.Command20)
        Me.Controls.Add(Me.MSComm1)
        Me.Controls.Add(Me.Frame7)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Command17)
        Me.Controls.Add(Me.Picture3)
        Me.Controls.Add(Me.Command16)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.HScroll1)
        Me.Controls.Add(Me.HScroll2)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Command15)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(655, 83)
        Me.MaximizeBox = False
        Me.Name = "Form15"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ＴＳ２０００リモートコントロール"
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame8.ResumeLayout(False)
        Me.Frame11.ResumeLayout(False)
        Me.Frame10.ResumeLayout(False)
        CType(Me.Slider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame9.ResumeLayout(False)
        Me.Frame9.PerformLayout()
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame7.ResumeLayout(False)
        Me.Picture3.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 

End Class
