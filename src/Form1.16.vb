' Plots the current position held in sveido/svekeido as coloured markers on several views: the
' main map (Picture2), the Form14 map, two minimaps on Form12 and Form13, and the polar plot on
' Picture4. eisei_irotuke first turns the position into a 720×360 grid (2 units per degree) and
' stores it in the TBL_* tables at bell_eisei_index. It then scales that grid, or raw degree
' offsets, to each picture box. Finally it calls reda_eisei_disp, which draws the polar plot from
' dblEel/dblEaz and feeds the elevation to sound_check so rise and set sounds fire. The caller
' must set sveido, svekeido, EISEI_NAME, bell_eisei_index and the minimap edge globals before each
' call.
Option Strict Off
Option Explicit On
Imports System.DateTime
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	'---PHASEの設定---ver2.0.0.3
    Private Sub eisei_irotuke(ByRef iro As Double) 'リアルタイム表示時
        '-----衛星の色付けをする
        '------------------------------------------------------------------------
        'プログラム名称       : 衛星の色付けをする
        'モジュール種別       : 一般サブルーチン
        'モジュール名称       : eisei_irotuke()
        '------------------------------------------------------------------------

        Dim xx As Single
        Dim yy As Single
        Dim reda_eisei_ido As Double
        Dim reda_eisei_keido As Double
        Dim map_keido As Double
        Dim myFont As Font
        Dim post As Integer
        Dim g_eisei As Graphics = AutoGraphics(Picture2)
        Dim g_eisei_circle_f13 As Graphics = AutoGraphics(My.Forms.Form13.Picture1)
        Dim g_eisei_circle_f12 As Graphics = AutoGraphics(My.Forms.Form12.Picture1)
        Dim g_eisei_mozi_f14 As Graphics = AutoGraphics(My.Forms.Form14.Picture2)
        ' Degrees become grid units at 2 per degree, so ±90 maps to ±180 and one turn spans 720,
        ' the width used for Form14 below.
        reda_eisei_ido = (sveido / 30) * 60
        ' The unconverted value is kept for the minimap white-dot offsets, which work in degrees
        ' rather than grid units.
        map_keido = svekeido
        REM 前は +360 してるんだ?  -20000704-
        If START_TIZU = "1" Then
            ' When START_TIZU is "1" the grid starts at 0°, so negative values wrap by a full
            ' turn: -30 gives (330/30)*60 = 660.
            If (svekeido < 0) Then
                reda_eisei_keido = ((360 + svekeido) / 30) * 60 '19980702
            Else
                reda_eisei_keido = (svekeido / 30) * 60         ' 2003/02/03
            End If
        Else
            ' Otherwise the grid starts 20° west. Values below -20 wrap by 380 and the rest shift
            ' by 40 units: -30 gives 700, and 10 gives 20+40 = 60.
            If (svekeido < -20) Then
                reda_eisei_keido = ((380 + svekeido) / 30) * 60 '20050829
            Else
                reda_eisei_keido = (svekeido / 30) * 60 + 40   ' 2005/08/29
            End If
        End If
        ' These tables keep the last name and grid position for each index, so other code can read
        ' where each object was drawn.
        TBL_EISEI_NAME(bell_eisei_index) = EISEI_NAME
        TBL_E_XX(bell_eisei_index) = reda_eisei_keido
        TBL_E_YY(bell_eisei_index) = reda_eisei_ido
        ' The row is measured down from the top, with the equator at 180: +90 gives 0 and -90
        ' gives 360. Both branches work out to 180 minus the value.
        If (reda_eisei_ido >= 0) Then
            yy = (180 - reda_eisei_ido) * p2alty
        Else '------------------------ v.19.1 INSERT 
            yy = (reda_eisei_ido * (-1) + 180) * p2alty
        End If
        xx = reda_eisei_keido * p2altx
        Dim shimano As New SolidBrush(Color.Black)
        Dim yoko As Single
        Dim tate As Single
        ' The black 9-pixel disk is drawn first and the 7-pixel colour disk over it, which leaves
        ' a 1-pixel black rim. Swapping the order would hide the colour.
        yoko = xx - 4.5
        tate = yy - 4.5
        '
        g_eisei.FillEllipse(shimano, yoko, tate, 9, 9)
        shimano.Dispose()
        '----色付け
        If (reda_eisei_ido >= 0) Then
            yy = (180 - reda_eisei_ido) * p2alty
        Else '------------------------ v.19.1 INSERT 
            yy = (reda_eisei_ido * (-1) + 180) * p2alty
        End If
        xx = reda_eisei_keido * p2altx
        ' iro carries an OLE colour value, converted here for GDI+. The same value is reused for
        ' every view.
        Dim myBrush As New SolidBrush(System.Drawing.ColorTranslator.FromOle(iro))
        yoko = xx - 3.5
        tate = yy - 3.5
        g_eisei.FillEllipse(myBrush, yoko, tate, 7, 7)
        myBrush.Dispose()

        '----position
        Dim myBrush_f14 As New SolidBrush(System.Drawing.ColorTranslator.FromOle(iro))
        ' The 720×360 grid is scaled to Form14's Picture2 size, so the marker follows that control
        ' when it is resized.
        If (reda_eisei_ido >= 0) Then
            yy = (180 - reda_eisei_ido) * My.Forms.Form14.Picture2.Height / 360 '160307
        Else '------------------------ v.19.1 INSERT 
            yy = (reda_eisei_ido * (-1) + 180) * My.Forms.Form14.Picture2.Height / 360
        End If
        xx = reda_eisei_keido * My.Forms.Form14.Picture2.Width / 720
        yoko = xx - 5.5
        tate = yy - 5.5

        ' This uses the same outline trick as the main map, one size larger: an 11-pixel black
        ' disk under a 9-pixel colour disk.
        g_eisei_mozi_f14.FillEllipse(Brushes.Black, yoko, tate, 11, 11)
        yoko = xx - 4.5
        tate = yy - 4.5

        g_eisei_mozi_f14.FillEllipse(myBrush_f14, yoko, tate, 9, 9)

        myFont = New System.Drawing.Font("ＭＳ 明朝", 11, FontStyle.Bold)
        g_eisei_mozi_f14.DrawString("▼", myFont, myBrush_f14, xx, yy)

        'Form14 地図の裏に出現する白い点の表示

        If EISEI_NAME = "ISS" Or EISEI_NAME = "ISSDG" Then
            ' The offsets of -17 and -10 place the image copied by pic_plus relative to the
            ' marker. The y value uses 180 minus the value directly, which equals the branched
            ' form above.
            Dim pic_x, pic_y As Single
            pic_x = reda_eisei_keido * My.Forms.Form14.Picture2.Width / 720 - 17
            pic_y = (180 - reda_eisei_ido) * My.Forms.Form14.Picture2.Height / 360 - 10
            pic_plus(My.Forms.Form14.Picture1, My.Forms.Form14.Picture2, pic_x, pic_y)
        End If


        'ミニマップの表示/////////////////////////////////////////////////////
        yoko = xx + 7
        ' The name is drawn 7 pixels right of the marker, reusing the bold font made for the ▼
        ' glyph.
        tate = yy
        g_eisei_mozi_f14.DrawString(EISEI_NAME, myFont, Brushes.Red, yoko, tate)


        ' post is the number of degrees the Form12 view spans across its width and height: 30 in
        ' one size mode, 90 in the other.
        If F12_SIZE_SW = 0 Then
            post = 30
        Else
            post = 90
        End If

        ' With a non-negative left edge the x offset is taken directly. For example, edge 100,
        ' value 110, post 30 and width 300 give 10*300/30 = 100 pixels.
        If Form12_Picture1_Left_keido >= 0 Then ' ----ESTがおちるか？	

            xx = ((svekeido - Form12_Picture1_Left_keido) * My.Forms.Form12.Picture1.Width) / post


        Else '----ESTがスタート地点
            ' With a negative left edge, a difference of 360 or more is pulled back by one turn so
            ' the marker stays within a single wrap of the view.
            If svekeido - Form12_Picture1_Left_keido >= 360 Then
                xx = ((svekeido - Form12_Picture1_Left_keido - 360) * My.Forms.Form12.Picture1.Width) / post
            Else
                xx = ((svekeido - Form12_Picture1_Left_keido) * My.Forms.Form12.Picture1.Width) / post
            End If

        End If

        ' The y offset counts down from the top-edge value, so larger values sit higher in the
        ' view.
        yy = ((Form12_Picture1_Top_ido - sveido) * My.Forms.Form12.Picture1.Height) / post

        Dim pic_x12, pic_y12 As Single
        ' Each minimap marker is the ▼ glyph, then an 8-pixel black ring, then a 7-pixel colour
        ' fill centred on the same point.
        g_eisei_circle_f12.DrawString("▼", myFont, myBrush_f14, xx, yy)
        pic_x12 = xx - 4 '------X座標表示枠位置 
        pic_y12 = yy - 4 '------Y座標表示枠位置 
        g_eisei_circle_f12.DrawEllipse(Pens.Black, pic_x12, pic_y12, 8, 8) '19991019
        yoko = xx - 3.5
        tate = yy - 3.5
        g_eisei_circle_f12.FillEllipse(myBrush_f14, yoko, tate, 7, 7)

        'Form12 地図の裏に出現する白い点の表示CTRL_minimap	
        If EISEI_NAME = "ISS" Or EISEI_NAME = "ISSDG" Then
            Dim pic_x, pic_y As Single
            ' The white dot is placed from map_keido and the ScaleLeft/ScaleTop edges, scaled by
            ' F12_H_PIX/F12_V_PIX rather than by Picture1's size, with fixed offsets of -15 and
            ' -10.
            pic_x = ((map_keido - Form12_Picture1_ScaleLeft) * F12_H_PIX) / post - 15
            pic_y = ((Form12_Picture1_ScaleTop - sveido) * F12_V_PIX) / post - 10
            pic_plus(My.Forms.Form12.Picture2, My.Forms.Form12.Picture1, pic_x, pic_y)
        End If
        yoko = xx + 12
        tate = yy
        g_eisei_circle_f12.DrawString(EISEI_NAME, myFont, Brushes.Red, yoko, tate)
        ' The Form12 view is refreshed so the new marks appear now instead of at the next paint.
        My.Forms.Form12.Picture1.Refresh()

        ' Form13 uses the same mapping with a fixed 30° span. The offset from a left edge kept in
        ' 0..360 is taken the short way round: with the edge at 279 (81° W), -75° is 6° in.
        If Form13_Picture1_Left_keido >= 0 Then ' ----ESTがおちるか？	

            xx = (((svekeido - Form13_Picture1_Left_keido + 540) Mod 360 - 180) * My.Forms.Form13.Picture1.Width) / 30

        Else '----ESTがスタート
            ' A negative left edge is handled as for Form12, but the span is fixed at 30 degrees.
            If svekeido - Form13_Picture1_Left_keido >= 360 Then
                xx = ((svekeido - Form13_Picture1_Left_keido - 360) * My.Forms.Form13.Picture1.Width) / 30
            Else
                xx = ((svekeido - Form13_Picture1_Left_keido) * My.Forms.Form13.Picture1.Width) / 30
            End If
        End If

        ' With a 30° span and a height of 300, a point 3° below the top edge lands 30 pixels down.
        yy = ((Form13_Picture1_Top_ido - sveido) * My.Forms.Form13.Picture1.Height) / 30

        Dim pic_x13, pic_y13 As Single
        g_eisei_circle_f13.DrawString("▼", myFont, myBrush_f14, xx, yy)
        pic_x13 = xx - 4 '------X座標表示枠位置 
        pic_y13 = yy - 4 '------Y座標表示枠位置 
        g_eisei_circle_f13.DrawEllipse(Pens.Black, pic_x13, pic_y13, 8, 8)
        yoko = xx - 3.5
        tate = yy - 3.5
        g_eisei_circle_f13.FillEllipse(myBrush_f14, yoko, tate, 7, 7)
        'Form13 地図の裏に出現する白い点の表示CTRL_minimap	
        If EISEI_NAME = "ISS" Or EISEI_NAME = "ISSDG" Then
            Dim pic_x, pic_y As Single
            ' The same white-dot placement as on Form12, using the Form13 scale edges and
            ' F13_H_PIX/F13_V_PIX.
            pic_x = ((map_keido - Form13_Picture1_ScaleLeft) * F13_H_PIX) / 30 - 15
            pic_y = ((Form13_Picture1_ScaleTop - sveido) * F13_V_PIX) / 30 - 10
            pic_plus(My.Forms.Form13.Picture2, My.Forms.Form13.Picture1, pic_x, pic_y)
        End If

        yoko = xx + 12
        tate = yy
        g_eisei_circle_f13.DrawString(EISEI_NAME, myFont, Brushes.Red, yoko, tate)
        My.Forms.Form13.Picture1.Refresh()

        ' The brush and font are released only here, after both minimaps have finished using them.
        myBrush_f14.Dispose()
        myFont.Dispose()
        '-----------2003 8 
        Call reda_eisei_disp(iro)
        Call sun_moon_disp()
    End Sub
    ''' <summary>
    ''' Draws the polar grid on Picture4, runs the elevation checks, and plots a marker only when
    ''' the elevation in degrees is 0 or more.
    ''' </summary>
    Private Sub reda_eisei_disp(ByRef iro As Double)
        Dim g_z As Graphics = AutoGraphics(Picture4)
        Dim myPen As New System.Drawing.Pen(System.Drawing.Color.White)
        Dim d As Double
        Dim pen_x, pen_y As Single
        Dim xx, yy As Single
        Dim mySolidBrush As System.Drawing.SolidBrush
        Dim My_hannkei As Double

        ' A vertical and a horizontal line through the centre split the plot into four quadrants.
        xx = Picture4.Width / 2 : yy = 0
        pen_x = Picture4.Width / 2 : pen_y = Picture4.Height
        g_z.DrawLine(myPen, xx, yy, pen_x, pen_y)
        xx = 0 : yy = Picture4.Height / 2
        pen_x = Picture4.Width : pen_y = Picture4.Height / 2
        g_z.DrawLine(myPen, xx, yy, pen_x, pen_y)

        ' These three circles have diameters equal to the full width, 2/3 of it and 1/3 of it.
        ' With the radius formula below, they mark elevations of 0°, 30° and 60°.
        pen_x = Picture4.Width : pen_y = Picture4.Height
        g_z.DrawEllipse(myPen, 0, 0, pen_x, pen_y)
        xx = Picture4.Width / 6 : yy = Picture4.Height / 6
        pen_x = (Picture4.Width * 2) / 3 : pen_y = (Picture4.Height * 2) / 3
        g_z.DrawEllipse(myPen, xx, yy, pen_x, pen_y)

        xx = Picture4.Width / 3 : yy = Picture4.Height / 3
        pen_x = Picture4.Width / 3 : pen_y = Picture4.Height / 3
        g_z.DrawEllipse(myPen, xx, yy, pen_x, pen_y)

        Dim pi As Double '2..0..1..3 INSERT

        pi = 4 * Math.Atan(1)
        '一致しない部分　その１
        d = dblEel * 180 / pi '仰角 度
        '---wav追加　２０００．５．１６--------
        Call sound_check(d) ' --------------------------------【宇宙への距離検査】
        '---衛星の方向制御とレーダーのサーチ
        Call BLINK_CHECK(d)

        MUSIC_CHECK(d)

        ' A negative elevation draws nothing further, so the marker is simply absent for that
        ' call.
        If 0 > d Then
        Else
            Dim strEllipseScale As Double
            Dim My_keta_x, My_keta_y As Single
            Dim c_x As Double
            Dim c_y As Double

            c_x = Picture4.Width / 2
            c_y = Picture4.Height / 2
            pi = 4 * Math.Atan(1)

            mySolidBrush = New SolidBrush(System.Drawing.ColorTranslator.FromOle(iro))

            ' The radius shrinks linearly from the rim at 0° to the centre at 90°. With a width of
            ' 300 and d = 30, the radius is 60/90*150 = 100 pixels.
            strEllipseScale = (90 - d) / 90 * (Picture4.Width / 2)

            My_hannkei = strEllipseScale

            Dim e_az As Double
            ' e_az (degrees) only chooses the branch. The position uses dblEaz in radians: sine on
            ' x and minus cosine on y, so 0 points up and 90 points right.
            e_az = dblEaz * 180 / pi

            ' Each branch draws the same marker, a 5-pixel fill with 6- and 7-pixel red and white
            ' rings. An azimuth of exactly 90, or one outside 0..270, falls to Else.
            If e_az >= 0 And e_az < 90 Then
                My_keta_x = c_x + My_hannkei * Math.Sin(dblEaz) - 2.5
                My_keta_y = c_y - My_hannkei * Math.Cos(dblEaz) - 2.5
                g_z.FillEllipse(mySolidBrush, My_keta_x, My_keta_y, 5, 5)
                My_keta_x = c_x + My_hannkei * Math.Sin(dblEaz) - 3
                My_keta_y = c_y - My_hannkei * Math.Cos(dblEaz) - 3
                g_z.DrawEllipse(Pens.Red, My_keta_x, My_keta_y, 6, 6)
                My_keta_x = c_x + My_hannkei * Math.Sin(dblEaz) - 3.5
                My_keta_y = c_y - My_hannkei * Math.Cos(dblEaz) - 3.5
                g_z.DrawEllipse(Pens.White, My_keta_x, My_keta_y, 7, 7)
            ElseIf e_az > 90 And e_az <= 180 Then
                My_keta_x = c_x + My_hannkei * Math.Sin(dblEaz) - 2.5
                My_keta_y = c_y - My_hannkei * Math.Cos(dblEaz) - 2.5
                g_z.FillEllipse(mySolidBrush, My_keta_x, My_keta_y, 5, 5)
                My_keta_x = c_x + My_hannkei * Math.Sin(dblEaz) - 3
                My_keta_y = c_y - My_hannkei * Math.Cos(dblEaz) - 3
                g_z.DrawEllipse(Pens.Red, My_keta_x, My_keta_y, 6, 6)
                My_keta_x = c_x + My_hannkei * Math.Sin(dblEaz) - 3.5
                My_keta_y = c_y - My_hannkei * Math.Cos(dblEaz) - 3.5
                g_z.DrawEllipse(Pens.White, My_keta_x, My_keta_y, 7, 7)
            ElseIf e_az > 180 And e_az <= 270 Then
                My_keta_x = c_x + My_hannkei * Math.Sin(dblEaz) - 2.5
                My_keta_y = c_y - My_hannkei * Math.Cos(dblEaz) - 2.5
                g_z.FillEllipse(mySolidBrush, My_keta_x, My_keta_y, 5, 5)
                My_keta_x = c_x + My_hannkei * Math.Sin(dblEaz) - 3
                My_keta_y = c_y - My_hannkei * Math.Cos(dblEaz) - 3
                g_z.DrawEllipse(Pens.Red, My_keta_x, My_keta_y, 6, 6)
                My_keta_x = c_x + My_hannkei * Math.Sin(dblEaz) - 3.5
                My_keta_y = c_y - My_hannkei * Math.Cos(dblEaz) - 3.5
                g_z.DrawEllipse(Pens.White, My_keta_x, My_keta_y, 7, 7)
            Else
                My_keta_x = c_x + My_hannkei * Math.Sin(dblEaz) - 2.5
                My_keta_y = c_y - My_hannkei * Math.Cos(dblEaz) - 2.5
                g_z.FillEllipse(mySolidBrush, My_keta_x, My_keta_y, 5, 5)
                My_keta_x = c_x + My_hannkei * Math.Sin(dblEaz) - 3
                My_keta_y = c_y - My_hannkei * Math.Cos(dblEaz) - 3
                g_z.DrawEllipse(Pens.Red, My_keta_x, My_keta_y, 6, 6)
                My_keta_x = c_x + My_hannkei * Math.Sin(dblEaz) - 3.5
                My_keta_y = c_y - My_hannkei * Math.Cos(dblEaz) - 3.5
                g_z.DrawEllipse(Pens.White, My_keta_x, My_keta_y, 7, 7)
            End If
            ' The azimuth/elevation labels are added only when REDA_DISP_INFO_SW is "1".
            If REDA_DISP_INFO_SW = "1" Then
                Call REDA_INFO_DISP(e_az, d, My_hannkei, c_x, c_y)
            End If

            ' The brush exists only inside this branch, so it is released here. The pen is
            ' released on both paths.
            mySolidBrush.Dispose()
        End If
        myPen.Dispose()
    End Sub
    ''' <summary>
    ''' Draws a 50-pixel leader line from the marker and two text labels. houi and gyoukaku
    ''' (degrees) supply the text, while the position comes from dblEaz with the caller's radius and
    ''' centre.
    ''' </summary>
    Private Sub REDA_INFO_DISP(ByRef houi As Double, ByRef gyoukaku As Double, ByRef hannkei As Double, ByRef c_x As Double, ByRef c_y As Double)
        Dim g_eisei As Graphics = AutoGraphics(Picture4)
        Dim axx, ayy, bxx, byy As Single
        '------------------------------------------------------------------------
        Using myPen As New System.Drawing.Pen(ColorTranslator.FromOle(inf_color))
            '-----フォント（編集用）-------------------------------------------------------
            Using myBrush As New System.Drawing.SolidBrush(ColorTranslator.FromOle(inf_color))
                Using myFont As New Font("ＭＳ 明朝", 8, FontStyle.Regular)
                    ' For 0 to 180 (except exactly 90) the line runs left and the text starts at
                    ' its far end. All other azimuths put the line on the right and the text 8
                    ' pixels from the marker.
                    If houi >= 0 And houi < 90 Then
                        axx = c_x + hannkei * Math.Sin(dblEaz)
                        ayy = c_y - hannkei * Math.Cos(dblEaz)
                        bxx = c_x + hannkei * Math.Sin(dblEaz) - 50
                        byy = c_y - hannkei * Math.Cos(dblEaz)
                        g_eisei.DrawLine(myPen, axx, ayy, bxx, byy)
                        Dim postX As Single
                        Dim postY As Single
                        postX = c_x + hannkei * Math.Sin(dblEaz) - 50
                        postY = c_y - hannkei * Math.Cos(dblEaz) + 2
                        ' The azimuth label sits 2 pixels below the line and the elevation label 9
                        ' pixels above it, both formatted with "##.0".
                        g_eisei.DrawString("方位" + VB6.Format(Str(houi), "##.0"), myFont, myBrush, postX, postY)
                        postX = c_x + hannkei * Math.Sin(dblEaz) - 50
                        postY = c_y - hannkei * Math.Cos(dblEaz) - 9
                        g_eisei.DrawString("仰角" + VB6.Format(Str(gyoukaku), "##.0"), myFont, myBrush, postX, postY)
                    ElseIf houi > 90 And houi <= 180 Then
                        axx = c_x + hannkei * Math.Sin(dblEaz)
                        ayy = c_y - hannkei * Math.Cos(dblEaz)
                        bxx = c_x + hannkei * Math.Sin(dblEaz) - 50
                        byy = c_y - hannkei * Math.Cos(dblEaz)
                        g_eisei.DrawLine(myPen, axx, ayy, bxx, byy)
                        Dim postX As Single
                        Dim postY As Single
                        postX = c_x + hannkei * Math.Sin(dblEaz) - 50
                        postY = c_y - hannkei * Math.Cos(dblEaz) + 2
                        g_eisei.DrawString("方位" + VB6.Format(Str(houi), "##.0"), myFont, myBrush, postX, postY)
                        postX = c_x + hannkei * Math.Sin(dblEaz) - 50
                        postY = c_y - hannkei * Math.Cos(dblEaz) - 9
                        g_eisei.DrawString("仰角" + VB6.Format(Str(gyoukaku), "##.0"), myFont, myBrush, postX, postY)
                    ElseIf houi > 180 And houi <= 270 Then

                        ' For the left half of the plot the labels go on the right, so the text
                        ' stays inside the circle.
                        axx = c_x + hannkei * Math.Sin(dblEaz)
                        ayy = c_y - hannkei * Math.Cos(dblEaz)
                        bxx = c_x + hannkei * Math.Sin(dblEaz) + 50
                        byy = c_y - hannkei * Math.Cos(dblEaz)
                        g_eisei.DrawLine(myPen, axx, ayy, bxx, byy)
                        Dim postX As Single
                        Dim postY As Single
                        postX = c_x + hannkei * Math.Sin(dblEaz) + 8
                        postY = c_y - hannkei * Math.Cos(dblEaz) + 2
                        g_eisei.DrawString("方位" + VB6.Format(Str(houi), "##.0"), myFont, myBrush, postX, postY)
                        postX = c_x + hannkei * Math.Sin(dblEaz) + 8
                        postY = c_y - hannkei * Math.Cos(dblEaz) - 9
                        g_eisei.DrawString("仰角" + VB6.Format(Str(gyoukaku), "##.0"), myFont, myBrush, postX, postY)
                    Else
                        axx = c_x + hannkei * Math.Sin(dblEaz)
                        ayy = c_y - hannkei * Math.Cos(dblEaz)
                        bxx = c_x + hannkei * Math.Sin(dblEaz) + 50
                        byy = c_y - hannkei * Math.Cos(dblEaz)
                        g_eisei.DrawLine(myPen, axx, ayy, bxx, byy)
                        Dim postX As Single
                        Dim postY As Single
                        postX = c_x + hannkei * Math.Sin(dblEaz) + 8
                        postY = c_y - hannkei * Math.Cos(dblEaz) + 2
                        g_eisei.DrawString("方位" + VB6.Format(Str(houi), "##.0"), myFont, myBrush, postX, postY)
                        postX = c_x + hannkei * Math.Sin(dblEaz) + 8
                        postY = c_y - hannkei * Math.Cos(dblEaz) - 9
                        g_eisei.DrawString("仰角" + VB6.Format(Str(gyoukaku), "##.0"), myFont, myBrush, postX, postY)
                    End If
                End Using
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Detects horizon crossings for the object at bell_eisei_index by comparing the new elevation
    ''' with the one stored on the previous call.
    ''' </summary>
    Private Sub sound_check(ByRef gyoukaku As Double)
        ' A rise is a current value of 0 or more after a stored value of 0 or less. For example,
        ' -1.2 followed by 0.4 plays the rising sound once.
        If gyoukaku >= 0 Then
            If bell_gyoukaku(bell_eisei_index) > 0 Then
            Else
                Call sound_up()
            End If
        Else
            ' A set is a negative value after a positive one. Going from exactly 0 to below 0
            ' plays nothing.
            If bell_gyoukaku(bell_eisei_index) > 0 Then
                Call sound_down()
            Else
            End If
        End If
        ' The value is stored only after the comparison, so the next call compares against this
        ' one. Storing it earlier would suppress every sound.
        bell_gyoukaku(bell_eisei_index) = gyoukaku
    End Sub
    ''' <summary>
    ''' The wav file is played from the application folder only when sound_sw is 1, but
    ''' jikan_match_list1 runs on every rise whatever that setting is.
    ''' </summary>
    Private Sub sound_up()
        If sound_sw = 1 Then
            WavePlay(My.Application.Info.DirectoryPath + "\sound2.wav")
        End If
        Call jikan_match_list1()  'INSERT       20150324
    End Sub
    ''' <summary>
    ''' Mirrors sound_up for a set, with its own wav file and the same unconditional call to
    ''' jikan_match_list1.
    ''' </summary>
    Private Sub sound_down()
        If sound_sw = 1 Then
            WavePlay(My.Application.Info.DirectoryPath + "\sound3.wav")
        End If
        Call jikan_match_list1()    'INSERT       20150324
    End Sub
End Class
