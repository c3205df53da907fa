Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form15
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Keeps both sides moving in the same direction: the receive value is divided by DOPPLER, and
	''' base_freq is added to it to get the send value. With rx_base "100", rx_freq 0.5, DOPPLER 1,
	''' base_freq 300 and zero offsets, recive_freq is 100.5 and send_freq is 400.5.
	''' </summary>
	Private Sub rx_hi_hannten()
		
		Dim send_f As Double
		Dim recive_f As Double
		
		' Val reads the leading number of the rx_base string and gives 0 for text that does not
		' start with one, so a blank entry becomes 0 plus the slider offset.
		recive_f = (Val(rx_base) + rx_freq) / DOPPLER
		Label12.Text = VB6.Format(Str(recive_f), "####.00000")
		' Multiplying back by DOPPLER cancels the division above, so the shown receive value is
		' rx_base + rx_freq + rx_hosei_freq.
		Label2.Text = VB6.Format(recive_f * DOPPLER + rx_hosei_freq, "####.00000")
		extrn.Text13.Text = VB6.Format(recive_f * DOPPLER + rx_hosei_freq, "####.00000")
		recive_freq = recive_f * DOPPLER + rx_hosei_freq
		' Labels 12 and 10 show the values before DOPPLER and the offsets are applied; Label1 and
		' Label2 show the final values.
		send_f = recive_f + base_freq
		Label10.Text = VB6.Format(Str(send_f), "####.00000")
		Label1.Text = VB6.Format(send_f / DOPPLER + tx_hosei_freq, "####.00000")
		extrn.Text12.Text = VB6.Format(send_f / DOPPLER + tx_hosei_freq, "####.00000")
		send_freq = send_f / DOPPLER + tx_hosei_freq
		
	End Sub
	''' <summary>
	''' Mirror of rx_hi_hannten, but the send side moves opposite to the receive side because
	''' recive_f is subtracted from base_freq. With the same inputs (100.5 received, base_freq 300,
	''' DOPPLER 1), send_freq is 199.5.
	''' </summary>
	Private Sub rx_hannten()
		
		Dim recive_f As Double
		Dim send_f As Double
		
		' rx_basetmp is a shared field, so this overwrites the value that sat_info_set_kotei also
		' writes.
		rx_basetmp = Val(rx_base) + rx_freq
		Label2.Text = VB6.Format(Str(rx_basetmp + rx_hosei_freq), "####.00000")
		extrn.Text13.Text = VB6.Format(Str(rx_basetmp + rx_hosei_freq), "####.00000")
		recive_freq = rx_basetmp + rx_hosei_freq
		recive_f = rx_basetmp / DOPPLER
		Label12.Text = VB6.Format(Str(recive_f), "####.00000")
		send_f = base_freq - recive_f
		Label10.Text = VB6.Format(Str(send_f), "####.00000")
		Label1.Text = VB6.Format(Str(send_f / DOPPLER + tx_hosei_freq), "####.00000")
		extrn.Text12.Text = VB6.Format(Str(send_f / DOPPLER + tx_hosei_freq), "####.00000")
		send_freq = send_f / DOPPLER + tx_hosei_freq
		
	End Sub
	''' <summary>
	''' Always refreshes the beacon display and sat_becon, which freq_set sends when beacon_sw is 1.
	''' Transmit and receive values are recalculated only when hannten equals "0".
	''' </summary>
	Private Sub sat_info_set_kotei()
		Label8.Text = VB6.Format(((Val(beacon)) * DOPPLER), "####.00000")
		sat_becon = (Val(beacon)) * DOPPLER
		If hannten = "0" Then
			
			' Each side with its switch set to 1 is recalculated from its base plus slider offset.
			' Any other switch combination, including values other than 0 and 1, falls to the Else
			' branch, which reuses both stored sums.
			If tx_auto_sw = 1 And rx_auto_sw = 1 Then
				tx_basetmp = Val(tx_base) + tx_freq
				Label10.Text = VB6.Format(tx_base, "####.00000")
				' tx_basetmp * 2 - tx_basetmp * DOPPLER equals tx_basetmp * (2 - DOPPLER), which
				' shifts transmit opposite to receive. With a base of 100 and DOPPLER 1.0001,
				' transmit becomes 99.99 while receive becomes 100.01.
				Label1.Text = VB6.Format(tx_basetmp * 2 - tx_basetmp * DOPPLER + tx_hosei_freq, "####.00000")
				extrn.Text12.Text = VB6.Format(tx_basetmp * 2 - tx_basetmp * DOPPLER + tx_hosei_freq, "####.00000")
				send_freq = tx_basetmp * 2 - tx_basetmp * DOPPLER + tx_hosei_freq
				' tx_sum and rx_sum are refreshed, without the hosei offset, on each side whose
				' switch is 1. A manual side reuses its last stored value plus the offset.
				tx_sum = send_freq - tx_hosei_freq
				rx_basetmp = Val(rx_base) + rx_freq
				' Unlike Val, CDbl raises an exception when rx_base is not a number.
				Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
				Label2.Text = VB6.Format(rx_basetmp * DOPPLER + rx_hosei_freq, "####.00000")
				extrn.Text13.Text = VB6.Format(rx_basetmp * DOPPLER + rx_hosei_freq, "####.00000")
				recive_freq = rx_basetmp * DOPPLER + rx_hosei_freq
				rx_sum = recive_freq - rx_hosei_freq
			ElseIf tx_auto_sw = 0 And rx_auto_sw = 1 Then 
				Label10.Text = VB6.Format(tx_base, "####.00000")
				Label1.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
				extrn.Text12.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
				send_freq = tx_sum + tx_hosei_freq
				rx_basetmp = Val(rx_base) + rx_freq
				Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
				Label2.Text = VB6.Format(rx_basetmp * DOPPLER + rx_hosei_freq, "####.00000")
				extrn.Text13.Text = VB6.Format(rx_basetmp * DOPPLER + rx_hosei_freq, "####.00000")
				recive_freq = rx_basetmp * DOPPLER + rx_hosei_freq
				rx_sum = recive_freq - rx_hosei_freq
			ElseIf tx_auto_sw = 1 And rx_auto_sw = 0 Then 
				tx_basetmp = Val(tx_base) + tx_freq
				Label10.Text = VB6.Format(tx_base, "####.00000")
				Label1.Text = VB6.Format(tx_basetmp * 2 - tx_basetmp * DOPPLER + tx_hosei_freq, "####.00000")
				extrn.Text12.Text = VB6.Format(tx_basetmp * 2 - tx_basetmp * DOPPLER + tx_hosei_freq, "####.00000")
				send_freq = tx_basetmp * 2 - tx_basetmp * DOPPLER + tx_hosei_freq
				tx_sum = send_freq - tx_hosei_freq
				Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
				Label2.Text = VB6.Format(rx_sum + rx_hosei_freq, "####.00000")
				extrn.Text13.Text = VB6.Format(rx_sum + rx_hosei_freq, "####.00000")
				recive_freq = rx_sum + rx_hosei_freq
			Else
				Label10.Text = VB6.Format(tx_base, "####.00000")
				Label1.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
				extrn.Text12.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
				send_freq = tx_sum + tx_hosei_freq
				Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
				Label2.Text = VB6.Format(rx_sum + rx_hosei_freq, "####.00000")
				extrn.Text13.Text = VB6.Format(rx_sum + rx_hosei_freq, "####.00000")
				recive_freq = rx_sum + rx_hosei_freq
			End If
		End If
	End Sub
	'カーソルラインをクリック 2002.7.8
	Private Sub Label1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.Click
		' Selecting the transmit side is refused while automatic receive capture is on.
		If auto_reciev_mode = 1 Then
			MsgBox("受信周波数の自動取り込みモードになっています")
			Exit Sub
		End If
		Label5.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
		Label1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
		Label6.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
		Label2.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
		Shape21.BackColor = System.Drawing.Color.Red
		Shape20.BackColor = System.Drawing.Color.White
		' Rebasing tx_base on the currently shown value, minus its offset, makes the next
		' calculation continue from what the user sees.
		tx_base = CStr(send_freq - tx_hosei_freq)
		' With syori_sw at 1, later Timer1 ticks recalculate through sat_info_set_tx, the path
		' taken whenever syori_sw is not 2.
		syori_sw = 1
		f15_syori_sw = 1
		sat_info_set_tx()
	End Sub
	Private Sub Command18_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command18.Click
		If TS2000CAT_SW = 0 Then
			MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
			Exit Sub
		End If
		' Repeats the same check Label14_Click makes, then hands over to it.
		Label14_Click(Label14, New System.EventArgs())
	End Sub
	'トレース　ボタン
	Private Sub Label14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label14.Click
		If TS2000CAT_SW = 0 Then
			MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
			Exit Sub
		End If
		
		' When hannten is 0, trace is forced off and no command is sent. For 1 or 2, trace_sw
		' toggles. Any other nonzero value leaves trace_sw unchanged but still sends the command
		' below.
		If hannten = 0 Then
			trace_sw = 0
			Label14.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
			Shape17.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
			Command18.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
		Else
			If hannten = 1 Then
				If trace_sw = 0 Then
					trace_sw = 1
					Label14.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF&)
					Shape17.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF&)
					Command18.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF&)
				Else
					trace_sw = 0
					Label14.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
					Shape17.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
					Command18.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
				End If
			ElseIf hannten = 2 Then 
				If trace_sw = 0 Then
					trace_sw = 1
					Label14.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF&)
					Shape17.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF&)
					Command18.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF&)
				Else
					trace_sw = 0
					Label14.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
					Shape17.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
					Command18.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)
				End If
			End If
			
			LOG_write("トレース設定")
			Dim tmp As String
			tmp = "SA1011000;"
			' The string goes through trace_set before data_put sends it, with res passed as the
			' second argument.
			trace_set(tmp)
			data_put(tmp, res)
		End If
	End Sub
	'カーソルラインをクリック 2002.7.8
	Public Sub Label2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label2.Click
		Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
		Label2.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
		Label5.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
		Label1.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
		Shape20.BackColor = System.Drawing.Color.Red
		Shape21.BackColor = System.Drawing.Color.White
		' Rebases rx_base on the shown receive value, minus its offset. syori_sw 2 routes later
		' ticks through sat_info_set_rx.
		rx_base = CStr(recive_freq - rx_hosei_freq)
		syori_sw = 2
		f15_syori_sw = 2
		sat_info_set_rx()
	End Sub
	'2003/4/4 FOR NEW SAT
	Private Sub Label23_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label23.Click
		' Zeroes the transmit slider offset and calls the change handler so the displays follow.
		tx_freq = 0
		HScroll1.Value = 0
		HScroll1_Change(0)
	End Sub
	Private Sub Label24_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label24.Click
		' Receive counterpart of Label23_Click.
		rx_freq = 0
		HScroll2.Value = 0
		HScroll2_Change(0)
	End Sub
	
	Private Sub Label38_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label38.Click
		' Clears the message label and its tooltip.
		Label38.Text = ""
		Label38.BorderStyle = System.Windows.Forms.BorderStyle.None
		ToolTip1.SetToolTip(Label38, "")
		
	End Sub
	
	Private Sub Label5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label5.Click
		Label1_Click(Label1, New System.EventArgs())
	End Sub
	Private Sub Label6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label6.Click
		Label2_Click(Label2, New System.EventArgs())
	End Sub
	Public Sub MENU_15_AUTO_OFF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU_15_AUTO_OFF.Click
		MENU_15_AUTO_OFF.Checked = True
		MENU_15_AUTO_ON.Checked = False
		' The choice is written to zenteto.ini in the program folder, so it applies again on the
		' next start.
		FREQ_AUTO_SW = "0"
		SetINIValue((FREQ_AUTO_SW), "FREQ_AUTO", "TS2000", My.Application.Info.DirectoryPath & "\zenteto.ini")
	End Sub
	Public Sub MENU_15_AUTO_ON_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU_15_AUTO_ON.Click
		MENU_15_AUTO_OFF.Checked = False
		MENU_15_AUTO_ON.Checked = True
		FREQ_AUTO_SW = "1"
		SetINIValue((FREQ_AUTO_SW), "FREQ_AUTO", "TS2000", My.Application.Info.DirectoryPath & "\zenteto.ini")
	End Sub
	Public Sub MENU_15_DEBUG_OFF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU_15_DEBUG_OFF.Click
		' The debug flag is held only in memory; nothing is written to the ini file.
		DEBUG_FLG = "0"
		MENU_15_DEBUG_ON.Checked = False
		MENU_15_DEBUG_OFF.Checked = True
		
	End Sub
	Public Sub MENU_15_DEBUG_ON_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU_15_DEBUG_ON.Click
		DEBUG_FLG = "1"
		MENU_15_DEBUG_ON.Checked = True
		MENU_15_DEBUG_OFF.Checked = False
	End Sub
	Public Sub MENU_15_ITI_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU_15_ITI.Click
		' Stored as "Top:Left" in twips, for example "630:9780", as Form15_Load reads it.
		F15_TOP_LEFT = Trim(Str(VB6.PixelsToTwipsY(Me.Top))) & ":" & Trim(Str(VB6.PixelsToTwipsX(Me.Left)))
		SetINIValue((F15_TOP_LEFT), "F15_TOP_LEFT", "WIN_POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
	End Sub
	
	Private Sub Slider1_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Slider1.ClickEvent
		' Str adds a leading space for positive numbers, which Trim removes before formatting. A
		' speed of 25 is sent as "KS025;".
		Label42.Text = Str(Slider1.Value)
		CW_SPEED = Trim(Label42.Text)
		SetINIValue((CW_SPEED), "SPEED", "CW", My.Application.Info.DirectoryPath & "\zenteto.ini")
		Dim tmp As String
		Dim tmp2 As String
		tmp = "KS" & VB6.Format(CW_SPEED, "000") & ";"
		data_put(tmp, tmp2)
	End Sub
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		
		' A change of selected satellite stops the timer and reloads the form. If the new
		' selection is not accepted, the form closes before any frequency is sent.
		If Label4.Text <> SEL_EISEI Then
			Timer1.Enabled = False
			
			Form15_Load(Me, New System.EventArgs())
			If TS2000CAT_SW = 1 Then
				FIRST_mode_set()
				If SAT_SEL_OK = 0 Then
					MsgBox("人工衛星の情報確認してください！　送信／受信　周波数の確認。サテライトメモリの確認をしてください ")
					TS2000CAT_END()
					Me.Close()
					Exit Sub
				End If
			End If
		End If
		
		' unload_sw is cleared before closing so the message is not repeated.
		If unload_sw = 1 Then
			MsgBox("人工衛星の情報登録後、再度実行してください。")
			TS2000CAT_END()
			unload_sw = 0
			Me.Close()
			Exit Sub
		End If
		
		' Order matters here: mode and status commands go first, then the values are recalculated,
		' and only then does freq_set send the fresh send_freq and recive_freq.
		mode_set()
		rst_set()
		
		If hannten = 0 Then
			sat_info_set_kotei()
			freq_set()
		Else
			If syori_sw = 2 Then
				sat_info_set_rx()
			Else
				sat_info_set_tx()
			End If
			freq_set()
		End If
		
	End Sub
	Private Sub rst_set()
		
		' Without CAT operation, nothing is sent and the counters are left untouched.
		If TS2000CAT_SW = 0 Then Exit Sub
		
		Dim tmp As String
		Dim tmp2 As String
		RX_CNT = 0
		TX_CNT = 0
		' Each side at or below 1300 gets its query plus a fixed pause. When both qualify,
		' TX_RX_SW ends at 1.
		If recive_freq <= 1300 Then
			TX_RX_SW = 0
			tmp = "SM0;"
			data_put(tmp, tmp2)
			WaitTimer1(0.25)
		End If
		If send_freq <= 1300 Then
			TX_RX_SW = 1
			tmp = "PC;"
			data_put(tmp, tmp2)
			WaitTimer1(0.4)
		End If
		
	End Sub
	
	Private Sub freq_set()
		'FREQ CHANGE
		
		If TS2000CAT_SW = 0 Then Exit Sub
		Dim tmp As Integer
		Dim n As Short
		Dim tmp1 As Double
		Dim tmp0 As String
		Dim bytData() As Byte
		' Static, so the flag survives between calls. It is set for the duration of the MsgBox,
		' which keeps a repeated call during that time from opening a second dialog.
		Static beacon_msg_sw As Boolean
		
		If send_freq <= 1300 Then
			If tx_auto_sw = 1 Then
				' Builds a 14-byte command: two letters, an eleven-digit whole number and a
				' semicolon. A send_freq of 145.9 gives tmp1 145900000 and "FB00145900000;". The
				' 1300 limit keeps tmp1 within ten digits, so the number always fits the
				' eleven-digit field.
				tmp1 = send_freq * 1000000
				ReDim bytData(14 - 1)
				tmp0 = "FB" & VB6.Format(tmp1, "00000000000") & ";"
				LOG_write("PUT: " & tmp0)
				
				For n = 0 To 13
					bytData(n) = Asc(Mid(tmp0, n + 1, 1))
				Next n
				
				tmp = 14
				' With the port closed, the command is only logged.
				If MSComm1.PortOpen = True Then
					MSComm1.Output = VB6.CopyArray(bytData)
				End If
			End If
		End If
		' With beacon_sw at 1, the beacon value replaces the receive frequency, and the receive
		' side is not sent at all.
		If beacon_sw = 1 Then
			' A beacon at or below 29 is not sent. The user is warned instead, by dialog in normal
			' mode or through Form21's label in schedule mode.
			If sat_becon > 29 Then
				tmp1 = sat_becon * 1000000
				ReDim bytData(14 - 1)
				tmp0 = "FA" & VB6.Format(tmp1, "00000000000") & ";"
				LOG_write("PUT: " & tmp0)
				For n = 0 To 13
					bytData(n) = Asc(Mid(tmp0, n + 1, 1))
				Next n
				
				tmp = 14
				If MSComm1.PortOpen = True Then
					MSComm1.Output = VB6.CopyArray(bytData)
				End If
			Else
				If schedule_mode_sw = 0 Then
					
					If beacon_msg_sw = False Then
						beacon_msg_sw = True
						MsgBox("ビーコン周波数の確認をしてください。")
						Command17_Click(Command17, New System.EventArgs())
						beacon_msg_sw = False
					End If
				Else
					Form21.Label12.Text = SEL_EISEI & ":ビーコン周波数の確認をしてください"
				End If
			End If
		Else
			
			If recive_freq <= 1300 Then
				If rx_auto_sw = 1 Then
					tmp1 = recive_freq * 1000000
					ReDim bytData(14 - 1)
					tmp0 = "FA" & VB6.Format(tmp1, "00000000000") & ";"
					LOG_write("PUT: " & tmp0)
					For n = 0 To 13
						bytData(n) = Asc(Mid(tmp0, n + 1, 1))
					Next n
					
					tmp = 14
					If MSComm1.PortOpen = True Then
						MSComm1.Output = VB6.CopyArray(bytData)
					End If
				End If
			End If
			
		End If
	End Sub
	''' <summary>
	''' Packs a value from 0 to 99 into two decimal digits per byte, which is why tens times 6 is
	''' added. For example, 45 gives 4 * 6 + 45 = 69, which is &amp;H45. Values of 100 or more give
	''' 0.
	''' </summary>
	Private Sub dec2hex(ByRef dec_d As Byte, ByRef hex_d As Byte)
		
		If dec_d >= 0 And dec_d < 100 Then
			hex_d = Int(dec_d / 10) * 6 + dec_d
		Else
			hex_d = 0
		End If
		
	End Sub
End Class
