Option Strict Off
Option Explicit On
' Orbit elements: the download of Form4 (from its button, at start-up with the DG/TR copies), its
' menu and URL settings (Form16), and Form1's AO-40 page, served by a small HTTP server on 127.0.0.1.
Public Class ElementTests

    Const LF As String = vbLf
    ''' <summary>
    ''' Each set is three lines, a name and two element lines, each ending in LF, so every expected
    ''' file below is a plain concatenation of these constants.
    ''' </summary>
    Const ISS As String = "ISS" & LF & "1 25544U 98067A   19156.50900463  .00003075  00000-0  59442-4 0  9992" & LF & "2 25544  51.6433  59.2583 0008217  16.4489 347.6017 15.51174618173442" & LF
    Const VANGUARD As String = "VANGUARD 1" & LF & "1 00005U 58002B   00179.78495062  .00000023  00000-0  28098-4 0  4753" & LF & "2 00005  34.2682 348.7242 1859667 331.7664  19.3264 10.82419157413667" & LF
    Const DELTA As String = "DELTA 1 DEB" & LF & "1 06251U 62025E   06176.82412014  .00008885  00000-0  12808-3 0  3985" & LF & "2 06251  58.0579  54.0425 0030035 139.1568 221.1854 15.56387291  6774" & LF
    Const ATS As String = "ATS 3" & LF & "1 03029U 67111A   19156.18352546 -.00000250  00000-0  00000+0 0  9991" & LF & "2 03029  14.2402 357.6590 0016528 339.5268 212.2312  1.00279389188009" & LF
    Const INTELSAT As String = "INTELSAT 37E" & LF & "1 42950U 17059A   19156.51053502 -.00000297  00000-0  00000+0 0  9994" & LF & "2 42950   0.0166 100.3930 0000889 234.5812 211.5493  1.00271446  6328" & LF
    Const CUBESAT As String = "CUBESAT XI-IV" & LF & "1 27844U 03031C   19156.19439316  .00000037  00000-0  37282-4 0  9991" & LF & "2 27844  98.6961 163.7474 0010370 121.3617 238.8586 14.22060449825420" & LF
    Const AURA As String = "AURA" & LF & "1 28376U 04026A   19156.51640905  .00000070  00000-0  25598-4 0  9995" & LF & "2 28376  98.2001 100.9587 0001154  88.0545 272.0791 14.57109216793417" & LF

    ' AMSAT's bulletin: header up to the "For more" line and the line after it, the sets, /EX.
    Const NASA As String = "SB KEPS @ AMSAT  $ORB24157.N" & LF & "2Line Orbital Elements 24157.AMSAT" & LF & "For more information visit the AMSAT web site" & LF & LF & ISS & VANGUARD & "/EX" & LF & DELTA
    ' NORAD lists: a title line before the first set, the sets up to and with the end marker's, more after it.
    Const AMATEUR As String = "AMATEUR RADIO" & LF & ATS & DELTA & CUBESAT & ISS
    Const NEWSATS As String = "LAUNCHES" & LF & INTELSAT & AURA & ISS
    ''' <summary>
    ''' With URL2_SW at 1, SOLID is expected back unchanged in zenteto_solid.elm.
    ''' </summary>
    Const SOLID As String = INTELSAT & DELTA

    ' The copies of the ISS set that Form1 adds for [ORBIT] DEGITAL_SAT=ISS.
    Private Shared ReadOnly ISSDG As String = ISS.Replace("ISS" & LF, "ISSDG" & LF)
    Private Shared ReadOnly ISSTR As String = ISS.Replace("ISS" & LF, "ISSTR" & LF)

    ''' <summary>
    ''' URL2_SW 1 and a last update three hours back, past the 2.1-hour wait, let one click fetch
    ''' all four sources; ORBIT_INF must then equal 24157, the number both header lines of the
    ''' bulletin carry.
    ''' </summary>
    <Fact>
    Public Sub Command1_downloads_the_element_files_and_rewrites_them()
        Using srv As New ElementServer()
            PrepareIni(srv)
            SetINIValue("1", "URL2_SW", "KIDOU_URL", IniPath)
            SetINIValue(CStr(DateAdd(DateInterval.Hour, -3, Now)), "YYMMDD", "KIDOUKOUSIN", IniPath)
            Dim f4 As ixdevik.Form4 = ShowForm4()
            Try
                f4.Command1.PerformClick()
                Assert.Equal(ISS & VANGUARD, ReadElm("ZENTETO.ELM"))
                Assert.Equal(ATS & DELTA & CUBESAT, ReadElm("ZENTETO_NORAD.ELM"))
                Assert.Equal(INTELSAT & AURA, ReadElm("ZENTETO_NORAD_NEW.ELM"))
                Assert.Equal(SOLID, ReadElm("zenteto_solid.elm"))
                Assert.Equal("24157", ORBIT_INF)
                ' The List1 entry for the bulletin's third line carries the prefix 3, its position
                ' in NASA.
                Assert.Contains("3 For more information visit the AMSAT web site", f4.List1.Items.Cast(Of String)())
                Assert.Contains("ATS 3", f4.List1.Items.Cast(Of String)())
                Assert.Equal("軌道要素取得完了", f4.Label3.Text)
                ' Form17's label must end with the same status text Form4 shows.
                Assert.EndsWith(f4.Label3.Text, ixdevik.My.MyProject.Forms.Form17.Label1.Text)
                Assert.Equal(Color.Blue, f4.Label2.ForeColor)
                ' alt_sw 1 marks that this window made an update; Done clears it for the next
                ' test.
                Assert.Equal(1, alt_sw)
            Finally
                Done(f4)
            End Try
        End Using
    End Sub

    ' A bulletin cut off before /EX is refused, and the next click downloads as the first would.
    <Fact>
    Public Sub A_bulletin_without_EX_is_refused_and_the_next_click_downloads()
        Using srv As New ElementServer()
            PrepareIni(srv)
            ' Remove with one argument drops everything from /EX on, so the served bulletin also
            ' loses the DELTA set after the marker.
            srv.Pages("/nasa.all") = NASA.Remove(NASA.IndexOf("/EX"))
            Dim f4 As ixdevik.Form4 = ShowForm4()
            Try
                ' The refused click must yield 1 from SettingsTests.MsgBoxes and the click on the
                ' full bulletin 0, after which ZENTETO.ELM matches the first test's result.
                Assert.Equal(1, SettingsTests.MsgBoxes(Sub() f4.Command1.PerformClick()))
                srv.Pages("/nasa.all") = NASA
                Assert.Equal(0, SettingsTests.MsgBoxes(Sub() f4.Command1.PerformClick()))
                Assert.Equal(ISS & VANGUARD, ReadElm("ZENTETO.ELM"))
            Finally
                Done(f4)
            End Try
        End Using
    End Sub

    ' No element files and no [KIDOUKOUSIN] YYMMDD yet (Form4.Load's "0000000000"): every file is made.
    ' A second update within 2.1 hours fetches only the first source.
    <Fact>
    Public Sub A_first_run_makes_every_file_and_NORAD_waits_2_1_hours()
        Using srv As New ElementServer()
            PrepareIni(srv)
            RemoveElm()
            Dim f4 As ixdevik.Form4 = ShowForm4()
            Try
                Assert.Equal("0000000000", KIDOU_YMD)
                f4.Command1.PerformClick()
                Assert.Equal(ISS & VANGUARD, ReadElm("ZENTETO.ELM"))
                Assert.Equal(ATS & DELTA & CUBESAT, ReadElm("ZENTETO_NORAD.ELM"))
                Assert.Equal(INTELSAT & AURA, ReadElm("ZENTETO_NORAD_NEW.ELM"))
                ' The solid file stays absent because this test, unlike the first, does not set
                ' URL2_SW to 1.
                Assert.False(IO.File.Exists(IO.Path.Combine(ProgramDir, "zenteto_solid.elm")))
                ' srv.Paths keeps request order: the bulletin first, then the amateur and
                ' new-launch lists; clearing it lets the second click's requests be checked on
                ' their own.
                Assert.Equal({"/nasa.all", "/amateur.txt", "/tle-new.txt"}, srv.Paths)
                srv.Paths.Clear()
                f4.Command1.PerformClick()
                Assert.Equal({"/nasa.all"}, srv.Paths)
            Finally
                Done(f4)
            End Try
        End Using
    End Sub

    ' The program run as a user runs it: Form1's start-up downloads, then degital_orbit_copy adds
    ' the DG and TR copies; those left in zenteto_solid.elm by an earlier start are not doubled.
    <Fact>
    Public Sub Start_up_with_ELM_AUTO_SW_1_downloads_and_adds_the_DG_and_TR_copies()
        Using srv As New ElementServer()
            PrepareIni(srv)
            SetINIValue("1", "ELM_AUTO_SW", "KIDOUKOUSIN", IniPath)
            SetINIValue("ISS", "DEGITAL_SAT", "ORBIT", IniPath)
            RemoveElm()
            ' The solid file already holds ISSDG and ISSTR after ISS, so expected results holding
            ' each copy once show no second pair was added.
            IO.File.WriteAllText(IO.Path.Combine(ProgramDir, "zenteto_solid.elm"), ISS & ISSDG & ISSTR & VANGUARD)
            Dim put As String = IO.Path.Combine(ProgramDir, "ZENTETO_elm_put.TMP")
            IO.File.Delete(put)
            ' The real program runs under mono in ProgramDir; the Finally kills it and waits for
            ' its exit before the settings and files are restored.
            Dim p As Process = Process.Start(New ProcessStartInfo("mono", "ixdevik.exe") With {.WorkingDirectory = ProgramDir, .UseShellExecute = False})
            Try
                Dim t As Date = Now.AddSeconds(60)
                ' Polls every 200 ms until the temp file exists and ends with VANGUARD, the last
                ' set of the expected output; the assertion fails the test once 60 seconds have
                ' passed.
                Do Until IO.File.Exists(put) AndAlso ReadElm("ZENTETO_elm_put.TMP").EndsWith(VANGUARD)
                    Assert.True(Now < t, "start-up did not finish")
                    Threading.Thread.Sleep(200)
                Loop
                Assert.Equal(ISS & ISSDG & ISSTR & VANGUARD, ReadElm("ZENTETO.ELM"))
                Assert.Equal(ISS & ISSDG & ISSTR & VANGUARD, ReadElm("zenteto_solid.elm"))
                Assert.Equal(ATS & DELTA & CUBESAT, ReadElm("ZENTETO_NORAD.ELM"))
                ' The temp file is ZENTETO.ELM, ZENTETO_NORAD.ELM, the new-launch list as in the
                ' other tests, and zenteto_solid.elm, joined in that order.
                Assert.Equal(ISS & ISSDG & ISSTR & VANGUARD & ATS & DELTA & CUBESAT & INTELSAT & AURA & ISS & ISSDG & ISSTR & VANGUARD, ReadElm("ZENTETO_elm_put.TMP"))
                Assert.True(IsDate(GetINIValue("YYMMDD", "KIDOUKOUSIN", IniPath)))
                ' [KIDOUKOUSIN] ORBIT takes the same 24157 that the first test finds in ORBIT_INF.
                Assert.Equal("24157", GetINIValue("ORBIT", "KIDOUKOUSIN", IniPath))
            Finally
                p.Kill()
                p.WaitForExit()
                ResetIni()
                RestoreElm()
            End Try
        End Using
    End Sub

    ' The copies are still added to a set found after 32767 lines.
    <Fact>
    Public Sub degital_orbit_copy_adds_the_copies_past_32767_lines()
        ' 11000 three-line VANGUARD sets make 33000 lines, so the ISS set starts past 32767, the
        ' largest 16-bit signed value; DEGI_EISEI is set directly so only ISS gets copies, and
        ' restored because it is shared.
        Dim f As ixdevik.Form1 = Start()
        Dim kept() As String = DEGI_EISEI
        Try
            DEGI_EISEI = {"ISS"}
            IO.File.WriteAllText(IO.Path.Combine(ProgramDir, "ZENTETO.ELM"), String.Concat(Enumerable.Repeat(VANGUARD, 11000)) & ISS)
            CallPrivate(f, "degital_orbit_copy")
            ' The two copies must follow the ISS set at the very end of the file.
            Assert.EndsWith(VANGUARD & ISS & ISSDG & ISSTR, ReadElm("ZENTETO.ELM"))
        Finally
            DEGI_EISEI = kept
            RestoreElm()
        End Try
    End Sub

    ''' <summary>
    ''' Each menu item leaves only itself checked and sets elm_auto_sw to 2, 1 or 0 in turn; Form1's
    ''' Label33 tooltip follows each choice, and the Label13 tooltip is checked after the last.
    ''' </summary>
    <Fact>
    Public Sub The_menu_items_set_ELM_AUTO_SW_and_the_Label33_tooltip()
        Dim f As ixdevik.Form1 = Start()
        Dim f4 As ixdevik.Form4 = ShowForm4()
        Try
            f4.F4_MENU_FILE.PerformClick()
            Assert.Equal("2", elm_auto_sw)
            Assert.Equal({False, False, True}, {f4.F4_MENU_AUTO_RESET.Checked, f4.F4_MENU_AUTO_SET.Checked, f4.F4_MENU_FILE.Checked})
            Assert.Equal("zenteto_solid.elmの軌道要素ファイルを参照中", f.ToolTip1.GetToolTip(f.Label33))
            f4.F4_MENU_AUTO_SET.PerformClick()
            Assert.Equal("1", elm_auto_sw)
            Assert.Equal({False, True, False}, {f4.F4_MENU_AUTO_RESET.Checked, f4.F4_MENU_AUTO_SET.Checked, f4.F4_MENU_FILE.Checked})
            Assert.Equal("クリックすると軌道要素更新へ移動", f.ToolTip1.GetToolTip(f.Label33))
            f4.F4_MENU_AUTO_RESET.PerformClick()
            Assert.Equal("0", elm_auto_sw)
            Assert.Equal({True, False, False}, {f4.F4_MENU_AUTO_RESET.Checked, f4.F4_MENU_AUTO_SET.Checked, f4.F4_MENU_FILE.Checked})
            Assert.Equal("衛星を切り替える場合に押下", f.ToolTip1.GetToolTip(f.Label13))
        Finally
            Done(f4)
        End Try
    End Sub

    ' Without an update in this window (alt_sw 0) Command2 saves the choice and closes.
    <Fact>
    Public Sub Command2_saves_ELM_AUTO_SW()
        ' alt_sw is cleared before the menu click; afterwards YYMMDD must read ERROR, ELM_AUTO_SW
        ' must be saved as 1, and Form4 must be disposed.
        Start()
        Dim f4 As ixdevik.Form4 = ShowForm4()
        Try
            alt_sw = 0
            f4.F4_MENU_AUTO_SET.PerformClick()
            f4.Command2.PerformClick()
            Assert.Equal("1", GetINIValue("ELM_AUTO_SW", "KIDOUKOUSIN", IniPath))
            Assert.Equal("ERROR", GetINIValue("YYMMDD", "KIDOUKOUSIN", IniPath))
            Assert.True(f4.IsDisposed)
        Finally
            Done(f4)
        End Try
    End Sub

    ''' <summary>
    ''' Start loads the shipped settings, whose three URLs point at a local port, so Form16 shows
    ''' those; its two buttons must save the changed URL3 and the checkbox, leave URL1 alone and
    ''' close the form.
    ''' </summary>
    <Fact>
    Public Sub Form16_edits_the_URLs_that_Form4_reads()
        Start()
        Dim f4 As ixdevik.Form4 = ShowForm4()
        Dim f16 As ixdevik.Form16 = Nothing
        Try
            f4.f14_menu_url.PerformClick()
            f16 = ixdevik.My.MyProject.Forms.Form16
            Assert.Equal("http://127.0.0.1:8080/tle-new.txt", f16.Text1.Text)
            Assert.Equal("http://127.0.0.1:8080/zenteto_solid.elm", f16.Text2.Text)
            Assert.Equal("http://127.0.0.1:8080/amateur.txt", f16.Text3.Text)
            Assert.False(f16.Check1.Checked)
            f16.Text3.Text = "http://127.0.0.1:8081/amateur.txt"
            f16.Check1.Checked = True
            f16.Command1.PerformClick()
            f16.Command2.PerformClick()
            Assert.True(f16.IsDisposed)
            Assert.Equal("http://127.0.0.1:8081/amateur.txt", GetINIValue("URL3", "KIDOU_URL", IniPath))
            Assert.Equal("1", GetINIValue("URL2_SW", "KIDOU_URL", IniPath))
            Assert.Equal("http://127.0.0.1:8080/tle-new.txt", GetINIValue("URL1", "KIDOU_URL", IniPath))
            f4.Close()
            ' URL3 and URL2_SW are blanked before Form4 reopens, so the asserts after it show its
            ' Load read them back from the settings.
            URL3 = "" : URL2_SW = ""
            f4 = ShowForm4()
            Assert.Equal("http://127.0.0.1:8081/amateur.txt", URL3)
            Assert.Equal("1", URL2_SW)
        Finally
            Done(f4)
        End Try
    End Sub

    ' The page's address is fixed in the code: the server answers it as the HTTP proxy.
    <Fact>
    Public Sub ao40_infget_reads_ALON_ALAT_from_the_AO_40_page()
        ' DefaultWebProxy is process-wide, so the old one is put back in Finally; Invoke writes
        ' the by-reference arguments back into args, where the first two slots come back as ALAT
        ' then ALON.
        Dim f As ixdevik.Form1 = Start()
        Using srv As New ElementServer()
            srv.Pages("/journal/adlj-p3d.htm") = "<html><body>" & LF & "<p>AO-40 attitude</p>" & LF & "<p>ALON/ALAT: 270.0/-5.6 deg</p>" & LF
            Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy(srv.Url)
            Try
                Dim args() As Object = {"", "", CShort(0)}
                GetType(ixdevik.Form1).GetMethod("ao40_infget", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, args)
                Assert.Equal({"-5.6", "270.0", CShort(0)}, args)
                Assert.Equal({"http://www.amsat-dl.org/journal/adlj-p3d.htm"}, srv.Paths)
            Finally
                Net.WebRequest.DefaultWebProxy = proxy
            End Try
        End Using
    End Sub

    ' The main window started on the shipped settings and element files.
    Private Function Start() As ixdevik.Form1
        ResetIni()
        RestoreElm()
        Return StartForm1()
    End Function

    ' Shipped settings with the four sources on srv, as Form1's start-up would have read them.
    Private Sub PrepareIni(ByVal srv As ElementServer)
        ' Start runs first because its ResetIni would otherwise wipe the addresses written after
        ' it.
        Start()
        SetINIValue(srv.Url & "/nasa.all", "URL", "KSATELM", IniPath)
        SetINIValue(srv.Url & "/tle-new.txt", "URL1", "KIDOU_URL", IniPath)
        SetINIValue(srv.Url & "/zenteto_solid.elm", "URL2", "KIDOU_URL", IniPath)
        SetINIValue(srv.Url & "/amateur.txt", "URL3", "KIDOU_URL", IniPath)
        KSATELM_URL = srv.Url & "/nasa.all" : KSATELM_HDR = "For more" : KSATELM_LINE = "20"
    End Sub

    ' Form4 opened from Form1's menu, so its Load reads the settings.
    Private Function ShowForm4() As ixdevik.Form4
        ' Form1 is started again each time; menukidou_Click opens Form4, and the default instance
        ' from My.Forms is returned.
        StartForm1().menukidou_Click(Nothing, Nothing)
        Return ixdevik.My.MyProject.Forms.Form4
    End Function

    ' Settings and element files back as shipped, for the other tests.
    Private Sub Done(ByVal f4 As ixdevik.Form4)
        ' alt_sw is a shared global that an update sets to 1, so it is cleared here along with the
        ' settings and files.
        f4.Close()
        alt_sw = 0
        ResetIni()
        RestoreElm()
    End Sub

    Private Function ReadElm(ByVal name As String) As String
        ' CR is removed so files written with CRLF compare equal to the LF-only constants.
        Return IO.File.ReadAllText(IO.Path.Combine(ProgramDir, name)).Replace(vbCr, "")
    End Function

    Private Sub RemoveElm()
        ' File.Delete raises no error for a missing file, so this may run when none of the four
        ' exist.
        For Each name As String In {"ZENTETO.ELM", "ZENTETO_NORAD.ELM", "ZENTETO_NORAD_NEW.ELM", "zenteto_solid.elm"}
            IO.File.Delete(IO.Path.Combine(ProgramDir, name))
        Next
    End Sub

    ' The element files as shipped.
    Private Sub RestoreElm()
        RemoveElm()
        ' The shipped copy comes from the src folder two levels above ProgramDir; only ZENTETO.ELM
        ' is restored, and the other three stay deleted.
        IO.File.Copy(IO.Path.Combine(ProgramDir, "..", "..", "src", "ZENTETO.ELM"), IO.Path.Combine(ProgramDir, "ZENTETO.ELM"))
    End Sub

    ' An HTTP server on 127.0.0.1 serving the four sources (Pages by path); Paths lists what was
    ' asked, as the request line gives it (a whole address when asked as a proxy).
    Private Class ElementServer
        Implements IDisposable
        ''' <summary>
        ''' Tests may replace a page before the request that reads it, as the /EX test does.
        ''' </summary>
        Public ReadOnly Pages As New Dictionary(Of String, String) From {{"/nasa.all", NASA}, {"/amateur.txt", AMATEUR}, {"/tle-new.txt", NEWSATS}, {"/zenteto_solid.elm", SOLID}}
        Public ReadOnly Paths As New List(Of String)
        ''' <summary>
        ''' Port 0 lets the system choose a free port, which Url reads back from LocalEndpoint.
        ''' </summary>
        Private ReadOnly m_Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)

        Public Sub New()
            m_Listener.Start()
            ' A background thread, so the blocked accept does not keep the test process alive.
            Dim t As New Threading.Thread(AddressOf Serve)
            t.IsBackground = True
            t.Start()
        End Sub

        Public ReadOnly Property Url As String
            Get
                Return "http://127.0.0.1:" & CType(m_Listener.LocalEndpoint, Net.IPEndPoint).Port
            End Get
        End Property

        Private Sub Serve()
            Try
                Do
                    Using c As Net.Sockets.TcpClient = m_Listener.AcceptTcpClient()
                        Dim s As IO.Stream = c.GetStream()
                        Dim r As New IO.StreamReader(s, Text.Encoding.ASCII)
                        ' The request target is the second word of the request line; the loop
                        ' after it skips the headers up to the blank line.
                        Dim path As String = r.ReadLine().Split(" "c)(1)
                        Do While r.ReadLine() <> ""
                        Loop
                        Paths.Add(path)
                        Dim page As String = Nothing
                        Dim head As String = "HTTP/1.0 200 OK"
                        ' Resolving the target against Url reduces both a plain path and a whole
                        ' proxy address to the path used as the Pages key; an unknown path gets
                        ' 404 and an empty body.
                        If Not Pages.TryGetValue(New Uri(New Uri(Url), path).AbsolutePath, page) Then head = "HTTP/1.0 404 Not Found" : page = ""
                        ' Content-Length uses the string length, which equals the byte count for
                        ' the ASCII pages served here.
                        Dim b() As Byte = Text.Encoding.ASCII.GetBytes(head & vbCrLf & "Content-Length: " & page.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & page)
                        s.Write(b, 0, b.Length)
                    End Using
                Loop
            Catch ex As Exception
                ' The listener was stopped.
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stopping the listener makes the blocked AcceptTcpClient throw, which ends Serve
            ' through its Catch.
            m_Listener.Stop()
        End Sub
    End Class
End Class
