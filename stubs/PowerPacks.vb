' Stand-in for the Visual Basic PowerPacks line and shape controls, which cannot be had here.
' It holds only the members that the project's designer code uses: a container control that
' paints its lines and rectangles.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each item As Shape In Shapes
                Using pen As New Pen(item.BorderColor, item.BorderWidth)
                    item.Draw(e.Graphics, pen)
                End Using
            Next
        End Sub
    End Class

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderWidth As Integer = 1

        Friend MustOverride Sub Draw(ByVal g As Graphics, ByVal pen As Pen)
    End Class

    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property X2 As Integer
        Public Property Y1 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal pen As Pen)
            g.DrawLine(pen, X1, Y1, X2, Y2)
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape

        Public Property Location As Point
        Public Property Size As Size

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal pen As Pen)
            g.DrawRectangle(pen, New Rectangle(Location, Size))
        End Sub
    End Class

End Namespace
