' Stand-in for the MSComm ActiveX control (MSCOMM32.OCX, AxMSCommLib/MSCommLib interop): port n is
' the device named by the environment variable COMn (here a socat pseudo-terminal pair), opened as
' a stream because Mono's SerialPort cannot open a pseudo-terminal. OnComm is raised on the UI
' thread when bytes arrive.
Imports System.Collections.Generic
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms

Namespace MSCommLib
    Public Enum OnCommConstants
        comEvSend = 1
        comEvReceive = 2
        comEvCTS = 3
        comEvDSR = 4
        comEvCD = 5
        comEvRing = 6
        comEvEOF = 7
    End Enum

    Public Enum CommEventConstants
        comEventBreak = 1001
        comEventFrame = 1004
        comEventOverrun = 1006
        comEventRxOver = 1008
        comEventRxParity = 1009
        comEventTxFull = 1010
        comEventDCB = 1011
    End Enum

    Public Enum HandshakeConstants
        comNone = 0
        comXOnXoff = 1
        comRTS = 2
        comRTSXOnXOff = 3
    End Enum

    Public Enum InputModeConstants
        comInputModeText = 0
        comInputModeBinary = 1
    End Enum
End Namespace

Namespace AxMSCommLib
    Public Class AxMSComm
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event OnComm As EventHandler

        Private m_In As New List(Of Byte)
        Private m_Reader As FileStream
        Private m_Writer As FileStream
        Private m_Context As SynchronizationContext

        Public Property OcxState As AxHost.State
        Public Property CommPort As Short = 1
        ''' <summary>
        ''' Settings and Handshaking are only stored, and the device is opened as a plain file
        ''' stream with neither of them applied, whereas MSComm sets the port's speed, parity, data
        ''' bits, stop bits and flow control from them.
        ''' </summary>
        Public Property Settings As String = "9600,N,8,1"
        Public Property Handshaking As MSCommLib.HandshakeConstants
        Public Property RThreshold As Short
        ''' <summary>
        ''' SThreshold is stored but never read, so OnComm is never raised with comEvSend, which
        ''' MSComm raises when fewer than SThreshold characters are left in the transmit buffer.
        ''' </summary>
        Public Property SThreshold As Short
        Public Property InputLen As Short
        Public Property InputMode As MSCommLib.InputModeConstants
        Public Property CommEvent As Short

        ' The ActiveX control is not drawn at run time.
        Public Sub New()
            Visible = False
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property PortOpen() As Boolean
            Get
                Return m_Writer IsNot Nothing
            End Get
            Set(ByVal v As Boolean)
                If v = PortOpen Then Exit Property
                If v Then
                    Dim dev As String = Environ("COM" & CommPort)
                    If dev = "" Then Throw New IOException("ポートが見つかりません: COM" & CommPort)
                    m_Writer = New FileStream(dev, FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
                    m_Reader = New FileStream(dev, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    m_Context = SynchronizationContext.Current
                    Dim th As New Thread(AddressOf ReadLoop)
                    th.IsBackground = True
                    th.Start(m_Reader)
                Else
                    Dim r As FileStream = m_Reader
                    m_Reader = Nothing
                    m_Writer.Close()
                    m_Writer = Nothing
                    Try
                        r.Close()
                    Catch
                    End Try
                    SyncLock m_In
                        m_In.Clear()
                    End SyncLock
                End If
            End Set
        End Property

        Private Sub ReadLoop(ByVal state As Object)
            Dim s As FileStream = CType(state, FileStream)
            Dim buf(255) As Byte
            Do
                Dim n As Integer
                Try
                    n = s.Read(buf, 0, buf.Length)
                Catch
                    Exit Do
                End Try
                If n <= 0 OrElse s IsNot m_Reader Then Exit Do
                SyncLock m_In
                    For i As Integer = 0 To n - 1
                        m_In.Add(buf(i))
                    Next
                End SyncLock
                If RThreshold > 0 Then
                    If m_Context IsNot Nothing Then
                        m_Context.Post(AddressOf RaiseReceive, Nothing)
                    Else
                        RaiseReceive(Nothing)
                    End If
                End If
            Loop
        End Sub

        Private Sub RaiseReceive(ByVal state As Object)
            If m_Reader Is Nothing OrElse InBufferCount < RThreshold Then Exit Sub
            CommEvent = MSCommLib.OnCommConstants.comEvReceive
            RaiseEvent OnComm(Me, EventArgs.Empty)
        End Sub

        Public Property InBufferCount() As Short
            Get
                SyncLock m_In
                    Return CShort(m_In.Count)
                End SyncLock
            End Get
            Set(ByVal v As Short)
                If v = 0 Then
                    SyncLock m_In
                        m_In.Clear()
                    End SyncLock
                End If
            End Set
        End Property

        Public Property OutBufferCount() As Short
            Get
                ' It always returns 0 and ignores any value set, because Output writes and flushes
                ' at once; MSComm reports the bytes still waiting to be sent and clears them when
                ' 0 is set.
                Return 0
            End Get
            Set(ByVal v As Short)
            End Set
        End Property

        ' InputLen bytes (all when 0): a Byte() in binary mode, else text.
        Public ReadOnly Property Input() As Object
            Get
                Dim b() As Byte
                SyncLock m_In
                    Dim n As Integer = m_In.Count
                    If InputLen > 0 AndAlso InputLen < n Then n = InputLen
                    b = m_In.GetRange(0, n).ToArray()
                    m_In.RemoveRange(0, n)
                End SyncLock
                If InputMode = MSCommLib.InputModeConstants.comInputModeBinary Then Return b
                Return System.Text.Encoding.GetEncoding(28591).GetString(b)
            End Get
        End Property

        Public WriteOnly Property Output() As Object
            Set(ByVal v As Object)
                If m_Writer Is Nothing Then Throw New IOException("ポートが開いていません")
                Dim b() As Byte
                If TypeOf v Is Byte() Then
                    b = CType(v, Byte())
                Else
                    b = System.Text.Encoding.GetEncoding(28591).GetBytes(CStr(v))
                End If
                m_Writer.Write(b, 0, b.Length)
                m_Writer.Flush()
            End Set
        End Property
    End Class
End Namespace
