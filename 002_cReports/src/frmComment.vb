Public Class frmComment
    Private f1 As cReports
    ''' <summary>
    ''' Call before OK or Cancel is clicked; both handlers use f1.
    ''' </summary>
    Public Sub setRef(ByRef fmain As cReports)
        f1 = fmain
    End Sub
    Private Sub frmComment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtComments.Focus()
    End Sub

    Private Sub butOk1_button_Click() Handles butOk1.button_Click
        f1.Comment = Trim(txtComments.Text)
        f1.ShowGrd()
    End Sub

    Private Sub butCancel1_button_Click() Handles butCancel1.button_Click
        ' Cancel overwrites any comment the report window already held.
        f1.Comment = ""
        f1.ShowCancel()
    End Sub
End Class
