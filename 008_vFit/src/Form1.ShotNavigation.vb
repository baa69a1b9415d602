' Fills the main form's shot readouts from a grid row or from the stored shot records. It also
' averages the stored shots, loads weather settings, keeps the machine's error-reporting values
' and manages an external engine process. When a row is picked, grdShotClick copies the row into
' text boxes, the Impact1 drawing and the dials, and runs the analysis. It then calls grdNavigate,
' which turns the row into a shot ordinal for NavigateShots, which reads sShotData. CalcAvg writes
' session averages into slot 0 of the same sShotData array. InitVectorData records whether the
' engine was already running, and FormClosing reads that flag to decide whether to shut the engine
' down.
Imports Microsoft.Win32
Imports VectorData
Imports C1.Win
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Security.Principal
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports System.Net.Sockets
Imports System.Diagnostics

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' rowReload is a grid row index. Nothing happens when the grid has fewer than two rows, since
    ''' row 1 is the first row read, or when column 3 is current.
    ''' </summary>
    Friend Sub grdShotClick(Optional ByVal rowReload As Integer = 1)
        If grdShot.Rows.Count < 2 Then Exit Sub
        If grdShot.Col = 3 Then
            Exit Sub
        End If

        Dim sel As Integer
        With grdShot
            sel = rowReload
            ' A rowReload of 0 is read as row 1. The Count test always holds after the earlier
            ' check, and a negative row skips every update.
            If sel = 0 And grdShot.Rows.Count >= 1 Then
                sel = 1
            End If
            If sel > 0 Then

                grdShot.RowSel = sel
                ' The flag is set and the three text boxes are filled before
                ' butAnalyze_button_Click runs, so the analysis starts from the selected row's
                ' values.
                DoAnalysisFlag = True

                txtBallSpeed.Text = Format(.GetData(sel, "BallSpeed"), "0.0")
                txtBackSpin.Text = Format(.GetData(sel, "BackSpin"), "0")
                txtLaunchAngle.Text = Format(.GetData(sel, "LaunchAngle"), "0.0")

                lDescAngle.Text = Format(Math.Abs(.GetData(sel, "DescendingAngle")), "0.0")
                lScoreAnal.Text = CInt(.GetData(sel, "ShotScore"))
                txtSideSpin.Text = Format(.GetData(sel, "SideSpin"), "0")
                txtSideAngle.Text = Format(.GetData(sel, "SideAngle"), "0.0")
                butAnalyze_button_Click()
                ' NavigateShots sets many of the same dials and labels, but the assignments below
                ' overwrite them from the grid row. Only DialDescAngle, picBall, lOffline.Tag and
                ' the *Anal labels keep values taken from sShotData.
                grdNavigate(sel, .Rows.Count)
                Impact1.AttackAngle = Format(.GetData(sel, "AngleOfAttack"), "0.0")
                Impact1.BallPath = Format(.GetData(sel, "SideAngle"), "0.0")
                Impact1.ClubFaceAngle = Format(.GetData(sel, "FaceAngle"), "0.0")
                Impact1.ClubPath = Format(.GetData(sel, "ClubPath"), "0.0")
                Impact1.LaunchAngle = Format(.GetData(sel, "LaunchAngle"), "0.0")

                Impact1.DrawLines()

                DialBackSpin.DialValue = Format(.GetData(sel, "BackSpin"), "0")
                DialLaunchAngle.DialValue = Format(.GetData(sel, "LaunchAngle"), "0.0")

                DialSideAngle.DialValue = Format(.GetData(sel, "SideAngle"), "0.0")
                DialSideAngle.Dial_SideAngleValue = Val(.GetData(sel, "SideAngle"))

                ' DialValue gets the magnitude and Dial_SpinValue keeps the sign, so -350 shows
                ' 350 while the dial still knows the direction.
                DialSideSpin.DialValue = Math.Abs(Val(Format(.GetData(sel, "SideSpin"), "0")))
                DialSideSpin.Dial_SpinValue = Val(.GetData(sel, "SideSpin"))

                ' The value is rounded to one decimal and then to an integer. 142.46 becomes
                ' "142.5", and CInt rounds that half to even, giving 142.
                DialBallSpeed.DialValue = CInt(Format(.GetData(sel, "BallSpeed"), "0.0"))

                DialClubSpeed.DialValue = CInt(Val(Format(.GetData(sel, "ClubSpeed"), "0")))

                lScore.Text = CInt(.GetData(sel, "ShotScore"))
                ' A positive Offline reads R for right-handers and L for left-handers; zero or
                ' negative gives the other letter. For example, -7.6 right-handed shows "8L".
                If Hand = "Right-handed" Then
                    lOffline.Text = CInt(Math.Abs(Val(.GetData(sel, "Offline")))) & IIf(Val(.GetData(sel, "Offline")) > 0, "R", "L")
                Else
                    lOffline.Text = CInt(Math.Abs(Val(.GetData(sel, "Offline")))) & IIf(Val(.GetData(sel, "Offline")) > 0, "L", "R")
                End If
                ' When the rounded distance is 0, the side letter is dropped: 0.3 gives "0R", Val
                ' reads 0, and the label shows just "0".
                If Val(lOffline.Text) = 0 Then
                    lOffline.Text = 0
                End If
                lTotalDist.Text = CInt(Val(.GetData(sel, "Total")))
                lCarry.Text = CInt(Val(.GetData(sel, "Carry")))


            End If
        End With
    End Sub
    ''' <summary>
    ''' Counts rows 1 to SelRow whose "shot" is positive, giving the selected shot's position among
    ''' numbered rows. Rows with shot values 1, 0, 2, 3 and SelRow 4 give NavigateShots(3). Nothing
    ''' happens when the selected row's shot is not positive.
    ''' </summary>
    Friend Sub grdNavigate(ByVal SelRow As Long, ByVal totalRows As Long)
        ' A failing grid read or conversion is skipped and execution continues with the next
        ' statement.
        On Error Resume Next
        Dim i As Integer = 1
        Dim cntShot As Integer = 0
        If CLng(grdShot.GetData(CInt(SelRow), "shot")) > 0 Then
            For i = 1 To SelRow
                If CLng(grdShot.GetData(i, "shot")) > 0 Then
                    cntShot += 1
                End If
            Next
            If cntShot > 0 Then
                lShotCnt.Text = cntShot
                NavigateShots(cntShot)
            End If
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Reads record ShotNbr of sShotData. Speeds and distances go through Convert, while angles and
    ''' spins are used as stored.
    ''' </summary>
    Friend Sub NavigateShots(ByVal ShotNbr As Integer)
        ' A statement that fails, such as an index past sShotData's bounds, is skipped through L0
        ' and the remaining updates still run.
        On Error GoTo L0
        lStatus.Text = ""
        DialBallSpeed.DialValue = CInt(Format(Convert(sShotData(ShotNbr).ballspeed, UnitType.Speed, False), "0.0"))
        DialClubSpeed.DialValue = CInt(Format(Convert(sShotData(ShotNbr).clubspeed, UnitType.Speed, False), "0.0"))

        ' The launch angle keeps its sign. The descending and side angles below are shown as
        ' magnitudes, and the side angle's sign goes to Dial_SideAngleValue.
        DialLaunchAngle.DialValue = Format(Val(sShotData(ShotNbr).launchAngle), "0.0") & My.Resources.PracticeRange.Degree
        DialDescAngle.DialValue = Format(Math.Abs(Val(sShotData(ShotNbr).descendingAngle)), "0.0") & My.Resources.PracticeRange.Degree
        DialBackSpin.DialValue = sShotData(ShotNbr).backSpin
        DialSideSpin.Dial_SpinValue = Val(sShotData(ShotNbr).sideSpin)
        DialSideSpin.DialValue = Math.Abs(Val(sShotData(ShotNbr).sideSpin))
        DialSideAngle.Dial_SideAngleValue = Val(sShotData(ShotNbr).sideAngle)
        DialSideAngle.DialValue = Math.Abs(Val(sShotData(ShotNbr).sideAngle)) & "°"

        lTotalDist.Text = CInt(Format(Convert(sShotData(ShotNbr).TotalDist, UnitType.Distance, False), "0.0"))
        lCarry.Text = CInt(Format(Convert(sShotData(ShotNbr).carryDist, UnitType.Distance, False), "0.0"))

        lCarryAnal.Text = CInt(Format(Convert(sShotData(ShotNbr).carryDist, UnitType.Distance, False), "0.0"))
        If Hand = "Right-handed" Then
            ' The side letter comes from the sign of the raw carryOffline, and the number from its
            ' converted magnitude rounded as in grdShotClick.
            lOfflineAnal.Text = CInt(Format(Math.Abs(Convert(Val(sShotData(ShotNbr).carryOffline), UnitType.Distance, False)), "0.0")) & IIf(Val(sShotData(ShotNbr).carryOffline) > 0, "R", "L")
        Else
            lOfflineAnal.Text = CInt(Format(Math.Abs(Convert(Val(sShotData(ShotNbr).carryOffline), UnitType.Distance, False)), "0.0")) & IIf(Val(sShotData(ShotNbr).carryOffline) > 0, "L", "R")
        End If
        If Val(lOfflineAnal.Text) = 0 Then
            lOfflineAnal.Text = 0
        End If
        lTotalAnal.Text = CInt(Format(Convert(sShotData(ShotNbr).TotalDist, UnitType.Distance, False), "0.0"))

        ' Tag keeps the signed converted offline value, while Text holds only the rounded
        ' magnitude and a side letter.
        lOffline.Tag = Convert(Val(sShotData(ShotNbr).carryOffline), UnitType.Distance, False)
        If Hand = "Right-handed" Then
            lOffline.Text = CInt(Format(Math.Abs(Convert(Val(sShotData(ShotNbr).carryOffline), UnitType.Distance, False)), "0.0")) & IIf(Val(sShotData(ShotNbr).carryOffline) > 0, "R", "L")
        Else
            lOffline.Text = CInt(Format(Math.Abs(Convert(Val(sShotData(ShotNbr).carryOffline), UnitType.Distance, False)), "0.0")) & IIf(Val(sShotData(ShotNbr).carryOffline) > 0, "L", "R")
        End If
        If Val(lOffline.Text) = 0 Then
            lOffline.Text = 0
        End If
        lScore.Text = CInt(sShotData(ShotNbr).score)
        ' Set ball image
        If Len(Dir(sShotData(ShotNbr).BallFile)) > 0 Then
            ' When Dir finds no file, picBall keeps the previous shot's image. A second open
            ' failure inside GetPicImage also ends up at L0.
            picBall.Image = GetPicImage(sShotData(ShotNbr).BallFile)
        End If
        Exit Sub
L0:
        ' Resumes at the statement after the one that failed.
        Resume Next
    End Sub
    ''' <summary>
    ''' Sums records 1 to CurrentShotNbr, divides by that count and stores the results as strings in
    ''' record 0. Speed and distance sums pass through Convert before dividing; angles, spins and
    ''' score do not. Any exception is shown in a message box and the remaining labels are left
    ''' unchanged.
    ''' </summary>
    Friend Sub CalcAvg()
        Try
            Dim i As Integer
            Dim ballspeedSum As Double = 0
            Dim clubspeedSum As Double = 0
            Dim LaunchAngleSum As Double = 0
            Dim BackSpinSum As Double = 0
            Dim SideSpinSum As Double = 0
            Dim SideAngleSum As Double = 0
            Dim TotalDistSum As Double = 0
            Dim carryDistSum As Double = 0
            Dim carryOfflineSum As Double = 0
            Dim scoreSum As Double = 0

            ' Shots are stored at indexes 1 to CurrentShotNbr. Index 0 receives the session
            ' averages.
            For i = 1 To CurrentShotNbr
                ballspeedSum = ballspeedSum + Val(sShotData(i).ballspeed)
                clubspeedSum = clubspeedSum + Val(sShotData(i).clubspeed)
                LaunchAngleSum = LaunchAngleSum + Val(sShotData(i).launchAngle)
                BackSpinSum = BackSpinSum + Val(sShotData(i).backSpin)
                SideSpinSum = SideSpinSum + Val(sShotData(i).sideSpin)
                SideAngleSum = SideAngleSum + Val(sShotData(i).sideAngle)
                TotalDistSum = TotalDistSum + Val(sShotData(i).TotalDist)
                carryDistSum = carryDistSum + sShotData(i).carryDist
                carryOfflineSum = carryOfflineSum + Val(sShotData(i).carryOffline)
                scoreSum = scoreSum + Val(sShotData(i).score)
            Next
            ' The "#.0" pattern drops a leading zero, so an average of 0.4 is stored as ".4",
            ' which Val and CInt still read.
            sShotData(0).ballspeed = Format(Convert(ballspeedSum, UnitType.Speed, False) / CurrentShotNbr, "#.0")
            sShotData(0).clubspeed = Format(Convert(clubspeedSum, UnitType.Speed, False) / CurrentShotNbr, "#.0")
            sShotData(0).launchAngle = Format(LaunchAngleSum / CurrentShotNbr, "#.0")
            sShotData(0).backSpin = Format(BackSpinSum / CurrentShotNbr, "#.0")
            sShotData(0).sideSpin = Format(SideSpinSum / CurrentShotNbr, "#.0")
            sShotData(0).sideAngle = Format(SideAngleSum / CurrentShotNbr, "#.0")
            sShotData(0).TotalDist = Format(Convert(TotalDistSum, UnitType.Distance, False) / CurrentShotNbr, "#.0")
            sShotData(0).carryDist = Format(Convert(carryDistSum, UnitType.Distance, False) / CurrentShotNbr, "#.0")
            sShotData(0).carryOffline = Format(Convert(carryOfflineSum, UnitType.Distance, False) / CurrentShotNbr, "#.0")
            sShotData(0).score = Format(scoreSum / CurrentShotNbr, "#.0")

            ' The averages are already converted, so the labels only round them. Offline gets the
            ' same side letter and zero rule as the single-shot labels.
            lCarryAvg.Text = CInt(sShotData(0).carryDist)
            If Hand = "Right-handed" Then
                lOfflineAvg.Text = CInt(Math.Abs(Val(sShotData(0).carryOffline))) & IIf(Val(sShotData(0).carryOffline) > 0, "R", "L")
            Else
                lOfflineAvg.Text = CInt(Math.Abs(Val(sShotData(0).carryOffline))) & IIf(Val(sShotData(0).carryOffline) > 0, "L", "R")
            End If
            If Val(lOfflineAvg.Text) = 0 Then
                lOfflineAvg.Text = 0
            End If
            lTotalDistAvg.Text = CInt(sShotData(0).TotalDist)
        Catch ex As Exception
            MsgBox("Error: CalcAvg: " + Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Loads weather from the INI file into CurrWeather, with the Units key matched without regard
    ''' to case. "english" passes the values on unchanged. Any other Units value only sets Units to
    ''' "English" and does not call SetWeather.
    ''' </summary>
    Friend Sub SetWeatherMemory()
        CurrWeather.AltitudeFeet = INI.GetIniKeyValue(VectorProINI, "Weather", "Altitude", "")
        CurrWeather.TemperatureF = INI.GetIniKeyValue(VectorProINI, "Weather", "Temperature", "")
        CurrWeather.BarometerINHg = INI.GetIniKeyValue(VectorProINI, "Weather", "Barometer", "")
        CurrWeather.HumidityPercent = INI.GetIniKeyValue(VectorProINI, "Weather", "Humidity", "")
        CurrWeather.WindSpeedMPH = INI.GetIniKeyValue(VectorProINI, "Weather", "WindSpeed", "")
        CurrWeather.WindDirectionDeg = INI.GetIniKeyValue(VectorProINI, "Weather", "WindDir", "")
        Dim sUnit As String = LCase(INI.GetIniKeyValue(VectorProINI, "Weather", "Units", ""))
        Select Case sUnit
            Case "english"
                CurrWeather.Units = "English"
                vd.SetWeather(CurrWeather.AltitudeFeet, CurrWeather.TemperatureF, CurrWeather.HumidityPercent, CurrWeather.BarometerINHg, CurrWeather.WindSpeedMPH, CurrWeather.WindDirectionDeg)
            Case "metric"
                CurrWeather.Units = "Metric"
                ' Metric values are converted before being passed, while CurrWeather keeps them as
                ' read. For example, 100 m / 0.3048 = 328.1 ft, 20 °C × 1.8 + 32 = 68 °F, 1013 hPa
                ' × 29.92 / 1013 = 29.92 inHg and 4.4704 m/s / 0.44704 = 10 mph.
                vd.SetWeather(CurrWeather.AltitudeFeet / 0.3048, 1.8 * CurrWeather.TemperatureF + 32, CurrWeather.HumidityPercent, CurrWeather.BarometerINHg * 29.92 / 1013, CurrWeather.WindSpeedMPH / 0.44704, CurrWeather.WindDirectionDeg)
            Case Else
                CurrWeather.Units = "English"
        End Select


    End Sub
    ''' <summary>
    ''' Saves the current DoReport and ShowUI values so RegUpdateErrorLogging(True) can put them
    ''' back. The key is opened for writing; if that or a read fails, the statements are skipped and
    ''' the stored defaults stay as they were. A missing value reads as 0.
    ''' </summary>
    Private Sub SetRegErrorLoggingDef()
        On Error Resume Next
        Dim oKey As RegistryKey
        Error_Reporting_Key = "SOFTWARE\Microsoft\PCHealth\ErrorReporting"
        oKey = Registry.LocalMachine.OpenSubKey(Error_Reporting_Key, True)
        DoReportDef = CInt(oKey.GetValue("DoReport"))
        ShowUIDef = CInt(oKey.GetValue("ShowUI"))
        oKey.Close()
    End Sub
    ''' <summary>
    ''' True restores the values captured by SetRegErrorLoggingDef, so that must run first. False
    ''' writes 0 to both values.
    ''' </summary>
    Private Sub RegUpdateErrorLogging(ByVal Enabled As Boolean)
        On Error Resume Next
        Dim oKey As RegistryKey
        Error_Reporting_Key = "SOFTWARE\Microsoft\PCHealth\ErrorReporting"
        oKey = Registry.LocalMachine.OpenSubKey(Error_Reporting_Key, True)
        If Enabled = True Then
            oKey.SetValue("DoReport", DoReportDef)
            oKey.SetValue("ShowUI", ShowUIDef)
        Else
            oKey.SetValue("DoReport", 0)
            oKey.SetValue("ShowUI", 0)
        End If
        oKey.Close()
    End Sub
    ''' <summary>
    ''' Color.FromArgb takes alpha first, so Opacity leads. The default of 255 gives an opaque
    ''' color.
    ''' </summary>
    Private Function RGB_Color(ByVal R As Integer, ByVal G As Integer, ByVal B As Integer, Optional ByVal Opacity As Integer = 255) As System.Drawing.Color
        Return Color.FromArgb(Opacity, R, G, B)
    End Function
    Private Sub Form1_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        panMenuOptions.Visible = False
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only close VectorDataProcess if this instance of fit started it
        If vpProcessRunningAtStartup = False Then
            If Not IsNothing(vd) Then
                vd.Engine_ShutDown()
                ' Clearing vd means any later pass through this handler finds it Nothing and skips
                ' the shutdown.
                vd = Nothing
            End If
        End If
        ' Closes every open form and ends the message loop. When the close comes from Application.Exit
        ' (Exit, the close button) that is under way already: calling it again from here would start over.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then System.Windows.Forms.Application.Exit()
    End Sub
    ''' <summary>
    ''' Sets the identity properties on vd, then checks for a running engine process. If none is
    ''' running, the engine is started and hidden; otherwise InitVectorDataView is called. The
    ''' result is kept in vpProcessRunningAtStartup for FormClosing, and a failure is reported in a
    ''' message box.
    ''' </summary>
    Private Sub InitVectorData()
        Try
            With vd
                .Company_Name = "BrateTec"
                .Company_Application_Name = "vBFM"
                .Company_License_Key = "YOUR-LICENSE-KEY"
                ' Only Start vpProcess if the Process isn't already running
                ' if it was when we started our application then assume it 
                ' handling all vector data for the entire machine currently.
                vpProcessRunningAtStartup = FindvpProcess()
                If vpProcessRunningAtStartup = False Then
                    .Engine_Start("c:\program files\bratetec\vpProcess\vpProcess.exe", 0)
                    .Engine_Hide()
                Else
                    .InitVectorDataView()
                End If

            End With
        Catch ex As Exception
            MsgBox("Error: InitVectorData: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Compares each running process name, which has no ".exe" suffix, with the fixed name ignoring
    ''' case, and stops at the first match.
    ''' </summary>
    Private Function FindvpProcess() As Boolean
        Dim FoundvpProgramRunning As Boolean = False
        Dim i As Integer = 0
        Dim ProcessList() As System.Diagnostics.Process = Process.GetProcesses
        For i = 0 To UBound(ProcessList)
            If LCase("vpProcess") = LCase(ProcessList(i).ProcessName) Then
                FoundvpProgramRunning = True
                Exit For
            End If
        Next
        Return FoundvpProgramRunning
    End Function
    ''' <summary>
    ''' Returns Nothing when Dir finds no file at picPath. If the retry in the Catch also fails,
    ''' that exception reaches the caller.
    ''' </summary>
    Public Function GetPicImage(ByVal picPath As String) As Bitmap

        If Len(Dir(picPath)) > 0 Then
            Dim fstr As FileStream
            Try
                fstr = New FileStream(picPath, FileMode.Open)
            Catch

                ' changed to handle concurrency as bmp files switch often during sharing
                ' this also handles all other files locked by other processes for any other reason
                fstr = New FileStream(picPath, FileMode.Open)

            End Try
            ' A Bitmap made from a stream needs the stream for its whole life, so the copy is returned and the
            ' stream closed, also when the file is no image.
            Using fstr
                Using bm As Bitmap = New Bitmap(fstr)
                    ' The copy made by New Bitmap(bm) does not depend on fstr, so both Using
                    ' blocks can dispose the stream and the first bitmap.
                    Return New Bitmap(bm)
                End Using
            End Using
        Else
            Return Nothing
        End If
    End Function

End Class
