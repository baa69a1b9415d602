' Wraps a native ball-flight library. FlyBall sends launch conditions to it, reads back three
' trajectory arrays of up to 200 points, passes them to the form's side view for plotting, then
' stores the shot's summary and analysis figures in fields. Read-only properties expose those
' fields. initReference has to run first, because FlyBall and SetWeatherMemory use the form it
' stores. Convert translates feet and ft/s values to and from the unit names held in distUnit and
' speedUnit.
Imports System.Runtime.InteropServices
Imports System.IO

Public Class cBallFlight
#Region "BallFlight Dll"

    ''' <summary>
    ''' FlyBall calls this first, then reads the trajectory and result getters declared below.
    ''' </summary>
    Declare Function asFlight Lib "asFlight.dll" (ByVal BallSpeed As Double, ByVal LaunchAngle As Double, ByVal BackSpin As Double, ByVal SideSpin As Double, ByVal SideAngle As Double) As Integer
    Declare Function asSaveFlight Lib "asFlight.dll" (ByVal fname As String) As Boolean
    Declare Function asGetVersion Lib "asFlight.dll" () As String

    ''' <summary>
    ''' ByRef lets the library fill the seven caller variables; the Ft and Yd variants take them in
    ''' the same order.
    ''' </summary>
    Declare Function asGetFlightFt Lib "asFlight.dll" (ByRef cdr As Double, ByRef col As Double, ByRef tdr As Double, ByRef tol As Double, ByRef roll As Double, ByRef alt As Double, ByRef t As Double) As Boolean
    Declare Function asGetFlightYd Lib "asFlight.dll" (ByRef cdr As Double, ByRef col As Double, ByRef tdr As Double, ByRef tol As Double, ByRef roll As Double, ByRef alt As Double, ByRef t As Double) As Boolean

    Declare Function asGetWeather Lib "asFlight.dll" (ByRef AltitudeFeet As Double, ByRef TemperatureF As Double, ByRef HumidityPercent As Double, ByRef BarometerINHg As Double, ByRef WindSpeedMPH As Double, ByRef WindDirectionDeg As Double) As Boolean
    Declare Function asSetWeather Lib "asFlight.dll" (ByVal AltitudeFeet As Double, ByVal TemperatureF As Double, ByVal HumidityPercent As Double, ByVal BarometerINHg As Double, ByVal WindSpeedMPH As Double, ByVal WindDirectionDeg As Double) As Boolean


    ''' <summary>
    ''' The library writes into the passed array, with n as the count given (200 in FlyBall);
    ''' FlyBall uses the return of the DR call as the number of valid steps.
    ''' </summary>
    Declare Function asGetTrajectoryDRFt Lib "asFlight.dll" (ByVal val() As Double, ByVal n As Integer) As Integer
    Declare Function asGetTrajectoryOLFt Lib "asFlight.dll" (ByVal val() As Double, ByVal n As Integer) As Integer
    Declare Function asGetTrajectoryAltFt Lib "asFlight.dll" (ByVal val() As Double, ByVal n As Integer) As Integer

    Declare Function asUpdateParameters Lib "asFlight.dll" () As Integer
    Declare Function asGetShotAnalysis Lib "asFlight.dll" (ByRef BallSpeedFPS As Double, ByRef LaunchAngle As Double, ByRef BackSpin As Double, ByRef SideSpin As Double, ByRef SideAngle As Double, ByRef cv As Double, ByRef pti As Double, ByRef le As Double, ByRef EffectiveLoft As Double, ByRef AngleOfAttack As Double, ByRef AngleOfFace As Double, ByRef AngleOfPath As Double) As Integer
    ''' <summary>
    ''' Private; it is reached only through DescendingAngle.
    ''' </summary>
    Private Declare Function asGetImpactAngle Lib "asFlight.dll" () As Double

    ''' <summary>
    ''' FlyBall omits the mass, so the default 200 is passed with a loft of 10.
    ''' </summary>
    Declare Function asSetClub Lib "asFlight.dll" (Optional ByVal ClubMass As Double = 200, Optional ByVal ClubLoft As Double = 10.0) As Boolean

#End Region
    ''' <summary>
    ''' Chooses which unit field Convert consults: Distance uses distUnit, and any other value uses
    ''' speedUnit.
    ''' </summary>
    Friend Enum UnitType As Integer
        [Distance] = 1
        [Speed] = 2
    End Enum

    ''' <summary>
    ''' One entry per shot number in aShotInfo; Shot_Delete clears Active.
    ''' </summary>
    Structure ShotInfo
        Dim TotalSteps As Integer
        Dim colorPt As Color
        Dim Active As Boolean
    End Structure

    ''' <summary>
    ''' One trajectory point; aShotPlot holds indices 0 to 200 of these per shot in its first
    ''' dimension.
    ''' </summary>
    Structure ShotPlotData
        Dim xPt As Double
        Dim yPt As Double
        Dim zPt As Double
    End Structure

    ''' <summary>
    ''' Units records which branch of SetWeatherMemory ran; the numeric fields keep the INI values
    ''' as read, so after the metric branch they hold metric numbers despite the field names.
    ''' </summary>
    Public Structure Weather
        Dim Units As String
        Dim AltitudeFeet As Double
        Dim TemperatureF As Double
        Dim HumidityPercent As Double
        Dim BarometerINHg As Double
        Dim WindSpeedMPH As Double
        Dim WindDirectionDeg As Double
    End Structure


