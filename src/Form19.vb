Option Strict Off
Option Explicit On
Friend Class Form19
	Inherits System.Windows.Forms.Form

	Public Sub Form19_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim h As Short

		For h = 0 To 19
			' Channels CH00 to CH19 are read from [IC910_CH] in zenteto.ini, and a value of
			' "ERROR" is shown as an empty box.
			ic910_ch_name(h) = GetINIValue("CH" & Format(h, "00"), "IC910_CH", My.Application.Info.DirectoryPath & "\zenteto.ini")
			If ic910_ch_name(h) = "ERROR" Then
				ic910_ch_name(h) = ""
			End If
			Text1(h).Text = ic910_ch_name(h)
		Next
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim h As Short

		For h = 0 To 19
			ic910_ch_name(h) = Text1(h).Text
			' Saving writes all 20 keys, empty ones included, and ic910_ch_name takes the new
			' names at once.
			SetINIValue(ic910_ch_name(h), "CH" & Format(h, "00"), "IC910_CH", My.Application.Info.DirectoryPath & "\zenteto.ini")
		Next
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
End Class
