Option Strict Off
Option Explicit On
' Schedule registration: Command24 and Form21, the rig started at a registered pass's AOS and
' stopped at its LOS.
Public Class ScheduleTests

    ' Command24 on, then a double-click on the first pass of the main window's list; returns that
    ' list line split as List1_DoubleClick splits it (0 AOS, 13 max elevation, 20 LOS).
    Private Function Touroku(ByVal f As ixdevik.Form1) As String()
        f.Command24_Click(Nothing, Nothing)
        Dim t As Date = Now.AddSeconds(20)
        Do While f.List1.Items.Count = 0 And Now < t
            DoEventsFor(100)
        Loop
        f.List1.SelectedIndex = 0
        Raise(f.List1, "OnDoubleClick", EventArgs.Empty)
        Return Split(f.List1.Items(0).ToString(), " ", 30)
    End Function

    ' A pass of sat registered by hand on Form21 in group grp, from aos to los.
    Private Sub Touroku(ByVal grp As String, ByVal sat As String, ByVal aos As Date, ByVal los As Date)
        ixdevik.My.MyProject.Forms.Form1.Command24_Click(Nothing, Nothing)
        Dim f21 As ixdevik.Form21 = ixdevik.My.MyProject.Forms.Form21
        f21.Combo1.Text = grp : f21.Combo2.Text = sat
        f21.Combo4.Text = Format(aos, "HH") : f21.Combo5.Text = Format(aos, "mm")
        f21.Combo6.Text = Format(los, "HH") : f21.Combo7.Text = Format(los, "mm")
        ClickOn(f21.Command1)
    End Sub

    ' job runs with [SCHEDULE] RIGU "FT847" and [FT847] CAT "1:COM1:9600:" as Form1 reads them,
    ' COM1 one end of a socat pseudo-terminal pair; selecting ISS again sets up the rig window
    ' with them. After it, group A is shown again, Form21 and form8 are closed and the settings
    ' and a rig's wait put back.
    Private Sub Ft847(ByVal f As ixdevik.Form1, ByVal job As Action)
        Dim pty As String = IO.Path.Combine(IO.Path.GetTempPath(), "ixdevik_sch_" & Process.GetCurrentProcess().Id)
        Dim socat As Process = Process.Start("socat", "pty,raw,echo=0,link=" & pty & "a pty,raw,echo=0,link=" & pty & "b")
        Dim cat_on As String = FT847CAT_ON
        Dim rigu As String = F21_RIGU
        Try
            Do Until IO.File.Exists(pty & "a")
                DoEventsFor(50)
            Loop
            Environment.SetEnvironmentVariable("COM1", pty & "a")
            F21_RIGU = "FT847"
            FT847CAT_ON = "1"
            f.Label12_Click(Nothing, Nothing)
            job()
        Finally
            wait_sw = 0
            EISEI_TBL_INX = 0 : f.group_chg()
            ixdevik.My.MyProject.Forms.Form21.Close()
            ixdevik.My.MyProject.Forms.form8.Close()
            FT847CAT_ON = cat_on
            F21_RIGU = rigu
            Environment.SetEnvironmentVariable("COM1", Nothing)
            socat.Kill()
            ' A killed socat leaves its links, which the next pair would be taken for.
            IO.File.Delete(pty & "a") : IO.File.Delete(pty & "b")
        End Try
    End Sub

    <Fact>
    Public Sub Registered_pass_starts_the_rig_of_RIGU_at_AOS_in_schedule_mode_and_stops_it_at_LOS()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Ft847(f, Sub()
                     Dim tmp() As String = Touroku(f)
                     Dim f21 As ixdevik.Form21 = ixdevik.My.MyProject.Forms.Form21
                     Dim f8 As ixdevik.form8 = ixdevik.My.MyProject.Forms.form8
                     Assert.Equal(1, f21.List1.Items.Count)
                     Assert.StartsWith("グループＡ ISS " & tmp(0) & " " & tmp(20) & " ", f21.List1.Items(0).ToString())

                     f.Label13_Click(Nothing, Nothing)
                     f21.schedule_check(CDate(tmp(0)))
                     Assert.Equal("ISS", SEL_EISEI)
                     Assert.Equal(1, schedule_mode_sw)
                     Assert.Equal(1, FT847CAT_SW)
                     Assert.True(f8.Visible)
                     Assert.Equal("ISS:ＳＰＬＩＴ運用に設定してください　送信周波数は手動設定になります", f21.Label12.Text)

                     f21.schedule_check(CDate(tmp(20)))
                     Assert.Equal(0, FT847CAT_SW)
                     Assert.Equal(0, schedule_mode_sw)
                 End Sub)
        Assert.Equal(0, schedule_sw)
    End Sub

    ' Registered later pass first: the LOS of the pass that ran is not taken for the next one's.
    <Fact>
    Public Sub Back_to_back_the_next_pass_keeps_the_rig_on_past_the_LOS_of_another_line()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Dim t As Date = Now.AddHours(12)
        Ft847(f, Sub()
                     Touroku("グループＢ", "DELTA 1 DEB", t.AddMinutes(10), t.AddMinutes(20))
                     Touroku("グループＡ", "ISS", t, t.AddMinutes(10))
                     Dim f21 As ixdevik.Form21 = ixdevik.My.MyProject.Forms.Form21
                     f21.schedule_check(t)
                     wait_sw = 0 ' the rig window is not waiting for the radio at LOS
                     f21.schedule_check(t.AddMinutes(10))
                     f21.schedule_check(t.AddMinutes(10).AddSeconds(1))
                     Assert.Equal("DELTA 1 DEB", SEL_EISEI)
                     Assert.Equal(1, FT847CAT_SW)
                     Assert.Equal(1, schedule_mode_sw)
                 End Sub)
    End Sub

    ' While the rig window waits for the radio its stop returns at once: the stop is repeated on
    ' the next tick, past the LOS minute.
    <Fact>
    Public Sub Schedule_mode_holds_until_the_rig_has_stopped()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Dim t As Date = Now.AddHours(12)
        Ft847(f, Sub()
                     Touroku("グループＡ", "ISS", t, t.AddMinutes(10))
                     Dim f21 As ixdevik.Form21 = ixdevik.My.MyProject.Forms.Form21
                     f21.schedule_check(t)
                     wait_sw = 1
                     f21.schedule_check(t.AddMinutes(10))
                     Assert.Equal(1, FT847CAT_SW)
                     Assert.Equal(1, schedule_mode_sw)
                     wait_sw = 0
                     f21.schedule_check(t.AddMinutes(11))
                     Assert.Equal(0, FT847CAT_SW)
                     Assert.Equal(0, schedule_mode_sw)
                 End Sub)
    End Sub

    <Fact>
    Public Sub A_pass_of_another_group_than_the_one_shown_starts_on_its_own_satellite()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Dim t As Date = Now.AddHours(12)
        Ft847(f, Sub()
                     Touroku("グループＡ", "ISS", t, t.AddMinutes(10))
                     ClickOn(f.Command5)
                     ixdevik.My.MyProject.Forms.Form21.schedule_check(t)
                     Assert.Equal("GROUP-A", f.Frame1.Text)
                     Assert.Equal("ISS", SEL_EISEI)
                     Assert.Equal(1, FT847CAT_SW)
                 End Sub)
    End Sub

    <Fact>
    Public Sub In_schedule_mode_a_port_that_does_not_open_is_reported_on_Form21_and_LOS_starts_nothing()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        ' No device for its port: the IC910 window named by RIGU cannot open it.
        Environment.SetEnvironmentVariable(IC910CAT_PORT, Nothing)
        F21_RIGU = "IC910"
        Dim cat_on As String = IC910CAT_ON
        IC910CAT_ON = "1"
        Try
            Dim tmp() As String = Touroku(f)
            Dim f21 As ixdevik.Form21 = ixdevik.My.MyProject.Forms.Form21
            f21.schedule_check(CDate(tmp(0)))
            Assert.Equal(1, schedule_mode_sw)
            Assert.Equal("ISS:ＣＯＭポート　" & IC910CAT_PORT & " のオープンができませんでした", f21.Label12.Text)

            f21.Label12.Text = ""
            f21.schedule_check(CDate(tmp(20)))
            Assert.Equal("", f21.Label12.Text)
            Assert.Equal(0, IC910CAT_SW)
            Assert.Equal(0, schedule_mode_sw)
        Finally
            ixdevik.My.MyProject.Forms.Form21.Close()
            IC910CAT_ON = cat_on
        End Try
    End Sub
End Class
