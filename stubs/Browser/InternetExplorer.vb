' Stand-in for the browser behind CreateObject("InternetExplorer.Application"): Navigate prints
' the URL it is asked for on standard output.
Imports System.Runtime.InteropServices

<ProgId("InternetExplorer.Application"), ComVisible(True)>
Public Class InternetExplorer
    Public Property FullScreen As Boolean
    Public Property Toolbar As Boolean
    Public Property MenuBar As Boolean
    Public Property Visible As Boolean
    Public ReadOnly Property Busy As Boolean = False

    Public Sub Navigate(ByVal URL As String)
        Console.WriteLine("Navigate " & URL)
    End Sub
End Class
