' Stands in for Microsoft.VisualBasic.PowerPacks (ShapeContainer, RectangleShape) as frm入力補助日付2 uses them.
Option Strict On

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    ''' <summary>A control that draws its shapes on the form's background.</summary>
    Public Class ShapeContainer
        Inherits Control

        Private ReadOnly m_shapes As ShapeCollection

        Public Sub New()
            m_shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return m_shapes
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Every shape is drawn, in the order added. There is no Visible property to hide one,
            ' as PowerPacks shapes have.
            For Each s As Shape In m_shapes
                s.Draw(e.Graphics)
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)

        Private ReadOnly m_owner As ShapeContainer

        Friend Sub New(ByVal owner As ShapeContainer)
            m_owner = owner
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            MyBase.InsertItem(index, item)
            item.Container = m_owner
            m_owner.Invalidate()
        End Sub
    End Class

    Public MustInherit Class Shape
        Private m_borderColor As Color = SystemColors.WindowText
        Private m_borderStyle As DashStyle = DashStyle.Solid
        Friend Container As ShapeContainer

        Public Property Name As String

        Public Property BorderColor As Color
            Get
                Return m_borderColor
            End Get
            Set(ByVal value As Color)
                m_borderColor = value
                Invalidate()
            End Set
        End Property

        Public Property BorderStyle As DashStyle
            Get
                Return m_borderStyle
            End Get
            Set(ByVal value As DashStyle)
                m_borderStyle = value
                Invalidate()
            End Set
        End Property

        Protected Sub Invalidate()
            If Container IsNot Nothing Then Container.Invalidate()
        End Sub

        ' A Custom dash style has no pattern of its own here, so it is drawn as a solid line.
        Protected Function CreateBorderPen() As Pen
            ' The pen is always one pixel wide. There is no BorderWidth here, as PowerPacks shapes
            ' have.
            Dim p As New Pen(m_borderColor)
            If m_borderStyle <> DashStyle.Custom Then p.DashStyle = m_borderStyle
            Return p
        End Function

        Friend MustOverride Sub Draw(ByVal g As Graphics)
    End Class

    Public Class RectangleShape
        Inherits Shape

        Private m_bounds As New Rectangle(0, 0, 75, 23)
        Private m_backColor As Color = SystemColors.Control
        Private m_backStyle As BackStyle = BackStyle.Transparent

        Public Property Location As Point
            Get
                Return m_bounds.Location
            End Get
            Set(ByVal value As Point)
                m_bounds.Location = value
                Invalidate()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return m_bounds.Size
            End Get
            Set(ByVal value As Size)
                m_bounds.Size = value
                Invalidate()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return m_backColor
            End Get
            Set(ByVal value As Color)
                m_backColor = value
                Invalidate()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return m_backStyle
            End Get
            Set(ByVal value As BackStyle)
                m_backStyle = value
                Invalidate()
            End Set
        End Property

        ' No FillStyle is set, so the fill pattern stays transparent and FillColor is not drawn.
        Public Property FillColor As Color

        Friend Overrides Sub Draw(ByVal g As Graphics)
            If m_backStyle = BackStyle.Opaque Then
                Using b As New SolidBrush(m_backColor)
                    g.FillRectangle(b, m_bounds)
                End Using
            End If
            Using p As Pen = CreateBorderPen()
                g.DrawRectangle(p, m_bounds.X, m_bounds.Y, m_bounds.Width - 1, m_bounds.Height - 1)
            End Using
        End Sub
    End Class

End Namespace
