' Shows golf club impact readings in two ways: as label text, and as a diagram of lines drawn over
' a club-head picture in a small or large panel layout. Each value property's setter writes a
' formatted string to a small-panel label and to its large-panel twin. It also keeps the number
' the drawing uses in the label's Tag, with club path and face angle kept sign-flipped. DrawLines
' reads those Tags back, picks a picture through Show_Club_Image and draws onto it, so values must
' be set before it is called. Show_Data and Show_Japanese only shape text produced by later value
' sets, and Reset puts every value to "---" and redraws.
Imports System.Drawing.Bitmap
Imports System.IO

''' <summary>
''' Club-impact display whose value properties, SizeMode and DrawLines all act on the labels, panels
''' and picture boxes of this control.
''' </summary>
Public Class Impact
    ''' <summary>
    ''' Starts as TextOnly and holds a ShowData value as an Integer; each value setter reads it when
    ''' it builds label text.
    ''' </summary>
    Private Show_Mode As Integer = ShowData.TextOnly
    Private Use_DriverImage As Boolean = True
    Private Jpn As Boolean = False
    ''' <summary>
    ''' 0 means the small panel, 1 or 2 the large panel; DrawLines treats any nonzero value as
    ''' large.
    ''' </summary>
    Private Size_Mode As Integer = 0
    ''' <summary>
    ''' Chooses one of six club-head pictures: driver or iron, each with the face open, closed or
    ''' square.
    ''' </summary>
    Public Enum Images
        Driver_Open = 1
        Driver_Closed = 2
        Driver_Square = 3
        Iron_Open = 4
        Iron_Closed = 5
        Iron_Square = 6
    End Enum
    ''' <summary>
    ''' Ordered levels of detail for the label text; Show_Data stores the chosen level as an
    ''' Integer.
    ''' </summary>
    Public Enum ShowData
        NumbersOnly = 0
        NumbersAndText = 1
        TextOnly = 2
    End Enum

    Public Property UseDriverImage() As Boolean
        Get
            Return Use_DriverImage
        End Get
        Set(ByVal Value As Boolean)
            Use_DriverImage = Value
        End Set
    End Property
    Public Property Show_Japanese() As Boolean
        Get
            Return Jpn
        End Get
        Set(ByVal Value As Boolean)
            Jpn = Value
        End Set
    End Property
    ''' <summary>
    ''' Puts the same resource picture into both picture boxes, so whichever layout is drawn has the
    ''' chosen face; a value outside the enum leaves both images as they were.
    ''' </summary>
    Public Sub Show_Club_Image(ByVal ClubImage As Images)
        Select Case ClubImage
            Case Images.Driver_Open
                picLarge.Image = My.Resources.Resource1.ImpactDriverOpen
                picSmall.Image = My.Resources.Resource1.ImpactDriverOpen
            Case Images.Driver_Closed
                picLarge.Image = My.Resources.Resource1.ImpactDriverClosed
                picSmall.Image = My.Resources.Resource1.ImpactDriverClosed
            Case Images.Driver_Square
                picLarge.Image = My.Resources.Resource1.ImpactDriverSquare
                picSmall.Image = My.Resources.Resource1.ImpactDriverSquare
            Case Images.Iron_Open
                picLarge.Image = My.Resources.Resource1.ImpactIronOpen
                picSmall.Image = My.Resources.Resource1.ImpactIronOpen
            Case Images.Iron_Closed
                picLarge.Image = My.Resources.Resource1.ImpactIronClosed
                picSmall.Image = My.Resources.Resource1.ImpactIronClosed
            Case Images.Iron_Square
                picLarge.Image = My.Resources.Resource1.ImpactIronSquare
                picSmall.Image = My.Resources.Resource1.ImpactIronSquare
        End Select
    End Sub

#Region "Show_Data"
    ''' <summary>
    ''' Only text written after the change uses the new mode; labels already showing keep their text
    ''' until each value is set again.
    ''' </summary>
    Public Property Show_Data() As ShowData
        Get
            Return Show_Mode
        End Get
        Set(ByVal ShowIt As ShowData)
            Show_Mode = ShowIt
            ' TextOnly hides the effective-launch-angle labels on both panels; either numeric mode
            ' shows them.
            If Show_Mode = ShowData.TextOnly Then
                lEffLabel.Visible = False
                lEffLoft.Visible = False
                Label7.Visible = False
                lEffLoftLarge.Visible = False
            Else
                lEffLabel.Visible = True
                lEffLoft.Visible = True
                Label7.Visible = True
                lEffLoftLarge.Visible = True
            End If
        End Set
    End Property
    'NOTE: New way to set Show_Data - 3 Levels

    'Obsolete by New way, just return FALSE
    Public Property ShowText() As Boolean
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            'nada
        End Set
    End Property

