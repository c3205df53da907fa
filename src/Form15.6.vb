' Sends semicolon-terminated command strings to a transceiver to set up satellite operation: it
' picks a satellite channel, sets receive and transmit modes and frequencies, and turns the uplink
' CTCSS tone on or off for the selected satellite. FIRST_mode_set runs the full startup sequence,
' calls SAT_CH_SELECT, and stops if no channel is confirmed. mode_set later resends only the modes
' that changed, comparing against SV_RX_KEISIKI and SV_TX_KEISIKI. Each satellite command passes
' through trace_set, which rewrites it in place before data_put sends it. TO1_FLG records that
' tone transmit is on, so TO0 is sent only when it is.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form15
	Inherits System.Windows.Forms.Form

Private Structure POINTAPI
	Dim X As Integer
	Dim Y As Integer
End Structure

''' <summary>
''' Resends receive and transmit modes after they change, then reapplies the tone setting. Nothing
''' is sent when TS2000CAT_SW is 0.
''' </summary>
Private Sub mode_set()

    Dim sat_cmd As String
    Dim send_cmd As String
    Dim res As String

    If TS2000CAT_SW = 0 Then
        Exit Sub
    End If

    ' An unchanged receive mode, or beacon_sw = 1, skips straight to the transmit half. The saved
    ' receive mode is then not updated.
    If rx_keisiki = SV_RX_KEISIKI Then
        GoTo Line_100
    End If
    If beacon_sw = 1 Then
        GoTo Line_100
    End If

    ' The new mode is saved before sending, so the next call sees no change even if the send
    ' failed.
    SV_RX_KEISIKI = rx_keisiki
    If recive_freq <= 1300 Then
        ' The form's mode codes 1 and 2 are swapped for the radio; 3 and 4 pass through as they
        ' are. Any other code leaves send_cmd unset, and the result is "MD;".
        Select Case rx_keisiki
            Case "1"
                send_cmd = "2"
            Case "2"
                send_cmd = "1"
            Case "3"
                send_cmd = "3"
            Case "4"
                send_cmd = "4"
        End Select
        sat_cmd = "SA1010000;"
        ' trace_set rewrites sat_cmd ByRef, so data_put sends the adjusted string, not this
        ' literal.
        Call trace_set(sat_cmd)
        Call data_put(sat_cmd, res)
        send_cmd = "MD" & send_cmd & ";"
        Call data_put(send_cmd, res)
    End If

