' Declares the designer half of Form10: the form's control fields, a constructor that builds them
' through InitializeComponent, and a Dispose override that releases the components container. The
' region is followed by a few private fields and a file-name constant that are shared across the
' form's other partial code. Option Strict Off permits late binding and implicit narrowing
' conversions across the whole file.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form10
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

	''' <summary>
	''' MyBase.New must run before InitializeComponent so the base Form exists; until
	''' InitializeComponent runs, every WithEvents control field below is Nothing.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only for an explicit Dispose call; on the finalizer path managed
		' objects such as components may already be gone, so they are skipped.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs on both paths so the base Form always releases its window handle and child
		' controls.
		MyBase.Dispose(Disposing)
	End Sub

	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Public fields can be read and changed from other forms in the program, and WithEvents lets
	''' Handles clauses attach to their events.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Command7 As System.Windows.Forms.Button
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Text35 As System.Windows.Forms.TextBox
	Public WithEvents Text34 As System.Windows.Forms.TextBox
	Public WithEvents Check5 As System.Windows.Forms.CheckBox
	''' <summary>
	''' A FileListBox from the VB6 compatibility library, not a standard Windows Forms control.
	''' </summary>
	Public WithEvents File5 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents Label45 As System.Windows.Forms.Label
	Public WithEvents Label44 As System.Windows.Forms.Label
	Public WithEvents Label35 As System.Windows.Forms.Label
	Public WithEvents Frame20 As System.Windows.Forms.GroupBox
	Public WithEvents Option10 As System.Windows.Forms.RadioButton
	Public WithEvents Option9 As System.Windows.Forms.RadioButton
	Public WithEvents Frame15 As System.Windows.Forms.GroupBox
	Public WithEvents Text25 As System.Windows.Forms.TextBox
	Public WithEvents Text24 As System.Windows.Forms.TextBox
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents Text23 As System.Windows.Forms.TextBox
	Public WithEvents Text22 As System.Windows.Forms.TextBox
	Public WithEvents Label27 As System.Windows.Forms.Label
	Public WithEvents Label26 As System.Windows.Forms.Label
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Frame10 As System.Windows.Forms.GroupBox
	Public WithEvents Text21 As System.Windows.Forms.TextBox
	Public WithEvents Combo5 As System.Windows.Forms.ComboBox
	Public WithEvents Label30 As System.Windows.Forms.Label
	Public WithEvents Label29 As System.Windows.Forms.Label
	Public WithEvents Label28 As System.Windows.Forms.Label
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	''' <summary>
	''' Friend fields are reachable only from within the same assembly.
	''' </summary>
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Frame4 As System.Windows.Forms.GroupBox
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Frame3 As System.Windows.Forms.GroupBox
	Friend WithEvents Frame16 As System.Windows.Forms.GroupBox
	Friend WithEvents Frame11 As System.Windows.Forms.GroupBox
	Friend WithEvents Command1 As System.Windows.Forms.Button
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
#End Region

	''' <summary>
	''' Starts as Nothing until assigned.
	''' </summary>
	Dim glid As String
	''' <summary>
	''' Both Doubles start at 0.
	''' </summary>
	Dim G_KEIDO As Double
	Dim G_IDO As Double
	
	''' <summary>
	''' A 16-bit Short that starts at 0.
	''' </summary>
	Dim alt_sw As Short
	''' <summary>
	''' A relative name, so any file call given it resolves it against the current working
	''' directory.
	''' </summary>
	Const INI_file As String = "zenteto.ini"
	
End Class
