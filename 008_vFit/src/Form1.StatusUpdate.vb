' Reacts to status events raised by the vd object and updates the form to match: it sets the
' status label for tee-off and terminated shots, restores the locked controls once calibration
' ends, and on a completed analysis spreads the shot's results across the dials, labels, the
' sShotData array, insertShotData, the shot grid, the ball image, the analysis panel and the
' impact drawing. CurrentShotNbr ties these events together. Tee-off raises it and termination
' lowers it, so a completed analysis writes to the slot opened by the tee-off before it. ScoreType
' is refreshed from the INI file by chkScoreType before each score is formatted.
Imports System
Imports System.IO.Ports
Imports System.Threading

Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Text

Imports VectorData

Imports C1.Win.C1FlexGrid.Util

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TwoClick decides whether the shot counters and the grid shot number are updated. It is also
    ''' passed on to insertShotData and AddRow.
    ''' </summary>
    Private Sub vd_StatusUpdate(ByVal msg As Double, ByVal TwoClick As Boolean) Handles vd.StatusUpdate
        Dim ShotScore As String = ""
        Dim FileName As String = ""
        ' While the device is connected, events are handled only when FirmWareFlag is True and
        ' otherwise ignored. When it is not connected, every event is handled.
        If vd.Connected = True Then
            If FirmWareFlag = True Then
            Else
                Exit Sub
            End If
        End If
        Dim ShotNbr As Integer
        Dim maxROW As Integer
        Dim itemFound As Integer
        With vd
            Select Case msg
                Case vData.vpStatus.VP_OPS_TEE_OFF
                    lStatus.ForeColor = Color.Gainsboro

                    lStatus.Text = "TEE OFF"
                    ' Opens the index that the next ANALYSIS_COMPLETE will use in sShotData.
                    CurrentShotNbr = CurrentShotNbr + 1

                Case vData.vpStatus.VP_OPS_ANALYSIS_TERMINATED
                    lStatus.ForeColor = Color.Red
                    lStatus.Text = "ANALYSIS TERMINATED"
                    ' Undoes the tee-off increment, so an aborted shot leaves no gap in the shot
                    ' numbering.
                    CurrentShotNbr = CurrentShotNbr - 1
                    If IsNothing(picBall.Image) = False Then
                        picBall.Image = Nothing
                    End If
                    ' Clears the old image first, then loads vpComp.bmp from the process folder.
                    picBall.Image = GetPicImage(vpProcessPath & "\" & "vpComp.bmp")

                Case vData.vpStatus.VP_CALIBRATE_ERROR
                    lCalibrationComplete.Text = "Calibration Failed"
                    ' DoEvents lets the label repaint before Sleep blocks the UI thread for one
                    ' second. Without it the result text might never be shown before the panel is
                    ' hidden.
                    Application.DoEvents()
                    Thread.Sleep(1000)
                    ' The failure and success branches run the same restore steps: hide the
                    ' calibration panel, end zoom and re-enable the panels, menus and Analyze
                    ' button.
                    lCalibrationComplete.Visible = False
                    panCalibration.Visible = False
                    ZoomFlag = False
                    panAnalysis.Enabled = True
                    panClubImpact.Enabled = True
                    panProfile.Enabled = True
                    lReports.Enabled = True
                    lOptions.Enabled = True
                    lHelp.Enabled = True
                    butAnalyze.Enabled = True
                Case vData.vpStatus.VP_CALIBRATE_SUCCESS
                    lCalibrationComplete.Text = "Calibration Successful"
                    Application.DoEvents()
                    Thread.Sleep(1000)
                    lCalibrationComplete.Visible = False
                    panCalibration.Visible = False
                    ZoomFlag = False
                    panAnalysis.Enabled = True
                    panClubImpact.Enabled = True
                    panProfile.Enabled = True
                    lReports.Enabled = True
                    lOptions.Enabled = True
                    lHelp.Enabled = True
                    butAnalyze.Enabled = True

                Case vData.vpStatus.VP_OPS_ANALYSIS_COMPLETE
                    ' Resets ShotAnalyzed and clears the dials before the new values are written,
                    ' so no value from the previous shot stays on screen.
                    ShotAnalyzed = False
                    Call ClearDials()
                    lStatus.ForeColor = Color.Gainsboro
                    lStatus.Text = "ANALYSIS COMPLETE"
                    .GetClubInformation(0)
                    ' Grows the array so the upper bound equals the current shot number, keeping
                    ' earlier shots. This must run before the writes to sShotData(CurrentShotNbr)
                    ' below.
                    ReDim Preserve sShotData(CurrentShotNbr) '# of shots

                    DialBackSpin.DialValue = .BallBackSpin
                    DialLaunchAngle.DialValue = Format(Val(.BallVerticalAngle), "0.0") & My.Resources.PracticeRange.Degree
                    DialSideAngle.DialValue = Format(Math.Abs(Val(.BallSideAngle)), "0.0") & My.Resources.PracticeRange.Degree
                    ' The displayed side angle is an absolute value, while Dial_SideAngleValue
                    ' keeps the sign. The sShotData entry below copies this signed value, so this
                    ' write must come first.
                    DialSideAngle.Dial_SideAngleValue = Val(.BallSideAngle)

                    DialSideSpin.DialValue = Math.Abs(Val(.BallSideSpin))
                    ' Same split as the side angle: the magnitude is shown and the signed spin is
                    ' kept for sShotData.sideSpin.
                    DialSideSpin.Dial_SpinValue = Val(.BallSideSpin)

                    DialBallSpeed.DialValue = CInt(Convert(Val(.BallSpeedFPS), UnitType.Speed, False))
                    ' IIf evaluates both branches, so Convert runs even when the speed is "NaN".
                    ' Only the choice of result depends on the test.
                    DialClubSpeed.DialValue = CInt(IIf(.ClubSpeedMPH = "NaN", 0, Convert(Val(.ClubSpeedFPS), UnitType.Speed, False)))
                    DialDescAngle.DialValue = Format(Math.Abs(Val(.BallDescendingAngle)), "0.0") & My.Resources.PracticeRange.Degree

                    lCarry.Text = CInt(Convert(.FlightCarryDRft, UnitType.Distance, False))

                    ' The sign of the carry offline is read by handedness. For a right-handed
                    ' player a positive value is right. For example, a raw +12.4 whose converted
                    ' size rounds to 12 shows "12R", and a left-handed player sees "12L".
                    If Hand = "Right-handed" Then
                        lOffline.Text = CInt(Math.Abs(Convert(Val(.FlightCarryOLft), UnitType.Distance, False))) _
                            & IIf(Val(.FlightCarryOLft) > 0, "R", "L")
                    Else
                        lOffline.Text = CInt(Math.Abs(Convert(Val(.FlightCarryOLft), UnitType.Distance, False))) _
                            & IIf(Val(.FlightCarryOLft) > 0, "L", "R")
                    End If
                    ' Val stops at the side letter, so "0R" or "0L" reads as 0. The label is then
                    ' reset to a bare "0" so a shot on the line shows no side.
                    If Val(lOffline.Text) = 0 Then
                        lOffline.Text = 0
                    End If
                    lTotalDist.Text = CInt(Convert(.FlightTotalDRft, UnitType.Distance, False))
                    lDescAngle.Text = Format(Math.Abs(Val(.BallDescendingAngle)), "0.0")
                    chkScoreType()
                    ' LE shows the score as a whole number and PTI shows AnalysisPTI as given.
                    ' Non-numeric values or "None" leave a blank. A ScoreType that matches no case
                    ' also leaves ShotScore at its initial "".
                    Select Case ScoreType
                        Case "LE"
                            If IsNumeric(.Score) = True Then
                                ShotScore = CInt(Val(.Score))
                            Else
                                ShotScore = ""
                            End If
                        Case "PTI"
                            If IsNumeric(.AnalysisPTI) = True Then
                                ShotScore = .AnalysisPTI
                            Else
                                ShotScore = ""
                            End If
                        Case "None"
                            ShotScore = ""
                    End Select
                    lScore.Text = ShotScore
                    lScoreAnal.Text = ShotScore

                    ' Only a normal capture moves the shot counters. A TwoClick update leaves
                    ' MaxShots and the labels as they were.
                    If TwoClick = False Then
                        MaxShots = CurrentShotNbr
                        lShotMaxCnt.Text = CurrentShotNbr
                        lShotCnt.Text = CurrentShotNbr
                    End If
                    ' FileName is still its initial "" here. CInt(Val(.Score)) stores a
                    ' non-numeric score as 0, because Val returns 0 for such text.
                    Me.insertShotData(uNameID, CurrSessionName, llItem.Text, CurrentShotNbr,
                     "None", .ClubSpeedFPS, Val(.BallSpeedFPS), Val(.BallVerticalAngle),
                     .BallBackSpin, .BallTotalSpin, .BallSideSpin, Val(.FlightCarryDRft), .BallSideAngle,
                     Val(.FlightCarryOLft), .FlightFlightTime, .FlightMaxHeight, "feet", CInt(Val(.Score)),
                      FileName, lActivity.Text, 1, .ClubAngleOfAttack, .ClubPathAngle, .ClubFaceAngle, Val(.FlightTotalDRft),
                      Val(.FlightTotalOLft), "", "", Val(.ClubEffectiveLoft), Val(.FlightRollft), Val(.BallDescendingAngle), _
                      TwoClick)

                    sShotData(CurrentShotNbr).backSpin = .BallBackSpin
                    sShotData(CurrentShotNbr).ballspeed = Val(.BallSpeedFPS)
                    sShotData(CurrentShotNbr).carryDist = .FlightCarryDRft
                    sShotData(CurrentShotNbr).carryOffline = .FlightCarryOLft
                    sShotData(CurrentShotNbr).clubspeed = Val(.ClubSpeedFPS)
                    sShotData(CurrentShotNbr).clubspeed_Calculated = True
                    sShotData(CurrentShotNbr).effectiveLaunchAngle = .ClubEffectiveLoft
                    sShotData(CurrentShotNbr).launchAngle = .BallVerticalAngle
                    sShotData(CurrentShotNbr).descendingAngle = Val(.BallDescendingAngle)
                    sShotData(CurrentShotNbr).recID = CurrRecId
                    sShotData(CurrentShotNbr).score = .Score
                    sShotData(CurrentShotNbr).sideAngle = DialSideAngle.Dial_SideAngleValue
                    sShotData(CurrentShotNbr).sideSpin = DialSideSpin.Dial_SpinValue
                    sShotData(CurrentShotNbr).roll = Val(.FlightRollft)

                    sShotData(CurrentShotNbr).TotalDist = .FlightTotalDRft
                    sShotData(CurrentShotNbr).TotalOffLine = .FlightTotalOLft

                    ' The path uses the student's folder when uNameID is not -1, and the TestShots
                    ' folder otherwise.
                    sShotData(CurrentShotNbr).videoFile = IIf(uNameID <> -1, Application.StartupPath &
                    "\StudentFiles\StudentFiles" & uNameID & "\" & FileName, Application.StartupPath _
                    & "\StudentFiles\TestShots\" & FileName)
                    ' Mid up to InStr of "." keeps the name through its dot, then "bmp" is
                    ' appended. For "shot5.avi" this gives "shot5.bmp".
                    sShotData(CurrentShotNbr).BallFile = IIf(uNameID <> -1, Application.StartupPath &
                    "\StudentFiles\StudentFiles" & uNameID & "\" & Mid(FileName, 1, InStr(FileName, ".")) &
                    "bmp", Application.StartupPath & "\StudentFiles\TestShots\" & Mid(FileName, 1, InStr(FileName, ".")) &
                        "bmp")

                    sShotData(CurrentShotNbr).clubPath = .ClubPathAngle
                    sShotData(CurrentShotNbr).clubAttack = .ClubAngleOfAttack
                    sShotData(CurrentShotNbr).clubFaceAngle = .ClubFaceAngle
                    sShotData(CurrentShotNbr).TotalSpin = .BallTotalSpin
                    sShotData(CurrentShotNbr).offline = .FlightTotalOLft
                    sShotData(CurrentShotNbr).maxHeight = .FlightMaxHeight
                    sShotData(CurrentShotNbr).Item = "Club1"

                    sShotData(CurrentShotNbr).DateCreated = Now

                    ' Runs only after every field of the current sShotData entry has been set.
                    CalcAvg()

                    If TwoClick = False Then
                        ' Starts at row 1 because row 0 holds the column titles.
                        maxROW = grdShot.Rows.Count - 1 'Sub 1 because first row is Column Titles in Grid.

                        ' The last row whose Item0 matches the current item wins, and the new
                        ' number is that row's column 2 plus one. For example, matching rows
                        ' numbered 1 and 2 give ShotNbr 3.
                        For x = 1 To maxROW
                            If CStr(grdShot.GetData(x, "Item0")) = llItem.Text Then
                                ShotNbr = grdShot.GetData(x, 2) + 1
                                itemFound = x
                            End If
                        Next

                        ' ShotNbr is a fresh local set to 0 on each call, so an item not in the
                        ' grid, or a grid holding only the title row, starts at 1. When TwoClick
                        ' is True this block is skipped and AddRow receives 0.
                        If ShotNbr = 0 Then ShotNbr = 1
                        If maxROW = 0 Then ShotNbr = 1
                        If itemFound = 0 Then itemFound = maxROW
                        sShotData(CurrentShotNbr).shotNbr = ShotNbr
                    End If

                    AddRow(llItem.Text, ShotNbr, Val(.Score), Convert(Val(.BallSpeedFPS), _
                      UnitType.Speed, False), Val(.BallVerticalAngle), CInt(Val(.BallTotalSpin)), CInt(Val(.BallBackSpin)), CInt(Val(.BallSideSpin)), Val(.BallSideAngle), Convert(Val(.ClubSpeedFPS), UnitType.Speed, False), _
                      Convert(Val(.FlightCarryDRft), UnitType.Distance, False), Convert(Val(.FlightCarryOLft), UnitType.Distance, False),
                        Val(.FlightFlightTime), Convert(Val(.FlightTotalDRft), UnitType.Distance, False), Format(Convert(Val(.FlightMaxHeight), UnitType.Distance, False), "0.0"), .DateTime, Val(.ClubAngleOfAttack), Val(.ClubFaceAngle), Val(.ClubPathAngle), Convert(Val(.FlightTotalOLft), UnitType.Distance, False), Convert(Val(.FlightRollft), UnitType.Distance, False), .BallDescendingAngle, TwoClick, 0)

                    CopyVpProcessFiles(FileName)
                    ' Replaces the image with the overlay version after CopyVpProcessFiles has
                    ' run.
                    picBall.Image = GetPicImage(vpProcessPath & "\" & "vpCompOverlay.bmp")

                    ' Scales the width by height/480 times the image width. A 240-pixel-high box
                    ' showing a 640-pixel-wide image becomes 320 wide.
                    picBall.Width = (picBall.Height / 480) * picBall.Image.PhysicalDimension.Width
                    SideView.Refresh()
                    DrawLines()

                    txtBackSpin.Text = .BallBackSpin
                    txtBallSpeed.Text = Format(Convert(Val(.BallSpeedFPS), UnitType.Speed, False), "0.0")
                    txtLaunchAngle.Text = .BallVerticalAngle
                    txtSideAngle.Text = .BallSideAngle
                    txtSideSpin.Text = .BallSideSpin

                    lCarryAnal.Text = lCarry.Text
                    ' Same handedness rule and zero reset as the main offline label, repeated for
                    ' the analysis panel.
                    If Hand = "Right-handed" Then
                        lOfflineAnal.Text = CInt(Math.Abs(Convert(Val(.FlightCarryOLft), UnitType.Distance, False))) _
                            & IIf(Val(.FlightCarryOLft) > 0, "R", "L")
                    Else
                        lOfflineAnal.Text = CInt(Math.Abs(Convert(Val(.FlightCarryOLft), UnitType.Distance, False))) _
                              & IIf(Val(.FlightCarryOLft) > 0, "L", "R")

                    End If
                    If Val(lOfflineAnal.Text) = 0 Then
                        lOfflineAnal.Text = 0
                    End If
                    lTotalAnal.Text = lTotalDist.Text

                    ' DoAnalysis reads its inputs back from the text boxes just filled. The ball
                    ' speed box holds the value converted with the flag False and formatted to one
                    ' decimal. It is passed through Convert again with the flag True.
                    Analysis.DoAnalysis(Convert(Val(txtBallSpeed.Text), UnitType.Speed, True), Val(txtLaunchAngle.Text), Val(txtBackSpin.Text), Val(txtSideSpin.Text), Val(txtSideAngle.Text))

                    ' The Impact1 properties are all set before DrawLines, so the drawing uses
                    ' this shot's club and ball angles.
                    Impact1.AttackAngle = .ClubAngleOfAttack
                    Impact1.BallPath = .BallSideAngle
                    Impact1.ClubFaceAngle = .ClubFaceAngle
                    Impact1.ClubPath = .ClubPathAngle
                    Impact1.Effective_LaunchAngle = .ClubEffectiveLoft
                    Impact1.LaunchAngle = .BallVerticalAngle
                    Impact1.DrawLines()

            End Select
        End With
    End Sub

    Private Sub chkScoreType()
        ' Reads PerformanceIndex on every call, so an INI change takes effect on the next shot. A
        ' value other than LE, PTI or None leaves ScoreType unchanged.
        Select Case INI.GetIniKeyValue(VectorProINI, "Setup", "PerformanceIndex", "")
            Case "LE"
                ScoreType = "LE"
            Case "PTI"
                ScoreType = "PTI"
            Case "None"
                ScoreType = "None"
        End Select
    End Sub

End Class
