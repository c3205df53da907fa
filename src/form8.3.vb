' Drives a radio over a serial port from a form. Command strings written as hex are sent byte by
' byte through MSComm1, and replies arrive through the OnComm event. There, receive_proc routes
' each reply by TX_RX_SW either to the two 32-column bar displays in Picture1 and Picture2 or to
' frequency and mode decoding. State is shared with the rest of the program through module-level
' fields such as TX_RX_SW, D_CNT, rx_sum, tx_sum and hannten. form8_Load reads the window position
' and the SAT-INFO record from zenteto.ini, and ft847cat_end writes the two scroll-bar values back
' into SAT-INFO through HOSEI_SAVE.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class form8
	Inherits System.Windows.Forms.Form
	
	Public WithEvents Picture2 As System.Windows.Forms.PictureBox
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Command2 As System.Windows.Forms.Button
	Public WithEvents HScroll2 As System.Windows.Forms.HScrollBar
	Public WithEvents HScroll1 As System.Windows.Forms.HScrollBar
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	
	
	''' <summary>
	''' Clears both bar displays and redraws only the tick lines. If the link is active, it sends
	''' the closing commands, closes the port, resets the controls and saves the scroll-bar values.
	''' </summary>
	Private Sub ft847cat_end()
		
		
		'目盛削除
		Picture1.Image = Nothing
		Picture2.Image = Nothing
		Dim g As Graphics = AutoGraphics(Picture1)
		Try
			Dim g2 As Graphics = AutoGraphics(Picture2)
			Try
				
				' Exit Sub here still runs both Finally blocks, so the Graphics objects are
				' disposed and both boxes are left blank without ticks.
				If wait_sw = 1 Then Exit Sub
				
				Using pen = New Pen(Color.Black, 1)
					For adr As Short = 1 To 31
						' The 31 lines split the box into 32 equal columns. For a width of 320, X
						' = 10 * adr. For a width of 100, 100 / 32 * 1 = 3.125, which is rounded
						' to 3 when stored in the Integer.
						Dim X As Integer = Picture1.Width / 32 * adr
						g.DrawLine(pen, X, 0, X, Picture1.Height)
					Next adr
					
					For adr As Short = 1 To 31
						Dim X As Integer = Picture2.Width / 32 * adr
						g2.DrawLine(pen, X, 0, X, Picture2.Height)
					Next adr
				End Using
				
				
				If FT847CAT_SW = 0 Then Exit Sub
				
				ptt_sw = 0
				KeyPreview = False
				
				' Each five-byte command is written one byte at a time by data_put. The commands
				' must go out before the port is closed, because data_put drops bytes while
				' PortOpen is False.
				Call data_put("0000000088", "")
				Command16.BackColor = System.Drawing.SystemColors.Control
				
				Call data_put("8A0000002A", "")
				Call data_put("000000008E", "")
				Call data_put("0000000080", "")
				
				MSComm1.PortOpen = False
				FT847CAT_SW = 0
				Command2.Text = "FT847CAT運用開始"
				Command15.Visible = False
				Label15.Text = "COM CLOSE"
				Label25.Text = ""
				Command2.BackColor = System.Drawing.SystemColors.Control
				' Saves HScroll1 and HScroll2 into this satellite's SAT-INFO record now that the
				' session has ended.
				Call HOSEI_SAVE()
				
				
			Finally
				If g2 IsNot Nothing Then g2.Dispose()
			End Try
		Finally
			If g IsNot Nothing Then g.Dispose()
		End Try
		
	End Sub
	
	
	''' <summary>
	''' Rebuilds the colon-separated SAT-INFO record, keeping the first eight fields and replacing
	''' the rest. Trace with the default: the first seven colon positions sum to 2+4+2+4+2+1+2 = 17,
	''' and the remainder ",:,:0:" has its first colon at 2, giving 19. The kept prefix is therefore
	''' "0:146:2:436:1::0:,:", and " 5, 7: 0:" is appended for scroll values 5 and 7 and a
	''' CONVERTER_HOSEI of 0. Str puts a leading space before non-negative numbers.
	''' </summary>
	Private Sub HOSEI_SAVE()
		Dim H_SAT As String
		H_SAT = GetINIValue(SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
		
		If H_SAT = "ERROR" Then
			H_SAT = "0:146:2:436:1::0:,:,:0:"
		End If
		
		Dim OUT_TEXT As String
		OUT_TEXT = H_SAT
		
		Dim TMP_SAT_TEXT As Short
		TMP_SAT_TEXT = 0
		For i As Short = 1 To 7
			TMP_SAT_TEXT = TMP_SAT_TEXT + InStr(H_SAT, ":")
			H_SAT = Mid(H_SAT, InStr(H_SAT, ":") + 1)
		Next i
		
		
		' The remainder has no colon, or starts with one, so the whole record is kept and a new
		' field holding the scroll values is appended instead.
		If InStr(H_SAT, ":") <= 1 Then
			OUT_TEXT = OUT_TEXT & ",:"
			OUT_TEXT = OUT_TEXT & Str(HScroll1.Value) & "," & Str(HScroll2.Value) & ":0:"
		Else
			TMP_SAT_TEXT = TMP_SAT_TEXT + InStr(H_SAT, ":")
			OUT_TEXT = Mid(OUT_TEXT, 1, TMP_SAT_TEXT)
			OUT_TEXT = OUT_TEXT & Str(HScroll1.Value) & "," & Str(HScroll2.Value) & ":" & Str(CONVERTER_HOSEI) & ":"
			
		End If
		
		
		Call SetINIValue(OUT_TEXT, SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
		
	End Sub
	
	
	''' <summary>
	''' Sends a hex string as raw bytes, two characters per byte. For example, "0000000088" becomes
	''' five bytes. An odd trailing character is ignored by the Int(Len / 2) bound.
	''' </summary>
	Private Sub data_put(ByRef put_data As String, ByRef res As String)
		
		
		Dim i As Short
		Dim hex_data As Byte
		Dim ln As String
		Dim tmp_data As String
		Dim out_buf As Object
		ln = put_data
		For i = 0 To Int(Len(ln) / 2) - 1
			tmp_data = ln
			' HEXCNV reads only the first two characters, and Mid below then advances ln by two
			' for the next pass.
			Call HEXCNV(tmp_data, hex_data)
			
			Dim tmp(0) As Byte
			tmp(0) = hex_data
			out_buf = VB6.CopyArray(tmp)
			If MSComm1.PortOpen = True Then MSComm1.Output = out_buf
			
			ln = Mid(ln, 3)
		Next i
		
		
	End Sub
	
	''' <summary>
	''' Converts the first two characters, each taken as an uppercase hex digit, into one byte. For
	''' example, "8A" gives 8*16 + 10 = 138. Any other character, including lowercase or a missing
	''' one, counts as 0.
	''' </summary>
	Private Sub HEXCNV(ByRef IN_DATA As String, ByRef outdata As Byte)
		Dim ln As String
		Dim WK As Byte
		
		WK = 0
		ln = Mid(IN_DATA, 1, 1)
		If ln >= "0" And ln <= "9" Then
			WK = CDbl(ln) * 16
		ElseIf ln >= "A" And ln <= "F" Then
			Select Case ln
				Case "A"
					WK = 10 * 16
				Case "B"
					WK = 11 * 16
				Case "C"
					WK = 12 * 16
				Case "D"
					WK = 13 * 16
				Case "E"
					WK = 14 * 16
				Case "F"
					WK = 15 * 16
			End Select
		End If
		
		ln = Mid(IN_DATA, 2, 1)
		If ln >= "0" And ln <= "9" Then
			WK = WK + CDbl(ln)
		ElseIf ln >= "A" And ln <= "F" Then
			Select Case ln
				Case "A"
					WK = WK + 10
				Case "B"
					WK = WK + 11
				Case "C"
					WK = WK + 12
				Case "D"
					WK = WK + 13
				Case "E"
					WK = WK + 14
				Case "F"
					WK = WK + 15
			End Select
		End If
		
		outdata = WK
		
	End Sub
	
	''' <summary>
	''' If SAT-INFO has no entry for the selected satellite, the method opens Form9, sets unload_sw
	''' and returns before any other setup. Otherwise it sets the processing flags, loads the
	''' satellite data, draws the ticks and starts both directions in automatic mode.
	''' </summary>
	Public Sub form8_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Height = VB6.TwipsToPixelsY(6180)
		
		F8_TOP_LEFT = GetINIValue("F8_TOP_LEFT", "WIN_POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If F8_TOP_LEFT = "ERROR" Then F8_TOP_LEFT = "630:9780"
		' The position is stored as "top:left" in twips. The default "630:9780" places the form
		' 630 twips from the top and 9780 from the left.
		Top = VB6.TwipsToPixelsY(Val(Mid(F8_TOP_LEFT, 1, InStr(F8_TOP_LEFT, ":") - 1)))
		Left = VB6.TwipsToPixelsX(Val(Mid(F8_TOP_LEFT, InStr(F8_TOP_LEFT, ":") + 1)))
		
		Label4.Text = SEL_EISEI
		unload_sw = 0
		eisei_info_set_sw = 0
		SAT_INFO = GetINIValue(SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
		
		If SAT_INFO = "ERROR" Then
			
			Form9.Show()
			unload_sw = 1
			Exit Sub
			
		End If
		
		syori_sw = 2
		f8_syori_sw = 2
		
		
		
		
		Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
		Label2.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
		Label5.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
		Label1.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
		
		
		Call sat_info_ini()
		
		
		Dim g As Graphics = AutoGraphics(Picture1)
		Try
			Dim g2 As Graphics = AutoGraphics(Picture2)
			Try
				
				Using pen = New Pen(Color.Black, 1)
					For adr As Short = 1 To 31
						Dim X As Integer = Picture1.Width / 32 * adr
						g.DrawLine(pen, X, 0, X, Picture1.Height)
					Next adr
					
					For adr As Short = 1 To 31
						Dim X As Integer = Picture2.Width / 32 * adr
						g2.DrawLine(pen, X, 0, X, Picture2.Height)
					Next adr
				End Using
				
				
			Finally
				If g2 IsNot Nothing Then g2.Dispose()
			End Try
		Finally
			If g IsNot Nothing Then g.Dispose()
		End Try
		
		' The start button is usable only when FT847CAT_ON is 1.
		If FT847CAT_ON = 1 Then
			Command2.Enabled = True
		Else
			Command2.Enabled = False
		End If
		
		
		'初期設定
		tx_auto_sw = 1
		Shape15.BackColor = System.Drawing.Color.Red
		Command12.Text = "自動"
		Command14.Enabled = False
		
		rx_auto_sw = 1
		f8_rx_auto_sw = 1
		Shape14.BackColor = System.Drawing.Color.Red
		Command11.Text = "自動"
		Command13.Enabled = False
		
		auto_reciev_mode = 0
		f8_auto_reciev_mode = 0
		Command18.Enabled = False
		Command18.BackColor = System.Drawing.SystemColors.Control
		
		'中心周波数表示の調整
		If hannten = 0 Then
			Label32.Text = VB6.Format(SAT_R_STFREQ, "##0.000")
			Label33.Text = VB6.Format(SAT_T_STFREQ, "##0.000")
		ElseIf hannten = 1 Then
			Label32.Text = VB6.Format(SAT_R_STFREQ, "##0.000") & "～" & VB6.Format(SAT_R_EDFREQ, "##0.000")
			Label33.Text = VB6.Format(SAT_T_STFREQ, "##0.000") & "～" & VB6.Format(SAT_T_EDFREQ, "##0.000")
		ElseIf hannten = 2 Then
			Label32.Text = VB6.Format(SAT_R_STFREQ, "##0.000") & "～" & VB6.Format(SAT_R_EDFREQ, "##0.000")
			Label33.Text = VB6.Format(SAT_T_STFREQ, "##0.000") & "～" & VB6.Format(SAT_T_EDFREQ, "##0.000")
		End If
		
		
	End Sub
	
	Public Sub MENU_8_iti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU_8_iti.Click
		' Writes the same "top:left" twips format that form8_Load parses. Trim removes the leading
		' space that Str adds.
		F8_TOP_LEFT = Trim(Str(VB6.PixelsToTwipsY(Top))) & ":" & Trim(Str(VB6.PixelsToTwipsX(Left)))
		Call SetINIValue(F8_TOP_LEFT, "F8_TOP_LEFT", "WIN_POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
	End Sub
	
	Private Sub MSComm1_OnComm(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MSComm1.OnComm
		' Only a receive event does work. The listed codes from 1001 to 1011 report a specific
		' error in Label16, and any unlisted value reports a generic one.
		Select Case MSComm1.CommEvent
			Case MSCommLib.OnCommConstants.comEvCD ''CD が変化
			Case MSCommLib.OnCommConstants.comEvCTS ''CTS が変化
			Case MSCommLib.OnCommConstants.comEvDSR ''DSR が変化
			Case MSCommLib.OnCommConstants.comEvRing
			Case MSCommLib.OnCommConstants.comEvReceive ''受信バッファに設定された文字数のデータが受信された
				
				Call receive_proc()
				
			Case MSCommLib.OnCommConstants.comEvSend
			Case MSCommLib.OnCommConstants.comEvEOF
			Case 1001 ''中断信号を検出
				Label16.Text = "中断信号受信 通信エラー"
			Case 1004 ''フレームエラー
				Label16.Text = "フレームエラー 通信エラー"
			Case 1006 ''オーバーランエラー
				Label16.Text = "オーバーランエラー 通信エラー"
			Case 1008 ''受信バッファオーバー
				Label16.Text = "受信バッファオーバー 通信エラー"
			Case 1009 ''受信パリティエラー
				Label16.Text = "受信パリティエラー 通信エラー"
			Case 1010 ''送信バッファフル
				Label16.Text = "送信バッファフル 通信エラー"
			Case 1011 ''DCB取得エラー
				Label16.Text = "DCB取得エラー 通信エラー"
			Case Else
				Label16.Text = "未定義エラー発生 通信エラー"
				Exit Sub
		End Select
	End Sub
	
	
	''' <summary>
	''' Reads one reply of up to five bytes. A value of 0 or 1 in TX_RX_SW treats byte 0 as a
	''' receive or transmit status for the bar display. Any other value decodes a frequency, but
	''' only when exactly five bytes were waiting.
	''' </summary>
	Private Sub receive_proc()
		Dim in_data2 As Object
		Dim in_sum As Short
		Dim rdata(4) As Byte
		MSComm1.InputLen = 5
		' The count is taken before Input removes up to InputLen bytes, so it reflects the full
		' buffer.
		in_sum = MSComm1.InBufferCount
		in_data2 = MSComm1.Input
		rdata = in_data2
		Dim JTS As String
		Label15.Text = JTS
		Label16.Text = ""
		RX_CNT = 0
		TX_CNT = 0
		If TX_RX_SW = 0 Then '受信
			Label15.Text = Label15.Text & Str(rdata(0))
			RX_STATUS(0) = rdata(0)
			RX_CNT = 1
			Call signal_string_set(RX_STATUS(0))
		ElseIf TX_RX_SW = 1 Then
			Label16.Text = Label16.Text & Str(rdata(0))
			TX_STATUS(0) = rdata(0)
			TX_CNT = 1
			Call power_string_set(TX_STATUS(0))
			TX_STATUS(0) = 0
			
		ElseIf in_sum = 5 Then
			Call syuuhasuu_get(rdata, TX_RX_SW, D_CNT)
		Else
			Label16.Text = "通信エラー"
		End If
	End Sub
	
	''' <summary>
	''' Decodes only while D_CNT is above zero, but decrements D_CNT on every call through the ByRef
	''' parameter. It then refreshes the display by re-running the matching scroll handler with its
	''' current value.
	''' </summary>
	Private Sub syuuhasuu_get(ByRef rdata() As Byte, ByRef TX_RX_SW As Short, ByRef D_CNT As Short)
		Label16.Text = Label16.Text & Str(rdata(0))
		
		If D_CNT > 0 Then
			If TX_RX_SW = 2 Then
				Call jyusin_freq_get(rdata)
			ElseIf TX_RX_SW = 3 Then
				Call sousin_freq_get(rdata)
			End If
		End If
		
		D_CNT = D_CNT - 1
		
		If TX_RX_SW = 2 Then
			rx_freq = 0
			
			If hannten = "0" Then
				
			Else
				' When hannten is not "0", the newly decoded frequency becomes the base as a
				' string.
				rx_base = CStr(rx_sum)
			End If
			Call HScroll2_Change(HScroll2.Value)
		ElseIf TX_RX_SW = 3 Then
			tx_freq = 0
			
			If hannten = "0" Then
				
			Else
				tx_base = CStr(tx_sum)
			End If
			Call HScroll1_Change(HScroll1.Value)
		End If
		
	End Sub
	
	
	''' <summary>
	''' Each byte holds two BCD digits, Int(b/16)*10 + b mod 16. Bytes 0x43 0x52 0x10 0x00 give 430
	''' + 5.2 + 0.01 + 0 = 435.21. The result is rejected, and the previous value restored, if it
	''' falls more than 10 below the previous value or exceeds 460.
	''' </summary>
	Private Sub jyusin_freq_get(ByRef rdata() As Byte)
		TMP_RX_SUM = rx_sum
		'周波数 計算
		rx_sum = (Int(rdata(0) / 16) * 10 + rdata(0) - Int(rdata(0) / 16) * 16) * 10
		rx_sum = rx_sum + (Int(rdata(1) / 16) * 10 + rdata(1) - Int(rdata(1) / 16) * 16) / 10
		rx_sum = rx_sum + (Int(rdata(2) / 16) * 10 + rdata(2) - Int(rdata(2) / 16) * 16) / 1000
		rx_sum = rx_sum + (Int(rdata(3) / 16) * 10 + rdata(3) - Int(rdata(3) / 16) * 16) / 100000
		If (TMP_RX_SUM - rx_sum > 10) Or rx_sum > 460 Then
			rx_sum = TMP_RX_SUM
			MsgBox("データ取り込みに失敗しましたので、もう一度ボタンを押してください")
		End If
		
		Call rx_keisiki_get(rdata(4))
		
	End Sub
	
	''' <summary>
	''' Mode bytes other than LSB 00, USB 01, CW 02/82 and FM 08/88 leave the previous mode code unchanged.
	''' </summary>
	Private Sub rx_keisiki_get(ByRef rdata As Byte)
		Select Case rdata
			Case 0
				rx_keisiki = "2"
			Case 1
				rx_keisiki = "1"
			Case 2, &H82
				rx_keisiki = "3"
			Case 8, &H88
				rx_keisiki = "4"
		End Select
	End Sub
	
	''' <summary>
	''' Uses the same BCD decoding and the same rejection rule as jyusin_freq_get, applied to
	''' tx_sum, and then takes the mode from byte 4.
	''' </summary>
	Private Sub sousin_freq_get(ByRef rdata() As Byte)
		TMP_TX_SUM = tx_sum
		tx_sum = (Int(rdata(0) / 16) * 10 + rdata(0) - Int(rdata(0) / 16) * 16) * 10
		tx_sum = tx_sum + (Int(rdata(1) / 16) * 10 + rdata(1) - Int(rdata(1) / 16) * 16) / 10
		tx_sum = tx_sum + (Int(rdata(2) / 16) * 10 + rdata(2) - Int(rdata(2) / 16) * 16) / 1000
		tx_sum = tx_sum + (Int(rdata(3) / 16) * 10 + rdata(3) - Int(rdata(3) / 16) * 16) / 100000
		If (TMP_TX_SUM - tx_sum > 10) Or tx_sum > 460 Then
			tx_sum = TMP_TX_SUM
			MsgBox("データ取り込みに失敗しましたので、もう一度ボタンを押してください")
		End If
		Call tx_keisiki_get(rdata(4))
		
	End Sub
	
	''' <summary>
	''' Uses the same byte-to-code mapping as rx_keisiki_get, stored in tx_keisiki. Other bytes
	''' leave the code unchanged.
	''' </summary>
	Private Sub tx_keisiki_get(ByRef rdata As Byte)
		
		Select Case rdata
			Case 0
				tx_keisiki = "2"
			Case 1
				tx_keisiki = "1"
			Case 2, &H82
				tx_keisiki = "3"
			Case 8, &H88
				tx_keisiki = "4"
		End Select
		
		
	End Sub
	
	
	''' <summary>
	''' The low five bits give 0–31 filled columns. With a width of 320, status &amp;H2A keeps 10
	''' and fills 100 pixels in lime, and the ticks are then drawn over the fill.
	''' </summary>
	Private Sub signal_string_set(ByRef RX_STATUS As Byte)
		
		Dim X As Integer
		
		Picture1.Image = Nothing
		Dim g As Graphics = AutoGraphics(Picture1)
		Try
			Dim DATA_LCD As Byte
			DATA_LCD = RX_STATUS And &H1F
			X = Picture1.Width / 32 * DATA_LCD
			
			Using brush = New SolidBrush(Color.Lime)
				g.FillRectangle(brush, 0, 0, X, Picture1.Height)
			End Using
			
			'目盛描画
			Using pen = New Pen(Color.Black, 1)
				For adr As Short = 1 To 31
					X = Picture1.Width / 32 * adr
					g.DrawLine(pen, X, 0, X, Picture1.Height)
				Next adr
			End Using
		Finally
			If g IsNot Nothing Then g.Dispose()
		End Try
		
	End Sub
	
	
	Private Sub power_string_set(ByRef TX_STATUS As Byte)
		
		Dim X As Integer
		
		Picture2.Image = Nothing
		Dim g As Graphics = AutoGraphics(Picture2)
		Try
			
			'目盛描画
			Using pen = New Pen(Color.Black, 1)
				' When bit 7 is set, only the ticks are drawn. Exit Sub still disposes the pen and
				' the Graphics object through Using and Finally.
				If (TX_STATUS And &H80) = &H80 Then
					'この時の値は不定なのでEXIT
					For adr As Short = 1 To 31
						X = Picture2.Width / 32 * adr
						g.DrawLine(pen, X, 0, X, Picture2.Height)
					Next adr
					Exit Sub
				End If
			End Using
			Dim DATA_LCD As Byte
			' For example, status &H05 fills 5/32 of the width in red.
			DATA_LCD = TX_STATUS And &H1F
			X = Picture2.Width / 32 * DATA_LCD
			
			Using brush = New SolidBrush(Color.Red)
				g.FillRectangle(brush, 0, 0, X, Picture2.Height)
			End Using
			
			'目盛描画
			Using pen = New Pen(Color.Black, 1)
				For adr As Short = 1 To 31
					X = Picture2.Width / 32 * adr
					g.DrawLine(pen, X, 0, X, Picture2.Height)
				Next adr
			End Using
		Finally
			If g IsNot Nothing Then g.Dispose()
		End Try
		
	End Sub
End Class
