Partial Friend Class Form20
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Command2 = New System.Windows.Forms.Button()
        Me.MSComm1 = New AxMSCommLib.AxMSComm()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Picture2 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Check1 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Check2 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.HScroll1 = New System.Windows.Forms.HScrollBar()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me.Command12 = New System.Windows.Forms.Button()
        Me.HScroll4 = New System.Windows.Forms.HScrollBar()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Command14 = New System.Windows.Forms.Button()
        Me.ShapeContainer5 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Shape15 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Command6 = New System.Windows.Forms.Button()
        Me.Command5 = New System.Windows.Forms.Button()
        Me.Command3 = New System.Windows.Forms.Button()
        Me.Command4 = New System.Windows.Forms.Button()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Shape6 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Shape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Shape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Shape9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Check3 = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.HScroll2 = New System.Windows.Forms.HScrollBar()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me.Command11 = New System.Windows.Forms.Button()
        Me.HScroll3 = New System.Windows.Forms.HScrollBar()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Command13 = New System.Windows.Forms.Button()
        Me.ShapeContainer4 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Shape14 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.Command7 = New System.Windows.Forms.Button()
        Me.Command8 = New System.Windows.Forms.Button()
        Me.Command9 = New System.Windows.Forms.Button()
        Me.Command10 = New System.Windows.Forms.Button()
        Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Shape10 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Shape11 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Shape12 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Shape13 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Command16 = New System.Windows.Forms.Button()
        Me.Command15 = New System.Windows.Forms.Button()
        Me.Command1 = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Shape5 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Shape4 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Shape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Shape16 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Shape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Shape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame4.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 19)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "人工衛星"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(86, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 19)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, "人工衛星の名称")
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(6, 32)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(212, 16)
        Me.Label15.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Label15, "ＲＳ２３２Ｃの通信ステータス")
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(6, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(212, 16)
        Me.Label16.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.Label16, "受信ステータス")
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(6, 70)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(212, 22)
        Me.Label25.TabIndex = 4
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Location = New System.Drawing.Point(6, 98)
        Me.Command2.Name = "Command2"
        Me.Command2.Size = New System.Drawing.Size(100, 36)
        Me.Command2.TabIndex = 5
        Me.Command2.Text = "FT736CAT運用開始"
        Me.Command2.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Command2, "ＦＴ７３６のＣＡＴ運用の開始あるいは停止")
        '
        'MSComm1
        '
        Me.MSComm1.Enabled = True
        Me.MSComm1.Location = New System.Drawing.Point(180, 98)
        Me.MSComm1.Name = "MSComm1"
        Me.MSComm1.Size = New System.Drawing.Size(38, 38)
        Me.MSComm1.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(243, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(121, 15)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "衛星の受信周波数 "
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(243, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 15)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Label10"
        Me.ToolTip1.SetToolTip(Me.Label10, "人工衛星の受信周波数")
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame5.Controls.Add(Me.Label32)
        Me.Frame5.Location = New System.Drawing.Point(237, 47)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame5.Size = New System.Drawing.Size(139, 31)
        Me.Frame5.TabIndex = 9
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "衛星の受信周波数範囲 "
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(6, 15)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(127, 13)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "Label32"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(240, 89)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 16)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "周波数"
        Me.ToolTip1.SetToolTip(Me.Label13, "周波数変換方式")
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(297, 92)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 12)
        Me.Label14.TabIndex = 12
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.Label14, "周波数変換方式")
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(237, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 12)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "衛星の発信周波数"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(246, 131)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 12)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, "人工衛星の送信周波数")
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Frame6.Controls.Add(Me.Label33)
        Me.Frame6.Location = New System.Drawing.Point(234, 146)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame6.Size = New System.Drawing.Size(139, 31)
        Me.Frame6.TabIndex = 15
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "衛星の送信周波数範囲"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(6, 12)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(127, 16)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "Label33"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(392, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 13)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "信号強度"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(392, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(186, 11)
        Me.Label17.TabIndex = 18
        Me.Label17.Text = "0   1   2   3   4   5   6   7   8   9 +20 +40 +60 "
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(392, 29)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(186, 13)
        Me.Picture1.TabIndex = 19
        Me.Picture1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture1, "受信信号強度")
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(392, 45)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 12)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "POWER"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(392, 57)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(186, 11)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "0   5               30           50                             100"
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Window
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture2.Location = New System.Drawing.Point(392, 69)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(186, 13)
        Me.Picture2.TabIndex = 22
        Me.Picture2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Picture2, "送信時パワー")
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(394, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "ビーコン周波数"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(476, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, "ビーコン周波数")
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check1.Location = New System.Drawing.Point(394, 137)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(100, 19)
        Me.Check1.TabIndex = 25
        Me.Check1.Text = "受信コンバータ "
        Me.Check1.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Check1, "受信コンバータの周波数を補正します")
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(498, 140)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(78, 13)
        Me.Label35.TabIndex = 26
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(12, 194)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 13)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "送信周波数"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(102, 191)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 17)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, "クリックすると送信周波数固定で運用します")
        '
        'Check2
        '
        Me.Check2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check2.Location = New System.Drawing.Point(12, 212)
        Me.Check2.Name = "Check2"
        Me.Check2.Size = New System.Drawing.Size(86, 16)
        Me.Check2.TabIndex = 29
        Me.Check2.Text = "周波数補正"
        Me.Check2.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Check2, "送信周波数補正を有効にします")
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label23.Location = New System.Drawing.Point(102, 213)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(86, 14)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "－　　　０　　　＋"
        Me.ToolTip1.SetToolTip(Me.Label23, "送信周波数補正値をリセット")
        '
        'HScroll1
        '
        Me.HScroll1.LargeChange = 5
        Me.HScroll1.Location = New System.Drawing.Point(102, 227)
        Me.HScroll1.Maximum = 1004
        Me.HScroll1.Minimum = -1000
        Me.HScroll1.Name = "HScroll1"
        Me.HScroll1.Size = New System.Drawing.Size(86, 16)
        Me.HScroll1.TabIndex = 31
        Me.HScroll1.TabStop = True
        Me.ToolTip1.SetToolTip(Me.HScroll1, "送信周波数補正")
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(12, 230)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(40, 13)
        Me.Label29.TabIndex = 32
        Me.Label29.Text = "0"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(54, 230)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(30, 13)
        Me.Label31.TabIndex = 33
        Me.Label31.Text = "HZ"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame4.Controls.Add(Me.Command12)
        Me.Frame4.Controls.Add(Me.HScroll4)
        Me.Frame4.Controls.Add(Me.Label28)
        Me.Frame4.Controls.Add(Me.Command14)
        Me.Frame4.Controls.Add(Me.ShapeContainer5)
        Me.Frame4.Location = New System.Drawing.Point(10, 246)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame4.Size = New System.Drawing.Size(182, 48)
        Me.Frame4.TabIndex = 34
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "自動周波数調整"
        '
        'Command12
        '
        Me.Command12.BackColor = System.Drawing.SystemColors.Control
        Me.Command12.Location = New System.Drawing.Point(22, 17)
        Me.Command12.Name = "Command12"
        Me.Command12.Size = New System.Drawing.Size(46, 21)
        Me.Command12.TabIndex = 35
        Me.Command12.Text = "自動"
        Me.Command12.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Command12, "自動／手動切り替え")
        '
        'HScroll4
        '
        Me.HScroll4.LargeChange = 10
        Me.HScroll4.Location = New System.Drawing.Point(74, 20)
        Me.HScroll4.Maximum = 109
        Me.HScroll4.Minimum = -100
        Me.HScroll4.Name = "HScroll4"
        Me.HScroll4.Size = New System.Drawing.Size(70, 16)
        Me.HScroll4.TabIndex = 36
        Me.HScroll4.TabStop = True
        Me.ToolTip1.SetToolTip(Me.HScroll4, "送信周波数の手動調整")
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(146, 21)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(30, 13)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "0"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Command14
        '
        Me.Command14.BackColor = System.Drawing.SystemColors.Control
        Me.Command14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command14.Location = New System.Drawing.Point(74, 17)
        Me.Command14.Name = "Command14"
        Me.Command14.Size = New System.Drawing.Size(98, 21)
        Me.Command14.TabIndex = 38
        Me.Command14.Text = "周波数取込"
        Me.Command14.UseVisualStyleBackColor = False
        Me.Command14.Visible = False
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(0, 12)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape15})
        Me.ShapeContainer5.Size = New System.Drawing.Size(182, 36)
        Me.ShapeContainer5.TabIndex = 39
        Me.ShapeContainer5.TabStop = False
        '
        'Shape15
        '
        Me.Shape15.BackColor = System.Drawing.SystemColors.Window
        Me.Shape15.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape15.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape15.FillColor = System.Drawing.Color.Black
        Me.Shape15.Location = New System.Drawing.Point(5, 4)
        Me.Shape15.Name = "Shape15"
        Me.Shape15.Size = New System.Drawing.Size(11, 21)
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame1.Controls.Add(Me.Command6)
        Me.Frame1.Controls.Add(Me.Command5)
        Me.Frame1.Controls.Add(Me.Command3)
        Me.Frame1.Controls.Add(Me.Command4)
        Me.Frame1.Controls.Add(Me.ShapeContainer2)
        Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.Location = New System.Drawing.Point(198, 190)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.Size = New System.Drawing.Size(92, 100)
        Me.Frame1.TabIndex = 40
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "送信電波形式"
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.SystemColors.Control
        Me.Command6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command6.Location = New System.Drawing.Point(20, 13)
        Me.Command6.Name = "Command6"
        Me.Command6.Size = New System.Drawing.Size(45, 19)
        Me.Command6.TabIndex = 41
        Me.Command6.Text = "USB"
        Me.Command6.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Command6, "送信電波形式")
        '
        'Command5
        '
        Me.Command5.BackColor = System.Drawing.SystemColors.Control
        Me.Command5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command5.Location = New System.Drawing.Point(20, 33)
        Me.Command5.Name = "Command5"
        Me.Command5.Size = New System.Drawing.Size(45, 19)
        Me.Command5.TabIndex = 42
        Me.Command5.Text = "LSB"
        Me.Command5.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Command5, "送信電波形式")
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command3.Location = New System.Drawing.Point(20, 53)
        Me.Command3.Name = "Command3"
        Me.Command3.Size = New System.Drawing.Size(45, 19)
        Me.Command3.TabIndex = 43
        Me.Command3.Text = "CW"
        Me.Command3.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Command3, "送信電波形式")
        '
        'Command4
        '
        Me.Command4.BackColor = System.Drawing.SystemColors.Control
        Me.Command4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command4.Location = New System.Drawing.Point(20, 73)
        Me.Command4.Name = "Command4"
        Me.Command4.Size = New System.Drawing.Size(45, 19)
        Me.Command4.TabIndex = 44
        Me.Command4.Text = "FM"
        Me.Command4.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Command4, "送信電波形式")
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 11)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape6, Me.Shape7, Me.Shape8, Me.Shape9})
        Me.ShapeContainer2.Size = New System.Drawing.Size(92, 89)
        Me.ShapeContainer2.TabIndex = 45
        Me.ShapeContainer2.TabStop = False
        '
        'Shape6
        '
        Me.Shape6.BackColor = System.Drawing.SystemColors.Window
        Me.Shape6.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape6.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape6.FillColor = System.Drawing.Color.Black
        Me.Shape6.Location = New System.Drawing.Point(4, 2)
        Me.Shape6.Name = "Shape6"
        Me.Shape6.Size = New System.Drawing.Size(13, 17)
        '
        'Shape7
        '
        Me.Shape7.BackColor = System.Drawing.SystemColors.Window
        Me.Shape7.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape7.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape7.FillColor = System.Drawing.Color.Black
        Me.Shape7.Location = New System.Drawing.Point(4, 22)
        Me.Shape7.Name = "Shape7"
        Me.Shape7.Size = New System.Drawing.Size(13, 17)
        '
        'Shape8
        '
        Me.Shape8.BackColor = System.Drawing.SystemColors.Window
        Me.Shape8.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape8.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape8.FillColor = System.Drawing.Color.Black
        Me.Shape8.Location = New System.Drawing.Point(4, 42)
        Me.Shape8.Name = "Shape8"
        Me.Shape8.Size = New System.Drawing.Size(13, 17)
        '
        'Shape9
        '
        Me.Shape9.BackColor = System.Drawing.SystemColors.Window
        Me.Shape9.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape9.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape9.FillColor = System.Drawing.Color.Black
        Me.Shape9.Location = New System.Drawing.Point(4, 62)
        Me.Shape9.Name = "Shape9"
        Me.Shape9.Size = New System.Drawing.Size(13, 17)
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(306, 194)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "受信周波数"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(396, 191)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 17)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, "クリックすると受信周波数固定で運用します")
        '
        'Check3
        '
        Me.Check3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Check3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check3.Location = New System.Drawing.Point(306, 212)
        Me.Check3.Name = "Check3"
        Me.Check3.Size = New System.Drawing.Size(86, 16)
        Me.Check3.TabIndex = 48
        Me.Check3.Text = "周波数補正"
        Me.Check3.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Check3, "受信周波数補正を有効にします")
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24.Location = New System.Drawing.Point(396, 213)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(86, 14)
        Me.Label24.TabIndex = 49
        Me.Label24.Text = "－　　　０　　　＋"
        Me.ToolTip1.SetToolTip(Me.Label24, "受信周波数補正値をリセット")
        '
        'HScroll2
        '
        Me.HScroll2.LargeChange = 5
        Me.HScroll2.Location = New System.Drawing.Point(396, 227)
        Me.HScroll2.Maximum = 1004
        Me.HScroll2.Minimum = -1000
        Me.HScroll2.Name = "HScroll2"
        Me.HScroll2.Size = New System.Drawing.Size(86, 16)
        Me.HScroll2.TabIndex = 50
        Me.HScroll2.TabStop = True
        Me.ToolTip1.SetToolTip(Me.HScroll2, "受信周波数補正")
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(306, 230)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 13)
        Me.Label27.TabIndex = 51
        Me.Label27.Text = "0"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(348, 230)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(30, 13)
        Me.Label30.TabIndex = 52
        Me.Label30.Text = "HZ"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame3.Controls.Add(Me.Command11)
        Me.Frame3.Controls.Add(Me.HScroll3)
        Me.Frame3.Controls.Add(Me.Label26)
        Me.Frame3.Controls.Add(Me.Command13)
        Me.Frame3.Controls.Add(Me.ShapeContainer4)
        Me.Frame3.Location = New System.Drawing.Point(304, 246)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.Size = New System.Drawing.Size(178, 48)
        Me.Frame3.TabIndex = 53
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "自動周波数調整"
        '
        'Command11
        '
        Me.Command11.BackColor = System.Drawing.SystemColors.Control
        Me.Command11.Location = New System.Drawing.Point(22, 17)
        Me.Command11.Name = "Command11"
        Me.Command11.Size = New System.Drawing.Size(46, 21)
        Me.Command11.TabIndex = 54
        Me.Command11.Text = "自動"
        Me.Command11.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Command11, "自動／手動切り替え")
        '
        'HScroll3
        '
        Me.HScroll3.LargeChange = 10
        Me.HScroll3.Location = New System.Drawing.Point(74, 20)
        Me.HScroll3.Maximum = 109
        Me.HScroll3.Minimum = -100
        Me.HScroll3.Name = "HScroll3"
        Me.HScroll3.Size = New System.Drawing.Size(70, 16)
        Me.HScroll3.TabIndex = 55
        Me.HScroll3.TabStop = True
        Me.ToolTip1.SetToolTip(Me.HScroll3, "受信周波数の手動調整")
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(146, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(28, 13)
        Me.Label26.TabIndex = 56
        Me.Label26.Text = "0"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Command13
        '
        Me.Command13.BackColor = System.Drawing.SystemColors.Control
        Me.Command13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command13.Location = New System.Drawing.Point(74, 17)
        Me.Command13.Name = "Command13"
        Me.Command13.Size = New System.Drawing.Size(98, 21)
        Me.Command13.TabIndex = 57
        Me.Command13.Text = "周波数取込"
        Me.Command13.UseVisualStyleBackColor = False
        Me.Command13.Visible = False
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 12)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape14})
        Me.ShapeContainer4.Size = New System.Drawing.Size(178, 36)
        Me.ShapeContainer4.TabIndex = 58
        Me.ShapeContainer4.TabStop = False
        '
        'Shape14
        '
        Me.Shape14.BackColor = System.Drawing.SystemColors.Window
        Me.Shape14.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape14.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape14.FillColor = System.Drawing.Color.Black
        Me.Shape14.Location = New System.Drawing.Point(5, 4)
        Me.Shape14.Name = "Shape14"
        Me.Shape14.Size = New System.Drawing.Size(11, 21)
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Frame2.Controls.Add(Me.Command7)
        Me.Frame2.Controls.Add(Me.Command8)
        Me.Frame2.Controls.Add(Me.Command9)
        Me.Frame2.Controls.Add(Me.Command10)
        Me.Frame2.Controls.Add(Me.ShapeContainer3)
        Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame2.Location = New System.Drawing.Point(488, 190)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.Size = New System.Drawing.Size(90, 100)
        Me.Frame2.TabIndex = 59
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "受信電波形式"
        '
        'Command7
        '
        Me.Command7.BackColor = System.Drawing.SystemColors.Control
        Me.Command7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command7.Location = New System.Drawing.Point(20, 13)
        Me.Command7.Name = "Command7"
        Me.Command7.Size = New System.Drawing.Size(41, 19)
        Me.Command7.TabIndex = 60
        Me.Command7.Text = "USB"
        Me.Command7.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Command7, "受信電波形式")
        '
        'Command8
        '
        Me.Command8.BackColor = System.Drawing.SystemColors.Control
        Me.Command8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command8.Location = New System.Drawing.Point(20, 33)
        Me.Command8.Name = "Command8"
        Me.Command8.Size = New System.Drawing.Size(41, 19)
        Me.Command8.TabIndex = 61
        Me.Command8.Text = "LSB"
        Me.Command8.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Command8, "受信電波形式")
        '
        'Command9
        '
        Me.Command9.BackColor = System.Drawing.SystemColors.Control
        Me.Command9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command9.Location = New System.Drawing.Point(20, 53)
        Me.Command9.Name = "Command9"
        Me.Command9.Size = New System.Drawing.Size(41, 19)
        Me.Command9.TabIndex = 62
        Me.Command9.Text = "CW"
        Me.Command9.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Command9, "受信電波形式")
        '
        'Command10
        '
        Me.Command10.BackColor = System.Drawing.SystemColors.Control
        Me.Command10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Command10.Location = New System.Drawing.Point(20, 73)
        Me.Command10.Name = "Command10"
        Me.Command10.Size = New System.Drawing.Size(41, 19)
        Me.Command10.TabIndex = 63
        Me.Command10.Text = "FM"
        Me.Command10.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Command10, "受信電波形式")
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 11)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape10, Me.Shape11, Me.Shape12, Me.Shape13})
        Me.ShapeContainer3.Size = New System.Drawing.Size(90, 89)
        Me.ShapeContainer3.TabIndex = 64
        Me.ShapeContainer3.TabStop = False
        '
        'Shape10
        '
        Me.Shape10.BackColor = System.Drawing.SystemColors.Window
        Me.Shape10.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape10.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape10.FillColor = System.Drawing.Color.Black
        Me.Shape10.Location = New System.Drawing.Point(4, 2)
        Me.Shape10.Name = "Shape10"
        Me.Shape10.Size = New System.Drawing.Size(13, 17)
        '
        'Shape11
        '
        Me.Shape11.BackColor = System.Drawing.SystemColors.Window
        Me.Shape11.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape11.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape11.FillColor = System.Drawing.Color.Black
        Me.Shape11.Location = New System.Drawing.Point(4, 22)
        Me.Shape11.Name = "Shape11"
        Me.Shape11.Size = New System.Drawing.Size(13, 17)
        '
        'Shape12
        '
        Me.Shape12.BackColor = System.Drawing.SystemColors.Window
        Me.Shape12.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape12.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape12.FillColor = System.Drawing.Color.Black
        Me.Shape12.Location = New System.Drawing.Point(4, 42)
        Me.Shape12.Name = "Shape12"
        Me.Shape12.Size = New System.Drawing.Size(13, 17)
        '
        'Shape13
        '
        Me.Shape13.BackColor = System.Drawing.SystemColors.Window
        Me.Shape13.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape13.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape13.FillColor = System.Drawing.Color.Black
        Me.Shape13.Location = New System.Drawing.Point(4, 62)
        Me.Shape13.Name = "Shape13"
        Me.Shape13.Size = New System.Drawing.Size(13, 17)
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(394, 162)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(17, 22)
        Me.Label22.TabIndex = 65
        Me.Label22.Text = "←"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label34.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(418, 162)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 22)
        Me.Label34.TabIndex = 66
        Me.Label34.Text = "←"
        Me.Label34.Visible = False
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(441, 161)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(21, 22)
        Me.Label21.TabIndex = 67
        Me.Label21.Text = "→"
        '
        'Command16
        '
        Me.Command16.BackColor = System.Drawing.SystemColors.Control
        Me.Command16.Location = New System.Drawing.Point(6, 142)
        Me.Command16.Name = "Command16"
        Me.Command16.Size = New System.Drawing.Size(60, 33)
        Me.Command16.TabIndex = 68
        Me.Command16.Text = "ＰＴＴ"
        Me.Command16.UseVisualStyleBackColor = False
        Me.ToolTip1.SetToolTip(Me.Command16, "送信／受信の切り替え（Ｃｔｒｌキー）")
        '
        'Command15
        '
        Me.Command15.BackColor = System.Drawing.SystemColors.Control
        Me.Command15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Command15.Location = New System.Drawing.Point(72, 142)
        Me.Command15.Name = "Command15"
        Me.Command15.Size = New System.Drawing.Size(80, 33)
        Me.Command15.TabIndex = 69
        Me.Command15.Text = "ＳＯ－５０オン信号"
        Me.Command15.UseVisualStyleBackColor = False
        Me.Command15.Visible = False
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Location = New System.Drawing.Point(160, 142)
        Me.Command1.Name = "Command1"
        Me.Command1.Size = New System.Drawing.Size(56, 33)
        Me.Command1.TabIndex = 70
        Me.Command1.Text = "終了"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Shape5, Me.Shape4, Me.Line1, Me.Line2, Me.Shape1, Me.Shape16, Me.Shape2, Me.Shape3})
        Me.ShapeContainer1.Size = New System.Drawing.Size(586, 302)
        Me.ShapeContainer1.TabIndex = 71
        Me.ShapeContainer1.TabStop = False
        '
        'Shape5
        '
        Me.Shape5.BackColor = System.Drawing.SystemColors.Window
        Me.Shape5.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape5.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape5.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape5.Location = New System.Drawing.Point(231, 11)
        Me.Shape5.Name = "Shape5"
        Me.Shape5.Size = New System.Drawing.Size(149, 169)
        '
        'Shape4
        '
        Me.Shape4.BackColor = System.Drawing.SystemColors.Window
        Me.Shape4.BorderColor = System.Drawing.SystemColors.Menu
        Me.Shape4.FillColor = System.Drawing.Color.Black
        Me.Shape4.Location = New System.Drawing.Point(234, 86)
        Me.Shape4.Name = "Shape4"
        Me.Shape4.Size = New System.Drawing.Size(138, 22)
        '
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 231
        Me.Line1.X2 = 379
        Me.Line1.Y1 = 80
        Me.Line1.Y2 = 80
        '
        'Line2
        '
        Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 231
        Me.Line2.X2 = 379
        Me.Line2.Y1 = 113
        Me.Line2.Y2 = 113
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.SystemColors.Window
        Me.Shape1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape1.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape1.Location = New System.Drawing.Point(390, 88)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Size = New System.Drawing.Size(190, 42)
        '
        'Shape16
        '
        Me.Shape16.BackColor = System.Drawing.Color.Black
        Me.Shape16.BackStyle = Microsoft.VisualBasic.PowerPacks.BackStyle.Opaque
        Me.Shape16.BorderColor = System.Drawing.Color.Black
        Me.Shape16.FillColor = System.Drawing.SystemColors.Control
        Me.Shape16.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape16.Location = New System.Drawing.Point(390, 134)
        Me.Shape16.Name = "Shape16"
        Me.Shape16.Size = New System.Drawing.Size(190, 25)
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.SystemColors.Window
        Me.Shape2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape2.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Shape2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape2.Location = New System.Drawing.Point(4, 188)
        Me.Shape2.Name = "Shape2"
        Me.Shape2.Size = New System.Drawing.Size(290, 110)
        '
        'Shape3
        '
        Me.Shape3.BackColor = System.Drawing.SystemColors.Window
        Me.Shape3.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Shape3.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Shape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.Shape3.Location = New System.Drawing.Point(298, 188)
        Me.Shape3.Name = "Shape3"
        Me.Shape3.Size = New System.Drawing.Size(284, 110)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Form20
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(586, 302)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.MSComm1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Frame6)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Check2)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.HScroll1)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Check3)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.HScroll2)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Command16)
        Me.Controls.Add(Me.Command15)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form20"
        Me.Text = "ＦＴ７３６リモートコントロール"
        CType(Me.MSComm1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame5.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame4.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
