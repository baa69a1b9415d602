<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReports
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents CReports1 As cReports.cReports

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReports))
        Me.CReports1 = New cReports.cReports()
        Me.SuspendLayout()
        '
        'CReports1
        '
        Me.CReports1.BackColor = System.Drawing.Color.Transparent
        Me.CReports1.CarryLastShot = Nothing
        Me.CReports1.Company__Name = Nothing
        Me.CReports1.Company_Address = Nothing
        Me.CReports1.Company_City = Nothing
        Me.CReports1.Company_Contact = Nothing
        Me.CReports1.Company_Email = Nothing
        Me.CReports1.Company_Fax = Nothing
        Me.CReports1.Company_Phone = Nothing
        Me.CReports1.Company_State = Nothing
        Me.CReports1.Company_Zip = Nothing
        Me.CReports1.CompanyLogo = Nothing
        Me.CReports1.CustomerName = ""
        Me.CReports1.grdAnal = Nothing
        Me.CReports1.gridShot = Nothing
        Me.CReports1.imageRule = Nothing
        Me.CReports1.imageSideView = Nothing
        Me.CReports1.imageTopView = Nothing
        Me.CReports1.LaunchLastShot = Nothing
        resources.ApplyResources(Me.CReports1, "CReports1")
        Me.CReports1.Max_FarewayDist = 338
        Me.CReports1.Max_FarewayWidthDist = 130
        Me.CReports1.Name = "CReports1"
        Me.CReports1.OfflineLastShot = Nothing
        Me.CReports1.Session_Activity = ""
        Me.CReports1.Session_Item = ""
        Me.CReports1.SessionName = ""
        Me.CReports1.SetDistanceMeasurement = cReports.cReports.Distance_Unit_Measurement.Yards
        Me.CReports1.ShotArray = Nothing
        Me.CReports1.showJapanese = False
        Me.CReports1.SideAngleLastShot = Nothing
        Me.CReports1.SideSpinLastShot = Nothing
        Me.CReports1.SpeedNbrLastShot = Nothing
        Me.CReports1.SpeedUnit = Nothing
        Me.CReports1.SpinLastShot = Nothing
        Me.CReports1.TestMode = False
        Me.CReports1.tmpImage = Nothing
        Me.CReports1.TotalLastShot = Nothing
        Me.CReports1.UserId = 0
        '
        'frmReports
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.CReports1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmReports"
        Me.TransparencyKey = System.Drawing.Color.LimeGreen
        Me.ResumeLayout(False)

    End Sub

End Class
