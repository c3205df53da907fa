' Controls a transceiver over a serial port from this form: one button opens or closes the link,
' and others pick transmit and receive modes, key the transmitter, send a tone burst and switch
' receive and transmit tuning between automatic and manual. Commands are ten-character hex strings
' that data_put turns into bytes through HEXCNV and writes one at a time to MSComm1. Most handlers
' refuse to act while FT736CAT_SW is 0; Command2 sets it to 1 after opening the port, and
' FT736cat_end resets it. Manual tuning adds a scroll offset to a saved base (rsv_sum, tsv_sum)
' and pushes the result through HScroll2_Change or HScroll1_Change, with Timer1 paused around the
' update. Closing the link stores the scroll positions and the converter correction in
' zenteto.ini.
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Form20
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shape14 turns red while receive tuning is automatic, and Shape15 does the same for transmit.
    ''' </summary>
    Public WithEvents Shape14 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    ''' <summary>
    ''' HScroll4 is the manual transmit offset, added to tsv_sum in thousandths; Label28 shows its
    ''' position.
    ''' </summary>
    Public WithEvents HScroll4 As System.Windows.Forms.HScrollBar
    Public WithEvents Command12 As System.Windows.Forms.Button
    Public WithEvents Command14 As System.Windows.Forms.Button
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Shape15 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Command15 As System.Windows.Forms.Button
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Shape16 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Public WithEvents Label34 As System.Windows.Forms.Label

    '--- 自動

    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        ' Checked shows Label34 instead of Label22 and prints the negated correction; a
        ' CONVERTER_HOSEI of 2 gives "- 2MHZ", because Str puts a space before non-negative
        ' numbers.
        If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
            Check1.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
            Shape16.FillColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
            Label34.Visible = True
            Label22.Visible = False
            Label35.Text = "-" & Str(CONVERTER_HOSEI) & "MHZ"
            Label35.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
        Else
            Check1.BackColor = System.Drawing.SystemColors.Control
            Shape16.FillColor = System.Drawing.SystemColors.Control
            Label34.Visible = False
            Label22.Visible = True
            Label35.Text = ""
            Label35.BackColor = System.Drawing.SystemColors.Control
        End If
        ' Both branches end by re-running HScroll2_Change at its current position, so the receive
        ' side is recalculated with the new checkbox state.
        HScroll2_Change(HScroll2.Value)
    End Sub

    Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckStateChanged
        ' Only re-runs HScroll1_Change, the same handler sousin_syuuhasuu_set calls after
        ' computing tx_sum.
        HScroll1_Change(HScroll1.Value)
    End Sub

    Private Sub Check3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check3.CheckStateChanged
        ' Only re-runs HScroll2_Change, the handler jyusin_syuuhasuu_set calls after computing
        ' rx_sum.
        HScroll2_Change(HScroll2.Value)
    End Sub


    ''' <summary>
    ''' Receive mode buttons Command7 to Command10 store rx_keisiki "1" to "4" (USB, LSB, CW, FM),
    ''' light exactly one of Shape10 to Shape13 red and copy the mode name to extrn.Text16; this one
    ''' selects "4".
    ''' </summary>
    Private Sub Command10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command10.Click
        If FT736CAT_SW = 0 Then MsgBox("FT736がＣＡＴ運用のモードになっていません") : Exit Sub
        rx_keisiki = "4"
        Shape10.BackColor = System.Drawing.Color.White
        Shape11.BackColor = System.Drawing.Color.White
        Shape12.BackColor = System.Drawing.Color.White
        Shape13.BackColor = System.Drawing.Color.Red
        extrn.Text16.Text = "FM"
    End Sub
    Public Sub Command11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command11.Click

        If FT736CAT_SW = 0 Then MsgBox("FT736がＣＡＴ運用のモードになっていません") : Exit Sub
        ' Toggles automatic receive; rx_auto_sw and f20_rx_auto_sw always change together here,
        ' and Command13 is hidden in both branches.
        If rx_auto_sw = 0 Then
            rx_auto_sw = 1
            f20_rx_auto_sw = 1
            Shape14.BackColor = System.Drawing.Color.Red
            Command11.Text = "自動"
            Command13.Visible = False
            Label26.Enabled = False
            HScroll3.Enabled = False
            ' Entering automatic mode recalculates the receive side at once instead of waiting for
            ' the next scroll change.
            HScroll2_Change(HScroll2.Value)
        Else
            rx_auto_sw = 0
            f20_rx_auto_sw = 0
            Shape14.BackColor = System.Drawing.Color.White
            Command11.Text = "手動"
            Command13.Visible = False
            HScroll3.Enabled = True
            Label26.Enabled = True
            ' Back in manual mode, the current rx_sum becomes the base that jyusin_syuuhasuu_set
            ' adds HScroll3 to, so manual tuning starts from where automatic tuning left off.
            rsv_sum = rx_sum
        End If

    End Sub


    Private Sub Command16_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command16.Click
        If FT736CAT_SW = 0 Then MsgBox("FT736がＣＡＴ運用のモードになっていません") : Exit Sub

        ' Toggles ptt_sw and sends one of two fixed commands, with the red back colour marking
        ' state 1. FT736cat_end sends the same second command and resets ptt_sw and this colour,
        ' so closing the link also returns the state to 0.
        If ptt_sw = 0 Then 'ON'
            Dim p_data As String
            Dim res As String
            ptt_sw = 1
            p_data = "0000000008"
            data_put(p_data, res)
            Command16.BackColor = System.Drawing.Color.Red
        Else
            Dim p_data As String
            Dim res As String
            ptt_sw = 0
            p_data = "0000000088"
            data_put(p_data, res)
            Command16.BackColor = System.Drawing.SystemColors.Control
        End If
    End Sub

    ''' <summary>
    ''' Any move of the manual receive scroll recalculates through Command13_Click, then shows the
    ''' position with "###0"; for example, 1250 shows as "1250" and 0 as "0".
    ''' </summary>
    Private Sub HScroll3_Change(ByVal newScrollValue As Integer)
        Command13_Click(Command13, New System.EventArgs())
        Label26.Text = VB6.Format(newScrollValue, "###0")
    End Sub
    ''' <summary>
    ''' Transmit counterpart of HScroll3_Change, going through Command14_Click.
    ''' </summary>
    Private Sub HScroll4_Change(ByVal newScrollValue As Integer)
        Command14_Click(Command14, New System.EventArgs())
        Label28.Text = VB6.Format(newScrollValue, "###0")
    End Sub

    Private Sub Command12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command12.Click

        If FT736CAT_SW = 0 Then MsgBox("FT736がＣＡＴ運用のモードになっていません") : Exit Sub
        ' Mirrors Command11 for transmit, using tx_auto_sw, HScroll4, Label28 and Command14;
        ' leaving automatic mode saves tx_sum as the new base tsv_sum.
        If tx_auto_sw = 0 Then
            tx_auto_sw = 1
            Shape15.BackColor = System.Drawing.Color.Red
            Command12.Text = "自動"
            Command14.Visible = False
            HScroll4.Enabled = False
            Label28.Enabled = False
            HScroll1_Change(HScroll1.Value)
        Else
            tx_auto_sw = 0
            Shape15.BackColor = System.Drawing.Color.White
            Command12.Text = "手動"
            Command14.Visible = False
            HScroll4.Enabled = True
            Label28.Enabled = True
            tsv_sum = tx_sum
        End If
    End Sub
    Private Sub Command13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command13.Click

        Dim bf_z, bf_h As String
        Dim wv_sw As Short
        ' The button is disabled on entry and is not re-enabled anywhere in this method, including
        ' the early exits.
        Command13.Enabled = False
        If rx_auto_sw = 1 Then
            '自動受信時に移動中は無視する
            Exit Sub


        End If

        If FT736CAT_SW = 0 Then Exit Sub

        ' Timer1 is stopped while the receive value is recomputed, then restarted in both branches
        ' below.
        Timer1.Enabled = False

        jyusin_syuuhasuu_set()

        ' Both receive flags are forced to 1 only for the single direct Timer1_Tick call below,
        ' and are set back to 0 in both branches.
        rx_auto_sw = 1
        f20_rx_auto_sw = 1
        If tx_auto_sw = 1 Then ' 自動
            Timer1.Enabled = True
            Timer1_Tick(Timer1, New System.EventArgs())
            ' tx_base keeps send_freq as text; Str gives non-negative values a leading space.
            tx_base = Str(send_freq) '保
            rx_auto_sw = 0
            f20_rx_auto_sw = 0
            Exit Sub
        Else
            ' With manual transmit, tx_auto_sw is also raised just for the tick, and Timer1
            ' restarts only after all three flags are back at 0.
            tx_auto_sw = 1
            Timer1_Tick(Timer1, New System.EventArgs())
            rx_auto_sw = 0
            f20_rx_auto_sw = 0
            tx_auto_sw = 0
            Timer1.Enabled = True
            tx_base = Str(send_freq) '保
        End If
    End Sub

    Private Sub Command14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command14.Click
        Dim bf_z, bf_h As String
        Dim wv_sw As Short
        ' Same entry pattern as Command13_Click: the button is disabled and the method returns
        ' while transmit is automatic or the link is down.
        Command14.Enabled = False
        If tx_auto_sw = 1 Then
            '自動
            Exit Sub
        End If

        If FT736CAT_SW = 0 Then Exit Sub
        Timer1.Enabled = False
        sousin_syuuhasuu_set()
        Timer1.Enabled = True
    End Sub
    Private Sub jyusin_syuuhasuu_set()
        ' The scroll value counts thousandths; rsv_sum 145.9 with HScroll3 at 250 gives rx_sum
        ' 146.15.
        rx_sum = rsv_sum + (HScroll3.Value / 1000)
        rx_freq = 0
        ' rx_base follows rx_sum only when hannten is not "0"; CStr adds no leading space, unlike
        ' Str.
        If hannten <> "0" Then
            rx_base = CStr(rx_sum)
        End If
        HScroll2_Change(HScroll2.Value)

    End Sub
    Private Sub sousin_syuuhasuu_set()
        ' Same calculation for transmit; tsv_sum 435.5 with HScroll4 at 20 gives tx_sum 435.52.
        tx_sum = tsv_sum + (HScroll4.Value / 1000)
        tx_freq = 0
        If hannten <> "0" Then
            tx_base = CStr(tx_sum)
        End If
        HScroll1_Change(HScroll1.Value)

    End Sub


    Private Sub Command15_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command15.Click
        ' There is no link check here; with the port closed, data_put writes nothing, so only the
        ' labels and colours change.
        Command15.BackColor = System.Drawing.Color.Yellow
        Dim p_data As String
        Dim res As String
        p_data = "1B000000FA"

        data_put(p_data, res)

        Label25.Text = "ＣＴＣＳＳトーン信号を送信"
        ' The second and third commands are the pair Command16 toggles between, sent 2 seconds
        ' apart, but ptt_sw and Command16's colour are left untouched.
        p_data = "0000000008"

        data_put(p_data, res)
        WaitTimer(2.0!)
        p_data = "0000000088"

        data_put(p_data, res)

        Label25.Text = "ＣＴＣＳＳトーン信号７４．４ＨＺを送信完了"
        SV_TX_KEISIKI = ""
        ' The original colour comes back from FORM_BackColor_IRO, read as an OLE colour value.
        Command15.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(FORM_BackColor_IRO))
    End Sub

    ''' <summary>
    ''' Transmit mode buttons Command3 to Command6 store tx_keisiki "1" USB, "2" LSB, "3" CW or "4"
    ''' FM, light the matching one of Shape6 to Shape9 and copy the name to extrn.Text15; this one
    ''' selects "3".
    ''' </summary>
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        If FT736CAT_SW = 0 Then MsgBox("FT736がＣＡＴ運用のモードになっていません") : Exit Sub
        tx_keisiki = "3"
        Shape6.BackColor = System.Drawing.Color.White
        Shape7.BackColor = System.Drawing.Color.White
        Shape8.BackColor = System.Drawing.Color.Red
        Shape9.BackColor = System.Drawing.Color.White
        extrn.Text15.Text = "CW"
    End Sub
    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        If FT736CAT_SW = 0 Then MsgBox("FT736がＣＡＴ運用のモードになっていません") : Exit Sub
        tx_keisiki = "4"
        Shape6.BackColor = System.Drawing.Color.White
        Shape7.BackColor = System.Drawing.Color.White
        Shape8.BackColor = System.Drawing.Color.White
        Shape9.BackColor = System.Drawing.Color.Red
        extrn.Text15.Text = "FM"
    End Sub

    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
        If FT736CAT_SW = 0 Then MsgBox("FT736がＣＡＴ運用のモードになっていません") : Exit Sub
        tx_keisiki = "2"
        Shape6.BackColor = System.Drawing.Color.White
        Shape7.BackColor = System.Drawing.Color.Red
        Shape8.BackColor = System.Drawing.Color.White
        Shape9.BackColor = System.Drawing.Color.White
        extrn.Text15.Text = "LSB"
    End Sub

    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
        If FT736CAT_SW = 0 Then MsgBox("FT736がＣＡＴ運用のモードになっていません") : Exit Sub
        tx_keisiki = "1"
        Shape6.BackColor = System.Drawing.Color.Red
        Shape7.BackColor = System.Drawing.Color.White
        Shape8.BackColor = System.Drawing.Color.White
        Shape9.BackColor = System.Drawing.Color.White
        extrn.Text15.Text = "USB"
    End Sub
    Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
        If FT736CAT_SW = 0 Then MsgBox("FT736がＣＡＴ運用のモードになっていません") : Exit Sub
        rx_keisiki = "1"
        Shape10.BackColor = System.Drawing.Color.Red
        Shape11.BackColor = System.Drawing.Color.White
        Shape12.BackColor = System.Drawing.Color.White
        Shape13.BackColor = System.Drawing.Color.White
        extrn.Text16.Text = "USB"
    End Sub
    Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
        If FT736CAT_SW = 0 Then MsgBox("FT736がＣＡＴ運用のモードになっていません") : Exit Sub
        rx_keisiki = "2"
        Shape10.BackColor = System.Drawing.Color.White
        Shape11.BackColor = System.Drawing.Color.Red
        Shape12.BackColor = System.Drawing.Color.White
        Shape13.BackColor = System.Drawing.Color.White
        extrn.Text16.Text = "LSB"
    End Sub

    Private Sub Command9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command9.Click
        If FT736CAT_SW = 0 Then MsgBox("FT736がＣＡＴ運用のモードになっていません") : Exit Sub
        rx_keisiki = "3"
        Shape10.BackColor = System.Drawing.Color.White
        Shape11.BackColor = System.Drawing.Color.White
        Shape12.BackColor = System.Drawing.Color.Red
        Shape13.BackColor = System.Drawing.Color.White
        extrn.Text16.Text = "CW"
    End Sub

    Private Sub Form20_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs the same cleanup as Command1, so closing the window by any route sends the closing
        ' commands and saves the correction.
        FT736cat_end()
    End Sub
    Public Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        ' After this call resets FT736CAT_SW, the FormClosed handler runs FT736cat_end again,
        ' which only redraws the grid before stopping at its link check.
        FT736cat_end()
        Me.Close()
    End Sub

    Public Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        Dim p_data As String
        Dim res As String
        ' The button is a toggle: while connected, it closes the link and returns.
        If FT736CAT_SW = 1 Then
            FT736cat_end()
            Exit Sub
        End If
        With MSComm1
            ' Only the fourth character is read, so "COM3" gives port 3 and the port number must
            ' be a single digit.
            .CommPort = CShort(Val(Mid(FT736CAT_PORT, 4, 1)))
            ' The baud text is the bare rate, as in "4800" giving "4800,n,8,2".
            .Settings = FT736CAT_BRT & ",n,8,2"
            .Handshaking = MSCommLib.HandshakeConstants.comNone
            ' The receive threshold and InputLen of 5 match the five bytes each ten-character
            ' command produces.
            .RThreshold = 5
            .SThreshold = 1
        End With
        MSComm1.InputLen = 5

        ' The handler covers only the port open and the steps after it.
        On Error GoTo MyErrorHandler

        MSComm1.PortOpen = True

        Label15.Text = "COM OPEN"
        res = "OK"
        If InStr(res, "OK") < 1 Then
            MsgBox("FT736と正常に接続されていません")
            FT736CAT_SW = 1
            FT736cat_end()
            FT736CAT_SW = 0
            Exit Sub
        Else
            ' The link is marked up before the two start-up commands and before prog_start_proc
            ' and FIRST_mode_set run.
            FT736CAT_SW = 1
            ptt_sw = 0
            ' KeyPreview stays on only while connected; FT736cat_end turns it off.
            Me.KeyPreview = True
            p_data = "0000000000"
            data_put(p_data, res) ' ' NET=0 CW

            p_data = "000000000E"
            data_put(p_data, res)
            Command2.BackColor = System.Drawing.Color.Lime
            Command2.Text = "FT736CAT運用終了"
            prog_start_proc()
            FIRST_mode_set()
        End If
        Exit Sub
