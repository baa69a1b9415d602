Imports Xunit

''' <summary>
''' Exercises the cAnalysis control's 16 by 14 grid. Row 0 and column 0 are headers; rows 1 to 15
''' are spin steps and columns 1 to 13 are launch-angle steps. Each value cell holds a whole-number
''' distance, coloured against the measured shot.
''' </summary>
Public Class AnalysisTests
    <Fact>
    Public Sub ResetGridEmptiesAndRestylesValueCellsAndKeepsHeaders()
        Using a As New cAnalysis.cAnalysis
            Dim g = a.grdAnal
            ' Row 0 and column 0 are headers, which leaves 15 spin rows and 13 angle columns of
            ' values.
            Assert.Equal(16, g.Rows.Count)
            Assert.Equal(14, g.Cols.Count)
            For r As Integer = 0 To 15
                For c As Integer = 0 To 13
                    ' Each cell gets a distinct number, r × 100 + c, so cell (5, 5) holds 505.
                    ' This lets the headers be checked unchanged, one by one, after the reset.
                    g.SetData(r, c, r * 100 + c)
                Next
            Next
            ' A Red style on a value cell checks that resetGrid replaces styles as well as data.
            g.SetCellStyle(5, 5, g.Styles.Add("Red"))

            a.resetGrid()

            For r As Integer = 0 To 15
                For c As Integer = 0 To 13
                    ' Or evaluates both sides here, which is harmless. A cell is a header when
                    ' either index is 0, and headers keep their number and take the Black style.
                    If r = 0 Or c = 0 Then
                        Assert.Equal(r * 100 + c, g.GetData(r, c))
                        Assert.Equal("Black", g.GetCellStyle(r, c).Name)
                    Else
                        Assert.Null(g.GetData(r, c))
                        Assert.Equal("White", g.GetCellStyle(r, c).Name)
                    End If
                Next
            Next
            ' The style named White is drawn on a dark grey back (29, 29, 29) with white text. It
            ' is checked on the last value cell, (15, 13).
            Assert.Equal(Color.FromArgb(255, 29, 29, 29), g.GetCellStyle(15, 13).BackColor)
            Assert.Equal(Color.White, g.GetCellStyle(15, 13).ForeColor)
        End Using
    End Sub
    ' The table's value cells (rows 1-15 spin, columns 1-13 angle) as whole numbers and style names.
    Private Shared Function Cells(ByVal a As cAnalysis.cAnalysis, ByVal styles As Boolean) As String()
        ' Flattens all 16 × 14 cells row by row into 224 strings, so two snapshots compare with
        ' one Assert.Equal. A cell without a style reads as an empty string.
        Dim g = a.grdAnal
        Return (From r In Enumerable.Range(0, 16) From c In Enumerable.Range(0, 14)
                Select If(styles, If(g.GetCellStyle(r, c) Is Nothing, "", g.GetCellStyle(r, c).Name), CStr(g.GetData(r, c)))).ToArray()
    End Function

    ' Checks every cell against m, the value of the yellow cell at (row, col): red below m - 1, green above
    ' m + 1, black between; returns the cell values.
    Private Shared Function CheckColours(ByVal a As cAnalysis.cAnalysis, ByVal row As Integer, ByVal col As Integer) As Integer(,)
        ' The reference value m is read from the given cell before the loop, so later cells are
        ' all judged against the same number.
        Dim g = a.grdAnal, v(15, 13) As Integer, m As Integer = CInt(g.GetData(row, col))
        Dim names As New List(Of String)
        For r As Integer = 1 To 15
            For c As Integer = 1 To 13
                v(r, c) = CInt(g.GetData(r, c))
                names.Add(g.GetCellStyle(r, c).Name)
                ' The comparisons are on whole numbers. With m = 250, a cell holding 248 or 252
                ' stays Black, 247 is Red and 253 is Green.
                Assert.Equal(If(r = row And c = col, "Yellow", If(v(r, c) < m - 1, "Red", If(v(r, c) > m + 1, "Green", "Black"))), names.Last)
            Next
        Next
        ' Requiring both colours makes sure the table reaches below and above the shot, so the
        ' colour check is not met trivially.
        Assert.Contains("Red", names)
        Assert.Contains("Green", names)
        Return v
    End Function

    <Fact>
    Public Sub DriverShotTableMarksTheShotAndColoursEachCellAgainstItsCarry()
        Using a As New cAnalysis.cAnalysis
            ' The shot is 220 ft/s at 11 degrees with 2750 rpm. The two zeros are passed through
            ' as the remaining arguments.
            a.DoAnalysis(220, 11, 2750, 0, 0)
            For c As Integer = 1 To 13
                ' Angle columns step by 0.5 degree: column 1 is 8.0, column 7 is 11.0 and column
                ' 13 is 14.0.
                Assert.Equal(7.5 + c * 0.5, CDbl(a.grdAnal.GetData(0, c)))
            Next
            For r As Integer = 1 To 15
                ' Spin rows step by 250 rpm: row 1 is 750, row 9 is 2750 and row 15 is 4250.
                Assert.Equal(500 + r * 250, CInt(a.grdAnal.GetData(r, 0)))
            Next
            ' The measured shot is the cell at 2750 rpm and 11 degrees, so the yellow cell holds its carry.
            Dim carry As Integer = CheckColours(a, 9, 7)(9, 7)
            ' The yellow cell's carry must fall in a plausible driver range.
            Assert.InRange(carry, 230, 265)
            ' At the same spin, the 8 degree column carries less than the shot's 11 degrees.
            Assert.True(CInt(a.grdAnal.GetData(9, 1)) < carry)
            ' the shot's own flight, in yards
            Assert.InRange(a.CarryYd, carry - 1, carry + 1)
            ' The total is larger than the carry because it adds the roll.
            Assert.True(a.TotalYd > a.CarryYd)

            ' A shot under 10 ft/s or under 1 degree leaves the table as it was.
            Dim data = Cells(a, False), styles = Cells(a, True)
            ' 9.9 ft/s is just under the 10 ft/s floor. The 5000 rpm would otherwise move the spin
            ' rows, so an unchanged table proves the shot was ignored.
            a.DoAnalysis(9.9, 20, 5000, 0, 0)
            ' 0.9 degree is just under the 1 degree floor, again with a spin that would move the
            ' rows.
            a.DoAnalysis(220, 0.9, 5000, 0, 0)
            ' Both data and style snapshots must match, so neither values nor colours were
            ' touched.
            Assert.Equal(data, Cells(a, False))
            Assert.Equal(styles, Cells(a, True))
        End Using
    End Sub

    <Fact>
    Public Sub WedgeShotTableStartsAtTheWholeDegreeAndMarksTheNearestCell()
        Using a As New cAnalysis.cAnalysis
            ' A wedge shot at 30.4 degrees and 8100 rpm, which puts the table far from the driver
            ' ranges.
            a.DoAnalysis(100, 30.4, 8100, 0, 0)
            ' Columns begin at 27.0 and step 0.5, so column 13 is 27 + 12 × 0.5 = 33.0.
            Assert.Equal(27.0, CDbl(a.grdAnal.GetData(0, 1)))
            Assert.Equal(33.0, CDbl(a.grdAnal.GetData(0, 13)))
            ' Rows run 6250 + (r − 1) × 250, so row 15 is 9750 and row 8 is 8000.
            Assert.Equal(6250, CInt(a.grdAnal.GetData(1, 0)))
            Assert.Equal(9750, CInt(a.grdAnal.GetData(15, 0)))
            ' Nearest to 30.4 degrees and 8100 rpm: the 30.5 column and the 8000 row.
            Dim styles = Cells(a, True)
            ' Exactly one of the 224 styles is Yellow.
            Assert.Single(styles, "Yellow")
            ' Column 8 is 27 + 7 × 0.5 = 30.5, which is 0.1 from 30.4 while 30.0 is 0.4 away. Row
            ' 8 is 8000, 100 rpm from 8100.
            Assert.Equal("Yellow", a.grdAnal.GetCellStyle(8, 8).Name)
            ' Every colour fits one measured carry m.
            Dim v = (From r In Enumerable.Range(1, 15) From c In Enumerable.Range(1, 13) Where r <> 8 Or c <> 8
                     Select New With {.d = CInt(a.grdAnal.GetData(r, c)), .s = a.grdAnal.GetCellStyle(r, c).Name}).ToList()
            ' The shot's own carry is not shown in any cell, so every whole number between the
            ' smallest and largest cell value is tried as m. Each candidate is kept only if it
            ' explains every cell's colour, the yellow cell excluded.
            Dim fits = Enumerable.Range(v.Min(Function(x) x.d), v.Max(Function(x) x.d) - v.Min(Function(x) x.d) + 1).Where(Function(m) v.All(Function(x) _
                x.s = If(x.d < m - 1, "Red", If(x.d > m + 1, "Green", "Black")))).ToList()
            Assert.NotEmpty(fits)
            ' The first consistent m has to lie in a wedge's carry range.
            Assert.InRange(fits(0), 55, 85)

            ' A low spin floors the first spin row at 0.
            a.DoAnalysis(150, 20, 1200, 0, 0)
            ' With 1200 rpm the spin rows cannot go below zero, so row 1 is 0 and row 15 is 0 + 14
            ' × 250 = 3500.
            Assert.Equal(0, CInt(a.grdAnal.GetData(1, 0)))
            Assert.Equal(3500, CInt(a.grdAnal.GetData(15, 0)))
        End Using
    End Sub

    <Fact>
    Public Sub DistanceAnalyzedSwitchesTheCellsBetweenCarryRollAndTotal()
        Using a As New cAnalysis.cAnalysis
            ' The same shot is analysed three times, once for each Distance_Analyzed setting. Each
            ' run is coloured against its own yellow cell at (9, 7).
            a.DoAnalysis(220, 11, 2750, 0, 0)
            Dim carry = CheckColours(a, 9, 7)
            ' The setting is changed before the next DoAnalysis, which then fills the cells with
            ' roll instead of carry.
            a.Distance_Analyzed = cAnalysis.cAnalysis.Flight_Distance.Roll
            a.DoAnalysis(220, 11, 2750, 0, 0)
            Dim roll = CheckColours(a, 9, 7)
            a.Distance_Analyzed = cAnalysis.cAnalysis.Flight_Distance.TotalDistance
            a.DoAnalysis(220, 11, 2750, 0, 0)
            Dim total = CheckColours(a, 9, 7)
            For r As Integer = 1 To 15
                For c As Integer = 1 To 13
                    ' Every roll is at least 1 yard and at most half the carry of the same cell,
                    ' using integer division.
                    Assert.InRange(roll(r, c), 1, carry(r, c) \ 2)
                    ' Each cell is a rounded whole number, so carry plus roll may differ from the
                    ' total by 1 either way.
                    Assert.InRange(total(r, c) - carry(r, c) - roll(r, c), -1, 1)
                Next
            Next
        End Using
    End Sub
End Class
