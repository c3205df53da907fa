Option Strict Off
Option Explicit On
' The settings windows: observation site (Form2), groups and colours (Form3), stations (Form10),
' satellite information (Form9), external programs (外部prog_set) and the version window (Form5).
Public Class SettingsTests

    Private Shared ReadOnly Property Ini(ByVal key As String, ByVal section As String) As String
        Get
            Return GetINIValue(key, section, IniPath)
        End Get
    End Property

    ' Runs open() while a timer hands each window of the type named to act once: a dialog or a
    ' MsgBox turns its own message loop, and the timer ticks inside it. The newest window goes
    ' first (an inner loop ends before an outer one), and one that act leaves open (a Close too
    ' soon after it shows is lost) is closed on a later tick. Gives how many.
    Private Shared Function During(ByVal open As Action, ByVal typeName As String, ByVal act As Action(Of Form)) As Integer
        Dim seen As New List(Of Form)
        Dim fault As Exception = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each fo As Form In Application.OpenForms.Cast(Of Form)().Reverse()
                                   If fo.GetType().Name = typeName AndAlso fo.Visible Then
                                       If seen.Contains(fo) Then
                                           fo.Close()
                                       Else
                                           seen.Add(fo)
                                           Try
                                               act(fo)
                                           Catch ex As Exception
                                               fault = ex
                                               fo.Close()
                                           End Try
                                       End If
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            open()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        If fault IsNot Nothing Then Throw New Exception("in the window", fault)
        Return seen.Count
    End Function

    ' How many MsgBoxes open() shows; each is answered as the user would.
    Friend Shared Function MsgBoxes(ByVal open As Action) As Integer
        Return During(open, "MessageBoxForm", Sub(m) m.Controls.OfType(Of Button)().First().PerformClick())
    End Function

    ' The main window with ISS, the first satellite of group A, selected as the user does.
    Private Shared Function Form1WithIss() As ixdevik.Form1
        Dim f1 As ixdevik.Form1 = StartForm1()
        f1.Label12_Click(Nothing, Nothing)
        Return f1
    End Function

    ' Module1's globals (not the arrays) as they are now, to be put back.
    Private Shared Function Module1Globals() As List(Of KeyValuePair(Of Reflection.FieldInfo, Object))
        Dim m As Type = GetType(ixdevik.Form1).Assembly.GetType("ixdevik.Module1")
        Return m.GetFields().Where(Function(fi) Not fi.FieldType.IsArray And Not fi.IsLiteral).Select(Function(fi) New KeyValuePair(Of Reflection.FieldInfo, Object)(fi, fi.GetValue(Nothing))).ToList()
    End Function

    Private Shared Sub TypeIn(ByVal t As TextBox, ByVal s As String)
        t.Text = s
        Raise(t, "OnKeyUp", New KeyEventArgs(Keys.D0))
    End Sub

    <Fact>
    Public Sub Form2_shows_the_site_of_the_ini()
        ResetIni()
        Dim f1 As ixdevik.Form1 = Form1WithIss()
        ' Form2's Load sets these globals from the ini: they go back after.
        Dim kept = Module1Globals()
        SetINIValue("JA1ABC", "CALL", "POSITION", IniPath)
        SetINIValue("35.65", "IDO", "POSITION", IniPath)
        SetINIValue("PM95VQ", "GURID", "POSITION", IniPath)
        SetINIValue("japan95.bmp,140,40", "LOCAL_MAP", "HAIKEIZU", IniPath)
        SetINIValue("0:COM4:19200:5E:E0", "CAT", "IC910", IniPath)
        SetINIValue("1:COM3:57600:", "CAT", "TS2000", IniPath)
        SetINIValue("ntpclient.exe,5,10", "NTP_ELM", "NTP_TIME", IniPath)
        Dim csv As String = IO.Path.Combine(ProgramDir, "zenteto.csv")
        IO.File.WriteAllText(csv, "ISS,25544,1" & vbCrLf & "AO-7,7530,2" & vbCrLf)
        Dim shown As New Dictionary(Of String, String)
        Try
            During(Sub() f1.manuqth_Click(Nothing, Nothing), "Form2",
                   Sub(w)
                       Dim f As ixdevik.Form2 = w
                       shown("site") = String.Join("|", f.Text5.Text, f.Text1.Text, f.Text2.Text, f.Text3.Text, f.Text4.Text, f.Combo3.Text)
                       shown("maps") = String.Join("|", f.Label5.Text, f.Label10.Text, f.Text7.Text, f.Text6.Text, f.Option1.Checked, f.File1.Items.Contains("MAP1.BMP"))
                       shown("ic910") = String.Join("|", f.Check2.Checked, f.Combo4.Enabled, f.Combo4.Text, f.Combo5.Text, f.Text8.Text, f.Text9.Text)
                       shown("ts2000") = String.Join("|", f.Check3.Checked, f.Combo8.Enabled, f.Combo8.Text, f.Combo7.Text)
                       shown("ntp") = String.Join("|", f.Combo6.Text, f.Text10.Text, f.Text11.Text)
                       shown("list") = String.Join("|", f.List1.Items.Cast(Of Object))
                       w.Close()
                   End Sub)
        Finally
            IO.File.Delete(csv)
            For Each k In kept
                k.Key.SetValue(Nothing, k.Value)
            Next
        End Try
        Assert.Equal("JA1ABC|35.65|139.7|40|PM95VQ|9", shown("site"))
        Assert.Equal("MAP1.BMP|japan95.bmp|140|40|True|True", shown("maps"))
        Assert.Equal("False|False|COM4|19200|5E|E0", shown("ic910"))
        Assert.Equal("True|True|COM3|57600", shown("ts2000"))
        Assert.Equal("ntpclient.exe| 5| 10", shown("ntp"))
        Assert.Equal("ISS|AO-7", shown("list"))
        Assert.Equal("-9", STRJISA)
    End Sub

    <Fact>
    Public Sub Form2_saves_the_site_on_closing_after_an_edit_and_asks_for_a_restart()
        ResetIni()
        ' In its own process: the texts are typed into Form2, which is then closed, and both
        ' MsgBoxes are answered (Yes, OK); the program then ends.
        Dim out As String = RunEndRunner("Text5=JA8XYZ", "Text1=43.05", "Text2=141.35", "Text3=20", "manuqth")
        Try
            Assert.Contains("MsgBox=観測場所の設定を保存しますか" & vbLf & "MsgBox=プログラムを再起動してください", out)
            Assert.Equal("JA8XYZ|141.35|43.05||20|9", String.Join("|", Ini("CALL", "POSITION"), Ini("KEIDO", "POSITION"), Ini("IDO", "POSITION"), Ini("GURID", "POSITION"), Ini("TAKASA", "POSITION"), Ini("JISA", "JIKAN")))
            Assert.Equal("MAP1.BMP|1|REDA.BMP|JAPAN.BMP,135,35, 0|WORD_MAP.BMP", String.Join("|", Ini("TIZU", "HAIKEIZU"), Ini("START_TIZU", "HAIKEIZU"), Ini("REDA", "HAIKEIZU"), Ini("LOCAL_MAP", "HAIKEIZU"), Ini("WORD_MAP", "HAIKEIZU")))
            Assert.Equal("skya7_18.BMP|skya18_19.BMP|skya19_6.BMP", String.Join("|", Ini("HIRU", "KESIKI"), Ini("YUUGATA", "KESIKI"), Ini("YORU", "KESIKI")))
            Assert.Equal("1:COM1:9600:|1:COM2:9600:60:E0|1:COM3:9600:|1:COM4:4800:", String.Join("|", Ini("CAT", "FT847"), Ini("CAT", "IC910"), Ini("CAT", "TS2000"), Ini("CAT", "FT736")))
            Assert.Equal("NtpClock.exe, 0, 0", Ini("NTP_ELM", "NTP_TIME"))
        Finally
            ResetIni()
        End Try
    End Sub

    <Fact>
    Public Sub Form2_refuses_a_height_of_abc_writes_nothing_and_stays_open()
        ResetIni()
        Dim kept = Module1Globals()
        Dim before As String = IO.File.ReadAllText(IO.Path.Combine(ProgramDir, "zenteto.ini"))
        Dim f As ixdevik.Form2 = ixdevik.My.MyProject.Forms.Form2
        Try
            f.Show()
            f.Text5.Text = "JA8XYZ"
            f.Text3.Text = "abc"
            ' Asked whether to save (Yes), then the height's message.
            Assert.Equal(2, MsgBoxes(Sub() f.Close()))
            Assert.True(f.Visible)
            Assert.Equal("", f.Text3.Text)
            Assert.Equal(before, IO.File.ReadAllText(IO.Path.Combine(ProgramDir, "zenteto.ini")))
        Finally
            SetPrivate(f, "alt_sw", 0S)
            f.Close()
            For Each k In kept
                k.Key.SetValue(Nothing, k.Value)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Form3_saves_a_group_that_Form1_then_reads()
        ResetIni()
        Dim f1 As ixdevik.Form1 = Form1WithIss()
        f1.menueisei_Click(Nothing, Nothing)
        Dim f As ixdevik.Form3 = ixdevik.My.MyProject.Forms.Form3
        f.Option3.PerformClick()
        ' The groups not chosen show the button face (under Mono FromOle(&H8000000F) paints black).
        Assert.Equal(SystemColors.Control, f.Frame1.BackColor)
        f.List1.SelectedIndex = f.List1.Items.IndexOf("VANGUARD 1")
        f.Command1.PerformClick()
        f.Text1.Text = "5"
        f.Command3.PerformClick()
        ' Closing after a change saves, asks for a restart and Ends the program (the test run).
        f.Hide()
        f.Dispose()
        Assert.Equal("VANGUARD 1,,,,,,", Ini("GROUP-C", "SATELITE"))
        Assert.Equal("ISS,VANGUARD 1,DELTA 1 DEB,,,,", Ini("GROUP-A", "SATELITE"))
        Assert.Equal("5", Ini("KASOKU_RITU", "KASOKU"))
        Assert.Equal("5分加速処理", f1.Command13.Text)
        eisei_get(Ini("GROUP-C", "SATELITE"))
        Assert.Equal("VANGUARD 1", item(0))
        Assert.Equal("", item(1))
    End Sub

    <Fact>
    Public Sub Form3_removal_the_seven_slots_the_colour_dialog_and_the_acceleration_range()
        ResetIni()
        Form1WithIss().menueisei_Click(Nothing, Nothing)
        Dim f As ixdevik.Form3 = ixdevik.My.MyProject.Forms.Form3
        ' Group A shows ISS, VANGUARD 1, DELTA 1 DEB; removing ISS moves the others up a slot and
        ' the slot past the last item becomes "".
        f.List2.SelectedIndex = 0
        f.Command2.PerformClick()
        Assert.Equal("VANGUARD 1|DELTA 1 DEB||", String.Join("|", f.Label1.Text, f.Label2.Text, f.Label3.Text, f.Label4.Text))
        ' A cancelled colour dialog keeps the swatch's colour.
        Dim before As Color = f.Label26.BackColor
        Assert.Equal(1, During(Sub() Raise(f.Label26, "OnClick", EventArgs.Empty), "DialogForm", Sub(d) d.Close()))
        Assert.Equal(before.ToArgb(), f.Label26.BackColor.ToArgb())
        ' 61 minutes is refused and nothing is written.
        f.Text1.Text = "61"
        Assert.Equal(1, MsgBoxes(Sub() f.Command3.PerformClick()))
        Assert.Equal("", f.Text1.Text)
        Assert.Equal("ERROR", Ini("KASOKU_RITU", "KASOKU"))
        Assert.Equal("ISS,VANGUARD 1,DELTA 1 DEB", Ini("GROUP-A", "SATELITE"))
        ' Closing with the time still refused cancels the closing (asked first as WinForms asks it,
        ' so that a failure ends no test run), and the window stays open with its changes.
        f.Text1.Text = "0"
        Dim closing As New FormClosingEventArgs(CloseReason.UserClosing, False)
        Assert.Equal(1, MsgBoxes(Sub() GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {closing})))
        Assert.True(closing.Cancel)
        f.Text1.Text = "0"
        Assert.Equal(1, MsgBoxes(Sub() f.Close()))
        Assert.True(f.Visible)
        Assert.Equal("VANGUARD 1", f.Label1.Text)
        f.Hide()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Form10_rejects_a_latitude_of_95_and_saves_a_good_station()
        ResetIni()
        Dim f1 As ixdevik.Form1 = Form1WithIss()
        f1.menu_tourokukyoku_Click(Nothing, Nothing)
        Dim f As ixdevik.Form10 = ixdevik.My.MyProject.Forms.Form10
        f.Text3.Text = "95"
        Assert.Equal(2, MsgBoxes(Sub() f.Command6.PerformClick()))
        Assert.Equal("", f.Text3.Text)
        Assert.Equal("ERROR", Ini("KYOKU1", "KYOKU-INFO"))
        f.Command7.PerformClick()
        Assert.True(f.IsDisposed)

        ' Edits of the locator and the local map need no restart, so the window saves and closes.
        f1.menu_tourokukyoku_Click(Nothing, Nothing)
        f = ixdevik.My.MyProject.Forms.Form10
        Assert.Equal("JA3", f.Text1.Text)
        f.Text4.Text = "PM95VQ"
        f.File1.FileName = "JAPAN.BMP"
        f.Text26.Text = "140"
        f.Text27.Text = "40"
        Assert.Equal(0, MsgBoxes(Sub() f.Command6.PerformClick()))
        Assert.True(f.IsDisposed)
        Assert.Equal("JA3,135.05,34.7,PM95VQ,20,9,0, 1,JAPAN.BMP,140,40", Ini("KYOKU1", "KYOKU-INFO"))
        Assert.Equal("JA3,135.05,34.7,,20,9,0, 1,japan95.bmp,135,35", Ini("KYOKU5", "KYOKU-INFO"))
    End Sub

    <Fact>
    Public Sub Form10_locator_offset_map_origin_and_a_record_without_its_last_comma()
        ResetIni()
        SetINIValue("JA1ABC,139.7,35.6,,40,9", "KYOKU2", "KYOKU-INFO", IniPath)
        Form1WithIss().menu_tourokukyoku_Click(Nothing, Nothing)
        Dim f As ixdevik.Form10 = ixdevik.My.MyProject.Forms.Form10
        Assert.Equal("JA1ABC|9", f.Text10.Text & "|" & f.Combo2.Text)
        ' No map longitude: the marker for a coordinate not given.
        Assert.Equal("999", kyoku_map_keido(1))
        ' glid_calc: PM95VQ is 139.75 E, 35.67 N.
        f.Text4.Text = "pm95vq"
        f.Command1.PerformClick()
        Assert.Equal("PM95VQ|139.75|35.67", String.Join("|", f.Text4.Text, f.Text2.Text, f.Text3.Text))
        f.Text9.Text = "PM95"
        Assert.Equal(1, MsgBoxes(Sub() f.Command2.PerformClick()))
        ' Each refusal: the check's message, the error number, and the box emptied.
        f.Combo1.Text = "13"
        Assert.Equal(2, MsgBoxes(Sub() f.Command6.PerformClick()))
        Assert.Equal("", f.Combo1.Text)
        f.Combo1.Text = "-12"
        f.Text26.Text = "137"
        Assert.Equal(2, MsgBoxes(Sub() f.Command6.PerformClick()))
        Assert.Equal("", f.Text26.Text)
        f.Text26.Text = "135"
        f.Text27.Text = "80"
        Assert.Equal(2, MsgBoxes(Sub() f.Command6.PerformClick()))
        Assert.Equal("", f.Text27.Text)
        Assert.Equal("ERROR", Ini("KYOKU1", "KYOKU-INFO"))
        f.Command7.PerformClick()
    End Sub

    <Fact>
    Public Sub Form9_registers_a_satellites_frequencies()
        ResetIni()
        Dim f1 As ixdevik.Form1 = Form1WithIss()
        f1.menu_e_info_Click(Nothing, Nothing)
        Dim f As ixdevik.Form9 = ixdevik.My.MyProject.Forms.Form9
        Assert.Equal("ISS", f.Label2.Text)
        f.Text2.Text = "435.5"
        f.Text3.Text = "145.9"
        f.Option2.PerformClick()
        TypeIn(f.Text8, "435.48")
        TypeIn(f.Text9, "435.52")
        f.Option4.PerformClick()
        f.Option9.PerformClick()
        f.Combo1.Text = "10"
        f.Combo2.Text = "67.0"
        f.Text15.Text = "1.5"
        f.Command1.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal("145.800:435.5:1:145.9:2:ARISS:1:0,0:0,0:0:", Ini("ISS", "SAT-INFO"))
        Assert.Equal("435.48,435.52:145.92,145.88:10:1:67.0:", Ini("ISS", "SAT_R_FREQ"))
        Assert.Equal("1.5", Ini("ISS", "SAT-HOSEI"))
        Assert.Equal(1.5, sat_hosei_value(0))
        Assert.Equal("435.5", uplink)
        Assert.Equal("145.9", downlink)
        ResetIni()
        f1.sat_hosei_set()
    End Sub

    <Fact>
    Public Sub Form9_ranges_per_transponder_and_fields_without_commas()
        ResetIni()
        ' Selected first: form8, which reads the selection's record on the click, takes no field
        ' without its comma.
        Dim f1 As ixdevik.Form1 = Form1WithIss()
        SetINIValue("0:146:2:436:1::0:5:7:0:", "ISS", "SAT-INFO", IniPath)
        f1.menu_e_info_Click(Nothing, Nothing)
        Dim f As ixdevik.Form9 = ixdevik.My.MyProject.Forms.Form9
        Assert.Equal("5||146|436", String.Join("|", f.Text6.Text, f.Text7.Text, f.Text2.Text, f.Text3.Text))
        ' Fixed: the uplink and downlink are the lower ends, no upper ends.
        Assert.True(f.Option1.Checked)
        Assert.Equal("146||436|", String.Join("|", f.Text8.Text, f.Text9.Text, f.Label15.Text, f.Label16.Text))
        ' Non-inverting: each end is shifted by downlink - uplink.
        f.Option3.PerformClick()
        TypeIn(f.Text8, "145.9")
        TypeIn(f.Text9, "146")
        Assert.Equal("435.9|436", f.Label15.Text & "|" & f.Label16.Text)
        ' Inverting: the ends swap.
        f.Option2.PerformClick()
        Assert.Equal(" 145.9| 146|436.1|436", String.Join("|", f.Text8.Text, f.Text9.Text, f.Label15.Text, f.Label16.Text))
        Assert.Equal(436.1, SAT_T_STFREQ, 6)
        f.Close()
    End Sub

    <Fact>
    Public Sub 外部prog_set_writes_a_program_path()
        ResetIni()
        Dim f1 As ixdevik.Form1 = Form1WithIss()
        Dim path As String = ProgramDir & "\KANTCTL2.exe"
        Assert.Equal(1, During(Sub() f1.外部プログラム設定ToolStripMenuItem.PerformClick(), "外部prog_set",
                               Sub(w)
                                   Dim f As ixdevik.外部prog_set = w
                                   f.Text1.Text = path
                                   f.Command1.PerformClick()
                                   f.Command2.PerformClick()
                               End Sub))
        Assert.Equal(path, Ini("KANTCTL", "PROGURAM"))
        Assert.Equal(path, PROG_KANTCTL)
        Assert.Equal("../../../stubs/IpcHost/bin/Debug/net48/KLOG.exe", Ini("KLOG", "PROGURAM"))
    End Sub

    <Fact>
    Public Sub Form5_shows_the_name_and_version_of_Form1s_title()
        Dim f1 As ixdevik.Form1 = StartForm1()
        f1.menuver_Click(Nothing, Nothing)
        Dim f As ixdevik.Form5 = ixdevik.My.MyProject.Forms.Form5
        Assert.True(f.Visible)
        Assert.Equal(f1.Text, f.Label1.Text)
        f.Command1.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ChkVal_in_range_out_of_range_not_a_number_and_empty()
        Dim t As New TextBox With {.Text = "007"}
        Assert.Equal(0S, ChkVal(t, "00", "1", "60"))
        Assert.Equal("7", t.Text)
        t.Text = "61"
        Assert.Equal(-3S, ChkVal(t, "00", "1", "60"))
        t.Text = "12abc"
        Assert.Equal(-2S, ChkVal(t, "00", "1", "60"))
        Assert.Equal("12abc", t.Text)
        t.Text = " "
        Dim r As Short
        Assert.Equal(1, MsgBoxes(Sub() r = ChkVal(t, "00", "1", "60")))
        Assert.Equal(-1S, r)
    End Sub
End Class
