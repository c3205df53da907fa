' Drives a transceiver over the MSComm1 serial port and keeps this form's frequency display in
' step with the radio's replies. Outgoing commands are hex strings that HEXCNV turns into bytes
' for data_put. Incoming bytes pile up in get_data/RX_CNT with a matching hex copy in CMD_STR.
' data_get splits them at FD or FC bytes, passes each FD-ended frame to fd_cmd, then
' get_data_maezume drops the consumed bytes. Decoded frequencies update rx_sum/tx_sum and the
' bases, then rerun the scroll-change handlers. HOSEI_SAVE writes both scroll positions and
' CONVERTER_HOSEI into the satellite's SAT-INFO entry in zenteto.ini.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form18
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites the SAT-INFO value for SEL_EISEI, keeping its first eight colon-separated fields
    ''' and replacing the rest with "HScroll1,HScroll2:CONVERTER_HOSEI:".
    ''' </summary>
    Private Sub HOSEI_SAVE()
        Dim work_str As String
        Dim atmp As String
        Dim cnt1 As Short
        Dim cnt As Short

        'HOSEIの位置がずれている場合表示する時にきれいに表示したいから保存する
        work_str = GetINIValue(SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        ' A missing entry is replaced by a default record, so the field walk below always has
        ' colons to count.
        If work_str = "ERROR" Then
            work_str = "0:146:2:436:1::0:,:,:0:"
        End If
        atmp = work_str
        cnt1 = 0
        ' After seven passes, cnt1 is the position in atmp of the seventh colon, and work_str
        ' starts at the eighth field. For the default record, cnt1 = 17 and work_str = ",:,:0:".
        For cnt = 1 To 7
            cnt1 = cnt1 + InStr(work_str, ":")
            work_str = Mid(work_str, InStr(work_str, ":") + 1)
        Next cnt

        ' Here the eighth field is empty, or no colon is left. In that case the whole original
        ' string is kept and a fresh ",:" field plus the scroll pair and ":0:" are appended, so
        ' the converter value is written as 0.
        If InStr(work_str, ":") <= 1 Then
            atmp = atmp & ",:"
            atmp = atmp & Str(HScroll1.Value) & "," & Str(HScroll2.Value) & ":0:"
        Else
            ' Default example: 17 + 2 = 19, so atmp is cut to "0:146:2:436:1::0:,:" before the new
            ' ninth and tenth fields are added.
            cnt1 = cnt1 + InStr(work_str, ":")
            atmp = Mid(atmp, 1, cnt1)
            ' Str puts a leading space before non-negative numbers, so HScroll values of 5 and 7
            ' are stored as " 5, 7".
            atmp = atmp & Str(HScroll1.Value) & "," & Str(HScroll2.Value) & ":" & Str(CONVERTER_HOSEI) & ":"
        End If
        Call SetINIValue(atmp, SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
    End Sub

    ''' <summary>
    ''' Logs put_data, turns it into bytes two hex characters at a time, and writes them to the
    ''' serial port.
    ''' </summary>
    Private Sub data_put(ByRef put_data As String, ByRef res As String)

        Dim work_str1 As String
        Dim cnt As Short
        Dim lll As Integer
        Dim send_byte() As Byte
        Dim data_set As Object
        Dim tmp_byte As Byte
        Call LOG_write("PUT: " & put_data)
        work_str1 = put_data
        ' An odd trailing character is dropped: "FEF" gives one byte. An empty or one-character
        ' string sends nothing.
        lll = CInt(Int(Len(work_str1) / 2))
        If lll <= 0 Then Exit Sub
        ReDim send_byte(lll - 1)
        For cnt = 0 To lll - 1
            Call HEXCNV(work_str1, tmp_byte)
            send_byte(cnt) = tmp_byte
            ' HEXCNV reads only the first two characters, so the string is shortened by two after
            ' each byte.
            work_str1 = Mid(work_str1, 3)
        Next
        ' An error raised while writing to MSComm1.Output ends the method silently, with no log
        ' entry.
        On Error GoTo error_proc
        data_set = VB6.CopyArray(send_byte)
        MSComm1.Output = VB6.CopyArray(send_byte)
        Exit Sub
error_proc:
        Exit Sub
    End Sub
    ''' <summary>
    ''' Converts the first two characters of IN_DATA into one byte, high digit first. "FE" gives
    ''' 15*16 + 14 = 254.
    ''' </summary>
    Private Sub HEXCNV(ByRef IN_DATA As String, ByRef outdata As Byte)
        Dim work_str As String
        Dim outdata_c As Byte
        Dim ex_data As Short
        outdata_c = 0
        work_str = Mid(IN_DATA, 1, 1)
        ' Only 0-9 and upper-case A-F are recognised. A lower-case letter or any other character
        ' adds 0 for that digit.
        If work_str >= "0" And work_str <= "9" Then
            outdata_c = (Val(work_str) - Val("0")) * 16
        ElseIf work_str >= "A" And work_str <= "F" Then
            Select Case work_str
                Case "A"
                    ex_data = 10
                Case "B"
                    ex_data = 11
                Case "C"
                    ex_data = 12
                Case "D"
                    ex_data = 13
                Case "E"
                    ex_data = 14
                Case "F"
                    ex_data = 15
            End Select
            outdata_c = ex_data * 16
        End If
        work_str = Mid(IN_DATA, 2, 1)
        If work_str >= "0" And work_str <= "9" Then
            outdata_c = outdata_c + (Val(work_str) - Val("0"))
        ElseIf work_str >= "A" And work_str <= "F" Then
            Select Case work_str
                Case "A"
                    ex_data = 10
                Case "B"
                    ex_data = 11
                Case "C"
                    ex_data = 12
                Case "D"
                    ex_data = 13
                Case "E"
                    ex_data = 14
                Case "F"
                    ex_data = 15
            End Select
            outdata_c = outdata_c + ex_data
        End If
        outdata = outdata_c
    End Sub
    ''' <summary>
    ''' Sets up the form for channel 5 and the selected satellite. It loads SAT-INFO, draws the
    ''' grid, turns on automatic mode for both sides and shows the station frequency range.
    ''' </summary>
    Public Sub Form18_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim x_cnt As Short
        Dim x As Integer

        Call Form19.Form19_Load(Form19, New System.EventArgs())
        Label37.Text = Form19.Text1(5).Text
        CH_SW = 0
        channel_cnt = 5
        Label34.Text = 5

        Label37.Text = ic910_ch_name(5)
        ch = VB6.Format(channel_cnt, "00")
        Label4.Text = SEL_EISEI

        unload_sw = 0
        SAT_INFO = GetINIValue(SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        ' Without a SAT-INFO entry, Form9 is shown and unload_sw is set to 1. All later setup,
        ' including sat_info_ini and the grid, is skipped.
        If SAT_INFO = "ERROR" Then
            Form9.Show()
            unload_sw = 1
            Exit Sub
        End If

        '通常は0 メモリー移動中は１//邪魔になってきているから
        syori_sw = 2
        f18_syori_sw = 2

        '  uplink と download色をLabel60と同様にする

        Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label2.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label5.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
        Label1.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)

        Call sat_info_ini()

        ' Draws 31 vertical lines that split each picture box into 32 equal columns. For a width
        ' of 320 the lines fall at x = 10, 20, …, 310.
        Using aburu_g As Graphics = AutoGraphics(Picture1), aburu_w As Graphics = AutoGraphics(Picture2), p As New Pen(Color.Black, 1)
            For x_cnt = 1 To 31
                x = (Picture1.Width / 32) * x_cnt
                aburu_g.DrawLine(p, x, 0, x, Picture1.Height)
            Next x_cnt
            For x_cnt = 1 To 31
                x = (Picture2.Width / 32) * x_cnt
                aburu_w.DrawLine(p, x, 0, x, Picture2.Height)
            Next x_cnt
        End Using

        ' Command2 is enabled only when IC910CAT_ON is 1.
        If IC910CAT_ON = 1 Then
            Command2.Enabled = True
        Else
            Command2.Enabled = False
        End If

        ''自動
        tx_auto_sw = 1
        ' Both transmit and receive start in automatic mode. The red shapes and "自動" captions show
        ' this, and Command14/Command13 stay disabled while auto is on.
        Shape15.BackColor = Color.Red
        Command12.Text = "自動"
        Command14.Enabled = False
        ''自動
        rx_auto_sw = 1
        f18_rx_auto_sw = 1
        Shape14.BackColor = Color.Red
        Command11.Text = "自動"
        Command13.Enabled = False

        ' hannten 0 shows only the start frequencies. Values 1 and 2 both show start～end ranges.
        ' Any other value leaves the labels unchanged.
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
        ' Errors from Kill, such as the file not existing, are ignored for this one call only.
        On Error Resume Next
        Kill("TESTlogtmp.LOG")
        On Error GoTo 0
    End Sub
    Private Sub MSComm1_OnComm(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MSComm1.OnComm

        ' Only comEvReceive does any work. Every error and other event is accepted and ignored.
        Select Case MSComm1.CommEvent
            'Error messages
            Case MSCommLib.CommEventConstants.comEventBreak
            Case MSCommLib.CommEventConstants.comEventFrame
            Case MSCommLib.CommEventConstants.comEventOverrun
            Case MSCommLib.CommEventConstants.comEventRxOver
            Case MSCommLib.CommEventConstants.comEventRxParity
            Case MSCommLib.CommEventConstants.comEventTxFull
            Case MSCommLib.CommEventConstants.comEventDCB
            'Event messages
            Case MSCommLib.OnCommConstants.comEvCD
            Case MSCommLib.OnCommConstants.comEvCTS
            Case MSCommLib.OnCommConstants.comEvDSR
            Case MSCommLib.OnCommConstants.comEvRing
            Case MSCommLib.OnCommConstants.comEvReceive
                Call data_get()
            Case MSCommLib.OnCommConstants.comEvSend
            Case MSCommLib.OnCommConstants.comEvEOF
        End Select
    End Sub
    ''' <summary>
    ''' Appends whatever the port has buffered to get_data and CMD_STR, dispatches each frame ended
    ''' by FD, and then compacts the buffer.
    ''' </summary>
    Private Sub data_get()
        Dim data_len, get_len As Short
        Dim aburu As Object
        Dim str_rcv As String
        Dim work_str As String
        Dim cnt, cnt_e As Short

        data_len = MSComm1.InBufferCount
        If data_len <= 0 Then
            work_str = "受信データゼロ"
            Call LOG_write(work_str)
            Exit Sub
        End If
        ' Reading exactly InBufferCount bytes empties the port buffer in one Input call.
        ReDim rdata(data_len - 1)
        MSComm1.InputLen = data_len
        aburu = MSComm1.Input
        rdata = aburu

        Label15.Text = res
        get_len = 0
        ' New bytes go at RX_CNT, after any leftover partial frame. CMD_STR therefore always holds
        ' two hex characters per byte still in get_data.
        For cnt = RX_CNT To RX_CNT + data_len - 1
            get_data(cnt) = rdata(get_len)
            ' Hex gives one digit for values below 16, so a "0" is added first. 0x0A becomes "0A"
            ' and keeps each byte at two characters.
            If Len(Hex(rdata(get_len))) = 1 Then
                CMD_STR = CMD_STR & "0" & Hex(rdata(get_len))
            Else
                CMD_STR = CMD_STR & Hex(rdata(get_len))
            End If
            get_len = get_len + 1
        Next
        RX_CNT = RX_CNT + data_len
        str_rcv = CMD_STR
        work_str = "GET sv: " & str_rcv
        Call LOG_write(work_str)
        cmd_str_pt = 0
        ' cmd_str_pt is reset before the scan. After the scan it holds the index just past the
        ' last FD or FC found, or 0 if none was found.
        For cnt_e = 0 To RX_CNT - 1
            If get_data(cnt_e) = &HFD Then
                Debug.Print(CMD_STR)
                Label16.Text = CMD_STR

                Call fd_cmd(cnt_e, CMD_STR)
                work_str = "fd_cmd : " & CMD_STR
                Call LOG_write(work_str)
                ' The text after byte cnt_e starts at character (cnt_e+1)*2+1. For "FEFE60E0FBFD"
                ' with FD at index 5, that is character 13, which gives an empty remainder.
                CMD_STR = Mid(str_rcv, (cnt_e + 1) * 2 + 1)
            ElseIf get_data(cnt_e) = &HFC Then
                Call fc_cmd(cnt_e)
                CMD_STR = Mid(str_rcv, (cnt_e + 1) * 2 + 1)
            End If
        Next
        ' Runs even when no terminator was seen. With cmd_str_pt still 0, the partial frame is
        ' kept for the next receive.
        Call get_data_maezume()
    End Sub
    ''' <summary>
    ''' Only frames starting FE FE IC910CAT_TXAD IC910CAT_RXAD (E0 60 by default) are decoded. The command byte is at characters 9 to 10.
    ''' </summary>
    Private Sub fd_cmd(ByRef fd_ptr As Short, ByRef CMD_STR As String)
        ''FA FB
        If Mid(CMD_STR, 1, 8) = "FEFE" & IC910CAT_TXAD & IC910CAT_RXAD Then
            ' Command 15 02 carries the signal level. The four hex characters after it go to
            ' signal_string_set.
            If Mid(CMD_STR, 9, 4) = "1502" Then
                Call signal_string_set(Mid(CMD_STR, 13, 4))
            ElseIf Mid(CMD_STR, 9, 4) = "1A01" Then
                ' Command 1A 01 carries channel memory data, decoded and offered to the user by
                ' CHANEL_INFO_SET.
                Call CHANEL_INFO_SET(CMD_STR)
            ElseIf Mid(CMD_STR, 9, 2) = "03" Then
                ' A frequency reply goes to rx_freq_check while freq_chk_sw is 1, otherwise to
                ' syuuhasuu_get. TX_RX_SW decides which side it fills.
                If freq_chk_sw = 1 Then
                    Call rx_freq_check(CMD_STR, TX_RX_SW)
                Else
                    Call syuuhasuu_get(CMD_STR, TX_RX_SW)
                End If
            ElseIf Mid(CMD_STR, 9, 2) = "04" Then
                Label15.Text = "モード情報"
            ElseIf Mid(CMD_STR, 9, 2) = "FA" Then
                ' FA_CNT counts FA replies in a row. From the second one, Label36 asks the user to
                ' check the main/sub frequencies.
                FA_CNT = FA_CNT + 1

                Label16.ForeColor = Color.Red
                Label16.Text = CMD_STR
                If FA_CNT >= 2 Then
                    Label36.Text = "メイン／サブの周波数確認してください"
                End If
            ElseIf Mid(CMD_STR, 9, 2) = "FB" Then
                ' An FB reply resets the FA count and clears the warning text.
                FA_CNT = 0
                Label16.ForeColor = Color.Black
                Label16.Text = CMD_STR
                Label15.Text = "正常"
                Label36.Text = ""
            End If
        Else
            ' A frame with a different header is not decoded. Only a non-zero cmd_str_pt is shown
            ' in Label15.
            If cmd_str_pt = 0 Then
            Else
                Label15.Text = "cmd_str_pt=" & Str(cmd_str_pt)
            End If
        End If
        ' Marks every byte up to and including this FD as consumed, whether or not the frame was
        ' recognised.
        cmd_str_pt = fd_ptr + 1
    End Sub
    ''' <summary>
    ''' Decodes both frequencies and both mode bytes from a channel memory reply, then applies them
    ''' only if the user answers Yes.
    ''' </summary>
    Private Sub CHANEL_INFO_SET(ByRef CMD_STR As String)
        Dim LLL As Short
        Dim send_freq, recive_freq As Double
        Label15.Text = "ＣＨ受信周波数情報"

        ' Each hex character pair is read as two decimal digits, lowest pair first. Bytes 00 50 12
        ' 45 01 give 1*100 + 45 + 0.12 + 0.005 + 0 = 145.125.
        recive_freq = Val(Mid(CMD_STR, 23, 2)) * 100 + Val(Mid(CMD_STR, 21, 2)) + Val(Mid(CMD_STR, 19, 2)) / 100 + Val(Mid(CMD_STR, 17, 2)) / 10000 + Val(Mid(CMD_STR, 15, 2)) / 1000000

        send_freq = Val(Mid(CMD_STR, 51, 2)) * 100 + Val(Mid(CMD_STR, 49, 2)) + Val(Mid(CMD_STR, 47, 2)) / 100 + Val(Mid(CMD_STR, 45, 2)) / 10000 + Val(Mid(CMD_STR, 43, 2)) / 1000000

        LLL = MsgBox("メイン周波数＝" & VB6.Format(recive_freq, "000.0000") & "　サブ周波数＝" & VB6.Format(send_freq, "000.0000") & "をセットしますか？", MsgBoxStyle.YesNo)
        ' Answering No leaves every frequency, base and mode unchanged.
        If LLL = MsgBoxResult.No Then
            Exit Sub
        End If
        rx_sum = recive_freq
        rx_freq = 0
        ' rx_base follows rx_sum only when hannten is non-zero. rx_freq is zeroed either way
        ' before the HScroll2 handler recomputes the display.
        If hannten = "0" Then
        Else
            rx_base = rx_sum
        End If
        HScroll2_Change(HScroll2.Value)

        ' Mode bytes 0, 1, 3 and 5 map to mode codes "2", "1", "3" and "4" and click the matching
        ' receive button. Any other byte leaves the mode as it was.
        Select Case CShort(Val(Mid(CMD_STR, 25, 2)))
            Case 0
                rx_keisiki = "2"
                Command8_Click(Command8, New System.EventArgs())
            Case 1
                rx_keisiki = "1"
                Command7_Click(Command7, New System.EventArgs())
            Case 3
                rx_keisiki = "3"
                Command9_Click(Command9, New System.EventArgs())
            Case 5
                rx_keisiki = "4"
                Command10_Click(Command10, New System.EventArgs())
        End Select
        Label15.Text = "ＣＨ送信周波数情報"

        ' The transmit side follows the same steps with HScroll1 and the transmit buttons, using
        ' characters 43-52 for the frequency and 53-54 for the mode.
        tx_sum = send_freq
        tx_freq = 0
        If hannten = "0" Then
        Else
            tx_base = tx_sum
        End If
        HScroll1_Change(HScroll1.Value)

        Select Case CShort(Val(Mid(CMD_STR, 53, 2)))
            Case 0
                tx_keisiki = "2"
                Command5_Click(Command5, New System.EventArgs())
            Case 1
                tx_keisiki = "1"
                Command6_Click(Command6, New System.EventArgs())
            Case 3
                tx_keisiki = "3"
                Command3_Click(Command3, New System.EventArgs())
            Case 5
                tx_keisiki = "4"
                Command4_Click(Command4, New System.EventArgs())
        End Select

    End Sub
    ''' <summary>
    ''' An FC byte only marks bytes through it as consumed. Nothing before it is decoded.
    ''' </summary>
    Private Sub fc_cmd(ByRef fc_ptr As Short)
        cmd_str_pt = fc_ptr + 1
    End Sub
    ''' <summary>
    ''' Moves the bytes after cmd_str_pt to the start of get_data. With RX_CNT = 10 and cmd_str_pt =
    ''' 6, bytes 6-9 become 0-3 and RX_CNT becomes 4.
    ''' </summary>
    Private Sub get_data_maezume()
        Dim cnt, cnt_s, cut_star, cut_rx_cnt As Short
        ' A pointer of 0 means no terminator was found, so everything is kept for the next
        ' receive.
        If cmd_str_pt = 0 Then
        Else
            ' When everything has been consumed, the count, pointer and hex text are all reset. In
            ' the partial case, data_get has already trimmed CMD_STR to the remaining bytes.
            If cmd_str_pt >= RX_CNT Then
                RX_CNT = 0
                cmd_str_pt = 0
                CMD_STR = ""
            Else
                cnt_s = 0
                cut_star = cmd_str_pt
                cut_rx_cnt = RX_CNT - 1
                For cnt = cut_star To cut_rx_cnt
                    get_data(cnt_s) = get_data(cnt)
                    cnt_s = cnt_s + 1
                Next
                RX_CNT = cnt_s
            End If
        End If
    End Sub
    ''' <summary>
    ''' TX_RX_SW 2 fills the receive side and 3 the transmit side. Any other value ignores the
    ''' reply.
    ''' </summary>
    Private Sub syuuhasuu_get(ByRef rdata As String, ByRef TX_RX_SW As Short)
        If TX_RX_SW = 2 Then
            Call jyusin_freq_get(rdata)
            rx_freq = 0
            If hannten = "0" Then
            Else
                rx_base = rx_sum
            End If
            ' This runs even when the decode was rejected, so the display is redrawn from the
            ' restored rx_sum.
            HScroll2_Change(HScroll2.Value)
        ElseIf TX_RX_SW = 3 Then
            Call sousin_freq_get(rdata)
            tx_freq = 0
            If hannten = "0" Then
            Else
                tx_base = tx_sum
            End If
            HScroll1_Change(HScroll1.Value)
        End If
    End Sub
    ''' <summary>
    ''' Decodes the receive frequency from characters 11-20, rejects implausible values, and then
    ''' re-derives the transmit base through Timer1_Tick.
    ''' </summary>
    Private Sub jyusin_freq_get(ByRef rdata As String)
        Dim work_str As String
        Label15.Text = "受信周波数情報"
        TMP_RX_SUM = rx_sum
        ' Same BCD layout as the channel reply, shifted four characters to the left because there
        ' is no 1A 01 sub-command.
        rx_sum = Val(Mid(rdata, 19, 2)) * 100 + Val(Mid(rdata, 17, 2)) + Val(Mid(rdata, 15, 2)) / 100 + Val(Mid(rdata, 13, 2)) / 10000 + Val(Mid(rdata, 11, 2)) / 1000000

        ' A jump of more than 10 from the previous value, or a value above 460, counts as a bad
        ' read. Going from 145.9 to 435.0 restores 145.9 and asks the user to press the button
        ' again.
        If Math.Abs(TMP_RX_SUM - rx_sum) > 10 Or rx_sum > 460 Then
            work_str = "jyusin_freq_getデータ取り込みに失敗" & rdata & "  TMP_RX_SUM" & Str(TMP_RX_SUM) & "  rx_sum" & Str(rx_sum)
            Call LOG_write(work_str)
            rx_sum = TMP_RX_SUM
            Label36.Text = "受診データ取り込みに失敗しましたので、もう一度ボタンを押してください"
            Exit Sub
        End If
        rx_base = rx_sum
        ' Timer1_Tick always runs with tx_auto_sw = 1. When auto was off, it is switched on just
        ' for that call and then set back to 0.
        If tx_auto_sw = 1 Then
            Call Timer1_Tick(Timer1, New System.EventArgs())
        Else
            tx_auto_sw = 1
            Call Timer1_Tick(Timer1, New System.EventArgs())
            tx_auto_sw = 0
        End If

        ' After the tick, tx_base is taken from send_freq minus tx_hosei_freq.
        tx_base = send_freq - tx_hosei_freq

    End Sub

    ''' <summary>
    ''' Maps mode byte values 0, 1, 83 and 93 to the same mode codes used elsewhere. Other values
    ''' leave rx_keisiki unchanged.
    ''' </summary>
    Private Sub rx_keisiki_get(ByRef rdata As Byte)
        Select Case rdata
            Case 0
                rx_keisiki = "2"
            Case 1
                rx_keisiki = "1"
            Case 83
                rx_keisiki = "3"
            Case 93
                rx_keisiki = "4"
        End Select
    End Sub
    ''' <summary>
    ''' Mirror of jyusin_freq_get for the transmit frequency, with the receive side re-derived
    ''' through Timer1_Tick.
    ''' </summary>
    Private Sub sousin_freq_get(ByRef rdata As String)
        Label15.Text = "送信周波数情報"
        TMP_TX_SUM = tx_sum
        tx_sum = Val(Mid(rdata, 19, 2)) * 100 + Val(Mid(rdata, 17, 2)) + Val(Mid(rdata, 15, 2)) / 100 + Val(Mid(rdata, 13, 2)) / 10000 + Val(Mid(rdata, 11, 2)) / 1000000
        ' On a bad read, a message box is shown but the method does not return, so the restored
        ' tx_sum still becomes tx_base and the tick still runs.
        If Math.Abs(TMP_TX_SUM - tx_sum) > 10 Or tx_sum > 460 Then
            tx_sum = TMP_TX_SUM
            MsgBox("送信データ取り込みに失敗しましたので、もう一度ボタンを押してください")
        End If
        'txをスケールにセット
        tx_base = tx_sum
        ' rx_auto_sw and f18_rx_auto_sw are forced to 1 together for the tick and both set back to
        ' 0 afterwards.
        If rx_auto_sw = 1 Then
            Call Timer1_Tick(Timer1, New System.EventArgs())
        Else
            rx_auto_sw = 1
            f18_rx_auto_sw = 1
            Call Timer1_Tick(Timer1, New System.EventArgs())
            rx_auto_sw = 0
            f18_rx_auto_sw = 0
        End If
        ' After the tick, rx_base is taken from recive_freq minus rx_hosei_freq.
        rx_base = recive_freq - rx_hosei_freq

    End Sub

End Class