MyErrorHandler:
        ' On a failed open, an interactive run shows a message box, while schedule mode writes the
        ' text with SEL_EISEI into Form21.Label12; either way the form hides and FT736CAT_SW stays
        ' 0.
        If schedule_mode_sw = 0 Then
            MsgBox("ＣＯＭポート　" & FT736CAT_PORT & " のオープンができませんでした。")
        Else
            Form21.Label12.Text = SEL_EISEI & ":ＣＯＭポート　" & FT736CAT_PORT & " のオープンができませんでした"
        End If
        Me.Visible = False
    End Sub

    Private Sub FT736cat_end()
        Dim p, p2 As Short
        Dim p_data, res As String
        Dim x As Integer
        ' The pictures are cleared and the grid redrawn on every call, even when no link is open.
        Picture1.Image = CType(Nothing, System.Drawing.Image)
        Picture2.Image = CType(Nothing, System.Drawing.Image)
        Using gg As System.Drawing.Graphics = AutoGraphics(Picture1)
            Using gg2 As System.Drawing.Graphics = AutoGraphics(Picture2)
                ' With wait_sw at 1, the method returns here, the Using blocks dispose both
                ' Graphics, nothing is drawn and the port stays open.
                If wait_sw = 1 Then Exit Sub
                Using pens As New System.Drawing.Pen(System.Drawing.Color.Black, 1.0!)
                    For p = 1 To 31
                        ' The 31 lines split each picture into 32 columns; a width of 320 puts
                        ' lines at x = 10, 20 … 310.
                        x = CInt(Picture1.Width / 32 * p)
                        gg.DrawLine(pens, x, 0, x, Picture1.Height)
                    Next p
                    For p2 = 1 To 31
                        x = CInt(Picture2.Width / 32 * p2)
                        gg2.DrawLine(pens, x, 0, x, Picture2.Height)
                    Next p2
                End Using

                If FT736CAT_SW = 0 Then Exit Sub
                ptt_sw = 0

                Me.KeyPreview = False

                ' The three closing commands must go out before PortOpen is set to False, because
                ' data_put silently skips writes on a closed port.
                p_data = "0000000088"
                data_put(p_data, res)
                Command16.BackColor = System.Drawing.SystemColors.Control
                p_data = "000000008E"
                data_put(p_data, res)
                p_data = "0000000080"
                data_put(p_data, res)

                MSComm1.PortOpen = False
                FT736CAT_SW = 0
                Command2.BackColor = System.Drawing.SystemColors.Control
                Command2.Text = "FT736CAT運用開始"
                Command15.Visible = False
                Label15.Text = "COM CLOSE"
                Label25.Text = ""
                ' HOSEI_SAVE runs last, after the UI reset, so it stores the scroll positions as
                ' they stand at close.
                HOSEI_SAVE()
            End Using
        End Using

    End Sub
    Private Sub HOSEI_SAVE()
        '周波数の補正の記録
        Dim p_data As String
        Dim m_data As String
        Dim i1, i2 As Short
        ' GetINIValue returning "ERROR" is replaced with a default record so the field walk below
        ' always has colons to count.
        m_data = GetINIValue(SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath + "\zenteto.ini")
        '本体データを取り込む
        If m_data = "ERROR" Then m_data = "0:146:2:436:1::0:,:,:0:"
        p_data = m_data
        '８つ目のデータを取り出す
        i1 = 0
        ' After seven passes, m_data starts at the eighth colon-separated field and i1 holds the
        ' position of the seventh colon in the full record; for the default record, i1 is 17 and
        ' m_data is ",:,:0:".
        For i2 = 1 To 7
            i1 = i1 + InStr(m_data, ":")
            m_data = Mid(m_data, InStr(m_data, ":") + 1)
        Next i2
        ' An empty or colon-less eighth field makes the code append ",:" to the whole record, then
        ' the scroll pair and a zero correction.
        If InStr(m_data, ":") <= 1 Then
            p_data = p_data & ",:"
            m_data = p_data & Str(HScroll1.Value) & "," & Str(HScroll2.Value) & ":0:"
        Else
            ' Otherwise the record is cut just after the eighth field; with the default record
            ' this keeps the first 19 characters, "0:146:2:436:1::0:,:", then adds the pair and
            ' CONVERTER_HOSEI, dropping any later fields.
            i1 = i1 + InStr(m_data, ":")
            p_data = Mid(p_data, 1, i1)
            m_data = p_data & Str(HScroll1.Value) & "," & Str(HScroll2.Value) & ":" & Str(CONVERTER_HOSEI) & ":"
        End If
        SetINIValue(m_data, SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath + "\zenteto.ini")
    End Sub

    Private Sub data_put(ByRef put_data As String, ByRef res As String)
        Dim p_len As Integer
        Dim i1 As Short
        Dim asc_d As Byte
        Dim p_data As String
        p_data = put_data
        ' Each two characters become one byte; a trailing odd character is ignored ("ABC" sends
        ' one byte), and an empty string sends nothing.
        p_len = Int(Len(p_data) / 2)
        If p_len <= 0 Then Exit Sub
        For i1 = 0 To p_len - 1
            HEXCNV(Mid(p_data, 1, 2), asc_d)
            Dim put_d(0) As Byte
            put_d(0) = asc_d
            Dim bnary_data As Object
            bnary_data = VB6.CopyArray(put_d)
            ' Bytes are written one per Output call, only while the port is open; otherwise they
            ' are dropped silently.
            If MSComm1.PortOpen = True Then
                MSComm1.Output = bnary_data
            End If
            p_data = Mid(p_data, 3)
        Next i1

    End Sub

    ''' <summary>
    ''' Builds a byte from two uppercase hex characters, high digit times 16 plus low digit; "3C"
    ''' gives 3 × 16 + 12 = 60, and any other character, including lowercase, adds 0 for its digit.
    ''' </summary>
    Private Sub HEXCNV(ByRef IN_DATA As String, ByRef outdata As Byte) 'HEX enter data
        Dim h_data, h2 As String
        Dim outd As Byte
        outd = 0
        h_data = Mid(IN_DATA, 1, 1)
        If h_data >= "0" And h_data <= "9" Then
            outd = (CDbl(h_data) - CDbl("0")) * 16
        ElseIf h_data >= "A" And h_data <= "F" Then
            h2 = h_data
            Dim h_id As Short
            Select Case h2
                Case "A"
                    h_id = 10
                Case "B"
                    h_id = 11
                Case "C"
                    h_id = 12
                Case "D"
                    h_id = 13
                Case "E"
                    h_id = 14
                Case "F"
                    h_id = 15

            End Select
            outd = h_id * 16 'ascii
        End If
        h_data = Mid(IN_DATA, 2, 1)
        If h_data >= "0" And h_data <= "9" Then
            outd = outd + (CDbl(h_data) - CDbl("0"))
        ElseIf h_data >= "A" And h_data <= "F" Then
            h2 = h_data
            Dim h_id As Short
            Select Case h2
                Case "A"
                    h_id = 10
                Case "B"
                    h_id = 11
                Case "C"
                    h_id = 12
                Case "D"
                    h_id = 13
                Case "E"
                    h_id = 14
                Case "F"
                    h_id = 15

            End Select
            outd = outd + h_id
        End If
        outdata = outd

    End Sub

End Class
