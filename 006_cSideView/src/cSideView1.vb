' Draws a ball-flight trace as a chain of short segments, either as a side profile (height against
' distance) or as a top view (offline against distance). The trace is drawn either straight onto
' the picture box on screen or into in-memory copies of two resource pictures. Callers first set
' the three parallel shot arrays and Flight_Total_Steps, then call PlotProfile or PlotTopView.
' Clear_Tracers wipes on-screen traces. ResetBaseGraphic starts the in-memory pictures afresh, and
' the Save methods write them out.
Option Explicit On
Option Strict On

Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class cSideView1
    ''' <summary>
    ''' Parallel arrays indexed by step: distance, height and offline values for the same point
    ''' share an index, so each must hold at least TotalSteps entries.
    ''' </summary>
    Dim aShotDataDr() As Double, aShotDataHeight() As Double, aShotDataOL() As Double
    Dim TotalSteps As Integer = 0
    Dim TracerColor As System.Drawing.Color = Color.Yellow
    Dim TracerWidth As Integer = 2

	''' <summary>
	''' Scaling and offset settings shared by both plot methods; the worked numbers in PlotProfile
	''' and PlotTopView use these defaults.
	''' </summary>
	Dim HeightAdjTopView As Integer = 0
    Dim HeightAdjProFile As Integer = 46
    Dim MagnifyAdjProfile As Double = 1.2
    Dim MagnifyAdjTopView As Double = 0.58
    Dim Total_Yds As Integer = 375
    Dim TotalOL_TopView_Yds As Integer = 90
    Dim TotalOL_Yds As Integer = 90
    Dim Top_Buffer As Integer = 0
    ''' <summary>
    ''' Evaluated once at construction, so it holds the control's height at that moment and does not
    ''' follow later resizes.
    ''' </summary>
    Dim Bottom_Buffer As Integer = Me.Height
    ''' <summary>
    ''' Kept as the integer ±1 so it can multiply the offline value directly, mirroring the top-view
    ''' trace about the centre line.
    ''' </summary>
    Dim Hand As Integer = Hand_Type.Right

    Dim gfProfileView As Graphics
    Dim gfTopView As Graphics
    Public Event MouseDown_Fairway(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    Public Event Pic_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)


    'Get - Set Picture
    Public Property SideView_Image() As Image
        Get
            Return pic1.BackgroundImage
        End Get
        Set(ByVal value As Image)
            pic1.BackgroundImage = value
        End Set
    End Property
    Public Property SideView_Image_SizeMode() As ImageLayout
        Get
            Return pic1.BackgroundImageLayout
        End Get
        Set(ByVal value As ImageLayout)
            pic1.BackgroundImageLayout = value
        End Set
    End Property
    Public Property Set_ShotDataDr_Array() As Array
        Get
            Return aShotDataDr
        End Get
        Set(ByVal value As Array)
            ' CType does not convert element types, so anything other than a Double() throws
            ' InvalidCastException. The caller's array itself is kept, so later edits to it show
            ' in the next plot.
            aShotDataDr = CType(value, Double())
        End Set
    End Property
    Public Property Set_ShotDataHeight_Array() As Array
        Get
            Return aShotDataHeight
        End Get
        Set(ByVal value As Array)
            aShotDataHeight = CType(value, Double())
        End Set
    End Property
    Public Property Set_ShotDataOL_Array() As Array
        Get
            Return aShotDataOL
        End Get
        Set(ByVal value As Array)
            aShotDataOL = CType(value, Double())
        End Set
    End Property
    ''' <summary>
    ''' Number of valid points in the arrays; values of 0 or 1 make both plot loops draw nothing.
    ''' </summary>
    Public Property Flight_Total_Steps() As Integer
        Get
            Return TotalSteps
        End Get
        Set(ByVal value As Integer)
            TotalSteps = value
        End Set
    End Property
    ''' <summary>
    ''' On-screen traces are drawn through a window handle rather than in Paint, so the repaint this
    ''' forces erases them; the in-memory pictures are untouched.
    ''' </summary>
    Public Sub Clear_Tracers()
        pic1.Invalidate()
    End Sub


    'Tracer Color
    Public Property Tracer_Color() As Color
        Get
            Return TracerColor
        End Get
        Set(ByVal value As Color)
            TracerColor = value
        End Set
    End Property
    Public Property Tracer_Width() As Integer
        Get
            Return TracerWidth
        End Get
        Set(ByVal value As Integer)
            TracerWidth = value
        End Set
    End Property
	Public Property Tracer_Start_AdjustUpDown_TopView() As Integer
        Get
            Return HeightAdjTopView
        End Get
        Set(ByVal value As Integer)
			HeightAdjTopView = value
        End Set
    End Property
    Public Property Tracer_Start_AdjustUpDown() As Integer
        Get
            Return HeightAdjProFile
        End Get
        Set(ByVal value As Integer)
            HeightAdjProFile = value
        End Set
    End Property
    Public Property Magnify_AdjProfile() As Double
        Get
            Return MagnifyAdjProfile
        End Get
        Set(ByVal value As Double)
            MagnifyAdjProfile = value
        End Set
    End Property
    Public Property Magnify_AdjTopView() As Double
        Get
            Return MagnifyAdjTopView
        End Get
        Set(ByVal value As Double)
            MagnifyAdjTopView = value
        End Set
    End Property
    Public Property TotalDrYds() As Integer
        Get
            Return Total_Yds
        End Get
        Set(ByVal value As Integer)
            Total_Yds = value
        End Set
    End Property
    Public Property TotalOLTopViewYds() As Integer
        Get
            Return TotalOL_TopView_Yds
        End Get
        Set(ByVal value As Integer)
            TotalOL_TopView_Yds = value
        End Set
    End Property
    Public Property TotalOLYds() As Integer
        Get
            Return TotalOL_Yds
        End Get
        Set(ByVal value As Integer)
            TotalOL_Yds = value
        End Set
    End Property
    Public Property TopBuffer() As Integer
        Get
            Return Top_Buffer
        End Get
        Set(ByVal value As Integer)
            Top_Buffer = value
        End Set
    End Property
    Public Property BottomBuffer() As Integer
        Get
            Return Bottom_Buffer
        End Get
        Set(ByVal value As Integer)
            Bottom_Buffer = value
        End Set
    End Property
    Public Enum Current_View
        SideView = 0
        TopView = 1
    End Enum
    Public Enum Hand_Type
        Left = -1
        Right = 1
    End Enum
    Public Property Hand_Orintation() As Hand_Type
        Get
            ' Hand is stored as Integer, so the cast back is needed under Option Strict.
            Return CType(Hand, Hand_Type)
        End Get
        Set(ByVal value As Hand_Type)
            Hand = value
        End Set
    End Property

    Dim CurrView As Integer = Current_View.SideView

    ''' <summary>
    ''' Working pictures that memory-only plots draw into; they accumulate traces until
    ''' ResetBaseGraphic replaces them.
    ''' </summary>
    Dim gPicSideView As Image = My.Resources.ResImages.tab_profile_sideview
    Dim gPicTopView As Image = My.Resources.ResImages.tab_profile_topview


    ''' <summary>
    ''' Writes the top-view picture with every memory-only trace drawn since the last reset.
    ''' </summary>
    Public Sub SaveTopViewImage(ByVal ImageNamePath As String)
        gPicTopView.Save(ImageNamePath)
    End Sub

    Public Sub SaveProfileImage(ByVal ImageNamePath As String)
        gPicSideView.Save(ImageNamePath)
    End Sub

    Public Sub PlotTopView(ByVal TraceColor As System.Drawing.Color, Optional ByVal MemoryOnly As Boolean = False)
        Dim A As Integer
        Dim pts(1) As Point
        Dim Ypos As Double

        'This is the range that we will plot to become the curve
        For A = 0 To TotalSteps - 2

            'This section will normally be for the height
            Ypos = (Me.Height / 2 - HeightAdjTopView + (aShotDataOL(A) * Magnify_AdjTopView * Hand))
            ' X maps a distance of Total_Yds*3 onto the full width plus a 5-pixel margin: with
            ' Width 600 and Total_Yds 375, 562.5 maps to 5+300 = 305.
            pts(0).X = CInt((5 + (aShotDataDr(A) * Me.Width / (Total_Yds * 3))))
            pts(0).Y = CInt(Ypos)

            Ypos = (Me.Height / 2 - HeightAdjTopView + (aShotDataOL(A + 1) * Magnify_AdjTopView * Hand))
            pts(1).X = CInt((5 + (aShotDataDr(A + 1) * Me.Width / (Total_Yds * 3))))
            pts(1).Y = CInt(Ypos)

            If MemoryOnly Then
                PlotXYMemoryTopView(TraceColor, pts)
            Else
                PlotXY(TraceColor, pts)
            End If
            'Reset the points for the next section after the PlotXY has occured (therefore the first bit of the curve happens)
            ReDim pts(1)
        Next A
    End Sub
    Public Sub PlotProfile(ByVal TraceColor As System.Drawing.Color, Optional ByVal MemoryOnly As Boolean = False)
        Dim A As Integer
        Dim pts(1) As Point
        Dim Ypos As Double

        'This is the range that we will plot to become the curve
        For A = 0 To TotalSteps - 2
            Ypos = (Me.Height - (aShotDataHeight(A) * MagnifyAdjProfile) - HeightAdjProFile)
            pts(0).X = CInt((5 + (aShotDataDr(A) * Me.Width / (Total_Yds * 3))))
            pts(0).Y = CInt(Ypos)

            Ypos = (Me.Height - (aShotDataHeight(A + 1) * MagnifyAdjProfile) - HeightAdjProFile)
            pts(1).X = CInt((5 + (aShotDataDr(A + 1) * Me.Width / (Total_Yds * 3))))
            pts(1).Y = CInt(Ypos)

            If MemoryOnly Then
                PlotXYMemoryProfile(TraceColor, pts)
            Else
                PlotXY(TraceColor, pts)
            End If
            'Reset the points for the next section after the PlotXY has occured (therefore the first bit of the curve happens)
            ReDim pts(1)
        Next A
    End Sub

    Private Sub PlotXY(ByVal cColor As System.Drawing.Color, ByVal pt() As System.Drawing.Point)
        ' Only the segment's end point is tested; a segment whose end lands outside rows 50 to 270
        ' is not drawn at all, so a trace leaving that band shows gaps rather than being clipped.
        If pt(1).Y < 50 Or pt(1).Y > 270 Then Exit Sub
        Dim g As System.Drawing.Graphics
        ' Drawing through the handle bypasses the Paint cycle, so the line lasts only until the
        ' picture box next repaints.
        g = Graphics.FromHwnd(pic1.Handle)
        Dim gP As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath

        Dim TracerPen As New Pen(cColor, TracerWidth)
        g.SmoothingMode = SmoothingMode.AntiAlias
        gP.StartFigure()
        ' With only two points the curve reduces to a straight segment; smoothness comes from how
        ' closely spaced the steps are.
        gP.AddCurve(pt)
        g.DrawPath(TracerPen, gP)
        TracerPen.Dispose() : gP.Dispose() : g.Dispose()

    End Sub

    ''' <summary>
    ''' Same band test and drawing as PlotXY, but onto the side-view picture, so the result persists
    ''' and can be saved.
    ''' </summary>
    Private Sub PlotXYMemoryProfile(ByVal cColor As System.Drawing.Color, ByVal pt() As System.Drawing.Point)
        If pt(1).Y < 50 Or pt(1).Y > 270 Then Exit Sub
        ' A new Graphics is created and disposed for every segment, so the field never holds a
        ' live object between calls.
        gfProfileView = Graphics.FromImage(gPicSideView)
        Dim gP As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath
        Dim TracerPen As New Pen(cColor, TracerWidth)
        gfProfileView.SmoothingMode = SmoothingMode.AntiAlias
        gP.StartFigure()
        gP.AddCurve(pt)
        gfProfileView.DrawPath(TracerPen, gP)
        TracerPen.Dispose() : gP.Dispose() : gfProfileView.Dispose()
    End Sub
    ''' <summary>
    ''' Top-view counterpart of PlotXYMemoryProfile, drawing into the top-view picture.
    ''' </summary>
    Private Sub PlotXYMemoryTopView(ByVal cColor As System.Drawing.Color, ByVal pt() As System.Drawing.Point)
        If pt(1).Y < 50 Or pt(1).Y > 270 Then Exit Sub
        gfTopView = Graphics.FromImage(gPicTopView)
        Dim gP As Drawing2D.GraphicsPath = New Drawing2D.GraphicsPath
        Dim TracerPen As New Pen(cColor, TracerWidth)
        gfTopView.SmoothingMode = SmoothingMode.AntiAlias
        gP.StartFigure()
        gP.AddCurve(pt)
        gfTopView.DrawPath(TracerPen, gP)
        TracerPen.Dispose() : gP.Dispose() : gfTopView.Dispose()
    End Sub

    Public Sub ResetBaseGraphic()
        ' The pictures are taken from resources again, so later memory plots start from the plain
        ' fairway. The pictures they replace are released.
        gPicSideView.Dispose() : gPicTopView.Dispose()
        gPicSideView = My.Resources.ResImages.tab_profile_sideview
        gPicTopView = My.Resources.ResImages.tab_profile_topview
    End Sub

    Private Sub pic1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pic1.MouseDown
        ' Forwards clicks on the picture box with the picture box as sender, so coordinates are
        ' relative to it.
        RaiseEvent MouseDown_Fairway(sender, e)
    End Sub

    Private Sub pic1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pic1.Paint
        ' Lets the host draw during the picture box's own paint, where output survives repaints.
        RaiseEvent Pic_Paint(sender, e)
    End Sub

    ''' <summary>
    ''' Only stored here; neither plot method reads it, so the caller decides which view to draw.
    ''' </summary>
    Public Property CurrentView() As Current_View
        Get
            Return CType(CurrView, Current_View)
        End Get
        Set(ByVal value As Current_View)
            CurrView = value
        End Set
    End Property

 

    ''' <summary>
    ''' Keeps the picture box filling the whole control, so Me.Width and Me.Height in the plot
    ''' formulas match the drawing surface.
    ''' </summary>
    Private Sub cSideView1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        pic1.Top = 0
        pic1.Left = 0
        pic1.Width = Me.Width
        pic1.Height = Me.Height
    End Sub
End Class
