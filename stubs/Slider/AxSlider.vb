' Stand-in for the Slider ActiveX control of MSCOMCTL.OCX (AxMSComctlLib interop), over a TrackBar.
' ClickEvent is raised when the user lets go of it, by mouse or key.
Imports System.Windows.Forms

Namespace AxMSComctlLib
    Public Class AxSlider
        Inherits TrackBar
        Implements System.ComponentModel.ISupportInitialize

        Public Event ClickEvent As EventHandler

        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Property Min() As Integer
            Get
                Return Minimum
            End Get
            Set(ByVal v As Integer)
                Minimum = v
            End Set
        End Property

        Public Property Max() As Integer
            Get
                Return Maximum
            End Get
            Set(ByVal v As Integer)
                Maximum = v
            End Set
        End Property

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            RaiseEvent ClickEvent(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnKeyUp(ByVal e As KeyEventArgs)
            MyBase.OnKeyUp(e)
            RaiseEvent ClickEvent(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace
