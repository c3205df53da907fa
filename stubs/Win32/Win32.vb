' Stand-in for the Windows DLL functions (kernel32, user32, winmm) that the program's jobs reach:
' real INI reading and writing, Sleep, GetTickCount, the process priority and the program's own
' windows (found by title, restored, brought forward); WinHelp and the sound device (sndPlaySound,
' MCI) are plain stand-ins that keep the state the program asks about.
Imports System.Collections.Generic
Imports System.IO
Imports System.Drawing
Imports System.Windows.Forms

Public Module Win32

    Private Function IniPath(ByVal lpFileName As String) As String
        Return lpFileName.Replace("\", "/")
    End Function

    Private Function ReadIni(ByVal path As String) As List(Of String)
        If Not File.Exists(path) Then Return New List(Of String)
        Return New List(Of String)(File.ReadAllLines(path, System.Text.Encoding.UTF8))
    End Function

    ' Index of the [section] line, or -1.
    Private Function FindSection(ByVal lines As List(Of String), ByVal section As String) As Integer
        For i As Integer = 0 To lines.Count - 1
            Dim s As String = lines(i).Trim()
            If s.StartsWith("[") AndAlso s.EndsWith("]") AndAlso String.Equals(s.Substring(1, s.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ' Index of the key's line inside the section starting at sec, or -1; last is the section's last line.
    Private Function FindKey(ByVal lines As List(Of String), ByVal sec As Integer, ByVal key As String, ByRef last As Integer) As Integer
        last = sec
        For i As Integer = sec + 1 To lines.Count - 1
            Dim s As String = lines(i).Trim()
            If s.StartsWith("[") Then Exit For
            If s <> "" Then last = i
            Dim p As Integer = s.IndexOf("="c)
            If p > 0 AndAlso String.Equals(s.Substring(0, p).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim lines As List(Of String) = ReadIni(IniPath(lpFileName))
        Dim v As String = If(lpDefault, "").TrimEnd()
        Dim sec As Integer = FindSection(lines, lpApplicationName)
        If sec >= 0 Then
            Dim last As Integer
            Dim k As Integer = FindKey(lines, sec, lpKeyName, last)
            If k >= 0 Then
                Dim s As String = lines(k)
                v = s.Substring(s.IndexOf("="c) + 1).Trim()
                If v.Length >= 2 AndAlso ((v.StartsWith("""") AndAlso v.EndsWith("""")) OrElse (v.StartsWith("'") AndAlso v.EndsWith("'"))) Then v = v.Substring(1, v.Length - 2)
            End If
        End If
        If v.Length > nSize - 1 Then v = v.Substring(0, nSize - 1)
        lpReturnedString = v & Chr(0)
        Return v.Length
    End Function

    ' A Nothing value deletes the key; a Nothing key deletes the section.
    Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Dim path As String = IniPath(lpFileName)
        Try
            Dim lines As List(Of String) = ReadIni(path)
            Dim sec As Integer = FindSection(lines, lpApplicationName)
            If lpKeyName Is Nothing Then
                If sec >= 0 Then
                    Dim e As Integer = sec + 1
                    Do While e < lines.Count AndAlso Not lines(e).Trim().StartsWith("[")
                        e += 1
                    Loop
                    lines.RemoveRange(sec, e - sec)
                End If
            Else
                If sec < 0 Then
                    If lpString Is Nothing Then Return 1
                    lines.Add("[" & lpApplicationName & "]")
                    sec = lines.Count - 1
                End If
                Dim last As Integer
                Dim k As Integer = FindKey(lines, sec, lpKeyName, last)
                If lpString Is Nothing Then
                    If k >= 0 Then lines.RemoveAt(k)
                ElseIf k >= 0 Then
                    lines(k) = lpKeyName & "=" & lpString
                Else
                    lines.Insert(last + 1, lpKeyName & "=" & lpString)
                End If
            End If
            File.WriteAllLines(path, lines.ToArray(), New System.Text.UTF8Encoding(False))
            Return 1
        Catch
            Return 0
        End Try
    End Function

    Public Sub Sleep(ByVal dwMilliseconds As Integer)
        System.Threading.Thread.Sleep(dwMilliseconds)
    End Sub

    Public Function GetTickCount() As Integer
        Return Environment.TickCount
    End Function

    Public Function GetCurrentProcess() As Integer
        Return -1
    End Function

    ' 0 when the system refuses the class (raising the priority needs the right to).
    Public Function SetPriorityClass(ByVal hProcess As Integer, ByVal dwPriorityClass As Integer) As Integer
        Dim c As ProcessPriorityClass
        Select Case dwPriorityClass
            Case &H40 : c = ProcessPriorityClass.Idle
            Case &H80 : c = ProcessPriorityClass.High
            Case &H100 : c = ProcessPriorityClass.RealTime
            Case &H4000 : c = ProcessPriorityClass.BelowNormal
            Case &H8000 : c = ProcessPriorityClass.AboveNormal
            Case Else : c = ProcessPriorityClass.Normal
        End Select
        Try
            Process.GetCurrentProcess().PriorityClass = c
            Return 1
        Catch
            Return 0
        End Try
    End Function

    ' A window handle is the Handle of one of the program's open forms.
    Private Function FormOf(ByVal hWnd As Integer) As Form
        For Each f As Form In Application.OpenForms
            If f.Handle.ToInt32() = hWnd Then Return f
        Next
        Return Nothing
    End Function

    Public Function FindWindow(ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
        For Each f As Form In Application.OpenForms
            If f.Text = lpWindowName Then Return f.Handle.ToInt32()
        Next
        Return 0
    End Function

    Public Function IsIconic(ByVal hWnd As Integer) As Integer
        Dim f As Form = FormOf(hWnd)
        Return If(f IsNot Nothing AndAlso f.WindowState = FormWindowState.Minimized, 1, 0)
    End Function

    Public Function OpenIcon(ByVal hWnd As Integer) As Integer
        Dim f As Form = FormOf(hWnd)
        If f Is Nothing Then Return 0
        f.WindowState = FormWindowState.Normal
        Return 1
    End Function

    ' -1 puts the window on top of all, -2 takes that back; flag 1 keeps the size, 2 the place.
    Public Function SetWindowPos(ByVal hWnd As Integer, ByVal hWndInsertAfter As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
        Dim f As Form = FormOf(hWnd)
        If f Is Nothing Then Return 0
        If hWndInsertAfter = -1 Then f.TopMost = True
        If hWndInsertAfter = -2 Then f.TopMost = False
        If (wFlags And 2) = 0 Then f.Location = New Point(X, Y)
        If (wFlags And 1) = 0 Then f.Size = New Size(cx, cy)
        Return 1
    End Function

    ' WinHelp is not here: the call is taken and answered as done.
    Public Function WinHelpByStr(ByVal hWnd As Integer, ByVal lpHelpFile As String, ByVal wCommand As Integer, ByVal dwData As String) As Integer
        Return 1
    End Function

    ' The sound device: a sound is taken when its file exists.
    Public Function sndPlaySound(ByVal lpszSoundName As String, ByVal uFlags As Integer) As Integer
        Return If(File.Exists(lpszSoundName.Replace("\", "/")), 1, 0)
    End Function

    Private mci_mode As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    ' MCI commands "verb ""device"" [args]": open/play/pause/resume/close change the device's mode,
    ' "status ""device"" mode" answers it ("stopped" for a device not open).
    Public Function mciSendString(ByVal lpstrCommand As String, ByRef lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer
        Dim q1 As Integer = lpstrCommand.IndexOf(""""c)
        Dim q2 As Integer = lpstrCommand.IndexOf(""""c, q1 + 1)
        If q1 < 0 OrElse q2 < 0 Then Return 263
        Dim verb As String = lpstrCommand.Substring(0, q1).Trim().ToLowerInvariant()
        Dim dev As String = lpstrCommand.Substring(q1 + 1, q2 - q1 - 1)
        Dim args As String = lpstrCommand.Substring(q2 + 1).Trim().ToLowerInvariant()
        Select Case verb
            Case "open" : mci_mode(dev) = "stopped"
            Case "play", "resume" : If mci_mode.ContainsKey(dev) Then mci_mode(dev) = "playing"
            Case "pause" : If mci_mode.ContainsKey(dev) Then mci_mode(dev) = "paused"
            Case "seek" : If mci_mode.ContainsKey(dev) Then mci_mode(dev) = "stopped"
            Case "close" : mci_mode.Remove(dev)
            Case "status"
                Dim r As String = "0"
                If args = "mode" Then r = If(mci_mode.ContainsKey(dev), mci_mode(dev), "stopped")
                If uReturnLength > 0 Then lpstrReturnString = r & Chr(0)
            Case Else
                Return 261
        End Select
        Return 0
    End Function
End Module
