Option Strict Off
Option Explicit On
' Clock sync: the time check runs the clock program named by [NTP_TIME] NTP_ELM (NTP_TIME_ALT).
Public Class ClockTests

    ''' <summary>
    ''' Runs the time check on the shipped settings, where NTP_SERVER_PROG already holds
    ''' NtpClock.exe, and requires Label52 to parse as a time within five seconds of now; the
    ''' no-check handler at the end switches the check back off before the next test.
    ''' </summary>
    <Fact>
    Public Sub Time_check_starts_the_clock_program_of_the_settings_and_shows_the_time()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Assert.Equal("NtpClock.exe", NTP_SERVER_PROG)
        f.MENU_TIME_CHECK_Click(Nothing, Nothing)
        Assert.Equal("時間自動更新", f.Label53.Text)
        Assert.True(Math.Abs(DateDiff(DateInterval.Second, CDate(f.Label52.Text), Now)) < 5)
        Assert.Equal("NtpClock.exe,,", GetINIValue("NTP_ELM", "NTP_TIME", IniPath))
        f.MENU_TIME_NOCHECK_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' NTP_SERVER_PROG is shared by every test, so the Finally block puts the old name back and
    ''' resets the settings even when an assertion fails.
    ''' </summary>
    <Fact>
    Public Sub Time_check_with_a_missing_program_resets_NTP_ELM()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        Dim prog As String = NTP_SERVER_PROG
        NTP_SERVER_PROG = "SW_NORAS.EXE"
        Try
            f.MENU_TIME_CHECK_Click(Nothing, Nothing)
            Assert.Equal("ＮＴＰ設定項目確認", f.Label52.Text)
            Assert.Equal("時間自動更新失敗", f.Label53.Text)
            ' NTP_ELM is left holding the name that was tried, with the same two empty trailing
            ' fields as in the first test.
            Assert.Equal("SW_NORAS.EXE,,", GetINIValue("NTP_ELM", "NTP_TIME", IniPath))
        Finally
            NTP_SERVER_PROG = prog
            f.MENU_TIME_NOCHECK_Click(Nothing, Nothing)
            ResetIni()
        End Try
    End Sub
End Class
