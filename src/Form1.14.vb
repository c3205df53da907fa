' Draws the satellite displays on the form's picture boxes: a one-day visibility bar chart per
' satellite, a ground track on two map boxes with a matching dot on a polar sky plot, and grid
' lines with scale labels for the maps and two other forms. kiseki drives the track by stepping
' the shared time svdate, calling kidou_keisan for that time and then kiseki_irotuke to plot the
' result. kiseki_irotuke in turn calls reda_disp for the sky plot. The plot routines take no
' position arguments; they read the shared values sveido, svekeido, dblEel, dblEaz and
' SIN_KINTENKAKU, so each plot must follow a kidou_keisan call for the wanted time.
Option Strict Off
Option Explicit On

Imports System.Math
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form1
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Paints one satellite's row of a 1440-slot timeline (one slot per minute) on Picture3,
    ''' drawing a slot only where kasi_tbl is 1; AO-40 slots are also coloured by SQA_TBL and
    ''' ma_tbl.
    ''' </summary>
    Private Sub kasi_graph_set(ByRef EISEI_NAME As String)

        'v138 システム時刻非依存に伴う変更30/06/14

        Dim g As Graphics = AutoGraphics(Picture3)
        Dim X1 As Single
        Dim Y1 As Single
        Dim X2 As Single
        Dim Y2 As Single
        Dim i As Short
        Dim ID As Short

        Dim top_start As Double
        Dim suushi_hei As Double
        Dim x1_16 As Double
        Dim y1_16 As Double
        Dim x2_16 As Double
        Dim y2_16 As Double

        Dim kasi_pafo2 As Pen
        Dim kasou_pafo2 As Pen
        Dim ao40_sqa_pafo As Pen
        Dim ao40_ma_pafo As Pen

        ' Bars start 64 units in from the left edge. Each row is Height/21 tall and offset
        ' Height/21 from the top of its band, and bands are Height/7 apart. Example: Height 210
        ' puts row ID 2 from 10+2*30=70 to 80.
        top_start = 64
        x1_16 = Picture3.Width
        y2_16 = Picture3.Height / 21
        y1_16 = Picture3.Height / 21
        suushi_hei = Picture3.Height / 7

        ' Width of one minute slot; example: Width 1504 gives (1504-64)/1440 = 1 per slot.
        x2_16 = ((x1_16 - top_start) / 1440)

        ' The row comes from which label shows the given name; a name matching no label is drawn
        ' on row 0.
        Select Case EISEI_NAME
            Case Label12.Text
                ID = 0
            Case Label13.Text
                ID = 1
            Case Label14.Text
                ID = 2
            Case Label15.Text
                ID = 3
            Case Label16.Text
                ID = 4
            Case Label60.Text
                ID = 5
            Case Label61.Text
                ID = 6
            Case Else
                ID = 0
        End Select

        For i = 1 To 1440
            ' Each slot is a vertical line of pen width x2_16, so adjacent visible minutes merge
            ' into a solid bar.
            If kasi_tbl(ID, i) = 1 Then
                If EISEI_NAME = "AO-40" Then
                    ' For AO-40, slots whose SQA_TBL value lies between 0 and Val(AO40_SQA_VALUE)
                    ' get the AO40_SQA_IRO colour; other visible slots use the normal GRP_FOR_IRO
                    ' colour.
                    If SQA_TBL(ID, i) >= 0 And SQA_TBL(ID, i) <= Val(AO40_SQA_VALUE) Then
                        X1 = top_start + x2_16 * (i - 1)
                        Y1 = y1_16 + ID * suushi_hei
                        X2 = top_start + x2_16 * (i - 1)
                        Y2 = y1_16 + ID * suushi_hei + y2_16

                        ao40_sqa_pafo = _
                        New Pen(System.Drawing.ColorTranslator.FromOle(AO40_SQA_IRO))
                        ao40_sqa_pafo.Width = x2_16
                        g.DrawLine(ao40_sqa_pafo, X1, Y1, X2, Y2)

                        ao40_sqa_pafo.Dispose()
                    Else
                        X1 = top_start + x2_16 * (i - 1)
                        Y1 = y1_16 + ID * suushi_hei
                        X2 = top_start + x2_16 * (i - 1)
                        Y2 = y1_16 + ID * suushi_hei + y2_16

                        kasou_pafo2 = _
                        New Pen(System.Drawing.ColorTranslator.FromOle(GRP_FOR_IRO))
                        kasou_pafo2.Width = x2_16
                        g.DrawLine(kasou_pafo2, X1, Y1, X2, Y2)

                        kasou_pafo2.Dispose()
                    End If
                Else
                    X1 = top_start + x2_16 * (i - 1)
                    Y1 = y1_16 + ID * suushi_hei
                    X2 = top_start + x2_16 * (i - 1)
                    Y2 = y1_16 + ID * suushi_hei + y2_16

                    kasi_pafo2 = _
                    New Pen(System.Drawing.ColorTranslator.FromOle(GRP_FOR_IRO))
                    kasi_pafo2.Width = x2_16
                    g.DrawLine(kasi_pafo2, X1, Y1, X2, Y2)

                    kasi_pafo2.Dispose()

                End If
            Else
            End If
            ' Second pass for AO-40: it overdraws only the lower half of the bar, so both colour
            ' tests can show in one slot.
            If EISEI_NAME = "AO-40" Then
                If kasi_tbl(ID, i) = 1 Then
                    ' ma_tbl is rescaled from 0–360 to 0–256 before the ST_MA/ED_MA range test;
                    ' example: 180 becomes 128.
                    If ma_tbl(ID, i) / 360 * 256 >= ST_MA And ma_tbl(ID, i) / 360 * 256 <= ED_MA Then
                        X1 = top_start + x2_16 * (i - 1)
                        Y1 = y1_16 + ID * suushi_hei + y2_16 / 2
                        X2 = top_start + x2_16 * (i - 1)
                        Y2 = y1_16 + ID * suushi_hei + y2_16
                        ao40_ma_pafo = _
                        New Pen(System.Drawing.ColorTranslator.FromOle(AO40_MA_IRO))
                        ao40_ma_pafo.Width = x2_16
                        g.DrawLine(ao40_ma_pafo, X1, Y1, X2, Y2)

                        ao40_ma_pafo.Dispose()
                    Else

                    End If
                Else

                End If
            End If

        Next i
    End Sub

    ''' <summary>
    ''' Plots a short track around the current time, then, for the selected satellite, one or more
    ''' further cycles ahead, and finally recomputes the position at the current time. Nothing
    ''' happens for an empty name.
    ''' </summary>
    Private Sub kiseki(ByRef EISEI_NAME As String, ByRef iro As Double)
        Dim BK_KAISUU As Short
        Dim bk_kintenkaku As Double
        Dim ZZZ As Short

        'ここは衛星名犬得ないから戻ってます。
        If EISEI_NAME = "" Then Exit Sub


        ' Now_time_sw stays 0 while svdate is moved away from the current time and is set back to
        ' 1 at the end.
        Now_time_sw = 0

        svdate = Now

        Call day_up()  '日付チェック サブルーチン
        Call hour12_up()
        Call KASOKU_up()
        Call remove_time()
        svdate = DateAdd(DateInterval.Hour, CDbl(STRJISA), svdate)
        ' The start time is the current time shifted by STRJISA hours and then 10 minutes earlier.
        svdate = DateAdd(DateInterval.Minute, -10, svdate)




        ' Sixty-one steps of 10 seconds: the first point is 9 min 50 s before the shifted time and
        ' the last is 10 s after it.
        For ZZZ = 0 To 60
            svdate = DateAdd(DateInterval.Second, 10, svdate)

            Call kidou_keisan(EISEI_NAME)
            Call kiseki_irotuke(iro)

        Next ZZZ
        ' svdate is rebuilt from Now with the same call order and hour shift, so the forward track
        ' begins at the current shifted time.
        svdate = Now

        Call day_up()  '日付チェック サブルーチン
        Call hour12_up()
        Call KASOKU_up()
        Call remove_time()


        svdate = DateAdd(DateInterval.Hour, CDbl(STRJISA), svdate)

        ' The forward track is drawn only for SEL_EISEI. It is skipped only when both
        ' kiseki_hyouji_sw and BYOUGA_KAISUU are 0.
        If EISEI_NAME = SEL_EISEI And Not (kiseki_hyouji_sw = 0 And BYOUGA_KAISUU = 0) Then

            ' No kidou_keisan has run since the loop, so the reference value is SIN_KINTENKAKU
            ' from the last point, 10 s after the current time.
            bk_kintenkaku = SIN_KINTENKAKU

            Call kidou_byouga(EISEI_NAME, iro, bk_kintenkaku)

            ' The total is BYOUGA_KAISUU calls of kidou_byouga when kiseki_hyouji_sw is 0 and
            ' BYOUGA_KAISUU+1 otherwise; with BYOUGA_KAISUU 0 and the switch set, only the first
            ' call runs.
            If kiseki_hyouji_sw = 0 Then
                For BK_KAISUU = 1 To BYOUGA_KAISUU - 1
                    Call kidou_byouga(EISEI_NAME, iro, bk_kintenkaku)
                Next BK_KAISUU
            Else
                For BK_KAISUU = 1 To BYOUGA_KAISUU
                    Call kidou_byouga(EISEI_NAME, iro, bk_kintenkaku)
                Next BK_KAISUU
            End If
        End If

        ' The last step resets svdate and recomputes the orbit, so the shared position values
        ' describe the current time again rather than the end of the drawn track.
        svdate = Now

        Call day_up()  '日付チェック サブルーチン
        Call hour12_up()
        Call KASOKU_up()
        Call remove_time()


        svdate = DateAdd(DateInterval.Hour, CDbl(STRJISA), svdate)

        Call kidou_keisan(EISEI_NAME)

        Now_time_sw = 1

    End Sub
    ''' <summary>
    ''' Advances svdate in 2-minute steps, computing and plotting each point, until SIN_KINTENKAKU
    ''' has run once around its 0–360 range back to the reference value. Because svdate is shared,
    ''' each call continues where the last one stopped.
    ''' </summary>
    Private Sub kidou_byouga(ByRef EISEI_NAME As String, ByRef iro As Double, ByRef bk_kintenkaku As Double)

        ' Case for a start between 10 and 350: first wait for the value to wrap below 10, then run
        ' until it climbs back to the start. Example: from 200, go past 360 to below 10, then on
        ' up to 200.
        If bk_kintenkaku > 10 And bk_kintenkaku < 350 Then
            Do Until SIN_KINTENKAKU < 10
                svdate = DateAdd(DateInterval.Minute, 2, svdate)
                Call kidou_keisan(EISEI_NAME)
                Call kiseki_irotuke(iro)
            Loop

            Do Until SIN_KINTENKAKU >= bk_kintenkaku
                svdate = DateAdd(DateInterval.Minute, 2, svdate)
                Call kidou_keisan(EISEI_NAME)
                Call kiseki_irotuke(iro)
            Loop
        ElseIf bk_kintenkaku >= 0 And bk_kintenkaku <= 10 Then
            Do Until SIN_KINTENKAKU > 180
                svdate = DateAdd(DateInterval.Minute, 2, svdate)
                Call kidou_keisan(EISEI_NAME)
                Call kiseki_irotuke(iro)
            Loop
            Do Until SIN_KINTENKAKU < 10
                svdate = DateAdd(DateInterval.Minute, 2, svdate)
                Call kidou_keisan(EISEI_NAME)
                Call kiseki_irotuke(iro)
            Loop
        Else
            Do Until SIN_KINTENKAKU < 180
                svdate = DateAdd(DateInterval.Minute, 2, svdate)
                Call kidou_keisan(EISEI_NAME)
                Call kiseki_irotuke(iro)
            Loop
            Do Until SIN_KINTENKAKU > 350
                svdate = DateAdd(DateInterval.Minute, 2, svdate)
                Call kidou_keisan(EISEI_NAME)
                Call kiseki_irotuke(iro)
            Loop
        End If
    End Sub
    ''' <summary>
    ''' Places one dot for the current position on Picture2 and on Form14.Picture2, then on the sky
    ''' plot.
    ''' </summary>
    Private Sub kiseki_irotuke(ByRef iro As Double)

        Dim X As Single
        Dim Y As Single
        Dim X1 As Double
        Dim X2 As Double


        Dim g As Graphics = AutoGraphics(Picture2)
        Dim g2 As Graphics = AutoGraphics(Form14.Picture2)

        ' Latitude-like value doubled (divided by 30, times 60), so ±90 becomes ±180 in map units.
        X2 = (sveido / 30) * 60

        ' The map is 720 units wide (360 doubled). In mode "1" negative longitudes wrap by +360,
        ' so 0 sits at the left edge.
        If START_TIZU = "1" Then
            If svekeido < 0 Then
                X1 = (360 + svekeido) / 30 * 60
            Else
                X1 = svekeido / 30 * 60
            End If
        Else
            'ISSモード
            If svekeido < -20 Then
                ' ISS mode shifts the map 20 degrees: -20 lands at 0, 0 lands at 40, and -21 wraps
                ' to (380-21)*2 = 718.
                X1 = (380 + svekeido) / 30 * 60
            Else
                X1 = (svekeido / 30 * 60 + 40)
            End If
        End If
        ' Both branches equal 180 - X2, so the top is +90 and the bottom -90; example: sveido 45
        ' gives Y 90 before scaling.
        If X2 >= 0 Then
            Y = (180 - X2) * p2alty
        Else
            Y = (X2 * -1 + 180) * p2alty
        End If
        ' p2altx and p2alty scale the 720 x 360 map units to Picture2; Form14's box is scaled from
        ' its own size below.
        X = X1 * p2altx

        Dim kiseki_pafo As SolidBrush

        kiseki_pafo = New SolidBrush(System.Drawing.ColorTranslator.FromOle(iro))

        ' The dot size is kiseki_dot/10 and the dot's top-left corner sits at the point.
        g.FillEllipse(kiseki_pafo, X, Y, kiseki_dot / 10, kiseki_dot / 10)

        If X2 >= 0 Then
            Y = (180 - X2) * Form14.Picture2.Height / 360
        Else
            Y = (X2 * -1 + 180) * Form14.Picture2.Height / 360
        End If
        X = X1 * Form14.Picture2.Width / 720
        ' The same brush paints both maps and is released only after the second dot.
        g2.FillEllipse(kiseki_pafo, X, Y, kiseki_dot / 10, kiseki_dot / 10)
        kiseki_pafo.Dispose()

        Call reda_disp(iro)

    End Sub

    ''' <summary>
    ''' Polar sky plot on Picture4: the centre is straight up, the rim is the horizon, and north is
    ''' up with east to the right. Angles dblEel and dblEaz are in radians.
    ''' </summary>
    Private Sub reda_disp(ByRef iro As Double)

        Dim g As Graphics = AutoGraphics(Picture4)
        Dim reda_pafo As SolidBrush

        Dim P As Double
        Dim CENTER_X As Double
        Dim CENTER_Y As Double
        Dim X As Single
        Dim Y As Single

        Dim h As Double

        ' h is pi, used to turn radians into degrees; below-horizon points are not drawn.
        h = 4 * Atan(1)
        '△　負の時には地平面を越えており、直接波の受信対象外
        If dblEel * 180 / h < 0 Then Exit Sub


        CENTER_X = Picture4.Width / 2
        CENTER_Y = Picture4.Height / 2
        ' Radius grows linearly as elevation falls: (90 - elevation)/90 of half the width;
        ' example: 30 degrees gives 2/3 of the radius.
        h = 4 * Atan(1)
        ''仰角計算に縮尺を反映させた距離を求める
        P = (90 - dblEel * 180 / h) / 90 * (Picture4.Width / 2)

        ' Every azimuth branch computes the same Sin/Cos position, so the azimuth alone places the
        ' dot; subtracting 2 centres the 4-unit dot.
        If dblEaz * 180 / h >= 0 And dblEaz * 180 / h < 90 Then
            X = CENTER_X + P * Sin(dblEaz) - 4 / 2
            Y = CENTER_Y - P * Cos(dblEaz) - 4 / 2
            reda_pafo = New SolidBrush(System.Drawing.ColorTranslator.FromOle(iro))
            g.FillEllipse(reda_pafo, X, Y, 4, 4)
            reda_pafo.Dispose()
        ElseIf dblEaz * 180 / h > 90 And dblEaz * 180 / h <= 180 Then
            X = CENTER_X + P * Sin(dblEaz) - 4 / 2
            Y = CENTER_Y - P * Cos(dblEaz) - 4 / 2
            reda_pafo = New SolidBrush(System.Drawing.ColorTranslator.FromOle(iro))
            g.FillEllipse(reda_pafo, X, Y, 4, 4)
            reda_pafo.Dispose()
        ElseIf dblEaz * 180 / h > 180 And dblEaz * 180 / h <= 270 Then
            X = CENTER_X + P * Sin(dblEaz) - 4 / 2
            Y = CENTER_Y - P * Cos(dblEaz) - 4 / 2
            reda_pafo = New SolidBrush(System.Drawing.ColorTranslator.FromOle(iro))
            g.FillEllipse(reda_pafo, X, Y, 4, 4)
            reda_pafo.Dispose()
        Else
            X = CENTER_X + P * Sin(dblEaz) - 4 / 2
            Y = CENTER_Y - P * Cos(dblEaz) - 4 / 2
            reda_pafo = New SolidBrush(System.Drawing.ColorTranslator.FromOle(iro))
            g.FillEllipse(reda_pafo, X, Y, 4, 4)
            reda_pafo.Dispose()
        End If


    End Sub

    ''' <summary>
    ''' Draws white grids on both track maps and lime grids with red degree labels on
    ''' Form12.Picture1 and Form13.Picture1.
    ''' </summary>
    Private Sub keisen()

        Dim i As Short

        Dim gg As Graphics = AutoGraphics(Picture2)
        Dim g2 As Graphics = AutoGraphics(Form12.Picture1)
        Dim g3 As Graphics = AutoGraphics(Form13.Picture1)
        Dim g4 As Graphics = AutoGraphics(Form14.Picture2)


        Dim X As Single
        Dim Y As Single
        Dim X2 As Single
        Dim Y2 As Single

        Dim KEI_PEN As Pen

        ' One white pen of width 1 serves both map grids and is disposed after them.
        KEI_PEN = New Pen(Color.FromArgb(255, 255, 255))

        '横線描画

        For i = 1 To 5
            KEI_PEN.Width = 1

            ' Five horizontal lines split each map into sixths of its height.
            X = 0
            Y = i * Picture2.Height / 6
            X2 = Picture2.Width
            Y2 = i * Picture2.Height / 6

            gg.DrawLine(KEI_PEN, X, Y, X2, Y2)
            '20040120
            X = 0
            Y = i * Form14.Picture2.Height / 6
            X2 = Form14.Picture2.Width
            Y2 = i * Form14.Picture2.Height / 6

            g4.DrawLine(KEI_PEN, X, Y, X2, Y2)
        Next i
        '縦線描画


        If START_TIZU = "1" Then
            ' Mode "1" splits the width into twelfths with 11 inner lines.
            For i = 1 To 11
                KEI_PEN.Width = 1

                X = i * Picture2.Width / 12
                Y = 0
                X2 = i * Picture2.Width / 12
                Y2 = Picture2.Height

                gg.DrawLine(KEI_PEN, X, Y, X2, Y2)
                '20040120
                X = i * Form14.Picture2.Width / 12
                Y = 0
                X2 = i * Form14.Picture2.Width / 12
                Y2 = Form14.Picture2.Height

                g4.DrawLine(KEI_PEN, X, Y, X2, Y2)
            Next i
        Else
            'ISSモード
            KEI_PEN.Width = 1

            ' ISS mode offsets the lines by Width/18, which matches the 40-unit shift in
            ' kiseki_irotuke (40 of 720). It also draws an edge line at x=0, on Picture2 only.
            X = 0
            Y = 0
            X2 = 0
            Y2 = Picture2.Height

            gg.DrawLine(KEI_PEN, X, Y, X2, Y2)

            For i = 0 To 11
                KEI_PEN.Width = 1

                X = i * Picture2.Width / 12 + Picture2.Width / 18
                Y = 0
                X2 = i * Picture2.Width / 12 + Picture2.Width / 18
                Y2 = Picture2.Height

                gg.DrawLine(KEI_PEN, X, Y, X2, Y2)
                '20040120
                X = i * Form14.Picture2.Width / 12 + Form14.Picture2.Width / 18
                Y = 0
                X2 = i * Form14.Picture2.Width / 12 + Form14.Picture2.Width / 18
                Y2 = Form14.Picture2.Height

                g4.DrawLine(KEI_PEN, X, Y, X2, Y2)

            Next i

        End If
        KEI_PEN.Dispose()

        Dim hyo_Pen As Pen
        '数字表示をする
        If F12_SIZE_SW = 0 Then
            ' When F12_SIZE_SW is 0, Form12 uses 5 lines at sixths stepping 5 degrees; otherwise
            ' it uses 8 lines at ninths stepping 10 degrees.
            For i = 1 To 5
                hyo_Pen = New Pen(Color.Lime)
                hyo_Pen.Width = 1
                X = i * Form12.Picture1.Width / 6
                Y = 0
                X2 = i * Form12.Picture1.Width / 6
                Y2 = Form12.Picture1.Height
                g2.DrawLine(hyo_Pen, X, Y, X2, Y2)
                hyo_Pen.Dispose()
                Dim F As Font = New System.Drawing.Font("ＭＳ 明朝", 9, FontStyle.Regular)
                Dim BR As SolidBrush = New System.Drawing.SolidBrush(Color.Red)

                X = (i * Form12.Picture1.Width) / 6
                Y = 0
                ' Labels count up from the left value; example: Form12_Picture1_Left_keido 130
                ' gives 135 through 155.
                Dim keido As Single = Form12_Picture1_Left_keido + i * 5
                g2.DrawString((VB6.Format(Str(keido), "##")), F, BR, X, Y)
                F.Dispose()
                BR.Dispose()


            Next i

            For i = 1 To 5

                hyo_Pen = New Pen(Color.Lime)
                hyo_Pen.Width = 1
                X = 0
                Y = i * Form12.Picture1.Height / 6
                X2 = Form12.Picture1.Width
                Y2 = i * Form12.Picture1.Height / 6
                g2.DrawLine(hyo_Pen, X, Y, X2, Y2)
                hyo_Pen.Dispose()
                Dim F As Font = New System.Drawing.Font("ＭＳ 明朝", 9, FontStyle.Regular)
                Dim BR As SolidBrush = New System.Drawing.SolidBrush(Color.Red)

                X = 0
                Y = i * Form12.Picture1.Height / 6
                ' Latitude labels count down from the top value, so values fall as the lines go
                ' down.
                Dim ido As Single = Form12_Picture1_Top_ido - i * 5

                g2.DrawString((VB6.Format(Str(ido), "##")), F, BR, X, Y)
                F.Dispose()
                BR.Dispose()
            Next
        Else
            For i = 1 To 8

                hyo_Pen = New Pen(Color.Lime)
                hyo_Pen.Width = 1
                X = i * Form12.Picture1.Width / 9
                Y = 0
                X2 = i * Form12.Picture1.Width / 9
                Y2 = Form12.Picture1.Height
                g2.DrawLine(hyo_Pen, X, Y, X2, Y2)
                hyo_Pen.Dispose()
                Dim F As Font = New System.Drawing.Font("ＭＳ 明朝", 9, FontStyle.Regular)
                Dim BR As SolidBrush = New System.Drawing.SolidBrush(Color.Red)

                X = (i * Form12.Picture1.Width) / 9
                Y = 0
                Dim keido As Single = Form12_Picture1_Left_keido + i * 10
                g2.DrawString((VB6.Format(Str(keido), "##")), F, BR, X, Y)
                F.Dispose()
                BR.Dispose()


            Next
            For i = 1 To 8

                hyo_Pen = New Pen(Color.Lime)
                hyo_Pen.Width = 1
                '緯度は軸の方向が上下左右、逆なために、Width->Heightxになっている
                X = 0
                Y = i * Form12.Picture1.Height / 9
                X2 = Form12.Picture1.Width
                Y2 = i * Form12.Picture1.Height / 9
                g2.DrawLine(hyo_Pen, X, Y, X2, Y2)
                hyo_Pen.Dispose()
                Dim F As Font = New System.Drawing.Font("ＭＳ 明朝", 9, FontStyle.Regular)
                Dim BR As SolidBrush = New System.Drawing.SolidBrush(Color.Red)

                X = 0
                Y = i * Form12.Picture1.Height / 9
                Dim ido As Single = Form12_Picture1_Top_ido - i * 10

                g2.DrawString((VB6.Format(Str(ido), "##")), F, BR, X, Y)
                F.Dispose()
                BR.Dispose()
            Next
        End If
        ' Form13 always gets a 5 x 5 grid with 5-step labels based on its own ScaleLeft and
        ' ScaleTop values. A new font and brush are created and disposed for each label.
        For i = 1 To 5
            hyo_Pen = New Pen(Color.Lime)
            hyo_Pen.Width = 1
            X = i * Form13.Picture1.Width / 6
            Y = 0
            X2 = i * Form13.Picture1.Width / 6
            Y2 = Form13.Picture1.Height
            g3.DrawLine(hyo_Pen, X, Y, X2, Y2)
            hyo_Pen.Dispose()
            Dim F As Font = New System.Drawing.Font("ＭＳ 明朝", 9, FontStyle.Regular)
            Dim BR As SolidBrush = New System.Drawing.SolidBrush(Color.Red)

            X = (i * Form13.Picture1.Width) / 6
            Y = 0
            Dim scaleleft As Single = Form13_Picture1_ScaleLeft + i * 5
            g3.DrawString((VB6.Format(Str(scaleleft), "##")), F, BR, X, Y)
            F.Dispose()
            BR.Dispose()
        Next

        For i = 1 To 5

            hyo_Pen = New Pen(Color.Lime)
            hyo_Pen.Width = 1
            X = 0
            Y = i * Form13.Picture1.Height / 6
            X2 = Form13.Picture1.Width
            Y2 = i * Form13.Picture1.Height / 6
            g3.DrawLine(hyo_Pen, X, Y, X2, Y2)
            hyo_Pen.Dispose()
            Dim F As Font = New System.Drawing.Font("ＭＳ 明朝", 9, FontStyle.Regular)
            Dim BR As SolidBrush = New System.Drawing.SolidBrush(Color.Red)

            X = 0
            Y = i * Form13.Picture1.Height / 6
            Dim scaletop As Single = Form13_Picture1_ScaleTop - i * 5
            g3.DrawString((VB6.Format(Str(scaletop), "##")), F, BR, X, Y)
            F.Dispose()
            BR.Dispose()
        Next

    End Sub

End Class