Line_100:
    ' Exiting here also skips all the tone handling below, so tones are reapplied only when the
    ' transmit mode changes.
    If tx_keisiki = SV_TX_KEISIKI Then
        Exit Sub
    End If

    SV_TX_KEISIKI = tx_keisiki
    If send_freq <= 1300 Then
        Select Case tx_keisiki
            Case "1"
                send_cmd = "2"
            Case "2"
                send_cmd = "1"
            Case "3"
                send_cmd = "3"
            Case "4"
                send_cmd = "4"
        End Select
        sat_cmd = "SA1011000;"

        Call trace_set(sat_cmd)
        Call data_put(sat_cmd, res)

        send_cmd = "MD" & send_cmd & ";"
        Call data_put(send_cmd, res)
    End If

    ' SO-50 always gets tone 01 regardless of SAT_TONE_CTL, and the tone button Command15 is
    ' shown.
    If SEL_EISEI = "SO-50" Then 'SO-50用に５に（2010/1/10）
        If SEL_EISEI = "SO-50" Then
            Command15.Visible = True
        Else
            Command15.Visible = False
        End If
        sat_cmd = "SA1011000;"

        Call trace_set(sat_cmd)
        Call data_put(sat_cmd, res)

        send_cmd = "TN01;" 'アップリンク用トーンセット
        Call data_put(send_cmd, res)
        Label25.Text = "トーン信号６７ＨＺをセット"


        send_cmd = "TO1;" 'ＣＴＣＳＳトーン送信
        Call data_put(send_cmd, res)
        TO1_FLG = 1 'TO1発信中はFLG=1 AO-51用
        Exit Sub
    End If

    ' For AO-51 the tone depends only on AO_51_TONE; "1" enables tone 01, and any other value
    ' turns the tone off.
    If SEL_EISEI = "AO-51" Then 'AO-51用に６に（2010/1/10）
        If AO_51_TONE = "1" Then
            sat_cmd = "SA1011000;"

            Call trace_set(sat_cmd)
            Call data_put(sat_cmd, res)

            send_cmd = "TN01;" 'アップリンク用トーンセット
            Call data_put(send_cmd, res)
            Label25.Text = "トーン信号６７ＨＺをセット"

            send_cmd = "TO1;" 'ＣＴＣＳＳトーン送信
            Call data_put(send_cmd, res)
            TO1_FLG = 1 'TO1発信中はFLG=1 AO-51用７に（2010/1/10）
            Exit Sub
        Else

            sat_cmd = "SA1011000;"

            Call trace_set(sat_cmd)
            Call data_put(sat_cmd, res)

            ' TO0 goes out only if this form earlier switched the tone on.
            If TO1_FLG = 1 Then
                send_cmd = "TO0;"
                Call data_put(send_cmd, res)
            End If
            TO1_FLG = 0
            Command15.Visible = False
            Label25.Text = ""

            Exit Sub
        End If
    End If

    ' "なし" means no tone is wanted for other satellites; any other value is looked up as a tone
    ' frequency.
    If SAT_TONE_CTL = "なし" Then
        sat_cmd = "SA1011000;"

        Call trace_set(sat_cmd)
        Call data_put(sat_cmd, res)

        If TO1_FLG = 1 Then
            send_cmd = "TO0;"
            Call data_put(send_cmd, res)
        End If
        TO1_FLG = 0
        Command15.Visible = False
        Label25.Text = ""

        Exit Sub
    Else
        Call tone_cmd_ts2000_set(SAT_TONE_CTL, sat_ts2000tone_cmd)
        sat_cmd = "SA1011000;"
        Call trace_set(sat_cmd)
        Call data_put(sat_cmd, res)

        send_cmd = "TN" & sat_ts2000tone_cmd & ";" 'アップリンク用トーンセット
        Call data_put(send_cmd, res)

        Label25.Text = "トーン信号" & sat_ts2000tone_cmd & "をセット"

        send_cmd = "TO1;"

        Call data_put(send_cmd, res)
        TO1_FLG = 1 'TO1発信中はFLG=1
    End If

End Sub

