Option Strict Off
Option Explicit On
Friend Class Form5
	Inherits System.Windows.Forms.Form

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Command1 is the only handler here and just closes the window.
		Me.Close()
	End Sub
End Class
