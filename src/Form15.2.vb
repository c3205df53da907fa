' Drives a serial-connected TS2000 transceiver from a form: it opens and closes the port, picks
' transmit and receive modes, toggles automatic tracking and beacon modes, and keys CW messages
' that it also logs. Almost every radio action is gated on the shared flag TS2000CAT_SW, which
' Command2_Click sets to 1 after opening MSComm1 and TS2000CAT_END clears after sending closing
' commands and closing the port. Commands go out as semicolon-terminated strings through data_put,
' and WaitTimer1 pauses between steps. Flags such as rx_auto_sw, tx_auto_sw, auto_reciev_mode and
' beacon_sw are shared with other handlers and timers, and several are mirrored in f15_ copies.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form15
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the converter display on or off, colouring Check1, Shape16 and Label35 with
    ''' RMT_RECEIVE_COLOR (parsed by Val as an OLE colour) when checked and with the button-face
    ''' colour otherwise, and swapping which of Label34 and Label22 is visible.
    ''' </summary>
    Private Sub Check1_CheckStateChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged

        If Check1.CheckState = 1 Then
            Check1.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))
            Shape16.FillColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))
            Label34.Visible = True
            Label22.Visible = False
            ' Str keeps a leading space for non-negative values, so a CONVERTER_HOSEI of 116 shows
            ' as "- 116MHZ".
            Label35.Text = "-" & Str(CONVERTER_HOSEI) & "MHZ"
            Label35.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))

        Else
            ' SystemColors.Control is the system button-face colour.
            Check1.BackColor = System.Drawing.SystemColors.Control
            Shape16.FillColor = System.Drawing.SystemColors.Control
            Label34.Visible = False
            Label22.Visible = True
            Label35.Text = ""
            Label35.BackColor = System.Drawing.SystemColors.Control

        End If
        ' Re-runs the HScroll2 change handler with the unchanged slider value so whatever it
        ' computes picks up the new converter state straight away.
        Call HScroll2_Change(HScroll2.Value)

    End Sub

    ''' <summary>
    ''' Command7 to Command10 set the receive mode code rx_keisiki ("1" USB, "2" LSB, "3" CW, "4"
    ''' FM). Each lights exactly one of Shape10 to Shape13 red like a radio button and copies the
    ''' mode name to extrn.Text16; nothing is sent to the radio here.
    ''' </summary>
    Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command10.Click
        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
            Exit Sub
        End If
        rx_keisiki = "4"
        Shape10.BackColor = Color.White
        Shape11.BackColor = Color.White
        Shape12.BackColor = Color.White
        Shape13.BackColor = Color.Red
        extrn.Text16.Text = "FM"

    End Sub

    ''' <summary>
    ''' Toggles automatic receive. Any running auto-receive mode is first turned off through
    ''' Command19_Click, which flips auto_reciev_mode back only when syori_sw is 2.
    ''' </summary>
    Public Sub Command11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command11.Click
        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
            Exit Sub
        End If
        If auto_reciev_mode = 1 Then
            Call Command19_Click(Command19, New System.EventArgs())
        End If

        ' While automatic receive is on, the manual read (Command13) and auto-receive (Command19)
        ' buttons stay disabled so they cannot act alongside it, and the current HScroll2 value is
        ' applied at once.
        If rx_auto_sw = 0 Then
            rx_auto_sw = 1
            f15_rx_auto_sw = 1
            Shape14.BackColor = Color.Red
            Command11.Text = "自動"
            Command13.Enabled = False
            Command19.Enabled = False
            Call HScroll2_Change(HScroll2.Value)
        Else
            rx_auto_sw = 0
            f15_rx_auto_sw = 0
            Shape14.BackColor = Color.White
            Command11.Text = "手動"
            Command13.Enabled = True
            Command19.Enabled = True
            ' When switching back to manual with FREQ_AUTO_SW set to "1", Command19_Click is
            ' called to toggle auto-receive mode again.
            If FREQ_AUTO_SW = "1" Then
                Call Command19_Click(Command19, New System.EventArgs())
            End If

        End If


    End Sub

    ''' <summary>
    ''' Toggles automatic transmit. Switching it on disables the manual FB read (Command14) and
    ''' applies the current HScroll1 value immediately.
    ''' </summary>
    Private Sub Command12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command12.Click
        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
            Exit Sub
        End If
        If tx_auto_sw = 0 Then
            tx_auto_sw = 1
            Shape15.BackColor = Color.Red
            Command12.Text = "自動"
            Command14.Enabled = False
            Call HScroll1_Change(HScroll1.Value)
        Else
            tx_auto_sw = 0
            Shape15.BackColor = Color.White
            Command12.Text = "手動"
            Command14.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Reads frequency with "FA;" while manual receive is in use. Timer1 is stopped for the query
    ''' and half-second wait so its ticks do not interleave, and every exit path re-enables both
    ''' Timer1 and the button.
    ''' </summary>
    Private Sub Command13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command13.Click
        Dim Ret_data As String

        If rx_auto_sw = 1 Then Exit Sub
        If TS2000CAT_SW = 0 Then Exit Sub
        Command13.Enabled = False

        Timer1.Enabled = False
        TX_RX_SW = 2
        D_CNT = 5
        Call data_put("FA;", Ret_data)
        WaitTimer1(0.5)
        ' If automatic transmit is already on, the running timer will make the follow-up pass, so
        ' the handler stops here.
        If tx_auto_sw = 1 Then
            Timer1.Enabled = True
            Command13.Enabled = True
            Exit Sub
        End If

        ' Otherwise tx_auto_sw is raised for just one direct Timer1_Tick pass and then restored to
        ' 0.
        tx_auto_sw = 1
        Timer1_Tick(Timer1, New System.EventArgs())
        tx_auto_sw = 0
        Timer1.Enabled = True
        Command13.Enabled = True
    End Sub

    ''' <summary>
    ''' Same pattern as Command13 but for "FB;" with TX_RX_SW = 3, and with no extra Timer1_Tick
    ''' pass. Blocked while automatic transmit is on.
    ''' </summary>
    Private Sub Command14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command14.Click
        Dim Ret_data As String

        If tx_auto_sw = 1 Then
            Exit Sub
        End If

        If TS2000CAT_SW = 0 Then Exit Sub
        Command14.Enabled = False

        Timer1.Enabled = False

        TX_RX_SW = 3
        D_CNT = 5
        Call data_put("FB;", Ret_data)
        WaitTimer1(0.5)
        Timer1.Enabled = True
        Command14.Enabled = True

    End Sub


    ''' <summary>
    ''' Sends a fixed tone sequence: it sets the tone commands, keys TX, holds for two seconds,
    ''' returns to RX and restores the tone setting. The button stays yellow until the sequence
    ''' ends. Unlike most handlers it does not check TS2000CAT_SW.
    ''' </summary>
    Private Sub Command15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command15.Click
        Dim Ret_data As String

        Command15.BackColor = Color.Yellow
        Call data_put("TN03;", Ret_data)
        Call data_put("TO1;", Ret_data)
        Label25.Text = "トーン信号を送信"
        Call data_put("TX;", Ret_data)
        WaitTimer1(2)
        Call data_put("RX;", Ret_data)
        Label25.Text = "トーン信号７４．４ＨＺを送信完了"
        SV_TX_KEISIKI = ""
        Call data_put("TN01;", Ret_data)
        ' Restores the button to the form's own background colour, FORM_BackColor_IRO, rather than
        ' the system colour.
        Command15.BackColor = System.Drawing.ColorTranslator.FromOle(FORM_BackColor_IRO)

    End Sub

    ''' <summary>
    ''' Manual push-to-talk toggle: ptt_sw records whether "TX;" or "RX;" was sent last, and the
    ''' button is red while transmitting.
    ''' </summary>
    Private Sub Command16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command16.Click
        Dim Ret_data As String

        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がＣＡＴ運用のモードになっていません")
            Exit Sub
        End If
        If ptt_sw = 0 Then
            ptt_sw = 1
            Call data_put("TX;", Ret_data)
            Command16.BackColor = System.Drawing.Color.Red
        Else
            ptt_sw = 0
            Call data_put("RX;", Ret_data)
            Command16.BackColor = System.Drawing.SystemColors.Control
        End If
    End Sub

    ''' <summary>
    ''' Toggles beacon mode. Switching it on applies the beacon mode through BECON_TYPE_SET;
    ''' switching it off only resets the flags and colour and sends nothing.
    ''' </summary>
    Public Sub Command17_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command17.Click
        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
            Exit Sub
        End If

        If beacon_sw = 0 Then

            beacon_sw = 1
            f15_beacon_sw = 1
            Command17.BackColor = Color.Yellow
            Call BECON_TYPE_SET()
        Else
            beacon_sw = 0
            f15_beacon_sw = 0
            Command17.BackColor = System.Drawing.SystemColors.Control

        End If


    End Sub

    ''' <summary>
    ''' Sends the beacon mode to the radio at most once per change. SV_RX_KEISIKI holds the last
    ''' type applied, so a repeat call with the same SAT_BECON_TYPE returns early. The type is
    ''' recorded before the recive_freq check, so above 1300 it is marked applied although nothing
    ''' is sent.
    ''' </summary>
    Private Sub BECON_TYPE_SET()
        Dim kindex As String
        Dim w_data As String
        Dim w_data2 As String

        If TS2000CAT_SW = 0 Then
            Exit Sub
        End If
        If SAT_BECON_TYPE = SV_RX_KEISIKI Then
            Exit Sub
        End If
        SV_RX_KEISIKI = SAT_BECON_TYPE

        If recive_freq > 1300 Then Exit Sub

        ' Types "1" and "2" are swapped and "3" and "4" pass through unchanged, e.g.
        ' SAT_BECON_TYPE "1" becomes "MD2;".
        Select Case SAT_BECON_TYPE
            Case "1"
                kindex = "2"
            Case "2"
                kindex = "1"
            Case "3"
                kindex = "3"
            Case "4"
                kindex = "4"
        End Select
        w_data = "SA1010000;"
        ' The SA command is passed to trace_set before being sent, then the MD mode command
        ' follows.
        Call trace_set(w_data)
        Call data_put(w_data, w_data2)
        kindex = "MD" & kindex & ";"
        Call data_put(kindex, w_data2)

    End Sub

    ''' <summary>
    ''' Toggles auto-receive mode, which needs syori_sw = 2; otherwise only a message appears. While
    ''' it is on, Timer2 runs and the manual read button Command13 is disabled.
    ''' </summary>
    Public Sub Command19_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command19.Click
        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
            Exit Sub
        End If
        If syori_sw = 2 Then
            If auto_reciev_mode = 0 Then
                Command13.Enabled = False
                Command19.BackColor = Color.Yellow
                auto_reciev_mode = 1
                f15_auto_reciev_mode = 1
                Timer2.Enabled = True
            Else
                Command13.Enabled = True
                Command19.BackColor = System.Drawing.SystemColors.Control
                auto_reciev_mode = 0
                f15_auto_reciev_mode = 0
                Timer2.Enabled = False

            End If
        Else
            MsgBox("受信周波数固定モードに変更してください。")
        End If
    End Sub

    ''' <summary>
    ''' Opens or closes the CW panel. Opening enables Frame8, focuses the call-sign box and deletes
    ''' the previous CW log, so each CW session starts a fresh log.
    ''' </summary>
    Private Sub Command20_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command20.Click

        If f15_cw_sw = 0 Then
            f15_cw_sw = 1
            Command20.Text = "ＣＷ終了"
            Command20.BackColor = Color.Cyan
            Frame8.Enabled = True
            Text1.Focus()

            ' Resume Next lets Kill fail silently when no log exists; GoTo 0 restores normal error
            ' raising.
            On Error Resume Next
            Kill("TS2000_CW_LOG.LOG")
            On Error GoTo 0
        Else
            f15_cw_sw = 0
            Command20.Text = "ＣＷ開始"
            Command20.BackColor = System.Drawing.SystemColors.Control
            Frame8.Enabled = False
        End If
        ' The form is 2140 twips taller while the CW panel is open (8515 against 6375), with the
        ' width unchanged.
        If f15_cw_sw = 0 Then
            Me.Width = VB6.TwipsToPixelsX(6735)
            Me.Height = VB6.TwipsToPixelsY(6375)
        Else
            Me.Width = VB6.TwipsToPixelsX(6735)
            Me.Height = VB6.TwipsToPixelsY(8515)
        End If

        ' The speed is zero-padded to three digits, e.g. CW_SPEED 20 sends "KS020;". It is sent on
        ' both opening and closing.
        Dim A_data As String = "KS" & VB6.Format(CW_SPEED, "000") & ";"
        Dim Ret_data As String

        Call data_put(A_data, Ret_data)


    End Sub
    ''' <summary>
    ''' Reads the NumLock toggle state from the low bit of GetKeyState. Both numlock_sw and the
    ''' saved copy sv_numlock_sw take that state.
    ''' </summary>
    Private Sub numlock_chk()

        Dim keystat As Integer

        keystat = GetKeyState(VK_NUMLOCK)

        If (keystat And 1) Then
            numlock_sw = 1
            sv_numlock_sw = 1
        Else
            numlock_sw = 0
            sv_numlock_sw = 0
        End If

    End Sub
    ''' <summary>
    ''' Simulates one NumLock key press with a key-down event (flag 1, extended key) and then a
    ''' key-up event (flag 3, extended plus key-up). MapVirtualKey with map type 0 supplies the scan
    ''' code.
    ''' </summary>
    Private Sub numlock_push()
        Dim nScanCode As Integer

        nScanCode = MapVirtualKey(VK_NUMLOCK, 0)

        keybd_event(VK_NUMLOCK, nScanCode, 1, 0)

        keybd_event(VK_NUMLOCK, nScanCode, 3, 0)

    End Sub
    ''' <summary>
    ''' Turns NumLock off only if it was recorded as on, updating numlock_sw before pressing the
    ''' key.
    ''' </summary>
    Private Sub numlock_off()

        If numlock_sw <> 1 Then Exit Sub
        numlock_sw = 0
        Call numlock_push()

    End Sub

    ''' <summary>
    ''' Brings NumLock back to the state saved by numlock_chk, pressing the key only when the
    ''' current numlock_sw differs from sv_numlock_sw.
    ''' </summary>
    Private Sub numlock_set()

        If sv_numlock_sw = 0 Then
            If numlock_sw = 1 Then Call numlock_push()

        Else

            If numlock_sw = 0 Then Call numlock_push()
        End If


    End Sub
    ''' <summary>
    ''' Shared click handler for the command21 button array. The sender's position in the array
    ''' selects the CW_MESSAGE entry to send, and the button is lit cyan while it is keyed.
    ''' </summary>
    Private Sub Command21_Click(ByVal eventSender As System.Object, ByVal e As System.EventArgs)

        Dim index As Short
        index = -1

        'イベントを発生したコントロールのIndexを取得する 
        index = Array.IndexOf(command21, eventSender)

        command21(index).BackColor = Color.Cyan
        command21(index).Refresh()

        Dim cw_data As String

        cw_data = CW_MESSAGE(index)
        ' %C is replaced by the call sign in Text1 and %S by the Combo3 text. The expanded message
        ' is logged before sending.
        cw_data = Replace(cw_data, "%C", Trim(Text1.Text))
        cw_data = Replace(cw_data, "%S", Trim(Combo3.Text))

        cw_log(cw_data, Trim(Text1.Text), Trim(Combo3.Text))

        Dim cw_cnt As Short
        Dim A_data As String, Ret_data As String

        ' The message is sent in KY commands, each carrying exactly 24 characters with space
        ' padding. A 30-character message goes as its first 24 characters, then the last 6 padded
        ' with 18 spaces. Only the first 48 characters are ever sent.
        If Len(cw_data) <= 24 Then
            ' The loop runs from the current length to 23, appending 24 minus length spaces. At
            ' exactly 24 characters it runs zero times.
            For cw_cnt = Len(cw_data) To 23
                cw_data = cw_data & " "
            Next
            A_data = "KY " & cw_data & ";"
            Call data_put(A_data, Ret_data)
        Else
            A_data = "KY " & Mid(cw_data, 1, 24) & ";"
            Call data_put(A_data, Ret_data)
            cw_data = Mid(cw_data, 25)
            If Len(cw_data) <= 24 Then
                For cw_cnt = Len(cw_data) To 23
                    cw_data = cw_data & " "
                Next
                A_data = "KY " & cw_data & ";"
                Call data_put(A_data, Ret_data)
            Else
                A_data = "KY " & Mid(cw_data, 1, 24) & ";"
                Call data_put(A_data, Ret_data)
            End If
        End If

        ' Holds the highlight briefly so the click is visible before the colour is reset.
        WaitTimer(0.1)
        command21(index).BackColor = System.Drawing.SystemColors.Control

    End Sub
    ''' <summary>
    ''' Appends one comma-separated line per keyed message to TS2000_CW_LOG.LOG: current time,
    ''' SEL_EISEI, call sign, report and text. Any file error skips the write and shows a message
    ''' instead.
    ''' </summary>
    Private Sub cw_log(ByRef cw_data As String, ByRef call_sign As String, ByRef rst As String)

        Dim KK As Short

        On Error GoTo Err_hand1
        ' FreeFile picks an unused file number, so the log does not collide with other open files.
        KK = FreeFile()   '空ファイル番号の取得

        FileOpen(KK, "TS2000_CW_LOG.LOG", OpenMode.Append)
        PrintLine(KK, Now() & "," & SEL_EISEI & "," & call_sign & "," & rst & "," & cw_data)
        FileClose(KK)
        Exit Sub
