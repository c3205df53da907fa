Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
	Public WithEvents F4_MENU_AUTO_SET As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents F4_MENU_AUTO_RESET As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents F4_MENU_FILE As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents F4_MENU_ELM As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents f14_menu_url As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents f14_menu_setup As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents Inet1 As AxInetCtlsObjects.AxInet
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Command2 = New System.Windows.Forms.Button
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Command1 = New System.Windows.Forms.Button
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.f14_menu_setup = New System.Windows.Forms.ToolStripMenuItem
		Me.F4_MENU_ELM = New System.Windows.Forms.ToolStripMenuItem
		Me.F4_MENU_AUTO_SET = New System.Windows.Forms.ToolStripMenuItem
		Me.F4_MENU_AUTO_RESET = New System.Windows.Forms.ToolStripMenuItem
		Me.F4_MENU_FILE = New System.Windows.Forms.ToolStripMenuItem
		Me.f14_menu_url = New System.Windows.Forms.ToolStripMenuItem
		Me.Inet1 = New AxInetCtlsObjects.AxInet
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.MainMenu1.SuspendLayout()
		CType(Me.Inet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Command2
		'
		Me.Command2.BackColor = System.Drawing.SystemColors.Control
		Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command2.Location = New System.Drawing.Point(195, 273)
		Me.Command2.Name = "Command2"
		Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command2.Size = New System.Drawing.Size(89, 41)
		Me.Command2.TabIndex = 2
		Me.Command2.Text = "終了"
		Me.ToolTip1.SetToolTip(Me.Command2, "軌道要素更新の終了")
		Me.Command2.UseVisualStyleBackColor = False
		'
		'List1
		'
		Me.List1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.List1.Cursor = System.Windows.Forms.Cursors.Default
		Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List1.ItemHeight = 12
		Me.List1.Location = New System.Drawing.Point(0, 63)
		Me.List1.Name = "List1"
		Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List1.Size = New System.Drawing.Size(425, 184)
		Me.List1.TabIndex = 1
		Me.ToolTip1.SetToolTip(Me.List1, "軌道要素の表示")
		'
		'Command1
		'
		Me.Command1.BackColor = System.Drawing.SystemColors.Control
		Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command1.Location = New System.Drawing.Point(36, 273)
		Me.Command1.Name = "Command1"
		Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command1.Size = New System.Drawing.Size(89, 41)
		Me.Command1.TabIndex = 0
		Me.Command1.Text = "軌道要素更新"
		Me.ToolTip1.SetToolTip(Me.Command1, "軌道要素の取得")
		Me.Command1.UseVisualStyleBackColor = False
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(9, 252)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(262, 16)
		Me.Label3.TabIndex = 5
		Me.ToolTip1.SetToolTip(Me.Label3, "軌道要素取得先の状況")
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(100, 36)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(191, 12)
		Me.Label2.TabIndex = 4
		Me.Label2.Text = "Label2"
		Me.ToolTip1.SetToolTip(Me.Label2, "前回の軌道要素更新日")
		'
		'MainMenu1
		'
		Me.MainMenu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.f14_menu_setup})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(427, 24)
		Me.MainMenu1.TabIndex = 6
		'
		'f14_menu_setup
		'
		Me.f14_menu_setup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.F4_MENU_ELM, Me.f14_menu_url})
		Me.f14_menu_setup.Name = "f14_menu_setup"
		Me.f14_menu_setup.Size = New System.Drawing.Size(43, 20)
		Me.f14_menu_setup.Text = "設定"
		'
		'F4_MENU_ELM
		'
		Me.F4_MENU_ELM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.F4_MENU_AUTO_SET, Me.F4_MENU_AUTO_RESET, Me.F4_MENU_FILE})
		Me.F4_MENU_ELM.Name = "F4_MENU_ELM"
		Me.F4_MENU_ELM.Size = New System.Drawing.Size(158, 22)
		Me.F4_MENU_ELM.Text = "起動時自動更新"
		'
		'F4_MENU_AUTO_SET
		'
		Me.F4_MENU_AUTO_SET.Name = "F4_MENU_AUTO_SET"
		Me.F4_MENU_AUTO_SET.Size = New System.Drawing.Size(183, 22)
		Me.F4_MENU_AUTO_SET.Text = "自動更新設定"
		'
		'F4_MENU_AUTO_RESET
		'
		Me.F4_MENU_AUTO_RESET.Name = "F4_MENU_AUTO_RESET"
		Me.F4_MENU_AUTO_RESET.Size = New System.Drawing.Size(183, 22)
		Me.F4_MENU_AUTO_RESET.Text = "自動更新解除"
		'
		'F4_MENU_FILE
		'
		Me.F4_MENU_FILE.Name = "F4_MENU_FILE"
		Me.F4_MENU_FILE.Size = New System.Drawing.Size(183, 22)
		Me.F4_MENU_FILE.Text = "軌道要素ファイル指定 "
		'
		'f14_menu_url
		'
		Me.f14_menu_url.Name = "f14_menu_url"
		Me.f14_menu_url.Size = New System.Drawing.Size(158, 22)
		Me.f14_menu_url.Text = "軌道要素ＵＲＬ"
		'
		'Inet1
		'
		Me.Inet1.Enabled = True
		Me.Inet1.Location = New System.Drawing.Point(390, 279)
		Me.Inet1.Name = "Inet1"
		Me.Inet1.OcxState = CType(resources.GetObject("Inet1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.Inet1.Size = New System.Drawing.Size(38, 38)
		Me.Inet1.TabIndex = 3
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(24, 36)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(66, 12)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "前回更新日"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(11, 317)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(38, 12)
		Me.Label4.TabIndex = 7
		Me.Label4.Text = "Label4"
		'
		'Form4
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(427, 334)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Command2)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.Inet1)
		Me.Controls.Add(Me.Command1)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(10, 53)
		Me.MaximizeBox = False
		Me.Name = "Form4"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "軌道要素の更新"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		CType(Me.Inet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents Label4 As System.Windows.Forms.Label
#End Region 
End Class
