' Loads settings and satellite data for the main form and handles its menu choices. Settings come
' from zenteto.ini in the application folder through GetINIValue, and a key that reads back as
' "ERROR" gets a default. Some menu choices are written back through SetINIValue, while others
' stay only in shared variables. eisei_group_read fills a five-group satellite table, picks the
' selected group and satellite, and then calls eisei_group_disp, which shows the names on this
' form and on Form12 and Form13. SAT_RT_FREQ_SET splits the selected satellite's stored entry into
' frequency ranges and options, and the time routines update the clock display.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Each missing key reads back as "ERROR". The default is then written to zenteto.ini so the next
	''' start finds it.
	''' </summary>
	Private Sub KSATEMLSET()

		' Each of the three keys is checked on its own, so a file that has only URL set still gets
		' HDR and LINE defaults written.
		KSATELM_URL = GetINIValue("URL", "KSATELM", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If KSATELM_URL = "ERROR" Then
			KSATELM_URL = "http://www.amsat.org/amsat/ftp/keps/current/nasa.all"
			SetINIValue(KSATELM_URL, "URL", "KSATELM", My.Application.Info.DirectoryPath & "\zenteto.ini")
		End If
		KSATELM_HDR = GetINIValue("HDR", "KSATELM", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If KSATELM_HDR = "ERROR" Then
			KSATELM_HDR = "For more"
			SetINIValue(KSATELM_HDR, "HDR", "KSATELM", My.Application.Info.DirectoryPath & "\zenteto.ini")
		End If
		KSATELM_LINE = GetINIValue("LINE", "KSATELM", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If KSATELM_LINE = "ERROR" Then
			' The default is stored as the text "20", and KSATELM_LINE stays a string here, so any
			' numeric use must convert it.
			KSATELM_LINE = "20"
			SetINIValue(KSATELM_LINE, "LINE", "KSATELM", My.Application.Info.DirectoryPath & "\zenteto.ini")
		End If

	End Sub

	''' <summary>
	''' Parses the entry for SEL_EISEI, so SEL_EISEI must already be set. The entry has seven fields
	''' laid out as Rstart,Rend:Tstart,Tend:power:beacon:tone: and each step takes the text up to a
	''' delimiter, then cuts after it. Example: "145.8,146.0:435.0,438.0:50:1:なし:" gives
	''' SAT_R_STFREQ 145.8, SAT_R_EDFREQ 146, SAT_T_STFREQ 435, SAT_T_EDFREQ 438, power "50", beacon
	''' "1" and tone "なし".
	''' </summary>
	Private Sub SAT_RT_FREQ_SET()

		SAT_R_FREQ = GetINIValue(SEL_EISEI, "SAT_R_FREQ", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If SAT_R_FREQ = "ERROR" Then
			' With this default every frequency field is empty, so all four frequencies become 0
			' and the labels are cleared. Power, beacon type and tone get the same values the
			' fallbacks below would give.
			SAT_R_FREQ = ",:,:50:1:なし:"
		End If

		' InStr gives 0 when the comma is missing and 1 when the field before it is empty, and
		' both cases mean no value. A non-numeric field makes CDbl throw, and this method has no
		' error handler.
		If InStr(SAT_R_FREQ, ",") <= 1 Then
			SAT_R_STFREQ = 0
			Label56.Text = ""
			Label57.Text = ""
		Else
			SAT_R_STFREQ = CDbl(Mid(SAT_R_FREQ, 1, InStr(SAT_R_FREQ, ",") - 1))
			Label56.Text = "送信周波数範囲"
			Label57.Text = Str(SAT_R_STFREQ)
		End If
		' Cutting after the delimiter brings the next field to the front. If the delimiter is
		' absent, InStr gives 0, so Mid starts at 1 and keeps the whole string, and the next field
		' is read from the same text.
		SAT_R_FREQ = Mid(SAT_R_FREQ, InStr(SAT_R_FREQ, ",") + 1)
		If InStr(SAT_R_FREQ, ":") <= 1 Then
			SAT_R_EDFREQ = 0
		Else
			SAT_R_EDFREQ = CDbl(Mid(SAT_R_FREQ, 1, InStr(SAT_R_FREQ, ":") - 1))
			' The end value is added to whatever Label57 already holds. Str puts a leading space
			' before positive numbers, so 145.8 to 146 shows as " 145.8～ 146". An empty start
			' field leaves only "～" and the end.
			Label57.Text = Label57.Text & "～" & Str(SAT_R_EDFREQ)
		End If

		' The second range is parsed the same way into the SAT_T_ values and Label58/Label59.
		SAT_R_FREQ = Mid(SAT_R_FREQ, InStr(SAT_R_FREQ, ":") + 1)
		If InStr(SAT_R_FREQ, ",") <= 1 Then
			SAT_T_STFREQ = 0
			Label58.Text = ""
			Label59.Text = ""
		Else
			SAT_T_STFREQ = CDbl(Mid(SAT_R_FREQ, 1, InStr(SAT_R_FREQ, ",") - 1))
			Label58.Text = "受信周波数範囲"
			Label59.Text = Str(SAT_T_STFREQ)
		End If
		SAT_R_FREQ = Mid(SAT_R_FREQ, InStr(SAT_R_FREQ, ",") + 1)
		If InStr(SAT_R_FREQ, ":") <= 1 Then
			SAT_T_EDFREQ = 0
		Else
			SAT_T_EDFREQ = CDbl(Mid(SAT_R_FREQ, 1, InStr(SAT_R_FREQ, ":") - 1))
			Label59.Text = Label59.Text & "～" & Str(SAT_T_EDFREQ)
		End If
		SAT_R_FREQ = Mid(SAT_R_FREQ, InStr(SAT_R_FREQ, ":") + 1)
		' The last three fields are kept as text, and each one needs its trailing colon. An entry
		' that ends without the final colon therefore gets the default tone value.
		If InStr(SAT_R_FREQ, ":") <= 1 Then
			SAT_SEND_POWER = "50"
		Else
			SAT_SEND_POWER = Mid(SAT_R_FREQ, 1, InStr(SAT_R_FREQ, ":") - 1)
		End If
		SAT_R_FREQ = Mid(SAT_R_FREQ, InStr(SAT_R_FREQ, ":") + 1)
		If InStr(SAT_R_FREQ, ":") <= 1 Then
			SAT_BECON_TYPE = "1"
		Else
			SAT_BECON_TYPE = Mid(SAT_R_FREQ, 1, InStr(SAT_R_FREQ, ":") - 1)
		End If
		SAT_R_FREQ = Mid(SAT_R_FREQ, InStr(SAT_R_FREQ, ":") + 1)
		If InStr(SAT_R_FREQ, ":") <= 1 Then
			SAT_TONE_CTL = "なし"
		Else
			SAT_TONE_CTL = Mid(SAT_R_FREQ, 1, InStr(SAT_R_FREQ, ":") - 1)
		End If


	End Sub

	''' <summary>
	''' Applies the stored colour to the form, its menu and a fixed list of labels. A label not
	''' named here keeps its own background, so a new label that should follow this colour must be
	''' added to the list.
	''' </summary>
	Private Sub back_color_set()

		'人工衛星起動後画面背景色 色変更

		BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		' FromOle reads the value as an OLE colour, with red in the low byte, not as an ARGB
		' value.
		MainMenu1.backColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)

		Label3.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label4.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label5.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label6.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label7.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label8.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label9.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label10.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label12.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label13.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label14.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label15.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label16.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label60.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label61.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label17.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label18.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label19.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label20.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label22.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label23.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label24.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label25.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label32.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label33.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label34.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label35.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label38.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label39.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label48.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label49.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label50.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label51.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label52.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label53.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label54.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label55.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)
		Label62.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)

	End Sub

	''' <summary>
	''' Shell starts the program hidden and returns without waiting for it. The date and time shown
	''' are therefore read before the program has done any work.
	''' </summary>
	Private Sub NTP_TIME_ALT()

		On Error GoTo ERR_TRAP1
		Shell(NTP_SERVER_PROG, AppWinStyle.Hide) 'NTP SERVER影起動
		Label52.Text = VB6.Format(Today, "YYYY/MM/DD") & " " & VB6.Format(TimeOfDay, "HH:NN:SS")
		Label53.Text = "時間自動更新"

		Exit Sub

