' Builds a what-if grid of ball flight around one measured shot, using the asFlight library to
' simulate each trajectory. DoAnalysis first simulates the actual shot as the reference, then
' fills 13 launch-angle column headers and one back-spin header per value row, and simulates every
' angle/spin pair. Each cell is coloured by whether its carry, roll or total distance is below,
' within or above the reference, and the header pair nearest the actual shot is marked.
' Distance_Analyzed picks the measure, and the unit properties drive Convert. resetGrid clears the
' value cells.
Option Explicit On
Imports C1.Win.C1FlexGrid

Partial Public Class cAnalysis
    ''' <summary>
    ''' Results are not returned here; every call is immediately followed by asGetFlightYd to read
    ''' the simulated flight back, and the Integer result is ignored.
    ''' </summary>
    Private Declare Function asFlight Lib "asFlight.dll" (ByVal v As Double, ByVal a As Double, ByVal b As Double, ByVal s As Double, ByVal sa As Double) As Integer
    Private Declare Function asSetWeather Lib "asFlight.dll" (ByVal altitude As Double, ByVal temperature As Double, ByVal HumidityPercent As Double, ByVal BarometerINHG As Double, ByVal WindSpeedMPH As Double, ByVal WindDirectionDegree As Double) As Boolean
    ''' <summary>
    ''' Fills the ByRef outputs in this order: carry, carry offline, total, total offline, roll,
    ''' height, hang time.
    ''' </summary>
    Private Declare Function asGetFlightYd Lib "asFlight.dll" (ByRef cdr As Double, ByRef col As Double, ByRef tdr As Double, ByRef tol As Double, ByRef roll As Double, ByRef alt As Double, ByRef t As Double) As Boolean

    ''' <summary>
    ''' Reference-shot values from the library, stored in yards before any unit conversion.
    ''' </summary>
    Private mCarryYd As Double = 0
    Private mCarryOL As Double = 0
    Private mTotal As Double = 0
    ''' <summary>
    ''' Holds a Flight_Distance value as an Integer; the default 0 is Carry.
    ''' </summary>
    Private DistanceAnalyzed As Integer = 0
    ''' <summary>
    ''' Convert recognises only "MPH", "FPS", "KPH" and "MPS".
    ''' </summary>
    Private speedUnit As String = ""
    Private distUnit As DistanceType = DistanceType.Yards

    Friend Enum UnitType
        Distance = 1
        Speed = 2
    End Enum
    Public Enum DistanceType
        Feet
        Meters
        Yards
    End Enum
    Public Enum Flight_Distance
        Carry
        Roll
        TotalDistance
    End Enum

    ''' <summary>
    ''' The first index is the row, so row runs over the 15 spin rows and col over the 13 angle
    ''' columns. Headers in row 0 and column 0 are kept.
    ''' </summary>
    Public Sub resetGrid()
        Dim setStyle As CellStyle
        Dim row, col As Integer

        ' Same dark background as the header style set up in New, so cleared cells blend with the
        ' headers.
        setStyle = Me.grdAnal.Styles.Add("White")
        setStyle.BackColor = Color.FromArgb(255, 29, 29, 29)
        setStyle.ForeColor = Color.White
        For col = 1 To 13
            For row = 1 To 15
                Me.grdAnal.SetCellStyle(row, col, setStyle)
                Me.grdAnal.SetData(row, col, Nothing, True)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reads every angle and spin back from the header cells it has just written, so the headers
    ''' must be filled before the simulation loop.
    ''' </summary>
    Public Sub DoAnalysis(ByVal ballSpeedFPS As Double, ByVal launchAngle As Double, _
                          ByVal backSpin As Double, ByVal sideSpin As Double, ByVal sideAngle As Double)

        Dim rollYd, totaldistanceYd As Double
        ' Too slow or too flat a shot leaves the grid untouched and the reference properties
        ' unchanged.
        If (ballSpeedFPS < 10 Or launchAngle < 1) Then Exit Sub

        Dim startAngle, stopAngle As Double
        Dim startSpin, minSpin As Integer
        Dim totalOfflineYd As Double
        Dim carryDistYd, offlineYd, maxHeight, hangTime As Double
        Dim cellCarry, cellTotal, cellRoll As Double
        Dim i As Integer

        'launch angle
        startAngle = Int(launchAngle) - 3
        ' Seven degrees in 0.5 steps gives 13 columns, e.g. launchAngle 12.4 gives 9, 9.5 … 15, so
        ' column 1 is always below launchAngle and column 13 always above it.
        stopAngle = Int(launchAngle) + 3

        asFlight(ballSpeedFPS, launchAngle, backSpin, sideSpin, sideAngle)
        asGetFlightYd(carryDistYd, offlineYd, totaldistanceYd, totalOfflineYd, rollYd, maxHeight, hangTime)
        ' Saved raw, so CarryYd, CarryOLyd and TotalYd stay in yards whatever distUnit is.
        mCarryYd = carryDistYd : mCarryOL = offlineYd : mTotal = totaldistanceYd

        i = 1
        For tAngle As Double = startAngle To stopAngle Step 0.5
            Me.grdAnal.SetData(0, i, tAngle, True)
            i = i + 1
        Next

        startSpin = 500 : minSpin = 0 : Dim spinStep As Integer = 250
        ' Rounds back-spin down to a multiple of 500 and starts 1750 lower, e.g. 3200 gives 6 ×
        ' 500 − 1750 = 1250; spins under 2000 give a negative start, which is floored to 0.
        startSpin = CInt(startSpin * Int(backSpin / startSpin) - 1750)
        If (startSpin < minSpin) Then startSpin = minSpin

        Dim h As Integer = 1
        ' Fills every row after the header with ascending spins 250 apart, e.g. 1250, 1500, 1750
        ' and so on.
        While (h < Me.grdAnal.Rows.Count)
            Me.grdAnal.SetData(h, 0, startSpin, True)
            startSpin = startSpin + spinStep
            h = h + 1
        End While

        Dim sRed, sGreen, sBlack, sYellow As CellStyle

        sRed = Me.grdAnal.Styles.Add("Red")
        sRed.BackColor = Color.FromArgb(255, 201, 3, 0)
        sRed.ForeColor = Color.White

        sBlack = Me.grdAnal.Styles.Add("Black")
        sBlack.BackColor = Color.Black
        sBlack.ForeColor = Color.White

        sGreen = Me.grdAnal.Styles.Add("Green")
        sGreen.BackColor = Color.FromArgb(255, 97, 193, 50)
        sGreen.ForeColor = Color.White

        sYellow = Me.grdAnal.Styles.Add("Yellow")
        sYellow.BackColor = Color.FromArgb(255, 250, 255, 3)
        sYellow.ForeColor = Color.Black

        Dim bHit As Boolean = False

        ' The library yards are turned into feet and then into the chosen unit, and CInt rounds
        ' them so that the comparison band below works on whole numbers.
        carryDistYd = CInt(Convert(carryDistYd * 3, UnitType.Distance, False))
        totaldistanceYd = CInt(Convert(totaldistanceYd * 3, UnitType.Distance, False))
        rollYd = CInt(Convert(rollYd * 3, UnitType.Distance, False))

        ' Column-major order: all spins of one angle are simulated before moving to the next
        ' angle, which decides which cell the hit search finds first.
        For angleCol As Integer = 1 To 13
            For spinRow As Integer = 1 To 15
                ' GetData returns Object; the angle and spin headers are implicitly converted to
                ' Double for the call.
                asFlight(ballSpeedFPS, Me.grdAnal.GetData(0, angleCol), Me.grdAnal.GetData(spinRow, 0), sideSpin, sideAngle)
                asGetFlightYd(cellCarry, offlineYd, cellTotal, totalOfflineYd, cellRoll, maxHeight, hangTime)

                cellCarry = CInt(Convert(cellCarry * 3, UnitType.Distance, False))
                cellTotal = CInt(Convert(cellTotal * 3, UnitType.Distance, False))
                cellRoll = CInt(Convert(cellRoll * 3, UnitType.Distance, False))

                ' A cell is red below reference − 1, green above reference + 1, and black
                ' otherwise; e.g. reference 200 gives red for 198, black for 199–201 and green for
                ' 202.
                Select Case DistanceAnalyzed
                    Case Flight_Distance.Roll
                        If (cellRoll < (rollYd - 1)) Then
                            Me.grdAnal.SetCellStyle(spinRow, angleCol, sRed)
                        ElseIf cellRoll > (rollYd + 1) Then
                            Me.grdAnal.SetCellStyle(spinRow, angleCol, sGreen)
                        Else
                            Me.grdAnal.SetCellStyle(spinRow, angleCol, sBlack)
                        End If
                        Me.grdAnal.SetData(spinRow, angleCol, cellRoll, True)

                    Case Flight_Distance.TotalDistance
                        If (cellTotal < (totaldistanceYd - 1)) Then
                            Me.grdAnal.SetCellStyle(spinRow, angleCol, sRed)
                        ElseIf cellTotal > (totaldistanceYd + 1) Then
                            Me.grdAnal.SetCellStyle(spinRow, angleCol, sGreen)
                        Else
                            Me.grdAnal.SetCellStyle(spinRow, angleCol, sBlack)
                        End If
                        Me.grdAnal.SetData(spinRow, angleCol, cellTotal, True)

                    Case Flight_Distance.Carry
                        If (cellCarry < (carryDistYd - 1)) Then
                            Me.grdAnal.SetCellStyle(spinRow, angleCol, sRed)
                        ElseIf cellCarry > (carryDistYd + 1) Then
                            Me.grdAnal.SetCellStyle(spinRow, angleCol, sGreen)
                        Else
                            Me.grdAnal.SetCellStyle(spinRow, angleCol, sBlack)
                        End If
                        Me.grdAnal.SetData(spinRow, angleCol, cellCarry, True)
                End Select

                ' The first cell whose angle and spin headers both reach the actual shot marks the
                ' bracket; the marker then goes to whichever side of that bracket is nearer, and
                ' only once.
                If (Not bHit) Then
                    If (Me.grdAnal.GetData(0, angleCol) >= launchAngle) And _
                       (Me.grdAnal.GetData(spinRow, 0) >= backSpin) Then
                        Dim x1, x2, y1, y2 As Double
                        Dim rAngle, rSpin As Integer

                        ' angleCol is at least 2 here because column 1 is always below launchAngle,
                        ' so angleCol - 1 is a real angle column. x1 and y1 are never negative.
                        x1 = (Me.grdAnal.GetData(0, angleCol) - launchAngle)
                        ' The previous column lies below launchAngle, so Abs gives its distance
                        ' from the shot.
                        x2 = Math.Abs(Me.grdAnal.GetData(0, (angleCol - 1)) - launchAngle)
                        y1 = (Me.grdAnal.GetData(spinRow, 0) - backSpin)
                        y2 = Math.Abs(Me.grdAnal.GetData(spinRow - 1, 0) - backSpin)

                        ' On a tie the higher header wins; e.g. launch 12.3 picks 12.5 (0.2 away)
                        ' over 12.0 (0.3 away), and back-spin 3200 picks 3250 (50) over 3000
                        ' (200).
                        If (x1 > x2) Then
                            rAngle = (angleCol - 1)
                        Else
                            rAngle = angleCol
                        End If

                        If (y1 > y2) Then
                            rSpin = (spinRow - 1)
                        Else
                            rSpin = spinRow
                        End If
                        ' Row 1 can only be the hit when the start spin was floored at 0, and then
                        ' spinRow - 1 is the header row. This keeps the marker on a value row.
                        If rSpin = 0 Then rSpin = 1

                        ' Applied after the colour for this cell, so it overrides that cell's
                        ' colour but leaves the number shown.
                        Me.grdAnal.SetCellStyle(rSpin, rAngle, sYellow)
                        bHit = True
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Forwards the conditions to the flight library unchanged; the Boolean result is discarded.
    ''' </summary>
    Public Sub SetWeather(ByVal AltitudeFT As Double, ByVal TemperatureF As Double, ByVal HumidPercent As Double, ByVal BarometerINHG As Double, ByVal WindSpeedMPH As Double, ByVal WindDirectionDegree As Double)
        asSetWeather(AltitudeFT, TemperatureF, HumidPercent, BarometerINHG, WindSpeedMPH, WindDirectionDegree)
    End Sub
    ''' <summary>
    ''' All three values come from the last DoAnalysis run that passed the speed and angle guard.
    ''' </summary>
    Public ReadOnly Property CarryYd() As Double
        Get
            Return mCarryYd
        End Get
    End Property
    Public ReadOnly Property CarryOLyd() As Double
        Get
            Return mCarryOL
        End Get
    End Property
    Public ReadOnly Property TotalYd() As Double
        Get
            Return mTotal
        End Get
    End Property
    ''' <summary>
    ''' Changing it takes effect only on the next DoAnalysis call.
    ''' </summary>
    Public Property Distance_Analyzed() As Flight_Distance
        Get
            Return DistanceAnalyzed
        End Get
        Set(ByVal value As Flight_Distance)
            DistanceAnalyzed = value
        End Set
    End Property
    Public Property Set_Speed_Unit() As String
        Get
            Return speedUnit
        End Get
        Set(ByVal value As String)
            speedUnit = value
        End Set
    End Property
    Public Property Set_Distance_Type() As DistanceType
        Get
            Return distUnit
        End Get
        Set(ByVal value As DistanceType)
            distUnit = value
        End Set
    End Property
    ''' <summary>
    ''' The input is feet (distance) or feet per second (speed) and the result is in the selected
    ''' unit; with ReverseToFeet the same factors are inverted to get back to feet or fps.
    ''' </summary>
    Friend Function Convert(ByVal dVal As Double, ByVal type As UnitType, Optional ByVal ReverseToFeet As Boolean = False) As Double
        If Not ReverseToFeet Then
            If type = UnitType.Distance Then
                Select Case distUnit
                    Case DistanceType.Feet
                        Return dVal 'feet
                    Case DistanceType.Meters
                        Return dVal * 0.3048
                    Case DistanceType.Yards
                        ' 300 feet gives 100 yards.
                        Return dVal / 3
                    Case Else
                        Return dVal / 3 'yards
                End Select
            Else
                ' An unrecognised speedUnit matches no case, so the function ends without a Return
                ' and yields 0.
                Select Case speedUnit
                    Case "MPH"
                        ' 88 fps × 3600 / 5280 gives 60 mph.
                        Return (dVal * 3600) / 5280
                    Case "FPS"
                        Return (dVal)
                    Case "KPH"
                        Return (dVal) * 1.09728
                    Case "MPS"   'meters per second
                        Return (dVal) * 0.3048
                End Select
            End If
        Else
            If type = UnitType.Distance Then
                Select Case distUnit
                    Case DistanceType.Feet
                        Return dVal 'feet
                    Case DistanceType.Meters
                        Return dVal / 0.3048
                    Case DistanceType.Yards
                        ' Unlike the forward branch there is no Case Else, so an unlisted distUnit
                        ' returns 0.
                        Return dVal * 3
                End Select
            Else
                Select Case speedUnit
                    Case "MPH"
                        Return (dVal * 5280) / 3600
                    Case "FPS"
                        Return (dVal)
                    Case "KPH"
                        Return (dVal) / 1.09728
                    Case "MPS"   'meters per second
                        Return (dVal) / 0.3048
                End Select
            End If
        End If

    End Function
    ''' <summary>
    ''' Styles header row 0 and header column 0 dark, matching the cleared value cells; DoAnalysis
    ''' later writes the header values into them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        Dim style As CellStyle
        style = Me.grdAnal.Styles.Add("Black")
        style.BackColor = Color.FromArgb(255, 29, 29, 29)
        style.ForeColor = Color.White

        For row As Integer = 0 To Me.grdAnal.Rows.Count - 1
            Me.grdAnal.SetCellStyle(row, 0, style)
        Next

        For col As Integer = 0 To Me.grdAnal.Cols.Count - 1
            Me.grdAnal.SetCellStyle(0, col, style)
        Next


    End Sub
End Class
