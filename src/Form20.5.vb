' Drives frequency and mode control for the selected satellite from a timer. Each tick recomputes
' the uplink and downlink frequencies from base values, tuning amounts, offsets and a DOPPLER
' factor. It shows them on this form and on extrn, then sends mode and frequency command strings
' through data_put. The click handlers, the timer and the command builders are linked through
' shared state: send_freq/recive_freq, tx_sum/rx_sum, syori_sw and the SV_*_KEISIKI caches. Within
' a tick, mode_set and rst_set run before the frequencies are recomputed, and freq_set runs after.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form20
    Inherits System.Windows.Forms.Form

    '衛星の設定の設定
    Private Sub sat_info_set_kotei()
        ' The beacon value is scaled by DOPPLER. When hannten is not "0", this routine changes
        ' nothing, and Timer1_Tick calls it only when hannten is 0.
        Label8.Text = VB6.Format(Val(beacon) * DOPPLER, "####.00000")        'BEACON
        sat_becon = Val(beacon) * DOPPLER

        '反転なし
        If hannten = "0" Then
            '自動
            If tx_auto_sw = 1 And rx_auto_sw = 1 Then
                ' tx_freq, which Label23_Click clears together with HScroll1, is added to the base
                ' before Doppler scaling.
                tx_basetmp = Val(tx_base) + tx_freq
                Label10.Text = VB6.Format(tx_base, "####.00000")
                ' The uplink is base*(2 - DOPPLER), the mirror of the downlink's base*DOPPLER, so
                ' it moves the opposite way. For example, base 435 with DOPPLER 1.00001 gives 870
                ' - 435.00435 = 434.99565, and then tx_hosei_freq is added. The same expression is
                ' repeated for Label1, extrn.Text12 and send_freq, so keep all three in step.
                Label1.Text = VB6.Format((tx_basetmp * 2) - (tx_basetmp * DOPPLER) + tx_hosei_freq, "####.00000")      '上り周波数ｆ(下り（受信）周波数)
                extrn.Text12.Text = VB6.Format((tx_basetmp * 2) - (tx_basetmp * DOPPLER) + tx_hosei_freq, "####.00000")
                send_freq = (tx_basetmp * 2) - (tx_basetmp * DOPPLER) + tx_hosei_freq
                ' tx_sum and rx_sum are updated on each side that is automatic, without the
                ' offset. A side switched to manual keeps its last value, plus whatever offset is
                ' current.
                tx_sum = send_freq - tx_hosei_freq

                ' For example, a downlink base of 145 with DOPPLER 1.00001 gives 145.00145, and
                ' then rx_hosei_freq is added.
                rx_basetmp = Val(rx_base) + rx_freq
                Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
                Label2.Text = VB6.Format(rx_basetmp * (DOPPLER) + rx_hosei_freq, "####.00000")               '下り周波数ｆ(送信)
                extrn.Text13.Text = VB6.Format(rx_basetmp * (DOPPLER) + rx_hosei_freq, "####.00000")
                recive_freq = rx_basetmp * DOPPLER + rx_hosei_freq
                rx_sum = recive_freq - rx_hosei_freq
            ElseIf tx_auto_sw = 0 And rx_auto_sw = 1 Then
                '送信is手動/受信is自動
                Label10.Text = VB6.Format(tx_base, "####.00000")
                '2010.4.11 追加ここから
                Label1.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
                ' With a manual uplink, the last automatic value in tx_sum is reused, so only a
                ' change of tx_hosei_freq moves the shown and sent uplink.
                extrn.Text12.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
                send_freq = tx_sum + tx_hosei_freq
                '2010.4.11 追加ここまで

                rx_basetmp = Val(rx_base) + rx_freq
                Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
                Label2.Text = VB6.Format(rx_basetmp * (DOPPLER) + rx_hosei_freq, "####.00000")               '下り周波数ｆ(送信)
                extrn.Text13.Text = VB6.Format(rx_basetmp * (DOPPLER) + rx_hosei_freq, "####.00000")
                recive_freq = rx_basetmp * DOPPLER + rx_hosei_freq
                rx_sum = recive_freq - rx_hosei_freq
            ElseIf tx_auto_sw = 1 And rx_auto_sw = 0 Then
                '反転なし/送信is自動/受信is手動
                tx_basetmp = Val(tx_base) + tx_freq
                Label10.Text = VB6.Format(tx_base, "####.00000")
                Label1.Text = VB6.Format((tx_basetmp * 2) - (tx_basetmp * DOPPLER) + tx_hosei_freq, "####.00000")      '上り周波数ｆ(下り（受信）周波数)
                extrn.Text12.Text = VB6.Format((tx_basetmp * 2) - (tx_basetmp * DOPPLER) + tx_hosei_freq, "####.00000")
                send_freq = (tx_basetmp * 2) - (tx_basetmp * DOPPLER) + tx_hosei_freq
                tx_sum = send_freq - tx_hosei_freq

                ' Label12 still shows rx_base, but the downlink frequency itself comes from
                ' rx_sum, not from rx_base.
                Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
                '2010.4.11 追加ここから
                Label2.Text = VB6.Format(rx_sum + rx_hosei_freq, "####.00000")
                extrn.Text13.Text = VB6.Format(rx_sum + rx_hosei_freq, "####.00000")
                ' rx_sum is not updated here, so every manual tick returns the same base value.
                recive_freq = rx_sum + rx_hosei_freq
            Else
                '送信is手動/受信is手動
                Label10.Text = VB6.Format(tx_base, "####.00000")
                '2010.4.11 修正
                Label1.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
                extrn.Text12.Text = VB6.Format(tx_sum + tx_hosei_freq, "####.00000")
                ' With both sides manual, no Doppler term is applied at all, and only the offsets
                ' can move the frequencies.
                send_freq = tx_sum + tx_hosei_freq

                Label12.Text = VB6.Format(Str(CDbl(rx_base)), "####.00000")
                '2010.4.11 修正
                Label2.Text = VB6.Format(rx_sum + rx_hosei_freq, "####.00000")
                extrn.Text13.Text = VB6.Format(rx_sum + rx_hosei_freq, "####.00000")
                recive_freq = rx_sum + rx_hosei_freq
            End If
        End If
    End Sub

    '手動送信周波数クリック時の処理
    Private Sub Label1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.Click
        ' The uplink pair (Label5/Label1) turns yellow as the selected manual side. Label2_Click
        ' does the reverse with a different colour for the other pair.
        Label5.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label6.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)
        Label2.BackColor = System.Drawing.ColorTranslator.FromOle(&H80FF80)

        ' tx_base is rebuilt from the displayed uplink minus its offset, so manual tuning starts
        ' where the automatic value left off and the offset is not counted twice.
        tx_base = send_freq - tx_hosei_freq
        ' syori_sw = 1 makes Timer1_Tick call sat_info_set_tx when hannten is not 0.
        syori_sw = 1
        f20_syori_sw = 1

        sat_info_set_tx()
    End Sub

    '手動受信周波数クリック時の処理
    Public Sub Label2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label2.Click
        Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label2.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label5.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
        Label1.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)

        ' Same as the uplink case: the offset is removed, and syori_sw = 2 makes Timer1_Tick
        ' recompute through sat_info_set_rx.
        rx_base = recive_freq - rx_hosei_freq
        syori_sw = 2
        f20_syori_sw = 2

        sat_info_set_rx()
    End Sub

    '上り周波数Clear
    Private Sub Label23_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label23.Click
        ' Setting HScroll1.Value in code raises no Scroll event, and HScroll1_Scroll forwards only
        ' EndScroll anyway, so HScroll1_Change is called directly to apply the zero.
        tx_freq = 0
        HScroll1.Value = 0
        HScroll1_Change(0)
    End Sub

    '下り周波数Clear
    Private Sub Label24_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label24.Click
        ' Same pattern for the downlink, using rx_freq, HScroll2 and HScroll2_Change.
        rx_freq = 0
        HScroll2.Value = 0
        HScroll2_Change(0)
    End Sub

    'タイマー処理
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' When Label4 no longer matches SEL_EISEI, Form20_Load runs again so the form takes up
        ' that satellite's settings before anything is sent.
        If Label4.Text = SEL_EISEI Then
        Else
            Call Form20_Load(Me, New System.EventArgs())
        End If

        ' unload_sw = 1 ends the session. The message asks the user to register the satellite
        ' information and run again. The flag is cleared before closing so the message is not
        ' repeated.
        If unload_sw = 1 Then
            MsgBox("人工衛星の情報登録後、再度実行してください。")
            Call FT736cat_end()
            unload_sw = 0
            Me.Close()
        Else
            ' mode_set and rst_set run before the recomputation, so their <= 1300 tests see
            ' send_freq and recive_freq from the previous tick.
            Call mode_set()
            Call rst_set()

            ' When hannten is not 0, syori_sw picks the side. A value of 2 selects the downlink
            ' routine, and any other value falls to the uplink routine.
            If hannten = 0 Then
                '反転なし
                Call sat_info_set_kotei()
                Call freq_set()
            Else
                If syori_sw = 2 Then
                    '下り手動
                    Call sat_info_set_rx()
                Else
                    '上り手動
                    Call sat_info_set_tx()
                End If
                Call freq_set()
            End If
        End If
    End Sub

    '強制リセット
    Private Sub rst_set()
        Dim data_get As String
        Dim data_data As String


        ' With FT736CAT_SW at 0, nothing is sent. freq_set and mode_set use the same guard, but
        ' FIRST_mode_set does not.
        If FT736CAT_SW = 0 Then Exit Sub

        RX_CNT = 0                                      '受信カウンタクリア
        TX_CNT = 0                                      '送信カウンタクリア

        ' Each side is handled only when its frequency is 1300 or less. TX_RX_SW ends at 1 if the
        ' uplink qualifies, 0 if only the downlink does, and stays unchanged if neither does.
        If recive_freq <= 1300 Then
            TX_RX_SW = 0                                'Ｔ／Ｒ切り替えスイッチ受信
            data_put("00000000F7", data_get)            'cat_end
            WaitTimer1(0.25)
        End If

        ' This branch waits 0.4 s through WaitTimer, while the receive branch waits 0.25 s through
        ' WaitTimer1.
        If send_freq <= 1300 Then
            TX_RX_SW = 1                                'Ｔ／Ｒ切り替えスイッチ送信
            WaitTimer(0.4)
        End If
    End Sub

    '周波数設定
    Private Sub freq_set()
        Dim data_put_sw As Integer
        Dim data_get As String
        Dim data_data As String
        Dim send_hz10 As Byte
        Dim hex_dhz10 As Byte
        Dim hex_chz10 As Byte
        Dim recive_hz10 As Byte
        Dim hex_drhz10 As Byte
        Dim hex_crhz10 As Byte
        Dim data_set() As Byte
        Dim send_hz1 As Decimal
        Dim send_hz10000_1 As Decimal
        Dim send_hz1000_10 As Byte
        Dim hex_dhz1000 As Byte
        Dim hex_chz1000 As Byte
        Dim send_hz100_100 As Byte
        Dim hex_dhz100 As Byte
        Dim hex_chz100 As Byte
        Dim send_hz100_1 As Decimal
        Dim send_hz1_100 As Byte

        Dim recive_hz1 As Decimal
        Dim recive_hz10000_1 As Decimal
        Dim recive_hz1000_10 As Byte
        Dim hex_drhz1000 As Byte
        Dim hex_crhz1000 As Byte
        Dim recive_hz100_100 As Byte
        Dim hex_drhz100 As Byte
        Dim hex_crhz100 As Byte
        Dim recive_hz100_1 As Decimal
        Dim recive_hz1_100 As Byte

        If FT736CAT_SW = 0 Then Exit Sub
        ' data_set receives five bytes: four packed digit pairs from dec2hex and a final &H2E or
        ' &H1E. The string passed to data_put is built separately from the same decimal groups.
        ReDim data_set(4)

        '周波数データ設定
        If send_freq <= 1300 Then
            ' Only a side in automatic mode gets a frequency command here.
            If tx_auto_sw = 1 Then
                '送信自動設定なら
                send_hz10 = Int(CDec(send_freq) / 10)
                ' The frequency is split into four two-digit groups. For 435.12345: Int(43.512345)
                ' = 43, the remainder 5.12345 gives Int(51.2345) = 51, the next remainder 0.2345
                ' gives 23, and the last remainder 0.45 gives 45.
                Call dec2hex(send_hz10, data_set(0))        '１０の位 hex

                send_hz1 = CDec(send_freq) - (send_hz10 * 10)     '１の位

                send_hz1000_10 = Int(send_hz1 * 10)
                Call dec2hex(send_hz1000_10, data_set(1))   '１０HZ hex

                send_hz10000_1 = (send_hz1 * 10) - send_hz1000_10
                send_hz100_100 = Int(send_hz10000_1 * 100)    '１０HZ asc
                Call dec2hex(send_hz100_100, data_set(2))   '１００HZ hex

                send_hz100_1 = (send_hz10000_1 * 100) - send_hz100_100
                send_hz1_100 = Int(send_hz100_1 * 100)
                Call dec2hex(send_hz1_100, data_set(3))     '１HZ hex

                ' The uplink command ends in "2E" and the downlink command in "1E". Otherwise the
                ' two are built the same way.
                data_set(4) = (&H2EUI)                      'クロックシフト

                data_put_sw = 5
                '2011.6.4 修正変更する
                If send_hz10 < 100 Then
                    ' Each group is padded to two digits, so 435.12345 produces "435123452E".
                    data_put(VB6.Format(Str(send_hz10), "00") & VB6.Format(Str(send_hz1000_10), "00") & VB6.Format(Str(send_hz100_100), "00") & VB6.Format(Str(send_hz1_100), "00") & "2E", data_get)
                Else
                    ' For a tens group of 100 or more, 120 is subtracted and the string starts
                    ' with "C". For example, 1296.12345 gives 129, then 9, and the string
                    ' "C96123452E".
                    send_hz10 = send_hz10 - 120
                    data_put("C" & VB6.Format(Str(send_hz10), "0") & VB6.Format(Str(send_hz1000_10), "00") & VB6.Format(Str(send_hz100_100), "00") & VB6.Format(Str(send_hz1_100), "00") & "2E", data_get)

                End If
            End If
        End If

        If recive_freq <= 1300 Then
            If rx_auto_sw = 1 Then
                '受信周波数
                '受信自動設定なら
                recive_hz10 = Int(CDec(recive_freq) / 10)
                ' The same four-group split as the uplink, applied to recive_freq.
                Call dec2hex(recive_hz10, data_set(0))      '１０の位

                recive_hz1 = CDec(recive_freq) - (recive_hz10 * 10)     '１の位
                recive_hz1000_10 = Int(recive_hz1 * 10)
                Call dec2hex(recive_hz1000_10, data_set(1))       '１０HZ

                recive_hz10000_1 = (recive_hz1 * 10) - recive_hz1000_10
                recive_hz100_100 = Int(recive_hz10000_1 * 100)
                Call dec2hex(recive_hz100_100, data_set(2))       '１００HZ

                recive_hz100_1 = (recive_hz10000_1 * 100) - recive_hz100_100
                recive_hz1_100 = Int(recive_hz100_1 * 100)
                Call dec2hex(recive_hz1_100, data_set(3))         '１HZ
                data_set(4) = (&H1EUI)                  'クロックシフト

                data_put_sw = 5
                If recive_hz10 < 100 Then
                    data_put(VB6.Format(Str(recive_hz10), "00") & VB6.Format(Str(recive_hz1000_10), "00") & VB6.Format(Str(recive_hz100_100), "00") & VB6.Format(Str(recive_hz1_100), "00") & "1E", data_get)
                Else
                    recive_hz10 = recive_hz10 - 120
                    data_put("C" & VB6.Format(Str(recive_hz10), "0") & VB6.Format(Str(recive_hz1000_10), "00") & VB6.Format(Str(recive_hz100_100), "00") & VB6.Format(Str(recive_hz1_100), "00") & "1E", data_get)

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' dec2hex packs 0..99 as BCD by adding six for each ten. For example, 43 becomes 4*6 + 43 = 67
    ''' = &amp;H43, so the hex digits read as the decimal ones. Any other value gives 0.
    ''' </summary>
    Private Sub dec2hex(ByRef dec_d As Byte, ByRef hex_d As Byte)
        If dec_d >= 0 And dec_d < 100 Then hex_d = (Int(dec_d / 10) * &H6UI) + dec_d Else hex_d = 0
    End Sub

    Private Sub mode_set()
        Dim data_get As String
        Dim data_data As String

        If FT736CAT_SW = 0 Then Exit Sub

        ' The receive mode is sent only when rx_keisiki differs from the cached SV_RX_KEISIKI. The
        ' cache is updated even when the 1300 test skips the send.
        If rx_keisiki <> SV_RX_KEISIKI Then
            SV_RX_KEISIKI = rx_keisiki

            If recive_freq <= 1300 Then
                ' Mode codes map "1"→"01", "2"→"00", "3"→"02" and "4"→"08". The code is followed
                ' by "00000017" for receive or "00000027" for transmit.
                Select Case rx_keisiki
                    Case "1"
                        data_data = "01"
                    Case "2"
                        data_data = "00"
                    Case "3"
                        data_data = "02"
                    Case "4"
                        data_data = "08"
                End Select
                data_data = data_data & "00000017"
                data_put(data_data, data_get)
            End If
        End If

        ' This early exit also skips the satellite section below, so the SO-50/AO-51 handling runs
        ' only on ticks where the transmit mode changed.
        If tx_keisiki = SV_TX_KEISIKI Then Exit Sub
        SV_TX_KEISIKI = tx_keisiki

        If send_freq <= 1300 Then
            Select Case tx_keisiki
                Case "1"
                    data_data = "01"
                Case "2"
                    data_data = "00"
                Case "3"
                    data_data = "02"
                Case "4"
                    data_data = "08"
            End Select
            data_data = data_data & "00000027"
            data_put(data_data, data_get)         'モード設定
        End If

        ' For SO-50 or AO-51, "1D000000FA" is sent and Label25 reports that a 67 Hz tone signal is
        ' being set. Command15 is shown only for SO-50.
        If SEL_EISEI = "SO-50" Or SEL_EISEI = "AO-51" Then
            If SEL_EISEI = "SO-50" Then
                Command15.Visible = True
            Else
                Command15.Visible = False
            End If

            data_put("1D000000FA", data_get)
            Label25.Text = "トーン信号６７ＨＺをセット"
        Else
            Command15.Visible = False
            Label25.Text = ""
        End If
    End Sub

    'モード設定をする
    Private Sub FIRST_mode_set()
        Dim data_get As String
        Dim data_data As String

        ' Both modes are sent unconditionally here, and the caches are primed so that mode_set
        ' afterwards sends only on a change.
        SV_RX_KEISIKI = rx_keisiki
        If recive_freq <= 1300 Then
            Select Case rx_keisiki
                Case "1"
                    data_data = "01"
                Case "2"
                    data_data = "00"
                Case "3"
                    data_data = "02"
                Case "4"
                    data_data = "08"
            End Select
            data_data = data_data & "00000017"
            data_put(data_data, data_get)
        End If

        SV_TX_KEISIKI = tx_keisiki
        If send_freq <= 1300 Then
            Select Case tx_keisiki
                Case "1"
                    data_data = "01"
                Case "2"
                    data_data = "00"
                Case "3"
                    data_data = "02"
                Case "4"
                    data_data = "08"
            End Select

            ' A 0.1 s pause separates the receive and transmit mode commands.
            WaitTimer(0.1)

            data_data = data_data & "00000027"
            data_put(data_data, data_get)         'モード設定
        End If

        If SEL_EISEI = "SO-50" Or SEL_EISEI = "AO-51" Then
            If SEL_EISEI = "SO-50" Then
                Command15.Visible = True
            Else
                Command15.Visible = False
            End If
            data_put("1D000000FA", data_get)
            Label25.Text = "トーン信号６７ＨＺをセット"
        Else
            Command15.Visible = False
            Label25.Text = ""
        End If
    End Sub

    Private Sub Form20_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        Select Case KeyCode
            ' KeyCode 17 is Keys.ControlKey, so pressing Ctrl acts like clicking Command16.
            Case 17
                Call Command16_Click(Command16, New System.EventArgs())
        End Select
    End Sub

    ''' <summary>
    ''' Each scroll bar applies its value only at EndScroll, when the user releases it, not on every
    ''' intermediate step.
    ''' </summary>
    Private Sub HScroll3_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll3.Scroll
        Select Case eventArgs.Type
            Case System.Windows.Forms.ScrollEventType.EndScroll
                Call HScroll3_Change(eventArgs.NewValue)
        End Select
    End Sub

    Private Sub HScroll4_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll4.Scroll
        Select Case eventArgs.Type
            Case System.Windows.Forms.ScrollEventType.EndScroll
                Call HScroll4_Change(eventArgs.NewValue)
        End Select
    End Sub

    Private Sub HScroll1_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll1.Scroll
        Select Case eventArgs.Type
            Case System.Windows.Forms.ScrollEventType.EndScroll
                Call HScroll1_Change(eventArgs.NewValue)
        End Select
    End Sub

    Private Sub HScroll2_Scroll(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ScrollEventArgs) Handles HScroll2.Scroll
        Select Case eventArgs.Type
            Case System.Windows.Forms.ScrollEventType.EndScroll
                Call HScroll2_Change(eventArgs.NewValue)
        End Select
    End Sub

End Class