ERR_TRAP1:

		' After a failed launch, the NTP entry in zenteto.ini is reset to this value.
		NTP_ELM = "SW_NORAS.EXE,,"
		' Writing the reset value means later starts read this entry from zenteto.ini, not the one
		' held before. The labels then ask the user to check the NTP settings.
		SetINIValue(NTP_ELM, "NTP_ELM", "NTP_TIME", My.Application.Info.DirectoryPath & "\zenteto.ini")

		Label52.Text = "ＮＴＰ設定項目確認"
		Label53.Text = "時間自動更新失敗"

	End Sub

	Public Sub menu_cw_mes_set_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_cw_mes_set.Click
		Form22.Show()
	End Sub

	''' <summary>
	''' The time-display choice is kept only in memory, not in zenteto.ini.
	''' </summary>
	Public Sub menu_jikan_hihyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_jikan_hihyouji.Click
		' The two time-display items work as a radio pair. Each handler checks itself, unchecks
		' the other, and sets jikan_hyouji_sw to 0 or 1.
		menu_jikan_hyouji.Checked = False
		menu_jikan_hihyouji.Checked = True
		jikan_hyouji_sw = 0
	End Sub

	Public Sub menu_jikan_hyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_jikan_hyouji.Click
		menu_jikan_hyouji.Checked = True
		menu_jikan_hihyouji.Checked = False
		jikan_hyouji_sw = 1
	End Sub

	''' <summary>
	''' The visible-satellite notice switch is set in memory and also saved to zenteto.ini.
	''' </summary>
	Public Sub menu_kasieisei_hituuti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_kasieisei_hituuti.Click
		' Works as a radio pair like the time display. The choice is stored as the text "0" or "1"
		' under DISP in the KASI_EISEI section.
		menu_kasieisei_tuuti.Checked = False
		menu_kasieisei_hituuti.Checked = True
		KASI_EISEI_DISP_SW = "0"
		SetINIValue("0", "DISP", "KASI_EISEI", My.Application.Info.DirectoryPath & "\zenteto.ini")
	End Sub

	Public Sub menu_kasieisei_tuuti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_kasieisei_tuuti.Click
		menu_kasieisei_tuuti.Checked = True
		menu_kasieisei_hituuti.Checked = False
		KASI_EISEI_DISP_SW = "1"
		SetINIValue("1", "DISP", "KASI_EISEI", My.Application.Info.DirectoryPath & "\zenteto.ini")
	End Sub

	''' <summary>
	''' The radar info switch is set in memory and also saved to zenteto.ini.
	''' </summary>
	Public Sub menu_rada_info_off_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_rada_info_off.Click
		' Stored as "0" or "1" under DISP in the REDA_DISP_INFO section, matching the in-memory
		' string switch.
		menu_rada_info_on.Checked = False
		menu_rada_info_off.Checked = True
		REDA_DISP_INFO_SW = "0"
		SetINIValue("0", "DISP", "REDA_DISP_INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
	End Sub

	Public Sub menu_rada_info_on_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_rada_info_on.Click
		menu_rada_info_on.Checked = True
		menu_rada_info_off.Checked = False
		REDA_DISP_INFO_SW = "1"
		SetINIValue("1", "DISP", "REDA_DISP_INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
	End Sub

	Public Sub menu_rigu_ft736_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_rigu_ft736.Click
		' Each rig menu item calls the matching command button's click handler with a new
		' EventArgs, so the menu item and the button run the same code.
		Command23_Click(Command23, New System.EventArgs())
	End Sub

	Public Sub menu_rigu_ft847_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_rigu_ft847.Click
		Command12_Click(Command12, New System.EventArgs())
	End Sub

	Public Sub menu_rigu_ic910_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_rigu_ic910.Click
		Command19_Click(Command19, New System.EventArgs())
	End Sub

	Public Sub menu_rigu_ts2000_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_rigu_ts2000.Click
		Command21_Click(Command21, New System.EventArgs())
	End Sub

	Public Sub menu_schedule_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_schedule.Click
		Command24_Click(Command24, New System.EventArgs())
	End Sub

	Public Sub menu_unyou_amsat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_unyou_amsat.Click
		' The three operation modes form a radio group coded "1" for menu_unyou_oscar, "2" for
		' menu_unyou_amsat and "3" for menu_unyou_oscar_asmat. The choice is not written to
		' zenteto.ini.
		menu_unyou_amsat.Checked = True
		menu_unyou_oscar_asmat.Checked = False
		menu_unyou_oscar.Checked = False
		unyou_oscar_amsat_sw = "2"
	End Sub

	Public Sub menu_unyou_oscar_asmat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_unyou_oscar_asmat.Click
		menu_unyou_amsat.Checked = False
		menu_unyou_oscar_asmat.Checked = True
		menu_unyou_oscar.Checked = False
		unyou_oscar_amsat_sw = "3"
	End Sub

	Public Sub menu_unyou_oscar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_unyou_oscar.Click
		menu_unyou_amsat.Checked = False
		menu_unyou_oscar_asmat.Checked = False
		menu_unyou_oscar.Checked = True
		unyou_oscar_amsat_sw = "1"
	End Sub

	''' <summary>
	''' Shows the time as received, then shifts it back by STRJISA plus 9 hours before setting the
	''' system date and time. Example: with STRJISA "0", 12:00 received becomes 03:00 the same day,
	''' and STRJISA "-9" gives no shift. datServer is ByRef, so the caller's variable keeps the
	''' shifted value. CDbl throws if STRJISA is not numeric.
	''' </summary>
	Private Sub SNTP1_GotServerTime(ByRef datServer As Date)

		Label52.Text = VB6.Format(datServer, "YYYY/MM/DD HH:NN:SS")
		Label53.Text = "時間自動更新"

		If IsDate(datServer) Then
			datServer = DateAdd(Microsoft.VisualBasic.DateInterval.Hour, -(CDbl(STRJISA) + 9#), datServer)
			Today = datServer
			TimeOfDay = datServer

		End If

	End Sub

	''' <summary>
	''' Reads up to 51 lines of zenteto.csv into music_rec(0) to music_rec(50), so the array needs at
	''' least 51 slots. After 51 lines music_cnt is 50; for shorter files it equals the number of
	''' lines read.
	''' </summary>
	Private Sub music_data_get()
		'ファイルをオープンする。
		'１行読み込む。入力ファイルの終わりに達したときは、ループを抜け出す。
		'  配列にデータを格納する。
		'  読み込みエラーの場合は終了する。
		'繰り返し
		On Error Resume Next
		Dim F As Short
		Dim j As Short
		j = 0
		' FreeFile picks an unused file number, so this file does not collide with other open
		' files.
		F = FreeFile
		' Under On Error Resume Next, failures do not stop the method, and Err is only checked
		' after each LineInput.
		FileOpen(F, My.Application.Info.DirectoryPath & "\zenteto.csv", OpenMode.Input, , , 32000)
		music_cnt = 0
		Do While Not EOF(F)
			music_rec(j) = LineInput(F)
			If Err.Number <> 0 Then
				' On a read error the file is closed and music_cnt keeps the number of lines
				' counted before the failure.
				On Error GoTo 0
				FileClose(F)
				Exit Sub
			End If
			j = j + 1
			If j > 50 Then
				Exit Do
			End If
			' The counter goes up only after the bound test, which is why it stays one below j
			' once the limit is hit.
			music_cnt = music_cnt + 1
		Loop 
		FileClose(F)
		On Error GoTo 0
	End Sub

	''' <summary>
	''' For each of the five groups, this reads its list from the SATELITE section, passes it to
	''' eisei_get, and copies the shared item array into that group's row of EISEI_TBL.
	''' eisei_tbl_set copies whatever item holds at that moment, so it must stay directly after the
	''' eisei_get call for the same group.
	''' </summary>
	Private Sub eisei_group_read()

		GROUP_A(0) = GetINIValue("GROUP-A", "SATELITE", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If GROUP_A(0) = "ERROR" Then
			' A missing group key reaches eisei_get as an empty string.
			GROUP_A(0) = ""
		End If

		Call eisei_get(GROUP_A(0)) 'GROUP-A

		eisei_tbl_set(0)

		GROUP_A(1) = GetINIValue("GROUP-B", "SATELITE", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If GROUP_A(1) = "ERROR" Then
			GROUP_A(1) = ""
		End If

		Call eisei_get(GROUP_A(1)) 'GROUP-B

		eisei_tbl_set(1)

		GROUP_A(2) = GetINIValue("GROUP-C", "SATELITE", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If GROUP_A(2) = "ERROR" Then
			GROUP_A(2) = ""
		End If

		Call eisei_get(GROUP_A(2)) 'GROUP-C

		eisei_tbl_set(2)

		GROUP_A(3) = GetINIValue("GROUP-D", "SATELITE", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If GROUP_A(3) = "ERROR" Then
			GROUP_A(3) = ""
		End If

		Call eisei_get(GROUP_A(3)) 'GROUP-D

		eisei_tbl_set(3)

		GROUP_A(4) = GetINIValue("GROUP-E", "SATELITE", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If GROUP_A(4) = "ERROR" Then
			GROUP_A(4) = ""
		End If

		Call eisei_get(GROUP_A(4)) 'GROUP-E

		eisei_tbl_set(4)

		' SELECT holds the group index in its first character and the satellite name from the
		' third character on, and the second character is not checked. Example: "2,X" gives
		' EISEI_TBL_INX 2 and SEL_EISEI "X". A non-digit first character gives 0 through Val.
		EISEI_SET = GetINIValue("SELECT", "SATELITE", My.Application.Info.DirectoryPath & "\zenteto.ini")

		If EISEI_SET = "ERROR" Then
			' With no saved choice, group A and the first satellite in its row are selected.
			EISEI_TBL_INX = 0
			SEL_EISEI = EISEI_TBL(0, 0)
		Else
			EISEI_TBL_INX = Val(Mid(EISEI_SET, 1, 1))
			SEL_EISEI = Mid(EISEI_SET, 3)
		End If


		' All five rows must be filled before this call, because the display reads the selected
		' row.
		Call eisei_group_disp()
	End Sub

	'グループの衛星名を表示する
	Private Sub eisei_group_disp()
		' An index outside 0 to 4 leaves the frame title blank.
		Select Case EISEI_TBL_INX
			Case 0 'GROUP-A
				Frame1.Text = "GROUP-A"
			Case 1 'GROUP-B
				Frame1.Text = "GROUP-B"
			Case 2 'GROUP-C
				Frame1.Text = "GROUP-C"
			Case 3 'GROUP-D
				Frame1.Text = "GROUP-D"
			Case 4 'GROUP-E
				Frame1.Text = "GROUP-E"
			Case Else
				Frame1.Text = ""
		End Select

		' The seven names from the selected row go column by column to this form, Form12 and
		' Form13, and an empty table entry shows as a blank label.
		Label12.Text = EISEI_TBL(EISEI_TBL_INX, 0)
		Label13.Text = EISEI_TBL(EISEI_TBL_INX, 1)
		Label14.Text = EISEI_TBL(EISEI_TBL_INX, 2)
		Label15.Text = EISEI_TBL(EISEI_TBL_INX, 3)
		Label16.Text = EISEI_TBL(EISEI_TBL_INX, 4)
		Label60.Text = EISEI_TBL(EISEI_TBL_INX, 5)
		Label61.Text = EISEI_TBL(EISEI_TBL_INX, 6)

		Form12.Label1.Text = EISEI_TBL(EISEI_TBL_INX, 0)
		Form12.Label2.Text = EISEI_TBL(EISEI_TBL_INX, 1)
		Form12.Label3.Text = EISEI_TBL(EISEI_TBL_INX, 2)
		Form12.Label4.Text = EISEI_TBL(EISEI_TBL_INX, 3)
		Form12.Label5.Text = EISEI_TBL(EISEI_TBL_INX, 4)
		Form12.Label17.Text = EISEI_TBL(EISEI_TBL_INX, 5)
		Form12.Label18.Text = EISEI_TBL(EISEI_TBL_INX, 6)

		Form13.Label1.Text = EISEI_TBL(EISEI_TBL_INX, 0)
		Form13.Label2.Text = EISEI_TBL(EISEI_TBL_INX, 1)
		Form13.Label3.Text = EISEI_TBL(EISEI_TBL_INX, 2)
		Form13.Label4.Text = EISEI_TBL(EISEI_TBL_INX, 3)
		Form13.Label5.Text = EISEI_TBL(EISEI_TBL_INX, 4)
		Form13.Label8.Text = EISEI_TBL(EISEI_TBL_INX, 5)
		Form13.Label9.Text = EISEI_TBL(EISEI_TBL_INX, 6)

		' Called last, once EISEI_TBL_INX and all labels match the new group.
		Call SAT_INFO_GET()


	End Sub

	''' <summary>
	''' Copies item(0) to item(6) into row i, so EISEI_TBL needs at least seven columns. The ByRef
	''' index is only read.
	''' </summary>
	Private Sub eisei_tbl_set(ByRef i As Short)
		Dim tbl_cnt As Short
		For tbl_cnt = 0 To 6
			EISEI_TBL(i, tbl_cnt) = item(tbl_cnt)
		Next 
	End Sub

	''' <summary>
	''' Radio pair that sets alon_hyouji_sw to 0 or 1, kept only in memory.
	''' </summary>
	Public Sub menu_alon_hihyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_alon_hihyouji.Click
		menu_alon_hyouji.Checked = False
		menu_alon_hihyouji.Checked = True
		alon_hyouji_sw = 0
	End Sub

	Public Sub menu_alon_hyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_alon_hyouji.Click
		menu_alon_hyouji.Checked = True
		menu_alon_hihyouji.Checked = False
		alon_hyouji_sw = 1
	End Sub

	''' <summary>
	''' Turning blink display off also unchecks the white-blink item, so no blink option stays
	''' checked.
	''' </summary>
	Public Sub menu_blink_hihyouji_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles menu_blink_hihyouji.Click
		menu_blink_hyouji.Checked = False
		menu_blink_hihyouji.Checked = True
		menu_blink_white.Checked = False
		blink_hyouji_sw = 0
	End Sub


End Class
