' Evaluates periodic series to give the sun's longitude and distance and Mars's longitude,
' latitude and distance for a time argument. It also tests whether a star table entry lies near a
' point. Each position routine sums table rows of amplitude times sin or cos(phase + rate·t) in
' degrees and adds secular terms. It then folds longitudes into [0, 360) and turns a summed
' base-10 logarithm into a distance. Both routines set the shared dblpi before use and return
' results through ByRef arguments. The two check routines differ only in which pair of star
' coordinate tables they read.
Option Strict Off
Option Explicit On
Module Module2
    Public kasei_return_time As Date
    Public kasei_return_time_up As Date
    Public kasei_return_time_sw As Short


    '太陽位置の計算
    Sub taiyou_pos(ByRef t_ka As Double, ByRef su_koukei As Double, ByRef su_kyori As Double)

        Dim ri_sisuu As Double
        Dim PAI_sisuu As Double
        Dim i As Short
        Dim Tbl_LH As Object
        Dim Tbl_PAI As Object
        Dim kakudo As Double
        Dim kakudo2 As Double

        ' Each row is {amplitude, phase in degrees, rate in degrees per unit of t_ka}; the 18 rows
        ' match the 0 To 17 loop below, so adding a row means widening that bound.
        Tbl_LH = New Object() {
            New Object() {0.02, 353.06, 719.981},
            New Object() {-0.0048, 248.64, -19.341},
            New Object() {0.002, 285, 329.64},
            New Object() {0.0018, 334.2, -4452.67},
            New Object() {0.0018, 293.7, -0.2},
            New Object() {0.0015, 242.4, 450.37},
            New Object() {0.0013, 211.1, 225.18},
            New Object() {0.0008, 208, 659.29},
            New Object() {0.0007, 53.5, 90.38},
            New Object() {0.0007, 12.1, -30.35},
            New Object() {0.0006, 239.1, 337.18},
            New Object() {0.0005, 10.1, -1.5},
            New Object() {0.0005, 99.1, -22.81},
            New Object() {0.0004, 264.8, 315.56},
            New Object() {0.0004, 233.8, 299.3},
            New Object() {-0.0004, 198.1, 720.02},
            New Object() {0.0003, 349.6, 1079.97},
            New Object() {0.0003, 241.2, -44.43}}

        ' Rows use the same {amplitude, phase, rate} layout but feed a cosine sum for the
        ' logarithm of distance; the loop bound 3 matches the four rows.
        Tbl_PAI = New Object() {
            New Object() {-0.000091, 353.1, 719.98},
            New Object() {0.000013, 205.8, 4452.67},
            New Object() {0.000007, 62, 450.4},
            New Object() {0.000007, 105, 329.6}}

        ' dblpi is assigned here rather than relied on, so every degree-to-radian conversion below
        ' uses π from 4·atan(1).
        dblpi = 4 * Math.Atan(1)
        ' Mean longitude plus the main periodic correction; at t_ka = 0 this is 279.036 +
        ' 1.9159·sin(356.531°) ≈ 279.036 − 0.116 ≈ 278.92.
        kakudo = 279.036 + 360.00769 * t_ka + (1.9159 - 0.00005 * t_ka) * Math.Sin((356.531 + 359.991 * t_ka) * dblpi / 180)


        ' ri_sisuu starts at 0 as a fresh local Double, so the sum holds only this call's terms.
        For i = 0 To 17
            kakudo2 = Tbl_LH(i)(1) + Tbl_LH(i)(2) * t_ka

            ri_sisuu = ri_sisuu + Tbl_LH(i)(0) * Math.Sin(kakudo2 * dblpi / 180)
        Next i

        ' The small table terms, the main term and a 0.0057 constant together form the unreduced
        ' longitude.
        ri_sisuu = ri_sisuu + kakudo + 0.0057
        su_koukei = ri_sisuu

TAI_GEN1101:

        ' Folding by whole turns handles any size of input, for example −10 becomes 350 and 725
        ' becomes 5 after two passes.
        If su_koukei < 0 Then
            su_koukei = su_koukei + 360
            GoTo TAI_GEN1101
        End If

