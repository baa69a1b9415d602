<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cReports
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.panReport = New CustomPanelControl.CustomPanel
        Me.picCompanyLogo = New System.Windows.Forms.PictureBox
        Me.lCompany = New System.Windows.Forms.Label
        Me.lCustomer = New System.Windows.Forms.Label
        Me.lLastShot = New System.Windows.Forms.Label
        Me.grdShotCopy = New System.Windows.Forms.DataGridView
        Me.grdAnalCopy = New System.Windows.Forms.DataGridView
        Me.lComment = New System.Windows.Forms.Label
        Me.butComment = New WindowsControlLibrary1.RoundButton
        Me.butClose = New WindowsControlLibrary1.RoundButton
        Me.panReport.SuspendLayout()
        CType(Me.picCompanyLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdShotCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAnalCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panReport
        '
        Me.panReport.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panReport.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.panReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panReport.BorderWidth = 2
        Me.panReport.Controls.Add(Me.picCompanyLogo)
        Me.panReport.Controls.Add(Me.lCompany)
        Me.panReport.Controls.Add(Me.lCustomer)
        Me.panReport.Controls.Add(Me.lLastShot)
        Me.panReport.Controls.Add(Me.grdShotCopy)
        Me.panReport.Controls.Add(Me.grdAnalCopy)
        Me.panReport.Controls.Add(Me.lComment)
        Me.panReport.Controls.Add(Me.butComment)
        Me.panReport.Controls.Add(Me.butClose)
        Me.panReport.Curvature = 10
        Me.panReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panReport.GradientMode = CustomPanelControl.LinearGradientMode.BackwardDiagonal
        Me.panReport.Name = "panReport"
        Me.panReport.TabIndex = 0
        '
        'picCompanyLogo
        '
        Me.picCompanyLogo.BackColor = System.Drawing.Color.Transparent
        Me.picCompanyLogo.Location = New System.Drawing.Point(20, 15)
        Me.picCompanyLogo.Name = "picCompanyLogo"
        Me.picCompanyLogo.Size = New System.Drawing.Size(200, 100)
        Me.picCompanyLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picCompanyLogo.TabIndex = 1
        Me.picCompanyLogo.TabStop = False
        '
        'lCompany
        '
        Me.lCompany.BackColor = System.Drawing.Color.Transparent
        Me.lCompany.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lCompany.Location = New System.Drawing.Point(240, 15)
        Me.lCompany.Name = "lCompany"
        Me.lCompany.Size = New System.Drawing.Size(540, 100)
        Me.lCompany.TabIndex = 2
        '
        'lCustomer
        '
        Me.lCustomer.BackColor = System.Drawing.Color.Transparent
        Me.lCustomer.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lCustomer.Location = New System.Drawing.Point(20, 125)
        Me.lCustomer.Name = "lCustomer"
        Me.lCustomer.Size = New System.Drawing.Size(760, 40)
        Me.lCustomer.TabIndex = 3
        '
        'lLastShot
        '
        Me.lLastShot.BackColor = System.Drawing.Color.Transparent
        Me.lLastShot.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lLastShot.Location = New System.Drawing.Point(20, 170)
        Me.lLastShot.Name = "lLastShot"
        Me.lLastShot.Size = New System.Drawing.Size(760, 40)
        Me.lLastShot.TabIndex = 4
        '
        'grdShotCopy
        '
        Me.grdShotCopy.AllowUserToAddRows = False
        Me.grdShotCopy.ColumnHeadersVisible = False
        Me.grdShotCopy.Location = New System.Drawing.Point(20, 215)
        Me.grdShotCopy.Name = "grdShotCopy"
        Me.grdShotCopy.ReadOnly = True
        Me.grdShotCopy.RowHeadersVisible = False
        Me.grdShotCopy.Size = New System.Drawing.Size(760, 150)
        Me.grdShotCopy.TabIndex = 5
        '
        'grdAnalCopy
        '
        Me.grdAnalCopy.AllowUserToAddRows = False
        Me.grdAnalCopy.ColumnHeadersVisible = False
        Me.grdAnalCopy.Location = New System.Drawing.Point(20, 375)
        Me.grdAnalCopy.Name = "grdAnalCopy"
        Me.grdAnalCopy.ReadOnly = True
        Me.grdAnalCopy.RowHeadersVisible = False
        Me.grdAnalCopy.Size = New System.Drawing.Size(760, 150)
        Me.grdAnalCopy.TabIndex = 6
        '
        'lComment
        '
        Me.lComment.BackColor = System.Drawing.Color.Transparent
        Me.lComment.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lComment.Location = New System.Drawing.Point(20, 535)
        Me.lComment.Name = "lComment"
        Me.lComment.Size = New System.Drawing.Size(760, 60)
        Me.lComment.TabIndex = 7
        '
        'butComment
        '
        Me.butComment.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butComment.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butComment.ButtonFont = New System.Drawing.Font("Verdana", 11.25!)
        Me.butComment.ButtonForeColor = System.Drawing.Color.Black
        Me.butComment.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Horizontal
        Me.butComment.ButtonText = "Comment"
        Me.butComment.Location = New System.Drawing.Point(560, 605)
        Me.butComment.Name = "butComment"
        Me.butComment.Size = New System.Drawing.Size(105, 23)
        Me.butComment.TabIndex = 8
        '
        'butClose
        '
        Me.butClose.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butClose.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butClose.ButtonFont = New System.Drawing.Font("Verdana", 11.25!)
        Me.butClose.ButtonForeColor = System.Drawing.Color.Black
        Me.butClose.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Horizontal
        Me.butClose.ButtonText = "Close"
        Me.butClose.Location = New System.Drawing.Point(675, 605)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(105, 23)
        Me.butClose.TabIndex = 9
        '
        'cReports
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.panReport)
        Me.Name = "cReports"
        Me.Size = New System.Drawing.Size(800, 645)
        Me.panReport.ResumeLayout(False)
        CType(Me.picCompanyLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdShotCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAnalCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panReport As CustomPanelControl.CustomPanel
    Friend WithEvents picCompanyLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lCompany As System.Windows.Forms.Label
    Friend WithEvents lCustomer As System.Windows.Forms.Label
    Friend WithEvents lLastShot As System.Windows.Forms.Label
    Friend WithEvents grdShotCopy As System.Windows.Forms.DataGridView
    Friend WithEvents grdAnalCopy As System.Windows.Forms.DataGridView
    Friend WithEvents lComment As System.Windows.Forms.Label
    Friend WithEvents butComment As WindowsControlLibrary1.RoundButton
    Friend WithEvents butClose As WindowsControlLibrary1.RoundButton
End Class
