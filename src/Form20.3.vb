' Drives a receive/transmit status form for the satellite picked in SEL_EISEI. On load it reads
' that satellite's SAT-INFO entry from zenteto.ini beside the executable, sets both directions to
' automatic, and draws empty 32-cell meters. Serial events from MSComm1 go to receive_proc, which
' lists each received byte in Label15 and may fill the signal meter. The frequency helpers turn
' BCD bytes into rx_sum or tx_sum and a mode code. They then re-run the scroll handlers, which
' rebuild the offset and base_freq from shared module-level state.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form20
	Inherits System.Windows.Forms.Form
	
#Region "Windows フォーム デザイナで生成されたコード "
	Public WithEvents Label32 As System.Windows.Forms.Label
	Public WithEvents Label33 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label27 As System.Windows.Forms.Label
	Public WithEvents Label29 As System.Windows.Forms.Label
	Public WithEvents Label30 As System.Windows.Forms.Label
	Public WithEvents Label31 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
#End Region 
	
	Sub Form20_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim d As Short
		Dim X As Integer
		
		Label4.Text = SEL_EISEI
		
		unload_sw = 0
		
		' An "ERROR" result means the entry could not be read, so Form9 is shown and unload_sw is
		' set to 1 instead of building the form.
		SAT_INFO = GetINIValue(SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
		
		If SAT_INFO = "ERROR" Then
			Form9.Show()
			unload_sw = 1
		Else
			
			syori_sw = 2
			f20_syori_sw = 2
			Label6.BackColor = ColorTranslator.FromOle(RGB(255, 255, 0))
			Label2.BackColor = ColorTranslator.FromOle(RGB(255, 255, 0))
			Label5.BackColor = ColorTranslator.FromOle(&H80C0FF)
			Label1.BackColor = ColorTranslator.FromOle(&H80C0FF)
			
			' 衛星情報取得
			
			sat_info_ini()
			' 受信ステータス画面の作成
			
			Using gr As Graphics = AutoGraphics(Picture1), gr2 As Graphics = AutoGraphics(Picture2), p As Pen = New Pen(Color.Black, 1)
			
			' Lines at Width/32 × 1..31 split the box into 32 equal cells, one per step of the
			' 5-bit level drawn later.
			For d = 1 To 31
				X = Picture1.Width / 32 * d
				gr.DrawLine(p, X, 0, X, Picture1.Height)
			Next 
			
			
			For d = 1 To 31
				X = Picture2.Width / 32 * d
				gr2.DrawLine(p, X, 0, X, Picture2.Height)
			Next 
			
			End Using
			' The button that uses CAT control works only when FT736CAT_ON is exactly 1.
			If FT736CAT_ON = 1 Then
				Command2.Enabled = True
			Else
				Command2.Enabled = False
			End If
			' Both sides start in automatic mode, so the manual scroll bars and buttons are
			' disabled and the offset labels read 0.
			tx_auto_sw = 1
			Shape15.BackColor = Color.Red
			Command12.Text = "自動"
			Command14.Enabled = False
			HScroll4.Enabled = False
			Label28.Text = 0
			Label28.Enabled = False
			
			rx_auto_sw = 1
			f20_rx_auto_sw = 1
			Shape14.BackColor = Color.Red
			Command11.Text = "自動"
			Command13.Enabled = False
			HScroll3.Enabled = False
			Label26.Text = 0
			Label26.Enabled = False
			
			' Mode 0 shows only the start frequencies; modes 1 and 2 show start～end ranges, and
			' any other value leaves the labels untouched.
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
		End If
	End Sub
	
	Private Sub MSComm1_OnComm(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MSComm1.OnComm
		Select Case MSComm1.CommEvent
			Case MSCommLib.OnCommConstants.comEvCD
				
			Case MSCommLib.OnCommConstants.comEvCTS
				
			Case MSCommLib.OnCommConstants.comEvDSR
				
			Case MSCommLib.OnCommConstants.comEvRing ' A Ring Acknowledge.
				
			' Only a receive event reads data; line-status events are ignored and each error code
			' writes its message to Label16.
			Case MSCommLib.OnCommConstants.comEvReceive
				receive_proc()
				
			Case MSCommLib.OnCommConstants.comEvSend
				
			Case MSCommLib.OnCommConstants.comEvEOF
				
			' Event
			Case MSCommLib.CommEventConstants.comEventBreak ' A Break was received.
				Label16.Text = "中断信号受信 通信エラー"
			Case MSCommLib.CommEventConstants.comEventFrame ' Framing Error
				Label16.Text = "フレームエラー 通信エラー"
			Case MSCommLib.CommEventConstants.comEventOverrun ' Data Overrun.
				Label16.Text = "オーバーランエラー 通信エラー"
			Case MSCommLib.CommEventConstants.comEventRxOver ' Receive buffer overflow.
				Label16.Text = "受信バッファオーバー 通信エラー"
			Case MSCommLib.CommEventConstants.comEventRxParity ' Parity Error.
				Label16.Text = "受信パリティエラー 通信エラー"
			Case MSCommLib.CommEventConstants.comEventTxFull ' Transmit buffer full.
				Label16.Text = "送信バッファフル 通信エラー"
			Case MSCommLib.CommEventConstants.comEventDCB ' Unexpected error retrieving DCB
				Label16.Text = "DCB取得エラー 通信エラー"
			Case Else
				Label16.Text = "未定義エラー発生 通信エラー"
		End Select
	End Sub
	
	Private Sub receive_proc()
		Dim TMP_DATA As String
		Dim suuti As Short
		Dim RDATA(512) As Byte
		Dim d As Short
		
		Dim TEST As String
		
		
		' With InputLen 5, each Input call takes at most five characters, and the guard below
		' waits until a full five-byte frame is buffered.
		MSComm1.InputLen = 5
		
		If MSComm1.InBufferCount < 5 Then Exit Sub
		
		suuti = MSComm1.InBufferCount
		
		TMP_DATA = CStr(MSComm1.Input)
		
		' Code page 932 turns the string back into raw bytes; LenB counts with the same encoding,
		' so the loop stays inside RDATA.
		RDATA = System.Text.Encoding.GetEncoding(932).GetBytes(TMP_DATA)
		
		Label15.Text = TEST
		
		Label16.Text = ""
		
		RX_CNT = 0
		TX_CNT = 0
		
		Label15.Text = ""
		
		' Str puts a leading space before each value, so the bytes show space-separated; for
		' example 1 and 20 appear as " 1 20".
		For d = 0 To LenB(TMP_DATA) - 1
			Label15.Text = Label15.Text & Str(RDATA(d))
		Next d
		' The meter is redrawn from the first byte only while TX_RX_SW is 0.
		If TX_RX_SW = 0 Then Call signal_string_set(RDATA(0))
		
	End Sub
	
	Private Shared Function LenB(ByVal str As String) As Integer
		LenB = (System.Text.Encoding.GetEncoding(932)).GetByteCount(str)
	End Function
	
	''' <summary>
	''' D_CNT is decremented on every call, but bytes are decoded only while it is still positive;
	''' TX_RX_SW 2 selects the receive side and 3 the transmit side.
	''' </summary>
	Private Sub syuuhasuu_get(ByRef rdata() As Byte, ByRef TX_RX_SW As Short, ByRef D_CNT As Short)
		
		Label16.Text = Label16.Text & Str(rdata(0))
		
		If D_CNT > 0 Then
			If TX_RX_SW = 2 Then
				jyusin_freq_get(rdata)
			ElseIf TX_RX_SW = 3 Then 
				sousin_freq_get(rdata)
			End If
		End If
		
		D_CNT = D_CNT - 1
		
		If TX_RX_SW = 2 Then
			
			rx_freq = 0
			
			' Outside single mode the decoded frequency becomes the new base for that side.
			If hannten = "0" Then
				'single
			Else
				'up down
				rx_base = rx_sum
			End If
			
			' The offset and base frequency are recomputed for the new reading.
			HScroll2_Change(HScroll2.Value)
			
		ElseIf TX_RX_SW = 3 Then 
			
			tx_freq = 0
			
			If hannten = "0" Then
				'single
			Else
				'up down
				tx_base = tx_sum
			End If
			
			' Re-running the scroll handler with its current value recomputes the offset and
			' base_freq for the new reading.
			HScroll1_Change(HScroll1.Value)
		End If
	End Sub
	
	Private Sub jyusin_freq_get(ByRef rdata() As Byte)
		
		TMP_RX_SUM = rx_sum
		
		' Each byte is packed BCD: high nibble×10 + low nibble. For example, 14 52 34 50 (hex)
		' gives 140 + 5.2 + 0.034 + 0.0005 = 145.2345.
		rx_sum = ((Int(rdata(0) / 16) * 10 + rdata(0) - Int(rdata(0) / 16) * 16) * 10)
		rx_sum = rx_sum + ((Int(rdata(1) / 16) * 10 + rdata(1) - Int(rdata(1) / 16) * 16) / 10)
		rx_sum = rx_sum + ((Int(rdata(2) / 16) * 10 + rdata(2) - Int(rdata(2) / 16) * 16) / 1000)
		rx_sum = rx_sum + ((Int(rdata(3) / 16) * 10 + rdata(3) - Int(rdata(3) / 16) * 16) / 100000)
		
		' A reading more than 10 below the last value, or above 1300, is rejected; the old value
		' is restored and the user is asked to retry.
		If TMP_RX_SUM - rx_sum > 10 Or rx_sum > 1300 Then
			
			rx_sum = TMP_RX_SUM
			
			MsgBox("データ取り込みに失敗しましたので、もう一度ボタンを押してください")
			
		End If
		
		' The fifth byte carries the mode code.
		rx_keisiki_get(rdata(4))
	End Sub
	
	Private Sub rx_keisiki_get(ByRef rdata As Byte)
		
		Select Case rdata
			Case &H0
				rx_keisiki = "2"
			Case &H1
				rx_keisiki = "1"
			' Both members of each pair map to one code, and an unlisted byte leaves the previous
			' mode unchanged; code "4" makes the scroll handlers use kHz steps.
			Case &H2, &H82
				rx_keisiki = "3"
			Case &H8, &H88
				rx_keisiki = "4"
		End Select
		
	End Sub
	
	Private Sub sousin_freq_get(ByRef rdata() As Byte)
		
		TMP_TX_SUM = tx_sum
		tx_sum = ((Int(rdata(0) / 16) * 10 + rdata(0) - Int(rdata(0) / 16) * 16) * 10)
		tx_sum = tx_sum + ((Int(rdata(1) / 16) * 10 + rdata(1) - Int(rdata(1) / 16) * 16) / 10)
		tx_sum = tx_sum + ((Int(rdata(2) / 16) * 10 + rdata(2) - Int(rdata(2) / 16) * 16) / 1000)
		tx_sum = tx_sum + ((Int(rdata(3) / 16) * 10 + rdata(3) - Int(rdata(3) / 16) * 16) / 100000)
		
		' Same plausibility check as on the receive side.
		If TMP_TX_SUM - tx_sum > 10 Or tx_sum > 1300 Then
			
			tx_sum = TMP_TX_SUM
			
			MsgBox("データ取り込みに失敗しましたので、もう一度ボタンを押してください")
			
		End If
		
		tx_keisiki_get(rdata(4))
	End Sub
	
	Private Sub tx_keisiki_get(ByRef rdata As Byte)
		
		Select Case rdata
			Case &H0
				tx_keisiki = "2"
			Case &H1
				tx_keisiki = "1"
			Case &H2, &H82
				tx_keisiki = "3"
			Case &H8, &H88
				tx_keisiki = "4"
		End Select
		
	End Sub
	
	Private Sub signal_string_set(ByRef RX_STATUS As Byte)
		Dim d As Short
		Dim X As Integer
		Dim pw_c As Byte
		
		' 初期化
		Picture1.Image = Nothing
		Using gr As Graphics = AutoGraphics(Picture1)
			' The low 5 bits give a level from 0 to 31; with a 320-pixel box, level 10 fills
			' 320/32×10 = 100 pixels.
			pw_c = RX_STATUS And &H1FS
			
			X = Picture1.Width / 32 * pw_c
			
			Using wbr As New SolidBrush(Color.Lime)
				gr.FillRectangle(wbr, 0, 0, X, Picture1.Height)
			End Using
			
			Using p As Pen = New Pen(Color.Black, 1)
				
				For d = 1 To 31
					X = Picture1.Width / 32 * d
					gr.DrawLine(p, X, 0, X, Picture1.Height)
				Next 
			End Using
		End Using
	End Sub
	
	''' <summary>
	''' Same meter as signal_string_set, but filled red in Picture2.
	''' </summary>
	Private Sub power_string_set(ByRef TX_STATUS As Byte)
		Dim d As Short
		Dim X As Integer
		Dim pw_c As Byte
		
		' 初期化
		Picture2.Image = Nothing
		Using gr As Graphics = AutoGraphics(Picture2)
			
			Using p As Pen = New Pen(Color.Black, 1)
				' When bit 7 is set, only the grid is drawn and no level is shown.
				If (TX_STATUS And &H80S) = &H80S Then
					For d = 1 To 31
						X = Picture2.Width / 32 * d
						gr.DrawLine(p, X, 0, X, Picture2.Height)
					Next 
					Exit Sub
				End If
			End Using
			
			pw_c = TX_STATUS And &H1FS
			
			X = Picture2.Width / 32 * pw_c
			
			Using wbr As New SolidBrush(Color.Red)
				gr.FillRectangle(wbr, 0, 0, X, Picture2.Height)
			End Using
			
			Using p As Pen = New Pen(Color.Black, 1)
				
				For d = 1 To 31
					X = Picture2.Width / 32 * d
					gr.DrawLine(p, X, 0, X, Picture2.Height)
				Next 
			End Using
		End Using
	End Sub
	
	Private Sub HScroll1_Change(ByVal newScrollValue As Integer)
		Dim val1 As Double
		Dim amix_hosei As Double
		val1 = newScrollValue

		' The offset counts only while Check2 is ticked, but the label always shows the scroll
		' value.
		If Check2.CheckState = System.Windows.Forms.CheckState.Checked Then
			amix_hosei = newScrollValue
		Else
			amix_hosei = 0
		End If
		
		' In mode "4" each step is 1 kHz (value/1000). Otherwise each step is 50 Hz (value/20000):
		' value 10 shows 500 HZ and adds 0.0005.
		If tx_keisiki = "4" Then
			tx_hosei_freq = amix_hosei / 1000
			Label29.Text = VB6.Format(val1, "#####0")
			Label31.Text = "KHZ"
		Else
			tx_hosei_freq = amix_hosei / 20000
			Label29.Text = VB6.Format(val1 * 50, "#####0")
			Label31.Text = "HZ"
		End If
		
		' Mode 0 uses the transmit base alone, mode 1 the sum of both bases, and any other mode
		' the transmit base minus the receive base.
		If hannten = "0" Then
			base_freq = Val(tx_base_ini)
		ElseIf hannten = "1" Then 
			base_freq = Val(rx_base_ini) + Val(tx_base_ini)
		Else
			base_freq = Val(tx_base_ini) - Val(rx_base_ini)
		End If
		
		Dim TIME_X As Single

		TIME_X = 0.5
		' WaitTimer is passed 0.5 after each change.
		WaitTimer(TIME_X)
	End Sub
	
	''' <summary>
	''' Mirrors HScroll1_Change for the receive side, gated by Check3.
	''' </summary>
	Private Sub HScroll2_Change(ByVal newScrollValue As Integer)
		Dim val1 As Double
		Dim amix_hosei As Double

		val1 = newScrollValue
		
		If Check3.CheckState = System.Windows.Forms.CheckState.Checked Then
			amix_hosei = newScrollValue
		Else
			amix_hosei = 0
		End If
		
		If rx_keisiki = "4" Then
			rx_hosei_freq = amix_hosei / 1000
			'+converter-hosei
			If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
				' While Check1 is ticked, CONVERTER_HOSEI is subtracted from the receive offset in
				' either step size.
				rx_hosei_freq = rx_hosei_freq - CONVERTER_HOSEI
			End If
			Label27.Text = VB6.Format(val1, "##0")
			Label30.Text = "KHZ"
		Else
			rx_hosei_freq = amix_hosei / 20000
			'+converter-hosei
			If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
				rx_hosei_freq = rx_hosei_freq - CONVERTER_HOSEI
			End If
			Label27.Text = VB6.Format(val1 * 50, "##0")
			Label30.Text = "HZ"
		End If
		
		
		If hannten = "0" Then
			base_freq = Val(rx_base_ini)
		ElseIf hannten = "1" Then 
			base_freq = Val(rx_base_ini) + Val(tx_base_ini)
		Else
			base_freq = Val(tx_base_ini) - Val(rx_base_ini)
		End If
		
		Dim TIME_X As Single
		TIME_X = 0.5
		WaitTimer(TIME_X)
	End Sub
End Class
