<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form21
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
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Combo2 As System.Windows.Forms.ComboBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Combo3 As System.Windows.Forms.ComboBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Combo4 As System.Windows.Forms.ComboBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Combo5 As System.Windows.Forms.ComboBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Combo6 As System.Windows.Forms.ComboBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Combo7 As System.Windows.Forms.ComboBox
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Text1 As System.Windows.Forms.TextBox
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Combo1 = New System.Windows.Forms.ComboBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Combo2 = New System.Windows.Forms.ComboBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Combo3 = New System.Windows.Forms.ComboBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Combo4 = New System.Windows.Forms.ComboBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Combo5 = New System.Windows.Forms.ComboBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Combo6 = New System.Windows.Forms.ComboBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Combo7 = New System.Windows.Forms.ComboBox()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.Text1 = New System.Windows.Forms.TextBox()
		Me.Command1 = New System.Windows.Forms.Button()
		Me.Command2 = New System.Windows.Forms.Button()
		Me.List1 = New System.Windows.Forms.ListBox()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
		Me.Label1.Size = New System.Drawing.Size(60, 13)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "グループ"
		'
		'Combo1
		'
		Me.Combo1.BackColor = System.Drawing.SystemColors.Window
		Me.Combo1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo1.Items.AddRange(New Object() {"グループＡ", "グループＢ", "グループＣ", "グループＤ", "グループＥ"})
		Me.Combo1.Location = New System.Drawing.Point(76, 12)
		Me.Combo1.Name = "Combo1"
		Me.Combo1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo1.Size = New System.Drawing.Size(121, 20)
		Me.Combo1.TabIndex = 1
		Me.Combo1.Text = ""
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(12, 41)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(60, 13)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "衛星"
		'
		'Combo2
		'
		Me.Combo2.BackColor = System.Drawing.SystemColors.Window
		Me.Combo2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo2.Location = New System.Drawing.Point(76, 38)
		Me.Combo2.Name = "Combo2"
		Me.Combo2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo2.Size = New System.Drawing.Size(121, 20)
		Me.Combo2.TabIndex = 3
		Me.Combo2.Text = ""
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(12, 67)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(60, 13)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "リグ"
		'
		'Combo3
		'
		Me.Combo3.BackColor = System.Drawing.SystemColors.Window
		Me.Combo3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo3.Items.AddRange(New Object() {"FT847", "IC910", "TS2000", "FT736", "気象衛星受信機"})
		Me.Combo3.Location = New System.Drawing.Point(76, 64)
		Me.Combo3.Name = "Combo3"
		Me.Combo3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo3.Size = New System.Drawing.Size(121, 20)
		Me.Combo3.TabIndex = 5
		Me.Combo3.Text = ""
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(12, 93)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(60, 13)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "AOS"
		'
		'Combo4
		'
		Me.Combo4.BackColor = System.Drawing.SystemColors.Window
		Me.Combo4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo4.Location = New System.Drawing.Point(76, 90)
		Me.Combo4.Name = "Combo4"
		Me.Combo4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo4.Size = New System.Drawing.Size(45, 20)
		Me.Combo4.TabIndex = 7
		Me.Combo4.Text = ""
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(124, 93)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(10, 13)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = ":"
		'
		'Combo5
		'
		Me.Combo5.BackColor = System.Drawing.SystemColors.Window
		Me.Combo5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo5.Location = New System.Drawing.Point(136, 90)
		Me.Combo5.Name = "Combo5"
		Me.Combo5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo5.Size = New System.Drawing.Size(45, 20)
		Me.Combo5.TabIndex = 9
		Me.Combo5.Text = ""
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(12, 119)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(60, 13)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "LOS"
		'
		'Combo6
		'
		Me.Combo6.BackColor = System.Drawing.SystemColors.Window
		Me.Combo6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo6.Location = New System.Drawing.Point(76, 116)
		Me.Combo6.Name = "Combo6"
		Me.Combo6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo6.Size = New System.Drawing.Size(45, 20)
		Me.Combo6.TabIndex = 11
		Me.Combo6.Text = ""
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(124, 119)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(10, 13)
		Me.Label7.TabIndex = 12
		Me.Label7.Text = ":"
		'
		'Combo7
		'
		Me.Combo7.BackColor = System.Drawing.SystemColors.Window
		Me.Combo7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Combo7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Combo7.Location = New System.Drawing.Point(136, 116)
		Me.Combo7.Name = "Combo7"
		Me.Combo7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Combo7.Size = New System.Drawing.Size(45, 20)
		Me.Combo7.TabIndex = 13
		Me.Combo7.Text = ""
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Enabled = False
		Me.Label14.Location = New System.Drawing.Point(12, 145)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(60, 13)
		Me.Label14.TabIndex = 14
		Me.Label14.Text = "最大仰角"
		'
		'Text1
		'
		Me.Text1.AcceptsReturn = True
		Me.Text1.BackColor = System.Drawing.SystemColors.Window
		Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Text1.Enabled = False
		Me.Text1.Location = New System.Drawing.Point(76, 142)
		Me.Text1.MaxLength = 0
		Me.Text1.Name = "Text1"
		Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text1.Size = New System.Drawing.Size(45, 19)
		Me.Text1.TabIndex = 15
		Me.Text1.Text = ""
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(12, 172)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(77, 25)
		Me.Command1.TabIndex = 16
		Me.Command1.Text = "登録"
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(120, 172)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(77, 25)
		Me.Command2.TabIndex = 17
		Me.Command2.Text = "閉じる"
		Me.Command2.UseVisualStyleBackColor = False
		'
		'List1
		'
		Me.List1.BackColor = System.Drawing.SystemColors.Window
		Me.List1.Cursor = System.Windows.Forms.Cursors.Default
		Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List1.Location = New System.Drawing.Point(210, 12)
		Me.List1.Name = "List1"
		Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List1.Size = New System.Drawing.Size(290, 184)
		Me.List1.TabIndex = 18
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label12.Location = New System.Drawing.Point(12, 206)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(488, 17)
		Me.Label12.TabIndex = 19
		Me.Label12.Text = ""
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		Me.Timer1.Interval = 900
		'
		'Form21
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(512, 232)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Combo1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Combo2)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Combo3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Combo4)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Combo5)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Combo6)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Combo7)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Text1)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.Label12)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.MaximizeBox = False
		Me.Name = "Form21"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "スケジュール登録"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
