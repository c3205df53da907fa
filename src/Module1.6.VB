Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module Module1
    '日の出、日の入りの高度

    '日の出、日の入り時刻計算

    '地球局座標

    '''''''''''''''''''''''''''''''''''''''''''''
    '　太陽の位置データテーブル

    Public Sub sun_in_out_calc(ByRef t_date As Date, ByRef SHIFT_SW As Short)
        Dim Sol_Alt, Sol_Azi As Double
        Dim i As Double
        Dim ss As Double
        Dim s_hogaku As Double
        Dim w_kintenkaku As Double

        ss = 9 - JISA   '日本時間との時差
        t_date = DateAdd(VB.DateInterval.Hour, ss, t_date) '時差を加算・減算

        '1.オートメのデータ(shift)若しくは衛星情報(20:00)
        ss = t_date.ToOADate()
        If SHIFT_SW = 1 Then
            ss = Int(ss) + 0.5
        Else
            ss = Int(ss)
        End If

        t_date = Date.FromOADate(ss)

        t_date = DateAdd(VB.DateInterval.Hour, 9 - JISA, t_date)

        '2.１分ごとの太陽の位置テーブルを作成（ 1 日分）
        For i = 0 To 1440

            '関数CALTIME = を使って１分ごとの時刻t_sm を計算する。
            caltime(t_date, i, t_sm)

            'Call サブルーチンで太陽の位置を求める
            solarPos(Sol_Alt, Sol_Azi)
            SUN_sekii_keisan(Sol_Alt)
            '仰角［sin_kintenkaku（度）］から方位角［s_hogaku］を求める
            sun_houi(s_sekii, s_sekikei, w_kintenkaku, s_hogaku)
            If s_hogaku >= 0 Then
                SUN_TBL(i) = 1
            Else
                SUN_TBL(i) = 0
            End If
        Next

        '3.終了
        Exit Sub

    End Sub

    '
    'Private处理过程名称:caltime
    '功    能:  世界時から時刻計算を求める
    'Private处理过程形式: Function (t_date as date, byou_cnt as double, t_sm as double)
    '
    '備考…同期時の計算式は、Y2000 を基準(base_day)としたＪＤに変換し、世界時を加算します。
    '

    Private Function caltime(ByRef t_date As Date, ByRef byou_cnt As Double, ByRef t_sm As Double) As Integer

        Dim hidzuke As Date

        Dim v_jd, w_m, w_d As Double
        Dim w_y As Integer

        '******************************
        '1分ごとの時刻を求める
        '******************************

        hidzuke = DateAdd(VB.DateInterval.Minute, byou_cnt, t_date)

        yyear = Year(hidzuke)
        mmonth = Month(hidzuke)
        dday = VB.DateAndTime.Day(hidzuke)
        hhour = VB.DateAndTime.Hour(hidzuke)
        min = VB.DateAndTime.Minute(hidzuke)
        sec = VB.DateAndTime.Second(hidzuke)

        If mmonth <= 2 Then
            yyear = yyear - 1
            mmonth = mmonth + 12
        End If
        w_y = yyear - 2000

        w_m = VB.Int((mmonth + 1) * 3 / 5)
        w_d = w_y / 4

        If w_d >= 0 Then
            w_d = Int(w_d)
        Else
            w_d = Int(w_d)
        End If
        v_jd = 365 * w_y + 30 * mmonth + dday - 33.875 + w_m + w_d + (hhour * 3600 + min * 60 + sec + 64) / 86400
        t_sm = v_jd / 365.25

    End Function

    '
    'Private处理过程名称:ArcSin
    '功    能:  逆三角関数の計算  ＳＩＮ--->高度角
    'Private处理过程形式: Function (dblX as Double)
    '

    Public Function ArcSin(ByRef dblX As Double) As Double
        ArcSin = Math.Atan(dblX / Math.Sqrt((-dblX * dblX) + 1))
    End Function

    '
    'Private处理过程名称:ArcCos
    '功    能:  逆三角関数の計算
    '

    Public Function ArcCos(ByRef dblX As Double) As Double
        ArcCos = -Math.Atan(dblX / Math.Sqrt((-dblX * dblX) + 1)) + (dblpi / 2)

    End Function

    Public Function WaitTimer(ByRef sc As Single) As Double
        Dim ss As Integer
        ss = sc * 1000
        Call Sleep(ss)
        WaitTimer = ss
    End Function

    Public Function WaitTimer1(ByRef sc As Single) As Double
        Dim ss As Integer
        Dim base0 As Integer
        Dim wT0 As Integer
        Dim wT1 As Integer
        ss = sc * 1000

        wait_sw = 1
        wT1 = GetTickCount()
        base0 = wT1 + ss

        Do Until wT0 > base0
            Call Sleep(10)
            wT0 = GetTickCount()
            Call System.Windows.Forms.Application.DoEvents()
        Loop
        WaitTimer1 = VB.DateAndTime.Timer
        wait_sw = 0


    End Function

    Public Sub URL_READ(ByRef URL_NAME As String)
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor  ' マウスポインタを変更

        gobj_IE = VB.CreateObject("InternetExplorer.application")

        gobj_IE.FullScreen = False
        gobj_IE.Toolbar = True
        gobj_IE.MenuBar = False

        gobj_IE.Navigate(URL_NAME)

        Do While gobj_IE.Busy
            '何もしない
        Loop
        System.Windows.Forms.Cursor.Current = Cursors.Default  ' マウスポインタを戻す

        gobj_IE.Visible = True
    End Sub


    '==========================================
    ' 機能:パラボラアンテナの全方位角の計算
    ' 引数:
    ' 戻値: なし
    '==========================================
    Public Sub SQ_ANGLE(ByRef ao40_alat As String, ByRef ao40_alon As String)

        Dim LON As Double
        Dim Lat As Double
        Dim WORK_A As Double
        Dim WORK_B As Double
        LON = VB.Val(ao40_alon)
        '全方位角計算
        Lat = VB.Val(ao40_alat)
        'SIN_KINTENKAKU＝仰角（度）から

        '全方位角を求める
        If SIN_KINTENKAKU < 90 Then
            WORK_B = (180 - SIN_KINTENKAKU)
            WORK_A = WORK_B + LON
        ElseIf SIN_KINTENKAKU <= 180 Then
            '南中方位角-SIN_KINTENKAKU(仰角)=ＡＺ
            WORK_B = (180 - SIN_KINTENKAKU)
            WORK_A = WORK_B + LON
        ElseIf SIN_KINTENKAKU <= 270 Then
            WORK_B = SIN_KINTENKAKU - 180
            WORK_A = WORK_B - LON
        Else
            WORK_B = SIN_KINTENKAKU - 180
            WORK_A = WORK_B - LON
        End If


        If WORK_A >= 360 Then
            WORK_A = WORK_A - 360
        ElseIf WORK_A >= 180 Then
            WORK_A = 360 - WORK_A
        ElseIf WORK_A < 0 Then
            WORK_A = WORK_A * (-1)
        ElseIf WORK_A = 0 Then
            WORK_A = 0
        End If

        If Lat < 0 Then
            Lat = Lat * (-1)
        End If

        If WORK_A = 0 Then
            SQA = Lat
        Else
            WORK_B = Math.Cos(WORK_A * dblpi / 180) * Math.Cos(Lat * dblpi / 180)
            SQA = ArcCos(WORK_B) * 180 / dblpi
        End If

    End Sub




End Module
