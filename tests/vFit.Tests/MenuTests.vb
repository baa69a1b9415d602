Imports Xunit
Imports System.IO
Imports vFit

' The main window's menus, dialogs, panel strip, calibration and firmware status, through their handlers as the
' controls raise them. The vFit.ini beside the tests and the engine's INI are put back after each test.
Public Class MenuTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this snapshot is taken afresh before each test
    ''' and written back in Dispose.
    ''' </summary>
    Private ReadOnly IniFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "vFit.ini")
    Private ReadOnly Saved() As Byte = File.ReadAllBytes(IniFile)
    ' and the engine's INI, where vd.Set_Hand writes the hand
    Private ReadOnly EngineIni As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Bratetec\vpProcess\vpProcess.ini"
    ''' <summary>
    ''' Nothing records that the engine INI did not exist, so Dispose deletes any copy the test
    ''' created.
    ''' </summary>
    Private ReadOnly EngineSaved() As Byte = If(File.Exists(EngineIni), File.ReadAllBytes(EngineIni), Nothing)

    Public Sub Dispose() Implements IDisposable.Dispose
        File.WriteAllBytes(IniFile, Saved)
        ' This is a single-line If whose Else holds a second If: the snapshot is restored when
        ' there is one, otherwise a leftover file is removed.
        If EngineSaved IsNot Nothing Then File.WriteAllBytes(EngineIni, EngineSaved) Else If File.Exists(EngineIni) Then File.Delete(EngineIni)
    End Sub

    Private Shared Function Find(ByVal f As Control, ByVal Name As String) As Control
        Return f.Controls.Find(Name, True)(0)
    End Function

    Private Shared Sub Click(ByVal c As Control)
        ' Control.OnClick is protected, so it is invoked by reflection to raise Click without a
        ' real mouse message.
        GetType(Control).GetMethod("OnClick", Hidden).Invoke(c, {EventArgs.Empty})
    End Sub

    ' a left press at (X, Y); a RoundButton is pressed on its label
    Private Shared Sub Press(ByVal c As Control, Optional ByVal X As Integer = 5, Optional ByVal Y As Integer = 5)
        ' A RoundButton reacts to presses on its inner lButton label, so the press is sent to that
        ' label.
        If TypeOf c Is WindowsControlLibrary1.RoundButton Then c = Find(c, "lButton")
        ' Only a left-button down is raised. The default (5, 5) sits just inside the control's
        ' top-left corner.
        GetType(Control).GetMethod("OnMouseDown", Hidden).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, X, Y, 0)})
    End Sub

    Private Shared Function Vd(ByVal main As Form1) As VectorData.vData
        ' vd is a non-public property of Form1, holding the vData that talks to the engine.
        Return CType(GetType(Form1).GetProperty("vd", Hidden).GetValue(main), VectorData.vData)
    End Function

    Private Shared Function InFront(ByVal c As Control) As Boolean
        ' In a Controls collection, child index 0 is the front of the z-order.
        Return c.Parent.Controls.GetChildIndex(c) = 0
    End Function

    ' the one of the panels in front of the others
    Private Shared Function Front(ByVal ParamArray Panels() As Control) As Control
        ' The lowest child index is frontmost. Indices only compare among siblings, so the panels
        ' passed must share one parent.
        Return Panels.OrderBy(Function(p) p.Parent.Controls.GetChildIndex(p)).First()
    End Function

    ' Runs Open, which shows a window of type T modally; while it is up, Act is run on it, then it is closed.
    Private Shared Sub WithDialog(Of T As Form)(ByVal Open As Action, ByVal Act As Action(Of T))
        ' Open blocks inside ShowDialog, so the dialog is reached from a timer, whose ticks still
        ' run in the modal message loop.
        Dim Seen As T = Nothing, Failed As Exception = Nothing
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        ' Only a visible form of type T counts, so an earlier
                                        ' hidden instance is not picked up.
                                        If TypeOf f Is T AndAlso f.Visible Then Seen = CType(f, T) : Exit For
                                    Next
                                    If Seen Is Nothing Then Exit Sub
                                    ' The timer stops before Act runs, so a tick cannot start
                                    ' again while Act pumps messages or opens its own windows.
                                    answer.Stop()
                                    Try
                                        Act(Seen)
                                    Catch ex As Exception
                                        ' The exception is held and rethrown after Open returns,
                                        ' so a failed assertion is reported by the test rather
                                        ' than raised inside the modal loop.
                                        Failed = ex
                                    End Try
                                    ' Closing ends ShowDialog, so Open returns. When Act already
                                    ' closed the dialog, for example through Cancel, it is left
                                    ' alone.
                                    If Seen.Visible Then Seen.Close()
                                End Sub
        answer.Start()
        Open()
        answer.Stop()
        If Failed IsNot Nothing Then Throw Failed
        ' If Open returned without showing a T, Seen is still Nothing and the test fails here.
        Assert.NotNull(Seen)
        ' left undisposed, a closed dialog's finalizer would reach for the main window later (as in OpenMain)
        Seen.Dispose()
    End Sub

    <Fact>
    Public Sub MenusOpenTheirPanelsAndWindows()
        Dim main As Form1 = OpenMain()
        Try
            Click(Find(main, "lHelp"))
            ' Clicking Help must both show its panel and bring it to the front.
            Assert.True(Find(main, "panHelp").Visible And InFront(Find(main, "panHelp")))

            ' the student, activity and item links open the student window on their panel
            For Each link In {"lPlusStudent:panStudent", "lPlusActivity:panActivity", "lPlusItem:panItem", "llItem:panItem"}
                ' Each entry pairs a link with the panel it should open, separated by a colon.
                Dim names() As String = link.Split(":"c)
                ' The link string is the assertion message, so a failure names the link that
                ' opened the wrong panel.
                WithDialog(Of frmUser)(Sub() Click(Find(main, names(0))), Sub(u) Assert.True(InFront(Find(u, names(1))), link))
            Next

            ' While the company window is up, the options menu panel is hidden.
            WithDialog(Of frmCompany)(Sub() Click(Find(main, "lUpdateCompany")), Sub(c) Assert.False(Find(main, "panMenuOptions").Visible))
            Click(Find(main, "lReports"))
            ' Reports opens without blocking, so Click returns and the window is found among the
            ' open forms. Single also asserts that only one was opened.
            Dim reports = Application.OpenForms.OfType(Of frmReports)().Single()
            Assert.True(reports.Visible)
            reports.Close()
        Finally
            CloseMain(main)
        End Try
    End Sub

    <Fact>
    Public Sub StripOnEachPanelsPictureBringsTheChosenPanelToTheFront()
        Dim main As Form1 = OpenMain()
        Try
            Dim profile = Find(main, "panProfile"), impact = Find(main, "panClubImpact"), analysis = Find(main, "panAnalysis")
            ' the strip's three tabs: profile, club impact, analysis
            Dim Tab = Function(n As Integer) analysis.Width * (2 * n + 1) \ 6
            ' Analysis starts in front after the window opens.
            Assert.Same(analysis, Front(profile, impact, analysis))
            ' Tab(n) is the centre of the nth third of the strip: for a 600 px width, Tab(0) =
            ' 100, Tab(1) = 300 and Tab(2) = 500. Each panel's picture carries the same strip.
            Press(Find(main, "picAnalysis"), Tab(0), 5)
            Assert.Same(profile, Front(profile, impact, analysis))
            ' pic1 inside SideView is the profile panel's picture. Its middle tab brings club
            ' impact forward.
            Press(Find(Find(main, "SideView"), "pic1"), Tab(1), 5)
            Assert.Same(impact, Front(profile, impact, analysis))
            Press(Find(main, "picClubImpact"), Tab(2), 5)
            Assert.Same(analysis, Front(profile, impact, analysis))
            ' below the strip a press changes nothing
            Press(Find(main, "picAnalysis"), Tab(0), 100)
            Assert.Same(analysis, Front(profile, impact, analysis))
        Finally
            CloseMain(main)
        End Try
    End Sub

    <Fact>
    Public Sub PreferencesWeatherFieldsConvertOnTheSwitchAndDefaultAndCancelChangesNothing()
        Dim main As Form1 = OpenMain()
        Try
            WithDialog(Of frmOption)(Sub() Click(Find(main, "lSetPreferences")),
                                     Sub(o)
                                         ' Joins the six weather fields with spaces, so one string
                                         ' shows every conversion at once.
                                         Dim Fields = Function() String.Join(" ", From n In {"txtAlt", "txtTemp", "txtBar", "txtHum", "txtWind", "txtWindir"} Select Find(o, n).Text)
                                         ' These are the ini's values in English units.
                                         Assert.Equal("0 70 29.92 20 0 0", Fields())
                                         Find(o, "txtAlt").Text = "1000" : Find(o, "txtTemp").Text = "86" : Find(o, "txtWind").Text = "10"
                                         CType(Find(o, "radMetric"), RadioButton).Checked = True
                                         ' Switching to Metric converts the fields as they stand:
                                         ' 1000 × 0.3048 = 304.8 and (86 − 32) × 5 / 9 = 30.0.
                                         ' Humidity and wind direction are left as they are.
                                         Assert.Equal("304.8 30.0 1013.00 20 4.5 0", Fields())
                                         CType(Find(o, "radEnglish"), RadioButton).Checked = True
                                         ' Converting back from the rounded metric figures gives
                                         ' 1000.0 and 86.0, but the wind comes back as 10.1, not
                                         ' the 10 typed, because it starts from the rounded 4.5.
                                         Assert.Equal("1000.0 86.0 29.92 20 10.1 0", Fields())
                                         CType(Find(o, "radMetric"), RadioButton).Checked = True
                                         Press(Find(o, "butDefault"))
                                         ' Default in Metric gives 0 altitude and 21.1, which is
                                         ' 70 °F in Celsius, with the same humidity and zero wind.
                                         Assert.Equal("0.0 21.1 1013.00 20 0.0 0", Fields())
                                         CType(Find(o, "radMeters"), RadioButton).Checked = True
                                         ' Cancel comes after several changes, so the checks below
                                         ' prove none of them were kept.
                                         Press(Find(o, "butCancel"))
                                         Assert.False(o.Visible)
                                     End Sub)
            ' The ini is compared byte for byte with the snapshot taken when the test began.
            Assert.Equal(Saved, File.ReadAllBytes(IniFile))
            Assert.Equal("Yards", Find(main, "ldistMeasurent").Text)
        Finally
            CloseMain(main)
        End Try
    End Sub

    <Fact>
    Public Sub PreferencesOkWritesTheIniSwitchesHandAndUnitsReloadsTheGridAndReanalyses()
        Dim main As Form1 = OpenMain()
        Try
            ' one shot kept in feet and ft/s, as the program keeps them, its launch angle still shown
            Dim shot As New Form1.shotData With {.Item = "Club1", .ballspeed = "220", .launchAngle = "12", .backSpin = "2800", .TotalSpin = "2800", .sideSpin = "0", .sideAngle = "0", .clubspeed = "150", .carryDist = "600", .carryOffline = "0", .TotalDist = "660", .maxHeight = "90", .roll = "60"}
            ' sShotData is private and its index 0 is unused, so the one shot sits at index 1.
            GetType(Form1).GetField("sShotData", Hidden).SetValue(main, New Form1.shotData() {Nothing, shot})
            ' Shot 1 is made current, so the reanalysis after OK uses it.
            main.CurrentShotNbr = 1
            Find(main, "txtLaunchAngle").Text = "12"
            WithDialog(Of frmOption)(Sub() Click(Find(main, "lSetPreferences")),
                                     Sub(o)
                                         ' Each radio button is set in turn: meters, KPH, left
                                         ' hand, metric weather and total distance analysis.
                                         For Each n In {"radMeters", "radKMH", "radLeft", "radMetric", "radTotal"}
                                             CType(Find(o, n), RadioButton).Checked = True
                                         Next
                                         Press(Find(o, "butOk"))
                                     End Sub)
            Dim ini As New cFileIni.cFileIni
            ' The temperature is saved as 21.1, the ini's 70 °F converted to Celsius by the Metric
            ' switch.
            Assert.Equal("Meters KPH Metric 21.1 Total", String.Join(" ", ini.GetIniKeyValue(IniFile, "Setup", "DistanceDisplay", ""), ini.GetIniKeyValue(IniFile, "Setup", "SpeedDisplay", ""),
                ini.GetIniKeyValue(IniFile, "Weather", "Units", ""), ini.GetIniKeyValue(IniFile, "Weather", "Temperature", ""), ini.GetIniKeyValue(IniFile, "Analysis", "Type", "")))
            ' The hand is kept both in the public property and in the private Hand field.
            Assert.Equal("Left-handed", main.Default_Hand)
            Assert.Equal("Left-handed", GetType(Form1).GetField("Hand", Hidden).GetValue(main))
            Assert.Equal("Meters", Find(main, "ldistMeasurent").Text)
            Assert.Equal("KPH", CType(Find(main, "DialBallSpeed"), vBFM_Dial.Dial).Dial_Text)

            Dim grid = CType(Find(main, "grdShot"), C1.Win.C1FlexGrid.C1FlexGrid)
            ' Single finds the one grid row whose Shot column is 1, which skips the header and any
            ' other row.
            Dim row As Integer = Enumerable.Range(1, grid.Rows.Count - 1).Single(Function(r) Val(grid.GetData(r, "Shot")) = 1)
            ' The shot's 600 ft of carry is shown as 600 × 0.3048 = 182.88 m.
            Assert.Equal(182.88, CDbl(grid.GetData(row, "Carry")), 2)
            ' 220 ft/s is 67.056 m/s, and × 3.6 that is 241.4 km/h.
            Assert.Equal(241.4, CDbl(grid.GetData(row, "BallSpeed")), 1)
            Dim analysis = CType(Find(main, "Analysis"), cAnalysis.cAnalysis)
            ' OK also switches the analysis control to total distance and reruns it, so its first
            ' value cell is filled.
            Assert.Equal(cAnalysis.cAnalysis.Flight_Distance.TotalDistance, analysis.Distance_Analyzed)
            Assert.NotNull(analysis.grdAnal.GetData(1, 1))
        Finally
            CloseMain(main)
        End Try
    End Sub

    ' The main window with the stand-in engine behind the licence check (Arguments: its firmware and calibration
    ' answer); the calibration warning is answered "Don't Show Message", and the timer's first report awaited.
    Private Function OpenWithEngine(ByVal Arguments As String, ByRef engine As Process) As Form1
        Dim main As Form1 = OpenMain()
        ' Checking "don't show" before OK is what writes Msg=1 to the ini, as the firmware test
        ' checks.
        CType(Find(main, "chkCalibrationDONTShow"), CheckBox).Checked = True
        Press(Find(main, "butOkCalibrateWarning"))
        ' StartEngine marks the licence check as passed and starts the engine with the given
        ' firmware and calibration arguments.
        engine = StartEngine(Vd(main), True, Arguments)
        ' The connection timer fills lFirmware on its first report. PumpUntil stops after 10 s
        ' without failing, leaving the asserts to catch a missing report.
        PumpUntil(Function() Find(main, "lFirmware").Text <> "")
        Return main
    End Function

    Private Shared Sub CloseWithEngine(ByVal main As Form1, ByVal engine As Process)
        ' The engine is shut down before the window is disposed.
        StopEngine(Vd(main), engine)
        CloseMain(main)
    End Sub

    <Fact>
    Public Sub ConnectedFirmwareBelow6ShowsTheWarningUntilOk()
        Dim engine As Process = Nothing
        ' Firmware below 6 makes the firmware warning panel appear.
        Dim main As Form1 = OpenWithEngine("4.1.0.2", engine)
        Try
            Assert.False(Find(main, "panCalibrationWarning").Visible)
            ' Msg is 1 because the calibration warning was answered with "don't show".
            Assert.Equal("1", New cFileIni.cFileIni().GetIniKeyValue(IniFile, "Calibrate", "Msg", ""))
            Assert.Equal("4.1.0.2", Find(main, "lFirmware").Text)
            ' Once connected, picVector's image is green (0, 160, 0) at its corner.
            Assert.Equal(Color.FromArgb(0, 160, 0), CType(CType(Find(main, "picVector"), PictureBox).Image, Bitmap).GetPixel(0, 0))
            Assert.True(Find(main, "panFirmWarningMsg").Visible)
            Press(Find(main, "butOKFirmMsg"))
            Assert.False(Find(main, "panFirmWarningMsg").Visible)
        Finally
            CloseWithEngine(main, engine)
        End Try
    End Sub

    <Fact>
    Public Sub Firmware6CalibratesThroughThePanelAndCancelClosesIt()
        Dim engine As Process = Nothing
        ' Firmware 6 or later brings no firmware warning.
        Dim main As Form1 = OpenWithEngine("6.0.1.0", engine)
        Try
            Assert.Equal("6.0.1.0", Find(main, "lFirmware").Text)
            Assert.False(Find(main, "panFirmWarningMsg").Visible)
            Dim panel = Find(main, "panCalibration"), options = Find(main, "lOptions")
            ' The setup wizard shows the calibration panel and disables the options menu until the
            ' panel closes.
            Click(Find(main, "lSetupWizard"))
            Assert.True(panel.Visible And Not options.Enabled)
            Press(Find(main, "butCancelCalibrate"))
            Assert.True(Not panel.Visible And options.Enabled)

            Click(Find(main, "lSetupWizard"))
            ' The calibration request goes to the engine, and the panel closes only when its
            ' answer comes in through the pumped timers.
            Press(Find(main, "butCalibrate"))
            PumpUntil(Function() Not panel.Visible)
            Assert.Equal("Calibration Successful", Find(main, "lCalibrationComplete").Text)
            Assert.True(options.Enabled)

            ' a second calibration in a row is answered too
            Click(Find(main, "lSetupWizard"))
            Press(Find(main, "butCalibrate"))
            ' The panel is shown again right after the press, so the closed state seen next really
            ' comes from the second answer.
            Assert.True(panel.Visible)
            PumpUntil(Function() Not panel.Visible)
            Assert.True(Not panel.Visible And options.Enabled)
        Finally
            CloseWithEngine(main, engine)
        End Try
    End Sub

    <Fact>
    Public Sub FailedCalibrationClosesThePanelWithItsResult()
        Dim engine As Process = Nothing
        ' The extra argument is the calibration answer given to the engine, which this test
        ' expects to end as a failure.
        Dim main As Form1 = OpenWithEngine("6.0.1.0 403", engine)
        Try
            Click(Find(main, "lSetupWizard"))
            Press(Find(main, "butCalibrate"))
            PumpUntil(Function() Not Find(main, "panCalibration").Visible)
            Assert.Equal("Calibration Failed", Find(main, "lCalibrationComplete").Text)
        Finally
            CloseWithEngine(main, engine)
        End Try
    End Sub
End Class
