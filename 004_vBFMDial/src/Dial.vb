''' <summary>
''' A dial control that shows a value string in the lValue label and a one-word reading in the lText
''' label, over a background picture picked through the Dials enum. Setting Dial_SpinValue or
''' Dial_SideAngleValue stores the number and rewrites lText with a word from SideSpinTxt or
''' SideAngleTxt. Dial_Text also writes lText, so whichever of these three setters runs last decides
''' the shown word. The remaining properties pass straight through to label position, size, font and
''' color.
''' </summary>
Public Class Dial
    Public Enum Dials
        BallSpeed = 1
        ClubSpeed = 2
        LaunchAngle = 3
        DescendingAngle = 4
        BackSpin = 5
        SideSpin = 6
        SideAngle = 7
    End Enum
    ''' <summary>
    ''' Assigning this field directly leaves the picture unchanged; only the DialImage setter loads
    ''' a background.
    ''' </summary>
    Private Dial_Image As Dials = Dials.BallSpeed
    ''' <summary>
    ''' Stored and returned as the label's raw text with no formatting, so callers must pass an
    ''' already formatted string.
    ''' </summary>
    Public Property DialValue() As String
        Get
            Return lValue.Text
        End Get
        Set(ByVal value As String)
            lValue.Text = value
        End Set
    End Property
    Private Real_SpinValue As Double
    Public Property Dial_SpinValue() As Double
        Get
            Return Real_SpinValue
        End Get
        Set(ByVal value As Double)
            Real_SpinValue = value
            ' Zero clears the label instead of showing "Center". Otherwise, for example, 300 gives
            ' "Hook" and -300 gives "Slice". IIf evaluates both branches, so SideSpinTxt still
            ' runs for zero, but its result is discarded.
            lText.Text = IIf(value = 0, "", SideSpinTxt(Real_SpinValue))
        End Set
    End Property
    Private Real_SideAngleValue As Double
    Public Property Dial_SideAngleValue() As Double
        Get
            Return Real_SideAngleValue
        End Get
        Set(ByVal value As Double)
            Real_SideAngleValue = value
            ' Zero clears the label; otherwise 0.6 gives "Push", -0.7 gives "Pull" and 0.3 gives
            ' "Center".
            lText.Text = IIf(value = 0, "", SideAngleTxt(Real_SideAngleValue))
        End Set
    End Property

    Public Property DialImage() As Dials
        Get
            Return Dial_Image
        End Get
        Set(ByVal value As Dials)
            Dial_Image = value
            ' Each enum member maps to its own resource image.
            Select Case Dial_Image
                Case Dials.BackSpin
                    Me.BackgroundImage = My.Resources.Resource1.Dial_backspin
                Case Dials.BallSpeed
                    Me.BackgroundImage = My.Resources.Resource1.Dial_ballspeed
                Case Dials.ClubSpeed
                    Me.BackgroundImage = My.Resources.Resource1.Dial_clubspeed
                Case Dials.DescendingAngle
                    Me.BackgroundImage = My.Resources.Resource1.Dial_descentAngle
                Case Dials.LaunchAngle
                    Me.BackgroundImage = My.Resources.Resource1.Dial_launchAngle
                Case Dials.SideAngle
                    Me.BackgroundImage = My.Resources.Resource1.Dial_sideangle
                Case Dials.SideSpin
                    Me.BackgroundImage = My.Resources.Resource1.Dial_sidespin
                ' Values outside the enum, such as 0 or 9 cast to Dials, fall back to the backspin
                ' picture.
                Case Else
                    Me.BackgroundImage = My.Resources.Resource1.Dial_backspin
            End Select
        End Set
    End Property
    ''' <summary>
    ''' These four properties move and size only lValue. lText exposes just Top and Left, so its
    ''' size stays as laid out.
    ''' </summary>
    Public Property Dial_Value_Position_Left() As Integer
        Get
            Return lValue.Left
        End Get
        Set(ByVal value As Integer)
            lValue.Left = value
        End Set
    End Property
    Public Property Dial_Value_Position_Top() As Integer
        Get
            Return lValue.Top
        End Get
        Set(ByVal value As Integer)
            lValue.Top = value
        End Set
    End Property
    Public Property Dial_Value_Position_Width() As Integer
        Get
            Return lValue.Width
        End Get
        Set(ByVal value As Integer)
            lValue.Width = value
        End Set
    End Property
    Public Property Dial_Value_Position_Height() As Integer
        Get
            Return lValue.Height
        End Get
        Set(ByVal value As Integer)
            lValue.Height = value
        End Set
    End Property
    Public Property Dial_Text() As String
        Get
            Return lText.Text
        End Get
        Set(ByVal value As String)
            lText.Text = value
        End Set
    End Property
    Public Property Dial_Value_Font() As Font
        Get
            Return lValue.Font
        End Get
        Set(ByVal value As Font)
            lValue.Font = value
        End Set
    End Property
    Public Property Dial_Text_Color() As Color
        Get
            Return lText.ForeColor
        End Get
        Set(ByVal value As Color)
            lText.ForeColor = value
        End Set
    End Property
    Public Property Dial_Text_Top() As Integer
        Get
            Return lText.Top
        End Get
        Set(ByVal value As Integer)
            lText.Top = value
        End Set
    End Property
    Public Property Dial_Text_Left() As Integer
        Get
            Return lText.Left
        End Get
        Set(ByVal value As Integer)
            lText.Left = value
        End Set
    End Property
    ''' <summary>
    ''' Both bounds are strict, so exactly 250 or -250 reads "Center". Negative spin maps to "Slice"
    ''' and positive to "Hook".
    ''' </summary>
    Private Function SideSpinTxt(ByVal SideSpinNbr As Double) As String
        Select Case SideSpinNbr
            Case Is < -250
                Return "Slice"
            Case Is > 250
                Return "Hook"
            Case Else
                Return "Center"
        End Select
    End Function
    ''' <summary>
    ''' The limits are strict, so exactly ±0.5 counts as "Center". Negative angles read "Pull" and
    ''' positive angles read "Push".
    ''' </summary>
    Private Function SideAngleTxt(ByVal SideAngleNbr As Double) As String
        Select Case SideAngleNbr
            Case Is < -0.5
                Return "Pull"
            Case Is > 0.5
                Return "Push"
            Case Else
                Return "Center"
        End Select
    End Function
End Class
