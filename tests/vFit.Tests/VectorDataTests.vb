Imports Xunit
Imports System.IO
Imports System.Reflection
Imports VectorData

''' <summary>
''' Runs vData end to end. Shots are written as text lines to the standard input of a started engine
''' process. Every status that vData raises through StatusUpdate goes into the Got list, and the
''' tests compare that list in order, clearing it between phases. Each engine is stopped in Finally.
''' The weather test calls FlyBall and GetFlight directly, and the last test checks cFileIni reads
''' and writes against a temporary file.
''' </summary>
Public Class VectorDataTests
    ''' <summary>
    ''' Only the StatusUpdate handler fills this list, and xUnit builds a new class instance per
    ''' test, so each test sees only its own statuses.
    ''' </summary>
    Private ReadOnly Got As New List(Of String)

    Private Function StartEngine(ByVal v As vData, ByVal Passed As Boolean) As Process
        ' A message is stored with " TwoClick" appended when the flag is set, so an expected entry
        ' such as "303 TwoClick" checks the text and the flag together.
        AddHandler v.StatusUpdate, Sub(msg, TwoClick) Got.Add(msg & If(TwoClick, " TwoClick", ""))
        Return Harness.StartEngine(v, Passed)
    End Function

    <Fact>
    Public Sub ShotArrivesAsTeeOffThenAnalysisAndBelowMinBallSpeedAs302()
        Dim ini As New cFileIni.cFileIni
        Dim Folder As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Bratetec"
        Dim vectorProINI As String = Folder & "\VectorPro\VectorPro.ini"
        ' The real VectorPro.ini under Program Files is used, so its bytes and whether the folder
        ' existed are recorded for Finally to put back.
        Dim HadFolder As Boolean = Directory.Exists(Folder)
        Dim Saved() As Byte = If(File.Exists(vectorProINI), File.ReadAllBytes(vectorProINI), Nothing)
        Directory.CreateDirectory(Folder & "\VectorPro")
        ' A MinBallSpeed of 100 lies between the two shots below: the shot at 220 is accepted and
        ' the shot at 90 is not.
        ini.WriteIniKeyValue(vectorProINI, "Setup", "MinBallSpeed", "100")
        ini.WriteIniKeyValue(vectorProINI, "Weather", "Temperature", "70")
        ini.WriteIniKeyValue(vectorProINI, "Weather", "Humidity", "50")
        ini.WriteIniKeyValue(vectorProINI, "Weather", "Barometer", "29.92")
        Dim v As New vData
        Dim engine As Process = StartEngine(v, True)
        Try
            engine.StandardInput.WriteLine("220 12 2800 -300 1.5")
            PumpUntil(Function() Got.Contains("303") Or Got.Contains("302"))
            ' List.Remove drops one "305" if present, leaving only the 301-then-303 sequence to
            ' assert.
            Got.Remove("305")
            Assert.Equal(New String() {"301", "303"}, Got.ToArray())
            Assert.Equal("220.0", v.BallSpeedFPS)
            Dim Carry As Double = Val(v.FlightCarryDRyds)
            ' The range is wide on purpose; it only checks that the carry is plausible for a 220
            ' ball speed.
            Assert.InRange(Carry, 180, 300)
            Assert.InRange(Val(v.ClubSpeedFPS), 120, 200)

            ' under the INI's MinBallSpeed: 302, and the last accepted shot's flight stays
            Got.Clear()
            engine.StandardInput.WriteLine("90 12 2800 -300 1.5")
            PumpUntil(Function() Got.Contains("303") Or Got.Contains("302"))
            Assert.Equal(New String() {"301", "302"}, Got.ToArray())
            Assert.Equal("90.0", v.BallSpeedFPS)
            ' BallSpeedFPS moved to 90.0 while the carry kept its old value, so the rejected shot
            ' did not replace the flight.
            Assert.Equal(Carry, Val(v.FlightCarryDRyds))
        Finally
            StopEngine(v, engine)
            ' Restores the original bytes, or removes the file if none existed before.
            If Saved IsNot Nothing Then File.WriteAllBytes(vectorProINI, Saved) Else File.Delete(vectorProINI)
            If Not HadFolder Then Directory.Delete(Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub NothingIsRaisedWithoutSecurityAndCommandsBringTheirStatus()
        Dim v As New vData
        Dim engine As Process = StartEngine(v, False)
        Try
            engine.StandardInput.WriteLine("220 12 2800 -300 1.5")
            ' Without security passed, vp_Status still reaches 303, but no StatusUpdate is raised,
            ' so Got stays empty.
            PumpUntil(Function() v.vp_Status = 303)
            Assert.Equal(303, v.vp_Status)
            Assert.Empty(Got)

            ' Sets the private field through reflection, using the binding flags in Hidden, so
            ' that the commands that follow raise their statuses.
            GetType(vData).GetField("SecurityPassed", Hidden).SetValue(v, True)
            v.Engine_Calibrate()
            PumpUntil(Function() Got.Contains("402"))
            Assert.Equal(New String() {"402"}, Got.ToArray())

            ' CLICK re-analyses the last shot: UpdateNum moves on, 303 comes as TwoClick
            v.VectorProAction(vData.vpCmd.VP_CMD_CLICK, 0, 0, "")
            PumpUntil(Function() Got.Count > 1)
            Assert.Equal(New String() {"402", "303 TwoClick"}, Got.ToArray())
        Finally
            StopEngine(v, engine)
        End Try
    End Sub

    ' The weather set through vData's properties reaches FlyBall: a missing key reads as 0, and a crosswind moves the
    ' ball off line where a headwind doesn't.
    <Fact>
    Public Sub WeatherSettingsReachTheFlight()
        Dim f As String = Path.Combine(Path.GetTempPath(), "vdata-" & Guid.NewGuid().ToString() & ".ini")
        Dim v As New vData With {.applicationINI = f}
        ' Sets only the wind direction, flies the same 220/12/2800 shot, and returns the offline
        ' carry from GetFlight.
        Dim Offline = Function(Direction As Double) As Double
                          v.Weather_WindDirection = Direction
                          v.FlyBall(220, 12, 2800, 0, 0, False)
                          Dim Carry, CarryOL, Total, TotalOL, Roll, Height, Time As Double
                          v.GetFlight(Carry, CarryOL, Total, TotalOL, Roll, Height, Time)
                          Return CarryOL
                      End Function
        Try
            Assert.Equal(0.0, v.Weather_Temperature)
            v.Weather_Temperature = 70 : v.Weather_Humidity = 50 : v.Weather_Barometer = 29.92
            v.Weather_WindSpeed = 20
            ' With a 20 wind straight along the line, offline rounds to 0 at one decimal; at 90 it
            ' must exceed 2 either way.
            Assert.Equal(0.0, Offline(0), 1)
            Assert.True(Math.Abs(Offline(90)) > 2)
        Finally
            ' the flight library keeps the weather: back to calm for the other tests
            v.Weather_WindSpeed = 0
            ' Flies once more with no wind, so the library's stored weather is calm again.
            Offline(0)
            File.Delete(f)
        End Try
    End Sub

    <Fact>
    Public Sub IniReadsGiveDefaultWhenMissingAndWritesAddOrReplace()
        Dim ini As New cFileIni.cFileIni
        Dim f As String = Path.Combine(Path.GetTempPath(), "vdata-" & Guid.NewGuid().ToString() & ".ini")
        Try
            ' The file does not exist yet, so the default is returned.
            Assert.Equal("none", ini.GetIniKeyValue(f, "Setup", "Language", "none"))
            Assert.True(ini.WriteIniKeyValue(f, "Setup", "Language", "English"))
            Assert.True(ini.WriteIniKeyValue(f, "Setup", "Handed", "Left-handed"))
            Assert.True(ini.WriteIniKeyValue(f, "Weather", "Units", "Metric"))
            ' The section and key match case-insensitively. The existing Language line is replaced
            ' in place, and the original casing and line order are kept, as the next assert shows.
            Assert.True(ini.WriteIniKeyValue(f, "setup", "LANGUAGE", "Japanese"))
            Assert.Equal(New String() {"[Setup]", "Language=Japanese", "Handed=Left-handed", "[Weather]", "Units=Metric"}, File.ReadAllLines(f))
            Assert.Equal("Japanese", ini.GetIniKeyValue(f, "SETUP", "language", "none"))
            Assert.Equal("Metric", ini.GetIniKeyValue(f, "Weather", "Units", "none"))
            ' A key from another section is not found in Weather.
            Assert.Equal("none", ini.GetIniKeyValue(f, "Weather", "Language", "none"))
            ' A path beneath a file cannot be created, so the write returns False instead of
            ' throwing.
            Assert.False(ini.WriteIniKeyValue(Path.Combine(f, "under-a-file.ini"), "Setup", "Language", "English"))
        Finally
            File.Delete(f)
        End Try
    End Sub
End Class
