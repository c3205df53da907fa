Option Strict Off
Option Explicit On
Imports System.Collections.Generic
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Channels
Imports System.Runtime.Remoting.Channels.Ipc
' The antenna tracker (KANTCTL2) and logger (KLOG) links: what a tracking tick sends them over IPC.
Public Class LinkTests

    Private messages As New List(Of String)

    Private Sub server_event(ByVal msg As String)
        SyncLock messages
            messages.Add(msg)
        End SyncLock
    End Sub

    ' The tracker or logger in this process: ServiceClass served on the port the program sends to.
    Private Function server_start(ByVal port_name As String) As IpcServerChannel
        Dim chan As New IpcServerChannel(port_name, port_name)
        ChannelServices.RegisterChannel(chan, False)
        If RemotingConfiguration.GetRegisteredWellKnownServiceTypes().Length = 0 Then RemotingConfiguration.RegisterWellKnownServiceType(GetType(IpcService.ServiceClass), GetType(IpcService.ServiceClass).Name, WellKnownObjectMode.Singleton)
        AddHandler IpcService.ServiceClass.ServerEvent, AddressOf server_event
        Return chan
    End Function

    Private Sub server_stop(ByVal chan As IpcServerChannel)
        RemoveHandler IpcService.ServiceClass.ServerEvent, AddressOf server_event
        ChannelServices.UnregisterChannel(chan)
    End Sub

    ' The fields of the first message, or Nothing when none came within 3 s.
    Private Function first_message() As String()
        Dim t As Date = Now.AddSeconds(3)
        Do While messages.Count = 0 And Now < t
            DoEventsFor(50)
        Loop
        If messages.Count = 0 Then Return Nothing
        Return messages(0).Split(","c)
    End Function

    ' Turns the message loop until the timer has stopped, at most 5 s.
    Private Sub wait_stopped(ByVal t As Timer)
        Dim e As Date = Now.AddSeconds(5)
        Do While t.Enabled And Now < e
            DoEventsFor(50)
        Loop
    End Sub

    <Fact>
    Public Sub A_tracking_tick_sends_the_tracker_the_selected_satellites_name_az_and_el()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        DoEventsFor(1100)
        ' Live tracking held still, so the window shows what the tick sends.
        f.Timer1.Stop() : f.Timer2.Stop()
        Dim chan As IpcServerChannel = server_start("zentetoPort")
        Try
            PROG_KANTCTL = "/bin/true"
            f.Command6.PerformClick()
            Dim fld As String() = first_message()
            Assert.NotNull(fld)
            Assert.Equal(13, fld.Length)
            Assert.Equal("ISS", fld(0))
            Assert.Equal(f.Label3.Text, fld(0))
            Assert.InRange(Val(fld(1)) - Val(f.Label4.Text), -0.051, 0.051)
            Assert.InRange(Val(fld(2)) - Val(f.Label5.Text), -0.051, 0.051)
            Assert.Equal("", f.Label62.Text)
        Finally
            f.Timer4.Stop()
            server_stop(chan)
            f.Timer1.Start() : f.Timer2.Start()
        End Try
    End Sub

    <Fact>
    Public Sub The_log_button_starts_sending_the_logger_the_frequencies_and_modes()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        f.Label12_Click(Nothing, Nothing)
        Dim chan As IpcServerChannel = server_start("zentetoLOG")
        Try
            PROG_KLOG = "/bin/true"
            f.Command22.PerformClick()
            Assert.True(f.Timer5.Enabled)
            Dim fld As String() = first_message()
            Assert.NotNull(fld)
            Assert.Equal(10, fld.Length)
            Assert.Equal("ISS", fld(0))
            ' 145.990 up and 145.800 down, each moved by at most a few kHz of Doppler.
            Assert.InRange(Val(fld(1)), 145.98, 146.0)
            Assert.InRange(Val(fld(2)), 145.79, 145.81)
            Assert.Equal("FM", fld(3))
            Assert.Equal("FM", fld(4))
        Finally
            f.Timer5.Stop()
            server_stop(chan)
        End Try
    End Sub

    <Fact>
    Public Sub Without_a_server_the_link_stops_and_Label62_shows_the_error()
        ResetIni()
        Dim f As ixdevik.Form1 = StartForm1()
        PROG_KANTCTL = "/bin/true"
        PROG_KLOG = "/bin/true"
        f.Command6.PerformClick()
        wait_stopped(f.Timer4)
        Assert.False(f.Timer4.Enabled)
        Assert.NotEqual("", f.Label62.Text)
        f.Label62.Text = ""
        f.Command22.PerformClick()
        wait_stopped(f.Timer5)
        Assert.False(f.Timer5.Enabled)
        Assert.NotEqual("", f.Label62.Text)
    End Sub
End Class
