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

    <Fact>
    Public Sub Registered_pass_starts_the_rig_of_RIGU_at_AOS_in_schedule_mode_and_stops_it_at_LOS()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Dim pty As String = IO.Path.Combine(IO.Path.GetTempPath(), "ixdevik_sch_" & Process.GetCurrentProcess().Id)
        Dim socat As Process = Process.Start("socat", "pty,raw,echo=0,link=" & pty & "a pty,raw,echo=0,link=" & pty & "b")
        Dim cat_on As String = FT847CAT_ON
        Try
            Do Until IO.File.Exists(pty & "a")
                DoEventsFor(50)
            Loop
            Environment.SetEnvironmentVariable("COM1", pty & "a")
            ' [SCHEDULE] RIGU and [FT847] CAT "1:COM1:9600:" as Form1 reads them; selecting ISS
            ' again sets up the rig window with them.
            F21_RIGU = "FT847"
            cat_on = FT847CAT_ON
            FT847CAT_ON = "1"
            f.Label12_Click(Nothing, Nothing)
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
        Finally
            ixdevik.My.MyProject.Forms.Form21.Close()
            ixdevik.My.MyProject.Forms.form8.Close()
            FT847CAT_ON = cat_on
            Environment.SetEnvironmentVariable("COM1", Nothing)
            socat.Kill()
        End Try
        Assert.Equal(0, schedule_sw)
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
