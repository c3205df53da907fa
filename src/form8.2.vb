' Runs the satellite operation panel that drives the transceiver over a serial CAT link through
' MSComm1. Each command goes out as a ten-character hex string via data_put. Most handlers refuse
' to act until Command2 has opened the port and set FT847CAT_SW to 1. Mode buttons and auto/manual
' toggles write shared module flags such as tx_keisiki, rx_keisiki, rx_auto_sw, tx_auto_sw and
' auto_reciev_mode, which Timer1, Timer2 and the scroll handlers read. Closing the form goes
' through Command1_Click, which ends CAT operation before hiding.
Option Strict Off
Option Explicit On

Imports AxMSCommLib
Partial Friend Class form8
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shape6 to Shape9 light the transmit mode, Shape10 to Shape13 the receive mode, Shape14 and
	''' Shape15 the receive and transmit auto state, and Shape16 the converter state; red marks the
	''' active one.
	''' </summary>
	Private WithEvents Shape15 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape6 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape16 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape4 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Line2 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
	Private WithEvents Shape5 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents Shape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
	Private WithEvents ShapeContainer5 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Private WithEvents ShapeContainer4 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Private WithEvents ShapeContainer3 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Private WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
	
	Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
		
		' A CheckState of 1 is Checked, so the converter offset is shown on Label35. Str puts a
		' leading space before a positive number, so an offset of 100 displays as "- 100MHZ".
		If Check1.CheckState = 1 Then
			Check1.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
			Shape16.FillColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
			Label34.Visible = True
			Label22.Visible = False
			Label35.Text = "-" & Str(CONVERTER_HOSEI) & "MHZ"
			Label35.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
		Else
			' SystemColors.Control is the system button-face colour, the default look.
			Check1.BackColor = System.Drawing.SystemColors.Control
			Shape16.FillColor = System.Drawing.SystemColors.Control
			Label34.Visible = False
			Label22.Visible = True
			Label35.Text = ""
			Label35.BackColor = System.Drawing.SystemColors.Control
		End If
		
		' Every toggle runs HScroll2_Change with the new check state.
		Call HScroll2_Change(HScroll2.Value)
	End Sub
	
	
	Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckStateChanged
		
		' Retunes through HScroll1_Change so the new Check2 state takes effect at once.
		Call HScroll1_Change(HScroll1.Value)
	End Sub
	
	Private Sub Check3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check3.CheckStateChanged
		
		Call HScroll2_Change(HScroll2.Value)
	End Sub
	
	Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command10.Click
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Return
		End If
		' The digit codes are shared by all mode buttons: "1" USB, "2" LSB, "3" CW, "4" FM. Only
		' one of Shape10 to Shape13 is red at a time, and the mode name is mirrored into
		' extrn.Text16.
		rx_keisiki = "4"
		Shape10.BackColor = System.Drawing.Color.White
		Shape11.BackColor = System.Drawing.Color.White
		Shape12.BackColor = System.Drawing.Color.White
		Shape13.BackColor = System.Drawing.Color.Red
		extrn.Text16.Text = "FM"
	End Sub
	
	Sub Command11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command11.Click
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		
		' Receive auto mode and automatic receive-frequency capture are exclusive: Command18 turns
		' capture on, and this button refuses while it is active.
		If auto_reciev_mode = 1 Then
			MsgBox("受信周波数の自動取り込みモードになっています。自動取り込みモードを解除してから自動モードにしてください。")
			Exit Sub
		End If
		If rx_auto_sw = 0 Then
			rx_auto_sw = 1
			' f8_rx_auto_sw copies rx_auto_sw in both branches so other code sees the same state.
			' Manual receive (Command13) and capture (Command18) are disabled while auto is on.
			f8_rx_auto_sw = 1
			Shape14.BackColor = System.Drawing.Color.Red
			Command11.Text = "自動"
			Command13.Enabled = False
			Command18.Enabled = False
			' Pushes the current scroll position at once, so the radio does not wait for the next
			' scroll change.
			Call HScroll2_Change(HScroll2.Value)
		Else
			rx_auto_sw = 0
			f8_rx_auto_sw = 0
			Shape14.BackColor = System.Drawing.Color.White
			Command11.Text = "手動"
			Command13.Enabled = True
			Command18.Enabled = True
		End If
	End Sub
	
	
	
	Private Sub Command12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command12.Click
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		' Mirrors Command11 for transmit: while auto is on, manual transmit (Command14) is
		' disabled and HScroll1_Change is run once to apply the current position.
		If tx_auto_sw = 0 Then
			tx_auto_sw = 1
			Shape15.BackColor = System.Drawing.Color.Red
			Command12.Text = "自動"
			Command14.Enabled = False
			Call HScroll1_Change(HScroll1.Value)
		Else
			tx_auto_sw = 0
			Shape15.BackColor = System.Drawing.Color.White
			Command12.Text = "手動"
			Command14.Enabled = True
		End If
	End Sub
	
	Private Sub Command13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command13.Click
		Dim msg As String
		Dim msg2 As String
		Dim wait_time As Single
		
		' Acts only in manual receive mode with CAT open.
		If rx_auto_sw = 1 Then Exit Sub
		If FT847CAT_SW = 0 Then Exit Sub
		' The button stays disabled until the wait ends, so repeated clicks cannot queue
		' overlapping commands.
		Command13.Enabled = False
		
		' Timer1 is stopped so it cannot tick while TX_RX_SW, D_CNT and the command string are in
		' flight. It is restarted on both exit paths.
		Timer1.Enabled = False
		TX_RX_SW = 2
		D_CNT = 5
		msg = "0000000013"
		Call data_put(msg, msg2)
		
		' Waits 0.5 seconds through WaitTimer1 before the timer is resumed.
		wait_time = 0.5
		Call WaitTimer1(wait_time)
		If tx_auto_sw = 1 Then
			Timer1.Enabled = True
			Command13.Enabled = True
		Else
			' In manual transmit mode, tx_auto_sw is raised for exactly one direct Timer1_Tick
			' call and then restored to 0. That tick therefore runs as if transmit were automatic,
			' without leaving auto mode on.
			tx_auto_sw = 1
			Call Timer1_Tick(Timer1, New System.EventArgs())
			tx_auto_sw = 0
			Timer1.Enabled = True
			Command13.Enabled = True
		End If
	End Sub
	
	Private Sub Command14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command14.Click
		Dim msg As String
		Dim msg2 As String
		Dim wait_time As Single
		
		' Same sequence as Command13 with TX_RX_SW = 3 and command "0000000023". It has no extra
		' Timer1_Tick call.
		If tx_auto_sw = 1 Then Exit Sub
		If FT847CAT_SW = 0 Then Exit Sub
		Command14.Enabled = False
		
		Timer1.Enabled = False
		TX_RX_SW = 3
		D_CNT = 5
		msg = "0000000023"
		Call data_put(msg, msg2)
		
		wait_time = 0.5
		Call WaitTimer1(wait_time)
		Timer1.Enabled = True
		Command14.Enabled = True
	End Sub
	
	Private Sub Command15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command15.Click
		Dim msg As String
		Dim msg2 As String
		Dim wait_time As Single
		
		' Yellow marks the sequence as running; the form's saved background colour is restored at
		' the end.
		Command15.BackColor = System.Drawing.Color.Yellow
		msg = "3E0000002B"
		Call data_put(msg, msg2)
		msg = "2A0000002A"
		Call data_put(msg, msg2)
		Label25.Text = "ＣＴＣＳＳトーン信号を送信"
		' "0000000008" and "0000000088" are the same pair Command16 sends for ptt_sw on and off.
		' Here they bracket a fixed 2-second WaitTimer while the CTCSS tone is reported on
		' Label25.
		msg = "0000000008"
		Call data_put(msg, msg2)
		wait_time = 2
		Call WaitTimer(wait_time)
		msg = "0000000088"
		Call data_put(msg, msg2)
		Label25.Text = "ＣＴＣＳＳトーン信号７４．４ＨＺを送信完了"
		' Clearing SV_TX_KEISIKI means the next comparison against it finds no match.
		SV_TX_KEISIKI = ""
		Command15.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(FORM_BackColor_IRO))
	End Sub
	
	Private Sub Command16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command16.Click
		Dim msg As String
		Dim msg2 As String
		
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		' ptt_sw alternates between 0 and 1 on each click; red shows the on state. Command2 resets
		' it to 0 when CAT opens.
		If ptt_sw = 0 Then
			ptt_sw = 1
			msg = "0000000008"
			Call data_put(msg, msg2)
			Command16.BackColor = System.Drawing.Color.Red
		Else
			ptt_sw = 0
			msg = "0000000088"
			Call data_put(msg, msg2)
			Command16.BackColor = System.Drawing.SystemColors.Control
		End If
	End Sub
	
	Sub Command17_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command17.Click
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		
		
		' The beacon mode string is sent only when the beacon is switched on. Switching it off
		' sends nothing and just restores the colour.
		If beacon_sw = 0 Then
			beacon_sw = 1
			f8_beacon_sw = 1
			Command17.BackColor = System.Drawing.Color.Yellow
			Call BECON_TYPE_SET()
		Else
			beacon_sw = 0
			f8_beacon_sw = 0
			Command17.BackColor = System.Drawing.SystemColors.Control
		End If
		
	End Sub
	Private Sub BECON_TYPE_SET()
		Dim msg As String
		Dim msg2 As String
		
		If FT847CAT_SW = 0 Then Exit Sub
		
		
		' SV_RX_KEISIKI caches the last beacon type. Repeating the same type sends nothing.
		If SAT_BECON_TYPE = SV_RX_KEISIKI Then Exit Sub
		
		' The cache is updated before the frequency test, so a type recorded while recive_freq is
		' above 460 is also skipped on later calls.
		SV_RX_KEISIKI = SAT_BECON_TYPE
		' A two-character prefix from the type code is joined to one of two eight-character
		' suffixes. For example, type "3" without ISSDG or split gives "02" & "00000017" =
		' "0200000017".
		If recive_freq <= 460 Then
			Select Case SAT_BECON_TYPE
				Case "1"
					msg = "01"
				Case "2"
					msg = "00"
				Case "3"
					msg = "02"
				Case "4"
					msg = "08"
			End Select
			If SEL_EISEI = "ISSDG" Or split_sw = 1 Then
				msg = msg & "00000007"
			Else
				msg = msg & "00000017"
			End If
			Call data_put(msg, msg2)
		End If
	End Sub
	Public Sub Command18_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command18.Click
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		
		' Capture is allowed only when syori_sw is 2, the fixed receive-frequency mode named in
		' the message. Timer2 runs only while auto_reciev_mode is 1, and f8_auto_reciev_mode
		' mirrors it.
		If syori_sw = 2 Then
			If auto_reciev_mode = 0 Then
				Command13.Enabled = False
				Command18.BackColor = System.Drawing.Color.Yellow
				auto_reciev_mode = 1
				f8_auto_reciev_mode = 1
				Timer2.Enabled = True
			Else
				Command13.Enabled = True
				Command18.BackColor = System.Drawing.SystemColors.Control
				auto_reciev_mode = 0
				f8_auto_reciev_mode = 0
				Timer2.Enabled = False
			End If
		Else
			MsgBox("受信周波数固定モードに変更してください。")
		End If
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		' Transmit counterpart of the receive mode buttons: same digit codes, with Shape6 to
		' Shape9 and extrn.Text15 used.
		tx_keisiki = "3"
		Shape6.BackColor = System.Drawing.Color.White
		Shape7.BackColor = System.Drawing.Color.White
		Shape8.BackColor = System.Drawing.Color.Red
		Shape9.BackColor = System.Drawing.Color.White
		extrn.Text15.Text = "CW"
	End Sub
	
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		tx_keisiki = "4"
		Shape6.BackColor = System.Drawing.Color.White
		Shape7.BackColor = System.Drawing.Color.White
		Shape8.BackColor = System.Drawing.Color.White
		Shape9.BackColor = System.Drawing.Color.Red
		extrn.Text15.Text = "FM"
	End Sub
	
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		tx_keisiki = "2"
		Shape6.BackColor = System.Drawing.Color.White
		Shape7.BackColor = System.Drawing.Color.Red
		Shape8.BackColor = System.Drawing.Color.White
		Shape9.BackColor = System.Drawing.Color.White
		extrn.Text15.Text = "LSB"
	End Sub
	
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		tx_keisiki = "1"
		Shape6.BackColor = System.Drawing.Color.Red
		Shape7.BackColor = System.Drawing.Color.White
		Shape8.BackColor = System.Drawing.Color.White
		Shape9.BackColor = System.Drawing.Color.White
		extrn.Text15.Text = "USB"
	End Sub
	
	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		rx_keisiki = "1"
		Shape10.BackColor = System.Drawing.Color.Red
		Shape11.BackColor = System.Drawing.Color.White
		Shape12.BackColor = System.Drawing.Color.White
		Shape13.BackColor = System.Drawing.Color.White
		extrn.Text16.Text = "USB"
	End Sub
	
	Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		rx_keisiki = "2"
		Shape10.BackColor = System.Drawing.Color.White
		Shape11.BackColor = System.Drawing.Color.Red
		Shape12.BackColor = System.Drawing.Color.White
		Shape13.BackColor = System.Drawing.Color.White
		extrn.Text16.Text = "LSB"
	End Sub
	
	Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click
		
		If FT847CAT_SW = 0 Then
			MsgBox("ＦＴ８４７がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		rx_keisiki = "3"
		Shape10.BackColor = System.Drawing.Color.White
		Shape11.BackColor = System.Drawing.Color.White
		Shape12.BackColor = System.Drawing.Color.Red
		Shape13.BackColor = System.Drawing.Color.White
		extrn.Text16.Text = "CW"
	End Sub
	
	Private Sub form8_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
		' Closing the window runs the same stop-and-hide path as the Command1 button.
		Call Command1_Click(Command1, New System.EventArgs())
	End Sub
	
	Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		
		' ft847cat_end runs first. If the port is still open afterwards, the form stays visible
		' and the user is asked to stop first.
		Call ft847cat_end()
		If MSComm1.PortOpen = True Then
			MsgBox("停止させてから、終了してください")
		Else
			Me.Visible = False
		End If
	End Sub
	
	Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Dim work_st As String
		Dim msg As String
		Dim msg2 As String
		
		' The same button both starts and ends CAT operation. When FT847CAT_SW is already 1, it
		' only ends it.
		If FT847CAT_SW = 1 Then
			Call ft847cat_end()
			Exit Sub
		End If
		
		' Only the fourth character is read, so "COM3" gives port 3. A port number of two digits
		' would be cut to its first digit.
		MSComm1.CommPort = Val(Mid(FT847CAT_PORT, 4, 1))
		' FT847CAT_BRT is the bare rate, e.g. "4800" gives "4800,n,8,1".
		MSComm1.Settings = FT847CAT_BRT & ",n,8,1"
		' Handshaking 0 means no flow control. Thresholds of 1 raise a comm event for each
		' character received or sent.
		MSComm1.Handshaking = 0
		MSComm1.RThreshold = 1
		MSComm1.SThreshold = 1
		' The error trap is set just before PortOpen, so a port that cannot be opened jumps to
		' ERR_TRAP, which reports it and hides the form.
		On Error GoTo ERR_TRAP
		MSComm1.PortOpen = True
		
		Label15.Text = "COM OPEN"
		
		work_st = "OK"
		
		
		If InStr(work_st, "OK") < 1 Then
			MsgBox("ＦＴ８４７と正常に接続されていません")
			FT847CAT_SW = 1
			Call ft847cat_end()
			FT847CAT_SW = 0
			Exit Sub
		End If
		
		FT847CAT_SW = 1
		ptt_sw = 0
		
		' KeyPreview lets the form see key events before its controls do, once CAT is running.
		KeyPreview = True
		
		msg = "0000000000"
		Call data_put(msg, msg2)

		' Split is chosen when Label1 and Label2 begin with the same two characters. For example,
		' "43x" and "43y" give split_sw = 1.
		If Mid(Label1.Text, 1, 2) = Mid(Label2.Text, 1, 2) Then
			split_sw = 1
		Else
			split_sw = 0
		End If
		If SEL_EISEI = "ISSDG" Or split_sw = 1 Then
			' schedule_mode_sw selects how notices are shown: a blocking MsgBox when it is 0,
			' otherwise a status line on Form21.Label12. The ERR_TRAP path follows the same rule.
			If schedule_mode_sw = 0 Then
				MsgBox("ＳＰＬＩＴ運用に設定してください" & vbCrLf & "送信周波数は手動設定になります。")
			Else
				Form21.Label12.Text = SEL_EISEI & ":ＳＰＬＩＴ運用に設定してください　送信周波数は手動設定になります"
			End If
		Else
			' Sent only when neither ISSDG nor split applies.
			msg = "000000004E"
			Call data_put(msg, msg2)
		End If
		If SEL_EISEI = "GO-32" Then
			If schedule_mode_sw = 0 Then
				MsgBox("ＦＴ８４７のメニュー２３のデジタルモードの設定を９６００ＢＰＳに設定変更してください。！！", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
			Else
				Form21.Label12.Text = SEL_EISEI & ":ＦＴ８４７のメニュー２３のデジタルモードの設定を９６００ＢＰＳに設定変更してください"
			End If
		End If
		Command2.BackColor = System.Drawing.Color.Lime
		Command2.Text = "FT847CAT運用終了"
		' Runs only after a successful open; prog_start_proc and FIRST_mode_set are called in this
		' order.
		Call prog_start_proc()
		Call FIRST_mode_set()
		Exit Sub
		
ERR_TRAP: 
		If schedule_mode_sw = 0 Then
			MsgBox("ＣＯＭポート　" & FT847CAT_PORT & " のオープンができませんでした。")
		Else
			Form21.Label12.Text = SEL_EISEI & ":ＣＯＭポート　" & FT847CAT_PORT & " のオープンができませんでした"
		End If
		' On an open failure, the form is hidden and FT847CAT_SW stays 0.
		Me.Visible = False
	End Sub
End Class
