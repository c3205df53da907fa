' Draws a satellite's ground visibility circle on a world map and, when enabled, on zoomed local
' maps. disp turns the sub-point latitude, longitude and height into the circle's angular radius.
' It then walks 121 points around the circle, converts each to map longitude and latitude, and
' draws a segment from the previous point on both Picture2 and Form14.Picture2. Each point and its
' predecessor also go to LOACAL_MAP_DISP for Form12.Picture1, or to LOACAL_MAP_DISP2/3 for
' Form13.Picture1; these rescale to a degree window and skip segments that jump across a seam. The
' Form13 routines keep the last point between calls in the shared dblvk_x, dblvi_y, dblX2_x2 and
' dbly2_y2, and each i = 0 call reseeds them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Partial Friend Class Form1

    Inherits System.Windows.Forms.Form

    '   sveido     =位置の緯度（度）
    '   svekeido   =位置の経度（度）
    '   dbletakasa =高度（km）

    Sub disp(ByRef sveido As Double, ByRef svekeido As Double, ByRef dbletakasa As Double, ByRef iro As Double, ByRef EISEI_NAME As String)

        Dim deg, rad, pi, theta1, theta2, deg1, deg2, r, rr, h, lamda, rad2deg, beta, agamma, e11, e22, e33 As Double

        ' Both maps use the same geometry: Picture2 is scaled through p2altx/p2alty, and
        ' Form14.Picture2 through its own Width/720 and Height/360.
        Dim Terra_KANSOU, Terra_KANSOU2 As System.Drawing.Graphics
        Terra_KANSOU = AutoGraphics(Picture2)
        Terra_KANSOU2 = AutoGraphics(Form14.Picture2)
        ' An empty satellite name ends the call before kansokuti, the colour call or any drawing
        ' runs.
        If EISEI_NAME = "" Then Exit Sub

        kansokuti()

        eisei_irotuke(iro)

        ' The pen takes the OLE colour held in iro after eisei_irotuke(iro), with width
        ' kasi_en_dot. It is reused for every segment on both maps and disposed after the loop.
        Dim pen1 As New System.Drawing.Pen(System.Drawing.ColorTranslator.FromOle(CInt(iro)), kasi_en_dot)

        Dim x, y As Single
        Dim x2, y2 As Single

        pi = 4 * System.Math.Atan(1)
        deg = pi / 180

        rad2deg = 180 / pi
        ' Only the ratio of r to r + h is used below, so r just has to share units with the height
        ' in km.
        r = 6377  '   km
        theta1 = sveido
        theta1 = theta1 * deg

        ' theta2 places the longitude in the map's 0..360 frame. With START_TIZU = "1", negatives
        ' wrap up, so -30 gives 330. Otherwise the frame is shifted by 20 degrees: -30 gives 350,
        ' -20 gives 0 and 10 gives 30.
        If START_TIZU = "1" Then
            If svekeido < 0 Then
                theta2 = 360 + svekeido
            Else
                theta2 = svekeido
            End If
        Else
            If svekeido < -20 Then
                theta2 = 380 + svekeido
            Else
                theta2 = svekeido + 20
            End If
        End If


        theta2 = theta2 * deg

        h = dbletakasa

        ' beta = pi/2 - asin(rr) is the Earth-centre angle from the sub-point to the circle's
        ' edge. For h = 400 km, rr = 6377/6777 ≈ 0.941 and beta ≈ 19.8 degrees. For h = 0, rr = 1,
        ' the division gives infinity, atan gives pi/2, and beta = 0.
        rr = r / (r + h)
        beta = -System.Math.Atan(rr / System.Math.Sqrt(-rr * rr + 1)) + pi / 2
        Dim i As Double
        Dim x1, y1 As Double
        Dim a11, a22, a33 As Double
        Dim x11, y11 As Double


        ' i runs 0, 3, ..., 360, which is 121 points, so agamma goes from pi down to -pi and the
        ' last point lands on the first, closing the circle.
        For i = 0 To 360 Step 3
            agamma = (180 - i) * deg
            If agamma >= 2 * pi Then
                agamma = agamma - 2 * pi
            End If

            '   位置
            a11 = System.Math.Cos(agamma) * System.Math.Sin(beta)
            ' a11..a33 is the unit vector of a point at angular radius beta from the z axis, at
            ' azimuth agamma.
            a22 = System.Math.Sin(agamma) * System.Math.Sin(beta)
            a33 = System.Math.Cos(beta)

            ' Rotating about the y axis by -(pi/2 - theta1) moves the circle's centre from the
            ' pole to latitude theta1 on the zero meridian. The pole (0,0,1) becomes (cos theta1,
            ' 0, sin theta1).
            deg1 = -(pi / 2 - theta1)

            '   新しい軸回転後の位置
            e11 = a11 * System.Math.Cos(deg1) - a33 * System.Math.Sin(deg1)
            e22 = a22
            e33 = a11 * System.Math.Sin(deg1) + a33 * System.Math.Cos(deg1)
            ' This is the rotated point's longitude. atan(e22/e11) is moved to the correct half
            ' when e11 < 0, then into 0..2pi. For example, e11 = -1 and e22 = -1 give pi/4 + pi =
            ' 5pi/4, which is 225 degrees.
            x11 = System.Math.Atan(e22 / e11)
            If e11 < 0 Then x11 = x11 + pi
            If x11 < 0 Then x11 = 2 * pi + x11

            '   角度 を度にする
            x11 = (x11 + theta2) * rad2deg
            ' Adding theta2 centres the circle on the satellite's longitude. With theta2 and the
            ' raw angle each below 360 degrees, one subtraction keeps x11 in 0..360.
            If x11 >= 360 Then x11 = x11 - 360

            ' lamda is the tangent of the latitude (e33 over the horizontal length), so y11 ends
            ' up as the latitude in degrees, between -90 and 90.
            lamda = e33 / (System.Math.Pow(e11, 2) + System.Math.Pow(e22, 2)) ^ 0.5
            y11 = System.Math.Atan(lamda)


            y11 = y11 * rad2deg

            '   マップの天地がひっくり返るため
            If i = 0 Then
                ' Map rows span 360 units from top to bottom. Both branches give 180 - 2 *
                ' latitude, so 90 maps to 0, 0 maps to 180 and -30 maps to 240.
                If y11 * 2 >= 0 Then
                    y = (180 - y11 * 2) * p2alty
                Else
                    y = (y11 * 2 * -1 + 180) * p2alty

                End If
                If y11 * 2 >= 0 Then
                    y2 = (180 - y11 * 2) * p2alty
                Else
                    y2 = (y11 * 2 * -1 + 180) * p2alty

                End If

                ' Columns are 2 * longitude in a 720-unit width. Because the first point has no
                ' predecessor, a one-unit horizontal tick from 2*x11 to 2*x11 + 1 marks it.
                x2 = x11 * 2 * p2altx
                x = (x11 * 2 + 1) * p2altx
                Terra_KANSOU.DrawLine(pen1, x2, y, x, y2)

                If y11 * 2 >= 0 Then
                    y = (180 - y11 * 2) * Form14.Picture2.Height / 360
                Else
                    y = (y11 * 2 * -1 + 180) * Form14.Picture2.Height / 360

                End If
                If y11 * 2 >= 0 Then
                    y2 = (180 - y11 * 2) * Form14.Picture2.Height / 360
                Else
                    y2 = (y11 * 2 * -1 + 180) * Form14.Picture2.Height / 360

                End If

                x2 = x11 * 2 * Form14.Picture2.Width / 720
                x = (x11 * 2 + 1) * Form14.Picture2.Width / 720
                Terra_KANSOU2.DrawLine(pen1, x2, y, x, y2)

            Else
                '   マップの天地がひっくり返った　次のスタート位置を求める
                If x1 - x11 < -250 Then
                    ' A longitude step over 250 degrees means the segment crosses the 0/360 edge;
                    ' here the previous point is near 0 and the new one near 360, e.g. x1 = 5 and
                    ' x11 = 357. The crossing latitude is the mean of the two points. The segment
                    ' is drawn in two parts: one ending at x = 0, and one from x = 720 to the new
                    ' point. The local-map calls below also receive this averaged y1.
                    y1 = (y1 + y11) / 2

                    If y11 * 2 >= 0 Then
                        y = (180 - y11 * 2) * p2alty
                    Else
                        y = (y11 * 2 * -1 + 180) * p2alty

                    End If
                    If y1 * 2 >= 0 Then
                        y2 = (180 - y1 * 2) * p2alty
                    Else
                        y2 = (y1 * 2 * -1 + 180) * p2alty

                    End If
                    x2 = x1 * 2 * p2altx
                    x = 0
                    Terra_KANSOU.DrawLine(pen1, x2, y, x, y2)

                    If y11 * 2 >= 0 Then
                        y = (180 - y11 * 2) * Form14.Picture2.Height / 360
                    Else
                        y = (y11 * 2 * -1 + 180) * Form14.Picture2.Height / 360

                    End If
                    If y1 * 2 >= 0 Then
                        y2 = (180 - y1 * 2) * Form14.Picture2.Height / 360
                    Else
                        y2 = (y1 * 2 * -1 + 180) * Form14.Picture2.Height / 360

                    End If
                    x2 = x1 * 2 * Form14.Picture2.Width / 720
                    x = 0
                    Terra_KANSOU2.DrawLine(pen1, x2, y, x, y2)

                    If y1 * 2 >= 0 Then
                        y = (180 - y1 * 2) * p2alty
                    Else
                        y = (y1 * 2 * -1 + 180) * p2alty

                    End If

                    If y11 * 2 >= 0 Then
                        y2 = (180 - y11 * 2) * p2alty
                    Else
                        y2 = (y11 * 2 * -1 + 180) * p2alty

                    End If

                    x2 = 720 * p2altx
                    x = x11 * 2 * p2altx
                    Terra_KANSOU.DrawLine(pen1, x2, y, x, y2)

                    If y1 * 2 >= 0 Then
                        y = (180 - y1 * 2) * Form14.Picture2.Height / 360
                    Else
                        y = (y1 * 2 * -1 + 180) * Form14.Picture2.Height / 360

                    End If

                    If y11 * 2 >= 0 Then
                        y2 = (180 - y11 * 2) * Form14.Picture2.Height / 360
                    Else
                        y2 = (y11 * 2 * -1 + 180) * Form14.Picture2.Height / 360

                    End If

                    x2 = 720 * Form14.Picture2.Width / 720
                    x = x11 * 2 * Form14.Picture2.Width / 720
                    Terra_KANSOU2.DrawLine(pen1, x2, y, x, y2)

                ElseIf x1 - x11 > 250 Then

                    ' This is the mirror case, e.g. x1 = 358 and x11 = 2. The first part runs to
                    ' the right edge 720 at the averaged latitude, and the second starts from x =
                    ' 0.
                    y1 = (y1 + y11) / 2

                    If y1 * 2 >= 0 Then
                        y = (180 - y1 * 2) * p2alty
                    Else
                        y = (y1 * 2 * -1 + 180) * p2alty

                    End If

                    If y1 * 2 >= 0 Then
                        y2 = (180 - y1 * 2) * p2alty
                    Else
                        y2 = (y1 * 2 * -1 + 180) * p2alty

                    End If

                    x2 = x1 * 2 * p2altx
                    x = 720 * p2altx
                    Terra_KANSOU.DrawLine(pen1, x2, y, x, y2)

                    If y1 * 2 >= 0 Then
                        y = (180 - y1 * 2) * Form14.Picture2.Height / 360
                    Else
                        y = (y1 * 2 * -1 + 180) * Form14.Picture2.Height / 360

                    End If

                    If y1 * 2 >= 0 Then
                        y2 = (180 - y1 * 2) * Form14.Picture2.Height / 360
                    Else
                        y2 = (y1 * 2 * -1 + 180) * Form14.Picture2.Height / 360

                    End If

                    x2 = x1 * 2 * Form14.Picture2.Width / 720
                    x = 720 * Form14.Picture2.Width / 720
                    Terra_KANSOU2.DrawLine(pen1, x2, y, x, y2)

                    If y1 * 2 >= 0 Then
                        y = (180 - y1 * 2) * p2alty
                    Else
                        y = (y1 * 2 * -1 + 180) * p2alty

                    End If

                    If y11 * 2 >= 0 Then
                        y2 = (180 - y11 * 2) * p2alty
                    Else
                        y2 = (y11 * 2 * -1 + 180) * p2alty

                    End If

                    x2 = 0
                    x = x11 * 2 * p2altx
                    Terra_KANSOU.DrawLine(pen1, x2, y, x, y2)

                    If y1 * 2 >= 0 Then
                        y = (180 - y1 * 2) * Form14.Picture2.Height / 360
                    Else
                        y = (y1 * 2 * -1 + 180) * Form14.Picture2.Height / 360

                    End If

                    If y11 * 2 >= 0 Then
                        y2 = (180 - y11 * 2) * Form14.Picture2.Height / 360
                    Else
                        y2 = (y11 * 2 * -1 + 180) * Form14.Picture2.Height / 360

                    End If

                    x2 = 0
                    x = x11 * 2 * Form14.Picture2.Width / 720
                    Terra_KANSOU2.DrawLine(pen1, x2, y, x, y2)
                Else
                    ' For an ordinary step, one segment joins the previous point to the current
                    ' one on each map.
                    If y1 * 2 >= 0 Then
                        y = (180 - y1 * 2) * p2alty
                    Else
                        y = (y1 * 2 * -1 + 180) * p2alty

                    End If
                    If y11 * 2 >= 0 Then
                        y2 = (180 - y11 * 2) * p2alty
                    Else
                        y2 = (y11 * 2 * -1 + 180) * p2alty

                    End If

                    x2 = x1 * 2 * p2altx
                    x = x11 * 2 * p2altx
                    Terra_KANSOU.DrawLine(pen1, x2, y, x, y2)

                    If y1 * 2 >= 0 Then
                        y = (180 - y1 * 2) * Form14.Picture2.Height / 360
                    Else
                        y = (y1 * 2 * -1 + 180) * Form14.Picture2.Height / 360

                    End If
                    If y11 * 2 >= 0 Then
                        y2 = (180 - y11 * 2) * Form14.Picture2.Height / 360
                    Else
                        y2 = (y11 * 2 * -1 + 180) * Form14.Picture2.Height / 360

                    End If

                    x2 = x1 * 2 * Form14.Picture2.Width / 720
                    x = x11 * 2 * Form14.Picture2.Width / 720
                    Terra_KANSOU2.DrawLine(pen1, x2, y, x, y2)

                End If

            End If

            ' The local maps get the current point plus the previous one from x1/y1. On i = 0
            ' those are still 0, but every callee uses only the current point when dblHoui is 0.
            If LOCAL_MAP_SW = 1 Then
                Call LOACAL_MAP_DISP(i, x11, y11, iro, EISEI_NAME, x1, y1)

            End If

            If LOCAL_MAP_SW2 = 1 Then
                ' When LOCAL_KEIDO2 is 15 or less, the routine used shifts longitudes into
                ' -180..180 for its jump test. Above 15, the routine used keeps them in the 0..360
                ' map frame.
                If LOCAL_KEIDO2 <= 15 Then
                    Call LOACAL_MAP_DISP2(i, x11, y11, iro, EISEI_NAME, x1, y1)
                Else
                    Call LOACAL_MAP_DISP3(i, x11, y11, iro, EISEI_NAME, x1, y1)

                End If
            End If
            ' The current point becomes the previous one for the next step and for the next
            ' local-map call.
            x1 = x11
            y1 = y11

        Next i

        ' Form12.Picture1 is refreshed once, after all 121 points have been drawn.
        Form12.Picture1.Refresh()

        pen1.Dispose()


    End Sub

    ''' <summary>
    ''' Plots one circle point on Form12.Picture1 and joins it to the previous point with a 2-pixel
    ''' line. When START_TIZU is not "1", both longitudes have the 20-degree frame shift removed.
    ''' They are then mapped into a MAP_HABA-degree window whose left edge is
    ''' Form12_Picture1_Left_keido and whose top is Form12_Picture1_Top_ido.
    ''' </summary>
    Private Sub LOACAL_MAP_DISP(ByRef dblHoui As Double, ByRef dblVk As Double, ByRef dblVi As Double, ByRef iro As Double, ByRef EISEI_NAME As String, ByRef dblX2 As Double, ByRef dblY2 As Double)
        '   ローカルマップを表示
        Dim x11, y11 As Single
        Dim x12, y12 As Single
        Dim dblk_x, dblk_x2 As Double
        Dim MAP_HABA As Integer
        Dim Terra_KANSOU As System.Drawing.Graphics
        Terra_KANSOU = AutoGraphics(Form12.Picture1)


        If START_TIZU = "1" Then
            dblk_x = dblVk
            dblk_x2 = dblX2

        Else
            dblk_x = dblVk - 20
            dblk_x2 = dblX2 - 20

        End If

        ' F12_SIZE_SW = 0 gives a 30-degree window; any other value gives 90 degrees, in both
        ' width and height.
        If F12_SIZE_SW = 0 Then
            MAP_HABA = 30
        Else
            MAP_HABA = 90
        End If

        ' A negative left edge lets longitudes near 360 wrap back. For example, left = -10 and
        ' longitude 355 give 365, which becomes 5, so x = 5 * Width / 30 in the 30-degree window.
        If Form12_Picture1_Left_keido >= 0 Then
            x11 = (dblk_x - Form12_Picture1_Left_keido) * Form12.Picture1.Width / MAP_HABA
        Else
            If (dblk_x - Form12_Picture1_Left_keido) >= 360 Then
                x11 = (dblk_x - Form12_Picture1_Left_keido - 360) * Form12.Picture1.Width / MAP_HABA

            Else
                x11 = (dblk_x - Form12_Picture1_Left_keido) * Form12.Picture1.Width / MAP_HABA

            End If
        End If

        ' Rows count down from the top latitude. With top 50, latitude 35 and a 30-degree window,
        ' y = 15 * Height / 30, which is half way down.
        y11 = (Form12_Picture1_Top_ido - dblVi) * Form12.Picture1.Height / MAP_HABA

        Dim pen1 As New System.Drawing.Pen(System.Drawing.ColorTranslator.FromOle(CInt(iro)))

        ' The first point of a circle gets only a zero-length line, because it has no previous
        ' point.
        If dblHoui = 0 Then
            Terra_KANSOU.DrawLine(pen1, x11, y11, x11, y11)

        Else
            ' A longitude jump over 250 degrees between the two points marks a 0/360 crossing, and
            ' no line is drawn in either direction.
            If (dblX2 - dblVk < -250) Then

            ElseIf (dblX2 - dblVk > 250) Then

            Else

                If Form12_Picture1_Left_keido >= 0 Then
                    x12 = (dblk_x2 - Form12_Picture1_Left_keido) * Form12.Picture1.Width / MAP_HABA
                Else
                    If (dblk_x2 - Form12_Picture1_Left_keido) >= 360 Then
                        x12 = (dblk_x2 - Form12_Picture1_Left_keido - 360) * Form12.Picture1.Width / MAP_HABA
                    Else
                        x12 = (dblk_x2 - Form12_Picture1_Left_keido) * Form12.Picture1.Width / MAP_HABA

                    End If
                End If

                y12 = (Form12_Picture1_Top_ido - dblY2) * Form12.Picture1.Height / MAP_HABA

                ' The joining segment uses a 2-pixel pen, and SYASEN is called only after a
                ' segment has been drawn.
                pen1.Width = 2
                Terra_KANSOU.DrawLine(pen1, x12, y12, x11, y11)

                pen1.Width = 1
                If SYASEN_SW = 1 Then
                    Call SYASEN(dblVk, dblVi)
                End If
                pen1.Dispose()
            End If


        End If
    End Sub

    ''' <summary>
    ''' Marks the station at kyoku_keido/kyoku_ido(aite_inx), then plots the current circle point on
    ''' Form13.Picture1 in a fixed 30-degree window and joins it to the previous point. The stored
    ''' previous point uses a longitude shifted into -180..180, so a segment is skipped when the
    ''' track crosses 180 degrees (after the 20-degree frame shift is removed) or the map's 0/360
    ''' edge.
    ''' </summary>
    Private Sub LOACAL_MAP_DISP2(ByRef dblHoui As Double, ByRef dblVk As Double, ByRef dblVi As Double, ByRef iro As Double, ByRef EISEI_NAME As String, ByRef dblX2 As Double, ByRef dblY2 As Double)
        '   dblX2,dblY2 = 一個前の座標 0<=dblX2<=360 
        '   dblVi, dblVk = 現在の座標  0<=dblVk<=360 
        Dim dblkyoku_x As Double
        Dim dblk_x, dblk_x2 As Double
        Dim Terra_KANSOU As System.Drawing.Graphics
        Terra_KANSOU = AutoGraphics(Form13.Picture1)

        Dim x12, x11, y11, y12 As Single
        Dim sp1 As Single

        ' dblvk_x and dblvi_y are shared fields, not locals. They carry the current point into the
        ' stored previous point below and into SYASEN2.
        If START_TIZU = "1" Then
            dblvk_x = dblVk
        Else
            dblvk_x = dblVk - 20
        End If

        If START_TIZU = "1" Then
            dblk_x = dblVk
            dblk_x2 = dblX2

        Else
            dblk_x = dblVk - 20
            dblk_x2 = dblX2 - 20
        End If

        dblvi_y = dblVi  ' 現在のYの位置


        ' Negative station longitudes are wrapped into 0..360 before the same window mapping the
        ' track uses, so -75 becomes 285.
        If kyoku_keido(aite_inx) < 0 Then
            dblkyoku_x = kyoku_keido(aite_inx) + 360
        Else
            dblkyoku_x = kyoku_keido(aite_inx)
        End If

        If Form13_Picture1_Left_keido >= 0 Then
            x11 = CSng((dblkyoku_x - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30)
        Else
            If (dblkyoku_x - Form13_Picture1_Left_keido) >= 360 Then
                x11 = CSng((dblkyoku_x - Form13_Picture1_Left_keido - 360) * Form13.Picture1.Width / 30)
            Else
                x11 = CSng((dblkyoku_x - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30)

            End If
        End If

        y11 = CSng((Form13_Picture1_Top_ido - kyoku_ido(aite_inx)) * Form13.Picture1.Height / 30)

        ' The marker is anchored at its top-left corner on the station position: a 7-pixel white
        ' ring and a 5-pixel cyan dot sharing that corner.
        sp1 = 7
        '   局は白いマル
        Dim pen4 As New System.Drawing.Pen(System.Drawing.Color.White)

        pen4.Width = 1
        Terra_KANSOU.DrawEllipse(pen4, x11, y11, sp1, sp1)

        pen4.Dispose()

        Dim brush2 As New System.Drawing.SolidBrush(System.Drawing.Color.Cyan)

        Terra_KANSOU.FillEllipse(brush2, x11, y11, 5, 5)

        brush2.Dispose()

        ' Longitudes above 180 become negative, e.g. 200 becomes -160. A step from 179 to 181 then
        ' reads as 179 to -179, a difference of 358, and counts as a jump.
        If dblvk_x > 180 And dblvk_x < 360 Then
            dblvk_x = dblvk_x - 360
        End If

        If Form13_Picture1_Left_keido >= 0 Then
            x11 = CSng((dblk_x - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30)
        Else
            If (dblk_x - Form13_Picture1_Left_keido) >= 360 Then
                x11 = CSng((dblk_x - Form13_Picture1_Left_keido - 360) * Form13.Picture1.Width / 30)
            Else
                x11 = CSng((dblk_x - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30)
            End If
        End If
        y11 = CSng((Form13_Picture1_Top_ido - dblVi) * Form13.Picture1.Height / 30)

        Dim pen1 As New System.Drawing.Pen(System.Drawing.ColorTranslator.FromOle(CInt(iro)))

        ' The first point draws a dot and seeds the stored previous point from the current one.
        If dblHoui = 0 Then
            pen1.Width = 1
            Terra_KANSOU.DrawLine(pen1, x11, y11, x11, y11)
            pen1.Dispose()
            dblX2_x2 = dblvk_x
            dbly2_y2 = dblvi_y

        Else
            ' A jump against the stored point resets it without drawing. A jump between the passed
            ' dblX2 and dblVk skips drawing but leaves the stored point unchanged.
            If (dblx2_x2 - dblvk_x < -250) Then
                dblx2_x2 = dblvk_x
                dbly2_y2 = dblvi_y
                pen1.Dispose()
            ElseIf (dblx2_x2 - dblvk_x > 250) Then
                dblx2_x2 = dblvk_x
                dbly2_y2 = dblvi_y
                pen1.Dispose()
            Else
                If (dblX2 - dblVk < -250) Then
                    pen1.Dispose()
                ElseIf (dblX2 - dblVk > 250) Then
                    pen1.Dispose()
                Else
                    ' This is the only branch that draws a segment; afterwards the stored point
                    ' advances and SYASEN2 receives the shifted longitude.
                    pen1.Width = 2
                    If Form13_Picture1_Left_keido >= 0 Then
                        x12 = CSng((dblk_x2 - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30)
                    Else
                        If (dblk_x2 - Form13_Picture1_Left_keido) >= 360 Then
                            x12 = CSng((dblk_x2 - Form13_Picture1_Left_keido - 360) * Form13.Picture1.Width / 30)
                        Else
                            x12 = CSng((dblk_x2 - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30)
                        End If
                    End If

                    y12 = CSng((Form13_Picture1_Top_ido - dblY2) * Form13.Picture1.Height / 30)

                    Terra_KANSOU.DrawLine(pen1, x12, y12, x11, y11)

                    pen1.Width = 1
                    pen1.Dispose()
                    dblX2_x2 = dblvk_x
                    dbly2_y2 = dblvi_y

                    If SYASEN_SW2 = 1 Then
                        Call SYASEN2(dblvk_x, dblvi_y)

                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws the same way as LOACAL_MAP_DISP2, except that the stored longitude is the unshifted
    ''' dblVk in the 0..360 map frame. Both jump tests therefore split the track only at that
    ''' frame's 0/360 edge.
    ''' </summary>
    Private Sub LOACAL_MAP_DISP3(ByRef dblHoui As Double, ByRef dblVk As Double, ByRef dblVi As Double, ByRef iro As Double, ByRef EISEI_NAME As String, ByRef dblX2 As Double, ByRef dblY2 As Double)
        '   dblX2,dblY2 = 一個前の座標 0<=dblX2<=360 
        '   dblVi, dblVk = 現在の座標  0<=dblVk<=360 
        Dim dblkyoku_x As Double
        Dim dblk_x, dblk_x2 As Double
        Dim Terra_KANSOU As System.Drawing.Graphics
        Terra_KANSOU = AutoGraphics(Form13.Picture1)

        Dim x12, x11, y11, y12 As Single
        Dim sp1 As Single

        If START_TIZU = "1" Then
            dblk_x = dblVk
            dblk_x2 = dblX2

        Else
            dblk_x = dblVk - 20
            dblk_x2 = dblX2 - 20
        End If

        dblvk_x = dblVk  ' 現在のXの位置

        dblvi_y = dblVi  ' 現在のYの位置


        If kyoku_keido(aite_inx) < 0 Then
            dblkyoku_x = kyoku_keido(aite_inx) + 360
        Else
            dblkyoku_x = kyoku_keido(aite_inx)
        End If

        If Form13_Picture1_Left_keido >= 0 Then
            x11 = CSng((dblkyoku_x - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30)
        Else
            If (dblkyoku_x - Form13_Picture1_Left_keido) >= 360 Then
                x11 = CSng((dblkyoku_x - Form13_Picture1_Left_keido - 360) * Form13.Picture1.Width / 30)
            Else
                x11 = CSng((dblkyoku_x - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30)

            End If
        End If

        y11 = CSng((Form13_Picture1_Top_ido - kyoku_ido(aite_inx)) * Form13.Picture1.Height / 30)

        sp1 = 7
        '   局は白いマル
        Dim pen4 As New System.Drawing.Pen(System.Drawing.Color.White)

        pen4.Width = 1
        Terra_KANSOU.DrawEllipse(pen4, x11, y11, sp1, sp1)

        pen4.Dispose()

        Dim brush2 As New System.Drawing.SolidBrush(System.Drawing.Color.Cyan)

        Terra_KANSOU.FillEllipse(brush2, x11, y11, 5, 5)

        brush2.Dispose()

        If dblvk_x > 180 And dblvk_x < 360 Then
            dblvk_x = dblvk_x
        End If

        If Form13_Picture1_Left_keido >= 0 Then
            x11 = CSng((dblk_x - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30)
        Else
            If (dblk_x - Form13_Picture1_Left_keido) >= 360 Then
                x11 = CSng((dblk_x - Form13_Picture1_Left_keido - 360) * Form13.Picture1.Width / 30)
            Else
                x11 = CSng((dblk_x - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30)
            End If
        End If
        y11 = CSng((Form13_Picture1_Top_ido - dblVi) * Form13.Picture1.Height / 30)

        Dim pen1 As New System.Drawing.Pen(System.Drawing.ColorTranslator.FromOle(CInt(iro)))

        If dblHoui = 0 Then
            pen1.Width = 1
            Terra_KANSOU.DrawLine(pen1, x11, y11, x11, y11)
            pen1.Dispose()
            dblX2_x2 = dblvk_x
            dbly2_y2 = dblvi_y

        Else
            If (dblx2_x2 - dblvk_x < -250) Then
                dblx2_x2 = dblvk_x
                dbly2_y2 = dblvi_y
                pen1.Dispose()
            ElseIf (dblx2_x2 - dblvk_x > 250) Then
                dblx2_x2 = dblvk_x
                dbly2_y2 = dblvi_y
                pen1.Dispose()
            Else
                If (dblX2 - dblVk < -250) Then
                    pen1.Dispose()
                ElseIf (dblX2 - dblVk > 250) Then
                    pen1.Dispose()
                Else
                    If Form13_Picture1_Left_keido >= 0 Then
                        x12 = CSng((dblk_x2 - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30)
                    Else
                        If (dblk_x2 - Form13_Picture1_Left_keido) >= 360 Then
                            x12 = CSng((dblk_x2 - Form13_Picture1_Left_keido - 360) * Form13.Picture1.Width / 30)
                        Else
                            x12 = CSng((dblk_x2 - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30)
                        End If
                    End If

                    y12 = CSng((Form13_Picture1_Top_ido - dblY2) * Form13.Picture1.Height / 30)

                    pen1.Width = 2
                    Terra_KANSOU.DrawLine(pen1, x12, y12, x11, y11)
                    pen1.Dispose()
                    dblX2_x2 = dblvk_x
                    dbly2_y2 = dblvi_y

                    If SYASEN_SW2 = 1 Then
                        Call SYASEN2(dblvk_x, dblvi_y)

                    End If
                End If
            End If
        End If

    End Sub

    Private Sub SYASEN(ByRef dblVk As Double, ByRef dblVi As Double)
        Dim ido As Double

        ' svekeido here is a class member, not disp's parameter. Negative values get 360 added, so
        ' -45 becomes 315, matching the 0..360 range of dblVk that LOACAL_MAP_DISP passes.
        If svekeido < 0 Then
            ido = svekeido + 360

        Else
            ido = svekeido

        End If

        If (ido - dblVk) < -200 Then

        ElseIf (ido - dblVk) < 200 Then

        End If
    End Sub

    ''' <summary>
    ''' Receives dblvk_x, which LOACAL_MAP_DISP2 passes in -180..180 and LOACAL_MAP_DISP3 passes in
    ''' the 0..360 map frame, and normalizes svekeido the same way SYASEN does.
    ''' </summary>
    Private Sub SYASEN2(ByRef dblVk As Double, ByRef dblVi As Double)

        Dim ido As Double

        If svekeido < 0 Then
            ido = svekeido + 360

        Else
            ido = svekeido

        End If

        If (ido - dblVk) < -200 Then

        ElseIf (ido - dblVk) < 200 Then

        End If


    End Sub


End Class
