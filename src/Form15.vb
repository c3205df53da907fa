' Holds the designer-managed half of Form15: how it is built and disposed, the tooltip and menu
' items it exposes, and a large set of form-level fields (strings, doubles, shorts and a byte
' buffer) shared by its routines. Construction runs InitializeComponent before
' form_Initialize_Renamed. The Win32 declarations let the form clip its window to a polygon region
' and read or send keyboard state such as NumLock.
Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form15
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponent()
		' This runs after InitializeComponent, so the designer-created controls already exist when
		' it starts.
		form_Initialize_Renamed()
	End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Only a real Dispose call (disposing True) releases the component container; the
		' finalizer path skips it and goes straight to the base class.
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		' The base call comes last and runs whether or not components was ever created.
		MyBase.Dispose(disposing)
	End Sub

	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer

	Public ToolTip1 As System.Windows.Forms.ToolTip
	''' <summary>
	''' WithEvents lets Handles clauses attach click handlers to these menu items.
	''' </summary>
	Public WithEvents MENU_15_AUTO_ON As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MENU_15_AUTO_OFF As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MENU_15_SYUDOU As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MENU_15_1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MENU_15_ITI As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MENU_15_2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents MENU_15_DEBUG_ON As System.Windows.Forms.ToolStripMenuItem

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

	Dim TX_STATUS As String

	Dim SUB_POWER As Short

	Dim TX_RX_SW As Short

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

	Dim channel_cnt As Short
	Dim ch As String
	Dim SV_CH As String

	Dim CH_SW As Short


	Dim res As String

	''' <summary>
	''' VB array bounds give the upper index, so this holds indices 0 to 1000, which is 1001 bytes.
	''' </summary>
	Dim get_data(1000) As Byte

	Dim cmd_str_pt As Short

	Dim put_data0 As String

	Dim CMD_STR As String


	Dim FA_CNT As Short

	Dim freq_chk_sw As Short

	Dim ptt_sw As Short
	Dim beacon_sw As Short
	Dim auto_reciev_mode As Short


	Dim ch_no As Short


	Dim SAT_CHK_CNT As Short
	Dim SAT_SEL_OK As Short


	Dim SV_FA As String
	Dim SV_FB As String


	Dim FA_INT As Short


	Dim TO1_FLG As Short


	Dim trace_sw As Short


	Dim FREQ_AUTO_SW As String


	Dim sp_i As Short
	Dim inc_flg As Short
	Dim sp_j As Short
	Dim dec_flg As Short

	Dim sokudo As Short


	Dim f15_cw_sw As Short

	Dim CW_SPEED As String


	Dim numlock_sw As Short
	Dim sv_numlock_sw As Short


	''' <summary>
	''' The handle from CreatePolygonRgn must be freed with DeleteObject unless it is passed to
	''' SetWindowRgn, which then owns it.
	''' </summary>
	Private Declare Function SetWindowRgn Lib "user32" (ByVal hwnd As Integer, ByVal hRgn As Integer, ByVal bRedraw As Boolean) As Integer
	Private Declare Function CreatePolygonRgn Lib "gdi32" (ByRef lpPoint As POINTAPI, ByVal nCount As Integer, ByVal nPolyFillMode As Integer) As Integer
	Private Declare Function DeleteObject Lib "gdi32" (ByVal hObject As Integer) As Integer

	''' <summary>
	''' The low-order bit of the result gives the toggle state of keys such as NumLock.
	''' </summary>
	Private Declare Function GetKeyState Lib "user32" (ByVal nVirtKey As Integer) As Short

	''' <summary>
	''' Sending a press and then a KEYEVENTF_KEYUP event for VK_NUMLOCK flips NumLock as if the user
	''' had pressed it.
	''' </summary>
	Private Declare Sub keybd_event Lib "user32.dll" (ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
	Private Declare Function MapVirtualKey Lib "user32" Alias "MapVirtualKeyA" (ByVal wCode As Integer, ByVal wMapType As Integer) As Integer


	''' <summary>
	''' WINDING is passed as the nPolyFillMode argument of CreatePolygonRgn.
	''' </summary>
	Private Const WINDING As Short = 2
	Private Const VK_NUMLOCK As Integer = &H90
	Private Const KEYEVENTF_EXTENDEDKEY As Integer = &H1
	Private Const KEYEVENTF_KEYUP As Integer = &H2

	Private Const INI_file As String = "zenteto.ini"
	''' <summary>
	''' Both arrays hold indices 0 to 9, which is ten elements each, and each element stays Nothing
	''' until it is assigned.
	''' </summary>
	Dim command21(9) As System.Windows.Forms.Button
	Public label40(9) As System.Windows.Forms.Label


End Class
