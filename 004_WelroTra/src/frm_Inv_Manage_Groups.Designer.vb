<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Inv_Manage_Groups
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
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Inv_Manage_Groups))
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.buttAddItem = New System.Windows.Forms.ToolStripButton()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gx.AutomaticSort = False
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 25)
        Me.gx.Name = "gx"
        Me.gx.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gx.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gx.Size = New System.Drawing.Size(928, 425)
        Me.gx.TabIndex = 34
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.buttAddItem})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(928, 25)
        Me.ToolStrip3.TabIndex = 38
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'buttAddItem
        '
        Me.buttAddItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttAddItem.Image = CType(resources.GetObject("buttAddItem.Image"), System.Drawing.Image)
        Me.buttAddItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttAddItem.Name = "buttAddItem"
        Me.buttAddItem.Size = New System.Drawing.Size(81, 22)
        Me.buttAddItem.Text = "Create Group"
        '
        'frm_Inv_Manage_Groups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(928, 450)
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Name = "frm_Inv_Manage_Groups"
        Me.Text = "Part Groups"
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents buttAddItem As System.Windows.Forms.ToolStripButton
End Class