#End Region
#Region "AttackAngle"
    ''' <summary>
    ''' The getter returns the Tag, the raw string last set, not the formatted text on screen.
    ''' </summary>
    Public Property AttackAngle() As String
        Get
            Return lAttackAngle.Tag
        End Get
        Set(ByVal lVal As String)
            ' The "---" placeholder goes to both text and Tag unchanged; Val reads it as 0, so
            ' DrawLines then draws a level attack line.
            If lVal = "---" Then
                lAttackAngle.Text = lVal
                lAttackLarge.Text = lVal
                lAttackAngle.Tag = lVal
                lAttackLarge.Tag = lVal
                Return
            End If
            lAttackAngle.Tag = lVal
            lAttackLarge.Tag = lVal
            Select Case Show_Mode
                Case ShowData.NumbersOnly
                    ' Numbers are shown without sign because the text modes carry the direction;
                    ' for example "-3.5" shows as 3.5.
                    lAttackAngle.Text = Math.Abs(Val(lVal))
                    lAttackLarge.Text = Math.Abs(Val(lVal))
                Case ShowData.TextOnly
                    Select Case Val(lVal)
                        Case Is > 0
                            lAttackAngle.Text = IIf(Jpn = False, "Up", My.Resources.ResourceJPN.up)
                            lAttackLarge.Text = lAttackAngle.Text
                        Case Is < 0
                            lAttackAngle.Text = IIf(Jpn = False, "Down", My.Resources.ResourceJPN.down)
                            lAttackLarge.Text = lAttackAngle.Text
                        ' Zero falls here and is labelled Up, the same as a positive angle.
                        Case Else
                            lAttackAngle.Text = IIf(Jpn = False, "Up", My.Resources.ResourceJPN.up)
                            lAttackLarge.Text = lAttackAngle.Text
                    End Select
                Case ShowData.NumbersAndText
                    Select Case Val(lVal)
                        Case Is > 0
                            ' Example: "-3.5" in this mode becomes "3.5 Down"; with Jpn set, the
                            ' direction word comes from the Japanese resources instead.
                            lAttackAngle.Text = Math.Abs(Val(lVal)) & " " & IIf(Jpn = False, "Up", My.Resources.ResourceJPN.up)
                            lAttackLarge.Text = lAttackAngle.Text
                        Case Is < 0
                            lAttackAngle.Text = Math.Abs(Val(lVal)) & " " & IIf(Jpn = False, "Down", My.Resources.ResourceJPN.down)
                            lAttackLarge.Text = lAttackAngle.Text
                        Case Else
                            lAttackAngle.Text = Math.Abs(Val(lVal)) & " " & IIf(Jpn = False, "Up", My.Resources.ResourceJPN.up)
                            lAttackLarge.Text = lAttackAngle.Text
                    End Select
            End Select
        End Set
    End Property
#End Region

    Public Property ClubPath() As String
        Get
            Return lPath.Tag
        End Get
        Set(ByVal lVal As String)
            If lVal = "---" Then
                lPath.Text = lVal
                lClubPathLarge.Text = lVal
                lPath.Tag = lVal
                lClubPathLarge.Tag = lVal
                Return
            Else
                ' The sign is flipped before storing, and Str puts a leading space on non-negative
                ' results: input "2" stores "-2", input "-2" stores " 2".
                lVal = Str(-1 * Val(lVal))
                lPath.Tag = lVal
                lClubPathLarge.Tag = lVal
                Select Case Show_Mode
                    Case ShowData.NumbersOnly
                        lPath.Text = lVal
                        lClubPathLarge.Text = lVal
                    Case ShowData.TextOnly
                        ' Signs here refer to the flipped value, so a caller's positive path
                        ' becomes negative and reads Inside to Out.
                        Select Case Val(lVal)
                            Case Is < 0
                                lPath.Text = IIf(Jpn = False, "Inside to Out", My.Resources.ResourceJPN.InSideToOut)
                                lClubPathLarge.Text = lPath.Text
                            Case Is > 0
                                lPath.Text = IIf(Jpn = False, "Outside to In", My.Resources.ResourceJPN.OutSideToIn)
                                lClubPathLarge.Text = lPath.Text
                            Case Else
                                lPath.Text = IIf(Jpn = False, "Straight", My.Resources.ResourceJPN.Straight)
                                lClubPathLarge.Text = lPath.Text
                        End Select
                    Case ShowData.NumbersAndText
                        Select Case Val(lVal)
                            Case Is < 0
                                ' In this mode the number and the direction word are shown on two
                                ' lines.
                                lPath.Text = lVal & vbCrLf & IIf(Jpn = False, "Inside to Out", My.Resources.ResourceJPN.InSideToOut)
                                lClubPathLarge.Text = lPath.Text
                            Case Is > 0
                                lPath.Text = (lVal & My.Resources.Resource1.Degree & vbCrLf) & IIf(Jpn = False, "Outside to In", My.Resources.ResourceJPN.OutSideToIn)
                                lClubPathLarge.Text = lPath.Text
                            Case Else
                                lPath.Text = lVal & vbCrLf & IIf(Jpn = False, "Straight", My.Resources.ResourceJPN.Straight)
                                lClubPathLarge.Text = lPath.Text
                        End Select
                End Select
            End If
        End Set
    End Property

    Public Property ClubFaceAngle() As String
        Get
            Return lClubFaceAngle.Tag
        End Get
        Set(ByVal lVal As String)
            If lVal = "---" Then
                lClubFaceAngle.Text = lVal
                lClubFaceLarge.Text = lVal
                lClubFaceLarge.Tag = lVal
                lClubFaceAngle.Tag = lVal
                Return
            Else
                ' Same flip as ClubPath: input 3 stores "-3" and reads Closed face, while input -3
                ' stores " 3" and reads Open face.
                lVal = Str(-1 * Val(lVal))
                lClubFaceAngle.Tag = lVal
                lClubFaceLarge.Tag = lVal
                Select Case Show_Mode
                    Case ShowData.NumbersOnly
                        lClubFaceAngle.Text = lVal
                        lClubFaceLarge.Text = lVal
                    Case ShowData.TextOnly
                        Select Case Val(lVal)
                            Case Is > 0
                                lClubFaceAngle.Text = IIf(Jpn = False, "Open face", My.Resources.ResourceJPN.ClubFaceOpen)
                                lClubFaceLarge.Text = lClubFaceAngle.Text
                            Case Is < 0
                                lClubFaceAngle.Text = IIf(Jpn = False, "Closed face", My.Resources.ResourceJPN.ClubFaceClosed)
                                lClubFaceLarge.Text = lClubFaceAngle.Text
                            Case Else
                                lClubFaceAngle.Text = IIf(Jpn = False, "Square", My.Resources.ResourceJPN.ClubFaceSquare)
                                lClubFaceLarge.Text = lClubFaceAngle.Text
                        End Select
                    Case ShowData.NumbersAndText
                        Select Case Val(lVal)
                            Case Is > 0
                                lClubFaceAngle.Text = lVal & vbCrLf & IIf(Jpn = False, "Open face", My.Resources.ResourceJPN.ClubFaceOpen)
                                lClubFaceLarge.Text = lClubFaceAngle.Text
                            Case Is < 0
                                lClubFaceAngle.Text = lVal & vbCrLf & IIf(Jpn = False, "Closed face", My.Resources.ResourceJPN.ClubFaceClosed)
                                lClubFaceLarge.Text = lClubFaceAngle.Text
                            Case Else
                                ' A zero face shows only the word, with no number, even in this
                                ' mode.
                                lClubFaceAngle.Text = IIf(Jpn = False, "Square", My.Resources.ResourceJPN.ClubFaceSquare)
                                lClubFaceLarge.Text = lClubFaceAngle.Text
                        End Select
                End Select
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the shown text; DrawLines reads the Tag instead.
    ''' </summary>
    Public Property LaunchAngle() As String
        Get
            Return lLoft.Text
        End Get
        Set(ByVal lVal As String)
            If lVal = "---" Then
                lLoft.Text = lVal
                lLoftLarge.Text = lVal
                ' The Tag becomes 0 rather than "---", so DrawLines reads a zero loft.
                lLoft.Tag = 0
                lLoftLarge.Tag = 0
                Return
            End If
            lLoft.Text = lVal
            lLoftLarge.Text = lVal
            lLoft.Tag = lVal
            lLoftLarge.Tag = lVal
        End Set
    End Property

    ''' <summary>
    ''' Text here does not depend on Show_Data: it is always the number followed by a direction
    ''' word, or a word alone near zero.
    ''' </summary>
    Public Property BallPath() As String
        Get
            Return lBallPath.Tag
        End Get
        Set(ByVal lVal As String)
            If lVal = "---" Then
                lBallPath.Text = lVal
                lBallPathLarge.Text = lVal
                lBallPath.Tag = lVal
                lBallPathLarge.Tag = lVal
                Return
            End If
            ' Only the small label's Tag changes on a numeric set; DrawLines reads this one.
            lBallPath.Tag = lVal
            Select Case Val(lVal)
                ' Values within ±0.5 count as center: "0.4" shows Center, while "-1.2" shows "-1.2
                ' Pull".
                Case Is < -0.5
                    lBallPath.Text = lVal & IIf(Jpn = False, " Pull", " " & My.Resources.ResourceJPN.Pull)
                    lBallPathLarge.Text = lBallPath.Text
                Case Is > 0.5
                    lBallPath.Text = lVal & IIf(Jpn = False, " Push", " " & My.Resources.ResourceJPN.Push)
                    lBallPathLarge.Text = lBallPath.Text
                Case Else
                    lBallPath.Text = IIf(Jpn = False, "Center", " " & My.Resources.ResourceJPN.Straight)
                    lBallPathLarge.Text = lBallPath.Text
            End Select
        End Set
    End Property

