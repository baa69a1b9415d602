<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoundButton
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
        Me.CustomPanel1 = New CustomPanelControl.CustomPanel()
        Me.lButton = New System.Windows.Forms.Label()
        Me.CustomPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CustomPanel1
        '
        Me.CustomPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CustomPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CustomPanel1.BackColor = System.Drawing.Color.Azure
        Me.CustomPanel1.BackColor2 = System.Drawing.Color.MediumBlue
        Me.CustomPanel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CustomPanel1.BorderColor = System.Drawing.Color.Black
        Me.CustomPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CustomPanel1.Controls.Add(Me.lButton)
        Me.CustomPanel1.Curvature = 10
        Me.CustomPanel1.ForeColor = System.Drawing.Color.White
        Me.CustomPanel1.GradientMode = CustomPanelControl.LinearGradientMode.Vertical
        Me.CustomPanel1.Location = New System.Drawing.Point(0, 0)
        Me.CustomPanel1.Name = "CustomPanel1"
        Me.CustomPanel1.Size = New System.Drawing.Size(89, 24)
        Me.CustomPanel1.TabIndex = 0
        '
        'lButton
        '
        Me.lButton.Location = New System.Drawing.Point(0, 0)
        Me.lButton.Name = "lButton"
        Me.lButton.Size = New System.Drawing.Size(89, 24)
        Me.lButton.TabIndex = 1
        Me.lButton.Text = "Button1"
        Me.lButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RoundButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CustomPanel1)
        Me.Name = "RoundButton"
        Me.Size = New System.Drawing.Size(89, 24)
        Me.CustomPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CustomPanel1 As CustomPanelControl.CustomPanel
    Friend WithEvents lButton As System.Windows.Forms.Label

End Class
