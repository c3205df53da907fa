Option Strict Off
Option Explicit On
' Test helper program: starts the main window in its own process (the program ends itself with
' End), clicks the menu items named in the arguments and prints "name=True/False" for those named
' with a leading "?", then clicks 終了 (Command2). An argument "control=text" is typed into the
' dialog the next menu item opens, which is then closed; each MsgBox is printed as "MsgBox=text"
' and answered with its first button (Yes, OK).
Module EndRunner
    Private typed As New List(Of String)

    Sub Main(ByVal args() As String)
        Console.OutputEncoding = New System.Text.UTF8Encoding(False)
        Dim f As ixdevik.Form1 = ixdevik.My.MyProject.Forms.Form1
        f.Show()
        System.Windows.Forms.Application.DoEvents()
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, AddressOf Answer
        t.Start()
        For Each a As String In args
            If a.Contains("=") Then
                typed.Add(a)
                Continue For
            End If
            Dim item As System.Windows.Forms.ToolStripMenuItem = CallByName(f, a.TrimStart("?"c), CallType.Get)
            If a.StartsWith("?") Then
                Console.WriteLine(a.Substring(1) & "=" & item.Checked)
            Else
                item.PerformClick()
            End If
        Next
        f.Command2.PerformClick()
    End Sub

    ' The dialog is closed outside the tick, so that the MsgBoxes its closing shows are answered.
    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each w As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
            If w.GetType().Name = "MessageBoxForm" Then
                Console.WriteLine("MsgBox=" & w.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(w))
                w.Controls.OfType(Of System.Windows.Forms.Button)().First().PerformClick()
                Exit For
            ElseIf w.Modal And typed.Count > 0 Then
                For Each a As String In typed
                    CallByName(w, a.Substring(0, a.IndexOf("=")), CallType.Get).Text = a.Substring(a.IndexOf("=") + 1)
                Next
                typed.Clear()
                w.BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf w.Close))
                Exit For
            End If
        Next
    End Sub
End Module
