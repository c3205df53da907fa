Option Strict Off
Option Explicit On
Partial Friend Class Form18
	Inherits System.Windows.Forms.Form

	Dim RX_CNT As Short
	Dim TMP_RX_SUM As Double
	Dim TMP_TX_SUM As Double
	Dim channel_cnt As Short
	Dim ch As String
	Dim get_data(1000) As Byte
	Dim cmd_str_pt As Short
	Dim FA_CNT As Short

	Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
		' CheckState 1 is Checked, which turns the box light green; either way HScroll2_Change is
		' rerun with the bar's current value, as Check3 also does, while Check2 reruns
		' HScroll1_Change.
		If Check1.CheckState = 1 Then
			Check1.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
		Else
			Check1.BackColor = System.Drawing.SystemColors.Control
		End If
		Call HScroll2_Change(HScroll2.Value)
	End Sub

	Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckStateChanged
		Call HScroll1_Change(HScroll1.Value)
	End Sub

	Private Sub Check3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check3.CheckStateChanged
		Call HScroll2_Change(HScroll2.Value)
	End Sub

	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		' Every mode button only shows this message while the link is closed; IC910CAT_SW becomes
		' 1 in Command2_Click once the port opens.
		If IC910CAT_SW = 0 Then
			MsgBox("ＩＣ９１０がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		' tx_keisiki codes are 1 USB, 2 LSB, 3 CW and 4 FM; the chosen one's shape turns red and
		' extrn.Text15 shows its name.
		tx_keisiki = "3"
		Shape6.BackColor = System.Drawing.Color.White
		Shape7.BackColor = System.Drawing.Color.White
		Shape8.BackColor = System.Drawing.Color.Red
		Shape9.BackColor = System.Drawing.Color.White
		extrn.Text15.Text = "CW"
	End Sub

	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		If IC910CAT_SW = 0 Then
			MsgBox("ＩＣ９１０がＣＡＴ運用のモードになっていません")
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
		If IC910CAT_SW = 0 Then
			MsgBox("ＩＣ９１０がＣＡＴ運用のモードになっていません")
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
		If IC910CAT_SW = 0 Then
			MsgBox("ＩＣ９１０がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		' mode_set sends the new mode (CI-V 06) on the next Timer1 tick, since it differs from
		' SV_TX_KEISIKI.
		tx_keisiki = "1"
		Shape6.BackColor = System.Drawing.Color.Red
		Shape7.BackColor = System.Drawing.Color.White
		Shape8.BackColor = System.Drawing.Color.White
		Shape9.BackColor = System.Drawing.Color.White
		extrn.Text15.Text = "USB"
	End Sub

	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
		If IC910CAT_SW = 0 Then
			MsgBox("ＩＣ９１０がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		' rx_keisiki uses the same codes as tx_keisiki, shown with Shape10 to Shape13 and
		' extrn.Text16.
		rx_keisiki = "1"
		Shape10.BackColor = System.Drawing.Color.Red
		Shape11.BackColor = System.Drawing.Color.White
		Shape12.BackColor = System.Drawing.Color.White
		Shape13.BackColor = System.Drawing.Color.White
		extrn.Text16.Text = "USB"
	End Sub

	Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
		If IC910CAT_SW = 0 Then
			MsgBox("ＩＣ９１０がＣＡＴ運用のモードになっていません")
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
		If IC910CAT_SW = 0 Then
			MsgBox("ＩＣ９１０がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		rx_keisiki = "3"
		Shape10.BackColor = System.Drawing.Color.White
		Shape11.BackColor = System.Drawing.Color.White
		Shape12.BackColor = System.Drawing.Color.Red
		Shape13.BackColor = System.Drawing.Color.White
		extrn.Text16.Text = "CW"
	End Sub

	Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command10.Click
		If IC910CAT_SW = 0 Then
			MsgBox("ＩＣ９１０がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		rx_keisiki = "4"
		Shape10.BackColor = System.Drawing.Color.White
		Shape11.BackColor = System.Drawing.Color.White
		Shape12.BackColor = System.Drawing.Color.White
		Shape13.BackColor = System.Drawing.Color.Red
		extrn.Text16.Text = "FM"
	End Sub

	Private Sub Command11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command11.Click
		If IC910CAT_SW = 0 Then
			MsgBox("ＩＣ９１０がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		' In automatic mode Command13, the manual main-band read, is disabled and HScroll2_Change
		' runs at once with the current value; f18_rx_auto_sw always follows rx_auto_sw.
		If rx_auto_sw = 0 Then
			rx_auto_sw = 1
			f18_rx_auto_sw = 1
			Shape14.BackColor = System.Drawing.Color.Red
			Command11.Text = "自動"
			Command13.Enabled = False
			Call HScroll2_Change(HScroll2.Value)
		Else
			rx_auto_sw = 0
			f18_rx_auto_sw = 0
			Shape14.BackColor = System.Drawing.Color.White
			Command11.Text = "手動"
			Command13.Enabled = True
		End If
	End Sub

	Private Sub Command12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command12.Click
		If IC910CAT_SW = 0 Then
			MsgBox("ＩＣ９１０がＣＡＴ運用のモードになっていません")
			Exit Sub
		End If
		' This is the same toggle for the transmit side, with Command14 and HScroll1_Change; only
		' tx_auto_sw changes here.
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
		' A manual read is refused while receive is automatic or the link is closed, and the
		' button stays disabled through the 0.5 s wait so a second click cannot start another
		' read.
		If rx_auto_sw = 1 Then Exit Sub
		If IC910CAT_SW = 0 Then Exit Sub
		Command13.Enabled = False

		' The main band (downlink) frequency is read. jyusin_freq_get takes the 03 reply while
		' WaitTimer1 lets OnComm run.
		Timer1.Enabled = False
		' TX_RX_SW and D_CNT are set before sending so the reply is taken as a main-band read;
		' Command14 uses 3 for the sub band.
		TX_RX_SW = 2
		D_CNT = 5
		' In a CI-V frame, FE FE comes first, then the receiving address and the sender's address,
		' then command 07 with D0 to select the main band, and FD to end; the second frame,
		' command 03, asks for the frequency of the band now selected.
		put_data0 = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "07D0FD"
		data_put(put_data0, res)
		put_data0 = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "03FD"
		data_put(put_data0, res)
		WaitTimer1(0.5)
		Timer1.Enabled = True
		Command13.Enabled = True
	End Sub

	Private Sub Command14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command14.Click
		If tx_auto_sw = 1 Then Exit Sub
		If IC910CAT_SW = 0 Then Exit Sub
		Command14.Enabled = False

		' The sub band (uplink) frequency is read into sousin_freq_get.
		Timer1.Enabled = False
		TX_RX_SW = 3
		D_CNT = 5
		put_data0 = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "07D1FD"
		data_put(put_data0, res)
		put_data0 = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "03FD"
		data_put(put_data0, res)
		WaitTimer1(0.5)
		Timer1.Enabled = True
		Command14.Enabled = True
	End Sub

	Private Sub HScroll2_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll2.Scroll
		' HScroll2_Change runs only at the end of a drag, with the new value, so positions passed
		' during the drag are not applied.
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll
				Call HScroll2_Change(eventArgs.NewValue)
		End Select
	End Sub

	Private Sub Form18_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Closing runs IC910cat_end, so an open link is closed and its corrections saved, unless
		' wait_sw is 1.
		Call IC910cat_end()
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' The same button starts or stops; when already running it only stops.
		If IC910CAT_SW = 1 Then
			Call IC910cat_end()
			Exit Sub
		End If

		' [IC910] CAT "on:COMn:baud:rxad:txad" as parsed in Form1: only the fourth character of
		' the port is read, e.g. "COM3" gives 3.
		MSComm1.CommPort = Val(Mid(IC910CAT_PORT, 4, 1))
		' Settings becomes, e.g., "9600,n,8,1": the configured baud, no parity, 8 data bits and 1
		' stop bit.
		MSComm1.Settings = IC910CAT_BRT & ",n,8,1"
		MSComm1.Handshaking = MSCommLib.HandshakeConstants.comNone
		' With RThreshold 1, OnComm fires for every received character, and with SThreshold 1 it
		' fires when the send buffer empties.
		MSComm1.RThreshold = 1
		MSComm1.SThreshold = 1
		' Only the port opening is trapped; on failure ERR_TRAP reports the error by message box,
		' or on Form21's Label12 during a schedule, and closes this window.
		On Error GoTo ERR_TRAP
		MSComm1.PortOpen = True

		Label15.Text = "COM OPEN"
		IC910CAT_SW = 1

		Command2.BackColor = System.Drawing.Color.Lime
		Command2.Text = "IC910CAT運用終了"
		' IC910CAT_SW is already 1 when prog_start_proc and then FIRST_mode_set run.
		Call prog_start_proc()
		Call FIRST_mode_set()
		Exit Sub

ERR_TRAP:
		If schedule_mode_sw = 0 Then
			MsgBox("ＣＯＭポート　" & IC910CAT_PORT & " のオープンができませんでした。")
		Else
			Form21.Label12.Text = SEL_EISEI & ":ＣＯＭポート　" & IC910CAT_PORT & " のオープンができませんでした"
		End If
		Me.Close()
	End Sub

	Private Sub IC910cat_end()
		Dim adr As Short
		Dim X As Integer

		' While wait_sw is 1 nothing happens, not even the scale redraw, so a stop asked for then
		' is dropped and has to be asked for again.
		If wait_sw = 1 Then Exit Sub
		'目盛削除
		Picture1.Image = Nothing
		Picture2.Image = Nothing
		Using g As Graphics = AutoGraphics(Picture1), g2 As Graphics = AutoGraphics(Picture2), p As New Pen(Color.Black, 1)
			For adr = 1 To 31
				X = Picture1.Width / 32 * adr
				g.DrawLine(p, X, 0, X, Picture1.Height)
				X = Picture2.Width / 32 * adr
				g2.DrawLine(p, X, 0, X, Picture2.Height)
			Next adr
		End Using

		' The scales are reset even when the link is already closed; only the port and state reset
		' below need an open link.
		If IC910CAT_SW = 0 Then Exit Sub

		MSComm1.PortOpen = False
		IC910CAT_SW = 0
		Command2.Text = "IC910CAT運用開始"
		Label15.Text = "COM CLOSE"
		Label25.Text = ""
		Command2.BackColor = System.Drawing.SystemColors.Control
		' The scroll corrections are saved on every close of the link.
		Call HOSEI_SAVE()
	End Sub
End Class