#Region "Resizing"
    ''' <summary>
    ''' Setting the mode also resizes the control and swaps panels; values other than 0, 1 and 2 are
    ''' ignored and leave the mode as it was.
    ''' </summary>
    Public Property SizeMode() As Integer
        Get
            Return Size_Mode
        End Get
        Set(ByVal Mode As Integer)
            Select Case Mode
                Case 0
                    Size_Mode = Mode
                    panLarge.Visible = False
                    panSmall.Visible = True
                    panSmall.BringToFront()
                    Me.Width = 337
                    Me.Height = 190
                Case 1
                    Size_Mode = Mode
                    panLarge.Top = 0
                    panLarge.Left = 0
                    panLarge.Visible = True
                    panLarge.BringToFront()
                    panSmall.Visible = False
                    Me.Width = 608
                    Me.Height = 296
                Case 2
                    Size_Mode = Mode
                    ' Mode 2 is the large panel shifted up and left inside a slightly smaller
                    ' control, with two labels moved to fit.
                    panLarge.Top = -9
                    panLarge.Left = -5
                    Me.Height = 283
                    Me.Width = 590
                    panLarge.Visible = True
                    panLarge.BringToFront()
                    panSmall.Visible = False
                    Label7.Left = 259
                    Label7.Top = 17

                    lEffLoftLarge.Left = 276
                    lEffLoftLarge.Top = 33
            End Select
        End Set
    End Property
