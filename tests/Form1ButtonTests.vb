Option Strict Off
Option Explicit On
' The main window's buttons: group switch, date and time axis, exit with the settings saved and
' the layout restored, and the 5-minute notice.
Public Class Form1ButtonTests

    <Fact>
    Public Sub The_group_buttons_switch_the_group_and_the_selected_satellite()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        ClickOn(f.Command5)
        Assert.Equal("GROUP-B", f.Frame1.Text)
        Assert.Equal("DELTA 1 DEB", f.Label12.Text)
        Assert.Equal("DELTA 1 DEB", SEL_EISEI)
        ClickOn(f.Command3)
        ClickOn(f.Command3)
        Assert.Equal("GROUP-E", f.Frame1.Text)
        ClickOn(f.Command5)
        Assert.Equal("GROUP-A", f.Frame1.Text)
        Assert.Equal("ISS", SEL_EISEI)
        ' An empty group has no satellite information: form8 opened Form9 for it.
        For Each w As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If TypeOf w Is ixdevik.Form9 Then w.Close()
        Next
    End Sub

    ' The shipped ISS elements give a first pass at 11:12 JST on 2019-06-06.
    <Fact>
    Public Sub Plus_one_day_moves_the_chart_and_the_present_comes_back()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        ClickOn(f.Command4)
        day_cnt = DateDiff(DateInterval.Day, Today, #6/5/2019#)
        ClickOn(f.Command10)
        CallPrivate(f, "eisei_grp_proc")
        Assert.StartsWith("11:12", f.List1.Items(0).ToString())
        ClickOn(f.Command4)
        Assert.Equal(0, day_cnt)
        Assert.Equal(Color.Yellow, f.Command4.BackColor)
        ClickOn(f.Command14)
        Assert.Equal(1, SHIFT_SW)
        ClickOn(f.Command4)
        Assert.Equal(0, SHIFT_SW)
    End Sub

    <Fact>
    Public Sub Exit_saves_the_settings_and_the_layout_comes_back_at_the_next_start()
        ResetIni()
        RunEndRunner("menu_gsize_24H", "menumoon_hihyouji")
        Assert.Equal("4", GetINIValue("GAMEN_NO", "SYOKI_GAMEN", IniPath))
        Assert.Equal("0:ISS", GetINIValue("SELECT", "SATELITE", IniPath))
        Assert.Equal("0", GetINIValue("DISP", "MOON", IniPath))
        Dim out As String = RunEndRunner("?menu_gsize_24H", "?menu_gsiza_max")
        Assert.Contains("menu_gsize_24H=True", out)
        Assert.Contains("menu_gsiza_max=False", out)
        ResetIni()
    End Sub

    <Fact>
    Public Sub The_5_minute_notice_fires_for_any_of_the_seven_satellites()
        Dim f As ixdevik.Form1 = StartForm1()
        Dim sw() As Short = GetPrivate(f, "five_minutes_sw")
        SHIFT_SW = 0
        L10_SVDATE = #6/6/2019 10:00:00 AM#
        f.Check3.CheckState = CheckState.Checked
        For m As Integer = 599 To 608
            gyoukaku_tbl(6, m) = If(m <= 606, -0.1, 0.1)
        Next
        sw(6) = 0
        CallPrivate(f, "before_five_minutes_check")
        Assert.Equal(0S, sw(6))
        L10_SVDATE = #6/6/2019 10:01:00 AM#
        CallPrivate(f, "before_five_minutes_check")
        Assert.Equal(1S, sw(6))
    End Sub

    ' zenteto.csv is the playlist; music plays while a satellite is up and Check2 is on.
    <Fact>
    Public Sub Music_steps_through_the_playlist_while_a_satellite_is_up()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        IO.File.WriteAllLines(IO.Path.Combine(ProgramDir, "zenteto.csv"), {"/tmp/a.wav", "/tmp/b.wav", "/tmp/c.wav"})
        Try
            CallPrivate(f, "music_data_get")
            SetPrivate(f, "e1_music", 1S)
            f.Check2.CheckState = CheckState.Checked
            Assert.Equal("1", GetINIValue("MUSIC_CK2", "SOUND", IniPath))
            Assert.Equal("1", f.Label45.Text)
            ClickOn(f.Command15)
            Assert.Equal("3", f.Label45.Text)
            Assert.Equal("PLAYING", GetSoundStatus("/tmp/c.wav"))
            Assert.Equal("STOPPED", GetSoundStatus("/tmp/a.wav"))
            ClickOn(f.Command16)
            Assert.Equal("1", f.Label45.Text)
            f.Check2.CheckState = CheckState.Unchecked
            Assert.Equal("0", GetINIValue("MUSIC_CK2", "SOUND", IniPath))
        Finally
            SetPrivate(f, "e1_music", 0S)
            IO.File.Delete(IO.Path.Combine(ProgramDir, "zenteto.csv"))
            ResetIni()
        End Try
    End Sub
End Class
