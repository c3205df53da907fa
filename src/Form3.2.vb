' Settings window for a satellite display: it lets the user pick up to seven satellites into
' List2, set an acceleration time, colours and two slider values, and saves them all to
' zenteto.ini in the program folder. Any change to List2 is copied into the shared item array, and
' the group_x_set routine for whichever option button is checked is then rerun. Command3 validates
' the acceleration time first and writes every setting only if it passes. The shared alt_sw flag
' marks unsaved changes. Closing the form with that flag set saves, runs final_proc and ends the
' whole program.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form3
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Receives the colour picked in ColorDlg as an OLE colour number, or ForColor when the dialog
	''' is cancelled or fails.
	''' </summary>
	Public UserColor As Object
	''' <summary>
	''' Fallback colour for ColorDlg; that routine only reads it and copies it into UserColor.
	''' </summary>
	Public ForColor As Object
	
#Region "Windows フォーム デザイナで生成されたコード "
	''' <summary>
	''' Its value is saved by Command3 as the AO40_SQA_VALUE text in the AO40 section.
	''' </summary>
	Public WithEvents Slider1 As AxMSComctlLib.AxSlider
	''' <summary>
	''' Option1 to Option5 choose which of group_a_set to group_e_set reruns after List2 changes.
	''' </summary>
	Public WithEvents Option5 As System.Windows.Forms.RadioButton
	Public WithEvents Option4 As System.Windows.Forms.RadioButton
	Public WithEvents Option3 As System.Windows.Forms.RadioButton
	Public WithEvents Option2 As System.Windows.Forms.RadioButton
	Public WithEvents Option1 As System.Windows.Forms.RadioButton
	Public WithEvents Command3 As System.Windows.Forms.Button
	Public WithEvents Label67 As System.Windows.Forms.Label
	Public WithEvents Label66 As System.Windows.Forms.Label
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents Label23 As System.Windows.Forms.Label
	Public WithEvents Label22 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents Label65 As System.Windows.Forms.Label
	Public WithEvents Label64 As System.Windows.Forms.Label
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label18 As System.Windows.Forms.Label
	Public WithEvents Label17 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label63 As System.Windows.Forms.Label
	Public WithEvents Label62 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents Label61 As System.Windows.Forms.Label
	Public WithEvents Label60 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label59 As System.Windows.Forms.Label
	Public WithEvents Label58 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	''' <summary>
	''' Command3 joins seven labels per group: A uses Label1 to Label5 then Label58 and Label59, B
	''' uses Label6 to Label10 then Label60 and Label61, and so on up to E with Label21 to Label25,
	''' Label66 and Label67.
	''' </summary>
	Public WithEvents Label1 As System.Windows.Forms.Label
	''' <summary>
	''' Working list of chosen satellites; Command1 refuses to add once it holds seven, matching the
	''' seven item slots and seven labels per group.
	''' </summary>
	Public WithEvents List2 As System.Windows.Forms.ListBox
#End Region 
	
	Private Sub ColorDlg()
		' Any error before alt_sw = 1, or a cancelled dialog, jumps to L0, so the change flag stays
		' as it was and the colour falls back to ForColor.
		On Error GoTo L0
		If CommonDialog1Color.ShowDialog() <> DialogResult.OK Then GoTo L0
		' ToOle stores the colour in the same numeric form that FromOle reads back for Label37
		' elsewhere in this form.
		UserColor = System.Drawing.ColorTranslator.ToOle(CommonDialog1Color.Color)
		alt_sw = 1
		Exit Sub
