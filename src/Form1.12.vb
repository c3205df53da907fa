' Plots the Sun, Moon and KASEI on two map picture boxes, traces the ring on the map from which a
' body at a given height is above the horizon, and estimates range rate and Doppler shifts.
' star_irotuke turns a latitude and longitude into map units on a 720 by 360 grid of half-degree
' cells. It records SUN, MOON and KASEI positions in the shared TBL_star tables and draws a marker
' on Picture2 and on Form14.Picture2. star_position_disp uses the same grid and the same
' START_TIZU origin rule to draw the ring on both boxes and pass each ring point to the local map
' routines. E_SOKUDO calls kyori_keisan at two moments 3 seconds apart and turns the distance
' change into km/s, a Doppler factor and kHz offsets for five bands.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    '衛星５
    Private Sub star_irotuke(ByRef star_ido As Double, ByRef star_keido As Double, ByRef star_takasa As Double, ByRef star_iro As Double, ByRef star_name As String)

        '        画面描画エリア初期化
        Dim d4x As Single
        Dim d4y As Single
        Dim p1 As Graphics
        Dim p2 As Graphics
        Dim p3 As Graphics
        Dim p4 As Graphics

        ' Markers go to Picture2 through p1, scaled by p2altx and p2alty, and to Form14.Picture2
        ' through p4, scaled by its own Width/720 and Height/360.
        p1 = AutoGraphics(Me.Picture2)
        p2 = AutoGraphics(Form13.Picture1)
        p3 = AutoGraphics(Form12.Picture1)
        p4 = AutoGraphics(Form14.Picture2)

        Dim keido As Double
        ' keido is twice the latitude, so the 360-unit map height spans -90 to 90 degrees;
        ' latitude 35 gives 70.
        keido = (star_ido / 30) * 60

        Dim keido2 As Double
        ' With START_TIZU "1" the x origin is longitude 0 and negative longitudes are wrapped by
        ' 360, so -30 gives 660; otherwise the origin is 20 degrees west, so -30 gives (350/30)*60
        ' = 700 and 10 gives 20+40 = 60.
        If START_TIZU = "1" Then
            If star_keido < 0 Then
                keido2 = ((360 + star_keido) / 30) * 60
            Else
                keido2 = (star_keido / 30) * 60
            End If
        Else
            ' star_keido is ByRef, so this rewrite of 340..360 into -20..0 also changes the
            ' caller's variable and the value stored in TBL_star_XX12; 350 becomes -10, which
            ' gives keido2 = -20+40 = 20.
            If star_keido >= 340 And star_keido < 360 Then star_keido = star_keido - 360
            If star_keido < -20 Then
                keido2 = ((380 + star_keido) / 30) * 60
            Else
                keido2 = ((star_keido / 30) * 60) + 40
            End If
        End If

        ' Only these three names are stored, in slots 0, 1 and 2: XX and YY get map units, XX12
        ' and YY12 get degrees. Any other name is still drawn but not recorded.
        If star_name = "SUN" Then
            TBL_star_XX(0) = keido2
            TBL_star_YY(0) = keido
            TBL_star_XX12(0) = star_keido
            TBL_star_YY12(0) = star_ido
        ElseIf star_name = "MOON" Then
            TBL_star_XX(1) = keido2
            TBL_star_YY(1) = keido
            TBL_star_XX12(1) = star_keido
            TBL_star_YY12(1) = star_ido
        ElseIf star_name = "KASEI" Then
            TBL_star_XX(2) = keido2
            TBL_star_YY(2) = keido
            TBL_star_XX12(2) = star_keido
            TBL_star_YY12(2) = star_ido
        End If

        ' Both branches work out to 180 minus keido, so y grows southward: keido 70 gives
        ' 110*p2alty and keido -70 gives 250*p2alty.
        If keido >= 0 Then
            d4y = (180 - keido) * p2alty
        Else
            d4y = ((keido * -1) + 180) * p2alty
        End If
        d4x = keido2 * p2altx

        Dim myBrush0 As SolidBrush
        Dim myBrush1 As SolidBrush
        Dim erax As Single
        Dim eryy As Single
        myBrush0 = New SolidBrush(Color.Black)
        erax = d4x - 3.5
        eryy = d4y - 3.5
        ' Subtracting 3.5 centres the 7-unit disc on the point; a black disc goes down first, then
        ' a colour disc of the same size at the same place.
        p1.FillEllipse(myBrush0, erax, eryy, 7, 7)
        myBrush0.Dispose()

        If keido >= 0 Then
            d4y = (180 - keido) * p2alty
        Else
            d4y = ((keido * -1) + 180) * p2alty
        End If
        d4x = keido2 * p2altx
        '        描画色の設定
        myBrush1 = New SolidBrush(ColorTranslator.FromOle(star_iro))
        erax = d4x - 3.5
        eryy = d4y - 3.5
        p1.FillEllipse(myBrush1, erax, eryy, 7, 7)
        myBrush1.Dispose()

        Dim myBrush2 As SolidBrush
        ' star_iro is an OLE colour value; myBrush2 serves all three branches below and is
        ' disposed once at the end.
        myBrush2 = New SolidBrush(ColorTranslator.FromOle(star_iro))

        If star_name = "SUN" Then
            ' With switch 2 or 3 the image in Picture6 is placed through pic_plus, shifted 10
            ' pixels up and left of the point. Otherwise an 11-pixel black disc sits under a
            ' 9-pixel colour disc, leaving a one-pixel dark rim. With a width of 1440, keido2 = 60
            ' lands at x = 120.
            If sun_hyouji_sw = 2 Or sun_hyouji_sw = 3 Then
                Dim X As Single
                Dim Y As Single
                X = (keido2 * Form14.Picture2.Width / 720) - 10
                Y = ((180 - keido) * Form14.Picture2.Height / 360) - 10
                pic_plus(Me.Picture6, Form14.Picture2, X, Y)
            Else
                If keido >= 0 Then
                    d4y = ((180 - keido) * Form14.Picture2.Height) / 360
                Else
                    d4y = (((keido * -1) + 180) * Form14.Picture2.Height) / 360
                End If
                d4x = (keido2 * Form14.Picture2.Width) / 720
                erax = d4x - (11 * 0.5)
                eryy = d4y - (11 * 0.5)
                p4.FillEllipse(Brushes.Black, erax, eryy, 11, 11)
                erax = d4x - (9 * 0.5)
                eryy = d4y - (9 * 0.5)
                p4.FillEllipse(myBrush2, erax, eryy, 9, 9)
            End If
        End If

        ' MOON follows the SUN scheme, using Picture7 and moon_hyouji_sw.
        If star_name = "MOON" Then
            If moon_hyouji_sw = 2 Or moon_hyouji_sw = 3 Then
                Dim X As Single
                Dim Y As Single
                X = (keido2 * Form14.Picture2.Width / 720) - 10
                Y = ((180 - keido) * Form14.Picture2.Height / 360) - 10
                pic_plus(Me.Picture7, Form14.Picture2, X, Y)
            Else
                If keido >= 0 Then
                    d4y = ((180 - keido) * Form14.Picture2.Height) / 360
                Else
                    d4y = (((keido * -1) + 180) * Form14.Picture2.Height) / 360
                End If
                d4x = (keido2 * Form14.Picture2.Width) / 720
                erax = d4x - (11 * 0.5)
                eryy = d4y - (11 * 0.5)
                p4.FillEllipse(Brushes.Black, erax, eryy, 11, 11)
                erax = d4x - (9 * 0.5)
                eryy = d4y - (9 * 0.5)
                p4.FillEllipse(myBrush2, erax, eryy, 9, 9)
            End If
        End If

        ' KASEI follows the same scheme, using Picture8 and kasei_hyouji_sw.
        If star_name = "KASEI" Then
            If kasei_hyouji_sw = 2 Or kasei_hyouji_sw = 3 Then
                Dim X As Single
                Dim Y As Single
                X = (keido2 * Form14.Picture2.Width / 720) - 10
                Y = ((180 - keido) * Form14.Picture2.Height / 360) - 10
                pic_plus(Me.Picture8, Form14.Picture2, X, Y)
            Else
                If keido >= 0 Then
                    d4y = ((180 - keido) * Form14.Picture2.Height) / 360
                Else
                    d4y = (((keido * -1) + 180) * Form14.Picture2.Height) / 360
                End If
                d4x = (keido2 * Form14.Picture2.Width) / 720
                erax = d4x - (11 * 0.5)
                eryy = d4y - (11 * 0.5)
                p4.FillEllipse(Brushes.Black, erax, eryy, 11, 11)
                erax = d4x - (9 * 0.5)
                eryy = d4y - (9 * 0.5)
                p4.FillEllipse(myBrush2, erax, eryy, 9, 9)
            End If
        End If
        myBrush2.Dispose()

    End Sub
    ''' <summary>
    ''' Draws the ring around the point at latitude sveido and longitude svekeido from which a body
    ''' at height dbletakasa is above the horizon. It takes points every 3 degrees of azimuth, joins
    ''' them with lines in colour iro on Picture2 and Form14.Picture2, and, when the switches are
    ''' on, passes each point to the local map routines.
    ''' </summary>
    Public Sub star_position_disp(ByRef sveido As Double, ByRef svekeido As Double, ByRef dbletakasa As Double, ByRef iro As Double, ByRef star_name As String)

        '        固定データの設定
        Dim re, ido, ze, ka, E, Y, X, L, Re_Re, Im_Im, Z_Z, kaiten As Double
        Dim reido_G, keido_G, seido_K, kijun_keido As Double
        Dim j As Double
        Dim d4X, d4Y, d4XX, d4YY As Single
        Dim a As Double
        Dim b As Double
        Dim d As Double
        '        変数の定義

        Dim p1 As Graphics
        Dim p2 As Graphics

        p1 = AutoGraphics(Me.Picture2)
        p2 = AutoGraphics(Form14.Picture2)
        Dim myPen1 As New Pen(ColorTranslator.FromOle(iro))

        '        度をラジアンへ
        re = 4 * Math.Atan(1)
        '        計算の省略化
        ze = re / 180
        ka = 180 / re

        ' E acts as the sphere radius in the units of dbletakasa. Inside the loop it is reused as
        ' a scratch value, so only its first value reaches L.
        E = 6377
        '        X軸方向の堺座標の計算
        ido = sveido
        ido = ido * ze


        ' This is the origin rule of star_irotuke in whole degrees: START_TIZU "1" maps -30 to
        ' 330; otherwise -30 maps to 350 and 10 maps to 30.
        If START_TIZU = "1" Then
            If svekeido < 0 Then
                kijun_keido = 360 + svekeido
            Else
                kijun_keido = svekeido
            End If
        Else
            If svekeido < -20 Then
                kijun_keido = 380 + svekeido
            Else
                kijun_keido = svekeido + 20
            End If
        End If
        kijun_keido = kijun_keido * ze

        '        Y軸方向の堺座標の計算
        Y = dbletakasa
        '        中心点と表面までの角度を計算
        L = E / (E + Y)


        ' The expression equals pi/2 minus asin(L), which is acos(L), the angular radius of the
        ' ring. A height equal to E gives L = 0.5 and a radius of 60 degrees. At height 0 the
        ' division yields infinity and the radius becomes 0.
        seido_K = -Math.Atan(L / Math.Sqrt(((-L * L) + 1))) + (re / 2)

        d = 0

        ' d takes 0, 3, ..., 360, which is 121 points; the last repeats the first azimuth and
        ' closes the ring.
        Do While (d <= 360)
            '            角度をラジアンへ
            j = (180 - d) * ze

            If j >= 2 * re Then j = j - (2 * re)

            ' A point on a circle of angular radius seido_K around the pole is rotated by kaiten
            ' about the Y axis, so the pole moves to latitude ido; L then holds the rotated height
            ' component.
            Re_Re = Math.Cos(j) * Math.Sin(seido_K)
            Im_Im = Math.Sin(j) * Math.Sin(seido_K)
            Z_Z = Math.Cos(seido_K)
            kaiten = -(re / 2 - ido)
            X = Re_Re * Math.Cos(kaiten) - Z_Z * Math.Sin(kaiten)
            reido_G = Im_Im
            L = Re_Re * Math.Sin(kaiten) + Z_Z * Math.Cos(kaiten)
            ' Atan returns only -pi/2..pi/2. Adding pi when X < 0, and 2*pi when the result is
            ' negative, gives the full 0..2*pi angle before the map origin is added and the value
            ' is wrapped once at 360.
            keido_G = Math.Atan(reido_G / X)

            If X < 0 Then
                keido_G = keido_G + re
            End If


            If keido_G < 0 Then
                keido_G = 2 * re + keido_G
            End If
            keido_G = (keido_G + kijun_keido) * ka

            If keido_G >= 360 Then
                keido_G = keido_G - 360
            End If
            ' The latitude is atan of the height component over the horizontal distance, converted
            ' to degrees.
            E = L / (((X ^ 2) + (reido_G ^ 2)) ^ 0.5)
            Y = Math.Atan(E)
            Y = Y * ka

            ' The first point has no predecessor, so a stub one unit long marks it at x =
            ' 2*longitude and y = 180 - 2*latitude.
            If d = 0 Then
                '                画面描画エリアにラインを作画

                If Y * 2 >= 0 Then
                    d4Y = (180 - (Y * 2)) * p2alty
                Else
                    d4Y = (((Y * 2) * -1) + 180) * p2alty
                End If
                If Y * 2 >= 0 Then
                    d4YY = (180 - (Y * 2)) * p2alty
                Else
                    d4YY = (((Y * 2) * -1) + 180) * p2alty
                End If
                d4X = (keido_G * 2) * p2altx
                d4XX = ((keido_G * 2) + 1) * p2altx
                p1.DrawLine(myPen1, d4X, d4Y, d4XX, d4YY)

                If Y * 2 >= 0 Then
                    d4Y = (180 - (Y * 2)) * Form14.Picture2.Height / 360
                Else
                    d4Y = (((Y * 2) * -1) + 180) * Form14.Picture2.Height / 360
                End If
                If Y * 2 >= 0 Then
                    d4YY = (180 - (Y * 2)) * Form14.Picture2.Height / 360
                Else
                    d4YY = (((Y * 2) * -1) + 180) * Form14.Picture2.Height / 360
                End If
                d4X = (keido_G * 2) * Form14.Picture2.Width / 720
                d4XX = ((keido_G * 2) + 1) * Form14.Picture2.Width / 720
                p2.DrawLine(myPen1, d4X, d4Y, d4XX, d4YY)
            Else

                ' A jump of more than 250 degrees means the ring crossed the side edge. With a = 2
                ' and keido_G = 358 the difference is -356, so one line runs to x = 0 and a second
                ' runs from x = 720 to the current point. The average of the previous and current
                ' latitudes serves as the crossing height.
                If a - keido_G < -250 Then    '      臨時座標を作成して描画
                    b = ((b + Y) / 2)
                    If Y * 2 >= 0 Then
                        d4Y = (180 - (Y * 2)) * p2alty
                    Else
                        d4Y = (((Y * 2) * -1) + 180) * p2alty
                    End If
                    If b * 2 >= 0 Then
                        d4YY = (180 - (b * 2)) * p2alty
                    Else
                        d4YY = (((b * 2) * -1) + 180) * p2alty
                    End If
                    d4X = (a * 2) * p2altx
                    d4XX = 0
                    p1.DrawLine(myPen1, d4X, d4Y, d4XX, d4YY)

                    If Y * 2 >= 0 Then
                        d4Y = (180 - (Y * 2)) * Form14.Picture2.Height / 360
                    Else
                        d4Y = (((Y * 2) * -1) + 180) * Form14.Picture2.Height / 360
                    End If
                    If b * 2 >= 0 Then
                        d4YY = (180 - (b * 2)) * Form14.Picture2.Height / 360
                    Else
                        d4YY = (((b * 2) * -1) + 180) * Form14.Picture2.Height / 360
                    End If
                    d4X = (a * 2) * Form14.Picture2.Width / 720
                    d4XX = 0
                    p2.DrawLine(myPen1, d4X, d4Y, d4XX, d4YY)

                    If b * 2 >= 0 Then
                        d4Y = (180 - (b * 2)) * p2alty
                    Else
                        d4Y = (((b * 2) * -1) + 180) * p2alty
                    End If
                    If Y * 2 >= 0 Then
                        d4YY = (180 - (Y * 2)) * p2alty
                    Else
                        d4YY = (((Y * 2) * -1) + 180) * p2alty
                    End If
                    d4X = (720) * p2altx
                    d4XX = (keido_G * 2) * p2altx
                    p1.DrawLine(myPen1, d4X, d4Y, d4XX, d4YY)

                    If b * 2 >= 0 Then
                        d4Y = (180 - (b * 2)) * Form14.Picture2.Height / 360
                    Else
                        d4Y = (((b * 2) * -1) + 180) * Form14.Picture2.Height / 360
                    End If
                    If Y * 2 >= 0 Then
                        d4YY = (180 - (Y * 2)) * Form14.Picture2.Height / 360
                    Else
                        d4YY = (((Y * 2) * -1) + 180) * Form14.Picture2.Height / 360
                    End If
                    d4X = (720) * Form14.Picture2.Width / 720
                    d4XX = (keido_G * 2) * Form14.Picture2.Width / 720
                    p2.DrawLine(myPen1, d4X, d4Y, d4XX, d4YY)

                Else
                    ' This is the mirror case: a = 358 and keido_G = 2 give 356, so one line goes
                    ' from the previous point to x = 720 and another from x = 0 to the current
                    ' point.
                    If a - keido_G > 250 Then
                        b = ((b + Y) / 2)
                        If b * 2 >= 0 Then
                            d4Y = (180 - (b * 2)) * p2alty
                        Else
                            d4Y = (((b * 2) * -1) + 180) * p2alty
                        End If
                        If b * 2 >= 0 Then
                            d4YY = (180 - (b * 2)) * p2alty
                        Else
                            d4YY = (((b * 2) * -1) + 180) * p2alty
                        End If
                        d4X = (a * 2) * p2altx
                        d4XX = (720) * p2altx
                        p1.DrawLine(myPen1, d4X, d4Y, d4XX, d4YY)

                        If b * 2 >= 0 Then
                            d4Y = (180 - (b * 2)) * Form14.Picture2.Height / 360
                        Else
                            d4Y = (((b * 2) * -1) + 180) * Form14.Picture2.Height / 360
                        End If
                        If b * 2 >= 0 Then
                            d4YY = (180 - (b * 2)) * Form14.Picture2.Height / 360
                        Else
                            d4YY = (((b * 2) * -1) + 180) * Form14.Picture2.Height / 360
                        End If
                        d4X = (a * 2) * Form14.Picture2.Width / 720
                        d4XX = (720) * Form14.Picture2.Width / 720
                        p2.DrawLine(myPen1, d4X, d4Y, d4XX, d4YY)


                        If b * 2 >= 0 Then
                            d4Y = (180 - (b * 2)) * p2alty
                        Else
                            d4Y = (((b * 2) * -1) + 180) * p2alty
                        End If
                        If Y * 2 >= 0 Then
                            d4YY = (180 - (Y * 2)) * p2alty
                        Else
                            d4YY = (((Y * 2) * -1) + 180) * p2alty
                        End If
                        d4X = 0
                        d4XX = (keido_G * 2) * p2altx
                        p1.DrawLine(myPen1, d4X, d4Y, d4XX, d4YY)

                        If b * 2 >= 0 Then
                            d4Y = (180 - (b * 2)) * Form14.Picture2.Height / 360
                        Else
                            d4Y = (((b * 2) * -1) + 180) * Form14.Picture2.Height / 360
                        End If
                        If Y * 2 >= 0 Then
                            d4YY = (180 - (Y * 2)) * Form14.Picture2.Height / 360
                        Else
                            d4YY = (((Y * 2) * -1) + 180) * Form14.Picture2.Height / 360
                        End If
                        d4X = 0
                        d4XX = (keido_G * 2) * Form14.Picture2.Width / 720
                        p2.DrawLine(myPen1, d4X, d4Y, d4XX, d4YY)
                    Else
                        ' With no edge crossing, one straight segment joins the previous point (a,
                        ' b) to the current one, on each box.
                        If b * 2 >= 0 Then
                            d4Y = (180 - (b * 2)) * p2alty
                        Else
                            d4Y = (((b * 2) * -1) + 180) * p2alty
                        End If
                        If Y * 2 >= 0 Then
                            d4YY = (180 - (Y * 2)) * p2alty
                        Else
                            d4YY = (((Y * 2) * -1) + 180) * p2alty
                        End If
                        d4X = (a * 2) * p2altx
                        d4XX = (keido_G * 2) * p2altx
                        p1.DrawLine(myPen1, d4X, d4Y, d4XX, d4YY)


                        If b * 2 >= 0 Then
                            d4Y = (180 - (b * 2)) * Form14.Picture2.Height / 360
                        Else
                            d4Y = (((b * 2) * -1) + 180) * Form14.Picture2.Height / 360
                        End If
                        If Y * 2 >= 0 Then
                            d4YY = (180 - (Y * 2)) * Form14.Picture2.Height / 360
                        Else
                            d4YY = (((Y * 2) * -1) + 180) * Form14.Picture2.Height / 360
                        End If
                        d4X = (a * 2) * Form14.Picture2.Width / 720
                        d4XX = (keido_G * 2) * Form14.Picture2.Width / 720
                        p2.DrawLine(myPen1, d4X, d4Y, d4XX, d4YY)
                    End If

                End If
            End If

            ' The local map routines receive the current point together with the previous a and b,
            ' because a and b are updated only below.
            If LOCAL_MAP_SW = 1 Then

                LOACAL_MAP_DISP(d, keido_G, Y, iro, star_name, a, b)
            End If
            If LOCAL_MAP_SW2 = 1 Then
                ' LOCAL_KEIDO2 up to 15 selects LOACAL_MAP_DISP2; larger values select
                ' LOACAL_MAP_DISP3.
                If LOCAL_KEIDO2 <= 15 Then
                    LOACAL_MAP_DISP2(d, keido_G, Y, iro, star_name, a, b)
                Else
                    LOACAL_MAP_DISP3(d, keido_G, Y, iro, star_name, a, b)
                End If
            End If

            ' The current point is kept as the predecessor for the next segment and for the
            ' edge-jump test.
            a = keido_G
            b = Y
            d = d + 3
            '        次の座標
        Loop

        myPen1.Dispose()


    End Sub

    ''' <summary>
    ''' Shows the range rate of EISEI_NAME and Doppler offsets, found from two kyori_keisan
    ''' distances (returned through E_SOKUDO2) taken 3 seconds apart on the shared svdate.
    ''' </summary>
    Private Sub E_SOKUDO(ByRef EISEI_NAME As String)
        Dim E_SOKUDO1 As Double
        Dim E_SOKUDO2 As Double

        ' now_time_sw stays 0 while svdate is set by hand and is set back to 1 after both samples.
        now_time_sw = 0
        svdate = Now
        Call day_up()
        Call hour12_up()
        Call KASOKU_up()
        Call remove_time()

        ' Both samples use the time shifted by STRJISA hours.
        svdate = DateAdd(DateInterval.Hour, CDbl(STRJISA), svdate)
        Call kyori_keisan(EISEI_NAME, E_SOKUDO2)
        E_SOKUDO1 = E_SOKUDO2
        ' The second sample is 3 seconds later, so the distance difference divided by 3 is the
        ' rate in km/s, positive when the distance grows.
        svdate = DateAdd(DateInterval.Second, 3, svdate)
        Call kyori_keisan(EISEI_NAME, E_SOKUDO2)
        now_time_sw = 1

        Me.Label25.Text = Format(((E_SOKUDO2 - E_SOKUDO1) / 3), "#0.00 Km/S")
        ' Multiplying by 1000 gives the same rate in m/s.
        extrn.Text7.Text = Format(((E_SOKUDO2 - E_SOKUDO1) / 3 * 1000), "###0.00")
        ' 300000 km/s serves as the speed of light; a body receding at 5 km/s gives 300000/300005,
        ' about 0.9999833.
        DOPPLER = 300000 / (300000 + ((E_SOKUDO2 - E_SOKUDO1) / 3))
        extrn.Text14.Text = DOPPLER

        Dim M1 As Double
        Dim M2 As Double
        Dim M3 As Double
        Dim M4 As Double
        Dim M5 As Double

        ' The base values are in kHz (146000 kHz is 146 MHz), so each M is a shift in kHz; 436 MHz
        ' at 5 km/s receding gives about -7.27 kHz.
        M1 = (146000 * DOPPLER) - 146000
        M2 = (436000 * DOPPLER) - 436000
        M3 = (1296000 * DOPPLER) - 1296000
        M4 = (2401000 * DOPPLER) - 2401000
        M5 = (29400 * DOPPLER) - 29400

        ' D1, D2 and D3 each pick one of the five bands for their own label pair; any other value
        ' leaves that pair unchanged.
        Select Case D1
            Case 1
                Me.Label27.Text = Format(M1, "0.00 KHZ")
                Me.Label26.Text = "146M"
            Case 2
                Me.Label27.Text = Format(M2, "0.00 KHZ")
                Me.Label26.Text = "436M"
            Case 3
                Me.Label27.Text = Format(M3, "0.00 KHZ")
                Me.Label26.Text = "1.2G"
            Case 4
                Me.Label27.Text = Format(M4, "0.00 KHZ")
                Me.Label26.Text = "2.4G"
            Case 5
                Me.Label27.Text = Format(M5, "0.00 KHZ")
                Me.Label26.Text = "29M"
        End Select
        Select Case D2
            Case 1
                Me.Label29.Text = Format(M1, "0.00 KHZ")
                Me.Label28.Text = "146M"
            Case 2
                Me.Label29.Text = Format(M2, "0.00 KHZ")
                Me.Label28.Text = "436M"
            Case 3
                Me.Label29.Text = Format(M3, "0.00 KHZ")
                Me.Label28.Text = "1.2G"
            Case 4
                Me.Label29.Text = Format(M4, "0.00 KHZ")
                Me.Label28.Text = "2.4G"
            Case 5
                Me.Label29.Text = Format(M5, "0.00 KHZ")
                Me.Label28.Text = "29M"
        End Select
        Select Case D3
            Case 1
                Me.Label31.Text = Format(M1, "0.00 KHZ")
                Me.Label30.Text = "146M"
            Case 2
                Me.Label31.Text = Format(M2, "0.00 KHZ")
                Me.Label30.Text = "436M"
            Case 3
                Me.Label31.Text = Format(M3, "0.00 KHZ")
                Me.Label30.Text = "1.2G"
            Case 4
                Me.Label31.Text = Format(M4, "0.00 KHZ")
                Me.Label30.Text = "2.4G"
            Case 5
                Me.Label31.Text = Format(M5, "0.00 KHZ")
                Me.Label30.Text = "29M"
        End Select
    End Sub


End Class