#End Region
#Region "Effective_LaunchAngle"
    ''' <summary>
    ''' The getter returns the shown text; a numeric set changes only the text and leaves both Tags
    ''' as they were.
    ''' </summary>
    Public Property Effective_LaunchAngle() As String
        Get
            Return lEffLoft.Text
        End Get
        Set(ByVal lVal As String)
            If lVal = "---" Then
                lEffLoft.Text = lVal
                lEffLoftLarge.Text = lVal
                lEffLoft.Tag = lVal
                lEffLoftLarge.Tag = lVal
                Return
            End If
            lEffLoft.Text = lVal
            lEffLoftLarge.Text = lVal
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Turns the stored Tags into angles and computes line end points around two fixed centres, the
    ''' club head (299,143) and the ball (299,368). It then draws the lines with a GreenYellow pen
    ''' on the picture for the current size mode. Shaft, face and attack lines start at the head
    ''' point; ball path, club path and the second pair of face lines start at the ball point.
    ''' </summary>
    Public Sub DrawLines()
        ' lineLen is the length of the long lines and faceLen that of the shorter face lines, in
        ' image pixels.
        Dim lineLen As Integer = 160
        Dim faceLen As Integer = 71
        Dim ballCx As Integer = 299
        Dim ballCy As Integer = 368
        Dim pathRad As Double
        Dim headCx As Integer = 299
        Dim headCy As Integer = 143
        Dim shaftRad As Double
        Dim faceRad1, faceRad2 As Double
        Dim attackRad As Double
        Dim ballPathRad As Double '24 MAR 2010
        Dim faceRad3, faceRad4 As Double
        Dim attX1, attY1 As Integer

        Dim patX1, patY1 As Integer
        Dim ballPathX, ballPathY As Integer '24 MAR 2010

        Dim faceX1, faceY1, faceX2, faceY2, faceX3, faceY3, faceX4, faceY4 As Integer
        Dim shaftX, shaftY As Integer

