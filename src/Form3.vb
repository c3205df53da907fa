' Declares the designer half of a Windows Forms dialog: its group boxes, labels, buttons, sliders,
' a text box, a check box, a tooltip and a color dialog, plus the form's private state. The
' constructor builds the controls, and Dispose later releases the component container that holds
' the non-visual parts. The form also holds a constant INI file name, a set of string fields named
' after colors, and one Short switch. Option Strict Off permits implicit narrowing and late-bound
' conversions anywhere in this class.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its only step is InitializeComponent, so any code that reads the control fields must run
    ''' after construction finishes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, not during finalization, so the
        ' container's managed components are released only on that path.
        If Disposing Then
            ' The container can still be Nothing here, and this check stops the call from throwing
            ' a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs whether Disposing is True or False, so the base form always releases its own
        ' resources.
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ToolTip1 and CommonDialog1Color are declared without WithEvents, so no Handles clause can
    ''' bind to their events.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls through Handles clauses; the Public
    ''' fields are reachable from outside the assembly, while the Friend ones are not.
    ''' </summary>
    Public WithEvents Label71 As System.Windows.Forms.Label
    Public WithEvents Frame18 As System.Windows.Forms.GroupBox
    Public WithEvents Label70 As System.Windows.Forms.Label
    Public WithEvents Frame17 As System.Windows.Forms.GroupBox
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents Label52 As System.Windows.Forms.Label
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents Label50 As System.Windows.Forms.Label
    Public WithEvents Label49 As System.Windows.Forms.Label
    Public WithEvents Label48 As System.Windows.Forms.Label
    Public WithEvents Frame15 As System.Windows.Forms.GroupBox
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents Label47 As System.Windows.Forms.Label
    Public WithEvents Label46 As System.Windows.Forms.Label
    Public WithEvents Frame14 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' AxSlider wraps an ActiveX control from the MSComctlLib type library, so Slider2 and Slider3
    ''' need that COM control registered on the machine.
    ''' </summary>
    Public WithEvents Slider2 As AxMSComctlLib.AxSlider
    Public WithEvents Label45 As System.Windows.Forms.Label
    Public WithEvents Frame13 As System.Windows.Forms.GroupBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Label44 As System.Windows.Forms.Label
    Public WithEvents Frame12 As System.Windows.Forms.GroupBox
    Public WithEvents Command5 As System.Windows.Forms.Button
    Public WithEvents Label37 As System.Windows.Forms.Label
    Public WithEvents Frame11 As System.Windows.Forms.GroupBox
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Frame10 As System.Windows.Forms.GroupBox
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Frame9 As System.Windows.Forms.GroupBox
    Public WithEvents Slider3 As AxMSComctlLib.AxSlider
    Friend WithEvents Frame16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Frame8 As System.Windows.Forms.GroupBox
    Public CommonDialog1Color As System.Windows.Forms.ColorDialog
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Frame7 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents Command4 As System.Windows.Forms.Button
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The name has no directory part, so a path built from it alone resolves against the process's
    ''' current directory.
    ''' </summary>
    Const INI_file As String = "zenteto.ini"

    ''' <summary>
    ''' These color values are held as Strings, not Color, and each stays Nothing until it is
    ''' assigned.
    ''' </summary>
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
    ''' <summary>
    ''' alt_sw starts at 0 until some code sets it.
    ''' </summary>
    Dim alt_sw As Short
End Class
