Option Strict Off
Option Explicit On
Friend Class Form16
	Inherits System.Windows.Forms.Form

	Private Sub Form16_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		URL1 = GetINIValue("URL1", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		If URL1 = "ERROR" Then
			URL1 = "http://www.celestrak.com/NORAD/elements/tle-new.txt"
		End If
		URL2 = GetINIValue("URL2", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		If URL2 = "ERROR" Then
			URL2 = "http://elements.example/zenteto/zenteto_solid.elm"
		End If
		URL3 = GetINIValue("URL3", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		If URL3 = "ERROR" Then
			URL3 = "http://celestrak.org/NORAD/elements/gp.php?GROUP=amateur&FORMAT=tle"
		End If
		URL2_SW = GetINIValue("URL2_SW", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		If URL2_SW = "ERROR" Then
			URL2_SW = "0"
		End If

		Text1.Text = URL1
		Text2.Text = URL2
		Text3.Text = URL3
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
		SetINIValue(URL1, "URL1", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		SetINIValue(URL2, "URL2", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		SetINIValue(URL3, "URL3", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
		SetINIValue(URL2_SW, "URL2_SW", "KIDOU_URL", My.Application.Info.DirectoryPath & "\" & INI_file)
	End Sub

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Me.Close()
	End Sub
End Class
