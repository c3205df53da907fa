Option Strict Off
Option Explicit On
Friend Class Form22
	Inherits System.Windows.Forms.Form

	Public Sub Form22_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim h As Short

		For h = 0 To 9
			' Messages CW_MESSAGE00 to CW_MESSAGE09 are read from [CW] in zenteto.ini, and a value
			' of "ERROR" is shown as an empty box.
			CW_MESSAGE(h) = GetINIValue("CW_MESSAGE" & Format(h, "00"), "CW", My.Application.Info.DirectoryPath & "\zenteto.ini")
			If CW_MESSAGE(h) = "ERROR" Then
				CW_MESSAGE(h) = ""
			End If
			Text1(h).Text = CW_MESSAGE(h)
		Next
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim h As Short

		For h = 0 To 9
			CW_MESSAGE(h) = Text1(h).Text
			' Saving writes all ten keys, empty ones included, and CW_MESSAGE takes the new texts
			' at once.
			SetINIValue(CW_MESSAGE(h), "CW_MESSAGE" & Format(h, "00"), "CW", My.Application.Info.DirectoryPath & "\zenteto.ini")
		Next
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
End Class
