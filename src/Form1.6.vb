' Runs Form1's satellite list: it checks that the satellites named on seven labels have orbital
' elements, loads and ages the element info, pulls a longitude/latitude pair for AO-40 out of a
' downloaded page, and handles clicks on satellites and schedule rows. The click handlers write
' shared state such as SEL_EISEI, sat_no and sch_sat_no, then drive form8 and Form21 by calling
' their handlers directly, so that state must be set before those calls. Closing the form runs
' final_proc, removes the tray icon and ends the program.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports System.Math
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Looks up each label's text among the elem_dat entries at indices 1, 4, 7, … up to elm_cnt,
	''' comparing trimmed entries with untrimmed label text. An empty label is skipped silently and
	''' a name with no match raises a message box. With elm_cnt = 9 only indices 1, 4 and 7 are
	''' compared.
	''' </summary>
	Private Sub EISEI_SONZAI_CHECK()
		Dim sv_no As Short
		Dim i As Short
		sv_no = 0
		
		For i = 1 To elm_cnt Step 3
			If Trim(elem_dat(i)) = Label12.Text Then
				sv_no = i
				Exit For
			End If
		Next 
		' The empty first branch means a blank label never counts as missing, even though sv_no
		' stays 0.
		If Label12.Text = "" Then
		ElseIf sv_no = 0 Then 
			MsgBox("衛星の軌道要素がありません。衛星の名称＝" & Label12.Text)
		End If
		
		
		sv_no = 0
		For i = 1 To elm_cnt Step 3
			If Trim(elem_dat(i)) = Label13.Text Then
				sv_no = i
				Exit For
			End If
		Next 
		If Label13.Text = "" Then
		ElseIf sv_no = 0 Then 
			MsgBox("衛星の軌道要素がありません。衛星の名称＝" & Label13.Text)
		End If
		
		sv_no = 0
		For i = 1 To elm_cnt Step 3
			If Trim(elem_dat(i)) = Label14.Text Then
				sv_no = i
				Exit For
			End If
		Next 
		If Label14.Text = "" Then
		ElseIf sv_no = 0 Then 
			MsgBox("衛星の軌道要素がありません。衛星の名称＝" & Label14.Text)
		End If
		
		sv_no = 0
		For i = 1 To elm_cnt Step 3
			If Trim(elem_dat(i)) = Label15.Text Then
				sv_no = i
				Exit For
			End If
		Next 
		If Label15.Text = "" Then
		ElseIf sv_no = 0 Then 
			MsgBox("衛星の軌道要素がありません。衛星の名称＝" & Label15.Text)
		End If
		
		sv_no = 0
		For i = 1 To elm_cnt Step 3
			If Trim(elem_dat(i)) = Label16.Text Then
				sv_no = i
				Exit For
			End If
		Next 
		If Label16.Text = "" Then
		ElseIf sv_no = 0 Then 
			MsgBox("衛星の軌道要素がありません。衛星の名称＝" & Label16.Text)
		End If
		
		sv_no = 0
		For i = 1 To elm_cnt Step 3
			If Trim(elem_dat(i)) = Label60.Text Then
				sv_no = i
				Exit For
			End If
		Next 
		If Label60.Text = "" Then
		ElseIf sv_no = 0 Then 
			MsgBox("衛星の軌道要素がありません。衛星の名称＝" & Label60.Text)
		End If
		
		sv_no = 0
		For i = 1 To elm_cnt Step 3
			If Trim(elem_dat(i)) = Label61.Text Then
				sv_no = i
				Exit For
			End If
		Next 
		If Label61.Text = "" Then
			Exit Sub
		ElseIf sv_no = 0 Then 
			MsgBox("衛星の軌道要素がありません。衛星の名称＝" & Label61.Text)
		End If
	End Sub
	
	''' <summary>
	''' Form4.Command1_Click runs first; KIDOU_YMD and ORBIT_INF are saved to zenteto.ini and shown
	''' only after it returns.
	''' </summary>
	Private Sub eisei_info_get_set()
		Form4.Command1_Click(Nothing, New System.EventArgs())
		
		SetINIValue(KIDOU_YMD, "YYMMDD", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\zenteto.ini")
		SetINIValue(ORBIT_INF, "ORBIT", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\zenteto.ini")
		
		Label33.Text = KIDOU_YMD & "  ORB" & ORBIT_INF
		
		' The first two characters of ORBIT_INF are read as a year after 2000, so "nn" gives 20nn.
		ORBIT_YY = 2000 + Val(Mid(ORBIT_INF, 1, 2))
		
		Dim NOW_YY, NOW_MM, NOW_DD As Short
		Dim kidoubi_y As Double
		Dim NOW_mjd As Double
		
		NOW_YY = Year(Now)
		NOW_MM = Month(Now)
		NOW_DD = DateAndTime.Day(Now)
		
		YMD2MJD(NOW_YY, NOW_MM, NOW_DD, NOW_mjd)
		
		' KIDOU_YMD is parsed at fixed positions (year 1–4, month 6–7, day 9–10), so it needs
		' exactly one separator character between the parts. The NOW_* variables are reused here
		' to hold that date.
		NOW_YY = Val(Mid(KIDOU_YMD, 1, 4))
		NOW_MM = Val(Mid(KIDOU_YMD, 6, 2))
		NOW_DD = Val(Mid(KIDOU_YMD, 9, 2))
		
		YMD2MJD(NOW_YY, NOW_MM, NOW_DD, kidoubi_y)
		
		' Both dates are converted to MJD, so the difference is in days. A gap of 10 or more sets
		' kidoukousin_sw to 1, and a gap of 9 leaves it 0.
		If NOW_mjd - kidoubi_y >= 10 Then
			kidoukousin_sw = 1
		Else
			kidoukousin_sw = 0
		End If
		
	End Sub
	
	
	Private Sub ao40_infget(ByRef ao40_alat As String, ByRef ao40_alon As String, ByRef r_cd As Short)
		
		' Guards against re-entry while a fetch is running. A second call returns at once and
		' leaves r_cd and the outputs untouched.
		If ao40_infget_sw = 1 Then Exit Sub
		ao40_infget_sw = 1
		
		
		Dim alon_alat_info As String
		Dim dat_int As String
		
		Dim dat() As Byte
		
		Dim cnt As Double
		Dim cnt2 As Double
		Dim i As Double
		
		Dim ptr_st As Double
		
		On Error GoTo ao40_infget_err
		
		Inet1.RequestTimeout = 60
		
		dat_int = "http://www.amsat-dl.org/journal/adlj-p3d.htm"
		
		
		' Mode 1 makes OpenURL return the page as a byte array. Reading starts at index 1, so byte
		' 0 is never examined.
		dat = Inet1.OpenURL(dat_int, 1)
		
		ptr_st = 1
		i = 0
		alon_alat_info = ""
		
		' Builds text one byte at a time and stops at each line feed (10) or after 257 bytes, so a
		' long line is checked in several pieces. Each piece is searched for "ALON/ALAT" and then
		' discarded.
		Do 
			For cnt = 0 To 256
				If dat(ptr_st) = 10 Then
					ptr_st = ptr_st + 1
					Exit For
				Else
					alon_alat_info = alon_alat_info & Chr(dat(ptr_st))
					ptr_st = ptr_st + 1
				End If
			Next 
			i = i + 1
			
			cnt2 = InStr(alon_alat_info, "ALON/ALAT", CompareMethod.Text)
			If cnt2 <> 0 Then Exit Do
			alon_alat_info = ""
			
			' After 301 pieces without the marker, the outputs are zeroed and r_cd becomes -1.
			If i > 300 Then
				ao40_alat = 0
				ao40_alon = 0
				Inet1.Cancel()
				r_cd =  - 1
				ao40_infget_sw = 0
				Exit Sub
			End If
		Loop 
		
		' Skips the 9-character marker and one more character. For "ALON/ALAT 250.0/0.0" this
		' leaves "250.0/0.0".
		alon_alat_info = Mid(alon_alat_info, cnt2 + 10)       'ao-40のlonとlat取得用
		
		cnt = InStr(alon_alat_info, "/")
		ao40_alon = Trim(Mid(alon_alat_info, 1, cnt - 1))
		
		' Drops leading characters until the first one is a digit. Length is taken once, before
		' the string shrinks.
		For i = 1 To Len(ao40_alon)
			If Mid(ao40_alon, 1, 1) >= "0" And Mid(ao40_alon, 1, 1) <= "9" Then
				Exit For
			End If
			ao40_alon = Mid(ao40_alon, 2)
		Next 
		
		alon_alat_info = Trim(Mid(alon_alat_info, cnt + 1))
		
		ao40_alat = ""
		' Collects digits, "." and "-" until any other character appears, so "0.0 deg" yields
		' "0.0".
		Do
			If (Mid(alon_alat_info, 1, 1) >= "0" And Mid(alon_alat_info, 1, 1) <= "9") Or Mid(alon_alat_info, 1, 1) = "." Or Mid(alon_alat_info, 1, 1) = "-" Then
				ao40_alat = ao40_alat & Mid(alon_alat_info, 1, 1)
				alon_alat_info = Mid(alon_alat_info, 2)
			Else
				Exit Do
			End If
		Loop 
		
		Inet1.Cancel()
		r_cd = 0
		
		ao40_infget_sw = 0
		
		Exit Sub
		
' Any runtime error lands here, including reading past the end of dat. The guard flag is cleared
' so a later call can try again, and r_cd becomes 1. One specific communication error text gets a
' fixed message; every other error shows its own text.
ao40_infget_err: 
		
		ao40_infget_sw = 0
		
		Dim a1 As String
		a1 = ErrorToString()
		
		If a1 = "There was a problem communicating with the server or proxy server." Then
			MsgBox("AO-40のDownLinkInfoは表示できません。")
		Else
			MsgBox(a1)
		End If
		r_cd = 1
		
	End Sub
	
	''' <summary>
	''' final_proc runs before the tray icon is disposed. End then stops the whole application, not
	''' just this form.
	''' </summary>
	Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
		Call final_proc()
		tray_del()
		End
		
	End Sub
	
	Private Sub tray_del()
		
		NotifyIcon1.Dispose()
	End Sub
	
	''' <summary>
	''' Each satellite label sets sat_no to its slot (Label12–16 give 1–5, Label60 gives 6, Label61
	''' gives 7), in the same order EISEI_SONZAI_CHECK checks them.
	''' </summary>
	Sub Label12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label12.Click
		
		'NOW_EISEI_DATからFM_EISEI_DATを軌道計算するため、選択された衛星要素を SEL_EISEIに設定
		SEL_EISEI = Label12.Text : sat_no = 1 : Picture4_Cls()
		'表示スイッチON
		BYOUGA_KAISUU = 0 : time_list_sw = 1
		'入力された衛星の送信、受信周波数を衛星テーブルにセット
		Call SAT_RT_FREQ_SET()
		' form8's load handler is called directly so it recomputes for the satellite just
		' selected.
		Call form8.form8_Load(Nothing, New System.EventArgs())
	End Sub
	
	Sub Label13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label13.Click
		
		'NOW_EISEI_DATからFM_EISEI_DATを軌道計算するため、選択された衛星要素を SEL_EISEIに設定
		SEL_EISEI = Label13.Text : sat_no = 2 : Picture4_Cls()
		'表示スイッチON
		BYOUGA_KAISUU = 0 : time_list_sw = 1
		'入力された衛星の送信、受信周波数を衛星テーブルにセット
		Call SAT_RT_FREQ_SET()
		Call form8.form8_Load(Nothing, New System.EventArgs())
	End Sub
	
	Sub Label14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label14.Click
		
		'NOW_EISEI_DATからFM_EISEI_DATを軌道計算するため、選択された衛星要素を SEL_EISEIに設定
		SEL_EISEI = Label14.Text : sat_no = 3 : Picture4_Cls()
		'表示スイッチON
		BYOUGA_KAISUU = 0 : time_list_sw = 1
		'入力された衛星の送信、受信周波数を衛星テーブルにセット
		Call SAT_RT_FREQ_SET()
		Call form8.form8_Load(Nothing, New System.EventArgs())
	End Sub
	
	Sub Label15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label15.Click
		
		'NOW_EISEI_DATからFM_EISEI_DATを軌道計算するため、選択された衛星要素を SEL_EISEIに設定
		SEL_EISEI = Label15.Text : sat_no = 4 : Picture4_Cls()
		'表示スイッチON
		BYOUGA_KAISUU = 0 : time_list_sw = 1
		'入力された衛星の送信、受信周波数を衛星テーブルにセット
		Call SAT_RT_FREQ_SET()
		Call form8.form8_Load(Nothing, New System.EventArgs())
	End Sub
	
	Sub Label16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label16.Click
		
		'NOW_EISEI_DATからFM_EISEI_DATを軌道計算するため、選択された衛星要素を SEL_EISEIに設定
		SEL_EISEI = Label16.Text : sat_no = 5 : Picture4_Cls()
		'表示スイッチON
		BYOUGA_KAISUU = 0 : time_list_sw = 1
		'入力された衛星の送信、受信周波数を衛星テーブルにセット
		Call SAT_RT_FREQ_SET()
		Call form8.form8_Load(Nothing, New System.EventArgs())
	End Sub
	
	Sub Label60_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label60.Click
		
		'NOW_EISEI_DATからFM_EISEI_DATを軌道計算するため、選択された衛星要素を SEL_EISEIに設定
		SEL_EISEI = Label60.Text : sat_no = 6 : Picture4_Cls()
		'表示スイッチON
		BYOUGA_KAISUU = 0 : time_list_sw = 1
		'入力された衛星の送信、受信周波数を衛星テーブルにセット
		Call SAT_RT_FREQ_SET()
		Call form8.form8_Load(Nothing, New System.EventArgs())
	End Sub
	
	Sub Label61_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label61.Click
		
		'NOW_EISEI_DATからFM_EISEI_DATを軌道計算するため、選択された衛星要素を SEL_EISEIに設定
		SEL_EISEI = Label61.Text : sat_no = 7 : Picture4_Cls()
		'表示スイッチON
		BYOUGA_KAISUU = 0 : time_list_sw = 1
		'入力された衛星の送信、受信周波数を衛星テーブルにセット
		Call SAT_RT_FREQ_SET()
		Call form8.form8_Load(Nothing, New System.EventArgs())
	End Sub
	
	Private Sub Label33_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label33.Click

        ' When elm_auto_sw is "2", clicking the element-date label does not open Form4.
        If elm_auto_sw = "2" Then
            Exit Sub
        End If

		Form4.Show()
		
	End Sub
	
	''' <summary>
	''' Clicking clears and disables the label and resets kasei_return_time_sw, which dismisses the
	''' notice it was showing.
	''' </summary>
	Private Sub Label67_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label67.Click
		Label67.ForeColor = System.Drawing.Color.Black
		Label67.Text = ""
		Label67.Enabled = False
		kasei_return_time_sw = 0
	End Sub
	
	Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
		
	End Sub
	
	Private Sub List1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.DoubleClick
		
		' Double-click is ignored in schedule mode, when scheduling is off, or when no row is
		' selected.
		If schedule_mode_sw = 1 Then
			Exit Sub
		End If
		If schedule_sw = 0 Then
			Exit Sub
		End If
		
		Dim tmp_txt As String
		
		If List1.SelectedIndex < 0 Then
			Exit Sub
		End If
		
		tmp_txt = VB6.GetItemString(List1, List1.SelectedIndex)
		Dim tmp() As String
		
		' Fields come from splitting on single spaces, so runs of spaces create empty fields. The
		' fixed indices 0, 11, 13, 20 and 26 therefore depend on the exact column spacing of List1
		' rows. Fields 0 and 20 each supply two 2-character halves.
		tmp = Split(tmp_txt, " ", 30)
		Form21.Combo4.Text = Microsoft.VisualBasic.Left(tmp(0), 2)
		Form21.Combo5.Text = Microsoft.VisualBasic.Right(tmp(0), 2)
		Form21.Combo6.Text = Microsoft.VisualBasic.Left(tmp(20), 2)
		Form21.Combo7.Text = Microsoft.VisualBasic.Right(tmp(20), 2)
		jikan_haba = Val(tmp(26))
		SV_MAX_AZ = tmp(11)
		sv_max_gyoukaku = tmp(13)
		Form21.Text1.Text = CStr(sv_max_gyoukaku)
		If Form21.Combo3.Text = "気象衛星受信機" Then
			Form21.Label14.Enabled = True
			Form21.Text1.Enabled = True
		End If
		
		' EISEI_TBL_INX values 0–4 map to groups A–E; any other value clears the group box.
		Select Case EISEI_TBL_INX
			Case 0
				Form21.Combo1.Text = "グループＡ"
			Case 1
				Form21.Combo1.Text = "グループＢ"
			Case 2
				Form21.Combo1.Text = "グループＣ"
			Case 3
				Form21.Combo1.Text = "グループＤ"
			Case 4
				Form21.Combo1.Text = "グループＥ"
			Case Else
				Form21.Combo1.Text = ""
		End Select
		
		Form21.Combo2.Text = Label3.Text
		
		Dim cnt As Short
		
		' sch_sat_no becomes the column 0–6 whose entry equals Label3's text. If no column
		' matches, it keeps its previous value.
		For cnt = 0 To 6
			If EISEI_TBL(EISEI_TBL_INX, cnt) = Label3.Text Then
				sch_sat_no = cnt
				Exit For
			End If
		Next 
		
		' The flag is set before Form21.Command1_Click runs, so that handler is invoked with
		' sch_dbl_click_flg already equal to 1.
		sch_dbl_click_flg = 1
		Form21.Command1_Click(Nothing, New System.EventArgs())
		
	End Sub
	
	
	Public Sub manuqth_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles manuqth.Click
		Form2.ShowDialog()
	End Sub
End Class
