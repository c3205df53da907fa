' Drives a radio over a serial control link from a timer: each tick recomputes the send and
' receive frequencies and writes them out as byte frames. Timer1_Tick is the hub. It reloads when
' the selected satellite changes, sends mode and other command strings, picks one frequency
' calculation from hannten and syori_sw, then calls freq_set. The calculations share module-level
' values such as rx_base, tx_base, the hosei corrections and DOPPLER, and they leave their results
' in send_freq and recive_freq. freq_set, mode_set and rst_set read those results, so a
' calculation must run before them. Label clicks and scroll handlers change the bases and offsets
' that the next tick uses.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class Form18
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set to 1 outside these methods; the next tick shows a message, ends the link, clears it and
	''' closes the form before any frequency work runs.
	''' </summary>
	Dim unload_sw As Short
	Dim rx_freq As Double
	Dim rx_basetmp As Double
	''' <summary>
	''' When hannten is non-zero, 2 makes the tick run sat_info_set_rx and any other value makes it
	''' run sat_info_set_tx; the label clicks set it and copy it to Module1.f18_syori_sw.
	''' </summary>
	Dim syori_sw As Short
    Dim TX_RX_SW As Short
	''' <summary>
	''' A value of 1 means the side is recomputed from its base each tick and sent by freq_set; 0
	''' freezes it at the stored tx_sum or rx_sum and freq_set sends no frame for that side.
	''' </summary>
	Dim tx_auto_sw As Short
	Dim rx_auto_sw As Short
    Dim D_CNT As Short
	Dim SV_CH As String
	''' <summary>
	''' When 1, mode_set and FIRST_mode_set show SV_CH in Label35.
	''' </summary>
	Dim CH_SW As Short

	Dim res As String
	Dim put_data0 As String
	Dim CMD_STR As String
	''' <summary>
	''' freq_check sets this to 1 and rx_freq_check clears it after parsing a reply.
	''' </summary>
	Dim freq_chk_sw As Short

	Public WithEvents MSComm1 As AxMSCommLib.AxMSComm
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label35 As System.Windows.Forms.Label
	Public WithEvents Label36 As System.Windows.Forms.Label
	
    Private Sub rx_hi_hannten()
        Dim tx_basetmp As Double
        ' This local hides the field, so the field of the same name keeps whatever value it had
        ' before.
        Dim rx_basetmp As Double
        ' The base is the receive frequency divided by DOPPLER; with DOPPLER 1 and zero
        ' correction, rx_base 435.5 and rx_freq 0.01 give 435.51 on every receive display.
        rx_basetmp = (Val(rx_base) + rx_freq) / Module1.DOPPLER
        Label12.Text = VB6.Format(Str(rx_basetmp), "####.00000")
        Label2.Text = VB6.Format(rx_basetmp * Module1.DOPPLER + rx_hosei_freq, "####.00000")
        extrn.Text13.Text = VB6.Format(rx_basetmp * Module1.DOPPLER + rx_hosei_freq, "####.00000")
        recive_freq = rx_basetmp * Module1.DOPPLER + rx_hosei_freq
        ' The send side follows the receive side by adding base_freq to the receive base before
        ' the send-side division by DOPPLER.
        tx_basetmp = rx_basetmp + base_freq
        Label10.Text = VB6.Format(Str(tx_basetmp), "####.00000")
        Label1.Text = VB6.Format(tx_basetmp / Module1.DOPPLER + tx_hosei_freq, "####.00000")
        extrn.Text12.Text = VB6.Format(tx_basetmp / Module1.DOPPLER + tx_hosei_freq, "####.00000")
        send_freq = tx_basetmp / Module1.DOPPLER + tx_hosei_freq
    End Sub

    Private Sub rx_hannten()
        Dim tx_basetmp As Double
        Dim po_a As Double
        ' Unlike rx_hi_hannten, this writes the form-level rx_basetmp.
        rx_basetmp = Val(rx_base) + rx_freq
        Label2.Text = VB6.Format(Str(rx_basetmp + rx_hosei_freq), "####.00000")
        extrn.Text13.Text = VB6.Format(Str(rx_basetmp + rx_hosei_freq), "####.00000")
        recive_freq = rx_basetmp + rx_hosei_freq
        po_a = rx_basetmp / Module1.DOPPLER
        Label12.Text = VB6.Format(Str(po_a), "####.00000")
        ' The send base moves opposite to the receive base: with DOPPLER 1, base_freq 581 and
        ' receive 435.5 give a send base of 145.5.
        tx_basetmp = base_freq - po_a
        Label10.Text = VB6.Format(Str(tx_basetmp), "####.00000")
        Label1.Text = VB6.Format(Str(tx_basetmp / Module1.DOPPLER + tx_hosei_freq), "####.00000")
        extrn.Text12.Text = VB6.Format(Str(tx_basetmp / Module1.DOPPLER + tx_hosei_freq), "####.00000")
        send_freq = tx_basetmp / Module1.DOPPLER + tx_hosei_freq
    End Sub

    Private Sub sat_info_set_kotei()
        ' The beacon value is multiplied by DOPPLER, shown, and stored in Module1 on every call,
        ' even when hannten is not "0".
        Label8.Text = VB6.Format(Val(beacon) * Module1.DOPPLER, "####.00000")
        Module1.sat_becon = Val(beacon) * Module1.DOPPLER
        ' hannten is compared as a string here and as a number in Timer1_Tick; Option Strict Off
        ' lets both comparisons work.
        If hannten = "0" Then
            '２８MHｚ＝100% 144Mhz　-99%
            If tx_auto_sw = 1 And rx_auto_sw = 1 Then
                ' The send frequency uses a factor of (2 - DOPPLER), which shifts it opposite to
                ' the receive side: with DOPPLER 1.00002, 145.9 becomes 145.9 × 0.99998.
                tx_basetmp = Val(tx_base) + tx_freq
                Label10.Text = VB6.Format(tx_base, "####.00000")
                Label1.Text = VB6.Format(tx_basetmp * 2 - tx_basetmp * Module1.DOPPLER + tx_hosei_freq, "####.00000")
                extrn.Text12.Text = VB6.Format(tx_basetmp * 2 - tx_basetmp * Module1.DOPPLER + tx_hosei_freq, "####.00000")
                send_freq = tx_basetmp * 2 - tx_basetmp * Module1.DOPPLER + tx_hosei_freq
                ' tx_sum keeps the result without the correction, so the manual branches can apply
                ' a changed tx_hosei_freq without recomputing the shift.
                tx_sum = send_freq - tx_hosei_freq

                rx_basetmp = Val(rx_base) + rx_freq
                Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
                Label2.Text = VB6.Format(rx_basetmp * Module1.DOPPLER + rx_hosei_freq, "####.00000")
                extrn.Text13.Text = VB6.Format(rx_basetmp * Module1.DOPPLER + rx_hosei_freq, "####.00000")
                recive_freq = rx_basetmp * Module1.DOPPLER + rx_hosei_freq
                rx_sum = recive_freq - rx_hosei_freq
            ElseIf tx_auto_sw = 0 And rx_auto_sw = 1 Then
                Label10.Text = VB6.Format(tx_base, "####.00000")
                Label1.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
                extrn.Text12.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
                send_freq = tx_sum + tx_hosei_freq

                rx_basetmp = Val(rx_base) + rx_freq
                Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
                Label2.Text = VB6.Format(rx_basetmp * Module1.DOPPLER + rx_hosei_freq, "####.00000")
                extrn.Text13.Text = VB6.Format(rx_basetmp * Module1.DOPPLER + rx_hosei_freq, "####.00000")
                recive_freq = rx_basetmp * Module1.DOPPLER + rx_hosei_freq
                rx_sum = recive_freq - rx_hosei_freq
            ElseIf tx_auto_sw = 1 And rx_auto_sw = 0 Then
                tx_basetmp = Val(tx_base) + tx_freq
                Label10.Text = VB6.Format(tx_base, "####.00000")
                Label1.Text = VB6.Format(tx_basetmp * 2 - tx_basetmp * Module1.DOPPLER + tx_hosei_freq, "####.00000")
                extrn.Text12.Text = VB6.Format(tx_basetmp * 2 - tx_basetmp * Module1.DOPPLER + tx_hosei_freq, "####.00000")
                send_freq = tx_basetmp * 2 - tx_basetmp * Module1.DOPPLER + tx_hosei_freq
                tx_sum = send_freq - tx_hosei_freq
                Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
                Label2.Text = VB6.Format(rx_sum + rx_hosei_freq, "####.00000")
                extrn.Text13.Text = VB6.Format(rx_sum + rx_hosei_freq, "####.00000")
                recive_freq = rx_sum + rx_hosei_freq
            Else
                Label10.Text = VB6.Format(tx_base, "####.00000")
                Label1.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
                extrn.Text12.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
                send_freq = tx_sum + tx_hosei_freq
                Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
                Label2.Text = VB6.Format(rx_sum + rx_hosei_freq, "####.00000")
                extrn.Text13.Text = VB6.Format(rx_sum + rx_hosei_freq, "####.00000")
                recive_freq = rx_sum + rx_hosei_freq
            End If
        End If
    End Sub

    Private Sub Label1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.Click
        Label5.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label6.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
        Label2.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
        ' The displayed send frequency, minus its correction, becomes the new send base, so later
        ' ticks continue from what the user sees.
        tx_base = send_freq - tx_hosei_freq
        syori_sw = 1
        Module1.f18_syori_sw = 1
        sat_info_set_tx()
    End Sub

    Public Sub Label2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label2.Click
        Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label2.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label5.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
        Label1.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
        ' Mirror of Label1_Click: the current receive frequency becomes the base, and syori_sw 2
        ' makes later ticks run sat_info_set_rx.
        rx_base = recive_freq - rx_hosei_freq
        syori_sw = 2
        Module1.f18_syori_sw = 2
        sat_info_set_rx()
    End Sub

	Private Sub Label23_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label23.Click
		tx_freq = 0
		HScroll1.Value = 0
		' Calls the change handler directly, so the frequencies are recomputed even if setting
		' Value raised no change.
		HScroll1_Change(0)
	End Sub

	Private Sub Label24_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label24.Click
		rx_freq = 0
		HScroll2.Value = 0
		HScroll2_Change(0)
	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' A mismatch means the selected satellite changed since the last load, so the form is
        ' reloaded and the radio queried before anything is sent.
        If Label4.Text = SEL_EISEI Then
        Else
            Form18_Load(Me, New System.EventArgs())
            freq_check()
        End If
        If unload_sw = 1 Then
            MsgBox("人工衛星の情報登録後、再度実行してください。")
            IC910cat_end()
            unload_sw = 0
            Me.Close()
            Exit Sub
        End If
        mode_set()
        rst_set()
        ' Both branches end in freq_set, so the frequency frames always reflect the calculation
        ' just run.
        If hannten = 0 Then
            sat_info_set_kotei()
            freq_set()
        Else
            If syori_sw = 2 Then
                sat_info_set_rx()
            Else
                sat_info_set_tx()
            End If
            freq_set()
        End If

    End Sub

    Private Sub rst_set()
        If Module1.IC910CAT_SW = 0 Then Exit Sub
        ' Sent only while the receive frequency is at or below 460.
        If recive_freq <= 460.0# Then
            Dim CMD_STR As String
            Dim res As String
            CMD_STR = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "1502FD"
            data_put(CMD_STR, res)
            WaitTimer(0.25)
        End If
    End Sub

	Private Sub freq_set()
		If Module1.IC910CAT_SW = 0 Then Exit Sub

        Dim i As Integer
        Dim res As String
        Dim freq_dec1, freq_dec2, freq_dec3, freq_dec4, freq_dec5 As Byte
        Dim s1, s2, s3, s4 As Decimal

        ' The frame holds 11 bytes: two FE bytes, the two addresses, command 05, five frequency
        ' bytes at indices 5 to 9 with the least significant first, and FD at index 10.
        Dim Send_cmd(10) As Byte
        Send_cmd(0) = &HFE
        Send_cmd(1) = &HFE
        Send_cmd(2) = Val("&H" & IC910CAT_RXAD)
        Send_cmd(3) = Val("&H" & IC910CAT_TXAD)
        Send_cmd(4) = &H5
        ' Frequencies outside 140 to 1300 are not sent.
        If send_freq >= 140 And send_freq <= 1300 Then
            If tx_auto_sw = 1 Then
                ' The value is split into two-digit groups; 145.9 gives 1, 45, 90, 0, 0 in
                ' Send_cmd(9) down to Send_cmd(5), each packed by dec2hex.
                freq_dec1 = Int(CDec(send_freq) / 100)
                s1 = CDec(send_freq) - freq_dec1 * 100
                Call dec2hex(freq_dec1, Send_cmd(9))
                freq_dec2 = Int(s1)
                s2 = s1 - freq_dec2
                Call dec2hex(freq_dec2, Send_cmd(8))
                freq_dec3 = Int(s2 * 100)
                s3 = s2 * 100 - freq_dec3
                Call dec2hex(freq_dec3, Send_cmd(7))
                freq_dec4 = Int(s3 * 100)
                s4 = s3 * 100 - freq_dec4
                Call dec2hex(freq_dec4, Send_cmd(6))
                freq_dec5 = Int(s4 * 100)
                Call dec2hex(freq_dec5, Send_cmd(5))
                Send_cmd(10) = &HFD
                ' The 07D1 string is sent twice before the send-side frame, and 07D0 before the
                ' receive-side frame, so each frame follows the prefix for its own side.
                put_data0 = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "07D1FD"
                data_put(put_data0, res)
                WaitTimer(0.1)
                put_data0 = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "07D1FD"
                data_put(put_data0, res)

                i = 11
                ' Each frequency frame is written twice, 0.1 s apart.
                MSComm1.Output() = VB6.CopyArray(Send_cmd)
                WaitTimer(0.1)
                i = 11
                MSComm1.Output() = VB6.CopyArray(Send_cmd)
                Call LOG_write("freq_set send_freq:" & Str(send_freq))
            End If
        End If
        ' The receive side reuses the same Send_cmd buffer; every byte from index 5 to 10 is
        ' rewritten before it goes out.
        If recive_freq >= 140 And recive_freq <= 1300 Then
            If rx_auto_sw = 1 Then
                freq_dec1 = Int(CDec(recive_freq) / 100)
                s1 = CDec(recive_freq) - freq_dec1 * 100
                Call dec2hex(freq_dec1, Send_cmd(9))
                freq_dec2 = Int(s1)
                s2 = s1 - freq_dec2
                Call dec2hex(freq_dec2, Send_cmd(8))
                freq_dec3 = Int(s2 * 100)
                s3 = s2 * 100 - freq_dec3
                Call dec2hex(freq_dec3, Send_cmd(7))
                freq_dec4 = Int(s3 * 100)
                s4 = s3 * 100 - freq_dec4
                Call dec2hex(freq_dec4, Send_cmd(6))
                freq_dec5 = Int(s4 * 100)
                Call dec2hex(freq_dec5, Send_cmd(5))
                Send_cmd(10) = &HFD
                put_data0 = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "07D0FD"
                data_put(put_data0, res)
                WaitTimer(0.1)
                put_data0 = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "07D0FD"
                data_put(put_data0, res)
                i = 11
                MSComm1.Output() = VB6.CopyArray(Send_cmd)
                Call LOG_write("freq_set recive_freq:" & Str(recive_freq))
                WaitTimer(0.1)

                i = 11
                MSComm1.Output() = VB6.CopyArray(Send_cmd)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Packs 0 to 99 as two decimal digits in one byte: 45 gives 4 × 6 + 45 = 69, which is
    ''' &amp;H45; values of 100 or more give 0.
    ''' </summary>
    Private Sub dec2hex(ByRef dec_d As Byte, ByRef hex_d As Byte)
        If (dec_d >= 0) And (dec_d < 100) Then
            hex_d = Int(dec_d / 10) * 6 + dec_d
        Else
            hex_d = 0
        End If
    End Sub

    Private Sub mode_set()
        '(ICOM910Ｈ）モードセット
        If Module1.IC910CAT_SW = 0 Then Exit Sub
        Dim CMD_STR, res As String
        ' Mode frames are sent only when the mode differs from the last one saved, so repeated
        ' ticks do not resend them.
        If rx_keisiki <> SV_RX_KEISIKI Then
            ' The new mode is saved before the 460 check, so a mode change seen above 460 is not
            ' sent later when the frequency drops.
            SV_RX_KEISIKI = rx_keisiki
            If recive_freq <= 460.0# Then
                Select Case rx_keisiki
                    Case "1"
                        CMD_STR = "01"
                    Case "2"
                        CMD_STR = "00"
                    Case "3"
                        CMD_STR = "03"
                    Case "4"
                        CMD_STR = "05"
                End Select
                '（キャッチコマンド含む）モードセット
                put_data0 = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "07D0FD"
                data_put(put_data0, res)
                '（キャッチコマンド含む）モードセット
                CMD_STR = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "06" & CMD_STR & "FD"
                data_put(CMD_STR, res)
                WaitTimer(0.3)
                data_put(CMD_STR, res)
            End If
        End If
        ' Returning here also skips the Label25 and Label35 updates below, so those labels refresh
        ' only when the send mode changes.
        If tx_keisiki = SV_TX_KEISIKI Then Exit Sub
        SV_TX_KEISIKI = tx_keisiki
        If send_freq <= 460.0# Then
            Select Case tx_keisiki
                Case "1"
                    CMD_STR = "01"
                Case "2"
                    CMD_STR = "00"
                Case "3"
                    CMD_STR = "03"
                Case "4"
                    CMD_STR = "05"
            End Select
            put_data0 = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "07D1FD"
            data_put(put_data0, res)
            '（キャッチコマンド含む）モードセット
            CMD_STR = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "06" & CMD_STR & "FD"
            data_put(CMD_STR, res)
            WaitTimer(0.3)
            data_put(CMD_STR, res)
        End If
        ' Label25 shows a tone-setting reminder only for these two satellites and is cleared for
        ' all others.
        If SEL_EISEI = "SO-50" Or SEL_EISEI = "AO-51" Then
            Label25.Text = "トーン信号６７ＨＺをセットしてください"
        Else
            Label25.Text = ""
        End If

        If CH_SW = 1 Then
            Label35.Text = "チャンネル" & SV_CH & "をセット"
        Else
            Label35.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Sends both modes without change checks and seeds SV_RX_KEISIKI and SV_TX_KEISIKI, so
    ''' mode_set stays quiet until a mode actually changes.
    ''' </summary>
    Private Sub FIRST_mode_set()
        '最初だけ
        SV_RX_KEISIKI = rx_keisiki
        Dim CMD_STR, res As String
        ' No IC910CAT_SW check is made here, unlike mode_set.
        If recive_freq <= 460.0# Then
            Select Case rx_keisiki
                Case "1"
                    CMD_STR = "01"
                Case "2"
                    CMD_STR = "00"
                Case "3"
                    CMD_STR = "03"
                Case "4"
                    CMD_STR = "05"
            End Select
            '（キャッチコマンド含む）モードセット
            put_data0 = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "07D0FD"
            Call data_put(put_data0, res)
            '（キャッチコマンド含む）モードセット
            CMD_STR = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "06" & CMD_STR & "FD"
            data_put(CMD_STR, res)
            WaitTimer(0.3)
            data_put(CMD_STR, res)
        End If
        SV_TX_KEISIKI = tx_keisiki
        If send_freq <= 460.0# Then
            Select Case tx_keisiki
                Case "1"
                    CMD_STR = "01"
                Case "2"
                    CMD_STR = "00"
                Case "3"
                    CMD_STR = "03"
                Case "4"
                    CMD_STR = "05"
            End Select
            put_data0 = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "07D1FD"
            Call data_put(put_data0, res)
            '（キャッチコマンド含む）モードセット
            CMD_STR = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "06" & CMD_STR & "FD"
            data_put(CMD_STR, res)
            WaitTimer(0.3)
            data_put(CMD_STR, res)
        End If
        If SEL_EISEI = "SO-50" Or SEL_EISEI = "AO-51" Then
            Label25.Text = "トーン信号６７ＨＺをセットしてください"
        Else
            Label25.Text = ""
        End If

        If CH_SW = 1 Then
            Label35.Text = "チャンネル" & SV_CH & "をセット"
        Else
            Label35.Text = ""
        End If
    End Sub


    Private Sub freq_check()
        If Module1.IC910CAT_SW = 0 Then Exit Sub
        '１０番
        Timer1.Enabled = False
        TX_RX_SW = 2
        D_CNT = 5
        freq_chk_sw = 1
        Dim CMD_STR As String
        CMD_STR = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "07D0FD"
        data_put(CMD_STR, res)
        '１０番
        CMD_STR = "FEFE" & IC910CAT_RXAD & IC910CAT_TXAD & "03FD"
        data_put(CMD_STR, res)
        '５００ｍｓｅｃタイマー
        WaitTimer(0.5)
        Timer1.Enabled = True
    End Sub


    Private Sub rx_freq_check(ByRef CMD_STR As String, ByRef TX_RX_SW As Short)
        Dim freq_test As Double
        freq_chk_sw = 0
        ' Reads five two-digit groups from the reply with the least significant first, the same
        ' layout freq_set writes: characters 11 to 20 reading "0000904501" give 100 + 45 + 0.90 =
        ' 145.9.
        freq_test = Val(Mid(CMD_STR, 19, 2)) * 100
        freq_test = freq_test + Val(Mid(CMD_STR, 17, 2))
        freq_test = freq_test + Val(Mid(CMD_STR, 15, 2)) / 100
        freq_test = freq_test + Val(Mid(CMD_STR, 13, 2)) / 10000
        freq_test = freq_test + Val(Mid(CMD_STR, 11, 2)) / 1000000
        ' The read frequency must fall in the same 140–150 or 430–460 window as SAT_T_STFREQ;
        ' otherwise Label36 shows a warning and the code waits 5 s. Other SAT_T_STFREQ values are
        ' not checked.
        If (SAT_T_STFREQ > 140 And SAT_T_STFREQ < 150) Then
            If (freq_test > 140 And freq_test < 150) Then
                '正常
            Else
                Label36.Text = "メイン／サブの周波数確認してください"
                WaitTimer(5)
            End If

        ElseIf (SAT_T_STFREQ > 430 And SAT_T_STFREQ < 460) Then
            If (freq_test > 430 And freq_test < 460) Then
                '正常
            Else
                Label36.Text = "メイン／サブの周波数確認してください"
                WaitTimer(5)
            End If
        End If
    End Sub

	Private Sub HScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll1.Scroll
		' Only the end of a scroll is forwarded, so the frequencies are recomputed once when the
		' thumb is released, not at every step.
		Select Case eventArgs.Type
			Case System.Windows.Forms.ScrollEventType.EndScroll
                Call HScroll1_Change(eventArgs.NewValue)
		End Select
	End Sub
End Class
