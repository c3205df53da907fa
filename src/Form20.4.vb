' Sets up a satellite transceiver form from the colon-delimited SAT_INFO string, then keeps the
' uplink and downlink frequencies paired as either side is tuned. sat_info_ini must run first. It
' reads SAT_INFO field by field and sets the base frequencies, the modes, the hannten mapping,
' base_freq, the scroll offsets and CONVERTER_HOSEI. sat_info_set_tx and sat_info_set_rx later
' read that shared state together with tx_freq or rx_freq and DOPPLER. Each sends control to a
' non-inverting or an inverting routine, which works out the other link and writes it to the
' labels, to extrn's text boxes and to send_freq or recive_freq.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class Form20
    Inherits System.Windows.Forms.Form

    '------------------------------
    '自動設定用
    '-----------------------------

    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label

    '自動設定を行う
    '''''''---------------------------------------

    Private Sub sat_info_ini()

        ' Each step takes the text before the first colon and then uses Mid to cut through that
        ' colon. InStr <= 1 treats both a missing colon (0) and an empty leading field (1) as
        ' absent, so the default is used. When there is no colon, Mid(SAT_INFO, InStr + 1) becomes
        ' Mid(SAT_INFO, 1), which leaves the string unchanged.
        Dim ichi_hosei As String

        '---------------------------------------

        If InStr(SAT_INFO, ":") <= 1 Then
            beacon = "0"
        Else
            beacon = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
        ' Label8 first gets the unformatted product, so sat_becon copies that text; the label is
        ' then reformatted to five decimals.
        Label8.Text = Val(beacon) * DOPPLER
        sat_becon = Label8.Text
        Label8.Text = VB6.Format(Val(beacon) * DOPPLER, "####.00000")
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        ' Field 2 is the uplink base; tx_sum is only updated when the field is present.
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
        send_freq = tx_base_ini

        Label10.Text = Val(tx_base_ini) * DOPPLER
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        ' Field 3 is the uplink mode and defaults to "2" (LSB). Each known code lights one of
        ' Shape6 to Shape9 red. Any other code matches no Case, so the shapes and up_type keep
        ' their earlier values.
        If InStr(SAT_INFO, ":") <= 1 Then ' p.3 tx keisiki
            tx_keisiki = "2"
        Else
            tx_keisiki = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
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



        SV_TX_KEISIKI = ""

        ' Drops field 3, so field 4, the downlink base, now comes first.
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
        recive_freq = rx_base_ini

        Label12.Text = Val(rx_base_ini) * DOPPLER
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1) ' p.4 rx keisiki
        ' Field 5 is the downlink mode and defaults to "1" (USB); Shape10 to Shape13 are its
        ' indicators.
        If InStr(SAT_INFO, ":") <= 1 Then
            rx_keisiki = "1"
        Else
            rx_keisiki = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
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

        SV_RX_KEISIKI = ""

        ' These two drops remove field 5 and skip field 6 without reading it, so field 7, the
        ' hannten code, comes next.
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        If InStr(SAT_INFO, ":") <= 1 Then
            hannten = "0"
        Else
            hannten = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
        ' base_freq is the constant that the set routines use to pair the links. Example: uplink
        ' 435.000 and downlink 145.900 give 289.100 for "2" (downlink = uplink - base_freq) and
        ' 580.900 for "1" (downlink = base_freq - uplink). Any other code just stores the uplink.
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

        '------------------------------------''3  ha_hosei_point
        'p.6
        If InStr(SAT_INFO, ":") <= 1 Then
            ' With no further field, both scroll positions and their offset frequencies are reset
            ' to zero.
            HScroll2.Value = 0
            rx_hosei_freq = 0
            HScroll1.Value = 0
            tx_hosei_freq = 0
        Else
            ' Drops fields 7 and 8, which leaves field 9 first.
            SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
            SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        End If
        'p.7
        If InStr(SAT_INFO, ":") <= 1 Then
            HScroll2.Value = 0
            rx_hosei_freq = 0
            HScroll1.Value = 0
            tx_hosei_freq = 0
        Else
            ' Field 9 is expected as a pair "a,b": a goes to HScroll1 and b to HScroll2. The
            ' change handlers are then called directly so the loaded positions take effect.
            ichi_hosei = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
            HScroll1.Value = Val(Mid(ichi_hosei, 1, InStr(ichi_hosei, ",") - 1))
            HScroll2.Value = Val(Mid(ichi_hosei, InStr(ichi_hosei, ",") + 1))
            HScroll1_Change(HScroll1.Value)
            HScroll2_Change(HScroll2.Value)
        End If

        'p.8
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        ' Drops field 9, so field 10 supplies CONVERTER_HOSEI, which is zero when absent.
        If InStr(SAT_INFO, ":") <= 1 Then
            CONVERTER_HOSEI = 0
        Else
            CONVERTER_HOSEI = Val(Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1))
        End If


    End Sub
    ''' <summary>
    ''' Runs after uplink tuning. It refreshes the beacon and, for codes "2" and "1", recomputes the
    ''' downlink from tx_freq. Under the fixed mapping only the beacon changes. Here sat_becon is
    ''' stored as a number rather than as label text.
    ''' </summary>
    Private Sub sat_info_set_tx()

        Label8.Text = VB6.Format(Val(beacon) * DOPPLER, "####.00000")
        sat_becon = Val(beacon) * DOPPLER

        If hannten = "2" Then
            tx_hi_hannten()
        ElseIf hannten = "1" Then
            tx_hannten()

        End If
    End Sub
    ''' <summary>
    ''' Non-inverting pairing. Example with DOPPLER 1, tx_base 435.000, tx_freq 0.010 and base_freq
    ''' 289.100: tx_basetmp is 435.010, tmp1 is 435.010 and tmp2 is 145.910, so the downlink moves
    ''' the same way as the uplink.
    ''' </summary>
    Private Sub tx_hi_hannten()

        tx_basetmp = Val(tx_base) + tx_freq '周波数を加算（無線機）
        Label1.Text = VB6.Format(tx_basetmp + tx_hosei_freq, "####.00000") ''UPLINK補正（計算）                           '表示
        extrn.Text12.Text = VB6.Format(tx_basetmp + tx_hosei_freq, "####.00000")        ''UPLINK補正（計算）    
        send_freq = tx_basetmp + tx_hosei_freq          ''最終UPLINK送信周波数　（実機）  
        Dim tmp1 As Double
        tmp1 = tx_basetmp * DOPPLER      ' ''アップリンクにドップラー補正　
        Label10.Text = VB6.Format(tmp1, "####.00000")           '表示(受信)
        Dim tmp2 As Double
        ' tmp2 comes from the uplink without tx_hosei_freq, so that offset changes only the sent
        ' uplink. The downlink labels also leave out rx_hosei_freq; only recive_freq adds it.
        tmp2 = tmp1 - base_freq     '' ダウンリンクへの加減
        Label12.Text = VB6.Format(Str(tmp2), "####.00000")      '表示（受信）が抜けている
        Label2.Text = VB6.Format(tmp2 * DOPPLER, "####.00000") 'ダウンリンク周波数をユーザーに表示せるために、ドップラー補正を戻す
        extrn.Text13.Text = VB6.Format(tmp2 * DOPPLER, "####.00000")
        recive_freq = tmp2 * DOPPLER + rx_hosei_freq    '表示した周波数に補正を加算　（実機の設定値）
    End Sub
    ''' <summary>
    ''' Inverting pairing: the same steps, but with tmp2 = base_freq - tmp1. Example with DOPPLER 1,
    ''' base_freq 580.900 and tx_basetmp 435.010: tmp2 is 145.890, so the downlink moves opposite to
    ''' the uplink.
    ''' </summary>
    Private Sub tx_hannten()

        tx_basetmp = Val(tx_base) + tx_freq '周波数を加算（無線機）
        Label1.Text = VB6.Format(Str(tx_basetmp + tx_hosei_freq), "####.00000") ''UPLINK補正（計算）                           '表示
        extrn.Text12.Text = Str(tx_basetmp + tx_hosei_freq)        ''UPLINK補正（計算）    
        send_freq = tx_basetmp + tx_hosei_freq          ''最終UPLINK送信周波数　（実機）  
        Dim tmp1 As Double
        ' Assigning the formatted string to a Double rounds tmp1 to five decimals before the
        ' subtraction, which tx_hi_hannten does not do.
        tmp1 = VB6.Format(tx_basetmp * DOPPLER, "####.00000") ' ''アップリンクにドップラー補正　
        Label10.Text = VB6.Format(Str(tmp1), "####.00000")           '表示(受信)
        Dim tmp2 As Double
        tmp2 = base_freq - tmp1     '' ダウンリンクへの加減
        Label12.Text = VB6.Format(Str(tmp2), "####.00000")      '表示（受信）が抜けている
        Label2.Text = VB6.Format(tmp2 * DOPPLER, "####.00000") 'ダウンリンク周波数をユーザーに表示せるために、ドップラー補正を戻す
        extrn.Text13.Text = VB6.Format(tmp2 * DOPPLER, "####.00000")
        recive_freq = tmp2 * DOPPLER + rx_hosei_freq    '表示した周波数に補正を加算　（実機の設定値）
    End Sub

    ''' <summary>
    ''' Mirror of sat_info_set_tx for downlink tuning; it derives the uplink from rx_freq.
    ''' </summary>
    Private Sub sat_info_set_rx()

        Label8.Text = VB6.Format(Val(beacon) * DOPPLER, "####.00000")
        sat_becon = Val(beacon) * DOPPLER
        If hannten = "2" Then
            rx_hi_hannten()
        ElseIf hannten = "1" Then
            rx_hannten()

        End If
    End Sub
    ''' <summary>
    ''' Inverse of tx_hi_hannten. The downlink is divided by DOPPLER, base_freq is added, and the
    ''' sum is divided by DOPPLER again. So a downlink produced by tx_hi_hannten and fed back here
    ''' gives the same uplink before offsets. DOPPLER must be nonzero.
    ''' </summary>
    Private Sub rx_hi_hannten()

        Dim tmp1 As Double
        Dim tmp2 As Double
        tmp1 = (Val(rx_base) + rx_freq) / DOPPLER        ''周波数を加算（無線機）'ドップラーを戻す
        Label12.Text = VB6.Format(Str(tmp1), "####.00000")           '表示
        ' Multiplying by DOPPLER undoes the division, so the shown and stored downlink is rx_base
        ' + rx_freq + rx_hosei_freq.
        Label2.Text = VB6.Format(tmp1 * DOPPLER + rx_hosei_freq, "####.00000")  ''UPLINK補正（計算）                           '表示
        extrn.Text13.Text = VB6.Format(tmp1 * DOPPLER + rx_hosei_freq, "####.00000")  ''UPLINK補正（計算）                           '表示
        recive_freq = tmp1 * DOPPLER + rx_hosei_freq    ''最終UPLINK送信周波数　（実機）  
        tmp2 = tmp1 + base_freq         ''UPLINK　（実機）
        Label10.Text = VB6.Format(Str(tmp2), "####.00000")               '表示(受信)
        Label1.Text = VB6.Format(tmp2 / DOPPLER + tx_hosei_freq, "####.00000")                           '表示
        extrn.Text12.Text = VB6.Format(tmp2 / DOPPLER + tx_hosei_freq, "####.00000")
        send_freq = tmp2 / DOPPLER + tx_hosei_freq
    End Sub
    ''' <summary>
    ''' Inverse of tx_hannten: uplink = (base_freq - downlink / DOPPLER) / DOPPLER, plus
    ''' tx_hosei_freq. Example with DOPPLER 1, base_freq 580.900 and a downlink of 145.890: the
    ''' uplink is 435.010. Unlike rx_hi_hannten, it keeps the tuned downlink in rx_basetmp.
    ''' </summary>
    Private Sub rx_hannten()


        rx_basetmp = Val(rx_base) + rx_freq '周波数を加算（無線機）
        Label2.Text = VB6.Format(Str(rx_basetmp + rx_hosei_freq), "####.00000") ''UPLINK補正（計算）                           '表示
        extrn.Text13.Text = VB6.Format(Str(rx_basetmp + rx_hosei_freq), "####.00000") ''UPLINK補正（計算）     
        recive_freq = rx_basetmp + rx_hosei_freq    ''最終UPLINK送信周波数　（実機）  
        Dim tmp1 As Double
        Dim tmp2 As Double
        tmp1 = rx_basetmp / DOPPLER
        Label12.Text = VB6.Format(Str(tmp1), "####.00000")           '表示(受信)
        ' The uplink is derived from tmp1, which leaves out rx_hosei_freq, so that offset changes
        ' only the displayed and sent downlink.
        tmp2 = base_freq - tmp1
        Label10.Text = VB6.Format(Str(tmp2), "####.00000")      '表示（受信）が抜けている
        Label1.Text = VB6.Format(Str(tmp2 / DOPPLER + tx_hosei_freq), "####.00000") 'ダウンリンク周波数をユーザーに表示せるために、ドップラー補正を戻す
        extrn.Text12.Text = VB6.Format(Str(tmp2 / DOPPLER + tx_hosei_freq), "####.00000")
        send_freq = tmp2 / DOPPLER + tx_hosei_freq    '表示した周波数に補正を加算　（実機の設定値）

    End Sub


End Class