''' <summary>
''' Full startup sequence run once for a newly selected satellite. It logs the satellite, selects a
''' channel, sets power, then sets modes and frequencies for both sides without checking for
''' changes, then applies the tone.
''' </summary>
Private Sub FIRST_mode_set()
Dim num As Integer
Dim i As Short
Dim frequency As Double
Dim send_cmd As String
Dim sat As String
Dim res As String
Dim snddata() As Byte
Dim frequency_data As String
Line_0:
    Call LOG_write("衛星の名称　" & SEL_EISEI & " " & Form1.Text) '衛星の名前をＬＯＧ

    send_cmd = "SA0000000;" 'フルマニュアルモードの時はこの動作をする
    Call data_put(send_cmd, res)

line_5:

    send_cmd = "SA1010000;" 'サテライトモードの時はこの動作をする
    Call data_put(send_cmd, res)

    Call SAT_CH_SELECT()

    ' SAT_CH_SELECT leaves SAT_SEL_OK at 0 on failure. Everything after this needs a confirmed
    ' channel.
    If SAT_SEL_OK = 0 Then
        Exit Sub
    End If

Line_16:
    ' Power is zero-padded to three digits, so SAT_SEND_POWER 50 becomes "PC050;".
    send_cmd = "PC" & VB6.Format(SAT_SEND_POWER, "000") & ";" 'トランスバーターの時、送信パワーを出力に合わせる
    Call data_put(send_cmd, res)

    SV_RX_KEISIKI = rx_keisiki
    If recive_freq <= 1300 Then
        Select Case rx_keisiki
            Case "1"
                send_cmd = "2"
            Case "2"
                send_cmd = "1"
            Case "3"
                send_cmd = "3"
            Case "4"
                send_cmd = "4"
        End Select

        sat = "SA1010000;"
        Call trace_set(sat)
        Call data_put(sat, res)

        send_cmd = "MD" & send_cmd & ";"
        Call data_put(send_cmd, res)

        ' MHz is converted to Hz and padded to 11 digits. For example, 145.9 gives 145900000, so
        ' frequency_data is "FA00145900000;", exactly the 14 characters copied below.
        frequency = recive_freq * 1000000
        ReDim snddata(13)
        frequency_data = "FA" & VB6.Format(frequency, "00000000000") & ";"
        Label36.Text = "受信" & frequency_data
        For i = 0 To 13

            snddata(i) = Asc(Mid(frequency_data, i + 1, 1))

        Next i
        num = 14
        ' Frequency bytes go straight to MSComm1 instead of through data_put, and are silently
        ' dropped when the port is closed.
        If MSComm1.PortOpen = True Then MSComm1.Output = VB6.CopyArray(snddata)

    End If

    ' The transmit side mirrors the receive side but uses "FB" and Label37.
    SV_TX_KEISIKI = tx_keisiki
    If send_freq <= 1300 Then
        Select Case tx_keisiki
            Case "1"
                send_cmd = "2"
            Case "2"
                send_cmd = "1"
            Case "3"
                send_cmd = "3"
            Case "4"
                send_cmd = "4"
        End Select
        sat = "SA1011000;"
        Call trace_set(sat)
        Call data_put(sat, res)
        send_cmd = "MD" & send_cmd & ";"
        Call data_put(send_cmd, res)

        frequency = send_freq * 1000000
        ReDim snddata(13)
        frequency_data = "FB" & VB6.Format(frequency, "00000000000") & ";"
        Label37.Text = "送信" & frequency_data
        For i = 0 To 13
            snddata(i) = Asc(Mid(frequency_data, i + 1, 1))
        Next i
        num = 14
        If MSComm1.PortOpen = True Then MSComm1.Output = VB6.CopyArray(snddata)
    End If

' From here the tone logic matches mode_set, except that it always runs here because there is no
' mode-change check.
line_150:
    If SEL_EISEI = "SO-50" Then 'SO-50用に13に（2011/4/30）
        If SEL_EISEI = "SO-50" Then
            Command15.Visible = True
        Else
            Command15.Visible = False
        End If

        send_cmd = "SA1011000;"
        Call trace_set(send_cmd)
        Call data_put(send_cmd, res)

        send_cmd = "TN01;" 'アップリンク用トーンセット
        Call data_put(send_cmd, res)
        Label25.Text = "トーン信号６７ＨＺをセット"

        send_cmd = "TO1;" 'ＣＴＣＳＳトーン送信
        Call data_put(send_cmd, res)
        TO1_FLG = 1 'TO1発信中はFLG=1 AO-51用にSO-50用14に（2010/1/10）　SO-50用11に（2011/4/30）
        Exit Sub
    End If

    If SEL_EISEI = "AO-51" Then 'AO-51用に8に（2010/1/10）
        If AO_51_TONE = "1" Then

            send_cmd = "SA1011000;"
            Call trace_set(send_cmd)
            Call data_put(send_cmd, res)

            send_cmd = "TN01;" 'アップリンク用トーンセット
            Call data_put(send_cmd, res)
            Label25.Text = "トーン信号６７ＨＺをセット"

            send_cmd = "TO1;" 'ＣＴＣＳＳトーン送信
            Call data_put(send_cmd, res)
            TO1_FLG = 1 'TO1発信中はFLG=1 AO-51用15に（2010/1/10）
            Exit Sub
        Else

            send_cmd = "SA1011000;"
            Call trace_set(send_cmd)
            Call data_put(send_cmd, res)

            If TO1_FLG = 1 Then
                send_cmd = "TO0;"
                Call data_put(send_cmd, res)
            End If
            TO1_FLG = 0
            Command15.Visible = False
            Label25.Text = ""

            Exit Sub
        End If
    End If
    'TONE信号データー入力----------------------------
    If SAT_TONE_CTL = "なし" Then
        send_cmd = "SA1011000;"
        Call trace_set(send_cmd)
        Call data_put(send_cmd, res)

        If TO1_FLG = 1 Then
            send_cmd = "TO0;"
            Call data_put(send_cmd, res)
        End If
        TO1_FLG = 0
        Command15.Visible = False
        Label25.Text = ""

        Exit Sub
    Else
        Call tone_cmd_ts2000_set(SAT_TONE_CTL, sat_ts2000tone_cmd)

        send_cmd = "SA1011000;"
        Call trace_set(send_cmd)
        Call data_put(send_cmd, res)

        send_cmd = "TN" & sat_ts2000tone_cmd & ";" 'アップリンク用トーンセット
        Call data_put(send_cmd, res)

        Label25.Text = "トーン信号" & sat_ts2000tone_cmd & "をセット"

        send_cmd = "TO1;"

        Call data_put(send_cmd, res)
        TO1_FLG = 1 'TO1発信中はFLG=1
    End If
    Exit Sub

End Sub


''' <summary>
''' Converts a tone frequency string into the radio's two-digit tone number by exact text match.
''' "88.5" yields "08", and an unmatched value such as "88.50" leaves the default.
''' </summary>
Private Sub tone_cmd_ts2000_set(ByRef SAT_TONE_CTL As String, ByRef sat_847tone_cmd As String)
    Dim sat_tonemode_cmd As Object
    Dim num As Short

    ' Jagged table of {frequency text, tone number} pairs, indexed 0 to 38 to match the loop
    ' below.
    sat_tonemode_cmd = New Object() {New Object() {"67.0", "01"}, New Object() {"69.3", "02"}, New Object() {"71.9", "02"}, New Object() {"74.4", "03"}, New Object() {"77.0", "04"}, New Object() {"79.7", "05"}, New Object() {"82.5", "06"}, New Object() {"85.4", "07"}, New Object() {"88.5", "08"}, New Object() {"91.5", "09"}, New Object() {"94.8", "10"}, New Object() {"97.4", "11"}, New Object() {"100.0", "12"}, New Object() {"103.5", "13"}, New Object() {"107.2", "14"}, New Object() {"110.9", "15"}, New Object() {"114.8", "16"}, New Object() {"118.8", "17"}, New Object() {"123.0", "18"}, New Object() {"127.3", "19"}, New Object() {"131.8", "20"}, New Object() {"136.5", "21"}, New Object() {"141.3", "22"}, New Object() {"146.2", "23"}, New Object() {"151.4", "24"}, New Object() {"156.7", "25"}, New Object() {"162.2", "26"}, New Object() {"167.9", "27"}, New Object() {"173.8", "28"}, New Object() {"179.9", "29"}, New Object() {"186.2", "30"}, New Object() {"192.8", "31"}, New Object() {"203.5", "32"}, New Object() {"210.7", "33"}, New Object() {"218.1", "34"}, New Object() {"225.7", "35"}, New Object() {"233.6", "36"}, New Object() {"241.8", "37"}, New Object() {"250.3", "38"}}

    sat_847tone_cmd = "0E" '初期値はT-SEL=0に対応するTN数

    For num = 0 To 38
        ' The comparison is string equality under Option Strict Off, so the frequency must match
        ' the table text exactly.
        If sat_tonemode_cmd(num)(0) = SAT_TONE_CTL Then
            sat_847tone_cmd = sat_tonemode_cmd(num)(1)
            Exit For
        End If
    Next
End Sub

''' <summary>
''' Polls up to ten channels for a usable satellite. Each round queries both frequencies and waits;
''' if SAT_SEL_OK has not turned 1 during the wait, it sends the channel-step commands and tries
''' again.
''' </summary>
Private Sub SAT_CH_SELECT()

    Dim num As Short
    Dim Wait_time As Single
    Dim sat_cmd As String

    SAT_CHK_CNT = 0 'サテライト・チャネルの選択用変数初期値=0
    ' SAT_SEL_OK is only reset here. The loop relies on it becoming 1 while WaitTimer1 runs.
    SAT_SEL_OK = 0 'S衛星をリストから選択使用する前のチェック信号　初期値=0

