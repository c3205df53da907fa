Option Strict Off
Option Explicit On
' Test helper program: starts the main window in its own process (the program ends itself with
' End), clicks the menu items named in the arguments and prints "name=True/False" for those named
' with a leading "?", then clicks 終了 (Command2).
Module EndRunner
    Sub Main(ByVal args() As String)
        Dim f As ixdevik.Form1 = ixdevik.My.MyProject.Forms.Form1
        f.Show()
        System.Windows.Forms.Application.DoEvents()
        For Each a As String In args
            Dim item As System.Windows.Forms.ToolStripMenuItem = CallByName(f, a.TrimStart("?"c), CallType.Get)
            If a.StartsWith("?") Then
                Console.WriteLine(a.Substring(1) & "=" & item.Checked)
            Else
                item.PerformClick()
            End If
        Next
        f.Command2.PerformClick()
    End Sub
End Module
