' Draws the satellite tracking screens for one refresh cycle. eisei_grp_proc clears the picture
' boxes on this form and on Form12, Form13 and Form14. It then runs the same calculate, track and
' display calls for each of the seven satellites in the current EISEI_TBL row. For the satellite
' named in SEL_EISEI it also calls kidou_disp, which sketches that orbit on Picture1 and, for
' AO-40, uses keplar_calc to turn the pass's start and end mean anomalies into an arc. Afterwards
' star_disp draws the KASEI, SUN and MOON markers and star_return_sound updates a countdown label,
' with values passed through shared module-level fields such as dblA, dblE, SEL_EISEI and many
' switch flags.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System
Imports System.Threading
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Channels
Imports System.Runtime.Remoting.Channels.Tcp
Imports IpcService

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
#Region "フィールド"
#Region "★打ち上げシミュレート"
#End Region
#End Region
#Region "★打ち上げシミュレート"
    ''' <summary>
    ''' Sketches on Picture1 the orbit whose elements are held in the shared dblA, dblE, dblXk,
    ''' dblYk and dblRk. It draws the axes, the Earth disc, the orbit ellipse with the Earth at one
    ''' focus and the satellite dot. For AO-40 it also draws an arc of the pass and the
    ''' apogee/perigee direction lines. Each length in km is divided by POINT_SCALE to get pixels,
    ''' and A1_X, A1_Y is the Earth centre on screen.
    ''' </summary>
    Private Sub kidou_disp()
        Dim DRAW0 As Graphics = AutoGraphics(Picture1)

        Dim A1_X As Double
        Dim A1_Y As Double
        Dim kakudo_st2_ed As Double

        Dim kakudo_ed2_st As Double

        ' The default is 100 km per pixel. Orbits with dblA above 10000 or 30000 get coarser
        ' scales and a centre shifted right, leaving room for the apogee, which the ellipse below
        ' places on the left.
        Dim POINT_SCALE As Double = 100.0#
        Dim kyoku_s_x, kyoku_s_y, kyoku_e_x, kyoku_e_y As Single
        Dim kyoku_sx As Double

        '表示する画面の拡大率を決める
        If dblA > 30000 Then
            POINT_SCALE = 400.0#
            A1_X = Picture1.Width * 5 / 6
            A1_Y = Picture1.Height / 2
        ElseIf dblA > 10000 Then
            POINT_SCALE = 350.0#
            A1_X = Picture1.Width * 11 / 15
            A1_Y = Picture1.Height / 2
        Else
            A1_X = Picture1.Width / 2
            A1_Y = Picture1.Height / 2
        End If

        '静止軌道は特殊。下の軌道や低軌道に影響がでるため。少し縮小
        If ((dblA > 30000) And (dblE < 0.2)) Then
            POINT_SCALE = 500.0#
            A1_X = Picture1.Width / 2
            A1_Y = Picture1.Height / 2
        End If

        Dim irX As Single
        Dim irY As Single

        Dim TIKY_R As Double        '地球の半径(赤道半径）
        Dim SCALE_ST_X As Double
        Dim SCALE_ST_Y As Double
        Dim SCALE_R As Double

        Dim lX As Single
        Dim lY As Single

        TIKY_R = 6377.397155000001          '2007.05.06

        ' The satellite offset is scaled the same way as the orbit. Further down the x offset is
        ' added to A1_X and the y offset subtracted from A1_Y, because screen y grows downward.
        SCALE_ST_X = dblXk / POINT_SCALE
        SCALE_ST_Y = dblYk / POINT_SCALE

        SCALE_R = dblRk / POINT_SCALE
        '中心座標を決める

        irX = A1_X
        irY = A1_Y

        ' Val turns the stored colour setting into an OLE colour number. The two labels get the
        ' same back colour so they blend into the picture.
        Picture1.BackColor = System.Drawing.ColorTranslator.FromOle(Val(KIDOU_BACK_COLOR))
        Label1.BackColor = System.Drawing.ColorTranslator.FromOle(Val(KIDOU_BACK_COLOR))   '2017.01.04点追加
        Label2.BackColor = System.Drawing.ColorTranslator.FromOle(Val(KIDOU_BACK_COLOR))  '2017.01.04点追加

        ''軸表示
        ''緯線、経線の表示****************************

        Dim pen255 As New System.Drawing.Pen(System.Drawing.Color.FromArgb(255, 255, 255))
        pen255.Width = 1
        DRAW0.DrawLine(pen255, irX, 0, irX, Picture1.Height)
        pen255.Dispose()

        Dim pen As New System.Drawing.Pen(System.Drawing.Color.FromArgb(0, 255, 0))
        pen.Width = 1    '線の太さ設定
        DRAW0.DrawLine(pen, 0, irY, Picture1.Width, irY)
        pen.Dispose()

        Dim s1k As Single
        Dim s1pk As Single
        Dim s1lpk As Single

        '赤道直径の計算
        s1k = (2 * TIKY_R / POINT_SCALE)

        ' The Earth disc has diameter 2*TIKY_R/POINT_SCALE, about 127.5 px at scale 100, and its
        ' box is moved back by half that so it centres on A1_X, A1_Y.
        lX = A1_X - (s1k / 2)
        lY = A1_Y - (s1k / 2)

        '地球の表示 2007.04.30
        Dim Brush102 As New System.Drawing.SolidBrush(System.Drawing.ColorTranslator.FromOle(KIDOU_TIKYUU_COLOR))
        DRAW0.FillEllipse(Brush102, lX, lY, s1k, s1k)
        Brush102.Dispose()

        '衛星の範囲表示 2019.12.24
        s1pk = dblA * (1 + dblE) / POINT_SCALE
        ' s1pk is the far distance a(1+e) and s1lpk the semi-minor axis a*sqrt(1-e^2), both in
        ' pixels. Putting the left edge s1pk left of A1_X places the right focus on the Earth, so
        ' the near point a(1-e) lies to the right. For example, a 36000 and e 0.7 at scale 400
        ' give s1pk 153, s1lpk about 64.3 and width 180, so the ellipse spans 153 px left to 27 px
        ' right of the Earth centre.
        s1lpk = dblA * ((1 - dblE ^ 2) ^ 0.5) / POINT_SCALE
        s1k = ((2 * dblA) / POINT_SCALE)

        lX = A1_X - s1pk
        lY = A1_Y - s1lpk


        Dim pen4 As New System.Drawing.Pen(System.Drawing.Color.FromArgb(255, 255, 255))
        pen4.Width = 1    '線の太さ設定
        ' The width is 2a and the height 2b. lX and lY stay as this ellipse's box so that DrawArc
        ' below traces the same ellipse.
        DRAW0.DrawEllipse(pen4, lX, lY, s1k, s1lpk * 2)
        pen4.Dispose()
        '非円軌道に沿う始点、終点

        Dim sta_x As Single
        Dim sta_y As Single
        ' The arc is drawn only for AO-40 and only when both ST_MA and ED_MA are zero or more; a
        ' negative value skips it.
        If ((SEL_EISEI = "AO-40") And (ST_MA >= 0) And (ED_MA >= 0)) Then
            '非円軌道の場合対応
            Call keplar_calc(ST_MA, ED_MA, kakudo_st2_ed, kakudo_ed2_st)
            '軌道に沿った線。
            Dim stapen As New System.Drawing.Pen(System.Drawing.Color.Lime)
            stapen.Width = 2    '線の太さ設定
            ' keplar_calc returns eccentric anomalies in radians, turned into degrees here. Angle
            ' 0 is the right end of the ellipse, the near side of the orbit.
            sta_x = -kakudo_st2_ed * 180.0# / dblpi
            sta_y = -(kakudo_ed2_st - kakudo_st2_ed) * 180.0# / dblpi
            ' When the end anomaly is below the start, the pass wraps past zero and the negated
            ' difference comes out positive. For example, a start of 300° and an end of 30° give
            ' 270, and subtracting 360 turns this into the -90 sweep that crosses zero.
            If sta_y > 0 Then sta_y = sta_y - 360.0#
            ' DrawArc takes a start angle and a sweep in degrees, measured clockwise from the x
            ' axis. The orbit runs anticlockwise on the screen (y is negated), so both are negated.
            DRAW0.DrawArc(stapen, lX, lY, s1k, s1lpk * 2, sta_x, sta_y)
            stapen.Dispose()

        End If

        ' The satellite dot is 4 px wide, centred on the scaled position relative to the Earth
        ' centre.
        s1k = 4
        lX = SCALE_ST_X + (A1_X) - (s1k / 2)
        lY = -SCALE_ST_Y + (A1_Y) - (s1k / 2)
        Dim BrushT As New System.Drawing.SolidBrush(System.Drawing.ColorTranslator.FromOle(KIDOU_EISEI_COLOR))
        DRAW0.FillEllipse(BrushT, lX, lY, s1k, s1k)
        BrushT.Dispose()

        ''近地点、遠地点の緯度、経度表示
        If ((SEL_EISEI = "AO-40") And (alon_hyouji_sw = 1) And (r_cd = 0)) Then
            ''遠地点・AO-40の場合
            ''遠地点の座標に線を引く
            Call ao40_infget(ao40_alat, ao40_alon, r_cd)
            ' This block runs only for AO-40 with alon_hyouji_sw 1 and r_cd 0. The labels and
            ' lines use the ao40_alat and ao40_alon values as they stand after ao40_infget runs.
            Label11.Visible = True
            Label44.Visible = True
            Label11.ForeColor = System.Drawing.Color.Red
            ' Val parses the value before VB6.Format rounds it to one decimal, so 12.34 shows as
            ' 12.3.
            Label11.Text = VB6.Format(Val(ao40_alon), "###0.0")

            Label42.Visible = True
            Label43.Visible = True
            Label43.ForeColor = System.Drawing.Color.Yellow
            Label43.Text = VB6.Format(Val(ao40_alat), "###0.0")

            Label46.Visible = True
            Label47.Visible = True

            ' The red line starts at the satellite and leans by ao40_alon in degrees, reaching
            ' 2300 px right and 2300*tan(angle) px up. So 45 gives a line up and to the right, and
            ' 135 (tan -1) gives one going right and down. Exactly 90 avoids the tangent and draws
            ' a vertical line instead; in that branch kyoku_e_x holds the end y coordinate.
            If (Val(ao40_alon) = 90) Then
                kyoku_s_x = SCALE_ST_X + (A1_X)
                kyoku_s_y = -SCALE_ST_Y + (A1_Y)
                kyoku_e_x = -SCALE_ST_Y + (A1_Y) - (2300.0#)    '最初は縦筋が見えない。4バイトと符号により最大値に限界があるため。
                Dim Pen104 As New System.Drawing.Pen(System.Drawing.Color.Red)
                Pen104.Width = 1    '線の太さ設定
                DRAW0.DrawLine(Pen104, kyoku_s_x, kyoku_s_y, kyoku_s_x, kyoku_e_x)
                Pen104.Dispose()
            Else
                kyoku_sx = (2300 * Math.Tan(Val(ao40_alon) * dblpi / 180.0#))
                kyoku_s_x = SCALE_ST_X + (A1_X)
                kyoku_s_y = -SCALE_ST_Y + (A1_Y)
                kyoku_e_x = SCALE_ST_X + (A1_X) + (2300.0#)
                kyoku_e_y = -SCALE_ST_Y + (A1_Y) - kyoku_sx
                Dim Pen103 As New System.Drawing.Pen(System.Drawing.Color.Red)
                Pen103.Width = 1    '線の太さ設定
                DRAW0.DrawLine(Pen103, kyoku_s_x, kyoku_s_y, kyoku_e_x, kyoku_e_y)
                Pen103.Dispose()
            End If

            ''近地点の座標に線を引く
            s1k = 4
            ' The yellow marker sits at the satellite's x but on the horizontal axis A1_Y, not at
            ' the satellite's height. Its line uses ao40_alat the same way as the red one: 2300 px
            ' right, 2300*tan(angle) up, and vertical at exactly 90.
            lX = SCALE_ST_X + (A1_X) - (s1k / 2)
            lY = (A1_Y) - (s1k / 2)
            Dim BrushE0 As New System.Drawing.SolidBrush(System.Drawing.Color.Yellow)
            DRAW0.FillEllipse(BrushE0, lX, lY, s1k, s1k)
            BrushE0.Dispose()

            Dim lpen11 As New System.Drawing.Pen(System.Drawing.Color.Yellow)
            If (Val(ao40_alat) = 90) Then
                kyoku_s_x = SCALE_ST_X + (A1_X)
                kyoku_s_y = (A1_Y)

                kyoku_e_x = SCALE_ST_X + (A1_X)
                kyoku_e_y = (A1_Y) - (2300.0#)
                lpen11.Width = 1    '線の太さ設定
                DRAW0.DrawLine(lpen11, kyoku_s_x, kyoku_s_y, kyoku_e_x, kyoku_e_y)
                lpen11.Dispose()
            Else
                kyoku_sx = (2300 * Math.Tan(Val(ao40_alat) * dblpi / 180.0#))
                kyoku_s_x = SCALE_ST_X + (A1_X)
                kyoku_s_y = (A1_Y)
                kyoku_e_x = SCALE_ST_X + (A1_X) + (2300.0#)
                kyoku_e_y = (A1_Y) - kyoku_sx
                lpen11.Width = 1    '線の太さ設定
                DRAW0.DrawLine(lpen11, kyoku_s_x, kyoku_s_y, kyoku_e_x, kyoku_e_y)
                lpen11.Dispose()
            End If

            ' SQ_ANGLE is called with both angles and the value then read from SQA. That value is
            ' shown with one decimal here and on Form7.
            Call SQ_ANGLE(ao40_alat, ao40_alon)
            Label47.Text = VB6.Format(SQA, "##0.0")
            '追加 2019.11.16
            Form7.Label10.Text = VB6.Format(SQA, "##0.0")

        Else
            ' Every other case hides all six labels, so selecting another satellite or turning the
            ' switch off clears them.
            Label11.Visible = False
            Label42.Visible = False
            Label43.Visible = False
            Label44.Visible = False
            Label46.Visible = False
            Label47.Visible = False
        End If
        Picture1.Refresh()
    End Sub
    ''' <summary>
    ''' Solves Kepler's equation E = M + e*sin(E) for the start and end of the pass, with e taken
    ''' from dblE. The inputs count a full orbit as 256 steps, so 64 means 90°, or pi/2 rad. The
    ''' eccentric anomalies are returned in radians through the ByRef result arguments.
    ''' </summary>
    Private Sub keplar_calc(ByRef ST_MA As Double, ByRef ED_MA As Double, ByRef result_st_ma As Double, ByRef result_ed_ma As Double)

        Dim tmp_lbl1 As Double
        Dim t1 As Double
        Dim t2 As Double
        Dim f14 As Double

        'pi
        f14 = 4.0# * Math.Atan(1.0#)

        t1 = ST_MA * 360 / 256 / 180.0# * f14
        tmp_lbl1 = t1 + dblE * Math.Sin(t1)

        ' Each pass feeds the last estimate back in, and the loop stops once two estimates differ
        ' by at most 1e-12. The first guess M + e*sin(M) is already one step along. With e = 0 the
        ' first step equals the guess, so E comes out equal to M.
        Do
            t2 = t1 + dblE * Math.Sin(tmp_lbl1)
            If Not (Math.Abs(tmp_lbl1 - t2) > 0.000000000001) Then Exit Do
            tmp_lbl1 = t2
        Loop While 1

        result_st_ma = t2

        ' The same steps are run for ED_MA. Both loops share t1, t2 and tmp_lbl1, so result_st_ma
        ' has to be stored before this starts.
        t1 = ED_MA * 360 / 256 / 180.0# * f14
        tmp_lbl1 = t1 + dblE * Math.Sin(t1)

        Do
            t2 = t1 + dblE * Math.Sin(tmp_lbl1)
            If Not (Math.Abs(tmp_lbl1 - t2) > 0.000000000001) Then Exit Do
            tmp_lbl1 = t2
        Loop While 1
        result_ed_ma = t2

    End Sub
    ''' <summary>
    ''' Runs one full cycle for the seven slots of the current group. It clears the pictures,
    ''' redraws the grid and writes the cursor latitude/longitude tags. It then puts every slot
    ''' through the same calls, and finally draws the star markers and speed and handles the return
    ''' timer.
    ''' </summary>
    Private Sub eisei_grp_proc()
        Dim BrushF0 As System.Drawing.SolidBrush
        Dim ss0 As System.Drawing.Font
        Dim A0_X As Single
        Dim A0_Y As Single

        Dim DRAW0 As Graphics = AutoGraphics(Picture2)
        Dim DRAW01 As Graphics = AutoGraphics(Form12.Picture1)
        Dim DRAW04 As Graphics = AutoGraphics(Form14.Picture2)

        ''緯度・経度表示をCLS
        Picture2_Cls()
        Form14_Picture2_Cls()

        Form12_Picture1_Cls()
        Form13_Picture1_Cls()
        Picture1_Cls()
        Picture4_Cls()
        ' keisen runs after all the clears so the grid is drawn over blank boxes.
        Call keisen()       '再表示のため、赤道の緯線、経線のラインをいったん消して再表示する

        'カウントを開始
        If kasi_jikan_sw = 0 Then
            Timer2_Tick(Timer2, New System.EventArgs)
        End If

        'グループ１********************************************
        ss0 = New System.Drawing.Font("ＭＳ 明朝", 9, FontStyle.Regular)
        BrushF0 = New System.Drawing.SolidBrush(System.Drawing.Color.Blue)

        ' Each tag is drawn only when its switch is 1, at an offset from the cursor position saved
        ' for that picture. The font and brush are shared by the three groups and disposed after
        ' the last one.
        If P2_M_UP_SW = 1 Then
            A0_X = SV_CUR_X
            A0_Y = SV_CUR_Y + 20
            Picture2.ForeColor = System.Drawing.Color.Blue
            DRAW0.DrawString(call_sign & ":" & VB6.Format(mido, "緯度：###.00"), ss0, BrushF0, A0_X, A0_Y)
            A0_X = SV_CUR_X + 83
            A0_Y = SV_CUR_Y
            DRAW0.DrawString(VB6.Format(mkeido, "経度：###.00"), ss0, BrushF0, A0_X, A0_Y)
        End If

        'グループ４*****************************************
        If f14_P2_M_UP_SW = 1 Then
            A0_X = f14_SV_CUR_X + 20
            A0_Y = f14_SV_CUR_Y + 10
            DRAW04.DrawString(call_sign & ":" & VB6.Format(mido, "緯度：###.00"), ss0, BrushF0, A0_X, A0_Y)
            A0_X = f14_SV_CUR_X + 55
            A0_Y = f14_SV_CUR_Y
            DRAW04.DrawString(VB6.Format(mkeido, "経度：###.00"), ss0, BrushF0, A0_X, A0_Y)
        End If
        '**********************************************************
        'グループ２******************************************************
        If P1_M_UP_SW = 1 Then
            A0_X = F12_SV_CUR_X + 40
            A0_Y = F12_SV_CUR_Y - 20
            DRAW01.DrawString(call_sign & ":" & VB6.Format(mido, "緯度：###.00"), ss0, BrushF0, A0_X, A0_Y)
            A0_X = F12_SV_CUR_X + 50
            A0_Y = F12_SV_CUR_Y - 10
            DRAW01.DrawString(VB6.Format(mkeido, "経度：###.00"), ss0, BrushF0, A0_X, A0_Y)
        End If
        ss0.Dispose()
        BrushF0.Dispose()

        ' Each slot sets its colour, its name from column 0 to 6 of EISEI_TBL row EISEI_TBL_INX,
        ' and bell_eisei_index. It then calls kidou_keisan, kiseki and disp with the shared
        ' sveido, svekeido and svetakasa, and sets the label colours here and on Form12 and
        ' Form13. kasi_jikan closes each slot.
        iro = E1_IRO
        EISEI_NAME = EISEI_TBL(EISEI_TBL_INX, 0)
        bell_eisei_index = 0
        Call kidou_keisan(EISEI_NAME)

        Call kiseki(EISEI_NAME, iro)

        Call disp(sveido, svekeido, svetakasa, iro, EISEI_NAME)

        Label12.BackColor = System.Drawing.ColorTranslator.FromOle(iro)

        Form12.Label1.BackColor = System.Drawing.ColorTranslator.FromOle(iro)
        Form13.Label1.BackColor = System.Drawing.ColorTranslator.FromOle(iro)
        ' The slot matching SEL_EISEI also keeps its colour in sv_iro, sketches the orbit, and
        ' computes azimuth and elevation for the station at KYOKU_TBL_INX into sv_Adbleaz and
        ' sv_Adbleel. If several slots match, the last match's sv_iro stays.
        If SEL_EISEI = EISEI_TBL(EISEI_TBL_INX, 0) Then
            sv_iro = iro
            Call kidou_disp()

            '方角仰角表示

            Call kidou_keisan_aite(SEL_EISEI, kyoku_keido(KYOKU_TBL_INX), kyoku_ido(KYOKU_TBL_INX), kyoku_kaibatu(KYOKU_TBL_INX), kyoku_jisa(KYOKU_TBL_INX), sv_Adbleaz, sv_Adbleel)

        End If

        Call kasi_jikan(EISEI_NAME)

        iro = E2_IRO
        EISEI_NAME = EISEI_TBL(EISEI_TBL_INX, 1)
        bell_eisei_index = 1

        Call kidou_keisan(EISEI_NAME)

        Call kiseki(EISEI_NAME, iro)

        Call disp(sveido, svekeido, svetakasa, iro, EISEI_NAME)

        Label13.BackColor = System.Drawing.ColorTranslator.FromOle(iro)

        Form12.Label2.BackColor = System.Drawing.ColorTranslator.FromOle(iro)
        Form13.Label2.BackColor = System.Drawing.ColorTranslator.FromOle(iro)

        If SEL_EISEI = EISEI_TBL(EISEI_TBL_INX, 1) Then
            sv_iro = iro
            Call kidou_disp()
            '方角仰角表示

            Call kidou_keisan_aite(SEL_EISEI, kyoku_keido(KYOKU_TBL_INX), kyoku_ido(KYOKU_TBL_INX), kyoku_kaibatu(KYOKU_TBL_INX), kyoku_jisa(KYOKU_TBL_INX), sv_Adbleaz, sv_Adbleel)

        End If

        Call kasi_jikan(EISEI_NAME)

        iro = E3_IRO
        EISEI_NAME = EISEI_TBL(EISEI_TBL_INX, 2)
        bell_eisei_index = 2
        Call kidou_keisan(EISEI_NAME)

        Call kiseki(EISEI_NAME, iro)

        Call disp(sveido, svekeido, svetakasa, iro, EISEI_NAME)

        Label14.BackColor = System.Drawing.ColorTranslator.FromOle(iro)

        Form12.Label3.BackColor = System.Drawing.ColorTranslator.FromOle(iro)
        Form13.Label3.BackColor = System.Drawing.ColorTranslator.FromOle(iro)


        If SEL_EISEI = EISEI_TBL(EISEI_TBL_INX, 2) Then
            sv_iro = iro

            Call kidou_disp()

            Call kidou_keisan_aite(SEL_EISEI, kyoku_keido(KYOKU_TBL_INX), kyoku_ido(KYOKU_TBL_INX), kyoku_kaibatu(KYOKU_TBL_INX), kyoku_jisa(KYOKU_TBL_INX), sv_Adbleaz, sv_Adbleel)

        End If

        Call kasi_jikan(EISEI_NAME)

        iro = E4_IRO
        EISEI_NAME = EISEI_TBL(EISEI_TBL_INX, 3)
        bell_eisei_index = 3
        Call kidou_keisan(EISEI_NAME)

        Call kiseki(EISEI_NAME, iro)

        Label15.BackColor = System.Drawing.ColorTranslator.FromOle(iro)

        Form12.Label4.BackColor = System.Drawing.ColorTranslator.FromOle(iro)
        Form13.Label4.BackColor = System.Drawing.ColorTranslator.FromOle(iro)

        If SEL_EISEI = EISEI_TBL(EISEI_TBL_INX, 3) Then
            sv_iro = iro

            Call kidou_disp()

            Call kidou_keisan_aite(SEL_EISEI, kyoku_keido(KYOKU_TBL_INX), kyoku_ido(KYOKU_TBL_INX), kyoku_kaibatu(KYOKU_TBL_INX), kyoku_jisa(KYOKU_TBL_INX), sv_Adbleaz, sv_Adbleel)

        End If
        ' For this slot and the next one, disp is called after the selected-slot block instead of
        ' straight after kiseki.
        Call disp(sveido, svekeido, svetakasa, iro, EISEI_NAME)

        Call kasi_jikan(EISEI_NAME)


        iro = E5_IRO
        EISEI_NAME = EISEI_TBL(EISEI_TBL_INX, 4)
        bell_eisei_index = 4
        Call kidou_keisan(EISEI_NAME)

        Call kiseki(EISEI_NAME, iro)

        Label16.BackColor = System.Drawing.ColorTranslator.FromOle(iro)

        Form12.Label5.BackColor = System.Drawing.ColorTranslator.FromOle(iro)
        Form13.Label5.BackColor = System.Drawing.ColorTranslator.FromOle(iro)


        If SEL_EISEI = EISEI_TBL(EISEI_TBL_INX, 4) Then
            sv_iro = iro

            Call kidou_disp()

            Call kidou_keisan_aite(SEL_EISEI, kyoku_keido(KYOKU_TBL_INX), kyoku_ido(KYOKU_TBL_INX), kyoku_kaibatu(KYOKU_TBL_INX), kyoku_jisa(KYOKU_TBL_INX), sv_Adbleaz, sv_Adbleel)

        End If
        Call disp(sveido, svekeido, svetakasa, iro, EISEI_NAME)

        Call kasi_jikan(EISEI_NAME)

        iro = E6_IRO
        EISEI_NAME = EISEI_TBL(EISEI_TBL_INX, 5)
        bell_eisei_index = 5
        Call kidou_keisan(EISEI_NAME)

        Call kiseki(EISEI_NAME, iro)

        Call disp(sveido, svekeido, svetakasa, iro, EISEI_NAME)

        Label60.BackColor = System.Drawing.ColorTranslator.FromOle(iro)

        Form12.Label17.BackColor = System.Drawing.ColorTranslator.FromOle(iro)
        Form13.Label8.BackColor = System.Drawing.ColorTranslator.FromOle(iro)

        If SEL_EISEI = EISEI_TBL(EISEI_TBL_INX, 5) Then
            sv_iro = iro

            Call kidou_disp()

            Call kidou_keisan_aite(SEL_EISEI, kyoku_keido(KYOKU_TBL_INX), kyoku_ido(KYOKU_TBL_INX), kyoku_kaibatu(KYOKU_TBL_INX), kyoku_jisa(KYOKU_TBL_INX), sv_Adbleaz, sv_Adbleel)

        End If

        Call kasi_jikan(EISEI_NAME)


        iro = E7_IRO
        EISEI_NAME = EISEI_TBL(EISEI_TBL_INX, 6)
        bell_eisei_index = 6
        Call kidou_keisan(EISEI_NAME)

        Call kiseki(EISEI_NAME, iro)

        Call disp(sveido, svekeido, svetakasa, iro, EISEI_NAME)

        Label61.BackColor = System.Drawing.ColorTranslator.FromOle(iro)

        Form12.Label18.BackColor = System.Drawing.ColorTranslator.FromOle(iro)
        Form13.Label9.BackColor = System.Drawing.ColorTranslator.FromOle(iro)


        If SEL_EISEI = EISEI_TBL(EISEI_TBL_INX, 6) Then
            sv_iro = iro
            Call kidou_disp()

            Call kidou_keisan_aite(SEL_EISEI, kyoku_keido(KYOKU_TBL_INX), kyoku_ido(KYOKU_TBL_INX), kyoku_kaibatu(KYOKU_TBL_INX), kyoku_jisa(KYOKU_TBL_INX), sv_Adbleaz, sv_Adbleel)

        End If

        Call kasi_jikan(EISEI_NAME)

        ' star_disp runs once per cycle after all slots, and E_SOKUDO is given the selected
        ' satellite's name.
        Call star_disp()

        Call E_SOKUDO(SEL_EISEI)

        ' From now on the direct Timer2 call at the top is skipped. group_chg_sw is cleared at the
        ' end of each cycle.
        kasi_jikan_sw = 1 '１回したら表示しない。
        group_chg_sw = 0

        ' sound_sw is copied from Check1 every cycle, before star_return_sound runs.
        If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
            sound_sw = 1
        Else
            sound_sw = 0
        End If

        Call star_return_sound()

        ' Picture1 is not refreshed here because kidou_disp refreshes it itself.
        Picture2.Refresh()
        Picture4.Refresh()
        Picture3.Refresh()
        Form14.Picture2.Refresh()
    End Sub
    'グループ１復帰時刻と音
    Private Sub star_return_sound()
        ' kasei_return_time_sw works as a state: 0 idle, 1 counting down, 2 after the sound. In
        ' state 1 or 2 the label shows the time left to kasei_return_time_up, and once that time
        ' passes the label is cleared and the state returns to 0. Separately, when
        ' kasei_return_time has passed in state 1, the state moves to 2, the label turns red and
        ' sound2.wav plays from the program folder, so the sound plays once per countdown.
        Dim ts As String
        If kasei_return_time_sw = 0 Then
            Label67.ForeColor = System.Drawing.Color.Black
        ElseIf kasei_return_time_sw = 1 Or kasei_return_time_sw = 2 Then
            ' OADate values count days, so the difference is a fraction of a day shown as minutes
            ' and seconds. With 90 seconds left it is 90/86400 day and shows 残り01分30秒.
            Label67.Text = VB6.Format(Date.FromOADate(kasei_return_time_up.ToOADate() - Now.ToOADate()), "残りnn分ss秒")

            If kasei_return_time_up < Now() Then
                Label67.Enabled = False
                Label67.ForeColor = System.Drawing.Color.Black
                Label67.Text = ""
                kasei_return_time_sw = 0
            End If
        End If
        ' This check runs after the reset above. If both times have already passed in the same
        ' call, the state is 0 by now and no sound plays.
        If kasei_return_time < Now() Then
            If kasei_return_time_sw = 1 Then
                kasei_return_time_sw = 2
                Label67.ForeColor = System.Drawing.Color.Red
                ts = My.Application.Info.DirectoryPath & "\sound2.wav"
                Call WavePlay(ts)
            End If
        End If
    End Sub
    'グループ１表示
    Private Sub star_disp()
        ' KASEI, SUN and MOON each follow the same rule. Switch 0 skips everything, 3 runs only
        ' star_irotuke, and any other value also draws the position with star_position_disp.
        If kasei_hyouji_sw = 0 Then
        Else
            Call star_irotuke(kasei_ido, kasei_keido, kasei_takasa, KASEI_IRO, "KASEI")
            If kasei_hyouji_sw = 3 Then       '消し。
            Else
                Call star_position_disp(kasei_ido, kasei_keido, kasei_takasa, KASEI_IRO, "KASEI")
            End If
        End If
        If sun_hyouji_sw = 0 Then
        Else
            Call star_irotuke(sun_ido, sun_keido, sun_takasa, SUN_IRO, "SUN")
            If sun_hyouji_sw = 3 Then       '消し。
            Else
                Call star_position_disp(sun_ido, sun_keido, sun_takasa, SUN_IRO, "SUN")
            End If
        End If
        If moon_hyouji_sw = 0 Then
        Else
            Call star_irotuke(moon_ido, moon_keido, moon_takasa, MOON_IRO, "MOON")
            If moon_hyouji_sw = 3 Then       '消し。
            Else

                Call star_position_disp(moon_ido, moon_keido, moon_takasa, MOON_IRO, "MOON")
            End If
        End If

    End Sub
#End Region

#Region "Windows フォーム デザイナで生成されたコード "
#End Region
End Class
