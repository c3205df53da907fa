' Stand-in for the Internet Transfer ActiveX control (MSINET.OCX, AxInetCtlsObjects interop):
' OpenURL hands on to System.Net.WebClient.
Imports System.Windows.Forms

Namespace InetCtlsObjects
    Public Enum DataTypeConstants
        icString = 0
        icByteArray = 1
    End Enum
End Namespace

Namespace AxInetCtlsObjects
    Public Class AxInet
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private m_Client As System.Net.WebClient

        Public Property OcxState As AxHost.State
        Public Property RequestTimeout As Integer = 60

        ' The ActiveX control is not drawn at run time.
        Public Sub New()
            Visible = False
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' The page as text, or as bytes with icByteArray.
        Public Function OpenURL(Optional ByVal URL As Object = Nothing, Optional ByVal DataType As Object = Nothing) As Object
            m_Client = New System.Net.WebClient()
            Dim b() As Byte = m_Client.DownloadData(CStr(URL))
            If DataType IsNot Nothing AndAlso CInt(DataType) = InetCtlsObjects.DataTypeConstants.icByteArray Then Return b
            Return System.Text.Encoding.Default.GetString(b)
        End Function

        Public Sub Cancel()
            If m_Client IsNot Nothing Then m_Client.CancelAsync()
        End Sub
    End Class
End Namespace
