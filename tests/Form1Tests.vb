Option Strict Off
Option Explicit On
' The main window: start-up on the shipped data, live tracking, the pass list and satellite
' selection, and the element and group rules they rest on.
Public Class Form1Tests

    <Fact>
    Public Sub Start_up_on_the_shipped_data_reaches_the_end_of_Form1_Load()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Assert.Equal("ISS", f.Label12.Text)
        Assert.Equal("VANGUARD 1", f.Label13.Text)
        Assert.Equal("ISS", SEL_EISEI)
        Assert.Equal(9, elm_cnt)
        Assert.True(f.Timer1.Enabled)
        Assert.True(f.Timer2.Enabled)
    End Sub

    <Fact>
    Public Sub A_tracking_tick_fills_the_az_el_labels_of_the_selected_satellite()
        Dim f As ixdevik.Form1 = StartForm1()
        ' The labels are blanked so that only a tracking tick during the 1.5 s of message pumping
        ' can fill them again; azimuth must land in 0..360 and elevation in -90..90.
        f.Label4.Text = "" : f.Label5.Text = ""
        DoEventsFor(1500)
        Assert.Equal(SEL_EISEI, f.Label3.Text)
        Assert.InRange(CDbl(f.Label4.Text), 0, 360)
        Assert.InRange(CDbl(f.Label5.Text), -90, 90)
    End Sub

    ' satellite.js (SGP4) on the shipped ISS elements, from 139.7E 35.7N, 2019-06-06 JST: AOS
    ' 11:12, 12:47, 14:25, 16:04, 17:41, 19:18, 20:55. Each row's maximum is the minute whose
    ' elevation sample (minute m is sample m + 1) is the highest.
    <Fact>
    Public Sub The_pass_list_for_a_fixed_date_holds_the_passes_of_an_independent_propagator()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        ' Clicking Label12 (ISS at start-up) selects the satellite whose passes are listed.
        f.Label12_Click(Nothing, Nothing)
        ' day_cnt is a day offset from today, so DateDiff gives the (negative) number of days back
        ' to 2019-06-06.
        day_cnt = DateDiff(DateInterval.Day, Today, #6/6/2019#)
        SetPrivate(f, "group_chg_sw", 1S)
        SetPrivate(f, "kasi_jikan_sw", 0S)
        CallPrivate(f, "eisei_grp_proc")
        ' day_cnt is reset right after the list is built so that later code works on today again.
        day_cnt = 0
        Dim aos() As String = {"11:12", "12:47", "14:25", "16:04", "17:41", "19:18", "20:55"}
        ' All rows are gathered into one string, which becomes the failure message of the
        ' assertions below.
        Dim rows As String = "" : For Each it As Object In f.List1.Items : rows &= it.ToString() & vbLf : Next
        Assert.True(aos.Length = f.List1.Items.Count, rows)
        For i As Integer = 0 To aos.Length - 1
            ' The first five characters of a row are its AOS as HH:MM, and a one-minute difference
            ' from the reference is allowed.
            Dim got As Date = CDate(Left(f.List1.Items(i).ToString(), 5))
            Assert.InRange(Math.Abs(DateDiff(DateInterval.Minute, CDate(aos(i)), got)), 0, 1)
            ' Characters 25 to 29 hold the time of maximum elevation. Minute m is sample m + 1, so
            ' for example 11:18 gives 678 + 1 = 679.
            Dim top As Integer = CDate(Mid(f.List1.Items(i).ToString(), 25, 5)).TimeOfDay.TotalMinutes + 1
            ' The sample there must be a local maximum, no lower than either neighbouring minute.
            Assert.True(gyoukaku_tbl(0, top) >= gyoukaku_tbl(0, top - 1) And gyoukaku_tbl(0, top) >= gyoukaku_tbl(0, top + 1), rows)
        Next
    End Sub

    <Fact>
    Public Sub A_label_click_selects_its_satellite_and_its_frequency_ranges()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        ' The first two colon fields of SAT_R_FREQ are the uplink and downlink ranges, each
        ' written as low,high, which Label57 and Label59 show with ～.
        SetINIValue("145.8,146:435,438:50:1:なし:", "VANGUARD 1", "SAT_R_FREQ", IniPath)
        f.Label13_Click(Nothing, Nothing)
        Assert.Equal("VANGUARD 1", SEL_EISEI)
        Assert.Equal(" 145.8～ 146", f.Label57.Text)
        Assert.Equal(" 435～ 438", f.Label59.Text)
        DoEventsFor(1500)
        Assert.Equal("VANGUARD 1", f.Label3.Text)
        ' ISS is selected again so that later tests start from the default selection.
        f.Label12_Click(Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub Element_sets_are_read_by_column_and_the_newest_epoch_of_a_name_wins()
        Dim f As ixdevik.Form1 = StartForm1()
        ' elem_dat is saved from index 0 to elm_cnt and put back in Finally, because the test
        ' overwrites the shared table.
        Dim keep(elm_cnt) As String
        Array.Copy(elem_dat, keep, elm_cnt + 1)
        Dim n As Short = elm_cnt
        Try
            elem_dat(1) = " SAT-X "
            elem_dat(2) = "1 25544U 98067A   19150.50000000  .00003075  00000-0  59442-4 0  9992"
            elem_dat(3) = "2 25544  51.6433  59.2583 0008217  16.4489 347.6017 15.51174618173442"
            elem_dat(4) = "SAT-X"
            elem_dat(5) = "1 25544U 98067A   19156.50900463  .00003075  00000-0  59442-4 0  9992"
            elem_dat(6) = "2 25544  51.0000  60.0000 0008217  16.4489 347.6017 15.51174618173442"
            elm_cnt = 6
            CallPrivate(f, "orbit_edit")
            Assert.Equal(elem_dat(5), elem_dat(2))
            eisei_sel("SAT-X")
            Assert.Equal(2019, dblStElem(1))
            Assert.Equal(156.50900463, dblStElem(2), 8)
            Assert.Equal(51.0, dblStElem(3), 4)
            Assert.Equal(60.0, dblStElem(4), 4)
            Assert.Equal(0.0008217, dblStElem(5), 7)
            Assert.Equal(15.51174618, dblStElem(8), 8)
            Assert.Equal(0.00003075, dblStElem(9), 8)
            Assert.Equal(17344, lngStRev)
            eisei_sel("NO-SUCH")
            ' A name missing from the table yields the placeholder set named DUMMY.
            Assert.Equal("DUMMY", strStName)
        Finally
            Array.Copy(keep, elem_dat, n + 1)
            elm_cnt = n
        End Try
    End Sub

    <Fact>
    Public Sub The_group_buttons_visit_only_the_groups_that_hold_satellites()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Try
            ' Only groups A, B and D now hold satellites. From A, Command5 steps B, D, A (skipping
            ' the empty C) and Command3 steps back D, B, A.
            SetINIValue("VANGUARD 1", "GROUP-D", "SATELITE", IniPath)
            CallPrivate(f, "eisei_group_read")
            Dim seen As String = ""
            For Each b As Button In {f.Command5, f.Command5, f.Command5, f.Command3, f.Command3, f.Command3}
                ClickOn(b)
                seen &= f.Frame1.Text & " "
            Next
            Assert.Equal("GROUP-B GROUP-D GROUP-A GROUP-D GROUP-B GROUP-A ", seen)
        Finally
            ' The groups are read again from the reset file so that the form matches the shipped
            ' settings for later tests.
            ResetIni()
            CallPrivate(f, "eisei_group_read")
        End Try
    End Sub

    <Fact>
    Public Sub Groups_and_SELECT_are_read_from_the_settings()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Try
            SetINIValue("AO-7,FO-29", "GROUP-C", "SATELITE", IniPath)
            ' In SELECT, the number before the colon is a zero-based group index (0 is A, so 2 is
            ' C), read despite the leading space, and the name after it is the selected satellite.
            SetINIValue(" 2:FO-29", "SELECT", "SATELITE", IniPath)
            CallPrivate(f, "eisei_group_read")
            Assert.Equal("GROUP-C", f.Frame1.Text)
            Assert.Equal("AO-7", f.Label12.Text)
            Assert.Equal("FO-29", f.Label13.Text)
            ' GROUP-C has only two satellites, so the third label stays empty, while group A's
            ' table entries are untouched.
            Assert.Equal("", f.Label14.Text)
            Assert.Equal("FO-29", SEL_EISEI)
            Assert.Equal("VANGUARD 1", EISEI_TBL(0, 1))
        Finally
            ResetIni()
            CallPrivate(f, "eisei_group_read")
        End Try
    End Sub
End Class
