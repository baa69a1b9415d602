' Stand-in for CustomPanelControl (an outside control library that can't be had): CustomPanel, a Panel painted
' with a gradient from BackColor to BackColor2, rounded corners of Curvature on the corners named by CurveMode,
' and a border of BorderColor / BorderWidth.
Namespace Global.CustomPanelControl

    Public Enum LinearGradientMode
        Horizontal
        Vertical
        ForwardDiagonal
        BackwardDiagonal
    End Enum

    <Flags()> Public Enum CornerCurveMode
        NorthWest = 1
        NorthEast = 2
        SouthWest = 4
        SouthEast = 8
        BottomEdge = SouthWest Or SouthEast
        All = NorthWest Or NorthEast Or SouthWest Or SouthEast
        CC_All = All
    End Enum

    Public Class CustomPanel
        Inherits Panel

        Public Property BackColor2 As Color = Color.White
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Integer = 1
        Public Property Curvature As Integer
        Public Property CurveMode As CornerCurveMode = CornerCurveMode.All
        Public Property GradientMode As LinearGradientMode = LinearGradientMode.Vertical

        Public Sub New()
            ResizeRedraw = True
        End Sub

        ' The corners left outside the curves take the parent's colour.
        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            If ClientSize.Width < 1 OrElse ClientSize.Height < 1 Then Return
            Dim r As New Rectangle(0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
            r.Inflate(-(BorderWidth \ 2), -(BorderWidth \ 2))
            e.Graphics.Clear(If(Parent Is Nothing, BackColor, Parent.BackColor))
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using path As Drawing2D.GraphicsPath = Outline(r), fill As New Drawing2D.LinearGradientBrush(ClientRectangle, BackColor, BackColor2, CType(GradientMode, Drawing2D.LinearGradientMode))
                e.Graphics.FillPath(fill, path)
                If BorderWidth > 0 Then
                    Using pen As New Pen(BorderColor, BorderWidth)
                        e.Graphics.DrawPath(pen, path)
                    End Using
                End If
            End Using
        End Sub

        Private Function Outline(ByVal r As Rectangle) As Drawing2D.GraphicsPath
            Dim path As New Drawing2D.GraphicsPath
            Dim d As Integer = Math.Min(2 * Curvature, Math.Min(r.Width, r.Height))
            Corner(path, CornerCurveMode.NorthWest, r.Left, r.Top, r.Left, r.Top, d, 180)
            Corner(path, CornerCurveMode.NorthEast, r.Right, r.Top, r.Right - d, r.Top, d, 270)
            Corner(path, CornerCurveMode.SouthEast, r.Right, r.Bottom, r.Right - d, r.Bottom - d, d, 0)
            Corner(path, CornerCurveMode.SouthWest, r.Left, r.Bottom, r.Left, r.Bottom - d, d, 90)
            path.CloseFigure()
            Return path
        End Function

        ' A curved corner is a quarter circle of diameter d in the box at (boxX, boxY); a square one is the point (x, y).
        Private Sub Corner(ByVal path As Drawing2D.GraphicsPath, ByVal mode As CornerCurveMode, ByVal x As Integer, ByVal y As Integer,
                           ByVal boxX As Integer, ByVal boxY As Integer, ByVal d As Integer, ByVal angle As Single)
            If d > 0 AndAlso (CurveMode And mode) = mode Then
                path.AddArc(boxX, boxY, d, d, angle, 90)
            Else
                path.AddLine(x, y, x, y)
            End If
        End Sub
    End Class
End Namespace