Line_100:
    For num = 0 To 9
        Label38.ForeColor = System.Drawing.Color.Red
        Label38.Text = "サテライトチャネルを探しています"

        sat_cmd = "FA;"
        Call data_put(sat_cmd, res)

        sat_cmd = "FB;"
        Call data_put(sat_cmd, res)

        Wait_time = 2
        Call WaitTimer1(Wait_time)

        ' Success skips the channel advance, so the current channel is kept.
        If SAT_SEL_OK = 1 Then GoTo Line_200

        sat_cmd = "SA1010001;"
        Call data_put(sat_cmd, res)

        sat_cmd = "CH0;"
        Call data_put(sat_cmd, res)

        ' SAT_CHK_CNT counts the failed rounds for the log. It is forced to 99 on both exits, so
        ' its value is meaningful only while searching.
        SAT_CHK_CNT = SAT_CHK_CNT + 1

        Call LOG_write("SAT_CHK_CNT: " & Str(SAT_CHK_CNT))

    Next

    ' After ten failures one last query is made with a longer 3-second wait before giving up.
    sat_cmd = "FA;"
    Call data_put(sat_cmd, res)

    sat_cmd = "FB;"
    Call data_put(sat_cmd, res)
    Wait_time = 3
    Call WaitTimer1(Wait_time)

    If SAT_SEL_OK = 1 Then GoTo Line_200

    sat_cmd = "SA1010000;"
    Call data_put(sat_cmd, res)

    SAT_CHK_CNT = 99
    Label38.ForeColor = System.Drawing.Color.Red
    Label38.Text = "サテライトチャネルが見つかりません"
    Exit Sub

