Imports Xunit
Imports cReports

Public Class ReportsTests
    Private Shared Function Find(ByVal parent As Control, ByVal name As String) As Control
        ' Searches every nested control, not only direct children, and takes the first match; an
        ' absent name gives an empty array, so indexing it throws.
        Return parent.Controls.Find(name, True)(0)
    End Function

    ' Presses a RoundButton as the mouse does (its label raises button_Click).
    Private Shared Sub Press(ByVal button As Control)
        ' OnMouseDown is protected on Control, so it is reached by reflection with the NonPublic
        ' and Instance flags.
        Dim down = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The press goes to the button's inner lButton label, not to the RoundButton itself.
        down.Invoke(Find(button, "lButton"), {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
    End Sub

    <Fact>
    Public Sub ReportShowsWhatFrmReportsHandsOver()
        Using fmain As New Form, window As New Form
            Dim report As New cReports.cReports
            window.Controls.Add(report)
            Dim shots As New C1.Win.C1FlexGrid.C1FlexGrid
            ' Column 2 is BallSpeed with Format "0.0", which sets how its values are shown.
            shots.ColumnInfo = "3,0,0,0,0,60,Columns:2{Name:""BallSpeed"";Caption:""Ball Speed"";Format:""0.0"";}"
            shots.Rows.Count = 2
            ' 1725 / 11 is about 156.818; under Format "0.0" it shows as 156.8, the text the
            ' report's copy must hold.
            shots.SetData(1, 2, 1725 / 11)
            ' fmain is handed to the report, and once the window is shown the test expects fmain
            ' to be disabled.
            report.SetRef(fmain)
            report.Company__Name = "Fit Center"
            report.Company_City = "Austin"
            report.Company_State = "TX"
            report.CustomerName = "Ann Lee"
            report.Session_Activity = "Driver"
            report.gridShot = shots
            report.SpeedNbrLastShot = "149.8"
            report.SpeedUnit = "mph"
            report.SetDistanceMeasurement = cReports.cReports.Distance_Unit_Measurement.Yards
            report.CarryLastShot = "256"
            report.OfflineLastShot = "5R"
            window.Show()
            Assert.False(fmain.Enabled)
            Assert.Contains("Fit Center", Find(report, "lCompany").Text)
            Assert.Contains("Austin, TX", Find(report, "lCompany").Text)
            Assert.Contains("Ann Lee", Find(report, "lCustomer").Text)
            Assert.Contains("Driver", Find(report, "lCustomer").Text)
            Assert.Contains("149.8 mph", Find(report, "lLastShot").Text)
            Assert.Contains("Carry: 256 Yards", Find(report, "lLastShot").Text)
            Assert.Contains("Offline: 5R", Find(report, "lLastShot").Text)
            Dim copy = CType(Find(report, "grdShotCopy"), DataGridView)
            ' The copy is expected to hold two rows, the same count set on the shot grid.
            Assert.Equal(2, copy.Rows.Count)
            ' an average, as the grid shows it
            Assert.Equal("156.8", copy.Rows(1).Cells(2).Value)
            ' No comment was given, so the comment label stays empty.
            Assert.Equal("", Find(report, "lComment").Text)
        End Using
    End Sub

    <Fact>
    Public Sub CommentOkShowsTheCommentAndCancelClearsIt()
        Using window As New Form, comment As New frmComment
            Dim report As New cReports.cReports
            window.Controls.Add(report)
            window.Show()
            comment.setRef(report)
            ' The spaces around the text are expected to be gone from both the property and the
            ' label.
            Find(comment, "txtComments").Text = "  Flatter swing plane  "
            Press(Find(comment, "butOk1"))
            Assert.Equal("Flatter swing plane", report.Comment)
            Assert.Equal("Flatter swing plane", Find(report, "lComment").Text)
            ' Cancel after OK is expected to empty both the Comment property and its label.
            Press(Find(comment, "butCancel1"))
            Assert.Equal("", report.Comment)
            Assert.Equal("", Find(report, "lComment").Text)
        End Using
    End Sub

    <Fact>
    Public Sub CloseClosesTheReportWindow()
        ' Not in a Using block: pressing Close is expected to dispose this window, which the last
        ' assertion checks.
        Dim window As New Form
        Dim report As New cReports.cReports
        window.Controls.Add(report)
        window.Show()
        Press(Find(report, "butClose"))
        Assert.True(window.IsDisposed)
    End Sub
End Class
