' Edits up to five station records on a settings form. kyoku_jyouhou_chk and kyoku_jyouhou_chk2
' check a station's call sign, position, altitude, time offset and local-map settings; each stops
' at the first bad field with a message, a focus move and an error code. KYOKU_SAVE then writes
' one station as a comma-separated line to the ini file. glid_calc turns a six-character
' Maidenhead grid locator into longitude and latitude. Each station has an option-button pair that
' enables or disables its map controls, and that state becomes the 0/1 flag in the saved line. The
' form-level alt_sw flag is cleared after loading and set to 1 by text edits, option changes and a
' successful locator conversion.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class Form10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes station i (1 to 5) as one comma-separated line under KYOKU{i} and KYOKU-INFO in
    ''' zenteto.ini in the application folder; any other i writes nothing. Field order: upper-cased
    ''' call sign, CTL2 to CTL6 text, option flag, check state, ctl7, then the station's two text
    ''' boxes (Text26 and Text27 for station 1).
    ''' </summary>
    Private Sub KYOKU_SAVE(ByRef i As Short, ByRef CTL1 As Object, ByRef CTL2 As Object, ByRef CTL3 As Object, ByRef CTL4 As Object, ByRef CTL5 As Object, ByRef CTL6 As Object, ByRef ctl7 As String)
        Dim kankyou As String

        ' CTL1 to CTL6 are typed Object, so each .Text is resolved late-bound at run time, which
        ' needs Option Strict Off. A control without a Text member fails only when this line runs.
        kankyou = UCase(CTL1.Text) & "," & CTL2.Text & "," & CTL3.Text & "," & CTL4.Text & "," & CTL5.Text & "," + CTL6.Text
        ' The five If blocks are separate tests on the same i, so at most one of them runs. Each
        ' block appends its station's own option flag, check state and text boxes to the shared
        ' prefix built above.
        If i = 1 Then
            ' Option1 checked gives flag 0. Any other state, including neither button of the pair
            ' checked, gives 1.
            If Option1.Checked = True Then
                kankyou = kankyou & ",0"
            Else
                kankyou = kankyou & ",1"
            End If
            ' Str puts a leading space before non-negative numbers, so this field is stored as "
            ' 1" or " 0". When the box is unchecked, ctl7 is left out but its empty slot is kept,
            ' so the field count is the same either way. Example: call sign "ab1", unchecked,
            ' Option1 set gives "AB1,<CTL2>,...,<CTL6>,0, 0,,<Text26>,<Text27>".
            If Check1.CheckState = 1 Then
                kankyou = kankyou & "," & Str(Check1.CheckState) & "," & ctl7 & "," & Text26.Text & "," & Text27.Text
            Else
                kankyou = kankyou & "," & Str(Check1.CheckState) & ",," & Text26.Text & "," & Text27.Text
            End If
            SetINIValue(kankyou, "KYOKU1", "KYOKU-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        End If
        If i = 2 Then
            If Option3.Checked = True Then
                kankyou = kankyou & ",0"
            Else
                kankyou = kankyou & ",1"
            End If
            If Check2.CheckState = 1 Then
                kankyou = kankyou & "," & Str(Check2.CheckState) & "," & ctl7 & "," & Text28.Text & "," & Text29.Text
            Else
                kankyou = kankyou & "," & Str(Check2.CheckState) & ",," & Text28.Text & "," & Text29.Text
            End If
            SetINIValue(kankyou, "KYOKU2", "KYOKU-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")
        End If
        If i = 3 Then
            If Option5.Checked = True Then
                kankyou = kankyou & ",0"
            Else
                kankyou = kankyou & ",1"
            End If
            If Check3.CheckState = 1 Then
                kankyou = kankyou & "," & Str(Check3.CheckState) & "," & ctl7 & "," & Text30.Text & "," & Text31.Text
            Else
                kankyou = kankyou & "," & Str(Check3.CheckState) & ",," & Text30.Text & "," & Text31.Text
            End If
            SetINIValue(kankyou, "KYOKU3", "KYOKU-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")

        End If
        If i = 4 Then
            If Option7.Checked = True Then
                kankyou = kankyou & ",0"
            Else
                kankyou = kankyou & ",1"
            End If
            If Check4.CheckState = 1 Then
                kankyou = kankyou & "," & Str(Check4.CheckState) & "," & ctl7 & "," & Text32.Text & "," & Text33.Text
            Else
                kankyou = kankyou & "," & Str(Check4.CheckState) & ",," & Text32.Text & "," & Text33.Text
            End If
            SetINIValue(kankyou, "KYOKU4", "KYOKU-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")

        End If
        If i = 5 Then
            If Option9.Checked = True Then
                kankyou = kankyou & ",0"
            Else
                kankyou = kankyou & ",1"
            End If
            If Check5.CheckState = 1 Then
                kankyou = kankyou & "," & Str(Check5.CheckState) & "," & ctl7 & "," & Text34.Text & "," & Text35.Text
            Else
                kankyou = kankyou & "," & Str(Check5.CheckState) & ",," & Text34.Text & "," & Text35.Text
            End If
            SetINIValue(kankyou, "KYOKU5", "KYOKU-INFO", My.Application.Info.DirectoryPath & "\zenteto.ini")

        End If
    End Sub

    ''' <summary>
    ''' Only closes the form; this handler writes nothing to zenteto.ini.
    ''' </summary>
    Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Converts glid into degrees in G_KEIDO (longitude) and G_IDO (latitude) and sets alt_sw to 1
    ''' on success. On any bad character it shows a message, focuses ctl and exits. Because the
    ''' outputs are ByRef and updated step by step, an early exit leaves the caller with partly
    ''' computed values. glid itself comes back upper-cased.
    ''' </summary>
    Private Sub glid_calc(ByRef ctl As System.Windows.Forms.TextBox, ByRef glid As String, ByRef G_KEIDO As Double, ByRef G_IDO As Double)
        Dim IKITI As String
        Dim iwk As Double
        Dim lwk As Double

        ' An empty locator is rejected before any Mid call. A one-character locator reaches the
        ' second letter check with Mid returning an empty string, which fails that check.
        If glid = "" Then
            MsgBox("グリッドロケータのデータが入力されていません。")
            ctl.Focus()
            Exit Sub
        End If

        ' Upper-casing first lets lower-case input pass the "A" to "R" and "A" to "X" range tests.
        glid = UCase(glid)
        IKITI = Mid(glid, 1, 1)
        If IKITI >= "A" And IKITI <= "R" Then
        Else
            MsgBox("フィールド部が　ＡからＲ以外が指定されています。")
            ctl.Focus()
            Exit Sub
        End If
        ' Field letters A to R map to -9 to 8, times 20 degrees, giving -180 to 160 for longitude.
        ' The second letter, times 10, gives -90 to 80 for latitude.
        lwk = Asc(IKITI) - Asc("A") - 9
        G_KEIDO = lwk * 20
        IKITI = Mid(glid, 2, 1)
        If IKITI >= "A" And IKITI <= "R" Then
        Else
            MsgBox("フィールド部が　ＡからＲ以外が指定されています。")
            ctl.Focus()
            Exit Sub
        End If
        G_IDO = (Asc(IKITI) - Asc("A") - 9) * 10
        ' Assigning the two square characters to a Double raises an error when they do not convert
        ' to a number. That includes a locator shorter than three characters, whose Mid result is
        ' empty. The error jumps to errproc1.
        On Error GoTo errproc1
        iwk = Mid(glid, 3, 2)
        ' Tens digit times 2 degrees goes to longitude, units digit times 1 degree goes to
        ' latitude. Example: "PM95VQ" gives P 120 and M 30, then 95 makes them 138 and 35. V adds
        ' 21*2/24 = 1.75 and Q adds 16/24, ending at 139.75 and about 35.667.
        G_KEIDO = G_KEIDO + (Int(iwk / 10) * 2)
        G_IDO = G_IDO + (iwk Mod 10)
        On Error GoTo errproc2
        IKITI = Mid(glid, 5, 1)
        ' A four-character locator reaches this test with an empty string and is rejected here.
        ' The result is the south-west corner of the subsquare; no half-cell offset is added.
        If IKITI >= "A" And IKITI <= "X" Then
        Else
            MsgBox("サブスクエア－部が　ＡからＸ以外が指定されています。")
            ctl.Focus()
            Exit Sub
        End If
        G_KEIDO = G_KEIDO + ((Asc(IKITI) - Asc("A")) * 2 / 24)
        IKITI = Mid(glid, 6, 1)
        If IKITI >= "A" And IKITI <= "X" Then
        Else
            MsgBox("サブスクエア－部が　ＡからＸ以外が指定されています。")
            ctl.Focus()
            Exit Sub
        End If
        G_IDO = G_IDO + ((Asc(IKITI) - Asc("A")) * 1 / 24)
        ' alt_sw is set only after all six characters pass.
        alt_sw = 1
        Exit Sub

errproc1:
        MsgBox("スクエア－部分が数字になっていません。")
        ctl.Focus()
        Exit Sub
errproc2:
        MsgBox("サブスクエア－部分が記号になっていません｡ ")
        ctl.Focus()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, so chk_err (0 when all pass)
    ''' names a single field. The order is call sign 1, CTL3 latitude 2, CTL2 longitude 3, CTL4
    ''' altitude 4, CTL5 hour offset 5. Any non-zero ChkVal result counts as a failure. Failed
    ''' numeric boxes are cleared; an empty call sign is only focused.
    ''' </summary>
    Private Sub kyoku_jyouhou_chk(ByRef CTL1 As Object, ByRef CTL2 As Object, ByRef CTL3 As Object, ByRef CTL4 As Object, ByRef CTL5 As Object, ByRef chk_err As Short)
        chk_err = 0
        If CTL1.Text = "" Then
            MsgBox("コールサインが入力されていません")
            CTL1.Focus()
            chk_err = 1
        ElseIf ChkVal(CTL3, "000.00", "-90", "90") <> 0 Then
            MsgBox("緯度を－９０から９０の範囲の値をいれてください")
            CTL3.Text = ""
            CTL3.Focus()
            chk_err = 2
        ElseIf ChkVal(CTL2, "000.00", "-180", "180") <> 0 Then
            MsgBox("経度を－１８０から１８０の範囲の値をいれてください")
            CTL2.Text = ""
            CTL2.Focus()
            chk_err = 3
        ElseIf ChkVal(CTL4, "000.00", "0", "3000") <> 0 Then
            MsgBox("海抜を０から３０００の範囲の値をいれてください")
            CTL4.Text = ""
            CTL4.Focus()
            chk_err = 4
        ElseIf ChkVal(CTL5, "00", "-12", "12") <> 0 Then
            MsgBox("時間－１２から１２の範囲の値をいれてください")
            CTL5.Text = ""
            CTL5.Focus()
            chk_err = 5

        Else

        End If

    End Sub

    ''' <summary>
    ''' When either CTL1 or CTL2 is unchecked, the map settings are not examined and chk_err stays
    ''' 0. Otherwise it checks a chosen map name (20), CTL4 longitude (22) and CTL5 latitude (21),
    ''' in that order.
    ''' </summary>
    Private Sub kyoku_jyouhou_chk2(ByRef CTL1 As Object, ByRef CTL2 As Object, ByRef CTL3 As Object, ByRef CTL4 As Object, ByRef CTL5 As Object, ByRef chk_err As Short)
        chk_err = 0
        If CTL1.checked = False Then
        ElseIf CTL2.checked = False Then
        ElseIf CTL3.text = "" Then
            ' This case sets code 20 but moves no focus and clears nothing.
            MsgBox("使用するローカル地図を選択してください")
            chk_err = 20
        ElseIf ChkVal(CTL4, "000", "-180", "180") <> 0 Then
            MsgBox("経度を－１８０から１８０の範囲で５の整数倍の値をいれてください")
            CTL4.Text = ""
            CTL4.Focus()
            chk_err = 22
        ElseIf (Val(CTL4.Text) Mod 5 <> 0) Then
            MsgBox("経度を－１８０から１８０の範囲で５の整数倍の値をいれてください")
            CTL4.Text = ""
            CTL4.Focus()
            chk_err = 22
        ElseIf ChkVal(CTL5, "00", "-75", "75") <> 0 Then
            MsgBox("緯度を－７５から７５の範囲で５の整数倍の値をいれてください")
            CTL5.Text = ""
            CTL5.Focus()
            chk_err = 21
        ElseIf (Val(CTL5.Text) Mod 5 <> 0) Then
            MsgBox("緯度を－７５から７５の範囲で５の整数倍の値をいれてください")
            CTL5.Text = ""
            CTL5.Focus()
            chk_err = 21
        Else

        End If

    End Sub

    '** 処理内容　　　　：マップファイル選択時にラベルにファイル名を表示
    Private Sub File1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File1.SelectedIndexChanged
        '*--- 使用するローカルファイルを1-5に置く
        Label31.Text = File1.FileName

    End Sub

    '** 処理内容　　　　：マップファイル選択時にラベルにファイル名を表示
    Private Sub File2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File2.SelectedIndexChanged
        '*--- 使用するローカルファイルを1-5に置く
        Label32.Text = File2.FileName

    End Sub

    '** 処理内容　　　　：マップファイル選択時にラベルにファイル名を表示
    Private Sub File3_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File3.SelectedIndexChanged
        '*--- 使用するローカルファイルを1-5に置く
        Label33.Text = File3.FileName

    End Sub

    '** 処理内容　　　　：マップファイル選択時にラベルにファイル名を表示
    Private Sub File4_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File4.SelectedIndexChanged
        '*--- 使用するローカルファイルを1-5に置く
        Label34.Text = File4.FileName

    End Sub

    '** 処理内容　　　　：マップファイル選択時にラベルにファイル名を表示
    Private Sub File5_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles File5.SelectedIndexChanged
        '*--- 使用するローカルファイルを1-5に置く
        Label35.Text = File5.FileName

    End Sub

    '** 処理内容　　　　：画面表示時に初期値を設定するロジックを実行する
    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Form10_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Settings are loaded before alt_sw is reset.
        Call KYOKU_INFO_GET()
        ' Resetting after the load means that if KYOKU_INFO_GET changes text or option state and
        ' fires this form's handlers that set alt_sw, the flag still starts at 0.
        alt_sw = 0

    End Sub

    '** 処理内容　　　　：ローカルは設定内容を変更可能な状態にする
    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option1.CheckedChanged
        ' CheckedChanged also fires on the button losing its check. Testing Checked lets only the
        ' newly selected button act. Option1 enables station 1's map controls, and its partner
        ' Option2 disables them.
        If eventSender.Checked Then
            alt_sw = 1
            Frame16.Enabled = True
            Label31.Enabled = True
            File1.Enabled = True
            Check1.Enabled = True
            Label36.Enabled = True
            Label37.Enabled = True
            Text26.Enabled = True
            Text27.Enabled = True

        End If

    End Sub

    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Option10_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option10.CheckedChanged
        ' Option10 is station 5's disabling partner of Option9. Clearing Label35 drops the
        ' displayed map file name along with disabling the group.
        If eventSender.Checked Then
            alt_sw = 1
            Frame20.Enabled = False
            Label35.Enabled = False
            File5.Enabled = False
            Label35.Text = ""
            Check5.Enabled = False
            Label44.Enabled = False
            Label45.Enabled = False
            Text34.Enabled = False
            Text35.Enabled = False

        End If

    End Sub

    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Option2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option2.CheckedChanged
        ' Disabling station 1 also blanks Label31, the label that File1_SelectedIndexChanged
        ' fills. Re-enabling with Option1 does not restore the name.
        If eventSender.Checked Then
            alt_sw = 1
            Frame16.Enabled = False
            Label31.Enabled = False
            File1.Enabled = False
            Label31.Text = ""
            Check1.Enabled = False
            Label36.Enabled = False
            Label37.Enabled = False
            Text26.Enabled = False
            Text27.Enabled = False

        End If

    End Sub

    '** 処理内容　　　　：ローカルは設定内容を変更可能な状態にする
    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Option3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option3.CheckedChanged
        If eventSender.Checked Then
            alt_sw = 1
            Frame17.Enabled = True
            Label32.Enabled = True
            File2.Enabled = True
            Check2.Enabled = True
            Label38.Enabled = True
            Label39.Enabled = True
            Text28.Enabled = True
            Text29.Enabled = True

        End If

    End Sub

    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Option4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option4.CheckedChanged
        ' Station 2's disable pair of Option3, mirroring Option2 with Frame17, File2, Check2 and
        ' Text28/Text29.
        If eventSender.Checked Then
            alt_sw = 1
            Frame17.Enabled = False
            Label32.Enabled = False
            File2.Enabled = False
            Label32.Text = ""
            Check2.Enabled = False
            Label38.Enabled = False
            Label39.Enabled = False
            Text28.Enabled = False
            Text29.Enabled = False

        End If

    End Sub

    '** 処理内容　　　　：ローカルは設定内容を変更可能な状態にする
    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Option5_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option5.CheckedChanged
        If eventSender.Checked Then
            alt_sw = 1
            Frame18.Enabled = True
            Label33.Enabled = True
            File3.Enabled = True
            Check3.Enabled = True
            Label40.Enabled = True
            Label41.Enabled = True
            Text30.Enabled = True
            Text31.Enabled = True

        End If

    End Sub

    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Option6_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option6.CheckedChanged
        ' Station 3's disable pair of Option5, using Frame18, File3, Check3 and Text30/Text31.
        If eventSender.Checked Then
            alt_sw = 1
            Frame18.Enabled = False
            Label33.Enabled = False
            File3.Enabled = False
            Label33.Text = ""
            Check3.Enabled = False
            Label40.Enabled = False
            Label41.Enabled = False
            Text30.Enabled = False
            Text31.Enabled = False

        End If

    End Sub

    '** 処理内容　　　　：ローカルは設定内容を変更可能な状態にする
    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Option7_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option7.CheckedChanged
        If eventSender.Checked Then
            alt_sw = 1
            Frame19.Enabled = True
            Label34.Enabled = True
            File4.Enabled = True
            Check4.Enabled = True
            Label42.Enabled = True
            Label43.Enabled = True
            Text32.Enabled = True
            Text33.Enabled = True

        End If

    End Sub

    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Option8_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option8.CheckedChanged
        ' Station 4's disable pair of Option7, using Frame19, File4, Check4 and Text32/Text33.
        If eventSender.Checked Then
            alt_sw = 1
            Frame19.Enabled = False
            Label34.Enabled = False
            File4.Enabled = False
            Label34.Text = ""
            Check4.Enabled = False
            Label42.Enabled = False
            Label43.Enabled = False
            Text32.Enabled = False
            Text33.Enabled = False

        End If

    End Sub

    '** 処理内容　　　　：ローカルは設定内容を変更可能な状態にする
    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Option9_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Option9.CheckedChanged
        If eventSender.Checked Then
            alt_sw = 1
            Frame20.Enabled = True
            Label35.Enabled = True
            File5.Enabled = True
            Check5.Enabled = True
            Label44.Enabled = True
            Label45.Enabled = True
            Text34.Enabled = True
            Text35.Enabled = True

        End If

    End Sub

    '** 処理内容　　　　：テキストボックスの内容更新時（フォーカス着き色々解除）にフラグをオンにする
    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
        ' Any change to the text, typed or set from code, marks the form as altered.
        alt_sw = 1

    End Sub

    '** 処理内容　　　　：テキストボックスの内容更新時（フォーカス着き色々解除）にフラグをオンにする
    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Text10_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text10.TextChanged
        alt_sw = 1

    End Sub

    '** 処理内容　　　　：テキストボックスの内容更新時（フォーカス着き色々解除）にフラグをオンにする
    '** 変更履歴　　　　：
    '** 　　　　０１．2012/04/12 新規

    Private Sub Text11_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text11.TextChanged
        alt_sw = 1

    End Sub

End Class
