Option Strict Off
Option Explicit On
Friend Class Form21
	Inherits System.Windows.Forms.Form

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
End Class
