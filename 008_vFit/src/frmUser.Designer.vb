<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUser))
        Me.grpStudentInfo = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbState = New System.Windows.Forms.ComboBox
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.txtAddr = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.butNewUser = New WindowsControlLibrary1.RoundButton
        Me.panDelStudent = New CustomPanelControl.CustomPanel
        Me.butDelStudentNo = New WindowsControlLibrary1.RoundButton
        Me.butOKDelStudent = New WindowsControlLibrary1.RoundButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.grpSearch = New System.Windows.Forms.GroupBox
        Me.butDelSession = New WindowsControlLibrary1.RoundButton
        Me.butViewSession = New WindowsControlLibrary1.RoundButton
        Me.butDel = New WindowsControlLibrary1.RoundButton
        Me.butFind = New WindowsControlLibrary1.RoundButton
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbSession = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbResults = New System.Windows.Forms.ComboBox
        Me.grpGolfer = New System.Windows.Forms.GroupBox
        Me.radRightHanded = New System.Windows.Forms.RadioButton
        Me.radleftHanded = New System.Windows.Forms.RadioButton
        Me.TreeSkill = New System.Windows.Forms.TreeView
        Me.cmbSkillMenu = New System.Windows.Forms.ContextMenu
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.lLesson = New System.Windows.Forms.Label
        Me.treeItem = New System.Windows.Forms.TreeView
        Me.cmbItemMenu = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Label4 = New System.Windows.Forms.Label
        Me.panButStudent = New System.Windows.Forms.Panel
        Me.butStudentInfo = New System.Windows.Forms.Label
        Me.panButActivity = New System.Windows.Forms.Panel
        Me.butActivity = New System.Windows.Forms.Label
        Me.PanButItem = New System.Windows.Forms.Panel
        Me.butIten = New System.Windows.Forms.Label
        Me.panUser = New CustomPanelControl.CustomPanel
        Me.panStudent = New System.Windows.Forms.Panel
        Me.butCancel1 = New WindowsControlLibrary1.RoundButton
        Me.butOk1 = New WindowsControlLibrary1.RoundButton
        Me.panItem = New System.Windows.Forms.Panel
        Me.butCancelItem1 = New WindowsControlLibrary1.RoundButton
        Me.butSaveItem1 = New WindowsControlLibrary1.RoundButton
        Me.panActivity = New System.Windows.Forms.Panel
        Me.butCloseActivity1 = New WindowsControlLibrary1.RoundButton
        Me.butOkActivity1 = New WindowsControlLibrary1.RoundButton
        Me.grpStudentInfo.SuspendLayout()
        Me.panDelStudent.SuspendLayout()
        Me.grpSearch.SuspendLayout()
        Me.grpGolfer.SuspendLayout()
        Me.panButStudent.SuspendLayout()
        Me.panButActivity.SuspendLayout()
        Me.PanButItem.SuspendLayout()
        Me.panUser.SuspendLayout()
        Me.panStudent.SuspendLayout()
        Me.panItem.SuspendLayout()
        Me.panActivity.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpStudentInfo
        '
        Me.grpStudentInfo.BackColor = System.Drawing.Color.Transparent
        Me.grpStudentInfo.Controls.Add(Me.Label5)
        Me.grpStudentInfo.Controls.Add(Me.cmbState)
        Me.grpStudentInfo.Controls.Add(Me.txtPhone)
        Me.grpStudentInfo.Controls.Add(Me.Label2)
        Me.grpStudentInfo.Controls.Add(Me.txtEmail)
        Me.grpStudentInfo.Controls.Add(Me.txtCity)
        Me.grpStudentInfo.Controls.Add(Me.txtZip)
        Me.grpStudentInfo.Controls.Add(Me.txtAddr)
        Me.grpStudentInfo.Controls.Add(Me.Label3)
        Me.grpStudentInfo.Controls.Add(Me.txtName)
        Me.grpStudentInfo.Controls.Add(Me.Label6)
        Me.grpStudentInfo.Controls.Add(Me.Label1)
        Me.grpStudentInfo.Controls.Add(Me.Label10)
        Me.grpStudentInfo.Controls.Add(Me.Label9)
        resources.ApplyResources(Me.grpStudentInfo, "grpStudentInfo")
        Me.grpStudentInfo.ForeColor = System.Drawing.Color.Black
        Me.grpStudentInfo.Name = "grpStudentInfo"
        Me.grpStudentInfo.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Name = "Label5"
        '
        'cmbState
        '
        Me.cmbState.Items.AddRange(New Object() {resources.GetString("cmbState.Items"), resources.GetString("cmbState.Items1"), resources.GetString("cmbState.Items2"), resources.GetString("cmbState.Items3"), resources.GetString("cmbState.Items4"), resources.GetString("cmbState.Items5"), resources.GetString("cmbState.Items6"), resources.GetString("cmbState.Items7"), resources.GetString("cmbState.Items8"), resources.GetString("cmbState.Items9"), resources.GetString("cmbState.Items10"), resources.GetString("cmbState.Items11"), resources.GetString("cmbState.Items12"), resources.GetString("cmbState.Items13"), resources.GetString("cmbState.Items14"), resources.GetString("cmbState.Items15"), resources.GetString("cmbState.Items16"), resources.GetString("cmbState.Items17"), resources.GetString("cmbState.Items18"), resources.GetString("cmbState.Items19"), resources.GetString("cmbState.Items20"), resources.GetString("cmbState.Items21"), resources.GetString("cmbState.Items22"), resources.GetString("cmbState.Items23"), resources.GetString("cmbState.Items24"), resources.GetString("cmbState.Items25"), resources.GetString("cmbState.Items26"), resources.GetString("cmbState.Items27"), resources.GetString("cmbState.Items28"), resources.GetString("cmbState.Items29"), resources.GetString("cmbState.Items30"), resources.GetString("cmbState.Items31"), resources.GetString("cmbState.Items32"), resources.GetString("cmbState.Items33"), resources.GetString("cmbState.Items34"), resources.GetString("cmbState.Items35"), resources.GetString("cmbState.Items36"), resources.GetString("cmbState.Items37"), resources.GetString("cmbState.Items38"), resources.GetString("cmbState.Items39"), resources.GetString("cmbState.Items40"), resources.GetString("cmbState.Items41"), resources.GetString("cmbState.Items42"), resources.GetString("cmbState.Items43"), resources.GetString("cmbState.Items44"), resources.GetString("cmbState.Items45"), resources.GetString("cmbState.Items46")})
        resources.ApplyResources(Me.cmbState, "cmbState")
        Me.cmbState.Name = "cmbState"
        '
        'txtPhone
        '
        resources.ApplyResources(Me.txtPhone, "txtPhone")
        Me.txtPhone.Name = "txtPhone"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'txtEmail
        '
        resources.ApplyResources(Me.txtEmail, "txtEmail")
        Me.txtEmail.Name = "txtEmail"
        '
        'txtCity
        '
        resources.ApplyResources(Me.txtCity, "txtCity")
        Me.txtCity.Name = "txtCity"
        '
        'txtZip
        '
        resources.ApplyResources(Me.txtZip, "txtZip")
        Me.txtZip.Name = "txtZip"
        '
        'txtAddr
        '
        resources.ApplyResources(Me.txtAddr, "txtAddr")
        Me.txtAddr.Name = "txtAddr"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        '
        'txtName
        '
        resources.ApplyResources(Me.txtName, "txtName")
        Me.txtName.Name = "txtName"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Name = "Label9"
        '
        'butNewUser
        '
        Me.butNewUser.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butNewUser.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butNewUser.ButtonBorderColor = System.Drawing.Color.Black
        Me.butNewUser.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butNewUser.ButtonBorderWidth = 1
        Me.butNewUser.ButtonCurvature = 10
        Me.butNewUser.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butNewUser.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNewUser.ButtonForeColor = System.Drawing.Color.Black
        Me.butNewUser.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butNewUser.ButtonText = "New User"
        resources.ApplyResources(Me.butNewUser, "butNewUser")
        Me.butNewUser.Name = "butNewUser"
        '
        'panDelStudent
        '
        Me.panDelStudent.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panDelStudent.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.panDelStudent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panDelStudent.Controls.Add(Me.butDelStudentNo)
        Me.panDelStudent.Controls.Add(Me.butOKDelStudent)
        Me.panDelStudent.Controls.Add(Me.Label12)
        Me.panDelStudent.Curvature = 10
        Me.panDelStudent.GradientMode = CustomPanelControl.LinearGradientMode.Vertical
        resources.ApplyResources(Me.panDelStudent, "panDelStudent")
        Me.panDelStudent.Name = "panDelStudent"
        Me.panDelStudent.Tag = "loc 583, 232"
        '
        'butDelStudentNo
        '
        Me.butDelStudentNo.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butDelStudentNo.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butDelStudentNo.ButtonBorderColor = System.Drawing.Color.Black
        Me.butDelStudentNo.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butDelStudentNo.ButtonBorderWidth = 1
        Me.butDelStudentNo.ButtonCurvature = 10
        Me.butDelStudentNo.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butDelStudentNo.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDelStudentNo.ButtonForeColor = System.Drawing.Color.Black
        Me.butDelStudentNo.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butDelStudentNo.ButtonText = "No"
        resources.ApplyResources(Me.butDelStudentNo, "butDelStudentNo")
        Me.butDelStudentNo.Name = "butDelStudentNo"
        '
        'butOKDelStudent
        '
        Me.butOKDelStudent.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butOKDelStudent.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butOKDelStudent.ButtonBorderColor = System.Drawing.Color.Black
        Me.butOKDelStudent.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butOKDelStudent.ButtonBorderWidth = 1
        Me.butOKDelStudent.ButtonCurvature = 10
        Me.butOKDelStudent.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butOKDelStudent.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOKDelStudent.ButtonForeColor = System.Drawing.Color.Black
        Me.butOKDelStudent.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butOKDelStudent.ButtonText = "Yes"
        resources.ApplyResources(Me.butOKDelStudent, "butOKDelStudent")
        Me.butOKDelStudent.Name = "butOKDelStudent"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Name = "Label12"
        '
        'grpSearch
        '
        Me.grpSearch.BackColor = System.Drawing.Color.Transparent
        Me.grpSearch.Controls.Add(Me.butDelSession)
        Me.grpSearch.Controls.Add(Me.butViewSession)
        Me.grpSearch.Controls.Add(Me.butDel)
        Me.grpSearch.Controls.Add(Me.butFind)
        Me.grpSearch.Controls.Add(Me.txtSearch)
        Me.grpSearch.Controls.Add(Me.Label8)
        Me.grpSearch.Controls.Add(Me.cmbSession)
        Me.grpSearch.Controls.Add(Me.Label7)
        Me.grpSearch.Controls.Add(Me.Label11)
        Me.grpSearch.Controls.Add(Me.cmbResults)
        resources.ApplyResources(Me.grpSearch, "grpSearch")
        Me.grpSearch.ForeColor = System.Drawing.Color.Black
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.TabStop = False
        '
        'butDelSession
        '
        Me.butDelSession.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butDelSession.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butDelSession.ButtonBorderColor = System.Drawing.Color.Black
        Me.butDelSession.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butDelSession.ButtonBorderWidth = 1
        Me.butDelSession.ButtonCurvature = 10
        Me.butDelSession.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butDelSession.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDelSession.ButtonForeColor = System.Drawing.Color.Black
        Me.butDelSession.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butDelSession.ButtonText = "Delete"
        resources.ApplyResources(Me.butDelSession, "butDelSession")
        Me.butDelSession.Name = "butDelSession"
        '
        'butViewSession
        '
        Me.butViewSession.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butViewSession.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butViewSession.ButtonBorderColor = System.Drawing.Color.Black
        Me.butViewSession.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butViewSession.ButtonBorderWidth = 1
        Me.butViewSession.ButtonCurvature = 10
        Me.butViewSession.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butViewSession.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butViewSession.ButtonForeColor = System.Drawing.Color.Black
        Me.butViewSession.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butViewSession.ButtonText = "View"
        resources.ApplyResources(Me.butViewSession, "butViewSession")
        Me.butViewSession.Name = "butViewSession"
        '
        'butDel
        '
        Me.butDel.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butDel.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butDel.ButtonBorderColor = System.Drawing.Color.Black
        Me.butDel.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butDel.ButtonBorderWidth = 1
        Me.butDel.ButtonCurvature = 10
        Me.butDel.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butDel.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDel.ButtonForeColor = System.Drawing.Color.Black
        Me.butDel.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butDel.ButtonText = "Delete"
        resources.ApplyResources(Me.butDel, "butDel")
        Me.butDel.Name = "butDel"
        '
        'butFind
        '
        Me.butFind.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butFind.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butFind.ButtonBorderColor = System.Drawing.Color.Black
        Me.butFind.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butFind.ButtonBorderWidth = 1
        Me.butFind.ButtonCurvature = 10
        Me.butFind.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butFind.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFind.ButtonForeColor = System.Drawing.Color.Black
        Me.butFind.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butFind.ButtonText = "Find"
        resources.ApplyResources(Me.butFind, "butFind")
        Me.butFind.Name = "butFind"
        '
        'txtSearch
        '
        Me.txtSearch.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.txtSearch, "txtSearch")
        Me.txtSearch.Name = "txtSearch"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Name = "Label8"
        '
        'cmbSession
        '
        Me.cmbSession.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSession.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.cmbSession, "cmbSession")
        Me.cmbSession.Name = "cmbSession"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Name = "Label7"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Name = "Label11"
        '
        'cmbResults
        '
        Me.cmbResults.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbResults.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.cmbResults, "cmbResults")
        Me.cmbResults.Name = "cmbResults"
        '
        'grpGolfer
        '
        Me.grpGolfer.BackColor = System.Drawing.Color.Transparent
        Me.grpGolfer.Controls.Add(Me.radRightHanded)
        Me.grpGolfer.Controls.Add(Me.radleftHanded)
        resources.ApplyResources(Me.grpGolfer, "grpGolfer")
        Me.grpGolfer.ForeColor = System.Drawing.Color.Black
        Me.grpGolfer.Name = "grpGolfer"
        Me.grpGolfer.TabStop = False
        '
        'radRightHanded
        '
        resources.ApplyResources(Me.radRightHanded, "radRightHanded")
        Me.radRightHanded.BackColor = System.Drawing.Color.Transparent
        Me.radRightHanded.Checked = True
        Me.radRightHanded.ForeColor = System.Drawing.Color.Black
        Me.radRightHanded.Name = "radRightHanded"
        Me.radRightHanded.TabStop = True
        Me.radRightHanded.UseVisualStyleBackColor = False
        '
        'radleftHanded
        '
        resources.ApplyResources(Me.radleftHanded, "radleftHanded")
        Me.radleftHanded.BackColor = System.Drawing.Color.Transparent
        Me.radleftHanded.ForeColor = System.Drawing.Color.Black
        Me.radleftHanded.Name = "radleftHanded"
        Me.radleftHanded.UseVisualStyleBackColor = False
        '
        'TreeSkill
        '
        Me.TreeSkill.BackColor = System.Drawing.Color.Honeydew
        Me.TreeSkill.ContextMenu = Me.cmbSkillMenu
        resources.ApplyResources(Me.TreeSkill, "TreeSkill")
        Me.TreeSkill.HideSelection = False
        Me.TreeSkill.LabelEdit = True
        Me.TreeSkill.Name = "TreeSkill"
        Me.TreeSkill.Sorted = True
        '
        'cmbSkillMenu
        '
        Me.cmbSkillMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem4})
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        resources.ApplyResources(Me.MenuItem3, "MenuItem3")
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        resources.ApplyResources(Me.MenuItem4, "MenuItem4")
        '
        'lLesson
        '
        Me.lLesson.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.lLesson, "lLesson")
        Me.lLesson.ForeColor = System.Drawing.Color.Black
        Me.lLesson.Name = "lLesson"
        Me.lLesson.Tag = "1"
        '
        'treeItem
        '
        Me.treeItem.BackColor = System.Drawing.Color.Honeydew
        Me.treeItem.ContextMenu = Me.cmbItemMenu
        resources.ApplyResources(Me.treeItem, "treeItem")
        Me.treeItem.HideSelection = False
        Me.treeItem.LabelEdit = True
        Me.treeItem.Name = "treeItem"
        Me.treeItem.Sorted = True
        '
        'cmbItemMenu
        '
        Me.cmbItemMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem6, Me.MenuItem2})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        resources.ApplyResources(Me.MenuItem1, "MenuItem1")
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        resources.ApplyResources(Me.MenuItem6, "MenuItem6")
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        resources.ApplyResources(Me.MenuItem2, "MenuItem2")
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        Me.Label4.Tag = "1"
        '
        'panButStudent
        '
        Me.panButStudent.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panButStudent.Controls.Add(Me.butStudentInfo)
        resources.ApplyResources(Me.panButStudent, "panButStudent")
        Me.panButStudent.Name = "panButStudent"
        '
        'butStudentInfo
        '
        resources.ApplyResources(Me.butStudentInfo, "butStudentInfo")
        Me.butStudentInfo.Name = "butStudentInfo"
        '
        'panButActivity
        '
        Me.panButActivity.Controls.Add(Me.butActivity)
        resources.ApplyResources(Me.panButActivity, "panButActivity")
        Me.panButActivity.Name = "panButActivity"
        '
        'butActivity
        '
        resources.ApplyResources(Me.butActivity, "butActivity")
        Me.butActivity.Name = "butActivity"
        '
        'PanButItem
        '
        Me.PanButItem.Controls.Add(Me.butIten)
        resources.ApplyResources(Me.PanButItem, "PanButItem")
        Me.PanButItem.Name = "PanButItem"
        '
        'butIten
        '
        resources.ApplyResources(Me.butIten, "butIten")
        Me.butIten.Name = "butIten"
        '
        'panUser
        '
        Me.panUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panUser.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.panUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panUser.BorderWidth = 2
        Me.panUser.Controls.Add(Me.panDelStudent)
        Me.panUser.Controls.Add(Me.PanButItem)
        Me.panUser.Controls.Add(Me.panButStudent)
        Me.panUser.Controls.Add(Me.panButActivity)
        Me.panUser.Controls.Add(Me.panStudent)
        Me.panUser.Controls.Add(Me.panItem)
        Me.panUser.Controls.Add(Me.panActivity)
        Me.panUser.Curvature = 10
        Me.panUser.GradientMode = CustomPanelControl.LinearGradientMode.ForwardDiagonal
        resources.ApplyResources(Me.panUser, "panUser")
        Me.panUser.Name = "panUser"
        Me.panUser.Tag = "260"
        '
        'panStudent
        '
        Me.panStudent.Controls.Add(Me.butNewUser)
        Me.panStudent.Controls.Add(Me.butCancel1)
        Me.panStudent.Controls.Add(Me.grpStudentInfo)
        Me.panStudent.Controls.Add(Me.grpGolfer)
        Me.panStudent.Controls.Add(Me.grpSearch)
        Me.panStudent.Controls.Add(Me.butOk1)
        resources.ApplyResources(Me.panStudent, "panStudent")
        Me.panStudent.Name = "panStudent"
        '
        'butCancel1
        '
        Me.butCancel1.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butCancel1.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butCancel1.ButtonBorderColor = System.Drawing.Color.Black
        Me.butCancel1.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butCancel1.ButtonBorderWidth = 1
        Me.butCancel1.ButtonCurvature = 10
        Me.butCancel1.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butCancel1.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCancel1.ButtonForeColor = System.Drawing.Color.Black
        Me.butCancel1.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butCancel1.ButtonText = "Close"
        resources.ApplyResources(Me.butCancel1, "butCancel1")
        Me.butCancel1.Name = "butCancel1"
        '
        'butOk1
        '
        Me.butOk1.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butOk1.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butOk1.ButtonBorderColor = System.Drawing.Color.Black
        Me.butOk1.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butOk1.ButtonBorderWidth = 1
        Me.butOk1.ButtonCurvature = 10
        Me.butOk1.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butOk1.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOk1.ButtonForeColor = System.Drawing.Color.Black
        Me.butOk1.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butOk1.ButtonText = "Save"
        resources.ApplyResources(Me.butOk1, "butOk1")
        Me.butOk1.Name = "butOk1"
        '
        'panItem
        '
        Me.panItem.Controls.Add(Me.butCancelItem1)
        Me.panItem.Controls.Add(Me.butSaveItem1)
        Me.panItem.Controls.Add(Me.Label4)
        Me.panItem.Controls.Add(Me.treeItem)
        resources.ApplyResources(Me.panItem, "panItem")
        Me.panItem.Name = "panItem"
        '
        'butCancelItem1
        '
        Me.butCancelItem1.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butCancelItem1.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butCancelItem1.ButtonBorderColor = System.Drawing.Color.Black
        Me.butCancelItem1.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butCancelItem1.ButtonBorderWidth = 1
        Me.butCancelItem1.ButtonCurvature = 10
        Me.butCancelItem1.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butCancelItem1.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCancelItem1.ButtonForeColor = System.Drawing.Color.Black
        Me.butCancelItem1.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butCancelItem1.ButtonText = "Close"
        resources.ApplyResources(Me.butCancelItem1, "butCancelItem1")
        Me.butCancelItem1.Name = "butCancelItem1"
        '
        'butSaveItem1
        '
        Me.butSaveItem1.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butSaveItem1.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butSaveItem1.ButtonBorderColor = System.Drawing.Color.Black
        Me.butSaveItem1.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butSaveItem1.ButtonBorderWidth = 1
        Me.butSaveItem1.ButtonCurvature = 10
        Me.butSaveItem1.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butSaveItem1.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSaveItem1.ButtonForeColor = System.Drawing.Color.Black
        Me.butSaveItem1.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butSaveItem1.ButtonText = "Save"
        resources.ApplyResources(Me.butSaveItem1, "butSaveItem1")
        Me.butSaveItem1.Name = "butSaveItem1"
        '
        'panActivity
        '
        Me.panActivity.Controls.Add(Me.butCloseActivity1)
        Me.panActivity.Controls.Add(Me.butOkActivity1)
        Me.panActivity.Controls.Add(Me.lLesson)
        Me.panActivity.Controls.Add(Me.TreeSkill)
        resources.ApplyResources(Me.panActivity, "panActivity")
        Me.panActivity.Name = "panActivity"
        '
        'butCloseActivity1
        '
        Me.butCloseActivity1.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butCloseActivity1.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butCloseActivity1.ButtonBorderColor = System.Drawing.Color.Black
        Me.butCloseActivity1.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butCloseActivity1.ButtonBorderWidth = 1
        Me.butCloseActivity1.ButtonCurvature = 10
        Me.butCloseActivity1.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butCloseActivity1.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCloseActivity1.ButtonForeColor = System.Drawing.Color.Black
        Me.butCloseActivity1.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butCloseActivity1.ButtonText = "Close"
        resources.ApplyResources(Me.butCloseActivity1, "butCloseActivity1")
        Me.butCloseActivity1.Name = "butCloseActivity1"
        '
        'butOkActivity1
        '
        Me.butOkActivity1.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butOkActivity1.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butOkActivity1.ButtonBorderColor = System.Drawing.Color.Black
        Me.butOkActivity1.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butOkActivity1.ButtonBorderWidth = 1
        Me.butOkActivity1.ButtonCurvature = 10
        Me.butOkActivity1.ButtonCurveMode = CustomPanelControl.CornerCurveMode.NorthWest Or CustomPanelControl.CornerCurveMode.NorthEast Or CustomPanelControl.CornerCurveMode.SouthEast Or CustomPanelControl.CornerCurveMode.SouthWest
        Me.butOkActivity1.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOkActivity1.ButtonForeColor = System.Drawing.Color.Black
        Me.butOkActivity1.ButtonGradientMode = CustomPanelControl.LinearGradientMode.BackwardDiagonal
        Me.butOkActivity1.ButtonText = "Next"
        resources.ApplyResources(Me.butOkActivity1, "butOkActivity1")
        Me.butOkActivity1.Name = "butOkActivity1"
        '
        'frmUser
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.panUser)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUser"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Tag = "size 492, 517"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Lime
        Me.grpStudentInfo.ResumeLayout(False)
        Me.grpStudentInfo.PerformLayout()
        Me.panDelStudent.ResumeLayout(False)
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        Me.grpGolfer.ResumeLayout(False)
        Me.grpGolfer.PerformLayout()
        Me.panButStudent.ResumeLayout(False)
        Me.panButStudent.PerformLayout()
        Me.panButActivity.ResumeLayout(False)
        Me.PanButItem.ResumeLayout(False)
        Me.panUser.ResumeLayout(False)
        Me.panStudent.ResumeLayout(False)
        Me.panItem.ResumeLayout(False)
        Me.panActivity.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents radRightHanded As System.Windows.Forms.RadioButton
    Friend WithEvents radleftHanded As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbSession As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbResults As System.Windows.Forms.ComboBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtAddr As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbState As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpGolfer As System.Windows.Forms.GroupBox
    Friend WithEvents grpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents grpStudentInfo As System.Windows.Forms.GroupBox
    Friend WithEvents TreeSkill As System.Windows.Forms.TreeView
    Friend WithEvents lLesson As System.Windows.Forms.Label
    Friend WithEvents treeItem As System.Windows.Forms.TreeView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbSkillMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents cmbItemMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents panDelStudent As CustomPanelControl.CustomPanel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents butOKDelStudent As WindowsControlLibrary1.RoundButton
    Friend WithEvents panButStudent As System.Windows.Forms.Panel
    Friend WithEvents butStudentInfo As System.Windows.Forms.Label
    Friend WithEvents panButActivity As System.Windows.Forms.Panel
    Friend WithEvents PanButItem As System.Windows.Forms.Panel
    Friend WithEvents butActivity As System.Windows.Forms.Label
    Friend WithEvents butIten As System.Windows.Forms.Label
    Friend WithEvents panUser As CustomPanelControl.CustomPanel
    Friend WithEvents panStudent As System.Windows.Forms.Panel
    Friend WithEvents butOk1 As WindowsControlLibrary1.RoundButton
    Friend WithEvents panItem As System.Windows.Forms.Panel
    Friend WithEvents panActivity As System.Windows.Forms.Panel
    Friend WithEvents butDel As WindowsControlLibrary1.RoundButton
    Friend WithEvents butFind As WindowsControlLibrary1.RoundButton
    Friend WithEvents butDelSession As WindowsControlLibrary1.RoundButton
    Friend WithEvents butViewSession As WindowsControlLibrary1.RoundButton
    Friend WithEvents butCancel1 As WindowsControlLibrary1.RoundButton
    Friend WithEvents butCancelItem1 As WindowsControlLibrary1.RoundButton
    Friend WithEvents butSaveItem1 As WindowsControlLibrary1.RoundButton
    Friend WithEvents butCloseActivity1 As WindowsControlLibrary1.RoundButton
    Friend WithEvents butOkActivity1 As WindowsControlLibrary1.RoundButton
    Friend WithEvents butDelStudentNo As WindowsControlLibrary1.RoundButton
    Friend WithEvents butNewUser As WindowsControlLibrary1.RoundButton
End Class
