#Region "Imports"
Imports System.IO
Imports System.Net
Imports SetJ.cTextJpn
Imports System.IO.Ports
Imports System.Drawing
Imports System.Windows.Forms
#End Region

#Region "Namespace VectorData"
<ComClass(vData.ClassId, vData.InterfaceId, vData.EventsId)> _
Public Class vData

#Region "COM GUIDs"
    Public Const ClassId As String = "51EB1C5F-9C95-4069-BB79-6EB242AB54B0"
    Public Const InterfaceId As String = "4337E1C2-849F-4cf3-8B45-AA39A2D66BFB"
    Public Const EventsId As String = "D6688E17-1961-4ab1-91B6-5870B21C479B"
#End Region

#Region "Constructor Destructor"
    'Constructor
    Public Sub New()
        'set min ball speed
        MinBallSpeedFPS = Val(INIReader.GetIniKeyValue(vectorProINI, "Setup", "MinBallSpeed", ""))
        ' Both limits are read once per instance, so later INI edits take effect only in a new
        ' instance.
        MinLaunchAngle = Val(INIReader.GetIniKeyValue(vectorProINI, "Setup", "MinLaunchAngle", ""))
        Dim bIsFirstInstance As Boolean = False
        ' This is a named mutex visible to other processes. The call asks for ownership, which
        ' it gets only if it creates the mutex, as bIsFirstInstance reports.
        VectorDataReady = New System.Threading.Mutex(True, "vpSem_vpUserRunning", bIsFirstInstance)
        ' Only the UI culture is fixed here, which governs resource lookup. CurrentCulture,
        ' used by CDate and Format, is left as it was.
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en-US")
        ' Licence table with one sSecurity per entry. CurrentSec is declared with upper bound
        ' 17, so another entry needs a larger bound. RequireApplicationName makes ChkSecurity
        ' look for CompanyApplicationName among the running processes.
        CurrentSec(0).CompanyName = "Northfield Fitting"
        CurrentSec(0).CompanyApplicationName = "vpView"
        CurrentSec(0).LicenseKey = "LICENSE_KEY_PLACEHOLDER_00"
        CurrentSec(0).ExpDate = "6/1/2008"
        CurrentSec(0).RequireApplicationName = False

        CurrentSec(1).CompanyName = "Fairway Lab"
        CurrentSec(1).CompanyApplicationName = "Intellifit"
        CurrentSec(1).LicenseKey = "LICENSE_KEY_PLACEHOLDER_01"
        CurrentSec(1).ExpDate = "12/31/2009"
        CurrentSec(1).RequireApplicationName = True

        CurrentSec(2).CompanyName = "Birdie CenterOLD"
        CurrentSec(2).CompanyApplicationName = "XXXX"
        CurrentSec(2).LicenseKey = "LICENSE_KEY_PLACEHOLDER_02"
        CurrentSec(2).ExpDate = "3/1/2008"
        CurrentSec(2).RequireApplicationName = False

        CurrentSec(3).CompanyName = "Swing One"
        CurrentSec(3).CompanyApplicationName = "XXXX"
        CurrentSec(3).LicenseKey = "LICENSE_KEY_PLACEHOLDER_03"
        CurrentSec(3).ExpDate = "1/1/2008"
        CurrentSec(3).RequireApplicationName = True

        CurrentSec(4).CompanyName = "Club Shop"
        CurrentSec(4).CompanyApplicationName = "AGS_LM_Vector"
        CurrentSec(4).LicenseKey = "LICENSE_KEY_PLACEHOLDER_04"
        CurrentSec(4).ExpDate = "4/1/2008"
        CurrentSec(4).RequireApplicationName = True

        CurrentSec(5).CompanyName = "BrateTec"
        CurrentSec(5).CompanyApplicationName = "VectorPro"
        CurrentSec(5).LicenseKey = "LICENSE_KEY_PLACEHOLDER_05"
        CurrentSec(5).ExpDate = "1/1/2099"
        CurrentSec(5).RequireApplicationName = False

        CurrentSec(6).CompanyName = "BrateTecvpSampleVB"
        CurrentSec(6).CompanyApplicationName = "vpSampleVB"
        CurrentSec(6).LicenseKey = "LICENSE_KEY_PLACEHOLDER_06"
        CurrentSec(6).ExpDate = "1/1/2099"
        CurrentSec(6).RequireApplicationName = True

        CurrentSec(7).CompanyName = "BrateTecvpSampleVBcs"
        CurrentSec(7).CompanyApplicationName = "vpSampleVBcs"
        CurrentSec(7).LicenseKey = "LICENSE_KEY_PLACEHOLDER_07"
        CurrentSec(7).ExpDate = "1/1/2099"
        CurrentSec(7).RequireApplicationName = True

        CurrentSec(8).CompanyName = "BrateTecvpSampleC++"
        CurrentSec(8).CompanyApplicationName = "vpSampleC++"
        CurrentSec(8).LicenseKey = "LICENSE_KEY_PLACEHOLDER_08"
        CurrentSec(8).ExpDate = "1/1/2099"
        CurrentSec(8).RequireApplicationName = True

        CurrentSec(9).CompanyName = "BrateTecvpSampleC++cs"
        CurrentSec(9).CompanyApplicationName = "vpSampleC++cs"
        CurrentSec(9).LicenseKey = "LICENSE_KEY_PLACEHOLDER_09"
        CurrentSec(9).ExpDate = "1/1/2099"
        CurrentSec(9).RequireApplicationName = True

        CurrentSec(10).CompanyName = "Arcade Co"
        CurrentSec(10).CompanyApplicationName = "vpArcade"
        CurrentSec(10).LicenseKey = "LICENSE_KEY_PLACEHOLDER_10"
        CurrentSec(10).ExpDate = "4/1/2008"
        CurrentSec(10).RequireApplicationName = True

        CurrentSec(11).CompanyName = "Serpent Clubs"
        CurrentSec(11).CompanyApplicationName = "Serpent Clubs Fitter"
        CurrentSec(11).LicenseKey = "LICENSE_KEY_PLACEHOLDER_11"
        CurrentSec(11).ExpDate = "4/1/2099"
        CurrentSec(11).RequireApplicationName = True

        CurrentSec(12).CompanyName = "Tempo Studio"
        CurrentSec(12).CompanyApplicationName = "UploadMgr2"
        CurrentSec(12).LicenseKey = "LICENSE_KEY_PLACEHOLDER_12"
        CurrentSec(12).ExpDate = "12/31/2009"
        CurrentSec(12).RequireApplicationName = True

        CurrentSec(13).CompanyName = "Tempo Studio_3"
        CurrentSec(13).CompanyApplicationName = "UploadMgr3"
        CurrentSec(13).LicenseKey = "LICENSE_KEY_PLACEHOLDER_13"
        CurrentSec(13).ExpDate = "12/31/2009"
        CurrentSec(13).RequireApplicationName = True

        CurrentSec(14).CompanyName = "Putter Corp."
        CurrentSec(14).CompanyApplicationName = "nFlight"
        CurrentSec(14).LicenseKey = "LICENSE_KEY_PLACEHOLDER_14"
        CurrentSec(14).ExpDate = "1/1/2099"
        CurrentSec(14).RequireApplicationName = True

        CurrentSec(15).CompanyName = "BrateTecvpSim"
        CurrentSec(15).CompanyApplicationName = "vpSim"
        CurrentSec(15).LicenseKey = "LICENSE_KEY_PLACEHOLDER_15"
        CurrentSec(15).ExpDate = "11/1/2008"
        CurrentSec(15).RequireApplicationName = True

        CurrentSec(16).CompanyName = "Summit Range Center"
        CurrentSec(16).CompanyApplicationName = "VectorFlashMiddleware"
        CurrentSec(16).LicenseKey = "LICENSE_KEY_PLACEHOLDER_16"
        CurrentSec(16).ExpDate = "9/01/2009"
        CurrentSec(16).RequireApplicationName = True

        CurrentSec(17).CompanyName = "Coaching Networks Ltd"
        CurrentSec(17).CompanyApplicationName = "GPS_BrateTec"
        CurrentSec(17).LicenseKey = "LICENSE_KEY_PLACEHOLDER_17"
        CurrentSec(17).ExpDate = "12/31/2008"
        CurrentSec(17).RequireApplicationName = True

    End Sub


#End Region

