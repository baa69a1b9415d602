Imports Xunit

Public Class AnalysisTests
    <Fact>
    Public Sub ResetGridEmptiesAndRestylesValueCellsAndKeepsHeaders()
        Using a As New cAnalysis.cAnalysis
            Dim g = a.grdAnal
            Assert.Equal(16, g.Rows.Count)
            Assert.Equal(14, g.Cols.Count)
            For r As Integer = 0 To 15
                For c As Integer = 0 To 13
                    g.SetData(r, c, r * 100 + c)
                Next
            Next
            g.SetCellStyle(5, 5, g.Styles.Add("Red"))

            a.resetGrid()

            For r As Integer = 0 To 15
                For c As Integer = 0 To 13
                    If r = 0 Or c = 0 Then
                        Assert.Equal(r * 100 + c, g.GetData(r, c))
                        Assert.Equal("Black", g.GetCellStyle(r, c).Name)
                    Else
                        Assert.Null(g.GetData(r, c))
                        Assert.Equal("White", g.GetCellStyle(r, c).Name)
                    End If
                Next
            Next
            Assert.Equal(Color.FromArgb(255, 29, 29, 29), g.GetCellStyle(15, 13).BackColor)
            Assert.Equal(Color.White, g.GetCellStyle(15, 13).ForeColor)
        End Using
    End Sub
End Class
