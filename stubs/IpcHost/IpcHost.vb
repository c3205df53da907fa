' Stand-in for the antenna-tracker program KANTCTL2 and the logger program KLOG: it serves
' IpcService.ServiceClass on ipc://zentetoPort/ServiceClass, or on ipc://zentetoLOG/ServiceClass
' when it runs as KLOG.exe, and writes every message it receives on standard output.
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Channels

Public Module IpcHost

    Private port_name As String

    Public Sub Main()
        If IO.Path.GetFileNameWithoutExtension(Reflection.Assembly.GetEntryAssembly().Location).ToUpper() = "KLOG" Then
            port_name = "zentetoLOG"
        Else
            port_name = "zentetoPort"
        End If
        ChannelServices.RegisterChannel(New Ipc.IpcServerChannel(port_name), False)
        RemotingConfiguration.RegisterWellKnownServiceType(GetType(IpcService.ServiceClass), GetType(IpcService.ServiceClass).Name, WellKnownObjectMode.Singleton)
        AddHandler IpcService.ServiceClass.ServerEvent, AddressOf server_event
        Console.WriteLine(port_name & " ready")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Private Sub server_event(ByVal msg As String)
        Console.WriteLine(port_name & ": " & msg)
    End Sub
End Module
