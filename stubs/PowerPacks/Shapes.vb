' Stand-in for Microsoft.VisualBasic.PowerPacks (shapes): a transparent control that draws rectangle outlines and gives them clicks, focus and keys.
Namespace Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property Parent As ShapeContainer
        Public Event Click As EventHandler
        Public Event Enter As EventHandler
        Public Event PreviewKeyDown As PreviewKeyDownEventHandler

        Public MustOverride Sub DrawShape(ByVal g As Graphics)
        Public MustOverride Function HitTest(ByVal p As Point) As Boolean

        Friend Sub DoClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Sub DoEnter()
            RaiseEvent Enter(Me, EventArgs.Empty)
        End Sub

        Friend Sub DoPreviewKeyDown(ByVal e As PreviewKeyDownEventArgs)
            RaiseEvent PreviewKeyDown(Me, e)
        End Sub

        Protected Sub Redraw()
            If Parent IsNot Nothing Then Parent.Invalidate()
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape
        Private m_Color As Color = Color.Black
        Private m_Width As Integer = 1
        Private m_Location As Point
        Private m_Size As New Size(75, 23)

        Public Property SelectionColor As Color = SystemColors.Highlight

        Public Property BorderColor As Color
            Get
                Return m_Color
            End Get
            Set(ByVal value As Color)
                m_Color = value : Redraw()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return m_Width
            End Get
            Set(ByVal value As Integer)
                m_Width = value : Redraw()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return m_Location
            End Get
            Set(ByVal value As Point)
                m_Location = value : Redraw()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return m_Size
            End Get
            Set(ByVal value As Size)
                m_Size = value : Redraw()
            End Set
        End Property

        Public Overrides Sub DrawShape(ByVal g As Graphics)
            Using p As New Pen(BorderColor, BorderWidth)
                g.DrawRectangle(p, New Rectangle(Location, Size))
            End Using
            If Parent IsNot Nothing AndAlso Parent.FocusedShape Is Me AndAlso SelectionColor.A > 0 Then
                Using p As New Pen(SelectionColor) With {.DashStyle = Drawing2D.DashStyle.Dot}
                    g.DrawRectangle(p, New Rectangle(Location, Size))
                End Using
            End If
        End Sub

        ''' <summary>True when p lies on the outline (within half the border width and 2 pixels).</summary>
        Public Overrides Function HitTest(ByVal p As Point) As Boolean
            Dim d As Integer = BorderWidth \ 2 + 2
            Dim outer As New Rectangle(Location, Size), inner As New Rectangle(Location, Size)
            outer.Inflate(d, d)
            inner.Inflate(-d, -d)
            Return outer.Contains(p) AndAlso Not inner.Contains(p)
        End Function
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)
        Private ReadOnly m_Owner As ShapeContainer

        Friend Sub New(ByVal owner As ShapeContainer)
            m_Owner = owner
        End Sub

        Public Sub AddRange(ByVal shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Shape)
            item.Parent = m_Owner
            MyBase.InsertItem(index, item)
            m_Owner.Invalidate()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control
        Private m_Focused As Shape

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.Transparent
        End Sub

        ''' <summary>The shape that took focus by a click, Nothing when the container lost focus.</summary>
        Friend ReadOnly Property FocusedShape As Shape
            Get
                Return m_Focused
            End Get
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                s.DrawShape(e.Graphics)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim hit As Shape = Shapes.LastOrDefault(Function(s) s.HitTest(e.Location))
            If hit Is Nothing Then Return
            Focus()
            If hit IsNot m_Focused Then
                m_Focused = hit
                Invalidate()
                hit.DoEnter()
            End If
            hit.DoClick()
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            m_Focused = Nothing
            Invalidate()
        End Sub

        Protected Overrides Sub OnPreviewKeyDown(ByVal e As PreviewKeyDownEventArgs)
            MyBase.OnPreviewKeyDown(e)
            If m_Focused IsNot Nothing Then m_Focused.DoPreviewKeyDown(e)
        End Sub
    End Class

End Namespace
