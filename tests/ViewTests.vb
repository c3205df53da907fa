Option Strict Off
Option Explicit On
' The views opened from the main window: weekly pass table and printout (Form6), two-station
' visibility (Form11), sky track (Form7), enlarged world map (Form14), local maps (Form12,
' Form13) and the data window (extrn).
Public Class ViewTests

    ' The pass rows of a week list, without the day separators. A row reads
    ' "ISS    2026/12/15  00:42  154.4  073.6     00:45  116.9  04.7  082.0     00:47  092.7  087.6  006".
    Private Function Passes(ByVal l As ListBox) As List(Of String())
        ' Each row that is not a day separator is split on spaces with empty entries dropped, so
        ' padding collapses and the documented row gives 13 fields: 1 is the date, 2 the AOS time,
        ' 5 the MAX time, 7 its elevation, 9 the LOS time and 12 the minutes.
        Dim r As New List(Of String())
        For Each s As String In l.Items
            If Not s.StartsWith("---") Then r.Add(s.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))
        Next
        Return r
    End Function

    ''' <summary>
    ''' WaitForDays counts rows starting with "---" as Items.Count minus Passes(l).Count, and turns
    ''' events in 100 ms steps until that count is reached or 60 seconds pass; the Assert then fails
    ''' the test with the count actually reached.
    ''' </summary>
    Private Sub WaitForDays(ByVal l As ListBox, ByVal days As Integer)
        Dim t As Date = Now.AddSeconds(60)
        ' Separators are counted rather than pass rows because a finished day may hold no pass at
        ' all, as in the far-partner case where 7 items and no passes are expected.
        Do While Now < t AndAlso l.Items.Count - Passes(l).Count < days
            DoEventsFor(100)
        Loop
        Assert.Equal(days, l.Items.Count - Passes(l).Count)
    End Sub

    ''' <summary>
    ''' "HH:MM" to minutes from midnight: the first two characters are the hours and all from index
    ''' 3 the minutes, so "00:42" gives 42 and "23:59" gives 1439.
    ''' </summary>
    Private Function Minute(ByVal hhmm As String) As Integer
        Return CInt(hhmm.Substring(0, 2)) * 60 + CInt(hhmm.Substring(3))
    End Function

    ' Elevations in degrees of the selected satellite from the own station and from partner 0 at
    ' minute i (from midnight, local time) of day d.
    Private Sub Elevations(ByVal d As Date, ByVal i As Integer, ByRef own As Double, ByRef aite As Double)
        Dim az, el As Double
        ' now_time_sw is cleared while svdate is set and both calculations run, then set back to
        ' 1; an exception from either call leaves it at 0 for later tests.
        now_time_sw = 0
        ' The day and minute reach the calculation only through the global svdate, shifted by
        ' STRJISA hours; with STRJISA "-9", minute 60 of a day becomes 16:00 of the day before.
        svdate = d.AddMinutes(i).AddHours(CDbl(STRJISA))
        kidou_keisan(SEL_EISEI)
        ' The own elevation is read afterwards from the global dblEel, while the partner's azimuth
        ' and elevation come back through az and el for partner 0's longitude, latitude, height
        ' and time offset.
        kidou_keisan_aite(SEL_EISEI, kyoku_keido(0), kyoku_ido(0), kyoku_kaibatu(0), kyoku_jisa(0), az, el)
        now_time_sw = 1
        ' Both elevations are in radians and turned to degrees, so dblpi / 4 gives 45.
        own = dblEel * 180 / dblpi
        aite = el * 180 / dblpi
    End Sub

    ' AOS time, azimuth and MA of today's rows of a week list, beside those of the main window's
    ' pass list, built for today as the program builds it.
    Private Sub SameAosAsForm1(ByVal l As ListBox)
        ' The two private switches are set to 1 and 0 before eisei_grp_proc rebuilds Form1's
        ' List1, and each of its rows is then cut to its first three space-separated fields.
        Dim f1 As Form1 = StartForm1()
        SetPrivate(f1, "group_chg_sw", 1S)
        SetPrivate(f1, "kasi_jikan_sw", 0S)
        CallPrivate(f1, "eisei_grp_proc")
        Dim main As New List(Of String)
        For Each s As String In f1.List1.Items
            main.Add(String.Join(" ", s.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries), 0, 3))
        Next
        Assert.NotEmpty(main)
        ' Only week rows dated today are compared, fields 2 to 4 joined with single spaces, and
        ' the comparison is ordered, so both lists must give today's passes in the same order and
        ' number.
        Assert.Equal(main, Passes(l).Where(Function(p) p(1) = Today.ToString("yyyy/MM/dd")).Select(Function(p) String.Join(" ", p, 2, 3)))
    End Sub

    ''' <summary>
    ''' Label16 showing the new call sign is taken as the sign that the timer has rebuilt the week;
    ''' unlike WaitForDays this gives up after 60 seconds without failing and leaves it to the
    ''' following asserts.
    ''' </summary>
    Private Sub WaitForPartner(ByVal f As Form11, ByVal kcall As String)
        Dim t As Date = Now.AddSeconds(60)
        Do While f.Label16.Text <> kcall AndAlso Now < t
            DoEventsFor(100)
        Loop
    End Sub

    Private Function Mouse(ByVal x As Double, ByVal y As Double) As MouseEventArgs
        ' A single left click at the rounded pixel with no wheel movement; CInt rounds halves to
        ' even.
        Return New MouseEventArgs(MouseButtons.Left, 1, CInt(x), CInt(y), 0)
    End Function

    ' Form14's map: 0..720 units across 907 pixels, 180..-180 down 457 pixels.
    Private Function MapMouse(ByVal ux As Double, ByVal uy As Double) As MouseEventArgs
        ' x scales by 907/720 and y is flipped so that 180 is the top edge; units (100, 50) give
        ' 125.97 and 165.03, which round to pixel (126, 165).
        Return Mouse(ux * 907 / 720, (180 - uy) * 457 / 360)
    End Function

    <Fact>
    Public Sub Command11_opens_Form6_with_the_passes_of_the_week()
        ResetIni()
        ' The shipped ini is put back first so the week list and Form1's list, compared at the
        ' end, start from the same settings whichever test ran before.
        StartForm1().Command11.PerformClick()
        Dim f As Form6 = ixdevik.My.MyProject.Forms.Form6
        WaitForDays(f.List1, 7)
        Assert.Equal("ISS", f.Label10.Text)
        Assert.InRange(Passes(f.List1).Count, 14, 70)
        Dim own, aite As Double
        For Each p As String() In Passes(f.List1)
            ' name, date, AOS time/az/MA, MAX time/az/el/MA, LOS time/az/MA, minutes
            Assert.Equal(13, p.Length)
            Dim d As Date = Date.ParseExact(p(1), "yyyy/MM/dd", Nothing)
            Assert.InRange(d, Today, Today.AddDays(6))
            ' AOS, MAX and LOS must fall in that order within one day, and the minutes column
            ' counts both ends, so AOS 00:42 and LOS 00:47 must show 6.
            Dim aos As Integer = Minute(p(2)), max As Integer = Minute(p(5)), los As Integer = Minute(p(9))
            Assert.True(aos <= max AndAlso max <= los)
            Assert.Equal(los - aos + 1, CInt(p(12)))
            ' The printed MAX elevation is recomputed from the same orbit code at the MAX minute
            ' and must match the rounded value to one decimal place.
            Elevations(d, max, own, aite)
            Assert.Equal(CDbl(p(7)), Math.Round(own, 1), 1)
        Next
        SameAosAsForm1(f.List1)
        f.Command1.PerformClick()
    End Sub

    <Fact>
    Public Sub Command3_prints_the_rows_of_two_weeks_58_to_a_page()
        ResetIni()
        StartForm1().Command11.PerformClick()
        Dim f As Form6 = ixdevik.My.MyProject.Forms.Form6
        WaitForDays(f.List1, 7)
        ' Command2 extends the list by a second week: 14 separators are then awaited and the last
        ' pass must be dated 13 days ahead.
        f.Command2.PerformClick()
        WaitForDays(f.List1, 14)
        Assert.Equal(Today.AddDays(13), Date.ParseExact(Passes(f.List1).Last()(1), "yyyy/MM/dd", Nothing))
        Dim items As New List(Of String)
        For Each s As String In f.List1.Items
            items.Add(s)
        Next
        ' PRINTER_OUT sends the printout to a temp file read back below, where each page starts
        ' with a "PAGE " line; the variable is cleared and the file deleted even when an assert
        ' fails.
        Dim out As String = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("PRINTER_OUT", out)
        Try
            f.Command3.PerformClick()
            Dim pages As New List(Of List(Of String))
            For Each l As String In IO.File.ReadAllLines(out)
                ' A line before the first "PAGE " would make pages.Last() throw on the empty list.
                If l.StartsWith("PAGE ") Then pages.Add(New List(Of String)) Else pages.Last().Add(l)
            Next
            Dim printed As New List(Of String)
            ' Rows go 58 to a page: with 70 items, (70 - 1) \ 58 = 1, so pages 0 and 1 are checked
            ' and exactly 2 pages are expected.
            For p As Integer = 0 To (items.Count - 1) \ 58
                Assert.Contains("TEXT 2160,240 20 週間スケジュール一覧表", pages(p))
                Assert.Contains("TEXT 9000,720 12 作成日　" & Today.ToString("yyyy/MM/dd"), pages(p))
                Assert.Contains("LINE 120,1680-12000,1680 1", pages(p))
                For Each l As String In pages(p)
                    ' Only TEXT lines at x 120 in size 10 are list rows; the text after " 10 " is
                    ' kept, and together they must equal every list item, separators included, in
                    ' order.
                    If l.StartsWith("TEXT 120,") AndAlso l.Split(" "c)(2) = "10" Then printed.Add(l.Substring(l.IndexOf(" 10 ") + 4))
                Next
            Next
            Assert.Equal((items.Count - 1) \ 58 + 1, pages.Count)
            Assert.Equal(items, printed)
        Finally
            Environment.SetEnvironmentVariable("PRINTER_OUT", Nothing)
            IO.File.Delete(out)
        End Try
        f.Command1.PerformClick()
    End Sub

    <Fact>
    Public Sub Command18_opens_Form11_with_the_minutes_visible_from_both_stations()
        ResetIni()
        Dim f1 As Form1 = StartForm1()
        ' Partner index 0 is chosen and partner 0's call, longitude, latitude and height are
        ' overwritten in the globals; Finally empties only the call, so the other values stay for
        ' later tests.
        KYOKU_TBL_INX = 0
        kyoku_call_sign(0) = "JA8AAA" : kyoku_keido(0) = 141.35 : kyoku_ido(0) = 43.06 : kyoku_kaibatu(0) = 20
        Try
            f1.Command18_Click(Nothing, Nothing)
            Dim f As Form11 = ixdevik.My.MyProject.Forms.Form11
            WaitForDays(f.List1, 7)
            Assert.Equal("JA8AAA", f.Label16.Text)
            Assert.NotEmpty(Passes(f.List1))
            Dim own, aite As Double
            For Each p As String() In Passes(f.List1)
                Dim d As Date = Date.ParseExact(p(1), "yyyy/MM/dd", Nothing)
                Dim aos As Integer = Minute(p(2)), los As Integer = Minute(p(9))
                ' Each row must be exact to the minute: at AOS and at LOS both stations see the
                ' satellite at 0 degrees or more, and the minute before AOS or after LOS at least
                ' one sees it below; the outer check is skipped at minute 0 and 1439, where that
                ' neighbour falls on another day.
                Elevations(d, aos, own, aite)
                Assert.True(own >= 0 AndAlso aite >= 0)
                Elevations(d, los, own, aite)
                Assert.True(own >= 0 AndAlso aite >= 0)
                If aos > 0 Then
                    Elevations(d, aos - 1, own, aite)
                    Assert.True(own < 0 OrElse aite < 0)
                End If
                If los < 1439 Then
                    Elevations(d, los + 1, own, aite)
                    Assert.True(own < 0 OrElse aite < 0)
                End If
            Next
            ' A partner at the own station sees the passes of the main window's list; the timer
            ' rebuilds the week for the new partner.
            kyoku_call_sign(0) = "JA1AAA" : kyoku_keido(0) = 139.7 : kyoku_ido(0) = 35.7 : kyoku_kaibatu(0) = 40
            WaitForPartner(f, "JA1AAA")
            SameAosAsForm1(f.List1)
            ' A partner on the other side of the earth never sees the satellite with us.
            kyoku_call_sign(0) = "ZL1AAA" : kyoku_keido(0) = -40.3 : kyoku_ido(0) = -35.7
            WaitForPartner(f, "ZL1AAA")
            ' Seven items and no passes means only the day separators are left.
            Assert.Equal(7, f.List1.Items.Count)
            Assert.Empty(Passes(f.List1))
            f.Command1.PerformClick()
        Finally
            kyoku_call_sign(0) = ""
        End Try
    End Sub

    <Fact>
    Public Sub Picture4_click_opens_Form7_drawing_the_current_position()
        ResetIni()
        Dim f1 As Form1 = StartForm1()
        Dim caught As Exception = Nothing
        ' An exception from an event handler run inside DoEvents goes to
        ' Application.ThreadException and not to the test, so it is caught here and asserted
        ' Nothing after each wait.
        Dim h As Threading.ThreadExceptionEventHandler = Sub(s, e) caught = e.Exception
        AddHandler Application.ThreadException, h
        ' Form1's timers would move the current position while the test looks at it.
        f1.Timer1.Enabled = False : f1.Timer2.Enabled = False : f1.Timer3.Enabled = False
        Try
            Dim f As Form7 = ixdevik.My.MyProject.Forms.Form7
            f.Label8.Text = "" ' as before the first tracking tick fills it
            ' Saved azimuth 100 and elevation 45 degrees, in radians; the pixel checked sits
            ' 100/360 of the width from the left and 45/180 of the height above the middle, so on
            ' a 360 by 180 box at (100, 45).
            sv_dbleaz = 100 * dblpi / 180 : sv_dbleel = 45 * dblpi / 180
            Raise(f1.Picture4, "OnClick", EventArgs.Empty)
            DoEventsFor(1500)
            Assert.Null(caught)
            Assert.True(f.Visible)
            Assert.NotEqual("Label1", f.Label1.Text)
            Dim x As Integer = CInt(100 / 360 * f.Picture1.Width)
            Dim y As Integer = CInt(f.Picture1.Height / 2 - 45 * f.Picture1.Height / 180)
            Assert.Equal(Color.Red.ToArgb(), CType(f.Picture1.Image, Bitmap).GetPixel(x, y).ToArgb())
            ' The current pass with the chart shifted 12 hours, in the noon hour.
            f.menu_f7_kidou_disp_part_Click(Nothing, Nothing)
            ' 750 minutes from midnight is 12:30 today.
            SHIFT_SW = 1 : L10_SVDATE = Today.AddMinutes(750)
            DoEventsFor(1500)
            Assert.Null(caught)
            f.menu_f7_kidou_disp_all_Click(Nothing, Nothing)
            f.Command1.PerformClick()
        Finally
            ' The shift switch, the handler and Form1's timers are put back even on failure
            ' because Form1 stays open for the remaining tests.
            SHIFT_SW = 0
            RemoveHandler Application.ThreadException, h
            f1.Timer1.Enabled = True : f1.Timer2.Enabled = True : f1.Timer3.Enabled = True
        End Try
    End Sub

    <Fact>
    Public Sub Form7_current_pass_mode_is_kept_for_the_next_opening()
        ResetIni()
        StartForm1()
        Dim f As Form7 = ixdevik.My.MyProject.Forms.Form7
        f.Show()
        Assert.Equal(CheckState.Unchecked, f.Check2.CheckState)
        f.menu_f7_kidou_disp_part_Click(Nothing, Nothing)
        Assert.Equal(CheckState.Checked, f.Check2.CheckState)
        f.Command1.PerformClick()
        f = ixdevik.My.MyProject.Forms.Form7
        f.Show()
        Assert.Equal(CheckState.Checked, f.Check2.CheckState)
        Assert.True(f.menu_f7_kidou_disp_part.Checked)
        ' Check2 switches the view back without keeping it.
        f.Check2.CheckState = CheckState.Unchecked
        Assert.True(f.menu_f7_kidou_disp_all.Checked)
        Assert.Equal("0", GetINIValue("FORM7_KISEKI_ALL", "KISEKI", IniPath))
        f.Command1.PerformClick()
    End Sub

    <Fact>
    Public Sub Clicking_the_own_station_on_Form14_opens_Form12()
        ResetIni()
        Dim f1 As Form1 = StartForm1()
        f1.menu_gsiza_max_map_Click(Nothing, Nothing)
        Dim f As Form14 = ixdevik.My.MyProject.Forms.Form14
        DoEventsFor(1200)
        Assert.True(f.Visible)
        ' Zeroed first so the later asserts show that the click itself sets the local map's origin
        ' to 120 and 50.
        Form12_Picture1_Left_keido = 0 : Form12_Picture1_Top_ido = 0
        ' Slot 7 of the map tables is the position the test uses for the own station, in map
        ' units, turned to pixels by MapMouse.
        Raise(f.Picture2, "OnMouseMove", MapMouse(TBL_E_XX(7), TBL_E_YY(7)))
        Assert.Equal("観測地:JA1ZZZ", f.ToolTip1.GetToolTip(f.Picture2))
        Raise(f.Picture2, "OnMouseDown", MapMouse(TBL_E_XX(7), TBL_E_YY(7)))
        Raise(f.Picture2, "OnMouseUp", MapMouse(TBL_E_XX(7), TBL_E_YY(7)))
        Dim f12 As Form12 = ixdevik.My.MyProject.Forms.Form12
        Assert.True(f12.Visible)
        Assert.Equal(1, LOCAL_MAP_SW)
        Assert.Equal(120, Form12_Picture1_Left_keido)
        Assert.Equal(50, Form12_Picture1_Top_ido)
        Assert.NotNull(f12.Picture1.BackgroundImage)
        DoEventsFor(1200)
        Assert.Equal("ISS", f12.Label10.Text)
        Assert.Equal("ISS", f12.Label1.Text)
        ' The own station on Form12's 30-degree map: a click there marks it with call and place.
        Dim own As MouseEventArgs = Mouse((139.7 - Form12_Picture1_Left_keido) * f12.Picture1.Width / 30, (Form12_Picture1_Top_ido - 35.7) * f12.Picture1.Height / 30)
        Raise(f12.Picture1, "OnMouseMove", own)
        Assert.Equal("観測地:JA1ZZZ", f12.ToolTip1.GetToolTip(f12.Picture1))
        Raise(f12.Picture1, "OnMouseDown", own)
        Assert.Equal(1, P1_M_UP_SW)
        Raise(f12.Picture1, "OnMouseUp", own)
        f12.Close()
        Assert.Equal(0, LOCAL_MAP_SW)
        ' Left is set to 33 before closing so the ini check shows Command1 stores the window's x
        ' position under WMAP_X.
        f.Left = 33
        f.Command1.PerformClick()
        Assert.False(f1.menu_gsiza_max_map.Checked)
        Assert.Equal("33", GetINIValue("WMAP_X", "WIN_POS", IniPath))
    End Sub

    <Fact>
    Public Sub Form14_clicks_on_a_satellite_a_station_and_Mars()
        ResetIni()
        SetINIValue("http://127.0.0.1/iss", "ISS", "SAT-URL", IniPath)
        Dim f1 As Form1 = StartForm1()
        f1.menu_gsiza_max_map_Click(Nothing, Nothing)
        Dim f As Form14 = ixdevik.My.MyProject.Forms.Form14
        DoEventsFor(1200)
        ' Timer1 is stopped so it cannot refill the tables; satellite slots 0 to 6 are moved off
        ' the map with -999 and only ISS is placed at (100, 50), and stars 0 and 1 are moved off
        ' so only star 2, at (500, -100), can be hit.
        f1.Timer1.Enabled = False
        kyoku_call_sign(0) = "JA3AAA" : kyoku_keido(0) = 135.5 : kyoku_ido(0) = 34.7 : KYOKU_W_L(0) = 0
        kyoku_map(0) = "JAPAN.BMP" : kyoku_map_keido(0) = "135" : kyoku_map_ido(0) = "35" : kyoku_map_ck(0) = "1"
        For i As Integer = 0 To 6
            TBL_E_XX(i) = -999 : TBL_E_YY(i) = -999
        Next
        TBL_EISEI_NAME(0) = "ISS" : TBL_E_XX(0) = 100 : TBL_E_YY(0) = 50
        TBL_star_XX(0) = -999 : TBL_star_XX(1) = -999 : TBL_star_XX(2) = 500 : TBL_star_YY(2) = -100
        ' Console output is captured because the click on ISS is expected to write "Navigate" and
        ' the URL there; the writer is put back in Finally.
        Dim so As IO.TextWriter = Console.Out
        Dim sw As New IO.StringWriter()
        Console.SetOut(sw)
        Try
            Raise(f.Picture2, "OnMouseMove", MapMouse(100, 50))
            Assert.Equal("ISS", f.ToolTip1.GetToolTip(f.Picture2))
            Raise(f.Picture2, "OnMouseDown", MapMouse(100, 50))
            Assert.Contains("Navigate http://127.0.0.1/iss", sw.ToString())

            ' Partner 0 at 135.5 E, 34.7 N is looked for at twice its longitude and twice its
            ' latitude, units (271, 69.4).
            Raise(f.Picture2, "OnMouseMove", MapMouse(271, 69.4))
            Assert.Equal("JA3AAA", f.ToolTip1.GetToolTip(f.Picture2))
            Raise(f.Picture2, "OnMouseDown", MapMouse(271, 69.4))
            Dim f13 As Form13 = ixdevik.My.MyProject.Forms.Form13
            Assert.True(f13.Visible)
            Assert.Equal("JA3AAA", f1.Frame7.Text)
            Assert.Equal(120, Form13_Picture1_Left_keido)
            Assert.Equal(50, Form13_Picture1_Top_ido)
            Assert.NotNull(f13.Picture1.BackgroundImage)
            ' The station's dot on Form13's map, and a click there picks it as the partner.
            Dim x As Double = (135.5 - 120) * f13.Picture1.Width / 30, y As Double = (50 - 34.7) * f13.Picture1.Height / 30
            Dim img As Bitmap = f13.Picture1.Image
            ' A fully transparent corner pixel shows the drawing lies over the background image,
            ' and the pixel at the station must be white or cyan.
            Assert.Equal(0, img.GetPixel(5, 5).A)
            Assert.Contains(img.GetPixel(CInt(x), CInt(y)).ToArgb(), {Color.White.ToArgb(), Color.Cyan.ToArgb()})
            ' Other values are set first so the click is seen to choose partner 0 and set AITE_SW
            ' to 1.
            KYOKU_TBL_INX = 3 : AITE_SW = 0
            Raise(f13.Picture1, "OnMouseMove", Mouse(x, y))
            Assert.Equal("JA3AAA", f13.ToolTip1.GetToolTip(f13.Picture1))
            Raise(f13.Picture1, "OnMouseDown", Mouse(x, y))
            Assert.Equal(0, KYOKU_TBL_INX)
            Assert.Equal(1, AITE_SW)
            f13.Command1.PerformClick()

            ' Star 2's distance is set before its click, and Label67 must then begin with the text
            ' checked below.
            star_kyori(2) = 90000000
            Raise(f.Picture2, "OnMouseDown", MapMouse(500, -100))
            Assert.Equal(1, kasei_return_time_sw)
            Assert.StartsWith("残り10分", f1.Label67.Text)
        Finally
            Console.SetOut(so)
            kyoku_call_sign(0) = ""
            kasei_return_time_sw = 0
            f1.Timer1.Enabled = True
        End Try
        f.Command1.PerformClick()
    End Sub

    <Fact>
    Public Sub Menu_dde_shows_the_live_values_of_a_tracking_tick()
        ResetIni()
        Dim f1 As Form1 = StartForm1()
        f1.menu_dde_Click(Nothing, Nothing)
        Dim f As extrn = ixdevik.My.MyProject.Forms.extrn
        ' The four boxes are emptied first so that text found after 1.2 seconds can only have come
        ' from a tracking tick; the azimuth is compared in the same VB6 format with five decimals.
        f.Text1.Text = "" : f.Text2.Text = "" : f.Text8.Text = "" : f.Text20.Text = ""
        DoEventsFor(1200)
        Assert.True(f.Visible)
        Assert.Equal(SEL_EISEI, f.Text1.Text)
        Assert.Equal(Microsoft.VisualBasic.Compatibility.VB6.Format(sv_dbleaz * 180 / dblpi, "###0.00000"), f.Text2.Text)
        Assert.Equal(CStr(s_houi), f.Text8.Text)
        Assert.Equal(CStr(ka_houi), f.Text20.Text)
        f.Close()
    End Sub
End Class
