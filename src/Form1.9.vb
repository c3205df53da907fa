' Handles the main form's menu commands. Each click stores a mode value in a shared variable,
' keeps its group of menu check marks mutually exclusive and shows or hides the matching panel.
' Seven screen-layout handlers resize the window and move the picture boxes and frames to fixed
' coordinates. They then call pic1_lbl_pos_set so the overlay labels follow Picture1, and record
' the layout as a digit string in gamen_no. Other items open secondary forms, the help file or a
' web page, or switch time sync and version checking; turning either of those on calls
' NTP_TIME_ALT or version_infget at once. picture2_MouseMove converts the pointer to map
' coordinates and hit-tests it against satellite, station and body tables, showing a tooltip on a
' hit and clearing it once the pointer moves away from the stored hit point.
Option Strict Off
Option Explicit On

Imports System
Imports System.runtime.InteropServices
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blink mode switch: this item sets blink_hyouji_sw to 1 and the white item below sets 2; each
    ''' checks itself and clears the other two blink items.
    ''' </summary>
    Public Sub menu_blink_hyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_blink_hyouji.Click

        menu_blink_hyouji.Checked = True
        menu_blink_hihyouji.Checked = False
        menu_blink_white.Checked = False
        blink_hyouji_sw = 1


    End Sub


    Public Sub menu_blink_white_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_blink_white.Click
        menu_blink_hyouji.Checked = False
        menu_blink_hihyouji.Checked = False
        menu_blink_white.Checked = True
        blink_hyouji_sw = 2

    End Sub

    ''' <summary>
    ''' Show opens the form modelessly, so the main form stays usable while it is open.
    ''' </summary>
    Public Sub menu_dde_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_dde.Click
        extrn.Show()
    End Sub

    Public Sub menu_e_info_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_e_info.Click
        Form9.Show()
    End Sub

    ''' <summary>
    ''' Largest layout, gamen_no "0": a 656 by 734 window with the lower panels at fixed coordinates
    ''' and the optional frames and buttons all made visible.
    ''' </summary>
    Public Sub menu_gsiza_max_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_gsiza_max.Click

        Me.Width = 656
        Me.Height = 734
        Picture4.Top = 335
        Picture4.Left = 419
        Picture1.Top = 143
        Picture1.Left = 419
        Picture3.Top = 355
        Picture3.Left = 0

        Picture5.Top = 340
        Picture5.Left = 67

        ' Label18 is anchored two units below Picture5's top, so it follows Picture5 in every
        ' layout.
        Label18.Top = Picture5.Top + 2
        Label18.Left = Picture5.Left

        Command14.Top = 333
        Command14.Left = 3

        Label21.Top = 325
        Label21.Left = 73


        'pitcher1 label　位置
        pic1_lbl_pos_set()

        'pic3 line set
        pic3_line_set()


        Picture2.Visible = True
        Frame2.Visible = True

        ' Frame7 appears only when AITE_SW equals 1; five of the seven layouts repeat this test,
        ' and the other two always hide Frame7.
        If AITE_SW = 1 Then
            Frame7.Visible = True
        Else
            Frame7.Visible = False
        End If
        Command23.Visible = True

        Frame1.Visible = True
        Frame1.Top = 276
        Frame1.Left = 3

        Frame3.Visible = True
        Frame6.Visible = True

        Command11.Visible = True
        Command22.Visible = True

        Picture1.Visible = True
        Label54.Visible = True
        Label55.Visible = True

        ' The seven layout items form one radio group: each layout handler checks its own item and
        ' clears the other six.
        menu_gsiza_max.Checked = True
        menu_gsiza_max_map.Checked = False
        menu_gsiza_min_map.Checked = False
        menu_gsize_min_rada.Checked = False
        menu_gsize_24H.Checked = False
        menu_gsize_24H_rada.Checked = False
        menu_gsiza_min_map_rada.Checked = False


        ' gamen_no records the active layout as a string digit, from "0" for this one to "6" for
        ' the map-with-radar layout.
        gamen_no = "0"

    End Sub

    ''' <summary>
    ''' Positions the overlay labels from Picture1's current Top, Left, Width and Height, so it must
    ''' run after Picture1 is moved. Label2 and Label1 sit in the top-left corner. Label56/57 and
    ''' Label58/59 sit in the bottom corners, 20 and 10 units above the bottom edge. Label44,
    ''' Label42 and Label46 are centred on rows 2, 12 and 22 units down, and each has a partner
    ''' label placed directly after it.
    ''' </summary>
    Private Sub pic1_lbl_pos_set()

        Label2.Top = Picture1.Top + 2
        Label2.Left = Picture1.Left + 1
        Label1.Top = Picture1.Top + 2
        Label1.Left = Picture1.Left + 26

        Label56.Top = (Picture1.Top) + (Picture1.Height) - 20
        Label56.Left = (Picture1.Left) + 1

        Label57.Top = (Picture1.Top) + (Picture1.Height) - 10
        Label57.Left = (Picture1.Left) + 1

        Label58.Top = (Picture1.Top) + (Picture1.Height) - 20
        ' Right-aligned by subtracting the label's own width, leaving a one-unit margin from
        ' Picture1's right edge.
        Label58.Left = (Picture1.Left) + (Picture1.Width) - (Label58.Width) - 1

        Label59.Top = (Picture1.Top) + (Picture1.Height) - 10
        Label59.Left = (Picture1.Left) + (Picture1.Width) - (Label59.Width) - 1

        Label44.Top = (Picture1.Top) + 2
        ' Centring example: with Picture1.Left 419, Width 200 and Label44.Width 40, Left = 419 +
        ' 100 - 20 = 499, and Label11 then starts at 499 + 40 = 539.
        Label44.Left = (Picture1.Left) + (Picture1.Width / 2) - ((Label44.Width) / 2)
        Label11.Top = Label44.Top
        Label11.Left = Label44.Left + Label44.Width

        Label42.Top = (Picture1.Top) + 12
        Label42.Left = (Picture1.Left) + (Picture1.Width / 2) - ((Label42.Width) / 2)
        Label43.Top = Label42.Top
        Label43.Left = Label42.Left + Label42.Width

        Label46.Top = (Picture1.Top) + 12 + 10
        Label46.Left = (Picture1.Left) + (Picture1.Width / 2) - ((Label46.Width) / 2)
        Label47.Top = Label46.Top
        Label47.Left = Label46.Left + Label46.Width

    End Sub

    ''' <summary>
    ''' Same placement as the largest layout, but pic3_line_set is not called; this layout also
    ''' opens Form14 and records gamen_no "1".
    ''' </summary>
    Public Sub menu_gsiza_max_map_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_gsiza_max_map.Click

        Me.Width = 656
        Me.Height = 734
        Picture4.Top = 335
        Picture4.Left = 419
        Picture1.Top = 143
        Picture1.Left = 419
        Picture3.Top = 355
        Picture3.Left = 0

        Picture5.Top = 340
        Picture5.Left = 67

        Label18.Top = Picture5.Top + 2
        Label18.Left = Picture5.Left

        Command14.Top = 333
        Command14.Left = 3

        Label21.Top = 325
        Label21.Left = 73

        pic1_lbl_pos_set()

        Picture2.Visible = True
        Frame2.Visible = True

        If AITE_SW = 1 Then
            Frame7.Visible = True
        Else
            Frame7.Visible = False
        End If
        Command23.Visible = True

        Frame1.Visible = True
        Frame1.Top = 276
        Frame1.Left = 3

        Frame3.Visible = True
        Frame6.Visible = True


        Command11.Visible = True
        Command22.Visible = True

        Picture1.Visible = True

        Label54.Visible = True
        Label55.Visible = True

        ' Form14 is shown each time this layout is chosen; none of the other layout handlers here
        ' show it.
        Form14.Show()


        menu_gsiza_max.Checked = False
        menu_gsiza_max_map.Checked = True
        menu_gsiza_min_map.Checked = False
        menu_gsize_min_rada.Checked = False
        menu_gsize_24H.Checked = False
        menu_gsize_24H_rada.Checked = False
        menu_gsiza_min_map_rada.Checked = False

        gamen_no = "1"

    End Sub

    ''' <summary>
    ''' Small map layout: the 419 by 292 window covers only the map area, so Picture4 and Picture1,
    ''' still at x=419, sit at or beyond its right edge instead of being hidden.
    ''' </summary>
    Public Sub menu_gsiza_min_map_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_gsiza_min_map.Click

        Me.Width = 419
        Me.Height = 292
        Picture4.Top = 335
        Picture4.Left = 419
        Picture1.Top = 143
        Picture1.Left = 419
        Picture3.Top = 355
        Picture3.Left = 0

        Picture5.Top = 340
        Picture5.Left = 67

        Label18.Top = Picture5.Top + 2
        Label18.Left = Picture5.Left

        Command14.Top = 333
        Command14.Left = 3

        Label21.Top = 325
        Label21.Left = 73

        pic1_lbl_pos_set()

        Picture2.Visible = True

        Frame1.Visible = True
        Frame1.Top = 276
        Frame1.Left = 3

        Frame2.Visible = True

        If AITE_SW = 1 Then
            Frame7.Visible = True
        Else
            Frame7.Visible = False
        End If
        Command23.Visible = True

        menu_gsiza_max.Checked = False
        menu_gsiza_max_map.Checked = False
        menu_gsiza_min_map.Checked = True
        menu_gsize_min_rada.Checked = False
        menu_gsize_24H.Checked = False
        menu_gsize_24H_rada.Checked = False
        menu_gsiza_min_map_rada.Checked = False

        gamen_no = "2"

    End Sub


    ''' <summary>
    ''' Small radar layout: Picture4 and Picture1 move into the 422 by 305 window side by side at
    ''' top 67, while Picture2 and Frame2 are hidden.
    ''' </summary>
    Public Sub menu_gsize_min_rada_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_gsize_min_rada.Click

        Me.Width = 422
        Me.Height = 305
        Picture4.Top = 67
        Picture4.Left = 3


        Picture1.Top = 67
        Picture1.Left = 210


        ' Called right after Picture1 is moved, so its labels take the new position.
        pic1_lbl_pos_set()


        Picture3.Top = 355
        Picture3.Left = 0

        Picture5.Top = 340
        Picture5.Left = 67

        Label18.Top = Picture5.Top + 2
        Label18.Left = Picture5.Left

        Command14.Top = 333
        Command14.Left = 3

        Label21.Top = 325
        Label21.Left = 73


        Picture2.Visible = False

        Frame1.Visible = True
        Frame1.Top = 276
        Frame1.Left = 3

        Frame2.Visible = False

        If AITE_SW = 1 Then
            Frame7.Visible = True
        Else
            Frame7.Visible = False
        End If
        Command23.Visible = True

        Picture1.Visible = True

        menu_gsiza_max.Checked = False
        menu_gsiza_max_map.Checked = False
        menu_gsiza_min_map.Checked = False
        menu_gsize_min_rada.Checked = True
        menu_gsize_24H.Checked = False
        menu_gsize_24H_rada.Checked = False
        menu_gsiza_min_map_rada.Checked = False

        gamen_no = "3"

    End Sub

    ''' <summary>
    ''' 24-hour layout: Picture3 and its Command14/Picture5 controls move to the top of a 420 by 330
    ''' window, and the side frames and buttons are hidden. pic3_line_set runs only after Picture3
    ''' has moved.
    ''' </summary>
    Public Sub menu_gsize_24H_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_gsize_24H.Click

        Me.Width = 420
        Me.Height = 330
        Picture4.Top = 312
        Picture4.Left = 414
        Picture1.Top = 120
        Picture1.Left = 414
        Picture3.Top = 87
        Picture3.Left = 2

        Picture5.Top = 70
        Picture5.Left = 60

        Label18.Top = Picture5.Top + 2
        Label18.Left = Picture5.Left

        Command14.Top = 70
        Command14.Left = 7

        Label21.Top = 58
        Label21.Left = 230

        'ピクチャー１　ラベル表示位置
        pic1_lbl_pos_set()

        'ピクチャー３　線表示位置
        pic3_line_set()


        Picture2.Visible = False
        Frame2.Visible = True

        If AITE_SW = 1 Then
            Frame7.Visible = True
        Else
            Frame7.Visible = False
        End If
        Command23.Visible = True

        Frame1.Visible = False
        Frame3.Visible = False
        Frame6.Visible = False


        Command11.Visible = False
        Command22.Visible = False

        menu_gsiza_max.Checked = False
        menu_gsiza_max_map.Checked = False
        menu_gsiza_min_map.Checked = False
        menu_gsize_min_rada.Checked = False
        menu_gsize_24H.Checked = True
        menu_gsize_24H_rada.Checked = False
        menu_gsiza_min_map_rada.Checked = False


        gamen_no = "4"

    End Sub

    ''' <summary>
    ''' Picture3 sits with Picture4 at x=425 in a 643 by 347 window. Frame1 moves beside them at top
    ''' 38, Picture1 and its two labels are hidden, and Frame7 stays hidden whatever AITE_SW holds.
    ''' </summary>
    Public Sub menu_gsize_24H_rada_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_gsize_24H_rada.Click

        Me.Width = 643
        Me.Height = 347
        Picture1.Top = 320
        Picture1.Left = 414

        Picture4.Top = 87
        Picture4.Left = 425

        Picture3.Top = 87
        Picture3.Left = 2

        Picture5.Top = 70
        Picture5.Left = 60

        Label18.Top = Picture5.Top + 2
        Label18.Left = Picture5.Left

        Command14.Top = 70
        Command14.Left = 7

        Label21.Top = 58
        Label21.Left = 230

        'ピクチャー１　ラベル表示位置
        pic1_lbl_pos_set()

        'ピクチャー３　線表示位置
        pic3_line_set()

        Frame1.Visible = True
        Frame1.Top = 38

        Frame1.Left = 425

        Picture2.Visible = False
        Frame2.Visible = False
        Frame7.Visible = False
        Command23.Visible = False


        Frame3.Visible = False
        Frame6.Visible = False

        Command11.Visible = False
        Command22.Visible = False

        Picture1.Visible = False
        Label54.Visible = False
        Label55.Visible = False

        menu_gsiza_max.Checked = False
        menu_gsiza_max_map.Checked = False
        menu_gsiza_min_map.Checked = False
        menu_gsize_min_rada.Checked = False
        menu_gsize_24H.Checked = False
        menu_gsize_24H_rada.Checked = True
        menu_gsiza_min_map_rada.Checked = False

        gamen_no = "5"

    End Sub

    ''' <summary>
    ''' Map-with-radar layout, 643 by 304: Picture4 takes Picture2's top, so both sit on one row,
    ''' with Picture4 to the right at x=421.
    ''' </summary>
    Public Sub menu_gsiza_min_map_rada_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_gsiza_min_map_rada.Click

        '''画面サイズ
        Me.Width = 643
        Me.Height = 304


        Picture1.Top = 343
        Picture1.Left = 419

        ' Reads Picture2.Top without moving Picture2, so the result depends on where Picture2
        ' already is.
        Picture4.Top = Picture2.Top
        Picture4.Left = 421

        Picture3.Top = 327
        Picture3.Left = 3

        Picture5.Top = 340
        Picture5.Left = 67

        Label18.Top = Picture5.Top + 2
        Label18.Left = Picture5.Left

        Command14.Top = 333
        Command14.Left = 3

        Picture2.Visible = True
        Picture1.Visible = True

        'ピクチャー１　ラベル表示位置
        pic1_lbl_pos_set()

        Frame1.Visible = True
        Frame1.Top = 276
        Frame1.Left = 3


        Frame2.Visible = False

        Frame6.Visible = False

        Frame7.Visible = False
        Command23.Visible = False


        menu_gsiza_max.Checked = False
        menu_gsiza_max_map.Checked = False
        menu_gsiza_min_map.Checked = False
        menu_gsize_min_rada.Checked = False
        menu_gsize_24H.Checked = False
        menu_gsize_24H_rada.Checked = False
        menu_gsiza_min_map_rada.Checked = True

        gamen_no = "6"

    End Sub

    ''' <summary>
    ''' Trail display switch: this item stores 0 in kiseki_hyouji_sw and the next stores 1, each
    ''' clearing the other's check mark.
    ''' </summary>
    Public Sub menu_kiseki_hihyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_kiseki_hihyouji.Click
        menu_kiseki_hihyouji.Checked = True
        menu_kiseki_hyouji.Checked = False
        kiseki_hyouji_sw = 0
    End Sub

    Public Sub menu_kiseki_hyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_kiseki_hyouji.Click
        menu_kiseki_hyouji.Checked = True
        menu_kiseki_hihyouji.Checked = False
        kiseki_hyouji_sw = 1
    End Sub

    ''' <summary>
    ''' local_map_auto_sw: 0 from this item, 1 from the next, with the two check marks kept
    ''' opposite.
    ''' </summary>
    Public Sub menu_local_map_hihyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_local_map_hihyouji.Click
        menu_local_map_hyouji.Checked = False
        menu_local_map_hihyouji.Checked = True
        local_map_auto_sw = 0
    End Sub

    Public Sub menu_local_map_hyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_local_map_hyouji.Click
        menu_local_map_hyouji.Checked = True
        menu_local_map_hihyouji.Checked = False
        local_map_auto_sw = 1
    End Sub


    ''' <summary>
    ''' NTP_AUTO is stored as the string "1", not a number. Turning it on also enables and shows
    ''' Label52 and Label53, then calls NTP_TIME_ALT straight away.
    ''' </summary>
    Public Sub MENU_TIME_CHECK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU_TIME_CHECK.Click
        NTP_AUTO = "1"
        MENU_TIME_CHECK.Checked = True
        MENU_TIME_NOCHECK.Checked = False
        Label52.Enabled = True
        Label52.Visible = True
        Label53.Enabled = True
        Label53.Visible = True
        NTP_TIME_ALT()
    End Sub

    ''' <summary>
    ''' Only stores "0" and swaps the check marks; no sync routine is called here.
    ''' </summary>
    Public Sub MENU_TIME_NOCHECK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU_TIME_NOCHECK.Click
        NTP_AUTO = "0"
        MENU_TIME_CHECK.Checked = False
        MENU_TIME_NOCHECK.Checked = True
    End Sub

    Public Sub menu_tourokukyoku_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_tourokukyoku.Click
        Form10.Show()
    End Sub

    Public Sub menu_ver_chk_off_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_ver_chk_off.Click
        VER_ON_OFF = "0"

        menu_ver_chk_on.Checked = False
        menu_ver_chk_off.Checked = True

    End Sub

    ''' <summary>
    ''' VER_ON_OFF is a string flag. Choosing "1" also calls version_infget at once, while the off
    ''' item above only stores "0".
    ''' </summary>
    Public Sub menu_ver_chk_on_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_ver_chk_on.Click
        VER_ON_OFF = "1"
        menu_ver_chk_on.Checked = True
        menu_ver_chk_off.Checked = False
        version_infget()

    End Sub

    Public Sub menueisei_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menueisei.Click
        Form3.Show()
    End Sub

    ''' <summary>
    ''' Me.Close raises the form's FormClosing and FormClosed events, so any shutdown logic attached
    ''' there runs.
    ''' </summary>
    Public Sub menuend_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuend.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Shows the wait cursor while the page loads, then makes the browser window visible.
    ''' </summary>
    Public Sub menuhp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuhp.Click

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor


        ' CreateObject returns a late-bound COM object; Option Strict Off at the top of the file
        ' is what allows its properties and methods to be called without a declared type.
        gobj_IE = CreateObject("InternetExplorer.application")

        gobj_IE.FullScreen = False
        gobj_IE.Toolbar = True
        gobj_IE.MenuBar = False
        gobj_IE.Navigate("http://homepage.example/index.htm")

        ' Busy-waits on the UI thread until the browser stops reporting Busy, so the window
        ' appears only once the page is ready and the form does not respond meanwhile.
        Do While gobj_IE.Busy
        Loop


        Cursor.Current = System.Windows.Forms.Cursors.Default

        gobj_IE.Visible = True

    End Sub

    ''' <summary>
    ''' Mars display group: the four items set kasei_hyouji_sw to 0, 1, 2 or 3, and Frame8 is shown
    ''' for every value except 0.
    ''' </summary>
    Public Sub menukasei_grafick_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menukasei_grafick.Click
        menukasei_hyouji.Checked = False
        menukasei_grafick.Checked = True
        menukasei_hihyouji.Checked = False
        menyukasei_borderless.Checked = False
        kasei_hyouji_sw = 2
        Frame8.Visible = True
    End Sub

    Public Sub menukasei_hihyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menukasei_hihyouji.Click
        menukasei_hyouji.Checked = False
        menukasei_grafick.Checked = False
        menukasei_hihyouji.Checked = True
        menyukasei_borderless.Checked = False

        kasei_hyouji_sw = 0
        Frame8.Visible = False
    End Sub

    Public Sub menukasei_hyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menukasei_hyouji.Click
        menukasei_hyouji.Checked = True
        menukasei_grafick.Checked = False
        menukasei_hihyouji.Checked = False
        menyukasei_borderless.Checked = False
        kasei_hyouji_sw = 1
        Frame8.Visible = True
    End Sub

    Public Sub menukidou_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menukidou.Click
        Form4.Show()
    End Sub

    ''' <summary>
    ''' Moon display group, same pattern: moon_hyouji_sw 0 to 3, with Frame5 hidden only for 0.
    ''' </summary>
    Public Sub menumoon_grafick_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menumoon_grafick.Click
        menumoon_hyouji.Checked = False
        menumoon_grafick.Checked = True
        menumoon_hihyouji.Checked = False
        menyumoon_borderless.Checked = False
        moon_hyouji_sw = 2

        Frame5.Visible = True

    End Sub

    Public Sub menumoon_hihyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menumoon_hihyouji.Click
        menumoon_hyouji.Checked = False
        menumoon_grafick.Checked = False
        menumoon_hihyouji.Checked = True
        menyumoon_borderless.Checked = False

        moon_hyouji_sw = 0

        Frame5.Visible = False

    End Sub

    Public Sub menumoon_hyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menumoon_hyouji.Click
        menumoon_hyouji.Checked = True
        menumoon_grafick.Checked = False
        menumoon_hihyouji.Checked = False
        menyumoon_borderless.Checked = False
        moon_hyouji_sw = 1

        Frame5.Visible = True

    End Sub


    ''' <summary>
    ''' Opens the compiled help file from the application's directory; the path is joined with a
    ''' backslash, so the file must sit next to the executable.
    ''' </summary>
    Public Sub menusousa_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menusousa.Click

        System.Windows.Forms.Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\ixdevik.chm")

    End Sub

    Public Sub menuver_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menuver.Click
        Form5.Show()
    End Sub


    Public Sub menyukasei_borderless_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menyukasei_borderless.Click
        menukasei_hyouji.Checked = False
        menukasei_grafick.Checked = False
        menukasei_hihyouji.Checked = False
        menyukasei_borderless.Checked = True
        kasei_hyouji_sw = 3
        Frame8.Visible = True
    End Sub

    Public Sub menyumoon_borderless_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menyumoon_borderless.Click

        menumoon_hyouji.Checked = False
        menumoon_grafick.Checked = False
        menumoon_hihyouji.Checked = False
        menyumoon_borderless.Checked = True

        moon_hyouji_sw = 3

        Frame5.Visible = True


    End Sub

    ''' <summary>
    ''' Sun display group, same pattern: sun_hyouji_sw 0 to 3, with Frame4 hidden only for 0.
    ''' </summary>
    Public Sub menyusun_borderless_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menyusun_borderless.Click
        menyusun_hyouji.Checked = False
        menyusun_grafick.Checked = False
        menyusun_hihyouji.Checked = False
        menyusun_borderless.Checked = True

        sun_hyouji_sw = 3

        Frame4.Visible = True

    End Sub

    Public Sub menyusun_grafick_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menyusun_grafick.Click
        menyusun_hyouji.Checked = False
        menyusun_grafick.Checked = True
        menyusun_hihyouji.Checked = False
        menyusun_borderless.Checked = False

        sun_hyouji_sw = 2

        Frame4.Visible = True

    End Sub

    Public Sub menyusun_hihyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menyusun_hihyouji.Click
        menyusun_hyouji.Checked = False
        menyusun_grafick.Checked = False
        menyusun_hihyouji.Checked = True
        menyusun_borderless.Checked = False

        sun_hyouji_sw = 0

        Frame4.Visible = False

    End Sub

    Public Sub menyusun_hyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menyusun_hyouji.Click
        menyusun_hyouji.Checked = True
        menyusun_grafick.Checked = False
        menyusun_hihyouji.Checked = False
        menyusun_borderless.Checked = False

        sun_hyouji_sw = 1

        Frame4.Visible = True

    End Sub

    ''' <summary>
    ''' Tooltip hit-test for Picture2, run on every mouse move over it.
    ''' </summary>
    Private Sub picture2_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Picture2.MouseMove
        Dim Button As Short = (eventArgs.Button \ &H100000)
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim sng_left As Single
        Dim sng_top As Single

        Dim sng_right As Single
        Dim sng_under As Single
        Dim sv_x As Single
        Dim sv_y As Single
        Dim j As Short
        Dim sw As Short


        ' Converts pixels to the map's user scale: x runs 0 to 720 across 402 pixels, and y runs
        ' from 180 at the top down to -180 over 205 pixels. Example: pixel (201, 0) gives (360,
        ' 180), and pixel y 205 gives -180.
        sv_x = VB6.FromPixelsUserX(eventArgs.X, 0, 720, 402)
        sv_y = VB6.FromPixelsUserY(eventArgs.Y, 180, -360, 205)

        ' Builds a box of plus or minus 10 map units around the pointer; sng_left is the larger x
        ' bound and sng_right the smaller one, clamped at 0.
        sng_left = sv_x + 10
        If sv_x - 10 < 0 Then
            sng_right = 0
        Else
            sng_right = sv_x - 10
        End If

        ' y grows upward here, so sng_under is the larger y bound and sng_top the smaller one,
        ' clamped at -180, the map's lower limit.
        sng_under = sv_y + 10

        If sv_y - 10 < -180 Then
            sng_top = -180
        Else
            sng_top = sv_y - 10
        End If

        ' Tries the eight satellite entries, indices 0 to 7, in order. The loop relies on
        ' tbl_pic2_check setting sw to 2 on a hit and stops there, so j still indexes the matching
        ' name.
        sw = 0
        For j = 0 To 7
            tbl_pic2_check(j, sw, sv_x, sv_y)
            If sw = 2 Then Exit For
        Next j

        ' A hit stores the pointer in SV_CUR_X and SV_CUR_Y. These values outlast this event and
        ' mark where the tooltip was raised.
        If sw = 2 Then
            SV_CUR_X = sv_x
            SV_CUR_Y = sv_y
            Call ToolTip1.SetToolTip(Picture2, TBL_EISEI_NAME(j))
        End If

        ' Clears the tooltip once the stored point lies outside the box around the current
        ' pointer, meaning the pointer has moved more than 10 units. Example: hit at x=100,
        ' pointer now at 112, so sng_right = 102 and 100 < 102 clears it.
        If SV_CUR_X > sng_left Or SV_CUR_X < sng_right Then Call ToolTip1.SetToolTip(Picture2, "")
        If SV_CUR_Y > sng_under Or SV_CUR_Y < sng_top Then Call ToolTip1.SetToolTip(Picture2, "")


        ' Same test over the five station entries; a hit here replaces any satellite tooltip set
        ' above, since both write the same control.
        sw = 0
        For j = 0 To 4
            kyoku_tbl_pic2_check(j, sw, sv_x, sv_y)
            If sw = 2 Then Exit For
        Next j

        If sw = 2 Then
            SV_CUR_X = sv_x
            SV_CUR_Y = sv_y
            Call ToolTip1.SetToolTip(Picture2, kyoku_call_sign(j))
        End If

        If SV_CUR_X > sng_left Or SV_CUR_X < sng_right Then Call ToolTip1.SetToolTip(Picture2, "")
        If SV_CUR_Y > sng_under Or SV_CUR_Y < sng_top Then Call ToolTip1.SetToolTip(Picture2, "")

        ' Three body entries, indices 0 to 2; their tooltips add the distance in km and a radio
        ' round-trip time.
        sw = 0
        For j = 0 To 2
            star_tbl_pic2_check(j, sw, sv_x, sv_y)
            If sw = 2 Then Exit For
        Next j

        If sw = 2 Then
            SV_CUR_X = sv_x
            SV_CUR_Y = sv_y
            If j = 0 Then
                ' Round trip is twice star_kyori divided by 18000000, labelled in minutes; that
                ' divisor is 60 times the one used for entry 1, which is labelled in seconds.
                Call ToolTip1.SetToolTip(Picture2, star_name(j) & "距離：" & VB6.Format(Str(star_kyori(j)), "#0") & "km" & " 電波の往復時間:" & VB6.Format(Str((star_kyori(j) * 2) / 18000000.0#), "#0.0") & "分")
            ElseIf j = 1 Then
                ' Example: star_kyori 450000 gives 900000 / 300000 = 3, formatted "#0.0" as 3.0
                ' seconds.
                Call ToolTip1.SetToolTip(Picture2, star_name(j) & "距離：" & VB6.Format(Str(star_kyori(j)), "#0") & "km" & " 電波の往復時間:" & VB6.Format(Str((star_kyori(j) * 2) / 300000.0#), "#0.0") & "秒")
            ElseIf j = 2 Then
                Call ToolTip1.SetToolTip(Picture2, star_name(j) & "距離：" & VB6.Format(Str(star_kyori(j)), "#0") & "km" & " 電波の往復時間:" & VB6.Format(Str((star_kyori(j) * 2) / 18000000.0#), "#0.0") & "分")
            End If

        End If

        ' Final check after all three passes. SV_CUR_X/Y hold whichever pass hit last, so the box
        ' test is against that latest hit.
        If SV_CUR_X > sng_left Or SV_CUR_X < sng_right Then Call ToolTip1.SetToolTip(Picture2, "")
        If SV_CUR_Y > sng_under Or SV_CUR_Y < sng_top Then Call ToolTip1.SetToolTip(Picture2, "")


    End Sub

End Class
