<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_WCF_Engine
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
        Me.gxLog = New Janus.Windows.GridEX.GridEX()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoodiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FixAdminToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuildAccountsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuildSubAreasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClippyClippyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TorsarixRelogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DORDAVIOReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetEveryonesSyncFlagsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 0)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(239, 382)
        Me.gx.TabIndex = 5
        '
        'gxLog
        '
        Me.gxLog.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxLog.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxLog.GroupByBoxVisible = False
        Me.gxLog.Location = New System.Drawing.Point(0, 0)
        Me.gxLog.Name = "gxLog"
        Me.gxLog.Size = New System.Drawing.Size(474, 382)
        Me.gxLog.TabIndex = 6
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gx)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.gxLog)
        Me.SplitContainer1.Size = New System.Drawing.Size(717, 382)
        Me.SplitContainer1.SplitterDistance = 239
        Me.SplitContainer1.TabIndex = 8
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshToolStripMenuItem, Me.ExportLogToolStripMenuItem, Me.GoodiesToolStripMenuItem, Me.TestToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(717, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'ExportLogToolStripMenuItem
        '
        Me.ExportLogToolStripMenuItem.Name = "ExportLogToolStripMenuItem"
        Me.ExportLogToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.ExportLogToolStripMenuItem.Text = "Export"
        '
        'GoodiesToolStripMenuItem
        '
        Me.GoodiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FixAdminToolStripMenuItem1, Me.BuildAccountsToolStripMenuItem1, Me.BuildSubAreasToolStripMenuItem, Me.ToolStripMenuItem1, Me.RunToolStripMenuItem, Me.ClippyClippyToolStripMenuItem, Me.CreateNewLocationToolStripMenuItem, Me.ToolStripMenuItem2, Me.TorsarixRelogToolStripMenuItem, Me.DORDAVIOReportToolStripMenuItem, Me.ResetEveryonesSyncFlagsToolStripMenuItem})
        Me.GoodiesToolStripMenuItem.Name = "GoodiesToolStripMenuItem"
        Me.GoodiesToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.GoodiesToolStripMenuItem.Text = "Goodies"
        '
        'FixAdminToolStripMenuItem1
        '
        Me.FixAdminToolStripMenuItem1.Name = "FixAdminToolStripMenuItem1"
        Me.FixAdminToolStripMenuItem1.Size = New System.Drawing.Size(311, 22)
        Me.FixAdminToolStripMenuItem1.Text = "Fix Admin"
        '
        'BuildAccountsToolStripMenuItem1
        '
        Me.BuildAccountsToolStripMenuItem1.Name = "BuildAccountsToolStripMenuItem1"
        Me.BuildAccountsToolStripMenuItem1.Size = New System.Drawing.Size(311, 22)
        Me.BuildAccountsToolStripMenuItem1.Text = "Build Accounts"
        '
        'BuildSubAreasToolStripMenuItem
        '
        Me.BuildSubAreasToolStripMenuItem.Name = "BuildSubAreasToolStripMenuItem"
        Me.BuildSubAreasToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.BuildSubAreasToolStripMenuItem.Text = "Build SubAreas"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(308, 6)
        '
        'RunToolStripMenuItem
        '
        Me.RunToolStripMenuItem.Name = "RunToolStripMenuItem"
        Me.RunToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.RunToolStripMenuItem.Text = "Run X"
        '
        'ClippyClippyToolStripMenuItem
        '
        Me.ClippyClippyToolStripMenuItem.Name = "ClippyClippyToolStripMenuItem"
        Me.ClippyClippyToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.ClippyClippyToolStripMenuItem.Text = "Clippy Clippy"
        '
        'CreateNewLocationToolStripMenuItem
        '
        Me.CreateNewLocationToolStripMenuItem.Name = "CreateNewLocationToolStripMenuItem"
        Me.CreateNewLocationToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.CreateNewLocationToolStripMenuItem.Text = "Create New Location"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(311, 22)
        Me.ToolStripMenuItem2.Text = "Mass Email"
        '
        'TorsarixRelogToolStripMenuItem
        '
        Me.TorsarixRelogToolStripMenuItem.Name = "TorsarixRelogToolStripMenuItem"
        Me.TorsarixRelogToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.TorsarixRelogToolStripMenuItem.Text = "Torsarix Relog"
        '
        'DORDAVIOReportToolStripMenuItem
        '
        Me.DORDAVIOReportToolStripMenuItem.Name = "DORDAVIOReportToolStripMenuItem"
        Me.DORDAVIOReportToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.DORDAVIOReportToolStripMenuItem.Text = "DORDAVIO Report (only run during night/no index)"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AToolStripMenuItem, Me.BToolStripMenuItem, Me.CToolStripMenuItem})
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.TestToolStripMenuItem.Text = "Test"
        '
        'AToolStripMenuItem
        '
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        Me.AToolStripMenuItem.Size = New System.Drawing.Size(82, 22)
        Me.AToolStripMenuItem.Text = "A"
        '
        'BToolStripMenuItem
        '
        Me.BToolStripMenuItem.Name = "BToolStripMenuItem"
        Me.BToolStripMenuItem.Size = New System.Drawing.Size(82, 22)
        Me.BToolStripMenuItem.Text = "B"
        '
        'CToolStripMenuItem
        '
        Me.CToolStripMenuItem.Name = "CToolStripMenuItem"
        Me.CToolStripMenuItem.Size = New System.Drawing.Size(82, 22)
        Me.CToolStripMenuItem.Text = "C"
        '
        'ResetEveryonesSyncFlagsToolStripMenuItem
        '
        Me.ResetEveryonesSyncFlagsToolStripMenuItem.Name = "ResetEveryonesSyncFlagsToolStripMenuItem"
        Me.ResetEveryonesSyncFlagsToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.ResetEveryonesSyncFlagsToolStripMenuItem.Text = "Reset Everyone's Sync Flags"
        '
        'frm_WCF_Engine
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(717, 406)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_WCF_Engine"
        Me.Text = "Cumulus Engine"
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents gxLog As Janus.Windows.GridEX.GridEX
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoodiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FixAdminToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RunToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuildAccountsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuildSubAreasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClippyClippyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewLocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TorsarixRelogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DORDAVIOReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetEveryonesSyncFlagsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
