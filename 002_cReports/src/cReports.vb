''' <summary>
''' The session report that frmReports shows: company block, customer and session, the last shot,
''' copies of the shot and analysis grids as they stand, and the comment entered through frmComment.
''' </summary>
Public Class cReports

    Public Enum Distance_Unit_Measurement
        Feet
        Meters
        Yards
    End Enum

    Private fmain As Form
    Private frmCmt As frmComment

    Public Property Company__Name As String
    Public Property Company_Address As String
    Public Property Company_City As String
    Public Property Company_State As String
    Public Property Company_Zip As String
    Public Property Company_Phone As String
    Public Property Company_Fax As String
    Public Property Company_Email As String
    Public Property Company_Contact As String
    Public Property CompanyLogo As Image
    Public Property CustomerName As String
    Public Property Session_Activity As String
    Public Property Session_Item As String
    Public Property SpeedNbrLastShot As String
    Public Property SpeedUnit As String
    Public Property LaunchLastShot As String
    Public Property SpinLastShot As String
    Public Property SideSpinLastShot As String
    Public Property SideAngleLastShot As String
    Public Property CarryLastShot As String
    Public Property TotalLastShot As String
    Public Property OfflineLastShot As String
    Public Property SetDistanceMeasurement As Distance_Unit_Measurement = Distance_Unit_Measurement.Yards
    Public Property gridShot As C1.Win.C1FlexGrid.C1FlexGrid
    Public Property grdAnal As C1.Win.C1FlexGrid.C1FlexGrid
    Public Property Comment As String

    ' Set by frmReports and its designer; the report shows none of them.
    Public Property showJapanese As Boolean
    Public Property SessionName As String
    Public Property imageRule As Image
    Public Property imageSideView As Image
    Public Property imageTopView As Image
    Public Property tmpImage As Image
    Public Property Max_FarewayDist As Double
    Public Property Max_FarewayWidthDist As Double
    Public Property ShotArray As Object
    Public Property TestMode As Boolean
    Public Property UserId As Integer

    ''' <summary>
    ''' Takes the main form (as Form: vFit references this library, not the other way round) and
    ''' holds it disabled while the report is open; frmReports_FormClosing enables it again.
    ''' </summary>
    Public Sub SetRef(ByVal fm As Form)
        fmain = fm
        fmain.Enabled = False
    End Sub

    Private Sub cReports_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ShowReport(False)
    End Sub

    ''' <summary>
    ''' frmComment's OK: closes the comment window and shows the report with Comment.
    ''' </summary>
    Public Sub ShowGrd()
        ShowReport(True)
    End Sub

    ''' <summary>
    ''' frmComment's Cancel: closes the comment window and shows the report without a comment.
    ''' </summary>
    Public Sub ShowCancel()
        ShowReport(False)
    End Sub

    Private Sub ShowReport(ByVal withComment As Boolean)
        If frmCmt IsNot Nothing Then
            frmCmt.Close()
            frmCmt = Nothing
        End If
        Dim dist As String = " " & SetDistanceMeasurement.ToString
        picCompanyLogo.Image = CompanyLogo
        lCompany.Text = Company__Name & vbNewLine & Company_Address & vbNewLine & Company_City & ", " & Company_State & " " & Company_Zip & vbNewLine _
            & "Phone: " & Company_Phone & "   Fax: " & Company_Fax & vbNewLine & "Email: " & Company_Email & vbNewLine & "Contact: " & Company_Contact
        lCustomer.Text = "Customer: " & CustomerName & vbNewLine & "Activity: " & Session_Activity & "   Item: " & Session_Item
        lLastShot.Text = "Ball speed: " & SpeedNbrLastShot & " " & SpeedUnit & "   Launch: " & LaunchLastShot & " deg   Spin: " & SpinLastShot _
            & " rpm   Side spin: " & SideSpinLastShot & " rpm   Side angle: " & SideAngleLastShot & " deg" & vbNewLine _
            & "Carry: " & CarryLastShot & dist & "   Total: " & TotalLastShot & dist & "   Offline: " & OfflineLastShot
        CopyGrid(gridShot, grdShotCopy)
        CopyGrid(grdAnal, grdAnalCopy)
        lComment.Text = IIf(withComment, Comment, "")
    End Sub

    Private Sub CopyGrid(ByVal src As C1.Win.C1FlexGrid.C1FlexGrid, ByVal dst As DataGridView)
        dst.Rows.Clear()
        dst.ColumnCount = 0
        If src Is Nothing Then Exit Sub
        dst.ColumnCount = src.Cols.Count
        ' each row as high as its tallest text (border and padding 6), so that captions of several lines show whole
        dst.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        For r As Integer = 0 To src.Rows.Count - 1
            Dim cells(src.Cols.Count - 1) As Object, tallest As Integer = 0
            For c As Integer = 0 To src.Cols.Count - 1
                cells(c) = src.GetDataDisplay(r, c)
                tallest = Math.Max(tallest, TextRenderer.MeasureText(cells(c), dst.Font).Height)
            Next
            dst.Rows.Add(cells)
            dst.Rows(r).Height = Math.Max(dst.Rows(r).Height, tallest + 6)
        Next
    End Sub

    Private Sub butComment_button_Click() Handles butComment.button_Click
        frmCmt = New frmComment
        frmCmt.setRef(Me)
        frmCmt.ShowDialog()
    End Sub

    Private Sub butClose_button_Click() Handles butClose.button_Click
        FindForm.Close()
    End Sub
End Class
