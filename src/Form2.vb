' Lets the user review and change the settings kept in zenteto.ini, and lists the first field of
' each zenteto.csv record. Form2_Load reads each key, substitutes a fixed default whenever
' GetINIValue returns "ERROR", splits the combined map, CAT and NTP entries into their fields, and
' fills the controls. The text and option handlers raise the shared alt_sw flag, which Load clears
' as its last step. On closing with alt_sw set and the user agreeing, basyo_chk validates the
' numbers and BASYO_SAVE writes the controls back in the layouts Load parses. final_proc then runs
' and the program ends.
Option Strict Off
Option Explicit On
Partial Friend Class Form2
	Inherits System.Windows.Forms.Form
	Dim STRMIDO As String
    ''' <summary>
    ''' Raw strings as read from zenteto.ini by Form2_Load. STRMGURID is also emptied by the key
    ''' handlers on Text1 and Text2.
    ''' </summary>
    Dim STRMKEIDO, STRMTAKASA, STRMJISA, STRMGURID, STRMCALL As String
	Dim SV_COMBO3_TEXT As String
    Dim TIZU As String
    Dim REDA As String
    Dim WORD_MAP As String
    ''' <summary>
    ''' Is 1 once a watched control has changed after Load finished. Form2_FormClosing offers to
    ''' save only when it is 1.
    ''' </summary>
    Dim alt_sw As Short
    Public WithEvents Check4 As System.Windows.Forms.CheckBox
    Public WithEvents Combo10 As System.Windows.Forms.ComboBox
    Public WithEvents Combo9 As System.Windows.Forms.ComboBox
    Public WithEvents Combo8 As System.Windows.Forms.ComboBox
    Public WithEvents Combo7 As System.Windows.Forms.ComboBox
    Public WithEvents Check3 As System.Windows.Forms.CheckBox
    Public WithEvents Text11 As System.Windows.Forms.TextBox
    Public WithEvents Text10 As System.Windows.Forms.TextBox
    Public WithEvents Combo6 As System.Windows.Forms.ComboBox
    Public WithEvents Text9 As System.Windows.Forms.TextBox
    Public WithEvents Text8 As System.Windows.Forms.TextBox
    Public WithEvents Combo5 As System.Windows.Forms.ComboBox
    Public WithEvents Combo4 As System.Windows.Forms.ComboBox
    Public WithEvents Check2 As System.Windows.Forms.CheckBox
    Public WithEvents File6 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Text7 As System.Windows.Forms.TextBox
    Public WithEvents Text6 As System.Windows.Forms.TextBox
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents Text5 As System.Windows.Forms.TextBox
    Public WithEvents Text4 As System.Windows.Forms.TextBox
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents Combo3 As System.Windows.Forms.ComboBox
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Combo2 As System.Windows.Forms.ComboBox
    Public WithEvents Combo1 As System.Windows.Forms.ComboBox
    Public WithEvents File7 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents File5 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents File4 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents File3 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents File2 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Text3 As System.Windows.Forms.TextBox
	Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
' All seven file lists start in the program folder, the same folder zenteto.ini and zenteto.csv are read
' from.
File1.Path = My.Application.Info.DirectoryPath
File2.Path = My.Application.Info.DirectoryPath
File3.Path = My.Application.Info.DirectoryPath
File4.Path = My.Application.Info.DirectoryPath
File5.Path = My.Application.Info.DirectoryPath
File6.Path = My.Application.Info.DirectoryPath
File7.Path = My.Application.Info.DirectoryPath