#Region "Api Functions"
    'use these api's
    Private Declare Function asFlight Lib "asFlight.dll" (ByVal BallSpeed As Double, ByVal LaunchAngle As Double, ByVal BackSpin As Double, ByVal SideSpin As Double, ByVal SideAngle As Double) As Integer
    ''' <summary>
    ''' A Declare without Ansi, Unicode or Auto marshals strings as ANSI.
    ''' </summary>
    Private Declare Function asSaveFlight Lib "asFlight.dll" (ByVal fname As String) As Boolean
    Private Declare Function asGetVersion Lib "asFlight.dll" () As String
    Private Declare Function asGetFlightFt Lib "asFlight.dll" (ByRef cdr As Double, ByRef col As Double, ByRef tdr As Double, ByRef tol As Double, ByRef roll As Double, ByRef alt As Double, ByRef t As Double) As Boolean
    Private Declare Function asGetFlightYd Lib "asFlight.dll" (ByRef cdr As Double, ByRef col As Double, ByRef tdr As Double, ByRef tol As Double, ByRef roll As Double, ByRef alt As Double, ByRef t As Double) As Boolean
    Private Declare Function asGetWeather Lib "asFlight.dll" (ByRef Altitude As Double, ByRef Temperature As Double, ByRef Humidity As Double, ByRef Barometer As Double, ByRef WindSpeed As Double, ByRef WindDirection As Double) As Boolean
    Private Declare Function asSetWeather Lib "asFlight.dll" (ByVal Altitude As Double, ByVal Temperature As Double, ByVal Humidity As Double, ByVal Barometer As Double, ByVal WindSpeed As Double, ByVal WindDirection As Double) As Boolean
    ''' <summary>
    ''' The Double array is handed to the DLL as a buffer to fill, and n is the length the
    ''' caller states for it.
    ''' </summary>
    Private Declare Function asGetTrajectoryDRFt Lib "asFlight.dll" (ByVal val() As Double, ByVal n As Integer) As Integer
    Private Declare Function asGetTrajectoryOLFt Lib "asFlight.dll" (ByVal val() As Double, ByVal n As Integer) As Integer
    Private Declare Function asGetTrajectoryAltFt Lib "asFlight.dll" (ByVal val() As Double, ByVal n As Integer) As Integer
    Private Declare Function asUpdateParameters Lib "asFlight.dll" () As Integer
    Private Declare Function asGetClub Lib "asFlight.dll" (ByRef ClubMass As Double, ByRef ClubLoft As Double) As Boolean
    Private Declare Function asSetClub Lib "asFlight.dll" (ByVal ClubMass As Double, ByVal ClubLoft As Double) As Boolean
    Private Declare Function asGetImpactAngle Lib "asFlight.dll" () As Double
    Private Declare Function asGetShotAnalysis Lib "asFlight.dll" (ByRef BallSpeed As Double, ByRef LaunchAngle As Double, ByRef BackSpin As Double, ByRef SideSpin As Double, ByRef SideAngle As Double, ByRef ClubSpeed As Double, ByRef pti As Double, ByRef le As Double, ByRef EffectiveLoft As Double, ByRef AngleOfAttack As Double, ByRef AngleOfFace As Double, ByRef AngleOfPath As Double) As Integer

    'ShowWindow API
    Declare Function ShowWindow Lib "user32" _
       (ByVal hWnd As IntPtr, _
       ByVal nCmdShow As Integer) As Boolean

    'SetParent API
    Private Declare Function SetParent Lib "user32" (ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr

    'MoveWindow API
    Private Declare Function MoveWindow Lib "user32" (ByVal hwnd As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal bRepaint As Integer) As Integer

    'SetForegroundWindow API
    Private Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As IntPtr) As Integer

    'SendMessage API
    Public Declare Auto Function SendMessage Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Public Const WM_SETTEXT As Int32 = &HC
    ' Use SendMessage to change the caption of a window with standard interface
    Declare Function SendMessageStr Lib "user32" Alias "SendMessageA" _
        (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer

#End Region

#Region "Private Variables"
    'vpMEM - all VectorPro Data comes from here
    Private WithEvents vMem As New VectorProBridge
    Private CarryYds As Double = 0 'CarryDistance to Yds
    Private CarryOffLineYds As Double = 0 ' Offline To Yds
    Private TotalYds As Double = 0 'Total distance to Yds
    Private TotalOffLineYds As Double = 0 'OffLine Distance to Total Yds
    Private MaxAlt As Double = 0 ' Max Height
    Private RollYds As Double = 0 ' Extra Roll

    Private FlightTimeBall As Double = 0

    ''' <summary>
    ''' Used for every StartFileMapping call, both at first start and after engine restarts.
    ''' </summary>
    Private MemoryMapFileSize As Integer = 5414900 ' Memory Map File Size
    Private FlightDataCurrent(200, 3) As Double 'Current flight data

    Private MinBallSpeedFPS As Double = 0 ' Min ball speed limit
    Private MinLaunchAngle As Double = 0 ' Min launch angle
    Private INIReader As New cFileIni.cFileIni

    Private vectorINI As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Bratetec\vpProcess\vpProcess.ini"
    Private vectorProINI As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\Bratetec\VectorPro\VectorPro.ini"

    Private SendCOM As Boolean = False
    Private COMPort As String = "COM111"
    Private Security As sSecurity = Nothing
    Private CurrentSec(17) As sSecurity

    Private SecurityPassed As Boolean = False

    Private AltitudeFT As Double = 0
    Private TemperatureF As Double = 70
    Private HumidityPercent As Double = 50
    Private BarometerINHG As Double = 29.92
    Private WindSpeedMPH As Double = 0
    Private WindDirectionDegree As Double = 0
    Private currLanguage As String = "English"

    Private LicenseMsgShow As Boolean = True

    Private Club_Mass As Double = 200
    Private Club_Loft As Double = 10

    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread, not the UI thread.
    ''' Engine_Start enables it, and ChkSecurity stops it when the required application is
    ''' missing.
    ''' </summary>
    Private WithEvents TmrEngine As New Timers.Timer(6000) ' Tmr to check if VectorPro engine has exited

    ''' <summary>
    ''' msg carries the ops status value as a number. 302 also marks a shot rejected by the
    ''' minimum limits.
    ''' </summary>
    Public Event StatusUpdate(ByVal msg As Double, ByVal TwoClick As Boolean)
    Private iHttpSessionID As Integer = 0 'Http Session ID

    Private vp_Hwnd As IntPtr = Nothing 'Vp Hwnd
    Private FlightArrayMax As Integer = 0 'Max number of points 
    Private PTI, LE As Double
    Private ClubSpeed_FPS As Double = 0
    Private EffectiveLoft As Double = 0
    Private AttackAngle As Double = 0
    Private SwingPath As Double = 0
    Private Club_FaceAngle As Double = 0
    Private HAG As Double = 0 ' Ball Height Above Ground
    Private Ball_Type As Integer = 0 ' Ball Type

    Private VectorDataReady As System.Threading.Mutex
    Private engineProcess As Process 'process 'engine
    Private enginePath_Name As String 'path name to vpProcess.exe
    Private Hwnd_engine_Container As IntPtr 'hwnd of the container for vp engine

    'license entry of a company
    Private Structure sSecurity
        Public CompanyName As String
        Public CompanyApplicationName As String
        Public LicenseKey As String
        Public ExpDate As String
        Public RequireApplicationName As Boolean
    End Structure

    'public 
    Public Enum Ball_Types
        Regular = 0
        Baseball = 1
        Range = 2
    End Enum

    Public Enum Hand
        Right_Hand = 0
        Left_Hand = 1
    End Enum

#End Region

#Region "Properties Old Names (OBSOLETE)"
    'Next Property used for vsnet 2003 compatabilty
    Public Property HttpSessionID() As Integer
        Get
            Return iHttpSessionID
        End Get
        Set(ByVal Value As Integer)
            iHttpSessionID = Value
        End Set
    End Property

    'Next Property used for vsnet 2003 compatabilty
    Public Property applicationINI() As String
        'grab path name to the ini file
        Get
            Return vectorProINI
        End Get
        Set(ByVal Value As String)
            vectorProINI = Value
        End Set
    End Property

    'Next Property used for vsnet 2003 compatabilty
    Public Property vpHwnd() As Integer
        Get
            ' CInt throws OverflowException for a handle outside the Int32 range.
            Return CInt(vp_Hwnd)
        End Get
        Set(ByVal value As Integer)
            vp_Hwnd = CType(value, IntPtr)
        End Set
    End Property
#End Region

#Region "Flight Array Data"

    'Gets the current shot trajectory data
    Sub GetFlightArray(ByRef FlightArray(,) As Double)
        ' Fills FlightArray in whole feet: column 0 holds downrange, 1 offline and 2 altitude.
        ' Column 3 is not written. The caller's array needs as many rows as the DLL reports.
        Dim c As Integer
        Dim cdr(200), col(200), alt(200) As Double
        Dim MaxCnt As Integer

        FlightArrayMax = 0
        'get flight data
        MaxCnt = asGetTrajectoryDRFt(cdr, 200)
        ' Only the downrange call's return value sets how many rows are copied; the offline
        ' and altitude counts are ignored. Each call is passed 200 for a 201-element buffer.
        asGetTrajectoryOLFt(col, 200)
        asGetTrajectoryAltFt(alt, 200)

        'set data to the trajectory array
        For c = 0 To MaxCnt
            ' Int rounds down, so -2.7 ft becomes -3 and 0.9 ft becomes 0.
            FlightArray(c, 1) = Int(col(c))
            FlightArray(c, 0) = Int(cdr(c))
            FlightArray(c, 2) = Int(alt(c))

            'check if end
            If FlightArray(c, 0) = 0 And c > 3 Then
                ' Rows 0 to 3 never end the loop, since early points can still floor to 0 ft.
                ' After that, the first zero downrange ends it, and FlightArrayMax is the row
                ' before that zero. If no zero appears, FlightArrayMax stays 0.
                FlightArrayMax = c - 1
                Exit For
            End If
        Next

    End Sub

    'Get the flight max point
    ReadOnly Property FlightArrayMaxPoint() As Integer
        Get
            Return FlightArrayMax
        End Get
    End Property

    'creates a web request for the URL
    Sub PostData(ByVal URL As String)
        Dim oWebReq As HttpWebRequest
        Try
            'create web page
            oWebReq = WebRequest.Create(URL)
        Catch se As Exception
            MsgBox(se.Message & vbCrLf & se.StackTrace, MsgBoxStyle.OkOnly, "Web Request Error:")
        End Try
    End Sub

#End Region

#Region "VectorProMem Private Code"

    'closes the main window of a running vpProcess
    Private Sub KillvpProcess()
        Dim c As Integer
        Dim vpRunning As Boolean = False
        Dim procs() As Process
        procs = System.Diagnostics.Process.GetProcesses()
        ' Stops at the first process named vpprocess in any case; c then still indexes it, and
        ' only that one is asked to close.
        For c = 0 To UBound(procs)
            If "vpprocess" = LCase(procs(c).ProcessName) Then
                vpRunning = True
                Exit For
            End If
        Next
        If vpRunning Then
            ' CloseMainWindow only requests that the main window close; the process may keep
            ' running.
            procs(c).CloseMainWindow()
        End If
    End Sub

    'Grabs the companies info
    Private Sub ChkSecurity()
        Dim Found As Boolean
        Dim AppFound As Boolean = False
        Dim c, ProcIndex, CurrIndex As Integer
        Dim procs() As Process
        procs = System.Diagnostics.Process.GetProcesses()

        Found = False
        ' Company_Name must equal an entry's CompanyName exactly, including case. The first
        ' match is used. With no match, SecurityPassed keeps whatever value it already had.
        For CurrIndex = 0 To UBound(CurrentSec)
            If Security.CompanyName = CurrentSec(CurrIndex).CompanyName Then
                Found = True
                Exit For
            End If
        Next


        If Found Then
            If CurrentSec(CurrIndex).RequireApplicationName Then ' If need exe name
                For c = 0 To UBound(CurrentSec)
                    For ProcIndex = 0 To UBound(procs)

                        ' Passes when a running process is named the entry's application name,
                        ' that name plus ".vshost", or "vb6", compared without case.
                        ' Company_Application_Name set by the caller is not consulted here.
                        If LCase(CurrentSec(CurrIndex).CompanyApplicationName) = LCase(procs(ProcIndex).ProcessName) Or LCase(CurrentSec(CurrIndex).CompanyApplicationName + ".vshost") = LCase(procs(ProcIndex).ProcessName) Or "vb6" = LCase(procs(ProcIndex).ProcessName) Then
                            AppFound = True
                            Exit For
                        End If
                    Next
                    If AppFound Then
                        Exit For
                    End If
                Next
                If AppFound Then
                    ' On this path the key must match as well. On a mismatch SecurityPassed is
                    ' left as it was and no expiry dialog appears.
                    If LCase(Security.CompanyName) = LCase(CurrentSec(CurrIndex).CompanyName) And Security.LicenseKey = CurrentSec(CurrIndex).LicenseKey Then
                        ' ExpDate carries no time, so CDate yields midnight and the licence
                        ' stops passing as that day begins. CDate parses with CurrentCulture,
                        ' which the constructor does not set.
                        If CDate(CurrentSec(CurrIndex).ExpDate) >= Now Then
                            SecurityPassed = True
                        End If
                        SecurityDateChk(CurrentSec(CurrIndex).ExpDate)
                    End If
                Else
                    ' Without the required application running, the engine restart timer is
                    ' stopped too.
                    SecurityPassed = False
                    TmrEngine.Enabled = False
                End If
            Else 'no exe file required or need
                ' c is still 0 on this path, so the entry found by the name search is the one
                ' used.
                If c = 0 Then
                    c = CurrIndex
                End If
                If CurrentSec(c).LicenseKey = Security.LicenseKey And CDate(CurrentSec(c).ExpDate) >= Now Then
                    SecurityPassed = True
                Else
                    SecurityPassed = False
                End If
                ' On this path the expiry dialog can appear even when the key does not match.
                SecurityDateChk(CurrentSec(c).ExpDate)
            End If
        End If

    End Sub

    'Check to see if license is expired or will expire soon
    Private Sub SecurityDateChk(ByVal CompanyDate As String)
        Dim Days As Integer
        ' Only the first check in an instance can show a dialog; every later call returns at
        ' once.
        If LicenseMsgShow Then
            LicenseMsgShow = False
            ' Fewer than 30 days left gives the warning with the count. A negative count gives
            ' the expiry notice. 30 days or more shows nothing.
            Days = DateDiff(DateInterval.DayOfYear, Now, CDate(CompanyDate))
            If Days < 30 Then
                If Days < 0 Then
                    MsgBox(Security.CompanyName & " Vector Pro license has expired. Please contact " & Security.CompanyName & " for assistance.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "License Expiration")
                Else
                    MsgBox(Security.CompanyName & " Vector Pro license will expire in " & Days & " days", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "License Expiration Warning")
                End If
            End If
        End If

    End Sub

    'Event self triggers everytime the VectorProMem is updated
    Private Sub vMem_Mem_status_update(ByVal msg_OPS As String, ByVal TwoClick As Boolean) Handles vMem.Mem_status_update
        ' Until a licence check has passed, no StatusUpdate is raised at all, not even for
        ' non-shot statuses.
        If SecurityPassed = False Then
            Exit Sub
        End If

        'update variables
        If msg_OPS = vpStatus.VP_OPS_ANALYSIS_COMPLETE Then '303 is for tee off only
            ' This branch runs only for status 303 (&H12F, VP_OPS_ANALYSIS_COMPLETE). Both
            ' limits are strict, and Val gives 0 for a missing INI key, so any positive speed
            ' and launch angle then pass.
            If vMem.VectorProMem.SpeedFPS > MinBallSpeedFPS And vMem.VectorProMem.VAngle > MinLaunchAngle Then
                If SendCOM Then
                    ' The argument order here differs from FlyBall: side angle comes third,
                    ' before the two spins.
                    SendDataComPort(COMPort, vMem.VectorProMem.SpeedFPS, vMem.VectorProMem.VAngle, vMem.VectorProMem.SAngle, vMem.VectorProMem.BackSpin, vMem.VectorProMem.SideSpin)
                End If
                ' FlyBall must run first, because GetFlight, GetClubInformation and
                ' GetFlightArray read results of the flight the DLL has just computed.
                FlyBall(vMem.VectorProMem.SpeedFPS, vMem.VectorProMem.VAngle, vMem.VectorProMem.BackSpin, vMem.VectorProMem.SideSpin, vMem.VectorProMem.SAngle, False)
                GetFlight(CarryYds, CarryOffLineYds, TotalYds, TotalOffLineYds, RollYds, MaxAlt, FlightTimeBall)
                GetClubInformation()
                ' This clears the previous shot's points, because GetFlightArray writes rows
                ' only up to the end it detects.
                ReDim FlightDataCurrent(200, 3)
                GetFlightArray(FlightDataCurrent)
                ' Shared memory is refreshed before every StatusUpdate, so handlers read
                ' current values.
                vMem.UpdateDataFromvpProcess()
                RaiseEvent StatusUpdate(CDbl(msg_OPS), TwoClick)
            Else
                vMem.UpdateDataFromvpProcess()
                ' A shot under the limits is reported as 302 (&H12E,
                ' VP_OPS_ANALYSIS_TERMINATED). The flight and club figures of the last
                ' accepted shot stay in place.
                RaiseEvent StatusUpdate(vpStatus.VP_OPS_ANALYSIS_TERMINATED, TwoClick)
            End If
        Else
            vMem.UpdateDataFromvpProcess()
            RaiseEvent StatusUpdate(CDbl(msg_OPS), TwoClick)
        End If

    End Sub

#End Region

#Region "Lens Alignment Data"

    ReadOnly Property AlignmentTopX() As Integer
        Get
            Return vMem.VectorProMem.LensAlignment_XTop
        End Get
    End Property
    ReadOnly Property AlignmentTopY() As Integer
        Get
            Return vMem.VectorProMem.LensAlignment_YTop
        End Get
    End Property

    ReadOnly Property AlignmentBottomX() As Integer
        Get
            Return vMem.VectorProMem.LensAlignment_XBot
        End Get
    End Property

    ReadOnly Property AlignmentBottomY() As Integer
        Get
            Return vMem.VectorProMem.LensAlignment_YBot
        End Get
    End Property

    ReadOnly Property Alignment_BallDiamBottom() As Integer
        Get
            Return vMem.VectorProMem.LensAlignment_DiamBot
        End Get
    End Property

    ReadOnly Property Alignment_BallDiamTop() As Integer
        Get
            Return vMem.VectorProMem.LensAlignment_DiamTop
        End Get
    End Property

#End Region

#Region "Hand Data"

    'sets to right or left handed only(public)
    Sub Set_Hand(ByVal Hand As Hand)
        Select Case Hand
            Case Hand.Left_Hand
                ' Handedness is stored in vpProcess.ini, not VectorPro.ini.
                iniSetKeyValue(vectorINI, "Setup", "Handed", "Left-handed")
            Case Hand.Right_Hand
                iniSetKeyValue(vectorINI, "Setup", "Handed", "Right-handed")
        End Select
    End Sub

    'right-handed
    ReadOnly Property Right_Hand() As Boolean
        Get
            ' Any value other than exactly "Left-handed", including a missing key, counts as
            ' right-handed.
            Return IIf(iniGetKeyValue(vectorINI, "Setup", "Handed") = "Left-handed", False, True)
        End Get
    End Property

    'left-handed
    ReadOnly Property Left_Hand() As Boolean
        Get
            Return IIf(iniGetKeyValue(vectorINI, "Setup", "Handed") = "Left-handed", True, False)
        End Get
    End Property
#End Region

#Region "Status VectorProMem - Locations"

    'Updates current operations status 
    ReadOnly Property vp_Status() As Integer
        Get
            Return vMem.VectorProMem.ops
        End Get
    End Property
#End Region

#Region "Security"
    'the company name that hte license is valid for, and who is using thsi dll
    Property Company_Name() As String
        Get
            Return Security.CompanyName
        End Get
        Set(ByVal Value As String)
            Security.CompanyName = Value
        End Set
    End Property

    'the name of the content application - company app used for - will be checked for if the companys named requires it
    Property Company_Application_Name() As String
        Get
            Return Security.CompanyApplicationName
        End Get
        Set(ByVal Value As String)
            Security.CompanyApplicationName = Value
        End Set
    End Property

    'Companies Licence Key - different for each company
    Property Company_License_Key() As String
        Get
            Return Security.LicenseKey
        End Get
        Set(ByVal Value As String)
            Security.LicenseKey = Value
        End Set
    End Property

    'Sets to Japanese Language, or English Language
    Property Language() As String
        Get
            Return currLanguage
        End Get
        Set(ByVal Value As String)
            ' Only the exact value "Japanese" switches the warnings and the engine window
            ' text; any other value means English.
            currLanguage = Value
        End Set
    End Property
#End Region

#Region "Com Port"

    'Next Properties are used for vsnet 2003 compatabilty
    'Returns if sending data to com port
    Property SendDataToSerialPort() As Boolean
        Get
            Return SendCOM
        End Get
        Set(ByVal Value As Boolean)
            SendCOM = Value
        End Set
    End Property

    'Next Property is used for vsnet 2003 compatabilty
    'Repalces the com port - valid for the application that is currently running.
    Property SetCOMPort() As String
        Get
            Return COMPort
        End Get
        Set(ByVal Value As String)
            ' Stored in upper case and used as PortName on the next forwarded shot.
            COMPort = UCase(Value)
        End Set
    End Property


    'sends the data to the com port
    Private Sub SendDataComPort(ByVal PortName As String, ByVal BallSpeedFPS As Double, ByVal LaunchAngle As Double, ByVal SideAngle As Double, ByVal BackSpin As Double, ByVal SideSpin As Double)
        Dim BallSpeedFPSSTR, BackSpinS, SideSpinS, LaunchAngleS, SideAngleS, finalstr As String
        Dim CheckSum, c, CheckSumLow, CheckSumHigh As Integer
        Dim ser As SerialPort

        Try
            ' Frame layout: Chr(2), speed (5 chars), launch angle (5), side angle (6), back
            ' spin (6), side spin (6), two checksum characters, then Chr(13). There are no
            ' separators, so fields are told apart only by position and each must keep its
            ' width.
            ser = New SerialPort
            'Become VectorPro data         
            'Build Data in this format  xxx.x xx.xx xxx.xx 
            'Add (start)+BallSpeedFPS+LA+SIDEANGLE+BS+SS+(checkSum)+CR0
            'Replace period w/ blank
            'Convert everthing to ascii 9600,N,1,8

            'convert to 3digits
            BallSpeedFPSSTR = Format(BallSpeedFPS, "000.0")
            'convert to 2 digits
            LaunchAngleS = Format(LaunchAngle, "00.00")
            'convert to 3 digits
            If SideAngle < 0 Then
                ' The sign overwrites the leading zero, so -3.5 becomes "-03.50" and keeps the
                ' six-character width of a positive value.
                SideAngleS = Format(Math.Abs(SideAngle), "000.00")
                Mid(SideAngleS, 1, 1) = "-"
            Else
                SideAngleS = Format(SideAngle, "000.00")
            End If
            'convert to 4 digits
            BackSpinS = Format(BackSpin / 60, "0000.0")
            'convert to 4 digits
            If SideSpin < 0 Then
                ' Both spins are sent as rpm / 60, so 3000 rpm goes out as "0050.0". A
                ' negative side spin gets its sign the same way as the side angle.
                SideSpinS = Format(Math.Abs(SideSpin) / 60, "0000.0")
                Mid(SideSpinS, 1, 1) = "-"
            Else
                SideSpinS = Format(SideSpin / 60, "0000.0")
            End If

            'build final str
            finalstr = Chr(2) + BallSpeedFPSSTR + LaunchAngleS + SideAngleS + BackSpinS + SideSpinS

            'calculate check sum
            CheckSum = 0
            CheckSumLow = 0
            CheckSumHigh = 0
            ' The checksum adds up the character codes of everything built so far, including
            ' the leading Chr(2).
            For c = 1 To Len(finalstr)
                CheckSum += Asc(Mid(finalstr, c, 1))
            Next

            'split the check sum into low and high byte
            CheckSumHigh = Int(CheckSum / 256)
            ' Worked example: a sum of 700 gives high byte 2 (700 / 256 = 2.734375) and low
            ' byte 188 (0.734375 × 256). The low byte is appended before the high byte, then
            ' the carriage return.
            CheckSumLow = Int(((CheckSum / 256) - CheckSumHigh) * 256)
            'add checksum and ending chr(13)
            finalstr = finalstr + ChrW(CheckSumLow) + ChrW(CheckSumHigh) + Chr(13)

            ser.PortName = PortName
            ser.BaudRate = 9600
            ser.Parity = Parity.None
            ser.DataBits = 8
            ser.StopBits = StopBits.One
            ' Latin-1 sends each character as the byte of its code, so checksum bytes of 128 and over
            ' go out as they are (the default ASCII encoding sends them as "?").
            ser.Encoding = System.Text.Encoding.GetEncoding(28591)
            ' The port is opened for every forwarded shot and closed right after the write, so
            ' nothing holds it between shots. If Open throws, for example for a missing or
            ' busy port, the empty Catch drops the shot without any notice.
            ser.Open()

            If ser.IsOpen Then
                ser.Write(finalstr)
                ser.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub


#End Region

#Region "VectorProMem Data - Firmware"

    'returns the current firmware version of the activated vector unit     as a string 
    ReadOnly Property FirmWareVersion() As String
        Get
            ' Four fields joined with dots, for example 4.1.0.2. Only Firm_Major gates the
            ' default trigger command.
            Return CStr(vMem.VectorProMem.Firm_Major) & "." & _
                     CStr(vMem.VectorProMem.Firm_Minor) & "." & _
                     CStr(vMem.VectorProMem.Firm_Fix) & "." & _
                     CStr(vMem.VectorProMem.Firm_Special)
        End Get
    End Property

#End Region

#Region "VectorProMem Data - Microphone Settings"

    'return the current microphone setting
    'returns a 1 if the 'defualt' preset was selected when the system started. 
    'this parameter will reset back to 0 after it has been read into the EU application.
    '
    '0 = manual mode, uses the current microphone settings
    '1 = the default microphone settings are selected

    ReadOnly Property Trigger_DefaultFlag() As Integer
        Get
            ' Refreshes shared memory before reading, unlike Trigger_Level and Trigger_Gain,
            ' which return the last copy.
            vMem.UpdateDataFromvpProcess()
            Return vMem.VectorProMem.Trigger_DefaultFlag
        End Get
    End Property

    'reports the current microphone trigger level in fw units
    ReadOnly Property Trigger_Level() As Integer
        Get
            Return vMem.VectorProMem.Trigger_Level
        End Get
    End Property

    'reports the current microphone gain in fw units
    ReadOnly Property Trigger_Gain() As Integer
        Get
            Return vMem.VectorProMem.Trigger_Gain
        End Get
    End Property

    'sets the current microphone sensitivity settings. Default is Level 11, and Gain 33.
    'Can accept level values from 1 - 17, and gain values from 1 - 33, higher values will
    'reduce the sensitivity of the trigger as they increase. If Default is chosen,
    'then the device is reset to the internal default settings but the
    'Trigger_DefaultFlag() will be set to 1 to indicate this chage to EU applications. After
    'it has been read 1 time it will be reset to 0 as with power-on defaults.

    Sub SetMicroPhoneSensitivity(Optional ByVal Level As Integer = 11, Optional ByVal Gain As Integer = 33, Optional ByVal DefaultSetting As Boolean = True)
        ' DefaultSetting defaults to True, so Level and Gain are used only when the caller
        ' passes False explicitly.
        If DefaultSetting = False Then
            ' Out-of-range values are dropped silently: level must be 1–17 and gain 1–33. This
            ' path goes straight to vMem without checking that the engine process is alive.
            If Level > 0 And Level < 18 And Gain > 0 And Gain < 34 Then
                vMem.VectorProAction(VectorProBridge.Cmd.VP_CMD_SET_TRIGGER, Level, Gain, "")
            End If
        Else

            ' On firmware below major version 4, a default request does nothing.
            If vMem.VectorProMem.Firm_Major >= 4 Then
                VectorProAction(vpCmd.VP_CMD_SET_TRIGGER, 0, 0, "")
            End If
        End If
    End Sub

#End Region

#Region "VectorProMem Data - Ball Speed"

    'reports the current ball speed in units of meters/sec.
    ReadOnly Property BallSpeedMPS() As String
        Get
            Return Format(vMem.VectorProMem.SpeedFPS * 0.3048, "0.0")
        End Get
    End Property


    'reports the current ball speed in units of kilometers/hour.
    ReadOnly Property BallSpeedKPH() As String
        Get
            ' 1 ft/s is 1.09728 km/h: 200 ft/s → 219.5 km/h.
            Return Format(vMem.VectorProMem.SpeedFPS * 1.09728, "0.0")
        End Get
    End Property
#End Region

#Region "VectorProMem Data - Image Data"

    'placeholder function for updating the strings for the put XXX command when needed.
    Private Sub updatePicBall()

    End Sub

    'returns the current state of the vpProcess.exe visible flag. When this variable is '0' that means
    'no images are being shown. When it is TWOCLICK then only the minimum amount of information on the
    'screen is relevant. When it is ADVANCED the full trajectory information and shot information is valid.
    ReadOnly Property vpVisible() As Integer
        Get
            Return vMem.VectorProMem.visible
        End Get
    End Property

#End Region

#Region "VectorProMem Data - Active User"
    'determines if the DLL is was able to see the semaphore for a user. If a user is present
    'then nothing else is anyone else is sharing it.
    Property VectorDataActive() As Boolean
        Get
            Return vMem.PollEnabled
        End Get
        Set(ByVal Value As Boolean)
            vMem.PollEnabled = Value
        End Set
    End Property
#End Region

#Region "VectorProMem Data - Serial Number"

    'the serial number of the unit (or the last unit that was connected)
    ReadOnly Property SerialNumber() As String
        Get
            Return vMem.VectorProMem.Serial
        End Get
    End Property
#End Region

#Region "VectorProMem Data - Date Time"

    'returns the current date and time as a string
    ReadOnly Property DateTime() As String
        Get
            ' 12-hour clock with no AM/PM and no zero padding: 15:05:09 gives "3:5:9", the
            ' same text as 03:05:09.
            Return Format(Now(), "M/d/yy h:m:s")
        End Get
    End Property
#End Region

#Region "VectorProMem Data - Connected flag"

    'returns true if the unit is presently conncted.
    ReadOnly Property Connected() As Boolean
        Get
            ' Only exactly 1 counts as connected.
            Return IIf(vMem.VectorProMem.connected = 1, True, False)
        End Get
    End Property
#End Region

#Region "VectorProMem Data - Error Code"

    ReadOnly Property ErrorCode() As String
        Get
            Select Case vMem.VectorProMem.err
                Case VectorProBridge.Errs.VP_ERR_NONE
                    ' &H3000 is the no-error value and yields an empty string. Unknown codes
                    ' are returned with their decimal value.
                    Return ""
                Case VectorProBridge.Errs.VP_ERR_NO_VECTORPRO
                    Return "No VectorPro Detected"
                Case VectorProBridge.Errs.VP_ERR_INVALID_CAL
                    Return "Invalid Lens Calibration"
                Case VectorProBridge.Errs.VP_ERR_CAL_NOT_READY
                    Return "Unable To Lens Calibrate"
                Case Else
                    Return "Undefined Error: " & vMem.VectorProMem.err
            End Select
        End Get
    End Property
#End Region

#Region "VectorProMem Data - Warning Codes"

    'base warning code 
    ReadOnly Property WarnCodeBase() As Integer
        Get
            Return vMem.VectorProMem.warnings
        End Get
    End Property

    'returns the first of the warnings found
    ReadOnly Property WarnCompositeMsg() As String
        Get
            ' Returns only the first warning in WarnCode0–10 order, not in bit order. With
            ' bits 1 and 2 both set, the result is "Uneven illumination" (bit 2, WarnCode0),
            ' not "Check contrast" (bit 1). With no warnings the result is "".
            Dim tmp As String = ""
            If Len(WarnCode0) > 0 Then
                tmp = tmp & WarnCode0 & "~"
            End If
            If Len(WarnCode1) > 0 Then
                tmp = tmp & WarnCode1 & "~"
            End If
            If Len(WarnCode2) > 0 Then
                tmp = tmp & WarnCode2 & "~"
            End If
            If Len(WarnCode3) > 0 Then
                tmp = tmp & WarnCode3 & "~"
            End If
            If Len(WarnCode4) > 0 Then
                tmp = tmp & WarnCode4 & "~"
            End If
            If Len(WarnCode5) > 0 Then
                tmp = tmp & WarnCode5 & "~"
            End If
            If Len(WarnCode6) > 0 Then
                tmp = tmp & WarnCode6 & "~"
            End If
            If Len(WarnCode7) > 0 Then
                tmp = tmp & WarnCode7 & "~"
            End If
            If Len(WarnCode8) > 0 Then
                tmp = tmp & WarnCode8 & "~"
            End If
            If Len(WarnCode9) > 0 Then
                tmp = tmp & WarnCode9 & "~"
            End If
            If Len(WarnCode10) > 0 Then
                tmp = tmp & WarnCode10 & "~"
            End If

            If Len(tmp) > 0 Then
                If tmp.Contains("~") Then
                    tmp = Mid(tmp, 1, InStr(tmp, "~") - 1)
                End If
            End If


            Return tmp
        End Get
    End Property

    'uneven illumination warning code
    ReadOnly Property WarnCode0() As String
        Get

            ' Only the exact value "Japanese" selects the resource text. WarnCode2, 4 and 5
            ' are always English.
            If currLanguage <> "Japanese" Then
                Return IIf((VectorProBridge.Warning.VP_WARN_BALL_ILLUM And vMem.VectorProMem.warnings) <> 0, "Uneven illumination", "")

            Else
                Return IIf((VectorProBridge.Warning.VP_WARN_BALL_ILLUM And vMem.VectorProMem.warnings) <> 0, My.Resources.Resource1.Uneven_illumination, "")
            End If
        End Get
    End Property

    'ball to far from camera warning code
    ReadOnly Property WarnCode1() As String
        Get

            If currLanguage <> "Japanese" Then
                Return IIf((VectorProBridge.Warning.VP_WARN_BALL_SIZE And vMem.VectorProMem.warnings) <> 0, "Ball to far", "")

            Else
                Return IIf((VectorProBridge.Warning.VP_WARN_BALL_SIZE And vMem.VectorProMem.warnings) <> 0, My.Resources.Resource1.Ball_to_far, "")
            End If
        End Get
    End Property

    'Low contrast warning code
    ReadOnly Property WarnCode2() As String
        Get
            Return IIf((VectorProBridge.Warning.VP_WARN_CONTRAST And vMem.VectorProMem.warnings) <> 0, "Check contrast", "")
        End Get
    End Property

    'Low quality of ball edge warning code
    ReadOnly Property WarnCode3() As String
        Get

            If currLanguage <> "Japanese" Then
                Return IIf((VectorProBridge.Warning.VP_WARN_EDGE_QUALITY And vMem.VectorProMem.warnings) <> 0, "Ball edge quality low", "")
            Else
                Return IIf((VectorProBridge.Warning.VP_WARN_EDGE_QUALITY And vMem.VectorProMem.warnings) <> 0, My.Resources.Resource1.Ball_edge_quality_low, "")
            End If
        End Get
    End Property

    'File does not contained valid line
    ReadOnly Property WarnCode4() As String
        Get
            Return IIf((VectorProBridge.Warning.VP_WARN_LOW_PLANES And vMem.VectorProMem.warnings) <> 0, "Low pLanes", "")
        End Get
    End Property

    'File does not contain any planes
    ReadOnly Property WarnCode5() As String
        Get
            Return IIf((VectorProBridge.Warning.VP_WARN_NO_PLANES And vMem.VectorProMem.warnings) <> 0, "No planes", "")
        End Get
    End Property

    'Camera too far right or left.
    ReadOnly Property WarnCode6() As String
        Get

            If currLanguage <> "Japanese" Then
                Return IIf((VectorProBridge.Warning.VP_WARN_SANGLE And vMem.VectorProMem.warnings) <> 0, "Check side angle", "")
            Else
                Return IIf((VectorProBridge.Warning.VP_WARN_SANGLE And vMem.VectorProMem.warnings) <> 0, My.Resources.Resource1.Check_side_angle, "")
            End If
        End Get
    End Property

    'Speed is too close to the lens, including being in the lens.
    ReadOnly Property WarnCode7() As String
        Get

            If currLanguage <> "Japanese" Then
                Return IIf((VectorProBridge.Warning.VP_WARN_SPEED And vMem.VectorProMem.warnings) <> 0, "Check ball speed", "")
            Else
                Return IIf((VectorProBridge.Warning.VP_WARN_SPEED And vMem.VectorProMem.warnings) <> 0, My.Resources.Resource1.Check_ball_speed, "")
            End If
        End Get
    End Property

    'Ball too close to the camera warning code
    ReadOnly Property WarnCode8() As String
        Get

            If currLanguage <> "Japanese" Then
                Return IIf((VectorProBridge.Warning.VP_WARN_TOO_CLOSE And vMem.VectorProMem.warnings) <> 0, "Ball too close", "")
            Else
                Return IIf((VectorProBridge.Warning.VP_WARN_TOO_CLOSE And vMem.VectorProMem.warnings) <> 0, My.Resources.Resource1.Ball_too_close, "")
            End If
        End Get
    End Property

    'Ball too far away from the camera.
    'Ball is too far away from the camera error. The ball is placed to far away 
    ReadOnly Property WarnCode9() As String
        Get

            If currLanguage <> "Japanese" Then
                Return IIf((VectorProBridge.Warning.VP_WARN_TOO_FAR And vMem.VectorProMem.warnings) <> 0, "Ball too far", "")
            Else
                Return IIf((VectorProBridge.Warning.VP_WARN_TOO_FAR And vMem.VectorProMem.warnings) <> 0, My.Resources.Resource1.Ball_too_far, "")
            End If
        End Get
    End Property

    'Launch angle is either too steep or too shallow (not within the dynamic range of the camera).
    ReadOnly Property WarnCode10() As String
        Get

            If currLanguage <> "Japanese" Then
                Return IIf((VectorProBridge.Warning.VP_WARN_VANGLE And vMem.VectorProMem.warnings) <> 0, "Check Launch angle", "")
            Else
                Return IIf((VectorProBridge.Warning.VP_WARN_VANGLE And vMem.VectorProMem.warnings) <> 0, My.Resources.Resource1.Check_Launch_angle, "")
            End If
        End Get
    End Property

#End Region

#Region "VectorProMem Data - Ball Data"
    'generally just reports 'virtual'
    ReadOnly Property BallDevice() As String
        Get
            Return ""
        End Get
    End Property

    'returns the version of the unit.
    ReadOnly Property BallVersion() As String
        Get
            Return ""
        End Get
    End Property

    'returns the current ball speed in FPS
    ReadOnly Property BallSpeedFPS() As String
        Get
            Return Format(vMem.VectorProMem.SpeedFPS, "0.0")
        End Get
    End Property

    'returns the current ball speed in MPH
    ReadOnly Property BallSpeedMPH() As String
        Get
            ' 3600 / 5280 turns ft/s into mph: 200 ft/s → 136.4 mph.
            Return Format(vMem.VectorProMem.SpeedFPS * 3600 / 5280, "0.0")
        End Get
    End Property

    'returns the current ball vertical (launch) angle.
    ReadOnly Property BallVerticalAngle() As String
        Get
            Return Format(vMem.VectorProMem.VAngle, "0.0")
        End Get
    End Property

    'returns club speed, Loft Efficiency, spin axis angle, club head speed, effective loft, attack angle, club head path, and face angle
    Public Sub GetClubInformation(Optional ByVal Club_SpeedFPS As Double = 0)
        ' Club_SpeedFPS is passed by reference, so whatever the DLL leaves in ClubSpeed is stored in
        ' ClubSpeed_FPS. When called from the shot handler it starts at 0. PTI, LE, loft,
        ' attack, face and path are overwritten for every later read.
        asGetShotAnalysis(vMem.VectorProMem.SpeedFPS, vMem.VectorProMem.VAngle, vMem.VectorProMem.BackSpin, vMem.VectorProMem.SideSpin, vMem.VectorProMem.SAngle, Club_SpeedFPS, PTI, LE, EffectiveLoft, AttackAngle, Club_FaceAngle, SwingPath)
        ClubSpeed_FPS = Club_SpeedFPS
    End Sub

    Property BallHeightAboveGround() As Double
        Get
            Return HAG
        End Get
        Set(ByVal Value As Double)
            HAG = Value
        End Set
    End Property

    Property BallType() As Ball_Types
        Get
            Return CType(Ball_Type, Ball_Types)
        End Get
        Set(ByVal Value As Ball_Types)
            Ball_Type = CInt(Value)
        End Set
    End Property
    'returns the ball descending angle
    ReadOnly Property BallDescendingAngle() As String
        Get
            Return Format(asGetImpactAngle(), "0.0")
        End Get
    End Property

    'club speed and club head ball speed ratio
    Property Set_ClubSpeedFPS_Measured() As Double
        Get
            Return ClubSpeed_FPS
        End Get
        Set(ByVal Value As Double)
            ' A value set here is replaced by GetClubInformation on the next accepted shot.
            ClubSpeed_FPS = Value
        End Set
    End Property

    'returns club mass
    Property ClubMass() As String
        Get
            'get the club info
            asGetClub(Club_Mass, Club_Loft)
            ' Str puts a leading space before positive numbers and always uses "."; Trim
            ' removes the space. The getter re-reads both mass and loft from the DLL.
            Return Trim(Str(Club_Mass))
        End Get
        Set(ByVal Value As String)
            ' Val reads non-numeric text as 0. The setter sends both values, so loft goes
            ' along as last read or set.
            Club_Mass = Val(Value)
            asSetClub(Club_Mass, Club_Loft)
        End Set
    End Property

    'return club loft
    Property ClubLoft() As String
        Get
            'get the club info
            asGetClub(Club_Mass, Club_Loft)
            Return Trim(Str(Club_Loft))
        End Get
        Set(ByVal Value As String)
            Club_Loft = Val(Value)
            asSetClub(Club_Mass, Club_Loft)
        End Set
    End Property

    'performance warning and advice
    'returns the sideways angle that the ball is traveling measured in degrees.
    ReadOnly Property BallSideAngle() As String
        Get
            Return Format(vMem.VectorProMem.SAngle, "0.0")
        End Get
    End Property

    'returns the sideways angle that the ball is traveling measured in degrees.
    ReadOnly Property BallSideAngleTxt() As String
        Get
            Dim sa As String = vMem.VectorProMem.SAngle
            Dim cSA As Double = Val(sa)
            Dim outStr As String
            ' A band of ±0.5° counts as centre: -2.3 gives "2.3°  Pull" and 0.4 gives
            ' "Center".
            If cSA < -0.5 Then
                outStr = Math.Abs(Val(sa)) & "°  Pull"
            ElseIf cSA > 0.5 Then
                outStr = Math.Abs(Val(sa)) & "°  Push"
            Else
                outStr = "Center"
            End If
            Return outStr
        End Get
    End Property

    'returns the total spin of the ball in units of RPM
    ReadOnly Property BallTotalSpin() As String
        Get
            Return CStr(CInt(vMem.VectorProMem.TotalSpin))
        End Get
    End Property

    'returns the current backspin of the ball in units of RPM
    ReadOnly Property BallBackSpin() As String
        Get
            Return CStr(CInt(vMem.VectorProMem.BackSpin))
        End Get
    End Property

    'returns the current sideways spin of the ball in units of RPM
    ReadOnly Property BallSideSpin() As String
        Get
            Return CStr(CInt(vMem.VectorProMem.SideSpin))
        End Get
    End Property

    'BallSideSpin_Txt                0 to 250 Center
    'BallSideSpin_Txt                <-250 Slice
    'BallSideSpin_Txt                >250 Hook

    ReadOnly Property BallSideSpin_Txt() As String
        Get 'returns the current side spin measured in RPM
            ' Side spin is rounded to whole rpm before testing, and ±250 itself is still
            ' centre: -300 gives "300 rpm  Slice".
            Dim spinStr As String = CStr(CInt(vMem.VectorProMem.SideSpin))
            Dim SideSpin As Double = Val(spinStr)
            Dim outStr As String
            If SideSpin < -250 Then
                outStr = "Slice"
            ElseIf SideSpin > 250 Then
                outStr = "Hook"
            Else
                outStr = "Center"
            End If
            Return Math.Abs(CInt(spinStr)) & " rpm  " & outStr
        End Get
    End Property
#End Region

#Region "Analysis Data - Club Parameters"
    'returns the club speed in FPS
    ReadOnly Property ClubSpeedFPS() As String
        Get
            Return Format(ClubSpeed_FPS, "0.0")
        End Get
    End Property

    'returns the club speed in MPH
    ReadOnly Property ClubSpeedMPH() As String
        Get
            'Speed feet per second to mile per hour
            'http://www.onlineconversion.com/length_speed.htm
            If ClubSpeed_FPS < 0 Then
                ' Negative club speed is clamped to 0 in the field itself, so ClubSpeedFPS
                ' also shows 0.0 after this read.
                ClubSpeed_FPS = 0
            End If
            ' 0.6818… is 3600 / 5280: 150 ft/s → 102.3 mph.
            Return Format(ClubSpeed_FPS * 0.6818181818181818, "0.0")
        End Get
    End Property

    'returns the club speed in MPS
    ReadOnly Property ClubSpeedMPS() As String
        Get
            'Speed feet per second to meters per second
            'http://www.onlineconversion.com/length_speed.htm
            If ClubSpeed_FPS < 0 Then
                ClubSpeed_FPS = 0
            End If
            Return Format(ClubSpeed_FPS * 0.3048, "0.0")
        End Get
    End Property

    ReadOnly Property ClubSpeedKPH() As String
        Get
            'Speed feet per second to kilo per hour
            'http://www.onlineconversion.com/length_speed.htm
            If ClubSpeed_FPS < 0 Then
                ClubSpeed_FPS = 0
            End If
            Return Format(ClubSpeed_FPS * 1.09728, "0.0")
        End Get
    End Property

    'returns the club path angle
    ReadOnly Property ClubPathAngle() As String
        Get
            Return Format(SwingPath, "0.0")
        End Get
    End Property

    'returns the club face angle
    ReadOnly Property ClubFaceAngle() As String
        Get
            Return Format(Club_FaceAngle, "0.0")
        End Get
    End Property

    'returns the club EffectiveLoft
    ReadOnly Property ClubEffectiveLoft() As String
        Get
            Return Format(EffectiveLoft, "0.0")
        End Get
    End Property

    'returns the club angle of attack
    ReadOnly Property ClubAngleOfAttack() As String
        Get
            Return Format(AttackAngle, "0.0")
        End Get
    End Property

#End Region

#Region "Flight Data - Version number"

    'Returns Version number
    ReadOnly Property FlightVersion() As String
        Get
            Return asGetVersion()
        End Get
    End Property

#End Region

#Region "Flight Data - Flight Data"

    'returns the distance that the ball rolled after landing - ft
    ReadOnly Property FlightRollft() As String
        Get
            ' 1 yd is 3 ft or 0.9144 m: a 12.5 yd roll → 37.5 ft → 11.4 m.
            Return Format(RollYds * 3, "0.0")
        End Get
    End Property

    'returns the distance that the ball rolled after landing - yards
    ReadOnly Property FlightRollyds() As String
        Get
            Return Format(RollYds, "0.0")
        End Get
    End Property

    'returns the distance that the ball rolled after landing - meters
    ReadOnly Property FlightRollm() As String
        Get
            Return Format(RollYds * 0.9144, "0.0")
        End Get
    End Property

    'returns the down-range distance that the ball traveled before landing - ft
    ReadOnly Property FlightCarryDRft() As String
        Get
            Return Format(CarryYds * 3, "0.0")
        End Get
    End Property

    'returns the down-range distance that the ball traveled before landing - yards
    ReadOnly Property FlightCarryDRyds() As String
        Get
            Return Format(CarryYds, "0.0")
        End Get
    End Property

    'returns the down-range distance that the ball traveled before landing - meter
    ReadOnly Property FlightCarryDRm() As String
        Get
            ' Unlike the ft and yd forms, the metre value is made positive.
            Return Math.Abs(CDbl(Format(CarryYds * 0.9144, "0.0")))
        End Get
    End Property

    'returns the sideways distance that the ball travelsed - ft
    ReadOnly Property FlightCarryOLft() As String
        Get
            ' Positive offline is labelled R, while zero and negative both get L, and the
            ' number keeps its sign: -4.2 yd gives "-12.6 ft  L".
            Return Format(CarryOffLineYds * 3, "0.0") & " ft  " & IIf(CarryOffLineYds / 3 > 0, "R", "L")
        End Get
    End Property

    'returns the sideways distance that the ball travelsed - yds
    ReadOnly Property FlightCarryOLydsTxt() As String
        Get
            Return Format(CarryOffLineYds, "0.0") & " yds  " & IIf(CarryOffLineYds > 0, "R", "L")
        End Get
    End Property

    'returns the sideways distance that the ball travelsed - m
    ReadOnly Property FlightCarryOLm() As String
        Get
            Return Format(CarryOffLineYds * 0.9144, "0.0") & " m  " & IIf(CarryOffLineYds > 0, "R", "L")
        End Get
    End Property

    'returns the ball's total down range distance - ft
    ReadOnly Property FlightTotalDRft() As String
        Get
            Return Format(TotalYds * 3, "0.0")
        End Get
    End Property

    'returns the ball's total down range distance - yds
    ReadOnly Property FlightTotalDRyds() As String
        Get
            Return Format(TotalYds, "0.0")
        End Get
    End Property

    'returns the ball's total down range distance - m
    ReadOnly Property FlightTotalDRm() As String
        Get
            Return Format(TotalYds * 0.9144, "0.0")
        End Get
    End Property

    'returns the ball's total off line distance - ft
    ReadOnly Property FlightTotalOLft() As String
        Get
            ' The ft form has no R/L label.
            Return Format(TotalOffLineYds * 3, "0.0")
        End Get
    End Property

    'returns the ball's total off line distance - yds
    ReadOnly Property FlightTotalOLyds() As String
        Get
            Return Format(TotalOffLineYds, "0.0") & " yds  " & IIf(TotalOffLineYds > 0, "R", "L")
        End Get
    End Property

    'returns the ball's total off line distance - m
    ReadOnly Property FlightTotalOLm() As String
        Get
            Return Format(TotalOffLineYds * 0.9144, "0.0") & " m  " & IIf(TotalOffLineYds > 0, "R", "L")
        End Get
    End Property

    'returns the total time that the flight was within the air
    ReadOnly Property FlightFlightTime() As String
        Get
            ' Returned as the Double turned into text, already rounded to one decimal by
            ' GetFlight.
            Return FlightTimeBall
        End Get
    End Property

    'returns the maximum height of the greatest apogee that the ball reached
    ReadOnly Property FlightMaxHeight() As String
        Get
            ' In feet; see GetFlight.
            Return MaxAlt
        End Get
    End Property

#End Region

#Region "Flight Data - Weather Data"

    'Sets the weather parameters for the analysis data. The parameters are set set in the order of 
    'altitude (ft), temperature (F), Humidity (percentage), Atmospheres(in/Hg), Wind Speeds (MPH) and 
    'Wind direction (in degrees). The defaults are 0, 70, 50, 29.92, 0, 0 and all values need to be added when called.
    Sub SetWeather(ByVal Altitude_FT As Double, ByVal Temperature_F As Double, ByVal Humidity_Percent As Double, ByVal Barometer_INHG As Double, ByVal Wind_SpeedMPH As Double, ByVal Wind_DirectionDegree As Double)

        AltitudeFT = Altitude_FT
        TemperatureF = Temperature_F
        HumidityPercent = Humidity_Percent
        BarometerINHG = Barometer_INHG
        WindSpeedMPH = Wind_SpeedMPH
        WindDirectionDegree = Wind_DirectionDegree
    End Sub

    ''' <summary>
    ''' Every FlyBall reloads all six fields from the [Weather] section of VectorPro.ini,
    ''' replacing any earlier values. A missing key reads as 0, so a missing temperature becomes
    ''' 0, not 70.
    ''' </summary>
    Private Sub GetWeather()

        AltitudeFT = Val(INIReader.GetIniKeyValue(vectorProINI, "Weather", "Altitude", ""))
        TemperatureF = Val(INIReader.GetIniKeyValue(vectorProINI, "Weather", "Temperature", ""))
        HumidityPercent = Val(INIReader.GetIniKeyValue(vectorProINI, "Weather", "Humidity", ""))
        BarometerINHG = Val(INIReader.GetIniKeyValue(vectorProINI, "Weather", "Barometer", ""))
        WindSpeedMPH = Val(INIReader.GetIniKeyValue(vectorProINI, "Weather", "WindSpeed", ""))
        WindDirectionDegree = Val(INIReader.GetIniKeyValue(vectorProINI, "Weather", "WindDir", ""))


    End Sub