L0: 
		UserColor = ForColor
	End Sub
	
	''' <summary>
	''' Appends the List1 selection to List2, marks a change, then refreshes item and the active
	''' group so the labels follow the list.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim i As Short
		If List1.SelectedIndex < 0 Then
			MsgBox("衛星を選択してください")
			Exit Sub
		End If
		
		
		' The check runs before adding, so a list of six may still grow to seven, but a list of
		' seven shows the message and stays as it is.
		If List2.Items.Count >= 7 Then
			MsgBox("７個以上の選択はできません")
			Exit Sub
		End If
		
		If (List1.SelectedIndex >= 0) And (List1.SelectedIndex <= List1.Items.Count) Then
			'１、選択している項目をList2に追加
			List2.Items.Add(Compatibility.VB6.GetItemString(List1, List1.SelectedIndex))
			alt_sw = 1
			
		End If
		
		
		' All seven slots are rewritten on each change, so an entry removed or shifted in List2
		' does not linger at its old position in item.
		For i = 0 To 6
			item(i) = Compatibility.VB6.GetItemString(List2, i)
		Next 
		
		' The checks are independent, but only the checked option's routine runs; for example,
		' with Option3 checked, adding a satellite reruns only group_c_set.
		If Option1.Checked = True Then
			Call group_a_set()
		End If
		
		If Option2.Checked = True Then
			Call group_b_set()
		End If
		
		If Option3.Checked = True Then
			Call group_c_set()
		End If
		
		If Option4.Checked = True Then
			Call group_d_set()
		End If
		
		If Option5.Checked = True Then
			Call group_e_set()
		End If
	End Sub
	
	''' <summary>
	''' Removes the selected List2 entry, then rebuilds item and the active group the same way
	''' Command1 does.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Dim i As Short
		
		If List2.Items.Count <= 0 Then
			MsgBox("削除する項目がありません")
			Exit Sub
		End If
		
		If List2.SelectedIndex < 0 Then
			MsgBox("削除する衛星を選んでください")
			Exit Sub
		End If
		
		If List2.Items.Count >= List2.SelectedIndex Then
			List2.Items.RemoveAt(List2.SelectedIndex)
			alt_sw = 1
		End If
		
		' Removing from the middle shifts the later entries up by one, and this loop copies that
		' new order into item.
		For i = 0 To 6
			item(i) = Compatibility.VB6.GetItemString(List2, i)
		Next 
		
		
		If Option1.Checked = True Then
			Call group_a_set()
		End If
		
		If Option2.Checked = True Then
			Call group_b_set()
		End If
		
		If Option3.Checked = True Then
			Call group_c_set()
		End If
		
		If Option4.Checked = True Then
			Call group_d_set()
		End If
		
		If Option5.Checked = True Then
			Call group_e_set()
		End If
		
	End Sub
	
	
	
	''' <summary>
	''' Validates the acceleration time, then writes it and every group, colour and slider setting
	''' to zenteto.ini in one pass.
	''' </summary>
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim Err_Chk As Short
		
		'１、加速時間（数値）を変数にいれて、Form1に渡す
		'zenteto.iniセクション名[KASOKU]KEY名:「KASOKU_RITU」に書き込む
		
		Err_Chk = ChkVal(Text1, "00", "1", "60")
		
		' ChkVal returns nonzero when Text1 is outside 1 to 60, and then nothing at all is written
		' to zenteto.ini, including the groups and colours below.
		If Err_Chk Then
			MsgBox("加速時間を１分から６０分の範囲の値をいれてください")
			Text1.Text = ""
			Text1.Focus()
		Else
			' The text is kept as typed and also shown on Form1's Command13 caption, for example
			' "15分加速処理" for 15.
			KASOKU_RITU = Text1.Text
			Form1.Command13.Text = KASOKU_RITU & "分加速処理"
			Call SetINIValue((KASOKU_RITU), "KASOKU_RITU", "KASOKU", My.Application.Info.DirectoryPath & "\zenteto.ini")
			
			
			' The seven labels are always joined with six commas, even when some are empty; a
			' group with only two names filled is saved as those two names followed by five
			' commas.
			GROUP_A(0) = Label1.Text & "," & Label2.Text & "," & Label3.Text & "," & Label4.Text & "," & Label5.Text & "," & Label58.Text & "," & Label59.Text
			Call SetINIValue((GROUP_A(0)), "GROUP-A", "SATELITE", My.Application.Info.DirectoryPath & "\zenteto.ini")
			GROUP_A(1) = Label6.Text & "," & Label7.Text & "," & Label8.Text & "," & Label9.Text & "," & Label10.Text & "," & Label60.Text & "," & Label61.Text
			Call SetINIValue((GROUP_A(1)), "GROUP-B", "SATELITE", My.Application.Info.DirectoryPath & "\zenteto.ini")
			GROUP_A(2) = Label11.Text & "," & Label12.Text & "," & Label13.Text & "," & Label14.Text & "," & Label15.Text & "," & Label62.Text & "," & Label63.Text
			Call SetINIValue((GROUP_A(2)), "GROUP-C", "SATELITE", My.Application.Info.DirectoryPath & "\zenteto.ini")
			GROUP_A(3) = Label16.Text & "," & Label17.Text & "," & Label18.Text & "," & Label19.Text & "," & Label20.Text & "," & Label64.Text & "," & Label65.Text
			Call SetINIValue((GROUP_A(3)), "GROUP-D", "SATELITE", My.Application.Info.DirectoryPath & "\zenteto.ini")
			GROUP_A(4) = Label21.Text & "," & Label22.Text & "," & Label23.Text & "," & Label24.Text & "," & Label25.Text & "," & Label66.Text & "," & Label67.Text
			Call SetINIValue((GROUP_A(4)), "GROUP-E", "SATELITE", My.Application.Info.DirectoryPath & "\zenteto.ini")
			
			' These colour globals are written as they stand, while FORM_BackColor and
			' jikan1_LINE_color are first turned into text with Str.
			Call SetINIValue((E1_COLOR), "EISEI1", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((E2_COLOR), "EISEI2", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((E3_COLOR), "EISEI3", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((E4_COLOR), "EISEI4", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((E5_COLOR), "EISEI5", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((E6_COLOR), "EISEI6", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((E7_COLOR), "EISEI7", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((GRP_BK_COLOR), "GRP_BK_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((GRP_FOR_COLOR), "GRP_FOR_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((AO40_SQA_COLOR), "AO40_SQA_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((AO40_MA_COLOR), "AO40_MA_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			
			' Str puts a leading space before a non-negative number, so a slider value of 30 is
			' saved as " 30".
			AO40_SQA_VALUE = Str(Slider1.Value)
			Call SetINIValue((AO40_SQA_VALUE), "AO40_SQA_VALUE", "AO40", My.Application.Info.DirectoryPath & "\zenteto.ini")
			
			'太陽／月
			
			Call SetINIValue((SUN_COLOR), "SUN_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((MOON_COLOR), "MOON_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((KASEI_COLOR), "KASEI_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((TOUJITU_COLOR), "TOUJITU_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((TOUJITUGAI_COLOR), "TOUJITUGAI_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((HIRU_COLOR), "HIRU_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((YORU_COLOR), "YORU_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			
			'FORM背景色
			
			FORM_BackColor = Str(FORM_BackColor_IRO)
			Call SetINIValue((FORM_BackColor), "BACKCOLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			
			'軌跡SIZE
			
			kiseki_size = Str(Slider2.Value)
			' kiseki_dot keeps the numeric slider value for use in memory, while kiseki_size holds
			' the Str text that goes to the file.
			kiseki_dot = Slider2.Value
			
			Call SetINIValue((kiseki_size), "KISEKI_SIZE", "KISEKI", My.Application.Info.DirectoryPath & "\zenteto.ini")
			
			'時間経過
			Call SetINIValue((TIME_LINE), "TIME_LINE", "JIKAN", My.Application.Info.DirectoryPath & "\zenteto.ini")
			
			jikan1_LINE_color = Str(jikan1_line_iro)
			Call SetINIValue((jikan1_LINE_color), "jikan1_LINE_color", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			
			'ＲＭＴ操作色
			Call SetINIValue((KIDOU_BACK_COLOR), "KIDOU_BACK_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((KIDOU_TIKYUU_COLOR), "KIDOU_TIKYUU_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((KIDOU_EISEI_COLOR), "KIDOU_EISEI_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			
			Call SetINIValue((RMT_SEND_COLOR), "RMT_SEND_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((RMT_BECON_COLOR), "RMT_BECON_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((RMT_RECEIVE_COLOR), "RMT_RECEIVE_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((RMT_SAT_COLOR), "RMT_SAT_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((RMT_SAT_FREQ_COLOR), "RMT_SAT_FREQ_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((RMT_SAT_RIGU_COLOR), "RMT_SAT_RIGU_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			Call SetINIValue((RMT_SAT_META_COLOR), "RMT_SAT_META_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			
			Call SetINIValue((REDA_INFO_COLOR), "REDA_INFO_COLOR", "COLOR", My.Application.Info.DirectoryPath & "\zenteto.ini")
			
		End If
		
	End Sub
	
	''' <summary>
	''' With pending changes it runs final_proc and stops the program; with none it simply closes,
	''' and FormClosing then does nothing.
	''' </summary>
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		' This path does not call Command3_Click, so only values already saved by Command3 reach
		' zenteto.ini before End.
		If alt_sw = 1 Then
			Call final_proc()
			MsgBox("プログラムを再起動してください")
			End
		End If
		' Reached only when alt_sw is not 1, so the FormClosing handler this raises skips its save
		' path.
		Me.Close()
	End Sub
	
	''' <summary>
	''' Sets a fixed background value and previews it on Label37; it reaches zenteto.ini only when
	''' Command3 runs later, either directly or through FormClosing.
	''' </summary>
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		FORM_BackColor_IRO = &H8000000F
		Label37.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(FORM_BackColor_IRO))
		alt_sw = 1
	End Sub
	
	''' <summary>
	''' Closing with pending changes saves through Command3_Click, then runs final_proc, then ends
	''' the whole process. End stops the program without further form events, which is why the user
	''' is told to restart. An acceleration time that Command3 refuses (it empties Text1 and saves
	''' nothing) keeps the window open.
	''' </summary>
	Private Sub Form3_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		If alt_sw = 1 Then
			Call Command3_Click(Command3, New System.EventArgs())
			If Text1.Text = "" Then eventArgs.Cancel = True : Exit Sub
			Call final_proc()
			MsgBox("プログラムを再起動してください")
			End
		End If
	End Sub

	''' <summary>
	''' Loads the group colours and satellite groups, then fills List1 from elem_dat.
	''' </summary>
	Private Sub Form3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim temp_cnt As Short
		Call group_iro()
		Call EISEI_GROUP_GET()

		' Takes every third element starting at index 1; with elm_cnt = 9 it adds elem_dat(1),
		' elem_dat(4) and elem_dat(7), and with elm_cnt below 1 it adds none.
		For temp_cnt = 1 To elm_cnt Step 3
			List1.Items.Add(elem_dat(temp_cnt))
		Next
		' Shows the current form background value on Label37, the same preview that Command5
		' updates.
		Label37.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(FORM_BackColor_IRO))
	End Sub
End Class
