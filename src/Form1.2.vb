' Partial piece of the main form that sets up its startup state and cleanup. The constructor
' allocates several fixed-size arrays and sets one default value before InitializeComponent builds
' the controls. Dispose releases the designer's component container and then the base form. The
' fields hold the form's menu items, declared WithEvents so that Handles clauses can attach
' handlers to their events.
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナーで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        ' A VB array bound is the highest index, so each array has one more slot than its bound: 5
        ' strings here, 7 doubles next, and 51 singles for each of the two time arrays.
        GROUP_A = New String(4) {}
        bell_gyoukaku = New Double(6) {}
        aos_time = New Single(50) {}
        eos_time = New Single(50) {}
        ' These allocations come before InitializeComponent, so the arrays already exist when the
        ' controls are created and any event raised during that setup can use them.
        five_minutes_sw = New Short(6) {}
        music_rec = New String(50) {}
        ' Starting value of 2, in place before any control exists.
        kasi_en_dot = 2
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    'Form は Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True on an explicit Dispose call, the only case in which the managed
        ' components are released here.
        If Disposing Then
            ' components stays Nothing when the designer created no component needing it, so this
            ' check avoids a NullReferenceException.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base form always frees its own window resources.
        MyBase.Dispose(Disposing)
    End Sub

    ''' <summary>
    ''' Each group of items sits beside its parent menu (for example menusun after its display,
    ''' graphic, borderless and hidden entries); WithEvents lets Handles clauses bind Click handlers
    ''' to them.
    ''' </summary>
    Public WithEvents manuqth As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_tourokukyoku As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menueisei As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menukidou As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_e_info As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_schedule As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_cw_mes_set As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separator only, with no action of its own; it splits the menu entries above it from menuend.
    ''' </summary>
    Public WithEvents menuh1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents menuend As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menufile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menyusun_hyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menyusun_grafick As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menyusun_borderless As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menyusun_hihyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menusun As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menumoon_hyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menumoon_grafick As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menyumoon_borderless As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menumoon_hihyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menumoon As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menukasei_hyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menukasei_grafick As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menyukasei_borderless As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menukasei_hihyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menukasei As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_kiseki_hyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_kiseki_hihyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_kiseki As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_jikan_hyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_jikan_hihyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_jikan As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_blink_hyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_blink_white As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_blink_hihyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_blink As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_alon_hyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_alon_hihyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_alon As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_local_map_hyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_local_map_hihyouji As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_local_map As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Paired choices under MENU_TIME, like the other shown/hidden pairs.
    ''' </summary>
    Public WithEvents MENU_TIME_CHECK As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MENU_TIME_NOCHECK As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MENU_TIME As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The operation menu offers three choices: oscar, amsat and the combined oscar_asmat.
    ''' </summary>
    Public WithEvents menu_unyou_oscar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_unyou_amsat As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_unyou_oscar_asmat As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents menu_unyou As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
