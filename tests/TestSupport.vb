Option Strict Off
Option Explicit On
' Forms and Module1's globals are shared by the whole program, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What several tests need: the shipped settings put back, the main window started once, the
' message loop turned for a while.
Friend Module TestSupport

    Friend ReadOnly Property ProgramDir As String
        Get
            Return My.Application.Info.DirectoryPath
        End Get
    End Property

    Friend ReadOnly Property IniPath As String
        Get
            Return ProgramDir & "\zenteto.ini"
        End Get
    End Property

    ' zenteto.ini back as shipped in src/.
    Friend Sub ResetIni()
        IO.File.Copy(IO.Path.Combine(ProgramDir, "..", "..", "src", "zenteto.ini"), IO.Path.Combine(ProgramDir, "zenteto.ini"), True)
    End Sub

    ' The main window as the program starts it on the shipped settings (Form1_Load run once,
    ' whichever test comes first); the test's own settings are put back after.
    Friend Function StartForm1() As ixdevik.Form1
        Dim f As ixdevik.Form1 = ixdevik.My.MyProject.Forms.Form1
        If Not f.Visible Then
            Dim own As String = IO.File.ReadAllText(IO.Path.Combine(ProgramDir, "zenteto.ini"))
            ResetIni()
            f.Show()
            DoEventsFor(200)
            IO.File.WriteAllText(IO.Path.Combine(ProgramDir, "zenteto.ini"), own)
        End If
        Return f
    End Function

    Friend Sub DoEventsFor(ByVal ms As Integer)
        Dim t As Date = Now.AddMilliseconds(ms)
        Do While Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
    ' An event raised on a control as the user's action raises it (the handlers are Private),
    ' e.g. Raise(c, "OnKeyUp", New KeyEventArgs(Keys.D0)).
    Friend Sub Raise(ByVal c As Control, ByVal onName As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(onName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    ' A click on a control as the user gives it, hidden or not.
    Friend Sub ClickOn(ByVal c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ' A Private member of a form, reached as the program reaches it from inside.
    Friend Sub CallPrivate(ByVal o As Object, ByVal name As String)
        o.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(o, Nothing)
    End Sub

    Friend Function GetPrivate(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(o)
    End Function

    Friend Sub SetPrivate(ByVal o As Object, ByVal name As String, ByVal v As Object)
        o.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(o, v)
    End Sub

    ' The program run in its own process by EndRunner (see there) with these arguments; gives what
    ' it printed.
    Friend Function RunEndRunner(ByVal ParamArray args() As String) As String
        Dim p As New Process()
        p.StartInfo.FileName = "mono"
        p.StartInfo.Arguments = "EndRunner.exe " & String.Join(" ", args)
        p.StartInfo.WorkingDirectory = ProgramDir
        p.StartInfo.UseShellExecute = False
        p.StartInfo.RedirectStandardOutput = True
        p.StartInfo.StandardOutputEncoding = Text.Encoding.UTF8
        p.Start()
        Dim out As String = p.StandardOutput.ReadToEnd()
        Assert.True(p.WaitForExit(60000))
        Return out
    End Function
End Module
