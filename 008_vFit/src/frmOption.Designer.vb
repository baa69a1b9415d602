<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOption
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOption))
        Me.grpWizard = New System.Windows.Forms.GroupBox
        Me.radRoll = New System.Windows.Forms.RadioButton
        Me.radTotal = New System.Windows.Forms.RadioButton
        Me.radCarry = New System.Windows.Forms.RadioButton
        Me.grpWeather = New System.Windows.Forms.GroupBox
        Me.butDefault = New WindowsControlLibrary1.RoundButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtWindir = New System.Windows.Forms.TextBox
        Me.txtWind = New System.Windows.Forms.TextBox
        Me.txtHum = New System.Windows.Forms.TextBox
        Me.txtBar = New System.Windows.Forms.TextBox
        Me.txtTemp = New System.Windows.Forms.TextBox
        Me.txtAlt = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.radMetric = New System.Windows.Forms.RadioButton
        Me.radEnglish = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.grpScore = New System.Windows.Forms.GroupBox
        Me.radPTI = New System.Windows.Forms.RadioButton
        Me.radVector = New System.Windows.Forms.RadioButton
        Me.radNone = New System.Windows.Forms.RadioButton
        Me.grpUnits = New System.Windows.Forms.GroupBox
        Me.panSpeed = New System.Windows.Forms.Panel
        Me.radFPS = New System.Windows.Forms.RadioButton
        Me.radMPH = New System.Windows.Forms.RadioButton
        Me.radKMH = New System.Windows.Forms.RadioButton
        Me.radMS = New System.Windows.Forms.RadioButton
        Me.radMeters = New System.Windows.Forms.RadioButton
        Me.radFeet = New System.Windows.Forms.RadioButton
        Me.radYards = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.radLeft = New System.Windows.Forms.RadioButton
        Me.radRight = New System.Windows.Forms.RadioButton
        Me.panBallAnalysis = New CustomPanelControl.CustomPanel
        Me.butCancel = New WindowsControlLibrary1.RoundButton
        Me.butOk = New WindowsControlLibrary1.RoundButton
        Me.grpWizard.SuspendLayout()
        Me.grpWeather.SuspendLayout()
        Me.grpScore.SuspendLayout()
        Me.grpUnits.SuspendLayout()
        Me.panSpeed.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.panBallAnalysis.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpWizard
        '
        Me.grpWizard.BackColor = System.Drawing.Color.Transparent
        Me.grpWizard.Controls.Add(Me.radRoll)
        Me.grpWizard.Controls.Add(Me.radTotal)
        Me.grpWizard.Controls.Add(Me.radCarry)
        resources.ApplyResources(Me.grpWizard, "grpWizard")
        Me.grpWizard.ForeColor = System.Drawing.Color.Black
        Me.grpWizard.Name = "grpWizard"
        Me.grpWizard.TabStop = False
        '
        'radRoll
        '
        resources.ApplyResources(Me.radRoll, "radRoll")
        Me.radRoll.ForeColor = System.Drawing.Color.Black
        Me.radRoll.Name = "radRoll"
        '
        'radTotal
        '
        resources.ApplyResources(Me.radTotal, "radTotal")
        Me.radTotal.ForeColor = System.Drawing.Color.Black
        Me.radTotal.Name = "radTotal"
        '
        'radCarry
        '
        Me.radCarry.Checked = True
        resources.ApplyResources(Me.radCarry, "radCarry")
        Me.radCarry.ForeColor = System.Drawing.Color.Black
        Me.radCarry.Name = "radCarry"
        Me.radCarry.TabStop = True
        '
        'grpWeather
        '
        Me.grpWeather.BackColor = System.Drawing.Color.Transparent
        Me.grpWeather.Controls.Add(Me.butDefault)
        Me.grpWeather.Controls.Add(Me.Label6)
        Me.grpWeather.Controls.Add(Me.Label5)
        Me.grpWeather.Controls.Add(Me.Label4)
        Me.grpWeather.Controls.Add(Me.Label3)
        Me.grpWeather.Controls.Add(Me.Label2)
        Me.grpWeather.Controls.Add(Me.Label1)
        Me.grpWeather.Controls.Add(Me.txtWindir)
        Me.grpWeather.Controls.Add(Me.txtWind)
        Me.grpWeather.Controls.Add(Me.txtHum)
        Me.grpWeather.Controls.Add(Me.txtBar)
        Me.grpWeather.Controls.Add(Me.txtTemp)
        Me.grpWeather.Controls.Add(Me.txtAlt)
        Me.grpWeather.Controls.Add(Me.Label7)
        Me.grpWeather.Controls.Add(Me.radMetric)
        Me.grpWeather.Controls.Add(Me.radEnglish)
        resources.ApplyResources(Me.grpWeather, "grpWeather")
        Me.grpWeather.ForeColor = System.Drawing.Color.Black
        Me.grpWeather.Name = "grpWeather"
        Me.grpWeather.TabStop = False
        '
        'butDefault
        '
        Me.butDefault.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butDefault.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butDefault.ButtonBorderColor = System.Drawing.Color.Black
        Me.butDefault.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butDefault.ButtonBorderWidth = 1
        Me.butDefault.ButtonCurvature = 10
        Me.butDefault.ButtonCurveMode = CustomPanelControl.CornerCurveMode.CC_All
        Me.butDefault.ButtonFont = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDefault.ButtonForeColor = System.Drawing.Color.Black
        Me.butDefault.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butDefault.ButtonText = "Default"
        resources.ApplyResources(Me.butDefault, "butDefault")
        Me.butDefault.Name = "butDefault"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'txtWindir
        '
        resources.ApplyResources(Me.txtWindir, "txtWindir")
        Me.txtWindir.Name = "txtWindir"
        '
        'txtWind
        '
        resources.ApplyResources(Me.txtWind, "txtWind")
        Me.txtWind.Name = "txtWind"
        '
        'txtHum
        '
        resources.ApplyResources(Me.txtHum, "txtHum")
        Me.txtHum.Name = "txtHum"
        '
        'txtBar
        '
        resources.ApplyResources(Me.txtBar, "txtBar")
        Me.txtBar.Name = "txtBar"
        '
        'txtTemp
        '
        resources.ApplyResources(Me.txtTemp, "txtTemp")
        Me.txtTemp.Name = "txtTemp"
        '
        'txtAlt
        '
        resources.ApplyResources(Me.txtAlt, "txtAlt")
        Me.txtAlt.Name = "txtAlt"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Name = "Label7"
        '
        'radMetric
        '
        resources.ApplyResources(Me.radMetric, "radMetric")
        Me.radMetric.ForeColor = System.Drawing.Color.Black
        Me.radMetric.Name = "radMetric"
        '
        'radEnglish
        '
        resources.ApplyResources(Me.radEnglish, "radEnglish")
        Me.radEnglish.Checked = True
        Me.radEnglish.ForeColor = System.Drawing.Color.Black
        Me.radEnglish.Name = "radEnglish"
        Me.radEnglish.TabStop = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Name = "Label8"
        '
        'grpScore
        '
        Me.grpScore.BackColor = System.Drawing.Color.Transparent
        Me.grpScore.Controls.Add(Me.radPTI)
        Me.grpScore.Controls.Add(Me.radVector)
        Me.grpScore.Controls.Add(Me.radNone)
        resources.ApplyResources(Me.grpScore, "grpScore")
        Me.grpScore.ForeColor = System.Drawing.Color.Black
        Me.grpScore.Name = "grpScore"
        Me.grpScore.TabStop = False
        '
        'radPTI
        '
        resources.ApplyResources(Me.radPTI, "radPTI")
        Me.radPTI.ForeColor = System.Drawing.Color.Black
        Me.radPTI.Name = "radPTI"
        '
        'radVector
        '
        Me.radVector.Checked = True
        resources.ApplyResources(Me.radVector, "radVector")
        Me.radVector.ForeColor = System.Drawing.Color.Black
        Me.radVector.Name = "radVector"
        Me.radVector.TabStop = True
        '
        'radNone
        '
        resources.ApplyResources(Me.radNone, "radNone")
        Me.radNone.ForeColor = System.Drawing.Color.Black
        Me.radNone.Name = "radNone"
        '
        'grpUnits
        '
        Me.grpUnits.BackColor = System.Drawing.Color.Transparent
        Me.grpUnits.Controls.Add(Me.panSpeed)
        Me.grpUnits.Controls.Add(Me.radMeters)
        Me.grpUnits.Controls.Add(Me.radFeet)
        Me.grpUnits.Controls.Add(Me.radYards)
        resources.ApplyResources(Me.grpUnits, "grpUnits")
        Me.grpUnits.ForeColor = System.Drawing.Color.Black
        Me.grpUnits.Name = "grpUnits"
        Me.grpUnits.TabStop = False
        '
        'panSpeed
        '
        Me.panSpeed.Controls.Add(Me.radFPS)
        Me.panSpeed.Controls.Add(Me.radMPH)
        Me.panSpeed.Controls.Add(Me.radKMH)
        Me.panSpeed.Controls.Add(Me.radMS)
        resources.ApplyResources(Me.panSpeed, "panSpeed")
        Me.panSpeed.Name = "panSpeed"
        '
        'radFPS
        '
        Me.radFPS.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.radFPS, "radFPS")
        Me.radFPS.Name = "radFPS"
        '
        'radMPH
        '
        Me.radMPH.Checked = True
        Me.radMPH.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.radMPH, "radMPH")
        Me.radMPH.Name = "radMPH"
        Me.radMPH.TabStop = True
        '
        'radKMH
        '
        Me.radKMH.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.radKMH, "radKMH")
        Me.radKMH.Name = "radKMH"
        '
        'radMS
        '
        Me.radMS.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.radMS, "radMS")
        Me.radMS.Name = "radMS"
        '
        'radMeters
        '
        resources.ApplyResources(Me.radMeters, "radMeters")
        Me.radMeters.ForeColor = System.Drawing.Color.Black
        Me.radMeters.Name = "radMeters"
        '
        'radFeet
        '
        resources.ApplyResources(Me.radFeet, "radFeet")
        Me.radFeet.ForeColor = System.Drawing.Color.Black
        Me.radFeet.Name = "radFeet"
        '
        'radYards
        '
        Me.radYards.Checked = True
        resources.ApplyResources(Me.radYards, "radYards")
        Me.radYards.ForeColor = System.Drawing.Color.Black
        Me.radYards.Name = "radYards"
        Me.radYards.TabStop = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.radLeft)
        Me.GroupBox3.Controls.Add(Me.radRight)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'radLeft
        '
        resources.ApplyResources(Me.radLeft, "radLeft")
        Me.radLeft.ForeColor = System.Drawing.Color.Black
        Me.radLeft.Name = "radLeft"
        '
        'radRight
        '
        Me.radRight.Checked = True
        resources.ApplyResources(Me.radRight, "radRight")
        Me.radRight.ForeColor = System.Drawing.Color.Black
        Me.radRight.Name = "radRight"
        Me.radRight.TabStop = True
        '
        'panBallAnalysis
        '
        Me.panBallAnalysis.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.panBallAnalysis.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.panBallAnalysis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panBallAnalysis.BorderWidth = 2
        Me.panBallAnalysis.Controls.Add(Me.butCancel)
        Me.panBallAnalysis.Controls.Add(Me.grpWizard)
        Me.panBallAnalysis.Controls.Add(Me.butOk)
        Me.panBallAnalysis.Controls.Add(Me.Label8)
        Me.panBallAnalysis.Controls.Add(Me.GroupBox3)
        Me.panBallAnalysis.Controls.Add(Me.grpUnits)
        Me.panBallAnalysis.Controls.Add(Me.grpWeather)
        Me.panBallAnalysis.Controls.Add(Me.grpScore)
        Me.panBallAnalysis.Curvature = 10
        Me.panBallAnalysis.GradientMode = CustomPanelControl.LinearGradientMode.ForwardDiagonal
        resources.ApplyResources(Me.panBallAnalysis, "panBallAnalysis")
        Me.panBallAnalysis.Name = "panBallAnalysis"
        Me.panBallAnalysis.Tag = "260"
        '
        'butCancel
        '
        Me.butCancel.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butCancel.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butCancel.ButtonBorderColor = System.Drawing.Color.Black
        Me.butCancel.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butCancel.ButtonBorderWidth = 1
        Me.butCancel.ButtonCurvature = 10
        Me.butCancel.ButtonCurveMode = CustomPanelControl.CornerCurveMode.CC_All
        Me.butCancel.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCancel.ButtonForeColor = System.Drawing.Color.Black
        Me.butCancel.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butCancel.ButtonText = "Cancel"
        resources.ApplyResources(Me.butCancel, "butCancel")
        Me.butCancel.Name = "butCancel"
        '
        'butOk
        '
        Me.butOk.ButtonBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.butOk.ButtonBackColor2 = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.butOk.ButtonBorderColor = System.Drawing.Color.Black
        Me.butOk.ButtonBorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.butOk.ButtonBorderWidth = 1
        Me.butOk.ButtonCurvature = 10
        Me.butOk.ButtonCurveMode = CustomPanelControl.CornerCurveMode.CC_All
        Me.butOk.ButtonFont = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butOk.ButtonForeColor = System.Drawing.Color.Black
        Me.butOk.ButtonGradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.butOk.ButtonText = "Ok"
        resources.ApplyResources(Me.butOk, "butOk")
        Me.butOk.Name = "butOk"
        '
        'frmOption
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Lime
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.panBallAnalysis)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmOption"
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Lime
        Me.grpWizard.ResumeLayout(False)
        Me.grpWeather.ResumeLayout(False)
        Me.grpWeather.PerformLayout()
        Me.grpScore.ResumeLayout(False)
        Me.grpUnits.ResumeLayout(False)
        Me.panSpeed.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.panBallAnalysis.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpWeather As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtWindir As System.Windows.Forms.TextBox
    Friend WithEvents txtWind As System.Windows.Forms.TextBox
    Friend WithEvents txtHum As System.Windows.Forms.TextBox
    Friend WithEvents txtBar As System.Windows.Forms.TextBox
    Friend WithEvents txtTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtAlt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents radMetric As System.Windows.Forms.RadioButton
    Friend WithEvents radEnglish As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents grpScore As System.Windows.Forms.GroupBox
    Friend WithEvents radPTI As System.Windows.Forms.RadioButton
    Friend WithEvents radVector As System.Windows.Forms.RadioButton
    Friend WithEvents radNone As System.Windows.Forms.RadioButton
    Friend WithEvents grpUnits As System.Windows.Forms.GroupBox
    Friend WithEvents panSpeed As System.Windows.Forms.Panel
    Friend WithEvents radFPS As System.Windows.Forms.RadioButton
    Friend WithEvents radMPH As System.Windows.Forms.RadioButton
    Friend WithEvents radKMH As System.Windows.Forms.RadioButton
    Friend WithEvents radMS As System.Windows.Forms.RadioButton
    Friend WithEvents radMeters As System.Windows.Forms.RadioButton
    Friend WithEvents radFeet As System.Windows.Forms.RadioButton
    Friend WithEvents radYards As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents radLeft As System.Windows.Forms.RadioButton
    Friend WithEvents radRight As System.Windows.Forms.RadioButton
    Friend WithEvents grpWizard As System.Windows.Forms.GroupBox
    Friend WithEvents panBallAnalysis As CustomPanelControl.CustomPanel
    Friend WithEvents butOk As WindowsControlLibrary1.RoundButton
    Friend WithEvents butCancel As WindowsControlLibrary1.RoundButton
    Friend WithEvents butDefault As WindowsControlLibrary1.RoundButton
    Friend WithEvents radRoll As System.Windows.Forms.RadioButton
    Friend WithEvents radTotal As System.Windows.Forms.RadioButton
    Friend WithEvents radCarry As System.Windows.Forms.RadioButton
End Class
