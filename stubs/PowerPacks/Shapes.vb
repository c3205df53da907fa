' Stand-in for Microsoft.VisualBasic.PowerPacks (Visual Basic Power Packs shapes, not on this
' machine): a ShapeContainer that paints its rectangle and line shapes, since the program shows
' state by their colours.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    Public Enum FillStyle
        Solid = 0
        Transparent = 1
    End Enum

    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component

        Private m_Parent As ShapeContainer
        Private m_Visible As Boolean = True
        Private m_BorderColor As Color = SystemColors.WindowText
        Private m_BorderStyle As DashStyle = DashStyle.Solid
        Private m_BorderWidth As Integer = 1

        Public Property Name As String

        Public Property Parent() As ShapeContainer
            Get
                Return m_Parent
            End Get
            Set(ByVal v As ShapeContainer)
                ' Only the field is set, with no repaint and no entry added to the container's
                ' Shapes, whereas in the Power Packs setting Parent puts the shape into that
                ' container.
                m_Parent = v
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal v As Boolean)
                m_Visible = v : Changed()
            End Set
        End Property

        Public Property BorderColor() As Color
            Get
                Return m_BorderColor
            End Get
            Set(ByVal v As Color)
                m_BorderColor = v : Changed()
            End Set
        End Property

        ' DashStyle.Custom draws no border.
        Public Property BorderStyle() As DashStyle
            Get
                Return m_BorderStyle
            End Get
            Set(ByVal v As DashStyle)
                m_BorderStyle = v : Changed()
            End Set
        End Property

        Public Property BorderWidth() As Integer
            Get
                Return m_BorderWidth
            End Get
            Set(ByVal v As Integer)
                m_BorderWidth = v : Changed()
            End Set
        End Property

        Protected Sub Changed()
            If m_Parent IsNot Nothing Then m_Parent.Invalidate()
        End Sub

        Protected Function BorderPen() As Pen
            If m_BorderStyle = DashStyle.Custom Then Return Nothing
            Dim p As New Pen(m_BorderColor, m_BorderWidth)
            p.DashStyle = m_BorderStyle
            Return p
        End Function

        Friend MustOverride Sub Draw(ByVal g As Graphics)

        Friend MustOverride Sub Scale(ByVal f As SizeF)
    End Class

    Public MustInherit Class SimpleShape
        Inherits Shape

        Private m_Bounds As Rectangle
        Private m_BackColor As Color = SystemColors.Control
        Private m_BackStyle As BackStyle = BackStyle.Transparent
        Private m_FillColor As Color = Color.Black
        Private m_FillStyle As FillStyle = FillStyle.Transparent

        Public Property Location() As Point
            Get
                Return m_Bounds.Location
            End Get
            Set(ByVal v As Point)
                m_Bounds.Location = v : Changed()
            End Set
        End Property

        Public Property Size() As Size
            Get
                Return m_Bounds.Size
            End Get
            Set(ByVal v As Size)
                m_Bounds.Size = v : Changed()
            End Set
        End Property

        Public Property Left() As Integer
            Get
                Return m_Bounds.X
            End Get
            Set(ByVal v As Integer)
                m_Bounds.X = v : Changed()
            End Set
        End Property

        Public Property Top() As Integer
            Get
                Return m_Bounds.Y
            End Get
            Set(ByVal v As Integer)
                m_Bounds.Y = v : Changed()
            End Set
        End Property

        Public Property Width() As Integer
            Get
                Return m_Bounds.Width
            End Get
            Set(ByVal v As Integer)
                m_Bounds.Width = v : Changed()
            End Set
        End Property

        Public Property Height() As Integer
            Get
                Return m_Bounds.Height
            End Get
            Set(ByVal v As Integer)
                m_Bounds.Height = v : Changed()
            End Set
        End Property

        Public Property BackColor() As Color
            Get
                Return m_BackColor
            End Get
            Set(ByVal v As Color)
                m_BackColor = v : Changed()
            End Set
        End Property

        Public Property BackStyle() As BackStyle
            Get
                Return m_BackStyle
            End Get
            Set(ByVal v As BackStyle)
                m_BackStyle = v : Changed()
            End Set
        End Property

        Public Property FillColor() As Color
            Get
                Return m_FillColor
            End Get
            Set(ByVal v As Color)
                m_FillColor = v : Changed()
            End Set
        End Property

        Public Property FillStyle() As FillStyle
            Get
                Return m_FillStyle
            End Get
            Set(ByVal v As FillStyle)
                m_FillStyle = v : Changed()
            End Set
        End Property

        Friend Overrides Sub Scale(ByVal f As SizeF)
            m_Bounds = New Rectangle(CInt(m_Bounds.X * f.Width), CInt(m_Bounds.Y * f.Height), CInt(m_Bounds.Width * f.Width), CInt(m_Bounds.Height * f.Height))
        End Sub

        ' The back colour first (opaque only), the fill over it (solid only), then the border.
        Friend Overrides Sub Draw(ByVal g As Graphics)
            If m_BackStyle = BackStyle.Opaque Then
                Using b As New SolidBrush(m_BackColor)
                    g.FillRectangle(b, m_Bounds)
                End Using
            End If
            If m_FillStyle = FillStyle.Solid Then
                Using b As New SolidBrush(m_FillColor)
                    g.FillRectangle(b, m_Bounds)
                End Using
            End If
            Dim p As Pen = BorderPen()
            If p IsNot Nothing Then
                g.DrawRectangle(p, m_Bounds.X, m_Bounds.Y, m_Bounds.Width - 1, m_Bounds.Height - 1)
                p.Dispose()
            End If
        End Sub
    End Class

    Public Class RectangleShape
        Inherits SimpleShape
    End Class

    Public Class LineShape
        Inherits Shape

        Private m_X1, m_Y1, m_X2, m_Y2 As Integer

        Public Property X1() As Integer
            Get
                Return m_X1
            End Get
            Set(ByVal v As Integer)
                m_X1 = v : Changed()
            End Set
        End Property

        Public Property Y1() As Integer
            Get
                Return m_Y1
            End Get
            Set(ByVal v As Integer)
                m_Y1 = v : Changed()
            End Set
        End Property

        Public Property X2() As Integer
            Get
                Return m_X2
            End Get
            Set(ByVal v As Integer)
                m_X2 = v : Changed()
            End Set
        End Property

        Public Property Y2() As Integer
            Get
                Return m_Y2
            End Get
            Set(ByVal v As Integer)
                m_Y2 = v : Changed()
            End Set
        End Property

        Friend Overrides Sub Scale(ByVal f As SizeF)
            m_X1 = CInt(m_X1 * f.Width) : m_X2 = CInt(m_X2 * f.Width)
            m_Y1 = CInt(m_Y1 * f.Height) : m_Y2 = CInt(m_Y2 * f.Height)
        End Sub

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Dim p As Pen = BorderPen()
            If p Is Nothing Then Exit Sub
            g.DrawLine(p, m_X1, m_Y1, m_X2, m_Y2)
            p.Dispose()
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)

        Private m_Owner As ShapeContainer

        Friend Sub New(ByVal owner As ShapeContainer)
            m_Owner = owner
        End Sub

        Public Sub AddRange(ByVal shapes() As Shape)
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            MyBase.InsertItem(index, item)
            item.Parent = m_Owner
            m_Owner.Invalidate()
        End Sub
    End Class

    ' Covers its parent behind the other controls and paints the shapes in their order.
    Public Class ShapeContainer
        Inherits UserControl

        Private m_Shapes As ShapeCollection

        Public Sub New()
            m_Shapes = New ShapeCollection(Me)
            Dock = DockStyle.Fill
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
        End Sub

        Public ReadOnly Property Shapes() As ShapeCollection
            Get
                Return m_Shapes
            End Get
        End Property

        ' The shapes follow the form's font scaling, as the other controls do.
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each s As Shape In m_Shapes
                s.Scale(factor)
            Next
        End Sub

        ''' <summary>
        ''' Only painting is done here, and mouse input reaches the container rather than the
        ''' shapes, which in the Power Packs raise Click and mouse events of their own.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In m_Shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
        End Sub
    End Class
End Namespace
