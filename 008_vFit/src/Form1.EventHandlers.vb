Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "External Code"

    Enum Session
        Instruction = 1
        Practice = 2
        Fitting = 3
    End Enum

    Friend Enum UnitType
        Distance = 1
        Speed = 2
    End Enum

    ''' <summary>
    ''' Conditions for a shot, with each unit given in its field name; Units is kept as free text
    ''' beside them.
    ''' </summary>
    Structure Weather
        Dim Units As String
        Dim AltitudeFeet As Double
        Dim TemperatureF As Double
        Dim HumidityPercent As Double
        Dim BarometerINHg As Double
        Dim WindSpeedMPH As Double
        Dim WindDirectionDeg As Double
    End Structure

    ''' <summary>
    ''' One shot as kept in sShotData; most readings are held as text, and recID is the tShotData
    ''' key that DelShot deletes by.
    ''' </summary>
    Structure shotData
        Dim Item As String
        Dim recID As Integer
        Dim ballspeed As String
        Dim clubspeed As String
        Dim clubspeed_Calculated As Boolean
        Dim launchAngle As String
        Dim descendingAngle As String
        Dim effectiveLaunchAngle As String
        Dim backSpin As String
        Dim sideSpin As String
        Dim sideAngle As String
        Dim TotalDist As String
        Dim TotalDistAvg As String
        Dim TotalOffLine As String
        Dim carryDist As String
        Dim carryDistAvg As String
        Dim carryOffline As String
        Dim carryOfflineAvg As String
        Dim roll As String
        Dim score As String
        Dim clubPath As String
        Dim clubAttack As String
        Dim clubFaceAngle As String
        Dim TotalSpin As String
        Dim offline As String
        Dim flightTime As String
        Dim maxHeight As String
        Dim DateCreated As String
        Dim shotNbr As Integer
        Dim videoFile As String
        Dim BallFile As String
        Dim AnnotationVideoFile As String
        Dim AnnotationFlagFile As String
    End Structure

#End Region

#Region "Form1 Event Handlers"

#Region "Practice Range Event Handlers"

    Private Sub lReset_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lReset.MouseLeave
        ' Ends the hover highlight; every menu label here gets a grey background on MouseMove and
        ' goes back to transparent on MouseLeave.
        lReset.BackColor = Color.Transparent
    End Sub

#End Region


#Region "Remote Button Session Event Handlers"

    Private Sub lActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lActivity.Click

    End Sub

    Private Sub lActivity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lActivity.TextChanged
        ' Changes made while the display is being reset are ignored.
        If resetDisplayFlag Then
            Exit Sub
        End If
        If ViewingSavedSession Then
        End If
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        ' Moving the pointer over the form itself closes the menu and help pop-up panels.
        If panMenuOptions.Visible Then
            panMenuOptions.Visible = False
        End If

        If panHelp.Visible Then
            panHelp.Visible = False
        End If
    End Sub

#End Region

#Region "Analysis Session Event Handlers"


    Private Sub lSetupWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lSetupWizard.Click


        ' Calibration needs a connected vd, so the click does nothing otherwise.
        If Not vd.Connected Then
            Exit Sub
        End If

        ' Everything that could start other work is disabled for the whole calibration;
        ' butCancelCalibrate_button_Click re-enables the same set.
        panAnalysis.Enabled = False
        panClubImpact.Enabled = False
        panProfile.Enabled = False
        lReports.Enabled = False
        lOptions.Enabled = False
        lHelp.Enabled = False
        butAnalyze.Enabled = False

        panMenuOptions.Visible = False

        ZoomFlag = True

        vd.Engine_FocusMode()
        vd.Engine_ShowBasicBottomImage()

        vd.Engine_Show()

        panCalibration.Visible = True
        panCalibration.BringToFront()

        ' The Win32 SetParent call embeds the vd.vpHwnd window inside panVprocess so it appears on
        ' the calibration panel; the cancel and calibrate handlers detach it again by passing 0.
        SetParent(vd.vpHwnd, panVprocess.Handle)

        ' Shown a second time after re-parenting so the window is displayed in its new parent.
        vd.Engine_Show()

        Application.DoEvents()

    End Sub

    Private Sub butCancelCalibrate_button_Click() Handles butCancelCalibrate.button_Click

        ' Hidden before it is detached, so it does not show as a free top-level window once its
        ' parent is 0.
        vd.Engine_Hide()

        SetParent(vd.vpHwnd, 0)

        vd.Engine_FocusModeCancel()

        panCalibration.Visible = False
        ' Restores exactly the state lSetupWizard_Click changed, in reverse: zoom off and every
        ' disabled control enabled again.
        ZoomFlag = False
        panAnalysis.Enabled = True
        panClubImpact.Enabled = True
        panProfile.Enabled = True
        lReports.Enabled = True
        lOptions.Enabled = True
        lHelp.Enabled = True
        butAnalyze.Enabled = True

    End Sub

    Private Sub butCancelCalibrate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancelCalibrate.Load

    End Sub

    Private Sub butCalibrate_button_Click() Handles butCalibrate.button_Click

        vd.Engine_Hide()
        ' The repeated DoEvents calls let the hide and the pending repaints be processed before
        ' Engine_Calibrate runs.
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()
        Application.DoEvents()

        vd.Engine_Calibrate()

        SetParent(vd.vpHwnd, 0)
        ' Invalidate plus DoEvents repaints the completion label at once instead of when the
        ' handler returns.
        lCalibrationComplete.Visible = True
        lCalibrationComplete.Invalidate()
        Application.DoEvents()

    End Sub

    Private Sub butCalibrate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCalibrate.Load

    End Sub

