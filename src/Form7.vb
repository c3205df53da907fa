' Draws one satellite's track on an azimuth/elevation chart in picture1 and keeps it current. On
' load and on every Timer1 tick, eisei_color picks the satellite's table slot and colour from
' SEL_EISEI, keisen_set draws the grid, and kidou_byouga draws the track, calling jikan_hyouji to
' put time marks on visible minutes. The track covers either the whole day or only the pass around
' the current time found by current_orbit. That choice is held in kidou_disp_all_sw, and the menu
' handlers save it to zenteto.ini as FORM7_KISEKI_ALL. houi_tbl and gyoukaku_tbl are only read
' here; they are indexed by slot and minute of day and hold angles in radians.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class Form7
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row of the per-satellite tables (0 to 6), set by eisei_color and passed to kidou_byouga on
    ''' each redraw.
    ''' </summary>
    Dim inx As Short
    ''' <summary>
    ''' OLE colour of the selected satellite, used for the track, its time labels and Label4.
    ''' </summary>
    Dim iro As Double
    ''' <summary>
    ''' 1 draws the whole day's track, 0 only the current pass; set by Check2 and the two menu
    ''' handlers.
    ''' </summary>
    Dim kidou_disp_all_sw As Short
    ''' <summary>
    ''' First and last minute-of-day indexes drawn by kidou_byouga, always clamped to 0..1439 by
    ''' current_orbit so the j + 1 lookup stays within 1440.
    ''' </summary>
    Dim orbit_st As Short
    Dim orbit_ed As Short
    ''' <summary>
    ''' Persisted form of kidou_disp_all_sw: "1" for whole day, "0" for current pass.
    ''' </summary>
    Dim FORM7_KISEKI_ALL As String

    Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckStateChanged

        ' CheckState 0 (unchecked) means full-day display. This handler does not save to zenteto.ini;
        ' only the menu handlers do.
        If Check2.CheckState = 0 Then
            menu_f7_kidou_disp_all.Checked = True
            menu_f7_kidou_disp_part.Checked = False
            kidou_disp_all_sw = 1
        Else
            menu_f7_kidou_disp_all.Checked = False
            menu_f7_kidou_disp_part.Checked = True
            kidou_disp_all_sw = 0
        End If

    End Sub

    Private Sub Form7_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        Close()

    End Sub

    Private Sub Form7_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        FORM7_KISEKI_ALL = GetINIValue("FORM7_KISEKI_ALL", "KISEKI", My.Application.Info.DirectoryPath & "\zenteto.ini")

        ' A missing key comes back as "ERROR" and falls back to the whole-day display.
        If FORM7_KISEKI_ALL = "ERROR" Then FORM7_KISEKI_ALL = "1"

        If FORM7_KISEKI_ALL = "1" Then
            ' Calling the menu handler also writes the choice back to zenteto.ini. Setting Check2
            ' raises Check2_CheckStateChanged, which sets the same state again.
            menu_f7_kidou_disp_all_Click(menu_f7_kidou_disp_all, New System.EventArgs())
            Check2.CheckState = 0
        Else
            menu_f7_kidou_disp_part_Click(menu_f7_kidou_disp_part, New System.EventArgs())
            Check2.CheckState = 1
        End If

        ' The first paint always uses the daytime image; Timer1_Tick later switches it by the
        ' Sun's elevation.
        picture1.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/" & HIRU)

        eisei_color()

        keisen_set()

        ' Here the grid is drawn before the track, so the track lies on top; the timer draws them
        ' in the reverse order.
        kidou_byouga(inx, iro)

        ' Label9 and Label10 belong to the AO-40 case, which also gets the SQA colouring in
        ' kidou_byouga.
        If SEL_EISEI = "AO-40" Then
            Label9.Visible = True
            Label10.Visible = True
        Else
            Label9.Visible = False
            Label10.Visible = False
        End If

        ' Val returns 0 for non-numeric text, so an empty or unparsable Label8 still turns the
        ' labels blue.
        If Val(Label8.Text) >= 0 Then
            Label6.ForeColor = System.Drawing.Color.Blue
            Label8.ForeColor = System.Drawing.Color.Blue
            Label10.ForeColor = System.Drawing.Color.Blue
        Else
            Label6.ForeColor = System.Drawing.Color.Black
            Label8.ForeColor = System.Drawing.Color.Black
            Label10.ForeColor = System.Drawing.Color.Black
        End If
    End Sub
    ''' <summary>
    ''' Finds the first Form1 label whose text equals SEL_EISEI and takes its slot number and
    ''' colour, then shows the name in that colour on black in Label4.
    ''' </summary>
    Private Sub eisei_color()
        Select Case SEL_EISEI
            Case Form1.Label12.Text
                inx = 0
                iro = E1_IRO
            Case Form1.Label13.Text
                inx = 1
                iro = E2_IRO
            Case Form1.Label14.Text
                inx = 2
                iro = E3_IRO
            Case Form1.Label15.Text
                inx = 3
                iro = E4_IRO
            Case Form1.Label16.Text
                inx = 4
                iro = E5_IRO
            Case Form1.Label60.Text
                inx = 5
                iro = E6_IRO
            Case Form1.Label61.Text
                inx = 6
                iro = E7_IRO
            ' An unmatched name falls back to slot 0 but leaves iro at its previous value (0
            ' before the first match).
            Case Else
                inx = 0
        End Select

        Label4.BackColor = System.Drawing.Color.Black
        Label4.ForeColor = System.Drawing.ColorTranslator.FromOle(iro)
        Label4.Text = SEL_EISEI

    End Sub

    ''' <summary>
    ''' Draws the chart grid: elevation runs from +90 at the top to -90 at the bottom, and azimuth
    ''' from 0 at the left to 360 at the right, in sixths.
    ''' </summary>
    Private Sub keisen_set()

        Dim I As Short
        Dim px, py As Single

        Dim tate, yoko As Short
        Dim tate_char, yoko_char As String

        Using g As Graphics = AutoGraphics(picture1)
            Dim FormGraphicscolor As Color = ColorTranslator.FromOle(RGB(&H80, &H80, &H80))
            ' Unchecked Check1 greys out the lower half (below the horizon) and shrinks the form
            ' so that half is hidden; checked shows the full height.
            If Check1.CheckState = 0 Then
                Dim Foreground As Color = ColorTranslator.FromOle(RGB(&HC0, &HC0, &HC0))
                Using p As Pen = New Pen(Foreground, 1)
                    Using b As SolidBrush = New SolidBrush(Foreground)
                        py = picture1.Height / 2
                        Dim sx As Single = picture1.Width
                        Dim sy As Single = picture1.Height / 2
                        g.FillRectangle(b, 0, py, sx, sy)
                    End Using
                End Using
                Me.Height = VB6.TwipsToPixelsY(3900)
            Else
                Me.Height = VB6.TwipsToPixelsY(6630)
            End If

            Dim p2 As Pen = New Pen(Color.FromArgb(&H80, &H80, &H80))
            Dim f As Font = New Font("ＭＳ 明朝", 9, FontStyle.Regular)
            Dim b2 As SolidBrush = New SolidBrush(Color.FromArgb(&H80, &H80, &H80))
            ' Horizontal lines at each sixth of the height are labelled 90 - 30*I, giving 60, 30,
            ' 0, -30 and -60 from top to bottom.
            tate = 90
            For I = 1 To 5
                px = 0
                py = picture1.Height / 6 * I
                Dim sx As Single = picture1.Width
                Dim sy As Single = picture1.Height / 6 * I
                g.DrawLine(p2, px, py, sx, sy)
                tate_char = VB6.Format(tate - (30 * I), "##0")
                g.DrawString(tate_char, f, b2, px, py + 7)
            Next
            yoko = 0
            ' Vertical lines at each sixth of the width are labelled 60 to 300 at both the top and
            ' the bottom edge.
            For I = 1 To 5
                px = picture1.Width / 6 * I
                py = 0
                Dim sx As Single = picture1.Width / 6 * I
                Dim sy As Single = picture1.Height
                g.DrawLine(p2, px, py, sx, sy)
                yoko = 60 * I
                yoko_char = VB6.Format(yoko, "###")
                g.DrawString(yoko_char, f, b2, px + 3, py + 8)
                g.DrawString(yoko_char, f, b2, px + 3, sy - 5)
            Next
            ' Compass letters mark north at 0 and at the right edge, east at a quarter, south at
            ' half and west at three quarters of the width; they sit on the horizon line or along
            ' the bottom edge.
            If Check1.CheckState = 0 Then
                px = 2
                py = picture1.Height / 2
                g.DrawString("北", f, b2, px, py)
                px = picture1.Width / 2
                g.DrawString("南", f, b2, px, py)
                px = picture1.Width / 4
                g.DrawString("東", f, b2, px, py)
                px = picture1.Width * 3 / 4
                g.DrawString("西", f, b2, px, py)
                px = picture1.Width - 13
                g.DrawString("北", f, b2, px, py)
            Else
                px = 2
                py = picture1.Height - 15
                g.DrawString("北", f, b2, px, py)
                px = picture1.Width / 2
                py = picture1.Height - 15
                g.DrawString("南", f, b2, px, py)
                px = picture1.Width / 4
                py = picture1.Height - 15
                g.DrawString("東", f, b2, px, py)
                px = picture1.Width * 3 / 4
                py = picture1.Height - 15
                g.DrawString("西", f, b2, px, py)
                px = picture1.Width - 13
                g.DrawString("北", f, b2, px, py)
            End If
            f.Dispose()
            b2.Dispose()
            p2.Dispose()
        End Using
    End Sub

    ''' <summary>
    ''' Draws the Sun, the Moon and the current-position dot (only when day_cnt is 0), then the
    ''' track as line segments between consecutive minute samples over orbit_st..orbit_ed.
    ''' </summary>
    Private Sub kidou_byouga(ByRef inx As Short, ByRef iro As Double)

        Using g As Graphics = AutoGraphics(picture1)

            Dim px1, py1 As Single
            Dim px2, py2 As Single
            Dim j As Double


            Dim svx, svy As Single
            Dim sva, sve As Double

            Dim PI As Double

            PI = 4 * Math.Atan(1)

            ' s_houi and s_gyoukaku are used without a radian conversion, so they are already
            ' degrees; the -7 centres the 14-pixel circle, e.g. azimuth 180 on a 360-pixel width
            ' gives svx = 173.
            If day_cnt = 0 Then
                Dim b As SolidBrush = New SolidBrush(ColorTranslator.FromOle(SUN_IRO))
                svx = s_houi / 360 * picture1.Width - 7
                svy = ((picture1.Height / 2) - (s_gyoukaku * picture1.Height / 180)) - 7
                g.FillEllipse(b, svx, svy, 14, 14)
                g.DrawEllipse(Pens.White, svx, svy, 14, 14)
                b.Dispose()

                Dim b2 As SolidBrush = New SolidBrush(ColorTranslator.FromOle(MOON_IRO))
                svx = m_houi / 360 * picture1.Width - 7
                svy = ((picture1.Height / 2) - (m_gyoukaku * picture1.Height / 180)) - 7
                g.FillEllipse(b2, svx, svy, 14, 14)
                g.DrawEllipse(Pens.White, svx, svy, 14, 14)
                b2.Dispose()
            End If

            ' Whole-day mode starts at minute 1; pass mode asks current_orbit for the window,
            ' which writes straight into the fields.
            If kidou_disp_all_sw = 1 Then
                orbit_st = 1
                orbit_ed = 1439
            Else
                current_orbit(orbit_st, orbit_ed)
            End If

            For j = orbit_st To orbit_ed
                ' Skips a segment whose azimuth jumps more than 350 degrees, such as 359 to 1,
                ' which would otherwise draw a line across the whole chart.
                If Math.Abs(houi_tbl(inx, j) * 180 / PI - houi_tbl(inx, j + 1) * 180 / PI) > 350 Then
                ElseIf SEL_EISEI = "AO-40" Then

                    ' For AO-40, minutes whose SQA_TBL value lies between 0 and AO40_SQA_VALUE get
                    ' the AO40_SQA_IRO colour; all other minutes use the satellite colour.
                    If SQA_TBL(inx, j) >= 0 And SQA_TBL(inx, j) <= Val(AO40_SQA_VALUE) Then
                        Dim Foreground As Color = ColorTranslator.FromOle(AO40_SQA_IRO)
                        Using p As Pen = New Pen(Foreground)
                            ' Radians times 180/PI gives degrees, mapped to pixels as in
                            ' keisen_set; e.g. on 360x180 pixels, azimuth 90 degrees gives x = 90
                            ' and elevation 30 degrees gives y = 90 - 30 = 60.
                            px1 = houi_tbl(inx, j) / 360 * picture1.Width * 180 / PI
                            py1 = ((picture1.Height / 2) - (gyoukaku_tbl(inx, j) * picture1.Height / 180 * 180 / PI))
                            px2 = houi_tbl(inx, j + 1) / 360 * picture1.Width * 180 / PI
                            py2 = ((picture1.Height / 2) - (gyoukaku_tbl(inx, j + 1) * picture1.Height / 180 * 180 / PI))
                            g.DrawLine(p, px1, py1, px2, py2)
                        End Using
                    Else
                        Dim Foreground As Color = ColorTranslator.FromOle(iro)
                        Using p As Pen = New Pen(Foreground)
                            px1 = houi_tbl(inx, j) / 360 * picture1.Width * 180 / PI
                            py1 = ((picture1.Height / 2) - (gyoukaku_tbl(inx, j) * picture1.Height / 180 * 180 / PI))
                            px2 = houi_tbl(inx, j + 1) / 360 * picture1.Width * 180 / PI
                            py2 = ((picture1.Height / 2) - (gyoukaku_tbl(inx, j + 1) * picture1.Height / 180 * 180 / PI))
                            g.DrawLine(p, px1, py1, px2, py2)
                        End Using
                    End If
                Else
                    Dim Foreground As Color = ColorTranslator.FromOle(iro)
                    Using p As Pen = New Pen(Foreground)
                        px1 = houi_tbl(inx, j) / 360 * picture1.Width * 180 / PI
                        py1 = ((picture1.Height / 2) - (gyoukaku_tbl(inx, j) * picture1.Height / 180 * 180 / PI))
                        px2 = houi_tbl(inx, j + 1) / 360 * picture1.Width * 180 / PI
                        py2 = ((picture1.Height / 2) - (gyoukaku_tbl(inx, j + 1) * picture1.Height / 180 * 180 / PI))
                        g.DrawLine(p, px1, py1, px2, py2)
                    End Using
                End If

                ' Only samples above the horizon get a time label, and jikan_hyouji further thins
                ' them out by minute.
                If (gyoukaku_tbl(inx, j) * 180 / PI) > 0 Then
                    jikan_hyouji(inx, j)
                End If
            Next j

            Dim svColor As Color = Color.FromArgb(&HFF, &H0, &H0)
            Using svb As SolidBrush = New SolidBrush(svColor)
                ' The red 4-pixel dot marks sv_dbleaz/sv_dbleel (radians) and is drawn only for
                ' the current day.
                If day_cnt = 0 Then
                    sva = sv_dbleaz * 180 / PI
                    sve = sv_dbleel * 180 / PI
                    svx = sv_dbleaz / 360 * picture1.Width * 180 / PI
                    svy = (((picture1.Height / 2) - (sv_dbleel * 180 / PI * picture1.Height / 180)))
                    g.FillEllipse(svb, svx - 2, svy - 2, 4, 4)
                    g.DrawEllipse(Pens.White, svx - 2, svy - 2, 4, 4)
                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Labels sample i (a minute of day) with its time. When dblA exceeds 10000 only whole hours
    ''' are labelled; otherwise every fifth minute is.
    ''' </summary>
    Private Sub jikan_hyouji(ByRef inx As Short, ByRef i As Double)
        Dim wx, wy As Single
        Using g As Graphics = AutoGraphics(picture1)
            Using br As SolidBrush = New SolidBrush(ColorTranslator.FromOle(iro))
                Dim f As Font = New Font("ＭＳ 明朝", 9, FontStyle.Regular)

                If dblA > 10000 Then
                    Dim d As Double = i / 60
                    ' Comparing a Double with Nothing compares with 0, so this is true only when i
                    ' is a whole multiple of 60.
                    If d - Int(d) = Nothing Then
                        wx = houi_tbl(inx, i) / 360 * picture1.Width * 180 / dblpi
                        wy = ((picture1.Height / 2) - (gyoukaku_tbl(inx, i) * 180 / dblpi * picture1.Height / 180))
                        g.FillEllipse(br, wx, wy, 1, 1)
                        ' With SHIFT_SW set, the hour is moved by 12: for i = 780, d = 13 gives
                        ' "13:00" normally and "01:00" shifted.
                        If SHIFT_SW = 0 Then
                            g.DrawString(VB6.Format(d, "00:") & "00", f, br, wx, wy)
                        Else
                            If d > 12 Then
                                g.DrawString(VB6.Format(d - 12, "00:") & "00", f, br, wx, wy)
                            Else
                                g.DrawString(VB6.Format(d + 12, "00:") & "00", f, br, wx, wy)
                            End If
                        End If
                    End If

                Else
                    ' As above, Nothing means 0, so only every fifth minute is labelled.
                    If (i Mod 5) = Nothing Then
                        ' Splits the minute into hour and minute, e.g. i = 605 gives d = 10, s =
                        ' 5, so "10:05", or "22:05" when shifted.
                        Dim d As Double = Int(i / 60)
                        Dim s As Double = i - (d * 60)

                        wx = houi_tbl(inx, i) / 360 * picture1.Width * 180 / dblpi
                        wy = ((picture1.Height / 2) - (gyoukaku_tbl(inx, i) * 180 / dblpi * picture1.Height / 180))
                        g.FillEllipse(br, wx, wy, 1, 1)
                        If SHIFT_SW = 0 Then
                            g.DrawString(VB6.Format(d, "00:") & VB6.Format(s, "00"), f, br, wx, wy)
                        Else
                            If d > 12 Then
                                g.DrawString(VB6.Format(d - 12, "00:") & VB6.Format(s, "00"), f, br, wx, wy)
                            Else
                                g.DrawString(VB6.Format(d + 12, "00:") & VB6.Format(s, "00"), f, br, wx, wy)
                            End If
                        End If
                    End If
                End If

                br.Dispose()
                f.Dispose()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Public so Form7_Load can call it; setting Check2 raises Check2_CheckStateChanged, which
    ''' repeats the same state.
    ''' </summary>
    Public Sub menu_f7_kidou_disp_all_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_f7_kidou_disp_all.Click

        menu_f7_kidou_disp_all.Checked = True
        menu_f7_kidou_disp_part.Checked = False
        kidou_disp_all_sw = 1

        FORM7_KISEKI_ALL = "1"
        Check2.CheckState = 0

        ' The choice is saved right away, so the next Form7_Load restores it.
        SetINIValue(FORM7_KISEKI_ALL, "FORM7_KISEKI_ALL", "KISEKI", My.Application.Info.DirectoryPath & "\zenteto.ini")

    End Sub

    Public Sub menu_f7_kidou_disp_part_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_f7_kidou_disp_part.Click
        menu_f7_kidou_disp_all.Checked = False
        menu_f7_kidou_disp_part.Checked = True
        kidou_disp_all_sw = 0

        FORM7_KISEKI_ALL = "0"
        Check2.CheckState = 1

        SetINIValue(FORM7_KISEKI_ALL, "FORM7_KISEKI_ALL", "KISEKI", My.Application.Info.DirectoryPath & "\zenteto.ini")

    End Sub

    ''' <summary>
    ''' Shows the azimuth and elevation under the cursor as a tooltip by inverting the plot mapping.
    ''' </summary>
    Private Sub picture1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles picture1.MouseMove

        Dim Button As Short = eventArgs.Button \ &H100000
        Dim Shift As Short = System.Windows.Forms.Control.ModifierKeys \ &H10000
        Dim X As Single = eventArgs.X
        Dim Y As Single = eventArgs.Y
        ' E.g. on 360x180 pixels, the point (90, 45) becomes azimuth 90 and elevation (90 - 45) /
        ' 1 = 45.
        X = X * 360 / picture1.Width
        Y = ((picture1.Height / 2) - Y) / (picture1.Height / 180)
        ToolTip1.SetToolTip(picture1, VB6.Format(X, "0") & ", " & VB6.Format(Y, "0"))

    End Sub

    ''' <summary>
    ''' Every tick rebuilds the whole picture: it picks the background, clears, redraws the track
    ''' and grid, and recolours the labels.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim dde_kyoyuutime As Date

        dde_kyoyuutime = Now
        ' day_cnt shifts the shown date by whole days, and the Sun, Moon and position markers
        ' appear only when it is 0.
        dde_kyoyuutime = DateAdd(Microsoft.VisualBasic.DateInterval.Day, day_cnt, dde_kyoyuutime)


        Dim oldImage As Image = picture1.BackgroundImage
        ' The background depends on the Sun's elevation: 10 degrees or more uses HIRU, above 0
        ' uses YUUGATA, and otherwise YORU with a red foreground.
        If s_gyoukaku >= 10 Then
            picture1.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/" & HIRU)
            picture1.ForeColor = Color.Black
        ElseIf s_gyoukaku > 0 Then
            picture1.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/" & YUUGATA)
            picture1.ForeColor = Color.Black
        Else
            picture1.BackgroundImage = Image.FromFile(My.Application.Info.DirectoryPath & "/" & YORU)
            picture1.ForeColor = Color.Red
        End If
        ' The replaced image is released only after the new one is assigned, so the control never
        ' holds a disposed image.
        If oldImage IsNot Nothing Then oldImage.Dispose()

        Label1.Text = dde_kyoyuutime

        ' Clearing first keeps the previous tick's drawing from building up.
        Call Picture1_Cls()

        Call eisei_color()

        Call kidou_byouga(inx, iro)

        ' Drawn after the track, so the grid lines sit on top of it.
        Call keisen_set()

        If SEL_EISEI = "AO-40" Then
            Label9.Visible = True
            Label10.Visible = True
        Else
            Label9.Visible = False
            Label10.Visible = False
        End If

        If Val(Label8.Text) >= 0 Then

            Label6.ForeColor = Color.Blue
            Label8.ForeColor = Color.Blue
            Label10.ForeColor = Color.Blue
        Else
            Label6.ForeColor = Color.Black
            Label8.ForeColor = Color.Black
            Label10.ForeColor = Color.Black
        End If

        ' Forces the control to repaint now rather than waiting for the next paint.
        picture1.Refresh()

    End Sub
    ''' <summary>
    ''' Wipes all earlier drawing on picture1 before a redraw.
    ''' </summary>
    Private Sub Picture1_Cls()

        Using g As Graphics = AutoGraphics(picture1)
            g.Clear(Color.Empty)
        End Using

    End Sub


    ''' <summary>
    ''' Finds the pass window around L10_SVDATE in minute indexes: the next pass if the satellite is
    ''' below the horizon, or the current pass if it is above.
    ''' </summary>
    Private Sub current_orbit(ByRef orbit_st As Short, ByRef orbit_ed As Short)

        Dim cur_time As Short
        Dim cur_time1 As Short
        Dim time_inx, inc As Short
        Dim hiduke As Date

        Dim PI As Double

        PI = 4 * Math.Atan(1)

        hiduke = L10_SVDATE

        ' Minute of day, moved by 12 hours with SHIFT_SW set; e.g. 14:30 gives 150 shifted and 870
        ' unshifted, while 09:05 gives 1265 shifted.
        If SHIFT_SW = 0 Then
            cur_time = (Microsoft.VisualBasic.DateAndTime.Hour(hiduke) * 60) + Microsoft.VisualBasic.DateAndTime.Minute(hiduke)
        Else
            If Microsoft.VisualBasic.DateAndTime.Hour(hiduke) >= 12 Then
                cur_time = ((Microsoft.VisualBasic.DateAndTime.Hour(hiduke) - 12) * 60) + Microsoft.VisualBasic.DateAndTime.Minute(hiduke)
            Else
                cur_time = ((Microsoft.VisualBasic.DateAndTime.Hour(hiduke) + 12) * 60) + Microsoft.VisualBasic.DateAndTime.Minute(hiduke)
            End If
        End If

        inc = 0
        ' Below the horizon: scan forward for the first minute with elevation >= 0 (start), then
        ' keep scanning for the first minute with elevation <= 0 (end).
        If gyoukaku_tbl(inx, cur_time + inc) * 180 / PI < 0 Then
            cur_time1 = cur_time

            For time_inx = cur_time1 To 1440
                If gyoukaku_tbl(inx, cur_time + inc) * 180 / PI >= 0 Then
                    orbit_st = cur_time + inc
                    Exit For
                End If
                inc = inc + 1
            Next time_inx

            ' Reassigned after the loop, so a full scan with no hit leaves inc = 1441 - cur_time
            ' and a start of 1441, clamped to 1439 below.
            orbit_st = cur_time + inc
            ' The end scan starts one minute past the start so it does not stop on the start
            ' sample itself.
            inc = inc + 1
            cur_time1 = cur_time + inc

            For time_inx = cur_time1 To 1440
                If gyoukaku_tbl(inx, cur_time + inc) * 180 / PI <= 0 Then
                    orbit_ed = cur_time + inc
                    Exit For
                End If
                inc = inc + 1
            Next time_inx

            orbit_ed = cur_time + inc

        Else
            inc = 0

            ' Above the horizon: scan forward for the end, then backward from now for the last
            ' minute at or below 0; e.g. positive over 585..630 gives start 584 and end 631.
            If gyoukaku_tbl(inx, cur_time + inc) * 180 / PI > 0 Then

                cur_time1 = cur_time

                For time_inx = cur_time1 To 1440
                    If gyoukaku_tbl(inx, cur_time + inc) * 180 / PI <= 0 Then   'No alt=0'
                        orbit_ed = cur_time + inc                       'orbit-end='
                        Exit For
                    End If
                    inc = inc + 1
                Next time_inx

                orbit_ed = cur_time + inc
                inc = 0
                cur_time1 = cur_time

                ' The backward scan runs down to minute 0; with no hit, inc reaches cur_time + 1
                ' and the start becomes -1, clamped to 0 below.
                For time_inx = cur_time1 To 0 Step -1
                    If gyoukaku_tbl(inx, cur_time - inc) * 180 / PI <= 0 Then
                        orbit_st = cur_time - inc
                        Exit For
                    End If

                    inc = inc + 1
                Next time_inx


                orbit_st = cur_time - inc

            Else
                inc = 0
                ' Elevation exactly 0: at minute 1440 the window is that single minute. Otherwise
                ' (minute 0 moved to 1), both forward scans start with inc = 0; for a nonzero
                ' minute they stop at once, giving a one-minute window.
                If gyoukaku_tbl(inx, cur_time + inc) * 180 / PI = 0 Then
                    If cur_time = 1440 Then
                        orbit_st = 1440
                        orbit_ed = 1440
                    Else
                        If cur_time = 0 Then
                            cur_time = 1
                        End If
                        cur_time1 = cur_time

                        For time_inx = cur_time1 To 1440
                            If gyoukaku_tbl(inx, cur_time + inc) * 180 / PI >= 0 Then
                                orbit_st = cur_time + inc
                                Exit For

                            End If
                            inc = inc + 1
                        Next time_inx

                        orbit_st = cur_time + inc
                        cur_time1 = cur_time

                        For time_inx = cur_time1 To 1440
                            If gyoukaku_tbl(inx, cur_time + inc) * 180 / PI <= 0 Then
                                orbit_ed = cur_time + inc
                                Exit For

                            End If
                            inc = inc + 1
                        Next time_inx

                        orbit_ed = cur_time + inc
                    End If
                End If


            End If
        End If

        ' The clamps keep both ends in 0..1439 so kidou_byouga's j + 1 lookup never goes past
        ' 1440.
        If orbit_st >= 1440 Then
            orbit_st = 1439
        End If
        If orbit_st < 0 Then
            orbit_st = 0
        End If

        If orbit_ed >= 1440 Then
            orbit_ed = 1439
        End If

        If orbit_ed < 0 Then
            orbit_ed = 0
        End If

    End Sub
End Class
