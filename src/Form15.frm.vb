' A form that drives automatic satellite operation. On load it reads the selected satellite's
' settings, window position, radio CAT link, tuning options and CW keyer settings from zenteto.ini
' into shared globals. It then builds the button and label arrays, draws grid lines on two picture
' boxes, colours the panels and switches both transmit and receive to automatic mode. HOSEI_SAVE
' writes the two scroll-bar values back into the satellite's SAT-INFO entry. data_put logs a
' string and sends it as raw bytes to the MSComm1 serial port.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form15
    Inherits System.Windows.Forms.Form

    ' 自動運用時　OPREC-LOG---SEND-MSG-LOG---RECEIVE-MSG-LOG

    Private Sub HOSEI_SAVE()

        Dim hoseistr As String
        Dim WK_STR As String
        Dim WK_POS As Short
        Dim WK_SET_STR As String
        Dim WK_CNT As Short

        ' When the satellite has no entry, a fixed ten-field default is edited instead, so a full
        ' entry is still written.
        hoseistr = GetINIValue(SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If hoseistr = "ERROR" Then
            hoseistr = "0:146:2:436:1::0:,:,:0:"
        End If

        'S:        9779:760:10619:3660,1120:1640;12240:4080,1280:1760:
        WK_STR = hoseistr
        WK_POS = 0
        WK_CNT = 1
        ' Walks past the first seven colons, and WK_POS collects the position of the seventh colon
        ' in the original string. With the default string, the colons fall at 2, 6, 8, 12, 14, 15
        ' and 17, so WK_POS ends at 17 and hoseistr is left as ",:,:0:".
        Do Until WK_CNT > 7
            WK_POS = WK_POS + InStr(hoseistr, ":")
            hoseistr = Mid(hoseistr, InStr(hoseistr, ":") + 1)
            WK_CNT = WK_CNT + 1
        Loop
        ' InStr returns 0 when no field follows and 1 when the eighth field is empty. In both
        ' cases the whole original string gets a "," eighth field, then the scroll values, then a
        ' correction of "0".
        If InStr(hoseistr, ":") <= 1 Then
            WK_SET_STR = WK_STR & ",:"
            WK_SET_STR = WK_SET_STR & Str(HScroll1.Value) & "," & Str(HScroll2.Value) & ":" & "0" & ":"
        Else
            ' For the default string this adds 2, so WK_POS becomes 19. The text kept is
            ' "0:146:2:436:1::0:,:", which runs through the eighth field. The ninth field becomes
            ' the two scroll values and the tenth becomes CONVERTER_HOSEI, and any fields after
            ' that are dropped.
            WK_POS = WK_POS + InStr(hoseistr, ":")
            WK_SET_STR = Mid(WK_STR, 1, WK_POS)
            ' Str puts a leading space before non-negative numbers, so the stored fields look like
            ' " 5, 12".
            WK_SET_STR = WK_SET_STR & Str(HScroll1.Value) & "," & Str(HScroll2.Value) & ":" & Str(CONVERTER_HOSEI) & ":"
        End If

        SetINIValue((WK_SET_STR), SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")

    End Sub

    Private Sub data_put(ByRef put_data As String, ByRef res As String)
        '****************************************************************************
        '*                                                                          *
        '*      機能      :　送信処理                                               *
        '*      機能説明  :　シリアルポートに出力します。　　                       *
        '*                                                                          *
        '****************************************************************************

        Dim Command_msg As String
        Dim msg_leng As Integer
        Dim rescode(127) As Byte
        Dim loop_i As Short


        ' The PUT line is logged before the length check, so even strings too short to send show
        ' up in the log.
        Command_msg = "PUT: " & put_data

        Call LOG_write((Command_msg))


        msg_leng = Len(put_data)
        If msg_leng <= 2 Then
            Exit Sub
        End If
        ' Resizing to the exact length makes Output send exactly one byte per character, with no
        ' padding from the 128-byte declaration.
        ReDim rescode(msg_leng - 1)

        For loop_i = 0 To msg_leng - 1
            ' Each character's Asc code becomes one byte of the output buffer.
            rescode(loop_i) = Asc(Mid(put_data, loop_i + 1, 1))
        Next

        ' The error trap starts here, so it covers only the port write. A failure there is logged
        ' with a fixed message and is not passed on to the caller.
        On Error GoTo ERR_LABEL

        ' When the port is closed the data is dropped without an entry in the error log.
        If MSComm1.PortOpen Then
            MSComm1.Output = rescode
        End If

        Exit Sub

ERR_LABEL:

        Command_msg = "data_put エラー "

        Call LOG_write((Command_msg))


    End Sub
    Public Sub form_Initialize_Renamed()
        DEBUG_FLG = "0"
    End Sub

    ''' <summary>
    ''' Builds the button and label arrays and places the window. It then reads the radio, tuning
    ''' and CW settings from zenteto.ini and starts both transmit and receive in automatic mode.
    ''' </summary>
    Public Sub Form15_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim h As Short
        Dim dX1, dY1, dX2, dY2 As Single
        Dim myPen As System.Drawing.Pen
        Dim myGraphics1 As System.Drawing.Graphics
        Dim myGraphics2 As System.Drawing.Graphics

        myGraphics1 = AutoGraphics(Picture1)
        myGraphics2 = AutoGraphics(Picture2)

        command21(0) = _Command21_0
        command21(1) = _Command21_1
        command21(2) = _Command21_2
        command21(3) = _Command21_3
        command21(4) = _Command21_4
        command21(5) = _Command21_5
        command21(6) = _Command21_6
        command21(7) = _Command21_7
        command21(8) = _Command21_8
        command21(9) = _Command21_9
        For h = 0 To 9
            ' Removing the handler before adding it keeps each button at one Click subscription,
            ' even if Load runs more than once.
            RemoveHandler command21(h).Click, AddressOf Me.Command21_Click
            AddHandler command21(h).Click, AddressOf Me.Command21_Click
        Next

        label40(0) = _Label40_0
        label40(1) = _Label40_1
        label40(2) = _Label40_2
        label40(3) = _Label40_3
        label40(4) = _Label40_4
        label40(5) = _Label40_5
        label40(6) = _Label40_6
        label40(7) = _Label40_7
        label40(8) = _Label40_8
        label40(9) = _Label40_9


        Label4.Text = SEL_EISEI

        unload_sw = 0

        ' If the satellite has no SAT-INFO entry, Form9 is shown and unload_sw is set to 1. Load
        ' then returns before any other setting, mode or array text is set up.
        SAT_INFO = GetINIValue((SEL_EISEI), "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If SAT_INFO = "ERROR" Then
            Form9.Show()
            unload_sw = 1
            Exit Sub
        End If

        F15_TOP_LEFT = GetINIValue("F15_TOP_LEFT", "WIN_POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If F15_TOP_LEFT = "ERROR" Then
            F15_TOP_LEFT = "630:9780"
        End If
        ' The position is stored as "top:left" in twips. For the default "630:9780", the colon is
        ' at 4, so Top comes from "630" and Left from "9780", and both are converted to pixels.
        Me.Top = VB6.TwipsToPixelsY(Val(Mid(F15_TOP_LEFT, 1, InStr(F15_TOP_LEFT, ":") - 1)))
        Me.Left = VB6.TwipsToPixelsX(Val(Mid(F15_TOP_LEFT, InStr(F15_TOP_LEFT, ":") + 1)))

        syori_sw = 2
        f15_syori_sw = 2

        '元の色
        Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label2.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label5.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
        Label1.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)

        Shape20.BackColor = System.Drawing.Color.Red
        Shape21.BackColor = System.Drawing.Color.White

        Call sat_info_ini()

        myPen = New System.Drawing.Pen(System.Drawing.Color.FromArgb(0, 0, 0))

        ' The 31 lines split each picture into 32 equal columns. For a width of 320, they fall at
        ' x = 10, 20, …, 310 and run the full height.
        For h = 1 To 31
            dX1 = Picture1.Width / 32 * h
            dY1 = 0
            dX2 = Picture1.Width / 32 * h
            dY2 = Picture1.Height
            myGraphics1.DrawLine(myPen, dX1, dY1, dX2, dY2)
        Next h


        For h = 1 To 31
            dX1 = Picture2.Width / 32 * h
            dY1 = 0
            dX2 = Picture2.Width / 32 * h
            dY2 = Picture2.Height
            myGraphics2.DrawLine(myPen, dX1, dY1, dX2, dY2)
        Next h


        '最初にAO-51のトーンを送信するかしないの設定を読み込み。
        AO_51_TONE = GetINIValue("AO-51-TONE", "TS2000", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If AO_51_TONE = "ERROR" Then
            AO_51_TONE = "1"
        End If

        '最初に運用画面への周波数ｱﾙｺｰﾙを自動にするかの設定を読み込み。
        FREQ_AUTO_SW = GetINIValue("FREQ_AUTO", "TS2000", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If FREQ_AUTO_SW = "ERROR" Then
            FREQ_AUTO_SW = "0"
        End If

        ' Only "0" selects OFF; any other stored value checks the ON menu item.
        If FREQ_AUTO_SW = "0" Then
            MENU_15_AUTO_OFF.Checked = True
            MENU_15_AUTO_ON.Checked = False

        Else
            MENU_15_AUTO_OFF.Checked = False
            MENU_15_AUTO_ON.Checked = True
        End If

        TS2000CAT = GetINIValue("CAT", "TS2000", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If TS2000CAT = "ERROR" Then
            TS2000CAT = "0:COM3:9600:"
        End If
        ' The CAT string is read by fixed positions. For "0:COM3:9600:", character 1 gives "0",
        ' characters 3–6 give "COM3", and the text from character 8 up to the next colon gives
        ' "9600". A port name longer than four characters is cut to four.
        TS2000CAT_ON = Mid(TS2000CAT, 1, 1)
        TS2000CAT_PORT = Mid(TS2000CAT, 3, 4)
        TS2000CAT_BRT = Mid(TS2000CAT, 8)
        TS2000CAT_BRT = Mid(TS2000CAT_BRT, 1, InStr(TS2000CAT_BRT, ":") - 1)
        ' With Option Strict Off, the string is compared numerically, so "1" enables Command2.
        If TS2000CAT_ON = 1 Then
            Command2.Enabled = True
        Else
            Command2.Enabled = False
        End If

        tx_auto_sw = 1
        Shape15.BackColor = System.Drawing.Color.Red
        Command12.Text = "自動"
        Command14.Enabled = False

        rx_auto_sw = 1
        f15_rx_auto_sw = 1
        Shape14.BackColor = System.Drawing.Color.Red
        Command11.Text = "自動"
        Command13.Enabled = False

        auto_reciev_mode = 0
        f15_auto_reciev_mode = 0

        Command19.Enabled = False
        Command19.BackColor = System.Drawing.SystemColors.Control

        ' In mode 0 only the start frequencies are shown. Modes 1 and 2 show start～end ranges. The
        ' format gives three decimals, so 145.9 shows as "145.900".
        If hannten = 0 Then
            Label32.Text = VB6.Format(SAT_R_STFREQ, "##0.000")
            Label33.Text = VB6.Format(SAT_T_STFREQ, "##0.000")
        ElseIf hannten = 1 Then
            Label32.Text = VB6.Format(SAT_R_STFREQ, "##0.000") & "～" & VB6.Format(SAT_R_EDFREQ, "##0.000")
            Label33.Text = VB6.Format(SAT_T_STFREQ, "##0.000") & "～" & VB6.Format(SAT_T_EDFREQ, "##0.000")
        ElseIf hannten = 2 Then
            Label32.Text = VB6.Format(SAT_R_STFREQ, "##0.000") & "～" & VB6.Format(SAT_R_EDFREQ, "##0.000")
            Label33.Text = VB6.Format(SAT_T_STFREQ, "##0.000") & "～" & VB6.Format(SAT_T_EDFREQ, "##0.000")
        End If

        ch_no = 0

        trace_sw = 0

        Label14.BackColor = System.Drawing.ColorTranslator.FromOle(&HFFFF80)

        ' Runs after the fixed colours above and overrides them for Label14, Label5 and Label1.
        ' Label6 and Label2 stay yellow because GAMEN_COLOR_SET resets them at its end.
        Call GAMEN_COLOR_SET()
        Call gamen_position_set()

        Command20.Enabled = False

        ' Form22's load handler is called directly, with no sender, so that its setup runs as part
        ' of this form's load.
        Form22.Form22_Load(Nothing, New System.EventArgs())

        CW_SPEED = GetINIValue("SPEED", "CW", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If CW_SPEED = "ERROR" Then
            CW_SPEED = "30"
        End If

        Label42.Text = CW_SPEED
        ' The slider is set from the numeric value of the stored speed text, and the label shows
        ' the text unchanged.
        Slider1.Value = Val(CW_SPEED)

        For h = 0 To 9
            ' Keys run from CW_MESSAGE00 to CW_MESSAGE09. A missing message becomes empty, and the
            ' button label shows it in upper case.
            CW_MESSAGE(h) = GetINIValue("CW_MESSAGE" & VB6.Format(h, "00"), "CW", My.Application.Info.DirectoryPath & "\zenteto.ini")
            If CW_MESSAGE(h) = "ERROR" Then
                CW_MESSAGE(h) = ""
            End If
            label40(h).Text = UCase(CW_MESSAGE(h))
        Next

    End Sub

    Private Sub GAMEN_COLOR_SET()

        ' Each RMT_ colour setting is converted with Val to an OLE colour value and applied to one
        ' group of controls: satellite, satellite frequency, beacon, send and receive.
        Shape5.FillColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_COLOR))
        Label9.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_COLOR))
        Label10.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_COLOR))
        Frame5.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_COLOR))
        Label32.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_COLOR))
        Label11.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_COLOR))
        Label12.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_COLOR))
        Label13.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_COLOR))
        Frame6.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_COLOR))
        Label33.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_COLOR))

        Label14.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_FREQ_COLOR))
        Shape17.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SAT_FREQ_COLOR))

        Shape1.FillColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_BECON_COLOR))
        Label8.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_BECON_COLOR))

        Label7.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_BECON_COLOR))
        Label39.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_BECON_COLOR))

        Shape2.FillColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SEND_COLOR))
        Label5.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SEND_COLOR))
        Label1.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SEND_COLOR))
        Label28.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SEND_COLOR))
        Label23.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SEND_COLOR))
        Label29.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SEND_COLOR))
        Label31.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SEND_COLOR))
        Frame1.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SEND_COLOR))
        Frame4.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_SEND_COLOR))

        Shape3.FillColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))
        Label6.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))
        Label2.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))
        Label26.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))
        Label24.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))
        Label30.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))
        Label27.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))
        Frame2.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))
        Frame3.BackColor = System.Drawing.ColorTranslator.FromOle(Val(RMT_RECEIVE_COLOR))

        '元の色
        Label6.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Label2.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))

    End Sub

    Private Sub gamen_position_set()

        ' Window placement is left entirely to gamen_pos_nomal.
        Call gamen_pos_nomal()

    End Sub
End Class