#Region "Loft and Path"
        ' Angles use screen y pointing down, so 360 minus loft turns the shaft line upward from
        ' the right. Example: loft 10 gives 350°, and cos 0.985 and sin -0.174 put the end point
        ' at (457, 119) after the +4 y offset.
        shaftRad = (360 - Val(lLoft.Tag)) * Math.PI / 180
        ' The two face lines sit 87° below and 88° above the shaft direction, close to
        ' perpendicular on either side.
        faceRad1 = (360 - Val(lLoft.Tag) - 87) * Math.PI / 180
        faceRad2 = (360 - Val(lLoft.Tag) + 88) * Math.PI / 180

        ' Path and attack lines point left (180°) and turn by the stored value. Because the path
        ' Tag is already negated, negating it again restores the caller's sign; a zero path ends
        ' at (139, 368).
        pathRad = (180 + (-1 * Val(lPath.Tag))) * Math.PI / 180
#End Region
#Region "Attack"
        attackRad = (180 + (-1 * Val(lAttackAngle.Tag))) * Math.PI / 180
#End Region

#Region "BallPath" '24 MAR 2010
        ballPathRad = (360 - (-1 * Val(lBallPath.Tag))) * Math.PI / 180
#End Region
#Region "ClubFace"
        ' Face lines at the ball turn by the stored face angle, which is already negated, spread
        ' 86° and 88° either side.
        faceRad3 = ((360 + Val(lClubFaceAngle.Tag) - 86) * Math.PI / 180)
        faceRad4 = ((360 + Val(lClubFaceAngle.Tag) + 88) * Math.PI / 180)
