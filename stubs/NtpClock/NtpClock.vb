' Stand-in for the clock-setting program that [NTP_TIME] NTP_ELM names (an NTP client): it asks the
' SNTP server on this machine (127.0.0.1) for the time and prints it, or that no server answered.
' Setting the system clock needs rights a user does not have here, so it only prints.
Imports System.Net
Imports System.Net.Sockets

Module NtpClock

    Function Main() As Integer
        Dim req(47) As Byte
        req(0) = &H1B ' LI 0, version 3, mode 3 (client)
        Using udp As New UdpClient()
            udp.Client.ReceiveTimeout = 2000
            Try
                udp.Send(req, req.Length, "127.0.0.1", 123)
                Dim ep As New IPEndPoint(IPAddress.Any, 0)
                Dim res As Byte() = udp.Receive(ep)
                ' Transmit timestamp: seconds since 1900-01-01 (UTC), big-endian, at byte 40.
                Dim sec As Long = (CLng(res(40)) << 24) Or (CLng(res(41)) << 16) Or (CLng(res(42)) << 8) Or res(43)
                Dim t As Date = New Date(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(sec).ToLocalTime()
                Console.WriteLine("NTP " & t.ToString("yyyy/MM/dd HH:mm:ss"))
                Return 0
            Catch ex As SocketException
                Console.WriteLine("NTP no answer from 127.0.0.1")
                Return 1
            End Try
        End Using
    End Function
End Module
