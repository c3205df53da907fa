' Loads satellite-group and display settings from zenteto.ini into this form's controls.
' EISEI_GROUP_GET handles five groups in a fixed order. For each group it reads the satellite
' string and passes it to eisei_get. One of group_a_set to group_e_set then copies the shared item
' array into that group's seven labels, before the next group's lookup refills it. It then reads
' each colour and numeric setting, keeps the raw string in a form field, and shows it as a label
' swatch, label text or slider position.
Option Strict Off
Option Explicit On

Partial Friend Class Form3
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Every setting follows the same steps: read, replace the "ERROR" sentinel with a default,
    ''' then display. Nothing here writes a default back to the file, so a missing key falls back to
    ''' its default each time this runs.
    ''' </summary>
    Private Sub EISEI_GROUP_GET()

        ' GetINIValue returns the text "ERROR" when the key is absent, so every read below
        ' compares against it and swaps in a default. The file is zenteto.ini in the program's own
        ' folder; each group is the SATELITE key of its section, GROUP-A to GROUP-E, stored in
        ' GROUP_A(0) to GROUP_A(4).
        GROUP_A(0) = GetINIValue("GROUP-A", "SATELITE", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        ' An empty string is passed on rather than skipping the group, so a missing key still runs
        ' eisei_get and group_a_set for group A.
        If GROUP_A(0) = "ERROR" Then GROUP_A(0) = ""
        ' group_a_set reads item right after this call, so the two calls must stay together in
        ' this order and come before the next group's eisei_get.
        Call eisei_get(GROUP_A(0))
        Call group_a_set()
        ' Calling the handler directly with a new EventArgs re-runs its logic for the group that
        ' is already checked, after its labels were just filled. Unchecked groups are not touched,
        ' so each handler runs at most once here.
        If Option1.Checked = True Then Option1_CheckedChanged(Option1, New System.EventArgs())

        GROUP_A(1) = GetINIValue("GROUP-B", "SATELITE", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If GROUP_A(1) = "ERROR" Then GROUP_A(1) = ""
        Call eisei_get(GROUP_A(1))
        Call group_b_set()
        If Option2.Checked = True Then Option2_CheckedChanged(Option2, New System.EventArgs())

        GROUP_A(2) = GetINIValue("GROUP-C", "SATELITE", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If GROUP_A(2) = "ERROR" Then GROUP_A(2) = ""
        Call eisei_get(GROUP_A(2))
        Call group_c_set()
        If Option3.Checked = True Then Option3_CheckedChanged(Option3, New System.EventArgs())

        GROUP_A(3) = GetINIValue("GROUP-D", "SATELITE", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If GROUP_A(3) = "ERROR" Then GROUP_A(3) = ""
        Call eisei_get(GROUP_A(3))
        Call group_d_set()
        If Option4.Checked = True Then Option4_CheckedChanged(Option4, New System.EventArgs())

        GROUP_A(4) = GetINIValue("GROUP-E", "SATELITE", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If GROUP_A(4) = "ERROR" Then GROUP_A(4) = ""
        Call eisei_get(GROUP_A(4))
        Call group_e_set()
        ' Group E is the last to fill item, so once this group finishes, item still holds group
        ' E's values.
        If Option5.Checked = True Then Option5_CheckedChanged(Option5, New System.EventArgs())

        ' Colours are OLE colours stored as decimal text. FromOle takes red, green and blue from
        ' the lowest byte upward, so 65280 (&H00FF00) gives pure green and 255 gives pure red. Val
        ' returns 0 for text that does not start with a number, which shows as black.
        E1_COLOR = GetINIValue("EISEI1", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If E1_COLOR = "ERROR" Then E1_COLOR = "65280"
        Label26.BackColor = System.Drawing.ColorTranslator.FromOle(Val(E1_COLOR))
        E2_COLOR = GetINIValue("EISEI2", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If E2_COLOR = "ERROR" Then E2_COLOR = "255"
        Label27.BackColor = System.Drawing.ColorTranslator.FromOle(Val(E2_COLOR))
        E3_COLOR = GetINIValue("EISEI3", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If E3_COLOR = "ERROR" Then E3_COLOR = "65535"
        Label28.BackColor = System.Drawing.ColorTranslator.FromOle(Val(E3_COLOR))
        E4_COLOR = GetINIValue("EISEI4", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If E4_COLOR = "ERROR" Then E4_COLOR = "16776960"
        Label29.BackColor = System.Drawing.ColorTranslator.FromOle(Val(E4_COLOR))
        E5_COLOR = GetINIValue("EISEI5", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If E5_COLOR = "ERROR" Then E5_COLOR = "8388863"
        Label30.BackColor = System.Drawing.ColorTranslator.FromOle(Val(E5_COLOR))
        E6_COLOR = GetINIValue("EISEI6", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If E6_COLOR = "ERROR" Then E6_COLOR = "8388863"
        ' EISEI5, EISEI6 and EISEI7 share one default, so their swatches look identical until the
        ' file sets them apart.
        Label68.BackColor = System.Drawing.ColorTranslator.FromOle(Val(E6_COLOR))
        E7_COLOR = GetINIValue("EISEI7", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If E7_COLOR = "ERROR" Then E7_COLOR = "8388863"
        Label69.BackColor = System.Drawing.ColorTranslator.FromOle(Val(E7_COLOR))
        GRP_BK_COLOR = GetINIValue("GRP_BK_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If GRP_BK_COLOR = "ERROR" Then GRP_BK_COLOR = "65280"
        Label31.BackColor = System.Drawing.ColorTranslator.FromOle(Val(GRP_BK_COLOR))
        GRP_FOR_COLOR = GetINIValue("GRP_FOR_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If GRP_FOR_COLOR = "ERROR" Then GRP_FOR_COLOR = "255"
        Label32.BackColor = System.Drawing.ColorTranslator.FromOle(Val(GRP_FOR_COLOR))
        AO40_MA_COLOR = GetINIValue("AO40_MA_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If AO40_MA_COLOR = "ERROR" Then AO40_MA_COLOR = "16776960"
        Label41.BackColor = System.Drawing.ColorTranslator.FromOle(Val(AO40_MA_COLOR))
        AO40_SQA_COLOR = GetINIValue("AO40_SQA_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If AO40_SQA_COLOR = "ERROR" Then AO40_SQA_COLOR = "255"
        Label38.BackColor = System.Drawing.ColorTranslator.FromOle(Val(AO40_SQA_COLOR))
        ' Each setting uses its own name as the section. Here the key is AO40, while the colour
        ' settings all use the key COLOR.
        AO40_SQA_VALUE = GetINIValue("AO40_SQA_VALUE", "AO40", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If AO40_SQA_VALUE = "ERROR" Then AO40_SQA_VALUE = "30"
        ' Label40 gets the parsed number, so text such as "30x" shows as 30. Option Strict Off
        ' lets the Double from Val go straight into Text and into the slider's Integer Value.
        Label40.Text = Val(AO40_SQA_VALUE)
        Slider1.Value = Val(AO40_SQA_VALUE)
        SUN_COLOR = GetINIValue("SUN_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If SUN_COLOR = "ERROR" Then SUN_COLOR = "65535"
        Label33.BackColor = System.Drawing.ColorTranslator.FromOle(Val(SUN_COLOR))
        MOON_COLOR = GetINIValue("MOON_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")

        ' The default is built from a named colour: ToOle turns White into its OLE integer, and
        ' ToString gives decimal text that Val parses back on the next line.
        If MOON_COLOR = "ERROR" Then MOON_COLOR = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.White).ToString
        Label34.BackColor = System.Drawing.ColorTranslator.FromOle(Val(MOON_COLOR))
        KASEI_COLOR = GetINIValue("KASEI_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If KASEI_COLOR = "ERROR" Then KASEI_COLOR = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.White).ToString
        Label71.BackColor = System.Drawing.ColorTranslator.FromOle(Val(KASEI_COLOR))
        TOUJITU_COLOR = GetINIValue("TOUJITU_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If TOUJITU_COLOR = "ERROR" Then TOUJITU_COLOR = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Yellow).ToString
        Label35.BackColor = System.Drawing.ColorTranslator.FromOle(Val(TOUJITU_COLOR))
        TOUJITUGAI_COLOR = GetINIValue("TOUJITUGAI_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If TOUJITUGAI_COLOR = "ERROR" Then TOUJITUGAI_COLOR = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.White).ToString
        Label36.BackColor = System.Drawing.ColorTranslator.FromOle(Val(TOUJITUGAI_COLOR))
        HIRU_COLOR = GetINIValue("HIRU_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If HIRU_COLOR = "ERROR" Then HIRU_COLOR = "16744576"
        Label42.BackColor = System.Drawing.ColorTranslator.FromOle(Val(HIRU_COLOR))
        YORU_COLOR = GetINIValue("YORU_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If YORU_COLOR = "ERROR" Then YORU_COLOR = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Black).ToString
        Label43.BackColor = System.Drawing.ColorTranslator.FromOle(Val(YORU_COLOR))

        KASOKU_RITU = GetINIValue("KASOKU_RITU", "KASOKU", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If KASOKU_RITU = "ERROR" Then KASOKU_RITU = "2"
        ' Text1 shows the raw string with no numeric parse or range check here, so whatever text
        ' the file holds appears as is.
        Text1.Text = KASOKU_RITU

        kiseki_size = GetINIValue("KISEKI_SIZE", "KISEKI", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If kiseki_size = "ERROR" Then kiseki_size = "30"
        ' kiseki_dot holds the parsed number that drives the slider, while Label45 shows the
        ' unparsed string. A file value of "30.0" therefore shows as "30.0" but sets the slider to
        ' 30.
        kiseki_dot = Val(kiseki_size)
        Slider2.Value = (kiseki_dot)
        Label45.Text = kiseki_size

        TIME_LINE = GetINIValue("TIME_LINE", "JIKAN", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If TIME_LINE = "ERROR" Then TIME_LINE = "2"
        ' As with the trace size, the slider gets the parsed number and Label54 gets the raw text.
        TIME_LINE_dot = Val(TIME_LINE)
        Slider3.Value = (TIME_LINE_dot)
        Label54.Text = TIME_LINE

        jikan1_LINE_color = GetINIValue("jikan1_LINE_color", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If jikan1_LINE_color = "ERROR" Then jikan1_LINE_color = "12566463"
        ' jikan1_line_iro keeps this colour as a number as well as a string; no other colour
        ' setting here is stored that way.
        jikan1_line_iro = Val(jikan1_LINE_color)
        Label55.BackColor = System.Drawing.ColorTranslator.FromOle(Val(jikan1_LINE_color))


        KIDOU_BACK_COLOR = GetINIValue("KIDOU_BACK_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If KIDOU_BACK_COLOR = "ERROR" Then KIDOU_BACK_COLOR = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Black).ToString
        Label46.BackColor = System.Drawing.ColorTranslator.FromOle(Val(KIDOU_BACK_COLOR))

        KIDOU_TIKYUU_COLOR = GetINIValue("KIDOU_TIKYUU_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If KIDOU_TIKYUU_COLOR = "ERROR" Then KIDOU_TIKYUU_COLOR = Str(RGB(0, 128, 256))
        Label47.BackColor = System.Drawing.ColorTranslator.FromOle(Val(KIDOU_TIKYUU_COLOR))

        KIDOU_EISEI_COLOR = GetINIValue("KIDOU_EISEI_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        ' Str puts a leading space before positive numbers. Val skips leading spaces, so this
        ' default still parses to the same colour.
        If KIDOU_EISEI_COLOR = "ERROR" Then KIDOU_EISEI_COLOR = Str(System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Red))
        Label53.BackColor = System.Drawing.ColorTranslator.FromOle(Val(KIDOU_EISEI_COLOR))

        RMT_SEND_COLOR = GetINIValue("RMT_SEND_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If RMT_SEND_COLOR = "ERROR" Then RMT_SEND_COLOR = "8438015"
        Label48.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SEND_COLOR))

        RMT_BECON_COLOR = GetINIValue("RMT_BECON_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If RMT_BECON_COLOR = "ERROR" Then RMT_BECON_COLOR = "16761024"
        Label49.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_BECON_COLOR))

        RMT_RECEIVE_COLOR = GetINIValue("RMT_RECEIVE_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If RMT_RECEIVE_COLOR = "ERROR" Then RMT_RECEIVE_COLOR = "8454016"
        Label50.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))

        RMT_SAT_COLOR = GetINIValue("RMT_SAT_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If RMT_SAT_COLOR = "ERROR" Then RMT_SAT_COLOR = "16777152"
        Label51.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_COLOR))

        RMT_SAT_FREQ_COLOR = GetINIValue("RMT_SAT_FREQ_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If RMT_SAT_FREQ_COLOR = "ERROR" Then RMT_SAT_FREQ_COLOR = "16777088"
        Label52.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_FREQ_COLOR))

        RMT_SAT_RIGU_COLOR = GetINIValue("RMT_SAT_RIGU_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If RMT_SAT_RIGU_COLOR = "ERROR" Then RMT_SAT_RIGU_COLOR = "13882321"
        Label56.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_RIGU_COLOR))

        RMT_SAT_META_COLOR = GetINIValue("RMT_SAT_META_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If RMT_SAT_META_COLOR = "ERROR" Then RMT_SAT_META_COLOR = Str(12648447)
        Label57.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_META_COLOR))

        REDA_INFO_COLOR = GetINIValue("REDA_INFO_COLOR", "COLOR", My.Application.Info.DirectoryPath + "\" + "zenteto.ini")
        If REDA_INFO_COLOR = "ERROR" Then REDA_INFO_COLOR = Str(System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Cyan))
        Label70.BackColor = System.Drawing.ColorTranslator.FromOle(Val(REDA_INFO_COLOR))

    End Sub
	
	
	''' <summary>
	''' Copies item(0) to item(6) into group A's labels without any checks. It shows whatever
	''' eisei_get last left in item, so calling it after another group's eisei_get would put that
	''' group's data here.
	''' </summary>
	Private Sub group_a_set()
		
		Label1.Text = item(0) '衛星名の表示
        Label2.Text = item(1)
        Label3.Text = item(2)
        Label4.Text = item(3) '周波数の表示
        Label5.Text = item(4)
        Label58.Text = item(5)
        Label59.Text = item(6)
		
	End Sub
	
	''' <summary>
	''' Same mapping for group B: Label6 to Label10 take item(0) to item(4), and Label60 and Label61
	''' take item(5) and item(6).
	''' </summary>
	Private Sub group_b_set()
		
		Label6.Text = item(0) '衛星名の表示
        Label7.Text = item(1)
        Label8.Text = item(2)
        Label9.Text = item(3) '周波数の表示
        Label10.Text = item(4)
        Label60.Text = item(5)
        Label61.Text = item(6)
		
	End Sub
	
	''' <summary>
	''' Same mapping for group C: Label11 to Label15 take the first five entries, and Label62 and
	''' Label63 take item(5) and item(6).
	''' </summary>
	Private Sub group_c_set()
		
		Label11.Text = item(0) '衛星名の表示
		Label12.Text = item(1)
		Label13.Text = item(2)
		Label14.Text = item(3) '周波数の表示
		Label15.Text = item(4)
        Label62.Text = item(5)
        Label63.Text = item(6)
		
	End Sub
	
	''' <summary>
	''' Same mapping for group D, onto Label16 to Label20 and then Label64 and Label65.
	''' </summary>
	Private Sub group_d_set()
		Label16.Text = item(0) '衛星名の表示
		Label17.Text = item(1)
		Label18.Text = item(2)
		Label19.Text = item(3) '周波数の表示
		Label20.Text = item(4)
        Label64.Text = item(5)
        Label65.Text = item(6)
		
	End Sub
	
	''' <summary>
	''' Same mapping for group E, onto Label21 to Label25 and then Label66 and Label67. It relies on
	''' group E's eisei_get call having just run.
	''' </summary>
	Private Sub group_e_set()
		
		
		Label21.Text = item(0) '衛星名の表示
		Label22.Text = item(1)
		Label23.Text = item(2)
		Label24.Text = item(3) '周波数の表示
		Label25.Text = item(4)
        Label66.Text = item(5)
        Label67.Text = item(6)
		
	End Sub
End Class