Line_200:
    sat_cmd = "SA1010000;" 'モードＳＡＴ　電源コントロール
    Call data_put(sat_cmd, res)

    SAT_CHK_CNT = 99
    Label38.Text = ""
    ' Timer1 is started only after a channel is confirmed.
    Timer1.Enabled = True
End Sub

''' <summary>
''' Rebuilds a satellite command in place: it keeps characters 1–3 and 5–6, puts the ch_no flag at
''' position 4, and picks the tail from hannten. For example, "SA1011000;" with ch_no 1, hannten 1
''' and trace_sw 1 becomes "SA1111110;". Any hannten other than 0, 1 or 2 leaves the string
''' unchanged.
''' </summary>
Private Sub trace_set(ByRef sa_cmd As String)
    Dim sa_cmd1 As String
    Dim sa_cmd2 As String
    Dim trace_flg As String
    If ch_no = 0 Then
        sa_cmd1 = "0"
    Else
        sa_cmd1 = "1"
    End If
    ' Characters 5–6 survive from the caller's literal, so "SA1010000;" keeps "10" and
    ' "SA1011000;" keeps "11".
    sa_cmd2 = Mid(sa_cmd, 5, 2)
    If trace_sw = 0 Then
        trace_flg = "0"
    Else
        trace_flg = "1"
    End If

    If hannten = 0 Then

        ' With hannten 0 the trace flag is ignored, so trace_sw has no effect.
        sa_cmd = Mid(sa_cmd, 1, 3) & sa_cmd1 & sa_cmd2 & "000;"

        ' 片送受信
    ElseIf hannten = 1 Then
        sa_cmd = Mid(sa_cmd, 1, 3) & sa_cmd1 & sa_cmd2 & trace_flg & "10;"
        'beacon
    ElseIf hannten = 2 Then
        sa_cmd = Mid(sa_cmd, 1, 3) & sa_cmd1 & sa_cmd2 & trace_flg & "00;"
    End If
End Sub

