Option Explicit On
Option Strict On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cSideView1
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
    pic1 = New System.Windows.Forms.Panel
    
    Me.SuspendLayout()
    '
    'pic1
    '
    pic1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    pic1.Location = New System.Drawing.Point(0, 0)
    pic1.Name = "pic1"
    pic1.Size = New System.Drawing.Size(639, 308)
    pic1.TabIndex = 0
    
    '
    'cSideView1
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.Controls.Add(pic1)
    Me.DoubleBuffered = True
    Me.Name = "cSideView1"
    Me.Size = New System.Drawing.Size(639, 308)
    Me.Tag = "404, 170"
    
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents pic1 As System.Windows.Forms.Panel

    
End Class