#Region "Interface Methods"
    ''' <summary>
    ''' The second dimension is the shot index; FlyBall grows it with ReDim Preserve, which can
    ''' change only the last dimension.
    ''' </summary>
    Dim aShotPlot(200, 1) As ShotPlotData
    Dim aShotInfo(1) As ShotInfo
    ''' <summary>
    ''' Number of shots flown since Reset_Shotdata; after FlyBall it is also the highest index of
    ''' aShotPlot and aShotInfo.
    ''' </summary>
    Friend ShotCount As Integer = 0
    Dim speedUnit As String = ""
    Dim distUnit As String = ""
    ''' <summary>
    ''' Set by initReference and dereferenced by FlyBall and SetWeatherMemory.
    ''' </summary>
    Dim fm As Form1

    Dim CurrWeather As Weather = New Weather
    Dim Club_SpeedFPS As Double = 0.0
    Dim PTI As Double = 0.0
    Dim LE As Double = 0.0
    Dim EffectiveLoft As Double = 0.0
    Dim AttackAngle As Double = 0.0
    Dim Club_FaceAngle As Double = 0.0
    Dim SwingPath As Double = 0.0

    ''' <summary>
    ''' Filled ByRef by asGetFlightFt at the end of FlyBall; the properties below return the latest
    ''' shot's values.
    ''' </summary>
    Dim Carry As Double
    Dim CarryOffline As Double
    Dim TotalDr As Double
    Dim TotalOffLine As Double
    Dim Roll As Double
    Dim Altitude As Double
    Dim FlightTime As Double

    Public Sub initReference(ByRef frm1 As Form1)
        fm = frm1
    End Sub

    ''' <summary>
    ''' Zeroes the count so the next FlyBall uses index 1 for its shot.
    ''' </summary>
    Public Sub Reset_Shotdata()
        ShotCount = 0
        ReDim aShotPlot(200, 0)
        ReDim aShotInfo(1)
    End Sub

    ''' <summary>
    ''' Marks the shot inactive instead of removing it, so later shot numbers keep their indices; a
    ''' number above the upper bound is ignored.
    ''' </summary>
    Public Sub Shot_Delete(ShotNbr As Integer)

        If UBound(aShotInfo) >= ShotNbr Then
            aShotInfo(ShotNbr).Active = False
        End If

    End Sub

    ''' <summary>
    ''' The INI returns strings, which are converted to Double implicitly on assignment; the library
    ''' receives weather only for the English and Metric unit names.
    ''' </summary>
    Private Sub SetWeatherMemory()
        CurrWeather.AltitudeFeet = fm.INI.GetIniKeyValue(fm.VectorProINI, "Weather", "Altitude", "")
        CurrWeather.TemperatureF = fm.INI.GetIniKeyValue(fm.VectorProINI, "Weather", "Temperature", "")
        CurrWeather.BarometerINHg = fm.INI.GetIniKeyValue(fm.VectorProINI, "Weather", "Barometer", "")
        CurrWeather.HumidityPercent = fm.INI.GetIniKeyValue(fm.VectorProINI, "Weather", "Humidity", "")
        CurrWeather.WindSpeedMPH = fm.INI.GetIniKeyValue(fm.VectorProINI, "Weather", "WindSpeed", "")
        CurrWeather.WindDirectionDeg = fm.INI.GetIniKeyValue(fm.VectorProINI, "Weather", "WindDir", "")

        ' LCase makes the match case-insensitive, so "METRIC" takes the metric branch; any other
        ' name records English without calling asSetWeather.
        Select Case LCase(fm.INI.GetIniKeyValue(fm.VectorProINI, "Weather", "Units", ""))
            Case "english"
                CurrWeather.Units = "English"
                asSetWeather(CurrWeather.AltitudeFeet, CurrWeather.TemperatureF, CurrWeather.HumidityPercent, CurrWeather.BarometerINHg, CurrWeather.WindSpeedMPH, CurrWeather.WindDirectionDeg)
            ' Values are converted to English units before the call, e.g. 100 m gives about 328.1
            ' ft, 20 C gives 68 F, 10 m/s gives about 22.37 mph, and 1013 hPa times 29.92/1013
            ' gives 29.92 inHg.
            Case "metric"
                CurrWeather.Units = "Metric"
                '1 Meter = 3.2808399 Feet
                '1 F = 9/5 * C + 32
                '1 mph = 0.44704 m / s 
                '1 inchHg = 25.4 mm Hg
                '1013 mbar = 1013 hPa = 101300 Pa = 760 torr = 760 mmHg = 14.69457 PSI = 29.92436 inches mercury = 1.01325 bar.
                Call asSetWeather(CurrWeather.AltitudeFeet / 0.3048, (CurrWeather.TemperatureF * 1.8) + 32, CurrWeather.HumidityPercent, CurrWeather.BarometerINHg * 29.92 / 1013, CurrWeather.WindSpeedMPH / 0.44704, CurrWeather.WindDirectionDeg)
            Case Else
                CurrWeather.Units = "English"
        End Select

    End Sub

    ''' <summary>
    ''' Runs in this order: club defaults, new array slots for the shot, flight computation,
    ''' trajectory reads, plotting, then summary and analysis reads. SideView 0 draws the profile
    ''' and any other value draws the top view in cColor.
    ''' </summary>
    Public Sub FlyBall(ByVal BallSpeed As Double, ByVal LaunchAngle As Double, ByVal BackSpin As Double, ByVal SideSpin As Double, ByVal SideAngle As Double, ByVal cColor As Color, ByVal SideView As Integer)

        'set Default Values
        asSetClub(, 10)
        ' These three are ByRef outputs of asGetShotAnalysis and are reset here; EffectiveLoft and
        ' the angle fields keep their prior values until that call overwrites them.
        Club_SpeedFPS = 0.0
        PTI = 0.0
        LE = 0.0
        ShotCount = ShotCount + 1
        ReDim Preserve aShotPlot(200, ShotCount)
        ReDim Preserve aShotInfo(ShotCount)

        Dim Steps As Integer
        ' Each array has 201 slots (0 to 200), while the library is given n = 200.
        Dim ShotDataDr(200) As Double, ShotDataOL(200) As Double, ShotDataHeight(200) As Double
        asFlight(BallSpeed, LaunchAngle, BackSpin, SideSpin, SideAngle)
        ' Only the downrange call's return is kept; it becomes Flight_Total_Steps for the plot.
        Steps = asGetTrajectoryDRFt(ShotDataDr, 200)
        asGetTrajectoryOLFt(ShotDataOL, 200)
        asGetTrajectoryAltFt(ShotDataHeight, 200)

        ' All arrays and settings are handed to the side view before PlotProfile or PlotTopView
        ' runs.
        fm.SideView.Magnify_AdjProfile = 1.24
        fm.SideView.Set_ShotDataDr_Array = ShotDataDr
        fm.SideView.Set_ShotDataHeight_Array = ShotDataHeight
        fm.SideView.Set_ShotDataOL_Array = ShotDataOL
        fm.SideView.Flight_Total_Steps = Steps
        If SideView = 0 Then
            fm.SideView.PlotProfile(cColor, False)
        Else
            fm.SideView.PlotTopView(cColor, False)
        End If
        asGetFlightFt(Carry, CarryOffline, TotalDr, TotalOffLine, Roll, Altitude, FlightTime)
        ' The first five arguments are ByRef, so the library can overwrite FlyBall's own ByVal
        ' copies; the caller's variables are unaffected.
        asGetShotAnalysis(BallSpeed, LaunchAngle, BackSpin, SideSpin, SideAngle, Club_SpeedFPS, PTI, LE, EffectiveLoft, AttackAngle, Club_FaceAngle, SwingPath)
    End Sub
    Public ReadOnly Property ClubSpeedFPS() As Double
        Get
            Return Club_SpeedFPS
        End Get
    End Property

    Public ReadOnly Property Score_PTI() As Double
        Get
            Return PTI
        End Get
    End Property

    Public ReadOnly Property Score_Vector_LE() As Double
        Get
            Return LE
        End Get
    End Property

    ''' <summary>
    ''' Queries the library on every read instead of returning a stored field.
    ''' </summary>
    Public ReadOnly Property DescendingAngle() As Double
        Get
            Return asGetImpactAngle()
        End Get
    End Property

    Public ReadOnly Property CarryFT() As Double
        Get
            Return Carry
        End Get
    End Property

    Public ReadOnly Property OffLineFT() As Double
        Get
            Return CarryOffline
        End Get
    End Property

    Public ReadOnly Property TotalDistFT() As Double
        Get
            Return TotalDr
        End Get
    End Property

    Public ReadOnly Property FlightAltitude() As Double
        Get
            Return Altitude
        End Get
    End Property

    Public ReadOnly Property Flight_Time() As Double
        Get
            Return FlightTime
        End Get
    End Property

    Public ReadOnly Property dist_Unit() As String
        Get
            Return distUnit
        End Get
    End Property

    ''' <summary>
    ''' Convert matches only the exact strings "MPH", "FPS", "KPH" and "MPS".
    ''' </summary>
    Public Property speed_Unit() As String
        Get
            Return speedUnit
        End Get
        Set(ByVal value As String)
            speedUnit = value
        End Set
    End Property

#End Region

#Region "Private Functions"

    ''' <summary>
    ''' Returns a bitmap loaded from picPath, or Nothing when Dir finds no file there.
    ''' </summary>
    Public Function GetPicImage(ByVal picPath As String) As Bitmap
        If Len(Dir(picPath)) > 0 Then
            Dim picStream As FileStream
            Dim pic As Bitmap
            Try
                picStream = New FileStream(picPath, FileMode.Open)
            Catch
                picStream = New FileStream(picPath, FileMode.Open)
            End Try

            ' The copy is returned and the stream closed, also when the file is no image: a Bitmap made from a
            ' stream needs the stream for its whole life.
            Using picStream
                pic = New Bitmap(picStream)
                GetPicImage = New Bitmap(pic)
                pic.Dispose()
            End Using
        Else
            GetPicImage = Nothing
        End If
    End Function

