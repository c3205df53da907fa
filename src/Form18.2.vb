' Parses a colon-separated record held in SAT_INFO into beacon, uplink and downlink base values,
' modes, a hannten mode flag, slider offsets and a converter correction. It shows these in labels,
' red/white shape indicators and the extrn text boxes. sat_info_ini must run first, because the
' scroll handlers and the sat_info_set_tx/sat_info_set_rx paths read the fields it fills (tx_base,
' rx_base_ini, tx_base_ini, hannten, base_freq, the keisiki strings). The tx path adds the uplink
' offset, scales by DOPPLER and derives a downlink value from base_freq. Two picture boxes are
' drawn as 32-cell bar meters from status values.
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form18
    Inherits System.Windows.Forms.Form

    Public WithEvents Picture2 As System.Windows.Forms.PictureBox
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents HScroll2 As System.Windows.Forms.HScrollBar
    Public WithEvents HScroll1 As System.Windows.Forms.HScrollBar
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Check2 As System.Windows.Forms.CheckBox
    Public WithEvents Check3 As System.Windows.Forms.CheckBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Shape13 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents Shape12 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents Shape11 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents Shape10 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents Shape9 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents Shape8 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents Shape7 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents Shape6 As Microsoft.VisualBasic.PowerPacks.RectangleShape

    Dim tx_freq As Double
    Dim beacon As String
    ''' <summary>
    ''' Offsets in the units of the stored frequencies, set from the sliders by the HScroll handlers
    ''' and added to send_freq and recive_freq.
    ''' </summary>
    Dim rx_hosei_freq As Double
    Dim tx_hosei_freq As Double
    Dim rx_base As String
    Dim tx_base As String
    Dim rx_base_ini As String
    Dim tx_base_ini As String
    Dim tx_basetmp As Double
    ''' <summary>
    ''' Selects how base_freq is formed: "1" sums the two base values, "2" takes uplink minus
    ''' downlink, and anything else keeps a single base.
    ''' </summary>
    Dim hannten As String
    ''' <summary>
    ''' Reference sum or difference that tx_hi_hannten and tx_hannten subtract against to derive the
    ''' downlink figure from the uplink.
    ''' </summary>
    Dim base_freq As Double
    Dim RX_STATUS() As Byte
    Dim TX_STATUS() As Byte
    Dim send_freq As Double
    Dim recive_freq As Double
    Dim tx_keisiki As String
    Dim rx_keisiki As String
    Dim SV_TX_KEISIKI As String
    Dim SV_RX_KEISIKI As String

    Dim rx_sum As Double
    Dim tx_sum As Double
    Dim rdata() As Byte
    ''' <summary>
    ''' Maps a status byte to the mode code string used elsewhere in this form ("1" to "4"). Any
    ''' byte not listed leaves tx_keisiki unchanged.
    ''' </summary>
    Private Sub tx_keisiki_get(ByRef rdata As Byte)

        Select Case rdata
            Case 0
                tx_keisiki = "2"
            Case 1
                tx_keisiki = "1"
            Case 83
                tx_keisiki = "3"
            Case 93
                tx_keisiki = "4"
        End Select
    End Sub

    ''' <summary>
    ''' Fills a lime bar proportional to the numeric text, then overlays 31 dividers so the box
    ''' reads as 32 cells.
    ''' </summary>
    Private Sub signal_string_set(ByRef RX_STATUS As String)
        Dim G As Graphics
        Dim i As Short
        Dim X As Integer
        Dim dougen As Byte
        Me.Picture1.Image = Nothing   ' Clears first.
        G = AutoGraphics(Me.Picture1)  ' Instantiates graphics object.
        Try
            ' Example: "200" gives 18.75, which rounds to 19 when converted to Byte. Negative
            ' text, or text over about 2730, fails that conversion.
            dougen = Val(RX_STATUS) / 10.666666666666666
            ' Width / 32 is floating division and the product is rounded into the Integer, so
            ' width 320 and 19 cells gives X = 190.
            X = Me.Picture1.Width / 32 * dougen
            Using B As New SolidBrush(Color.Lime)
                G.FillRectangle(B, 0, 0, X, Me.Picture1.Height)
            End Using


            Using p As New Pen(Color.Black, 1)
                For i = 1 To 31
                    X = Me.Picture1.Width / 32 * i
                    G.DrawLine(p, X, 0, X, Me.Picture1.Height)
                Next
            End Using
        Finally
            If Not (G Is Nothing) Then G.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Bit 7 of the status byte switches the meter to an empty grid. Otherwise the low five bits
    ''' (0–31) set how many of the 32 cells are filled red.
    ''' </summary>
    Private Sub power_string_set(ByRef TX_STATUS As Byte)
        Dim G As Graphics
        Dim i As Short
        Dim X As Integer
        Dim dougen As Byte

        Me.Picture2.Image = Nothing   ' Clears first.
        G = AutoGraphics(Me.Picture2)  ' Instantiates graphics object.
        Try

            Using p As New Pen(Color.Black, 1)
                ' Example: &H8A has bit 7 set, so only the grid is drawn. Exit Sub still runs the
                ' Using and Finally blocks, so the pen and G are disposed.
                If (TX_STATUS And &H80) = &H80 Then
                    For i = 1 To 31
                        X = Me.Picture2.Width / 32 * i
                        G.DrawLine(p, X, 0, X, Me.Picture2.Height)
                    Next
                    Exit Sub
                End If
            End Using

            ' Masking with &H1F keeps the value within 0–31, so the bar never exceeds the width.
            ' &H0A fills 10 cells.
            dougen = TX_STATUS And &H1F
            X = Me.Picture2.Width / 32 * dougen
            Using B As New SolidBrush(Color.Red)
                G.FillRectangle(B, 0, 0, X, Me.Picture2.Height)
            End Using

            Using p As New Pen(Color.Black, 1)
                For i = 1 To 31
                    X = Me.Picture2.Width / 32 * i
                    G.DrawLine(p, X, 0, X, Me.Picture2.Height)
                Next
            End Using
        Finally
            If Not (G Is Nothing) Then G.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Turns the uplink slider position into tx_hosei_freq and shows the offset. Check2 decides
    ''' whether the offset is applied, but the label still shows the slider value when it is not.
    ''' </summary>
    Private Sub HScroll1_Change(ByVal newScrollValue As Integer)

        Dim hosei_freq As Double
        Dim hosei As Double
        hosei = newScrollValue
        If Check2.CheckState = CheckState.Checked Then
            hosei_freq = newScrollValue
        Else
            hosei_freq = 0
        End If

        ' Mode "4" treats each step as 1 KHZ (1/1000). Other modes show 50 HZ per step and use
        ' 1/20000. Example: slider 20 gives 0.001 and the label "1000".
        If tx_keisiki = "4" Then
            tx_hosei_freq = hosei_freq / 1000
            Me.Label29.Text = VB6.Format(hosei, "#####0")
            Me.Label31.Text = "KHZ"

        Else
            tx_hosei_freq = hosei_freq / 20000
            Me.Label29.Text = VB6.Format(hosei * 50, "#####0")
            Me.Label31.Text = "HZ"


        End If

        ' Recomputes base_freq here with its own mapping: "0" keeps the uplink base, "1" sums, and
        ' any other value takes uplink minus downlink.
        Select Case hannten
            Case "0"
                base_freq = Val(tx_base_ini)

            Case "1"
                base_freq = Val(rx_base_ini) + Val(tx_base_ini)

            Case Else
                base_freq = Val(tx_base_ini) - Val(rx_base_ini)
        End Select

        ' Pauses half a second after each change through WaitTimer.
        Dim waittime As Single = 1 / 2
        Call WaitTimer(waittime)


    End Sub

    ''' <summary>
    ''' Downlink counterpart of HScroll1_Change, driven by Check3. When Check1 is checked it also
    ''' subtracts CONVERTER_HOSEI from rx_hosei_freq.
    ''' </summary>
    Private Sub HScroll2_Change(ByVal newScrollValue As Integer)

        Dim hosei_freq As Double
        Dim hosei As Double
        hosei = newScrollValue
        If Check3.CheckState = CheckState.Checked Then
            hosei_freq = newScrollValue
        Else
            hosei_freq = 0
        End If

        If rx_keisiki = "4" Then
            rx_hosei_freq = hosei_freq / 1000
            If Check1.CheckState = CheckState.Checked Then
                ' CONVERTER_HOSEI is read at the moment of the call. During sat_info_ini this
                ' handler runs before the new correction is parsed, so it sees the previous value.
                rx_hosei_freq = rx_hosei_freq - CONVERTER_HOSEI
            End If
            Me.Label27.Text = VB6.Format(hosei, "#####0")
            Me.Label30.Text = "KHZ"

        Else
            rx_hosei_freq = hosei_freq / 20000
            If Check1.CheckState = CheckState.Checked Then
                rx_hosei_freq = rx_hosei_freq - CONVERTER_HOSEI
            End If
            ' Same scale as the uplink side: one step equals 50 HZ and 1/20000 in frequency units.
            Me.Label27.Text = VB6.Format(hosei * 50, "####0")
            Me.Label30.Text = "HZ"


        End If

        Select Case hannten
            Case "0"
                base_freq = Val(rx_base_ini)

            Case "1"
                base_freq = Val(rx_base_ini) + Val(tx_base_ini)

            Case Else
                base_freq = Val(tx_base_ini) - Val(rx_base_ini)
        End Select

        Dim waittime As Single = 1 / 2
        Call WaitTimer(waittime)

    End Sub

    ''' <summary>
    ''' Consumes SAT_INFO field by field, cutting through each ':' as it goes. Field order: beacon,
    ''' uplink base, uplink mode, downlink base, downlink mode, one skipped field, hannten, one
    ''' skipped field, "tx,rx" slider offsets, converter correction.
    ''' </summary>
    Private Sub sat_info_ini()
        Dim hosei As String
        Dim tx_suf As String
        Dim rx_suf As String

        'beacon
        If InStr(SAT_INFO, ":") <= 1 Then
            beacon = "0"
        Else
            beacon = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
        ' sat_becon receives the unformatted product, and the label is then replaced by the
        ' five-decimal form.
        Me.Label8.Text = Val(beacon) * DOPPLER
        sat_becon = Me.Label8.Text

        Me.Label8.Text = VB6.Format(Val(beacon) * DOPPLER, "####.00000")
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        'uplink base
        If InStr(SAT_INFO, ":") <= 1 Then
            tx_base_ini = "0"
            tx_base = "0"
        Else
            tx_base_ini = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
            tx_base = tx_base_ini

            tx_sum = Val(tx_base)
        End If
        Me.Label1.Text = tx_base_ini
        uplink = Me.Label1.Text

        extrn.Text12.Text = tx_base_ini
        ' This uses implicit String-to-Double conversion rather than Val, so the field must be
        ' numeric text. The default "0" also passes.
        send_freq = tx_base_ini

        Me.Label10.Text = Val(tx_base_ini) * DOPPLER
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        'tx_keisiki (SSBなど）
        If InStr(SAT_INFO, ":") <= 1 Then
            tx_keisiki = "2"
        Else
            tx_keisiki = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
        tx_suf = tx_keisiki
        ' Codes "1"–"4" light exactly one of Shape6–Shape9 red and set up_type. Any other code
        ' leaves the shapes and up_type as they were.
        Select Case tx_suf
            Case "1"
                Shape6.BackColor = System.Drawing.Color.Red
                Shape7.BackColor = System.Drawing.Color.White
                Shape8.BackColor = System.Drawing.Color.White
                Shape9.BackColor = System.Drawing.Color.White
                up_type = "USB"
            Case "2"
                Shape6.BackColor = System.Drawing.Color.White
                Shape7.BackColor = System.Drawing.Color.Red
                Shape8.BackColor = System.Drawing.Color.White
                Shape9.BackColor = System.Drawing.Color.White
                up_type = "LSB"

            Case "3"
                Shape6.BackColor = System.Drawing.Color.White
                Shape7.BackColor = System.Drawing.Color.White
                Shape8.BackColor = System.Drawing.Color.Red
                Shape9.BackColor = System.Drawing.Color.White
                up_type = "CW"
            Case "4"
                Shape6.BackColor = System.Drawing.Color.White
                Shape7.BackColor = System.Drawing.Color.White
                Shape8.BackColor = System.Drawing.Color.White
                Shape9.BackColor = System.Drawing.Color.Red
                up_type = "FM"
            Case Else

        End Select
        extrn.Text15.Text = up_type
        SV_TX_KEISIKI = ""

        'DownLink base
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        If InStr(SAT_INFO, ":") <= 1 Then
            rx_base_ini = "0"
            rx_base = "0"
        Else
            rx_base_ini = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
            rx_base = rx_base_ini

            rx_sum = Val(rx_base)

        End If
        Me.Label2.Text = rx_base_ini
        downlink = Me.Label2.Text
        extrn.Text13.Text = rx_base_ini
        recive_freq = rx_base_ini

        Me.Label12.Text = Val(rx_base_ini) * DOPPLER

        '復調方式
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        If InStr(SAT_INFO, ":") <= 1 Then
            rx_keisiki = "1"
        Else
            rx_keisiki = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
        rx_suf = rx_keisiki
        ' Same indicator scheme for the downlink, using Shape10–Shape13 and dwn_type.
        Select Case rx_suf
            Case "1"
                Shape10.BackColor = System.Drawing.Color.Red
                Shape11.BackColor = System.Drawing.Color.White
                Shape12.BackColor = System.Drawing.Color.White
                Shape13.BackColor = System.Drawing.Color.White
                dwn_type = "USB"
            Case "2"
                Shape10.BackColor = System.Drawing.Color.White
                Shape11.BackColor = System.Drawing.Color.Red
                Shape12.BackColor = System.Drawing.Color.White
                Shape13.BackColor = System.Drawing.Color.White
                dwn_type = "LSB"

            Case "3"
                Shape10.BackColor = System.Drawing.Color.White
                Shape11.BackColor = System.Drawing.Color.White
                Shape12.BackColor = System.Drawing.Color.Red
                Shape13.BackColor = System.Drawing.Color.White
                dwn_type = "CW"
            Case "4"
                Shape10.BackColor = System.Drawing.Color.White
                Shape11.BackColor = System.Drawing.Color.White
                Shape12.BackColor = System.Drawing.Color.White
                Shape13.BackColor = System.Drawing.Color.Red
                dwn_type = "FM"
            Case Else
        End Select
        extrn.Text16.Text = dwn_type
        SV_RX_KEISIKI = ""

        ' Drops the downlink-mode field and the following field, so SAT_INFO now begins at the
        ' hannten field.
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        If InStr(SAT_INFO, ":") <= 1 Then
            hannten = "0"
        Else
            hannten = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If

        ' Example: uplink 145.9 and downlink 435.9 with "2" give base_freq −290. With "1" they
        ' give 581.8.
        Select Case hannten
            Case "2"
                Me.Label14.Text = "非反転"
                base_freq = Val(tx_base_ini) - Val(rx_base_ini)
            Case "1"
                Me.Label14.Text = "反転"
                base_freq = Val(rx_base_ini) + Val(tx_base_ini)
            Case Else
                Me.Label14.Text = "固定"
                base_freq = Val(tx_base_ini)
        End Select

        ' If a colon follows, the hannten field and the next field are cut, leaving the "tx,rx"
        ' offsets field at the front. Without one, both sliders and offsets reset to zero.
        If InStr(SAT_INFO, ":") <= 1 Then
            Me.HScroll2.Value = 0
            rx_hosei_freq = 0
            Me.HScroll1.Value = 0
            tx_hosei_freq = 0
        Else
            SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
            SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        End If

        If InStr(SAT_INFO, ":") <= 1 Then
            Me.HScroll2.Value = 0
            rx_hosei_freq = 0
            Me.HScroll1.Value = 0
            tx_hosei_freq = 0
        Else
            hosei = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)

            ' The offsets field must contain a comma. "12,-3" sets HScroll1 to 12 and HScroll2 to
            ' −3, and each value must lie within its bar's Minimum–Maximum range.
            Me.HScroll1.Value = Val(Mid(hosei, 1, InStr(hosei, ",") - 1))
            Me.HScroll2.Value = Val(Mid(hosei, InStr(hosei, ",") + 1))
            ' Setting Value alone does not go through these handlers, so they are called directly
            ' to compute the offsets and labels.
            HScroll1_Change(Me.HScroll1.Value)
            HScroll2_Change(Me.HScroll2.Value)
        End If

        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        If InStr(SAT_INFO, ":") <= 1 Then
            CONVERTER_HOSEI = 0
        Else
            CONVERTER_HOSEI = Val(Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1))
        End If


    End Sub

    ''' <summary>
    ''' Refreshes the beacon display and then recomputes the frequency pair only when hannten is "1"
    ''' or "2". Any other value changes nothing further.
    ''' </summary>
    Private Sub sat_info_set_tx()
        Me.Label8.Text = VB6.Format(Val(beacon) * DOPPLER, "####.00000")
        sat_becon = Val(beacon) * DOPPLER
        Select Case hannten
            Case "2"
                Call tx_hi_hannten()
            Case "1"
                Call tx_hannten()
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' The uplink is tx_base + tx_freq plus the offset. DOPPLER scales the uplink without its
    ''' offset, and subtracting base_freq (uplink − downlink) gives the downlink. Example with
    ''' DOPPLER 1: 145.9 − (−290) = 435.9.
    ''' </summary>
    Private Sub tx_hi_hannten()
        tx_basetmp = Val(tx_base) + tx_freq
        Me.Label1.Text = VB6.Format(tx_basetmp + tx_hosei_freq, "####.00000")
        extrn.Text12.Text = VB6.Format(tx_basetmp + tx_hosei_freq, "####.00000")
        send_freq = tx_basetmp + tx_hosei_freq

        Dim uptmp As Double
        uptmp = tx_basetmp * DOPPLER

        Me.Label10.Text = VB6.Format(uptmp, "####.00000")
        Dim sa As Double
        sa = uptmp - base_freq

        Me.Label12.Text = VB6.Format(Str(sa), "####.00000")
        Me.Label2.Text = VB6.Format(sa * DOPPLER, "####.00000")
        extrn.Text13.Text = VB6.Format(sa * DOPPLER, "####.00000")
        ' The displays show sa * DOPPLER, but recive_freq also includes rx_hosei_freq.
        recive_freq = sa * DOPPLER + rx_hosei_freq

    End Sub

    ''' <summary>
    ''' Mirrored case: the downlink is base_freq (the sum) minus the scaled uplink. Example with
    ''' DOPPLER 1: 581.8 − 435.9 = 145.9.
    ''' </summary>
    Private Sub tx_hannten()
        tx_basetmp = Val(tx_base) + tx_freq
        Me.Label1.Text = VB6.Format(Str(tx_basetmp + tx_hosei_freq), "####.00000")
        ' Str gives full precision with a leading space for positive values, unlike the
        ' five-decimal label.
        extrn.Text12.Text = Str(tx_basetmp + tx_hosei_freq)
        send_freq = tx_basetmp + tx_hosei_freq

        Dim uptmp As Double
        ' Formatting and then converting back to Double rounds uptmp to five decimals before the
        ' subtraction.
        uptmp = VB6.Format(tx_basetmp * DOPPLER, "####.00000")
        Me.Label10.Text = VB6.Format(Str(uptmp), "####.00000")
        Dim sa As Double
        sa = base_freq - uptmp

        Me.Label12.Text = VB6.Format(Str(sa), "####.00000")
        Me.Label2.Text = VB6.Format(sa * DOPPLER, "####.00000")
        extrn.Text13.Text = VB6.Format(sa * DOPPLER, "####.00000")
        recive_freq = sa * DOPPLER + rx_hosei_freq

    End Sub

    ''' <summary>
    ''' Downlink-side counterpart of sat_info_set_tx: it refreshes the beacon and dispatches on
    ''' hannten "2" or "1", doing nothing more for other values.
    ''' </summary>
    Private Sub sat_info_set_rx()
        Me.Label8.Text = VB6.Format(Val(beacon) * DOPPLER, "####.00000")
        sat_becon = Val(beacon) * DOPPLER
        Select Case hannten
            Case "2"
                Call rx_hi_hannten()

            Case "1"
                Call rx_hannten()

            Case Else


        End Select

    End Sub

End Class
