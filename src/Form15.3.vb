' Lays out the form's controls, gives Picture3 an octagonal outline, and turns serial-port input
' into radio commands. On each receive event, data_get appends the new bytes to both the get_data
' byte buffer and the CMD_STR text, with RX_CNT counting the buffered bytes. It then scans for ';'
' terminators, and TS_cmd cuts one command off the front of CMD_STR for each and routes it by its
' two-letter prefix. get_data_maezume finally drops the consumed bytes, so get_data and CMD_STR
' must stay in step. FA and FB replies either check the selected band during the first SAT_CHK_CNT
' checks or update the receive and transmit sums and redraw through the scroll-bar handlers.
Imports System.Drawing.Drawing2D
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Partial Friend Class Form15
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts every control at a fixed pixel size and position and resets the extras that
    ''' PIC3_8_HENNKEI turns on. Calling it again returns the form to the same layout.
    ''' </summary>
    Private Sub gamen_pos_nomal()

        Me.Width = 449
        Me.Height = 425

        Check1.Top = 246
        Check1.Width = 136
        Check1.Left = 72
        Check1.Height = 19
        Label35.Top = 249
        Label35.Width = 76
        Label35.Left = 174
        Label35.Height = 13
        Shape16.Top = 242
        Shape16.Width = 184
        Shape16.Left = 69
        Shape16.Height = 25
        Command17.Top = 225
        Command17.Width = 58
        Command17.Left = 189
        Command17.Height = 15
        Label7.Top = 225
        Label7.Width = 91
        Label7.Left = 1
        Label7.Height = 13
        Label8.Top = 225
        Label8.Width = 86
        Label8.Left = 93
        Label8.Height = 12
        Label39.Top = 225
        Label39.Width = 25
        Label39.Left = 163
        Label39.Height = 12
        Shape1.Top = 222
        Shape1.Width = 252
        Shape1.Left = 0
        Shape1.Height = 20
        Frame1.Top = 123
        Frame1.Left = 165
        Frame4.Top = 177
        Frame4.Width = 156
        Frame4.Left = 7
        Frame4.Height = 41
        HScroll1.Top = 159
        HScroll1.Width = 86
        HScroll1.Left = 77
        HScroll1.Height = 16
        Label1.Top = 123
        Label1.Width = 80
        Label1.Left = 81
        Label1.Height = 17
        Label23.Top = 144
        Label23.Width = 84
        Label23.Left = 78
        Label23.Height = 14
        Label28.Top = 144
        Label28.Width = 58
        Label28.Left = 9
        Label28.Height = 13
        Label29.Top = 162
        Label29.Width = 34
        Label29.Left = 4
        Label29.Height = 13
        Label31.Top = 162
        Label31.Width = 30
        Label31.Left = 39
        Label31.Height = 12
        Label5.Top = 123
        Label5.Width = 71
        Label5.Left = 6
        Label5.Height = 16
        Shape15.Top = 5
        Shape15.Width = 11
        Shape15.Left = 2
        Shape15.Height = 21
        Shape2.Top = 117
        Shape2.Width = 252
        Shape2.Left = 0
        Shape2.Height = 104
        Shape6.Top = 0
        Shape6.Width = 13
        Shape6.Left = 4
        Shape6.Height = 17
        Shape7.Top = 19
        Shape7.Width = 13
        Shape7.Left = 4
        Shape7.Height = 17
        Shape8.Top = 39
        Shape8.Width = 13
        Shape8.Left = 4
        Shape8.Height = 17
        Shape9.Top = 59
        Shape9.Width = 13
        Shape9.Left = 4
        Shape9.Height = 17
        Frame2.Top = 273
        Frame2.Left = 171
        Frame3.Top = 324
        Frame3.Width = 164
        Frame3.Left = 3
        Frame3.Height = 47
        HScroll2.Top = 306
        HScroll2.Width = 86
        HScroll2.Left = 77
        HScroll2.Height = 16
        Label2.Top = 270
        Label2.Width = 87
        Label2.Left = 81
        Label2.Height = 17
        Label24.Top = 291
        Label24.Width = 85
        Label24.Left = 78
        Label24.Height = 14
        Label26.Top = 291
        Label26.Width = 58
        Label26.Left = 12
        Label26.Height = 13
        Label27.Top = 306
        Label27.Width = 34
        Label27.Left = 4
        Label27.Height = 13
        Label30.Top = 306
        Label30.Width = 35
        Label30.Left = 39
        Label30.Height = 17
        Label6.Top = 270
        Label6.Width = 73
        Label6.Left = 6
        Label6.Height = 16
        Shape10.Top = 4
        Shape10.Width = 13
        Shape10.Left = 3
        Shape10.Height = 17
        Shape11.Top = 23
        Shape11.Width = 13
        Shape11.Left = 3
        Shape11.Height = 17
        Shape12.Top = 43
        Shape12.Width = 13
        Shape12.Left = 3
        Shape12.Height = 17
        Shape13.Top = 63
        Shape13.Width = 13
        Shape13.Left = 3
        Shape13.Height = 17
        Shape14.Top = 5
        Shape14.Width = 11
        Shape14.Left = 2
        Shape14.Height = 21
        Shape3.Top = 266
        Shape3.Width = 253
        Shape3.Left = 0
        Shape3.Height = 107
        Label17.Top = 54
        Label17.Width = 245
        Label17.Left = 138
        Label17.Height = 13
        Label19.Top = 69
        Label19.Width = 49
        Label19.Left = 87
        Label19.Height = 13
        Picture1.Top = 69
        Picture1.Width = 293
        Picture1.Left = 138
        Picture1.Height = 13
        Label18.Top = 102
        Label18.Width = 45
        Label18.Left = 90
        Label18.Height = 13
        Label20.Top = 87
        Label20.Width = 288
        Label20.Left = 138
        Label20.Height = 13
        Picture2.Top = 102
        Picture2.Width = 293
        Picture2.Left = 138
        Picture2.Height = 13
        Label21.Top = 162
        Label21.Width = 21
        Label21.Left = 252
        Label21.Height = 22
        Label22.Top = 303
        Label22.Width = 17
        Label22.Left = 255
        Label22.Height = 22
        Label34.Top = 252
        Label34.Width = 17
        Label34.Left = 255
        Label34.Height = 22
        Label36.Top = 573
        Label36.Width = 169
        Label36.Left = 17
        Label36.Height = 19
        Label37.Top = 573
        Label37.Width = 151
        Label37.Left = 213
        Label37.Height = 19
        Label15.Top = 3
        Label15.Width = 166
        Label15.Left = 241
        Label15.Height = 16
        Label16.Top = 24
        Label16.Width = 169
        Label16.Left = 241
        Label16.Height = 17
        Label38.Top = 18
        Label38.Width = 229
        Label38.Left = 6
        Label38.Height = 37
        Label25.Top = 117
        Label25.Width = 148
        Label25.Left = 279
        Label25.Height = 22
        Command20.Top = 93
        Command20.Width = 66
        Command20.Left = 6
        Command20.Height = 21
        Command1.Top = 345
        Command1.Width = 46
        Command1.Left = 375
        Command1.Height = 28
        Command15.Top = 345
        Command15.Width = 55
        Command15.Left = 315
        Command15.Height = 28
        Command16.Top = 345
        Command16.Width = 37
        Command16.Left = 273
        Command16.Height = 28
        Command2.Top = 57
        Command2.Width = 66
        Command2.Left = 6
        Command2.Height = 36
        Frame8.Top = 380
        Frame8.Width = 443
        Frame8.Left = 0
        Frame8.Height = 143
        Shape4.Top = 84
        Shape4.Width = 138
        Shape4.Left = 6
        Shape4.Height = 22
        Shape5.Top = 6
        Shape5.Width = 149
        Shape5.Left = 1
        Shape5.Height = 187
        Shape17.Top = 87
        Shape17.Width = 67
        Shape17.Left = 63
        Shape17.Height = 16

        Frame5.Top = 42
        Frame5.Width = 139
        Frame5.Left = 6
        Frame5.Height = 31
        Frame6.Top = 156
        Frame6.Width = 139
        Frame6.Left = 6
        Frame6.Height = 31

        Label10.Top = 27
        Label10.Width = 108
        Label10.Left = 18
        Label10.Height = 15
        Label9.Top = 9
        Label9.Width = 121
        Label9.Left = 9
        Label9.Height = 16
        Label11.Top = 114
        Label11.Width = 106
        Label11.Left = 12
        Label11.Height = 17
        Label12.Top = 135
        Label12.Width = 110
        Label12.Left = 18
        Label12.Height = 18
        Label13.Top = 90
        Label13.Width = 43
        Label13.Left = 15
        Label13.Height = 16
        Label14.Top = 90
        Label14.Width = 61
        Label14.Left = 66
        Label14.Height = 12
        Label32.Top = 15
        Label32.Width = 127
        Label32.Left = 6
        Label32.Height = 13
        Label33.Top = 12
        Label33.Width = 127
        Label33.Left = 6
        Label33.Height = 16
        ' Line1 and Line2 are drawn as horizontal rules 148 pixels wide, at y 78 and y 111.
        Line1.X1 = 0
        Line1.X2 = 148
        Line1.Y1 = 78
        Line1.Y2 = 78
        Line2.X1 = 0
        Line2.X2 = 148
        Line2.Y1 = 111
        Line2.Y2 = 111
        ' These diagonal lines stay hidden until PIC3_8_HENNKEI places them on the corners of the
        ' octagonal Picture3.
        Line3.Visible = False
        Line4.Visible = False
        Line5.Visible = False
        Line6.Visible = False
        Shape18.Visible = False
        Shape19.Visible = False

        Shape5.BorderStyle = DashStyle.Solid

        ' Picture3 alone is sized in twips and converted. At 96 DPI, with 15 twips per pixel, 2400
        ' x 2940 twips comes to 160 x 196 pixels.
        Picture3.Top = VB6.TwipsToPixelsY(2160)
        Picture3.Width = VB6.TwipsToPixelsX(2400)
        Picture3.Left = VB6.TwipsToPixelsX(4095)
        Picture3.Height = VB6.TwipsToPixelsY(2940)
        ' SystemColors.Control is the system button face color, so these
        ' controls follow the system theme.
        Picture3.BackColor = System.Drawing.SystemColors.Control
        Picture3.BorderStyle = 0
        Label17.BackColor = System.Drawing.SystemColors.Control
        Label18.BackColor = System.Drawing.SystemColors.Control
        Label19.BackColor = System.Drawing.SystemColors.Control
        Label20.BackColor = System.Drawing.SystemColors.Control

        ' Shape20, Shape21 and Frame7 are hidden in this layout.
        Shape20.Visible = False
        Shape21.Visible = False
        Frame7.Visible = False
    End Sub
    ''' <summary>
    ''' Clips Picture3 to an eight-sided region, a 160 x 185 rectangle with 20-pixel corners cut
    ''' off, and then shows four lines placed diagonally at those corners.
    ''' </summary>
    Private Sub PIC3_8_HENNKEI()

        Dim polygon_R As Integer
        Dim ptAPI(7) As POINTAPI
        Dim n As Integer
        Dim result As Integer

        ' n must equal the number of points filled into ptAPI, 0 to 7, because CreatePolygonRgn
        ' reads exactly n points from the first element.
        n = 8
        ptAPI(0).x = 0 : ptAPI(0).y = 20
        ptAPI(1).x = 0 : ptAPI(1).y = 165
        ptAPI(2).x = 20 : ptAPI(2).y = 185
        ptAPI(3).x = 140 : ptAPI(3).y = 185
        ptAPI(4).x = 160 : ptAPI(4).y = 165
        ptAPI(5).x = 160 : ptAPI(5).y = 20
        ptAPI(6).x = 140 : ptAPI(6).y = 0
        ptAPI(7).x = 20 : ptAPI(7).y = 0

        ' Fill mode 2 is WINDING. For a convex outline like this one, the alternate mode would
        ' give the same region.
        polygon_R = CreatePolygonRgn(ptAPI(0), n, 2)
        ' When SetWindowRgn succeeds, the system owns the region and it must not be deleted here.
        ' It is deleted only when the call returns 0.
        result = SetWindowRgn(Picture3.Handle.ToInt32, polygon_R, True)
        If result = 0 Then result = DeleteObject(polygon_R)


        Line3.Visible = True
        Line4.Visible = True
        Line5.Visible = True
        Line6.Visible = True
        ' The corner lines use twips converted to pixels. At 96 DPI, 280 twips is about 18.7
        ' pixels, close to the 20-pixel corner cut of the region.
        Line3.X1 = 0 : Line3.X2 = VB6.TwipsToPixelsX(280)
        Line3.Y1 = VB6.TwipsToPixelsY(280) : Line3.Y2 = VB6.TwipsToPixelsY(-10)
        Line4.X1 = 0 : Line4.X2 = VB6.TwipsToPixelsX(280)
        Line4.Y1 = VB6.TwipsToPixelsY(2480) : Line4.Y2 = VB6.TwipsToPixelsY(2760)
        Line5.X1 = VB6.TwipsToPixelsX(2078) : Line5.X2 = VB6.TwipsToPixelsX(2368)
        Line5.Y1 = VB6.TwipsToPixelsY(2750) : Line5.Y2 = VB6.TwipsToPixelsY(2465)
        Line6.X1 = VB6.TwipsToPixelsX(2078) : Line6.X2 = VB6.TwipsToPixelsX(2368)
        Line6.Y1 = 0 : Line6.Y2 = VB6.TwipsToPixelsY(280)
    End Sub


    ''' <summary>
    ''' Responds to MSComm events. Only a receive event leads to data processing; each error event
    ''' writes a message to Label16.
    ''' </summary>
    Private Sub MSComm1_OnComm(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MSComm1.OnComm
        Select Case MSComm1.CommEvent
            ' Handle each event or error by placing
            ' code below each case statement

            ' Events
            Case MSCommLib.OnCommConstants.comEvCD  ' CD (RLSD) changed.

            ' Status events with empty cases are absorbed here, so they don't reach Case Else and
            ' get reported as an undefined error.
            Case MSCommLib.OnCommConstants.comEvCTS  ' CTS changed.

            Case MSCommLib.OnCommConstants.comEvDSR  ' DSR changed.

            Case MSCommLib.OnCommConstants.comEvRing  ' A ring indicator has been detected.

            Case MSCommLib.OnCommConstants.comEvReceive  ' Received RThreshold bytes.
                ' Fires once RThreshold bytes are waiting; data_get then reads everything in the
                ' input buffer.
                data_get()

            Case MSCommLib.OnCommConstants.comEvSend  ' There are SThreshold number of characters in the transmit buffer.

            Case MSCommLib.OnCommConstants.comEvEOF

                ' Errors
            Case MSCommLib.CommEventConstants.comEventBreak  ' A Break was received.
                ' Error cases only replace Label16's text. Nothing here clears or resets the port.
                Label16.Text = "中断信号受信 通信エラー"

            Case MSCommLib.CommEventConstants.comEventFrame
                Label16.Text = "フレームエラー 通信エラー"

            Case MSCommLib.CommEventConstants.comEventOverrun
                Label16.Text = "オーバーランエラー 通信エラー"

            Case MSCommLib.CommEventConstants.comEventRxOver
                Label16.Text = "受信バッファオーバー 通信エラー"

            Case MSCommLib.CommEventConstants.comEventRxParity
                Label16.Text = "受信パリティエラー 通信エラー"

            Case MSCommLib.CommEventConstants.comEventTxFull
                Label16.Text = "送信バッファフル 通信エラー"

            Case MSCommLib.CommEventConstants.comEventDCB
                Label16.Text = "DCB取得エラー 通信エラー"

            ' Any event code not listed above is shown as an undefined communication error.
            Case Else
                Label16.Text = "未定義エラー発生 通信エラー"

        End Select
    End Sub

    ''' <summary>
    ''' Moves all waiting bytes into the get_data/CMD_STR buffer and handles every complete
    ''' ';'-terminated command in it. An incomplete tail is kept for the next receive.
    ''' </summary>
    Private Sub data_get()
        Dim rxdata_disp As String
        Dim n As Short
        Dim rx_data_n As Object
        Dim sss As Short
        Dim rx_byte() As Byte
        Dim strs As String
        Dim fdp As Short
        n = MSComm1.InBufferCount
        '上でmatの場合は０byteでくるようだ
        If n <= 0 Then
            ' With nothing waiting, it only logs, leaving the buffer and pointers unchanged.
            strs = "受信データゼロ"
            LOG_write(strs)
            Exit Sub
        End If

        ReDim rx_byte(n - 1)
        ' Setting InputLen to the buffered count makes Input return exactly those n bytes.
        ' Assigning the result to rx_byte relies on Input returning a byte array.
        MSComm1.InputLen = n
        rx_data_n = MSComm1.Input
        rx_byte = rx_data_n

        ' Encoding.Default is used only to show the raw chunk in Label15. The command text is
        ' built byte by byte with Chr below.
        rxdata_disp = System.Text.Encoding.Default.GetString(rx_byte)
        Label15.Text = rxdata_disp
        strs = "data_get: " & RX_CNT & " " & n & " " & cmd_str_pt
        LOG_write(strs)

        sss = 0
        ' New bytes go after the RX_CNT bytes already held, so a command split across two receive
        ' events is joined here.
        For fdp = RX_CNT To RX_CNT + n - 1
            get_data(fdp) = rx_byte(sss)
            CMD_STR = CMD_STR & Chr(rx_byte(sss))
            sss = sss + 1
        Next fdp
        RX_CNT = RX_CNT + n

        'コマンドストリングを処理する
        cmd_str_pt = 0
        ' The scan restarts at 0 each time because get_data_maezume has already removed every byte
        ' up to the last handled ';'. Example: buffer "PC050;SM0" (9 bytes) finds ';' at index 5;
        ' TS_cmd takes "PC050;", leaves CMD_STR "SM0" and sets cmd_str_pt to 6.
        For fdp = 0 To RX_CNT - 1

            If get_data(fdp) = &H3B Then
                Debug.Print(CMD_STR)
                strs = "GET: " & CMD_STR
                LOG_write(strs)
                Label16.Text = CMD_STR
                ' CMD_STR is passed ByRef, so TS_cmd's cut of the leading command changes the
                ' form-level string.
                Call TS_cmd(fdp, CMD_STR)
            End If
        Next fdp
        ' When no ';' was found, cmd_str_pt stays 0 and the whole buffer is kept.
        Call get_data_maezume()

    End Sub
    ''' <summary>
    ''' Takes the first command, up to and including its ';', off CMD_STR and dispatches on its
    ''' first two characters. A prefix not listed is dropped silently.
    ''' </summary>
    Private Sub TS_cmd(ByRef fd_ptr As Short, ByRef CMD_STR As String)
        Dim CMD As String
        Dim CMD_name As String
        ' InStr finds the first ';'. Each call therefore consumes commands in arrival order,
        ' matching the caller's left-to-right scan of get_data.
        CMD = Mid(CMD_STR, 1, InStr(CMD_STR, ";"))
        CMD_STR = Mid(CMD_STR, InStr(CMD_STR, ";") + 1)
        LOG_write("TS_cmd: " & CMD)
        ' For "?;", the first two characters are the whole reply, so that case matches the literal
        ' "?;".
        CMD_name = Mid(CMD, 1, 2)
        Select Case CMD_name
            Case "SM"
                Call signal_string_set(CMD)
            Case "PC"
                Call power_string_set(CMD)
            ' CN, CT and SA replies are consumed without any action.
            Case "CN"
            Case "CT"
            Case "SA"
            Case "FA"
                Call jyusin_freq_get(CMD)
            Case "FB"
                Call sousin_freq_get(CMD)
            Case "?;" : Label38.ForeColor = System.Drawing.Color.Red : Call cmd_err_proc()
        End Select

        ' Marks the byte after this ';' as the start of unprocessed data. After the scan,
        ' get_data_maezume uses the last value set here.
        cmd_str_pt = fd_ptr + 1

    End Sub
    ''' <summary>
    ''' Shows a command-error message on Label38 with a sunken border and a tooltip. After a short
    ''' wait, it calls the Label38 click handler directly, the same path a user click takes.
    ''' </summary>
    Private Sub cmd_err_proc()
        Label38.ForeColor = System.Drawing.Color.Red
        Label38.Text = "コマンドエラー"
        Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        ToolTip1.SetToolTip(Label38, "クリックするとメッセージを消去します")

        WaitTimer1(2)
        Call Label38_Click(Label38, New System.EventArgs())
    End Sub
    ''' <summary>
    ''' Shifts the unprocessed bytes, from cmd_str_pt to RX_CNT - 1, to the front of get_data and
    ''' sets RX_CNT to their count.
    ''' </summary>
    Private Sub get_data_maezume()
        Dim tmp4 As Short
        Dim tmp5 As Short
        ' A value of 0 means no command was consumed, so the buffer is left intact.
        If cmd_str_pt = 0 Then
            Exit Sub
        End If

        ' When everything was consumed, the buffer and CMD_STR are emptied together, keeping the
        ' two in step.
        If cmd_str_pt >= RX_CNT Then
            RX_CNT = 0
            cmd_str_pt = 0
            CMD_STR = ""
        Else

            ' Example: with RX_CNT 9 and cmd_str_pt 6, bytes 6 to 8 move to 0 to 2 and RX_CNT
            ' becomes 3. CMD_STR already holds the same three characters.
            tmp4 = 0
            For tmp5 = cmd_str_pt To RX_CNT - 1
                get_data(tmp4) = get_data(tmp5)
                tmp4 = tmp4 + 1
            Next tmp5

            RX_CNT = tmp4
        End If

    End Sub
    ''' <summary>
    ''' Counts down D_CNT, which is ByRef, so the caller sees the new value. When the count runs
    ''' out, it applies the received sum to the receive side (switch 2) or the transmit side (switch
    ''' 3).
    ''' </summary>
    Private Sub syuuhasuu_get(ByRef rdata As System.Byte, ByRef TX_RX_SW As Short, ByRef D_CNT As Short)
        ' Str gives a non-negative number a leading space, so the appended byte values come out
        ' space-separated.
        Label16.Text = Label16.Text & Str(rdata)

        If D_CNT > 0 Then
            If TX_RX_SW = 2 Then


            ElseIf TX_RX_SW = 3 Then


            End If

        End If

        ' The countdown ends when D_CNT drops below 1. The refresh then happens once, on the last
        ' expected byte.
        D_CNT = D_CNT - 1
        If D_CNT < 1 Then
            If TX_RX_SW = 2 Then
                rx_freq = 0
                ' The base follows the reported sum only when hannten is not "0".
                If hannten = "0" Then
                Else
                    rx_base = rx_sum
                End If
                HScroll2_Change(HScroll2.Value)

            ElseIf TX_RX_SW = 3 Then
                tx_freq = 0

                If hannten = "0" Then
                Else
                    tx_base = tx_sum
                End If
                HScroll1_Change(HScroll1.Value)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Handles an FA reply. During the first checks (SAT_CHK_CNT up to 10), it records the digits
    ''' that sousin_freq_get compares later. After that, a 14-character reply becomes the new
    ''' receive sum.
    ''' </summary>
    Private Sub jyusin_freq_get(ByRef CMD_STR As String)
        Dim mRxSum As Double
        Dim tmp As String

        ' In the check phase, FA_INT is the integer hundreds of recive_freq. Example: 145.8 gives
        ' 1 and is compared with the fifth character of "FA00145800000;", which is "1". When
        ' FA_INT is 12, two characters (positions 4 and 5) are kept instead.
        If SAT_CHK_CNT <= 10 Then
            SV_FA = Mid(CMD_STR, 5, 1)
            FA_INT = Int(recive_freq / 100)
            If FA_INT = 12 Then
                SV_FA = Mid(CMD_STR, 4, 2)
            End If

            tmp = "FA_INT: " & Str(FA_INT) & " " & SV_FA
            LOG_write(tmp)
        Else

            If Len(CMD_STR) = 14 Then
                ' The 11 digits after "FA" are read as a number and divided by one million.
                ' Example: "FA00145800000;" gives 145800000 / 1000000 = 145.8.
                mRxSum = Val(Mid(CMD_STR, 3, 11)) / 1000000#
                rx_sum = mRxSum
                rx_freq = 0

                ' rx_base is updated only when hannten is not "0". In both cases, HScroll2_Change
                ' recomputes the display from the current scroll value.
                If hannten = "0" Then
                Else
                    rx_base = rx_sum
                End If

                HScroll2_Change(HScroll2.Value)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles an FB reply, the transmit counterpart of jyusin_freq_get. In the check phase, it
    ''' sets SAT_SEL_OK only when both FB and FA match.
    ''' </summary>
    Private Sub sousin_freq_get(ByRef CMD_STR As String)
        Dim myTxSum As Double
        Dim mFb_int As Short
        ' The check depends on the FA reply having been handled first, because FA_INT and SV_FA
        ' come from jyusin_freq_get.
        If SAT_CHK_CNT <= 10 Then
            SV_FB = Mid(CMD_STR, 5, 1)
            ' ＳＶでなくて、衛星を選択したときに保持した値
            mFb_int = Int(send_freq / 100)
            If mFb_int = 12 Then
                SV_FB = Mid(CMD_STR, 4, 2)
            End If

            LOG_write("FB_INT: " & Str(mFb_int) & " " & SV_FB & " FA_INT: " & Str(FA_INT) & " " & SV_FA)

            ' Val of an empty or non-numeric part gives 0, so a short reply fails the match unless
            ' the expected value is 0. SAT_SEL_OK is only ever set to 1 here, never cleared.
            If (mFb_int = Val(SV_FB)) And (FA_INT = Val(SV_FA)) Then
                SAT_SEL_OK = 1

            End If
        Else
            ' Same 14-character format as FA. The sum goes to tx_sum, and HScroll1_Change
            ' refreshes the transmit side.
            If Len(CMD_STR) = 14 Then
                myTxSum = Val(Mid(CMD_STR, 3, 11)) / 1000000#
                tx_sum = myTxSum
                tx_freq = 0

                If hannten = "0" Then
                Else
                    tx_base = tx_sum
                End If

                HScroll1_Change(HScroll1.Value)
            End If
        End If
    End Sub
End Class
