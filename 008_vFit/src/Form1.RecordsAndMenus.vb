' Stores golf shot records in a Jet database and keeps the form's shot grid, dials and menu labels
' in step with them. insertShotData either inserts a new tShotData row or updates an existing one.
' It then derives the shot's video, ball-image and annotation file names from a date and the row
' ID, and hands them back through ByRef parameters. ResetDisplay clears the grid, panels and, when
' asked, the in-memory shot array sShotData. reloadGrid rebuilds the grid from that array by
' calling AddRow once per shot, using loadingDataFlag so group subtotals are computed only for the
' last rows. The remaining handlers open dialogs, raise panels, tint menu labels on hover and let
' the borderless window be dragged.
Option Explicit On

Imports System.Runtime.InteropServices
Imports Jet.OleDb

Imports vBFM_Dial
Imports System.IO
Imports System
Imports System.Drawing
Imports System.Runtime
Imports C1.Win.C1FlexGrid
Imports System.Timers.Timer


Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' With UpdateFlag False, inserts a row, reads back its new ID into CurrRecId, then writes the
    ''' derived file names into that row in a second statement. With UpdateFlag True, it treats
    ''' ShotNbr as an index into sShotData and rewrites twelve measured columns of that shot's
    ''' recID, rebuilding the names without storing them. Every exception is caught and only shown
    ''' in a message box, so a caller cannot tell failure from success except by whether the ByRef
    ''' names changed.
    ''' </summary>
    Private Sub insertShotData(ByVal UserFK As Integer, ByVal SessionName As String,
                               ByVal ClubName As String, ByVal ShotNbr As String,
                               ByVal PlotColor As String, ByVal ClubSpeed As String,
                               ByVal BallSpeed As String, ByVal LaunchAngle As String, ByVal BackSpin As String, ByVal TotalSpin As String, ByVal SideSpin As String, ByVal DownRange As String, ByVal SideAngle As String, ByVal OffLine As String, ByVal FlightTime As String, ByVal MaxHeight As String, ByVal Units As String, ByVal Score As String, ByRef VideoFileName As String, ByVal LessonDesc As String, ByVal SessionType As Session, ByVal ClubAttack As String, ByVal ClubPath As String, ByVal ClubFace As String, ByVal TotalDistance As String, ByVal TotalOffLine As String, ByRef AnnotationVideoName As String, ByRef AnnotationFlagName As String, ByVal EffectiveLaunch As String, ByVal Roll As String, ByVal DescendingAngle As String, Optional ByVal UpdateFlag As Boolean = False)

        'insert shot data into database

        Try

            Dim BallFile As String
            Dim HistoryFile As String
            Dim strConnection As String
            Dim dbConnect As OleDbConnection

            Dim sqlInsert As String
            Dim DBcmd As OleDbCommand

            ' A blank or whitespace-only session name becomes the current date in MM/dd/yyyy form
            ' followed by " Practice Shots", so every inserted row carries a session name.
            If Len(Trim(SessionName)) = 0 Then
                SessionName = Format(Now(), "MM/dd/yyyy") & " Practice Shots"
            End If


            ' StartupPath has no trailing separator and is joined directly to CurrDatabase, so
            ' CurrDatabase must begin with a backslash for the path to resolve; the workgroup file
            ' System.mdw is expected beside the executable.
            strConnection = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & CurrDatabase & "; Persist Security Info=False; Password=" & DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & DBPassword

            dbConnect = New OleDbConnection(strConnection)

            If UpdateFlag = False Then

                ' OLE DB binds ? markers by position, not by name, so the AddWithValue calls below
                ' must stay in exactly the order of this column list; the "@" names are labels
                ' only.
                sqlInsert = "INSERT INTO tShotData (fk_tCustomer, SessionName, Driver, " & _
                            "Shot_Nbr, Plot, Ball_Speed, Launch, Back_Spin, Total_Spin, " & _
                            "Side_Spin, Side_Angle, Club_Speed, Down_Range, Off_Line, FlightTime, MaxHeight, Units, " & _
                            "LaunchEfficiency, LessonType, SessionType, Activity, Item, ClubAttack, " & _
                            "ClubPath, ClubFace, Total_Distance, Total_OffLine, EffectiveLaunch, Roll, DescendingAngle) values (" & _
                            "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

                DBcmd = New OleDbCommand(sqlInsert, dbConnect)

                With DBcmd.Parameters
                    .AddWithValue("@fk_tCustomer", UserFK)
                    .AddWithValue("@SessionName", Trim(SessionName))
                    .AddWithValue("@Driver", Trim(ClubName))
                    .AddWithValue("@Shot_Nbr", Trim(ShotNbr))
                    ' If(x, "") turns a Nothing argument into an empty string, so that column
                    ' receives empty text rather than a missing parameter value.
                    .AddWithValue("@Plot", If(PlotColor, ""))
                    .AddWithValue("@Ball_Speed", Trim(BallSpeed))
                    .AddWithValue("@Launch", If(LaunchAngle, ""))
                    .AddWithValue("@Back_Spin", If(BackSpin, ""))
                    .AddWithValue("@Total_Spin", If(TotalSpin, ""))
                    .AddWithValue("@Side_Spin", If(SideSpin, ""))
                    .AddWithValue("@Side_Angle", If(SideAngle, ""))
                    .AddWithValue("@Club_Speed", If(ClubSpeed, ""))
                    .AddWithValue("@Down_Range", If(DownRange, ""))
                    .AddWithValue("@Off_Line", If(OffLine, ""))
                    .AddWithValue("@FlightTime", If(FlightTime, ""))
                    .AddWithValue("@MaxHeight", If(MaxHeight, ""))
                    .AddWithValue("@Units", If(Units, ""))
                    .AddWithValue("@LaunchEfficiency", If(Score, ""))
                    .AddWithValue("@LessonType", If(LessonDesc, ""))
                    ' The Session enum is stored as its underlying integer.
                    .AddWithValue("@SessionType", CInt(SessionType))
                    ' Activity and Item are read from the labels at save time, not passed in, so
                    ' after a ResetDisplay they hold the "Select ..." prompts until the user picks
                    ' values.
                    .AddWithValue("@Activity", Trim(lActivity.Text))
                    .AddWithValue("@Item", Trim(llItem.Text))
                    .AddWithValue("@ClubAttack", Trim(ClubAttack))
                    .AddWithValue("@ClubPath", Trim(ClubPath))
                    .AddWithValue("@ClubFace", Trim(ClubFace))
                    .AddWithValue("@Total_Distance", Trim(TotalDistance))
                    .AddWithValue("@Total_OffLine", Trim(TotalOffLine))
                    .AddWithValue("@EffectiveLaunch", Trim(EffectiveLaunch))
                    .AddWithValue("@Roll", Trim(Roll))
                    .AddWithValue("@DescendingAngle", Trim(DescendingAngle))
                End With

                ' Opening through DBcmd.Connection opens dbConnect itself, which the identity
                ' query below reuses.
                DBcmd.Connection.Open()
                DBcmd.ExecuteNonQuery()

                ' @@IDENTITY reports the last identity generated on this connection, so it must
                ' run on the same still-open connection straight after the insert and before the
                ' Close.
                DBcmd = New OleDbCommand("SELECT @@IDENTITY", dbConnect)

                Dim ID As Integer = CInt(DBcmd.ExecuteScalar())

                dbConnect.Close()

                CurrRecId = ID

                ' The ID's digits are appended to the date pattern and pass through Format as
                ' literal characters. For ID 57 the result is the six yyMMdd digits of today, an
                ' underscore, then 57, with ".avi" appended.
                HistoryFile = Trim(Format(Now(), "yyMMdd_" & ID)) & ".avi"
                BallFile = Trim(Format(Now(), "yyMMdd_" & ID)) & ".bmp"

                VideoFileName = HistoryFile

                ' Annotation names reuse the same stem with V (video) or F (flag) before ".ann".
                AnnotationVideoName = Trim(Format(Now(), "yyMMdd_" & ID)) & "V.ann"
                AnnotationFlagName = Trim(Format(Now(), "yyMMdd_" & ID)) & "F.ann"

                ' A second statement is needed because the names depend on the ID, which only
                ' exists after the insert; the connection closed above is reopened for it.
                sqlInsert = "UPDATE tShotData SET VideoFile = '" & HistoryFile & "', BallFile = '" & BallFile & "', AnnotationVideoFile = '" & AnnotationVideoName & "', AnnotationFlagFile = '" & AnnotationFlagName & "' where ID = " & ID & ";"
                DBcmd = New OleDbCommand(sqlInsert, dbConnect)
                DBcmd.Connection.Open()
                DBcmd.ExecuteNonQuery()

                dbConnect.Close()
            Else

                ' The WHERE clause takes recID from sShotData at index Val(ShotNbr), so ShotNbr
                ' must be a number within the array's bounds. The twelve parameters below must
                ' follow the SET list's order.
                sqlInsert = "Update tShotData Set Back_Spin = ?, Side_Spin = ?, Down_Range = ?, Off_Line = ?, FlightTime = ?, MaxHeight = ?, LaunchEfficiency = ?, ClubAttack = ?, Total_Distance = ?, Total_OffLine = ?, Roll = ?, DescendingAngle = ? where ID = " & sShotData(CInt(Val(ShotNbr))).recID & ";"
                Dim UpDBcmd As OleDbCommand
                UpDBcmd = New OleDbCommand(sqlInsert, dbConnect)
                With UpDBcmd.Parameters
                    .AddWithValue("@Back_Spin", If(BackSpin, ""))
                    .AddWithValue("@Side_Spin", If(SideSpin, ""))
                    .AddWithValue("@Down_Range", If(DownRange, ""))
                    .AddWithValue("@Off_Line", If(OffLine, ""))
                    .AddWithValue("@FlightTime", If(FlightTime, ""))
                    .AddWithValue("@MaxHeight", If(MaxHeight, ""))
                    .AddWithValue("@LaunchEfficiency", If(Score, ""))
                    .AddWithValue("@ClubAttack", If(ClubAttack, ""))
                    .AddWithValue("@Total_Distance", If(TotalDistance, ""))
                    .AddWithValue("@Total_OffLine", If(TotalOffLine, ""))
                    .AddWithValue("@Roll", If(Roll, ""))
                    .AddWithValue("@DescendingAngle", If(DescendingAngle, ""))
                End With
                UpDBcmd.Connection.Open()
                UpDBcmd.ExecuteNonQuery()

                dbConnect.Close()

                ' This branch does not write file names back to the row. The out names are rebuilt
                ' from the day the shot was recorded (today for a shot with no date) and the stored
                ' recID, so they match the names written at insert.
                Dim ShotDate As Date = IIf(sShotData(CInt(Val(ShotNbr))).DateCreated = "", Now(), sShotData(CInt(Val(ShotNbr))).DateCreated)
                HistoryFile = Trim(Format(ShotDate, "yyMMdd_" & sShotData(CInt(Val(ShotNbr))).recID)) & ".avi"
                BallFile = Trim(Format(ShotDate, "yyMMdd_" & sShotData(CInt(Val(ShotNbr))).recID)) & ".bmp"

                VideoFileName = HistoryFile

                AnnotationVideoName = Trim(Format(ShotDate, "yyMMdd_" & sShotData(CInt(Val(ShotNbr))).recID)) & "V.ann"
                AnnotationFlagName = Trim(Format(ShotDate, "yyMMdd_" & sShotData(CInt(Val(ShotNbr))).recID)) & "F.ann"


            End If

        Catch ex As Exception
            ' Any error in either branch, such as a failed open, a bad index into sShotData or an
            ' SQL error, ends here with the message and stack trace shown.
            MsgBox("Data Update " & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' resetDisplayFlag is raised for the whole reset and lowered only at the end. The order is
    ''' grids, impact view, ball text, dials, the optional name and activity prompts, side-view
    ''' tracers, and finally the optional shot counter and array.
    ''' </summary>
    Friend Sub ResetDisplay(ByVal IncludingCounter As Boolean, Optional ByVal ResetNameActivity As Boolean = True)

        ShotAnalyzed = False
        resetDisplayFlag = True
        resetGrid()
        Impact1.UseDriverImage = True
        Impact1.Reset()
        Analysis.resetGrid()

        ClearBallAnalysisTxt()
        ClearDials()

        ' These prompt texts are what insertShotData later reads from lActivity and llItem if no
        ' new choice is made.
        If (ResetNameActivity) Then
            llItem.Text = "Select Item ... "
            lActivity.Text = "Select Activity ..."
            lCustName.Text = "Select Student ..."
            CurrSessionName = ""
            uName = ""
        End If

        ' The session name is cleared whether or not ResetNameActivity is set.
        CurrSessionName = ""

        SideView.Clear_Tracers()

        ' IncludingCounter first saves Default_Hand to the Setup/Handed INI key, then drops every
        ' stored shot: sShotData shrinks to the single unused slot 0 and the counters and labels
        ' show "--".
        If (IncludingCounter) Then
            If Not IsNothing(Default_Hand) Then
                INI.WriteIniKeyValue(vpProcessPath & "\" & vpINIFile, "Setup", "Handed", Default_Hand)
            End If
            ReDim sShotData(0)
            CurrentShotNbr = 0
            If Not IsNothing(picBall.Image) Then
                ' Disposing before dropping the reference frees the bitmap's resources at once
                ' instead of waiting for collection.
                picBall.Image.Dispose()
                picBall.Image = Nothing
            End If
            ReDim sShotData(0)
            lShotCnt.Text = "--"
            lShotMaxCnt.Text = "--"
            CurrentShotNbr = 0
        End If

        resetDisplayFlag = False

    End Sub

    ''' <summary>
    ''' Rebuilds grdShot from sShotData entries 1 through CurrentShotNbr, converting speeds and
    ''' distances with Convert and stripping degree signs from angles before passing them to AddRow.
    ''' The local shot number restarts at 1 whenever the Item differs from the previous shot's, e.g.
    ''' items A, A, B give 1, 2, 1. AddRow recomputes the number from the grid's previous row
    ''' anyway.
    ''' </summary>
    Friend Sub reloadGrid()

        loadingDataFlag = True
        Dim i As Integer
        Dim ShotNbr As Integer = 0
        Dim CurrItem As String = ""

        ' Slot 0 is skipped, so sShotData must hold at least CurrentShotNbr + 1 entries.
        For i = 1 To CurrentShotNbr
            If CurrItem <> sShotData(i).Item Then
                ShotNbr = 1
            End If
            ' The flag is cleared when i reaches CurrentShotNbr - 1, or on the first shot when
            ' there is only one. Rows added from then on recompute subtotals.
            If (i = CurrentShotNbr - 1) Or (CurrentShotNbr = 1) Then
                loadingDataFlag = False
            End If

            ' Example with 5 shots: rows 1 to 3 are added while loadingDataFlag is True and skip
            ' subtotals; the flag drops at i = 4, so rows 4 and 5 recompute them.
            AddRow(sShotData(i).Item, ShotNbr, Val(sShotData(i).score), Convert(Val(sShotData(i).ballspeed), UnitType.Speed, False), Val(StripDegree(sShotData(i).launchAngle)),
                   Val(sShotData(i).TotalSpin), Val(sShotData(i).backSpin), Val(sShotData(i).sideSpin),
                   Val(sShotData(i).sideAngle), Convert(Val(sShotData(i).clubspeed), UnitType.Speed, False),
                   Convert(Val(sShotData(i).carryDist), UnitType.Distance, False),
                   Convert(Val(sShotData(i).carryOffline), UnitType.Distance, False), Val(sShotData(i).flightTime),
                   Convert(Val(sShotData(i).TotalDist), UnitType.Distance, False),
                   Format(Convert(sShotData(i).maxHeight, UnitType.Distance, False), "0.0"),
                   sShotData(i).DateCreated, Val(StripDegree(sShotData(i).clubAttack)), Val(StripDegree(sShotData(i).clubFaceAngle)), Val(StripDegree(sShotData(i).clubPath)), Format(Convert(sShotData(i).TotalOffLine, UnitType.Distance, False), "0.0"), Format(Convert(sShotData(i).roll, UnitType.Distance, False), "0.0"), sShotData(i).descendingAngle)

            ShotNbr += 1
        Next
        ' The flag is cleared even when there are no shots, but CalcAvg runs only when at least
        ' one shot was loaded.
        loadingDataFlag = False
        If (CurrentShotNbr > 0) Then
            CalcAvg()
        End If

    End Sub

    ''' <summary>
    ''' Row 0 is the header; row 1 is removed repeatedly until only the header is left. The Exit For
    ''' ends the loop at that point, since the loop bound is the starting row count.
    ''' </summary>
    Friend Sub resetGrid()

        If grdShot.Rows.Count > 1 Then
            For p As Integer = 1 To grdShot.Rows.Count
                If grdShot.Rows.Count = 1 Then Exit For
                grdShot.RemoveItem(1)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Appends a row, or with UpdateFlag rewrites an existing one, then, unless loadingDataFlag is
    ''' set, recomputes per-Item subtotals and copies the row's ball values into the display. On
    ''' Error Resume Next makes any failing grid call, for example an unknown column name, silently
    ''' skip to the next statement.
    ''' </summary>
    Sub AddRow(ByVal Item As String, ByVal ShotNbr As Integer, ByVal ShotScore As Double, ByVal BallSpeed As Double, ByVal LaunchAngle As Double, ByVal TotalSpin As Integer, ByVal BackSpin As Integer, ByVal SideSpin As Integer, ByVal SideAngle As Double, ByVal ClubSpeed As Double, ByVal Carry As Double, ByVal Offline As Double, ByVal FlightTime As Double, ByVal DR As Double, ByVal MaxHeight As String, ByVal datetime As String, ByVal AngleOfAttack As Double, ByVal FaceAngle As Double, ByVal ClubPath As Double, ByVal TotalOffLine As Double, ByVal Roll As Double, ByVal Descending_Angle As Double, Optional ByVal UpdateFlag As Boolean = False, Optional ByVal GroupScore As Double = 0)

        On Error Resume Next

        Dim nR As Integer
        Dim i As Integer

        With grdShot

            ' A new row goes at the end. An update targets the selected row, with row 1 moved to
            ' 2, or the last row when nothing is selected.
            If UpdateFlag = False Then
                .Rows.Count = .Rows.Count + 1 ' start with the last row
                nR = .Rows.Count - 1
            Else
                If .RowSel <> 0 Then
                    nR = .RowSel
                    If nR = 1 Then nR = 2
                Else
                    nR = .Rows.Count - 1
                End If
            End If

            If UpdateFlag = False Then
                ' The shot number comes from the row above: the same Item continues its count,
                ' e.g. previous Shot 3 gives 4, and a different Item starts again at 1. The passed
                ' ShotNbr is ignored for new rows, and Item and Shot are left untouched on update.
                If Item <> .GetData(nR - 1, "Item0") Then
                    ShotNbr = 1
                Else
                    ShotNbr = .GetData(nR - 1, "Shot") + 1
                End If
            End If
            If UpdateFlag = False Then
                .SetData(nR, "Item0", Item)
                .SetData(nR, "Item", Item)
                .SetData(nR, "Shot", ShotNbr)
            End If

            ' Carry and Offline are also written to CarryStd and OffLineStd so the same values can
            ' be subtotalled with a standard deviation while their own columns get an average.
            .SetData(nR, "Plot", "None")
            .SetData(nR, "ShotScore", ShotScore)
            .SetData(nR, "BallSpeed", BallSpeed)
            .SetData(nR, "LaunchAngle", LaunchAngle)
            .SetData(nR, "TotalSpin", TotalSpin)
            .SetData(nR, "BackSpin", BackSpin)
            .SetData(nR, "SideSpin", SideSpin)
            .SetData(nR, "SideAngle", SideAngle)
            .SetData(nR, "ClubSpeed", ClubSpeed)
            .SetData(nR, "Carry", Carry)
            .SetData(nR, "Offline", Offline)
            .SetData(nR, "FlightTime", FlightTime)
            .SetData(nR, "Total", DR)
            .SetData(nR, "Roll", Roll)
            .SetData(nR, "DescendingAngle", Descending_Angle)
            .SetData(nR, "GroupScore", GroupScore)

            .SetData(nR, "MaxHeight", MaxHeight)
            .SetData(nR, "When", datetime)
            .SetData(nR, "AngleOfAttack", AngleOfAttack)
            .SetData(nR, "FaceAngle", FaceAngle)
            .SetData(nR, "ClubPath", ClubPath)
            .SetData(nR, "CarryStd", Carry)
            .SetData(nR, "OffLineStd", Offline)
            .SetData(nR, "TotalOffline", TotalOffLine)

            If loadingDataFlag = False Then
                ' Each call adds an Average subtotal grouped on column 1 (Item) for one of columns
                ' 4 through 19. The two Std calls that follow cover the copied carry and offline
                ' columns.
                For i = 4 To 19
                    .Subtotal(AggregateEnum.Average, 0, 1, 1, i, "{0}")
                Next
                .Subtotal(AggregateEnum.Std, 0, 1, 1, .Cols("CarryStd").Index, "{0}")
                .Subtotal(AggregateEnum.Std, 0, 1, 1, .Cols("OffLineStd").Index, "{0}")
                'Change display to ball speed
                If nR > 0 Then
                    ' The new or updated row's values are pushed into the ball-speed, spin and
                    ' side-angle boxes and the launch-angle dial; the Else branch falls back to
                    ' row 1.
                    txtBallSpeed.Text = Format(.GetData(nR, "BallSpeed"), "0.0")
                    DialLaunchAngle.DialValue = .GetData(nR, "LaunchAngle")
                    txtBackSpin.Text = .GetData(nR, "BackSpin")
                    txtSideSpin.Text = .GetData(nR, "SideSpin")
                    txtSideAngle.Text = .GetData(nR, "SideAngle")
                Else
                    txtBallSpeed.Text = Format(.GetData(1, "BallSpeed"), "0.0")
                    DialLaunchAngle.DialValue = .GetData(1, "LaunchAngle")
                    txtBackSpin.Text = .GetData(1, "BackSpin")
                    txtSideSpin.Text = .GetData(1, "SideSpin")
                    txtSideAngle.Text = .GetData(1, "SideAngle")
                End If

                ' Only appended rows move the selection: column 1 of row nR, or of the row after
                ' it when the shot starts a new Item.
                If UpdateFlag = False Then
                    If nR > 0 Then
                        If ShotNbr = 1 Then
                            .Select(nR + 1, 1)
                        Else
                            .Select(nR, 1)
                        End If
                    End If
                End If
            End If

        End With

    End Sub

    ''' <summary>
    ''' Copies the two processing bitmaps, when present, from vpProcessPath to StudentPath, or to
    ''' StudentFiles\TestShots under the startup folder when no student path is set. Names come from
    ''' studentFileName up to its first dot: "abc_57.avi" gives "abc_57.bmp" and "abc_57pv.bmp".
    ''' </summary>
    Private Sub CopyVpProcessFiles(ByVal studentFileName As String)

        If Len(StudentPath) > 0 Then
            ' Dir returns an empty string for a missing file, so each copy happens only if its
            ' source bitmap exists.
            If Len(Dir(vpProcessPath & "\vpCompOverlay.bmp")) > 0 Then
                FileCopy(vpProcessPath & "\vpCompOverlay.bmp", StudentPath & "\" & Mid(studentFileName, 1, InStr(studentFileName, ".")) & "bmp")
            End If
            If Len(Dir(vpProcessPath & "\vpProcess.bmp")) > 0 Then
                FileCopy(vpProcessPath & "\vpProcess.bmp", StudentPath & "\" & Mid(studentFileName, 1, InStr(studentFileName, ".") - 1) & "pv.bmp")
            End If

        Else

            If Len(Dir(vpProcessPath & "\vpCompOverlay.bmp")) > 0 Then
                FileCopy(vpProcessPath & "\vpCompOverlay.bmp", Application.StartupPath & "\StudentFiles\TestShots\" & Mid(studentFileName, 1, InStr(studentFileName, ".")) & "bmp")
            End If
            If Len(Dir(vpProcessPath & "\vpProcess.bmp")) > 0 Then
                FileCopy(vpProcessPath & "\vpProcess.bmp", Application.StartupPath & "\StudentFiles\TestShots\" & Mid(studentFileName, 1, InStr(studentFileName, ".") - 1) & "pv.bmp")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Dir with the Directory attribute returns an empty string when StudentPath does not exist, in
    ''' which case it is created; errors are only reported in a message box.
    ''' </summary>
    Private Sub CreateStudentDirectory()

        ' see if directory exists, if not create it

        Try
            If Len(Dir(StudentPath, FileAttribute.Directory)) = 0 Then
                MkDir(StudentPath)

            End If
        Catch ex As Exception
            MsgBox("Error Create Student Directory: " & ex.Message & vbCrLf & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Blanks the ball-analysis text boxes and labels; ResetDisplay calls it during every reset.
    ''' </summary>
    Friend Sub ClearBallAnalysisTxt()

        txtBackSpin.Text = ""
        txtBallSpeed.Text = ""
        txtLaunchAngle.Text = ""
        txtSideAngle.Text = ""
        txtSideSpin.Text = ""
        lScoreAnal.Text = ""
        lDescAngle.Text = ""
        lCarryAnal.Text = ""
        lOfflineAnal.Text = ""
        lTotalAnal.Text = ""

    End Sub

    ''' <summary>
    ''' Blanks every dial and the carry, offline, total and score labels, including their average
    ''' labels.
    ''' </summary>
    Friend Sub ClearDials()

        DialBackSpin.DialValue = ""
        DialBallSpeed.DialValue = ""
        DialDescAngle.DialValue = ""
        DialLaunchAngle.DialValue = ""
        DialSideAngle.DialValue = ""
        DialSideSpin.DialValue = ""
        DialClubSpeed.DialValue = ""
        lCarry.Text = ""
        lCarryAvg.Text = ""
        lOffline.Text = ""
        lOfflineAvg.Text = ""
        lTotalDist.Text = ""
        lTotalDistAvg.Text = ""
        lScore.Text = ""

    End Sub

    Private Sub AddRow_GrdShot()

    End Sub

    Private Sub Clear_MemoryShots()

    End Sub

    Private Sub Add_Shot_Memory()

    End Sub

    Private Sub picMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        ' Both the close picture and the Exit label end the whole application, not just this form.
        Application.Exit()
    End Sub

    Private Sub lExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lExit.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Top-bar labels turn mid grey on hover and return to transparent on leave; the items inside
    ''' panMenuOptions use a lighter grey on MouseMove instead.
    ''' </summary>
    Private Sub lExit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lExit.MouseHover
        lExit.BackColor = RGB_Color(130, 130, 130, 255)
    End Sub

    Private Sub lExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lExit.MouseLeave
        lExit.BackColor = Color.Transparent
    End Sub

    Private Sub lReports_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lReports.Click

        ' Each click creates a new reports form, kept in frmRpt and given a reference to this
        ' form; it is shown modeless and then kept above other windows.
        frmRpt = New frmReports
        frmRpt.SetRef(Me)

        frmRpt.Show()
        frmRpt.BringToFront()
        frmRpt.TopMost = True

    End Sub

    Private Sub lReports_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lReports.MouseHover
        lReports.BackColor = RGB_Color(130, 130, 130, 255)
    End Sub

    Private Sub lReports_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lReports.MouseLeave
        lReports.BackColor = Color.Transparent
    End Sub

    Private Sub lOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lOptions.Click
        panMenuOptions.Visible = True
        panMenuOptions.BringToFront()
    End Sub

    Private Sub lOptions_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lOptions.MouseHover
        lOptions.BackColor = RGB_Color(130, 130, 130, 255)
    End Sub

    Private Sub lOptions_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lOptions.MouseLeave
        lOptions.BackColor = Color.Transparent
    End Sub

    Private Sub lHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lHelp.Click
        panHelp.Visible = True
        panHelp.BringToFront()
    End Sub

    Private Sub lHelp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lHelp.MouseHover
        lHelp.BackColor = RGB_Color(130, 130, 130, 255)
    End Sub

    Private Sub lHelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lHelp.MouseLeave
        lHelp.BackColor = Color.Transparent
    End Sub

    Private Sub lSetPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lSetPreferences.Click

        ' The options panel is hidden before the modal preferences dialog opens, so it is not left
        ' showing afterwards.
        panMenuOptions.Visible = False
        Dim oFrmOption As New frmOption

        oFrmOption.SetRef(Me)

        oFrmOption.ShowDialog(Me)
    End Sub

    Private Sub lSetPreferences_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lSetPreferences.MouseLeave
        lSetPreferences.BackColor = Color.Transparent
    End Sub

    Private Sub lSetPreferences_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lSetPreferences.MouseMove
        lSetPreferences.BackColor = RGB_Color(244, 244, 244, 255)
    End Sub

    Private Sub lSetupWizard_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lSetupWizard.MouseLeave
        lSetupWizard.BackColor = Color.Transparent
    End Sub

    Private Sub lSetupWizard_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lSetupWizard.MouseMove
        lSetupWizard.BackColor = RGB_Color(244, 244, 244, 255)
    End Sub

    Private Sub lShowAdvMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lShowAdvMode.Click
        panMenuOptions.Visible = False
        vd.Engine_ShowAdvance()
    End Sub

    Private Sub lShowAdvMode_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lShowAdvMode.MouseLeave
        lShowAdvMode.BackColor = Color.Transparent
    End Sub

    Private Sub lShowAdvMode_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lShowAdvMode.MouseMove
        lShowAdvMode.BackColor = RGB_Color(244, 244, 244, 255)
    End Sub

    Private Sub lPlusStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lPlusStudent.Click
        ' SetRef opens the window on its student panel.
        Dim oFrmUser As New frmUser
        oFrmUser.SetRef(Me)
        oFrmUser.ShowDialog(Me)
    End Sub

    Private Sub lPlusActivity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lPlusActivity.Click
        ' The same user dialog is used for students, activities and items. Calling the tab handler
        ' before ShowDialog opens it on the activity tab.
        Dim oFrmUser As New frmUser
        oFrmUser.SetRef(Me)
        oFrmUser.ActivityTab_Click()
        oFrmUser.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Handles clicks on both the plus label and the item label itself, opening the user dialog on
    ''' its item tab.
    ''' </summary>
    Private Sub lPlusItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lPlusItem.Click, llItem.Click
        Dim oFrmUser As New frmUser
        oFrmUser.SetRef(Me)
        oFrmUser.ItemTab_Click()
        oFrmUser.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' panProfile, panClubImpact and panAnalysis share one place (12, 337). The strip at the top of each panel's
    ''' picture holds their three tabs in that order, a third of the place's width each; a press brings that panel to the front.
    ''' </summary>
    Private Sub picAnalysis_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picAnalysis.MouseDown, picClubImpact.MouseDown, SideView.MouseDown_Fairway
        ' Presses at Y 22 or below are ignored. The tab index is X times 3, integer-divided by
        ' panAnalysis.Width; with a width of 600, X = 250 gives 750 \ 600 = 1, which brings
        ' panClubImpact forward. One width serves all three sources because the panels share one
        ' place.
        If e.Y >= 22 Then Exit Sub
        Select Case e.X * 3 \ panAnalysis.Width
            Case 0
                panProfile.BringToFront()
            Case 1
                panClubImpact.BringToFront()
            Case Else
                panAnalysis.BringToFront()
        End Select
    End Sub

    ''' <summary>
    ''' A press anywhere on the bare form moves the borderless window as a press on a title bar would.
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' The form holds mouse capture after the press; releasing it first lets the system take
        ' over the move when the window receives a caption-area button-down message.
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

End Class
