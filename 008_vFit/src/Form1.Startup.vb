' Sets up the main form at startup: fields read their starting values from vFit.ini and
' vpProcess.ini, the constructor places panels, and the Load handler restores grid column order,
' header style, units, handedness and the calibration warning before starting the timers.
' getCurrentMeasureType fills distUnit and speedUnit, which Convert later reads, so it must run
' before any conversion. The shot grid's colour column is painted by grdShot_CellChanged from the
' same colour names Form1_Load stores in ColorsList.
Imports C1.Win.C1FlexGrid
Imports cFileIni.cFileIni
Imports cAnalysis.cAnalysis
Imports cReports.cReports
Imports System.Threading
Imports System.Windows
Imports System.Reflection
Imports VectorData
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '----- VECTOR SUB/CLASSES -----------------------------------------------------------------------------------
    Friend WithEvents vd As New vData
    ''' <summary>
    ''' Public so code elsewhere in the form can reach the picture-box buttons; nothing in this part
    ''' of the form fills it.
    ''' </summary>
    Public butList As List(Of PictureBox)
    Private vpProcessRunningAtStartup As Boolean = False

    '----- WARNING: ANY CHANGE IN INI COMMON KEYNAMES AND VALIES BETWEEN 'VPPRO AND VPWIZARD MODULES         |
    '----- WILL CRIPPLE THE FUNCTIONALITY OF VPWIZARD*************************************************************************
    '----- At vpWizard. All BallFlight and Database operations and access
    Public bf As New cBallFlight
    Public CurrentShotNbr As Integer = 0
    Public CurrRecId As Integer = -1
    Public CurrSessionName As String = ""
    Public vpINIFile As String = "vpProcess.ini"
    ''' <summary>
    ''' Folder holding vpProcess.ini; the Default_Hand, CurrLanguage and Hand initializers below
    ''' build their ini paths from it, so it must stay declared above them.
    ''' </summary>
    Public vpProcessPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) & "\Bratetec\vpProcess"
    Public StudentPath As String = ""
    Public MaxShots As Integer = 1
    Public imagePath As String = Application.StartupPath & "\images"

    '----- END OF BALLPATH PLOT / ANALYSIS SECTION --------------------------------------------------------------

    '----- IMPACT VARIABLES -------------------------------------------------------------------------------------
    Public VectorProINI As String = Application.StartupPath & "\vFit.ini"
    Friend appPath As String = Application.StartupPath
    Dim DoAnalysisFlag As Boolean = False
    ''' <summary>
    ''' Field initializers in this file run top to bottom, so INI has to be declared before
    ''' Default_Hand, DBPassword, CurrLanguage and Hand, which call it while the form is being
    ''' constructed.
    ''' </summary>
    Friend INI As New cFileIni.cFileIni
    Public inProcess As Boolean = False

    ''' <summary>
    ''' Reads the same key with the same "Right-handed" default as Hand below, so the two start out
    ''' equal.
    ''' </summary>
    Public Default_Hand As String = INI.GetIniKeyValue(vpProcessPath & "\" & vpINIFile, "Setup", "Handed", "Right-handed")
    Public ScoreType As String = ""
    Public ViewingSavedSession As Boolean = False
    '----- C1FlexGrid default locations 
    Friend distUnit As String = ""
    Friend speedUnit As String = ""
    Friend CurrDatabase As String = "\v.mdb"
    ' The database password, a setting of vFit.ini's [Database] section.
    Friend DBPassword As String = INI.GetIniKeyValue(VectorProINI, "Database", "Password", "")
    Friend CurrLanguage As String = INI.GetIniKeyValue(vpProcessPath & "\vpProcess.ini", "Setup", "Language", "")
    ''' <summary>
    ''' Form1_Load compares this with the exact text "Right-handed"; any other value, including a
    ''' different spelling, selects the left hand.
    ''' </summary>
    Friend Hand As String = INI.GetIniKeyValue(vpProcessPath & "\" & vpINIFile, "Setup", "Handed", "Right-handed")
    ''' <summary>
    ''' Started by Form1_Load with a two-second interval once the vector data has been initialised.
    ''' </summary>
    Friend WithEvents TmrVectorConnected As New System.Windows.Forms.Timer
    Friend loadingDataFlag As Boolean = False
    Dim ZoomFlag As Boolean = False
    ''' <summary>
    ''' Upper bound 12 gives 13 slots, filled in Form1_Load with the colour names that
    ''' grdShot_CellChanged recognises.
    ''' </summary>
    Public ColorsList(12) As String
    Public FocusPtr As Integer = 0 'ptr in grdShot
    Public CurrentView As Integer = 0
    Dim MouseRow As Integer = 0

    ''' <summary>
    ''' Set to -1 in Form1_Load just before InitVectorData runs.
    ''' </summary>
    Friend uNameID As Integer

    Public ShotAnalyzed As Boolean = False
    Dim resetDisplayFlag As Boolean = False

    Dim FirmWareFlag As Boolean = False
    '----- END OF IMPACT SECTION --------------------------------------------------------------------------------

    Private Shared Sub FlushMemory()
        ' Collect and then wait for finalizers, so objects freed by finalizers are gone before the
        ' working set is trimmed.
        GC.Collect()
        GC.WaitForPendingFinalizers()
        ' Passing -1 for both sizes asks Windows to trim the process working set; the call is made
        ' only on NT-family platforms.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
            SetProcessWorkingSetSize(Process.GetCurrentProcess().Handle, -1, -1)
        End If
    End Sub

    '----- SET THE CLASS CONSTRUCTOR ----------------------------------------------------------------------------
    Public Sub New()
        InitializeComponent()
        '----- Set the LOC of the WholehouseOptions panel
        panMenuOptions.Left = lOptions.Left
        ' Drops the options panel directly under its menu label so it opens like a menu; the help
        ' panel below is placed the same way.
        panMenuOptions.Top = lOptions.Top + lOptions.Height

        panHelp.Left = lHelp.Left
        panHelp.Top = lHelp.Top + lHelp.Height

        'THIS IS TO CHANGE THE DEPRACTECH ICON: WHEN IS ITS MOVED AFTER DEBUG
        butAnalyze.Height += 1
        ' Raising and then restoring the height leaves the designed size unchanged and only makes
        ' the button go through a resize, which the comment above ties to refreshing its icon.
        butAnalyze.Height -= 1
        butColorOk.Height += 1
        butColorOk.Height -= 1
        'THIS IS TO CHANGE THE PALETTE ICON UNTIL IT IS MOVED AFTER DEBUG
        butAnalyze.Height += 1
        butAnalyze.Height -= 1

        butCalibrate.Height += 1
        butCalibrate.Height -= 1
        butCancelCalibrate.Height += 1
        butCancelCalibrate.Height -= 1

        butOKFirmMsg.Height += 1
        butOKFirmMsg.Height -= 1
        butOkCalibrateWarning.Height += 1
        butOkCalibrateWarning.Height -= 1

    ' Called after InitializeComponent, so the ball-flight object receives a form whose controls
    ' already exist.
    bf.initReference(Me)
    End Sub


    '----- FORM

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The vector data object reads the same vFit.ini as VectorProINI; loft and mass are fixed
        ' starting values passed as text.
        vd.applicationINI = System.Windows.Forms.Application.StartupPath & "\vFit.ini"
        vd.ClubLoft = "10"
        vd.ClubMass = "200"

        Call SetWeatherMemory()

        Dim Index As Integer
        Dim CaptionData As String
        '----- Load column order
        If Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "Score", "")) > 3 Then
            ' Saved positions are restored only when Score's saved index is above 3; a missing key
            ' gives Val("") = 0, so the designer order stays. Each Move shifts the other columns,
            ' so these calls depend on running in this order, and a key missing for one column
            ' sends that column to index 0.
            grdShot.Cols("Score").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "Score", ""))))
            grdShot.Cols("BallSpeed").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "BallSpeed", ""))))
            grdShot.Cols("LaunchAngle").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "LaunchAngle", ""))))
            grdShot.Cols("BackSpin").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "BackSpin", ""))))
            grdShot.Cols("SideSpin").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "SideSpin", ""))))
            grdShot.Cols("SideAngle").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "SideAngle", ""))))
            grdShot.Cols("Carry").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "Carry", ""))))
            grdShot.Cols("OffLine").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "OffLine", ""))))
            grdShot.Cols("Total").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "Total", ""))))

            grdShot.Cols("Roll").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "Roll", ""))))
            grdShot.Cols("DescendingAngle").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "DescendingAngle", ""))))
            grdShot.Cols("MaxHeight").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "MaxHeight", ""))))
            grdShot.Cols("TotalSpin").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "TotalSpin", ""))))
            grdShot.Cols("FlightTime").Move(CInt(Val(INI.GetIniKeyValue(VectorProINI, "ColumnOrder", "FlightTime", ""))))
        End If

        ' Index order here is the colour order offered to the user; each name must match a case in
        ' grdShot_CellChanged to get a colour.
        ColorsList(0) = "Red"
        ColorsList(1) = "LGreen"
        ColorsList(2) = "Blue"
        ColorsList(3) = "Orange"
        ColorsList(4) = "DGreen"
        ColorsList(5) = "Purple"
        ColorsList(6) = "Yellow"
        ColorsList(7) = "Teal"
        ColorsList(8) = "Gold"
        ColorsList(9) = "Pink"
        ColorsList(10) = "Fuchsia"
        ColorsList(11) = "Brown"
        ColorsList(12) = "Grey"

        Select Case INI.GetIniKeyValue(VectorProINI, "Analysis", "Type", "")
            Case "Carry"
                ' Any other value leaves Distance_Analyzed unchanged.
                Analysis.Distance_Analyzed = cAnalysis.cAnalysis.Flight_Distance.Carry
            Case "Total"
                Analysis.Distance_Analyzed = cAnalysis.cAnalysis.Flight_Distance.TotalDistance
            Case "Roll"
                Analysis.Distance_Analyzed = cAnalysis.cAnalysis.Flight_Distance.Roll
        End Select

        ' One shared named style is created and then applied to every cell of header row 0 in the
        ' loop below.
        Dim Style As CellStyle = grdShot.Styles.Add("HeaderColor")
        Style.BackColor = RGB_Color(54, 54, 54, 255)
        Style.ForeColor = Color.White
        Style.Border.Color = Color.White
        Style.Border.Style = 4

        For N As Integer = 0 To grdShot.Cols.Count - 1
            grdShot.SetCellStyle(0, N, Style)
        Next
        '----- Position the calibration pane
        panCalibration.Left = (Me.Width - panCalibration.Width) \ 2 'center the pane
        panCalibration.Top = (Me.Height - panCalibration.Height) \ 2 'center the pane

        CurrentView = 0
        SideView.SideView_Image = My.Resources.PracticeRange.tab_profile_sideview

        ' Must run before anything calls Convert, since it sets the unit strings Convert selects
        ' on.
        Call getCurrentMeasureType()

        grdShot.Rows(0).Height = grdShot.Rows(0).Height * 2

        '----- Start the timer
        Timer1.Enabled = True
        ClearDials()
        ClearBallAnalysisTxt()
        grdShot.Rows(0).Height = 35
        ' No fixed columns, and only the header row is kept, so the grid starts with no shot rows.
        grdShot.Cols.Fixed = 0
        grdShot.Rows.Count = 1

        ' Starts at column 1, so column 0's caption is left as it is; other captions get a line
        ' break for each space ("Ball Speed" becomes two lines) to fit the 35-pixel header.
        For Index = 1 To grdShot.Cols.Count - 1
            CaptionData = grdShot.GetData(0, Index)
            CaptionData = CaptionData.Replace(" ", vbCrLf)
            grdShot.SetData(0, Index, CaptionData)
        Next

        If Hand = "Right-handed" Then
            vd.Set_Hand(vData.Hand.Right_Hand)
        Else
            vd.Set_Hand(vData.Hand.Left_Hand)
        End If

        Dim msg As String = INI.GetIniKeyValue(VectorProINI, "Calibrate", "Msg", "")
        ' A missing or non-numeric Msg value also gives 0 here, so the calibration warning is
        ' shown unless the ini holds a nonzero number.
        If Val(msg) = 0 Then
            panCalibrationWarning.Visible = True
            panCalibrationWarning.BringToFront()
        End If
        uNameID = -1
        InitVectorData()

        ' 2000 ms, so the connection timer fires every two seconds.
        TmrVectorConnected.Interval = 2000
        TmrVectorConnected.Enabled = True
    End Sub

    '----- C1FlexGrid
    Private Function StripDegree(ByVal sValue As String) As String
        ' Drops the last character when more than one character follows the first dot: "12.5°" has
        ' length 5 with the dot at 3, so it becomes "12.5", while "12.5" stays. With no dot InStr
        ' gives 0, so "75" becomes "7" and a one-character value stays.
        If Len(sValue) > 0 Then
            If Len(sValue) - InStr(sValue, ".") > 1 Then
                Return Mid(sValue, 1, Len(sValue) - 1)
            Else
                Return sValue
            End If
        Else
            Return sValue
        End If
    End Function

    '----- UNIT TYPES AND CONVERSION -----------------------------------------------------------------------------------
    ' Initialization subroutine.
    Friend Sub getCurrentMeasureType()
        '----- GET THE UNITS
        distUnit = INI.GetIniKeyValue(VectorProINI, "Setup", "DistanceDisplay", "")
        ' A blank or all-space setting falls back to Yards (and MPH for speed below); other
        ' unlisted text is kept as-is in distUnit and speedUnit.
        If Len(Trim(distUnit)) = 0 Then
            distUnit = "Yards"
        End If

        speedUnit = INI.GetIniKeyValue(VectorProINI, "Setup", "SpeedDisplay", "")
        If Len(Trim(speedUnit)) = 0 Then
            speedUnit = "MPH"
        End If
        DialBallSpeed.Dial_Text = speedUnit
        DialClubSpeed.Dial_Text = speedUnit

        ldistMeasurent.Text = distUnit
        lSpeedMeasurent.Text = speedUnit

        ' Assign to internal units
        Select Case distUnit
            Case "Feet"
                Analysis.Set_Distance_Type = DistanceType.Feet
            Case "Meters"
                Analysis.Set_Distance_Type = DistanceType.Meters
            Case "Yards"
                Analysis.Set_Distance_Type = DistanceType.Yards
            Case Else
                Analysis.Set_Distance_Type = DistanceType.Yards
        End Select

        ' Passed on as the raw text, with no check against the four names Convert handles.
        Analysis.Set_Speed_Unit = speedUnit

    End Sub

    '-----Convert a value to another unit -----------------------------------------------------------------------------------------
    ''' <summary>
    ''' Converts between feet/fps and the display units in distUnit and speedUnit. By default the
    ''' input is in feet or fps; ReverseToFeet turns a display value back into feet or fps. A unit
    ''' name not listed leaves the result at 0.
    ''' </summary>
    Friend Function Convert(ByVal dVal As Double, ByVal type As UnitType, Optional ByVal ReverseToFeet As Boolean = False) As Double
        ' Convert a distance or ball speed value to its proper unit.
        If Not ReverseToFeet Then
            ' Distances come in as feet: 300 ft gives 100 yards or 91.44 m.
            If type = UnitType.Distance Then
                Select Case distUnit
                    Case "Feet"
                        Convert = dVal
                    Case "Meters"
                        Convert = dVal * 0.3048
                    Case "Yards"
                        Convert = dVal / 3
                End Select
            Else
                Select Case speedUnit
                    Case "MPH" ' Convert fps to mph
                        ' 3600/5280 turns feet per second into miles per hour: 100 fps gives about
                        ' 68.18 mph. The KPH factor 1.09728 is 0.3048 × 3.6, so 100 fps gives
                        ' 109.728 kph.
                        Convert = dVal * 3600 / 5280
                    Case "FPS"
                        Convert = dVal
                    Case "KPH" ' Convert fps to kph
                        Convert = dVal * 1.09728
                    Case "MPS" ' Convert fps to meter/second
                        Convert = dVal * 0.3048
                End Select
            End If
        Else
            ' Reverse branch undoes each factor above, so converting a value and converting it
            ' back returns the starting number.
            If type = UnitType.Distance Then
                Select Case distUnit
                    Case "Feet"
                        Convert = dVal
                    Case "Meters"
                        Convert = dVal / 0.3048
                    Case "Yards"
                        Convert = dVal * 3
                End Select
            Else
                Select Case speedUnit
                    Case "MPH" ' Convert mph to fps
                        Convert = dVal * 5280 / 3600
                    Case "FPS"
                        Convert = dVal
                    Case "KPH" ' Convert kph to fps
                        Convert = dVal / 1.09728
                    Case "MPS" ' Convert meter/second to fps
                        Convert = dVal / 0.3048
                End Select
            End If
        End If
    End Function


    Private Sub grdShot_CellChanged(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles grdShot.CellChanged
        ' Tests the column position, not a column name, so restoring saved column order in
        ' Form1_Load can change which column this responds to.
        If e.Col = 3 Then
            Dim Sel As Color
            ' Held as Object, so each comparison below is a late-bound string comparison against
            ' the cell's value.
            Dim Selected As Object = grdShot.GetData(e.Row, e.Col)

            ' "None" gives a transparent fill; a name that matches no branch leaves Sel at the
            ' default empty colour.
            If Selected = "None" Then
                Sel = Color.Transparent
            ElseIf Selected = "Blue" Then
                Sel = Color.Blue
            ElseIf Selected = "DGreen" Then
                Sel = RGB_Color(8, 170, 0, 255)
            ElseIf Selected = "Red" Then
                Sel = Color.Red
            ElseIf Selected = "Purple" Then
                Sel = RGB_Color(107, 0, 163, 255)
            ElseIf Selected = "Orange" Then
                Sel = RGB_Color(255, 138, 0, 255)
            ElseIf Selected = "Yellow" Then
                Sel = RGB_Color(255, 246, 0, 255)
            ElseIf Selected = "LGreen" Then
                Sel = RGB_Color(96, 255, 0, 255)

                '----- THE FOLLOWING COLORS WERE ADDED FOR USE IN A SMART SWING VIDEO

            ElseIf Selected = "Teal" Then
                Sel = RGB_Color(0, 255, 234, 255)
            ElseIf Selected = "Gold" Then
                Sel = RGB_Color(201, 175, 0, 255)
            ElseIf Selected = "Pink" Then
                Sel = RGB_Color(255, 112, 226, 255)
            ElseIf Selected = "Fuchsia" Then
                Sel = RGB_Color(255, 0, 180, 255)
            ElseIf Selected = "Brown" Then
                Sel = RGB_Color(96, 255, 0, 255)
            ElseIf Selected = "Grey" Then
                Sel = RGB_Color(190, 190, 190, 255)
            End If

            ' The cell is filled with the colour through a style named after it, which DrawLines plots in.
            Dim PlotStyle As CellStyle = grdShot.Styles.Add(CStr(Selected))
            PlotStyle.BackColor = Sel
            grdShot.SetCellStyle(e.Row, e.Col, PlotStyle)
        End If

    End Sub

End Class
