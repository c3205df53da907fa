' Declares a Windows Forms window that holds a serial communications ActiveX control, a timer,
' scroll bars, buttons, check boxes, picture boxes, group boxes, labels and PowerPacks shapes.
' Alongside the controls it keeps form-level state for receive and transmit frequencies,
' correction offsets, mode strings, two 129-byte status buffers, counters and on/off switches. The
' constructor builds the controls through InitializeComponent. Dispose releases the designer's
' component container before handing off to the base form. The fields have no initializers, so
' numbers start at zero, strings at Nothing and buffer bytes at zero until other code assigns
' them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form20
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        ' The base Form is constructed first so that InitializeComponent has a live form to add
        ' its controls and shapes to.
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call; on the finalizer path, managed
        ' objects such as the component container may already be collected, so they are left
        ' alone.
        If Disposing Then
            ' The guard keeps Dispose from failing if the container was never created.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths and comes last, so the form's own window resources
        ' outlive the child components freed above.
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents on each control field lets methods attach to its events with Handles clauses, and
    ''' reassigning the field moves those handlers to the new object.
    ''' </summary>
    Public WithEvents Command16 As System.Windows.Forms.Button
    Public WithEvents Check3 As System.Windows.Forms.CheckBox
    Public WithEvents Check2 As System.Windows.Forms.CheckBox
    Public WithEvents MSComm1 As AxMSCommLib.AxMSComm
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents HScroll1 As System.Windows.Forms.HScrollBar
    Public WithEvents HScroll2 As System.Windows.Forms.HScrollBar
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Picture2 As System.Windows.Forms.PictureBox
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Command4 As System.Windows.Forms.Button
    Public WithEvents Command5 As System.Windows.Forms.Button
    Public WithEvents Command6 As System.Windows.Forms.Button
    Public WithEvents Shape6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Command7 As System.Windows.Forms.Button
    Public WithEvents Command8 As System.Windows.Forms.Button
    Public WithEvents Command9 As System.Windows.Forms.Button
    Public WithEvents Command10 As System.Windows.Forms.Button
    Public WithEvents Shape10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Shape13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents HScroll3 As System.Windows.Forms.HScrollBar
    Public WithEvents Command11 As System.Windows.Forms.Button
    Public WithEvents Command13 As System.Windows.Forms.Button
    Public WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Shape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Shape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Shape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Shape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Shape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer5 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
#End Region
    Dim unload_sw As Short
    Dim rx_freq As Double
    Dim tx_freq As Double
    Dim beacon As String
    Dim rx_hosei_freq As Double ' 受信補正
    Dim tx_hosei_freq As Double ' 送信補正
    Dim rx_base As String
    Dim tx_base As String
    Dim rx_base_ini As String
    Dim tx_base_ini As String
    Dim rx_basetmp As Double
    Dim tx_basetmp As Double
    Dim hannten As String
    Dim base_freq As Double
    Dim syori_sw As Short '------------------- 1-起動中 2-
    ''' <summary>
    ''' The bound is an upper index, so the buffer has 129 bytes, indices 0 through 128.
    ''' </summary>
    Dim RX_STATUS(128) As Byte ' 受信データ格納
    ''' <summary>
    ''' Same size as RX_STATUS: 129 bytes, indices 0 through 128.
    ''' </summary>
    Dim TX_STATUS(128) As Byte ' 送信データ格納

    Dim TX_RX_SW As Short ' 送受信の状態0-OFF 1-TX 2-RX
    ''' <summary>
    ''' As a Short the counter tops out at 32767; one more increment raises an overflow error under
    ''' default integer checking.
    ''' </summary>
    Dim RX_CNT As Short ' 受信回数
    Dim TX_CNT As Short ' 送信回数
    Dim send_freq As Double '送信周波数
    Dim recive_freq As Double '受信周波数
    Dim tx_keisiki As String
    Dim rx_keisiki As String

    Dim SV_TX_KEISIKI As String
    Dim SV_RX_KEISIKI As String

    Dim tx_auto_sw As Short ' 周波数自動追尾のチェック状態 0-チェック無 1-チェック中
    Dim rx_auto_sw As Short

    Dim D_CNT As Short

    Dim rx_sum As Double
    Dim tx_sum As Double
    Dim rsv_sum As Double
    Dim tsv_sum As Double
    Dim TMP_RX_SUM As Double
    Dim TMP_TX_SUM As Double
    Dim ptt_sw As Short '0-OFF 1-ON

    ''' <summary>
    ''' The name has no directory part, so a file API given it alone resolves it against the
    ''' process's current working directory.
    ''' </summary>
    Const INI_file As String = "zenteto.ini"


End Class