#End Region

#Region "Analysis Data - Version"

    'Returns Version number
    ReadOnly Property AnalysisVersion() As String
        Get
            Return asGetVersion()
        End Get
    End Property

#End Region

#Region "Analysis Data - Launch Efficiency"

    'returns the launch efficiency of shot based on ideal launch conditions relative to the current club parameters. 
    ReadOnly Property AnalysisLaunchEfficiency() As String
        Get
            Return Format(vMem.VectorProMem.LE, "0.0")
        End Get
    End Property

    'Returns the launch efficiency of shot based on ideal launch conditions relative to the club parameters.
    ReadOnly Property Score() As String
        Get
            ' Score reads LE from the analysis DLL result, while AnalysisLaunchEfficiency
            ' reads LE from shared memory.
            Return Format(LE, "0.0")
        End Get
    End Property

#End Region

#Region "Analysis Data - PTI"

    'returns the Performance Trajectory Index (PTI). This value is an absolute number and is used as a way of comparing
    'different shots. This number is generally indicative of spin axis angle, and angle of descent.
    ReadOnly Property AnalysisPTI() As String
        Get
            Return Format(PTI, "0.00")
        End Get
    End Property

    'returns true if the current score is valid
    ReadOnly Property ValidScore() As Boolean
        Get
            Return IIf(vMem.VectorProMem.ValidScore = "1", True, False)
        End Get
    End Property

