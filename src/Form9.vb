' Edits the stored settings of the satellite named by the shared SEL_EISEI and writes them back to
' zenteto.ini in the application directory. On load the form reads that satellite's INI keys,
' falls back to built-in defaults wherever GetINIValue returns "ERROR", and sat_info_set splits
' the colon-delimited SAT_INFO and SAT_R_FREQ records into the controls, using up those shared
' strings as it goes. FREQ_HANNI_SET turns the range in Text8/Text9 into the converted range in
' Label15/Label16 according to syuuhasuu, and is rerun when a mode radio button is checked or a
' key is released in those boxes. The register button rebuilds both records in the same field
' order. It writes them only if SEL_EISEI still matches the satellite shown at load, then calls
' Form1 and form8 so they pick up the new values.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Friend Class Form9
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Mode for the conversion between the two frequency sides: set by sat_info_set and the
    ''' Option1–Option3 handlers, passed to FREQ_HANNI_SET to pick the formula, and saved as field 7
    ''' of SAT_INFO.
    ''' </summary>
    Dim syuuhasuu As Short
    '0:固定、1:反転、2:非反転
    Dim tx_keisiki As String '送信時の電波形式
    Dim rx_keisiki As String '受信時の電波形式

    ''' <summary>
    ''' The two converter correction values from field 9 of SAT_INFO; no control edits them, so
    ''' Command1_Click writes back exactly what was loaded.
    ''' </summary>
    Dim WK_TX_HOSEI, WK_RX_HOSEI As String


    ''' <summary>
    ''' Always combined with My.Application.Info.DirectoryPath, so reads and writes use the file
    ''' beside the executable, not the current directory.
    ''' </summary>
    Private Const INI_file As String = "zenteto.ini"
    '    0 固定　　１　反転　　２　非反転
    Private Sub Form9_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub
    ''' <summary>
    ''' Registers the edited values: rebuilds the shared records, checks the AO-40 MA pair, writes
    ''' every key and closes the form.
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        '登録’
        On Error GoTo L1

        ' Err_cd records which frequency box was being read, so the L1 handler can name that field
        ' in its message.
        Dim F_DUMMY As Double
        Dim Err_cd As Short

        Err_cd = 0
        F_DUMMY = Val(Trim(Text1.Text))
        Err_cd = 1
        F_DUMMY = Val(Trim(Text2.Text))
        Err_cd = 2
        F_DUMMY = Val(Trim(Text3.Text))
        '送受信の周波数形式
        If Option1.Checked Then
            syuuhasuu = 0
        ElseIf Option2.Checked Then
            syuuhasuu = 1
        Else
            syuuhasuu = 2
        End If
        '送信時の形式
        If Option4.Checked Then
            tx_keisiki = "1"
        ElseIf Option5.Checked Then
            tx_keisiki = "2"
        ElseIf Option6.Checked Then
            tx_keisiki = "3"
        ElseIf Option7.Checked Then
            tx_keisiki = "4"
        End If
        '受信時の形式
        If Option8.Checked Then
            rx_keisiki = "1"
        ElseIf Option9.Checked Then
            rx_keisiki = "2"
        ElseIf Option10.Checked Then
            rx_keisiki = "3"
        ElseIf Option11.Checked Then
            rx_keisiki = "4"
        End If

        ' For AO-40 a rejected MA pair leaves the form open with nothing changed or saved.
        If SEL_EISEI = "AO-40" Then
            Dim MA_CHK_CD As Double
            AO40_MA_CHK(MA_CHK_CD)
            If MA_CHK_CD <> 0 Then '範囲チェック
                Exit Sub
            End If
        End If

        ' Text4 becomes field 6 of SAT_INFO, which is built as beacon:uplink:tx type:downlink:rx
        ' type:comment:mode:start MA,end MA:tx corr,rx corr:Text10: and read back by sat_info_set;
        ' a colon or comma in the comment would shift every later field, so both become spaces.
        Text4.Text = Replace(Text4.Text, ":", " ")
        Text4.Text = Replace(Text4.Text, ",", " ")

        '
        '衛星情報の内容を作成

        SAT_INFO = Trim(Text1.Text) & ":" & Trim(Text2.Text) & ":" & tx_keisiki & ":" & Trim(Text3.Text) & ":" & rx_keisiki & ":" & Text4.Text & ":" & VB6.Format(syuuhasuu, "0") & ":" & Text6.Text & "," & Text7.Text & ":" & Trim(WK_TX_HOSEI) & "," & Trim(WK_RX_HOSEI) & ":" & Trim(Text10.Text) & ":"
        ' SAT_URL is kept as its own INI key rather than a field, so it may hold colons.
        SAT_URL = Text5.Text

        '送信電波の周波数範囲
        If Text8.Text = "" Then
            ' SAT_R_FREQ is rebuilt as Text8,Text9:Label15,Label16:power:beacon type:tone:, and an
            ' empty box still contributes its comma or colon so later fields keep their positions.
            SAT_R_FREQ = ","
        Else
            SAT_R_FREQ = Text8.Text & ","
        End If
        If Text9.Text = "" Then
            SAT_R_FREQ = SAT_R_FREQ & ":"
        Else
            SAT_R_FREQ = SAT_R_FREQ & Text9.Text & ":"
        End If
        '送信電波の変換範囲
        If Label15.Text = "" Then
            SAT_R_FREQ = SAT_R_FREQ & ","
        Else
            SAT_R_FREQ = SAT_R_FREQ & Label15.Text & ","
        End If
        If Label16.Text = "" Then
            SAT_R_FREQ = SAT_R_FREQ & ":"
        Else
            SAT_R_FREQ = SAT_R_FREQ & Label16.Text & ":"
        End If
        '送信電力
        SAT_R_FREQ = SAT_R_FREQ & Combo1.Text & ":"
        '送受信の周波数領域のグローバル変数書き換え
        SAT_R_STFREQ = Val(Text8.Text)
        ' In fixed mode Text9 and Label16 are empty, so Val gives 0 for both end frequencies here.
        SAT_R_EDFREQ = Val(Text9.Text)
        SAT_T_STFREQ = Val(Label15.Text)
        SAT_T_EDFREQ = Val(Label16.Text)
        'ビーコンの電波形式
        If Option12.Checked Then
            SAT_BECON_TYPE = "1"
        ElseIf Option13.Checked Then
            SAT_BECON_TYPE = "2"
        ElseIf Option14.Checked Then
            SAT_BECON_TYPE = "3"
        ElseIf Option15.Checked Then
            SAT_BECON_TYPE = "4"
        End If
        SAT_R_FREQ = SAT_R_FREQ & SAT_BECON_TYPE & ":"
        'トーン制御システム
        SAT_R_FREQ = SAT_R_FREQ & Combo2.Text & ":"
        'ＡＯ－５１のクロス用トーン制御
        If Check1.CheckState = 0 Then
            ' CheckState 0 (unchecked) stores "0"; checked or indeterminate stores "1".
            AO_51_TONE = "0"
        Else
            AO_51_TONE = "1"
        End If

        ' Program and parameters are joined at one comma; Form9_Load splits at the first comma, so
        ' only the parameters may contain commas.
        SAT_PROGRAM1 = Trim(Text11.Text) & "," & Trim(Text12.Text)
        SAT_PROG1 = Trim(Text11.Text)
        SAT_PARA1 = Trim(Text12.Text)

        SAT_PROGRAM2 = Trim(Text13.Text) & "," & Trim(Text14.Text)
        SAT_PROG2 = Trim(Text13.Text)
        SAT_PARA2 = Trim(Text14.Text)

        SAT_HOSEI = Trim(Text15.Text)

        ' Label2 was set to SEL_EISEI at load, so a mismatch means the selection changed while
        ' this form was open. The shared variables above are already rebuilt either way; only the
        ' INI writes and the refresh calls are skipped.
        If Label2.Text = SEL_EISEI Then

            ' The parentheses pass a copy of each value, so SetINIValue cannot change the shared
            ' variables even through a ByRef parameter.
            SetINIValue((SAT_INFO), SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath & "\" & INI_file)
            SetINIValue((SAT_R_FREQ), SEL_EISEI, "SAT_R_FREQ", My.Application.Info.DirectoryPath & "\" & INI_file)
            SetINIValue((SAT_URL), SEL_EISEI, "SAT-URL", My.Application.Info.DirectoryPath & "\" & INI_file)
            ' The AO-51 tone flag uses fixed first arguments, matching the read in Form9_Load, so
            ' one value is shared by every satellite.
            SetINIValue((AO_51_TONE), "AO-51-TONE", "TS2000", My.Application.Info.DirectoryPath & "\" & INI_file)
            SetINIValue((SAT_PROGRAM1), SEL_EISEI, "SAT-PROGRAM1", My.Application.Info.DirectoryPath & "\" & INI_file)
            SetINIValue((SAT_PROGRAM2), SEL_EISEI, "SAT-PROGRAM2", My.Application.Info.DirectoryPath & "\" & INI_file)
            SetINIValue((SAT_HOSEI), SEL_EISEI, "SAT-HOSEI", My.Application.Info.DirectoryPath & "\" & INI_file)

            ' Called only after every key has been written.
            Form1.sat_hosei_set()
            form8.form8_Load(Nothing, New System.EventArgs())
        Else
            MsgBox("設定中に選択された衛星が変更されています。情報の変更は行われません")
        End If

        ' The form closes whether or not the write happened.
        Me.Close()
        Exit Sub

L1:
        ' Err_cd is 0, 1 or 2 depending on how far the Val lines got, which selects the beacon,
        ' uplink or downlink message.
        If Err_cd = 0 Then
            MsgBox("ビーコンの周波数が数字になっていません")
        ElseIf Err_cd = 1 Then
            MsgBox("アップリンクの周波数が数字になっていません")
        ElseIf Err_cd = 2 Then
            MsgBox("ダウンリンクの周波数が数字になっていません")
        Else
            'プログラムのバグ
        End If
    End Sub

    ''' <summary>
    ''' Checks the AO-40 start/end MA pair in Text6/Text7 and reports 0 when both are empty or both
    ''' pass ChkVal; any nonzero ChkVal result is a rejection. Codes: 1 start rejected, 2 end
    ''' without start, 3 end rejected, 4 start without end. Each failure shows a message and moves
    ''' focus to the box at fault, and codes 1 and 3 also clear it.
    ''' </summary>
    Private Sub AO40_MA_CHK(ByRef ERR_CD As Double)
        ERR_CD = 0
        If Text6.Text <> "" Then
            If ChkVal(Text6, "000", "0", "256") <> 0 Then
                MsgBox("トランスポンダーオンの開始ＭＡを０から２５６の範囲の値をいれてください")
                Text6.Text = ""
                Text6.Focus()
                ERR_CD = 1
                Exit Sub
            End If
        Else
            ' Both boxes empty is accepted as "no MA window".
            If Text7.Text = "" Then
                Exit Sub
            Else
                MsgBox("トランスポンダーオンの開始ＭＡの値が入力されていません")
                Text6.Focus()
                ERR_CD = 2
                Exit Sub
            End If
        End If
        ' Only reached with a non-empty start that passed the check.
        If Text7.Text <> "" Then
            If ChkVal(Text7, "000", "0", "256") <> 0 Then
                MsgBox("トランスポンダーオンの終了ＭＡを０から２５６の範囲の値をいれてください")
                Text7.Text = "" : Text7.Focus()
                ERR_CD = 3
                Exit Sub
            End If
        Else
            If Text6.Text <> "" Then
                MsgBox("トランスポンダーオンの終了ＭＡの値が入力されていません")
                Text7.Focus()
                ERR_CD = 4
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads every value for SEL_EISEI. SAT_INFO, SAT_R_FREQ and SAT_URL must be read before
    ''' sat_info_set, which parses them.
    ''' </summary>
    Private Sub Form9_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim WK_D1, WK_D2 As String

        Label2.Text = SEL_EISEI


        ' The AO-40 frame is shown only for AO-40, whose MA pair Command1_Click validates.
        If SEL_EISEI = "AO-40" Then
            Frame4.Visible = True
        Else
            Frame4.Visible = False
        End If

        If SEL_EISEI = "AO-51" Then
            Frame10.Visible = True
        Else
            Frame10.Visible = False
        End If

        WK_D1 = "AO-51-TONE"
        WK_D2 = "TS2000"
        ' A missing tone flag defaults to "1", which shows as a checked Check1.
        AO_51_TONE = GetINIValue(WK_D1, WK_D2, My.Application.Info.DirectoryPath & "\" & INI_file)
        If AO_51_TONE = "ERROR" Then
            AO_51_TONE = "1"
        End If
        If AO_51_TONE = "1" Then
            Check1.CheckState = 1
        Else
            Check1.CheckState = 0
        End If

        SAT_INFO = GetINIValue(SEL_EISEI, "SAT-INFO", My.Application.Info.DirectoryPath & "\" & INI_file)
        If SAT_INFO = "ERROR" Then
            ' Default record traced: beacon 0, uplink 146, tx type 2, downlink 436, rx type 1,
            ' empty comment, mode 0 (fixed), empty MA pair, empty correction pair, Text10 0.
            SAT_INFO = "0:146:2:436:1::0:,:,:0:"
        End If
        '送受信の周波数範囲
        SAT_R_FREQ = GetINIValue(SEL_EISEI, "SAT_R_FREQ", My.Application.Info.DirectoryPath & "\" & INI_file)
        If SAT_R_FREQ = "ERROR" Then
            ' Default: empty range, empty converted range, power 50, beacon type 1, tone control
            ' なし.
            SAT_R_FREQ = ",:,:50:1:なし:"
        End If

        SAT_URL = GetINIValue(SEL_EISEI, "SAT-URL", My.Application.Info.DirectoryPath & "\" & INI_file)
        If SAT_URL = "ERROR" Then
            SAT_URL = ""
        End If

        ' sat_info_set trims SAT_INFO and SAT_R_FREQ field by field, so afterwards they no longer
        ' hold whole records until Command1_Click rebuilds them.
        sat_info_set()

        SAT_PROGRAM1 = GetINIValue(SEL_EISEI, "SAT-PROGRAM1", My.Application.Info.DirectoryPath & "\" & INI_file)
        If SAT_PROGRAM1 = "ERROR" Then
            SAT_PROGRAM1 = ""
        End If
        If SAT_PROGRAM1 = "" Then
            SAT_PROG1 = ""
            SAT_PARA1 = ""
        Else
            ' Splits at the first comma, e.g. "a.exe,-x,1" gives program "a.exe" and parameters
            ' "-x,1".
            SAT_PROG1 = Mid(SAT_PROGRAM1, 1, InStr(SAT_PROGRAM1, ",") - 1)
            SAT_PARA1 = Mid(SAT_PROGRAM1, InStr(SAT_PROGRAM1, ",") + 1)
        End If
        Text11.Text = SAT_PROG1
        Text12.Text = SAT_PARA1
        SAT_PROGRAM2 = GetINIValue(SEL_EISEI, "SAT-PROGRAM2", My.Application.Info.DirectoryPath & "\" & INI_file)
        If SAT_PROGRAM2 = "ERROR" Then
            SAT_PROGRAM2 = ""
        End If
        If SAT_PROGRAM2 = "" Then
            SAT_PROG2 = ""
            SAT_PARA2 = ""
        Else
            SAT_PROG2 = Mid(SAT_PROGRAM2, 1, InStr(SAT_PROGRAM2, ",") - 1)
            SAT_PARA2 = Mid(SAT_PROGRAM2, InStr(SAT_PROGRAM2, ",") + 1)
        End If
        Text13.Text = SAT_PROG2
        Text14.Text = SAT_PARA2

        '補正値
        SAT_HOSEI = GetINIValue(SEL_EISEI, "SAT-HOSEI", My.Application.Info.DirectoryPath & "\" & INI_file)
        If SAT_HOSEI = "ERROR" Then
            ' A missing correction value shows as "0".
            SAT_HOSEI = "0" '補正値のデフォルト値
        End If
        Text15.Text = SAT_HOSEI


    End Sub


    ''' <summary>
    ''' Parses SAT_INFO and SAT_R_FREQ into the controls and shared variables. Each step reads up to
    ''' the next delimiter, then cuts the string just past it, so fields must be read in stored
    ''' order.
    ''' </summary>
    Private Sub sat_info_set()
        '人工衛星のデータの値を入れる()

        '１　人工衛星のビーコン周波数設定
        If InStr(SAT_INFO, ":") <= 1 Then
            ' InStr <= 1 means the field is empty (delimiter first) or no colon remains (0);
            ' either way a default is used.
            Text1.Text = "0"
        Else
            Text1.Text = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If

        ' If no colon remains, InStr + 1 is 1 and Mid returns the string unchanged, so later
        ' fields see the same text.
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        '２　人工衛星のアップリンク周波数設定
        If InStr(SAT_INFO, ":") <= 1 Then
            Text2.Text = "0"
        Else
            Text2.Text = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        '３　人工衛星の送信時の電波形式
        If InStr(SAT_INFO, ":") <= 1 Then
            ' "0" or any value other than "1" to "4" matches no Case, so Option4–Option7 keep
            ' their existing state.
            tx_keisiki = "0"
        Else
            tx_keisiki = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If

        Select Case tx_keisiki
            Case "1"
                Option4.Checked = True '送信時の電波形式
                Option5.Checked = False
                Option6.Checked = False
                Option7.Checked = False
            Case "2"
                Option4.Checked = False '送信時の電波形式
                Option5.Checked = True
                Option6.Checked = False
                Option7.Checked = False
            Case "3"
                Option4.Checked = False '送信時の電波形式
                Option5.Checked = False
                Option6.Checked = True
                Option7.Checked = False
            Case "4"
                Option4.Checked = False '送信時の電波形式
                Option5.Checked = False
                Option6.Checked = False
                Option7.Checked = True
        End Select
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        '４　人工衛星のダウンリンク周波数
        If InStr(SAT_INFO, ":") <= 1 Then
            Text3.Text = "0"
        Else
            Text3.Text = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        '５　人工衛星の受信時の電波形式
        If InStr(SAT_INFO, ":") <= 1 Then
            rx_keisiki = "0"
        Else
            rx_keisiki = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If

        Select Case rx_keisiki
            Case "1"
                Option8.Checked = True '受信時の電波形式
                Option9.Checked = False
                Option10.Checked = False
                Option11.Checked = False
            Case "2"
                Option8.Checked = False '受信時の電波形式
                Option9.Checked = True
                Option10.Checked = False
                Option11.Checked = False
            Case "3"
                Option8.Checked = False '受信時の電波形式
                Option9.Checked = False
                Option10.Checked = True
                Option11.Checked = False
            Case "4"
                Option8.Checked = False '受信時の電波形式
                Option9.Checked = False
                Option10.Checked = False
                Option11.Checked = True
        End Select
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        '６　人工衛星のコメント
        If InStr(SAT_INFO, ":") <= 1 Then
            Text4.Text = ""
        Else
            Text4.Text = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        '７　人工衛星の周波数の変換方式 0:固定 1:反転 2:非反転
        If InStr(SAT_INFO, ":") <= 1 Then '何もないときは反転にする
            ' Setting Checked here can raise the Option1–Option3 handlers, which refill
            ' Text8/Text9 from SAT_R_STFREQ/SAT_R_EDFREQ; the range parsed further down and the
            ' later FREQ_HANNI_SET call overwrite that.
            Option1.Checked = False
            Option2.Checked = True
            Option3.Checked = False
            syuuhasuu = 1
        ElseIf Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1) = "0" Then
            Option1.Checked = True
            Option2.Checked = False
            Option3.Checked = False
            syuuhasuu = 0
        ElseIf Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1) = "1" Then
            Option1.Checked = False
            Option2.Checked = True
            Option3.Checked = False
            syuuhasuu = 1
        Else
            ' Any value other than "0" or "1", e.g. "2", selects non-inverting.
            Option1.Checked = False
            Option2.Checked = False
            Option3.Checked = True
            syuuhasuu = 2
        End If
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        '８　人工衛星のトランスポンダーオンのＭＡ
        If InStr(SAT_INFO, ":") <= 1 Then
            Text6.Text = "" : Text7.Text = ""
            ' -1 marks an empty field; a field of just "," instead gives two empty boxes and Val
            ' yields 0 for both.
            ST_MA = -1 : ED_MA = -1
        Else
            ' Appending "," guarantees an index 1: "10,200" splits to "10","200","" and "10" to
            ' "10","".
            Text6.Text = Split(Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1) & ",", ",")(0)
            Text7.Text = Split(Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1) & ",", ",")(1)
            ST_MA = Val(Text6.Text)
            ED_MA = Val(Text7.Text)
        End If
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)

        '+9 クロス用のコンバータの補正値（合計)
        If InStr(SAT_INFO, ":") <= 1 Then
            ' Missing corrections become "0", so the save writes "0,0".
            WK_TX_HOSEI = "0"
            WK_RX_HOSEI = "0"
        Else
            WK_TX_HOSEI = Split(Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1) & ",", ",")(0) '送信用コンバータの補正値
            WK_RX_HOSEI = Split(Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1) & ",", ",")(1) '受信用コンバータの補正値
        End If
        SAT_INFO = Mid(SAT_INFO, InStr(SAT_INFO, ":") + 1)
        ' The last field is not cut off, so SAT_INFO keeps this trailing text.
        If InStr(SAT_INFO, ":") <= 1 Then
            Text10.Text = "0"
        Else
            Text10.Text = Mid(SAT_INFO, 1, InStr(SAT_INFO, ":") - 1)
        End If

        ' The URL is its own INI key, not a field of SAT_INFO.
        Text5.Text = SAT_URL

        '送受信に必要な情報


        '送信電波の周波数範囲
        If InStr(SAT_R_FREQ, ",") <= 1 Then
            ' Text8 gets the text before the first comma, Text9 the text up to the next colon.
            Text8.Text = ""
        Else
            Text8.Text = Mid(SAT_R_FREQ, 1, InStr(SAT_R_FREQ, ",") - 1)
        End If
        ' Set before FREQ_HANNI_SET, so in fixed mode SAT_R_STFREQ keeps the stored start even
        ' though Text8 then shows Text2.
        SAT_R_STFREQ = Val(Text8.Text)
        SAT_R_FREQ = Mid(SAT_R_FREQ, InStr(SAT_R_FREQ, ",") + 1)
        If InStr(SAT_R_FREQ, ":") <= 1 Then
            Text9.Text = ""
        Else
            Text9.Text = Mid(SAT_R_FREQ, 1, InStr(SAT_R_FREQ, ":") - 1)
        End If
        SAT_R_EDFREQ = Val(Text9.Text)
        '送受信の周波数範囲の設定
        Call FREQ_HANNI_SET(syuuhasuu)

        ' This line and the next skip past Text9's colon and then past the stored converted range,
        ' which FREQ_HANNI_SET has just recomputed into Label15/Label16 rather than read back.
        SAT_R_FREQ = Mid(SAT_R_FREQ, InStr(SAT_R_FREQ, ":") + 1)
        '送信電力に関する情報
        SAT_R_FREQ = Mid(SAT_R_FREQ, InStr(SAT_R_FREQ, ":") + 1)
        If InStr(SAT_R_FREQ, ":") <= 1 Then
            ' A missing power defaults to "50".
            SAT_SEND_POWER = "50"
        Else
            SAT_SEND_POWER = Mid(SAT_R_FREQ, 1, InStr(SAT_R_FREQ, ":") - 1)
        End If
        Combo1.Text = SAT_SEND_POWER

        SAT_R_FREQ = Mid(SAT_R_FREQ, InStr(SAT_R_FREQ, ":") + 1)


        'ビーコンの電波形式
        If InStr(SAT_R_FREQ, ":") <= 1 Then
            ' A missing beacon type defaults to "1", which checks Option12.
            SAT_BECON_TYPE = "1"
        Else
            SAT_BECON_TYPE = Mid(SAT_R_FREQ, 1, InStr(SAT_R_FREQ, ":") - 1)
        End If

        Select Case SAT_BECON_TYPE
            Case "1"
                Option12.Checked = True 'ビーコンの電波形式
                Option13.Checked = False
                Option14.Checked = False
                Option15.Checked = False
            Case "2"
                Option12.Checked = False 'ビーコンの電波形式
                Option13.Checked = True
                Option14.Checked = False
                Option15.Checked = False
            Case "3"
                Option12.Checked = False 'ビーコンの電波形式
                Option13.Checked = False
                Option14.Checked = True
                Option15.Checked = False
            Case "4"
                Option12.Checked = False 'ビーコンの電波形式
                Option13.Checked = False
                Option14.Checked = False
                Option15.Checked = True
        End Select

        SAT_R_FREQ = Mid(SAT_R_FREQ, InStr(SAT_R_FREQ, ":") + 1)
        If InStr(SAT_R_FREQ, ":") <= 1 Then
            ' A missing tone control defaults to "なし".
            SAT_TONE_CTL = "なし"
        Else
            SAT_TONE_CTL = Mid(SAT_R_FREQ, 1, InStr(SAT_R_FREQ, ":") - 1)
        End If
        Combo2.Text = SAT_TONE_CTL


    End Sub

    ''' <summary>
    ''' Fills the converted range in Label15/Label16 from Text2, Text3 and Text8/Text9 by mode. With
    ''' Text2 146, Text3 436 and Text8 145: fixed copies 146 into Text8 and 436 into Label15;
    ''' inverted gives 146 + 436 - 145 = 437; non-inverting gives 145 - 146 + 436 = 435. It then
    ''' copies both labels into SAT_T_STFREQ/SAT_T_EDFREQ.
    ''' </summary>
    Private Sub FREQ_HANNI_SET(ByRef syuuhasuu As Short)
        Select Case syuuhasuu
            Case 0 '固定だったら 若いの－－－>上限
                Text8.Enabled = False
                Text9.Enabled = False
                Label14.Text = "下限周波数"
                Label13.Text = "～上限周波数"
                ' Fixed mode overwrites the range boxes and disables them; the Option2/Option3
                ' handlers restore the earlier range from SAT_R_STFREQ/SAT_R_EDFREQ.
                Text8.Text = Text2.Text
                Text9.Text = ""
                Label15.Text = Text3.Text
                Label16.Text = ""
            Case 1 '反転だったら
                Text8.Enabled = True
                Text9.Enabled = True
                Label14.Text = "上限周波数"
                Label13.Text = "～下限周波数"
                ' Inverted: the end points swap sides, which is why the labels read upper and then
                ' lower.
                Label15.Text = Val(Text2.Text) + Val(Text3.Text) - Val(Text8.Text)
                Label16.Text = Val(Text2.Text) + Val(Text3.Text) - Val(Text9.Text)
            Case 2 '非反転だったら
                Text8.Enabled = True
                Text9.Enabled = True
                Label14.Text = "下限周波数"
                Label13.Text = "～上限周波数"
                ' Each end is shifted by downlink - uplink, so Label15 takes Text8 and Label16 takes Text9.
                Label15.Text = Val(Text8.Text) - Val(Text2.Text) + Val(Text3.Text)
                Label16.Text = Val(Text9.Text) - Val(Text2.Text) + Val(Text3.Text)
        End Select
        SAT_T_STFREQ = Val(Label15.Text) 'FREQ_HANNI_SETサブルーチンの中で変換周波数の上下限を決定している
        ' An empty or non-numeric label gives 0.
        SAT_T_EDFREQ = Val(Label16.Text)
    End Sub
    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked, so only the newly checked one
        ' recomputes.
        If eventSender.Checked Then
            '送受信の周波数配置が固定の場合
            syuuhasuu = 0
            Call FREQ_HANNI_SET(syuuhasuu)
        End If
    End Sub
    Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
        If eventSender.Checked Then
            '送受信の周波数配置が反転の場合
            syuuhasuu = 1
            ' Restores the range that fixed mode replaced; Str puts a leading space before
            ' non-negative numbers, which Val ignores.
            Text8.Text = Str(SAT_R_STFREQ)
            Text9.Text = Str(SAT_R_EDFREQ)
            Call FREQ_HANNI_SET(syuuhasuu)
        End If
    End Sub
    Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
        If eventSender.Checked Then
            '送受信の周波数配置が非反転の場合
            syuuhasuu = 2
            ' Same restore as Option2, then the non-inverting formula.
            Text8.Text = Str(SAT_R_STFREQ)
            Text9.Text = Str(SAT_R_EDFREQ)
            Call FREQ_HANNI_SET(syuuhasuu)
        End If
    End Sub
    Private Sub Text8_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text8.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Rejects codes 32–44 (space to comma), 47 (slash) and anything above 57; control keys
        ' below 32, minus, period and digits 0–9 pass.
        If (KeyAscii >= 32 And KeyAscii < 45) Or KeyAscii > 57 Or KeyAscii = 47 Then
            Beep()
            KeyAscii = 0
        End If
        ' A rejected key becomes Chr(0) and is marked Handled, so nothing is inserted.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub Text8_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Text8.KeyUp

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' Recomputes after every key release so the converted range follows typing, and keeps
        ' SAT_R_STFREQ current for the Option2/Option3 restore.
        Call FREQ_HANNI_SET(syuuhasuu)
        SAT_R_STFREQ = Val(Text8.Text) 'グローバル変数の書き換え
    End Sub
    Private Sub Text9_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text9.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii >= 32 And KeyAscii < 45) Or KeyAscii > 57 Or KeyAscii = 47 Then
            Beep()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub Text9_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Text9.KeyUp

        Dim KeyCode As Short = eventArgs.KeyCode
        Dim Shift As Short = eventArgs.KeyData \ &H10000

        ' Same as Text8_KeyUp for the end of the range.
        Call FREQ_HANNI_SET(syuuhasuu)
        SAT_R_EDFREQ = Val(Text9.Text) 'グローバル変数の書き換え
    End Sub
    ''' <summary>
    ''' Same character filter for the correction value box.
    ''' </summary>
    Private Sub Text15_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Text15.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If (KeyAscii >= 32 And KeyAscii < 45) Or KeyAscii > 57 Or KeyAscii = 47 Then
            Beep()
            KeyAscii = 0
        End If
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
End Class
