' Declares a Windows Forms window's controls and the private state the rest of the class works on.
' The controls include buttons, check boxes, group boxes, labels, a menu strip, two timers, and an
' MSComm ActiveX control for serial-port traffic. The state fields hold receive and transmit
' frequencies, status byte buffers, counters and switches. With Option Strict Off, implicit
' narrowing conversions and late binding compile, so type errors in code that uses these fields
' can surface only at run time.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class form8
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		' The base Form must be constructed before InitializeComponent runs, because that step
		' adds the controls to the form.
		MyBase.New()
		InitializeComponent()
	End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only on an explicit Dispose call; on finalization the managed
		' components container is not touched.
		If Disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		' The base call runs in both cases, so the form's own window handle and controls are
		' always released.
		MyBase.Dispose(Disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer

	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets event handlers attach to these fields through Handles clauses, and they stay
	''' attached when a new control is assigned to the field.
	''' </summary>
	Public WithEvents MENU_8_iti As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MENU_8_SETTEI As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents Timer2 As System.Windows.Forms.Timer
	Public WithEvents Command17 As System.Windows.Forms.Button
	''' <summary>
	''' MSComm1 is wrapped by the AxHost interop layer, so it needs the registered COM control
	''' present on the machine at run time.
	''' </summary>
	Public WithEvents MSComm1 As AxMSCommLib.AxMSComm
	Public WithEvents Command16 As System.Windows.Forms.Button
	Public WithEvents Check2 As System.Windows.Forms.CheckBox
	Public WithEvents Check3 As System.Windows.Forms.CheckBox
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	Public WithEvents Label33 As System.Windows.Forms.Label
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents Label32 As System.Windows.Forms.Label
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Command15 As System.Windows.Forms.Button
	Public WithEvents Command14 As System.Windows.Forms.Button
	Public WithEvents Command12 As System.Windows.Forms.Button
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents Command18 As System.Windows.Forms.Button
	Public WithEvents Command13 As System.Windows.Forms.Button
	Public WithEvents Command11 As System.Windows.Forms.Button
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents Command10 As System.Windows.Forms.Button
	Public WithEvents Command9 As System.Windows.Forms.Button
	Public WithEvents Command8 As System.Windows.Forms.Button
	Public WithEvents Command7 As System.Windows.Forms.Button
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Friend WithEvents Command3 As System.Windows.Forms.Button
	Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents Command1 As System.Windows.Forms.Button
	Friend WithEvents Label35 As System.Windows.Forms.Label
	Friend WithEvents Label34 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label23 As System.Windows.Forms.Label
	Friend WithEvents Label24 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label22 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Friend WithEvents Label20 As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents Label18 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label

	''' <summary>
	''' A class-level Dim is Private. Numeric fields start at 0 and String fields at Nothing until
	''' code assigns them.
	''' </summary>
	Dim unload_sw As Short
	
	Dim rx_freq As Double
	Dim tx_freq As Double
	Dim beacon As String
	Dim rx_hosei_freq As Double
	Dim tx_hosei_freq As Double
	Dim rx_base As String
	Dim tx_base As String
	
	Dim rx_base_ini As String
	Dim tx_base_ini As String
	Dim rx_basetmp As Double
	Dim tx_basetmp As Double
	
	Dim hannten As String
	Dim base_freq As Double
	
	
	Dim syori_sw As Short
	
	''' <summary>
	''' A VB array bound of 128 gives indexes 0 through 128, which is 129 bytes in each buffer.
	''' </summary>
	Dim RX_STATUS(128) As Byte
	Dim TX_STATUS(128) As Byte
	
	Dim TX_RX_SW As Short
	
	''' <summary>
	''' Short counters hold values up to 32767, and going past that raises an OverflowException.
	''' </summary>
	Dim RX_CNT As Short
	Dim TX_CNT As Short
	
	Dim send_freq As Double
	Dim recive_freq As Double
	
	Dim tx_keisiki As String
	Dim rx_keisiki As String
	
	Dim SV_TX_KEISIKI As String
	Dim SV_RX_KEISIKI As String
	
	Dim tx_auto_sw As Short
	Dim rx_auto_sw As Short
	
	Dim D_CNT As Short
	
	Dim rx_sum As Double
	Dim tx_sum As Double
	
	Dim TMP_RX_SUM As Double
	Dim TMP_TX_SUM As Double
	
	Dim ptt_sw As Short
	Dim beacon_sw As Short
	
	Dim auto_reciev_mode As Short
	
	Dim split_sw As Short
	
	
	''' <summary>
	''' The name has no directory part, so a file path built from it alone resolves against the
	''' process's current directory.
	''' </summary>
	Const INI_file As String = "zenteto.ini"
End Class