#End Region

#Region "Ini File"

    'reads a value from an ini file
    Public Function iniGetKeyValue(ByVal iniFilePath As String, ByVal category As String, ByVal key As String) As String
        Return INIReader.GetIniKeyValue(iniFilePath, category, key, "")
    End Function

    'writes a value to an ini file
    Public Function iniSetKeyValue(ByVal iniFilePath As String, ByVal category As String, ByVal key As String, ByVal value As String) As Boolean
        Return INIReader.WriteIniKeyValue(iniFilePath, category, key, value)
    End Function

#End Region

#Region "Flight Data - Forces BAll To Fly"

    'Forces a ball to fly, and simultaneously updates the values of the ballistic
    'model based on the input parameters which are discovered in an .INI file on the system path. (See Set weather).
    'The Ball speed is in mph, and the launch angle is angle that the ball departs from the impact plane, which as impact due to a standard of 10 degrees.
    Sub FlyBall(ByVal BallSpeed As Double, ByVal LaunchAngle As Double, ByVal BackSpin As Double, ByVal SideSpin As Double, ByVal SideAngle As Double, ByVal UpdateParameters As Boolean)
        'update the parameters first if requested
        If UpdateParameters Then
            asUpdateParameters()
        End If

        'read the weather from the ini file
        GetWeather()

        'convert metric settings to imperial units if the units are set to metric
        Select Case LCase(INIReader.GetIniKeyValue(vectorProINI, "Weather", "Units", ""))
            Case "english"
                asSetWeather(AltitudeFT, TemperatureF, HumidityPercent, BarometerINHG, WindSpeedMPH, WindDirectionDegree)
            Case "metric"
                ' Metric INI values are converted before reaching the DLL: 300 m → 984.3 ft,
                ' 20 °C → 68 °F, 1013 hPa → 29.92 inHg, 5 m/s → 11.2 mph. Humidity and wind
                ' direction pass unchanged.
                asSetWeather(AltitudeFT / 0.3048, 1.8 * TemperatureF + 32, HumidityPercent, BarometerINHG * 29.92 / 1013, WindSpeedMPH / 0.44704, WindDirectionDegree)
            ' A missing or unknown Units value is treated as English.
            Case Else
                asSetWeather(AltitudeFT, TemperatureF, HumidityPercent, BarometerINHG, WindSpeedMPH, WindDirectionDegree)
        End Select

        ' Arguments go in the order speed, launch angle, back spin, side spin, side angle. The
        ' shot handler passes SpeedFPS in the first slot.
        asFlight(BallSpeed, LaunchAngle, BackSpin, SideSpin, SideAngle)
    End Sub

