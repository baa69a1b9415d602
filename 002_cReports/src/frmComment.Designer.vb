<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComment
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComment))
        Me.txtComments = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.panReports = New CustomPanelControl.CustomPanel
        Me.butCancel1 = New WindowsControlLibrary1.RoundButton
        Me.butOk1 = New WindowsControlLibrary1.RoundButton
        Me.cs = New cShotSummary.cShotSummary
        Me.grdShot = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.picCompanyLogo = New System.Windows.Forms.PictureBox
        Me.grdShotSubTotal = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.panReports.SuspendLayout()
        CType(Me.grdShot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCompanyLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdShotSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtComments
        '
        Me.txtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComments.Location = New System.Drawing.Point(20, 46)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(411, 221)
        Me.txtComments.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(17, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(212, 22)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Enter report comments"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panReports
        '
        Me.panReports.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panReports.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.panReports.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panReports.BorderWidth = 2
        Me.panReports.Controls.Add(Me.butCancel1)
        Me.panReports.Controls.Add(Me.butOk1)
        Me.panReports.Controls.Add(Me.cs)
        Me.panReports.Controls.Add(Me.grdShot)
        Me.panReports.Controls.Add(Me.picCompanyLogo)
        Me.panReports.Controls.Add(Me.Label6)
        Me.panReports.Controls.Add(Me.txtComments)
        Me.panReports.Controls.Add(Me.grdShotSubTotal)
        Me.panReports.Curvature = 10
        Me.panReports.GradientMode = CustomPanelControl.LinearGradientMode.BackwardDiagonal
        Me.panReports.Location = New System.Drawing.Point(2, 2)
        Me.panReports.Name = "panReports"
        Me.panReports.Size = New System.Drawing.Size(452, 337)
        Me.panReports.TabIndex = 152
        Me.panReports.Tag = "260"
        '
        'butCancel1
        '
        Me.butCancel1.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butCancel1.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butCancel1.ButtonBorderColor = System.Drawing.Color.Black
        Me.butCancel1.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butCancel1.ButtonBorderWidth = 1
        Me.butCancel1.ButtonCurvature = 10
        Me.butCancel1.ButtonCurveMode = CustomPanelControl.CornerCurveMode.BottomEdge
        Me.butCancel1.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCancel1.ButtonForeColor = System.Drawing.Color.Black
        Me.butCancel1.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Horizontal
        Me.butCancel1.ButtonText = "Cancel"
        Me.butCancel1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.butCancel1.Location = New System.Drawing.Point(338, 297)
        Me.butCancel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.butCancel1.Name = "butCancel1"
        Me.butCancel1.Size = New System.Drawing.Size(90, 23)
        Me.butCancel1.TabIndex = 147
        '
        'butOk1
        '
        Me.butOk1.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butOk1.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butOk1.ButtonBorderColor = System.Drawing.Color.Black
        Me.butOk1.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butOk1.ButtonBorderWidth = 1
        Me.butOk1.ButtonCurvature = 10
        Me.butOk1.ButtonCurveMode = CustomPanelControl.CornerCurveMode.BottomEdge
        Me.butOk1.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOk1.ButtonForeColor = System.Drawing.Color.Black
        Me.butOk1.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Horizontal
        Me.butOk1.ButtonText = "OK"
        Me.butOk1.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.butOk1.Location = New System.Drawing.Point(240, 297)
        Me.butOk1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.butOk1.Name = "butOk1"
        Me.butOk1.Size = New System.Drawing.Size(90, 23)
        Me.butOk1.TabIndex = 145
        '
        'cs
        '
        Me.cs.BackGround_Image = Nothing
        Me.cs.DistanceUnit = cShotSummary.cShotSummary.Distance_Unit_Measurement.Yards
        Me.cs.Graph_Image = Nothing
        Me.cs.imagePath = ""
        Me.cs.Location = New System.Drawing.Point(760, 83)
        Me.cs.Max_Distance = 300.0R
        Me.cs.MaxWidthDistance = 150.0R
        Me.cs.Name = "cs"
        Me.cs.OutPutImageFileName = "Graph.bmp"
        Me.cs.PlotSize_Carry_Diameter = 6
        Me.cs.PlotSize_Total_Diameter = 4
        Me.cs.SetBaseImageFT = "GraphBaseFT.bmp"
        Me.cs.SetBaseImageMT = "GraphBaseMT.bmp"
        Me.cs.SetBaseImageYD = "GraphBaseYD.bmp"
        Me.cs.Size = New System.Drawing.Size(700, 350)
        Me.cs.TabIndex = 139
        Me.cs.Tag = "loc 475, 485"
        Me.cs.Visible = False
        '
        'grdShot
        '
        Me.grdShot.BackColor = System.Drawing.Color.White
        Me.grdShot.ColumnInfo = resources.GetString("grdShot.ColumnInfo")
        Me.grdShot.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.grdShot.HighLight = C1.Win.C1FlexGrid.HighLightEnum.WithFocus
        Me.grdShot.Location = New System.Drawing.Point(730, 556)
        Me.grdShot.Name = "grdShot"
        Me.grdShot.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.grdShot.ShowSort = False
        Me.grdShot.Size = New System.Drawing.Size(805, 147)
        Me.grdShot.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("grdShot.Styles"))
        Me.grdShot.TabIndex = 140
        Me.grdShot.Tag = "loc 800, 450"
        Me.grdShot.Tree.Column = 1
        '
        'picCompanyLogo
        '
        Me.picCompanyLogo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picCompanyLogo.Location = New System.Drawing.Point(738, 19)
        Me.picCompanyLogo.Name = "picCompanyLogo"
        Me.picCompanyLogo.Size = New System.Drawing.Size(100, 50)
        Me.picCompanyLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCompanyLogo.TabIndex = 39
        Me.picCompanyLogo.TabStop = False
        '
        'grdShotSubTotal
        '
        Me.grdShotSubTotal.BackColor = System.Drawing.Color.White
        Me.grdShotSubTotal.ColumnInfo = "10,1,0,0,0,85,Columns:"
        Me.grdShotSubTotal.HighLight = C1.Win.C1FlexGrid.HighLightEnum.WithFocus
        Me.grdShotSubTotal.Location = New System.Drawing.Point(0, 0)
        Me.grdShotSubTotal.Name = "grdShotSubTotal"
        Me.grdShotSubTotal.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.grdShotSubTotal.ShowSort = False
        Me.grdShotSubTotal.Size = New System.Drawing.Size(0, 0)
        Me.grdShotSubTotal.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("grdShotSubTotal.Styles"))
        Me.grdShotSubTotal.TabIndex = 146
        Me.grdShotSubTotal.Tag = "Loc 800, 446"
        Me.grdShotSubTotal.Tree.Column = 1
        '
        'frmComment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LimeGreen
        Me.ClientSize = New System.Drawing.Size(459, 343)
        Me.Controls.Add(Me.panReports)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmComment"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter report comments"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.LimeGreen
        Me.panReports.ResumeLayout(False)
        Me.panReports.PerformLayout()
        CType(Me.grdShot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCompanyLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdShotSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents panReports As CustomPanelControl.CustomPanel
    Friend WithEvents butOk1 As WindowsControlLibrary1.RoundButton
    Friend WithEvents cs As cShotSummary.cShotSummary
    Friend WithEvents grdShot As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents picCompanyLogo As System.Windows.Forms.PictureBox
    Friend WithEvents grdShotSubTotal As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents butCancel1 As WindowsControlLibrary1.RoundButton
End Class
