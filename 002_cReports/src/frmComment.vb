Public Class frmComment
    Private report As cReports
    ''' <summary>
    ''' Call before OK or Cancel is clicked; both handlers use report.
    ''' </summary>
    Public Sub setRef(ByRef reportControl As cReports)
        report = reportControl
    End Sub
    Private Sub frmComment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtComments.Focus()
    End Sub

    Private Sub butOk1_button_Click() Handles butOk1.button_Click
        report.Comment = Trim(txtComments.Text)
        report.ShowGrd()
    End Sub

    Private Sub butCancel1_button_Click() Handles butCancel1.button_Click
        ' Cancel overwrites any comment the report window already held.
        report.Comment = ""
        report.ShowCancel()
    End Sub
End Class