#End Region

#Region "Weather Data"

    'Default              English     Metric 
    '                                Format - Temperature conversion 
    'Temperature      70 °F       °C 
    'Humidity          50%        %
    'Altitude              0 Ft       meter
    'Barometer         29.92 inHg     hPa 
    'WindSpeed              0 mph      m/s
    'WindDirection             0 deg      deg  


    'sets the units of measurement format for the weather data. This value @default is english, which represent the
    'imperial standard. Metri units are also supported. @public @value 1=english, 2=metric
    'sets the weather in the .ini file 

    Enum WeatherUnits
        English = 1
        Metric = 2
    End Enum

    Property Weather_Units() As WeatherUnits
        Get
            ' Only "metric", in any case, counts as metric. Anything else, including a missing
            ' key, reads as English, matching FlyBall.
            Return IIf(LCase(INIReader.GetIniKeyValue(vectorProINI, "Weather", "Units", "")) = "metric", WeatherUnits.Metric, WeatherUnits.English)
        End Get
        Set(ByVal Value As WeatherUnits)
            If Value = WeatherUnits.Metric Then
                INIReader.WriteIniKeyValue(vectorProINI, "Weather", "Units", "Metric")
            Else
                INIReader.WriteIniKeyValue(vectorProINI, "Weather", "Units", "English")
            End If
        End Set
    End Property

    'temperature
    Property Weather_Temperature() As Double
        Get
            ' The INI text is converted to Double implicitly; a missing key reads as 0, as in
            ' GetWeather.
            Return INIReader.GetIniKeyValue(vectorProINI, "Weather", "Temperature", "0")
        End Get
        Set(ByVal Value As Double)
            ' The value is written in its current-culture string form.
            INIReader.WriteIniKeyValue(vectorProINI, "Weather", "Temperature", Value)
        End Set
    End Property

    'humidity
    Property Weather_Humidity() As Double
        Get
            Return INIReader.GetIniKeyValue(vectorProINI, "Weather", "Humidity", "0")
        End Get
        Set(ByVal Value As Double)
            INIReader.WriteIniKeyValue(vectorProINI, "Weather", "Humidity", Value)
        End Set
    End Property

    'altitude
    Property Weather_Altitude() As Double
        Get
            Return INIReader.GetIniKeyValue(vectorProINI, "Weather", "Altitude", "0")
        End Get
        Set(ByVal Value As Double)
            INIReader.WriteIniKeyValue(vectorProINI, "Weather", "Altitude", Value)
        End Set
    End Property

    'barometer
    Property Weather_Barometer() As Double
        Get
            Return INIReader.GetIniKeyValue(vectorProINI, "Weather", "Barometer", "0")
        End Get
        Set(ByVal Value As Double)
            INIReader.WriteIniKeyValue(vectorProINI, "Weather", "Barometer", Value)
        End Set
    End Property

    'wind speed
    Property Weather_WindSpeed() As Double
        Get
            Return INIReader.GetIniKeyValue(vectorProINI, "Weather", "WindSpeed", "0")
        End Get
        Set(ByVal Value As Double)
            INIReader.WriteIniKeyValue(vectorProINI, "Weather", "WindSpeed", Value)
        End Set
    End Property

    'wind direction
    Property Weather_WindDirection() As Double
        Get
            Return INIReader.GetIniKeyValue(vectorProINI, "Weather", "WindDir", "0")
        End Get
        Set(ByVal Value As Double)
            INIReader.WriteIniKeyValue(vectorProINI, "Weather", "WindDir", Value)
        End Set
    End Property

