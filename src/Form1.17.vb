' Drives one update of Form1's satellite-status display and its map views. BLINK_CHECK and
' MUSIC_CHECK act only on the satellite chosen by bell_eisei_index. They use the sign of the
' passed gyoukaku to light, blink or clear that satellite's indicator on Form1, Form12 and Form13,
' and to set its music flag. The eN_blink fields carry the blink phase from one call to the next.
' jikan_match_list1 turns the time in L10_SVDATE into minutes and selects the List1 row whose
' aos_time/eos_time window contains it, while kansokuti plots up to five stations and the
' observing site as dots on the flat maps of Form1 and Form14 and, through the form12/form13
' conversion routines, on Form12 and Form13.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.PowerPacks

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Satellite index n = 0..6 maps to Form1's Shape2, Shape3, Shape4, Shape5, Shape6, Shape9 and
    ''' Shape10 in that order, and to Shape(n+1) on both Form12 and Form13. Form1 shapes are
    ''' coloured through BackColor and the other two forms through FillColor. gyoukaku is only read
    ''' here, never written.
    ''' </summary>
    Private Sub BLINK_CHECK(ByRef gyoukaku As Double)
        Dim ua As Short
        ' A switch value of 0 blanks all seven indicators on all three forms but leaves every
        ' eN_blink phase as it was, so blinking resumes from the stored phase once the switch
        ' becomes nonzero again.
        If blink_hyouji_sw = 0 Then
            Shape2.BackColor = System.Drawing.Color.Black
            Shape3.BackColor = System.Drawing.Color.Black
            Shape4.BackColor = System.Drawing.Color.Black
            Shape5.BackColor = System.Drawing.Color.Black
            Shape6.BackColor = System.Drawing.Color.Black
            Shape9.BackColor = System.Drawing.Color.Black
            Shape10.BackColor = System.Drawing.Color.Black
            Form12.Shape1.FillColor = System.Drawing.Color.Black
            Form12.Shape2.FillColor = System.Drawing.Color.Black
            Form12.Shape3.FillColor = System.Drawing.Color.Black
            Form12.Shape4.FillColor = System.Drawing.Color.Black
            Form12.Shape5.FillColor = System.Drawing.Color.Black
            Form12.Shape6.FillColor = System.Drawing.Color.Black
            Form12.Shape7.FillColor = System.Drawing.Color.Black

            Form13.Shape1.FillColor = System.Drawing.Color.Black
            Form13.Shape2.FillColor = System.Drawing.Color.Black
            Form13.Shape3.FillColor = System.Drawing.Color.Black
            Form13.Shape4.FillColor = System.Drawing.Color.Black
            Form13.Shape5.FillColor = System.Drawing.Color.Black
            Form13.Shape6.FillColor = System.Drawing.Color.Black
            Form13.Shape7.FillColor = System.Drawing.Color.Black

        Else
            ' Only the selected satellite's indicator is touched; the other six keep whatever
            ' colour they already had, and an index outside 0 to 6 changes nothing at all.
            Select Case bell_eisei_index
                Case 0
                    ' A gyoukaku of exactly 0 counts as the visible case, the same as any positive
                    ' value.
                    If gyoukaku >= 0 Then
                        ' Mode 2 shows a steady white and does not advance e1_blink. Any other
                        ' nonzero mode toggles the phase on each call: flag 0 paints white and
                        ' sets 1, flag 1 paints black and sets 0, so successive calls alternate
                        ' white, black, white.
                        If blink_hyouji_sw = 2 Then
                            Shape2.BackColor = System.Drawing.Color.White
                            Form12.Shape1.FillColor = System.Drawing.Color.White
                            Form13.Shape1.FillColor = System.Drawing.Color.White
                        Else
                            If e1_blink = 0 Then
                                Shape2.BackColor = System.Drawing.Color.White
                                Form12.Shape1.FillColor = System.Drawing.Color.White
                                Form13.Shape1.FillColor = System.Drawing.Color.White
                                e1_blink = 1
                            Else
                                Shape2.BackColor = System.Drawing.Color.Black
                                Form12.Shape1.FillColor = System.Drawing.Color.Black
                                Form13.Shape1.FillColor = System.Drawing.Color.Black
                                e1_blink = 0
                            End If
                        End If
                    Else
                        ' A negative gyoukaku paints the indicator black and resets the phase to
                        ' 0, so the next call with a non-negative value starts on white.
                        Shape2.BackColor = System.Drawing.Color.Black
                        Form12.Shape1.FillColor = System.Drawing.Color.Black
                        Form13.Shape1.FillColor = System.Drawing.Color.Black
                        e1_blink = 0
                    End If
                ' Same three-way logic as case 0, applied to Shape3, the second shape on Form12
                ' and Form13, with the phase kept in e2_blink.
                Case 1
                    If gyoukaku >= 0 Then
                        If blink_hyouji_sw = 2 Then
                            Shape3.BackColor = System.Drawing.Color.White
                            Form12.Shape2.FillColor = System.Drawing.Color.White
                            Form13.Shape2.FillColor = System.Drawing.Color.White
                        Else
                            If e2_blink = 0 Then
                                Shape3.BackColor = System.Drawing.Color.White
                                Form12.Shape2.FillColor = System.Drawing.Color.White
                                Form13.Shape2.FillColor = System.Drawing.Color.White
                                e2_blink = 1
                            Else
                                Shape3.BackColor = System.Drawing.Color.Black
                                Form12.Shape2.FillColor = System.Drawing.Color.Black
                                Form13.Shape2.FillColor = System.Drawing.Color.Black
                                e2_blink = 0
                            End If
                        End If
                    Else
                        Shape3.BackColor = System.Drawing.Color.Black
                        Form12.Shape2.FillColor = System.Drawing.Color.Black
                        Form13.Shape2.FillColor = System.Drawing.Color.Black
                        e2_blink = 0
                    End If
                ' Same logic for Shape4 and the third shape on Form12 and Form13, phase in
                ' e3_blink.
                Case 2
                    If gyoukaku >= 0 Then
                        If blink_hyouji_sw = 2 Then
                            Shape4.BackColor = System.Drawing.Color.White
                            Form12.Shape3.FillColor = System.Drawing.Color.White
                            Form13.Shape3.FillColor = System.Drawing.Color.White
                        Else
                            If e3_blink = 0 Then
                                Shape4.BackColor = System.Drawing.Color.White
                                Form12.Shape3.FillColor = System.Drawing.Color.White
                                Form13.Shape3.FillColor = System.Drawing.Color.White
                                e3_blink = 1
                            Else
                                Shape4.BackColor = System.Drawing.Color.Black
                                Form12.Shape3.FillColor = System.Drawing.Color.Black
                                Form13.Shape3.FillColor = System.Drawing.Color.Black
                                e3_blink = 0
                            End If
                        End If
                    Else
                        Shape4.BackColor = System.Drawing.Color.Black
                        Form12.Shape3.FillColor = System.Drawing.Color.Black
                        Form13.Shape3.FillColor = System.Drawing.Color.Black
                        e3_blink = 0
                    End If
                ' Same logic for Shape5 and the fourth shape on Form12 and Form13, phase in
                ' e4_blink.
                Case 3
                    If gyoukaku >= 0 Then
                        If blink_hyouji_sw = 2 Then
                            Shape5.BackColor = System.Drawing.Color.White
                            Form12.Shape4.FillColor = System.Drawing.Color.White
                            Form13.Shape4.FillColor = System.Drawing.Color.White
                        Else
                            If e4_blink = 0 Then
                                Shape5.BackColor = System.Drawing.Color.White
                                Form12.Shape4.FillColor = System.Drawing.Color.White
                                Form13.Shape4.FillColor = System.Drawing.Color.White
                                e4_blink = 1
                            Else
                                Shape5.BackColor = System.Drawing.Color.Black
                                Form12.Shape4.FillColor = System.Drawing.Color.Black
                                Form13.Shape4.FillColor = System.Drawing.Color.Black
                                e4_blink = 0
                            End If
                        End If
                    Else
                        Shape5.BackColor = System.Drawing.Color.Black
                        Form12.Shape4.FillColor = System.Drawing.Color.Black
                        Form13.Shape4.FillColor = System.Drawing.Color.Black
                        e4_blink = 0
                    End If
                ' Same logic for Shape6 and the fifth shape on Form12 and Form13, phase in
                ' e5_blink.
                Case 4
                    If gyoukaku >= 0 Then
                        If blink_hyouji_sw = 2 Then
                            Shape6.BackColor = System.Drawing.Color.White
                            Form12.Shape5.FillColor = System.Drawing.Color.White
                            Form13.Shape5.FillColor = System.Drawing.Color.White
                        Else
                            If e5_blink = 0 Then
                                Shape6.BackColor = System.Drawing.Color.White
                                Form12.Shape5.FillColor = System.Drawing.Color.White
                                Form13.Shape5.FillColor = System.Drawing.Color.White
                                e5_blink = 1
                            Else
                                Shape6.BackColor = System.Drawing.Color.Black
                                Form12.Shape5.FillColor = System.Drawing.Color.Black
                                Form13.Shape5.FillColor = System.Drawing.Color.Black
                                e5_blink = 0
                            End If
                        End If
                    Else
                        Shape6.BackColor = System.Drawing.Color.Black
                        Form12.Shape5.FillColor = System.Drawing.Color.Black
                        Form13.Shape5.FillColor = System.Drawing.Color.Black
                        e5_blink = 0
                    End If
                ' Index 5 jumps to Shape9 on Form1, while Form12 and Form13 continue with their
                ' sixth shape; the phase is in e6_blink.
                Case 5
                    If gyoukaku >= 0 Then
                        If blink_hyouji_sw = 2 Then
                            Shape9.BackColor = System.Drawing.Color.White
                            Form12.Shape6.FillColor = System.Drawing.Color.White
                            Form13.Shape6.FillColor = System.Drawing.Color.White
                        Else
                            If e6_blink = 0 Then
                                Shape9.BackColor = System.Drawing.Color.White
                                Form12.Shape6.FillColor = System.Drawing.Color.White
                                Form13.Shape6.FillColor = System.Drawing.Color.White
                                e6_blink = 1
                            Else
                                Shape9.BackColor = System.Drawing.Color.Black
                                Form12.Shape6.FillColor = System.Drawing.Color.Black
                                Form13.Shape6.FillColor = System.Drawing.Color.Black
                                e6_blink = 0
                            End If
                        End If
                    Else
                        Shape9.BackColor = System.Drawing.Color.Black
                        Form12.Shape6.FillColor = System.Drawing.Color.Black
                        Form13.Shape6.FillColor = System.Drawing.Color.Black
                        e6_blink = 0
                    End If
                ' Index 6 uses Shape10 on Form1 and the seventh shape on Form12 and Form13, with
                ' the phase in e7_blink.
                Case 6
                    If gyoukaku >= 0 Then
                        If blink_hyouji_sw = 2 Then
                            Shape10.BackColor = System.Drawing.Color.White
                            Form12.Shape7.FillColor = System.Drawing.Color.White
                            Form13.Shape7.FillColor = System.Drawing.Color.White
                        Else
                            If e7_blink = 0 Then
                                Shape10.BackColor = System.Drawing.Color.White
                                Form12.Shape7.FillColor = System.Drawing.Color.White
                                Form13.Shape7.FillColor = System.Drawing.Color.White
                                e7_blink = 1
                            Else
                                Shape10.BackColor = System.Drawing.Color.Black
                                Form12.Shape7.FillColor = System.Drawing.Color.Black
                                Form13.Shape7.FillColor = System.Drawing.Color.Black
                                e7_blink = 0
                            End If
                        End If
                    Else
                        Shape10.BackColor = System.Drawing.Color.Black
                        Form12.Shape7.FillColor = System.Drawing.Color.Black
                        Form13.Shape7.FillColor = System.Drawing.Color.Black
                        e7_blink = 0
                    End If
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Sets only the selected satellite's eN_music flag: 1 when gyoukaku &gt;= 0, otherwise 0. For
    ''' example, gyoukaku 0 gives 1 and -0.1 gives 0. Flags of the other satellites are left
    ''' unchanged, as is everything when the index is outside 0 to 6. Unlike BLINK_CHECK, there is
    ''' no off switch; the flag follows gyoukaku alone.
    ''' </summary>
    Private Sub MUSIC_CHECK(ByRef gyoukaku As Double)
        Dim ua As Short

        Select Case bell_eisei_index
            Case 0
                If gyoukaku >= 0 Then
                    e1_music = 1
                Else
                    e1_music = 0
                End If
            Case 1
                If gyoukaku >= 0 Then
                    e2_music = 1
                Else
                    e2_music = 0
                End If
            Case 2
                If gyoukaku >= 0 Then
                    e3_music = 1
                Else
                    e3_music = 0
                End If
            Case 3
                If gyoukaku >= 0 Then
                    e4_music = 1
                Else
                    e4_music = 0
                End If
            Case 4
                If gyoukaku >= 0 Then
                    e5_music = 1
                Else
                    e5_music = 0
                End If
            Case 5
                If gyoukaku >= 0 Then
                    e6_music = 1
                Else
                    e6_music = 0
                End If
            Case 6
                If gyoukaku >= 0 Then
                    e7_music = 1
                Else
                    e7_music = 0
                End If
        End Select
    End Sub
    ''' <summary>
    ''' List row i-1 corresponds to aos_time(i) and eos_time(i), so the time arrays are read from
    ''' index 1 while List1 is 0-based. All comparisons are in minutes.
    ''' </summary>
    Private Sub jikan_match_list1()
        Dim ii As Short
        Dim jikan As Single
        Dim jj As Short

        If List1.Items.Count >= 1 Then
            If SHIFT_SW = 0 Then
                ' Plain mode counts minutes since midnight; for example, 14:30 gives 14*60 + 30 =
                ' 870.
                jikan = Hour(L10_SVDATE) * 60 + Minute(L10_SVDATE)
            Else
                ' Shifted mode counts minutes from noon. Times from 12:00 map to 0..719 and times
                ' before noon map to 720..1439, so a window that spans midnight stays one
                ' continuous range.
                If Hour(L10_SVDATE) < 12 Then
                    ' For a morning time whose day of month equals sv_day, the search is skipped
                    ' and no row is selected.
                    If sv_day = DateAndTime.Day(L10_SVDATE) Then
                        List1.SelectedIndex = -1
                        Exit Sub
                    End If

                    ' For example, 03:15 gives 180 + 720 + 15 = 915.
                    jikan = Hour(L10_SVDATE) * 60 + 720 + Minute(L10_SVDATE)
                Else
                    ' For example, 14:30 gives 840 - 720 + 30 = 150.
                    jikan = Hour(L10_SVDATE) * 60 - 720 + Minute(L10_SVDATE)
                End If

            End If
            ' The window is half-open, so a jikan equal to eos_time(ii) does not match. The first
            ' matching row wins. If none matches, the last pass leaves the selection at -1.
            For ii = 1 To List1.Items.Count Step 1
                If aos_time(ii) <= jikan And jikan < eos_time(ii) Then
                    List1.SelectedIndex = ii - 1
                    Exit For
                Else
                    List1.SelectedIndex = -1
                End If

            Next ii
        Else
            ' An empty list always ends with no row selected.
            List1.SelectedIndex = -1
        End If
    End Sub
    ''' <summary>
    ''' All four drawing surfaces are obtained once and reused for every dot. Each dot is a white
    ''' outline with a coloured fill drawn afterwards, so the fill lies on top of the outline's
    ''' interior.
    ''' </summary>
    Private Sub kansokuti()
        Dim gxXX, gyYY As Single
        Dim worldm As Double
        Dim worldk As Single

        Dim icam As Double
        Dim haruka As Double
        Dim myg As System.Drawing.Graphics
        Dim myg2 As System.Drawing.Graphics
        Dim myg3 As System.Drawing.Graphics
        Dim myg4 As System.Drawing.Graphics
        myg = AutoGraphics(Picture2)
        myg2 = AutoGraphics(Form14.Picture2)
        myg3 = AutoGraphics(Form12.Picture1)
        myg4 = AutoGraphics(Form13.Picture1)

        ' There are five station slots, 0 to 4; a slot whose call sign is empty is skipped.
        For k As Short = 0 To 4
            ' The /30*60 step doubles the degree value, giving half-degree units: latitude 35
            ' becomes 70.
            icam = (kyoku_ido(k) / 30 * 60) '度数を分に変換
            ' Both branches give 180 - icam, so the row value runs from 0 at latitude 90 to 360 at
            ' latitude -90. Latitude 35 gives 110, which is then scaled by Height/360.
            If icam >= 0 Then
                worldk = 180 - icam
            Else
                worldk = icam * (-1) + 180
            End If
            ' With START_TIZU "1", the map starts at longitude 0: west longitudes are wrapped by
            ' adding 360, giving worldm in 0..720 and haruka in 0..360. Otherwise the left edge is
            ' longitude -20 and worldm = (lon + 20) * 2, wrapped below -20; for example, 139.7
            ' gives 319.4 and -30 gives 700.
            If START_TIZU = "1" Then
                If kyoku_keido(k) < 0 Then
                    worldm = (360 + kyoku_keido(k)) / 30 * 60  '度数を分に変換
                    haruka = 360 + kyoku_keido(k)
                Else
                    worldm = kyoku_keido(k) / 30 * 60  '度数を分に変換
                    haruka = kyoku_keido(k)
                End If
            Else
                ' haruka is wrapped on the same -20 threshold but without the 20-degree offset, so
                ' -30 gives 330 and 139.7 stays 139.7.
                If kyoku_keido(k) < -20 Then
                    worldm = (380 + kyoku_keido(k)) / 30 * 60  '度数を分に変換
                    haruka = 360 + kyoku_keido(k)
                Else
                    worldm = kyoku_keido(k) / 30 * 60 + 40  '度数を分に変換
                    haruka = kyoku_keido(k)
                End If
            End If

            If kyoku_call_sign(k) <> "" Then
                ' When AITE_SW is 0, every station is drawn blue. Otherwise the station at
                ' KYOKU_TBL_INX is picked out in cyan and the rest stay blue.
                If AITE_SW = 0 Then
                    ' KYOKU_W_L chooses the target: 0 plots on the flat maps of Form1 and Form14,
                    ' and any other value plots only on Form12 and Form13.
                    If KYOKU_W_L(k) = 0 Then
                        ' The 6x6 outline offset by 3 and the 5x5 fill offset by 2.5 both centre
                        ' on the point. For example, worldm 319.4 on a 720-pixel-wide box gives a
                        ' left edge of 316.4 and a centre of 319.4.
                        gxXX = worldm * Picture2.Width / 720 - 3
                        gyYY = worldk * Picture2.Height / 360 - 3
                        myg.DrawEllipse(Pens.White, gxXX, gyYY, 6, 6)

                        gxXX = worldm * Picture2.Width / 720 - 2.5
                        gyYY = worldk * Picture2.Height / 360 - 2.5
                        myg.FillEllipse(Brushes.Blue, gxXX, gyYY, 5, 5)

                        ' Form14 uses the same mapping scaled to its own size, with a smaller 4x4
                        ' fill offset by 2.
                        gxXX = worldm * Form14.Picture2.Width / 720 - 3
                        gyYY = (worldk * Form14.Picture2.Height / 360) - 3
                        myg2.DrawEllipse(Pens.White, gxXX, gyYY, 6, 6)

                        gxXX = worldm * Form14.Picture2.Width / 720 - 2
                        gyYY = (worldk * Form14.Picture2.Height / 360) - 2
                        myg2.FillEllipse(Brushes.Blue, gxXX, gyYY, 4, 4)
                    Else
                        ' The conversion gets the wrapped longitude haruka and the raw latitude.
                        ' The ellipse calls use gxXX and gyYY as the conversion leaves them, and
                        ' the conversion is repeated before the fill.
                        form12_cnv_position(haruka, kyoku_ido(k), gxXX, gyYY)
                        myg3.DrawEllipse(Pens.White, gxXX - 6, gyYY - 6, 8, 8)
                        form12_cnv_position(haruka, kyoku_ido(k), gxXX, gyYY)
                        myg3.FillEllipse(Brushes.Blue, gxXX - 4, gyYY - 4, 7, 7)

                        form13_cnv_position(haruka, kyoku_ido(k), gxXX, gyYY)
                        myg4.DrawEllipse(Pens.White, gxXX - 6, gyYY - 6, 8, 8)
                        form13_cnv_position(haruka, kyoku_ido(k), gxXX, gyYY)
                        myg4.FillEllipse(Brushes.Blue, gxXX - 4, gyYY - 4, 7, 7)
                    End If
                Else 'AITE_SW=1 Then
                    ' This is the same drawing as the AITE_SW = 0 path, but the chosen station is
                    ' filled cyan on whichever maps KYOKU_W_L selects.
                    If KYOKU_TBL_INX = k Then
                        If KYOKU_W_L(k) = 0 Then
                            gxXX = worldm * Picture2.Width / 720 - 3
                            gyYY = worldk * Picture2.Height / 360 - 3
                            myg.DrawEllipse(Pens.White, gxXX, gyYY, 6, 6)

                            gxXX = worldm * Picture2.Width / 720 - 2.5
                            gyYY = worldk * Picture2.Height / 360 - 2.5
                            myg.FillEllipse(Brushes.Cyan, gxXX, gyYY, 5, 5)

                            gxXX = worldm * Form14.Picture2.Width / 720 - 3
                            gyYY = (worldk * Form14.Picture2.Height / 360) - 3
                            myg2.DrawEllipse(Pens.White, gxXX, gyYY, 6, 6)

                            gxXX = worldm * Form14.Picture2.Width / 720 - 2
                            gyYY = (worldk * Form14.Picture2.Height / 360) - 2
                            myg2.FillEllipse(Brushes.Cyan, gxXX, gyYY, 4, 4)

                        Else
                            form12_cnv_position(haruka, kyoku_ido(k), gxXX, gyYY)
                            myg3.DrawEllipse(Pens.White, gxXX - 6, gyYY - 6, 8, 8)
                            form12_cnv_position(haruka, kyoku_ido(k), gxXX, gyYY)
                            myg3.FillEllipse(Brushes.Cyan, gxXX - 4, gyYY - 4, 7, 7)

                            form13_cnv_position(haruka, kyoku_ido(k), gxXX, gyYY)
                            myg4.DrawEllipse(Pens.White, gxXX - 6, gyYY - 6, 8, 8)

                            form13_cnv_position(haruka, kyoku_ido(k), gxXX, gyYY)
                            myg4.FillEllipse(Brushes.Cyan, gxXX - 4, gyYY - 4, 7, 7)
                        End If
                    Else
                        ' Stations other than KYOKU_TBL_INX get the same blue dots as when AITE_SW
                        ' is 0.
                        If KYOKU_W_L(k) = 0 Then
                            gxXX = worldm * Picture2.Width / 720 - 3
                            gyYY = worldk * Picture2.Height / 360 - 3
                            myg.DrawEllipse(Pens.White, gxXX, gyYY, 6, 6)

                            gxXX = worldm * Picture2.Width / 720 - 2.5
                            gyYY = worldk * Picture2.Height / 360 - 2.5
                            myg.FillEllipse(Brushes.Blue, gxXX, gyYY, 5, 5)

                            gxXX = worldm * Form14.Picture2.Width / 720 - 3
                            gyYY = (worldk * Form14.Picture2.Height / 360) - 3
                            myg2.DrawEllipse(Pens.White, gxXX, gyYY, 6, 6)

                            gxXX = worldm * Form14.Picture2.Width / 720 - 2
                            gyYY = (worldk * Form14.Picture2.Height / 360) - 2
                            myg2.FillEllipse(Brushes.Blue, gxXX, gyYY, 4, 4)
                        Else
                            form12_cnv_position(haruka, kyoku_ido(k), gxXX, gyYY)
                            myg3.DrawEllipse(Pens.White, gxXX - 6, gyYY - 6, 8, 8)
                            form12_cnv_position(haruka, kyoku_ido(k), gxXX, gyYY)
                            myg3.FillEllipse(Brushes.Blue, gxXX - 4, gyYY - 4, 7, 7)

                            form13_cnv_position(haruka, kyoku_ido(k), gxXX, gyYY)
                            myg4.DrawEllipse(Pens.White, gxXX - 6, gyYY - 6, 8, 8)
                            form13_cnv_position(haruka, kyoku_ido(k), gxXX, gyYY)
                            myg4.FillEllipse(Brushes.Blue, gxXX - 4, gyYY - 4, 7, 7)
                        End If
                    End If
                End If

            End If

        Next k
        '*******************観測地描画****************
        icam = mido / 30 * 60  '度数を分に変換
        ' The observing site uses the same latitude and longitude mapping as the stations, taken
        ' from mido and mkeido.
        If icam >= 0 Then
            worldk = 180 - icam
        Else
            worldk = icam * (-1) + 180
        End If

        If START_TIZU = "1" Then
            If mkeido < 0 Then
                worldm = (360 + mkeido) / 30 * 60   '度数を分に変換
            Else
                worldm = mkeido / 30 * 60   '度数を分に変換
            End If
        Else
            If mkeido < -20 Then
                worldm = (380 + mkeido) / 30 * 60  '度数を分に変換
            Else
                worldm = mkeido / 30 * 60 + 40  '度数を分に変換
            End If
        End If
        ' Slot 7 of the TBL_ tables holds the observing site, labelled with call_sign. TBL_E_XX
        ' stores the column value worldm, while TBL_E_YY stores icam, the doubled latitude, not
        ' the row value worldk.
        TBL_EISEI_NAME(7) = "観測地:" + call_sign

        TBL_E_XX(7) = worldm
        TBL_E_YY(7) = icam

        ' On Form1's map the site is drawn larger than the stations: a 12x12 outline offset by 6
        ' and an 8x8 red fill offset by 4, both centred on the point.
        gxXX = worldm * Picture2.Width / 720 - 6
        gyYY = worldk * Picture2.Height / 360 - 6
        myg.DrawEllipse(Pens.White, gxXX, gyYY, 12, 12)
        gxXX = worldm * Picture2.Width / 720 - 4
        gyYY = worldk * Picture2.Height / 360 - 4
        myg.FillEllipse(Brushes.Red, gxXX, gyYY, 8, 8)

        ' On Form14 the site uses the same small 6x6 outline and 4x4 fill as the stations,
        ' differing only in its red colour.
        gxXX = worldm * Form14.Picture2.Width / 720 - 3
        gyYY = (worldk * Form14.Picture2.Height / 360) - 3
        myg2.DrawEllipse(Pens.White, gxXX, gyYY, 6, 6)
        gxXX = worldm * Form14.Picture2.Width / 720 - 2
        gyYY = (worldk * Form14.Picture2.Height / 360) - 2
        myg2.FillEllipse(Brushes.Red, gxXX, gyYY, 4, 4)

        ' Unlike the stations, the Form12 and Form13 conversion gets mkeido unwrapped rather than
        ' a 0..360 value. The dot is placed with offsets of -5 and -10 from the converted point.
        form12_cnv_position(mkeido, mido, gxXX, gyYY)
        myg3.DrawEllipse(Pens.White, gxXX - 5, gyYY - 10, 12, 12)
        form12_cnv_position(mkeido, mido, gxXX, gyYY)
        myg3.FillEllipse(Brushes.Red, gxXX - 5, gyYY - 10, 10, 10)

        form13_cnv_position(mkeido, mido, gxXX, gyYY)
        myg4.DrawEllipse(Pens.White, gxXX - 5, gyYY - 10, 12, 12)
        gxXX = mkeido - 1
        gyYY = mido - 1
        form13_cnv_position(mkeido, mido, gxXX, gyYY)
        myg4.FillEllipse(Brushes.Red, gxXX - 5, gyYY - 10, 10, 10)

        ' Only Form12's picture box is refreshed here.
        Form12.Picture1.Refresh()
    End Sub
End Class
