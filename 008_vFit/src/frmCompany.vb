' Shows and saves the single company record held in the Company table of a Jet database. SetRef
' must run before the form loads, because Load builds its connection from the main form's database
' path and password. Load fills the fields, sets NewCompany to whether a row exists and remembers
' the loaded logo path in CompanyLogoPath. The update button compares that path with the field to
' decide whether to copy a newly chosen image, then inserts or updates the row and closes the
' form.
Imports Jet.OleDb

Public Class frmCompany

    Dim fMain As Form1
    Dim NewCompany As Boolean = True
    Dim CompanyLogoPath As String = ""

    ''' <summary>
    ''' Keeps the main form, whose CurrDatabase and DBPassword both Load and the update build their
    ''' connection strings from.
    ''' </summary>
    Sub SetRef(ByRef fm As Form1)
        fMain = fm
        Me.Focus()
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Doubles each apostrophe, so O'Neil becomes O''Neil, the escaping a quoted SQL literal needs.
    ''' </summary>
    Private Function chkStr(ByVal txt As String) As String
        Return txt.Replace("'", "''")
    End Function

    Private Sub frmCompany_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Each height goes up and back down by one, ending where it started while still passing
        ' through a size change.
        butSearch2.Height += 1
        butSearch2.Height -= 1

        butUpdate.Height += 1
        butUpdate.Height -= 1

        butClose.Height += 1
        butClose.Height -= 1

        Dim Aquery As String
        Dim cmd1 As OleDbCommand
        ' The startup path and CurrDatabase are joined with no separator, so CurrDatabase has to
        ' supply its own leading backslash; the workgroup file System.mdw is expected in the
        ' startup folder.
        Dim ocon As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & fMain.CurrDatabase & "; Persist Security Info=False; Password=" & fMain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & fMain.DBPassword)
        Dim odr As OleDbDataReader

        Aquery = "Select * from Company;"
        cmd1 = New OleDbCommand(Aquery, ocon)
        cmd1.Connection.Open()
        ' SingleRow lets the reader return at most one row, so the loop below fills the fields
        ' once or not at all.
        odr = cmd1.ExecuteReader(CommandBehavior.SingleRow)
        NewCompany = Not odr.HasRows

        Do While (odr.Read())
            txtName.Text = odr("CompanyName")
            txtAddr.Text = odr("Address")
            txtCity.Text = odr("city")
            cmbState.Text = odr("State")
            txtZip.Text = odr("zip")

            txtPhone.Text = odr("phone")
            txtFax.Text = odr("fax")
            txtEmail.Text = odr("email")
            txtContact.Text = odr("Contact")
            txtLogoPath.Text = odr("LogoPath")
            ' A blank stored path leaves CompanyLogoPath empty, which the update compares against
            ' the field.
            If Len(Trim(txtLogoPath.Text)) > 0 Then CompanyLogoPath = Trim(txtLogoPath.Text)
        Loop
        odr.Close()
        ocon.Close()

        System.Windows.Forms.Application.DoEvents()
        Me.BringToFront()
        txtName.Focus()

    End Sub

    Private Sub butUpdate_button_Click() Handles butUpdate.button_Click
        On Error GoTo pEH

        Dim ocon As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & fMain.CurrDatabase & "; Persist Security Info=False; Password=" & fMain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & fMain.DBPassword)
        Dim sPracticePath As String = ""
        Dim sLogoPath As String = ""

        ' A changed, non-empty path to an existing file is copied into the images folder, and the
        ' copy's path is stored, so D:\pics\logo.bmp becomes StartupPath\images\logo.bmp. A
        ' changed path that is blank or points to no file stores an empty logo path. An unchanged
        ' path is kept as typed.
        If CompanyLogoPath <> Trim(txtLogoPath.Text) Then

            If txtLogoPath.TextLength > 0 Then
                If Len(Dir(txtLogoPath.Text)) > 0 Then
                    FileCopy(txtLogoPath.Text, Application.StartupPath & "\images\" & System.IO.Path.GetFileName(txtLogoPath.Text))
                    sLogoPath = Application.StartupPath & "\images\" & System.IO.Path.GetFileName(txtLogoPath.Text)
                End If
            End If

        Else
            sLogoPath = Trim(txtLogoPath.Text)
        End If


        If NewCompany Then

            ' OleDb binds ? placeholders by position, not by name, so the AddWithValue calls must
            ' follow the column order in this statement.
            Dim sSQL As String = "INSERT INTO Company (CompanyName, Address, City, State, Zip, Phone, Email, Contact, Fax, PracticePath, LogoPath) values (" _
                        & "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"


            Dim oleCMD As OleDbCommand = New OleDbCommand(sSQL, ocon)
            oleCMD.Parameters.AddWithValue("@CompanyName", Trim(txtName.Text))
            oleCMD.Parameters.AddWithValue("@Address", Trim(txtAddr.Text))
            oleCMD.Parameters.AddWithValue("@City", Trim(txtCity.Text))
            oleCMD.Parameters.AddWithValue("@State", Trim(cmbState.Text))
            oleCMD.Parameters.AddWithValue("@Zip", Trim(txtZip.Text))
            oleCMD.Parameters.AddWithValue("@Phone", Trim(txtPhone.Text))
            oleCMD.Parameters.AddWithValue("@Email", Trim(txtEmail.Text))
            oleCMD.Parameters.AddWithValue("@Contact", Trim(txtContact.Text))
            oleCMD.Parameters.AddWithValue("@Fax", Trim(txtFax.Text))
            oleCMD.Parameters.AddWithValue("@PracticePath", sPracticePath)
            oleCMD.Parameters.AddWithValue("@LogoPath", sLogoPath)

            ocon.Open()
            oleCMD.ExecuteNonQuery()
            ocon.Close()

        Else

            ' With no WHERE clause, the update rewrites every row of Company. In this statement
            ' LogoPath comes before PracticePath, which is the reverse of the insert, and the
            ' parameters below follow that order.
            Dim sSQL As String = "UPDATE Company SET " _
                        & "CompanyName = ?, " _
                        & "Address = ?, " _
                        & "City = ?, " _
                        & "State = ?, " _
                        & "Zip = ?, " _
                        & "Phone = ?, " _
                        & "email = ?, " _
                        & "Contact = ?, " _
                        & "Fax = ?, " _
                        & "LogoPath = ?, " _
                        & "PracticePath = ?;"

            Dim oleCMD As OleDbCommand = New OleDbCommand(sSQL, ocon)
            oleCMD.Parameters.AddWithValue("@CompanyName", Trim(txtName.Text))
            oleCMD.Parameters.AddWithValue("@Address", Trim(txtAddr.Text))
            oleCMD.Parameters.AddWithValue("@City", Trim(txtCity.Text))
            oleCMD.Parameters.AddWithValue("@State", Trim(cmbState.Text))
            oleCMD.Parameters.AddWithValue("@Zip", Trim(txtZip.Text))
            oleCMD.Parameters.AddWithValue("@Phone", Trim(txtPhone.Text))
            oleCMD.Parameters.AddWithValue("@Email", Trim(txtEmail.Text))
            oleCMD.Parameters.AddWithValue("@Contact", Trim(txtContact.Text))
            oleCMD.Parameters.AddWithValue("@Fax", Trim(txtFax.Text))
            oleCMD.Parameters.AddWithValue("@LogoPath", sLogoPath)
            oleCMD.Parameters.AddWithValue("@PracticePath", sPracticePath)

            ocon.Open()
            oleCMD.ExecuteNonQuery()
            ocon.Close()
        End If

        ' The form closes only after the statement succeeds, because any error jumps to pEH first.
        Me.Close()
        Exit Sub
pEH:
        MsgBox("Error Updating Company Information." & vbCrLf & vbCrLf & Err.Description, , "Error")
        ' The steps after the one that failed don't run and the window stays open, so nothing is stored as saved.
        Exit Sub
    End Sub

    Private Sub butClose_button_Click() Handles butClose.button_Click
        Me.Close()
    End Sub

    Private Sub butSearch2_button_Click() Handles butSearch2.button_Click
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Image Types|*.bmp;*.jpeg;*.jpg"

        ' Cancelling clears the path, so a later save stores an empty logo path if the company had
        ' one.
        If ofd.ShowDialog = DialogResult.OK Then
            txtLogoPath.Text = ofd.FileName
        Else
            txtLogoPath.Text = ""
        End If

    End Sub

End Class
