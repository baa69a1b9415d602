<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsg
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
        Me.lstMsg = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'lstMsg
        '
        Me.lstMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstMsg.Name = "lstMsg"
        Me.lstMsg.TabIndex = 0
        '
        'frmMsg
        '
        Me.ClientSize = New System.Drawing.Size(292, 351)
        Me.Controls.Add(Me.lstMsg)
        Me.Name = "frmMsg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "vpMsg"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstMsg As System.Windows.Forms.ListBox
End Class