#End Region

#Region "Flight Data - Carry DR"

    'reports the total carry distance the ball traveled along the down range path - yds
    Sub GetFlight(ByRef CarryDrYd As Double, ByRef CarryOLYd As Double, ByRef TotalDrYd As Double, ByRef TotalOffLineYd As Double, ByRef Roll As Double, ByRef MaxAltitude As Double, ByRef FlightTime As Double)
        asGetFlightYd(CarryDrYd, CarryOLYd, TotalDrYd, TotalOffLineYd, Roll, MaxAltitude, FlightTime)

        ' Each output is rounded to one decimal, so later unit conversions start from the
        ' rounded yards: 150.04 yd → 150.0 → 137.2 m.
        CarryDrYd = CDbl(Format(CarryDrYd, "0.0"))
        CarryOLYd = CDbl(Format(CarryOLYd, "0.0"))
        TotalDrYd = CDbl(Format(TotalDrYd, "0.0"))
        TotalOffLineYd = CDbl(Format(TotalOffLineYd, "0.0"))
        Roll = CDbl(Format(Roll, "0.0"))
        ' Only the height is multiplied by 3, which turns the yard figure into feet, for
        ' example 10.2 → 30.6. FlightMaxHeight therefore reports feet.
        MaxAltitude = CDbl(Format(MaxAltitude * 3, "0.0"))
        FlightTime = CDbl(Format(FlightTime, "0.0"))

    End Sub

