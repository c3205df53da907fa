Option Strict Off
Option Explicit On
Friend Class Form21
	Inherits System.Windows.Forms.Form
	Dim sch_gyou As Short ' List1's line of the running pass; -1 from its LOS until the CAT has stopped

	Private Sub Form21_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim cnt As Short

		For cnt = 0 To 23
			Combo4.Items.Add(Format(cnt, "00"))
			Combo6.Items.Add(Format(cnt, "00"))
		Next
		For cnt = 0 To 59
			Combo5.Items.Add(Format(cnt, "00"))
			Combo7.Items.Add(Format(cnt, "00"))
		Next
		Combo3.Text = F21_RIGU
	End Sub

	Private Sub Combo1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo1.SelectedIndexChanged
		Dim cnt As Short

		Combo2.Items.Clear()
		If Combo1.SelectedIndex < 0 Then
			Exit Sub
		End If
		For cnt = 0 To 6
			If EISEI_TBL(Combo1.SelectedIndex, cnt) <> "" Then
				Combo2.Items.Add(EISEI_TBL(Combo1.SelectedIndex, cnt))
			End If
		Next
	End Sub

	Private Sub Combo3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Combo3.TextChanged
		Label14.Enabled = (Combo3.Text = "気象衛星受信機")
		Text1.Enabled = (Combo3.Text = "気象衛星受信機")
	End Sub

	Public Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		List1.Items.Add(Combo1.Text & " " & Combo2.Text & " " & Combo4.Text & ":" & Combo5.Text & " " & Combo6.Text & ":" & Combo7.Text & " " & Text1.Text)
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub

	' Closing the window ends schedule registration and schedule mode.
	Private Sub Form21_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		schedule_sw = 0
		schedule_mode_sw = 0
	End Sub

	' Timer1 ticks each 0.9 s, out of step with the rig windows' one-second timers, so that a
	' repeated stop comes while no rig window waits for the radio.
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		schedule_check(Now)
	End Sub

	' A List1 line is "group satellite AOS LOS max-elevation"; the times are read from the end,
	' as satellite names may hold spaces. At a pass's AOS the CAT of the rig in Combo3 starts in
	' schedule mode, at its LOS it stops; the stop is repeated each tick until the CAT reads 0.
	Public Sub schedule_check(ByVal jikan As Date)
		Dim cnt As Short
		Dim tmp() As String

		For cnt = 0 To List1.Items.Count - 1
			tmp = Split(List1.Items(cnt), " ")
			If schedule_mode_sw = 0 And tmp(UBound(tmp) - 2) = Format(jikan, "HH:mm") Then
				schedule_mode_sw = 1
				sch_gyou = cnt
				Call eisei_sentaku(List1.Items(cnt), tmp)
				Call rig_cat(1)
			ElseIf schedule_mode_sw = 1 And (cnt = sch_gyou And tmp(UBound(tmp) - 1) = Format(jikan, "HH:mm") Or sch_gyou = -1) Then
				sch_gyou = -1
				If rig_cat(0) = 0 Then schedule_mode_sw = 0
			End If
		Next
	End Sub

	' The pass's group is shown as Form1's group buttons show it, then its satellite is selected
	' as a click on its label in Form1 does.
	Private Sub eisei_sentaku(ByVal rec As String, ByVal tmp() As String)
		Dim name As String
		Dim lbl As Object
		Dim grp As Short
		grp = Combo1.Items.IndexOf(tmp(0))
		If grp >= 0 And grp <> EISEI_TBL_INX Then EISEI_TBL_INX = grp : Call Form1.group_chg()
		name = Mid(rec, Len(tmp(0)) + 2, Len(rec) - Len(tmp(0)) - Len(tmp(UBound(tmp) - 2)) - Len(tmp(UBound(tmp) - 1)) - Len(tmp(UBound(tmp))) - 4)
		For Each lbl In New Object() {Form1.Label12, Form1.Label13, Form1.Label14, Form1.Label15, Form1.Label16, Form1.Label60, Form1.Label61}
			If lbl.Text = name And name <> SEL_EISEI Then CallByName(Form1, lbl.Name & "_Click", CallType.Method, lbl, New System.EventArgs())
		Next
	End Sub

	' Each rig window's Command2 starts its CAT, or stops it when running; sw is the CAT state
	' wanted (1 running, 0 stopped); the rig's CAT switch is returned.
	Private Function rig_cat(ByVal sw As Short) As Short
		Select Case Combo3.Text
			Case "FT847"
				If FT847CAT_SW <> sw Then form8.Show() : form8.Command2.PerformClick()
				rig_cat = FT847CAT_SW
			Case "IC910"
				If IC910CAT_SW <> sw Then Form18.Show() : Form18.Command2.PerformClick()
				rig_cat = IC910CAT_SW
			Case "TS2000"
				If TS2000CAT_SW <> sw Then Form15.Show() : Form15.Command2.PerformClick()
				rig_cat = TS2000CAT_SW
			Case "FT736"
				If FT736CAT_SW <> sw Then Form20.Show() : Form20.Command2.PerformClick()
				rig_cat = FT736CAT_SW
		End Select
	End Function
End Class
