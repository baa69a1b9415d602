' Fills a report control with company details from the Company table of the current Jet database,
' and with session and last-shot values read from the main form. It then re-enables the main form
' when this window closes. SetRef must run before the report is used: it stores the main form,
' passes it to the report control, reads the database and copies the screen values. Any failure
' along the way is shown in a message box.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports Jet.OleDb

Public Class frmReports

    Private fmain As vFit.Form1

    Public Sub SetRef(ByRef fm As vFit.Form1)
        fmain = fm
        CReports1.SetRef(fmain)
        ' An exception in the query or in any assignment jumps to the Catch, so every field after
        ' the failing line keeps its previous value.
        Try 
            Dim cmd As OleDbCommand
            Dim cn As OleDbConnection
            Dim rdr As OleDbDataReader
            cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & fmain.CurrDatabase & "; Persist Security Info=False; Password=" & fmain.DBPassword & ";User ID=Admin; Jet OLEDB:System Database=" & Application.StartupPath & "\System.mdw; Jet OLEDB:Database Password=" & fmain.DBPassword)

            cmd = New OleDbCommand("SELECT * FROM Company", cn)

            With cmd
                .Connection.Open()
                rdr = .ExecuteReader(CommandBehavior.Default)
                ' Each row overwrites the previous one, so with several companies the last row
                ' wins; with no rows the company fields are left unchanged.
                Do While rdr.Read
                    CReports1.Company__Name = rdr("CompanyName")
                    CReports1.Company_Address = rdr("Address")
                    CReports1.Company_City = rdr("City")
                    CReports1.Company_State = rdr("State")
                    CReports1.Company_Zip = rdr("Zip")
                    CReports1.Company_Phone = rdr("Phone")
                    CReports1.Company_Fax = rdr("Fax")
                    CReports1.Company_Email = rdr("Email")
                    CReports1.Company_Contact = rdr("Contact")
                    ' A logo is loaded only when LogoPath is not null, not blank after trimming,
                    ' and Dir finds a file at that path.
                    If (Not rdr.IsDBNull(rdr.GetOrdinal("LogoPath"))) Then
                        If Len(Trim(rdr("LogoPath"))) > 0 Then
                            If Len(Dir(rdr("LogoPath"))) > 0 Then
                                CReports1.CompanyLogo = Image.FromFile(Replace(rdr("LogoPath"), "\", IO.Path.DirectorySeparatorChar)) ' GDI+ takes only the platform separator
                            End If
                        End If
                    End If
                Loop
                rdr.Close()
                cn.Close()
            End With

            CReports1.CustomerName = fmain.uName
            CReports1.Session_Activity = fmain.lActivity.Text
            CReports1.Session_Item = fmain.llItem.Text

            ' True only for an exact match on "Japanese"; any other language string gives False.
            CReports1.showJapanese = fmain.CurrLanguage = "Japanese"

            CReports1.gridShot = fmain.grdShot
            CReports1.grdAnal = fmain.Analysis.grdAnal

            CReports1.SideAngleLastShot = fmain.txtSideAngle.Text
            CReports1.SideSpinLastShot = fmain.txtSideSpin.Text
            CReports1.SpeedNbrLastShot = fmain.txtBallSpeed.Text
            CReports1.SpeedUnit = fmain.lSpeedMeasurent.Text

            ' Yards is set here no matter what unit the main form shows.
            CReports1.SetDistanceMeasurement = cReports.cReports.Distance_Unit_Measurement.Yards

            CReports1.SpinLastShot = fmain.txtBackSpin.Text
            CReports1.OfflineLastShot = fmain.lOffline.Text
            CReports1.LaunchLastShot = fmain.DialLaunchAngle.DialValue
            CReports1.TotalLastShot = fmain.lTotalDist.Text
            CReports1.CarryLastShot = fmain.lCarry.Text
        Catch ex As Exception
            MsgBox("Error: SetRef Reports: " & vbNewLine & vbNewLine & ex.Message)
        End Try
    End Sub

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub frmReports_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the one from butOk_Click, so the main form always regains
        ' input.
        fmain.Enabled = True
    End Sub

End Class
