<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Accounting__Pro__DI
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshComparisonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfirmMatchingInvoicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomExportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 24)
        Me.gx.Name = "gx"
        Me.gx.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gx.Size = New System.Drawing.Size(995, 315)
        Me.gx.TabIndex = 1
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem, Me.CustomExportsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(995, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshComparisonToolStripMenuItem, Me.ConfirmMatchingInvoicesToolStripMenuItem, Me.ExportToolStripMenuItem})
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        Me.ListToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.ListToolStripMenuItem.Text = "List"
        '
        'RefreshComparisonToolStripMenuItem
        '
        Me.RefreshComparisonToolStripMenuItem.Name = "RefreshComparisonToolStripMenuItem"
        Me.RefreshComparisonToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.RefreshComparisonToolStripMenuItem.Text = "Refresh Comparison"
        '
        'ConfirmMatchingInvoicesToolStripMenuItem
        '
        Me.ConfirmMatchingInvoicesToolStripMenuItem.Name = "ConfirmMatchingInvoicesToolStripMenuItem"
        Me.ConfirmMatchingInvoicesToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ConfirmMatchingInvoicesToolStripMenuItem.Text = "Confirm Matching Invoices"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'CustomExportsToolStripMenuItem
        '
        Me.CustomExportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardToolStripMenuItem})
        Me.CustomExportsToolStripMenuItem.Name = "CustomExportsToolStripMenuItem"
        Me.CustomExportsToolStripMenuItem.Size = New System.Drawing.Size(102, 20)
        Me.CustomExportsToolStripMenuItem.Text = "Custom Exports"
        '
        'StandardToolStripMenuItem
        '
        Me.StandardToolStripMenuItem.Name = "StandardToolStripMenuItem"
        Me.StandardToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.StandardToolStripMenuItem.Text = "Standard"
        '
        'frm_Accounting__Pro__DI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(995, 339)
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_Accounting__DI"
        Me.Text = "Digital Receipts"
        Me.TopMost = True
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshComparisonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfirmMatchingInvoicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomExportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StandardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
