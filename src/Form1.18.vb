' Lays out and redraws a day chart in Picture3 and a polar plot in Picture4. The chart's
' horizontal axis maps the fraction of a day onto the width right of a 64-pixel margin. On each
' tick, Timer2_Tick rebuilds the grid through pic3_line_set, takes the day fraction from either
' the stored L10_SVDATE or Now, paints the Picture5 background, moves the Line10 marker and then
' calls NOW_TIME_LINE to place Line12 at the wall-clock time. The chart offset left in sv_xx is
' compared on the next tick to detect the marker jumping back to the left. form12_cnv_position and
' form13_cnv_position turn value pairs with a 360 wrap into pixel offsets for the Picture1 boxes
' on Form12 and Form13, and sun_moon_disp plots three markers from ka_, s_ and m_ value pairs.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.PowerPacks
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Converts a (base_keido, base_ido) pair into pixel offsets inside Form12.Picture1, whose
    ''' origin is (Form12_Picture1_Left_keido, Form12_Picture1_Top_ido) and which spans F12_SCALE
    ''' units across its width and height. The results come back through the ByRef cr_xst and
    ''' cr_yst.
    ''' </summary>
    Private Sub form12_cnv_position(ByVal base_keido As Single, ByVal base_ido As Single, ByRef cr_xst As Single, ByRef cr_yst As Single)

        Dim F12_SCALE As Integer
        ' F12_SIZE_SW = 0 selects a 30-unit span and any other value selects 90, so in the wider
        ' view the same difference lands three times closer to the origin.
        If F12_SIZE_SW = 0 Then '30ìxï\é¶éû
            F12_SCALE = 30
        Else
            F12_SCALE = 90
        End If

        'X-YÇÃç¿ïWïœä∑
        If Form12_Picture1_Left_keido >= 0 Then       '360ìxÇÃãÊï™ÇÃä‘Ç…é˚ÇﬂÇÈèàóù
            ' A non-negative origin needs no wrapping. Example: width 600, scale 30, origin 100
            ' and base 115 give 15 * 600 / 30 = 300 pixels.
            cr_xst = (base_keido - Form12_Picture1_Left_keido) * Form12.Picture1.Width / F12_SCALE
        ElseIf base_keido - Form12_Picture1_Left_keido >= 360 Then
            ' With a negative origin, a base value 360 or more past it is brought back by 360.
            ' Example: origin -10 and base 355 differ by 365, so 5 * width / scale is used instead
            ' of a point far beyond the right edge.
            cr_xst = (base_keido - Form12_Picture1_Left_keido - 360) * Form12.Picture1.Width / F12_SCALE
        Else
            ' A negative origin with a difference under 360 uses the plain difference, the same as
            ' the first branch.
            cr_xst = (base_keido - Form12_Picture1_Left_keido) * Form12.Picture1.Width / F12_SCALE
        End If

        ' Screen Y grows downward, so the difference is origin minus value, and values below the
        ' top origin give positive offsets. Example: top 40, value 25, height 300 and scale 30
        ' give 15 * 300 / 30 = 150.
        cr_yst = (Form12_Picture1_Top_ido - base_ido) * Form12.Picture1.Height / F12_SCALE

    End Sub

    ''' <summary>
    ''' Performs the same conversion as form12_cnv_position, but for Form13.Picture1, with a fixed
    ''' 30-unit span and no size switch. The 360 wrap rule and the downward Y are identical.
    ''' </summary>
    Private Sub form13_cnv_position(ByVal base_keido As Single, ByVal base_ido As Single, ByRef cr_xst As Single, ByRef cr_yst As Single)

        'X-YÇÃç¿ïWïœä∑
        If Form13_Picture1_Left_keido >= 0 Then       '360ìxÇÃãÊï™ÇÃä‘Ç…é˚ÇﬂÇÈèàóù
            cr_xst = (base_keido - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30
        ElseIf base_keido - Form13_Picture1_Left_keido >= 360 Then
            cr_xst = (base_keido - Form13_Picture1_Left_keido - 360) * Form13.Picture1.Width / 30
        Else
            cr_xst = (base_keido - Form13_Picture1_Left_keido) * Form13.Picture1.Width / 30
        End If

        cr_yst = (Form13_Picture1_Top_ido - base_ido) * Form13.Picture1.Height / 30

    End Sub
	
	
    ''' <summary>
    ''' Rebuilds the static grid of Picture3 and positions the overlay Line, Shape and Label
    ''' controls around it. Because every Timer2 tick calls this first, all placement follows the
    ''' current Picture3 size and position.
    ''' </summary>
    Private Sub pic3_line_set()

        Dim myGraphicsobj As System.Drawing.Graphics
        myGraphicsobj = AutoGraphics(Picture3)

        Dim xpos1 As Single
        Dim xpos2 As Single
        Dim ypos1 As Single
        Dim ypos2 As Single

        Dim st1 As Double
        Dim cnt As Short
        Dim xpos As Single
        Dim P3_WID As Double
        Dim P3_STE As Double
        Dim SCAL_CNT As Short
        Dim SCAL_CNT2 As Short
        Dim ngx As Short

        'ëÂÇ‹Ç©ÇÃäÓëbê¸
        st1 = 64            'äÓëbï}å`ÇÃï`âÊà íu
        P3_WID = Picture3.Width
        ' The chart area is everything right of st1 = 64 pixels, and splitting it into 8 columns
        ' gives P3_STE. Example: width 544 gives (544 - 64) / 8 = 60.
        P3_STE = (P3_WID - st1) / 8            'íZéûä‘ê¸

        ' Only the 7 inner column boundaries are drawn in white; the Line controls below cover the
        ' outer edges.
        For cnt = 1 To 7
            xpos1 = st1 + P3_STE * cnt           'äÓëbê¸ï`âÊà íu 
            ypos1 = 0
            xpos2 = st1 + P3_STE * cnt
            ypos2 = Picture3.Height
            myGraphicsobj.DrawLine(System.Drawing.Pens.White, xpos1, ypos1, xpos2, ypos2)
        Next

        ' Line6, Line7 and Line8 trace the top, bottom and right edges, and the -1 keeps the
        ' bottom and right lines inside the picture.
        Line6.Top = Picture3.Top + 1
        Line6.Left = Picture3.Left
        Line6.Width = Picture3.Width

        Line7.Top = Picture3.Top + Picture3.Height - 1
        Line7.Left = Picture3.Left
        Line7.Width = Picture3.Width

        Line8.Top = Picture3.Top
        Line8.Left = Picture3.Left + Picture3.Width - 1
        Line8.Height = Picture3.Height

        ' Line1 marks the left edge of the chart area, using pic3_st_const rather than st1 as its
        ' offset, while Line9 marks the picture's own left edge.
        Line1.Top = Picture3.Top                    'çïÇ›ê¸è„íºê¸
        Line1.Left = Picture3.Left + pic3_st_const + 1
        Line1.Height = Picture3.Height

        Line9.Top = Picture3.Top                    'çïÇ›ê¸è„íºê¸
        Line9.Left = Picture3.Left + 1
        Line9.Height = Picture3.Height

        ' Six horizontal dividers at k/7 of the height split the picture into 7 rows, marked in
        ' order by Line2, Line3, Line4, Line5, Line11 and Line14.
        Line2.Top = Picture3.Top + Picture3.Height / 7 + 1
        Line2.Left = Picture3.Left
        Line2.Width = Picture3.Width

        Line3.Top = Picture3.Top + Picture3.Height * 2 / 7 + 1
        Line3.Left = Picture3.Left
        Line3.Width = Picture3.Width

        Line4.Top = Picture3.Top + Picture3.Height * 3 / 7 + 1
        Line4.Left = Picture3.Left
        Line4.Width = Picture3.Width

        Line5.Top = Picture3.Top + Picture3.Height * 4 / 7 + 1
        Line5.Left = Picture3.Left
        Line5.Width = Picture3.Width

        Line11.Top = Picture3.Top + Picture3.Height * 5 / 7 + 1
        Line11.Left = Picture3.Left
        Line11.Width = Picture3.Width

        Line14.Top = Picture3.Top + Picture3.Height * 6 / 7 + 1
        Line14.Left = Picture3.Left
        Line14.Width = Picture3.Width

        ' Each Shape sits at the top of one of the 7 rows, 2 pixels in from the left. Each Label
        ' is then placed 7 pixels right of and below its Shape, so the pairs move together.
        Shape2.Top = Picture3.Top + 1
        Shape2.Left = Picture3.Left + 2
        Shape3.Top = Picture3.Top + Picture3.Height / 7 + 1
        Shape3.Left = Picture3.Left + 2
        Shape4.Top = Picture3.Top + Picture3.Height * 2 / 7 + 1
        Shape4.Left = Picture3.Left + 2
        Shape5.Top = Picture3.Top + Picture3.Height * 3 / 7 + 1
        Shape5.Left = Picture3.Left + 2
        Shape6.Top = Picture3.Top + Picture3.Height * 4 / 7 + 1
        Shape6.Left = Picture3.Left + 2
        Shape9.Top = Picture3.Top + Picture3.Height * 5 / 7 + 1
        Shape9.Left = Picture3.Left + 2
        Shape10.Top = Picture3.Top + Picture3.Height * 6 / 7 + 1
        Shape10.Left = Picture3.Left + 2

        Label12.Top = Shape2.Top + 7
        Label12.Left = Shape2.Left + 7
        Label13.Top = Shape3.Top + 7
        Label13.Left = Shape3.Left + 7
        Label14.Top = Shape4.Top + 7
        Label14.Left = Shape4.Left + 7
        Label15.Top = Shape5.Top + 7
        Label15.Left = Shape5.Left + 7
        Label16.Top = Shape6.Top + 7
        Label16.Left = Shape6.Left + 7
        Label60.Top = Shape9.Top + 7
        Label60.Left = Shape9.Left + 7
        Label61.Top = Shape10.Top + 7
        Label61.Left = Shape10.Left + 7


        ' When jikan_hyouji_sw = 1, the 16 Line13 controls are shown, coloured with
        ' jikan1_line_iro and stretched to the picture height; any other value hides all of them.
        If jikan_hyouji_sw = 1 Then
            ngx = 0
            ' The sub-grid step is one 24th of the chart width, which is one third of a column,
            ' and the first line starts one step in.
            xpos = st1 + (P3_WID - st1) / 24            'ê¸ï`âÊà íu
            _Line13_0.Visible = True
            _Line13_1.Visible = True
            _Line13_2.Visible = True
            _Line13_3.Visible = True
            _Line13_4.Visible = True
            _Line13_5.Visible = True
            _Line13_6.Visible = True
            _Line13_7.Visible = True
            _Line13_8.Visible = True
            _Line13_9.Visible = True
            _Line13_10.Visible = True
            _Line13_11.Visible = True
            _Line13_12.Visible = True
            _Line13_13.Visible = True
            _Line13_14.Visible = True
            _Line13_15.Visible = True
            _Line13_0.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_1.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_2.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_3.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_4.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_5.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_6.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_7.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_8.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_9.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_10.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_11.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_12.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_13.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_14.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)
            _Line13_15.BackColor = System.Drawing.ColorTranslator.FromOle(jikan1_line_iro)

            _Line13_0.Top = Picture3.Top
            _Line13_1.Top = Picture3.Top
            _Line13_2.Top = Picture3.Top
            _Line13_3.Top = Picture3.Top
            _Line13_4.Top = Picture3.Top
            _Line13_5.Top = Picture3.Top
            _Line13_6.Top = Picture3.Top
            _Line13_7.Top = Picture3.Top
            _Line13_8.Top = Picture3.Top
            _Line13_9.Top = Picture3.Top
            _Line13_10.Top = Picture3.Top
            _Line13_11.Top = Picture3.Top
            _Line13_12.Top = Picture3.Top
            _Line13_13.Top = Picture3.Top
            _Line13_14.Top = Picture3.Top
            _Line13_15.Top = Picture3.Top

            _Line13_0.Height = Picture3.Height
            _Line13_1.Height = Picture3.Height
            _Line13_2.Height = Picture3.Height
            _Line13_3.Height = Picture3.Height
            _Line13_4.Height = Picture3.Height
            _Line13_5.Height = Picture3.Height
            _Line13_6.Height = Picture3.Height
            _Line13_7.Height = Picture3.Height
            _Line13_8.Height = Picture3.Height
            _Line13_9.Height = Picture3.Height
            _Line13_10.Height = Picture3.Height
            _Line13_11.Height = Picture3.Height
            _Line13_12.Height = Picture3.Height
            _Line13_13.Height = Picture3.Height
            _Line13_14.Height = Picture3.Height
            _Line13_15.Height = Picture3.Height

            ' Eight columns of 2 lines give exactly the 16 controls, and ngx runs from 0 to 15 as
            ' the index into them.
            For SCAL_CNT = 0 To 7     '8Å~2
                For SCAL_CNT2 = 0 To 1
                    Select Case ngx
                        Case 0
                            _Line13_0.Left = xpos           'ê¸ï`âÊà íu
                        Case 1
                            _Line13_1.Left = xpos           'ê¸ï`âÊà íu
                        Case 2
                            _Line13_2.Left = xpos           'ê¸ï`âÊà íu
                        Case 3
                            _Line13_3.Left = xpos           'ê¸ï`âÊà íu
                        Case 4
                            _Line13_4.Left = xpos           'ê¸ï`âÊà íu
                        Case 5
                            _Line13_5.Left = xpos           'ê¸ï`âÊà íu
                        Case 6
                            _Line13_6.Left = xpos           'ê¸ï`âÊà íu
                        Case 7
                            _Line13_7.Left = xpos           'ê¸ï`âÊà íu
                        Case 8
                            _Line13_8.Left = xpos           'ê¸ï`âÊà íu
                        Case 9
                            _Line13_9.Left = xpos           'ê¸ï`âÊà íu
                        Case 10
                            _Line13_10.Left = xpos          'ê¸ï`âÊà íu
                        Case 11
                            _Line13_11.Left = xpos          'ê¸ï`âÊà íu
                        Case 12
                            _Line13_12.Left = xpos          'ê¸ï`âÊà íu
                        Case 13
                            _Line13_13.Left = xpos          'ê¸ï`âÊà íu
                        Case 14
                            _Line13_14.Left = xpos          'ê¸ï`âÊà íu
                        Case 15
                            _Line13_15.Left = xpos          'ê¸ï`âÊà íu
                    End Select
                    ngx = ngx + 1
                    xpos = xpos + (P3_WID - st1) / 24 'ê¸ï`âÊà íu
                Next
                ' This extra step after each pair skips the third slot of the column, which falls
                ' on a white column line. Example: width 544 gives a step of 20, so lines go at 84
                ' and 104, slot 124 (64 + 60, the first column line) is skipped, and the next pair
                ' goes at 144 and 164.
                xpos = xpos + (P3_WID - st1) / 24              'äÓëbê¸ï`âÊà íu
            Next

        Else
            _Line13_0.Visible = False
            _Line13_1.Visible = False
            _Line13_2.Visible = False
            _Line13_3.Visible = False
            _Line13_4.Visible = False
            _Line13_5.Visible = False
            _Line13_6.Visible = False
            _Line13_7.Visible = False
            _Line13_8.Visible = False
            _Line13_9.Visible = False
            _Line13_10.Visible = False
            _Line13_11.Visible = False
            _Line13_12.Visible = False
            _Line13_13.Visible = False
            _Line13_14.Visible = False
            _Line13_15.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the chart once per tick, in an order that matters. The grid is rebuilt first, then
    ''' the Picture5 background and Line10 are set from the day fraction. The sv_xx comparison runs
    ''' before sv_xx is overwritten. Only then do NOW_TIME_LINE, jikan_match_list1 and
    ''' before_five_minutes_check run, so they see the updated flags and marker.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick

        Dim myGraphicsobj As System.Drawing.Graphics
        myGraphicsobj = AutoGraphics(Picture3)


        Dim g5cls As Double
        Dim sx As Single
        Dim sy As Single
        Dim ex As Single
        Dim ey As Single

        Dim st1 As Double
        Dim P3_WID As Double
        Dim keisa As Double

        st1 = 64            'äÓëbï}å`ÇÃï`âÊà íu
        P3_WID = Picture3.Width

        Call pic3_line_set()

        kasi_jikan_sw = 0               '2007/07/19

        ' When KASOKU_CNT > 0 or remove_time_sw = 1, the stored L10_SVDATE is used unchanged.
        ' Otherwise the live clock is used and written back into svdate and L10_SVDATE, and Line12
        ' is hidden.
        If KASOKU_CNT > 0 Then
            g5cls = L10_SVDATE.ToOADate         'B02 VER4.0 å≥
        ElseIf remove_time_sw = 1 Then
            g5cls = L10_SVDATE.ToOADate         'B02 VER4.0 å≥
        Else
            Line12.Visible = False
            svdate = Now
            L10_SVDATE = Now
            g5cls = svdate.ToOADate         'B02 VER4.0 å≥
        End If

        ' An OLE Automation date keeps whole days in its integer part, so dropping that part
        ' leaves the time of day as a fraction of 24 hours. Example: 18:00 gives 0.75.
        g5cls = g5cls - Int(g5cls)

        Call Picture5_Cls()

        myGraphicsobj = AutoGraphics(Picture5)

        Dim Brush1 As New System.Drawing.SolidBrush(System.Drawing.ColorTranslator.FromOle(TOUJITU_IRO))
        Dim Brush3 As New System.Drawing.SolidBrush(System.Drawing.ColorTranslator.FromOle(TOUJITUGAI_IRO))


        ' In the full-day view, keisa maps the fraction across the whole chart. Example: width 544
        ' and fraction 0.75 give 64 + 480 * 0.75 = 424. Picture5 is filled entirely with
        ' TOUJITU_IRO.
        If day_cnt = 0 And SHIFT_SW = 0 Then
            Line10.Visible = True
            keisa = st1 + (P3_WID - st1) * g5cls
            myGraphicsobj.FillRectangle(Brush1, 0, 0, Picture5.Width, Picture5.Height)

        ElseIf day_cnt = 0 And SHIFT_SW = 1 Then

            ' With SHIFT_SW = 1 the chart covers half a day, so the fraction is shifted by 0.5.
            ' Picture5 is split into halves, and their two colours swap between the cases below.
            If g5cls > 0.5 Then

                Line10.Visible = True
                ' After midday the fraction is shifted back, so 0.75 becomes 0.25. The left half
                ' of Picture5 gets Brush1 and the right half gets Brush3.
                keisa = st1 + (P3_WID - st1) * (g5cls - 0.5)

                sx = Picture5.Width / 2
                sy = 0
                ex = Picture5.Width / 2
                ey = Picture5.Height
                ' FillRectangle takes x, y, width and height, so ex and ey are sizes here, not end
                ' points.
                myGraphicsobj.FillRectangle(Brush3, sx, sy, ex, ey)

                sx = 0
                sy = 0
                ex = Picture5.Width / 2
                ey = Picture5.Height
                myGraphicsobj.FillRectangle(Brush1, sx, sy, ex, ey)

            ElseIf sv_day = (VB.Day(L10_SVDATE)) Then

                ' Before midday the fraction is pushed forward by 0.5. When sv_day equals the day
                ' of L10_SVDATE, the halves are Brush1 on the left and Brush3 on the right, and
                ' Line10 is shown only while remove_time_sw is set.
                keisa = st1 + (P3_WID - st1) * (g5cls + 0.5)

                If remove_time_sw = 0 Then
                    Line10.Visible = False
                Else
                    Line10.Visible = True
                End If

                sx = 0
                sy = 0
                ex = Picture5.Width / 2
                ey = Picture5.Height
                myGraphicsobj.FillRectangle(Brush1, sx, sy, ex, ey)

                sx = Picture5.Width / 2
                sy = 0
                ex = Picture5.Width / 2
                ey = Picture5.Height
                myGraphicsobj.FillRectangle(Brush3, sx, sy, ex, ey)

            Else
                Line10.Visible = True
                ' In the remaining case the half colours are swapped, with Brush3 on the left and
                ' Brush1 on the right, and Line10 stays visible.
                keisa = st1 + (P3_WID - st1) * (g5cls + 0.5)

                sx = 0
                sy = 0
                ex = Picture5.Width / 2
                ey = Picture5.Height
                myGraphicsobj.FillRectangle(Brush3, sx, sy, ex, ey)

                sx = Picture5.Width / 2
                sy = 0
                ex = Picture5.Width / 2
                ey = Picture5.Height
                myGraphicsobj.FillRectangle(Brush1, sx, sy, ex, ey)
            End If
        Else

            ' With day_cnt non-zero, the whole of Picture5 gets TOUJITUGAI_IRO and keisa uses the
            ' full-day mapping. Line10 is shown only while remove_time_sw is set.
            If remove_time_sw = 0 Then
                Line10.Visible = False
            Else
                Line10.Visible = True
            End If

            keisa = st1 + (P3_WID - st1) * g5cls
            myGraphicsobj.FillRectangle(Brush3, 0, 0, Picture5.Width, Picture5.Height)
        End If


        Call Picture5.Refresh()
        ' The brushes are disposed only after Picture5 has been filled and refreshed.
        Brush1.Dispose()
        Brush3.Dispose()

        ' A new position left of the one stored on the previous tick means the time axis has
        ' wrapped. In that case group_chg_sw and time_list_sw are raised and frst_sw is cleared
        ' before the calls at the end of this handler run.
        If sv_xx > keisa Then
            group_chg_sw = 1
            kasi_jikan_sw = 0               '2007/07/19
            time_list_sw = 1
            frst_sw = 0
        End If


        ' Line10 is a form control, so the chart offset is turned into a form coordinate by adding
        ' Picture3.Left. sv_xx keeps the plain chart offset for the next tick's comparison.
        Line10.Left = keisa + Picture3.Left
        Line10.Top = Picture3.Top
        Line10.Height = Picture3.Height
        sv_xx = keisa

        '0 èoópîªíËé©ìÆë£çÏê¨éûç∑
        Call NOW_TIME_LINE()
        Call jikan_match_list1()
        'èoópîªíËé©ìÆë£çÏê¨éûç∑
        'èâìIâªéñå±ï\é¶éû
        Call before_five_minutes_check()

    End Sub

    ''' <summary>
    ''' Places Line12 at the wall-clock time of day, independent of L10_SVDATE. Line12 is shown only
    ''' when all of these hold: day_cnt = 0; SHIFT_SW is 0, or it is 1 with the time past midday;
    ''' and KASOKU_CNT or remove_time_sw is non-zero. In every other case it is hidden.
    ''' </summary>
    Private Sub NOW_TIME_LINE()

        '0 èoópîªíËé©ìÆë£çÏê¨éûç∑

        Dim now1 As Double

        Dim st1 As Double
        Dim P3_WID As Double

        st1 = 64
        P3_WID = Picture3.Width

        now1 = Now.ToOADate
        ' Drops the whole days, giving the same fraction-of-day mapping that Timer2_Tick uses for
        ' keisa.
        now1 = now1 - Int(now1)


        ' This is the default position for the full-day view; the branches below either override
        ' it or hide the line.
        Line12.Left = st1 + (P3_WID - st1) * (now1) + Picture3.Left
        Line12.Top = Picture3.Top
        Line12.Height = Picture3.Height

        If day_cnt = 0 And SHIFT_SW = 0 Then
            Line12.Left = st1 + (P3_WID - st1) * (now1) + Picture3.Left
            If KASOKU_CNT = 0 And remove_time_sw = 0 Then
                Line12.Visible = False
            Else
                Line12.Visible = True
            End If
        ElseIf day_cnt = 0 And SHIFT_SW = 1 Then
            ' In the half-day view only times after midday fall on the chart, shifted back by half
            ' a day; morning times hide the line.
            If now1 > 0.5 Then
                Line12.Left = st1 + (P3_WID - st1) * (now1 - 0.5) + Picture3.Left
                If KASOKU_CNT = 0 And remove_time_sw = 0 Then
                    Line12.Visible = False
                Else
                    Line12.Visible = True
                End If
            Else
                Line12.Visible = False
            End If
        Else
            Line12.Visible = False
        End If

        '0 èoópîªíËé©ìÆë£çÏê¨éûç∑

    End Sub

    ''' <summary>
    ''' Holds the toggle state for ki_kousin_blink and is flipped on each call.
    ''' </summary>
    Dim a As Short
    ''' <summary>
    ''' Alternates Label33 between red and black on each call, so repeated calls make it blink. It
    ''' changes nothing else.
    ''' </summary>
    Private Sub ki_kousin_blink()

        If a = 0 Then
            Label33.ForeColor = System.Drawing.Color.Red
            a = 1
        Else
            Label33.ForeColor = System.Drawing.Color.Black
            a = 0
        End If
    End Sub


    ''' <summary>
    ''' Plots three markers on the Picture4 polar plot from the ka_, s_ and m_ value pairs. Each
    ''' section is gated by its own switch (kasei_hyouji_sw, sun_hyouji_sw, moon_hyouji_sw) and
    ''' reached in order through the GoTo labels. Each section also colours its legend Shape and
    ''' Labels and writes its two values into Labels with two decimals.
    ''' </summary>
    Private Sub sun_moon_disp()

        Dim myGraphicsobj As System.Drawing.Graphics
        myGraphicsobj = AutoGraphics(Picture4)

        Dim r As Double
        Dim pi As Double
        Dim x As Double
        Dim y As Double
        Dim gyoukaku As Double
        Dim hui As Double
        Dim xx As Single            '2010/03/17 VER 14.0
        Dim yy As Single            '2010/03/17 VER 14.0

        ' pi is computed as 4 * atan(1), and x and y are the centre of Picture4.
        pi = 4 * Math.Atan(1)
        x = Picture4.Width / 2
        y = Picture4.Height / 2


        ' A switch of 0 jumps past the whole section, including creation of its brush, so there is
        ' nothing left to dispose.
        If kasei_hyouji_sw = 0 Then
            GoTo SUN_DISP
        End If

        Dim KaBrush2 As New System.Drawing.SolidBrush(System.Drawing.ColorTranslator.FromOle(KASEI_IRO))
        gyoukaku = ka_gyoukaku
        Shape11.BackColor = System.Drawing.ColorTranslator.FromOle(KASEI_IRO)
        Label63.BackColor = System.Drawing.ColorTranslator.FromOle(KASEI_IRO)
        Label64.BackColor = System.Drawing.ColorTranslator.FromOle(KASEI_IRO)
        ' The radius scales linearly: a value of 90 lands on the centre, 0 lands on the edge of
        ' the half-width circle, and negative values fall outside it. Example: width 200 and value
        ' 30 give (60 / 90) * 100 ≈ 66.7. hui is the direction converted from degrees to radians.
        r = (90 - gyoukaku) / 90 * (Picture4.Width / 2)    'gyoukakuÇÃrÇMÇﬂÇÈ
        hui = ka_houi * pi / 180                                     'huiÇMÇﬂÇÈ

        ' The label colour shows the sign of the value: blue for 0 or above, black below.
        If ka_gyoukaku >= 0 Then
            Label65.ForeColor = System.Drawing.Color.Blue
            Label66.ForeColor = System.Drawing.Color.Blue
        Else
            Label65.ForeColor = System.Drawing.Color.Black
            Label66.ForeColor = System.Drawing.Color.Black
        End If

        Label65.Text = VB6.Format(ka_houi, "###.00")            '2015/03/01
        Label66.Text = VB6.Format(ka_gyoukaku, "##.00")         '2015/03/01

        If kasei_hyouji_sw = 2 Or kasei_hyouji_sw = 3 Then           'VER 16.1.3 20170429

            ' For switch values 2 and 3, the point is passed to pic_plus together with Picture8
            ' and Picture4. It is given as percentages of the centre coordinates, so the centre is
            ' 100 and the right or bottom edge is 200.
            xx = (x + r * Math.Sin(hui)) * 100 / x
            yy = (y - r * Math.Cos(hui)) * 100 / y
            Call pic_plus(Picture8, Picture4, xx, yy)

        Else

            ' Every branch computes the same point. Sine gives the horizontal offset and cosine
            ' the upward one, so a direction of 0 points up and directions turn clockwise. The
            ' -6.5 centres a 13-pixel circle, which is filled and then outlined in white. Example:
            ' centre 100, r 66.7 and direction 90 degrees give xx ≈ 160.2 and yy = 93.5.
            If (hui >= 0 And hui < 90) Then
                xx = x + r * Math.Sin(hui) - 6.5
                yy = y - r * Math.Cos(hui) - 6.5
                myGraphicsobj.FillEllipse(KaBrush2, xx, yy, 13, 13)
                myGraphicsobj.DrawEllipse(System.Drawing.Pens.White, xx, yy, 13, 13)
            ElseIf (hui > 90 And hui <= 180) Then
                xx = x + r * Math.Sin(hui) - 6.5
                yy = y - r * Math.Cos(hui) - 6.5
                myGraphicsobj.FillEllipse(KaBrush2, xx, yy, 13, 13)
                myGraphicsobj.DrawEllipse(System.Drawing.Pens.White, xx, yy, 13, 13)
            ElseIf (hui > 180 And hui <= 270) Then
                xx = x + r * Math.Sin(hui) - 6.5
                yy = y - r * Math.Cos(hui) - 6.5
                myGraphicsobj.FillEllipse(KaBrush2, xx, yy, 13, 13)
                myGraphicsobj.DrawEllipse(System.Drawing.Pens.White, xx, yy, 13, 13)
            Else
                xx = x + r * Math.Sin(hui) - 6.5
                yy = y - r * Math.Cos(hui) - 6.5
                myGraphicsobj.FillEllipse(KaBrush2, xx, yy, 13, 13)
                myGraphicsobj.DrawEllipse(System.Drawing.Pens.White, xx, yy, 13, 13)
            End If
        End If

        KaBrush2.Dispose()

SUN_DISP:
        If sun_hyouji_sw = 0 Then
            GoTo MOON_DISP
        End If
        ' Repeats the same steps for the s_ pair with SUN_IRO, handing Picture6 to pic_plus in
        ' modes 2 and 3.
        Dim SuBrush2 As New System.Drawing.SolidBrush(System.Drawing.ColorTranslator.FromOle(SUN_IRO))
        gyoukaku = s_gyoukaku
        Shape8.BackColor = System.Drawing.ColorTranslator.FromOle(SUN_IRO)
        Label34.BackColor = System.Drawing.ColorTranslator.FromOle(SUN_IRO)
        Label35.BackColor = System.Drawing.ColorTranslator.FromOle(SUN_IRO)
        r = (90 - gyoukaku) / 90 * (Picture4.Width / 2)    'gyoukakuÇÃrÇMÇﬂÇÈ
        hui = s_houi * pi / 180                                     'huiÇMÇﬂÇÈ

        If s_gyoukaku >= 0 Then
            Label36.ForeColor = System.Drawing.Color.Blue
            Label37.ForeColor = System.Drawing.Color.Blue
        Else
            Label36.ForeColor = System.Drawing.Color.Black
            Label37.ForeColor = System.Drawing.Color.Black
        End If

        Label36.Text = VB6.Format(s_houi, "###.00")         '   2015/03/01
        Label37.Text = VB6.Format(s_gyoukaku, "##.00")      '   2015/03/01

        If sun_hyouji_sw = 2 Or sun_hyouji_sw = 3 Then           'VER 16.1.3 20170429  2017.05.01

            xx = (x + r * Math.Sin(hui)) * 100 / x
            yy = (y - r * Math.Cos(hui)) * 100 / y
            Call pic_plus(Picture6, Picture4, xx, yy)

        Else

            If hui >= 0 And hui < 90 Then
                xx = x + r * Math.Sin(hui) - 6.5
                yy = y - r * Math.Cos(hui) - 6.5
                myGraphicsobj.FillEllipse(SuBrush2, xx, yy, 13, 13)
                myGraphicsobj.DrawEllipse(System.Drawing.Pens.White, xx, yy, 13, 13)
            ElseIf hui > 90 And hui <= 180 Then
                xx = x + r * Math.Sin(hui) - 6.5
                yy = y - r * Math.Cos(hui) - 6.5
                myGraphicsobj.FillEllipse(SuBrush2, xx, yy, 13, 13)
                myGraphicsobj.DrawEllipse(System.Drawing.Pens.White, xx, yy, 13, 13)
            ElseIf hui > 180 And hui <= 270 Then
                xx = x + r * Math.Sin(hui) - 6.5
                yy = y - r * Math.Cos(hui) - 6.5
                myGraphicsobj.FillEllipse(SuBrush2, xx, yy, 13, 13)
                myGraphicsobj.DrawEllipse(System.Drawing.Pens.White, xx, yy, 13, 13)
            Else
                xx = x + r * Math.Sin(hui) - 6.5
                yy = y - r * Math.Cos(hui) - 6.5
                myGraphicsobj.FillEllipse(SuBrush2, xx, yy, 13, 13)
                myGraphicsobj.DrawEllipse(System.Drawing.Pens.White, xx, yy, 13, 13)
            End If

        End If
        SuBrush2.Dispose()

MOON_DISP:
        ' This is the last section, so a zero switch simply exits.
        If moon_hyouji_sw = 0 Then
            Exit Sub                                    'VER 16.1.3 20170429
        End If

        gyoukaku = m_gyoukaku
        ' Repeats the same steps for the m_ pair with MOON_IRO, handing Picture7 to pic_plus in
        ' modes 2 and 3.
        Dim MoBrush2 As New System.Drawing.SolidBrush(System.Drawing.ColorTranslator.FromOle(MOON_IRO))
        Shape7.BackColor = System.Drawing.ColorTranslator.FromOle(MOON_IRO)
        Label38.BackColor = System.Drawing.ColorTranslator.FromOle(MOON_IRO)
        Label39.BackColor = System.Drawing.ColorTranslator.FromOle(MOON_IRO)
        r = (90 - gyoukaku) / 90 * (Picture4.Width / 2)    'gyoukakuÇÃrÇMÇﬂÇÈ
        hui = m_houi * pi / 180                                   'huiÇMÇﬂÇÈ

        If m_gyoukaku >= 0 Then
            Label40.ForeColor = System.Drawing.Color.Blue
            Label41.ForeColor = System.Drawing.Color.Blue
        Else
            Label40.ForeColor = System.Drawing.Color.Black
            Label41.ForeColor = System.Drawing.Color.Black
        End If
        Label40.Text = VB6.Format(m_houi, "###.00")           ' 2015/03/01
        Label41.Text = VB6.Format(m_gyoukaku, "##.00")       '    2015/03/01

        If moon_hyouji_sw = 2 Or moon_hyouji_sw = 3 Then           'VER 16.1.3 20170429  2017.05.01


            xx = (x + r * Math.Sin(hui)) * 100 / x
            yy = (y - r * Math.Cos(hui)) * 100 / y
            Call pic_plus(Picture7, Picture4, xx, yy)

        Else

            If hui >= 0 And hui < 90 Then
                xx = x + r * Math.Sin(hui) - 6.5
                yy = y - r * Math.Cos(hui) - 6.5
                myGraphicsobj.FillEllipse(MoBrush2, xx, yy, 13, 13)
                myGraphicsobj.DrawEllipse(System.Drawing.Pens.White, xx, yy, 13, 13)
            ElseIf hui > 90 And hui <= 180 Then
                xx = x + r * Math.Sin(hui) - 6.5
                yy = y - r * Math.Cos(hui) - 6.5
                myGraphicsobj.FillEllipse(MoBrush2, xx, yy, 13, 13)
                myGraphicsobj.DrawEllipse(System.Drawing.Pens.White, xx, yy, 13, 13)
            ElseIf hui > 180 And hui <= 270 Then
                xx = x + r * Math.Sin(hui) - 6.5
                yy = y - r * Math.Cos(hui) - 6.5
                myGraphicsobj.FillEllipse(MoBrush2, xx, yy, 13, 13)
                myGraphicsobj.DrawEllipse(System.Drawing.Pens.White, xx, yy, 13, 13)
            Else
                xx = x + r * Math.Sin(hui) - 6.5
                yy = y - r * Math.Cos(hui) - 6.5
                myGraphicsobj.FillEllipse(MoBrush2, xx, yy, 13, 13)
                myGraphicsobj.DrawEllipse(System.Drawing.Pens.White, xx, yy, 13, 13)
            End If
        End If
        MoBrush2.Dispose()


    End Sub
End Class
