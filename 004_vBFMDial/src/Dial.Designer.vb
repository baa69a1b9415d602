<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), _
 Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class Dial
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
        Me.lValue = New System.Windows.Forms.Label
        Me.lText = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lValue
        '
        Me.lValue.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lValue.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lValue.Location = New System.Drawing.Point(52, 26)
        Me.lValue.Name = "lValue"
        Me.lValue.Size = New System.Drawing.Size(72, 25)
        Me.lValue.TabIndex = 0
        Me.lValue.Text = "3800"
        Me.lValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lText
        '
        Me.lText.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lText.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lText.Location = New System.Drawing.Point(45, 48)
        Me.lText.Name = "lText"
        Me.lText.Size = New System.Drawing.Size(72, 25)
        Me.lText.TabIndex = 1
        Me.lText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Dial
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.lText)
        Me.Controls.Add(Me.lValue)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Dial"
        Me.Size = New System.Drawing.Size(127, 80)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lValue As System.Windows.Forms.Label
    Friend WithEvents lText As System.Windows.Forms.Label

End Class
