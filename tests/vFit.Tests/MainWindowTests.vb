Imports Xunit

Public Class MainWindowTests
    ' The program's start: Form1 made as My.Forms makes it, shown (Form1_Load) with the vFit.ini beside the tests, whose
    ' [Weather] keys must hold numbers (Load reads them into Doubles). The licence check refuses at start and says so
    ' in a message box, which the test answers as a user would.
    <Fact>
    Public Sub MainWindowOpensWithItsIni()
        Dim Boxes As Integer
        Dim main As Global.vFit.Form1 = OpenMain(Boxes)
        Assert.Equal(1, Boxes)

        ' [Setup] units reach the labels and dials; the grid keeps only its header, captions broken at spaces.
        Assert.Equal("Yards", main.Controls.Find("ldistMeasurent", True)(0).Text)
        Assert.Equal("MPH", main.Controls.Find("lSpeedMeasurent", True)(0).Text)
        Assert.Equal("MPH", CType(main.Controls.Find("DialBallSpeed", True)(0), vBFM_Dial.Dial).Dial_Text)
        Dim grid = CType(main.Controls.Find("grdShot", True)(0), C1.Win.C1FlexGrid.C1FlexGrid)
        Assert.Equal(1, grid.Rows.Count)
        Assert.Equal("Ball" & vbCrLf & "Speed", grid.GetData(0, "BallSpeed"))
        Assert.Equal(3, grid.Cols("Plot").Index)
        Assert.Equal(20, grid.Cols("CarryStd").Index)
        ' [Calibrate] Msg=0: the calibration warning shows.
        Assert.True(main.Controls.Find("panCalibrationWarning", True)(0).Visible)

        ' Timer1 fades the window in from Opacity 0, then stops.
        Dim until As Date = Now.AddSeconds(5)
        While main.Opacity < 1 And Now < until
            Application.DoEvents()
        End While
        Assert.Equal(1.0, main.Opacity)
        ' the designed sizes, not scaled by font: the 1024x768 window over its art and the 639x308 profile
        Assert.Equal(New Size(1024, 768), main.ClientSize)
        Assert.Equal(New Size(639, 308), main.Controls.Find("SideView", True)(0).Size)
        CloseMain(main)
    End Sub
End Class
