<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form19
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public Text1(19) As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents _Text1_0 As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents _Text1_1 As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents _Text1_2 As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents _Text1_3 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents _Text1_4 As System.Windows.Forms.TextBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents _Text1_5 As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents _Text1_6 As System.Windows.Forms.TextBox
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents _Text1_7 As System.Windows.Forms.TextBox
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents _Text1_8 As System.Windows.Forms.TextBox
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents _Text1_9 As System.Windows.Forms.TextBox
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents _Text1_10 As System.Windows.Forms.TextBox
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents _Text1_11 As System.Windows.Forms.TextBox
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents _Text1_12 As System.Windows.Forms.TextBox
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents _Text1_13 As System.Windows.Forms.TextBox
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents _Text1_14 As System.Windows.Forms.TextBox
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents _Text1_15 As System.Windows.Forms.TextBox
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents _Text1_16 As System.Windows.Forms.TextBox
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents _Text1_17 As System.Windows.Forms.TextBox
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents _Text1_18 As System.Windows.Forms.TextBox
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents _Text1_19 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Label1 = New System.Windows.Forms.Label()
		Me._Text1_0 = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me._Text1_1 = New System.Windows.Forms.TextBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me._Text1_2 = New System.Windows.Forms.TextBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me._Text1_3 = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me._Text1_4 = New System.Windows.Forms.TextBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me._Text1_5 = New System.Windows.Forms.TextBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me._Text1_6 = New System.Windows.Forms.TextBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me._Text1_7 = New System.Windows.Forms.TextBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me._Text1_8 = New System.Windows.Forms.TextBox()
		Me.Label10 = New System.Windows.Forms.Label()
		Me._Text1_9 = New System.Windows.Forms.TextBox()
		Me.Label11 = New System.Windows.Forms.Label()
		Me._Text1_10 = New System.Windows.Forms.TextBox()
		Me.Label12 = New System.Windows.Forms.Label()
		Me._Text1_11 = New System.Windows.Forms.TextBox()
		Me.Label13 = New System.Windows.Forms.Label()
		Me._Text1_12 = New System.Windows.Forms.TextBox()
		Me.Label14 = New System.Windows.Forms.Label()
		Me._Text1_13 = New System.Windows.Forms.TextBox()
		Me.Label15 = New System.Windows.Forms.Label()
		Me._Text1_14 = New System.Windows.Forms.TextBox()
		Me.Label16 = New System.Windows.Forms.Label()
		Me._Text1_15 = New System.Windows.Forms.TextBox()
		Me.Label17 = New System.Windows.Forms.Label()
		Me._Text1_16 = New System.Windows.Forms.TextBox()
		Me.Label18 = New System.Windows.Forms.Label()
		Me._Text1_17 = New System.Windows.Forms.TextBox()
		Me.Label19 = New System.Windows.Forms.Label()
		Me._Text1_18 = New System.Windows.Forms.TextBox()
		Me.Label20 = New System.Windows.Forms.Label()
		Me._Text1_19 = New System.Windows.Forms.TextBox()
		Me.Command1 = New System.Windows.Forms.Button()
		Me.Command2 = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(12, 15)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(37, 13)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "CH00"
		'
		'_Text1_0
		'
		Me._Text1_0.AcceptsReturn = True
		Me._Text1_0.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_0.Location = New System.Drawing.Point(52, 12)
		Me._Text1_0.MaxLength = 0
		Me._Text1_0.Name = "_Text1_0"
		Me._Text1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_0.Size = New System.Drawing.Size(145, 19)
		Me._Text1_0.TabIndex = 1
		Me._Text1_0.Text = ""
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(12, 39)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(37, 13)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "CH01"
		'
		'_Text1_1
		'
		Me._Text1_1.AcceptsReturn = True
		Me._Text1_1.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_1.Location = New System.Drawing.Point(52, 36)
		Me._Text1_1.MaxLength = 0
		Me._Text1_1.Name = "_Text1_1"
		Me._Text1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_1.Size = New System.Drawing.Size(145, 19)
		Me._Text1_1.TabIndex = 3
		Me._Text1_1.Text = ""
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(12, 63)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(37, 13)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "CH02"
		'
		'_Text1_2
		'
		Me._Text1_2.AcceptsReturn = True
		Me._Text1_2.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_2.Location = New System.Drawing.Point(52, 60)
		Me._Text1_2.MaxLength = 0
		Me._Text1_2.Name = "_Text1_2"
		Me._Text1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_2.Size = New System.Drawing.Size(145, 19)
		Me._Text1_2.TabIndex = 5
		Me._Text1_2.Text = ""
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(12, 87)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(37, 13)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "CH03"
		'
		'_Text1_3
		'
		Me._Text1_3.AcceptsReturn = True
		Me._Text1_3.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_3.Location = New System.Drawing.Point(52, 84)
		Me._Text1_3.MaxLength = 0
		Me._Text1_3.Name = "_Text1_3"
		Me._Text1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_3.Size = New System.Drawing.Size(145, 19)
		Me._Text1_3.TabIndex = 7
		Me._Text1_3.Text = ""
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(12, 111)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(37, 13)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "CH04"
		'
		'_Text1_4
		'
		Me._Text1_4.AcceptsReturn = True
		Me._Text1_4.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_4.Location = New System.Drawing.Point(52, 108)
		Me._Text1_4.MaxLength = 0
		Me._Text1_4.Name = "_Text1_4"
		Me._Text1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_4.Size = New System.Drawing.Size(145, 19)
		Me._Text1_4.TabIndex = 9
		Me._Text1_4.Text = ""
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(12, 135)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(37, 13)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "CH05"
		'
		'_Text1_5
		'
		Me._Text1_5.AcceptsReturn = True
		Me._Text1_5.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_5.Location = New System.Drawing.Point(52, 132)
		Me._Text1_5.MaxLength = 0
		Me._Text1_5.Name = "_Text1_5"
		Me._Text1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_5.Size = New System.Drawing.Size(145, 19)
		Me._Text1_5.TabIndex = 11
		Me._Text1_5.Text = ""
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(12, 159)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(37, 13)
		Me.Label7.TabIndex = 12
		Me.Label7.Text = "CH06"
		'
		'_Text1_6
		'
		Me._Text1_6.AcceptsReturn = True
		Me._Text1_6.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_6.Location = New System.Drawing.Point(52, 156)
		Me._Text1_6.MaxLength = 0
		Me._Text1_6.Name = "_Text1_6"
		Me._Text1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_6.Size = New System.Drawing.Size(145, 19)
		Me._Text1_6.TabIndex = 13
		Me._Text1_6.Text = ""
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(12, 183)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(37, 13)
		Me.Label8.TabIndex = 14
		Me.Label8.Text = "CH07"
		'
		'_Text1_7
		'
		Me._Text1_7.AcceptsReturn = True
		Me._Text1_7.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_7.Location = New System.Drawing.Point(52, 180)
		Me._Text1_7.MaxLength = 0
		Me._Text1_7.Name = "_Text1_7"
		Me._Text1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_7.Size = New System.Drawing.Size(145, 19)
		Me._Text1_7.TabIndex = 15
		Me._Text1_7.Text = ""
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(12, 207)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(37, 13)
		Me.Label9.TabIndex = 16
		Me.Label9.Text = "CH08"
		'
		'_Text1_8
		'
		Me._Text1_8.AcceptsReturn = True
		Me._Text1_8.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_8.Location = New System.Drawing.Point(52, 204)
		Me._Text1_8.MaxLength = 0
		Me._Text1_8.Name = "_Text1_8"
		Me._Text1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_8.Size = New System.Drawing.Size(145, 19)
		Me._Text1_8.TabIndex = 17
		Me._Text1_8.Text = ""
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(12, 231)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(37, 13)
		Me.Label10.TabIndex = 18
		Me.Label10.Text = "CH09"
		'
		'_Text1_9
		'
		Me._Text1_9.AcceptsReturn = True
		Me._Text1_9.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_9.Location = New System.Drawing.Point(52, 228)
		Me._Text1_9.MaxLength = 0
		Me._Text1_9.Name = "_Text1_9"
		Me._Text1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_9.Size = New System.Drawing.Size(145, 19)
		Me._Text1_9.TabIndex = 19
		Me._Text1_9.Text = ""
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(212, 15)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(37, 13)
		Me.Label11.TabIndex = 20
		Me.Label11.Text = "CH10"
		'
		'_Text1_10
		'
		Me._Text1_10.AcceptsReturn = True
		Me._Text1_10.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_10.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_10.Location = New System.Drawing.Point(252, 12)
		Me._Text1_10.MaxLength = 0
		Me._Text1_10.Name = "_Text1_10"
		Me._Text1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_10.Size = New System.Drawing.Size(145, 19)
		Me._Text1_10.TabIndex = 21
		Me._Text1_10.Text = ""
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(212, 39)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(37, 13)
		Me.Label12.TabIndex = 22
		Me.Label12.Text = "CH11"
		'
		'_Text1_11
		'
		Me._Text1_11.AcceptsReturn = True
		Me._Text1_11.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_11.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_11.Location = New System.Drawing.Point(252, 36)
		Me._Text1_11.MaxLength = 0
		Me._Text1_11.Name = "_Text1_11"
		Me._Text1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_11.Size = New System.Drawing.Size(145, 19)
		Me._Text1_11.TabIndex = 23
		Me._Text1_11.Text = ""
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(212, 63)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(37, 13)
		Me.Label13.TabIndex = 24
		Me.Label13.Text = "CH12"
		'
		'_Text1_12
		'
		Me._Text1_12.AcceptsReturn = True
		Me._Text1_12.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_12.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_12.Location = New System.Drawing.Point(252, 60)
		Me._Text1_12.MaxLength = 0
		Me._Text1_12.Name = "_Text1_12"
		Me._Text1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_12.Size = New System.Drawing.Size(145, 19)
		Me._Text1_12.TabIndex = 25
		Me._Text1_12.Text = ""
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(212, 87)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(37, 13)
		Me.Label14.TabIndex = 26
		Me.Label14.Text = "CH13"
		'
		'_Text1_13
		'
		Me._Text1_13.AcceptsReturn = True
		Me._Text1_13.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_13.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_13.Location = New System.Drawing.Point(252, 84)
		Me._Text1_13.MaxLength = 0
		Me._Text1_13.Name = "_Text1_13"
		Me._Text1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_13.Size = New System.Drawing.Size(145, 19)
		Me._Text1_13.TabIndex = 27
		Me._Text1_13.Text = ""
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(212, 111)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(37, 13)
		Me.Label15.TabIndex = 28
		Me.Label15.Text = "CH14"
		'
		'_Text1_14
		'
		Me._Text1_14.AcceptsReturn = True
		Me._Text1_14.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_14.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_14.Location = New System.Drawing.Point(252, 108)
		Me._Text1_14.MaxLength = 0
		Me._Text1_14.Name = "_Text1_14"
		Me._Text1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_14.Size = New System.Drawing.Size(145, 19)
		Me._Text1_14.TabIndex = 29
		Me._Text1_14.Text = ""
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(212, 135)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(37, 13)
		Me.Label16.TabIndex = 30
		Me.Label16.Text = "CH15"
		'
		'_Text1_15
		'
		Me._Text1_15.AcceptsReturn = True
		Me._Text1_15.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_15.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_15.Location = New System.Drawing.Point(252, 132)
		Me._Text1_15.MaxLength = 0
		Me._Text1_15.Name = "_Text1_15"
		Me._Text1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_15.Size = New System.Drawing.Size(145, 19)
		Me._Text1_15.TabIndex = 31
		Me._Text1_15.Text = ""
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(212, 159)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(37, 13)
		Me.Label17.TabIndex = 32
		Me.Label17.Text = "CH16"
		'
		'_Text1_16
		'
		Me._Text1_16.AcceptsReturn = True
		Me._Text1_16.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_16.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_16.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_16.Location = New System.Drawing.Point(252, 156)
		Me._Text1_16.MaxLength = 0
		Me._Text1_16.Name = "_Text1_16"
		Me._Text1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_16.Size = New System.Drawing.Size(145, 19)
		Me._Text1_16.TabIndex = 33
		Me._Text1_16.Text = ""
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(212, 183)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(37, 13)
		Me.Label18.TabIndex = 34
		Me.Label18.Text = "CH17"
		'
		'_Text1_17
		'
		Me._Text1_17.AcceptsReturn = True
		Me._Text1_17.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_17.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_17.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_17.Location = New System.Drawing.Point(252, 180)
		Me._Text1_17.MaxLength = 0
		Me._Text1_17.Name = "_Text1_17"
		Me._Text1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_17.Size = New System.Drawing.Size(145, 19)
		Me._Text1_17.TabIndex = 35
		Me._Text1_17.Text = ""
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(212, 207)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(37, 13)
		Me.Label19.TabIndex = 36
		Me.Label19.Text = "CH18"
		'
		'_Text1_18
		'
		Me._Text1_18.AcceptsReturn = True
		Me._Text1_18.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_18.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_18.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_18.Location = New System.Drawing.Point(252, 204)
		Me._Text1_18.MaxLength = 0
		Me._Text1_18.Name = "_Text1_18"
		Me._Text1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_18.Size = New System.Drawing.Size(145, 19)
		Me._Text1_18.TabIndex = 37
		Me._Text1_18.Text = ""
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(212, 231)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(37, 13)
		Me.Label20.TabIndex = 38
		Me.Label20.Text = "CH19"
		'
		'_Text1_19
		'
		Me._Text1_19.AcceptsReturn = True
		Me._Text1_19.BackColor = System.Drawing.SystemColors.Window
		Me._Text1_19.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._Text1_19.ForeColor = System.Drawing.SystemColors.WindowText
		Me._Text1_19.Location = New System.Drawing.Point(252, 228)
		Me._Text1_19.MaxLength = 0
		Me._Text1_19.Name = "_Text1_19"
		Me._Text1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Text1_19.Size = New System.Drawing.Size(145, 19)
		Me._Text1_19.TabIndex = 39
		Me._Text1_19.Text = ""
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(238, 256)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(77, 25)
		Me.Command1.TabIndex = 40
		Me.Command1.Text = "保存"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(323, 256)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(77, 25)
		Me.Command2.TabIndex = 41
		Me.Command2.Text = "閉じる"
		Me.Command2.UseVisualStyleBackColor = False
		'
		'Form19
		'
		Me.Text1(0) = Me._Text1_0
		Me.Text1(1) = Me._Text1_1
		Me.Text1(2) = Me._Text1_2
		Me.Text1(3) = Me._Text1_3
		Me.Text1(4) = Me._Text1_4
		Me.Text1(5) = Me._Text1_5
		Me.Text1(6) = Me._Text1_6
		Me.Text1(7) = Me._Text1_7
		Me.Text1(8) = Me._Text1_8
		Me.Text1(9) = Me._Text1_9
		Me.Text1(10) = Me._Text1_10
		Me.Text1(11) = Me._Text1_11
		Me.Text1(12) = Me._Text1_12
		Me.Text1(13) = Me._Text1_13
		Me.Text1(14) = Me._Text1_14
		Me.Text1(15) = Me._Text1_15
		Me.Text1(16) = Me._Text1_16
		Me.Text1(17) = Me._Text1_17
		Me.Text1(18) = Me._Text1_18
		Me.Text1(19) = Me._Text1_19
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(412, 293)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me._Text1_0)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me._Text1_1)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me._Text1_2)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me._Text1_3)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me._Text1_4)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me._Text1_5)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me._Text1_6)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me._Text1_7)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me._Text1_8)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me._Text1_9)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me._Text1_10)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me._Text1_11)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me._Text1_12)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me._Text1_13)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me._Text1_14)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me._Text1_15)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me._Text1_16)
		Me.Controls.Add(Me.Label18)
		Me.Controls.Add(Me._Text1_17)
		Me.Controls.Add(Me.Label19)
		Me.Controls.Add(Me._Text1_18)
		Me.Controls.Add(Me.Label20)
		Me.Controls.Add(Me._Text1_19)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "Form19"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "IC910 チャンネル名"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
