' Computes where a chosen satellite appears in the sky (azimuth and elevation in degrees) from an
' observer's longitude, latitude and height, and shows the result on Form1. kidou_keisan_aite does
' the work in sequence: it converts the observer to Earth-centred coordinates, turns svdate into a
' modified Julian day, and advances the orbital elements in dblStElem by solving Kepler's
' equation, with drift corrections from para_hosei. It then rotates the orbit into an Earth-fixed
' frame using Greenwich sidereal time, re-expresses the point through e_koudo, and rotates the
' difference into the observer's horizon frame. It sets the module fields dbe_hannkei and dblE2
' before calling e_koudo, which reads them, so that order must hold. YMD2MJD and the four
' time-shift routines feed the clock, while ELEMENT_COLOR_SET separately colours labels from the
' module-level dblEel.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports Microsoft.VisualBasic.Compatibility

Partial Module Module1


    '   ●サブルーチン( 他衛星の軌道要素設定計算 )
    Public Sub kidou_keisan_aite(ByRef EISEI_NAME As String, ByRef Amkeido As Double, ByRef Amido As Double, ByRef Amtakasa As Double, ByRef ASTRJISA As Double, ByRef sv_Adbleaz As Double, ByRef sv_Adbleel As Double)


        Dim dblA As Double
        Dim dblEel As Double
        Dim dblE As Double
        Dim dblEkeido As Double
        Dim dblEido As Double
        Dim dbletakasa As Double
        '----------------------------------------------------------------------------------------------
        '2009/10/17追加（アレイの引数を渡せなかったため、セレクトケースで振り分ける処理）start
        If SEL_EISEI <> EISEI_NAME Then
            Exit Sub
        End If

        Call eisei_sel(EISEI_NAME)

        '2009/10/17追加end
        '----------------------------------------------------------------------------------------------

        Dim JST As Double
        Dim JST1 As Double

        '前処理
        '└ 座標変換

        dblA = 42241.09773 / (dblStElem(8) ^ (2 / 3))
        ' Equatorial radius in metres and squared eccentricity of the ellipsoid; e_koudo reads
        ' both fields later, so they must be set before it runs.
        dbe_hannkei = 6377397.155
        dblE2 = 0.006674372230614
        Dim AM_KEIDO As Double
        AM_KEIDO = Amkeido * 2 * dblpi / 360
        Dim AM_IDO As Double
        AM_IDO = Amido * 2 * dblpi / 360
        Dim ol As Double
        Dim kouchi As Double
        Dim hannkei As Double
        Dim ks As Double
        Dim Ecx As Double
        Dim Ecy As Double
        Dim Ecz As Double
        Dim ectakasa As Double
        Dim AM_TAKASA As Double
        AM_TAKASA = Amtakasa
        Dim xg As Double
        Dim yg As Double
        Dim zg As Double
        '└ 自分の座標
        hannkei = dbe_hannkei / (1 - dblE2 * Sin((AM_IDO)) ^ 2) ^ 0.5
        Ecx = (hannkei + AM_TAKASA) * Cos(AM_IDO) * Cos(AM_KEIDO)
        Ecy = (hannkei + AM_TAKASA) * Cos(AM_IDO) * Sin(AM_KEIDO)
        ectakasa = (hannkei * (1 - dblE2) + AM_TAKASA) * Sin(AM_IDO)
        '└ 基点の回転
        xg = (Ecx) - (136)
        yg = (Ecy) + (521)
        zg = (ectakasa) + (681)
        '現在の時刻を計算（ＵＴＣ）
        Dim SECOND As Double
        ' JST temporarily holds the day number of 1 January of the epoch year in dblStElem(1);
        ' JST1 keeps it after JST is reused for the current time.
        Call YMD2MJD(CShort(dblStElem(1)), 1, 1, JST)
        JST1 = JST + 0.0

        ' In live mode the clock is rebuilt from Now, and then the day, 12-hour, acceleration and
        ' time-shift offsets plus STRJISA hours are applied in that order, all mutating the shared
        ' svdate.
        If now_time_sw = 1 Then '現在時刻をセンサーの設定時刻に反映
            svdate = Now '                                                   現在時刻
            day_up() '                                                                 日付を加算
            hour12_up() '                                                              時刻を加算
            KASOKU_up() '                                                              加速した分だけ更新する
            remove_time() '                                                            時間軸の移動
            svdate = DateAdd(Microsoft.VisualBasic.DateInterval.Hour, CDbl(STRJISA), svdate)
        End If
        ' ToOADate counts days from the OLE date origin; adding 15018 moves that count to the
        ' modified Julian day scale, keeping the time of day as a fraction.
        SECOND = svdate.ToOADate() '                                 現在時刻をセカンドに入れる
        SECOND = SECOND + 15018
        JST = SECOND

        Dim tl As Double
        Dim se As Double
        Dim es As Double
        Dim ms As Double
        Dim ea As Double

        '各成分の初期化
        tl = JST - Int(JST)
        es = Int(JST) - 15019.5
        es = es / 36525
        ' Sidereal time at 0h in seconds, from a polynomial in es, divided by 86400 and reduced to
        ' a fraction of a day.
        ms = (23925.836 + 8640184.542 * es + 0.0929 * es ^ 2) / 86400
        ms = ms - Int(ms)
        'グリニッジ恒星時（時角）
        SECOND = ms + tl + tl * 0.00273791
        SECOND = (SECOND - Int(SECOND)) * 86400
        SECOND = SECOND * 15 / 3600

        Dim lge As Double
        Dim n As Double
        Dim m0 As Double
        Dim w As Double

        ' The epoch is 1 January plus the day-of-year in dblStElem(2); adding 1 in lge offsets the
        ' day-of-year counting 1 January as day 1, so lge is the number of days since the epoch.
        JST1 = JST1 + dblStElem(2)
        lge = JST - JST1 + 1
        ' Revolutions since the epoch: mean motion times days, plus the dblStElem(9) term times
        ' days squared.
        n = dblStElem(8) * lge + dblStElem(9) * lge * lge
        Call l_hosei(EISEI_NAME, n)
        w = n + lngStRev
        hannkei = dblStElem(3) / 180 * dblpi
        m0 = dblStElem(7) '                                                求まった値をセット
        ' Only the fractional revolution matters; it is turned to degrees and added to
        ' dblStElem(7) to give the mean anomaly.
        n = (n - Int(n)) * 360 + dblStElem(7)
        dblE = dblStElem(5)
        se = n / 180 * dblpi
        es = (se) + (dblE * Sin((dblmk)))
        ' Fixed-point solution of Kepler's equation E = M + e·sin E, repeated until successive
        ' values differ by at most 1e-12.
        Do
            ea = (se) + (dblE * Sin((es)))
            If Not (Abs((es) - (ea)) > 1.0E-12) Then Exit Do
            es = ea
        Loop

        ' True anomaly from tan ν = sqrt(1-e²)·sin E / (cos E - e); π is added when the
        ' denominator is negative, and the result is wrapped into 0..2π.
        Ecx = (1 - (dblE ^ 2)) ^ 0.5 * Sin((ea)) / (Cos((ea)) - dblE)
        dblEkeido = Atan(Ecx)
        If Cos((ea)) - dblE < 0 Then
            dblEkeido = dblEkeido + dblpi
        End If
        If dblEkeido < 0 Then
            dblEkeido = (2 * dblpi) + dblEkeido
        End If

        Dim xk As Double
        Dim zk As Double
        ' Orbital radius r = a(1 - e·cos E); xk and zk are the position in the orbit's own plane.
        dblEel = dblA * (1 - (dblE * Cos(ea)))
        xk = dblEel * (Cos(dblEkeido))
        zk = dblEel * (Sin(dblEkeido))
        ol = dblStElem(4) / 180 * dblpi
        kouchi = dblStElem(6) / 180 * dblpi
        hannkei = dblStElem(3) / 180 * dblpi
        ' Adjusts ol and kouchi in place for the drift accumulated over lge days before they are
        ' used in the rotation.
        Call para_hosei(ol, kouchi, hannkei, lge)
        Dim xy1 As Double
        Dim xy2 As Double
        Dim xy3 As Double
        ' Rotates the in-plane position into equatorial axes using ol, kouchi and the inclination
        ' hannkei.
        xy1 = xk * (Cos(ol) * Cos(kouchi) - Sin(ol) * Cos((hannkei)) * Sin(kouchi)) - _
        zk * (Cos(ol) * Sin(kouchi) + Sin(ol) * Cos(hannkei) * Cos(kouchi))

        xy2 = xk * (Sin(ol) * Cos(kouchi) + Cos(ol) * Cos((hannkei)) * Sin(kouchi)) - _
        zk * (Sin(ol) * Sin(kouchi) - Cos(ol) * Cos(hannkei) * Cos(kouchi))

        xy3 = xk * (Sin(hannkei)) * Sin(kouchi) + zk * Sin((hannkei)) * Cos(kouchi)

        '    直交座標を経度緯度へ
        SECOND = (SECOND) * dblpi / 180
        ' Turns the inertial frame by the sidereal angle about the polar axis, giving Earth-fixed
        ' coordinates in km.
        Ecx = xy1 * Cos(SECOND) + xy2 * Sin(SECOND)
        Ecy = -xy1 * Sin(SECOND) + xy2 * Cos(SECOND)
        Ecz = xy3

        Dim ks2 As Double
        Dim ziten As Double
        Dim eisei_x As Double
        Dim eisei_y As Double
        Dim eisei_z As Double
        Dim kansoku_x As Double
        Dim kansoku_y As Double
        Dim kansoku_z As Double

        '１）角度定数
        On Error GoTo SKIP_KD
        dblpi = 4 * Atan(1)
        ks2 = dblpi / 180
        ks = 180 / dblpi
        '    ２）楕円による補正
        ol = dbe_hannkei / 1000 '   赤道半径（ｋｍ）
        ' e_koudo returns latitude and longitude in degrees and a height; adding the equatorial
        ' radius gives the distance used to rebuild a spherical x, y, z.
        Call e_koudo(Ecx, Ecy, Ecz, dblEido, dblEkeido, dbletakasa)
        dblEido = (dblEido) * ks2
        dblEkeido = (dblEkeido) * ks2
        dbletakasa = (dbletakasa) + (ol)
        eisei_x = (dbletakasa) * Cos((dblEido)) * Cos((dblEkeido))
        eisei_y = (dbletakasa) * Cos((dblEido)) * Sin((dblEkeido))
        eisei_z = (dbletakasa) * Sin((dblEido))

        ziten = ol '                                                赤道半径（ｋｍ）
        kansoku_x = (ziten) * Cos((AM_IDO)) * Cos((AM_KEIDO)) '       緯度、経度を赤道面座標（Ｘ，Ｙ，Ｚ）に変換（中心からの距離）
        kansoku_y = (ziten) * Cos((AM_IDO)) * Sin((AM_KEIDO))
        kansoku_z = (ziten) * Sin((AM_IDO))
        ' The observer's position in km is taken from the translated metre coordinates, replacing
        ' the spherical values from the lines just above.
        kansoku_x = xg / 1000
        kansoku_y = yg / 1000
        kansoku_z = zg / 1000

        '    ３）相対位置
        Dim aksx As Double '   赤道面上のＸ軸
        Dim aksy As Double '   赤道面上のＹ軸
        Dim aksz As Double '   赤道面上のＺ軸
        Dim skyou As Double '  相対位置
        Dim skyouX As Double
        Dim skyouY As Double
        Dim skyouZ As Double
        Dim zenitX As Double
        Dim zenitY As Double
        Dim zenitZ As Double
        Dim aksx2 As Double
        Dim aksy2 As Double

        skyouX = (eisei_x) - (kansoku_x) '  赤道面上に来た（中心からの距離（Ｋｍ））
        skyouY = (eisei_y) - (kansoku_y)
        skyouZ = (eisei_z) - (kansoku_z)
        skyou = ((skyouX) ^ 2 + (skyouY) ^ 2 + (skyouZ) ^ 2) ^ 0.5
        ' Rotates the line of sight by the observer's longitude, then by latitude: zenitX points
        ' south, zenitY east, and zenitZ up.
        aksx = (skyouX) * Cos((AM_KEIDO)) + (skyouY) * Sin((AM_KEIDO))
        aksy = (skyouX) * -Sin((AM_KEIDO)) + (skyouY) * Cos((AM_KEIDO))
        aksz = (skyouZ)
        zenitX = (aksx) * Sin((AM_IDO)) - (aksz) * Cos((AM_IDO))
        zenitY = (aksy)
        zenitZ = (aksx) * Cos((AM_IDO)) + (aksz) * Sin((AM_IDO))

        '    ４）方向を表すベクトル
        If zenitX = 0 Then zenitX = 0.000000000000001
        aksx2 = -zenitY / zenitX '                                   ｙ＝axによりa＝ｙ／ｘ
        Dim AAZ As Double
        AAZ = Atan(aksx2)
        ' Quadrant fix, then wrap, then a half-turn so that north is 0 and east is 90. Due east
        ' gives atan(-1/1e-15) ≈ -π/2, which becomes 3π/2 and then π/2.
        If zenitX < 0 Then
            AAZ = AAZ + dblpi
        End If
        '                       ５）方位角計算
        If AAZ < 0 Then
            AAZ = (2 * dblpi) + AAZ
        End If

        ' Up component over range is sin(elevation), and atan(s/sqrt(1-s²)) recovers the angle;
        ' when the root is zero the code uses 0.
        aksy2 = zenitZ / skyou

        If (-aksy2 * aksy2 + 1) ^ 0.5 = 0 Then
            aksy = 0
        Else
            aksy = Atan(aksy2 / (-aksy2 * aksy2 + 1) ^ 0.5)
        End If

        AAZ = AAZ + dblpi
        If AAZ >= 2 * dblpi Then
            AAZ = AAZ - 2 * dblpi
        End If

        ' Results are converted to degrees, written back through the ByRef arguments, and shown to
        ' one decimal place.
        If EISEI_NAME = SEL_EISEI Then
            sv_Adbleaz = AAZ * ks
            sv_Adbleel = aksy * ks

            Form1.Label48.Text = VB6.Format(sv_Adbleaz, "##0.0")
            Form1.Label49.Text = VB6.Format(sv_Adbleel, "##0.0")
            ' Zero or positive elevation means above the horizon and is shown highlighted;
            ' SystemColors.Control gives back the system button-face colour.
            If (sv_Adbleel >= 0) Then
                Form1.Label48.ForeColor = Color.Blue
                Form1.Label49.ForeColor = Color.Blue
                Form1.Frame7.ForeColor = Color.Blue
                Form1.Frame7.BackColor = Color.Yellow
                Form1.Label48.BackColor = Color.Yellow
                Form1.Label49.BackColor = Color.Yellow
                Form1.Label50.BackColor = Color.Yellow
                Form1.Label51.BackColor = Color.Yellow
            Else
                Form1.Label48.ForeColor = Color.Black
                Form1.Label49.ForeColor = Color.Black
                Form1.Frame7.ForeColor = Color.Black
                Form1.Frame7.BackColor = System.Drawing.SystemColors.Control
                Form1.Label48.BackColor = System.Drawing.SystemColors.Control
                Form1.Label49.BackColor = System.Drawing.SystemColors.Control
                Form1.Label50.BackColor = System.Drawing.SystemColors.Control
                Form1.Label51.BackColor = System.Drawing.SystemColors.Control
            End If
        End If
        Exit Sub
