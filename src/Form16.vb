Option Strict Off
Option Explicit On
Friend Class Form16
	Inherits System.Windows.Forms.Form

	Private Sub Form16_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The URLs as Form4 (or start-up) read them from [KIDOU_URL].
		Text1.Text = URL1
		Text2.Text = URL2
		Text3.Text = URL3
		' Check1 is ticked only for a stored "1"; any other value, empty included, shows it
		' unticked.
		If URL2_SW = "1" Then
			Check1.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			Check1.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		URL1 = Text1.Text
		URL2 = Text2.Text
		URL3 = Text3.Text
		If Check1.CheckState = System.Windows.Forms.CheckState.Checked Then
			URL2_SW = "1"
		Else
			URL2_SW = "0"
		End If
		' The globals are set first, so the rest of the program uses the new URLs at once; they
		' are written to [KIDOU_URL] of INI_file rather than the fixed zenteto.ini the other
		' settings windows use.
		SetINIValue(URL1, "URL1", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		SetINIValue(URL2, "URL2", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		SetINIValue(URL3, "URL3", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		SetINIValue(URL2_SW, "URL2_SW", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
End Class
