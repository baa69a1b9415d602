<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cAnalysis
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cAnalysis))
        Me.grdAnal = New C1.Win.C1FlexGrid.C1FlexGrid
        Me.grdAnal.BeginInit()
        Me.SuspendLayout()
        '
        'grdAnal
        '
        Me.grdAnal.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.grdAnal.AllowEditing = False
        Me.grdAnal.AllowResizing = C1.Win.C1FlexGrid.AllowResizingEnum.None
        Me.grdAnal.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.grdAnal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdAnal.BackColor = System.Drawing.Color.Black
        Me.grdAnal.ColumnInfo = resources.GetString("grdAnal.ColumnInfo")
        Me.grdAnal.FocusRect = C1.Win.C1FlexGrid.FocusRectEnum.None
        Me.grdAnal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdAnal.HighLight = C1.Win.C1FlexGrid.HighLightEnum.Never
        Me.grdAnal.KeyActionEnter = C1.Win.C1FlexGrid.KeyActionEnum.None
        Me.grdAnal.Location = New System.Drawing.Point(0, 0)
        Me.grdAnal.Name = "grdAnal"
        Me.grdAnal.Rows.Count = 16
        Me.grdAnal.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.grdAnal.ShowSort = False
        Me.grdAnal.Size = New System.Drawing.Size(626, 275)
        Me.grdAnal.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(resources.GetString("grdAnal.Styles"))
        Me.grdAnal.TabIndex = 136
        '
        'cAnalysis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdAnal)
        Me.Name = "cAnalysis"
        Me.Size = New System.Drawing.Size(626, 275)
        Me.grdAnal.EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents grdAnal As C1.Win.C1FlexGrid.C1FlexGrid
End Class
