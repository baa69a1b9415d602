' Stand-in for Microsoft.VisualBasic.PowerPacks (an outside library that can't be had): a ShapeContainer holding
' LineShapes, drawn on the container's parent; the container itself stays hidden, so it takes no clicks.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' Shapes are drawn in list order on the parent's Paint, offset by the container's Location;
    ''' PowerPacks shapes are Components that the container itself paints.
    ''' </summary>
    Public MustInherit Class Shape
        Public Property Name As String
        Friend MustOverride Sub Draw(ByVal g As Graphics, ByVal origin As Point)
    End Class

    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer
        Public Property BorderColor As Color = SystemColors.WindowText

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal origin As Point)
            Using pen As New Pen(BorderColor)
                g.DrawLine(pen, origin.X + X1, origin.Y + Y1, origin.X + X2, origin.Y + Y2)
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
    End Class

    Public Class ShapeContainer
        Inherits Control

        Private host As Control
        Public ReadOnly Property Shapes As New ShapeCollection

        Public Sub New()
            Visible = False
        End Sub

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            If host IsNot Nothing Then RemoveHandler host.Paint, AddressOf PaintShapes
            host = Parent
            If host IsNot Nothing Then AddHandler host.Paint, AddressOf PaintShapes
        End Sub

        Private Sub PaintShapes(ByVal sender As Object, ByVal e As PaintEventArgs)
            For Each s As Shape In Shapes
                s.Draw(e.Graphics, Location)
            Next
        End Sub
    End Class
End Namespace