TAI_GEN1102:
        If su_koukei >= 360 Then
            su_koukei = su_koukei - 360
            GoTo TAI_GEN1102
        End If

        ' Base of the log-distance series; with every term near zero the distance comes out close
        ' to 10^0 = 1.
        kakudo = (-0.007261 + 0.0000002 * t_ka) * Math.Cos((356.53 + 359.991 * t_ka) * dblpi / 180) + 0.00003

        For i = 0 To 3
            kakudo2 = Tbl_PAI(i)(1) + Tbl_PAI(i)(2) * t_ka

            PAI_sisuu = PAI_sisuu + Tbl_PAI(i)(0) * Math.Cos(kakudo2 * dblpi / 180)
        Next i

        PAI_sisuu = PAI_sisuu + kakudo
        ' For example, a summed exponent of −0.007 gives 10^−0.007 ≈ 0.984.
        su_kyori = 10 ^ PAI_sisuu

    End Sub


    '火星位置の計算
    Sub KASEI_POS(ByRef ka_t As Double, ByRef kaKOUKEI As Double, ByRef kaKOUUI As Double, ByRef kakyori As Double)
        Dim ri_sisuu As Double '距離
        Dim koui_sisuu As Double
        Dim bigen As Double
        Dim i As Integer
        Dim kakudo As Double
        Dim Tbl_LHR As Object
        Dim Tbl_LB1 As Object
        Dim Tbl_PA As Object
        Dim bigen_sisuu As Double
        Dim kakudo2 As Double
        Dim kakudo_sub As Double
        Dim aa5 As Double

        ' Two small longitude terms, summed into koui_sisuu separately from the larger series in
        ' bigen.
        Tbl_LHR = New Object() {
            New Object() {-0.0048, 248.6, -19.34},
            New Object() {-0.0004, 198, 720.0}}

        ' The 26 rows drive the 0 To 25 loop; several rows share their phase and rate with Tbl_PA,
        ' so those arguments recur in the distance series.
        Tbl_LB1 = New Object() {
            New Object() {0.6225, 187.54, 382.797},
            New Object() {0.0503, 101.31, 574.196},
            New Object() {0.0146, 62.31, 0.198},
            New Object() {0.0071, 71.8, 161.05},
            New Object() {0.0061, 230.2, 130.71},
            New Object() {0.0046, 15.1, 765.59},
            New Object() {0.0045, 147.5, 322.11},
            New Object() {0.0039, 279.3, -22.81},
            New Object() {0.0024, 207.7, 168.59},
            New Object() {0.002, 140.1, 145.78},
            New Object() {0.0018, 224.7, 10.98},
            New Object() {0.0014, 221.8, -45.62},
            New Object() {0.001, 91.4, -30.34},
            New Object() {0.0009, 268, 100.4},
            New Object() {0.0009, 343, 352.5},
            New Object() {0.0007, 71, 123},
            New Object() {0.0007, 203, 291.8},
            New Object() {0.0006, 62, 513.5},
            New Object() {0.0005, 289, 957},
            New Object() {0.0005, 13, 167},
            New Object() {0.0004, 318, -60.7},
            New Object() {0.0004, 318, 179.2},
            New Object() {0.0004, 85, 8.9},
            New Object() {0.0004, 57, 483.2},
            New Object() {0.0004, 7, -214.2},
            New Object() {0.0003, 1, 100.2}}

        Tbl_PA = New Object() {
            New Object() {-0.002825, 187.54, 382.797},
            New Object() {-0.000249, 101.31, 574.196},
            New Object() {-0.000024, 15.1, 765.59},
            New Object() {0.000023, 251.7, 161.05},
            New Object() {0.000022, 327.6, 322.11},
            New Object() {0.000017, 50.2, 130.71},
            New Object() {0.000007, 27, 168.6},
            New Object() {0.000006, 320, 145.8}}

        dblpi = 4 * Math.Atan(1)
        ' Largest single correction, added to bigen only after the table loop finishes.
        kakudo2 = (10.6886 + 0.0001 * ka_t) * Math.Sin((273.768 + 191.399 * ka_t) * dblpi / 180)

        For i = 0 To 25
            kakudo_sub = Tbl_LB1(i)(1) + Tbl_LB1(i)(2) * ka_t
            bigen = bigen + Tbl_LB1(i)(0) * Math.Sin(kakudo_sub * dblpi / 180)
        Next i

        bigen = bigen + kakudo2
        ' aa5 depends on twice the completed bigen, so it must follow the loop and the addition
        ' above.
        aa5 = -0.0149 * Math.Sin((40.01 + 382.819 * ka_t + 2 * bigen) * dblpi / 180)

        For i = 0 To 1
            kakudo_sub = Tbl_LHR(i)(1) + Tbl_LHR(i)(2) * ka_t
            koui_sisuu = koui_sisuu + Tbl_LHR(i)(0) * Math.Sin(kakudo_sub * dblpi / 180)
        Next i

        ' Mean longitude 249.3542 + 191.41696·t plus the small terms and aa5.
        koui_sisuu = koui_sisuu + aa5 + 249.3542 + 191.41696 * ka_t

        ' Longitude is the mean part plus the full correction bigen, then folded into [0, 360) by
        ' the two loops below.
        kakudo = koui_sisuu + bigen
        kaKOUKEI = kakudo