' A result of "ERROR" is taken as a missing entry and replaced by the default on the next line.
' The same pattern repeats for every key below.
STRMCALL = GetINIValue("CALL", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
    If STRMCALL = "ERROR" Then STRMCALL = ""
Text5.Text = STRMCALL

STRMKEIDO = GetINIValue("KEIDO", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
    If STRMKEIDO = "ERROR" Then STRMKEIDO = "135.15"
Text2.Text = STRMKEIDO

STRMIDO = GetINIValue("IDO", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
    If STRMIDO = "ERROR" Then STRMIDO = "34.5"
Text1.Text = STRMIDO

STRMGURID = GetINIValue("GURID", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
    If STRMGURID = "ERROR" Then STRMGURID = ""
Text4.Text = STRMGURID

STRMTAKASA = GetINIValue("TAKASA", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
    If STRMTAKASA = "ERROR" Then STRMTAKASA = "45"
Text3.Text = STRMTAKASA

STRMJISA = GetINIValue("JISA", "JIKAN", My.Application.Info.DirectoryPath & "\zenteto.ini")
    If STRMJISA = "ERROR" Then STRMJISA = "9"
' JISA keeps the numeric offset and STRJISA its negation as text. For the default "9", JISA is 9
' and STRJISA is "-9". Str puts a leading space before a non-negative result, so "-5" gives " 5".
JISA = Val(STRMJISA)
Combo3.Text = STRMJISA
STRJISA = Str(-1 * JISA)
    SV_COMBO3_TEXT = Combo3.Text

TIZU = GetINIValue("TIZU", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
    If TIZU = "ERROR" Then TIZU = "MAP1.BMP"
Label5.Text = TIZU
START_TIZU = GetINIValue("START_TIZU", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
    If START_TIZU = "ERROR" Then START_TIZU = "1"
    ' Any START_TIZU value other than "1", including an empty one, selects Option2.
    If START_TIZU = "1" Then
        Option1.Checked = True
        Option2.Checked = False
    Else
        Option1.Checked = False
        Option2.Checked = True
    End If

REDA = GetINIValue("REDA", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
    If REDA = "ERROR" Then REDA = "REDA.BMP"
Label9.Text = REDA

LOCAL_MAP = GetINIValue("LOCAL_MAP", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
    If LOCAL_MAP = "ERROR" Then LOCAL_MAP = "JAPAN.BMP,135,35,0"
' Splits the comma-separated entry field by field, trimming the front each time. For the default
' "JAPAN.BMP,135,35,0": Label10 gets "JAPAN.BMP", LOCAL_KEIDO gets "135", and "35,0" is left.
Label10.Text = Mid(LOCAL_MAP, 1, InStr(LOCAL_MAP, ",") - 1)
        LOCAL_MAP = Mid(LOCAL_MAP, InStr(LOCAL_MAP, ",") + 1)
LOCAL_KEIDO = Mid(LOCAL_MAP, 1, InStr(LOCAL_MAP, ",") - 1)
Text7.Text = LOCAL_KEIDO
        LOCAL_MAP = Mid(LOCAL_MAP, InStr(LOCAL_MAP, ",") + 1)
    ' The fourth field is optional. "35" alone sets LOCAL_IDO to "35" with local_map_auto_sw 0,
    ' while "35,1" gives "35" and CShort("1") = 1.
    If InStr(LOCAL_MAP, ",") = 0 Then
        LOCAL_IDO = LOCAL_MAP
        Text6.Text = LOCAL_IDO
        local_map_auto_sw = 0
    Else
        LOCAL_IDO = Mid(LOCAL_MAP, 1, InStr(LOCAL_MAP, ",") - 1)
        Text6.Text = LOCAL_IDO
        LOCAL_MAP = Mid(LOCAL_MAP, InStr(LOCAL_MAP, ",") + 1)
        local_map_auto_sw = CShort(LOCAL_MAP)
    End If
        WORD_MAP = GetINIValue("WORD_MAP", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
    If WORD_MAP = "ERROR" Then WORD_MAP = "WORD_MAP.BMP"
Label11.Text = WORD_MAP

    HIRU = GetINIValue("HIRU", "KESIKI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If HIRU = "ERROR" Then HIRU = "skya7_18.BMP"
    Label6.Text = HIRU

    YUUGATA = GetINIValue("YUUGATA", "KESIKI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If YUUGATA = "ERROR" Then YUUGATA = "skya18_19.BMP"
    Label7.Text = YUUGATA

    YORU = GetINIValue("YORU", "KESIKI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If YORU = "ERROR" Then YORU = "skya19_6.BMP"
    Label8.Text = YORU


    ' Cat Setup New 2021/2/11
    FT847CAT = GetINIValue("CAT", "FT847", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If FT847CAT = "ERROR" Then FT847CAT = "0:COM1:9600:"
    ' Fields sit at fixed columns: the flag in column 1, the port in columns 3–6, and the rate
    ' from column 8 up to the next ":". For "0:COM1:9600:" that gives "0", "COM1" and "9600". A
    ' port name that is not four characters long shifts these columns.
    FT847CAT_ON = Mid(FT847CAT, 1, 1)
    FT847CAT_PORT = Mid(FT847CAT, 3, 4)
    FT847CAT_BRT = Mid(FT847CAT, 8)
    FT847CAT_BRT = Mid(FT847CAT_BRT, 1, InStr(FT847CAT_BRT, ":") - 1)
    ' The flag only decides whether the port and rate boxes are enabled. Their text is filled in
    ' either case, so switching the check box on later shows the stored values.
    If FT847CAT_ON = "1" Then
        Check1.CheckState = 1
        Combo1.Enabled = True
        Combo2.Enabled = True
        Combo1.Text = FT847CAT_PORT
        Combo2.Text = FT847CAT_BRT
    Else
        Check1.CheckState = 0
        Combo1.Enabled = False
        Combo2.Enabled = False
        Combo1.Text = FT847CAT_PORT
        Combo2.Text = FT847CAT_BRT
    End If

    IC910CAT = GetINIValue("CAT", "IC910", My.Application.Info.DirectoryPath & "\zenteto.ini")
    If IC910CAT = "ERROR" Then IC910CAT = "0:COM1:9600:60:E0"
    IC910CAT_ON = Mid(IC910CAT, 1, 1)
    IC910CAT_PORT = Mid(IC910CAT, 3, 4)
    ' Column 12 separates a four-digit rate from a five-digit one. In the default
    ' "0:COM1:9600:60:E0", column 12 is ":", so the rate is columns 8–11 and the two addresses are
    ' columns 13–14 and 16–17. A five-digit rate moves both addresses one column right.
    If Mid(IC910CAT, 12, 1) = ":" Then
        ' 9600x ... 96 is fix (not "9600")
        IC910CAT_BRT = Mid(IC910CAT, 8, 4)
        IC910CAT_RXAD = Mid(IC910CAT, 13, 2)
        IC910CAT_TXAD = Mid(IC910CAT, 16, 2)
    Else
        ' 9600xx ... 9600, 19200, 34800 ... (only for future expansion)
        IC910CAT_BRT = Mid(IC910CAT, 8, 5)
        IC910CAT_RXAD = Mid(IC910CAT, 14, 2)
        IC910CAT_TXAD = Mid(IC910CAT, 17, 2)
    End If
    If IC910CAT_ON = "1" Then
        Check2.CheckState = 1
        Combo4.Enabled = True
        Combo5.Enabled = True
        ' Text8 and Text9 are disabled in both branches, so the two addresses are only shown here.
        ' BASYO_SAVE writes them back as they were loaded.
        Text8.Enabled = False
        Text9.Enabled = False
        Combo4.Text = IC910CAT_PORT
        Combo5.Text = IC910CAT_BRT
    Else
        Check2.CheckState = 0
        Combo4.Enabled = False
        Combo5.Enabled = False
        Text8.Enabled = False
        Text9.Enabled = False
        Combo4.Text = IC910CAT_PORT
        Combo5.Text = IC910CAT_BRT
    End If
    Text8.Text = IC910CAT_RXAD
    Text9.Text = IC910CAT_TXAD

    TS2000CAT = GetINIValue("CAT", "TS2000", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If TS2000CAT = "ERROR" Then TS2000CAT = "0:COM3:9600:"
    TS2000CAT_ON = Mid(TS2000CAT, 1, 1)
    TS2000CAT_PORT = Mid(TS2000CAT, 3, 4)
    TS2000CAT_BRT = Mid(TS2000CAT, 8)
    TS2000CAT_BRT = Mid(TS2000CAT_BRT, 1, InStr(TS2000CAT_BRT, ":") - 1)
    If TS2000CAT_ON = "1" Then
        Check3.CheckState = 1
        Combo7.Enabled = True
        Combo8.Enabled = True
        ' In this pair Combo8 holds the port and Combo7 the rate, the reverse of the other pairs'
        ' numbering. BASYO_SAVE writes them in the same order.
        Combo8.Text = TS2000CAT_PORT
        Combo7.Text = TS2000CAT_BRT
    Else
        Check3.CheckState = 0
        Combo7.Enabled = False
        Combo8.Enabled = False
        Combo8.Text = TS2000CAT_PORT
        Combo7.Text = TS2000CAT_BRT
    End If

    FT736CAT = GetINIValue("CAT", "FT736", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If FT736CAT = "ERROR" Then FT736CAT = "0:COM1:4800:"
    FT736CAT_ON = Mid(FT736CAT, 1, 1)
    FT736CAT_PORT = Mid(FT736CAT, 3, 4)
    FT736CAT_BRT = Mid(FT736CAT, 8)
    FT736CAT_BRT = Mid(FT736CAT_BRT, 1, InStr(FT736CAT_BRT, ":") - 1)
    If FT736CAT_ON = "1" Then
        Check4.CheckState = 1
        Combo9.Enabled = True
        Combo10.Enabled = True
        Combo9.Text = FT736CAT_PORT
        Combo10.Text = FT736CAT_BRT
    Else
        Check4.CheckState = 0
        Combo9.Enabled = False
        Combo10.Enabled = False
        Combo9.Text = FT736CAT_PORT
        Combo10.Text = FT736CAT_BRT
    End If

    NTP_ELM = GetINIValue("NTP_ELM", "NTP_TIME", My.Application.Info.DirectoryPath & "\zenteto.ini")
        If NTP_ELM = "ERROR" Then NTP_ELM = "SW_NORAS.EXE,,"
    ' The entry is program, first number, second number. For "prog,5,7", the program is "prog",
    ' the remainder "5,7" gives P1 = 5, and the remainder "7" gives P2 = 7. With the default's
    ' empty fields, Val("") makes both 0.
    NTP_SERVER_PROG = Mid(NTP_ELM, 1, InStr(NTP_ELM, ",") - 1)
            NTP_ELM = Mid(NTP_ELM, InStr(NTP_ELM, ",") + 1)
    NTP_SERVER_P1 = Val(Mid(NTP_ELM, 1, InStr(NTP_ELM, ",") - 1))
            NTP_ELM = Mid(NTP_ELM, InStr(NTP_ELM, ",") + 1)
    NTP_SERVER_P2 = Val(Mid(NTP_ELM, InStr(NTP_ELM, ",") + 1))

    Combo6.Text = NTP_SERVER_PROG
    ' Str gives a non-negative number a leading space, so the boxes show " 5". That space is saved
    ' back as typed, and Val ignores it on the next read.
    Text10.Text = Str(NTP_SERVER_P1)
    Text11.Text = Str(NTP_SERVER_P2)
        ' Setting the control texts and option buttons above fires their change handlers, which
        ' set alt_sw to 1. It is cleared only here, after every assignment, so a form that was
        ' merely opened does not ask to save on closing.
        alt_sw = 0
        data_set()
	End Sub
    ''' <summary>
    ''' Fills List1 with the first field of each record in zenteto.csv. The number of fields per record
    ''' comes from the first line, so every record must hold that many fields or later records are
    ''' read out of step. SBD(0) is unused.
    ''' </summary>
    Private Sub data_set()
Dim NC As Short
Dim I As Short
Dim SBD() As String
Dim FNO As Short
' NC is 0 when the file cannot be read or its first line is empty. In that case List1 stays empty.
NC = GetCntCSV(My.Application.Info.DirectoryPath & "\zenteto.csv")
If (NC < 1) Then Exit Sub
ReDim SBD(NC)
FileOpen(1, My.Application.Info.DirectoryPath & "\zenteto.csv", OpenMode.Input, , , 32000)
' EOF is tested only between records, so a final record with fewer than NC fields is read past the
' end of the file.
Do Until EOF(1)
  For I = 1 To NC
	Input(1, SBD(I))
  Next I
List1.Items.Add((SBD(1)))
Loop 
FileClose(1)
End Sub
	''' <summary>
	''' Returns the number of fields on fnm's first line as the number of commas plus one, so
	''' "a,b,c" gives 3. It returns 0 when the file cannot be opened or read, or when that line is
	''' empty. Commas inside quoted fields are counted too.
	''' </summary>
	Public Function GetCntCSV(ByRef fnm As String) As Short
' Resume Next lets a failed FileOpen or LineInput fall through to the Err.Number test instead of
' raising.
On Error Resume Next
Dim RLen As String
Dim flno As Short
Dim lno As Short
Dim Llen As Short
Dim l As Short
Dim RESULT As Short
Dim LDmy As String
flno = FreeFile
FileOpen(flno, fnm, OpenMode.Input, , , 32000)
LDmy = LineInput(flno)
If Err.Number Then
	FileClose(flno)
        On Error GoTo 0
	GetCntCSV = 0
	Exit Function
End If
FileClose(flno)
On Error GoTo 0
RESULT = 0
lno = 1
Llen = Len(LDmy)
If Len(LDmy) = 0 Then
	GetCntCSV = 0
	Exit Function
End If
RESULT = 1
For l = 1 To Llen Step 1
	If Mid(LDmy, l, 1) = "," Then RESULT += 1
Next l
GetCntCSV = RESULT
End Function

    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        ' CheckedChanged fires for the button being cleared as well as the one being selected.
        ' Testing Checked means only the selection sets the flag.
        If eventSender.Checked Then
            alt_sw = 1
        End If
    End Sub
    Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
        If eventSender.Checked Then
            alt_sw = 1
        End If
    End Sub
	''' <summary>
	''' Any key in Text1 or Text2, even one that leaves the text unchanged, empties Text4 and
	''' STRMGURID. That empty value is what BASYO_SAVE then writes.
	''' </summary>
	Private Sub text1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
        STRMGURID = ""
Text4.Text = ""
End Sub
	Private Sub text2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Text2.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
        STRMGURID = ""
Text4.Text = ""
End Sub
	Private Sub text5_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Text5.KeyDown
		Dim KeyCode As Short = eventArgs.KeyCode
		Dim Shift As Short = eventArgs.KeyData \ &H10000
' KeyDown runs before the pressed character is inserted. Only text already in the box is
' upper-cased, so the newest character is converted on the next key.
Text5.Text = UCase(Text5.Text)
End Sub
Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
' Each watched box sets alt_sw on any change, including changes made by code. Form2_Load resets
' the flag after filling them.
alt_sw = 1
End Sub
Private Sub Text2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text2.TextChanged
alt_sw = 1
End Sub
Private Sub Text3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text3.TextChanged
alt_sw = 1
End Sub
Private Sub Text5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text5.TextChanged
alt_sw = 1
End Sub
Private Sub Text6_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text6.TextChanged
alt_sw = 1
End Sub
Private Sub Text7_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text7.TextChanged
alt_sw = 1
End Sub
Private Sub Text8_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text8.TextChanged
alt_sw = 1
End Sub
Private Sub Text9_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text9.TextChanged
alt_sw = 1
End Sub
    ''' <summary>
    ''' Closing after an edit asks whether to save. Yes checks the numbers as Form10 does (a refused
    ''' field is emptied and the window stays open), then saves, and the program ends for a restart.
    ''' </summary>
    Private Sub Form2_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim chk_err As Short
        ' The flag decides whether closing asks at all. Answering No closes without saving.
        If alt_sw = 1 Then
            If MsgBox("観測場所の設定を保存しますか", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                basyo_chk(chk_err)
                If chk_err <> 0 Then
                    ' Cancelling the close keeps the form open with the rejected field emptied and
                    ' focused, so the user can correct it and close again.
                    eventArgs.Cancel = True
                    Exit Sub
                End If
                BASYO_SAVE()
                ' final_proc runs after the INI keys are written and the local map globals are
                ' set. End then stops the whole process, so nothing after the message runs.
                final_proc()
                MsgBox("プログラムを再起動してください")
                End
            End If
        End If
    End Sub
    ''' <summary>
    ''' The fields are tested in a fixed order and only the first one that ChkVal rejects is
    ''' reported, emptied and focused. chk_err gets a distinct code per field (2–5, 22, 21) and
    ''' stays 0 when all pass.
    ''' </summary>
    Private Sub basyo_chk(ByRef chk_err As Short)
        chk_err = 0
        If ChkVal(Text1, "000.00", "-90", "90") <> 0 Then
            MsgBox("緯度を－９０から９０の範囲の値をいれてください")
            Text1.Text = ""
            Text1.Focus()
            chk_err = 2
        ElseIf ChkVal(Text2, "000.00", "-180", "180") <> 0 Then
            MsgBox("経度を－１８０から１８０の範囲の値をいれてください")
            Text2.Text = ""
            Text2.Focus()
            chk_err = 3
        ElseIf ChkVal(Text3, "000.00", "0", "3000") <> 0 Then
            MsgBox("海抜を０から３０００の範囲の値をいれてください")
            Text3.Text = ""
            Text3.Focus()
            chk_err = 4
        ElseIf ChkVal(Combo3, "00", "-12", "12") <> 0 Then
            MsgBox("時間－１２から１２の範囲の値をいれてください")
            Combo3.Text = ""
            Combo3.Focus()
            chk_err = 5
        ElseIf ChkVal(Text7, "000", "-180", "180") <> 0 Or (Val(Text7.Text) Mod 5 <> 0) Then
            MsgBox("経度を－１８０から１８０の範囲で５の整数倍の値をいれてください")
            Text7.Text = ""
            Text7.Focus()
            chk_err = 22
        ElseIf ChkVal(Text6, "00", "-75", "75") <> 0 Or (Val(Text6.Text) Mod 5 <> 0) Then
            MsgBox("緯度を－７５から７５の範囲で５の整数倍の値をいれてください")
            Text6.Text = ""
            Text6.Focus()
            chk_err = 21
        End If
    End Sub
    ''' <summary>
    ''' Writes back each key Form2_Load reads, in the form it reads it. The local map goes into the
    ''' globals from which final_proc, run next, writes LOCAL_MAP.
    ''' </summary>
    Private Sub BASYO_SAVE()
        ' The texts are written exactly as the boxes hold them, with no trimming. Form2_Load reads
        ' them back unchanged the next time.
        SetINIValue(Text5.Text, "CALL", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(Text2.Text, "KEIDO", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(Text1.Text, "IDO", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(Text4.Text, "GURID", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(Text3.Text, "TAKASA", "POSITION", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(Combo3.Text, "JISA", "JIKAN", My.Application.Info.DirectoryPath & "\zenteto.ini")

        SetINIValue(Label5.Text, "TIZU", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
        ' Stored as "1" or "0" to match Form2_Load, which treats any value other than "1" as
        ' Option2.
        If Option1.Checked = True Then
            START_TIZU = "1"
        Else
            START_TIZU = "0"
        End If
        SetINIValue(START_TIZU, "START_TIZU", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(Label9.Text, "REDA", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
        LOCAL_MAP_NAME = Label10.Text
        LOCAL_KEIDO = Text7.Text
        LOCAL_IDO = Text6.Text
        SetINIValue(Label11.Text, "WORD_MAP", "HAIKEIZU", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(Label6.Text, "HIRU", "KESIKI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(Label7.Text, "YUUGATA", "KESIKI", My.Application.Info.DirectoryPath & "\zenteto.ini")
        SetINIValue(Label8.Text, "YORU", "KESIKI", My.Application.Info.DirectoryPath & "\zenteto.ini")

        ' CheckState gives "0" or "1" with no leading space, as the flag in column 1 must be.
        FT847CAT = CStr(Check1.CheckState) & ":" & Combo1.Text & ":" & Combo2.Text & ":"
        SetINIValue(FT847CAT, "CAT", "FT847", My.Application.Info.DirectoryPath & "\zenteto.ini")
        ' The rate from Combo5 fixes which column layout Form2_Load will pick on reading. A
        ' four-digit rate puts ":" in column 12, and a five-digit rate shifts the addresses.
        IC910CAT = CStr(Check2.CheckState) & ":" & Combo4.Text & ":" & Combo5.Text & ":" & Text8.Text & ":" & Text9.Text
        SetINIValue(IC910CAT, "CAT", "IC910", My.Application.Info.DirectoryPath & "\zenteto.ini")
        ' Port then rate, taken from Combo8 and Combo7, the same order Form2_Load fills them in.
        TS2000CAT = CStr(Check3.CheckState) & ":" & Combo8.Text & ":" & Combo7.Text & ":"
        SetINIValue(TS2000CAT, "CAT", "TS2000", My.Application.Info.DirectoryPath & "\zenteto.ini")
        FT736CAT = CStr(Check4.CheckState) & ":" & Combo9.Text & ":" & Combo10.Text & ":"
        SetINIValue(FT736CAT, "CAT", "FT736", My.Application.Info.DirectoryPath & "\zenteto.ini")

        ' Joined with commas in the same order Form2_Load splits them: program, first number,
        ' second number.
        NTP_ELM = Combo6.Text & "," & Text10.Text & "," & Text11.Text
        SetINIValue(NTP_ELM, "NTP_ELM", "NTP_TIME", My.Application.Info.DirectoryPath & "\zenteto.ini")
    End Sub
End Class
