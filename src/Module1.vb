' Holds the application-wide state that the program's forms share: drawing and help constants,
' Win32 GDI and user32 declarations, and many public arrays and scalars for satellite, station,
' colour, rig-control and window settings. It also supplies three groups of helpers. The audio
' routines each build an MCI command string that names the file itself as the device, so a file is
' opened once and every later pause, resume, seek, status or close call must pass the same path
' string. The INI routines wrap the private-profile API, and ChkVal validates a control's numeric
' text against a range and rewrites it in normalized form.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Module Module1
    ''' <summary>
    ''' These are the DrawIconEx diFlags bits: DI_NORMAL equals DI_MASK Or DI_IMAGE (1 Or 2 = 3),
    ''' and DI_DEFAULTSIZE makes zero width or height use the system icon size.
    ''' </summary>
    Public Const DI_MASK As Integer = 1
    Public Const DI_IMAGE As Integer = 2
    Public Const DI_NORMAL As Integer = 3
    Public Const DI_COMPAT As Integer = 4
    Public Const DI_DEFAULTSIZE As Integer = 8

    Public Const BI_RGB As Short = 0
    Public Const DIB_RGB_COLORS As Short = 0
    'BYTE **** フォーマットコードの定数
    Public Const DSna As Integer = &H220326      '0x220326  ' ROP defines "dest = (not source) and (not dest)"
    Public Const giINVALID_PICTURE As Short = 481  '無効なピクチャエラー
    ''' <summary>
    ''' A bare file name with no directory; when it is passed to GetINIValue or SetINIValue, the
    ''' profile API looks such names up in the Windows directory rather than the program folder.
    ''' </summary>
    Public Const INI_file As String = "zenteto.ini"
    Public Const iss_hosei As Double = 0.017495 '誤差が約300m ・大きい場合はー
    Public Const no44_hosei As Double = -0.005 '約350m・小さい ちいさい場合は＋

    Public SoundFileName As String
    ''' <summary>
    ''' Every handle, device context and COLORREF in these declarations is passed as a 32-bit
    ''' Integer.
    ''' </summary>
    Public Declare Function DrawIcon Lib "user32" (ByVal hdc As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal hIcon As Integer) As Integer
    Public Declare Function CreateSolidBrush Lib "gdi32" (ByVal crColor As Integer) As Integer
    Public Declare Function BitBlt Lib "gdi32" (ByVal hDestDC As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As Integer, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer
    Public Declare Function SetBkColor Lib "gdi32" (ByVal hdc As Integer, ByVal crColor As Integer) As Integer
    Public Declare Function CreateCompatibleDC Lib "gdi32" (ByVal hdc As Integer) As Integer
    Public Declare Function DeleteDC Lib "gdi32" (ByVal hdc As Integer) As Integer
    Public Declare Function CreateCompatibleBitmap Lib "gdi32" (ByVal hdc As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer) As Integer
    Public Declare Function SelectObject Lib "gdi32" (ByVal hdc As Integer, ByVal hObject As Integer) As Integer
    Public Declare Function DeleteObject Lib "gdi32" (ByVal hObject As Integer) As Integer
    Public Declare Function FillRect Lib "user32" (ByVal hdc As Integer, ByRef lpRect As RECT, ByVal hBrush As Integer) As Integer
    Public Declare Function GetDC Lib "user32" (ByVal hWnd As Integer) As Integer
    Public Declare Function SetTextColor Lib "gdi32" (ByVal hdc As Integer, ByVal crColor As Integer) As Integer
    Public Declare Function CreateBitmap Lib "gdi32" (ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal nPlanes As Integer, ByVal nBitCount As Integer, ByRef lpBits As String) As Integer
    Public Declare Function GetBkColor Lib "gdi32" (ByVal hdc As Integer) As Integer
    Public Declare Function GetTextColor Lib "gdi32" (ByVal hdc As Integer) As Integer
    Public Declare Function SelectPalette Lib "gdi32" (ByVal hdc As Integer, ByVal hPalette As Integer, ByVal bForceBackground As Integer) As Integer
    Public Declare Function RealizePalette Lib "gdi32" (ByVal hdc As Integer) As Integer
    Public Declare Function ReleaseDC Lib "user32" (ByVal hWnd As Integer, ByVal hdc As Integer) As Integer
    Public Declare Function CreateHalftonePalette Lib "gdi32" (ByVal hdc As Integer) As Integer
    ''' <summary>
    ''' Converts an OLE colour, which may be a system-colour index, into a plain COLORREF written to
    ''' lColorRef; a return of 0 means success.
    ''' </summary>
    Public Declare Function OleTranslateColor Lib "oleaut32.dll" (ByVal lOleColor As Integer, ByVal lHPalette As Integer, ByRef lColorRef As Integer) As Integer
    Public Declare Function CreateDIBSection Lib "gdi32" (ByVal hdc As Integer, ByRef pBitmapInfo As BITMAPINFO, ByVal un As Integer, ByVal lplpVoid As Integer, ByVal handle As Integer, ByVal dw As Integer) As Integer
    ''' <summary>
    ''' un1 is the first colour-table index and un2 the number of entries; pcRGBQuad is passed by
    ''' reference so that it points at the first element of an RGBQUAD array.
    ''' </summary>
    Public Declare Function SetDIBColorTable Lib "gdi32" (ByVal hdc As Integer, ByVal un1 As Integer, ByVal un2 As Integer, ByRef pcRGBQuad As RGBQUAD) As Integer
    Public Declare Function SetMapMode Lib "gdi32" (ByVal hdc As Integer, ByVal nMapMode As Integer) As Integer
    Public Declare Function GetMapMode Lib "gdi32" (ByVal hdc As Integer) As Integer
    Public Declare Function DrawIconEx Lib "user32" (ByVal hdc As Integer, ByVal xLeft As Integer, ByVal yTop As Integer, ByVal hIcon As Integer, ByVal cxWidth As Integer, ByVal cyHeight As Integer, ByVal istepIfAniCur As Integer, ByVal hbrFlickerFreeDraw As Integer, ByVal diFlags As Integer) As Integer

    ''' <summary>
    ''' VB array bounds are upper indexes, so this table holds 5 by 7 elements (indexes 0..4 and
    ''' 0..6), and EISEI_dblEel below has the same shape.
    ''' </summary>
    Public EISEI_TBL(4, 6) As String
    Public EISEI_dblEel(4, 6) As Double
    Public item(7) As String '**** [衛星暦保存出力]衛星暦データ
    Public GROUP_A(5) As String

    Public elem_dat(2000) As String
    Public dblStElem(10) As Double
    Public strElem(3) As String

    ''' <summary>
    ''' These five tables share the shape 7 by 1441 (indexes 0..6 and 0..1440 inclusive), and
    ''' SUN_TBL uses the same 0..1440 range for its one dimension.
    ''' </summary>
    Public kasi_tbl(6, 1440) As Short
    Public houi_tbl(6, 1440) As Double
    Public gyoukaku_tbl(6, 1440) As Double
    Public ma_tbl(6, 1440) As Double
    Public SQA_TBL(6, 1440) As Double
    Public SUN_TBL(1440) As Single
    ''' <summary>
    ''' The kyoku_ and KYOKU_ arrays are parallel, indexes 0..5, so one index picks the same
    ''' station's entry in each array.
    ''' </summary>
    Public kyoku_call_sign(5) As String
    Public kyoku_keido(5) As Double
    Public kyoku_ido(5) As Double
    Public kyoku_kaibatu(5) As Double
    Public kyoku_jisa(5) As Double
    Public KYOKU_W_L(5) As Short
    Public kyoku_map_ck(5) As String
    Public kyoku_map(5) As String
    Public kyoku_map_keido(5) As String
    Public kyoku_map_ido(5) As String
    ''' <summary>
    ''' Parallel arrays with indexes 0..7; star_name and the TBL_star_ and star_kyori arrays below
    ''' are parallel in the same way with indexes 0..2.
    ''' </summary>
    Public TBL_EISEI_NAME(7) As String
    Public TBL_E_XX(7) As Double
    Public TBL_E_YY(7) As Double
    Public SAT_INFO_E(7) As String
    Public SAT_INFO_DISP(7) As String
    Public star_name(2) As String
    Public TBL_star_XX(2) As Double
    Public TBL_star_YY(2) As Double
    Public TBL_star_XX12(2) As Double
    Public TBL_star_YY12(2) As Double
    Public star_kyori(2) As Double
    Public ic910_ch_name(19) As String
    Public CW_MESSAGE(9) As String
    ''' <summary>
    ''' Parallel name/value pair with indexes 0..1000, so one index selects the same entry in both
    ''' arrays.
    ''' </summary>
    Public sat_hosei_name(1000) As String
    Public sat_hosei_value(1000) As Double
    ''' <summary>
    ''' Module-level Dim makes these fields private to Module1, unlike the Public fields around
    ''' them; the same holds for the Dim fields further down.
    ''' </summary>
    Dim mmonth As Integer
    Dim yyear As Integer
    Dim dday As Integer
    Dim min As Integer
    Dim hhour As Integer
    Dim sec As Integer

    Public F12_SIZE_SW As Integer = 0

    Public URL2 As String
    Public URL1 As String
    Public URL2_SW As String
    Public URL3 As String
    Public F12_H_PIX As Short       '関数の画面大きさ　横Ｘ
    Public F12_V_PIX As Short         '関数の画面大きさ　縦Ｙ
    Public F13_H_PIX As Short       '関数の画面大きさ　横Ｘ
    Public F13_V_PIX As Short         '関数の画面大きさ　縦Ｙ
    Public F12_SV_CUR_X As Double
    Public F12_SV_CUR_Y As Double

    Public sv_Adbleel As Double
    Public sv_Adbleaz As Double
    Public AdblDeg As Double
    Public P1_M_UP_SW As Short
    Public f14_P2_M_UP_SW As Short
    Public f14_SV_CUR_X As Double
    Public f14_SV_CUR_Y As Double

    Public elm_cnt As Short
    Public strStName As String
    Public lngStRev As Integer
    Public dblA As Double
    Public dbe_hannkei As Double
    Public dblE2 As Double
    Public dblpi As Double
    Public now_time_sw As Short
    Public svdate As Date
    Public cvtdate As Double
    Public L10_SVDATE As Date
    Public t As Double
    Public l As Double
    Public dblEaz As Double
    Public dblEel As Double
    Public dblE As Double
    Public dblmk As Double
    Public sv_dbleaz As Double
    Public sv_dbleel As Double
    Public dblRk As Double
    Public dblXk As Double
    Public dblYk As Double
    Public SIN_KINTENKAKU As Double
    Public iro As Double
    Public BYOUGA_KAISUU As Short
    Public dblEkeido As Double
    Public dblEido As Double
    Public dbletakasa As Double
    Public sv_iro As Double
    Public sveido As Double
    Public svekeido As Double
    Public svetakasa As Double
    Public SEL_EISEI As String
    Public inti As Short
    Public set_cnt As Short
    Public EISEI_NAME As String
    Public day_cnt As Short
    Public hour12_cnt As Short
    Public KASOKU_CNT As Short
    Public remove_time_value As Short
    Public remove_time_sw As Short
    Public SHIFT_SW As Short
    Public sv_day As Short
    Public AO40_SQA_IRO As Double
    Public GRP_BK_IRO As Double
    Public GRP_FOR_IRO As Double
    Public AO40_MA_IRO As Double
    Public MOON_IRO As Double
    Public SUN_IRO As Double
    Public KASEI_IRO As Double
    Public TOUJITU_IRO As Double
    Public TOUJITUGAI_IRO As Double
    Public FORM_BackColor As String
    Public FORM_BackColor_IRO As Double
    Public HIRU_COLOR As String
    Public YORU_COLOR As String
    Public KASOKU_RITU As String
    Public KIDOU_YMD As String
    Public SV_CUR_X As Double
    Public SV_CUR_Y As Double
    Public gobj_IE As Object
    Public E1_IRO As Double
    Public E2_IRO As Double
    Public E3_IRO As Double
    Public E4_IRO As Double
    Public E5_IRO As Double
    Public E6_IRO As Double
    Public E7_IRO As Double
    Public SQA As Double
    Public YUUGATA As String
    Public HIRU As String
    Public YORU As String
    Public WORD_MAP As String
    Public BLINK_SW As Short
    Public blink_hyouji_sw As Short
    Public mido As Double
    Public mkeido As Double
    Public mtakasa As Double
    Public JISA As Double
    Public STRJISA As String
    Public call_sign As String
    Public LOCAL_MAP_SW As Short
    Public LOCAL_MAP_SW2 As Short
    Public LOCAL_MAP_NAME As String
    Public LOCAL_KEIDO As String
    Public LOCAL_IDO As String
    Public LOCAL_MAP As String
    Public LOCAL_MAP_NAME2 As String
    Public LOCAL_KEIDO2 As String
    Public LOCAL_IDO2 As String
    Public LOCAL_MAP2 As String
    Public START_TIZU As String
    Public AITE_SW As Short
    Public KYOKU_TBL_INX As Short
    Public aite_inx As Double
    Public local_map_auto_sw As Short
    Public dblx2_x2 As Double
    Public dblvk_x As Double
    Public dblvi_y As Double
    Public dbly2_y2 As Double
    Public SYASEN_SW As Short
    Public SYASEN_SW2 As Short
    Public DOPPLER As Double
    Public SAT_INFO As String
    Public SAT_R_FREQ As String
    Public SAT_R_STFREQ As Double
    Public SAT_R_EDFREQ As Double
    Public SAT_T_STFREQ As Double
    Public SAT_T_EDFREQ As Double
    Public SAT_URL As String
    Public s_houi As Double
    Public s_gyoukaku As Double
    Public m_houi As Double
    Public m_gyoukaku As Double
    Public ka_houi As Double
    Public ka_gyoukaku As Double
    Public t_sm As Double
    Dim s_sekii As Double
    Dim s_sekikei As Double
    Public sun_keido As Double
    Public sun_ido As Double
    Public sun_takasa As Double
    Dim m_sekikei As Double
    Dim m_sekii As Double
    Public moon_keido As Double
    Public moon_ido As Double
    Public moon_takasa As Double
    Dim ka_sekikei As Double
    Dim ka_sekii As Double
    Public kasei_keido As Double
    Public kasei_ido As Double
    Public kasei_takasa As Double
    Dim kakyori As Double
    Dim s_kyori As Double
    Dim mkyori As Double
    Dim g_kasei_kyori As Double
    Public FT847CAT As String
    Public FT847CAT_ON As String
    Public FT847CAT_PORT As String
    Public FT847CAT_BRT As String
    Public IC910CAT As String
    Public IC910CAT_PORT As String
    Public IC910CAT_ON As String
    Public IC910CAT_BRT As String
    Public IC910CAT_RXAD As String
    Public IC910CAT_TXAD As String
    Public TS2000CAT As String
    Public TS2000CAT_ON As String
    Public TS2000CAT_PORT As String
    Public TS2000CAT_BRT As String
    Public FT736CAT As String
    Public FT736CAT_ON As String
    Public FT736CAT_PORT As String
    Public FT736CAT_BRT As String
    Public uplink As String
    Public downlink As String
    Public sat_becon As String
    Public up_type As String
    Public dwn_type As String
    Public ORBIT_INF As String
    Public ORBIT_YY As Short
    Public moon_hyouji_sw As Short
    Public sun_hyouji_sw As Short
    Public kasei_hyouji_sw As Short
    Public MOONDISP As String
    Public SUNDISP As String
    Public KASEIDISP As String
    Public kiseki_hyouji_sw As Short
    Public KISEKI_DISP As String
    Public BLINK_DISP As String
    Public EISEI_SET As String
    Public EISEI_TBL_INX As Short
    Public jikan_hyouji_sw As Short
    Public JIKAN_DISP As String
    Public jikan1_line_iro As Double
    Public jikan1_LINE_color As String
    Public KASI_EISEI_DISP_SW As String
    Public REDA_DISP_INFO_SW As String
    Public ao40_alat As String
    Public ao40_alon As String
    Public r_cd As Short
    Public alon_hyouji_sw As Short
    Public ao40_infget_sw As Short
    Public ALAT_ALON As String
    Public AO40_SQA_COLOR As String
    Public AO40_SQA_VALUE As String
    Public ST_MA As Double
    Public ED_MA As Double
    Public AO40_MA_COLOR As String
    Public elm_auto_sw As String
    Public alt_sw As Short
    Public NTP_ELM As String
    Public NTP_SERVER_PROG As String
    Public NTP_SERVER_P1 As Integer
    Public NTP_SERVER_P2 As Integer
    Public NTP_AUTO As String
    Public unyou_oscar_amsat_sw As String
    Public VER_ON_OFF As String
    Public CONVERTER_HOSEI As Short
    Public wait_sw As Short
    Public gamen_no As String
    Public kiseki_size As String
    Public kiseki_dot As Single
    Public TIME_LINE As String
    Public TIME_LINE_dot As Short
    Public KIDOU_BACK_COLOR As String
    Public KIDOU_TIKYUU_COLOR As String
    Public KIDOU_EISEI_COLOR As String
    Public RMT_SEND_COLOR As String
    Public RMT_BECON_COLOR As String
    Public RMT_RECEIVE_COLOR As String
    Public RMT_SAT_COLOR As String
    Public RMT_SAT_FREQ_COLOR As String
    Public RMT_SAT_RIGU_COLOR As String
    Public RMT_SAT_META_COLOR As String
    Public REDA_INFO_COLOR As String
    Public inf_color As Double
    Public F15_TOP_LEFT As String
    Public F8_TOP_LEFT As String
    Public SAT_SEND_POWER As String
    Public SAT_BECON_TYPE As String
    Public SAT_TONE_CTL As String
    Public sat_847tone_cmd As String
    Public sat_ts2000tone_cmd As String
    Public schedule_sw As Short
    Public schedule_mode_sw As Short
    Public sch_sat_no As Short
    Public sat_no As Short
    Public f21_rx_auto_sw As Short
    Public TS2000CAT_SW As Short
    Public FT847CAT_SW As Short
    Public FT736CAT_SW As Short
    Public IC910CAT_SW As Short
    Public rig_code As Short
    Public grp_code As Short
    Public sat_code As Short
    Public rcv_code As Short
    Public sv_rig_code As Short
    Public sv_grp_code As Short
    Public sv_sat_code As Short
    Public sv_rcv_code As Short
    Public f8_rx_auto_sw As Short
    Public f8_auto_reciev_mode As Short
    Public f8_syori_sw As Short
    Public f8_beacon_sw As Short
    Public f18_rx_auto_sw As Short
    Public f18_syori_sw As Short
    Public f15_rx_auto_sw As Short
    Public f15_auto_reciev_mode As Short
    Public f15_syori_sw As Short
    Public f15_beacon_sw As Short
    Public f20_rx_auto_sw As Short
    Public f20_syori_sw As Short
    Public sch_dbl_click_flg As Short
    Public jikan_haba As Short
    Public F21_RIGU As String
    Public sv_max_gyoukaku As Single
    Public SV_MAX_AZ As Single
    Public eisei_info_set_sw As Short
    Public DEBUG_FLG As String
    Public AO_51_TONE As String
    Public DEGITAL_SAT As String
    ''' <summary>
    ''' Declared without bounds, so it holds no array until it is sized with ReDim; indexing it
    ''' before that raises an error.
    ''' </summary>
    Public DEGI_EISEI() As String
    Public degi_cnt As Integer
    Public SAT_PROGRAM1 As String
    Public SAT_PROG1 As String
    Public SAT_PARA1 As String
    Public SAT_PROGRAM2 As String
    Public SAT_PROG2 As String
    Public SAT_PARA2 As String
    Public SAT_HOSEI As String
    Public sat_hosei_cnt As Short
    Public Form12_Picture1_ScaleTop As Short
    Public Form12_Picture1_ScaleLeft As Short
    Public Form12_Picture1_Top_ido As Short
    Public Form12_Picture1_Left_keido As Short
    Public Form12_Picture1_ScaleHeight As Short
    Public Form12_Picture1_ScaleWidth As Short
    Public Form13_Picture1_ScaleTop As Short
    Public Form13_Picture1_ScaleLeft As Short
    Public Form13_Picture1_Top_ido As Short
    Public Form13_Picture1_Left_keido As Short
    Public PROG_KLOG As String
    Public PROG_KANTCTL As String
    Public KSATELM_URL As String
    Public KSATELM_HDR As String
    Public KSATELM_LINE As String

    Public Const HELP_QUIT As Integer = 2
    ''' <summary>
    ''' HELP_INDEX and HELP_CONTENTS share the value 3, so either one selects the same WinHelp
    ''' command.
    ''' </summary>
    Public Const HELP_INDEX As Integer = 3
    Public Const HELP_HELPONHELP As Integer = 4
    Public Const HELP_CONTEXTPOPUP As Integer = 8
    Public Const HELP_KEY As Integer = 257
    Public Const HELP_COMMAND As Integer = 258
    Public Const HELP_FINDER As Integer = 11
    Public Const HELP_CONTENTS As Integer = 3

    Public Sub WavePlay(ByRef FileName As String) 'スクロール時にＢＧＭを流す　　2013。8 START
        Dim SND As String
        SND = FileName
        Dim ret As Short
        ' Flag 1 is SND_ASYNC, so the call returns at once while the sound plays; ret is not
        ' examined.
        ret = sndPlaySound(SND, 1)
    End Sub

    '--------------------------------------------------
    'API宣言

    Public Sub PlaySound(ByRef FileName As String)
        Dim SoundString, ERRString As String

        '開く
        SoundString = "open """ & FileName & """"
        ERRString = ""
        ' The MCI return code is discarded, so a failed open is not reported to the caller.
        mciSendString(SoundString, ERRString, 0, 0)

        '再生
        ERRString = "play """ & FileName & """"
        SoundString = ""
        ' Play is sent without "wait", so it returns immediately and the sound continues while the
        ' caller proceeds.
        mciSendString(ERRString, SoundString, 0, 0)
    End Sub
    '----------------------------------
    '一時停止
    '----------------------------------
    Public Sub PauseSound(ByRef FileName As String)
        Dim SoundString, ERRString As String
        ' This only acts on a device already opened under exactly this path, for example by
        ' PlaySound.
        SoundString = "pause """ & FileName & """"
        ERRString = ""
        mciSendString(SoundString, ERRString, 0, 0)
    End Sub
    '----------------------------------
    '一時停止後の再生再開
    '----------------------------------
    Public Sub ResumeSound(ByRef FileName As String)
        Dim SoundString, ERRString As String
        ' Playback continues from the point where PauseSound stopped it.
        SoundString = "resume """ & FileName & """"
        ERRString = ""
        mciSendString(SoundString, ERRString, 0, 0)
    End Sub
    '----------------------------------
    'オーディオを閉じる
    '----------------------------------
    Public Sub StopSound(ByRef FileName As String)
        Dim SoundString, ERRString As String

        '閉じる
        SoundString = "close """ & FileName & """"
        ERRString = ""
        mciSendString(SoundString, ERRString, 0, 0)
    End Sub
    '----------------------------------
    'オーディオの長さ取得
    '----------------------------------
    Public Function GetLength(ByRef FileName As String) As Double
        Dim SoundString, StText As String
        Dim OpenRet As Integer
        ' The 20-character fixed buffer gives MCI room to write its reply, and Len passes 20 as
        ' that size.
        Dim StInfo As New VB6.FixedLengthString(20)

        ' For wave audio the default MCI time format is milliseconds, which is why the result is
        ' divided by 1000 below.
        SoundString = "status """ & FileName & """ length"
        StText = "open """ & FileName & """" 'ファイル取得
        ' This opens the file itself and closes it again at the end only if it opened it, so it
        ' does not rely on PlaySound having been called.
        OpenRet = mciSendString(StText, "", 0, 0)
        mciSendString(SoundString, StInfo.Value, Len(StInfo.Value), 0)

        StText = "close """ & FileName & """" '閉じる
        ' A nonzero OpenRet usually means the file was already open, for example by PlaySound, so
        ' it is left open and its playback is not cut off.
        If OpenRet = 0 Then mciSendString(StText, "", 0, 0)

        ' Val reads the leading digits and stops at the first non-numeric character, so a reply of
        ' "61500" gives 61500 / 1000 = 61.5 seconds.
        GetLength = Val(StInfo.Value) / 1000
    End Function

    '----------------------------------
    'オーディオの現在位置を返す
    '----------------------------------
    Public Function GetPosition(ByRef FileName As String) As Double
        Dim SoundString As String
        Dim StInfo As New VB6.FixedLengthString(20)

        ' Unlike GetLength, this does not open the file, so the device must already be open; for
        ' example, a reply of "2500" returns 2.5 seconds.
        SoundString = "status """ & FileName & """ position"
        mciSendString(SoundString, StInfo.Value, Len(StInfo.Value), 0)

        GetPosition = Val(StInfo.Value) / 1000
    End Function

    '----------------------------------
    '演奏状況の確認
    '----------------------------------
    Public Function GetSoundStatus(ByRef FileName As String) As String
        Dim StInfo, SoundStatus As String

        ' Pre-filling the string with 20 spaces gives mciSendString a 20-character reply buffer.
        StInfo = Space(20)
        ' The MCI mode reply is a word such as "playing", "paused" or "stopped".
        SoundStatus = "status """ & FileName & """ mode"

        mciSendString(SoundStatus, StInfo, Len(StInfo), 0)

        '取得した文字列の整形
        StInfo = Trim(Left(StInfo, InStr(1, StInfo & Chr(0), Chr(0)) - 1))

        ' The reply is upper-cased so callers can compare it against a fixed form such as
        ' "PLAYING"; if the status call writes nothing, the blank buffer trims to "".
        GetSoundStatus = UCase(StInfo)
    End Function

    '----------------------------------
    '現在位置の設定
    '----------------------------------
    Public Sub SetPosition(ByRef FileName As String, ByRef Position As Double)
        Dim SoundString, SoundString2 As String
        Dim SetPos As Integer

        ' CInt rounds to the nearest whole number, with halves going to the even value, so 12.3456
        ' seconds becomes 12346 milliseconds.
        SetPos = CInt(Position * 1000) '秒をmillisecondに

        '目的の位置にシーク
        SoundString = "seek """ & FileName & """ to " & SetPos
        SoundString2 = ""
        mciSendString(SoundString, SoundString2, 0, 0)

        ' Play starts from the position just reached by the seek, so calling this on a paused file
        ' also resumes it.
        SoundString2 = "play """ & FileName & """"
        SoundString = ""
        mciSendString(SoundString2, SoundString, 0, 0)
    End Sub

    Public Function GetINIValue(ByRef KEY As String, ByRef Section As String, ByRef ININame As String) As String
        'INIから設定値を読み込む
        '引数：KEY=キー,Section=セクション,ININame=ファイル
        '返値：設定値
        Dim strStRead As New VB6.FixedLengthString(255)

        ' The API takes the section before the key, the reverse of this function's parameter
        ' order; a missing section or key returns the literal text "ERROR", not an empty string.
        GetPrivateProfileString(Section, KEY, "ERROR", strStRead.Value, 255, ININame)
        ' Only the text before the NUL that the API writes as a terminator is kept, so a stored
        ' value of abc comes back as "abc" without the buffer padding.
        GetINIValue = Left(strStRead.Value, InStr(1, strStRead.Value, Chr(0)) - 1)

    End Function

    Public Function SetINIValue(ByVal Value As String, ByRef KEY As String, ByRef Section As String, ByRef ININame As String) As Boolean
        'INIに設定値を書き込む
        '引数：Value=設定値,KEY=キー,Section=セクション,ININame=ファイル
        '返値：True or False
        Dim intRes As Integer

        ' The API creates the file, section or key if it is absent, and returns nonzero on
        ' success.
        intRes = WritePrivateProfileString(Section, KEY, Value, ININame)

        ' The Integer result is mapped to True for any nonzero value and False for zero.
        If intRes Then SetINIValue = True Else SetINIValue = False

        Return SetINIValue
    End Function

    Public Function ChkVal(ByRef ctl As Object, ByRef ft As String, ByRef def As Object, ByRef mx As Object) As Short
        '機能    :入力値チェック関数
        '入力    :ctl = コントロール
        '        :ｆｔ = フィールドテーブル
        '        :def = デフォルト値
        '        :mx = 最大値
        '返り値　:0=正常
        '        :-1=未入力エラー
        '        :-2=数値エラー
        '        :-3=範囲外
        '------------------------------------------------------------------------------

        Dim NUM As Double
        ' TX holds the text that is written back to the control, and DEF1 and MX1 hold the numeric
        ' lower and upper bounds.
        Dim TX As String
        Dim DEF1 As Double
        Dim MX1 As Double

        'チェック対象が未入力なら
        If def <> "" And Trim(ctl.Text) = "" Then
            MsgBox("入力項目を入力してください")
            '済リターンコードを-1にする。
            ChkVal = -1
            Exit Function
        End If

        ' From here on, conversion errors do not raise; they are detected afterwards through
        ' Err.Number.
        On Error Resume Next

        Err.Clear()
        ' Val returns 0 for non-numeric text, so a non-numeric default or maximum silently becomes
        ' a bound of 0.
        DEF1 = Val(def)
        MX1 = Val(mx)
        ' Under Option Strict Off, this implicit conversion raises an error for text such as "12a"
        ' or "", and that error leads to the -2 branch.
        NUM = ctl.Text

        'エラーが発生したら
        If Err.Number Then
            TX = ctl.Text
            '済リターンコードを-2にする。
            ChkVal = -2
            Exit Function
        Else
            ' Str adds a leading space for non-negative numbers and LTrim removes it, so an input
            ' of "007.50" becomes "7.5".
            TX = LTrim(Str(NUM))
            ChkVal = 0
            ' Both bounds are inclusive; with def 1 and mx 10, an input of 10 returns 0 and 10.5
            ' returns -3.
            If DEF1 <= NUM And NUM <= MX1 Then
                ChkVal = 0
            Else
                ChkVal = -3
            End If
            ' The normalized text is written back in both branches, so even a -3 result changes
            ' the control's text.
            ctl.Text = TX
        End If

    End Function

End Module