#End Region

#Region "Unit Conversions"

    ''' <summary>
    ''' With ReverseToFeet False the first branch runs, converting a feet or ft/s value to the named
    ''' unit; True converts back to feet or ft/s. The Select tests the Boolean expression
    ''' ReverseToFeet = False.
    ''' </summary>
    Friend Function Convert(ByVal dVal As Double, ByVal type As UnitType, Optional ByVal ReverseToFeet As Boolean = False) As Double
        Select Case ReverseToFeet = False

            Case True

                Select Case type
                    Case UnitType.Distance
                        Select Case distUnit
                            Case "Feet"
                                Return dVal
                            Case "Meters"
                                ' Example: 300 ft gives 91.44 m, or 100 yd in the Yards case.
                                Return dVal * 0.3048
                            Case "Yards"
                                Return dVal / 3.0
                        End Select

                    Case Else
                        Select Case speedUnit
                            Case "MPH"
                                ' Example: 88 ft/s times 3600/5280 gives 60 mph; 1.09728 equals
                                ' 0.3048 times 3.6, so 88 ft/s gives about 96.56 km/h.
                                Return dVal * 3600 / 5280
                            Case "FPS"
                                Return dVal
                            Case "KPH"
                                Return dVal * 1.09728
                            Case "MPS"
                                Return dVal * 0.3048
                        End Select

                End Select

            Case False
                Select Case type
                    Case UnitType.Distance
                        Select Case distUnit
                            Case "Feet"
                                Return dVal
                            Case "Meters"
                                Return dVal / 0.3048 ' Get Feet
                            Case "Yards"
                                Return dVal * 3.0

                        End Select

                    Case Else
                        Select Case speedUnit
                            Case "MPH"
                                ' Each factor is the inverse of its forward case, so converting a
                                ' value forward and then back with the same unit setting returns
                                ' the original value.
                                Return dVal * 5280 / 3600
                            Case "FPS"
                                Return dVal
                            Case "KPH"
                                Return dVal / 1.09728
                            Case "MPS"
                                Return dVal / 0.3048
                        End Select

                End Select

        End Select
    End Function

#End Region

End Class