Err_hand1:

        MsgBox("TS2000_CW_LOG.LOGファイルがオープンできません")
    End Sub

    ''' <summary>
    ''' Clears the call sign used for %C and returns focus so a new one can be typed.
    ''' </summary>
    Private Sub Command22_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command22.Click
        Text1.Text = ""
        Text1.Focus()
    End Sub

    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
            Exit Sub
        End If
        ' Command3 to Command6 set the transmit mode code tx_keisiki ("1" USB, "2" LSB, "3" CW,
        ' "4" FM). Each lights one of Shape6 to Shape9 and copies the name to extrn.Text15.
        tx_keisiki = "3"
        Shape6.BackColor = Color.White
        Shape7.BackColor = Color.White
        Shape8.BackColor = Color.Red
        Shape9.BackColor = Color.White
        extrn.Text15.Text = "CW"
    End Sub

    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
            Exit Sub
        End If
        tx_keisiki = "4"
        Shape6.BackColor = Color.White
        Shape7.BackColor = Color.White
        Shape8.BackColor = Color.White
        Shape9.BackColor = Color.Red
        extrn.Text15.Text = "FM"
    End Sub

    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
            Exit Sub
        End If
        tx_keisiki = "2"
        Shape6.BackColor = Color.White
        Shape7.BackColor = Color.Red
        Shape8.BackColor = Color.White
        Shape9.BackColor = Color.White
        extrn.Text15.Text = "LSB"
    End Sub

    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
            Exit Sub
        End If
        tx_keisiki = "1"
        Shape6.BackColor = Color.Red
        Shape7.BackColor = Color.White
        Shape8.BackColor = Color.White
        Shape9.BackColor = Color.White
        extrn.Text15.Text = "USB"
    End Sub

    Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
            Exit Sub
        End If
        rx_keisiki = "1"
        Shape10.BackColor = Color.Red
        Shape11.BackColor = Color.White
        Shape12.BackColor = Color.White
        Shape13.BackColor = Color.White
        extrn.Text16.Text = "USB"
    End Sub

    Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
            Exit Sub
        End If
        rx_keisiki = "2"
        Shape10.BackColor = Color.White
        Shape11.BackColor = Color.Red
        Shape12.BackColor = Color.White
        Shape13.BackColor = Color.White
        extrn.Text16.Text = "LSB"
    End Sub

    Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click
        If TS2000CAT_SW = 0 Then
            MsgBox("ＴＳ２０００がサテライト運用のモードになっていません")
            Exit Sub
        End If
        rx_keisiki = "3"
        Shape10.BackColor = Color.White
        Shape11.BackColor = Color.White
        Shape12.BackColor = Color.Red
        Shape13.BackColor = Color.White
        extrn.Text16.Text = "CW"
    End Sub

    ''' <summary>
    ''' Closing the window by any means also runs the shutdown. After a prior shutdown has cleared
    ''' TS2000CAT_SW, this only redraws the grids.
    ''' </summary>
    Private Sub Form15_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        Call TS2000CAT_END()

    End Sub

    ''' <summary>
    ''' Shuts the link down, closes the CW panel if it is open, then closes the form.
    ''' </summary>
    Public Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Call TS2000CAT_END()
        If f15_cw_sw = 1 Then Call Command20_Click(Command20, New System.EventArgs())
        Me.Close()

    End Sub

    ''' <summary>
    ''' Connects or disconnects the radio. When not connected, both buttons are disabled while
    ''' MSComm1 is configured and opened. The port number is the fourth character of TS2000CAT_PORT,
    ''' e.g. "COM3" gives 3.
    ''' </summary>
    Public Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim X12 As String

        If TS2000CAT_SW = 1 Then
            Call TS2000CAT_END()
        Else
            Command2.Enabled = False
            Command1.Enabled = False

            With MSComm1
                .CommPort = Val(Mid(TS2000CAT_PORT, 4, 1)) 'ポート番号
                .Settings = TS2000CAT_BRT & ",n,8,1" '2400n81
                .Handshaking = MSCommLib.HandshakeConstants.comNone 'ハンドシ
                .RThreshold = 1 '受信バッファに設定したバイト数の文字
                .SThreshold = 1 '送信バッファに設定したバイト数の文字
            End With
            ' At 4800 baud the settings are overwritten to use two stop bits instead of one.
            If TS2000CAT_BRT = "4800" Then MSComm1.Settings = "4800,n,8,2"

            ' A failed open jumps to OPEN_ERR, which reports the error and closes the form.
            On Error GoTo OPEN_ERR
            MSComm1.PortOpen = True
            Label15.Text = "COM OPEN"
            X12 = "OK"

            If InStr(X12, "OK") < 1 Then
                MsgBox("ＴＳ２０００と正常に接続されていません")

                TS2000CAT_SW = 1
                Call TS2000CAT_END()
                TS2000CAT_SW = 0
                Exit Sub
            End If
            ' Removes any leftover temporary test log, ignoring the error if it does not exist.
            On Error Resume Next
            Kill("TESTlogtmp.LOG")
            On Error GoTo 0

            Command2.BackColor = System.Drawing.Color.Lime
            Command2.Text = "TS2000   運用終了"
            ' Start-up processing and initial mode setup run before SAT_SEL_OK is examined.
            Call prog_start_proc()

            Call FIRST_mode_set()

            ' With no satellite selected and DEBUG_FLG "0", the session is abandoned. The warning
            ' goes to a message box, or to Form21's label in schedule mode. Any other DEBUG_FLG
            ' value just starts Timer1 and carries on.
            If SAT_SEL_OK = 0 Then
                If DEBUG_FLG = "0" Then
                    If schedule_mode_sw = 0 Then
                        MsgBox("人工衛星の情報確認してください！　送信／受信　周波数の確認。サテライトメモリの確認をしてください ")
                    Else
                        Form21.Label12.Text = SEL_EISEI & ":人工衛星の情報確認してください！　送信／受信　周波数の確認。サテライトメモリの確認をしてください"
                    End If
                    ' The flag is raised first so TS2000CAT_END passes its early exit and really
                    ' sends the closing commands and closes the port.
                    TS2000CAT_SW = 1
                    Call TS2000CAT_END()

                    Command2.Enabled = True
                    Command1.Enabled = True
                    Command20.Enabled = True
                    Me.Close()
                    Exit Sub
                Else
                    Timer1.Enabled = True


                End If
            End If
            ' Marks the link as up and turns on KeyPreview so the form sees key presses before its
            ' controls.
            TS2000CAT_SW = 1
            ptt_sw = 0
            KeyPreview = True
            Command2.Enabled = True
            Command1.Enabled = True
            Command20.Enabled = True
        End If
        Exit Sub

' Reached only from a failed port open. The message goes to a dialog, or to Form21 when running
' from a schedule.
OPEN_ERR:

        If schedule_mode_sw = 0 Then
            MsgBox("ＣＯＭポート　" & TS2000CAT_PORT & " のオープンができませんでした。")
        Else
            Form21.Label12.Text = SEL_EISEI & ":ＣＯＭポート　" & TS2000CAT_PORT & " のオープンができませんでした"
        End If
        Me.Close()


    End Sub
    ''' <summary>
    ''' Tears the session down, or does nothing when wait_sw is 1. It always redraws both picture
    ''' boxes as 31 black vertical lines splitting the width into 32 columns, e.g. width 320 gives
    ''' lines at 10, 20, ... 310. Radio shutdown follows only when connected.
    ''' </summary>
    Private Sub TS2000CAT_END()
        Dim Gh1 As System.Drawing.Graphics
        Dim Gh2 As System.Drawing.Graphics
        Dim I, X1, Y1, X2, Y2 As Single
        Gh1 = AutoGraphics(Picture1)
        Gh2 = AutoGraphics(Picture2)

        If wait_sw = 1 Then Exit Sub

        Gh1.Clear((System.Drawing.Color.Empty))
        Gh2.Clear((System.Drawing.Color.Empty))
        Dim drawPen As New System.Drawing.Pen(System.Drawing.Color.FromArgb(0, 0, 0)) '垂直線を黒で描く
        For I = 1 To 31
            X1 = Picture1.Width / 32 * I
            Y1 = 0
            X2 = Picture1.Width / 32 * I
            Y2 = Picture1.Height
            Gh1.DrawLine(drawPen, X1, Y1, X2, Y2)
        Next I
        For I = 1 To 31
            X1 = Picture2.Width / 32 * I
            Y1 = 0
            X2 = Picture2.Width / 32 * I
            Y2 = Picture2.Height
            Gh2.DrawLine(drawPen, X1, Y1, X2, Y2)
        Next I
        Picture1.Invalidate()
        Picture2.Invalidate()

        If TS2000CAT_SW = 0 Then Exit Sub

        ptt_sw = 0
        KeyPreview = False
        ' Closing commands switch the tone off, return to receive and send the final SA command,
        ' in that order, before the port closes.
        Call data_put("TO0;", "")
        TO1_FLG = 0
        Call data_put("RX;", "")
        Call data_put("SA0000000;", "")

        ' Pending input is discarded, then the loop waits in half-second steps until the output
        ' buffer is empty, so the closing commands leave before the port is shut.
        MSComm1.InBufferCount = 0
        Do While MSComm1.OutBufferCount <> 0

            WaitTimer1(0.5)
        Loop

        If MSComm1.PortOpen Then
            MSComm1.PortOpen = False
        End If
        TS2000CAT_SW = 0


        Command2.BackColor = System.Drawing.SystemColors.Control

        Command2.Text = "TS2000   運用開始"

        Command15.Visible = False
        Label15.Text = ""
        Label25.Text = ""
        ' HOSEI_SAVE runs on every disconnect from a live session.
        Call HOSEI_SAVE()

        ' Resume Next stays in force to the end, so a missing TESTlog.LOG or TESTlogtmp.LOG is
        ' ignored while the temporary log replaces the previous one.
        On Error Resume Next
        Kill("TESTlog.LOG")
        Rename("TESTlogtmp.LOG", "TESTlog.LOG")
        Command2.Enabled = True
        Command1.Enabled = True
        ' The CW button stays disabled until the next connect, and an open CW panel is closed
        ' through its own toggle.
        Command20.Enabled = False

        If f15_cw_sw = 1 Then Call Command20_Click(Command20, New System.EventArgs())

    End Sub

End Class
