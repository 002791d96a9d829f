' Stand-in for Visual Basic PowerPacks' ShapeContainer and RectangleShape
' (Microsoft.VisualBasic.PowerPacks), which no package registry serves here. It holds only the
' members the program calls: a rectangle outline drawn over the controls that share the
' container's parent, without taking their clicks.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' Lies behind the other controls of its parent and draws its shapes on itself and on each of
    ''' them, in the parent's coordinates.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New List(Of RectangleShape)

        Public Sub New()
            Dock = DockStyle.Fill
            TabStop = False
            AddHandler Paint, AddressOf DrawShapes
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If Parent Is Nothing Then Return
            For Each sibling As Control In Parent.Controls
                If sibling IsNot Me Then AddHandler sibling.Paint, AddressOf DrawShapes
            Next
            AddHandler Parent.ControlAdded, Sub(sender, added) AddHandler added.Control.Paint, AddressOf DrawShapes
        End Sub

        Private Sub DrawShapes(sender As Object, e As PaintEventArgs)
            Dim target As Control = CType(sender, Control)
            For Each shape As RectangleShape In Shapes
                Dim corner As Point = target.PointToClient(PointToScreen(shape.Location))
                Using pen As New Pen(shape.BorderColor, shape.BorderWidth)
                    pen.Alignment = Drawing2D.PenAlignment.Inset
                    e.Graphics.DrawRectangle(pen, corner.X, corner.Y, shape.Size.Width - 1, shape.Size.Height - 1)
                End Using
            Next
        End Sub
    End Class

    ''' <summary>A rectangle outline; setting its Location moves it and redraws the container.</summary>
    Public Class RectangleShape
        Private _location As Point
        Private _parent As ShapeContainer

        Public Property Size As Size
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderWidth As Integer = 1

        ''' <summary>The container that draws this shape; setting it adds the shape to its Shapes.</summary>
        Public Property Parent As ShapeContainer
            Get
                Return _parent
            End Get
            Set(value As ShapeContainer)
                _parent = value
                value.Shapes.Add(Me)
            End Set
        End Property

        Public Property Location As Point
            Get
                Return _location
            End Get
            Set(value As Point)
                _location = value
                If _parent IsNot Nothing AndAlso _parent.Parent IsNot Nothing Then _parent.Parent.Invalidate(True)
            End Set
        End Property
    End Class

End Namespace
