''' <summary>
''' A user control that centres lButton over CustomPanel1, which paints a two-colour gradient with a
''' border and curved corners. Its properties pass values through to lButton or the panel, and the
''' two colour setters also keep a copy in the fields below. The mouse handlers rebuild the panel's
''' look from those copies to show hover and press states, and MouseDown raises button_Click. Resize
''' keeps the panel filling the control and the label centred.
''' </summary>
Public Class RoundButton
    ''' <summary>
    ''' New takes them from the panel's own colours and the ButtonBackColor and ButtonBackColor2
    ''' setters replace them; the mouse handlers rebuild the panel gradient from them.
    ''' </summary>
    Dim butColorBackColor As Color
    Dim butColorBackColor2 As Color

    Property ButtonText() As String
        Get
            Return lButton.Text
        End Get
        Set(ByVal value As String)
            lButton.Text = value
        End Set
    End Property

    Property ButtonFont() As Font
        Get
            Return lButton.Font
        End Get
        Set(ByVal value As Font)
            lButton.Font = value
        End Set
    End Property

    Property ButtonForeColor() As Color
        Get
            Return lButton.ForeColor
        End Get
        Set(ByVal value As Color)
            lButton.ForeColor = value
        End Set
    End Property

    Property ButtonBackColor() As Color
        Get
            Return CustomPanel1.BackColor
        End Get
        Set(ByVal value As Color)
            Me.CustomPanel1.BackColor = value
            ' The copy is needed because MouseLeave and MouseUp repaint from this field, so a
            ' value set only on the panel would be lost after the next hover.
            butColorBackColor = value
            Me.CustomPanel1.Invalidate()
        End Set
    End Property

    Property ButtonBackColor2() As Color
        Get
            Return CustomPanel1.BackColor2
        End Get
        Set(ByVal value As Color)
            Me.CustomPanel1.BackColor2 = value
            butColorBackColor2 = value
            Me.CustomPanel1.Invalidate()
        End Set
    End Property

    Property ButtonBorderWidth() As Integer
        Get
            Return CustomPanel1.BorderWidth
        End Get
        Set(ByVal value As Integer)
            Me.CustomPanel1.BorderWidth = value
            Me.CustomPanel1.Invalidate()
        End Set
    End Property

    Property ButtonGradientMode() As CustomPanelControl.LinearGradientMode
        Get
            Return CustomPanel1.GradientMode
        End Get
        Set(ByVal value As CustomPanelControl.LinearGradientMode)
            Me.CustomPanel1.GradientMode = value
            Me.CustomPanel1.Invalidate()
        End Set
    End Property

    Property ButtonCurveMode() As CustomPanelControl.CornerCurveMode
        Get
            Return CustomPanel1.CurveMode
        End Get
        Set(ByVal value As CustomPanelControl.CornerCurveMode)
            Me.CustomPanel1.CurveMode = value
            Me.CustomPanel1.Invalidate()
        End Set
    End Property

    Property ButtonBorderColor() As Color
        Get
            Return CustomPanel1.BorderColor
        End Get
        Set(ByVal value As Color)
            Me.CustomPanel1.BorderColor = value
            Me.CustomPanel1.Invalidate()
        End Set
    End Property

    Property ButtonCurvature() As Integer
        Get
            Return CustomPanel1.Curvature
        End Get
        Set(ByVal value As Integer)
            Me.CustomPanel1.Curvature = value
            Me.CustomPanel1.Invalidate()
        End Set
    End Property

    Property ButtonBorderStyle() As BorderStyle
        Get
            Return CustomPanel1.BorderStyle
        End Get
        Set(ByVal value As BorderStyle)
            Me.CustomPanel1.BorderStyle = value
            Me.CustomPanel1.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' Has no arguments and is raised from MouseDown, not on release.
    ''' </summary>
    Event button_Click()

    Private Sub lButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lButton.MouseDown
        ' Both ends take the second colour, so a pressed button shows a flat fill instead of a
        ' gradient.
        CustomPanel1.BackColor = butColorBackColor2
        CustomPanel1.BackColor2 = butColorBackColor2
        ' Widens the border while the button is pressed; MouseUp takes the one back off. For
        ' example, a width of 2 becomes 3 on press and 2 on release. Width set through
        ' ButtonBorderWidth between the two events has the subtraction applied to it.
        CustomPanel1.BorderWidth += 1
        Me.CustomPanel1.Invalidate()
        ' The event fires on press, so listeners run even if the pointer leaves before the button
        ' is released.
        RaiseEvent button_Click()
    End Sub

    Private Sub lButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lButton.MouseEnter
        ' Hover swaps the two colours, which reverses the gradient direction; for example, Red to
        ' Blue becomes Blue to Red.
        CustomPanel1.BackColor = butColorBackColor2
        CustomPanel1.BackColor2 = butColorBackColor
        Me.CustomPanel1.Invalidate()
    End Sub

    Private Sub lButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lButton.MouseLeave
        CustomPanel1.BackColor = butColorBackColor
        CustomPanel1.BackColor2 = butColorBackColor2
        Me.CustomPanel1.Invalidate()
    End Sub

    Private Sub lButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lButton.MouseUp
        ' Release restores the normal gradient, not the hover one, even though the pointer is
        ' still over lButton.
        CustomPanel1.BackColor = butColorBackColor
        CustomPanel1.BackColor2 = butColorBackColor2
        CustomPanel1.BorderWidth -= 1
        Me.CustomPanel1.Invalidate()
    End Sub

    Private Sub RoundButton_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.CustomPanel1.Left = 0
        Me.CustomPanel1.Top = 0
        Me.CustomPanel1.Width = Me.Width
        Me.CustomPanel1.Height = Me.Height
        ' Uses integer division to centre the label. A width of 100 with a 30-wide label gives
        ' Left 35; with 101 the odd pixel goes to the right side.
        lButton.Left = (Me.CustomPanel1.Width - lButton.Width) \ 2
        lButton.Top = (Me.CustomPanel1.Height - lButton.Height) \ 2
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Reads the colours after InitializeComponent so the fields hold the designer values;
        ' otherwise the mouse handlers would paint Color's default value.
        butColorBackColor = CustomPanel1.BackColor
        butColorBackColor2 = CustomPanel1.BackColor2
        Me.CustomPanel1.Invalidate()
    End Sub
End Class
