' Works out satellite passes for one observer. kyori_keisan propagates the selected satellite's
' stored elements to a time and returns its straight-line range in km. kasi_jikan steps svdate
' through 1440 one-minute slots of a day, running kidou_keisan and then kasi_tbl_set for each
' slot; kasi_tbl_set paints one column of the visibility strip and calls tbl_set to store azimuth,
' elevation and mean anomaly. time_list_set then scans those tables into AOS / maximum-elevation /
' LOS rows of List1 through aos_set and eos_set. Everything shares svdate, dblEel, dblEaz, l and
' per-row tables indexed by satellite row 0–6 and minute 1–1440.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    Private Sub kyori_keisan(ByRef EISEI_NAME As String, ByRef KYORI As Double)

        Dim dblJD As Double
        Dim dblJD3 As Double

        Dim dblY As Double
        Dim dblT As Double
        Dim dblut As Double
        Dim dblgst As Double

        '位置計算
        Call eisei_sel(EISEI_NAME) '衛星選択sub

        ' Semi-major axis in km from mean motion in revolutions per day (Kepler's third law); for
        ' example, 1.0027 rev/day gives about 42164 km.
        dblA = 42241.09773 / (dblStElem(8) ^ (2.0# / 3.0#))
        ' Ellipsoid radius in metres and squared eccentricity; the observer position below is
        ' therefore in metres until divided by 1000.
        dbe_hannkei = 6377397.155
        dblE2 = 0.006674372230614

        Dim xko As Double
        Dim yko As Double
        Dim zko As Double

        Dim xka As Double
        Dim yka As Double
        Dim zka As Double

        Dim dblB_ido As Double
        Dim dblL_keido As Double

        Dim Nb As Double

        Dim dblakasa As Double
        Dim aosunn_X As Double
        Dim aosunn_Y As Double
        Dim aosunn_Z As Double

        dblL_keido = mkeido * 2 * dblpi / 360
        dblB_ido = mido * 2 * dblpi / 360
        dblakasa = mtakasa

        ' Prime-vertical radius of curvature at the observer's latitude, used in the standard
        ' geodetic-to-Earth-centred conversion.
        Nb = (dbe_hannkei) / ((1 - dblE2 * (Math.Sin(dblB_ido) ^ 2)) ^ (1 / 2))
        xko = (Nb + dblakasa) * Math.Cos(dblB_ido) * Math.Cos(dblL_keido)
        yko = (Nb + dblakasa) * Math.Cos(dblB_ido) * Math.Sin(dblL_keido)
        zko = ((Nb * (1 - dblE2) + dblakasa) * (Math.Sin(dblB_ido)))

        ' Fixed metre offsets added to each axis move the observer's Earth-centred coordinates to
        ' another datum; these values are what the range uses.
        aosunn_X = xko - 136
        aosunn_Y = yko + 521
        aosunn_Z = zko + 681

        Dim tt2 As Double
        ' MJD of 1 January of the element-set year; the epoch day from dblStElem(2) is added
        ' later.
        YMD2MJD(CShort(dblStElem(1)), 1, 1, tt2) '年月日を修正ユリウス日へ変換
        dblJD = tt2 + 0

        Dim svdatestr_equa2 As String '時差保存用
        ' When now_time_sw is 1, svdate is reloaded from the clock and shifted by STRJISA hours;
        ' otherwise the caller's svdate (for example a stepped minute) is used unchanged.
        If now_time_sw = 1 Then
            svdate = Now
            day_up()
            hour12_up()
            KASOKU_up()
            remove_time()
            svdatestr_equa2 = DateAdd(DateInterval.Hour, -9, svdate)
            svdate = DateAdd(DateInterval.Hour, CDbl(STRJISA), svdate)
        End If
        cvtdate = svdate.ToOADate
        ' OLE dates count days from 1899-12-30, which is MJD 15018, so adding 15018 turns svdate
        ' into an MJD with the time of day as the fraction.
        cvtdate = cvtdate + 15018

        tt2 = cvtdate
        dblJD3 = tt2 - Int(tt2)
        ' Julian centuries from MJD 15019.5; the next line is the sidereal-time polynomial in
        ' seconds, scaled to a fraction of a day.
        dblT = (Int(tt2) - 15019.5) / 36525
        dblut = (23925.836 + 8640184.542 * dblT + 0.0929 * dblT ^ 2) / 86400
        dblut = dblut - Int(dblut)

        ' Adds the elapsed fraction of the day at the sidereal rate (1.00273791 sidereal days per
        ' solar day) and converts to degrees; for example, ut 0 and a 0.25 day fraction give
        ' 0.2506845 day, 21659.1 s, then 90.25°.
        dblgst = dblut + dblJD3 + dblJD3 * 0.00273791
        dblgst = (dblgst - Int(dblgst)) * 86400
        dblgst = (dblgst * 15 / 3600)

        dblJD = dblJD + dblStElem(2)
        ' Days since the element epoch; the +1 undoes the day-of-year counting from 1 on 1
        ' January, because dblJD already includes that day number.
        t = ((tt2 - dblJD) + 1)

        Dim dbl_a As Double
        Dim dblW As Double
        l = dblStElem(8) * t + dblStElem(9) * t * t
        Call l_hosei(SEL_EISEI, l)
        ' For these two names the value is rebuilt with an extra linear term, so any change
        ' l_hosei made to l is replaced.
        If SEL_EISEI = "ISS" Or SEL_EISEI = "ISSDG" Then
            l = dblStElem(8) * t + dblStElem(9) * t * t + 0.017495 * t
        End If

        'NO-44 ドップラーが大きいので、補正
        If EISEI_NAME = "NO-44" Then
            l = dblStElem(8) * t + dblStElem(9) * t * t + -0.005 * t
        End If
        dblW = dblStElem(3) / 180 * dblpi
        dbl_a = dblStElem(7)
        ' Fractional revolution in degrees plus the epoch mean anomaly gives the current mean
        ' anomaly in degrees. It may exceed 360, which the sine and cosine below tolerate.
        l = ((l - Int(l)) * 360) + dblStElem(7)
        dblE = dblStElem(5)
        dblmk = l / 180 * dblpi
        Dim Ee As Double
        Dim i1 As Double
        Dim tanh As Double
        Dim dblMue As Double
        ' Solves Kepler's equation E = M + e·sin E by fixed-point iteration until two iterates
        ' differ by at most 1e-12 rad; this converges for eccentricities below 1.
        Ee = dblmk + dblE * Math.Sin(dblmk)
L32890:
        i1 = dblmk + dblE * Math.Sin(Ee)

        If Math.Abs(Ee - i1) > (0.000000000001) Then
            Ee = i1
            GoTo L32890
        End If

        ' True anomaly from the eccentric anomaly. Atan only covers ±90°, so a negative
        ' denominator adds π, and negative results are wrapped into 0–2π.
        tanh = ((1 - dblE ^ 2) ^ (1 / 2)) * Math.Sin(i1) / (Math.Cos(i1) - dblE)
        dblMue = Math.Atan(tanh)
        If (Math.Cos(i1) - dblE) < 0 Then
            dblMue = dblMue + dblpi
        End If
        If dblMue < 0 Then
            dblMue = (2 * dblpi) + dblMue
        End If

        ' Orbital radius in km and the satellite's position in the orbit plane, with x toward
        ' perigee.
        dblRk = dblA * (1 - dblE * Math.Cos(i1))
        dblXk = dblRk * Math.Cos(dblMue)
        dblYk = dblRk * Math.Sin(dblMue)

        Dim dblI As Double
        Dim dblQ As Double
        dblI = (dblStElem(4) / 180 * dblpi)
        dblQ = (dblStElem(6) / 180 * dblpi)

        dblW = dblStElem(3) / 180 * dblpi

        Call para_hosei(dblI, dblQ, dblW, t)

        Dim Xi As Double
        Dim Yi As Double
        Dim Zi As Double
        ' Rotates the orbit-plane point into inertial axes. dblW takes the place of the
        ' inclination, dblI the node angle and dblQ the perigee angle in the standard three-angle
        ' rotation.
        Xi = dblXk * (Math.Cos(dblI) * Math.Cos(dblQ) - Math.Sin(dblI) * Math.Cos(dblW) * Math.Sin(dblQ)) - dblYk * (Math.Cos(dblI) * Math.Sin(dblQ) + Math.Sin(dblI) * Math.Cos(dblW) * Math.Cos(dblQ))
        Yi = dblXk * (Math.Sin(dblI) * Math.Cos(dblQ) + Math.Cos(dblI) * Math.Cos(dblW) * Math.Sin(dblQ)) - dblYk * (Math.Sin(dblI) * Math.Sin(dblQ) - Math.Cos(dblI) * Math.Cos(dblW) * Math.Cos(dblQ))
        Zi = dblXk * Math.Sin(dblW) * Math.Sin(dblQ) + dblYk * Math.Sin(dblW) * Math.Cos(dblQ)

        dblgst = dblgst * dblpi / 180
        ' Rotates by Greenwich sidereal time, giving Earth-fixed axes that rotate with the ground.
        Xka = Xi * Math.Cos(dblgst) + Yi * Math.Sin(dblgst)
        Yka = -Xi * Math.Sin(dblgst) + Yi * Math.Cos(dblgst)
        Zka = Zi

        ' Any runtime error from here on shows a "cannot compute" message and leaves KYORI
        ' unchanged.
        On Error GoTo I_OLG

        dblpi = 4 * Math.Atan(1)
        Dim sakid As Double
        sakid = dblpi / 180 '1度
        Dim hendo As Double
        hendo = 180 / dblpi '1ラジアン
        Dim hannkei_km As Double
        hannkei_km = dbe_hannkei / 1000

        ' e_koudo turns the Earth-fixed vector into latitude and longitude in degrees plus a
        ' height. Adding the radius in km re-forms a spherical Earth-centred position in km.
        Call e_koudo(Xka, Yka, Zka, dblEido, dblEkeido, dbletakasa)
        dblEido = dblEido * sakid
        dblEkeido = dblEkeido * sakid

        dbletakasa = dbletakasa + hannkei_km
        Dim XEi As Double
        Dim YEi As Double
        Dim ZEi As Double
        XEi = dbletakasa * Math.Cos(dblEido) * Math.Cos(dblEkeido)
        YEi = dbletakasa * Math.Cos(dblEido) * Math.Sin(dblEkeido)
        ZEi = dbletakasa * Math.Sin(dblEido)

        Dim rakuro_takasa As Double
        Dim rakuro_keido As Double
        Dim rakuro_ido As Double

        rakuro_takasa = hannkei_km
        rakuro_ido = dblB_ido
        rakuro_keido = dblL_keido

        Dim X_TAKA As Double
        Dim Y_TAKA As Double
        Dim Z_TAKA As Double
        X_TAKA = rakuro_takasa * Math.Cos(rakuro_ido) * Math.Cos(rakuro_keido)
        Y_TAKA = rakuro_takasa * Math.Cos(rakuro_ido) * Math.Sin(rakuro_keido)
        Z_TAKA = rakuro_takasa * Math.Sin(rakuro_ido)

        ' The spherical observer values above are replaced by the datum-shifted ellipsoidal
        ' position converted to km, so these values set the range.
        X_TAKA = aosunn_X / 1000
        Y_TAKA = aosunn_Y / 1000
        Z_TAKA = aosunn_Z / 1000

        Dim dblX As Double
        Dim dblZ As Double
        dblX = XEi - X_TAKA
        dblY = YEi - Y_TAKA
        dblZ = ZEi - Z_TAKA

        Dim dblc7 As Double
        ' Euclidean distance in km between satellite and observer.
        dblc7 = ((dblX ^ 2.0#) + (dblY ^ 2.0#) + (dblZ ^ 2.0#)) ^ 0.5

        KYORI = dblc7
        Exit Sub

I_OLG:  MsgBox("計算不能！")

    End Sub
    Private Sub kasi_jikan(ByRef EISEI_NAME As String)

        Dim i As Short
        ' Applies any pending refresh of the pass list before the checks that can skip
        ' recomputation.
        If time_list_sw = 1 Then
            time_list_set(SEL_EISEI)
            time_list_sw = 0
        End If
        If kasi_jikan_sw = 1 Then
            Exit Sub
        End If

        If EISEI_NAME = "" Then
            Exit Sub
        End If
        ' If the satellite group has not changed, only the graph is redrawn from existing data and
        ' the 1440-minute recomputation is skipped.
        If group_chg_sw = 0 Then
            kasi_graph_set(EISEI_NAME)
            Exit Sub
        End If


        ' Cleared for the loop; in kyori_keisan this flag set to 1 makes svdate reload from the
        ' clock, which would undo the minute stepping.
        now_time_sw = 0
        svdate = Now
        day_up()
        KASOKU_up()
        remove_time()
        Dim dblNow_time As Double
        dblNow_time = svdate.ToOADate
        ' Truncates to local midnight; with SHIFT_SW = 1 the day window starts at noon instead.
        dblNow_time = Int(dblNow_time)
        If SHIFT_SW = 1 Then
            dblNow_time = dblNow_time + 0.5
        End If
        svdate = Date.FromOADate(dblNow_time)

        svdate = DateAdd(DateInterval.Hour, CDbl(STRJISA), svdate)

        ' One slot per minute over 24 hours; slot i is minute i−1 after the start of the window.
        For i = 1 To 1440
            Call kidou_keisan(EISEI_NAME)
            kasi_tbl_set(EISEI_NAME, i)
            svdate = DateAdd(DateInterval.Minute, 1, svdate)
            time_list_sw = 1
        Next i
        If time_list_sw = 1 Then
            time_list_set(SEL_EISEI)
            time_list_sw = 0
        End If
        If frst_sw = 0 Then
            time_list_set(SEL_EISEI)
            frst_sw = 1
        End If


        ' Returns svdate to the current time and computes the present position so the live display
        ' follows; now_time_sw = 1 restores clock-driven times.
        svdate = Now
        day_up()
        hour12_up()
        KASOKU_up()
        remove_time()
        svdate = DateAdd(DateInterval.Hour, CDbl(STRJISA), svdate)

        Call kidou_keisan(EISEI_NAME)
        now_time_sw = 1


    End Sub
	Private Sub time_list_set(ByRef SEL_EISEI As String)
		Dim inx As Short
		' Maps the satellite name to its display row by label text. Unmatched names fall into row
		' 0.
		Select Case SEL_EISEI
			Case Label12.Text
				inx = 0
			Case Label13.Text
				inx = 1
			Case Label14.Text
				inx = 2
			Case Label15.Text
				inx = 3
			Case Label16.Text
				inx = 4
			Case Label60.Text
				inx = 5
			Case Label61.Text
				inx = 6
			Case Else
				inx = 0
		End Select
		Dim rec As String
		Dim kasi_sw As Short
		Dim i As Short
		kasi_sw = 0
		sv_i = 0

        List1.Items.Clear()
        ' Finds each run of visible minutes. The first visible minute calls aos_set, and the first
        ' invisible minute after it calls eos_set. sv_i tracks the minute of highest elevation,
        ' and a pass still visible at minute 1440 is closed there.
        For i = 1 To 1440
            If kasi_tbl(inx, i) = 1 Then
                If kasi_sw = 0 Then
                    Call aos_set(rec, inx, i)
                    kasi_sw = 1
                    If i = 1440 Then
                        Call eos_set(rec, inx, i)
                    Else
                    End If
                Else
                    If i = 1440 Then
                        Call eos_set(rec, inx, i)
                    Else
                        If gyoukaku_tbl(inx, CInt(sv_i)) <= gyoukaku_tbl(inx, i) Then
                            sv_i = i
                        Else
                        End If
                    End If
                End If
            Else
                If kasi_sw = 1 Then
                    Call eos_set(rec, inx, i)
                    kasi_sw = 0
                Else
                End If
            End If
        Next i
        Call jikan_match_list1()
    End Sub

    Private Sub aos_set(ByRef rec As String, ByRef inx As Short, ByRef i As Short)
        Dim hun As Short
        Dim ji As Short
        Dim inx_buffer As Short

        ' sv_i_aos keeps the start for the duration count. sv_i is reset so the maximum-elevation
        ' search begins at this minute.
        sv_i_aos = i

        sv_i = i
        inx_buffer = i
        If i > 0 Then
            inx_buffer = inx_buffer - 1
        End If

        ' Slot i is minute i−1 of the window; for example, i = 75 gives 74 minutes, shown as
        ' 01:14, or 13:14 when SHIFT_SW adds 12 hours with 24-hour wrap.
        aos_tmp_time = inx_buffer

        hun = Int(inx_buffer / 60)
        ji = Int(inx_buffer / 60)
        If ji >= 24 Then
            ji = ji - 24
        End If

        ji = Int(inx_buffer / 60) + (SHIFT_SW * 12)
        If ji >= 24 Then
            ji = ji - 24
        End If

        hun = CShort(inx_buffer - (hun * 60))
        ' Appends AOS time and azimuth in degrees. Mean anomaly is shown on a 0–256 scale, so 180°
        ' shows as 128.0.
        rec = rec & VB6.Format(ji, "00:") & VB6.Format(hun, "00") & "  " & VB6.Format(houi_tbl(inx, i) * 180 / dblpi, "000.0") & "  " & VB6.Format(ma_tbl(inx, i) * 256 / 360, "000.0") & "     "
    End Sub
    Private Sub eos_set(ByRef rec As String, ByRef inx As Short, ByRef i As Short)
        Dim hun As Short
        Dim ji As Short

        ' Unless the pass ran to minute 1440, i steps back to the last visible minute. Because i
        ' is ByRef, the caller's loop counter moves too; its Next returns it to the same invisible
        ' minute, which then does nothing because kasi_sw is 0.
        If i = 1440 Then
        Else
            i = i - 1
        End If

        Dim tmp_rec As String

        tmp_rec = ""
        ji = Int(sv_i / 60)
        ji = Int(sv_i / 60)
        If ji >= 24 Then
            ji = ji - 24
        End If
        ' Maximum-elevation row: clock time of sv_i with the same one-minute offset as AOS, plus
        ' azimuth, elevation in degrees and mean anomaly.
        ji = Int((sv_i - 1) / 60) + (SHIFT_SW * 12)
        If ji >= 24 Then
            ji = ji - 24
        End If
        hun = (sv_i - 1) - (Int((sv_i - 1) / 60) * 60)
        tmp_rec = tmp_rec & VB6.Format(ji, "00:") & VB6.Format(hun, "00") & "  " & VB6.Format(houi_tbl(inx, sv_i) * 180 / dblpi, "000.0") & "  " & VB6.Format(gyoukaku_tbl(inx, sv_i) * 180 / dblpi, "00.0") & "  " & VB6.Format(ma_tbl(inx, sv_i) * 256 / 360, "000.0")


        eos_tmp_time = i

        ji = Int(i / 60)
        ji = Int(i / 60)
        If ji >= 24 Then
            ji = ji - 24
        End If
        ji = Int(i / 60) + (SHIFT_SW * 12)
        If ji >= 24 Then
            ji = ji - 24
        End If
        hun = i - (Int(i / 60) * 60)

        ' Duration counts both end minutes; for example, AOS slot 75 and last visible slot 86 give
        ' 012.
        rec = rec & tmp_rec & "     " & VB6.Format(ji, "00:") & VB6.Format(hun, "00") & "  " & VB6.Format(houi_tbl(inx, i) * 180 / dblpi, "000.0") & "  " & VB6.Format(ma_tbl(inx, i) * 256 / 360, "000.0") & "  " & VB6.Format((i - sv_i_aos) + 1, "000")

        List1.Items.Add(rec)
        rec = ""
        ' The pass's start and end slots are stored under the new item's 1-based position in
        ' List1.
        aos_time(List1.Items.Count) = aos_tmp_time
        eos_time(List1.Items.Count) = eos_tmp_time

    End Sub
    Private Sub kasi_tbl_set(ByRef EISEI_NAME As String, ByRef i As Short)
        Dim g As System.Drawing.Graphics = AutoGraphics(Picture3)
        Dim inx As Short

        Dim x1 As Single
        Dim y1 As Single
        Dim x2 As Single
        Dim y2 As Single
        Dim x11 As Double
        Dim x22 As Double
        Dim y11 As Double
        Dim y12 As Double
        Dim y13 As Double
        ' Layout: a 64-pixel left margin, then one column per minute. Each satellite row is one
        ' seventh of the height, with a bar one twenty-first high starting one twenty-first down;
        ' for example, height 210 puts row 1's bar from 40 to 50.
        x11 = 64
        x22 = Picture3.Width
        y11 = Picture3.Height / 21
        y12 = Picture3.Height / 21
        y13 = Picture3.Height / 7
        x22 = (x22 - x11) / 1440

        Select Case EISEI_NAME
            Case Label12.Text
                inx = 0
            Case Label13.Text
                inx = 1
            Case Label14.Text
                inx = 2
            Case Label15.Text
                inx = 3
            Case Label16.Text
                inx = 4
            Case Label60.Text
                inx = 5
            Case Label61.Text
                inx = 6
            Case Else
                inx = 0
        End Select
        ' For AO-40 with this display option on, ao40_infget is called only while ao40_infget_sw
        ' is 0 and r_cd is 0, so a nonzero r_cd stops further calls.
        If EISEI_NAME = "AO-40" And alon_hyouji_sw = 1 And ao40_infget_sw = 0 And r_cd = 0 Then
            Call ao40_infget(ao40_alat, ao40_alon, r_cd)
        End If

        If EISEI_NAME = "AO-40" And ao40_infget_sw = 1 And r_cd = 0 Then
            Call SQ_ANGLE(ao40_alat, ao40_alon)
            If dblEel >= 0 Then
                ' While visible, minutes whose squint angle lies between 0 and the configured
                ' limit get their own colour. Other visible minutes use the normal foreground
                ' colour, and minutes below the horizon use the background colour.
                If (SQA >= 0 And SQA <= Val(AO40_SQA_VALUE)) Then
                    x1 = x11 + (x22 * (i - 1))
                    y1 = y12 + (inx * y13)
                    x2 = x11 + (x22 * (i - 1))
                    y2 = y12 + (inx * y13) + y11

                    Dim p As New System.Drawing.Pen(ColorTranslator.FromOle(AO40_SQA_IRO))

                    p.Width = x22
                    g.DrawLine(p, x1, y1, x2, y2)
                    p.Dispose()

                Else
                    x1 = x11 + (x22 * (i - 1))
                    y1 = y12 + (inx * y13)
                    x2 = x11 + (x22 * (i - 1))
                    y2 = y12 + (inx * y13) + y11
                    Dim p As New System.Drawing.Pen(ColorTranslator.FromOle(GRP_FOR_IRO))
                    p.Width = x22
                    g.DrawLine(p, x1, y1, x2, y2)
                    p.Dispose()
                End If
            Else
                x1 = x11 + (x22 * (i - 1))
                y1 = y12 + (inx * y13)
                x2 = x11 + (x22 * (i - 1))
                y2 = y12 + (inx * y13) + y11
                Dim p As New System.Drawing.Pen(ColorTranslator.FromOle(GRP_BK_IRO))
                p.Width = x22
                g.DrawLine(p, x1, y1, x2, y2)
                p.Dispose()
            End If

        Else
            If dblEel >= 0 Then
                x1 = x11 + (x22 * (i - 1))
                y1 = y12 + (inx * y13)
                x2 = x11 + (x22 * (i - 1))
                y2 = y12 + (inx * y13) + y11
                Dim p As New System.Drawing.Pen(ColorTranslator.FromOle(GRP_FOR_IRO))
                p.Width = x22
                g.DrawLine(p, x1, y1, x2, y2)
                p.Dispose()
            Else
                x1 = x11 + (x22 * (i - 1))
                y1 = y12 + (inx * y13)
                x2 = x11 + (x22 * (i - 1))
                y2 = y12 + (inx * y13) + y11
                Dim p As New System.Drawing.Pen(ColorTranslator.FromOle(GRP_BK_IRO))
                p.Width = x22
                g.DrawLine(p, x1, y1, x2, y2)
                p.Dispose()
            End If
        End If

        If EISEI_NAME = "AO-40" Then
            If dblEel >= 0 Then
                ' Marks visible AO-40 minutes whose mean anomaly on the 256 scale lies in
                ' ST_MA..ED_MA by repainting the lower half of the bar.
                If (l / 360 * 256) >= ST_MA And (l / 360 * 256) <= ED_MA Then
                    x1 = x11 + (x22 * (i - 1))
                    y1 = y12 + (inx * y13) + (y11 / 2)
                    x2 = x11 + (x22 * (i - 1))
                    y2 = y12 + (inx * y13) + y11
                    Dim p As New System.Drawing.Pen(ColorTranslator.FromOle(AO40_MA_IRO))
                    p.Width = x22
                    g.DrawLine(p, x1, y1, x2, y2)
                    p.Dispose()

                Else
                End If

            End If

        End If
        Call tbl_set(inx, i)
    End Sub
    Private Sub tbl_set(ByRef inx As Short, ByRef i As Short)
        ' Slot 1 clears the whole row first, so callers must fill a row starting at i = 1.
        If i = 1 Then
            Call tbl_clear(inx)
        End If

        houi_tbl(inx, i) = dblEaz
        gyoukaku_tbl(inx, i) = dblEel
        ma_tbl(inx, i) = l

        ' EISEI_NAME here is the one in scope, not a parameter of this method. Rows not written
        ' here keep the −1 set by tbl_clear.
        If EISEI_NAME = "AO-40" And ao40_infget_sw = 1 And r_cd = 0 Then
            SQA_TBL(inx, i) = SQA
        End If
        ' Visible means elevation at or above 0, the horizon; time_list_set reads this flag.
        If dblEel >= 0 Then
            kasi_tbl(inx, i) = 1
        Else
            kasi_tbl(inx, i) = 0
        End If
    End Sub
    Private Sub tbl_clear(ByRef inx As Short)
        Dim i As Short
        For i = 1 To 1440
            kasi_tbl(inx, i) = 0
            houi_tbl(inx, i) = 0
            gyoukaku_tbl(inx, i) = 0
            ma_tbl(inx, i) = 0
            ' −1 marks a minute with no squint value, as valid angles tested in kasi_tbl_set are 0
            ' or more.
            SQA_TBL(inx, i) = -1
        Next i
    End Sub
End Class
