' Shared helpers for the main forms: satellite details and launch programs are read from
' zenteto.ini beside the executable, and display switches are written back to it at shutdown.
' SAT_INFO_GET fills SAT_INFO_E with raw colon-separated entries, then SAT_INFO_EDIT turns each
' into readable text in SAT_INFO_DISP. draw_line and Locate both draw through the shared myPrn2
' printer on a character grid, so myPrn2 must be assigned before either is called. AutoGraphics
' supplies the drawing surface that pic_plus uses to overlay one picture box image on another.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module Module1

        ''' <summary>
        ''' Win32 colour-table entry, with fields in blue, green, red, reserved byte order.
        ''' </summary>
        Public Structure RGBQUAD
            Dim rgbBlue As Byte
            Dim rgbGreen As Byte
            Dim rgbRed As Byte
            Dim rgbReserved As Byte
        End Structure
        ''' <summary>
        ''' Same field order and sizes as the Win32 bitmap info header.
        ''' </summary>
        Public Structure BITMAPINFOHEADER
            Dim biSize As Integer
            Dim biWidth As Integer
            Dim biHeight As Integer
            Dim biPlanes As Short
            Dim biBitCount As Short
            Dim biCompression As Integer
            Dim biSizeImage As Integer
            Dim biXPelsPerMeter As Integer
            Dim biYPelsPerMeter As Integer
            Dim biClrUsed As Integer
            Dim biClrImportant As Integer
        End Structure
        Public Structure BITMAPINFO
            Dim bmiHeader As BITMAPINFOHEADER
            ''' <summary>
            ''' VBFixedArray(1) means an upper bound of 1, so two entries, but the array is only
            ''' allocated when Initialize is called.
            ''' </summary>
            <VBFixedArray(1)> Dim bmiColors() As RGBQUAD
            Public Sub Initialize()
                ReDim bmiColors(1)
            End Sub
        End Structure

        Public Structure RECT
            Dim Left_Renamed As Integer
            Dim Top As Integer
            Dim Right_Renamed As Integer
            Dim Bottom As Integer
        End Structure
    Public Sub SAT_INFO_GET()
        ' Each label's text is the key looked up in the SAT-INFO section; GetINIValue returns
        ' "ERROR" for a missing entry, which leaves that display slot blank instead of being
        ' parsed.
        SAT_INFO_E(0) = GetINIValue(Form12.Label1.Text, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If SAT_INFO_E(0) = "ERROR" Then
            SAT_INFO_DISP(0) = ""
        Else
            Call SAT_INFO_EDIT(0)
        End If
        SAT_INFO_E(1) = GetINIValue(Form12.Label2.Text, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If SAT_INFO_E(1) = "ERROR" Then
            SAT_INFO_DISP(1) = ""
        Else
            Call SAT_INFO_EDIT(1)
        End If
        SAT_INFO_E(2) = GetINIValue(Form12.Label3.Text, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If SAT_INFO_E(2) = "ERROR" Then
            SAT_INFO_DISP(2) = ""
        Else
            Call SAT_INFO_EDIT(2)
        End If
        SAT_INFO_E(3) = GetINIValue(Form12.Label4.Text, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If SAT_INFO_E(3) = "ERROR" Then
            SAT_INFO_DISP(3) = ""
        Else
            Call SAT_INFO_EDIT(3)
        End If
        SAT_INFO_E(4) = GetINIValue(Form12.Label5.Text, "SAT-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If SAT_INFO_E(4) = "ERROR" Then
            SAT_INFO_DISP(4) = ""
        Else
            Call SAT_INFO_EDIT(4)
        End If
    End Sub
    ''' <summary>
    ''' Fields are cut off the front of SAT_INFO_E one colon at a time, so the raw entry is used up
    ''' by the end. Tracing "A:B:C:D:E:F:" shows A as beacon, B as uplink, D as downlink and F as
    ''' comment, while C and E are dropped by the bare cuts.
    ''' </summary>
    Private Sub SAT_INFO_EDIT(ByRef inx As Short)

        SAT_INFO_DISP(inx) = ""
        ' InStr of 1 means the field is empty and 0 means no colon is left; either way nothing is
        ' appended for this label.
        If InStr(SAT_INFO_E(inx), ":") <= 1 Then

        Else
            SAT_INFO_DISP(inx) = SAT_INFO_DISP(inx) & "ビーコン周波数：" & Mid(SAT_INFO_E(inx), 1, InStr(SAT_INFO_E(inx), ":") - 1)
        End If
        ' With no colon left, InStr gives 0 and Mid from position 1 returns the whole string, so
        ' later steps see the same remainder.
        SAT_INFO_E(inx) = Mid(SAT_INFO_E(inx), (InStr(SAT_INFO_E(inx), ":") + 1))

        If InStr(SAT_INFO_E(inx), ":") <= 1 Then

        Else
            ' Only the uplink and later parts start with the Japanese comma, so the text reads
            ' correctly only when the beacon part was present.
            SAT_INFO_DISP(inx) = SAT_INFO_DISP(inx) & "、アップリンク周波数：" & Mid(SAT_INFO_E(inx), 1, InStr(SAT_INFO_E(inx), ":") - 1)
        End If
        SAT_INFO_E(inx) = Mid(SAT_INFO_E(inx), (InStr(SAT_INFO_E(inx), ":") + 1))

        SAT_INFO_E(inx) = Mid(SAT_INFO_E(inx), (InStr(SAT_INFO_E(inx), ":") + 1))
        If InStr(SAT_INFO_E(inx), ":") <= 1 Then

        Else
            SAT_INFO_DISP(inx) = SAT_INFO_DISP(inx) & "、ダウンリンク周波数：" & Mid(SAT_INFO_E(inx), 1, InStr(SAT_INFO_E(inx), ":") - 1)
        End If
        SAT_INFO_E(inx) = Mid(SAT_INFO_E(inx), (InStr(SAT_INFO_E(inx), ":") + 1))

        SAT_INFO_E(inx) = Mid(SAT_INFO_E(inx), (InStr(SAT_INFO_E(inx), ":") + 1))
        If InStr(SAT_INFO_E(inx), ":") <= 1 Then

        Else
            SAT_INFO_DISP(inx) = SAT_INFO_DISP(inx) & "、コメント：" & Mid(SAT_INFO_E(inx), 1, InStr(SAT_INFO_E(inx), ":") - 1)
        End If
        SAT_INFO_E(inx) = Mid(SAT_INFO_E(inx), (InStr(SAT_INFO_E(inx), ":") + 1))
    End Sub
	Public Sub final_proc()
        Dim ret As Integer

    StopSound(SoundFileName)
		' Called once at shutdown, after the sound stops and before settings are written.
		ret = WinHelpByStr(Form1.Handle.ToInt32, "VBdeIE.hlp", 2, "")

        ' Str puts a leading space before non-negative numbers, so the stored values carry that
        ' space.
        SUNDISP = Str(sun_hyouji_sw)
        MOONDISP = Str(moon_hyouji_sw)
        KASEIDISP = Str(kasei_hyouji_sw)
        KISEKI_DISP = Str(kiseki_hyouji_sw)
        JIKAN_DISP = Str(jikan_hyouji_sw)
        BLINK_DISP = Str(blink_hyouji_sw)
        ALAT_ALON = Str(alon_hyouji_sw)
        ' Stored as table index, colon, then the selected satellite name.
        EISEI_SET = Str(EISEI_TBL_INX) & ":" & SEL_EISEI
        ' Map name, longitude, latitude and auto switch are joined with commas into a single
        ' value.
        LOCAL_MAP = LOCAL_MAP_NAME & "," & LOCAL_KEIDO & "," & LOCAL_IDO & "," & Str(local_map_auto_sw)
        SetINIValue(EISEI_SET, "SELECT", "SATELITE", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(SUNDISP, "DISP", "SUN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(MOONDISP, "DISP", "MOON", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(KASEIDISP, "DISP", "KASEI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(KISEKI_DISP, "DISP", "KISEKI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(JIKAN_DISP, "DISP", "JIKAN", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(BLINK_DISP, "EISEI_BLINK", "BLINK", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(ALAT_ALON, "DISP", "ALAT/ALON", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(LOCAL_MAP, "LOCAL_MAP", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(NTP_AUTO, "NTP_AUTO", "NTP_TIME", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(unyou_oscar_amsat_sw, "OSCAR_AMSAT_URL", "UNYOU", My.Application.Info.DirectoryPath & "\zenteto.ini")

        SetINIValue(VER_ON_OFF, "VER_ON_OFF", "VERSION", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(gamen_no, "GAMEN_NO", "SYOKI_GAMEN", My.Application.Info.DirectoryPath & "\zenteto.ini")
	End Sub
	Public Sub LOG_write(ByRef rec2 As String)
        ' Logging runs only when DEBUG_FLG is set to something other than "0" or empty.
        If DEBUG_FLG = "0" Or DEBUG_FLG = "" Then
            Exit Sub
        End If
        On Error GoTo LOGFILE_OPEN1_FALSE
        Dim logflg As Short
		logflg = FreeFile 
        ' The relative name puts the log in the current working directory, not the program folder;
        ' Append mode adds each record as a new line.
        FileOpen(logflg, "TESTlogtmp.LOG", OpenMode.Append, OpenAccess.Default, OpenShare.Default, 32000) 
		PrintLine(logflg, rec2)
        FileClose(logflg)
        Exit Sub
' Any failure to open or write the log only shows a message; the caller is not told.
LOGFILE_OPEN1_FALSE: 
        MsgBox("TESTlogtmp.LOGファイルがオープンできません")
    End Sub

    Public myPrn2 As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer

    ''' <summary>
    ''' Positions are grid cells: ScaleMode 1 is twips, a column is 120 twips and a row is 240. From
    ''' row 5, column 10 the line starts at (1200, 1200). A thickness of 0 draws nothing.
    ''' </summary>
    Public Sub draw_line(ByRef s_gyou As Single, ByRef s_col As Single, ByRef e_gyou As Single, ByRef e_col As Single, ByRef line_t As Short)
        Dim screenX As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer = myPrn2
		If line_t = 0 Then
            Exit Sub
        End If
        screenX.ScaleMode = 1
        ' DrawStyle 2 gives a dotted line.
        screenX.DrawStyle = 2
        screenX.DrawWidth = line_t
        screenX.Line((s_col * 120), (s_gyou * 240), (e_col * 120), (e_gyou * 240), -1, False, False)
    End Sub

    ''' <summary>
    ''' Uses the same 120 by 240 twip grid as draw_line. A point size of zero or less prints
    ''' nothing.
    ''' </summary>
    Public Sub Locate(ByRef X As Single, ByRef Y As Single, ByRef myStr As String, ByRef point As Short)
        Dim screenX As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer = myPrn2

        If point <= 0 Then
            Exit Sub
        End If

        ' The font size is set before the position, so it stays in effect for later prints on
        ' myPrn2.
        screenX.FontSize = point

        With screenX
            .ScaleMode = 1
            .CurrentX = X * 120
            .CurrentY = Y * 240
        End With

        screenX.Print(myStr)
    End Sub

    Public Sub prog_start_proc()
        ' The entry is "program,parameters"; it is split at the first comma, and only the program
        ' part is passed to Shell.
        SAT_PROGRAM1 = GetINIValue(SEL_EISEI, "SAT-PROGRAM1", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If SAT_PROGRAM1 = "ERROR" Then
            SAT_PROGRAM1 = ""
        End If
        If SAT_PROGRAM1 = "" Then
            SAT_PROG1 = ""
            SAT_PARA1 = ""
        Else
            SAT_PROG1 = Mid(SAT_PROGRAM1, 1, InStr(SAT_PROGRAM1, ",") - 1)
            SAT_PARA1 = Mid(SAT_PROGRAM1, (InStr(SAT_PROGRAM1, ",") + 1))
        End If
        ' A failed first launch shows its message and exits, so the second program is not tried.
        On Error GoTo SAT_PROG1_FALSE

        If SAT_PROG1 <> "" Then
            ' Style 1 opens the program in a normal, focused window.
            Shell(SAT_PROG1, 1)
        End If


        SAT_PROGRAM2 = GetINIValue(SEL_EISEI, "SAT-PROGRAM2", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If SAT_PROGRAM2 = "ERROR" Then
            SAT_PROGRAM2 = ""
        End If
        If SAT_PROGRAM2 = "" Then
            SAT_PROG2 = ""
            SAT_PARA2 = ""
        Else
            SAT_PROG2 = Mid(SAT_PROGRAM2, 1, InStr(SAT_PROGRAM2, ",") - 1)
            SAT_PARA2 = Mid(SAT_PROGRAM2, (InStr(SAT_PROGRAM2, ",") + 1))
        End If
        ' From here, failures are reported with the second program's name.
        On Error GoTo SAT_PROG2_FALSE

        If SAT_PROG2 <> "" Then
            Shell(SAT_PROG2, 1)
        End If

        Exit Sub
SAT_PROG1_FALSE:
        MsgBox(SAT_PROG1 & " プログラムがインストールされていません。 プログラムをダウンロードし同じホルダーにインストールしてください｡ ")
        Exit Sub
SAT_PROG2_FALSE:
        MsgBox(SAT_PROG2 & " プログラムがインストールされていません。 プログラムをダウンロードし同じホルダーにインストールしてください｡ ")
    End Sub

	''' <summary>
	''' Gives a picture box a bitmap the size of its client area the first time, so drawing lasts in
	''' its Image. The caller owns the returned Graphics and must dispose it.
	''' </summary>
	Public Function AutoGraphics(ByVal picSource As System.Windows.Forms.PictureBox) As System.Drawing.Graphics
		If picSource.Image Is Nothing Then
            picSource.Image = New System.Drawing.Bitmap(picSource.ClientRectangle.Width, picSource.ClientRectangle.Height)
        End If
		AutoGraphics = System.Drawing.Graphics.FromImage(picSource.Image)
    End Function
    ''' <summary>
    ''' img_x and img_y are the centre point: half the image size is subtracted, so a 40 by 20 image
    ''' at (100, 50) is drawn from (80, 40) at its natural size.
    ''' </summary>
    Public Sub pic_plus(picsource As System.Windows.Forms.PictureBox, picbase As System.Windows.Forms.PictureBox, img_x As Single, img_y As Single)
        Dim img As Image
        Dim g As Graphics
        img = picsource.Image
        g = AutoGraphics(picbase)
        Dim imageAttribute As New Imaging.ImageAttributes
        Dim Wscale As Single
        Dim Hscale As Single
        ' Pure black pixels in the source are treated as transparent, so the base image shows
        ' through them.
        imageAttribute.SetColorKey(Color.Black, Color.Black)
        Try
            Wscale = img.Width
            Hscale = img.Height
            img_x = img_x - img.Width / 2
            img_y = img_y - img.Height / 2
            g.DrawImage(img, New Rectangle(img_x, img_y, Wscale, Hscale), 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, imageAttribute)
        Catch ex As Exception
        Finally
            ' Both the Graphics from AutoGraphics and the attributes are disposed whether or not
            ' drawing succeeded.
            g.Dispose()
            imageAttribute.Dispose()
        End Try
    End Sub

End Module
