Option Strict Off
Option Explicit On
' The main window's buttons: group switch, date and time axis, exit with the settings saved and
' the layout restored, the 5-minute notice, the rising-satellite notice switch and the partner's
' local map (Form13).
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
        Assert.Equal("GROUP-B", f.Frame1.Text)
        ClickOn(f.Command5)
        Assert.Equal("GROUP-A", f.Frame1.Text)
        Assert.Equal("ISS", SEL_EISEI)
    End Sub

    ' The shipped ISS elements give a first visible minute of 11:13 JST on 2019-06-06 (SGP4).
    <Fact>
    Public Sub Plus_one_day_moves_the_chart_and_the_present_comes_back()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        ClickOn(f.Command4)
        day_cnt = DateDiff(DateInterval.Day, Today, #6/5/2019#)
        ClickOn(f.Command10)
        CallPrivate(f, "eisei_grp_proc")
        Assert.StartsWith("11:13", f.List1.Items(0).ToString())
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

    ' 非通知 silences the tray notice of a rising satellite at once, and 通知 brings it back. The
    ' station is moved under the ISS so that the ISS is up at Timer3's tick.
    <Fact>
    Public Sub Hituuti_silences_the_rising_satellite_notice_and_tuuti_brings_it_back()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Dim keido As Double = mkeido, ido As Double = mido
        Dim el(,) As Double = EISEI_dblEel.Clone()
        Dim onTick As Reflection.MethodInfo = GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Try
            svdate = Now.AddHours(CDbl(STRJISA))
            kidou_keisan("ISS")
            mkeido = svekeido : mido = sveido
            f.menu_kasieisei_hituuti.PerformClick()
            EISEI_dblEel(0, 0) = -0.1
            f.NotifyIcon1.BalloonTipText = ""
            onTick.Invoke(f.Timer3, New Object() {EventArgs.Empty})
            Assert.Equal("", f.NotifyIcon1.BalloonTipText)
            f.menu_kasieisei_tuuti.PerformClick()
            EISEI_dblEel(0, 0) = -0.1
            onTick.Invoke(f.Timer3, New Object() {EventArgs.Empty})
            Assert.Contains("GROUP-Aの ISS　が可視範囲に入った。", f.NotifyIcon1.BalloonTipText)
        Finally
            mkeido = keido : mido = ido
            EISEI_dblEel = el
            KASI_EISEI_DISP_SW = "1"
            ' The balloon is taken down with the tray icon and the icon put back.
            f.NotifyIcon1.Visible = False : f.NotifyIcon1.Visible = True
            ResetIni()
        End Try
    End Sub

    ' A partner at 66° W opens Form13 from the world map; a satellite at 75° W, 20° N is drawn 6°
    ' east of the map's left edge (81° W) and 13° below its top (33° N).
    <Fact>
    Public Sub Form13_of_a_partner_west_of_Greenwich_shows_a_satellite_west_of_it()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Dim aite As Short = AITE_SW, inx As Short = KYOKU_TBL_INX, frame As Boolean = f.Frame7.Visible
        f.Timer1.Enabled = False
        kyoku_call_sign(0) = "KP4AAA" : kyoku_keido(0) = -66 : kyoku_ido(0) = 18 : KYOKU_W_L(0) = 0
        kyoku_map(0) = "" : kyoku_map_keido(0) = "-66" : kyoku_map_ido(0) = "18" : kyoku_map_ck(0) = "1"
        For i As Integer = 0 To 6
            TBL_E_XX(i) = -999
        Next
        TBL_star_XX(0) = -999 : TBL_star_XX(1) = -999 : TBL_star_XX(2) = -999
        Dim f13 As Form13 = ixdevik.My.MyProject.Forms.Form13
        Try
            ' The station on the world map: 0..720 units (0° to 360°) across 402 px, 180..-180 down 205 px.
            Raise(f.Picture2, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, CInt((360 - 66) * 2 * 402 / 720), CInt((180 - 36) * 205 / 360), 0))
            Assert.True(f13.Visible)
            sveido = 20 : svekeido = -75 : iro = ColorTranslator.ToOle(Color.Red) : EISEI_NAME = "X"
            f.disp(sveido, svekeido, svetakasa, iro, EISEI_NAME)
            Dim img As Bitmap = f13.Picture1.Image
            Assert.Equal(Color.Red.ToArgb(), img.GetPixel(CInt(6 * f13.Picture1.Width / 30), CInt(13 * f13.Picture1.Height / 30)).ToArgb())
        Finally
            kyoku_call_sign(0) = ""
            f13.Command1.PerformClick()
            AITE_SW = aite : KYOKU_TBL_INX = inx : f.Frame7.Visible = frame
            f.Timer1.Enabled = True
        End Try
    End Sub
End Class
