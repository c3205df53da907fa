' Computes azimuth, elevation and a distance for the Sun, the Moon and Mars, and writes them into
' text boxes on extrn. sun_moon_calc drives everything: calt and jikoku_hikisuu_t turn the clock
' or L10_SVDATE into time arguments, and the position routines give ecliptic longitude, latitude
' and distance. The *_sekii_keisan routines convert those to right ascension and declination, and
' the *_houi routines turn them into azimuth and elevation and call star_kyori_calc for the
' distance. Data passes through shared module fields (t_sm, yyear to sec, dblpi, s_sekii,
' m_sekikei, ka_sekii, g_kasei_kyori, star_kyori, mido, mkeido), so the call order in
' sun_moon_calc matters.
Option Strict Off
Option Explicit On
Partial Module Module1

    ''' <summary>
    ''' Reads the module field t_sm, not a parameter, so calt must run first. Results come back only
    ''' through the ByRef s_koukei (degrees, reduced to [0, 360)) and s_kyori.
    ''' </summary>
    Private Function solarPos(ByRef s_koukei As Double, ByRef s_kyori As Double) As Object
        Dim tbl_R As Object
        Dim n As Integer
        Dim tbl_L As Object
        Dim logR, kaku, amp, hosei As Double
        ' Each row is {amplitude, phase in degrees, rate in degrees per unit of t_sm}, and it adds
        ' amplitude*sin(phase + rate*t_sm) to the longitude.
        tbl_L = New Object() { _
            New Object() {0.02, 355.05, 719.981}, _
            New Object() {0.0048, 234.95, 19.341}, _
            New Object() {0.002, 247.1, 329.64}, _
            New Object() {0.0018, 297.8, 4452.67}, _
            New Object() {0.0018, 251.3, 0.2}, _
            New Object() {0.0015, 343.2, 450.37}, _
            New Object() {0.0013, 81.4, 225.18}, _
            New Object() {0.0008, 132.5, 659.29}, _
            New Object() {0.0007, 153.3, 90.38}, _
            New Object() {0.0007, 206.8, 30.35}, _
            New Object() {0.0006, 29.8, 337.18}, _
            New Object() {0.0005, 207.4, 1.5}, _
            New Object() {0.0005, 291.2, 22.81}, _
            New Object() {0.0004, 234.9, 315.56}, _
            New Object() {0.0004, 157.3, 299.3}, _
            New Object() {0.0004, 21.1, 720.02}, _
            New Object() {0.0003, 352.5, 1079.97}, _
            New Object() {0.0003, 329.7, 44.43}}
        ' Rows use the same layout as tbl_L, but they are summed into logR, a base-10 logarithm of
        ' the distance.
        tbl_R = New Object() { _
            New Object() {0.000091, 265.1, 719.98}, _
            New Object() {0.00003, 90.0, 0}, _
            New Object() {0.000013, 27.8, 4452.67}, _
            New Object() {0.000007, 254.0, 450.4}, _
            New Object() {0.000007, 156.0, 329.6}}
        dblpi = 4 * Math.Atan(1)
        ' The main periodic term's amplitude shrinks slowly with t_sm, and the term is added to
        ' the mean longitude before the table terms.
        amp = 1.9146 - 0.00005 * t_sm
        hosei = amp * Math.Sin((357.538 + 359.991 * t_sm) * dblpi / 180)
        s_koukei = 280.4603 + 360.00769 * t_sm + hosei
        For n = 0 To 17
            kaku = tbl_L(n)(1) + tbl_L(n)(2) * t_sm
            s_koukei = s_koukei + tbl_L(n)(0) * Math.Sin(kaku * dblpi / 180)
        Next n
        ' The series can leave the longitude outside a single turn, and SUN_sekii_keisan's
        ' quadrant test assumes 0 to 360.
        Do While s_koukei < 0
            s_koukei = s_koukei + 360
        Loop
        Do While s_koukei >= 360
            s_koukei = s_koukei - 360
        Loop
        amp = 0.007256 - 0.0000002 * t_sm
        logR = amp * Math.Sin((267.54 + 359.991 * t_sm) * dblpi / 180)
        For n = 0 To 4
            kaku = tbl_R(n)(1) + tbl_R(n)(2) * t_sm
            logR = logR + tbl_R(n)(0) * Math.Sin(kaku * dblpi / 180)
        Next n
        ' Distance is 10^logR scaled by 1.496e8. For example, logR = 0 gives 1.496e8, which feeds
        ' sun_houi and star_kyori_calc directly.
        s_kyori = 10 ^ logR
        s_kyori = s_kyori * 1.496 * 100000000.0
    End Function

    ''' <summary>
    ''' Sets t_sm (ByRef) and overwrites the shared fields yyear, mmonth, dday, hhour, min and sec,
    ''' which the *_houi routines later read for the time of day.
    ''' </summary>
    Private Function calt(ByRef t_sm As Double) As Integer
        Dim jisa_h, nissuu As Double
        Dim keisan_date As Date
        Dim tuki_hosei, uru_hosei As Double
        Dim nen As Integer
        ' The live clock is used only when KASOKU_CNT, remove_time_sw and day_cnt are all zero.
        ' Any other combination uses the stored L10_SVDATE.
        If KASOKU_CNT = 0 Then
            If remove_time_sw = 0 And day_cnt = 0 Then
                yyear = Year(Now)
                mmonth = Month(Now)
                dday = DateAndTime.Day(Now)
                hhour = Hour(Now)
                min = Minute(Now)
                sec = Second(Now)
                keisan_date = Now
            Else
                yyear = Year(L10_SVDATE)
                mmonth = Month(L10_SVDATE)
                dday = DateAndTime.Day(L10_SVDATE)
                hhour = Hour(L10_SVDATE)
                min = Minute(L10_SVDATE)
                sec = Second(L10_SVDATE)
                keisan_date = L10_SVDATE
            End If
        Else
            yyear = Year(L10_SVDATE)
            mmonth = Month(L10_SVDATE)
            dday = DateAndTime.Day(L10_SVDATE)
            hhour = Hour(L10_SVDATE)
            min = Minute(L10_SVDATE)
            sec = Second(L10_SVDATE)
            keisan_date = L10_SVDATE
        End If
        ' Shifts the date by 9 - JISA hours, so JISA = 0 adds 9 hours and may roll the date into
        ' the next day. The shifted fields are kept for later use.
        If JISA = 9 Then
        Else
            jisa_h = 9 - JISA
            keisan_date = DateAdd(DateInterval.Hour, jisa_h, keisan_date)
            yyear = Year(keisan_date)
            mmonth = Month(keisan_date)
            dday = DateAndTime.Day(keisan_date)
            hhour = Hour(keisan_date)
            min = Minute(keisan_date)
            sec = Second(keisan_date)
        End If
        ' January and February are counted as months 13 and 14 of the previous year, so the leap
        ' day falls at the end of the counting year.
        If mmonth <= 2 Then
            yyear = yyear - 1
            mmonth = mmonth + 12
        End If
        nen = yyear - 2000
        ' The result is Int(2.4) = 2 for March, which corrects the flat 30 days per month toward
        ' real month lengths.
        tuki_hosei = Int((mmonth + 1) * 3 / 5)
        ' Both branches floor with Int, which rounds toward minus infinity. For example, nen = -1
        ' gives -0.25, which floors to -1.
        uru_hosei = nen / 4
        If uru_hosei >= 0 Then
            uru_hosei = Int(uru_hosei)
        Else
            uru_hosei = Int(uru_hosei)
        End If
        ' Worked example for 2000-03-01 00:00:00 with JISA = 9: 0 + 90 + 1 - 33.875 + 2 + 0 +
        ' 64/86400 ≈ 59.1257 days, so t_sm ≈ 0.16188.
        nissuu = 365 * nen + 30 * mmonth + dday - 33.875 + tuki_hosei + uru_hosei + (hhour * 3600 + min * 60 + sec + 64) / 86400
        t_sm = nissuu / 365.25
    End Function

    ''' <summary>
    ''' For each body, converts to equatorial coordinates first, then to azimuth and elevation, and
    ''' shows the result. star_kyori(0), (1) and (2) hold the Sun, Moon and Mars distances set
    ''' inside the *_houi calls.
    ''' </summary>
    Public Sub sun_moon_calc()
        Call calt(t_sm)
        Dim t_sec, ka_koukei, ka_kouui, m_koukei, m_kouui, sun_koukei As Double
        Call solarPos(sun_koukei, s_kyori) '太陽経度

        ' Sets s_sekii and s_sekikei, which sun_houi reads next. sun_houi also uses the s_kyori
        ' value set just above.
        Call SUN_sekii_keisan(sun_koukei)
        Call sun_houi(s_sekii, s_sekikei, s_houi, s_gyoukaku)
        extrn.Text8.Text = CStr(s_houi)
        extrn.Text9.Text = CStr(s_gyoukaku)
        extrn.Text22.Text = CStr(star_kyori(0))

        ' Recomputes t_sm and the time fields from the same source. When the live clock is used,
        ' this can pick up a slightly later second.
        Call calt(t_sm)
        Call MOON_POS(m_koukei, m_kouui, mkyori)
        Call moon_sekii_keisan(m_koukei, m_kouui)

        '****moonmoon***
        Call moon_houi(m_sekii, m_sekikei, m_houi, m_gyoukaku)
        extrn.Text10.Text = CStr(m_houi)
        extrn.Text11.Text = CStr(m_gyoukaku)
        extrn.Text23.Text = CStr(star_kyori(1))
        '*** KASEI*****
        Call jikoku_hikisuu_t(t_sec)
        Dim t_koukei, t_kyori As Double
        Call taiyou_pos(t_sec, t_koukei, t_kyori)
        Call KASEI_POS(t_sec, ka_koukei, ka_kouui, kakyori)
        Call kasei_sekii_keisan(t_sec, ka_koukei, ka_kouui, kakyori, t_koukei, t_kyori)
        '*** KASEI*****
        Call calt(t_sm)
        ' Reads the ka_sekii, ka_sekikei and g_kasei_kyori values that kasei_sekii_keisan left
        ' behind.
        Call kasei_houi(t_sec, ka_sekii, ka_sekikei, ka_houi, ka_gyoukaku)
        extrn.Text20.Text = CStr(ka_houi)
        extrn.Text21.Text = CStr(ka_gyoukaku)
        extrn.Text24.Text = CStr(star_kyori(2)) 'kasei_kyori
    End Sub
    ''' <summary>
    ''' Uses the same date-source rule as calt but applies no JISA shift. It writes the shared time
    ''' fields and returns a day count (plus day fraction) divided by 365.25.
    ''' </summary>
    Private Sub jikoku_hikisuu_t(ByRef ka_t As Double)
        Dim J, JP, SS, ss1, yy, MM, dd As Double
        Dim jikoku_J, t_sec As Double
        Dim TIMEP As Date
        TIMEP = Now

        If KASOKU_CNT = 0 Then
            If remove_time_sw = 0 And day_cnt = 0 Then '最初から加速無し
                yyear = Year(TIMEP)
                mmonth = Month(TIMEP)
                dday = DateAndTime.Day(TIMEP)
                hhour = Hour(TIMEP)
                min = (Minute(TIMEP))
                sec = Second(TIMEP)
            Else
                yyear = Year(L10_SVDATE)
                mmonth = Month(L10_SVDATE)
                dday = DateAndTime.Day(L10_SVDATE)
                hhour = Hour(L10_SVDATE)
                min = (Minute(L10_SVDATE))
                sec = Second(L10_SVDATE)
            End If
        Else
            yyear = Year(L10_SVDATE)
            mmonth = Month(L10_SVDATE)
            dday = DateAndTime.Day(L10_SVDATE)
            hhour = Hour(L10_SVDATE)
            min = (Minute(L10_SVDATE))
            sec = Second(L10_SVDATE)
        End If

        ' SS counts four-year cycles since 1900. ss1 is 0 only in years divisible by 4, and JP is
        ' the whole days in those cycles (1461 per cycle).
        SS = (yyear - 1900) / 4
        ss1 = SS - Int(SS)
        JP = Int(1461 * SS)

        ' MM is 0 for January and February and 1 otherwise, and dd is 1 only when ss1 = 0.
        ' Together, (MM - 1)*dd takes one day off January and February of those years.
        MM = Int((mmonth + 7) / 10)
        dd = Int(1 - ss1)
        yy = Int(0.44 * (mmonth + 4.4))

        '１９００年開始点
        J = JP + 31 * mmonth + dday + (MM - 1) * dd - MM * yy - 27424

        '1900年0時からの経過日数（ユリウス日）に変換して経過時分秒をたす
        jikoku_J = hhour / 24 + min / 1440 + sec / 86400

        ' Worked example for 1900-03-01 00:00: JP = 0, MM = 1, yy = Int(3.256) = 3, so J = 93 + 1
        ' - 3 - 27424 = -27333, and t_sec = -27333/365.25.
        t_sec = (J + jikoku_J) / 365.25
        ka_t = t_sec
    End Sub

    ''' <summary>
    ''' Writes the module fields g_kasei_kyori, ka_sekikei and ka_sekii, and takes its solar inputs
    ''' from taiyou_pos.
    ''' </summary>
    Private Sub kasei_sekii_keisan(ByRef ka_t As Double, ByRef kaKOUKEI As Double, ByRef kaKOUUI As Double, ByRef kakyori As Double, ByRef s_koukei As Double, ByRef s_kyori As Double)
        Dim EE, GG, G_A, NN, EPS, ka_gyoukei, GG_A As Double
        Dim g_kouui, g_koukei, ka_tan As Double
        Dim s_x, s_y, s_z As Double
        Dim k_x, k_y, k_z As Double
        Dim g_x, g_y, g_z As Double '地球に対する火星の位置
        EPS = 23.439291 - 0.000130042 * ka_t '黄道傾斜角
        dblpi = 4 * Math.Atan(1)

        s_x = kakyori * Math.Cos((kaKOUUI * dblpi / 180)) * Math.Cos((kaKOUKEI * dblpi / 180))
        s_y = kakyori * Math.Cos((kaKOUUI * dblpi / 180)) * Math.Sin((kaKOUKEI * dblpi / 180))

        k_x = s_kyori * Math.Cos(s_koukei * dblpi / 180)
        k_y = s_kyori * Math.Sin(s_koukei * dblpi / 180)

        ' The vector sum of the Mars position and the solar position from taiyou_pos gives the
        ' vector used for the geocentric angles.
        g_x = kakyori * Math.Cos((kaKOUUI * dblpi / 180)) * Math.Cos((kaKOUKEI * dblpi / 180)) + s_kyori * Math.Cos(s_koukei * dblpi / 180)
        g_y = kakyori * Math.Cos((kaKOUUI * dblpi / 180)) * Math.Sin((kaKOUKEI * dblpi / 180)) + s_kyori * Math.Sin(s_koukei * dblpi / 180)
        g_z = kakyori * Math.Sin(kaKOUUI * dblpi / 180)
        ' The length of that vector is saved in g_kasei_kyori, which kasei_houi scales to get the
        ' distance and height.
        NN = (g_x ^ 2 + g_y ^ 2 + g_z ^ 2) ^ 0.5
        g_kasei_kyori = NN
        GG = g_y / g_x
        ka_gyoukei = Math.Atan(GG) * 180 / dblpi
        ' Atan gives only -90 to 90 degrees, so a negative g_x moves the result into the opposite
        ' half-turn.
        If g_x < 0 Then
            ka_gyoukei = ka_gyoukei + 180
        End If
        GG_A = g_z / NN
        g_kouui = ArcSin(GG_A) * 180 / dblpi

        ' Small corrections that depend on the angles to the solar and Mars longitudes are added
        ' to the longitude before the equatorial conversion.
        G_A = -0.0057 / s_kyori * Math.Cos((ka_gyoukei - s_koukei) * dblpi / 180) - 0.0071 / kakyori * Math.Cos((ka_gyoukei - kaKOUKEI) * dblpi / 180)
        g_koukei = ka_gyoukei + G_A

        EE = 23.44253 - 0.00013 * ka_t + 0.00256 * Math.Cos((249 - 19.3 * ka_t) * dblpi / 180) + 0.00015 * Math.Cos((198 + 720 * ka_t) * dblpi / 180) '黄道傾斜'
        ka_tan = (Math.Cos(g_kouui * dblpi / 180) * Math.Sin(g_koukei * dblpi / 180) * Math.Cos(EE * dblpi / 180) - Math.Sin(g_kouui * dblpi / 180) * Math.Sin(EE * dblpi / 180)) / (Math.Cos(g_kouui * dblpi / 180) * Math.Cos(g_koukei * dblpi / 180))
        ' The quadrant is chosen from the sign of cos(longitude). The result lies in (90, 270) or
        ' (270, 450) and is not reduced below 360.
        If Math.Cos(g_koukei * dblpi / 180) < 0 Then
            ka_sekikei = Math.Atan(ka_tan) * 180 / dblpi + 180
        Else
            ka_sekikei = Math.Atan(ka_tan) * 180 / dblpi + 360
        End If
        ka_sekii = Math.Cos(g_kouui * dblpi / 180) * Math.Sin(g_koukei * dblpi / 180) * Math.Sin(EE * dblpi / 180) + Math.Sin(g_kouui * dblpi / 180) * Math.Cos(EE * dblpi / 180)
        ka_sekii = ArcSin(ka_sekii) * 180 / dblpi
    End Sub

    ''' <summary>
    ''' Identical in method to sun_houi. It takes the Mars coordinates and stores kasei_keido,
    ''' kasei_ido, kasei_takasa and star_kyori(2).
    ''' </summary>
    Private Sub kasei_houi(ByRef ka_t As Double, ByRef sekii As Double, ByRef sekikei As Double, ByRef houi As Double, ByRef gyoukaku As Double)
        Dim huku As Double
        Dim BBB, CCC, DDD As Double
        dblpi = 4 * Math.Atan(1)

        ' Grows linearly with t_sm and the time of day, and is offset by mkeido, then reduced
        ' below 360. Subtracting the right ascension gives the angle BBB used below.
        huku = 325.4606 + 360.007700536 * t_sm + 0.00000003879 * t_sm * t_sm + 360 * (hhour * 3600 + min * 60 + sec) / 86400 + mkeido
        Do While huku >= 360
            huku = huku - 360
        Loop

        ' kasei_keido is mkeido minus BBB. It is reduced only from above, so a negative value
        ' stays negative.
        BBB = huku - sekikei
        kasei_keido = mkeido - BBB

        Do While kasei_keido >= 360
            kasei_keido = kasei_keido - 360
        Loop

        kasei_ido = sekii
        ' g_kasei_kyori is multiplied by 1.4959787e8, the scale close to the one solarPos applies
        ' to its distance.
        kasei_takasa = g_kasei_kyori * 1.4959787 * 100000000.0 - dbe_hannkei / 1000

        ' The ByRef parameters alias module fields, so star_kyori(2) is written directly by this
        ' call.
        Call star_kyori_calc(g_kasei_kyori * 1.4959787 * 100000000.0, dbe_hannkei / 1000, kasei_ido, kasei_keido, mido, mkeido, star_kyori(2))

        CCC = Math.Sin(BBB * dblpi / 180)

        ' DDD is the denominator for the azimuth tangent. Its sign decides whether 180 or 360 is
        ' added to the Atan result.
        DDD = Math.Sin(sekii * dblpi / 180) * Math.Cos(mido * dblpi / 180) - Math.Cos(sekii * dblpi / 180) * Math.Sin(mido * dblpi / 180) * Math.Cos(BBB * dblpi / 180)
        If DDD <> 0 Then
            houi = (-Math.Cos(sekii * dblpi / 180) * Math.Sin(BBB * dblpi / 180)) / DDD
            houi = (Math.Atan(houi)) * 180 / dblpi
            If DDD < 0 Then
                houi = houi + 180
            ElseIf DDD > 0 Then
                houi = houi + 360
            End If
        Else
            ' When DDD is zero, the azimuth is taken from the sign of sin BBB. If both are zero,
            ' the 99999 sentinel is stored.
            If CCC > 0 Then
                houi = -90
            ElseIf CCC < 0 Then
                houi = 90
            Else
                houi = 99999
            End If
        End If

        ' This only brings values of 360 or more back down. The -90 case and the 99999 sentinel
        ' pass through unchanged in practice, because 99999 would loop down to below 360.
        Do While houi >= 360
            houi = houi - 360
        Loop
        ' When sin BBB is exactly zero, the elevation is set to 90 instead of being computed.
        If CCC = 0 Then
            gyoukaku = 90
        Else
            gyoukaku = Math.Sin(sekii * dblpi / 180) * Math.Sin(mido * dblpi / 180) + Math.Cos(sekii * dblpi / 180) * Math.Cos(mido * dblpi / 180) * Math.Cos(BBB * dblpi / 180)
            gyoukaku = (ArcSin(gyoukaku)) * 180 / dblpi '仰角
        End If

    End Sub
    ''' <summary>
    ''' Uses the law of cosines on two radii, g_kyori and e_hannkei, with the angle from the two
    ''' latitude/longitude pairs. Example: with identical angles the cosine is 1, so g = 10 and e =
    ''' 1 give 9.
    ''' </summary>
    Private Sub star_kyori_calc(ByRef g_kyori As Double, ByRef e_hannkei As Double, ByRef star_ido As Double, ByRef star_keido As Double, ByRef mido As Double, ByRef mkeido As Double, ByRef star_kyori As Double)
        Dim nn, tmp2 As Double
        nn = Math.Cos(mido * dblpi / 180) * Math.Cos((star_ido) * dblpi / 180) * Math.Cos((mkeido - star_keido) * dblpi / 180)
        tmp2 = Math.Sin(mido * dblpi / 180) * Math.Sin(star_ido * dblpi / 180)
        star_kyori = (g_kyori ^ 2 + e_hannkei ^ 2 - 2 * g_kyori * e_hannkei * (nn + tmp2)) ^ 0.5
    End Sub
    ''' <summary>
    ''' Uses t_sm for the obliquity and writes m_sekikei and m_sekii.
    ''' </summary>
    Private Sub moon_sekii_keisan(ByRef MKOUKEI As Double, ByRef MKOUUI As Double)
        Dim BBB, EPS, tmpm, tmpm1 As Double
        EPS = 23.439291 - 0.000130042 * t_sm
        dblpi = 4 * Math.Atan(1)

        tmpm = Math.Cos(MKOUUI * dblpi / 180) * Math.Cos(MKOUKEI * dblpi / 180)
        tmpm1 = -Math.Sin(MKOUUI * dblpi / 180) * Math.Sin(EPS * dblpi / 180) + Math.Cos(MKOUUI * dblpi / 180) * Math.Sin(MKOUKEI * dblpi / 180) * Math.Cos(EPS * dblpi / 180)
        Dim tmpm2 As Double
        tmpm2 = Math.Sin(MKOUUI * dblpi / 180) * Math.Cos(EPS * dblpi / 180) + Math.Cos(MKOUUI * dblpi / 180) * Math.Sin(MKOUKEI * dblpi / 180) * Math.Sin(EPS * dblpi / 180)

        ' The quadrant is chosen from the sign of tmpm, the x component, giving a value in (90,
        ' 270) or (270, 450).
        BBB = tmpm1 / tmpm
        If tmpm < 0 Then
            m_sekikei = Math.Atan(tmpm1 / tmpm) * 180 / dblpi + 180
        Else
            m_sekikei = Math.Atan(tmpm1 / tmpm) * 180 / dblpi + 360
        End If
        ' Declination is computed as atan(z / sqrt(x² + y²)), which stays within -90 to 90 without
        ' ArcSin.
        BBB = tmpm2 / Math.Pow(tmpm * tmpm + tmpm1 * tmpm1, 0.5)
        m_sekii = Math.Atan(BBB) * 180 / dblpi
    End Sub
    ''' <summary>
    ''' Assumes zero ecliptic latitude. Right ascension is atan(tan λ·cos ε) and declination is
    ''' asin(sin λ·sin ε), both written to module fields.
    ''' </summary>
    Private Sub SUN_sekii_keisan(ByRef s_koukei As Double)
        Dim BBB, EPS, tmpSx, tmpSy As Double
        EPS = 23.439291 - 0.000130042 * t_sm
        dblpi = 4 * Math.Atan(1)
        tmpSx = Math.Tan(s_koukei * dblpi / 180) * Math.Cos(EPS * dblpi / 180)
        tmpSy = Math.Sin(s_koukei * dblpi / 180) * Math.Sin(EPS * dblpi / 180)
        s_sekikei = Math.Atan(tmpSx) * 180 / dblpi

        ' This repairs the Atan quadrant. For λ = 200 the Atan result is positive and gets +180.
        ' For λ = 300 the negative result is kept, so the value can be below 0.
        If s_koukei >= 180 Then
            If s_sekikei < 0 Then
                s_sekikei = s_sekikei
            Else
                s_sekikei = s_sekikei + 180
            End If
        Else
            If s_sekikei < 0 Then
                s_sekikei = s_sekikei + 180
            Else
                s_sekikei = s_sekikei
            End If
        End If
        s_sekii = ArcSin(tmpSy) * 180 / dblpi
    End Sub
    ''' <summary>
    ''' Uses s_kyori from solarPos as the distance and stores sun_keido, sun_ido, sun_takasa and
    ''' star_kyori(0).
    ''' </summary>
    Private Sub sun_houi(ByRef sekii As Double, ByRef sekikei As Double, ByRef houi As Double, ByRef gyoukaku As Double)
        Dim huku As Double
        Dim BBB, CCC, DDD As Double
        dblpi = 4 * Math.Atan(1)
        huku = 325.4606 + 360.007700536 * t_sm + 0.00000003879 * t_sm * t_sm + 360 * (hhour * 3600 + min * 60 + sec) / 86400 + mkeido

        Do While huku >= 360
            huku = huku - 360
        Loop

        BBB = huku - sekikei
        sun_keido = mkeido - BBB

        Do While sun_keido >= 360
            sun_keido = sun_keido - 360
        Loop
        sun_ido = sekii
        sun_takasa = s_kyori - dbe_hannkei / 1000

        Call star_kyori_calc(s_kyori, dbe_hannkei / 1000, sun_ido, sun_keido, mido, mkeido, star_kyori(0))
        CCC = Math.Sin(BBB * dblpi / 180)
        DDD = Math.Sin(sekii * dblpi / 180) * Math.Cos(mido * dblpi / 180) - Math.Cos(sekii * dblpi / 180) * Math.Sin(mido * dblpi / 180) * Math.Cos(BBB * dblpi / 180)
        If DDD <> 0 Then
            houi = (-Math.Cos(sekii * dblpi / 180) * Math.Sin(BBB * dblpi / 180)) / DDD
            houi = (Math.Atan(houi)) * 180 / dblpi
            If DDD < 0 Then
                houi = houi + 180
            ElseIf DDD > 0 Then
                houi = houi + 360
            End If
        Else
            If CCC > 0 Then
                houi = -90
            ElseIf CCC < 0 Then
                houi = 90
            Else
                houi = 99999
            End If
        End If

        Do While houi >= 360
            houi = houi - 360
        Loop
        If CCC = 0 Then
            gyoukaku = 90
        Else
            gyoukaku = Math.Sin(sekii * dblpi / 180) * Math.Sin(mido * dblpi / 180) + Math.Cos(sekii * dblpi / 180) * Math.Cos(mido * dblpi / 180) * Math.Cos(BBB * dblpi / 180)
            gyoukaku = (ArcSin(gyoukaku)) * 180 / dblpi '仰角
        End If
    End Sub
    ''' <summary>
    ''' Same steps as sun_houi, using mkyori from MOON_POS. It stores moon_keido, moon_ido,
    ''' moon_takasa and star_kyori(1).
    ''' </summary>
    Private Sub moon_houi(ByRef sekii As Double, ByRef sekikei As Double, ByRef houi As Double, ByRef gyoukaku As Double)
        Dim huku As Double
        Dim BBB, CCC, DDD As Double
        dblpi = 4 * Math.Atan(1)
        huku = 325.4606 + 360.007700536 * t_sm + 0.00000003879 * t_sm * t_sm + 360 * (hhour * 3600 + min * 60 + sec) / 86400 + mkeido
        Do While huku >= 360
            huku = huku - 360
        Loop

        BBB = huku - sekikei
        moon_keido = mkeido - BBB

        Do While moon_keido >= 360
            moon_keido = moon_keido - 360
        Loop
        moon_ido = sekii
        moon_takasa = mkyori - dbe_hannkei / 1000
        Call star_kyori_calc(mkyori, dbe_hannkei / 1000, moon_ido, moon_keido, mido, mkeido, star_kyori(1))
        CCC = Math.Sin(BBB * dblpi / 180)
        DDD = Math.Sin(sekii * dblpi / 180) * Math.Cos(mido * dblpi / 180) - Math.Cos(sekii * dblpi / 180) * Math.Sin(mido * dblpi / 180) * Math.Cos(BBB * dblpi / 180)
        If DDD <> 0 Then
            houi = (-Math.Cos(sekii * dblpi / 180) * Math.Sin(BBB * dblpi / 180)) / DDD
            houi = (Math.Atan(houi)) * 180 / dblpi
            If DDD < 0 Then
                houi = houi + 180
            ElseIf DDD > 0 Then
                houi = houi + 360
            End If
        Else
            If CCC > 0 Then
                houi = -90
            ElseIf CCC < 0 Then
                houi = 90
            Else
                houi = 99999
            End If
        End If

        Do While houi >= 360
            houi = houi - 360
        Loop
        If CCC = 0 Then
            gyoukaku = 90
        Else
            gyoukaku = Math.Sin(sekii * dblpi / 180) * Math.Sin(mido * dblpi / 180) + Math.Cos(sekii * dblpi / 180) * Math.Cos(mido * dblpi / 180) * Math.Cos(BBB * dblpi / 180)
            gyoukaku = (ArcSin(gyoukaku)) * 180 / dblpi '仰角
        End If
    End Sub
End Module