' Reached only through the error handler; it shows a message and returns.
SKIP_KD:
        '    アークタンジェントに入る前に０になるときの処理
        MsgBox("観測点の真上に衛星が来たので、アークタンジェントの計算が出来ません。")


    End Sub

    ''' <summary>
    ''' Colours the element labels on Form1, Form12 and Form14 from the module-level dblEel. A
    ''' negative value gives black text on FORM_BackColor_IRO. Otherwise the text is blue, and the
    ''' Label3/Label10/Label2 background depends on blink_hyouji_sw: with 2 it is steady sv_iro,
    ''' with 1 it follows BLINK_SW, and any other value gives the form colour.
    ''' </summary>
    Private Sub ELEMENT_COLOR_SET()
        If dblEel < 0 Then
            Form1.Label3.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
            Form12.Label10.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
            Form14.Label2.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
            Form1.Label3.ForeColor = Color.Black
            Form1.Label4.ForeColor = Color.Black
            Form1.Label5.ForeColor = Color.Black
            Form1.Label6.ForeColor = Color.Black
            Form12.Label10.ForeColor = Color.Black
            Form12.Label12.ForeColor = Color.Black
            Form12.Label14.ForeColor = Color.Black
            Form12.Label16.ForeColor = Color.Black
            Form14.Label2.ForeColor = Color.Black
            Form14.Label4.ForeColor = Color.Black
            Form14.Label6.ForeColor = Color.Black
            Form14.Label8.ForeColor = Color.Black
            Form1.Label23.ForeColor = Color.Black
            Form1.Label25.ForeColor = Color.Black
            Form1.Label54.ForeColor = Color.Black
            Form1.Label55.ForeColor = Color.Black
        Else
            Form1.Label3.ForeColor = Color.Blue
            Form1.Label4.ForeColor = Color.Blue
            Form1.Label5.ForeColor = Color.Blue
            Form1.Label6.ForeColor = Color.Blue
            Form12.Label10.ForeColor = Color.Blue
            Form12.Label12.ForeColor = Color.Blue
            Form12.Label14.ForeColor = Color.Blue
            Form12.Label16.ForeColor = Color.Blue
            Form14.Label2.ForeColor = Color.Blue
            Form14.Label4.ForeColor = Color.Blue
            Form14.Label6.ForeColor = Color.Blue
            Form14.Label8.ForeColor = Color.Blue
            Form1.Label23.ForeColor = Color.Blue
            Form1.Label25.ForeColor = Color.Blue
            Form1.Label54.ForeColor = Color.Blue
            Form1.Label55.ForeColor = Color.Blue

            If blink_hyouji_sw = 2 Then
                Form1.Label3.BackColor = System.Drawing.ColorTranslator.FromOle(sv_iro)
                Form14.Label2.BackColor = System.Drawing.ColorTranslator.FromOle(sv_iro)
                Form12.Label10.BackColor = System.Drawing.ColorTranslator.FromOle(sv_iro)
            ElseIf blink_hyouji_sw = 1 Then
                If BLINK_SW = 0 Then
                    Form1.Label3.BackColor = System.Drawing.ColorTranslator.FromOle(sv_iro)
                    Form12.Label10.BackColor = System.Drawing.ColorTranslator.FromOle(sv_iro)
                    Form14.Label2.BackColor = System.Drawing.ColorTranslator.FromOle(sv_iro)
                Else
                    Form1.Label3.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
                    Form12.Label10.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
                    Form14.Label2.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
                End If
            Else
                Form1.Label3.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
                Form12.Label10.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
                Form14.Label2.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
            End If

        End If

    End Sub

    ' 年月日から修正ユリウス日
    Sub YMD2MJD(ByRef orgY As Short, ByRef orgM As Short, ByRef orgD As Short, ByRef dblMjd As Double)
        Dim year_Renamed As Short
        Dim month_Renamed As Short
        Dim date_Renamed As Short
        Dim d_0 As Double
        Dim d_1 As Double
        Dim d_3 As Double

        year_Renamed = orgY
        month_Renamed = orgM
        date_Renamed = orgD
        ' January and February are treated as months 13 and 14 of the previous year, so the leap
        ' day falls at the end; for month 1, d_3 = Int(30.59·11) = 336.
        If month_Renamed <= 2 Then
            month_Renamed = month_Renamed + 12
            year_Renamed = year_Renamed - 1
        End If
        ' Gregorian leap-year correction: add the 400-year count and subtract the century count.
        d_0 = VB.Int(year_Renamed / 400)
        d_1 = VB.Int(year_Renamed / 100)
        d_3 = VB.Int(30.59 * (month_Renamed - 2))
        ' Adds the Julian-day offset and subtracts 2400000.5 to get a modified Julian day, then
        ' Int drops the fraction, so the result is a whole day at midnight.
        dblMjd = 365.25 * year_Renamed + d_0 - d_1 + d_3 + date_Renamed + 1721088.5 - 2400000.5
        dblMjd = VB.Int(dblMjd)
    End Sub


    ''' <summary>
    ''' The next four routines each push svdate forward by a stored count, in days, 12-hour steps,
    ''' minutes times the KASOKU_RITU rate, or a fixed number of minutes.
    ''' </summary>
    Public Sub day_up() '              日付を加算する
        svdate = DateAdd(Microsoft.VisualBasic.DateInterval.Day, day_cnt, svdate)
    End Sub
    Public Sub hour12_up() '           時刻を加算する
        svdate = DateAdd(Microsoft.VisualBasic.DateInterval.Hour, 12 * hour12_cnt, svdate)
    End Sub
    Public Sub KASOKU_up() '           時刻を加算する
        svdate = DateAdd(Microsoft.VisualBasic.DateInterval.Minute, Val(KASOKU_RITU) * KASOKU_CNT, svdate)
    End Sub
    Public Sub remove_time() '         時刻を加算する
        ' The time shift is applied only when remove_time_sw is nonzero.
        If remove_time_sw = 0 Then
            Exit Sub
        End If
        svdate = DateAdd(Microsoft.VisualBasic.DateInterval.Minute, remove_time_value, svdate)
    End Sub

    '　│座標補正（楕円による）
    Sub para_hosei(ByRef omg As Double, ByRef w As Double, ByRef inc As Double, ByRef t As Double)
        Dim ua As Double
        Dim ub As Double
        Dim d As Double

        Dim g As Double
        Dim mp As Double
        Dim domg_dt As Double
        Dim dw_dt As Double
        Dim heikin As Double
        Dim rishin As Double
        g = 0.001082635
        '                                  ケプラー運動を地球半径で正規化（定数）
        ub = 6377.397155000001 '                       地球半径
        heikin = dblStElem(8) '                        平均運動
        d = 42241.09773 / (dblStElem(8) ^ (2 / 3)) '   軌道長半径
        rishin = dblStElem(5) '                        離心率
        ' The semi-major axis and eccentricity here come from dblStElem, not from module fields.
        mp = d / ub '                                  n（定数）
        '      gを実測に合わせる
        g = (-9.97) / (mp * mp ^ 0.5 * mp ^ 2)
        ' After t days, omg changes by g·cos(inc)·t and w by -g·(2 - 2.5·sin²inc)·t, each
        ' converted from degrees to radians.
        dw_dt = (g * Cos((inc)) * t * dblpi / 180)
        domg_dt = g * (2 - 2.5 * (Sin((inc)) * Sin((inc)))) * t * dblpi / 180
        '    仮にｗを求めてみる（ｗ＝ω＋（ω－ωo）／（ｙ－yo）＊（ｘ－ｘo））
        '    ここでは精度がよくないから年平均あたりに簡略化するかも
        If dblStElem(3) > 90 Then
            w = w - domg_dt
        Else
            w = w - domg_dt
        End If
        omg = omg + dw_dt
    End Sub

    Sub e_koudo(ByRef xg As Double, ByRef yg As Double, ByRef zg As Double, ByRef dblEido As Double, ByRef dblEkeido As Double, ByRef dbletakasa As Double)
        Dim ed As Double
        Dim sw1 As Double
        Dim sw2 As Double
        Dim hx As Double
        Dim TX As Double
        Dim TY As Double
        Dim TZ As Double
        Dim DZ As Double
        Dim tz2 As Double
        Dim tz3 As Double
        '　│経度計算
        If yg >= 0 And xg >= 0 Then
            dblEkeido = Atan(yg / xg) * 180 / dblpi
        ElseIf yg >= 0 And xg < 0 Then
            dblEkeido = Atan(yg / xg) * 180 / dblpi + 180
        ElseIf yg < 0 And xg < 0 Then
            dblEkeido = Atan(yg / xg) * 180 / dblpi - 180
        Else
            dblEkeido = Atan(yg / xg) * 180 / dblpi
        End If
        '　│緯度
        hx = (xg ^ 2 + yg ^ 2) ^ (1 / 2)
        sw1 = (zg) / (hx)
        ' ed scales the squared eccentricity by the equatorial radius in km over the distance from
        ' the axis, and sw1 is z over that distance.
        ed = dbe_hannkei / 1000 * dblE2 / (hx)
        TX = 0
        TY = sw1
        '      tz＝tx＋（ed＊Tx）／（１＋0.99332563Tx^2）^ 1/2
AGAI:
        ' Iterates the tangent of latitude from TX = 0 until the change is at most 1e-12. The
        ' factor 0.99332563 equals 1 - dblE2 for the value set in kidou_keisan_aite.
        tz2 = TY + (ed) * TX / (1 + 0.99332563 * TX * TX) ^ 0.5
        If (Abs((tz2) - (TX)) > 1.0E-12) Then GoTo AGAIN
        GoTo DETERMIN
AGAIN:
        TX = (tz2)
        GoTo AGAI
DETERMIN:
        dblEido = Atan((tz2)) * 180 / dblpi
        ' Height in km above the ellipsoid, computed from the converged tangent of latitude.
        dbletakasa = (1 + (tz2) * (tz2)) ^ 0.5 * ((zg) / (tz2) - dbe_hannkei / 1000 * (1 - dblE2) / (1 + (1 - dblE2) * (tz2) * (tz2)) ^ 0.5)
    End Sub

End Module
