<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompany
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompany))
        Me.grpStudentInfo = New System.Windows.Forms.GroupBox()
        Me.butSearch2 = New WindowsControlLibrary1.RoundButton()
        Me.txtLogoPath = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbState = New System.Windows.Forms.ComboBox()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtZip = New System.Windows.Forms.TextBox()
        Me.txtAddr = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.panMenuOptions = New CustomPanelControl.CustomPanel()
        Me.butClose = New WindowsControlLibrary1.RoundButton()
        Me.butUpdate = New WindowsControlLibrary1.RoundButton()
        Me.grpStudentInfo.SuspendLayout()
        Me.panMenuOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpStudentInfo
        '
        Me.grpStudentInfo.BackColor = System.Drawing.Color.Transparent
        Me.grpStudentInfo.Controls.Add(Me.butSearch2)
        Me.grpStudentInfo.Controls.Add(Me.txtLogoPath)
        Me.grpStudentInfo.Controls.Add(Me.Label7)
        Me.grpStudentInfo.Controls.Add(Me.txtContact)
        Me.grpStudentInfo.Controls.Add(Me.Label13)
        Me.grpStudentInfo.Controls.Add(Me.txtFax)
        Me.grpStudentInfo.Controls.Add(Me.Label12)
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
        Me.grpStudentInfo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grpStudentInfo.Name = "grpStudentInfo"
        Me.grpStudentInfo.TabStop = False
        '
        'butSearch2
        '
        Me.butSearch2.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.butSearch2.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.butSearch2.ButtonBorderColor = System.Drawing.Color.Black
        Me.butSearch2.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butSearch2.ButtonBorderWidth = 1
        Me.butSearch2.ButtonCurvature = 10
        Me.butSearch2.ButtonCurveMode = CustomPanelControl.CornerCurveMode.All
        Me.butSearch2.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSearch2.ButtonForeColor = System.Drawing.Color.Black
        Me.butSearch2.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butSearch2.ButtonText = "Search"
        resources.ApplyResources(Me.butSearch2, "butSearch2")
        Me.butSearch2.Name = "butSearch2"
        '
        'txtLogoPath
        '
        resources.ApplyResources(Me.txtLogoPath, "txtLogoPath")
        Me.txtLogoPath.Name = "txtLogoPath"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Name = "Label7"
        '
        'txtContact
        '
        resources.ApplyResources(Me.txtContact, "txtContact")
        Me.txtContact.Name = "txtContact"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Name = "Label13"
        '
        'txtFax
        '
        resources.ApplyResources(Me.txtFax, "txtFax")
        Me.txtFax.Name = "txtFax"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Name = "Label12"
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
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        '
        'panMenuOptions
        '
        Me.panMenuOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panMenuOptions.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.panMenuOptions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panMenuOptions.BorderWidth = 2
        Me.panMenuOptions.Controls.Add(Me.butClose)
        Me.panMenuOptions.Controls.Add(Me.butUpdate)
        Me.panMenuOptions.Controls.Add(Me.Label4)
        Me.panMenuOptions.Controls.Add(Me.grpStudentInfo)
        Me.panMenuOptions.Curvature = 10
        Me.panMenuOptions.GradientMode = CustomPanelControl.LinearGradientMode.ForwardDiagonal
        resources.ApplyResources(Me.panMenuOptions, "panMenuOptions")
        Me.panMenuOptions.Name = "panMenuOptions"
        '
        'butClose
        '
        Me.butClose.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.butClose.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.butClose.ButtonBorderColor = System.Drawing.Color.Black
        Me.butClose.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butClose.ButtonBorderWidth = 1
        Me.butClose.ButtonCurvature = 10
        Me.butClose.ButtonCurveMode = CustomPanelControl.CornerCurveMode.All
        Me.butClose.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butClose.ButtonForeColor = System.Drawing.Color.Black
        Me.butClose.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butClose.ButtonText = "Close"
        resources.ApplyResources(Me.butClose, "butClose")
        Me.butClose.Name = "butClose"
        '
        'butUpdate
        '
        Me.butUpdate.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.butUpdate.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.butUpdate.ButtonBorderColor = System.Drawing.Color.Black
        Me.butUpdate.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butUpdate.ButtonBorderWidth = 1
        Me.butUpdate.ButtonCurvature = 10
        Me.butUpdate.ButtonCurveMode = CustomPanelControl.CornerCurveMode.All
        Me.butUpdate.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butUpdate.ButtonForeColor = System.Drawing.Color.Black
        Me.butUpdate.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butUpdate.ButtonText = "Update"
        resources.ApplyResources(Me.butUpdate, "butUpdate")
        Me.butUpdate.Name = "butUpdate"
        '
        'frmCompany
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LimeGreen
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.panMenuOptions)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCompany"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.LimeGreen
        Me.grpStudentInfo.ResumeLayout(False)
        Me.grpStudentInfo.PerformLayout()
        Me.panMenuOptions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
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
    Friend WithEvents grpStudentInfo As System.Windows.Forms.GroupBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents panMenuOptions As CustomPanelControl.CustomPanel
    Friend WithEvents butUpdate As WindowsControlLibrary1.RoundButton
    Friend WithEvents butClose As WindowsControlLibrary1.RoundButton
    Friend WithEvents butSearch2 As WindowsControlLibrary1.RoundButton
    Friend WithEvents txtLogoPath As System.Windows.Forms.TextBox
End Class