KOUKEI11:
        If kaKOUKEI < 0 Then
            kaKOUKEI = kaKOUKEI + 360
            GoTo KOUKEI11
        End If

KOUKEI12:
        If kaKOUKEI >= 360 Then
            kaKOUKEI = kaKOUKEI - 360
            GoTo KOUKEI12
        End If

        ' The latitude argument reuses bigen, so this must run after bigen is final.
        kakudo2 = 200 + 191.409 * ka_t + bigen

        bigen_sisuu = 0.03227 * Math.Sin(kakudo2 * dblpi / 180)
        ' The sine is capped at ±0.03227, so the latitude stays within about ±1.85°. The result is
        ' multiplied by 180/dblpi, so ArcSin's output is treated as radians.
        kaKOUUI = Module1.ArcSin(bigen_sisuu) * 180 / dblpi

        For i = 0 To 7
            kakudo2 = Tbl_PA(i)(1) + Tbl_PA(i)(2) * ka_t

            ri_sisuu = ri_sisuu + Tbl_PA(i)(0) * Math.Cos(kakudo2 * dblpi / 180)
        Next i

        ' Mean log distance 0.183844 minus its main cosine term; alone it gives 10^0.183844 ≈
        ' 1.527.
        kakudo2 = -(0.040421 + 0.00000039 * ka_t) * Math.Cos((273.768 + 191.399 * ka_t) * dblpi / 180) + 0.183844
        ri_sisuu = ri_sisuu + kakudo2
        kakyori = 10 ^ ri_sisuu
    End Sub

    ''' <summary>
    ''' Tests entry i of TBL_star_XX12/TBL_star_YY12 against a box reaching 5 units on each side of
    ''' (X, Y).
    ''' </summary>
    Public Sub star_tbl_pic1_check(ByRef i As Short, ByRef hit_sw As Short, ByRef X As Single, ByRef Y As Single)
        Dim XE, XS, YE, YS As Single


        XE = X + 5
        ' The left edge is clamped to 0 only when X − 5 falls below 0 (START_TIZU "1") or below
        ' −20 (otherwise). In the second case a left edge between −20 and 0 is kept as is.
        If START_TIZU = "1" Then
            If X - 5 < 0 Then
                XS = 0
            Else
                XS = X - 5
            End If
        Else
            If X - 5 < -20 Then
                XS = 0
            Else
                XS = X - 5
            End If
        End If

        ' hit_sw counts matching axes: 1 for an x match or a y match alone, 2 only when both lie
        ' inside the box.
        hit_sw = 0
        If XE >= TBL_star_XX12(i) And XS <= TBL_star_XX12(i) Then
            hit_sw = 1
        End If

        YE = Y + 5
        ' The lower y edge never goes below −180, for example Y = −178 gives YS = −180, not −183.
        If Y - 5 < -180 Then
            YS = -180
        Else
            YS = Y - 5
        End If
        If YE >= TBL_star_YY12(i) And YS <= TBL_star_YY12(i) Then
            hit_sw = hit_sw + 1
        End If

    End Sub
    ''' <summary>
    ''' Same box test and clamping as star_tbl_pic1_check, but reading TBL_star_XX and TBL_star_YY.
    ''' </summary>
    Sub star_tbl_pic2_check(ByRef i As Short, ByRef hit_sw As Short, ByRef X As Single, ByRef Y As Single)
        Dim XE, XS, YE, YS As Single

        XE = X + 5

        If START_TIZU = "1" Then
            If X - 5 < 0 Then
                XS = 0
            Else
                XS = X - 5
            End If
        Else
            If X - 5 < -20 Then
                XS = 0
            Else
                XS = X - 5
            End If
        End If

        hit_sw = 0
        If XE >= TBL_star_XX(i) And XS <= TBL_star_XX(i) Then
            hit_sw = 1
        End If

        YE = Y + 5

        If Y - 5 < -180 Then
            YS = -180
        Else
            YS = Y - 5
        End If

        If YE >= TBL_star_YY(i) And YS <= TBL_star_YY(i) Then
            hit_sw = hit_sw + 1
        End If

    End Sub

End Module
