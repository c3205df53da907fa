' Drives a satellite-tracking form. It turns base frequencies, user offsets, correction values and
' the DOPPLER factor into send and receive frequencies, shows them on labels and on extrn's text
' boxes, and writes them to a radio over MSComm1. On each Timer1 tick the form reloads if the
' selected satellite changed, then sends operating modes and tones (mode_set) and status commands
' (rst_set), recomputes the frequencies and writes them out (freq_set). When hannten is zero
' sat_info_set_kotei computes both sides; otherwise syori_sw, set by clicking the send or receive
' label, picks the side that drives the calculation. Commands are five bytes, with frequency
' digits packed as BCD by dec2hex and the command code last; mode_set, rst_set and freq_set send
' nothing while FT847CAT_SW is 0.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Drawing
Imports System.Math
Partial Friend Class form8
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナによって生成されたコード "
#End Region 
	
	''' <summary>
	''' Derives both frequencies from the receive side. The receive frequency is rx_base plus the
	''' offset rx_freq plus rx_hosei_freq. The uncorrected sum is divided by DOPPLER and subtracted
	''' from base_freq to give the uplink base, which is divided by DOPPLER again and corrected by
	''' tx_hosei_freq for the send frequency.
	''' </summary>
	Private Sub rx_hannten()
		Dim rx_down_freq As Double
		Dim tx_up_base As Double
		rx_basetmp = Val(rx_base) + rx_freq
		Label2.Text = VB6.Format(Str(rx_basetmp + rx_hosei_freq), "####.00000")
        extrn.Text13.Text = VB6.Format(Str(rx_basetmp + rx_hosei_freq), "####.00000")
		recive_freq = rx_basetmp + rx_hosei_freq
		rx_down_freq = rx_basetmp / DOPPLER
        Label12.Text = VB6.Format(Str(rx_down_freq), "####.00000")
		' For example, with base_freq 580 and a downlink base of 145.9 the uplink base is 434.1.
		tx_up_base = base_freq - rx_down_freq
		Label10.Text = VB6.Format(Str(tx_up_base), "####.00000")
		Label1.Text = VB6.Format(Str((tx_up_base) / DOPPLER + tx_hosei_freq), "####.00000")
		extrn.Text12.Text = VB6.Format(Str((tx_up_base) / DOPPLER + tx_hosei_freq), "####.00000")
		send_freq = tx_up_base / DOPPLER + tx_hosei_freq
	End Sub

    ''' <summary>
    ''' Acts only when hannten is "0"; for any other value it just updates the beacon. Each side is
    ''' recomputed from its base and offset only while its auto switch is 1. At 0 the saved tx_sum
    ''' or rx_sum is reused, so that frequency stays frozen apart from a changed correction value.
    ''' </summary>
    Private Sub sat_info_set_kotei()
        ' The beacon is scaled by DOPPLER and kept in sat_becon, which freq_set sends in beacon
        ' mode.
        Label8.Text = VB6.Format(Val(beacon) * DOPPLER, "####.00000")

        sat_becon = Val(beacon) * DOPPLER

        If hannten = "0" Then
            If tx_auto_sw = 1 And rx_auto_sw = 1 Then
                tx_basetmp = Val(tx_base) + tx_freq
                Label10.Text = VB6.Format(tx_base, "####.00000")
                ' The uplink moves opposite to the downlink, tx_basetmp*(2-DOPPLER): with 145.9
                ' and DOPPLER 1.00002 this is 145.9 - 0.002918 = 145.897082 before tx_hosei_freq
                ' is added.
                Label1.Text = VB6.Format(tx_basetmp * 2 - tx_basetmp * DOPPLER + tx_hosei_freq, "####.00000")
                extrn.Text12.Text = VB6.Format(tx_basetmp * 2 - tx_basetmp * DOPPLER + tx_hosei_freq, "####.00000")
                send_freq = tx_basetmp * 2 - tx_basetmp * DOPPLER + tx_hosei_freq
                ' tx_sum keeps the value without correction, so a frozen tick can add a new
                ' tx_hosei_freq without counting the old one twice.
                tx_sum = send_freq - tx_hosei_freq
                rx_basetmp = Val(rx_base) + rx_freq
                Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
                Label2.Text = VB6.Format(rx_basetmp * DOPPLER + rx_hosei_freq, "####.00000")
                extrn.Text13.Text = VB6.Format(rx_basetmp * DOPPLER + rx_hosei_freq, "####.00000")
                ' The downlink follows DOPPLER directly, and rx_sum keeps it without correction
                ' for frozen ticks.
                recive_freq = rx_basetmp * DOPPLER + rx_hosei_freq
                rx_sum = recive_freq - rx_hosei_freq
            ElseIf tx_auto_sw = 0 And rx_auto_sw = 1 Then
                Label10.Text = VB6.Format(tx_base, "####.00000")
                Label1.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
                extrn.Text12.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
                send_freq = tx_sum + tx_hosei_freq
                rx_basetmp = Val(rx_base) + rx_freq
                Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
                Label2.Text = VB6.Format(rx_basetmp * DOPPLER + rx_hosei_freq, "####.00000")
                extrn.Text13.Text = VB6.Format(rx_basetmp * DOPPLER + rx_hosei_freq, "####.00000")
                recive_freq = rx_basetmp * DOPPLER + rx_hosei_freq
                rx_sum = recive_freq - rx_hosei_freq
            ElseIf tx_auto_sw = 1 And rx_auto_sw = 0 Then
                tx_basetmp = Val(tx_base) + tx_freq
                Label10.Text = VB6.Format(tx_base, "####.00000")
                Label1.Text = VB6.Format(tx_basetmp * 2 - tx_basetmp * DOPPLER + tx_hosei_freq, "####.00000")
                extrn.Text12.Text = VB6.Format(tx_basetmp * 2 - tx_basetmp * DOPPLER + tx_hosei_freq, "####.00000")
                send_freq = tx_basetmp * 2 - tx_basetmp * DOPPLER + tx_hosei_freq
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
        ' Makes the send side the reference. If automatic receive-frequency capture is on, it only
        ' warns.
        If auto_reciev_mode = 1 Then
            MsgBox("受信周波数の自動取り込みモードになっています")
            Exit Sub
        End If
        ' Yellow marks the reference side and green the other. Label2_Click uses a different
        ' colour for the non-reference side.
        Label5.BackColor = ColorTranslator.FromOle(RGB(255, 255, 0)) ' Yellow
        Label1.BackColor = ColorTranslator.FromOle(RGB(255, 255, 0)) ' Yellow
        Label6.BackColor = ColorTranslator.FromOle(&H80FF80) 'Green
        Label2.BackColor = ColorTranslator.FromOle(&H80FF80) 'Green
        ' The correction is stripped so tx_base holds the uncorrected send frequency. syori_sw 1
        ' makes Timer1_Tick use sat_info_set_tx whenever hannten is not zero.
        tx_base = send_freq - tx_hosei_freq
        syori_sw = 1
        f8_syori_sw = 1
        sat_info_set_tx()

    End Sub

    ''' <summary>
    ''' Mirrors Label1_Click for the receive side, without the capture-mode guard. syori_sw 2 makes
    ''' Timer1_Tick recompute through sat_info_set_rx.
    ''' </summary>
    Public Sub Label2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label2.Click
        Label6.BackColor = ColorTranslator.FromOle(RGB(255, 255, 0)) ' Yellow
        Label2.BackColor = ColorTranslator.FromOle(RGB(255, 255, 0)) ' Yellow
        Label5.BackColor = ColorTranslator.FromOle(&H80C0FF)
        Label1.BackColor = ColorTranslator.FromOle(&H80C0FF)

		rx_base = recive_freq - rx_hosei_freq
		syori_sw = 2
		f8_syori_sw = 2
		sat_info_set_rx()

    End Sub


    ''' <summary>
    ''' Zeroes the send offset and its scroll bar, then calls HScroll1_Change directly so the change
    ''' handler runs at once.
    ''' </summary>
    Private Sub Label23_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label23.Click
        tx_freq = 0#
        HScroll1.Value = 0
        HScroll1_Change(0)
    End Sub

    ''' <summary>
    ''' Same reset for the receive offset and HScroll2.
    ''' </summary>
    Private Sub Label24_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label24.Click
        rx_freq = 0#
        HScroll2.Value = 0
        HScroll2_Change(0)
    End Sub

    ''' <summary>
    ''' mode_set and rst_set test the frequencies left from the previous tick, while freq_set sends
    ''' the values computed in this tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' A mismatch between Label4 and SEL_EISEI means another satellite was selected, so the
        ' form is reloaded through its Load handler.
        If Label4.Text = SEL_EISEI Then
        Else
            form8_Load(Me, New System.EventArgs())
        End If

        ' eisei_info_set_sw makes the message, ft847cat_end and hiding happen only once while the
        ' timer keeps firing.
        If unload_sw = 1 Then
            If eisei_info_set_sw = 1 Then
                Exit Sub
            End If
            eisei_info_set_sw = 1
            MsgBox("人工衛星の情報登録後、再度実行してください。")
            ft847cat_end()
            Me.Visible = False
            eisei_info_set_sw = 1
            Exit Sub

        End If
        mode_set()
        rst_set()

        ' A hannten of 0 uses the fixed-direction calculation. Otherwise the side last clicked
        ' drives it.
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

    ''' <summary>
    ''' Resets RX_CNT and TX_CNT, then sends one status command per side, only for sides at or below
    ''' 460, with a WaitTimer1 pause after each. TX_RX_SW records which side was queried last.
    ''' </summary>
    Private Sub rst_set()
        If FT847CAT_SW = 0 Then Exit Sub

        RX_CNT = 0
        TX_CNT = 0
        If recive_freq <= 460 Then
            TX_RX_SW = 0
            data_put("00000000E7", vbNullString)
            WaitTimer1(0.25)
        End If

        If send_freq <= 460 Then
            TX_RX_SW = 1
            data_put("00000000F7", vbNullString)
            WaitTimer1(0.4)
        End If


    End Sub

    ''' <summary>
    ''' Writes each frequency as four packed-BCD bytes in 10 Hz units plus a command byte. The send
    ''' frequency goes out with &amp;H21 when tracked. In beacon mode the beacon replaces the
    ''' receive frequency and the routine ends. Otherwise the tracked receive frequency is sent,
    ''' with &amp;H1 for ISSDG or split mode and &amp;H11 otherwise.
    ''' </summary>
    Private Sub freq_set()
        Dim u_d As Byte
        Dim h_ten As Byte, w_ten As Double
        Dim c_sec As Byte, b_sec As Double
        Dim stx() As Byte
        Dim i As Integer
        Static beacon_msg_sw As Boolean

        If FT847CAT_SW = 0 Then Exit Sub



        ReDim stx(4)
        If send_freq <= 460 Then
            If tx_auto_sw = 1 Then
                ' Example: 145.89708 gives w_ten 14589708, split into 14, 58, 97 and 08, packed as
                ' &H14 &H58 &H97 &H08. The 460 limit keeps the top pair at most 46, inside
                ' dec2hex's 0-99 range.
                w_ten = Round(send_freq * 100000)
                u_d = Int(w_ten / 1000000)
                dec2hex(u_d, stx(0))
                h_ten = Int(w_ten / 10000) Mod 100
                dec2hex(h_ten, stx(1))
                c_sec = Int(w_ten / 100) Mod 100
                dec2hex(c_sec, stx(2))
                b_sec = w_ten Mod 100
                dec2hex(Int(b_sec), stx(3))
                stx(4) = &H21
                i = 5
                MSComm1.Output = VB6.CopyArray(stx)
            End If
        End If


        If beacon_sw = 1 Then
            ' A beacon of 140 or less is not sent. Outside schedule mode the user gets a message
            ' box and Command17_Click runs; in schedule mode a note goes to Form21.
            If sat_becon > 140 Then
                w_ten = Round(sat_becon * 100000)
                u_d = Int(w_ten / 1000000)
                dec2hex(u_d, stx(0))
                h_ten = Int(w_ten / 10000) Mod 100
                dec2hex(h_ten, stx(1))
                c_sec = Int(w_ten / 100) Mod 100
                dec2hex(c_sec, stx(2))
                b_sec = w_ten Mod 100
                dec2hex(Int(b_sec), stx(3))
                If SEL_EISEI = "ISSDG" Or split_sw = 1 Then
                    stx(4) = &H1
                Else
                    stx(4) = &H11
                End If

                i = 5
                MSComm1.Output = VB6.CopyArray(stx)
            Else
                If schedule_mode_sw = 0 Then
                    ' The static flag blocks a second box while the first is open, because timer
                    ' ticks can still arrive during MsgBox.
                    If beacon_msg_sw = False Then
                        beacon_msg_sw = True
                        MsgBox("ビーコン周波数の確認をしてください。")
                        Command17_Click(Command17, New System.EventArgs())
                        beacon_msg_sw = False
                    End If
                Else
                    Form21.Label12.Text = SEL_EISEI & ":ビーコン周波数の確認をしてください"
                End If
            End If
            ' Ending here keeps the tracked receive frequency from overriding the beacon.
            Exit Sub
        End If

        If recive_freq <= 460 Then
            If rx_auto_sw = 1 Then
                w_ten = Round(recive_freq * 100000)
                u_d = Int(w_ten / 1000000)
                dec2hex(u_d, stx(0))
                h_ten = Int(w_ten / 10000) Mod 100
                dec2hex(h_ten, stx(1))
                c_sec = Int(w_ten / 100) Mod 100
                dec2hex(c_sec, stx(2))
                b_sec = w_ten Mod 100
                dec2hex(Int(b_sec), stx(3))

                If SEL_EISEI = "ISSDG" Or split_sw = 1 Then
                    stx(4) = &H1
                Else
                    stx(4) = &H11
                End If

                i = 5
                MSComm1.Output = VB6.CopyArray(stx)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Packs a value 0-99 into one BCD byte by adding 6 per ten, so 58 becomes 5*6+58 = 88 =
    ''' &amp;H58. Larger values become 0.
    ''' </summary>
    Private Sub dec2hex(ByRef dec_d As Byte, ByRef hex_d As Byte)
        If dec_d >= 0 And dec_d < 100 Then

            hex_d = Int(dec_d / 10) * 6 + dec_d

        Else
            hex_d = 0

        End If

    End Sub

    ''' <summary>
    ''' Sends a mode only when it changed since the last call, compared with SV_RX_KEISIKI and
    ''' SV_TX_KEISIKI. Receive mode is skipped in beacon mode. Codes 1-4 map to LSB, USB, CW and FM,
    ''' followed by 07 or 17 for receive and 27 for send.
    ''' </summary>
    Private Sub mode_set()
        Dim mode_code As String
        If FT847CAT_SW = 0 Then Exit Sub
        If rx_keisiki = SV_RX_KEISIKI Then
            GoTo mode_label1
        End If
        If beacon_sw = 1 Then GoTo mode_label1
        SV_RX_KEISIKI = rx_keisiki
        If recive_freq <= 460 Then

            Select Case rx_keisiki
                Case "1"
                    mode_code = "01" 'LSB
                Case "2"
                    mode_code = "00" 'USB
                Case "3"
                    mode_code = "02" 'CW
                Case "4"
                    mode_code = "08" 'FM
            End Select

            If SEL_EISEI = "ISSDG" Or split_sw = 1 Then

                mode_code = mode_code + "00000007"
            Else
                mode_code = mode_code + "00000017"

            End If
            data_put(mode_code, vbNullString)
        End If
