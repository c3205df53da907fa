' Stand-in for the IPC contract assembly shared with the antenna-tracker and logger programs: the
' remote object the program sends its messages to. The server side observes them through
' ServerEvent.
Namespace IpcService
    Public Class ServiceClass
        Inherits MarshalByRefObject

        Public Shared Event ServerEvent(ByVal msg As String)

        Public Sub RaiseServerEvent(ByVal msg As String)
            RaiseEvent ServerEvent(msg)
        End Sub

        Public Overrides Function InitializeLifetimeService() As Object
            Return Nothing
        End Function
    End Class
End Namespace
