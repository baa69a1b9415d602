' Stand-in for ZBobb.AlphaBlendTextBox (an outside control that can't be had): a TextBox whose back colour is
' blended over its parent's colour by BackAlpha (0 shows the parent's colour, 255 the back colour itself).
Namespace Global.ZBobb

    Public Class AlphaBlendTextBox
        Inherits TextBox

        Private alpha As Integer = 255
        Private wanted As Color = SystemColors.Window

        Public Property BackAlpha As Integer
            Get
                Return alpha
            End Get
            Set(ByVal value As Integer)
                alpha = value
                Blend()
            End Set
        End Property

        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(ByVal value As Color)
                wanted = value
                Blend()
            End Set
        End Property

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            Blend()
        End Sub

        Private Sub Blend()
            Dim under As Color = If(Parent Is Nothing, wanted, Parent.BackColor)
            MyBase.BackColor = Color.FromArgb(Mix(under.R, wanted.R), Mix(under.G, wanted.G), Mix(under.B, wanted.B))
        End Sub

        Private Function Mix(ByVal under As Integer, ByVal over As Integer) As Integer
            Return (under * (255 - alpha) + over * alpha) \ 255
        End Function
    End Class
End Namespace