#End Region

#Region "Profile Session Event Handlers"

#End Region

    Private Sub butAnalyze_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAnalyze.Load

    End Sub

    ''' <summary>
    ''' Runs the analysis table from the ball fields, as vd_StatusUpdate does after a shot: the ball
    ''' speed goes back to ft/s.
    ''' </summary>
    Friend Sub butAnalyze_button_Click() Handles butAnalyze.button_Click
        ' Val reads only the leading number of each box, so text such as "abc" is passed as 0.
        Analysis.DoAnalysis(Convert(Val(txtBallSpeed.Text), UnitType.Speed, True), Val(txtLaunchAngle.Text), Val(txtBackSpin.Text), Val(txtSideSpin.Text), Val(txtSideAngle.Text))
    End Sub


#End Region

#Region "Session Subs/Functions"

#End Region

#Region "Interface Code"
    Private Sub TmrVectorConnected_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrVectorConnected.Tick

        ' While either warning panel is open the poll does nothing, so the firmware warning is not
        ' raised again on every tick.
        If panCalibrationWarning.Visible = True Then
            Exit Sub
        End If

        If panFirmWarningMsg.Visible Then
            Exit Sub
        End If

        If vd.Connected Then
            ' The timer is stopped while the result is handled and restarted in both branches, so
            ' polling never ends; a later disconnect is picked up on the next tick.
            TmrVectorConnected.Enabled = False
            picVector.Image = My.Resources.PracticeRange.unit_connected


            ' Val reads the leading number of the version text, so "5.2" gives 5.2 and raises the
            ' warning while "6.0" does not; butOKFirmMsg_button_Click closes it.
            If Val(vd.FirmWareVersion) < 6 Then
                FirmWareFlag = False
                lFirmware.Text = vd.FirmWareVersion
                panFirmWarningMsg.Visible = True
                panFirmWarningMsg.BringToFront()
            Else
                FirmWareFlag = True
                lFirmware.Text = vd.FirmWareVersion
            End If
            TmrVectorConnected.Enabled = True


        Else
            lFirmware.Text = ""
            picVector.Image = My.Resources.PracticeRange.unit_not_connected
            TmrVectorConnected.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' The designer leaves the window at Opacity 0; Form1_Load starts this timer, which fades the
    ''' window in and then stops.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' From Opacity 0, four ticks give 0.25, 0.5, 0.75 and 1, and the fourth stops the timer.
        Me.Opacity += 0.25
        If Me.Opacity >= 1 Then Timer1.Enabled = False
    End Sub

    Private Sub butColorOk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butColorOk.Load

    End Sub

    Private Sub lNav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lNav.Click
    End Sub

    Private Sub lNav_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lNav.MouseDown

    End Sub

    Private Sub chkDisplayAvg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisplayAvg.CheckedChanged
        ' Every Plot cell is reset first, so only the group colours set below are drawn.
        ClearPlots()

        ' Starts at -1 so the first group row gets ColorsList(0); with three colours the fourth
        ' group wraps back to index 0.
        Dim colorIndex As Integer = -1
        For i As Integer = 1 To grdShot.Rows.Count - 1 ' This routine will color the nodes

            If grdShot.Rows(i).IsNode Then
                If chkDisplayAvg.Checked Then

                    ' Collapsing a group row hides its shot rows, leaving the group row's own
                    ' values and its colour to be plotted; unchecking expands the groups and
                    ' clears their colour.
                    grdShot.Rows(i).Node.Collapsed = True
                    colorIndex += 1
                    If colorIndex > UBound(ColorsList) Then
                        colorIndex = 0
                    End If
                    grdShot.SetData(i, 3, ColorsList(colorIndex))

                Else
                    grdShot.Rows(i).Node.Collapsed = False
                    grdShot.SetData(i, 3, "None")
                End If
            End If
        Next i

        DrawLines()

    End Sub

    Private Sub lShotHistExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lShotHistExpand.Click
        ' Height below 200 counts as collapsed; the panel is kept slightly taller than the grid in
        ' both sizes (520 for 518, 200 for 194).
        If grdShot.Height < 200 Then
            panGrdShot.BringToFront()
            grdShot.Height = 518
            panGrdShot.Height = 520
            lShotHistExpand.Image = My.Resources.PracticeRange.arrow_contract
        Else
            grdShot.Height = 194
            panGrdShot.Height = 200
            lShotHistExpand.Image = My.Resources.PracticeRange.arrow_expand
        End If
    End Sub

    Private Sub picBall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picBall.Click

    End Sub

    Private Sub picBall_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picBall.MouseDown
        ' The red X is drawn straight onto the control's window, so it stays only until picBall
        ' next repaints.
        Using oGraphics As Graphics = Graphics.FromHwnd(picBall.Handle), oFont As New Font(Me.Font.Bold, 10)
            With oGraphics
                .DrawString("X", oFont, Brushes.Red, e.X - 5, e.Y - 5)
            End With
        End Using

        ' The click is scaled from control pixels to image pixels with integer division; with a
        ' 640-pixel-wide image shown 320 wide, X 100 is sent as 200.
        vd.VectorProAction(VectorData.vData.vpCmd.VP_CMD_CLICK, (e.X * picBall.Image.PhysicalDimension.Width) \ picBall.Width, (e.Y * picBall.Image.PhysicalDimension.Height) \ picBall.Height, "")

    End Sub

    Private Sub lReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lReset.Click
        ResetDisplay(True, True)
    End Sub


    Private Sub lClearPlots_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lClearPlots.Click
        ClearPlots()
    End Sub
    Private Sub ClearPlots()

        For i As Integer = 1 To grdShot.Rows.Count - 1 ' This routine will color the nodes
            ' Copying column 4's style into the Plot cell removes the colour fill along with the
            ' colour name.
            grdShot.SetCellStyle(i, 3, grdShot.GetCellStyle(i, 4))
            grdShot.SetData(i, 3, "None")

        Next i
        SideView.Clear_Tracers()
        Application.DoEvents()

        ' With every Plot cell now "None", DrawLines finds no row to fly after the tracers are
        ' cleared.
        DrawLines()
    End Sub

    ''' <summary>
    ''' Plots on the side view, through bf, each grid row whose Plot cell holds a colour, in the colour that
    ''' grdShot_CellChanged fills the cell with, in the current view (CurrentView 0 side profile, else top view).
    ''' </summary>
    Friend Sub DrawLines()
        For i As Integer = 1 To grdShot.Rows.Count - 1
            ' The style's BackColor is the colour the row is flown in; a row is skipped if its
            ' text is "None" or it has no style.
            Dim PlotStyle As C1.Win.C1FlexGrid.CellStyle = grdShot.GetCellStyle(i, 3)
            If grdShot.GetData(i, 3) <> "None" And PlotStyle IsNot Nothing Then
                ' Values are read by column name, so group rows that hold a colour are flown from
                ' whatever values they carry in those columns.
                bf.FlyBall(Convert(Val(grdShot.GetData(i, "BallSpeed")), UnitType.Speed, True), Val(grdShot.GetData(i, "LaunchAngle")), Val(grdShot.GetData(i, "BackSpin")), Val(grdShot.GetData(i, "SideSpin")), Val(grdShot.GetData(i, "SideAngle")), PlotStyle.BackColor, CurrentView)
            End If
        Next
    End Sub

    Private Sub lExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lExportExcel.Click
        Try
            ' Writes to a fixed file beside the executable, replacing any earlier export, and
            ' Help.ShowHelp then opens it with the program the shell associates with the
            ' extension.
            grdShot.SaveExcel(Application.StartupPath & "\shot.xls", "Sheet1", C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells)
            Help.ShowHelp(Me, Application.StartupPath & "\shot.xls")
        Catch ex As Exception
            MsgBox("Error SaveExcel: " & ex.Message)
        End Try

    End Sub

    Private Sub lExportExcel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lExportExcel.MouseLeave
        lExportExcel.BackColor = Color.Transparent
    End Sub

    Private Sub lExportExcel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lExportExcel.MouseMove
        lExportExcel.BackColor = RGB_Color(244, 244, 244, 255)
    End Sub

    Private Sub lUpdateCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lUpdateCompany.Click

        panMenuOptions.Visible = False
        ' The company dialog is shown modally with this form as owner and gets a reference back to
        ' it through SetRef.
        Dim oFrmcomp As New frmCompany

        oFrmcomp.SetRef(Me)

        oFrmcomp.ShowDialog(Me)
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here once
        ' it returns.
        oFrmcomp.Dispose()
    End Sub

    Private Sub lExportTxt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lExportTxt.Click
        Try
            ' Same fixed-path overwrite as the Excel export; failures are reported to the user.
            grdShot.SaveGrid(Application.StartupPath & "\shot.txt", C1.Win.C1FlexGrid.FileFormatEnum.TextTab, C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells)
            Help.ShowHelp(Me, Application.StartupPath & "\shot.txt")
        Catch ex As Exception
            MsgBox("Error SaveTab: " & ex.Message)
        End Try

    End Sub

    Private Sub lExportTxt_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lExportTxt.MouseLeave
        lExportTxt.BackColor = Color.Transparent
    End Sub

    Private Sub lExportTxt_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lExportTxt.MouseMove
        lExportTxt.BackColor = RGB_Color(244, 244, 244, 255)
    End Sub

    Private Sub lUpdateCompany_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lUpdateCompany.MouseLeave
        lUpdateCompany.BackColor = Color.Transparent
    End Sub

    Private Sub lUpdateCompany_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lUpdateCompany.MouseMove
        lUpdateCompany.BackColor = RGB_Color(244, 244, 244, 255)
    End Sub

    Private Sub lUserGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lUserGuide.Click

        panHelp.Visible = False
        ' Dir returns a file name only when the file exists, so a positive length means the guide
        ' is present.
        If Len(Dir(Application.StartupPath & "\Userguide VSeries.pdf")) > 0 Then
            Help.ShowHelp(Me, Application.StartupPath & "\Userguide VSeries.pdf")

        Else
            MsgBox("Help File Missing.")
        End If
    End Sub

    Private Sub lUserGuide_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lUserGuide.MouseLeave
        lUserGuide.BackColor = Color.Transparent
    End Sub

    Private Sub lUserGuide_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lUserGuide.MouseMove
        lUserGuide.BackColor = RGB_Color(244, 244, 244, 255)
    End Sub

    Private Sub butOKFirmMsg_button_Click() Handles butOKFirmMsg.button_Click
        ' Closing the warning restarts polling; because panFirmWarningMsg is now hidden, the next
        ' tick runs its full check again.
        panFirmWarningMsg.Visible = False
        TmrVectorConnected.Enabled = True

    End Sub

    Private Sub butOKFirmMsg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOKFirmMsg.Load

    End Sub

    Private Sub butOkCalibrateWarning_button_Click() Handles butOkCalibrateWarning.button_Click
        panCalibrationWarning.Visible = False
        ' The "don't show" choice is saved as "1" or "0" under the Calibrate section, key Msg, of
        ' VectorProINI.
        If chkCalibrationDONTShow.Checked Then
            INI.WriteIniKeyValue(VectorProINI, "Calibrate", "Msg", "1")
        Else
            INI.WriteIniKeyValue(VectorProINI, "Calibrate", "Msg", "0")
        End If
    End Sub

    Private Sub butOkCalibrateWarning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOkCalibrateWarning.Load
    End Sub

#End Region

#Region "Integration Development Code"

#End Region

    ''' <summary>
    ''' The colour chosen on the colour panel (a name of ColorsList, or "None"), which butColorOk writes into the
    ''' Plot cell of the row the panel was opened for (MouseRow).
    ''' </summary>
    Dim PlotColor As String = "None"

    Private Sub grdShot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdShot.Click
        ' Clicks are passed on by row index to grdShotClick.
        grdShotClick(grdShot.Row)
    End Sub

    ''' <summary>
    ''' A press on the Plot cell (column 3) of a shot row opens the colour panel for that row.
    ''' </summary>
    Private Sub grdShot_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdShot.MouseDown
        ' Row 0 is the header, and rows whose Shot cell is not a positive number, such as group
        ' rows, get no colour panel.
        If e.Button = MouseButtons.Left And grdShot.MouseCol = 3 And grdShot.MouseRow > 0 Then
            If Val(grdShot.GetData(grdShot.MouseRow, "Shot")) > 0 Then
                ' Saved here because butColorOk_button_Click writes the chosen colour to this row
                ' later, after the grid's current mouse row has moved.
                MouseRow = grdShot.MouseRow
                panColor.Visible = True
                panColor.BringToFront()
            End If
        End If
    End Sub

    Private Sub radColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNone.CheckedChanged, radBlue.CheckedChanged, radDarkGreen.CheckedChanged, radRed.CheckedChanged, radPurple.CheckedChanged, radOrange.CheckedChanged, radYellow.CheckedChanged, radLightGreen.CheckedChanged, radTeal.CheckedChanged, radGold.CheckedChanged, radPink.CheckedChanged, radFuchsia.CheckedChanged, radBrown.CheckedChanged, radGrey.CheckedChanged
        ' Unchecking a button also raises CheckedChanged, so only the newly checked button sets
        ' PlotColor.
        If sender.Checked Then
            ' The names grdShot_CellChanged knows: radBlue gives "Blue", radNone "None".
            Select Case sender.Name
                Case "radDarkGreen"
                    PlotColor = "DGreen"
                Case "radLightGreen"
                    PlotColor = "LGreen"
                Case Else
                    PlotColor = Mid(sender.Name, 4)
            End Select
        End If
    End Sub

    Private Sub butColorOk_button_Click() Handles butColorOk.button_Click
        ' Setting the cell colours it (grdShot_CellChanged); the plots are drawn again with it.
        grdShot.SetData(MouseRow, 3, PlotColor)
        panColor.Visible = False
        ' All tracers are cleared and every coloured row is flown again, so choosing None removes
        ' this row's trace.
        SideView.Clear_Tracers()
        Application.DoEvents()
        DrawLines()
    End Sub

    ''' <summary>
    ''' Delete Shot (the grid's menu): the selected shot leaves the grid, the session's memory (sShotData), the plot
    ''' and the database; the averages and the plots are worked out again.
    ''' </summary>
    Private Sub DelShot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelShot.Click
        Dim sel As Integer = grdShot.Row
        ' Nothing happens unless the selection is a shot row inside the grid.
        If sel < 1 Or sel >= grdShot.Rows.Count Then Exit Sub
        If Val(grdShot.GetData(sel, "Shot")) <= 0 Then Exit Sub
        ' The shot's place in sShotData, counted as grdNavigate counts it: the shot rows down to the selected one.
        Dim ShotNbr As Integer = 0
        ' Example: with rows 1 group, 2 shot, 3 shot, 4 group, 5 shot, selecting row 5 gives
        ' ShotNbr 3.
        For i As Integer = 1 To sel
            If Val(grdShot.GetData(i, "Shot")) > 0 Then ShotNbr += 1
        Next

        Dim dbConnect As New Jet.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & CurrDatabase & "; Persist Security Info=False; Password=" & DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & DBPassword)
        ' The OleDb parameter is positional, filling the single ? with the record's recID; this
        ' runs before the array shift below overwrites that entry.
        Dim DBcmd As New Jet.OleDb.OleDbCommand("DELETE FROM tShotData WHERE ID = ?", dbConnect)
        DBcmd.Parameters.AddWithValue("@ID", sShotData(ShotNbr).recID)
        DBcmd.Connection.Open()
        DBcmd.ExecuteNonQuery()
        dbConnect.Close()

        bf.Shot_Delete(ShotNbr)
        ' Later shots move down one place; with five shots and the third deleted, entries 4 and 5
        ' become 3 and 4, and the array shrinks to an upper bound of 4.
        For i As Integer = ShotNbr To CurrentShotNbr - 1
            sShotData(i) = sShotData(i + 1)
        Next
        CurrentShotNbr = CurrentShotNbr - 1
        ReDim Preserve sShotData(CurrentShotNbr)
        MaxShots = CurrentShotNbr
        lShotMaxCnt.Text = CurrentShotNbr
        lShotCnt.Text = CurrentShotNbr

        ' The group rows are worked out again as AddRow works them out.
        grdShot.RemoveItem(sel)
        ' Columns 4 to 19 are averaged, with rows grouped on column 1, and the two Std columns get
        ' standard deviations.
        For i As Integer = 4 To 19
            grdShot.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Average, 0, 1, 1, i, "{0}")
        Next
        grdShot.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Std, 0, 1, 1, grdShot.Cols("CarryStd").Index, "{0}")
        grdShot.Subtotal(C1.Win.C1FlexGrid.AggregateEnum.Std, 0, 1, 1, grdShot.Cols("OffLineStd").Index, "{0}")
        ' CalcAvg runs only while shots remain.
        If CurrentShotNbr > 0 Then
            CalcAvg()
        End If
        SideView.Clear_Tracers()
        Application.DoEvents()
        DrawLines()
    End Sub

End Class