mode_label1:
        ' Returning when the send mode is unchanged also skips the tone commands, so tones are
        ' resent only with a send-mode change.
        If tx_keisiki = SV_TX_KEISIKI Then Exit Sub
        SV_TX_KEISIKI = tx_keisiki

        If send_freq <= 460 Then

            Select Case tx_keisiki
                Case "1"
                    mode_code = "01" 'LSB
                Case "2"
                    mode_code = "00" 'USB
                Case "3"
                    mode_code = "02" 'CW
                Case "4"
                    mode_code = "08" 'FM


            End Select


            mode_code = mode_code + "00000027"
            data_put(mode_code, vbNullString)
        End If

        ' SO-50 gets fixed tone commands and shows Command15. Other satellites either turn the
        ' tone off (なし) or send the code from tone_cmd_set, then the same 2A command.
        If SEL_EISEI = "SO-50" Then
            If SEL_EISEI = "SO-50" Then Command15.Visible = True Else Command15.Visible = False
            data_put("3F0000002B", vbNullString)
            Label25.Text = "トーン信号６７ＨＺをセット"
            data_put("2A0000002A", vbNullString)
        Else
            If SAT_TONE_CTL = "なし" Then
                data_put("8A0000002A", vbNullString)
                Command15.Visible = False
                Label25.Text = ""
            Else
                tone_cmd_set(SAT_TONE_CTL, sat_847tone_cmd)
                data_put(sat_847tone_cmd + "0000002B", vbNullString)
                Label25.Text = "トーン信号" & SAT_TONE_CTL & "をセット"
                data_put("2A0000002A", vbNullString)

            End If
        End If


    End Sub


    ''' <summary>
    ''' Runs the same sequence as mode_set but unconditionally, with no FT847CAT_SW check, no change
    ''' check and no beacon skip. It still records the saved modes, so later mode_set calls send
    ''' only changes.
    ''' </summary>
    Private Sub FIRST_mode_set()

        Dim mode_code As String


        SV_RX_KEISIKI = rx_keisiki

        If recive_freq <= 460 Then
            Select Case rx_keisiki
                Case "1"
                    mode_code = "01" 'LSB
                Case "2"
                    mode_code = "00" 'USB
                Case "3"
                    mode_code = "02" 'CW
                Case "4"
                    mode_code = "08" 'FM
            End Select
            If SEL_EISEI = "ISSDG" Or split_sw = 1 Then
                mode_code = mode_code + "00000007"
            Else
                mode_code = mode_code + "00000017"

            End If
            data_put(mode_code, vbNullString)

        End If

        SV_TX_KEISIKI = tx_keisiki

        If send_freq <= 460 Then

            Select Case tx_keisiki
                Case "1"
                    mode_code = "01" 'LSB
                Case "2"
                    mode_code = "00" 'USB
                Case "3"
                    mode_code = "02" 'CW
                Case "4"
                    mode_code = "08" 'FM

            End Select

            mode_code = mode_code + "00000027"
            data_put(mode_code, vbNullString)
        End If

        If SEL_EISEI = "SO-50" Then
            If SEL_EISEI = "SO-50" Then Command15.Visible = True Else Command15.Visible = False
            data_put("3F0000002B", vbNullString)
            Label25.Text = "トーン信号６７ＨＺをセット"
            data_put("2A0000002A", vbNullString)
        Else
            If SAT_TONE_CTL = "なし" Then
                data_put("8A0000002A", vbNullString)
                Command15.Visible = False
                Label25.Text = ""
            Else
                tone_cmd_set(SAT_TONE_CTL, sat_847tone_cmd)
                data_put(sat_847tone_cmd + "0000002B", vbNullString)
                Label25.Text = "トーン信号" & SAT_TONE_CTL & "をセット"
                data_put("2A0000002A", vbNullString)

            End If
        End If


    End Sub

End Class
