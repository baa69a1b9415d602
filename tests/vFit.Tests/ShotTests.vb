Imports Xunit
Imports System.IO
Imports System.Reflection
Imports C1.Win.C1FlexGrid
Imports VectorData
Imports vBFM_Dial

' The main window's shot jobs through Form1's own code: a shot from the stand-in engine, the grid's group rows, a row
' click, the colour panel, Delete Shot and the exports.
Public Class ShotTests
    Private main As Global.vFit.Form1
    Private grid As C1FlexGrid

    Private Function Find(Of T)(ByVal name As String) As T
        Return CType(CObj(main.Controls.Find(name, True)(0)), T)
    End Function

    Private Function Member(ByVal name As String) As Object
        Dim f As FieldInfo = GetType(Global.vFit.Form1).GetField(name, Hidden Or BindingFlags.Public)
        Return If(f IsNot Nothing, f.GetValue(main), GetType(Global.vFit.Form1).GetProperty(name, Hidden).GetValue(main))
    End Function

    ' a protected On... of a control, as Windows calls it for a press or a click
    Private Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(name, Hidden).Invoke(c, {e})
    End Sub

    ' a left press in the grid's cell: rows under the 35 high header; column 3 (Plot) at x 150-205, 5 (BallSpeed) at 255-317
    Private Sub PressCell(ByVal row As Integer, ByVal x As Integer)
        Raise(grid, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, 35 + (row - 1) * grid.Rows(1).Height + 5, 0))
    End Sub

    Private Function Record(ByVal ID As Integer) As Object
        Dim cn As New Jet.OleDb.OleDbConnection("Data Source=" & Application.StartupPath & "\v.mdb")
        Dim cmd As New Jet.OleDb.OleDbCommand("SELECT Ball_Speed FROM tShotData WHERE ID = ?", cn)
        cmd.Parameters.AddWithValue("@ID", ID)
        cn.Open()
        Record = cmd.ExecuteScalar()
        cn.Close()
    End Function

    Private Sub AddShot(ByVal Item As String, ByVal BallSpeed As Double, ByVal Carry As Double, ByVal Offline As Double)
        main.AddRow(Item, 0, 80, BallSpeed, 12, 3000, 2900, -300, 1.5, 100, Carry, Offline, 6, Carry + 10, "30.0", "1/2/25 3:4:5", -2, 1, 2, Offline, 10, 40)
    End Sub

    <Fact>
    Public Sub ShotFromTheEngineLandsInGridAveragesAndRecordAndDeleteShotTakesItOut()
        Dim HadFolder As Boolean = Directory.Exists("\Bratetec")
        main = OpenMain()
        grid = Find(Of C1FlexGrid)("grdShot")
        ' begins behind the licence check; the calibration warning is closed, and the connection timer sees the unit's firmware
        Find(Of Control)("panCalibrationWarning").Visible = False
        Dim vd As vData = Member("vd")
        Dim engine As Process = StartEngine(vd)
        PumpUntil(Function() Find(Of Label)("lFirmware").Text <> "")
        Try
            engine.StandardInput.WriteLine("220 12 2800 -300 1.5")
            PumpUntil(Function() grid.Rows.Count = 3)
            engine.StandardInput.WriteLine("200 14 3200 400 -2")
            PumpUntil(Function() grid.Rows.Count = 4)
            Assert.Equal(2, main.CurrentShotNbr)
            Assert.Equal("ANALYSIS COMPLETE", Find(Of Label)("lStatus").Text)

            ' one group row (the item's averages) above the two shots, in mph and yards
            Assert.True(grid.Rows(1).IsNode)
            Assert.Equal(New Object() {1, 2}, {grid.GetData(2, "Shot"), grid.GetData(3, "Shot")})
            Assert.Equal(220 * 3600 / 5280, CDbl(grid.GetData(2, "BallSpeed")), 6)
            Assert.Equal((220 + 200) / 2 * 3600 / 5280, CDbl(grid.GetData(1, "BallSpeed")), 6)
            Dim Carry1 As Double = grid.GetData(2, "Carry"), Carry2 As Double = grid.GetData(3, "Carry")
            Assert.InRange(Carry1, 150, 300)
            Assert.Equal((Carry1 + Carry2) / 2, CDbl(grid.GetData(1, "Carry")), 6)
            Assert.Equal(Math.Abs(Carry1 - Carry2) / Math.Sqrt(2), CDbl(grid.GetData(1, "CarryStd")), 6)
            Assert.InRange(Val(Find(Of Label)("lCarryAvg").Text), (Carry1 + Carry2) / 2 - 1, (Carry1 + Carry2) / 2 + 1)

            ' the last shot on the dials, the labels and the analysis fields; the engine's image copied and shown
            Assert.Equal("136", Find(Of Dial)("DialBallSpeed").DialValue)
            Assert.Equal("3200", Find(Of Dial)("DialBackSpin").DialValue)
            Assert.Equal(CStr(CInt(Carry2)), Find(Of Label)("lCarry").Text)
            Assert.Equal("136.4", Find(Of TextBox)("txtBallSpeed").Text)
            Assert.Equal(Find(Of Label)("lCarry").Text, Find(Of Label)("lCarryAnal").Text)
            Assert.NotNull(Find(Of PictureBox)("picBall").Image)
            Dim shots As Array = Member("sShotData")
            Dim First As Object = shots.GetValue(1), Second As Object = shots.GetValue(2)
            Assert.True(File.Exists(Second.BallFile))

            ' each shot is a record
            Assert.Equal(main.CurrRecId, Second.recID)
            Assert.Equal("220", Record(First.recID))
            Assert.Equal("200", Record(Second.recID))

            ' Delete Shot on the first shot's row
            grid.Select(2, 1)
            grid.ContextMenuStrip.Items("DelShot").PerformClick()
            Assert.Equal(3, grid.Rows.Count)
            Assert.Equal(200 * 3600 / 5280, CDbl(grid.GetData(1, "BallSpeed")), 6)
            Assert.Equal(0.0, grid.GetData(1, "CarryStd"))
            Assert.Equal(1, main.CurrentShotNbr)
            shots = Member("sShotData")
            Assert.Equal(2, shots.Length)
            Assert.Equal(Second.recID, shots.GetValue(1).recID)
            Assert.InRange(Val(Find(Of Label)("lCarryAvg").Text), Carry2 - 1, Carry2 + 1)
            Assert.Null(Record(First.recID))
            Assert.Equal("200", Record(Second.recID))
        Finally
            StopEngine(vd, engine)
            CloseMain(main)
            If Not HadFolder Then Directory.Delete("\Bratetec", True)
        End Try
    End Sub

    <Fact>
    Public Sub GridAveragesPerItemRowClickAndColourChoice()
        main = OpenMain()
        grid = Find(Of C1FlexGrid)("grdShot")
        Try
            AddShot("7 Iron", 100, 150, 4)
            AddShot("7 Iron", 110, 160, -6)
            AddShot("7 Iron", 105, 170, 8)
            AddShot("Driver", 150, 240, 12)

            ' a group row above each item's shots: averages of columns 4 to 19, standard deviations of the copies of
            ' carry and offline
            Assert.Equal({True, False, False, False, True, False}, Enumerable.Range(1, 6).Select(Function(r) grid.Rows(r).IsNode))
            Assert.Equal(New Object() {"7 Iron", "Driver"}, {grid.GetData(1, "Item"), grid.GetData(5, "Item")})
            Assert.Equal(105.0, grid.GetData(1, "BallSpeed"))
            Assert.Equal(160.0, grid.GetData(1, "Carry"))
            Assert.Equal(2.0, grid.GetData(1, "Offline"))
            Assert.Equal(10.0, grid.GetData(1, "CarryStd"))
            Assert.Equal(Math.Sqrt(((4 - 2) ^ 2 + (-6 - 2) ^ 2 + (8 - 2) ^ 2) / 2), CDbl(grid.GetData(1, "OffLineStd")), 9)
            Assert.Equal(240.0, grid.GetData(5, "Carry"))
            Assert.Equal(0.0, grid.GetData(5, "CarryStd"))
            Assert.Equal(New Object() {1, 2, 3, 1}, {grid.GetData(2, "Shot"), grid.GetData(3, "Shot"), grid.GetData(4, "Shot"), grid.GetData(6, "Shot")})

            ' a click on a shot's row shows it on the dials and in the analysis fields
            PressCell(3, 280)
            Raise(grid, "OnClick", EventArgs.Empty)
            Assert.Equal("110", Find(Of Dial)("DialBallSpeed").DialValue)
            Assert.Equal("110.0", Find(Of TextBox)("txtBallSpeed").Text)
            Assert.Equal("160", Find(Of Label)("lCarry").Text)
            Assert.Equal(If(Member("Hand") = "Right-handed", "6L", "6R"), Find(Of Label)("lOffline").Text)
            ' and runs the analysis table from them (Analyze): launch 12 in column 7, back spin 2900 by row 10 (3000)
            Dim Table As C1FlexGrid = Find(Of cAnalysis.cAnalysis)("Analysis").grdAnal
            Assert.Equal(12.0, Val(Table.GetData(0, 7)))
            Assert.Equal("Yellow", Table.GetCellStyle(10, 7).Name)

            ' a press on the Plot cell opens the colour panel; the chosen colour fills the cell and is plotted
            Dim panColor As Control = Find(Of Control)("panColor")
            Dim bf As Global.vFit.cBallFlight = main.bf
            Dim Flown As FieldInfo = GetType(Global.vFit.cBallFlight).GetField("ShotCount", Hidden)
            PressCell(1, 170)
            Assert.False(panColor.Visible)
            PressCell(3, 170)
            Assert.True(panColor.Visible)
            Find(Of RadioButton)("radDarkGreen").Checked = True
            Raise(Find(Of Control)("butColorOk").Controls.Find("lButton", True)(0), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
            Assert.False(panColor.Visible)
            Assert.Equal("DGreen", grid.GetData(3, "Plot"))
            Assert.Equal(Color.FromArgb(8, 170, 0), grid.GetCellStyle(3, 3).BackColor)
            Assert.Equal(1, Flown.GetValue(bf))
            Assert.Equal("None", grid.GetData(2, "Plot"))

            ' Clear Plots takes the colour off again
            Raise(Find(Of Label)("lClearPlots"), "OnClick", EventArgs.Empty)
            Assert.Equal("None", grid.GetData(3, "Plot"))
            Assert.Equal(Color.Transparent, grid.GetCellStyle(3, 3).BackColor)
            Assert.Equal(1, Flown.GetValue(bf))

            ' Show Averages Only folds the groups and plots their rows, each in the next colour of ColorsList
            Find(Of CheckBox)("chkDisplayAvg").Checked = True
            Assert.Equal(New Object() {"Red", "LGreen"}, {grid.GetData(1, "Plot"), grid.GetData(5, "Plot")})
            Assert.True(grid.Rows(5).Node.Collapsed)
            Assert.Equal(Color.Red, grid.GetCellStyle(1, 3).BackColor)
            Assert.Equal(3, Flown.GetValue(bf))
        Finally
            CloseMain(main)
        End Try
    End Sub

    <Fact>
    Public Sub ExportsWriteTheGridsCellsBesideTheExe()
        main = OpenMain()
        grid = Find(Of C1FlexGrid)("grdShot")
        Dim Viewer As String = Environment.GetEnvironmentVariable("MONO_HELP_VIEWER")
        ' the written file is then opened with its program: here one that does nothing
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", "true")
        Try
            AddShot("7 Iron", 100, 150, 4)
            Raise(Find(Of Label)("lExportTxt"), "OnClick", EventArgs.Empty)
            Dim Lines() As String = File.ReadAllLines(Application.StartupPath & "\shot.txt")
            Assert.Equal(3, Lines.Length)
            Assert.Equal({"Item", "Item", "Shot", "Plot", "Score", "Ball Speed"}, Split(Lines(0), vbTab).Take(6))
            Assert.Equal({"7 Iron", "7 Iron", "1", "None", "80", "100"}, Split(Lines(2), vbTab).Take(6))

            Raise(Find(Of Label)("lExportExcel"), "OnClick", EventArgs.Empty)
            Using f As New FileStream(Application.StartupPath & "\shot.xls", FileMode.Open)
                Dim Sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(f).GetSheet("Sheet1")
                Assert.Equal("Ball Speed", Sheet.GetRow(0).GetCell(5).StringCellValue.Replace(vbLf, " "))
                Assert.Equal(150.0, Sheet.GetRow(2).GetCell(12).NumericCellValue)
            End Using
        Finally
            Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Viewer)
            CloseMain(main)
        End Try
    End Sub
End Class
