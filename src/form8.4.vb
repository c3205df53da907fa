' Lets the user view and adjust a satellite's transmit and receive frequencies. sat_info_ini walks
' the colon-separated SAT_INFO string one field at a time, filling the beacon, the base
' frequencies, the modes, the inversion flag (hannten), the saved correction scroll positions and
' CONVERTER_HOSEI into shared variables, labels, indicator shapes and extrn's text boxes. The two
' scroll handlers turn scroll positions into tx_hosei_freq and rx_hosei_freq and recompute
' base_freq. sat_info_set_tx and sat_info_set_rx then use base_freq and hannten to derive one
' link's frequency from the other, so they rely on the modes, bases and corrections that
' sat_info_ini sets.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class form8
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Label29 and Label27 show the scroll offsets and Label31 and Label30 their units; Label8,
	''' Label10, Label12 and Label14 show beacon, derived frequencies and inversion text; Label26
	''' shows the beacon mode.
	''' </summary>
	Public WithEvents Label26 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label31 As System.Windows.Forms.Label
	Public WithEvents Label30 As System.Windows.Forms.Label
	Public WithEvents Label29 As System.Windows.Forms.Label
	Public WithEvents Label27 As System.Windows.Forms.Label

    '衛星情報
    '受信キャリアー周波数
    '送信キャリアー周波数
    'ビーコン
    '受信補正周波数
    '送信補正周波数
    '受信base
    '送信base

    '受信base_ini
    '送信base_ini

    '送信base_calc用
    '反転、非反転、ITUデーターなし
    '2=非反転
    '1=反転

    'base_freq

    '送信周波数ニッチ

    '受信周波数ニッチ

    '変調方式
    '送信変調方式
    '受信変調方式

    '衛星情報
    '受信utilレベル
    '送信

    Private Sub HScroll1_Change(ByVal newScrollValue As Integer)

        Dim tmp1 As Double
        Dim tmp2 As Double
        Dim tmp As Double
        Dim label As Single


        ' tmp always follows the scroll position for display, while tmp2 is zeroed when Check2 is
        ' unchecked, so the label still shows the offset but no correction is applied.
        tmp = newScrollValue

        If Check2.CheckState = 1 Then
            tmp2 = newScrollValue
        Else
            tmp2 = 0

        End If


        ' In FM (mode "4") one step is 1 kHz and /1000 scales it by the same factor as the Hz
        ' case; otherwise one step is 50 Hz, e.g. position 10 shows 500 HZ and gives 10/20000 =
        ' 0.0005.
        If tx_keisiki = "4" Then
            tx_hosei_freq = tmp2 / 1000

            Label29.Text = VB6.Format((tmp), "#####0")
            Label31.Text = "KHZ"
        Else
            tx_hosei_freq = tmp2 / 20000
            Label29.Text = VB6.Format((tmp * 50), "#####0")
            Label31.Text = "HZ"
        End If

        ' hannten "0" uses the transmit base alone, "1" the sum of both bases and any other value
        ' transmit minus receive.
        If hannten = "0" Then
            base_freq = Val(tx_base_ini)
        ElseIf hannten = "1" Then
            base_freq = Val(rx_base_ini) + Val(tx_base_ini)
        Else
            base_freq = Val(tx_base_ini) - Val(rx_base_ini)
        End If

        ' WaitTimer is called with 0.5 after every change.
        label = 0.5
        Call WaitTimer(label)


    End Sub

    Private Sub HScroll2_Change(ByVal newScrollValue As Integer)

        Dim tmp1 As Double
        Dim tmp2 As Double
        Dim tmp As Double
        Dim label As Single

        tmp = newScrollValue

        ' Same scaling as HScroll1_Change, but gated by Check3 and writing the receive correction.
        If Check3.CheckState = 1 Then
            tmp2 = newScrollValue
        Else
            tmp2 = 0

        End If


        If rx_keisiki = "4" Then
            rx_hosei_freq = tmp2 / 1000
            ' With Check1 checked, CONVERTER_HOSEI is subtracted in either mode, e.g. FM position
            ' 5 with CONVERTER_HOSEI 0.002 gives 0.005 - 0.002 = 0.003.
            If Check1.CheckState = 1 Then
                rx_hosei_freq = rx_hosei_freq - CONVERTER_HOSEI
            End If
            Label27.Text = VB6.Format((tmp), "#####0")
            Label30.Text = "KHZ"
        Else
            rx_hosei_freq = tmp2 / 20000
            If Check1.CheckState = 1 Then
                rx_hosei_freq = rx_hosei_freq - CONVERTER_HOSEI
            End If
            Label27.Text = VB6.Format((tmp * 50), "####0")
            Label30.Text = "HZ"
        End If

        ' Unlike HScroll1_Change, hannten "0" here sets base_freq from the receive base.
        If hannten = "0" Then
            base_freq = Val(rx_base_ini)
        ElseIf hannten = "1" Then
            base_freq = Val(rx_base_ini) + Val(tx_base_ini)
        Else
            base_freq = Val(tx_base_ini) - Val(rx_base_ini)
        End If

        label = 0.5
        Call WaitTimer(label)


    End Sub

    Private Sub sat_info_ini()

        Dim kei As String
        Dim klei As String
        Dim klei1 As String
        Dim klei2 As String


        ' Each field is read up to the first colon; if the colon is missing (InStr 0) or first
        ' (empty field), a default is used instead.
        If InStr(SAT_INFO, ":") <= 1 Then
            beacon = "0"
        Else
            beacon = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
        ' sat_becon takes the unformatted product before Label8 is reformatted to five decimals.
        Label8.Text = Val(beacon) * DOPPLER
        sat_becon = Label8.Text
        Label8.Text = VB6.Format((Val(beacon) * DOPPLER), "####.00000")


        ' Drops the field just read. With no colon left, InStr is 0 and Mid from 1 returns the
        ' whole string, so nothing is consumed.
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)


        If InStr(SAT_INFO, ":") <= 1 Then
            tx_base_ini = "0"
            tx_base = "0"
        Else
            tx_base_ini = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
            tx_base = tx_base_ini
            ' tx_sum is only updated when the field is present.
            tx_sum = Val(tx_base)
        End If

        Label1.Text = tx_base_ini
        uplink = Label1.Text
        extrn.Text12.Text = tx_base_ini
        send_freq = tx_base_ini


        Label10.Text = Val(tx_base_ini) * DOPPLER

        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)


        '送信変調方式
        If InStr(SAT_INFO, ":") <= 1 Then
            ' An empty transmit mode field defaults to "2" (LSB).
            tx_keisiki = "2"
        Else
            tx_keisiki = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If

        klei = tx_keisiki

        ' Modes 1–4 light one of Shape6–Shape9 red; any other value leaves the shapes and up_type
        ' as they were.
        If klei = "1" Then
            Shape6.BackColor = System.Drawing.Color.Red
            Shape7.BackColor = System.Drawing.Color.White
            Shape8.BackColor = System.Drawing.Color.White
            Shape9.BackColor = System.Drawing.Color.White
            up_type = "USB"
        ElseIf klei = "2" Then
            Shape6.BackColor = System.Drawing.Color.White
            Shape7.BackColor = System.Drawing.Color.Red
            Shape8.BackColor = System.Drawing.Color.White
            Shape9.BackColor = System.Drawing.Color.White
            up_type = "LSB"
        ElseIf klei = "3" Then
            Shape6.BackColor = System.Drawing.Color.White
            Shape7.BackColor = System.Drawing.Color.White
            Shape8.BackColor = System.Drawing.Color.Red
            Shape9.BackColor = System.Drawing.Color.White
            up_type = "CW"
        ElseIf klei = "4" Then
            Shape6.BackColor = System.Drawing.Color.White
            Shape7.BackColor = System.Drawing.Color.White
            Shape8.BackColor = System.Drawing.Color.White
            Shape9.BackColor = System.Drawing.Color.Red
            up_type = "FM"
        End If
        extrn.Text15.Text = up_type

        SV_TX_KEISIKI = ""
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        '受信base  受信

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
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        '受信変調方式
        If InStr(SAT_INFO, ":") <= 1 Then
            ' An empty receive mode field defaults to "1" (USB).
            rx_keisiki = "1"
        Else
            rx_keisiki = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If

        klei1 = rx_keisiki
        If klei1 = "1" Then
            Shape10.BackColor = System.Drawing.Color.Red
            Shape11.BackColor = System.Drawing.Color.White
            Shape12.BackColor = System.Drawing.Color.White
            Shape13.BackColor = System.Drawing.Color.White
            dwn_type = "USB"
        ElseIf klei1 = "2" Then
            Shape10.BackColor = System.Drawing.Color.White
            Shape11.BackColor = System.Drawing.Color.Red
            Shape12.BackColor = System.Drawing.Color.White
            Shape13.BackColor = System.Drawing.Color.White
            dwn_type = "LSB"
        ElseIf klei1 = "3" Then
            Shape10.BackColor = System.Drawing.Color.White
            Shape11.BackColor = System.Drawing.Color.White
            Shape12.BackColor = System.Drawing.Color.Red
            Shape13.BackColor = System.Drawing.Color.White
            dwn_type = "CW"
        ElseIf klei1 = "4" Then
            Shape10.BackColor = System.Drawing.Color.White
            Shape11.BackColor = System.Drawing.Color.White
            Shape12.BackColor = System.Drawing.Color.White
            Shape13.BackColor = System.Drawing.Color.Red
            dwn_type = "FM"
        End If
        extrn.Text16.Text = dwn_type

        SV_RX_KEISIKI = ""

        ' The first Mid drops the receive mode field and the second drops the field after it,
        ' which is never read.
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        ' hannten is read but left at the front of SAT_INFO; it is removed below.
        If InStr(SAT_INFO, ":") <= 1 Then
            hannten = "0"
        Else
            hannten = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If

        ' Example with transmit base 100 and receive base 40: non-inverting gives 60, inverting
        ' 140, fixed 100.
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


        ' With fields remaining, the two Mid calls drop hannten and the field after it, leaving
        ' the "a,b" scroll field in front.
        If InStr(SAT_INFO, ":") <= 1 Then
            HScroll2.Value = 0
            rx_hosei_freq = 0
            HScroll1.Value = 0
            tx_hosei_freq = 0
        Else
            SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
            SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        End If

        If InStr(SAT_INFO, ":") <= 1 Then
            HScroll2.Value = 0
            rx_hosei_freq = 0
            HScroll1.Value = 0
            tx_hosei_freq = 0
        Else
            ' The field holds two comma-separated positions: the part before the comma goes to
            ' HScroll1 (transmit), the rest to HScroll2 (receive).
            kei = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
            HScroll1.Value = Val(Mid(kei, 1, InStr(kei, ",") - 1))
            HScroll2.Value = Val(Mid(kei, InStr(kei, ",") + 1))
            ' The handlers are called directly so the corrections are recomputed from the restored
            ' positions; tx_keisiki and rx_keisiki are already set, but CONVERTER_HOSEI is read
            ' below, so HScroll2_Change subtracts the value it held before.
            HScroll1_Change(HScroll1.Value)
            HScroll2_Change(HScroll2.Value)
        End If
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        If InStr(SAT_INFO, ":") <= 1 Then
            CONVERTER_HOSEI = 0
        Else
            CONVERTER_HOSEI = Val(Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1))
        End If

        Label26.Text = ""
        ' SAT_BECON_TYPE is not parsed from SAT_INFO here; only values 1–4 set Label26, others
        ' leave it blank.
        Select Case SAT_BECON_TYPE
            Case "1"
                Label26.Text = "USB"
            Case "2"
                Label26.Text = "LSB"
            Case "3"
                Label26.Text = "CW"
            Case "4"
                Label26.Text = "FM"
        End Select
    End Sub

    ''' <summary>
    ''' Refreshes the beacon display and, for an inverting or non-inverting satellite, derives the
    ''' receive side from the transmit side; fixed (hannten "0") does nothing more.
    ''' </summary>
    Private Sub sat_info_set_tx()
        Label8.Text = VB6.Format((Val(beacon) * DOPPLER), "####.00000")
        sat_becon = Val(beacon) * DOPPLER
        If hannten = "2" Then
            Call tx_hi_hannten()
        ElseIf hannten = "1" Then
            Call tx_hannten()
        End If
    End Sub

    Private Sub tx_hi_hannten()
        ' The transmit frequency is the base plus tx_freq; tx_hosei_freq goes into the displayed
        ' and sent value but not into the derivation.
        tx_basetmp = Val(tx_base) + tx_freq
        Label1.Text = VB6.Format(tx_basetmp + tx_hosei_freq, "####.00000")
        extrn.Text12.Text = VB6.Format(tx_basetmp + tx_hosei_freq, "####.00000")
        send_freq = tx_basetmp + tx_hosei_freq

        Dim kei As Double

        kei = tx_basetmp * DOPPLER
        Label10.Text = VB6.Format(kei, "####.00000")
        ' Non-inverting: receive = transmit - base_freq. With DOPPLER 1, transmit 100.01 and
        ' base_freq 60 give 40.01.
        kei = kei - base_freq
        Label12.Text = VB6.Format(Str(kei), "####.00000")

        Label2.Text = VB6.Format((kei * DOPPLER), "####.00000")
        extrn.Text13.Text = VB6.Format((kei * DOPPLER), "####.00000")
        ' Only recive_freq adds rx_hosei_freq; Label2 and Text13 show the uncorrected value.
        recive_freq = (kei * DOPPLER) + rx_hosei_freq

    End Sub

    Private Sub tx_hannten()
        tx_basetmp = Val(tx_base) + tx_freq
        Label1.Text = VB6.Format(Str(tx_basetmp + tx_hosei_freq), "####.00000")
        extrn.Text12.Text = Str(tx_basetmp + tx_hosei_freq)
        send_freq = tx_basetmp + tx_hosei_freq

        Dim kei As Double

        ' Assigning the formatted string to a Double rounds kei to five decimals before the
        ' subtraction below.
        kei = VB6.Format((tx_basetmp * DOPPLER), "####.00000")
        Label10.Text = VB6.Format(Str(kei), "####.00000")

        ' Inverting: receive = base_freq - transmit, so raising the uplink lowers the downlink;
        ' with DOPPLER 1, base_freq 140 and transmit 100.01 give 39.99.
        kei = base_freq - kei
        Label12.Text = VB6.Format(Str(kei), "####.00000")
        Label2.Text = VB6.Format((kei * DOPPLER), "####.00000")
        extrn.Text13.Text = VB6.Format((kei * DOPPLER), "####.00000")
        recive_freq = (kei * DOPPLER) + rx_hosei_freq
    End Sub

    ''' <summary>
    ''' Mirror of sat_info_set_tx, deriving the transmit side from the receive side.
    ''' </summary>
    Private Sub sat_info_set_rx()

        Label8.Text = VB6.Format((Val(beacon) * DOPPLER), "####.00000")
        sat_becon = (Val(beacon) * DOPPLER)
        If hannten = "2" Then
            Call rx_hi_hannten()
        ElseIf hannten = "1" Then
            Call rx_hannten()
        End If

    End Sub

    Private Sub rx_hi_hannten()

        Dim kei1 As Double
        Dim kei As Double

        ' Dividing by DOPPLER here and multiplying below makes Label2 equal to base plus rx_freq
        ' plus rx_hosei_freq.
        kei1 = (Val(rx_base) + rx_freq) / DOPPLER
        Label12.Text = VB6.Format(Str(kei1), "####.00000")
        Label2.Text = VB6.Format((kei1 * DOPPLER) + rx_hosei_freq, "####.00000")
        extrn.Text13.Text = VB6.Format((kei1 * DOPPLER) + rx_hosei_freq, "####.00000")
        recive_freq = (kei1 * DOPPLER) + rx_hosei_freq

        ' Non-inverting in reverse: transmit = receive + base_freq. With DOPPLER 1, receive 40.02
        ' and base_freq 60 give 100.02 before tx_hosei_freq is added.
        kei = kei1 + base_freq
        Label10.Text = VB6.Format(Str(kei), "####.00000")
        Label1.Text = VB6.Format((kei / DOPPLER) + tx_hosei_freq, "####.00000")
        extrn.Text12.Text = VB6.Format((kei / DOPPLER) + tx_hosei_freq, "####.00000")
        send_freq = (kei / DOPPLER) + tx_hosei_freq

    End Sub
End Class