#End Region

        ' Double results are rounded when assigned to the Integer coordinates.
        shaftX = (lineLen * Math.Cos(shaftRad) + headCx)
        shaftY = (lineLen * Math.Sin(shaftRad) + headCy + 4)

        faceX1 = (faceLen * Math.Cos(faceRad1) + headCx)
        faceY1 = (faceLen * Math.Sin(faceRad1) + headCy)
        faceX2 = (faceLen * Math.Cos(faceRad2) + headCx)
        faceY2 = (faceLen * Math.Sin(faceRad2) + headCy)

        attX1 = (lineLen * Math.Cos(attackRad) + headCx)
        attY1 = (lineLen * Math.Sin(attackRad) + headCy)

        ballPathX = (lineLen * Math.Cos(ballPathRad) + ballCx)
        ballPathY = (lineLen * Math.Sin(ballPathRad) + ballCy)

        faceX3 = (faceLen * Math.Cos(faceRad3) + ballCx)
        faceY3 = (faceLen * Math.Sin(faceRad3) + ballCy)

        faceX4 = (faceLen * Math.Cos(faceRad4) + ballCx)
        faceY4 = (faceLen * Math.Sin(faceRad4) + ballCy)

        patX1 = (lineLen * Math.Cos(pathRad) + ballCx)
        patY1 = (lineLen * Math.Sin(pathRad) + ballCy)

        Dim penLine As New Pen(Drawing.Color.GreenYellow, 2)
        Dim brushLine As New SolidBrush(Drawing.Color.GreenYellow)

        Dim g As Graphics

        ' Every nonzero SizeMode draws on the large picture.
        If Size_Mode = 0 Then
            ' -1 * Val undoes the negation made in ClubFaceAngle and recovers the sign as it was
            ' passed in. A negative result picks the Open image and a positive one the Closed
            ' image, as the face label and the large layout below show them.
            Select Case (-1 * Val(lClubFaceAngle.Tag))
                Case Is > 0
                    If Use_DriverImage Then
                        Show_Club_Image(Images.Driver_Closed)
                    Else
                        Show_Club_Image(Images.Iron_Closed)
                    End If
                Case Is < 0
                    If Use_DriverImage Then
                        Show_Club_Image(Images.Driver_Open)
                    Else
                        Show_Club_Image(Images.Iron_Open)
                    End If
                Case Else
                    If Use_DriverImage Then
                        Show_Club_Image(Images.Driver_Square)
                    Else
                        Show_Club_Image(Images.Iron_Square)
                    End If
            End Select
            ' Drawing goes onto the picture just assigned by Show_Club_Image, so the lines become
            ' part of that bitmap.
            g = Graphics.FromImage(picSmall.Image)
            g.FillEllipse(brushLine, ballCx, ballCy - 4, 7, 7)
            g.FillEllipse(brushLine, headCx, headCy, 7, 7)
            ' The ball icons are 80 pixels square and centred on x = 459, the end x of a level
            ' line, at the heights of the ball-path and shaft end points.
            g.DrawImage(My.Resources.Resource1.GolfBall, lineLen + ballCx - 40, ballPathY - 40, 80, 80)
            g.DrawImage(My.Resources.Resource1.GolfBall, lineLen + headCx - 40, shaftY - 40, 80, 80)
            g.DrawLine(penLine, headCx + 4, headCy + 4, shaftX, shaftY)
            g.DrawLine(penLine, headCx + 2, headCy + 4, faceX1, faceY1)
            g.DrawLine(penLine, headCx + 4, headCy + 4, faceX2, faceY2)
            g.DrawLine(penLine, headCx + 4, headCy + 4, attX1, attY1)
            g.DrawLine(penLine, ballCx + 4, ballCy, ballPathX, ballPathY)
            g.DrawLine(penLine, ballCx + 4, ballCy, patX1, patY1)
            g.DrawLine(penLine, ballCx + 2, ballCy, faceX3, faceY3)
            g.DrawLine(penLine, ballCx + 4, ballCy, faceX4, faceY4)

            g.Dispose()
        Else
            ' Same face-picture choice as the small layout, with the cases listed in the other
            ' order.
            Select Case (-1 * Val(lClubFaceAngle.Tag))
                Case Is < 0
                    If Use_DriverImage Then
                        Show_Club_Image(Images.Driver_Open)
                    Else
                        Show_Club_Image(Images.Iron_Open)
                    End If
                Case Is > 0
                    If Use_DriverImage Then
                        Show_Club_Image(Images.Driver_Closed)
                    Else
                        Show_Club_Image(Images.Iron_Closed)
                    End If
                Case Else
                    If Use_DriverImage Then
                        Show_Club_Image(Images.Driver_Square)
                    Else
                        Show_Club_Image(Images.Iron_Square)
                    End If
            End Select
            g = Graphics.FromImage(picLarge.Image)
            ' The large layout repeats the same drawing, with small pixel offsets on several
            ' points.
            g.FillEllipse(brushLine, ballCx, ballCy - 2, 7, 7)
            g.FillEllipse(brushLine, headCx, headCy - 2, 7, 7)
            g.DrawImage(My.Resources.Resource1.GolfBall, lineLen + ballCx - 40, ballPathY - 40, 80, 80)
            g.DrawImage(My.Resources.Resource1.GolfBall, lineLen + headCx - 40, shaftY - 40, 80, 80)
            g.DrawLine(penLine, headCx + 4, headCy + 4 - 2, shaftX, shaftY - 2)
            g.DrawLine(penLine, headCx + 4, headCy + 4, faceX1, faceY1)
            g.DrawLine(penLine, headCx + 4, headCy + 4, faceX2 + 2, faceY2)
            g.DrawLine(penLine, headCx + 4, headCy + 2, attX1, attY1 + 2)
            g.DrawLine(penLine, ballCx + 4, ballCy + 2, ballPathX, ballPathY + 1)
            g.DrawLine(penLine, ballCx + 4, ballCy + 1, patX1, patY1 + 1)
            g.DrawLine(penLine, ballCx + 4, ballCy + 4, faceX3, faceY3)
            g.DrawLine(penLine, ballCx + 4, ballCy + 4, faceX4 + 1, faceY4)

            g.Dispose()
        End If
        ' Pen and brush serve both layouts, so they are released only after the branch.
        penLine.Dispose()
        brushLine.Dispose()

    End Sub

    ''' <summary>
    ''' Refresh runs first, then every value is set to "---". Each setter stores the placeholder so
    ''' that DrawLines reads zeros and draws the square picture with level lines.
    ''' </summary>
    Public Sub Reset()
        Me.Refresh()

        AttackAngle = "---"
        BallPath = "---"
        ClubPath = "---"
        Effective_LaunchAngle = "---"
        LaunchAngle = "---"
        ClubFaceAngle = "---"

        DrawLines()
    End Sub
End Class