'キーを押したときのイベント
'Form15.KeyDownをForm15_KeyDownに変更(2007/05/17)
Private Sub Form15_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    ' KeyData's high word holds the modifier bits, so Shift is 1 for Shift, 2 for Ctrl and 4 for
    ' Alt. A combination such as Ctrl+Alt gives 6 and matches neither test below.
    Dim KeyCode As Short = eventArgs.KeyCode
    Dim Shift As Short = eventArgs.KeyData \ &H10000
    Select Case KeyCode
        Case System.Windows.Forms.Keys.ControlKey
            If Shift = 2 Then
                Call Command16_Click(Command16, New System.EventArgs())
            End If
        ' F3 through F12 press the ten Command21 buttons in order, so F3 presses _Command21_0.
        Case System.Windows.Forms.Keys.F3
            _Command21_0.PerformClick()
        Case System.Windows.Forms.Keys.F4
            _Command21_1.PerformClick()
        Case System.Windows.Forms.Keys.F5
            _Command21_2.PerformClick()
        Case System.Windows.Forms.Keys.F6
            _Command21_3.PerformClick()
        Case System.Windows.Forms.Keys.F7
            _Command21_4.PerformClick()
        Case System.Windows.Forms.Keys.F8
            _Command21_5.PerformClick()
        Case System.Windows.Forms.Keys.F9
            _Command21_6.PerformClick()
        Case System.Windows.Forms.Keys.F10
            _Command21_7.PerformClick()
        Case System.Windows.Forms.Keys.F11
            _Command21_8.PerformClick()
        Case System.Windows.Forms.Keys.F12
            _Command21_9.PerformClick()
        Case System.Windows.Forms.Keys.Delete
            Text1.Text = ""
            Text1.Focus()
        ' Menu is the Alt key; only a lone Alt clears Combo3 and moves focus to it.
        Case System.Windows.Forms.Keys.Menu
            If Shift = 4 Then
                Combo3.Text = ""
                Combo3.Focus()
            End If
    End Select
End Sub

''' <summary>
''' In automatic receive mode each tick clicks Command13 and disables it, so it cannot be clicked by
''' hand in that mode.
''' </summary>
Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
    If auto_reciev_mode = 1 Then
        Call Command13_Click(Command13, New System.EventArgs())
        Command13.Enabled = False
    End If
End Sub

Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
    Text1.Text = UCase(Text1.Text) 'テキスト内の文字を大文字へ
    ' Assigning Text puts the caret at the start, so it is moved to the end to let typing continue
    ' normally.
    Text1.SelectionStart = Len(Text1.Text)
End Sub

Private Sub Text1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.Leave
    Text1.Text = UCase(Text1.Text)
End Sub

''' <summary>
''' Lets through control characters below 32 such as Backspace, hyphen (45), period (46) and digits
''' (48–57). Every other printable key beeps and is swallowed; for example, 'A' (65) is over 57 and
''' is rejected.
''' </summary>
Private Sub Combo3_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Combo3.KeyPress
    Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
    If (KeyAscii >= 32 And KeyAscii < 45) Or KeyAscii > 57 Or KeyAscii = 47 Then
        'スペース〜　　　　　以上　　　　　　　　　　３２文字
        'ハイフン(-)                 ４５文字　（1〜9以外）
        '小数点(．)                  ４６文字
        '数字（0〜9）                ４８文字〜５７文字
        '/　                         ４７文字
        Beep()
        KeyAscii = 0
        Combo3.Focus()
    End If
    ' A rejected key becomes Chr(0) and Handled is set, so the combo box never receives it.
    eventArgs.KeyChar = Chr(KeyAscii)
    If KeyAscii = 0 Then
        eventArgs.Handled = True
    End If
End Sub

''' <summary>
''' Only EndScroll forwards the value, so dragging the thumb triggers HScroll1_Change once, when it
''' is released.
''' </summary>
Private Sub HScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll1.Scroll
    Select Case eventArgs.Type
        Case System.Windows.Forms.ScrollEventType.EndScroll
            HScroll1_Change(eventArgs.NewValue)
    End Select
End Sub

''' <summary>
''' HScroll2 behaves the same way and passes the final position to HScroll2_Change.
''' </summary>
Private Sub HScroll2_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll2.Scroll
    Select Case eventArgs.Type
        Case System.Windows.Forms.ScrollEventType.EndScroll
            HScroll2_Change(eventArgs.NewValue)
    End Select
End Sub
End Class
