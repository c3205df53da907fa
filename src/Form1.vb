' Declares the designer-generated controls of a Windows Forms form, the Win32 kernel entry points
' it uses for tick counts and INI settings, and the form-level state its code shares. The controls
' include picture boxes, labels, a tray icon, two timers and two menu items. They are held as
' WithEvents fields so Handles clauses can bind to their events. Most state is Short switches,
' String colour and position values, and arrays declared without bounds.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Runtime.CompilerServices
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Diagnostics.Process
Imports Microsoft.Win32
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナによって生成されたコード "
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Picture3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Shape2 through Shape10 are declared as Label controls despite their names, and there is no
    ''' Shape7 or Shape8.
    ''' </summary>
    Friend WithEvents Shape2 As System.Windows.Forms.Label
    Friend WithEvents Shape3 As System.Windows.Forms.Label
    Friend WithEvents Shape4 As System.Windows.Forms.Label
    Friend WithEvents Shape5 As System.Windows.Forms.Label
    Friend WithEvents Shape6 As System.Windows.Forms.Label
    Friend WithEvents Shape9 As System.Windows.Forms.Label
    Friend WithEvents Shape10 As System.Windows.Forms.Label
    Friend WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so handlers can touch controls directly
    ''' but block painting while they run.
    ''' </summary>
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents 外部プログラム設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フォームの位置設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
#End Region


#Region "windows api宣言"
    'アプリケーションが1つはhit

    '値の取得の場合lpFileNameだけ指定すればOK
    '値を保管する場合lpFileNameと保管するlpReturnedString必要


    'タイマー
    Private Declare Function GetTickCount Lib "KERNEL32" () As Integer
    'プログラムの優先順位チェンジ
    'ini用
    Private Declare Function GetPrivateProfileString Lib "KERNEL32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Both INI functions use the ANSI entry points. GetPrivateProfileString writes into
    ''' lpReturnedString, so the caller must pass a string already padded to nSize characters. It
    ''' returns the count of characters copied, which is needed to trim the padding.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "KERNEL32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
#End Region


#Region "クラス変数の宣言"
    Const HWND_TOPMOST As Short = -1
    Const HWND_NOTOPMOST As Short = -2
    Const HWND_TOP As Short = 0
    ''' <summary>
    ''' SWP_NOSIZE Or SWP_NOMOVE gives 3, the SetWindowPos flag value that changes only z-order, for
    ''' example to HWND_TOPMOST (-1) or back to HWND_NOTOPMOST (-2).
    ''' </summary>
    Const SWP_NOSIZE As Integer = 1
    Const SWP_NOMOVE As Integer = 2
    ''' <summary>
    ''' The Win32 profile functions look up a bare file name like this in the Windows directory, not
    ''' the program folder, unless a path is joined to it first.
    ''' </summary>
    Const INI_file As String = "zenteto.ini"

    Dim p2altx As Single
    Dim p2alty As Single
    Dim ELM_MATCH_SW As Short 'エルゼロマッチング選択スイッチ
    Dim GROUP_A As String()

    Dim bell_eisei_index As Short
    Dim bell_gyoukaku() As Double

    Dim sound_sw As Short '0ならONへ:1のときOFF,DEFAULT 1
    Dim kasi_jikan_sw As Short '0なら残時間、1なら可視時間表示
    Dim group_chg_sw As Short ' 0ならノーマル 1なら可視衛星2なら不可視は黒
    Dim P2_M_UP_SW As Short 'グループ選択表示順序

    Dim sv_i_aos As Double '表示時の手動更新chk
    Dim sv_i As Double '表示時の手動更新chk
    Dim sv_gyoukaku As Double '表示時の手動更新chk

    Dim frst_sw As Short '起動時スイッチ

    Dim time_list_sw As Short

    Dim aos_tmp_time As Single
    Dim eos_tmp_time As Single
    ''' <summary>
    ''' These arrays have no bounds, so they are Nothing and any index access throws until they are
    ''' ReDim'd.
    ''' </summary>
    Dim aos_time() As Single
    Dim eos_time() As Single

    Dim E1_COLOR As String
    Dim E2_COLOR As String
    Dim E3_COLOR As String
    Dim E4_COLOR As String
    Dim E5_COLOR As String
    Dim E6_COLOR As String
    Dim E7_COLOR As String

    Dim GRP_BK_COLOR As String
    Dim GRP_FOR_COLOR As String

    Dim MOON_COLOR As String
    Dim SUN_COLOR As String
    Dim KASEI_COLOR As String

    Dim TOUJITU_COLOR As String
    Dim TOUJITUGAI_COLOR As String

    Dim intFile As Short
    Dim outFile As Short

    Dim set_omg As Double
    Dim set_w As Double

    Dim JIDOU_SET As Short
    Dim D2 As Short 'カーソル移動時
    Dim D1 As Short 'カーソル移動時

    Dim D3 As Short

    Dim kidoukousin_sw As Short

    Dim e4_blink As Short 'ブリンク位置
    Dim e2_blink As Short 'ブリンク位置
    Dim e1_blink As Short 'ブリンク位置
    Dim e3_blink As Short 'ブリンク位置
    Dim e5_blink As Short 'ブリンク位置
    Dim e6_blink As Short 'ブリンク位置
    Dim e7_blink As Short 'ブリンク位置

    Dim e4_music As Short
    Dim e2_music As Short
    Dim e1_music As Short
    Dim e3_music As Short
    Dim e5_music As Short
    Dim e6_music As Short
    Dim e7_music As Short

    Dim sv_xx As Double

    Dim P3_M_X As Single
    ''' <summary>
    ''' At class level Dim is already Private, so the explicit Private here changes nothing in
    ''' access.
    ''' </summary>
    Private five_minutes_sw() As Short 'panel 3で使用
    Dim music_rec() As String
    Dim music_inx As Short
    Dim music_cnt As Short
    Dim music_sw As Short

    Dim kouka5_ck3 As String
    Dim koukaon_ck1 As String

    Dim music_ck2 As String
    Dim first_sw As Short

    Dim POS_X As String
    Dim POS_Y As String
    Dim kasi_en_dot As Integer
#End Region

End Class
