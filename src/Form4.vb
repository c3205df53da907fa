' Downloads orbital-element text from up to four configured sources and turns each into a local
' element file, with a list box as a running log and INI settings kept for the next start.
' Command1_Click fetches the main source, skips its header while taking an orbit code from it, and
' copies the body into ZENTETO.ELM. About every two hours it also calls NORAD_SET and
' NORAD_NEW_SET, and then ZENTETO_SOLID_SET when URL2_SW is "1". Each writer builds a .tmp file,
' then deletes the old .ELM and renames the .tmp over it. Form4_Load reads settings, and
' Command2_Click saves them and ends the program after a completed update.
Option Strict Off
Option Explicit On
Friend Class Form4
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Shared with the error handlers so their messages can name the source being fetched at the
	''' time.
	''' </summary>
	Dim url As String
	Const INI_file As String = "zenteto.ini"
	Public Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        ' Any failure (network, file, or reading past the end of data_all) jumps to L0, which
        ' closes file 1 and shows a connection message.
        On Error GoTo L0
		Dim data_all() As Byte
		Dim data_count As Double
		Dim data_1line As String
		Dim i As Double
		Dim kensaku As String
		Dim orb_info As String
		Dim kyori As String
		Dim Kyori_check As Double
        Dim temp As Date

        'read data from web
        Inet1.RequestTimeout = 60
        url = KSATELM_URL
        kyori = My.Application.Info.DirectoryPath & "\" & "ZENTETO.tmp"
        orb_info = KSATELM_HDR
        kensaku = "/EX"
        Label3.Text = "軌道要素取得中（ＡＭＳＡＴ．ＯＲＧ）"
        Form17.Label1.Text = "軌道要素の取得開始（インターネット接続中）" & Label3.Text
        ' The whole response arrives as one byte array, and every loop below walks it through the
        ' single cursor i, so each stage resumes where the previous one stopped.
        data_all = Inet1.OpenURL(url, InetCtlsObjects.DataTypeConstants.icByteArray)
        Kyori_check = 0
        ' Header stage: lines are listed but not saved. It stops at the line whose first 8
        ' characters equal KSATELM_HDR, or once more than Val(KSATELM_LINE) lines have passed.
        Do
            data_count = 0
            ' Splits off one line by stopping at LF (byte 10). CR is not removed here, so a CRLF
            ' line keeps its trailing CR. The count caps a line at 257 bytes, after which the next
            ' byte starts a new line.
            Do
                If data_all(i) = 10 Then
                    i = i + 1
                    Exit Do
                End If
                data_1line = data_1line & Chr(data_all(i))
                i = i + 1
                data_count = data_count + 1
            Loop Until data_count > 256
            ' Only the first line is handed to ORBIT_INFO_GET, so the orbit code has to be on line
            ' one of the response.
            If Kyori_check = 0 Then
                ORBIT_INFO_GET(data_1line)
            End If
            If Mid(data_1line, 1, 8) = orb_info Then
                Kyori_check = Kyori_check + 1
                List1.Items.Add(Kyori_check.ToString & " " & data_1line)
                Exit Do
            End If
            Kyori_check = Kyori_check + 1
            List1.Items.Add(Kyori_check.ToString & " " & data_1line)
            data_1line = ""
            ' If the cap is reached first, the label reports the last header line number and
            ' copying still goes on from the current cursor.
            If Kyori_check > Val(KSATELM_LINE) Then
                Label4.Text = "軌道要素のヘッダー部は" & (Kyori_check - 1).ToString & " 行目が最終行です。"
                Exit Do
            End If
        Loop
        ' The one line after the header end is listed but never written to ZENTETO.tmp.
        data_1line = ""
        data_count = 0
        Do
            If data_all(i) = 10 Then
                i = i + 1
                Exit Do
            End If
            data_1line = data_1line & Chr(data_all(i))
            i = i + 1
            data_count = data_count + 1
        Loop Until data_count > 256
        Kyori_check = Kyori_check + 1
        List1.Items.Add(Kyori_check.ToString & " " & data_1line)
        data_1line = ""
        ' The 32000 record length lets PrintLine write the long single lines without wrapping
        ' them.
        FileOpen(1, kyori, OpenMode.Output, , , 32000)
        Kyori_check = 0
        Do
            data_count = 0
            Do
                If data_all(i) = 10 Then
                    i = i + 1
                    Exit Do
                End If
                data_1line = data_1line & Chr(data_all(i))
                i = i + 1
                data_count = data_count + 1
            Loop Until data_count > 256
            ' The body ends at the first line starting with "/EX", or at an empty line. The check
            ' runs before PrintLine, so the terminator itself is not saved.
            If Mid(data_1line, 1, 3) = kensaku Then
                Exit Do
            End If
            If data_1line = kensaku Or data_1line = "" Then
                Exit Do
            End If
            List1.Items.Add(data_1line)
            Kyori_check = Kyori_check + 1
            PrintLine(1, data_1line)
            data_1line = ""
        Loop
        ' data_1line still holds the terminating line here, so the log shows where copying
        ' stopped.
        List1.Items.Add(data_1line)

        ' The file is closed before the rename, because an open output file could not be renamed.
        FileClose(1)
        ' A missing old ZENTETO.ELM is ignored. The handler is restored before the Rename so that
        ' a failed rename still reaches L0.
        On Error Resume Next
        Kill(My.Application.Info.DirectoryPath & "\" & "ZENTETO.ELM")
        On Error GoTo L0
        Rename(My.Application.Info.DirectoryPath & "\" & "ZENTETO.tmp", My.Application.Info.DirectoryPath & "\" & "ZENTETO.ELM")
        'process finish 
        Label3.Text = "軌道要素正常取得（ＡＭＳＡＴ）"
        Form17.Label1.Text = "軌道要素の取得開始（インターネット接続中）" & Label3.Text
         
        ' If KIDOU_YMD does not parse, temp keeps its default (the minimum Date). Adding about two
        ' hours still leaves it in the past, so the extra sources are refreshed.
        If IsDate(KIDOU_YMD) Then temp = CDate(KIDOU_YMD)
        temp = DateAdd(DateInterval.Hour, 2.1, temp)
        ' Throttles the extra downloads: they run only when the last recorded refresh is more than
        ' about two hours old. The new time is saved at once so a restart keeps the throttle.
        If temp < Now Then
            NORAD_SET()
            NORAD_NEW_SET()
            KIDOU_YMD = Now
            SetINIValue(CStr(KIDOU_YMD), "YYMMDD", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\" & INI_file)
        End If
        ' From here on, errors are no longer routed to L0. ZENTETO_SOLID_SET uses its own handlers.
        On Error GoTo 0
        If URL2_SW = "1" Then
            ZENTETO_SOLID_SET()
        End If
        ' alt_sw = 1 tells Command2_Click that fresh elements exist and must be saved, followed by
        ' a restart. Blue marks an update made in this session, against red on load.
        KIDOU_YMD = Now()
        Label2.Text = KIDOU_YMD & "  ORB" & ORBIT_INF
        Label2.ForeColor = System.Drawing.Color.Blue
        alt_sw = 1
        Exit Sub
L0:
        FileClose(1)
        MsgBox("c1-インターネットと接続されていないか、接続先のＵＲＬ:" & url & " が正常稼動していない可能性があります。確認してください")
        Exit Sub
    End Sub
    ''' <summary>
    ''' Copies three-line element sets from URL3 into ZENTETO_NORAD.ELM. It starts at the first line
    ''' containing "ATS" and stops two lines after the first name line containing "CUBESAT". An
    ''' empty URL3 skips the step.
    ''' </summary>
    Private Sub NORAD_SET()
        Dim data_all() As Byte
        Dim data_1line As String = ""
        Dim i As Double
        Dim norad_head As String
        Dim norad_last As String
        Dim kyori As String
        Dim Kyori_check As Double
        Dim norad_end As Double
        Dim Sata As Double
        If URL3 = "" Then
            Exit Sub
        End If
        ' During the search, errors go to L1, which only shows a message and leaves any existing
        ' ZENTETO_NORAD.ELM untouched.
        On Error GoTo L1
        url = URL3
        kyori = My.Application.Info.DirectoryPath & "\" & "ZENTETO_NORAD.tmp"
        norad_head = "ATS"
        norad_last = "CUBESAT"
        i = 0
        'read data from web
        Label3.Text = "軌道要素取得開始（ＮＯＲＡＤ）"
        Form17.Label1.Text = "軌道要素の取得開始（インターネット接続中）" & Label3.Text
        data_all = Inet1.OpenURL(url, InetCtlsObjects.DataTypeConstants.icByteArray)
        'three line
        Kyori_check = 0
        Do
            Sata = 0
            ' Unlike the Command1 splitter, this one drops CR (byte 13) as well as splitting on
            ' LF. Each dropped CR still counts toward the 257-byte cap.
            Do
                If data_all(i) = 10 Then
                    i = i + 1
                    Exit Do
                End If
                If data_all(i) = 13 Then
                    i = i + 1
                Else
                    data_1line = data_1line & Chr(data_all(i))
                    i = i + 1
                End If
                Sata = Sata + 1
            Loop Until Sata > 256
            List1.Items.Add(data_1line)
            ' The first matching line opens the copy. The search gives up after 17 lines without a
            ' match, so the head marker must be among the first 17 lines.
            If InStr(data_1line, norad_head) > 0 Then
                Exit Do
            End If
            Kyori_check = Kyori_check + 1
            data_1line = ""
            If Kyori_check > 16 Then
                MsgBox("軌道要素データ(NORAD)が正常に取得できませんでした。（データNORADの更新はされませんでした）")
                Exit Sub
            End If
        Loop
        ' Each writer uses its own file number (1 to 4), so a handle left open by one method does
        ' not clash with the others.
        FileOpen(2, kyori, OpenMode.Output, , , 32000)
        Kyori_check = 0
        Kyori_check = Kyori_check + 1
        PrintLine(2, data_1line)
        data_1line = ""
        ' After this point, running past the end of data_all or any other error lands in L0. L0
        ' closes the file and publishes whatever was copied, so a source lacking norad_last still
        ' yields a partial file.
        On Error GoTo L0
        Do
            Sata = 0
            Do
                If data_all(i) = 10 Then
                    i = i + 1
                    Exit Do
                End If
                If data_all(i) = 13 Then
                    i = i + 1
                Else
                    data_1line = data_1line & Chr(data_all(i))
                    i = i + 1
                End If
                Sata = Sata + 1
            Loop Until Sata > 256
            List1.Items.Add(data_1line)
            Kyori_check = Kyori_check + 1
            PrintLine(2, data_1line)
            ' The set whose name line contains norad_last is written whole, with its two element lines, before copying stops.
            If InStr(data_1line, norad_last) > 0 Then norad_end = Kyori_check + 2
            If Kyori_check = norad_end Then
                data_1line = ""
                Exit Do
            End If
            data_1line = ""
        Loop
L0:
        FileClose(2)
        ' Cancel releases the Inet1 transfer before the next source is fetched.
        Inet1.Cancel()
        On Error Resume Next
        Kill(My.Application.Info.DirectoryPath & "\" & "ZENTETO_NORAD.ELM")
        ' Errors from the Rename are no longer handled here, so they go up to the caller's active
        ' handler.
        On Error GoTo 0
        Rename(My.Application.Info.DirectoryPath & "\" & "ZENTETO_NORAD.tmp", My.Application.Info.DirectoryPath & "\" & "ZENTETO_NORAD.ELM")
        'process finish 
        Label3.Text = "軌道要素正常取得（NORAD）"
        Form17.Label1.Text = "軌道要素の取得開始（インターネット接続中）" & Label3.Text
        Exit Sub
L1:
        MsgBox("インターネットと接続されていないか、接続先のＵＲＬ:" & url & " が正常稼動していない可能性があります。確認してください")
        Exit Sub
    End Sub
    ''' <summary>
    ''' Same as NORAD_SET but for URL1 into ZENTETO_NORAD_NEW.ELM. It copies from the first line
    ''' containing "INTELSAT" through the set whose name contains "AURA", and an empty URL1 skips
    ''' it.
    ''' </summary>
    Private Sub NORAD_NEW_SET()
        If URL1 = "" Then
            Exit Sub
        End If
        ' Set before the Dim lines, so errors in the marker search report through L1 and leave the
        ' old file in place.
        On Error GoTo L1
        Dim data_all() As Byte
        Dim data_1line As String = ""
        Dim i As Double
        Dim norad_head As String
        Dim norad_last As String
        Dim kyori As String
        Dim Kyori_check As Double
        Dim norad_end As Double
        Dim Sata As Double
        url = URL1
        kyori = My.Application.Info.DirectoryPath & "\" & "ZENTETO_NORAD_NEW.tmp"
        norad_head = "INTELSAT"
        norad_last = "AURA"
        i = 0
        'read data from web
        Label3.Text = "軌道要素取得開始（ＮＯＲＡＤ－ＮＥＷ）"
        Form17.Label1.Text = "軌道要素の取得開始（インターネット接続中）" & Label3.Text
        data_all = Inet1.OpenURL(url, InetCtlsObjects.DataTypeConstants.icByteArray)
        'three line
        Kyori_check = 0
        Do
            Sata = 0
            Do
                If data_all(i) = 10 Then
                    i = i + 1
                    Exit Do
                End If
                If data_all(i) = 13 Then
                    i = i + 1
                Else
                    data_1line = data_1line & Chr(data_all(i))
                    i = i + 1
                End If
                Sata = Sata + 1
            Loop Until Sata > 256
            List1.Items.Add(data_1line)
            If InStr(data_1line, norad_head) > 0 Then
                Exit Do
            End If
            Kyori_check = Kyori_check + 1
            data_1line = ""
            If Kyori_check > 16 Then
                MsgBox("軌道要素データ(NORAD_NEW)が正常に取得できませんでした。（データNORADの更新はされませんでした）")
                Exit Sub
            End If
        Loop
        ' File number 3 keeps this output apart from the ZENTETO_NORAD.tmp handle.
        FileOpen(3, kyori, OpenMode.Output, , , 32000)
        Kyori_check = 0
        Kyori_check = Kyori_check + 1
        PrintLine(3, data_1line)
        data_1line = ""
        On Error GoTo L0
        Do
            Sata = 0
            Do
                If data_all(i) = 10 Then
                    i = i + 1
                    Exit Do
                End If
                If data_all(i) = 13 Then
                    i = i + 1
                Else
                    data_1line = data_1line & Chr(data_all(i))
                    i = i + 1
                End If
                Sata = Sata + 1
            Loop Until Sata > 256
            List1.Items.Add(data_1line)
            Kyori_check = Kyori_check + 1
            PrintLine(3, data_1line)
            ' Same rule as in NORAD_SET: the marked set is finished with its two element lines,
            ' then copying stops.
            If InStr(data_1line, norad_last) > 0 Then norad_end = Kyori_check + 2
            If Kyori_check = norad_end Then
                data_1line = ""
                Exit Do
            End If
            data_1line = ""
        Loop
L0:
        FileClose(3)

        On Error Resume Next
        Kill(My.Application.Info.DirectoryPath & "\" & "ZENTETO_NORAD_NEW.ELM")
        On Error GoTo 0
        Rename(My.Application.Info.DirectoryPath & "\" & "ZENTETO_NORAD_NEW.tmp", My.Application.Info.DirectoryPath & "\" & "ZENTETO_NORAD_NEW.ELM")

        Inet1.Cancel()
        'process finish 
        Label3.Text = "軌道要素取得完了"
        Form17.Label1.Text = "軌道要素の取得開始（インターネット接続中）" & Label3.Text
        Exit Sub
L1:
        MsgBox("インターネットと接続されていないか、接続先のＵＲＬ:" & url & " が正常稼動していない可能性があります。確認してください")
        Exit Sub
    End Sub


    ''' <summary>
    ''' Fetches URL2 into zenteto_solid.elm, using the same head and tail markers and the same
    ''' three-line rule as NORAD_NEW_SET. Command1_Click calls it only when URL2_SW is "1".
    ''' </summary>
    Private Sub ZENTETO_SOLID_SET()
        On Error GoTo L1
        Dim data_all() As Byte
        Dim data_1line As String = ""
        Dim i As Double
        Dim norad_head As String
        Dim norad_last As String
        Dim kyori As String
        Dim Kyori_check As Double
        Dim norad_end As Double
        Dim Sata As Double
        url = URL2
        kyori = My.Application.Info.DirectoryPath & "\" & "zenteto_solid_new.tmp"
        norad_head = "INTELSAT"
        norad_last = "AURA"
        i = 0
        'read data from web
        Label3.Text = "軌道要素取得開始（ZENTETO_SOLID-NEW）"
        Form17.Label1.Text = "軌道要素の取得開始（インターネット接続中）" & Label3.Text
        ' A failure here or in the marker search goes to L1, whose message is prefixed "f4-" to
        ' tell it apart from the one in Command1_Click.
        data_all = Inet1.OpenURL(url, InetCtlsObjects.DataTypeConstants.icByteArray)
        'three line
        Kyori_check = 0
        Do
            Sata = 0
            Do
                If data_all(i) = 10 Then
                    i = i + 1
                    Exit Do
                End If
                If data_all(i) = 13 Then
                    i = i + 1
                Else
                    data_1line = data_1line & Chr(data_all(i))
                    i = i + 1
                End If
                Sata = Sata + 1
            Loop Until Sata > 256
            List1.Items.Add(data_1line)
            If InStr(data_1line, norad_head) > 0 Then
                Exit Do
            End If
            Kyori_check = Kyori_check + 1
            data_1line = ""
            ' Giving up leaves the previous zenteto_solid.elm unchanged, since no output file has
            ' been opened yet.
            If Kyori_check > 16 Then
                MsgBox("軌道要素データ(ZENTETO_SOLID)が正常に取得できませんでした。（データZENTETO_SOLIDの更新はされませんでした）")
                Exit Sub
            End If
        Loop
        FileOpen(4, kyori, OpenMode.Output, , , 32000)
        Kyori_check = 0
        Kyori_check = Kyori_check + 1
        PrintLine(4, data_1line)
        data_1line = ""
        ' As in the other writers, reaching the end of the data during copying finishes through L0
        ' with a partial file.
        On Error GoTo L0
        Do
            Sata = 0
            Do
                If data_all(i) = 10 Then
                    i = i + 1
                    Exit Do
                End If
                If data_all(i) = 13 Then
                    i = i + 1
                Else
                    data_1line = data_1line & Chr(data_all(i))
                    i = i + 1
                End If
                Sata = Sata + 1
            Loop Until Sata > 256
            List1.Items.Add(data_1line)
            Kyori_check = Kyori_check + 1
            PrintLine(4, data_1line)
            If InStr(data_1line, norad_last) > 0 Then norad_end = Kyori_check + 2
            If Kyori_check = norad_end Then
                data_1line = ""
                Exit Do
            End If
            data_1line = ""
        Loop
L0:
        FileClose(4)

        ' Here the Dir check, the Kill and the Rename all run under Resume Next. A failed rename
        ' leaves the old zenteto_solid.elm deleted and no message shown.
        On Error Resume Next
        If Dir(My.Application.Info.DirectoryPath & "\" & "zenteto_solid.elm") = "" Then
        Else
            Kill(My.Application.Info.DirectoryPath & "\" & "zenteto_solid.elm")
        End If
        Rename(My.Application.Info.DirectoryPath & "\" & "zenteto_solid_new.tmp", My.Application.Info.DirectoryPath & "\" & "zenteto_solid.elm")
        On Error GoTo 0

        'process finish 
        Inet1.Cancel()
        Label3.Text = "軌道要素取得完了"
        Form17.Label1.Text = "軌道要素の取得開始（インターネット接続中）" & Label3.Text
        Exit Sub
L1:
        MsgBox("f4-インターネットと接続されていないか、接続先のＵＲＬ:" & url & " が正常稼動していない可能性があります。確認してください")
        Exit Sub
    End Sub
    ''' <summary>
    ''' Sets ORBIT_INF to the five characters after "$ORB". Example: "$ORB12345..." gives ichi = 1
    ''' and Mid(rec, 5, 5) = "12345". With no marker, InStr returns 0 and characters 4 to 8 of the
    ''' line are taken.
    ''' </summary>
    Private Sub ORBIT_INFO_GET(ByRef rec As String)
        Dim ichi As Short

        ichi = InStr(rec, "$ORB")
        ORBIT_INF = Mid(rec, ichi + 4, 5)
    End Sub

	''' <summary>
	''' Always saves the auto-update choice. Only after a completed download (alt_sw = 1) does it
	''' also save date and orbit code, ask for a restart, and end the whole program with End.
	''' Otherwise it just closes the form.
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		SetINIValue(CStr(elm_auto_sw), "ELM_AUTO_SW", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\" & INI_file)
		If alt_sw = 1 Then
			SetINIValue(CStr(KIDOU_YMD), "YYMMDD", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\" & INI_file)
			SetINIValue(CStr(ORBIT_INF), "ORBIT", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\" & INI_file)
			MsgBox( "軌道要素が更新されました。プログラムを再起動してください。")
			End
		End If
		Me.Close()
	End Sub
	Public Sub f14_menu_url_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles f14_menu_url.Click
		Form16.Show()
	End Sub
	
	''' <summary>
	''' The three menu handlers keep exactly one item checked and store the choice in elm_auto_sw as
	''' "0", "1" or "2". Command2_Click persists it.
	''' </summary>
	Public Sub F4_MENU_AUTO_RESET_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles F4_MENU_AUTO_RESET.Click
		F4_MENU_AUTO_RESET.Checked = True
		F4_MENU_AUTO_SET.Checked = False
		F4_MENU_FILE.Checked = False
		Form1.ToolTip1.SetToolTip(Form1.Label33, "クリックすると軌道要素更新へ移動")
		elm_auto_sw = "0"
	End Sub
	
	Public Sub F4_MENU_AUTO_SET_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles F4_MENU_AUTO_SET.Click
		F4_MENU_AUTO_RESET.Checked = False
		F4_MENU_AUTO_SET.Checked = True
		F4_MENU_FILE.Checked = False
		Form1.ToolTip1.SetToolTip(Form1.Label33, "クリックすると軌道要素更新へ移動")
		elm_auto_sw = "1"
	End Sub
	
	''' <summary>
	''' Mode "2" changes the main form's tooltip to say the local zenteto_solid.elm is being
	''' referenced.
	''' </summary>
	Public Sub F4_MENU_FILE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles F4_MENU_FILE.Click
		F4_MENU_AUTO_RESET.Checked = False
		F4_MENU_AUTO_SET.Checked = False
		F4_MENU_FILE.Checked = True
		Form1.ToolTip1.SetToolTip(Form1.Label33, "zenteto_solid.elmの軌道要素ファイルを参照中")
		elm_auto_sw = "2"
	End Sub
	
	Private Sub Form4_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		
	End Sub
	
	''' <summary>
	''' Loads the INI settings. A value of "ERROR" from GetINIValue means the entry is missing, and
	''' a built-in default is used.
	''' </summary>
	Private Sub Form4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		KIDOU_YMD = GetINIValue("YYMMDD", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\" & INI_file)
		If KIDOU_YMD = "ERROR" Then
			KIDOU_YMD = "0000000000"
		End If
		ORBIT_INF = GetINIValue("ORBIT", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\" & INI_file)
		If ORBIT_INF = "ERROR" Then
			ORBIT_INF = "04008"
		End If
		
		' Red shows values loaded from the INI. Command1_Click turns the label blue after a fresh
		' download.
		Label2.Text = KIDOU_YMD & "  ORB" & ORBIT_INF
		Label2.ForeColor = System.Drawing.Color.Red
		
		
		URL3 = GetINIValue("URL3", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		If URL3 = "ERROR" Then
			URL3 = "http://celestrak.org/NORAD/elements/gp.php?GROUP=amateur&FORMAT=tle"
		End If
		URL1 = GetINIValue("URL1", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		If URL1 = "ERROR" Then
			URL1 = "http://www.celestrak.com/NORAD/elements/tle-new.txt"
		End If
		URL2 = GetINIValue("URL2", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		If URL2 = "ERROR" Then
			URL2 = "http://elements.example/zenteto/zenteto_solid.elm"
		End If
		' One retired URL2 value is replaced with the current one and written back, so the INI is
		' corrected once and later loads keep the new value.
		If URL2 = "http://old-elements.example/zenteto/zenteto_solid.elm" Then
			URL2 = "http://elements.example/zenteto/zenteto_solid.elm"
			SetINIValue(CStr(URL2), "URL2", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		End If
		URL2_SW = GetINIValue("URL2_SW", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		If URL2_SW = "ERROR" Then
			URL2_SW = "0"
		End If
		
		elm_auto_sw = GetINIValue("ELM_AUTO_SW", "KIDOUKOUSIN", My.Application.Info.DirectoryPath & "\" & INI_file)
		If elm_auto_sw = "ERROR" Then
			elm_auto_sw = "0"
        End If

        ' Restores the menu checks and tooltip to match the saved mode. Any value other than "0",
        ' "1" or "2" leaves the menu as designed.
        If elm_auto_sw = "0" Then
            F4_MENU_AUTO_RESET.Checked = True
            F4_MENU_AUTO_SET.Checked = False
            F4_MENU_FILE.Checked = False
            Form1.ToolTip1.SetToolTip(Form1.Label33, "クリックすると軌道要素更新へ移動")
        Else
            If elm_auto_sw = "1" Then
                F4_MENU_AUTO_RESET.Checked = False
                F4_MENU_AUTO_SET.Checked = True
                F4_MENU_FILE.Checked = False
                Form1.ToolTip1.SetToolTip(Form1.Label33, "クリックすると軌道要素更新へ移動")
            Else
                If elm_auto_sw = "2" Then
                    F4_MENU_AUTO_RESET.Checked = False
                    F4_MENU_AUTO_SET.Checked = False
                    F4_MENU_FILE.Checked = True
                    Form1.ToolTip1.SetToolTip(Form1.Label33, "zenteto_solid.elmの軌道要素ファイルを参照中")
                End If
            End If
        End If
    End Sub

End Class
