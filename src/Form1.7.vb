' Loads the program's startup configuration from the ini file beside the executable into shared
' form fields, then applies it to menus, frames, labels, images and check boxes on this form and
' on Form4, Form14 and Form17. Each entry follows the same path: read it, swap the "ERROR" marker
' for a built-in default, keep the text, and where needed convert it with Val or split it on
' commas or colons. Some entries pack several values into one string and are parsed by fixed
' positions, so their layout must match exactly. Staleness of the stored orbit-element date is
' worked out from modified Julian day numbers. Helper routines run at the end, once every field
' has its value.
Option Strict Off
Option Explicit On
Imports System.Net.Sockets

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Reads every setting from zenteto.ini in the program folder. The text "ERROR" returned by
    ''' GetINIValue is taken as a missing entry and replaced by a default. Only the KLOG and KANTCTL
    ''' defaults and the URL2 rewrite are written back to the file; the other defaults stay in
    ''' memory.
    ''' </summary>
    Private Sub ini_read()

        ' Scratch string reused for several numeric entries in turn. Its last value, the TIZU map
        ' file name, is still in it when Picture2's background is loaded further down, so no other
        ' read may be put between those two points.
        Dim dk_map As String
        Dim call_sign_str As String
        Dim jidou_set_str As String
        ' yy, mm, dd and mjd2 describe today's date; the kidou_* parts and j describe the stored
        ' update date. The two day numbers are compared to decide whether the elements are out of
        ' date.
        Dim yy As Short
        Dim mm, dd As Short
        Dim mjd2 As Double
        Dim j As Double
        Dim kidou_year As Short
        Dim kidou_month As Short
        Dim kidou_day As Short

        ' Loop counter used only to skip the leading colon-separated fields of the SAT-INFO entry.
        Dim cnt As Short

        ' Writing an empty value back for a missing KLOG or KANTCTL key creates that key, so later
        ' reads find it and no longer get "ERROR".
        PROG_KLOG = GetINIValue("KLOG", "PROGURAM", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If PROG_KLOG = "ERROR" Then
            PROG_KLOG = ""
            SetINIValue(PROG_KLOG, "KLOG", "PROGURAM", My.Application.Info.DirectoryPath & "\zenteto.ini")
        End If

        PROG_KANTCTL = GetINIValue("KANTCTL", "PROGURAM", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If PROG_KANTCTL = "ERROR" Then
            PROG_KANTCTL = ""
            SetINIValue(PROG_KANTCTL, "KANTCTL", "PROGURAM", My.Application.Info.DirectoryPath & "\zenteto.ini")
        End If


        ' YYMMDD and ORBIT are read again further down with a twelve-character date default. Those
        ' later reads overwrite these values, so only the later ones reach Label33 and the
        ' staleness check.
        KIDOU_YMD = GetINIValue("YYMMDD", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If KIDOU_YMD = "ERROR" Then
            KIDOU_YMD = "0000000000"
        End If

        ORBIT_INF = GetINIValue("ORBIT", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If ORBIT_INF = "ERROR" Then
            ORBIT_INF = "04008"
        End If

        URL3 = GetINIValue("URL3", "KIDOU_URL", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If URL3 = "ERROR" Then
            URL3 = "http://celestrak.org/NORAD/elements/gp.php?GROUP=amateur&FORMAT=tle"
        End If

        URL1 = GetINIValue("URL1", "KIDOU_URL", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If URL1 = "ERROR" Then
            URL1 = "http://www.celestrak.com/NORAD/elements/tle-new.txt"
        End If

        URL2 = GetINIValue("URL2", "KIDOU_URL", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If URL2 = "ERROR" Then
            URL2 = "http://elements.example/zenteto/zenteto_solid.elm"
        End If

        ' A single known older address held in URL2 is replaced and saved to the file, so the
        ' rewrite happens only once; any other URL2 value is kept as read.
        If URL2 = "http://old-elements.example/zenteto/zenteto_solid.elm" Then
            URL2 = "http://elements.example/zenteto/zenteto_solid.elm"
            SetINIValue(URL2, "URL2", "KIDOU_URL", My.Application.Info.DirectoryPath & "\zenteto.ini")
        End If


        URL2_SW = GetINIValue("URL2_SW", "KIDOU_URL", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If URL2_SW = "ERROR" Then
            URL2_SW = "0"
        End If


        call_sign_str = GetINIValue("CALL", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If call_sign_str = "ERROR" Then
            call_sign_str = ""
        End If
        call_sign = call_sign_str

        dk_map = GetINIValue("KEIDO", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If dk_map = "ERROR" Then
            dk_map = "135.15"
        End If
        ' Val reads the leading number with a period as decimal mark whatever the system culture,
        ' and returns 0 for text that does not begin with a number. For example, "135.15" gives
        ' 135.15.
        mkeido = Val(dk_map)

        dk_map = GetINIValue("IDO", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If dk_map = "ERROR" Then
            dk_map = "34.5"
        End If
        mido = Val(dk_map)

        dk_map = GetINIValue("TAKASA", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If dk_map = "ERROR" Then
            dk_map = "45"
        End If
        mtakasa = Val(dk_map)

        dk_map = GetINIValue("JISA", "JIKAN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If dk_map = "ERROR" Then
            dk_map = "9"
        End If
        JISA = Val(dk_map)
        ' The sign is flipped before Str runs. Str puts a leading space in front of non-negative
        ' results, so JISA 9 gives "-9" and JISA -5 gives " 5".
        STRJISA = Str(-1 * JISA)

        dk_map = GetINIValue("TIZU", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If dk_map = "ERROR" Then
            dk_map = "MAP1.BMP"
        End If

        Dim reda_map As String
        reda_map = GetINIValue("REDA", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If reda_map = "ERROR" Then
            reda_map = "REDA.BMP"
        End If

        Dim local_map As String

        local_map = GetINIValue("LOCAL_MAP", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If local_map = "ERROR" Then
            local_map = "JAPAN.BMP,135,35"
        End If

        ' LOCAL_MAP is "name,longitude,latitude[,auto]". Each step cuts off the text before the
        ' next comma. With the default "JAPAN.BMP,135,35", the name is JAPAN.BMP, the longitude is
        ' 135 and the latitude is 35. The value needs at least two commas: with none, InStr
        ' returns 0 and Mid receives a length of -1, which throws.
        LOCAL_MAP_NAME = Mid(local_map, 1, InStr(local_map, ",") - 1)
        local_map = Mid(local_map, InStr(local_map, ",") + 1)
        LOCAL_KEIDO = Mid(local_map, 1, InStr(local_map, ",") - 1)
        local_map = Mid(local_map, InStr(local_map, ",") + 1)
        ' With no fourth field the auto switch is 0. When one is present it goes through CShort,
        ' which throws on text that is not a number.
        If InStr(local_map, ",") = 0 Then
            LOCAL_IDO = local_map
            local_map_auto_sw = 0
        Else
            LOCAL_IDO = Mid(local_map, 1, InStr(local_map, ",") - 1)
            local_map = Mid(local_map, InStr(local_map, ",") + 1)
            local_map_auto_sw = CShort(local_map)
        End If

        ' The show and hide menu items act as a pair, so exactly one of them is checked.
        If local_map_auto_sw = 0 Then
            menu_local_map_hyouji.Checked = False
            menu_local_map_hihyouji.Checked = True
        Else
            menu_local_map_hyouji.Checked = True
            menu_local_map_hihyouji.Checked = False
        End If

        ' West longitudes are moved into the 0 to 360 range; -120 becomes 240.
        If LOCAL_KEIDO < 0 Then
            LOCAL_KEIDO = LOCAL_KEIDO + 360
        End If

        ' The local map window starts 15 degrees north and 15 degrees west of its centre. The
        ' default centre 35, 135 gives a top of 50 and a left of 120.
        Form12_Picture1_ScaleTop = LOCAL_IDO + 15
        Form12_Picture1_Top_ido = LOCAL_IDO + 15

        Form12_Picture1_ScaleLeft = LOCAL_KEIDO - 15
        Form12_Picture1_Left_keido = LOCAL_KEIDO - 15


        ' Copies of the parsed local map settings are kept in separate *2 fields, so the originals
        ' stay apart from whatever later changes those copies.
        LOCAL_MAP_NAME2 = LOCAL_MAP_NAME
        LOCAL_KEIDO2 = LOCAL_KEIDO
        LOCAL_IDO2 = LOCAL_IDO

        WORD_MAP = GetINIValue("WORD_MAP", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If WORD_MAP = "ERROR" Then
            WORD_MAP = "WORD_MAP.BMP"
        End If

        HIRU = GetINIValue("HIRU", "KESIKI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If HIRU = "ERROR" Then
            HIRU = "skya7_18.BMP"
        End If

        YUUGATA = GetINIValue("YUUGATA", "KESIKI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If YUUGATA = "ERROR" Then
            YUUGATA = "skya18_19.BMP"
        End If

        YORU = GetINIValue("YORU", "KESIKI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If YORU = "ERROR" Then
            YORU = "skya19_6.BMP"
        End If

        SUNDISP = GetINIValue("DISP", "SUN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If SUNDISP = "ERROR" Then
            SUNDISP = "0"
        End If
        ' Sun display mode: 1, 2 and 3 each check their own menu item and show Frame4. Any other
        ' number, including the default 0, checks the hide item and hides the frame. The moon and
        ' KASEI blocks below use the same scheme with Frame5 and Frame8.
        sun_hyouji_sw = Val(SUNDISP)
        If sun_hyouji_sw = 1 Then
            menyusun_hyouji.Checked = True
            menyusun_grafick.Checked = False
            menyusun_hihyouji.Checked = False
            menyusun_borderless.Checked = False
            Me.Frame4.Visible = True
        ElseIf sun_hyouji_sw = 2 Then
            menyusun_hyouji.Checked = False
            menyusun_grafick.Checked = True
            menyusun_hihyouji.Checked = False
            menyusun_borderless.Checked = False
            Me.Frame4.Visible = True
        ElseIf sun_hyouji_sw = 3 Then
            menyusun_hyouji.Checked = False
            menyusun_grafick.Checked = False
            menyusun_hihyouji.Checked = False
            menyusun_borderless.Checked = True
            Me.Frame4.Visible = True
        Else
            menyusun_hyouji.Checked = False
            menyusun_grafick.Checked = False
            menyusun_hihyouji.Checked = True
            menyusun_borderless.Checked = False
            Me.Frame4.Visible = False
        End If


        MOONDISP = GetINIValue("DISP", "MOON", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If MOONDISP = "ERROR" Then
            MOONDISP = "0"
        End If
        moon_hyouji_sw = Val(MOONDISP)
        If moon_hyouji_sw = 1 Then
            menumoon_hyouji.Checked = True
            menumoon_grafick.Checked = False
            menumoon_hihyouji.Checked = False
            menyumoon_borderless.Checked = False
            Me.Frame5.Visible = True
        ElseIf moon_hyouji_sw = 2 Then
            menumoon_hyouji.Checked = False
            menumoon_grafick.Checked = True
            menumoon_hihyouji.Checked = False
            menyumoon_borderless.Checked = False
            Me.Frame5.Visible = True
        ElseIf moon_hyouji_sw = 3 Then
            menumoon_hyouji.Checked = False
            menumoon_grafick.Checked = False
            menumoon_hihyouji.Checked = False
            menyumoon_borderless.Checked = True
            Me.Frame5.Visible = True
        Else
            menumoon_hyouji.Checked = False
            menumoon_grafick.Checked = False
            menumoon_hihyouji.Checked = True
            menyumoon_borderless.Checked = False
            Me.Frame5.Visible = False
        End If

        KASEIDISP = GetINIValue("DISP", "KASEI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If KASEIDISP = "ERROR" Then
            KASEIDISP = "0"
        End If
        kasei_hyouji_sw = Val(KASEIDISP)
        If kasei_hyouji_sw = 1 Then
            menukasei_hyouji.Checked = True
            menukasei_grafick.Checked = False
            menukasei_hihyouji.Checked = False
            menyukasei_borderless.Checked = False
            Me.Frame8.Visible = True
        ElseIf kasei_hyouji_sw = 2 Then
            menukasei_hyouji.Checked = False
            menukasei_grafick.Checked = True
            menukasei_hihyouji.Checked = False
            menyukasei_borderless.Checked = False
            Me.Frame8.Visible = True
        ElseIf kasei_hyouji_sw = 3 Then
            menukasei_hyouji.Checked = False
            menukasei_grafick.Checked = False
            menukasei_hihyouji.Checked = False
            menyukasei_borderless.Checked = True
            Me.Frame8.Visible = True
        Else
            menukasei_hyouji.Checked = False
            menukasei_grafick.Checked = False
            menukasei_hihyouji.Checked = True
            menyukasei_borderless.Checked = False
            Me.Frame8.Visible = False
        End If

        KISEKI_DISP = GetINIValue("DISP", "KISEKI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If KISEKI_DISP = "ERROR" Then
            KISEKI_DISP = "1"
        End If
        ' Only 1 turns the track display on. Every other value, not just 0, selects the hide menu
        ' item; JIKAN and ALAT/ALON below follow the same rule.
        kiseki_hyouji_sw = Val(KISEKI_DISP)
        If kiseki_hyouji_sw = 1 Then
            menu_kiseki_hyouji.Checked = True
            menu_kiseki_hihyouji.Checked = False
        Else
            menu_kiseki_hyouji.Checked = False
            menu_kiseki_hihyouji.Checked = True
        End If

        JIKAN_DISP = GetINIValue("DISP", "JIKAN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If JIKAN_DISP = "ERROR" Then
            JIKAN_DISP = "0"
        End If
        jikan_hyouji_sw = Val(JIKAN_DISP)
        If jikan_hyouji_sw = 1 Then
            menu_jikan_hyouji.Checked = True
            menu_jikan_hihyouji.Checked = False
        Else
            menu_jikan_hyouji.Checked = False
            menu_jikan_hihyouji.Checked = True
        End If

        BLINK_DISP = GetINIValue("EISEI_BLINK", "BLINK", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If BLINK_DISP = "ERROR" Then
            BLINK_DISP = "1"
        End If
        ' Blink has three states: 1 checks the show item, 0 checks the hide item, and any other
        ' value checks the white item.
        blink_hyouji_sw = Val(BLINK_DISP)
        If blink_hyouji_sw = 1 Then
            menu_blink_hyouji.Checked = True
            menu_blink_hihyouji.Checked = False
            menu_blink_white.Checked = False
        ElseIf blink_hyouji_sw = 0 Then
            menu_blink_hyouji.Checked = False
            menu_blink_hihyouji.Checked = True
            menu_blink_white.Checked = False
        Else
            menu_blink_hyouji.Checked = False
            menu_blink_hihyouji.Checked = False
            menu_blink_white.Checked = True
        End If


        ALAT_ALON = GetINIValue("DISP", "ALAT/ALON", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If ALAT_ALON = "ERROR" Then
            ALAT_ALON = "1"
        End If
        alon_hyouji_sw = Val(ALAT_ALON)
        If alon_hyouji_sw = 1 Then
            menu_alon_hyouji.Checked = True
            menu_alon_hihyouji.Checked = False
        Else
            menu_alon_hyouji.Checked = False
            menu_alon_hihyouji.Checked = True
        End If

        jidou_set_str = GetINIValue("AUTO", "ELEMENT", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If jidou_set_str = "ERROR" Then
            jidou_set_str = "0"
        End If
        ' Stored only as a number here. This method does not use it further.
        JIDOU_SET = Val(jidou_set_str)

        ' Each colour is kept twice: as the text read from the file, and as the number Val gives,
        ' which is what drawing code would use. A hand-edited entry that is not numeric becomes 0.
        E1_COLOR = GetINIValue("EISEI1", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If E1_COLOR = "ERROR" Then
            E1_COLOR = "65280"
        End If
        E1_IRO = Val(E1_COLOR)

        E2_COLOR = GetINIValue("EISEI2", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If E2_COLOR = "ERROR" Then
            E2_COLOR = "255"
        End If
        E2_IRO = Val(E2_COLOR)

        E3_COLOR = GetINIValue("EISEI3", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If E3_COLOR = "ERROR" Then
            E3_COLOR = "65535"
        End If
        E3_IRO = Val(E3_COLOR)

        E4_COLOR = GetINIValue("EISEI4", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If E4_COLOR = "ERROR" Then
            E4_COLOR = "16776960"
        End If
        E4_IRO = Val(E4_COLOR)

        E5_COLOR = GetINIValue("EISEI5", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If E5_COLOR = "ERROR" Then
            E5_COLOR = "8388863"
        End If
        E5_IRO = Val(E5_COLOR)

        E6_COLOR = GetINIValue("EISEI6", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If E6_COLOR = "ERROR" Then
            E6_COLOR = "16711935"
        End If
        E6_IRO = Val(E6_COLOR)

        E7_COLOR = GetINIValue("EISEI7", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If E7_COLOR = "ERROR" Then
            E7_COLOR = "4227327"
        End If
        E7_IRO = Val(E7_COLOR)

        GRP_BK_COLOR = GetINIValue("GRP_BK_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If GRP_BK_COLOR = "ERROR" Then
            GRP_BK_COLOR = "65280"
        End If
        GRP_BK_IRO = Val(GRP_BK_COLOR)
        GRP_FOR_COLOR = GetINIValue("GRP_FOR_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If GRP_FOR_COLOR = "ERROR" Then
            GRP_FOR_COLOR = "255"
        End If
        GRP_FOR_IRO = Val(GRP_FOR_COLOR)

        AO40_MA_COLOR = GetINIValue("AO40_MA_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If AO40_MA_COLOR = "ERROR" Then
            AO40_MA_COLOR = "16776960"
        End If
        AO40_MA_IRO = Val(AO40_MA_COLOR)
        AO40_SQA_COLOR = GetINIValue("AO40_SQA_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If AO40_SQA_COLOR = "ERROR" Then
            AO40_SQA_COLOR = "255"
        End If
        AO40_SQA_IRO = Val(AO40_SQA_COLOR)

        AO40_SQA_VALUE = GetINIValue("AO40_SQA_VALUE", "AO40", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If AO40_SQA_VALUE = "ERROR" Then
            AO40_SQA_VALUE = "30"
        End If

        ' FORM_BackColor_IRO has to be set before back_color_set runs, because that call follows
        ' directly with no other assignment in between.
        FORM_BackColor = GetINIValue("BACKCOLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If FORM_BackColor = "ERROR" Then
            FORM_BackColor = Str(-2147483633)
        End If

        FORM_BackColor_IRO = Val(FORM_BackColor)
        back_color_set()

        SUN_COLOR = GetINIValue("SUN_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If SUN_COLOR = "ERROR" Then
            SUN_COLOR = "65535"
        End If
        SUN_IRO = Val(SUN_COLOR)

        MOON_COLOR = GetINIValue("MOON_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If MOON_COLOR = "ERROR" Then
            ' The default is built with ColorTranslator.ToOle and kept as text in the same integer
            ' form as the numeric entries, so Val turns it back into the same OLE colour value.
            MOON_COLOR = ColorTranslator.ToOle(Color.White).ToString
        End If
        MOON_IRO = Val(MOON_COLOR)

        KASEI_COLOR = GetINIValue("KASEI_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If KASEI_COLOR = "ERROR" Then
            KASEI_COLOR = "65535"
        End If
        KASEI_IRO = Val(KASEI_COLOR)

        TOUJITU_COLOR = GetINIValue("TOUJITU_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If TOUJITU_COLOR = "ERROR" Then
            TOUJITU_COLOR = ColorTranslator.ToOle(Color.Yellow).ToString
        End If
        TOUJITU_IRO = Val(TOUJITU_COLOR)

        TOUJITUGAI_COLOR = GetINIValue("TOUJITUGAI_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If TOUJITUGAI_COLOR = "ERROR" Then
            TOUJITUGAI_COLOR = ColorTranslator.ToOle(Color.White).ToString
        End If
        TOUJITUGAI_IRO = Val(TOUJITUGAI_COLOR)

        ' Both HIRU_COLOR and YORU_COLOR are kept only as text; no numeric copy is made in this
        ' method.
        HIRU_COLOR = GetINIValue("HIRU_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If HIRU_COLOR = "ERROR" Then
            HIRU_COLOR = "16744576"
        End If
        YORU_COLOR = GetINIValue("YORU_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If YORU_COLOR = "ERROR" Then
            YORU_COLOR = ColorTranslator.ToOle(Color.Black).ToString
        End If

        KASOKU_RITU = GetINIValue("KASOKU_RITU", "KASOKU", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If KASOKU_RITU = "ERROR" Then
            KASOKU_RITU = "2"
        End If
        ' The button caption begins with the speed-up value as read, so "2" makes it begin with 2
        ' followed by the fixed suffix.
        Me.Command13.Text = KASOKU_RITU & "分加速処理"

        KIDOU_YMD = GetINIValue("YYMMDD", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If KIDOU_YMD = "ERROR" Then
            KIDOU_YMD = "000000000000"
        End If


        ORBIT_INF = GetINIValue("ORBIT", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If ORBIT_INF = "ERROR" Then
            ORBIT_INF = "04008"
        End If
        ' Only the first two characters are used and added to 2000, so the default "04008" gives
        ' 2000 + 4.
        ORBIT_YY = 2000 + Val(Mid(ORBIT_INF, 1, 2))
        ' Shows the stored update date and orbit code side by side, exactly as read and with no
        ' formatting.
        Me.Label33.Text = KIDOU_YMD & "  ORB" & ORBIT_INF

        yy = Year(Now)
        mm = Month(Now)
        dd = Microsoft.VisualBasic.DateAndTime.Day(Now)

        YMD2MJD(yy, mm, dd, mjd2)

        ' The date is read by position: characters 1 to 4 are the year, 6 and 7 the month, 9 and
        ' 10 the day. Characters 5 and 8 are skipped as separators. Text shorter than this gives
        ' empty parts, which Val turns into 0.
        kidou_year = Val(Mid(KIDOU_YMD, 1, 4))
        kidou_month = Val(Mid(KIDOU_YMD, 6, 2))
        kidou_day = Val(Mid(KIDOU_YMD, 9, 2))

        YMD2MJD(kidou_year, kidou_month, kidou_day, j)

        ' The elements count as stale once today is at least ten days past the stored date. A date
        ' nine days back gives 9 and a flag of 0; ten days back gives 10 and a flag of 1.
        If mjd2 - j >= 10 Then kidoukousin_sw = 1 Else kidoukousin_sw = 0

        ' These three loads come before any error handler, so a missing or unreadable map file
        ' raises an error and the rest of the method does not run. Windows also accepts the
        ' forward slash used here as a path separator.
        Picture2.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/" & dk_map)
        Picture4.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/" & reda_map)
        Form14.Picture2.BackgroundImage = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/" & WORD_MAP)

        ' Only the sun, moon and KASEI icons are optional. A missing file is skipped and that
        ' picture keeps whatever image it already had. Error handling is switched back off right
        ' after them.
        On Error Resume Next
        Picture6.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/sun1.bmp")
        Picture7.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/moon1.bmp")
        Picture8.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/kaseix.bmp")
        On Error GoTo 0


        '-----------リグカットオン／オフ----------------------
        eisei_group_read()

        ' The CAT layout is "on:port:baud:". The on flag is character 1 and the port is the four
        ' characters from position 3, so the port name must be exactly four characters long, as in
        ' COM1. The baud rate is the text from position 8 up to the next colon; the default gives
        ' "0", "COM1" and "9600".
        FT847CAT = GetINIValue("CAT", "FT847", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If FT847CAT = "ERROR" Then
            FT847CAT = "0:COM1:9600:"
        End If
        FT847CAT_ON = Mid(FT847CAT, 1, 1)
        FT847CAT_PORT = Mid(FT847CAT, 3, 4)
        FT847CAT_BRT = Mid(FT847CAT, 8)
        ' If no colon follows the baud rate, InStr returns 0, Mid receives a length of -1 and an
        ' error is raised. The trailing colon is therefore required.
        FT847CAT_BRT = Mid(FT847CAT_BRT, 1, InStr(FT847CAT_BRT, ":") - 1)

        ' The IC910 layout also carries receive and transmit addresses after the baud rate.
        ' Because fields are taken by position, the baud rate's length is detected from character
        ' 12.
        IC910CAT = GetINIValue("CAT", "IC910", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If IC910CAT = "ERROR" Then
            IC910CAT = "0:COM1:9600:60:E0"
        End If
        IC910CAT_ON = Mid(IC910CAT, 1, 1)
        IC910CAT_PORT = Mid(IC910CAT, 3, 4)
        ' A four-digit rate puts a colon at position 12. For the default, that gives baud 9600,
        ' receive address "60" and transmit address "E0". With a five-digit rate such as 19200,
        ' every later field moves one place to the right.
        If Mid(IC910CAT, 12, 1) = ":" Then
            IC910CAT_BRT = Mid(IC910CAT, 8, 4)
            IC910CAT_RXAD = Mid(IC910CAT, 13, 2)
            IC910CAT_TXAD = Mid(IC910CAT, 16, 2)
        Else
            IC910CAT_BRT = Mid(IC910CAT, 8, 5)
            IC910CAT_RXAD = Mid(IC910CAT, 14, 2)
            IC910CAT_TXAD = Mid(IC910CAT, 17, 2)
        End If


        ' Same layout and the same trailing-colon requirement as the FT847 entry.
        TS2000CAT = GetINIValue("CAT", "TS2000", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If TS2000CAT = "ERROR" Then
            TS2000CAT = "0:COM3:9600:"
        End If
        TS2000CAT_ON = Mid(TS2000CAT, 1, 1)
        TS2000CAT_PORT = Mid(TS2000CAT, 3, 4)
        TS2000CAT_BRT = Mid(TS2000CAT, 8)
        TS2000CAT_BRT = Mid(TS2000CAT_BRT, 1, InStr(TS2000CAT_BRT, ":") - 1)

        FT736CAT = GetINIValue("CAT", "FT736", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If FT736CAT = "ERROR" Then
            FT736CAT = "0:COM1:4800:"
        End If
        FT736CAT_ON = Mid(FT736CAT, 1, 1)
        FT736CAT_PORT = Mid(FT736CAT, 3, 4)
        FT736CAT_BRT = Mid(FT736CAT, 8)
        FT736CAT_BRT = Mid(FT736CAT_BRT, 1, InStr(FT736CAT_BRT, ":") - 1)


        '--------------OSKAR_AO40--------
        SAT_INFO = GetINIValue("AO-40", "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If SAT_INFO = "ERROR" Then
            SAT_INFO = "0:146:2:436:1::0:,:,:"
        End If
        ' Each pass drops the text up to and including the first colon, so after seven passes the
        ' eighth field is at the front. If fewer than seven colons remain, InStr returns 0, Mid
        ' starts at 1, and the string stays unchanged for the remaining passes.
        For cnt = 1 To 7
            SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        Next
        ' The range is parsed only when the eighth field is non-empty, meaning a colon exists and
        ' does not come first. For example, "20,200:" gives 20 and 200. With no colon, or an empty
        ' field, both values are set to -1.
        If InStr(SAT_INFO, ":") > 1 Then
            ST_MA = Val(Mid(SAT_INFO, 1, InStr(SAT_INFO, ",") - 1))
            ' The start value is kept at 0.1 or more. With the default entry the eighth field is
            ' ",", so Val("") gives 0 for both parts, the start is raised to 0.1 and the end stays
            ' 0.
            If ST_MA <= 0.1 Then ST_MA = 0.1
            SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ",") + 1)
            ED_MA = Val(Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1))
        Else
            ST_MA = -1
            ED_MA = -1
        End If

        '--------------------------------------------

        START_TIZU = GetINIValue("START_TIZU", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If START_TIZU = "ERROR" Then
            START_TIZU = "1"
        End If


        elm_auto_sw = GetINIValue("ELM_AUTO_SW", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If elm_auto_sw = "ERROR" Then
            elm_auto_sw = "0"
        End If
        ' Only "0", "1" and "2" set the Form4 menus and the Label33 tooltip. Any other value
        ' leaves them as they were.
        If elm_auto_sw = "0" Then
            Form4.F4_MENU_AUTO_RESET.Checked = True
            Form4.F4_MENU_AUTO_SET.Checked = False
            Form4.F4_MENU_FILE.Checked = False
            Me.ToolTip1.SetToolTip(Label33, "クリックすると軌道要素更新へ移動")
        ElseIf elm_auto_sw = "1" Then
            Form4.F4_MENU_AUTO_RESET.Checked = False
            Form4.F4_MENU_AUTO_SET.Checked = True
            Form4.F4_MENU_FILE.Checked = False
            Me.ToolTip1.SetToolTip(Label33, "クリックすると軌道要素更新へ移動")
        ElseIf elm_auto_sw = "2" Then
            Form4.F4_MENU_AUTO_RESET.Checked = False
            Form4.F4_MENU_AUTO_SET.Checked = False
            Form4.F4_MENU_FILE.Checked = True
            Me.ToolTip1.SetToolTip(Label33, "zenteto_solid.elmの軌道要素ファイルを参照中")
        End If


        '-------------TNPサーバー　2008.6.18-------------
        NTP_ELM = GetINIValue("NTP_ELM", "NTP_TIME", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If NTP_ELM = "ERROR" Then
            NTP_ELM = "SW_NORAS.EXE,,"
        End If
        ' NTP_ELM is "program,P1,P2". P1 is the second comma field. P2 is whatever follows the
        ' next comma in the remainder, or the whole remainder when there is none. The default
        ' "...,," yields 0 for both numbers, because Val of empty text is 0. The value needs at
        ' least two commas for the Mid lengths to stay valid.
        NTP_SERVER_PROG = Mid(NTP_ELM, 1, InStr(NTP_ELM, ",") - 1)
        NTP_ELM = Mid(NTP_ELM, InStr(NTP_ELM, ",") + 1)
        NTP_SERVER_P1 = Val(Mid(NTP_ELM, 1, InStr(NTP_ELM, ",") - 1))
        NTP_ELM = Mid(NTP_ELM, InStr(NTP_ELM, ",") + 1)
        NTP_SERVER_P2 = Val(Mid(NTP_ELM, InStr(NTP_ELM, ",") + 1))


        NTP_AUTO = GetINIValue("NTP_AUTO", "NTP_TIME", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If NTP_AUTO = "ERROR" Then
            NTP_AUTO = "0"
        End If
        ' Any value other than "0" turns on the time check. The labels are shown and the Form17
        ' text is set before NTP_TIME_ALT is called, so that status text is in place during the
        ' call.
        If NTP_AUTO = "0" Then
            MENU_TIME_CHECK.Checked = False
            MENU_TIME_NOCHECK.Checked = True
            Label52.Enabled = False
            Label52.Visible = False
            Label53.Enabled = False
            Label53.Visible = False
        Else
            MENU_TIME_CHECK.Checked = True
            MENU_TIME_NOCHECK.Checked = False
            Label52.Enabled = True
            Label52.Visible = True
            Label53.Enabled = True
            Label53.Visible = True
            Form17.Label1.Text = "ＴＮＰサーバー接続中（時間設定中）"
            NTP_TIME_ALT()
        End If
        '----------------------------------------------------------------------

        unyou_oscar_amsat_sw = GetINIValue("OSCAR_AMSAT_URL", "UNYOU", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If unyou_oscar_amsat_sw = "ERROR" Then
            unyou_oscar_amsat_sw = "1"
        End If

        ' Only "1", "2" and "3" change the three menu items, each checking exactly one of them.
        ' Any other stored value leaves all three as they were.
        Select Case unyou_oscar_amsat_sw
            Case "1"
                Me.menu_unyou_amsat.Checked = False
                Me.menu_unyou_oscar_asmat.Checked = False
                Me.menu_unyou_oscar.Checked = True
            Case "2"
                Me.menu_unyou_amsat.Checked = True
                Me.menu_unyou_oscar_asmat.Checked = False
                Me.menu_unyou_oscar.Checked = False
            Case "3"
                Me.menu_unyou_amsat.Checked = False
                Me.menu_unyou_oscar_asmat.Checked = True
                Me.menu_unyou_oscar.Checked = False
        End Select

        VER_ON_OFF = GetINIValue("VER_ON_OFF", "VERSION", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If VER_ON_OFF = "ERROR" Then
            VER_ON_OFF = "0"
        End If
        If VER_ON_OFF = "0" Then
            Me.menu_ver_chk_on.Checked = False
            Me.menu_ver_chk_off.Checked = True
        Else
            Me.menu_ver_chk_on.Checked = True
            Me.menu_ver_chk_off.Checked = False
        End If

        ' Both values are kept as text. Only the track size also gets a numeric copy.
        gamen_no = GetINIValue("GAMEN_NO", "SYOKI_GAMEN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If gamen_no = "ERROR" Then
            gamen_no = "0"
        End If
        kiseki_size = GetINIValue("KISEKI_SIZE", "KISEKI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If kiseki_size = "ERROR" Then
            kiseki_size = "30"
        End If
        kiseki_dot = Val(kiseki_size)

        TIME_LINE = GetINIValue("TIME_LINE", "JIKAN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If TIME_LINE = "ERROR" Then
            TIME_LINE = "2"
        End If
        ' Both lines get the same width taken from TIME_LINE; text that is not a number gives a
        ' width of 0.
        Me.Line10.Width = Val(TIME_LINE)
        Me.Line12.Width = Val(TIME_LINE)

        KIDOU_BACK_COLOR = GetINIValue("KIDOU_BACK_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If KIDOU_BACK_COLOR = "ERROR" Then
            KIDOU_BACK_COLOR = ColorTranslator.ToOle(Color.Black).ToString
        End If

        KIDOU_TIKYUU_COLOR = GetINIValue("KIDOU_TIKYUU_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If KIDOU_TIKYUU_COLOR = "ERROR" Then
            ' Defaults built with Str start with a space when the number is non-negative, unlike
            ' the quoted defaults. This is harmless where the value is later read with Val, which
            ' skips leading spaces.
            KIDOU_TIKYUU_COLOR = Str(RGB(0, 128, 256))
        End If

        KIDOU_EISEI_COLOR = GetINIValue("KIDOU_EISEI_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If KIDOU_EISEI_COLOR = "ERROR" Then
            KIDOU_EISEI_COLOR = Str(ColorTranslator.ToOle(Color.Red))
        End If

        '##### F18 add start 2013/04/21 #####
        RMT_SEND_COLOR = GetINIValue("RMT_SEND_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If RMT_SEND_COLOR = "ERROR" Then
            RMT_SEND_COLOR = Str(8438015)
        End If
        RMT_BECON_COLOR = GetINIValue("RMT_BECON_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If RMT_BECON_COLOR = "ERROR" Then
            RMT_BECON_COLOR = Str(16761024)
        End If
        '##### F18 add end 2013/04/21 #####

        '##### C01 add start 2013/06/15 #####
        RMT_RECEIVE_COLOR = GetINIValue("RMT_RECEIVE_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If RMT_RECEIVE_COLOR = "ERROR" Then
            RMT_RECEIVE_COLOR = Str(8454016)
        End If
        '##### C01 add end 2013/06/15 #####

        RMT_SAT_COLOR = GetINIValue("RMT_SAT_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If RMT_SAT_COLOR = "ERROR" Then
            RMT_SAT_COLOR = Str(16777152)
        End If
        RMT_SAT_FREQ_COLOR = GetINIValue("RMT_SAT_FREQ_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If RMT_SAT_FREQ_COLOR = "ERROR" Then
            RMT_SAT_FREQ_COLOR = Str(16777088)
        End If
        RMT_SAT_RIGU_COLOR = GetINIValue("RMT_SAT_RIGU_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If RMT_SAT_RIGU_COLOR = "ERROR" Then
            RMT_SAT_RIGU_COLOR = "13882321"
        End If
        RMT_SAT_META_COLOR = GetINIValue("RMT_SAT_META_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If RMT_SAT_META_COLOR = "ERROR" Then
            RMT_SAT_META_COLOR = Str(12648447)
        End If
        jikan1_LINE_color = GetINIValue("jikan1_LINE_color", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If jikan1_LINE_color = "ERROR" Then
            jikan1_LINE_color = "12566463"
        End If
        jikan1_line_iro = Val(jikan1_LINE_color)

        F21_RIGU = GetINIValue("RIGU", "SCHEDULE", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If F21_RIGU = "ERROR" Then
            F21_RIGU = "FT847"
        End If

        REDA_INFO_COLOR = GetINIValue("REDA_INFO_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If REDA_INFO_COLOR = "ERROR" Then
            REDA_INFO_COLOR = Str(ColorTranslator.ToOle(Color.Cyan))
        End If
        ' Unlike most RMT colours above, this one also gets a numeric copy here.
        inf_color = Val(REDA_INFO_COLOR)

        '--------------デジタル衛星（軌道要素フィアイル）------------
        DEGITAL_SAT = GetINIValue("DEGITAL_SAT", "ORBIT", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If DEGITAL_SAT = "ERROR" Then
            DEGITAL_SAT = ""
        End If
        ' Split on empty text returns an array with one empty element, so an empty list is counted
        ' as 0 explicitly. Otherwise the count is the number of comma-separated names, for example
        ' 3 for "a,b,c".
        DEGI_EISEI = Split(DEGITAL_SAT, ",")

        If DEGITAL_SAT = "" Then
            degi_cnt = 0
        Else
            degi_cnt = UBound(DEGI_EISEI) - LBound(DEGI_EISEI) + 1
        End If

        KASI_EISEI_DISP_SW = GetINIValue("DISP", "KASI_EISEI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If KASI_EISEI_DISP_SW = "ERROR" Then
            KASI_EISEI_DISP_SW = "1"
        End If
        ' Only the exact text "0" turns notification off. Any other value turns it on, and the
        ' REDA info switch below works the same way.
        If KASI_EISEI_DISP_SW = "0" Then
            menu_kasieisei_tuuti.Checked = False
            menu_kasieisei_hituuti.Checked = True
        Else
            menu_kasieisei_tuuti.Checked = True
            menu_kasieisei_hituuti.Checked = False
        End If


        REDA_DISP_INFO_SW = GetINIValue("DISP", "REDA_DISP_INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If REDA_DISP_INFO_SW = "ERROR" Then
            REDA_DISP_INFO_SW = "0"
        End If
        If REDA_DISP_INFO_SW = "0" Then
            menu_rada_info_on.Checked = False
            menu_rada_info_off.Checked = True
        Else
            menu_rada_info_on.Checked = True
            menu_rada_info_off.Checked = False
        End If

        koukaon_ck1 = GetINIValue("KOUKAON_CK1", "SOUND", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If koukaon_ck1 = "ERROR" Then
            koukaon_ck1 = "1"
        End If
        ' Each sound check box is unchecked only for "0". Any other stored value checks it.
        If koukaon_ck1 = "0" Then
            Me.Check1.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            Me.Check1.CheckState = System.Windows.Forms.CheckState.Checked
        End If

        kouka5_ck3 = GetINIValue("KOUKA5_CK3", "SOUND", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If kouka5_ck3 = "ERROR" Then
            kouka5_ck3 = "1"
        End If
        If kouka5_ck3 = "0" Then
            Me.Check3.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            Me.Check3.CheckState = System.Windows.Forms.CheckState.Checked
        End If

        music_ck2 = GetINIValue("MUSIC_CK2", "SOUND", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If music_ck2 = "ERROR" Then
            music_ck2 = "0"
        End If
        If music_ck2 = "0" Then
            Me.Check2.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            Me.Check2.CheckState = System.Windows.Forms.CheckState.Checked
        End If

        ' These calls run last, after every setting above, including the CAT, SAT-INFO and colour
        ' fields, has been read and defaulted.
        Call SAT_RT_FREQ_SET()

        Call music_data_get()

        KYOKU_INFO_GET()
        KSATEMLSET()

    End Sub

End Class
