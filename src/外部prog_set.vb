Option Strict Off
Option Explicit On
Friend Class 外部prog_set
	Inherits System.Windows.Forms.Form

	Private Sub 外部prog_set_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Both program paths come from [PROGURAM] in zenteto.ini, and a stored "ERROR" is shown as
		' an empty box.
		PROG_KANTCTL = GetINIValue("KANTCTL", "PROGURAM", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If PROG_KANTCTL = "ERROR" Then
			PROG_KANTCTL = ""
		End If
		PROG_KLOG = GetINIValue("KLOG", "PROGURAM", My.Application.Info.DirectoryPath & "\zenteto.ini")
		If PROG_KLOG = "ERROR" Then
			PROG_KLOG = ""
		End If

		Text1.Text = PROG_KANTCTL
		Text2.Text = PROG_KLOG
	End Sub

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		PROG_KANTCTL = Text1.Text
		PROG_KLOG = Text2.Text
		' Saving sets PROG_KANTCTL and PROG_KLOG first, then writes both keys; the window stays
		' open until Command2 is pressed.
		SetINIValue(PROG_KANTCTL, "KANTCTL", "PROGURAM", My.Application.Info.DirectoryPath & "\zenteto.ini")
		SetINIValue(PROG_KLOG, "KLOG", "PROGURAM", My.Application.Info.DirectoryPath & "\zenteto.ini")
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
End Class