#End Region

#Region "Flight Data - Save"

    'create the flight data file.
    'saves the flight data based on the last shot that was analyzed if (possible) and possible only.
    Sub SaveFlight(ByVal FilePath As String)
        Try
            If Len(FilePath) > 0 Then asSaveFlight(FilePath)
        Catch se As Exception
            MsgBox(se.Message & vbCrLf & vbCrLf & se.StackTrace, MsgBoxStyle.Information, "Error Creating Flight data file")
        End Try
    End Sub
#End Region

#Region "vpProcess Actions"

    Enum vpCmd
        VP_CMD_NONE = &H1000
        VP_CMD_EXIT = &H1001
        VP_CMD_CALIBRATE = &H1002
        VP_CMD_READ_INI = &H1003
        VP_CMD_READ_TRUELEVEL = &H1004
        VP_CMD_SHOW = &H1005
        VP_CMD_HIDE = &H1006
        VP_CMD_SHOW_BASIC_BOT = &H1007
        VP_CMD_SHOW_BASIC_TOP = &H1008
        VP_CMD_SHOW_BASIC_COMP = &H1009
        VP_CMD_SHOW_ADV = &H100A
        VP_CMD_SHOW_MFG = &H100B
        VP_CMD_FOCUS = &H100C
        VP_CMD_FOCUS_CANCEL = &H100D
        VP_CMD_WINDOW_POS = &H100E
        VP_CMD_TLCAL_NORMAL = &H1010
        VP_CMD_TLCAL_HANDLE = &H1011
        VP_CMD_TLCAL_CONNDOWN = &H1012
        VP_CMD_TLCAL_CONNUP = &H1013
        VP_CMD_TLCAL_FACEDOWN = &H1014
        VP_CMD_TLCAL_FACEUP = &H1015
        VP_CMD_TLCAL_START = &H1016
        VP_CMD_TLCAL_WRITE = &H1017
        VP_CMD_RESET_FRAME_CNT = &H1018
        VP_CMD_LOAD_IMAGE_FILE = &H1019
        VP_CMD_PROCESS_CUR_IMAGE = &H101A
        VP_CMD_GET_IMAGE = &H101B
        VP_CMD_SET_TRIGGER = &H101C
        VP_CMD_SHOW_SC = &H101D
        VP_CMD_TRIGGERUNIT = &H101E
        VP_CMD_SHOW_PRODCON = &H101F
        VP_CMD_CLICK = &H1022
    End Enum

    Enum vpStatus
        ' Define the current operations status values 
        VP_OPS_WAITING = &H2001
        ''' <summary>
        ''' VP_OPS_TEE_OFF is 301, while the shot handler acts on 303
        ''' (VP_OPS_ANALYSIS_COMPLETE).
        ''' </summary>
        VP_OPS_TEE_OFF = &H12D
        VP_OPS_ANALYSIS_COMPLETE = &H12F
        VP_OPS_ANALYSIS_TERMINATED = &H12E
        VP_OPS_FOCUS_MODE = &H2005
        VP_OPS_VPRO_TOPIMAGEREADY = &HC9
        VP_OPS_VPRO_BOTTOMIMAGEREADY = &HCA
        VP_OPS_VPRO_COMPIMAGEREADY = &HCB
        VP_OPS_VPRO_ALLIMAGEREADY = &HCD
        VP_OPS_VPRO_CONNECTED = &H131
        VP_OPS_VPRO_DISCONNECTED = &H132
        VP_OPS_VPRO_FOCUSMODE_ENDED = &H133
        VP_COMMAND_CHECK = &H191
        VP_CALIBRATE_SUCCESS = &H192
        VP_CALIBRATE_ERROR = &H193
    End Enum

    'run action command
    'vpCmd only for now
    Sub VectorProAction(ByVal Command As vpCmd, ByVal Param1 As Integer, ByVal Param2 As Integer, ByVal LoadPathFile As String)
        ' Commands go out only while an engine started by Engine_Start is still running.
        ' Before the first start, or after the engine exits, the call does nothing.
        If (IsNothing(engineProcess) = False) Then
            If engineProcess.HasExited = False Then
                vMem.VectorProMem.result = 0
                ' The SendMessage that follows is synchronous: it returns only after the
                ' engine window has handled the message.
                vMem.VectorProAction(Command, Param1, Param2, LoadPathFile)
                'send message vp_message_check to flush thing
                SendMessage(vp_Hwnd, vMem.vpMsgId, 0, vpStatus.VP_COMMAND_CHECK)
            End If
        End If
    End Sub
#End Region

#Region "Start File Mapping"

    'start file mapping - size
    Sub StartFileMapping(ByVal Size As Integer)
        vMem.StartFileMapping(Size)
    End Sub

#End Region

