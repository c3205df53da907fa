' Draws two segmented bar meters from command strings, parses a colon-separated satellite record
' into uplink and downlink base frequencies, modes and options, and derives transmit and receive
' frequencies from them. sat_info_ini fills the form-wide values (tx_base_ini, rx_base_ini,
' hannten, base_freq, the mode codes and CONVERTER_HOSEI), so the HScroll handlers and the
' sat_info_set_tx and sat_info_set_rx paths read whatever it last stored. Results go both to the
' form's labels and to text boxes on extrn, and send_freq and recive_freq carry the final
' frequencies.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Form15
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws only when the third character is "0"; any other value leaves Picture1 as it was.
    ''' Characters 4 to 7 give a level drawn on a 32-segment scale, so with a Width of 320 a level
    ''' of 8 fills 80 pixels. Non-numeric text gives Val 0 and no bar, and levels over 32 would fill
    ''' past the box.
    ''' </summary>
    Private Sub signal_string_set(ByRef CMD_STR As String)
        Dim s_level As Short

        Dim ax As Single
        Dim ay As Single
        Dim bx As Single
        Dim by As Single

        Dim gpc As Drawing.Graphics
        gpc = Module1.AutoGraphics(Picture1)

        Dim tune_level As Short
        Dim tx_rx As String
        tx_rx = Mid(CMD_STR, 3, 1) '@02800
        If tx_rx = "0" Then '受信
        Else '送信
            Exit Sub
        End If
        Dim myPen As New Drawing.Pen(Drawing.Color.Lime)
        tune_level = Val(Mid(CMD_STR, 4, 4))
        ' The bar and grid are redrawn from scratch on each call, so the earlier level does not
        ' linger.
        gpc.Clear(Drawing.Color.Empty)
        ax = 0
        ay = 0

        bx = (Picture1.Width / 32) * tune_level
        by = Picture1.Height

        gpc.FillRectangle(myPen.Brush, ax, ay, bx, by)
        myPen.Dispose()
        Dim myPen2 As New Drawing.Pen(Drawing.Color.FromArgb(0, 0, 0))
        ' Thirty-one black lines at each 1/32 of the width split the box into 32 equal cells over
        ' the bar.
        For s_level = 1 To 31
            ax = (Picture1.Width / 32) * s_level
            ay = 0

            bx = (Picture1.Width / 32) * s_level
            by = Picture1.Height
            gpc.DrawLine(myPen2, ax, ay, bx, by)
        Next s_level

        myPen2.Dispose()
        Picture1.Invalidate()
    End Sub
    Private Sub power_string_set(ByRef CMD_STR As String)
        Dim s_level As Short
        Dim power As Short
        Dim ax As Single
        Dim ay As Single
        Dim bx As Single
        Dim by As Single

        Dim gpc As Drawing.Graphics
        gpc = Module1.AutoGraphics(Picture2)

        gpc.Clear(Drawing.Color.Empty)
        ' Characters 3 to 5 give SUB_POWER, which is stored even when only the empty grid is
        ' drawn.
        SUB_POWER = Val(Mid(CMD_STR, 3, 3))

        If TX_STATUS = "OFF" Then

            Dim myPen As New Drawing.Pen(Drawing.Color.FromArgb(0, 0, 0))

            For s_level = 1 To 31
                ax = (Picture2.Width / 32) * s_level
                ay = 0

                bx = (Picture2.Width / 32) * s_level
                by = Picture2.Height
                gpc.DrawLine(myPen, ax, ay, bx, by)
            Next
            myPen.Dispose()
        Else

            Dim myPen As New Drawing.Pen(Drawing.Color.Red)
            ' SUB_POWER is taken per hundred of a 32-cell scale and rounded by CShort: 50 gives 16
            ' cells (half the width) and 40 gives 12.8, rounded to 13.
            power = CShort(SUB_POWER * 32 / 100)
            ax = 0
            ay = 0

            bx = (Picture2.Width / 32) * power
            by = Picture2.Height

            gpc.FillRectangle(myPen.Brush, ax, ay, bx, by)
            myPen.Dispose()

            Dim myPen2 As New Drawing.Pen(Drawing.Color.FromArgb(0, 0, 0))
            For s_level = 1 To 31
                ax = (Picture2.Width / 32) * s_level
                ay = 0

                bx = (Picture2.Width / 32) * s_level
                by = Picture2.Height
                gpc.DrawLine(myPen2, ax, ay, bx, by)
            Next s_level
            myPen2.Dispose()
        End If
        Picture2.Invalidate()

    End Sub
    Private Sub HScroll1_Change(ByVal newScrollValue As Integer)
        Dim i As Single
        ' With tx_keisiki "4" each step is 1 kHz, stored as value/1000, so 10 shows "10 KHZ" and
        ' stores 0.01. Otherwise each step is 50 Hz, stored as value/20000 on the same scale: 10
        ' shows "500 HZ" and stores 0.0005.
        If tx_keisiki = "4" Then '送信FM
            tx_hosei_freq = newScrollValue / 1000
            Label29.Text = VB6.Format(newScrollValue, "##0")
            Label31.Text = "KHZ"
        Else
            tx_hosei_freq = newScrollValue / 20000

            Label29.Text = VB6.Format(newScrollValue * 50, "##0")
            Label31.Text = "HZ"
        End If

        ' base_freq follows hannten: "0" takes the uplink base, "1" the sum of both bases, and any
        ' other value uplink minus downlink.
        If hannten = "0" Then '固定
            base_freq = Val(tx_base_ini)
        ElseIf hannten = "1" Then '反転
            base_freq = Val(rx_base_ini) + Val(tx_base_ini)
        Else
            base_freq = Val(tx_base_ini) - Val(rx_base_ini)
        End If
        i = 0.5
        WaitTimer(i)
    End Sub
    Private Sub HScroll2_Change(ByVal newScrollValue As Integer)
        Dim i As Single
        If rx_keisiki = "4" Then '受信FM
            rx_hosei_freq = newScrollValue / 1000

            ' When Check1 is checked, CONVERTER_HOSEI is taken off the receive correction, so it
            ' must already hold the wanted value.
            If Check1.CheckState = 1 Then
                rx_hosei_freq = rx_hosei_freq - CONVERTER_HOSEI
            End If

            Label27.Text = VB6.Format(newScrollValue, "##0")
            Label30.Text = "KHZ"
        Else
            rx_hosei_freq = newScrollValue / 20000
            If Check1.CheckState = 1 Then
                rx_hosei_freq = rx_hosei_freq - CONVERTER_HOSEI
            End If

            Label27.Text = VB6.Format(newScrollValue * 50, "##0")
            Label30.Text = "HZ"
        End If
        ' Unlike HScroll1_Change, hannten "0" here takes the downlink base.
        If hannten = "0" Then '固定
            base_freq = Val(rx_base_ini)
        ElseIf hannten = "1" Then '反転
            base_freq = Val(rx_base_ini) + Val(tx_base_ini)
        Else
            base_freq = Val(tx_base_ini) - Val(rx_base_ini)
        End If
        i = 0.5
        WaitTimer(i)
    End Sub
    Private Sub sat_info_ini()
        Dim sat_info_keisiki As String

        '----TX----
        If InStr(SAT_INFO, ":") <= 1 Then
            ' InStr at or below 1 covers both an empty leading field and a missing colon, and
            ' either falls back to "0". Each later field is read the same way, then cut off by
            ' taking the text after the first colon.
            beacon = "0"
        Else
            beacon = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If

        Label8.Text = CStr(Val(beacon) * DOPPLER)
        ' sat_becon keeps the unrounded product text before Label8 is reformatted to five
        ' decimals.
        sat_becon = Label8.Text

        Label8.Text = VB6.Format(Val(beacon) * DOPPLER, "####.00000")


        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        If InStr(SAT_INFO, ":") <= 1 Then
            tx_base_ini = "0"
            tx_base = "0"
        Else
            tx_base_ini = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
            tx_base = tx_base_ini
            tx_sum = Val(tx_base)
        End If
        Label1.Text = tx_base_ini
        uplink = Label1.Text
        extrn.Text12.Text = tx_base_ini
        ' CDbl, unlike Val, throws on non-numeric text, so this field must be a number or the "0"
        ' fallback.
        send_freq = CDbl(tx_base_ini)

        '20030507遅延期間表示機能追加
        Label10.Text = CStr(Val(tx_base_ini) * DOPPLER) '遅延期間(ドプラー値)

        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        If InStr(SAT_INFO, ":") <= 1 Then
            tx_keisiki = "2"
        Else
            tx_keisiki = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
        ' Codes "1" to "4" light one of the four shapes and set up_type. Any other code leaves the
        ' shapes and up_type as they were before this call.
        Select Case tx_keisiki
            Case "1"
                Shape6.BackColor = Color.Red
                Shape7.BackColor = Color.White
                Shape8.BackColor = Color.White
                Shape9.BackColor = Color.White
                up_type = "USB"
            Case "2"
                Shape6.BackColor = Color.White
                Shape7.BackColor = Color.Red
                Shape8.BackColor = Color.White
                Shape9.BackColor = Color.White
                up_type = "LSB"
            Case "3"
                Shape6.BackColor = Color.White
                Shape7.BackColor = Color.White
                Shape8.BackColor = Color.Red
                Shape9.BackColor = Color.White
                up_type = "CW"
            Case "4"
                Shape6.BackColor = Color.White
                Shape7.BackColor = Color.White
                Shape8.BackColor = Color.White
                Shape9.BackColor = Color.Red
                up_type = "FM"
        End Select
        extrn.Text15.Text = up_type
        '------

        SV_TX_KEISIKI = ""

        '----RX----
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        If InStr(SAT_INFO, ":") <= 1 Then
            rx_base_ini = "0"
            rx_base = "0"
        Else
            rx_base_ini = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
            rx_base = rx_base_ini
            rx_sum = Val(rx_base)
        End If
        Label2.Text = rx_base_ini
        downlink = Label2.Text
        extrn.Text13.Text = rx_base_ini
        recive_freq = CDbl(rx_base_ini)

        '20030507遅延期間表示機能追加
        Label12.Text = CStr(Val(rx_base_ini) * DOPPLER)
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        If InStr(SAT_INFO, ":") <= 1 Then
            rx_keisiki = "1"
        Else
            rx_keisiki = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)

        End If
        ' Same code table as the uplink, applied to the downlink shapes and dwn_type.
        Select Case rx_keisiki
            Case "1"
                Shape10.BackColor = Color.Red
                Shape11.BackColor = Color.White
                Shape12.BackColor = Color.White
                Shape13.BackColor = Color.White
                dwn_type = "USB"
            Case "2"
                Shape10.BackColor = Color.White
                Shape11.BackColor = Color.Red
                Shape12.BackColor = Color.White
                Shape13.BackColor = Color.White
                dwn_type = "LSB"
            Case "3"
                Shape10.BackColor = Color.White
                Shape11.BackColor = Color.White
                Shape12.BackColor = Color.Red
                Shape13.BackColor = Color.White
                dwn_type = "CW"
            Case "4"
                Shape10.BackColor = Color.White
                Shape11.BackColor = Color.White
                Shape12.BackColor = Color.White
                Shape13.BackColor = Color.Red
                dwn_type = "FM"
        End Select
        extrn.Text16.Text = dwn_type
        '------     
        SV_RX_KEISIKI = ""
        '----共通----
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        '送信オフセット
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        ' This is the seventh field, after the downlink mode and one more field have been dropped.
        ' "2", "1" and anything else pick the three base_freq formulas shown on Label14.
        If InStr(SAT_INFO, ":") <= 1 Then
            hannten = "0"
        Else
            hannten = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
        If hannten = "2" Then
            Label14.Text = "非反転"
            base_freq = Val(tx_base_ini) - Val(rx_base_ini)

        ElseIf hannten = "1" Then
            Label14.Text = "反転"
            base_freq = Val(rx_base_ini) + Val(tx_base_ini)

        Else
            Label14.Text = "固定"
            base_freq = Val(tx_base_ini)
        End If

        '受信オフセット
        If InStr(SAT_INFO, ":") <= 1 Then
            HScroll2.Value = 0
            rx_hosei_freq = 0
            HScroll1.Value = 0
            tx_hosei_freq = 0
        Else
            SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

            'コンバータ補正
            SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        End If
        ' After the two fields dropped above, this field holds two scroll positions as "tx,rx".
        ' For example, "5,-3" sets HScroll1 to 5 and HScroll2 to -3. The handlers are then called
        ' directly so the correction frequencies follow.
        If InStr(SAT_INFO, ":") <= 1 Then
            HScroll2.Value = 0
            rx_hosei_freq = 0
            HScroll1.Value = 0
            tx_hosei_freq = 0
        Else
            sat_info_keisiki = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)

            HScroll1.Value = Val(Mid(sat_info_keisiki, 1, InStr(sat_info_keisiki, ",") - 1))
            HScroll2.Value = Val(Mid(sat_info_keisiki, InStr(sat_info_keisiki, ",") + 1))
            ' The handlers run before CONVERTER_HOSEI is read from the next field, so they see the
            ' value it held before this call.
            HScroll1_Change(HScroll1.Value)
            HScroll2_Change(HScroll2.Value)

        End If
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        If InStr(SAT_INFO, ":") <= 1 Then
            CONVERTER_HOSEI = 0
        Else
            CONVERTER_HOSEI = Val(Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)) '020307
        End If

        Label39.Text = ""
        ' Label39 is cleared first so that an unknown SAT_BECON_TYPE code leaves it blank.
        Select Case SAT_BECON_TYPE
            Case "1"
                Label39.Text = "USB"
            Case "2"
                Label39.Text = "LSB"
            Case "3"
                Label39.Text = "CW"
            Case "4"
                Label39.Text = "FM"
        End Select

    End Sub
    '送信バックグラウンドのコマンド用
    Private Sub sat_info_set_tx()

        ' Refreshes the beacon display and sat_becon, then recomputes both links only for hannten
        ' "1" or "2". For "0" or any other value the frequencies are left as they are.
        Label8.Text = VB6.Format(Val(beacon) * DOPPLER, "####.00000")

        sat_becon = CStr(Val(beacon) * DOPPLER)
        If hannten = "2" Then
            tx_hi_hannten()


        ElseIf hannten = "1" Then
            tx_hannten()
        End If
    End Sub

    Private Sub tx_hi_hannten()

        ' The uplink is the base plus tx_freq, and tx_hosei_freq is added only for display and
        ' send_freq. The downlink is vv = tx_basetmp·DOPPLER − base_freq, where base_freq is
        ' uplink base minus downlink base for this mode. At tx_basetmp·DOPPLER = 435.01 and
        ' base_freq 289.1, vv is 145.91, so the downlink rises with the uplink.
        tx_basetmp = Val(tx_base) + tx_freq
        Label1.Text = VB6.Format(tx_basetmp + tx_hosei_freq, "####.00000") '周波数表示
        extrn.Text12.Text = VB6.Format(tx_basetmp + tx_hosei_freq, "####.00000") '送信

        send_freq = tx_basetmp + tx_hosei_freq '送信
        '------
        Dim ii As Double
        ii = tx_basetmp * DOPPLER
        Label10.Text = VB6.Format(ii, "####.00000") '遅延期間ドプラー値)

        Dim vv As Double
        vv = ii - base_freq
        Label12.Text = VB6.Format(Str(vv), "####.00000")
        ' vv is scaled by DOPPLER again for the downlink display and recive_freq, and only
        ' recive_freq adds rx_hosei_freq.
        Label2.Text = VB6.Format(vv * DOPPLER, "####.00000")
        extrn.Text13.Text = VB6.Format(vv * DOPPLER, "####.00000")

        recive_freq = vv * DOPPLER + rx_hosei_freq '受信オフセット

    End Sub

    Private Sub tx_hannten()
        tx_basetmp = Val(tx_base) + tx_freq
        '上り周波数計算

        Label1.Text = VB6.Format(Str(tx_basetmp + tx_hosei_freq), "####.00000") '周波数表示

        ' Str gives unformatted text here, with a leading space for positive values, unlike the
        ' five-decimal text on Label1.
        extrn.Text12.Text = Str(tx_basetmp + tx_hosei_freq)

        send_freq = tx_basetmp + tx_hosei_freq


        Dim ii As Double
        ' The product is rounded to five decimals through Format and CDbl before use, so vv starts
        ' from the displayed value.
        ii = CDbl(VB6.Format(tx_basetmp * DOPPLER, "####.00000"))
        Label10.Text = VB6.Format(Str(ii), "####.00000") '遅延期間ドプラー値

        '下り周波数計算 20030521
        Dim vv As Double
        ' With base_freq as the sum of both bases, a higher uplink lowers the downlink. For
        ' example, base_freq 580.9 and ii 435.01 give vv = 145.89.
        vv = base_freq - ii
        Label12.Text = VB6.Format(Str(vv), "####.00000")
        Label2.Text = VB6.Format(vv * DOPPLER, "####.00000")
        extrn.Text13.Text = VB6.Format(vv * DOPPLER, "####.00000")
        recive_freq = vv * DOPPLER + rx_hosei_freq  '受信オフセット
    End Sub

    '受信バックグラウンドのコマンド用
    Private Sub sat_info_set_rx()

        ' Mirrors sat_info_set_tx for the receive side, dispatching on hannten to rx_hi_hannten or
        ' rx_hannten, with no call for other values.
        Label8.Text = VB6.Format(Val(beacon) * DOPPLER, "####.00000")

        sat_becon = CStr(Val(beacon) * DOPPLER)
        If hannten = "2" Then
            rx_hi_hannten()

        ElseIf hannten = "1" Then
            rx_hannten()
        End If
    End Sub


End Class
