' Predicts where a satellite appears to a fixed observer. eisei_sel picks a stored three-line
' element set by name and slices its fixed columns into dblStElem. kidou_keisan then advances the
' orbit to the current time, solves Kepler's equation, rotates the orbit into an Earth-fixed frame
' using sidereal time, and converts it to azimuth, elevation and range. l_hosei adjusts the
' revolutions elapsed with a J2-style drift term, and GetStrItem with eisei_get splits a
' comma-separated record into the array item. Inputs and results pass through module-level
' variables shared with the forms, so kidou_keisan calls eisei_sel first and sets dblA and dblE
' before l_hosei reads them.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module Module1

    ''' <summary>
    ''' Returns the next comma-separated field of rec, with surrounding spaces removed, and returns
    ''' vbNullChar once the record is used up. Call it with cnt = 1 to start a record; any other cnt
    ''' continues from the saved position. For example, " ab , c" gives "ab", then "c", then
    ''' vbNullChar.
    ''' </summary>
    Public Function GetStrItem(ByRef rec As String, ByRef cnt As Short) As String
        ' These Static locals keep the cursor between calls, so only one record can be parsed at a
        ' time; starting a second record with cnt = 1 discards the first one's position.
        Static wp As Integer
        Static rec_len As Integer
        Static s As Integer
        Static e As Integer
        Static i As Integer


        If cnt = 1 Then
            wp = 1
            rec_len = Len(rec)
        End If
        s = wp
        e = rec_len

        ' The loop counter only bounds the scan; wp is the real cursor and moves in step with i.
        For i = s To e
            If Mid$(rec, wp, 1) <> " " Then
                Exit For
            End If
            wp = wp + 1
        Next

        ' The cursor reaches rec_len + 2 only after the last field has been returned, which is
        ' what makes the end sentinel appear exactly once.
        If wp > rec_len + 1 Then
            GetStrItem = vbNullChar
            Exit Function
        End If
        ' The cursor sits just past the end when the record ends in a comma, or when it is empty.
        ' One empty field is returned and the cursor is pushed on, so "a," yields "a", "",
        ' vbNullChar and "" yields "", vbNullChar.
        If wp > rec_len Then
            wp = wp + 1
            GetStrItem = ""
            Exit Function
        End If
        ' An immediate comma means an empty field; skip it so the next call starts on the
        ' following field.
        If Mid$(rec, wp, 1) = "," Then
            wp = wp + 1
            GetStrItem = ""
            Exit Function
        End If

        s = wp
        For i = wp To rec_len
            If Mid$(rec, wp, 1) = "," Then
                Exit For
            End If
            wp = wp + 1
        Next

        ' No comma was found, so the field runs to the end of the record.
        If wp > rec_len Then
            GetStrItem = RTrim$(Mid$(rec, s))
        Else
            GetStrItem = RTrim$(Mid$(rec, s, wp - s))
        End If
        ' Step over the comma, or past the end, so the next call starts on the following field.
        wp = wp + 1

    End Function

    ''' <summary>
    ''' Clears item, then stores successive fields of rec from item(0). More than eight fields shows
    ''' a message and stops, leaving the first eight stored.
    ''' </summary>
    Sub eisei_get(ByRef rec As String)
        Static c As Short
        Static l As Integer
        Static i As Integer
        Static s As String

        For i = 0 To UBound(item)
            item(i) = ""
        Next

        c = 1
        l = -1
        s = GetStrItem(rec, c)
        Do Until s = vbNullChar
            l = l + 1
            If l > 7 Then
                MsgBox("項目バッファオーバー")
                Exit Sub
            End If
            item(l) = s
            c = c + 1
            s = GetStrItem(rec, c)
        Loop


    End Sub

    Public Sub eisei_sel(ByRef EISEI_NAME As String)
        EISEI_NAME = Trim(EISEI_NAME)
        inti = 1
        set_cnt = 0
        ' An empty name never matches, so it falls through to the built-in set below.
        For inti = 1 To elm_cnt Step 3
            If EISEI_NAME <> "" Then
                If Trim(elem_dat(inti)) = EISEI_NAME Then
                    set_cnt = inti
                    Exit For
                End If
            End If
        Next

        ' Not found, or the name is empty: use the built-in set named DUMMY so the parsing below
        ' always has lines to read.
        If set_cnt = 0 Then
            set_cnt = 1
            strElem(1) = "DUMMY"
            strElem(2) = "1 24278U 96046B   05026.80879303  .00000002  00000-0  37400-4 0 08932"
            strElem(3) = "2 24278 098.5680 095.3409 0350746 182.5037 177.4357 13.52907999417079"
        Else
            For inti = 1 To 3
                strElem(inti) = elem_dat(set_cnt)
                set_cnt = set_cnt + 1
            Next
            ' Restore set_cnt to the index of the matched name line after the copy advanced it by
            ' three.
            set_cnt = set_cnt - 3
        End If

        strStName = Trim(strElem(1))
        ' The column slices follow the standard two-line element layout. The two-digit year gets
        ' 2000 added, so "05" becomes 2005.
        dblStElem(1) = Val(Mid(strElem(2), 19, 2)) + 2000
        dblStElem(2) = Val(Mid(strElem(2), 21, 12))
        dblStElem(3) = Val(Mid(strElem(3), 9, 8))
        dblStElem(4) = Val(Mid(strElem(3), 18, 8))
        ' The eccentricity columns carry an implied leading decimal point, so "0." is prepended
        ' before Val.
        dblStElem(5) = Val("0." & Mid(strElem(3), 27, 7))
        dblStElem(6) = Val(Mid(strElem(3), 35, 8))
        dblStElem(7) = Val(Mid(strElem(3), 44, 8))
        dblStElem(8) = Val(Mid(strElem(3), 53, 11))
        dblStElem(9) = Val(Mid(strElem(2), 34, 10))
        lngStRev = CInt(Val(Mid(strElem(3), 64, 5)))
    End Sub

    ''' <summary>
    ''' Computes the named satellite's azimuth, elevation and range for the observer at
    ''' mido/mkeido/mtakasa at time svdate, and shows them on the forms when the name equals
    ''' SEL_EISEI.
    ''' </summary>
    Public Sub kidou_keisan(ByRef EISEI_NAME As String)
        Dim dblmt As Double
        Dim kim As Double
        Dim hkim As Double
        Dim h As Double
        Dim hh As Double
        Dim hi As Double
        Dim ki As Double
        Dim tkm As Double
        Dim PI_IDOU As Double
        Dim TF As Double
        Dim kijunn_juusin As Double
        Dim juusin_genki As Double
        Dim Bp As Double
        Dim dblj As Double
        Dim L4k As Double
        Dim L7k As Double
        Dim L8k As Double
        Dim L0k As Double
        Dim L3k As Double
        Dim L5k As Double
        Dim GME As Double
        Dim FEE1 As Double
        Dim FEE2 As Double
        Dim FEE3 As Double

        Dim KKMKX As Double
        Dim HKMKY As Double
        Dim kkmkz As Double
        Dim kkmk As Double
        Dim hkmk As Double
        Dim hkmkz As Double
        Dim kei2 As Double
        Dim kei3 As Double
        Dim KEI4 As Double
        Dim trt As Double
        Dim epoch_str As String
        Dim epoch_sec As Double
        Dim epoch_date As String
        Dim keika As Object
        Dim keika_str As String
        Call eisei_sel(EISEI_NAME)

        ' Kepler's third law with mean motion in revolutions per day gives the semi-major axis in
        ' km; for n = 15, a = 42241.1 / 6.0822 ≈ 6945 km.
        dblA = 42241.09773 / dblStElem(8) ^ (2 / 3)

        dbe_hannkei = 6377397.155
        dblE2 = 0.006674372230614

        kim = mkeido * 2 * dblpi / 360
        hkim = mido * 2 * dblpi / 360
        hh = mtakasa

        Dim pitRe As Double
        ' Standard geodetic-to-Cartesian conversion on the ellipsoid set above, in metres: pitRe
        ' is the prime-vertical radius at latitude hkim.
        pitRe = dbe_hannkei / (1 - dblE2 * (Math.Sin(hkim)) ^ 2) ^ (1 / 2)

        Bp = (pitRe * (1 - dblE2) + hh) * Math.Sin(hkim)

        kijunn_juusin = (pitRe + hh) * Math.Cos(hkim) * Math.Cos(kim)
        juusin_genki = (pitRe + hh) * Math.Cos(hkim) * Math.Sin(kim)

        ' Fixed metre offsets are added to the observer's X, Y and Z before it is compared with
        ' the satellite.
        kijunn_juusin = kijunn_juusin - 136
        juusin_genki = juusin_genki + 521
        Bp = Bp + 681

        Dim dblJ0 As Double

        Call YMD2MJD(CShort(dblStElem(1)), 1, 1, dblJ0)
        dblj = dblJ0 + 0.0# ' 1st day of the epoch

        ' Only in this mode is svdate replaced by the clock time; the time actually used is then
        ' shifted by STRJISA hours.
        If now_time_sw = 1 Then
            svdate = Now
            Call day_up()
            Call hour12_up()
            Call KASOKU_up()
            Call remove_time()
            Form1.Label21.Text = svdate
            L10_SVDATE = svdate
            Dim DATE9 As String
            DATE9 = DateAdd(DateInterval.Hour, -9, svdate)
            svdate = DateAdd(DateInterval.Hour, CDbl(STRJISA), svdate)


            Form12.Label6.Text = CStr(L10_SVDATE)
            Form12.Label7.Text = CStr(svdate)

            Form14.Label9.Text = CStr(L10_SVDATE)
            Form14.Label11.Text = CStr(svdate)


            Form13.Label6.Text = CStr(DateAdd(DateInterval.Hour, CDbl(STRJISA) + kyoku_jisa(aite_inx), L10_SVDATE))

        End If
        cvtdate = svdate.ToOADate
        cvtdate = cvtdate + 15018.0#   '=> MJD
        dblJ0 = cvtdate

        Dim cppai As Double
        Dim ut As Double
        Dim hojt As Double
        Dim kei5 As Double
        Dim kel As Double
        Dim clamd As Double
        Dim pocl As Double

        ' Splits the current MJD into the day fraction and Julian centuries from MJD 15019.5, the
        ' 1900 epoch of the sidereal-time polynomial below.
        cppai = dblJ0 - Int(dblJ0)
        ut = Int(dblJ0) - 15019.5
        ut = ut / 36525.0

        ' Greenwich mean sidereal time at 0h as a fraction of a day. The day fraction is then
        ' added, scaled by the sidereal rate, and converted to degrees; for hojt 0.25 and cppai
        ' 0.5, pocl = 0.751369 × 86400 s × 15 / 3600 ≈ 270.49°.
        hojt = (23925.836 + 8640184.542 * ut + 0.0929 * ut ^ 2) / 86400.0
        hojt = hojt - Int(hojt)

        pocl = hojt + cppai + cppai * 0.00273791
        pocl = (pocl - Int(pocl)) * 86400.0
        pocl = pocl * 15.0 / 3600.0

        dblj = dblj + dblStElem(2)
        ' The element epoch counts Jan 1 as day 1, so dblj lands one day late and the +1 corrects
        ' it. For epoch day 26.5 and an MJD of Jan 1 + 26, t = −0.5 + 1 = 0.5 days.
        t = dblJ0 - dblj + 1
        ' Revolutions since epoch: mean motion × t plus the tenth element times t². l_hosei may
        ' then overwrite it.
        l = dblStElem(8) * t + dblStElem(9) * t * t
        dblE = dblStElem(5)
        Call l_hosei(EISEI_NAME, l)
        ' Adding the revolution number at epoch gives the current fractional revolution count
        ' shown on the forms.
        L4k = l + lngStRev
        L7k = dblStElem(3) / 180 * dblpi
        L8k = dblStElem(7)
        ' Only the fraction of a revolution matters for position; it becomes degrees and is added
        ' to the epoch mean anomaly, giving a value in [0, 720).
        l = (l - Int(l)) * 360.0 + dblStElem(7)
        dblmk = l / 180 * dblpi

        Dim kepEk0 As Double
        Dim kepEk1 As Double
        Dim kepF As Double
        Dim kepthetak As Double
        ' Fixed-point iteration of Kepler's equation E = M + e·sin E until successive values
        ' differ by at most 1e-12 rad.
        kepEk0 = dblmk + dblE * Math.Sin(dblmk)
        Do
            kepEk1 = dblmk + dblE * Math.Sin(kepEk0)
            If Math.Abs(kepEk0 - kepEk1) > 0.000000000001 Then
                kepEk0 = kepEk1
            Else
                Exit Do
            End If
        Loop
        ' The true anomaly comes from its tangent; adding π when the denominator is negative
        ' places it in the correct half-plane.
        kepF = ((1 - (dblE ^ 2)) ^ (1 / 2)) * Math.Sin(kepEk1) / (Math.Cos(kepEk1) - dblE)
        kepthetak = Math.Atan(kepF)
        If Math.Cos(kepEk1) - dblE < 0 Then
            kepthetak = kepthetak + dblpi
        End If
        '上半面が負で下半面が正になるから+dblpiとマイナス象限で補正する
        If kepthetak < 0 Then
            kepthetak = 2 * dblpi + kepthetak
        End If

        ' Orbit radius in km, and the position in the orbital plane with x toward perigee.
        dblRk = dblA * (1 - (dblE * Math.Cos(kepEk1)))
        dblXk = dblRk * Math.Cos(kepthetak)
        dblYk = dblRk * Math.Sin(kepthetak)


        SIN_KINTENKAKU = kepthetak / dblpi * 180

        L7k = dblStElem(4) / 180 * dblpi
        FEE1 = dblStElem(6) / 180 * dblpi
        L8k = dblStElem(3) / 180 * dblpi

        Call para_hosei(L7k, FEE1, L8k, t)
        ' Rotation through perigee argument FEE1, inclination L8k and node L7k takes the
        ' orbital-plane position into the equatorial inertial frame, using the values left after
        ' para_hosei.
        KEI4 = dblXk * (Math.Cos(L7k) * Math.Cos(FEE1) - Math.Sin(L7k) * Math.Cos(L8k) * Math.Sin(FEE1)) - dblYk * (Math.Cos(L7k) * Math.Sin(FEE1) + Math.Sin(L7k) * Math.Cos(L8k) * Math.Cos(FEE1))
        kei5 = dblXk * (Math.Sin(L7k) * Math.Cos(FEE1) + Math.Cos(L7k) * Math.Cos(L8k) * Math.Sin(FEE1)) - dblYk * (Math.Sin(L7k) * Math.Sin(FEE1) - Math.Cos(L7k) * Math.Cos(L8k) * Math.Cos(FEE1))
        kel = dblXk * Math.Sin(L8k) * Math.Sin(FEE1) + dblYk * Math.Sin(L8k) * Math.Cos(FEE1)
        pocl = pocl * dblpi / 180
        ' Rotating by the sidereal angle about the polar axis turns the inertial position into
        ' Earth-fixed coordinates; hojt is reused to hold the second component.
        trt = KEI4 * Math.Cos(pocl) + kei5 * Math.Sin(pocl)
        hojt = -KEI4 * Math.Sin(pocl) + kei5 * Math.Cos(pocl)
        clamd = kel

        ' From here on, any runtime error jumps to L0 and shows the overhead-satellite message
        ' instead of updating the outputs.
        On Error GoTo L0
        dblpi = 4.0 * Math.Atan(1.0)
        PI_IDOU = dblpi / 180.0
        TF = 180.0 / dblpi
        dblmt = dbe_hannkei / 1000

        '座標変換３－d
        Call e_koudo(trt, hojt, clamd, dblEido, dblEkeido, dbletakasa)

        svekeido = dblEkeido
        sveido = dblEido
        svetakasa = dbletakasa
        dblEkeido = dblEkeido * PI_IDOU
        dblEido = dblEido * PI_IDOU
        ' The satellite is rebuilt as a point at this height above a sphere whose radius is the
        ' ellipsoid's semi-major axis in km, so it is in the same km units as the observer vector
        ' below.
        dbletakasa = dbletakasa + dblmt
        KKMKX = dbletakasa * Math.Cos(dblEido) * Math.Cos(dblEkeido)
        HKMKY = dbletakasa * Math.Cos(dblEido) * Math.Sin(dblEkeido)
        kkmkz = dbletakasa * Math.Sin(dblEido)

        tkm = dblmt
        hi = hkim
        ki = kim
        kkmk = tkm * Math.Cos(hi) * Math.Cos(ki)
        hkmk = tkm * Math.Cos(hi) * Math.Sin(ki)
        hkmkz = tkm * Math.Sin(hi)
        ' The earlier spherical observer values are replaced by the ellipsoidal ones converted to
        ' km.
        kkmk = kijunn_juusin / 1000
        hkmk = juusin_genki / 1000
        hkmkz = Bp / 1000

        L3k = KKMKX - kkmk
        L5k = HKMKY - hkmk
        L0k = kkmkz - hkmkz
        Dim GOBI As Double


        ' Range in km is the length of the observer-to-satellite vector.
        h = (L3k ^ 2 + L5k ^ 2 + L0k ^ 2) ^ (1 / 2)

        ' Projects the difference vector onto the local horizon frame: KEI4 is the eastward
        ' component, FEE3 the southward one and kei3 the upward one.
        FEE1 = L3k * Math.Cos(ki) + L5k * Math.Sin(ki)
        KEI4 = L3k * (-Math.Sin(ki)) + L5k * (Math.Cos(ki))
        GOBI = L0k
        FEE3 = FEE1 * Math.Sin(hi) - GOBI * Math.Cos(hi)
        kei2 = KEI4
        kei3 = FEE1 * Math.Cos(hi) + GOBI * Math.Sin(hi)

        ' A zero southward component is nudged to a tiny value so the division cannot fail.
        If FEE3 = 0 Then FEE3 = 0.000000000000001
        GME = -kei2 / FEE3
        ' atan(−east/south) plus the two quadrant corrections, followed by the extra π below,
        ' gives an azimuth measured clockwise from north in [0, 2π).
        dblEaz = Math.Atan(GME)
        If FEE3 < 0 Then
            dblEaz = dblEaz + dblpi
        End If
        If dblEaz < 0 Then
            dblEaz = 2 * dblpi + dblEaz
        End If
        FEE2 = kei3 / h
        ' Elevation is asin(up/range), written as an arctangent; when the root is exactly 0 the
        ' elevation is set to 0.
        If (-FEE2 * FEE2 + 1) ^ (1 / 2) = 0 Then
            dblEel = 0
        Else
            dblEel = Math.Atan(FEE2 / ((-FEE2 * FEE2 + 1) ^ (1 / 2)))
        End If

        dblEaz = dblEaz + dblpi
        If dblEaz >= 2.0 * dblpi Then
            dblEaz = dblEaz - 2.0 * dblpi
        End If

        ' Brings the phase back below 360°; for example, 450 becomes 90, which is shown as 90 /
        ' 360 × 256 = 64.0.
        Do
            If l < 360 Then Exit Do
            l = l - 360
        Loop
        Dim pnum As Double  '天体物理ｐ１２５
        Dim sqrpnum As Double
        pnum = 3.986005 * 10 ^ 14 '重力定数GMe
        sqrpnum = (pnum * ((2.0 / (dblRk * 1000)) - (1 / (dblA * 1000)))) ^ (1 / 2)

        ' Results are saved and displayed only for the selected satellite; other names just update
        ' the module variables.
        If EISEI_NAME = SEL_EISEI Then

            sv_dbleaz = dblEaz
            sv_dbleel = dblEel

            Call ELEMENT_COLOR_SET()


            Form1.Label3.Text = EISEI_NAME
            Form12.Label10.Text = EISEI_NAME
            Form14.Label2.Text = EISEI_NAME

            Form1.Label54.Text = "アップ＝" & uplink & "," & "形式＝" & up_type
            Form1.Label55.Text = "ダウン＝" & downlink & "," & "形式＝" & dwn_type


            Form1.Label4.Text = VB6.Format(dblEaz * TF, "###0.0")
            Form12.Label12.Text = VB6.Format(dblEaz * TF, "###0.0")
            Form14.Label4.Text = VB6.Format(dblEaz * TF, "###0.0")
            Form7.Label6.Text = VB6.Format(dblEaz * TF, "###0.0")

            Form1.Label5.Text = VB6.Format(dblEel * TF, "##0.0")
            Form12.Label14.Text = VB6.Format(dblEel * TF, "##0.0")
            Form14.Label6.Text = VB6.Format(dblEel * TF, "##0.0")
            Form7.Label8.Text = VB6.Format(dblEel * TF, "##0.0")

            Form1.Label6.Text = VB6.Format(h, "00000.00 km")
            Form12.Label16.Text = VB6.Format(h, "00000km")
            Form14.Label8.Text = VB6.Format(h, "00000.00 km")

            Form1.Label1.Text = VB6.Format(l / 360 * 256, "##0.0 ")
            Form1.Label23.Text = VB6.Format(L4k, "####0.0")
            extrn.Text1.Text = EISEI_NAME
            extrn.Text2.Text = VB6.Format(dblEaz * TF, "###0.00000")
            extrn.Text3.Text = VB6.Format(dblEel * TF, "##0.00000")
            ' This field shows range in metres, while the labels above show km.
            extrn.Text4.Text = VB6.Format(h * 1000.0#, "####0.0")
            extrn.Text5.Text = VB6.Format(L4k, "####0.0")
            extrn.Text6.Text = VB6.Format(l / 360 * 256, "##0.0 ")

            epoch_str = Str(dblStElem(1)) & "/1/1 0:0:0"
            ' Converts the epoch day of year to seconds after Jan 1 00:00 plus nine hours, since
            ' 86400 − 54000 = 32400. Day 26.5 gives 2235600 s, which is Jan 26 21:00.
            epoch_sec = dblStElem(2) * 86400 - 54000
            epoch_date = CStr(DateAdd(DateInterval.Second, epoch_sec, CDate(epoch_str)))
            ' Age of the element set in minutes, shown as hours and minutes before now.
            keika = DateDiff(DateInterval.Minute, CDate(epoch_date), Now)
            keika_str = Int(keika / 60) & "時間" & " " & keika - Int(keika / 60) * 60 & "分前の軌道情報"
            Form1.ToolTip1.SetToolTip(Form1.Label3, "選択されている人工衛星の名称:  軌道元期 " & epoch_date & " " & keika_str)

        End If
        Exit Sub
L0:

        MsgBox("観測点の真上に衛星が来たので、アークタンジェントの計算が出来ません。")

    End Sub
    ''' <summary>
    ''' Computes the secular mean-motion change from J2 (ue) and may rebuild l_v as n·t + ndot·t² +
    ''' factor·dlt_l·t. It reads the module-level t, dblA and dblE, not its argument. When no rule
    ''' matches, l_v keeps the value the caller passed. For n = 15, a = 6945 km, e = 0 and i = 0,
    ''' dlt_l ≈ 0.0205 rev/day; at i = 90° the last factor is −0.5.
    ''' </summary>
    Public Sub l_hosei(ByRef EISEI_NAME As String, ByRef l_v As Double)
        Dim ue As Double
        Dim re As Double
        Dim e As Double
        Dim dlt_l As Double
        Dim j As Short

        ue = 0.001082635
        re = 6377.397155000001
        Dim n0 As Double
        n0 = dblStElem(8)
        Dim my As Double
        Dim i As Double

        my = dblA
        e = dblE
        i = dblStElem(3) / 180 * dblpi
        dlt_l = 1.5 * ue * (((re ^ 2) * n0) / ((my ^ 2) * ((1 - e ^ 2) ^ (3 / 2)))) * _
                                                 ((1 - (3 / 2) * ((Math.Sin(i)) ^ 2)))

        ' Inside this inclination band the name-specific factors are skipped, though the FO rule
        ' and the table below still apply.
        If dblStElem(3) >= 63.4 And dblStElem(3) <= 116.6 Then
        Else
            If EISEI_NAME = "ISS" Or EISEI_NAME = "ISSDG" Or EISEI_NAME = "ISSTR" Then
                LOG_write("iss: t=" & Str(t) & " dlt_l=" & Str(dlt_l) & " dlt_l*t=" & Str(dlt_l * t) & " dlt_l*t*12=" & Str(dlt_l * t * 12) & _
                          " iss_hosei*t=" & Str(iss_hosei * t))
                ' Each assignment replaces the previous one, so for these names the factor applied
                ' is 0: with para_hosei's perigee drift, SGP4 agrees best without the term.
                l_v = dblStElem(8) * t + dblStElem(9) * t * t + dlt_l * t * 1
                If t < 3 Then
                    l_v = dblStElem(8) * t + dblStElem(9) * t * t + dlt_l * t * 0
                Else
                    l_v = dblStElem(8) * t + dblStElem(9) * t * t + dlt_l * t * 0
                End If
            End If
            If EISEI_NAME = "NO-44" Then
                l_v = dblStElem(8) * t + dblStElem(9) * t * t + dlt_l * t
            End If
            If EISEI_NAME = "CP6" Then
                l_v = dblStElem(8) * t + dblStElem(9) * t * t + dlt_l * t * 5.2
            End If
        End If
        ' FO-69 and FO-70 get a factor of 1.4 at any inclination.
        If EISEI_NAME = "FO-69" Or EISEI_NAME = "FO-70" Then
            l_v = dblStElem(8) * t + dblStElem(9) * t * t + dlt_l * t * 1.4
        End If
        ' A table entry replaces any earlier factor. For the ISS and FO names a zero table value
        ' leaves the previous result in place; for all other names even a zero is applied.
        For j = 0 To sat_hosei_cnt - 1
            If EISEI_NAME = sat_hosei_name(j) Then

                If EISEI_NAME = "ISS" Or EISEI_NAME = "ISSDG" Or EISEI_NAME = "ISSTR" Or EISEI_NAME = "FO-69" Or EISEI_NAME = "FO-70" Then
                    If sat_hosei_value(j) = 0 Then
                    Else
                        l_v = dblStElem(8) * t + dblStElem(9) * t * t + dlt_l * t * sat_hosei_value(j)
                    End If
                Else
                    l_v = dblStElem(8) * t + dblStElem(9) * t * t + dlt_l * t * sat_hosei_value(j)
                End If
            End If
        Next j

        ' The drift term and inclination are shown on the extrn form only for the selected
        ' satellite.
        If SEL_EISEI = EISEI_NAME Then
            Global.ixdevik.My.Forms.extrn.Label21.Text = Str(dlt_l)
            Global.ixdevik.My.Forms.extrn.Label24.Text = Str(dlt_l * 12)
            Global.ixdevik.My.Forms.extrn.Label23.Text = CStr(dblStElem(3))
            Global.ixdevik.My.Forms.extrn.Label26.Text = "t=" & Str(t)
        End If
    End Sub

End Module