#Region "Handles If Engine Has Exited"

    Private Sub TmrEngine_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles TmrEngine.Elapsed
        ' Relaunches the engine with the last path and container given to Engine_Start. While
        ' the engine still runs, this only repeats the licence check.
        Engine_Start(enginePath_Name, Hwnd_engine_Container)
    End Sub

#End Region

#Region "Engine Screen Capture"

    Function vpScr(ByVal hwnd As IntPtr) As Image
        Dim myImage As Image
        ' Needs an engine started by Engine_Start. It waits at most 4 s; if the engine is not
        ' idle by then, or the clipboard holds no image, Nothing is returned.
        If engineProcess.WaitForInputIdle(4000) Then

            ' Alt+Print Screen copies the active window, so the target is brought to the front
            ' first. The capture replaces whatever was on the clipboard, and clipboard access
            ' needs an STA thread.
            SetForegroundWindow(hwnd)
            'capture the active window
            SendKeys.Send("%{PRTSC}")
            ' Lets the key press be processed before the clipboard is read.
            Application.DoEvents()

            'get the captured image
            myImage = Clipboard.GetImage()
            If Clipboard.ContainsImage Then
                Return myImage
            End If
        End If
    End Function

#End Region

#Region "Set Parent"

    Public Sub SetVpParent(ByVal hWnd_NewParent As IntPtr)
        SetParent(vp_Hwnd, hWnd_NewParent)
    End Sub

#End Region

#Region "vMem Vector Pro"

    ReadOnly Property Top_Camera_Brightness() As Integer
        Get
            ' Each camera property refreshes the whole shared-memory copy before reading one
            ' field.
            vMem.UpdateDataFromvpProcess()
            Return vMem.VectorProMem.TopBrightnessForeground
        End Get
    End Property

    ReadOnly Property Top_Camera_Frame_Count() As Integer
        Get
            vMem.UpdateDataFromvpProcess()
            Return vMem.VectorProMem.TopFrameCount
        End Get
    End Property

    ReadOnly Property Bottom_Camera_Brightness() As Integer
        Get
            vMem.UpdateDataFromvpProcess()
            Return vMem.VectorProMem.BotBrightnessForeground
        End Get
    End Property

    ReadOnly Property Bottom_Camera_Frame_Count() As Integer
        Get
            vMem.UpdateDataFromvpProcess()
            Return vMem.VectorProMem.BotFrameCount
        End Get
    End Property

#End Region

#Region "TmrEngine"
    Property tmrEngine_Enabled() As Boolean
        Get
            Return TmrEngine.Enabled
        End Get
        Set(ByVal Value As Boolean)
            TmrEngine.Enabled = Value
        End Set
    End Property

#End Region

#Region "VectorProMem "

    'Returns the VectorPro Window Height
    ReadOnly Property WindowHeight() As Integer
        Get
            Return vMem.VectorProMem.WindowHeight
        End Get
    End Property

    'Returns the VectorPro Window Width
    ReadOnly Property WindowWidth() As Integer
        Get
            Return vMem.VectorProMem.WindowWidth
        End Get
    End Property

#End Region

#Region "Init VectorProMem Data View"

    'init
    'Inits the app. To see the VectorPro Data in memory
    Public Function InitVectorDataView() As Boolean
        Try
            ChkSecurity()
            ' Mapping starts only after the licence check passes. A failed check or any
            ' exception returns False.
            If SecurityPassed Then
                'start file mapping
                StartFileMapping(MemoryMapFileSize)
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region "Engine Start"

    'start engine
    Public Function Engine_Start(ByVal EnginePathName As String, ByVal Hwnd_Destination_Container As IntPtr) As Boolean
        ' Every call, including the 6 s timer restarts, runs the licence check first.
        ChkSecurity()
        If SecurityPassed = False Then
            MsgBox("Security Check Failed, please check Company Name, License Key")
            Exit Function
        End If
        'start engine
        enginePath_Name = EnginePathName 'save name
        Hwnd_engine_Container = Hwnd_Destination_Container 'save parent hwnd
        ' engineProcess is Nothing only before the first start. Later calls relaunch only if that process
        ' has exited, and do nothing while it runs.
        If IsNothing(engineProcess) Then
            'engine has not been started yet
            TmrEngine.Interval = 6000
            TmrEngine.Enabled = True
            'start engine
            Dim startInfo As New ProcessStartInfo(EnginePathName)
            engineProcess = Process.Start(startInfo)
            'set filemapping
            engineProcess.WaitForInputIdle()
            ' WaitForInputIdle above has no timeout, so this blocks until the engine's window
            ' waits for input. MainWindowHandle is read only after that, since it is zero
            ' until the main window exists.
            StartFileMapping(MemoryMapFileSize)
            vp_Hwnd = engineProcess.MainWindowHandle  'make sure to always set this when starting the engine

            'Japanese text
            If currLanguage = "Japanese" Then
                Dim textJpn As SetJ.cTextJpn
                textJpn = New SetJ.cTextJpn
                textJpn.SetTextJpn(vp_Hwnd)
            End If
            ' This embeds the engine window in the caller's container. vp_Hwnd is the handle
            ' all later window calls use.
            SetParent(vp_Hwnd, Hwnd_Destination_Container)
        Else
            'restart the engine if it has exited
            If engineProcess.HasExited Then
                'start engine
                Dim restartInfo As New ProcessStartInfo(EnginePathName)
                engineProcess = Process.Start(restartInfo)
                'set filemapping
                engineProcess.WaitForInputIdle()
                vp_Hwnd = engineProcess.MainWindowHandle  'make sure to always set this when starting the engine
                StartFileMapping(MemoryMapFileSize)
                ' A restarted engine is sent HIDE straight through vMem. Its window text is
                ' set after re-parenting, in the opposite order to the first start.
                vMem.VectorProAction(VectorProBridge.Cmd.VP_CMD_HIDE, 0, 0, "")
                Hwnd_engine_Container = Hwnd_Destination_Container
                SetParent(vp_Hwnd, Hwnd_Destination_Container)

                'Japanese text
                If currLanguage = "Japanese" Then
                    Dim textJpn As SetJ.cTextJpn
                    textJpn = New SetJ.cTextJpn
                    textJpn.SetTextJpn(vp_Hwnd)
                End If
            End If
        End If
    End Function

    ReadOnly Property Engine_Running() As Boolean
        Get
            ' engineProcess is Nothing until Engine_Start has run once.
            If IsNothing(engineProcess) Then
                Return False
            Else
                Return Not engineProcess.HasExited
            End If
        End Get
    End Property

#End Region

#Region "vpProcess show window here"

    'show window here
    Public Sub Engine_ShowTwoClick(ByVal Hwnd_Destination_Container As IntPtr, ByVal Window_Top As Integer, ByVal Window_Left As Integer, ByVal Window_Width As Integer, ByVal Window_Height As Integer)
        If IsNothing(engineProcess) = False Then

            VectorProAction(vpCmd.VP_CMD_SHOW, 0, 0, "")
            ' Blocks the calling thread for one second between SHOW and the composite view
            ' command.
            Threading.Thread.Sleep(1000)
            VectorProAction(vpCmd.VP_CMD_SHOW_BASIC_COMP, 0, 0, "")

            ' MoveWindow below takes x before y, so Window_Left is passed first. bRepaint 0
            ' means the move itself does not repaint the window.
            Application.DoEvents()
            'does set parent change focus
            If vp_Hwnd <> Hwnd_Destination_Container Then
                SetParent(vp_Hwnd, Hwnd_Destination_Container)
            End If
            'set window position
            MoveWindow(vp_Hwnd, Window_Left, Window_Top, Window_Width, Window_Height, 0)
        End If
    End Sub
#End Region

#Region "Engine Show Advanced"

    'this (advance) doesn't need a loaded name
    Public Sub Engine_ShowAdvance()
        If IsNothing(engineProcess) = False Then

            VectorProAction(vpCmd.VP_CMD_SHOW_ADV, 0, 0, "")
            If vp_Hwnd <> CType(0, IntPtr) Then
                ' A zero parent makes the engine window top-level again, out of any container
                ' set by Engine_Start.
                SetParent(vp_Hwnd, CType(0, IntPtr))
            End If
            VectorProAction(vpCmd.VP_CMD_SHOW, 0, 0, "")
            ' 1 is SW_SHOWNORMAL.
            ShowWindow(vp_Hwnd, 1)

            ' SendMessageA sends the caption as ANSI text.
            SendMessageStr(vp_Hwnd, WM_SETTEXT, 0, "Vector Pro Advanced Mode")


        End If
    End Sub

#End Region

#Region "vpProcess hide engine"

    'hide engine
    Public Sub Engine_Hide()
        If IsNothing(engineProcess) = False Then
            VectorProAction(vpCmd.VP_CMD_HIDE, 0, 0, "")
        End If
    End Sub

    'shutdown engine
    Public Sub Engine_ShutDown()
        VectorProAction(vpCmd.VP_CMD_EXIT, 0, 0, "")
    End Sub

    'calibrate engine
    Public Sub Engine_Calibrate()
        VectorProAction(vpCmd.VP_CMD_CALIBRATE, 0, 0, "")
    End Sub

#End Region

#Region "vpProcess Engine - Other"

    Public Sub Engine_FocusMode()
        VectorProAction(vpCmd.VP_CMD_FOCUS, 0, 0, "")
    End Sub

    Public Sub Engine_FocusModeCancel()
        VectorProAction(vpCmd.VP_CMD_FOCUS_CANCEL, 0, 0, "")
    End Sub
#End Region

#Region "vpProcess Engine - Load Shot Images"

    Public Sub Engine_LoadShotImage(ByVal PathNameVPFile As String)
        VectorProAction(vpCmd.VP_CMD_LOAD_IMAGE_FILE, 0, 0, PathNameVPFile)
    End Sub
    Public Sub Engine_ReadInI()
        VectorProAction(vpCmd.VP_CMD_READ_INI, 0, 0, "")
    End Sub

    Public Sub Engine_ShowBasicBottomImage()
        VectorProAction(vpCmd.VP_CMD_SHOW_BASIC_BOT, 0, 0, "")
    End Sub

    Public Sub Engine_ShowBasicCompositeImage()
        VectorProAction(vpCmd.VP_CMD_SHOW_BASIC_COMP, 0, 0, "")
    End Sub

    Public Sub Engine_ShowBasicTopImage()
        VectorProAction(vpCmd.VP_CMD_SHOW_BASIC_TOP, 0, 0, "")
    End Sub


    Public Sub Engine_VP_WindowPosition(ByVal X As Integer, ByVal Y As Integer)
        VectorProAction(vpCmd.VP_CMD_WINDOW_POS, X, Y, "")
    End Sub
    Public Sub Engine_Show()
        VectorProAction(vpCmd.VP_CMD_SHOW, 0, 0, "")
    End Sub

#End Region

End Class
#End Region
