Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.picVector = New System.Windows.Forms.PictureBox()
        Me.picClose = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lExit = New System.Windows.Forms.Label()
        Me.picMin = New System.Windows.Forms.PictureBox()
        Me.lShotHistExpand = New System.Windows.Forms.Label()
        Me.lReports = New System.Windows.Forms.Label()
        Me.lOptions = New System.Windows.Forms.Label()
        Me.lHelp = New System.Windows.Forms.Label()
        Me.lSetupWizard = New System.Windows.Forms.Label()
        Me.lShowAdvMode = New System.Windows.Forms.Label()
        Me.lSetPreferences = New System.Windows.Forms.Label()
        Me.grdShot = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.ShotMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DelShot = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.chkDisplayAvg = New System.Windows.Forms.CheckBox()
        Me.panMenuOptions = New CustomPanelControl.CustomPanel()
        Me.lExportTxt = New System.Windows.Forms.Label()
        Me.lUpdateCompany = New System.Windows.Forms.Label()
        Me.lExportExcel = New System.Windows.Forms.Label()
        Me.picBall = New System.Windows.Forms.PictureBox()
        Me.lStatus = New System.Windows.Forms.Label()
        Me.lstat = New System.Windows.Forms.Label()
        Me.txtSideAngle = New System.Windows.Forms.TextBox()
        Me.txtSideSpin = New System.Windows.Forms.TextBox()
        Me.txtBackSpin = New System.Windows.Forms.TextBox()
        Me.txtLaunchAngle = New System.Windows.Forms.TextBox()
        Me.txtBallSpeed = New System.Windows.Forms.TextBox()
        Me.panClubImpact = New System.Windows.Forms.Panel()
        Me.Impact1 = New cImpact.Impact()
        Me.picClubImpact = New System.Windows.Forms.PictureBox()
        Me.lScore = New System.Windows.Forms.Label()
        Me.lCarry = New System.Windows.Forms.Label()
        Me.lCarryAvg = New System.Windows.Forms.Label()
        Me.lOffline = New System.Windows.Forms.Label()
        Me.lOfflineAvg = New System.Windows.Forms.Label()
        Me.lTotalDistAvg = New System.Windows.Forms.Label()
        Me.lTotalDist = New System.Windows.Forms.Label()
        Me.lCustName = New System.Windows.Forms.Label()
        Me.lActivity = New System.Windows.Forms.Label()
        Me.lPlusStudent = New System.Windows.Forms.Label()
        Me.lPlusItem = New System.Windows.Forms.Label()
        Me.lPlusActivity = New System.Windows.Forms.Label()
        Me.panColor = New CustomPanelControl.CustomPanel()
        Me.radGrey = New System.Windows.Forms.RadioButton()
        Me.radFuchsia = New System.Windows.Forms.RadioButton()
        Me.radPink = New System.Windows.Forms.RadioButton()
        Me.radGold = New System.Windows.Forms.RadioButton()
        Me.radTeal = New System.Windows.Forms.RadioButton()
        Me.radBrown = New System.Windows.Forms.RadioButton()
        Me.radYellow = New System.Windows.Forms.RadioButton()
        Me.radDarkGreen = New System.Windows.Forms.RadioButton()
        Me.butColorOk = New WindowsControlLibrary1.RoundButton()
        Me.radOrange = New System.Windows.Forms.RadioButton()
        Me.radPurple = New System.Windows.Forms.RadioButton()
        Me.radLightGreen = New System.Windows.Forms.RadioButton()
        Me.radRed = New System.Windows.Forms.RadioButton()
        Me.radBlue = New System.Windows.Forms.RadioButton()
        Me.radNone = New System.Windows.Forms.RadioButton()
        Me.butOkColor = New WindowsControlLibrary1.RoundButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.butAnalyze = New WindowsControlLibrary1.RoundButton()
        Me.lCarryAnal = New System.Windows.Forms.Label()
        Me.lOfflineAnal = New System.Windows.Forms.Label()
        Me.lTotalAnal = New System.Windows.Forms.Label()
        Me.panAnalysis = New System.Windows.Forms.Panel()
        Me.Analysis = New cAnalysis.cAnalysis()
        Me.picAnalysis = New System.Windows.Forms.PictureBox()
        Me.panProfile = New System.Windows.Forms.Panel()
        Me.ldistMeasurent = New System.Windows.Forms.Label()
        Me.lSpeedMeasurent = New System.Windows.Forms.Label()
        Me.llItem = New ZBobb.AlphaBlendTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteShot = New System.Windows.Forms.ToolStripMenuItem()
        Me.panCalibration = New CustomPanelControl.CustomPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lCalibrationComplete = New System.Windows.Forms.Label()
        Me.butCancelCalibrate = New WindowsControlLibrary1.RoundButton()
        Me.butCalibrate = New WindowsControlLibrary1.RoundButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.panVprocess = New System.Windows.Forms.Panel()
        Me.lDescAngle = New System.Windows.Forms.Label()
        Me.lScoreAnal = New System.Windows.Forms.Label()
        Me.lShotCnt = New System.Windows.Forms.Label()
        Me.lShotMaxCnt = New System.Windows.Forms.Label()
        Me.lNav = New System.Windows.Forms.Label()
        Me.lReset = New System.Windows.Forms.Label()
        Me.lClearPlots = New System.Windows.Forms.Label()
        Me.panGrdShot = New System.Windows.Forms.Panel()
        Me.panHelp = New CustomPanelControl.CustomPanel()
        Me.lFirmware = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lUserGuide = New System.Windows.Forms.Label()
        Me.lFirm = New System.Windows.Forms.Label()
        Me.panFirmWarningMsg = New CustomPanelControl.CustomPanel()
        Me.butOKFirmMsg = New WindowsControlLibrary1.RoundButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.panCalibrationWarning = New CustomPanelControl.CustomPanel()
        Me.butOkCalibrateWarning = New WindowsControlLibrary1.RoundButton()
        Me.chkCalibrationDONTShow = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SideView = New cSideView.cSideView1()
        Me.DialDescAngle = New vBFM_Dial.Dial()
        Me.DialSideAngle = New vBFM_Dial.Dial()
        Me.DialSideSpin = New vBFM_Dial.Dial()
        Me.DialBackSpin = New vBFM_Dial.Dial()
        Me.DialLaunchAngle = New vBFM_Dial.Dial()
        Me.DialClubSpeed = New vBFM_Dial.Dial()
        Me.DialBallSpeed = New vBFM_Dial.Dial()
        CType(Me.picVector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdShot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ShotMenu.SuspendLayout()
        Me.panMenuOptions.SuspendLayout()
        CType(Me.picBall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panClubImpact.SuspendLayout()
        CType(Me.picClubImpact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panColor.SuspendLayout()
        Me.panAnalysis.SuspendLayout()
        CType(Me.picAnalysis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panProfile.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.panCalibration.SuspendLayout()
        Me.panGrdShot.SuspendLayout()
        Me.panHelp.SuspendLayout()
        Me.panFirmWarningMsg.SuspendLayout()
        Me.panCalibrationWarning.SuspendLayout()
        Me.SuspendLayout()
        'picVector
        Me.picVector.BackColor = System.Drawing.Color.Transparent
        Me.picVector.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picVector.Image = My.Resources.PracticeRange.unit_not_connected
        Me.picVector.Location = New System.Drawing.Point(50, 3)
        Me.picVector.Margin = New System.Windows.Forms.Padding(4)
        Me.picVector.Name = "picVector"
        Me.picVector.Size = New System.Drawing.Size(25, 24)
        Me.picVector.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picVector.TabIndex = 2
        Me.picVector.TabStop = False
        'picClose
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picClose.Image = My.Resources.PracticeRange.close_button
        Me.picClose.Location = New System.Drawing.Point(1000, 4)
        Me.picClose.Margin = New System.Windows.Forms.Padding(4)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(21, 21)
        Me.picClose.TabIndex = 3
        Me.picClose.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picClose, "Close VectorPro")
        'lExit
        Me.lExit.AutoSize = True
        Me.lExit.BackColor = System.Drawing.Color.Transparent
        Me.lExit.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lExit.Location = New System.Drawing.Point(96, 7)
        Me.lExit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lExit.Name = "lExit"
        Me.lExit.Size = New System.Drawing.Size(39, 18)
        Me.lExit.TabIndex = 4
        Me.lExit.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.lExit, "Exit Vector Ball Flight Module")
        'picMin
        Me.picMin.BackColor = System.Drawing.Color.Transparent
        Me.picMin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picMin.Image = My.Resources.PracticeRange.minimize_button
        Me.picMin.Location = New System.Drawing.Point(976, 4)
        Me.picMin.Margin = New System.Windows.Forms.Padding(4)
        Me.picMin.Name = "picMin"
        Me.picMin.Size = New System.Drawing.Size(21, 21)
        Me.picMin.TabIndex = 146
        Me.picMin.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picMin, "Minimize VectorPro")
        'lShotHistExpand
        Me.lShotHistExpand.AutoSize = True
        Me.lShotHistExpand.BackColor = System.Drawing.Color.Transparent
        Me.lShotHistExpand.Image = My.Resources.PracticeRange.arrow_expand
        Me.lShotHistExpand.Location = New System.Drawing.Point(966, 104)
        Me.lShotHistExpand.Name = "lShotHistExpand"
        Me.lShotHistExpand.Size = New System.Drawing.Size(23, 18)
        Me.lShotHistExpand.TabIndex = 242
        Me.lShotHistExpand.Text = "   "
        Me.ToolTip1.SetToolTip(Me.lShotHistExpand, "Expand / Contract Shot History")
        'lReports
        Me.lReports.AutoSize = True
        Me.lReports.BackColor = System.Drawing.Color.Transparent
        Me.lReports.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lReports.Location = New System.Drawing.Point(145, 7)
        Me.lReports.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lReports.Name = "lReports"
        Me.lReports.Size = New System.Drawing.Size(73, 18)
        Me.lReports.TabIndex = 5
        Me.lReports.Text = "Reports"
        'lOptions
        Me.lOptions.AutoSize = True
        Me.lOptions.BackColor = System.Drawing.Color.Transparent
        Me.lOptions.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lOptions.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lOptions.Location = New System.Drawing.Point(228, 7)
        Me.lOptions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lOptions.Name = "lOptions"
        Me.lOptions.Size = New System.Drawing.Size(71, 18)
        Me.lOptions.TabIndex = 6
        Me.lOptions.Text = "Options"
        'lHelp
        Me.lHelp.AutoSize = True
        Me.lHelp.BackColor = System.Drawing.Color.Transparent
        Me.lHelp.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lHelp.Location = New System.Drawing.Point(307, 7)
        Me.lHelp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lHelp.Name = "lHelp"
        Me.lHelp.Size = New System.Drawing.Size(44, 18)
        Me.lHelp.TabIndex = 7
        Me.lHelp.Text = "Help"
        'lSetupWizard
        Me.lSetupWizard.BackColor = System.Drawing.Color.Transparent
        Me.lSetupWizard.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSetupWizard.Location = New System.Drawing.Point(35, 150)
        Me.lSetupWizard.Name = "lSetupWizard"
        Me.lSetupWizard.Size = New System.Drawing.Size(260, 22)
        Me.lSetupWizard.TabIndex = 3
        Me.lSetupWizard.Text = "Calibrate"
        'lShowAdvMode
        Me.lShowAdvMode.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lShowAdvMode.Location = New System.Drawing.Point(35, 42)
        Me.lShowAdvMode.Name = "lShowAdvMode"
        Me.lShowAdvMode.Size = New System.Drawing.Size(260, 22)
        Me.lShowAdvMode.TabIndex = 2
        Me.lShowAdvMode.Text = "Advanced Mode"
        'lSetPreferences
        Me.lSetPreferences.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSetPreferences.Location = New System.Drawing.Point(35, 15)
        Me.lSetPreferences.Name = "lSetPreferences"
        Me.lSetPreferences.Size = New System.Drawing.Size(260, 22)
        Me.lSetPreferences.TabIndex = 0
        Me.lSetPreferences.Text = "Preferences"
        'grdShot
        Me.grdShot.AllowEditing = False
        Me.grdShot.BackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.grdShot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.grdShot.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me.grdShot.ColumnInfo = resources.GetString("grdShot.ColumnInfo")
        Me.grdShot.ContextMenuStrip = Me.ShotMenu
        Me.grdShot.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdShot.Location = New System.Drawing.Point(16, 0)
        Me.grdShot.Name = "grdShot"
        Me.grdShot.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.grdShot.ShowSort = False
        Me.grdShot.Size = New System.Drawing.Size(971, 194)
        Me.grdShot.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("grdShot.Styles"))
        Me.grdShot.TabIndex = 137
        Me.grdShot.Tag = "loc 28, 124 BackColor 184, 184, 184"
        Me.grdShot.Tree.Column = 1
        Me.grdShot.Tree.LineColor = System.Drawing.Color.YellowGreen
        'ShotMenu
        Me.ShotMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DelShot})
        Me.ShotMenu.Name = "ShotMenu"
        Me.ShotMenu.Size = New System.Drawing.Size(143, 26)
        'DelShot
        Me.DelShot.Name = "DelShot"
        Me.DelShot.Size = New System.Drawing.Size(142, 22)
        Me.DelShot.Text = "Delete Shot"
        'Timer1
        Me.Timer1.Interval = 300
        'chkDisplayAvg
        Me.chkDisplayAvg.AutoSize = True
        Me.chkDisplayAvg.BackColor = System.Drawing.Color.Transparent
        Me.chkDisplayAvg.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayAvg.ForeColor = System.Drawing.Color.White
        Me.chkDisplayAvg.Location = New System.Drawing.Point(797, 106)
        Me.chkDisplayAvg.Name = "chkDisplayAvg"
        Me.chkDisplayAvg.Size = New System.Drawing.Size(164, 18)
        Me.chkDisplayAvg.TabIndex = 138
        Me.chkDisplayAvg.Text = "Show Averages Only"
        Me.chkDisplayAvg.UseVisualStyleBackColor = False
        'panMenuOptions
        Me.panMenuOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panMenuOptions.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.panMenuOptions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panMenuOptions.BorderWidth = 2
        Me.panMenuOptions.Controls.Add(Me.lSetupWizard)
        Me.panMenuOptions.Controls.Add(Me.lExportTxt)
        Me.panMenuOptions.Controls.Add(Me.lUpdateCompany)
        Me.panMenuOptions.Controls.Add(Me.lExportExcel)
        Me.panMenuOptions.Controls.Add(Me.lShowAdvMode)
        Me.panMenuOptions.Controls.Add(Me.lSetPreferences)
        Me.panMenuOptions.Curvature = 10
        Me.panMenuOptions.GradientMode = CustomPanelControl.LinearGradientMode.BackwardDiagonal
        Me.panMenuOptions.Location = New System.Drawing.Point(12, 84)
        Me.panMenuOptions.Name = "panMenuOptions"
        Me.panMenuOptions.Size = New System.Drawing.Size(332, 186)
        Me.panMenuOptions.TabIndex = 140
        Me.panMenuOptions.Visible = False
        'lExportTxt
        Me.lExportTxt.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lExportTxt.Location = New System.Drawing.Point(36, 96)
        Me.lExportTxt.Name = "lExportTxt"
        Me.lExportTxt.Size = New System.Drawing.Size(260, 22)
        Me.lExportTxt.TabIndex = 6
        Me.lExportTxt.Text = "Export to Text"
        'lUpdateCompany
        Me.lUpdateCompany.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lUpdateCompany.Location = New System.Drawing.Point(35, 123)
        Me.lUpdateCompany.Name = "lUpdateCompany"
        Me.lUpdateCompany.Size = New System.Drawing.Size(260, 22)
        Me.lUpdateCompany.TabIndex = 5
        Me.lUpdateCompany.Text = "Update Company Information"
        'lExportExcel
        Me.lExportExcel.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lExportExcel.Location = New System.Drawing.Point(35, 69)
        Me.lExportExcel.Name = "lExportExcel"
        Me.lExportExcel.Size = New System.Drawing.Size(260, 22)
        Me.lExportExcel.TabIndex = 4
        Me.lExportExcel.Text = "Export to Excel"
        'picBall
        Me.picBall.Location = New System.Drawing.Point(670, 454)
        Me.picBall.Name = "picBall"
        Me.picBall.Size = New System.Drawing.Size(291, 187)
        Me.picBall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBall.TabIndex = 143
        Me.picBall.TabStop = False
        'lStatus
        Me.lStatus.AutoSize = True
        Me.lStatus.BackColor = System.Drawing.Color.Transparent
        Me.lStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lStatus.ForeColor = System.Drawing.Color.Gainsboro
        Me.lStatus.Location = New System.Drawing.Point(736, 619)
        Me.lStatus.Name = "lStatus"
        Me.lStatus.Size = New System.Drawing.Size(53, 16)
        Me.lStatus.TabIndex = 145
        Me.lStatus.Text = "Ready"
        'lstat
        Me.lstat.AutoSize = True
        Me.lstat.BackColor = System.Drawing.Color.Transparent
        Me.lstat.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstat.ForeColor = System.Drawing.Color.Gainsboro
        Me.lstat.Location = New System.Drawing.Point(678, 619)
        Me.lstat.Name = "lstat"
        Me.lstat.Size = New System.Drawing.Size(60, 16)
        Me.lstat.TabIndex = 144
        Me.lstat.Text = "Status:"
        'txtSideAngle
        Me.txtSideAngle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSideAngle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSideAngle.Location = New System.Drawing.Point(780, 395)
        Me.txtSideAngle.Name = "txtSideAngle"
        Me.txtSideAngle.Size = New System.Drawing.Size(44, 16)
        Me.txtSideAngle.TabIndex = 10
        Me.txtSideAngle.Text = "2.2"
        Me.txtSideAngle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtSideSpin
        Me.txtSideSpin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSideSpin.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSideSpin.Location = New System.Drawing.Point(882, 376)
        Me.txtSideSpin.Name = "txtSideSpin"
        Me.txtSideSpin.Size = New System.Drawing.Size(44, 16)
        Me.txtSideSpin.TabIndex = 9
        Me.txtSideSpin.Text = "1250"
        Me.txtSideSpin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtBackSpin
        Me.txtBackSpin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBackSpin.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackSpin.Location = New System.Drawing.Point(882, 357)
        Me.txtBackSpin.Name = "txtBackSpin"
        Me.txtBackSpin.Size = New System.Drawing.Size(44, 16)
        Me.txtBackSpin.TabIndex = 8
        Me.txtBackSpin.Text = "3000"
        Me.txtBackSpin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtLaunchAngle
        Me.txtLaunchAngle.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLaunchAngle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLaunchAngle.Location = New System.Drawing.Point(780, 376)
        Me.txtLaunchAngle.Name = "txtLaunchAngle"
        Me.txtLaunchAngle.Size = New System.Drawing.Size(44, 16)
        Me.txtLaunchAngle.TabIndex = 7
        Me.txtLaunchAngle.Text = "12.5"
        Me.txtLaunchAngle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtBallSpeed
        Me.txtBallSpeed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBallSpeed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBallSpeed.Location = New System.Drawing.Point(780, 357)
        Me.txtBallSpeed.Name = "txtBallSpeed"
        Me.txtBallSpeed.Size = New System.Drawing.Size(44, 16)
        Me.txtBallSpeed.TabIndex = 6
        Me.txtBallSpeed.Tag = "size 62, 26"
        Me.txtBallSpeed.Text = "149.8"
        Me.txtBallSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'panClubImpact
        Me.panClubImpact.Controls.Add(Me.Impact1)
        Me.panClubImpact.Controls.Add(Me.picClubImpact)
        Me.panClubImpact.Location = New System.Drawing.Point(12, 337)
        Me.panClubImpact.Name = "panClubImpact"
        Me.panClubImpact.Size = New System.Drawing.Size(639, 308)
        Me.panClubImpact.TabIndex = 226
        Me.panClubImpact.Tag = "size 639, 302"
        'Impact1
        Me.Impact1.AttackAngle = ""
        Me.Impact1.BallPath = ""
        Me.Impact1.ClubFaceAngle = " 0"
        Me.Impact1.ClubPath = " 0"
        Me.Impact1.Effective_LaunchAngle = ""
        Me.Impact1.LaunchAngle = ""
        Me.Impact1.Location = New System.Drawing.Point(12, 22)
        Me.Impact1.Name = "Impact1"
        Me.Impact1.Show_Data = cImpact.Impact.ShowData.NumbersOnly
        Me.Impact1.Show_Japanese = False
        Me.Impact1.ShowText = False
        Me.Impact1.Size = New System.Drawing.Size(590, 283)
        Me.Impact1.SizeMode = 2
        Me.Impact1.TabIndex = 227
        Me.Impact1.Tag = "size 609, 296"
        Me.Impact1.UseDriverImage = True
        'picClubImpact
        Me.picClubImpact.Image = My.Resources.PracticeRange.profile_clubimpact
        Me.picClubImpact.Location = New System.Drawing.Point(0, 0)
        Me.picClubImpact.Name = "picClubImpact"
        Me.picClubImpact.Size = New System.Drawing.Size(639, 308)
        Me.picClubImpact.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picClubImpact.TabIndex = 0
        Me.picClubImpact.TabStop = False
        Me.picClubImpact.Tag = "size 639, 302"
        'lScore
        Me.lScore.AutoSize = True
        Me.lScore.BackColor = System.Drawing.Color.Transparent
        Me.lScore.Font = New System.Drawing.Font("Verdana", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lScore.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lScore.Location = New System.Drawing.Point(28, 712)
        Me.lScore.Name = "lScore"
        Me.lScore.Size = New System.Drawing.Size(57, 35)
        Me.lScore.TabIndex = 144
        Me.lScore.Text = "78"
        'lCarry
        Me.lCarry.AutoSize = True
        Me.lCarry.BackColor = System.Drawing.Color.Transparent
        Me.lCarry.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lCarry.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lCarry.Location = New System.Drawing.Point(159, 51)
        Me.lCarry.Name = "lCarry"
        Me.lCarry.Size = New System.Drawing.Size(52, 23)
        Me.lCarry.TabIndex = 154
        Me.lCarry.Text = "256"
        'lCarryAvg
        Me.lCarryAvg.AutoSize = True
        Me.lCarryAvg.BackColor = System.Drawing.Color.Transparent
        Me.lCarryAvg.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lCarryAvg.ForeColor = System.Drawing.Color.Goldenrod
        Me.lCarryAvg.Location = New System.Drawing.Point(277, 51)
        Me.lCarryAvg.Name = "lCarryAvg"
        Me.lCarryAvg.Size = New System.Drawing.Size(52, 23)
        Me.lCarryAvg.TabIndex = 155
        Me.lCarryAvg.Text = "228"
        'lOffline
        Me.lOffline.AutoSize = True
        Me.lOffline.BackColor = System.Drawing.Color.Transparent
        Me.lOffline.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lOffline.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lOffline.Location = New System.Drawing.Point(428, 51)
        Me.lOffline.Name = "lOffline"
        Me.lOffline.Size = New System.Drawing.Size(38, 23)
        Me.lOffline.TabIndex = 156
        Me.lOffline.Text = "16"
        'lOfflineAvg
        Me.lOfflineAvg.AutoSize = True
        Me.lOfflineAvg.BackColor = System.Drawing.Color.Transparent
        Me.lOfflineAvg.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lOfflineAvg.ForeColor = System.Drawing.Color.Goldenrod
        Me.lOfflineAvg.Location = New System.Drawing.Point(549, 51)
        Me.lOfflineAvg.Name = "lOfflineAvg"
        Me.lOfflineAvg.Size = New System.Drawing.Size(38, 23)
        Me.lOfflineAvg.TabIndex = 157
        Me.lOfflineAvg.Text = "25"
        'lTotalDistAvg
        Me.lTotalDistAvg.AutoSize = True
        Me.lTotalDistAvg.BackColor = System.Drawing.Color.Transparent
        Me.lTotalDistAvg.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTotalDistAvg.ForeColor = System.Drawing.Color.Goldenrod
        Me.lTotalDistAvg.Location = New System.Drawing.Point(793, 51)
        Me.lTotalDistAvg.Name = "lTotalDistAvg"
        Me.lTotalDistAvg.Size = New System.Drawing.Size(52, 23)
        Me.lTotalDistAvg.TabIndex = 159
        Me.lTotalDistAvg.Text = "228"
        'lTotalDist
        Me.lTotalDist.AutoSize = True
        Me.lTotalDist.BackColor = System.Drawing.Color.Transparent
        Me.lTotalDist.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTotalDist.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lTotalDist.Location = New System.Drawing.Point(675, 51)
        Me.lTotalDist.Name = "lTotalDist"
        Me.lTotalDist.Size = New System.Drawing.Size(52, 23)
        Me.lTotalDist.TabIndex = 158
        Me.lTotalDist.Text = "256"
        'lCustName
        Me.lCustName.AutoEllipsis = True
        Me.lCustName.BackColor = System.Drawing.Color.Transparent
        Me.lCustName.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lCustName.ForeColor = System.Drawing.Color.White
        Me.lCustName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lCustName.Location = New System.Drawing.Point(130, 658)
        Me.lCustName.Name = "lCustName"
        Me.lCustName.Size = New System.Drawing.Size(164, 18)
        Me.lCustName.TabIndex = 204
        Me.lCustName.Text = "Select Student ..."
        'lActivity
        Me.lActivity.AutoEllipsis = True
        Me.lActivity.BackColor = System.Drawing.Color.Transparent
        Me.lActivity.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lActivity.ForeColor = System.Drawing.Color.White
        Me.lActivity.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lActivity.Location = New System.Drawing.Point(850, 658)
        Me.lActivity.Name = "lActivity"
        Me.lActivity.Size = New System.Drawing.Size(164, 18)
        Me.lActivity.TabIndex = 213
        Me.lActivity.Text = "Select Activity ..."
        'lPlusStudent
        Me.lPlusStudent.AutoSize = True
        Me.lPlusStudent.BackColor = System.Drawing.Color.Transparent
        Me.lPlusStudent.Image = My.Resources.PracticeRange.yellow_arrow
        Me.lPlusStudent.Location = New System.Drawing.Point(9, 658)
        Me.lPlusStudent.Name = "lPlusStudent"
        Me.lPlusStudent.Size = New System.Drawing.Size(23, 18)
        Me.lPlusStudent.TabIndex = 216
        Me.lPlusStudent.Text = "   "
        'lPlusItem
        Me.lPlusItem.AutoSize = True
        Me.lPlusItem.BackColor = System.Drawing.Color.Transparent
        Me.lPlusItem.Image = My.Resources.PracticeRange.yellow_arrow
        Me.lPlusItem.Location = New System.Drawing.Point(315, 658)
        Me.lPlusItem.Name = "lPlusItem"
        Me.lPlusItem.Size = New System.Drawing.Size(23, 18)
        Me.lPlusItem.TabIndex = 217
        Me.lPlusItem.Text = "   "
        'lPlusActivity
        Me.lPlusActivity.AutoSize = True
        Me.lPlusActivity.BackColor = System.Drawing.Color.Transparent
        Me.lPlusActivity.Image = My.Resources.PracticeRange.yellow_arrow
        Me.lPlusActivity.Location = New System.Drawing.Point(716, 658)
        Me.lPlusActivity.Name = "lPlusActivity"
        Me.lPlusActivity.Size = New System.Drawing.Size(23, 18)
        Me.lPlusActivity.TabIndex = 218
        Me.lPlusActivity.Text = "   "
        'panColor
        Me.panColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panColor.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.panColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panColor.BorderWidth = 2
        Me.panColor.Controls.Add(Me.radGrey)
        Me.panColor.Controls.Add(Me.radFuchsia)
        Me.panColor.Controls.Add(Me.radPink)
        Me.panColor.Controls.Add(Me.radGold)
        Me.panColor.Controls.Add(Me.radTeal)
        Me.panColor.Controls.Add(Me.radBrown)
        Me.panColor.Controls.Add(Me.radYellow)
        Me.panColor.Controls.Add(Me.radDarkGreen)
        Me.panColor.Controls.Add(Me.butColorOk)
        Me.panColor.Controls.Add(Me.radOrange)
        Me.panColor.Controls.Add(Me.radPurple)
        Me.panColor.Controls.Add(Me.radLightGreen)
        Me.panColor.Controls.Add(Me.radRed)
        Me.panColor.Controls.Add(Me.radBlue)
        Me.panColor.Controls.Add(Me.radNone)
        Me.panColor.Controls.Add(Me.butOkColor)
        Me.panColor.Controls.Add(Me.Label2)
        Me.panColor.Controls.Add(Me.ShapeContainer2)
        Me.panColor.Curvature = 10
        Me.panColor.GradientMode = CustomPanelControl.LinearGradientMode.BackwardDiagonal
        Me.panColor.Location = New System.Drawing.Point(263, 150)
        Me.panColor.Name = "panColor"
        Me.panColor.Size = New System.Drawing.Size(369, 228)
        Me.panColor.TabIndex = 219
        Me.panColor.Tag = "260"
        Me.panColor.Visible = False
        'radGrey
        Me.radGrey.AutoSize = True
        Me.radGrey.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radGrey.Location = New System.Drawing.Point(277, 153)
        Me.radGrey.Name = "radGrey"
        Me.radGrey.Size = New System.Drawing.Size(65, 22)
        Me.radGrey.TabIndex = 28
        Me.radGrey.TabStop = True
        Me.radGrey.Text = "Grey"
        Me.radGrey.UseVisualStyleBackColor = True
        'radFuchsia
        Me.radFuchsia.AutoSize = True
        Me.radFuchsia.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radFuchsia.Location = New System.Drawing.Point(150, 153)
        Me.radFuchsia.Name = "radFuchsia"
        Me.radFuchsia.Size = New System.Drawing.Size(87, 22)
        Me.radFuchsia.TabIndex = 27
        Me.radFuchsia.TabStop = True
        Me.radFuchsia.Text = "Fuchsia"
        Me.radFuchsia.UseVisualStyleBackColor = True
        'radPink
        Me.radPink.AutoSize = True
        Me.radPink.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radPink.Location = New System.Drawing.Point(277, 124)
        Me.radPink.Name = "radPink"
        Me.radPink.Size = New System.Drawing.Size(61, 22)
        Me.radPink.TabIndex = 26
        Me.radPink.TabStop = True
        Me.radPink.Text = "Pink"
        Me.radPink.UseVisualStyleBackColor = True
        'radGold
        Me.radGold.AutoSize = True
        Me.radGold.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radGold.Location = New System.Drawing.Point(277, 96)
        Me.radGold.Name = "radGold"
        Me.radGold.Size = New System.Drawing.Size(62, 22)
        Me.radGold.TabIndex = 25
        Me.radGold.TabStop = True
        Me.radGold.Text = "Gold"
        Me.radGold.UseVisualStyleBackColor = True
        'radTeal
        Me.radTeal.AutoSize = True
        Me.radTeal.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radTeal.Location = New System.Drawing.Point(277, 68)
        Me.radTeal.Name = "radTeal"
        Me.radTeal.Size = New System.Drawing.Size(60, 22)
        Me.radTeal.TabIndex = 24
        Me.radTeal.TabStop = True
        Me.radTeal.Text = "Teal"
        Me.radTeal.UseVisualStyleBackColor = True
        'radBrown
        Me.radBrown.AutoSize = True
        Me.radBrown.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radBrown.Location = New System.Drawing.Point(277, 40)
        Me.radBrown.Name = "radBrown"
        Me.radBrown.Size = New System.Drawing.Size(78, 22)
        Me.radBrown.TabIndex = 23
        Me.radBrown.TabStop = True
        Me.radBrown.Text = "Brown"
        Me.radBrown.UseVisualStyleBackColor = True
        'radYellow
        Me.radYellow.AutoSize = True
        Me.radYellow.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radYellow.Location = New System.Drawing.Point(150, 125)
        Me.radYellow.Name = "radYellow"
        Me.radYellow.Size = New System.Drawing.Size(79, 22)
        Me.radYellow.TabIndex = 22
        Me.radYellow.TabStop = True
        Me.radYellow.Text = "Yellow"
        Me.radYellow.UseVisualStyleBackColor = True
        'radDarkGreen
        Me.radDarkGreen.AutoSize = True
        Me.radDarkGreen.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radDarkGreen.Location = New System.Drawing.Point(150, 40)
        Me.radDarkGreen.Name = "radDarkGreen"
        Me.radDarkGreen.Size = New System.Drawing.Size(119, 22)
        Me.radDarkGreen.TabIndex = 21
        Me.radDarkGreen.TabStop = True
        Me.radDarkGreen.Text = "Dark Green"
        Me.radDarkGreen.UseVisualStyleBackColor = True
        'butColorOk
        Me.butColorOk.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.butColorOk.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.butColorOk.ButtonBorderColor = System.Drawing.Color.Black
        Me.butColorOk.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butColorOk.ButtonBorderWidth = 1
        Me.butColorOk.ButtonCurvature = 10
        Me.butColorOk.ButtonCurveMode = CustomPanelControl.CornerCurveMode.All
        Me.butColorOk.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butColorOk.ButtonForeColor = System.Drawing.Color.Black
        Me.butColorOk.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Horizontal
        Me.butColorOk.ButtonText = "Ok"
        Me.butColorOk.Location = New System.Drawing.Point(140, 195)
        Me.butColorOk.Margin = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.butColorOk.Name = "butColorOk"
        Me.butColorOk.Size = New System.Drawing.Size(88, 19)
        Me.butColorOk.TabIndex = 20
        'radOrange
        Me.radOrange.AutoSize = True
        Me.radOrange.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radOrange.Location = New System.Drawing.Point(150, 96)
        Me.radOrange.Name = "radOrange"
        Me.radOrange.Size = New System.Drawing.Size(86, 22)
        Me.radOrange.TabIndex = 19
        Me.radOrange.TabStop = True
        Me.radOrange.Text = "Orange"
        Me.radOrange.UseVisualStyleBackColor = True
        'radPurple
        Me.radPurple.AutoSize = True
        Me.radPurple.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radPurple.Location = New System.Drawing.Point(150, 68)
        Me.radPurple.Name = "radPurple"
        Me.radPurple.Size = New System.Drawing.Size(78, 22)
        Me.radPurple.TabIndex = 18
        Me.radPurple.TabStop = True
        Me.radPurple.Text = "Purple"
        Me.radPurple.UseVisualStyleBackColor = True
        'radLightGreen
        Me.radLightGreen.AutoSize = True
        Me.radLightGreen.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radLightGreen.Location = New System.Drawing.Point(23, 124)
        Me.radLightGreen.Name = "radLightGreen"
        Me.radLightGreen.Size = New System.Drawing.Size(121, 22)
        Me.radLightGreen.TabIndex = 17
        Me.radLightGreen.TabStop = True
        Me.radLightGreen.Text = "Light Green"
        Me.radLightGreen.UseVisualStyleBackColor = True
        'radRed
        Me.radRed.AutoSize = True
        Me.radRed.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radRed.Location = New System.Drawing.Point(23, 96)
        Me.radRed.Name = "radRed"
        Me.radRed.Size = New System.Drawing.Size(58, 22)
        Me.radRed.TabIndex = 16
        Me.radRed.TabStop = True
        Me.radRed.Text = "Red"
        Me.radRed.UseVisualStyleBackColor = True
        'radBlue
        Me.radBlue.AutoSize = True
        Me.radBlue.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radBlue.Location = New System.Drawing.Point(23, 68)
        Me.radBlue.Name = "radBlue"
        Me.radBlue.Size = New System.Drawing.Size(61, 22)
        Me.radBlue.TabIndex = 15
        Me.radBlue.TabStop = True
        Me.radBlue.Text = "Blue"
        Me.radBlue.UseVisualStyleBackColor = True
        'radNone
        Me.radNone.AutoSize = True
        Me.radNone.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radNone.Location = New System.Drawing.Point(23, 40)
        Me.radNone.Name = "radNone"
        Me.radNone.Size = New System.Drawing.Size(68, 22)
        Me.radNone.TabIndex = 14
        Me.radNone.TabStop = True
        Me.radNone.Text = "None"
        Me.radNone.UseVisualStyleBackColor = True
        'butOkColor
        Me.butOkColor.ButtonBackColor = System.Drawing.Color.Ivory
        Me.butOkColor.ButtonBackColor2 = System.Drawing.Color.OliveDrab
        Me.butOkColor.ButtonBorderColor = System.Drawing.Color.Black
        Me.butOkColor.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butOkColor.ButtonBorderWidth = 1
        Me.butOkColor.ButtonCurvature = 10
        Me.butOkColor.ButtonCurveMode = CustomPanelControl.CornerCurveMode.All
        Me.butOkColor.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOkColor.ButtonForeColor = System.Drawing.Color.Black
        Me.butOkColor.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Horizontal
        Me.butOkColor.ButtonText = "Ok"
        Me.butOkColor.Location = New System.Drawing.Point(140, 291)
        Me.butOkColor.Margin = New System.Windows.Forms.Padding(6)
        Me.butOkColor.Name = "butOkColor"
        Me.butOkColor.Size = New System.Drawing.Size(122, 35)
        Me.butOkColor.TabIndex = 1
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(128, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 18)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Select Color"
        'ShapeContainer2
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(369, 228)
        Me.ShapeContainer2.TabIndex = 11
        Me.ShapeContainer2.TabStop = False
        'LineShape2
        Me.LineShape2.Name = "LineShape1"
        Me.LineShape2.X1 = 24
        Me.LineShape2.X2 = 343
        Me.LineShape2.Y1 = 28
        Me.LineShape2.Y2 = 28
        'butAnalyze
        Me.butAnalyze.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butAnalyze.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butAnalyze.ButtonBorderColor = System.Drawing.Color.Black
        Me.butAnalyze.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butAnalyze.ButtonBorderWidth = 1
        Me.butAnalyze.ButtonCurvature = 10
        Me.butAnalyze.ButtonCurveMode = CustomPanelControl.CornerCurveMode.All
        Me.butAnalyze.ButtonFont = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAnalyze.ButtonForeColor = System.Drawing.Color.Black
        Me.butAnalyze.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Horizontal
        Me.butAnalyze.ButtonText = "Analyze"
        Me.butAnalyze.Location = New System.Drawing.Point(933, 382)
        Me.butAnalyze.Margin = New System.Windows.Forms.Padding(14, 11, 14, 11)
        Me.butAnalyze.Name = "butAnalyze"
        Me.butAnalyze.Size = New System.Drawing.Size(56, 18)
        Me.butAnalyze.TabIndex = 220
        'lCarryAnal
        Me.lCarryAnal.BackColor = System.Drawing.Color.Transparent
        Me.lCarryAnal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lCarryAnal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lCarryAnal.Location = New System.Drawing.Point(714, 426)
        Me.lCarryAnal.Name = "lCarryAnal"
        Me.lCarryAnal.Size = New System.Drawing.Size(31, 13)
        Me.lCarryAnal.TabIndex = 221
        Me.lCarryAnal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lOfflineAnal
        Me.lOfflineAnal.BackColor = System.Drawing.Color.Transparent
        Me.lOfflineAnal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lOfflineAnal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lOfflineAnal.Location = New System.Drawing.Point(824, 426)
        Me.lOfflineAnal.Name = "lOfflineAnal"
        Me.lOfflineAnal.Size = New System.Drawing.Size(31, 13)
        Me.lOfflineAnal.TabIndex = 222
        Me.lOfflineAnal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lTotalAnal
        Me.lTotalAnal.BackColor = System.Drawing.Color.Transparent
        Me.lTotalAnal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lTotalAnal.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lTotalAnal.Location = New System.Drawing.Point(930, 426)
        Me.lTotalAnal.Name = "lTotalAnal"
        Me.lTotalAnal.Size = New System.Drawing.Size(31, 13)
        Me.lTotalAnal.TabIndex = 223
        Me.lTotalAnal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'panAnalysis
        Me.panAnalysis.Controls.Add(Me.Analysis)
        Me.panAnalysis.Controls.Add(Me.picAnalysis)
        Me.panAnalysis.Location = New System.Drawing.Point(12, 337)
        Me.panAnalysis.Name = "panAnalysis"
        Me.panAnalysis.Size = New System.Drawing.Size(639, 308)
        Me.panAnalysis.TabIndex = 224
        Me.panAnalysis.Tag = "12, 337"
        'Analysis
        Me.Analysis.Distance_Analyzed = cAnalysis.cAnalysis.Flight_Distance.Carry
        Me.Analysis.Location = New System.Drawing.Point(9, 23)
        Me.Analysis.Margin = New System.Windows.Forms.Padding(4)
        Me.Analysis.Name = "Analysis"
        Me.Analysis.Set_Distance_Type = cAnalysis.cAnalysis.DistanceType.Yards
        Me.Analysis.Set_Speed_Unit = ""
        Me.Analysis.Size = New System.Drawing.Size(626, 275)
        Me.Analysis.TabIndex = 137
        'picAnalysis
        Me.picAnalysis.Image = My.Resources.PracticeRange.tab_analysis
        Me.picAnalysis.Location = New System.Drawing.Point(0, 0)
        Me.picAnalysis.Name = "picAnalysis"
        Me.picAnalysis.Size = New System.Drawing.Size(639, 302)
        Me.picAnalysis.TabIndex = 136
        Me.picAnalysis.TabStop = False
        'panProfile
        Me.panProfile.Controls.Add(Me.SideView)
        Me.panProfile.Location = New System.Drawing.Point(12, 337)
        Me.panProfile.Name = "panProfile"
        Me.panProfile.Size = New System.Drawing.Size(639, 308)
        Me.panProfile.TabIndex = 225
        'ldistMeasurent
        Me.ldistMeasurent.AutoSize = True
        Me.ldistMeasurent.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ldistMeasurent.ForeColor = System.Drawing.Color.DarkGray
        Me.ldistMeasurent.Location = New System.Drawing.Point(196, 38)
        Me.ldistMeasurent.Name = "ldistMeasurent"
        Me.ldistMeasurent.Size = New System.Drawing.Size(30, 13)
        Me.ldistMeasurent.TabIndex = 227
        Me.ldistMeasurent.Text = "Yds"
        'lSpeedMeasurent
        Me.lSpeedMeasurent.AutoSize = True
        Me.lSpeedMeasurent.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSpeedMeasurent.ForeColor = System.Drawing.Color.DarkGray
        Me.lSpeedMeasurent.Location = New System.Drawing.Point(785, 341)
        Me.lSpeedMeasurent.Name = "lSpeedMeasurent"
        Me.lSpeedMeasurent.Size = New System.Drawing.Size(34, 13)
        Me.lSpeedMeasurent.TabIndex = 228
        Me.lSpeedMeasurent.Text = "MPH"
        'llItem
        Me.llItem.BackAlpha = 10
        Me.llItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.llItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.llItem.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold)
        Me.llItem.ForeColor = System.Drawing.Color.White
        Me.llItem.Location = New System.Drawing.Point(405, 658)
        Me.llItem.Name = "llItem"
        Me.llItem.Size = New System.Drawing.Size(292, 19)
        Me.llItem.TabIndex = 229
        Me.llItem.Text = "Select Item ..."
        'ContextMenuStrip1
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteShot})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(143, 26)
        'DeleteShot
        Me.DeleteShot.Name = "DeleteShot"
        Me.DeleteShot.Size = New System.Drawing.Size(142, 22)
        Me.DeleteShot.Text = "Delete Shot"
        'panCalibration
        Me.panCalibration.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panCalibration.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.panCalibration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panCalibration.BorderWidth = 2
        Me.panCalibration.Controls.Add(Me.Label10)
        Me.panCalibration.Controls.Add(Me.lCalibrationComplete)
        Me.panCalibration.Controls.Add(Me.butCancelCalibrate)
        Me.panCalibration.Controls.Add(Me.butCalibrate)
        Me.panCalibration.Controls.Add(Me.Label1)
        Me.panCalibration.Controls.Add(Me.ShapeContainer1)
        Me.panCalibration.Controls.Add(Me.panVprocess)
        Me.panCalibration.Curvature = 10
        Me.panCalibration.GradientMode = CustomPanelControl.LinearGradientMode.BackwardDiagonal
        Me.panCalibration.Location = New System.Drawing.Point(1009, 440)
        Me.panCalibration.Name = "panCalibration"
        Me.panCalibration.Size = New System.Drawing.Size(795, 650)
        Me.panCalibration.TabIndex = 231
        Me.panCalibration.Tag = "loc 1009, 440"
        Me.panCalibration.Visible = False
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(157, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(481, 18)
        Me.Label10.TabIndex = 236
        Me.Label10.Text = "Tee the ball up within the Target and Select Calibrate."
        'lCalibrationComplete
        Me.lCalibrationComplete.AutoSize = True
        Me.lCalibrationComplete.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lCalibrationComplete.Location = New System.Drawing.Point(251, 264)
        Me.lCalibrationComplete.Name = "lCalibrationComplete"
        Me.lCalibrationComplete.Size = New System.Drawing.Size(195, 29)
        Me.lCalibrationComplete.TabIndex = 235
        Me.lCalibrationComplete.Text = "Calibrating ..."
        Me.lCalibrationComplete.Visible = False
        'butCancelCalibrate
        Me.butCancelCalibrate.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butCancelCalibrate.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butCancelCalibrate.ButtonBorderColor = System.Drawing.Color.Black
        Me.butCancelCalibrate.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butCancelCalibrate.ButtonBorderWidth = 1
        Me.butCancelCalibrate.ButtonCurvature = 10
        Me.butCancelCalibrate.ButtonCurveMode = CustomPanelControl.CornerCurveMode.All
        Me.butCancelCalibrate.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCancelCalibrate.ButtonForeColor = System.Drawing.Color.Black
        Me.butCancelCalibrate.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Horizontal
        Me.butCancelCalibrate.ButtonText = "Cancel"
        Me.butCancelCalibrate.Location = New System.Drawing.Point(398, 608)
        Me.butCancelCalibrate.Margin = New System.Windows.Forms.Padding(21, 15, 21, 15)
        Me.butCancelCalibrate.Name = "butCancelCalibrate"
        Me.butCancelCalibrate.Size = New System.Drawing.Size(124, 22)
        Me.butCancelCalibrate.TabIndex = 22
        'butCalibrate
        Me.butCalibrate.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butCalibrate.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butCalibrate.ButtonBorderColor = System.Drawing.Color.Black
        Me.butCalibrate.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butCalibrate.ButtonBorderWidth = 1
        Me.butCalibrate.ButtonCurvature = 10
        Me.butCalibrate.ButtonCurveMode = CustomPanelControl.CornerCurveMode.All
        Me.butCalibrate.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCalibrate.ButtonForeColor = System.Drawing.Color.Black
        Me.butCalibrate.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Horizontal
        Me.butCalibrate.ButtonText = "Calibrate"
        Me.butCalibrate.Location = New System.Drawing.Point(264, 608)
        Me.butCalibrate.Margin = New System.Windows.Forms.Padding(14, 11, 14, 11)
        Me.butCalibrate.Name = "butCalibrate"
        Me.butCalibrate.Size = New System.Drawing.Size(124, 22)
        Me.butCalibrate.TabIndex = 21
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(354, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 18)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Calibrate"
        'ShapeContainer1
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(795, 650)
        Me.ShapeContainer1.TabIndex = 11
        Me.ShapeContainer1.TabStop = False
        'LineShape1
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 86
        Me.LineShape1.X2 = 710
        Me.LineShape1.Y1 = 28
        Me.LineShape1.Y2 = 28
        'panVprocess
        Me.panVprocess.Location = New System.Drawing.Point(62, 70)
        Me.panVprocess.Name = "panVprocess"
        Me.panVprocess.Size = New System.Drawing.Size(670, 521)
        Me.panVprocess.TabIndex = 234
        'lDescAngle
        Me.lDescAngle.AutoSize = True
        Me.lDescAngle.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lDescAngle.ForeColor = System.Drawing.Color.White
        Me.lDescAngle.Location = New System.Drawing.Point(879, 395)
        Me.lDescAngle.Name = "lDescAngle"
        Me.lDescAngle.Size = New System.Drawing.Size(23, 14)
        Me.lDescAngle.TabIndex = 232
        Me.lDescAngle.Text = "35"
        'lScoreAnal
        Me.lScoreAnal.AutoSize = True
        Me.lScoreAnal.BackColor = System.Drawing.Color.Transparent
        Me.lScoreAnal.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lScoreAnal.ForeColor = System.Drawing.Color.White
        Me.lScoreAnal.Location = New System.Drawing.Point(979, 340)
        Me.lScoreAnal.Name = "lScoreAnal"
        Me.lScoreAnal.Size = New System.Drawing.Size(23, 14)
        Me.lScoreAnal.TabIndex = 233
        Me.lScoreAnal.Text = "88"
        Me.lScoreAnal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lShotCnt
        Me.lShotCnt.AutoSize = True
        Me.lShotCnt.BackColor = System.Drawing.Color.Transparent
        Me.lShotCnt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lShotCnt.ForeColor = System.Drawing.Color.White
        Me.lShotCnt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lShotCnt.Location = New System.Drawing.Point(932, 51)
        Me.lShotCnt.Name = "lShotCnt"
        Me.lShotCnt.Size = New System.Drawing.Size(22, 16)
        Me.lShotCnt.TabIndex = 238
        Me.lShotCnt.Tag = "419"
        Me.lShotCnt.Text = "--"
        Me.lShotCnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lShotMaxCnt
        Me.lShotMaxCnt.AutoSize = True
        Me.lShotMaxCnt.BackColor = System.Drawing.Color.Transparent
        Me.lShotMaxCnt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lShotMaxCnt.ForeColor = System.Drawing.Color.White
        Me.lShotMaxCnt.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lShotMaxCnt.Location = New System.Drawing.Point(972, 51)
        Me.lShotMaxCnt.Name = "lShotMaxCnt"
        Me.lShotMaxCnt.Size = New System.Drawing.Size(22, 16)
        Me.lShotMaxCnt.TabIndex = 237
        Me.lShotMaxCnt.Tag = "503"
        Me.lShotMaxCnt.Text = "--"
        Me.lShotMaxCnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lNav
        Me.lNav.BackColor = System.Drawing.Color.Transparent
        Me.lNav.Image = My.Resources.PracticeRange.shot_navigationFIT
        Me.lNav.Location = New System.Drawing.Point(895, 34)
        Me.lNav.Name = "lNav"
        Me.lNav.Size = New System.Drawing.Size(137, 47)
        Me.lNav.TabIndex = 241
        'lReset
        Me.lReset.AutoSize = True
        Me.lReset.BackColor = System.Drawing.Color.Transparent
        Me.lReset.Image = My.Resources.PracticeRange.refresh
        Me.lReset.Location = New System.Drawing.Point(358, 7)
        Me.lReset.Name = "lReset"
        Me.lReset.Size = New System.Drawing.Size(23, 18)
        Me.lReset.TabIndex = 244
        Me.lReset.Text = "   "
        'lClearPlots
        Me.lClearPlots.AutoSize = True
        Me.lClearPlots.BackColor = System.Drawing.Color.Transparent
        Me.lClearPlots.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lClearPlots.ForeColor = System.Drawing.Color.White
        Me.lClearPlots.Location = New System.Drawing.Point(47, 106)
        Me.lClearPlots.Name = "lClearPlots"
        Me.lClearPlots.Size = New System.Drawing.Size(69, 13)
        Me.lClearPlots.TabIndex = 21
        Me.lClearPlots.Text = "Clear Plots"
        'panGrdShot
        Me.panGrdShot.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.panGrdShot.Controls.Add(Me.grdShot)
        Me.panGrdShot.Location = New System.Drawing.Point(12, 124)
        Me.panGrdShot.Name = "panGrdShot"
        Me.panGrdShot.Size = New System.Drawing.Size(1000, 200)
        Me.panGrdShot.TabIndex = 138
        'panHelp
        Me.panHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panHelp.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.panHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panHelp.BorderWidth = 2
        Me.panHelp.Controls.Add(Me.lFirmware)
        Me.panHelp.Controls.Add(Me.Label6)
        Me.panHelp.Controls.Add(Me.lUserGuide)
        Me.panHelp.Controls.Add(Me.lFirm)
        Me.panHelp.Curvature = 10
        Me.panHelp.GradientMode = CustomPanelControl.LinearGradientMode.BackwardDiagonal
        Me.panHelp.Location = New System.Drawing.Point(646, 191)
        Me.panHelp.Name = "panHelp"
        Me.panHelp.Size = New System.Drawing.Size(332, 101)
        Me.panHelp.TabIndex = 245
        Me.panHelp.Visible = False
        'lFirmware
        Me.lFirmware.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lFirmware.Location = New System.Drawing.Point(122, 19)
        Me.lFirmware.Name = "lFirmware"
        Me.lFirmware.Size = New System.Drawing.Size(164, 22)
        Me.lFirmware.TabIndex = 4
        'Label6
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(35, -15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(260, 22)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Calibrate"
        'lUserGuide
        Me.lUserGuide.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lUserGuide.Location = New System.Drawing.Point(35, 48)
        Me.lUserGuide.Name = "lUserGuide"
        Me.lUserGuide.Size = New System.Drawing.Size(260, 22)
        Me.lUserGuide.TabIndex = 2
        Me.lUserGuide.Text = "User Guide"
        'lFirm
        Me.lFirm.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lFirm.Location = New System.Drawing.Point(35, 19)
        Me.lFirm.Name = "lFirm"
        Me.lFirm.Size = New System.Drawing.Size(96, 22)
        Me.lFirm.TabIndex = 0
        Me.lFirm.Text = "Firmware: "
        'panFirmWarningMsg
        Me.panFirmWarningMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panFirmWarningMsg.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.panFirmWarningMsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panFirmWarningMsg.BorderWidth = 2
        Me.panFirmWarningMsg.Controls.Add(Me.butOKFirmMsg)
        Me.panFirmWarningMsg.Controls.Add(Me.Label3)
        Me.panFirmWarningMsg.Controls.Add(Me.Label4)
        Me.panFirmWarningMsg.Controls.Add(Me.Label7)
        Me.panFirmWarningMsg.Curvature = 10
        Me.panFirmWarningMsg.GradientMode = CustomPanelControl.LinearGradientMode.BackwardDiagonal
        Me.panFirmWarningMsg.Location = New System.Drawing.Point(346, 334)
        Me.panFirmWarningMsg.Name = "panFirmWarningMsg"
        Me.panFirmWarningMsg.Size = New System.Drawing.Size(399, 197)
        Me.panFirmWarningMsg.TabIndex = 246
        Me.panFirmWarningMsg.Visible = False
        'butOKFirmMsg
        Me.butOKFirmMsg.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.butOKFirmMsg.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.butOKFirmMsg.ButtonBorderColor = System.Drawing.Color.Black
        Me.butOKFirmMsg.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butOKFirmMsg.ButtonBorderWidth = 1
        Me.butOKFirmMsg.ButtonCurvature = 10
        Me.butOKFirmMsg.ButtonCurveMode = CustomPanelControl.CornerCurveMode.All
        Me.butOKFirmMsg.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOKFirmMsg.ButtonForeColor = System.Drawing.Color.Black
        Me.butOKFirmMsg.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Horizontal
        Me.butOKFirmMsg.ButtonText = "Hello"
        Me.butOKFirmMsg.Location = New System.Drawing.Point(155, 150)
        Me.butOKFirmMsg.Margin = New System.Windows.Forms.Padding(14, 11, 14, 11)
        Me.butOKFirmMsg.Name = "butOKFirmMsg"
        Me.butOKFirmMsg.Size = New System.Drawing.Size(88, 22)
        Me.butOKFirmMsg.TabIndex = 21
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(114, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Firmware Warning"
        'Label4
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(35, -15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(260, 22)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Calibrate"
        'Label7
        Me.Label7.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(25, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(346, 96)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Your BrateTec hardware is not compatible with this version of Software." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pleas" & _
    "e call Customer support" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1.800.555.0100"
        'panCalibrationWarning
        Me.panCalibrationWarning.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panCalibrationWarning.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.panCalibrationWarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panCalibrationWarning.BorderWidth = 2
        Me.panCalibrationWarning.Controls.Add(Me.butOkCalibrateWarning)
        Me.panCalibrationWarning.Controls.Add(Me.chkCalibrationDONTShow)
        Me.panCalibrationWarning.Controls.Add(Me.Label5)
        Me.panCalibrationWarning.Controls.Add(Me.Label8)
        Me.panCalibrationWarning.Controls.Add(Me.Label9)
        Me.panCalibrationWarning.Curvature = 10
        Me.panCalibrationWarning.GradientMode = CustomPanelControl.LinearGradientMode.BackwardDiagonal
        Me.panCalibrationWarning.Location = New System.Drawing.Point(306, 286)
        Me.panCalibrationWarning.Name = "panCalibrationWarning"
        Me.panCalibrationWarning.Size = New System.Drawing.Size(399, 162)
        Me.panCalibrationWarning.TabIndex = 247
        Me.panCalibrationWarning.Visible = False
        'butOkCalibrateWarning
        Me.butOkCalibrateWarning.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.butOkCalibrateWarning.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.butOkCalibrateWarning.ButtonBorderColor = System.Drawing.Color.Black
        Me.butOkCalibrateWarning.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butOkCalibrateWarning.ButtonBorderWidth = 1
        Me.butOkCalibrateWarning.ButtonCurvature = 10
        Me.butOkCalibrateWarning.ButtonCurveMode = CustomPanelControl.CornerCurveMode.All
        Me.butOkCalibrateWarning.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOkCalibrateWarning.ButtonForeColor = System.Drawing.Color.Black
        Me.butOkCalibrateWarning.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Horizontal
        Me.butOkCalibrateWarning.ButtonText = "Ok"
        Me.butOkCalibrateWarning.Location = New System.Drawing.Point(155, 115)
        Me.butOkCalibrateWarning.Margin = New System.Windows.Forms.Padding(14, 11, 14, 11)
        Me.butOkCalibrateWarning.Name = "butOkCalibrateWarning"
        Me.butOkCalibrateWarning.Size = New System.Drawing.Size(88, 24)
        Me.butOkCalibrateWarning.TabIndex = 21
        'chkCalibrationDONTShow
        Me.chkCalibrationDONTShow.AutoSize = True
        Me.chkCalibrationDONTShow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalibrationDONTShow.Location = New System.Drawing.Point(15, 139)
        Me.chkCalibrationDONTShow.Name = "chkCalibrationDONTShow"
        Me.chkCalibrationDONTShow.Size = New System.Drawing.Size(144, 17)
        Me.chkCalibrationDONTShow.TabIndex = 22
        Me.chkCalibrationDONTShow.Text = "Don't Show Message"
        Me.chkCalibrationDONTShow.UseVisualStyleBackColor = True
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(109, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(181, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Calibration Warning"
        'Label8
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(35, -15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(260, 22)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Calibrate"
        'Label9
        Me.Label9.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(25, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(346, 66)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Calibration is required for accurate data." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please select menu Options and select Calibrate."
        'SideView
        Me.SideView.BottomBuffer = 275
        Me.SideView.CurrentView = cSideView.cSideView1.Current_View.SideView
        Me.SideView.Flight_Total_Steps = 0
        Me.SideView.Hand_Orintation = cSideView.cSideView1.Hand_Type.Right
        Me.SideView.Location = New System.Drawing.Point(0, 0)
        Me.SideView.Magnify_AdjProfile = 1.2R
        Me.SideView.Magnify_AdjTopView = 0.58R
        Me.SideView.Margin = New System.Windows.Forms.Padding(4)
        Me.SideView.Name = "SideView"
        Me.SideView.Set_ShotDataDr_Array = Nothing
        Me.SideView.Set_ShotDataHeight_Array = Nothing
        Me.SideView.Set_ShotDataOL_Array = Nothing
        Me.SideView.SideView_Image = My.Resources.PracticeRange.profile_profile
        Me.SideView.SideView_Image_SizeMode = System.Windows.Forms.ImageLayout.None
        Me.SideView.Size = New System.Drawing.Size(639, 308)
        Me.SideView.TabIndex = 0
        Me.SideView.Tag = "639, 308  mag=46"
        Me.SideView.TopBuffer = 25
        Me.SideView.TotalDrYds = 360
        Me.SideView.TotalOLTopViewYds = 40
        Me.SideView.TotalOLYds = 90
        Me.SideView.Tracer_Color = System.Drawing.Color.Gold
        Me.SideView.Tracer_Start_AdjustUpDown = 46
        Me.SideView.Tracer_Start_AdjustUpDown_TopView = 2
        Me.SideView.Tracer_Width = 2
        'DialDescAngle
        Me.DialDescAngle.BackColor = System.Drawing.Color.Transparent
        Me.DialDescAngle.BackgroundImage = CType(resources.GetObject("DialDescAngle.BackgroundImage"), System.Drawing.Image)
        Me.DialDescAngle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DialDescAngle.Dial_SideAngleValue = 0.0R
        Me.DialDescAngle.Dial_SpinValue = 0.0R
        Me.DialDescAngle.Dial_Text = ""
        Me.DialDescAngle.Dial_Text_Color = System.Drawing.Color.WhiteSmoke
        Me.DialDescAngle.Dial_Value_Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialDescAngle.Dial_Text_Left = 45
        Me.DialDescAngle.Dial_Text_Top = 49
        Me.DialDescAngle.Dial_Value_Position_Height = 25
        Me.DialDescAngle.Dial_Value_Position_Left = 52
        Me.DialDescAngle.Dial_Value_Position_Top = 26
        Me.DialDescAngle.Dial_Value_Position_Width = 72
        Me.DialDescAngle.DialImage = vBFM_Dial.Dial.Dials.DescendingAngle
        Me.DialDescAngle.DialValue = "33.5"
        Me.DialDescAngle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialDescAngle.Location = New System.Drawing.Point(505, 686)
        Me.DialDescAngle.Name = "DialDescAngle"
        Me.DialDescAngle.Size = New System.Drawing.Size(127, 80)
        Me.DialDescAngle.TabIndex = 166
        'DialSideAngle
        Me.DialSideAngle.BackColor = System.Drawing.Color.Transparent
        Me.DialSideAngle.BackgroundImage = CType(resources.GetObject("DialSideAngle.BackgroundImage"), System.Drawing.Image)
        Me.DialSideAngle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DialSideAngle.Dial_SideAngleValue = 0.0R
        Me.DialSideAngle.Dial_SpinValue = 0.0R
        Me.DialSideAngle.Dial_Text = "Push"
        Me.DialSideAngle.Dial_Text_Color = System.Drawing.Color.WhiteSmoke
        Me.DialSideAngle.Dial_Value_Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialSideAngle.Dial_Text_Left = 45
        Me.DialSideAngle.Dial_Text_Top = 49
        Me.DialSideAngle.Dial_Value_Position_Height = 25
        Me.DialSideAngle.Dial_Value_Position_Left = 52
        Me.DialSideAngle.Dial_Value_Position_Top = 26
        Me.DialSideAngle.Dial_Value_Position_Width = 72
        Me.DialSideAngle.DialImage = vBFM_Dial.Dial.Dials.SideAngle
        Me.DialSideAngle.DialValue = "2.4"
        Me.DialSideAngle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialSideAngle.Location = New System.Drawing.Point(898, 686)
        Me.DialSideAngle.Name = "DialSideAngle"
        Me.DialSideAngle.Size = New System.Drawing.Size(127, 80)
        Me.DialSideAngle.TabIndex = 165
        'DialSideSpin
        Me.DialSideSpin.BackColor = System.Drawing.Color.Transparent
        Me.DialSideSpin.BackgroundImage = CType(resources.GetObject("DialSideSpin.BackgroundImage"), System.Drawing.Image)
        Me.DialSideSpin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DialSideSpin.Dial_SideAngleValue = 0.0R
        Me.DialSideSpin.Dial_SpinValue = 0.0R
        Me.DialSideSpin.Dial_Text = "Hook"
        Me.DialSideSpin.Dial_Text_Color = System.Drawing.Color.WhiteSmoke
        Me.DialSideSpin.Dial_Value_Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialSideSpin.Dial_Text_Left = 45
        Me.DialSideSpin.Dial_Text_Top = 49
        Me.DialSideSpin.Dial_Value_Position_Height = 25
        Me.DialSideSpin.Dial_Value_Position_Left = 52
        Me.DialSideSpin.Dial_Value_Position_Top = 26
        Me.DialSideSpin.Dial_Value_Position_Width = 72
        Me.DialSideSpin.DialImage = vBFM_Dial.Dial.Dials.SideSpin
        Me.DialSideSpin.DialValue = "1200"
        Me.DialSideSpin.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialSideSpin.Location = New System.Drawing.Point(767, 686)
        Me.DialSideSpin.Name = "DialSideSpin"
        Me.DialSideSpin.Size = New System.Drawing.Size(127, 80)
        Me.DialSideSpin.TabIndex = 164
        'DialBackSpin
        Me.DialBackSpin.BackColor = System.Drawing.Color.Transparent
        Me.DialBackSpin.BackgroundImage = CType(resources.GetObject("DialBackSpin.BackgroundImage"), System.Drawing.Image)
        Me.DialBackSpin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DialBackSpin.Dial_SideAngleValue = 0.0R
        Me.DialBackSpin.Dial_SpinValue = 0.0R
        Me.DialBackSpin.Dial_Text = ""
        Me.DialBackSpin.Dial_Text_Color = System.Drawing.Color.WhiteSmoke
        Me.DialBackSpin.Dial_Value_Font = New System.Drawing.Font("Arial Narrow", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialBackSpin.Dial_Text_Left = 45
        Me.DialBackSpin.Dial_Text_Top = 50
        Me.DialBackSpin.Dial_Value_Position_Height = 25
        Me.DialBackSpin.Dial_Value_Position_Left = 52
        Me.DialBackSpin.Dial_Value_Position_Top = 26
        Me.DialBackSpin.Dial_Value_Position_Width = 72
        Me.DialBackSpin.DialImage = vBFM_Dial.Dial.Dials.BackSpin
        Me.DialBackSpin.DialValue = "88888"
        Me.DialBackSpin.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialBackSpin.Location = New System.Drawing.Point(636, 686)
        Me.DialBackSpin.Name = "DialBackSpin"
        Me.DialBackSpin.Size = New System.Drawing.Size(127, 80)
        Me.DialBackSpin.TabIndex = 163
        'DialLaunchAngle
        Me.DialLaunchAngle.BackColor = System.Drawing.Color.Transparent
        Me.DialLaunchAngle.BackgroundImage = CType(resources.GetObject("DialLaunchAngle.BackgroundImage"), System.Drawing.Image)
        Me.DialLaunchAngle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DialLaunchAngle.Dial_SideAngleValue = 0.0R
        Me.DialLaunchAngle.Dial_SpinValue = 0.0R
        Me.DialLaunchAngle.Dial_Text = ""
        Me.DialLaunchAngle.Dial_Text_Color = System.Drawing.Color.WhiteSmoke
        Me.DialLaunchAngle.Dial_Value_Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialLaunchAngle.Dial_Text_Left = 45
        Me.DialLaunchAngle.Dial_Text_Top = 49
        Me.DialLaunchAngle.Dial_Value_Position_Height = 25
        Me.DialLaunchAngle.Dial_Value_Position_Left = 52
        Me.DialLaunchAngle.Dial_Value_Position_Top = 26
        Me.DialLaunchAngle.Dial_Value_Position_Width = 72
        Me.DialLaunchAngle.DialImage = vBFM_Dial.Dial.Dials.LaunchAngle
        Me.DialLaunchAngle.DialValue = "12.5"
        Me.DialLaunchAngle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialLaunchAngle.Location = New System.Drawing.Point(374, 686)
        Me.DialLaunchAngle.Name = "DialLaunchAngle"
        Me.DialLaunchAngle.Size = New System.Drawing.Size(127, 80)
        Me.DialLaunchAngle.TabIndex = 162
        'DialClubSpeed
        Me.DialClubSpeed.BackColor = System.Drawing.Color.Transparent
        Me.DialClubSpeed.BackgroundImage = CType(resources.GetObject("DialClubSpeed.BackgroundImage"), System.Drawing.Image)
        Me.DialClubSpeed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DialClubSpeed.Dial_SideAngleValue = 0.0R
        Me.DialClubSpeed.Dial_SpinValue = 0.0R
        Me.DialClubSpeed.Dial_Text = ""
        Me.DialClubSpeed.Dial_Text_Color = System.Drawing.Color.WhiteSmoke
        Me.DialClubSpeed.Dial_Value_Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialClubSpeed.Dial_Text_Left = 45
        Me.DialClubSpeed.Dial_Text_Top = 49
        Me.DialClubSpeed.Dial_Value_Position_Height = 25
        Me.DialClubSpeed.Dial_Value_Position_Left = 52
        Me.DialClubSpeed.Dial_Value_Position_Top = 26
        Me.DialClubSpeed.Dial_Value_Position_Width = 72
        Me.DialClubSpeed.DialImage = vBFM_Dial.Dial.Dials.ClubSpeed
        Me.DialClubSpeed.DialValue = "98"
        Me.DialClubSpeed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialClubSpeed.Location = New System.Drawing.Point(243, 686)
        Me.DialClubSpeed.Name = "DialClubSpeed"
        Me.DialClubSpeed.Size = New System.Drawing.Size(127, 80)
        Me.DialClubSpeed.TabIndex = 161
        'DialBallSpeed
        Me.DialBallSpeed.BackColor = System.Drawing.Color.Transparent
        Me.DialBallSpeed.BackgroundImage = CType(resources.GetObject("DialBallSpeed.BackgroundImage"), System.Drawing.Image)
        Me.DialBallSpeed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DialBallSpeed.Dial_SideAngleValue = 0.0R
        Me.DialBallSpeed.Dial_SpinValue = 0.0R
        Me.DialBallSpeed.Dial_Text = ""
        Me.DialBallSpeed.Dial_Text_Color = System.Drawing.Color.WhiteSmoke
        Me.DialBallSpeed.Dial_Value_Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialBallSpeed.Dial_Text_Left = 45
        Me.DialBallSpeed.Dial_Text_Top = 49
        Me.DialBallSpeed.Dial_Value_Position_Height = 25
        Me.DialBallSpeed.Dial_Value_Position_Left = 52
        Me.DialBallSpeed.Dial_Value_Position_Top = 26
        Me.DialBallSpeed.Dial_Value_Position_Width = 72
        Me.DialBallSpeed.DialImage = vBFM_Dial.Dial.Dials.BallSpeed
        Me.DialBallSpeed.DialValue = "151"
        Me.DialBallSpeed.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DialBallSpeed.Location = New System.Drawing.Point(112, 686)
        Me.DialBallSpeed.Name = "DialBallSpeed"
        Me.DialBallSpeed.Size = New System.Drawing.Size(127, 80)
        Me.DialBallSpeed.TabIndex = 160
        'Form1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = My.Resources.PracticeRange.vfit10
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.panColor)
        Me.Controls.Add(Me.panCalibration)
        Me.Controls.Add(Me.panFirmWarningMsg)
        Me.Controls.Add(Me.panCalibrationWarning)
        Me.Controls.Add(Me.panHelp)
        Me.Controls.Add(Me.panMenuOptions)
        Me.Controls.Add(Me.lClearPlots)
        Me.Controls.Add(Me.lShotCnt)
        Me.Controls.Add(Me.lShotMaxCnt)
        Me.Controls.Add(Me.lShotHistExpand)
        Me.Controls.Add(Me.lScoreAnal)
        Me.Controls.Add(Me.lDescAngle)
        Me.Controls.Add(Me.lReset)
        Me.Controls.Add(Me.llItem)
        Me.Controls.Add(Me.panAnalysis)
        Me.Controls.Add(Me.panProfile)
        Me.Controls.Add(Me.lSpeedMeasurent)
        Me.Controls.Add(Me.ldistMeasurent)
        Me.Controls.Add(Me.panClubImpact)
        Me.Controls.Add(Me.chkDisplayAvg)
        Me.Controls.Add(Me.lTotalAnal)
        Me.Controls.Add(Me.lOfflineAnal)
        Me.Controls.Add(Me.lCarryAnal)
        Me.Controls.Add(Me.butAnalyze)
        Me.Controls.Add(Me.lStatus)
        Me.Controls.Add(Me.lstat)
        Me.Controls.Add(Me.txtSideAngle)
        Me.Controls.Add(Me.lPlusActivity)
        Me.Controls.Add(Me.txtSideSpin)
        Me.Controls.Add(Me.picBall)
        Me.Controls.Add(Me.txtBackSpin)
        Me.Controls.Add(Me.txtLaunchAngle)
        Me.Controls.Add(Me.lPlusItem)
        Me.Controls.Add(Me.txtBallSpeed)
        Me.Controls.Add(Me.lPlusStudent)
        Me.Controls.Add(Me.lActivity)
        Me.Controls.Add(Me.lCustName)
        Me.Controls.Add(Me.DialDescAngle)
        Me.Controls.Add(Me.DialSideAngle)
        Me.Controls.Add(Me.DialSideSpin)
        Me.Controls.Add(Me.DialBackSpin)
        Me.Controls.Add(Me.DialLaunchAngle)
        Me.Controls.Add(Me.DialClubSpeed)
        Me.Controls.Add(Me.DialBallSpeed)
        Me.Controls.Add(Me.lTotalDistAvg)
        Me.Controls.Add(Me.lTotalDist)
        Me.Controls.Add(Me.lOfflineAvg)
        Me.Controls.Add(Me.lOffline)
        Me.Controls.Add(Me.lCarryAvg)
        Me.Controls.Add(Me.lCarry)
        Me.Controls.Add(Me.lScore)
        Me.Controls.Add(Me.picMin)
        Me.Controls.Add(Me.lOptions)
        Me.Controls.Add(Me.lReports)
        Me.Controls.Add(Me.lHelp)
        Me.Controls.Add(Me.lExit)
        Me.Controls.Add(Me.picClose)
        Me.Controls.Add(Me.picVector)
        Me.Controls.Add(Me.lNav)
        Me.Controls.Add(Me.panGrdShot)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VFit"
        CType(Me.picVector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdShot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ShotMenu.ResumeLayout(False)
        Me.panMenuOptions.ResumeLayout(False)
        CType(Me.picBall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panClubImpact.ResumeLayout(False)
        CType(Me.picClubImpact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panColor.ResumeLayout(False)
        Me.panColor.PerformLayout()
        Me.panAnalysis.ResumeLayout(False)
        CType(Me.picAnalysis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panProfile.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.panCalibration.ResumeLayout(False)
        Me.panCalibration.PerformLayout()
        Me.panGrdShot.ResumeLayout(False)
        Me.panHelp.ResumeLayout(False)
        Me.panFirmWarningMsg.ResumeLayout(False)
        Me.panFirmWarningMsg.PerformLayout()
        Me.panCalibrationWarning.ResumeLayout(False)
        Me.panCalibrationWarning.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
