' Manages up to five parallel groups of entries, each keyed by one text box (Text1, Text10,
' Text15, Text20, Text25) and holding its own value fields, combo box, option pair, check box and
' file list controls. Changing a group's check box or combo text sets the shared alt_sw flag to 1,
' and each check box also enables or disables its group's file list, labels and two text boxes.
' Command1 to Command5 pass a group's glid text box to glid_calc and show G_KEIDO and G_IDO to two
' decimals. Command6 validates every non-empty group in order and saves all five slots through
' KYOKU_JYOUHOU_SAVE. It then either closes the form or, when alt_sw is 1, runs final_proc and
' ends the program so it is restarted.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form10
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	
	''' <summary>
	''' The controls are declared WithEvents so that the Handles clauses below can attach to them;
	''' group 1 uses Text1 to Text5, Combo1, Option1/Option2, Check1, File1, Label31/36/37 and
	''' Text26/Text27.
	''' </summary>
	Public WithEvents Text7 As System.Windows.Forms.TextBox
	Public WithEvents Text6 As System.Windows.Forms.TextBox
	Public WithEvents Combo2 As System.Windows.Forms.ComboBox
	Public WithEvents Text27 As System.Windows.Forms.TextBox
	Public WithEvents Text26 As System.Windows.Forms.TextBox
	Public WithEvents Check1 As System.Windows.Forms.CheckBox
	''' <summary>
	''' A VB6 compatibility FileListBox that is usable only while Check1 is checked, together with
	''' Label31, Label36, Label37, Text26 and Text27.
	''' </summary>
	Public WithEvents File1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
	Public WithEvents Label37 As System.Windows.Forms.Label
	Public WithEvents Label36 As System.Windows.Forms.Label
	Public WithEvents Label31 As System.Windows.Forms.Label
	Public WithEvents Option2 As System.Windows.Forms.RadioButton
	Public WithEvents Option1 As System.Windows.Forms.RadioButton
	Public WithEvents Combo1 As System.Windows.Forms.ComboBox
	Public WithEvents Text5 As System.Windows.Forms.TextBox
	Public WithEvents Text2 As System.Windows.Forms.TextBox
	Public WithEvents Text3 As System.Windows.Forms.TextBox
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents Text1 As System.Windows.Forms.TextBox
#End Region 
    ''' <summary>
    ''' CheckState 1 equals CheckState.Checked, so only a fully checked box enables the group-1 file
    ''' controls; Unchecked (0) and Indeterminate (2) both fall to the Else branch and disable them.
    ''' alt_sw is set even when the state is changed from code, as KYOKU_JYOUHOU_SAVE does.
    ''' </summary>
    Private Sub Check1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check1.CheckStateChanged
        alt_sw = 1
        If Check1.CheckState = 1 Then
            Label31.Enabled = True
            File1.Enabled = True
            Label36.Enabled = True
            Label37.Enabled = True
            Text26.Enabled = True
            Text27.Enabled = True
        Else
            Label31.Enabled = False
            File1.Enabled = False
            Label36.Enabled = False
            Label37.Enabled = False
            Text26.Enabled = False
            Text27.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for group 2: Check2 governs File2, Label32, Label38, Label39, Text28 and
    ''' Text29.
    ''' </summary>
    Private Sub Check2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check2.CheckStateChanged
        alt_sw = 1
        If Check2.CheckState = 1 Then
            Label32.Enabled = True
            File2.Enabled = True
            Label38.Enabled = True
            Label39.Enabled = True
            Text28.Enabled = True
            Text29.Enabled = True
        Else
            Label32.Enabled = False
            File2.Enabled = False
            Label38.Enabled = False
            Label39.Enabled = False
            Text28.Enabled = False
            Text29.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for group 3, with Check3 governing File3, Label33, Label40, Label41, Text30 and
    ''' Text31.
    ''' </summary>
    Private Sub Check3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check3.CheckStateChanged
        alt_sw = 1
        If Check3.CheckState = 1 Then
            Label33.Enabled = True
            File3.Enabled = True
            Label40.Enabled = True
            Label41.Enabled = True
            Text30.Enabled = True
            Text31.Enabled = True
        Else
            Label33.Enabled = False
            File3.Enabled = False
            Label40.Enabled = False
            Label41.Enabled = False
            Text30.Enabled = False
            Text31.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for group 4, with Check4 governing File4, Label34, Label42, Label43, Text32 and
    ''' Text33.
    ''' </summary>
    Private Sub Check4_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check4.CheckStateChanged
        alt_sw = 1
        If Check4.CheckState = 1 Then
            Label34.Enabled = True
            File4.Enabled = True
            Label42.Enabled = True
            Label43.Enabled = True
            Text32.Enabled = True
            Text33.Enabled = True
        Else
            Label34.Enabled = False
            File4.Enabled = False
            Label42.Enabled = False
            Label43.Enabled = False
            Text32.Enabled = False
            Text33.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for group 5, with Check5 governing File5, Label35, Label44, Label45, Text34 and
    ''' Text35.
    ''' </summary>
    Private Sub Check5_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Check5.CheckStateChanged
        alt_sw = 1
        If Check5.CheckState = 1 Then
            Label35.Enabled = True
            File5.Enabled = True
            Label44.Enabled = True
            Label45.Enabled = True
            Text34.Enabled = True
            Text35.Enabled = True
        Else
            Label35.Enabled = False
            File5.Enabled = False
            Label44.Enabled = False
            Label45.Enabled = False
            Text34.Enabled = False
            Text35.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' TextChanged also fires when code changes the text, so clearing a non-empty combo in
    ''' KYOKU_JYOUHOU_SAVE sets alt_sw as well.
    ''' </summary>
    Private Sub Combo1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo1.TextChanged
        alt_sw = 1
    End Sub
    Private Sub Combo2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo2.TextChanged
        alt_sw = 1
    End Sub
    Private Sub Combo3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo3.TextChanged
        alt_sw = 1
    End Sub
    Private Sub Combo4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo4.TextChanged
        alt_sw = 1
    End Sub
    Private Sub Combo5_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo5.TextChanged
        alt_sw = 1
    End Sub
    ''' <summary>
    ''' Reads the group-1 glid field, runs glid_calc on it, and writes glid back so that any change
    ''' glid_calc makes appears in Text4. The format "##0.00" always shows two decimals: a G_KEIDO
    ''' of 135.5 displays as "135.50", and 7 displays as "7.00".
    ''' </summary>
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        glid = Text4.Text
        glid_calc(Text4, glid, G_KEIDO, G_IDO)
        Text4.Text = glid

        Text2.Text = VB6.Format(G_KEIDO, "##0.00")
        Text3.Text = VB6.Format(G_IDO, "##0.00")
    End Sub
    ''' <summary>
    ''' Group 2 keeps its glid in Text9 and shows the results in Text7 and Text8, so the text box
    ''' numbers do not follow group-1 order.
    ''' </summary>
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
        glid = Text9.Text
        glid_calc(Text9, glid, G_KEIDO, G_IDO)
        Text9.Text = glid

        Text7.Text = VB6.Format(G_KEIDO, "##0.00")
        Text8.Text = VB6.Format(G_IDO, "##0.00")
    End Sub
    ''' <summary>
    ''' Group 3 uses Text14 for glid and shows the results in Text12 and Text13.
    ''' </summary>
    Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
        glid = Text14.Text
        glid_calc(Text14, glid, G_KEIDO, G_IDO)
        Text14.Text = glid

        Text12.Text = VB6.Format(G_KEIDO, "##0.00")
        Text13.Text = VB6.Format(G_IDO, "##0.00")
    End Sub
    ''' <summary>
    ''' Group 4 uses Text19 for glid and shows the results in Text17 and Text18.
    ''' </summary>
    Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
        glid = Text19.Text
        glid_calc(Text19, glid, G_KEIDO, G_IDO)
        Text19.Text = glid

        Text17.Text = VB6.Format(G_KEIDO, "##0.00")
        Text18.Text = VB6.Format(G_IDO, "##0.00")
    End Sub
    ''' <summary>
    ''' Group 5 uses Text24 for glid and shows the results in Text22 and Text23.
    ''' </summary>
    Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
        glid = Text24.Text
        glid_calc(Text24, glid, G_KEIDO, G_IDO)
        Text24.Text = glid

        Text22.Text = VB6.Format(G_KEIDO, "##0.00")
        Text23.Text = VB6.Format(G_IDO, "##0.00")
    End Sub
    Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click

        ' When all five key fields are empty, nothing is validated. Saving happens only if alt_sw
        ' was already 1 before this click; otherwise the form simply closes.
        If Text1.Text = "" And Text10.Text = "" And Text15.Text = "" And Text20.Text = "" And Text25.Text = "" Then
            If alt_sw = 1 Then
                KYOKU_JYOUHOU_SAVE()
                final_proc()
                ' After the restart message, End stops the whole program at once, so Me.Close and
                ' any closing events are not reached.
                MsgBox("プログラムを再起動してください")
                End
            End If
            Me.Close()
            Exit Sub
        End If
        ' Each check call receives CHK_ERR and is tested afterwards. The first non-zero value
        ' stops the chain and is reported, so later groups are not checked.
        Dim CHK_ERR As Short
        CHK_ERR = 0
        If Not Text1.Text = "" Then
            ' The first pass runs kyoku_jyouhou_chk for groups 1 to 5, only for groups whose key
            ' field is filled. Its arguments are the key, the two formatted value fields, the
            ' remaining text box and the combo; the glid field is not passed.
            kyoku_jyouhou_chk(Text1, Text2, Text3, Text5, Combo1, CHK_ERR)
        End If
        If CHK_ERR = 0 Then
            CHK_ERR = 0
            If Not Text10.Text = "" Then
                kyoku_jyouhou_chk(Text10, Text7, Text8, Text6, Combo2, CHK_ERR)
            End If
            If CHK_ERR = 0 Then
                CHK_ERR = 0
                If Not Text15.Text = "" Then
                    kyoku_jyouhou_chk(Text15, Text12, Text13, Text11, Combo3, CHK_ERR)
                End If
                If CHK_ERR = 0 Then
                    CHK_ERR = 0
                    If Not Text20.Text = "" Then
                        kyoku_jyouhou_chk(Text20, Text17, Text18, Text16, Combo4, CHK_ERR)
                    End If
                    If CHK_ERR = 0 Then
                        CHK_ERR = 0
                        If Not Text25.Text = "" Then
                            kyoku_jyouhou_chk(Text25, Text22, Text23, Text21, Combo5, CHK_ERR)
                        End If
                        If CHK_ERR = 0 Then
                            CHK_ERR = 0
                            If Not Text1.Text = "" Then
                                ' The second pass runs kyoku_jyouhou_chk2 on each group's first
                                ' option button, check box, label and two text boxes. It is gated
                                ' on the key field, not on the check box state.
                                kyoku_jyouhou_chk2(Option1, Check1, Label31, Text26, Text27, CHK_ERR)
                            End If
                            If CHK_ERR = 0 Then
                                CHK_ERR = 0
                                If Not Text10.Text = "" Then
                                    kyoku_jyouhou_chk2(Option3, Check2, Label32, Text28, Text29, CHK_ERR)
                                End If
                                If CHK_ERR = 0 Then
                                    CHK_ERR = 0
                                    If Not Text15.Text = "" Then
                                        kyoku_jyouhou_chk2(Option5, Check3, Label33, Text30, Text31, CHK_ERR)
                                    End If
                                    If CHK_ERR = 0 Then
                                        CHK_ERR = 0
                                        If Not Text20.Text = "" Then
                                            kyoku_jyouhou_chk2(Option7, Check4, Label34, Text32, Text33, CHK_ERR)
                                        End If
                                        If CHK_ERR = 0 Then
                                            CHK_ERR = 0
                                            If Not Text25.Text = "" Then
                                                kyoku_jyouhou_chk2(Option9, Check5, Label35, Text34, Text35, CHK_ERR)
                                            End If
                                            If CHK_ERR = 0 Then
                                                If CHK_ERR = 0 Then
                                                    ' The save runs before alt_sw is tested, and the
                                                    ' clearing it does can set alt_sw through the check
                                                    ' box and combo handlers. As a result, emptying a
                                                    ' group that still had a checked box or combo text
                                                    ' leads to the restart path.
                                                    KYOKU_JYOUHOU_SAVE()
                                                    If alt_sw = 1 Then
                                                        final_proc()
                                                        MsgBox("プログラムを再起動してください")
                                                        End
                                                    Else
                                                        Me.Close()
                                                    End If
                                                Else
                                                    ' Here CHK_ERR is concatenated directly, while the
                                                    ' other branches use Str. Str adds a leading space
                                                    ' for non-negative numbers, so a value of 3 reads
                                                    ' "CHK_ERR=3" here and "CHK_ERR= 3" elsewhere.
                                                    MsgBox("エラーが発生しました CHK_ERR=" & CHK_ERR)
                                                End If
                                            Else
                                                MsgBox("エラーが発生しました CHK_ERR=" & Str(CHK_ERR))
                                            End If
                                        Else
                                            MsgBox("エラーが発生しました CHK_ERR=" & Str(CHK_ERR))
                                        End If
                                    Else
                                        MsgBox("エラーが発生しました CHK_ERR=" & Str(CHK_ERR))
                                    End If
                                Else
                                    MsgBox("エラーが発生しました CHK_ERR=" & Str(CHK_ERR))
                                End If
                            Else
                                MsgBox("エラーが発生しました CHK_ERR=" & Str(CHK_ERR))
                            End If
                        Else
                            MsgBox("エラーが発生しました CHK_ERR=" & Str(CHK_ERR))
                        End If
                    Else
                        MsgBox("エラーが発生しました CHK_ERR=" & Str(CHK_ERR))
                    End If
                Else
                    MsgBox("エラーが発生しました CHK_ERR=" & Str(CHK_ERR))
                End If
            Else
                MsgBox("エラーが発生しました CHK_ERR=" & Str(CHK_ERR))
            End If
        Else
            MsgBox("エラーが発生しました CHK_ERR=" & Str(CHK_ERR))
        End If
    End Sub
    ''' <summary>
    ''' Resets every control of each group whose key field is empty, then writes all five slots with
    ''' KYOKU_SAVE, including the blanked ones. Empty groups are therefore stored as cleared entries
    ''' rather than skipped.
    ''' </summary>
    Private Sub KYOKU_JYOUHOU_SAVE()
        If Text1.Text = "" Then
            Text2.Text = ""
            Text3.Text = ""
            Text4.Text = ""
            Text5.Text = ""
            Combo1.Text = ""
            ' The group is reset to its first option button, so an empty slot is saved with
            ' Option1 selected.
            Option1.Checked = True
            Option2.Checked = False
            Label31.Text = ""
            ' Unchecking from code raises Check1_CheckStateChanged if the box was checked, which
            ' disables the group-1 file controls and sets alt_sw.
            Check1.CheckState = System.Windows.Forms.CheckState.Unchecked
            Text26.Text = ""
            Text27.Text = ""
        End If
        If Text10.Text = "" Then
            Text7.Text = ""
            Text8.Text = ""
            Text9.Text = ""
            Text6.Text = ""
            Combo2.Text = ""
            Option3.Checked = True
            Option4.Checked = False
            Label32.Text = ""
            Check2.CheckState = System.Windows.Forms.CheckState.Unchecked
            Text28.Text = ""
            Text29.Text = ""
        End If
        If Text15.Text = "" Then
            Text12.Text = ""
            Text13.Text = ""
            Text14.Text = ""
            Text11.Text = ""
            Combo3.Text = ""
            Option5.Checked = True
            Option6.Checked = False
            Label33.Text = ""
            Check3.CheckState = System.Windows.Forms.CheckState.Unchecked
            Text30.Text = ""
            Text31.Text = ""
        End If
        If Text20.Text = "" Then
            Text17.Text = ""
            Text18.Text = ""
            Text19.Text = ""
            Text16.Text = ""
            Combo4.Text = ""
            Option7.Checked = True
            Option8.Checked = False
            Label34.Text = ""
            Check4.CheckState = System.Windows.Forms.CheckState.Unchecked
            Text32.Text = ""
            Text33.Text = ""
        End If
        If Text25.Text = "" Then
            Text22.Text = ""
            Text23.Text = ""
            Text24.Text = ""
            Text21.Text = ""
            Combo5.Text = ""
            Option9.Checked = True
            Option10.Checked = False
            Label35.Text = ""
            Check5.CheckState = System.Windows.Forms.CheckState.Unchecked
            Text34.Text = ""
            Text35.Text = ""
        End If
        ' The first argument is the slot number from 1 to 5, followed by the key, the two
        ' formatted values, the glid field, the remaining text box and the combo. The label text
        ' is wrapped in parentheses so it is passed as a value, and KYOKU_SAVE cannot write back
        ' into Label31.Text.
        KYOKU_SAVE(1, Text1, Text2, Text3, Text4, Text5, Combo1, (Label31.Text))
        ' Slot 2 follows the group-2 layout (Text10, Text7, Text8, Text9, Text6); the other slots
        ' likewise follow their own groups' controls.
        KYOKU_SAVE(2, Text10, Text7, Text8, Text9, Text6, Combo2, (Label32.Text))
        KYOKU_SAVE(3, Text15, Text12, Text13, Text14, Text11, Combo3, (Label33.Text))
        KYOKU_SAVE(4, Text20, Text17, Text18, Text19, Text16, Combo4, (Label34.Text))
        KYOKU_SAVE(5, Text25, Text22, Text23, Text24, Text21, Combo5, (Label35.Text))
    End Sub
End Class
