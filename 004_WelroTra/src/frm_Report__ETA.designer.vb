<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__ETA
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportZoneListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportDailyListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MapHideDailyDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.gxLocs = New Janus.Windows.GridEX.GridEX()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gxTotals = New Janus.Windows.GridEX.GridEX()
        Me.lblLocTitle = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.tpMap = New System.Windows.Forms.TabPage()
        Me.gxDailyPopup = New Janus.Windows.GridEX.GridEX()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.gxDaily = New Janus.Windows.GridEX.GridEX()
        Me.lblDailyTitle = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttDate_Range = New System.Windows.Forms.Button()
        Me.cmbMasterAccount = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.buttMA_Loc_Lookup = New System.Windows.Forms.Button()
        Me.pNewDateRange = New System.Windows.Forms.Panel()
        Me.buttNewDateRange = New System.Windows.Forms.Button()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.cmbPP = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.gxLocs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gxTotals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.tpMap.SuspendLayout()
        CType(Me.gxDailyPopup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.gxDaily, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pNewDateRange.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportToolStripMenuItem, Me.MapHideDailyDataToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 57)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1396, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ReportToolStripMenuItem
        '
        Me.ReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem, Me.ExportZoneListToolStripMenuItem, Me.ExportDailyListToolStripMenuItem})
        Me.ReportToolStripMenuItem.Name = "ReportToolStripMenuItem"
        Me.ReportToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.ReportToolStripMenuItem.Text = "Report"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ExportToolStripMenuItem.Text = "Export Location Totals"
        '
        'ExportZoneListToolStripMenuItem
        '
        Me.ExportZoneListToolStripMenuItem.Name = "ExportZoneListToolStripMenuItem"
        Me.ExportZoneListToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ExportZoneListToolStripMenuItem.Text = "Export Zone List"
        '
        'ExportDailyListToolStripMenuItem
        '
        Me.ExportDailyListToolStripMenuItem.Name = "ExportDailyListToolStripMenuItem"
        Me.ExportDailyListToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ExportDailyListToolStripMenuItem.Text = "Export Daily List"
        '
        'MapHideDailyDataToolStripMenuItem
        '
        Me.MapHideDailyDataToolStripMenuItem.Name = "MapHideDailyDataToolStripMenuItem"
        Me.MapHideDailyDataToolStripMenuItem.Size = New System.Drawing.Size(130, 20)
        Me.MapHideDailyDataToolStripMenuItem.Text = "Map: Hide Daily Data"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 81)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1396, 677)
        Me.TabControl1.TabIndex = 38
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1388, 651)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Zone Breakdowns"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.gxLocs)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer1)
        Me.SplitContainer2.Size = New System.Drawing.Size(1382, 645)
        Me.SplitContainer2.SplitterDistance = 86
        Me.SplitContainer2.TabIndex = 3
        '
        'gxLocs
        '
        Me.gxLocs.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxLocs.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxLocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxLocs.GroupByBoxVisible = False
        Me.gxLocs.Location = New System.Drawing.Point(0, 0)
        Me.gxLocs.Name = "gxLocs"
        Me.gxLocs.Size = New System.Drawing.Size(1382, 86)
        Me.gxLocs.TabIndex = 2
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gxTotals)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblLocTitle)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1382, 555)
        Me.SplitContainer1.SplitterDistance = 567
        Me.SplitContainer1.TabIndex = 2
        '
        'gxTotals
        '
        Me.gxTotals.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxTotals.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxTotals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxTotals.GroupByBoxVisible = False
        Me.gxTotals.Location = New System.Drawing.Point(0, 13)
        Me.gxTotals.Name = "gxTotals"
        Me.gxTotals.Size = New System.Drawing.Size(567, 542)
        Me.gxTotals.TabIndex = 1
        '
        'lblLocTitle
        '
        Me.lblLocTitle.AutoSize = True
        Me.lblLocTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLocTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblLocTitle.Name = "lblLocTitle"
        Me.lblLocTitle.Size = New System.Drawing.Size(39, 13)
        Me.lblLocTitle.TabIndex = 4
        Me.lblLocTitle.Text = "Label1"
        Me.lblLocTitle.Visible = False
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.tpMap)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(811, 555)
        Me.TabControl2.TabIndex = 4
        '
        'tpMap
        '
        Me.tpMap.Controls.Add(Me.gxDailyPopup)
        Me.tpMap.Location = New System.Drawing.Point(4, 22)
        Me.tpMap.Name = "tpMap"
        Me.tpMap.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMap.Size = New System.Drawing.Size(803, 529)
        Me.tpMap.TabIndex = 0
        Me.tpMap.Text = "Map"
        Me.tpMap.UseVisualStyleBackColor = True
        '
        'gxDailyPopup
        '
        Me.gxDailyPopup.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxDailyPopup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gxDailyPopup.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxDailyPopup.GroupByBoxVisible = False
        Me.gxDailyPopup.Location = New System.Drawing.Point(153, 21)
        Me.gxDailyPopup.Name = "gxDailyPopup"
        Me.gxDailyPopup.Size = New System.Drawing.Size(644, 502)
        Me.gxDailyPopup.TabIndex = 3
        Me.gxDailyPopup.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.gxDaily)
        Me.TabPage4.Controls.Add(Me.lblDailyTitle)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(803, 529)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Daily List"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'gxDaily
        '
        Me.gxDaily.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxDaily.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxDaily.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxDaily.GroupByBoxVisible = False
        Me.gxDaily.Location = New System.Drawing.Point(3, 16)
        Me.gxDaily.Name = "gxDaily"
        Me.gxDaily.Size = New System.Drawing.Size(797, 510)
        Me.gxDaily.TabIndex = 2
        '
        'lblDailyTitle
        '
        Me.lblDailyTitle.AutoSize = True
        Me.lblDailyTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDailyTitle.Location = New System.Drawing.Point(3, 3)
        Me.lblDailyTitle.Name = "lblDailyTitle"
        Me.lblDailyTitle.Size = New System.Drawing.Size(39, 13)
        Me.lblDailyTitle.TabIndex = 3
        Me.lblDailyTitle.Text = "Label1"
        Me.lblDailyTitle.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.buttDate_Range)
        Me.Panel1.Controls.Add(Me.cmbMasterAccount)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.buttMA_Loc_Lookup)
        Me.Panel1.Controls.Add(Me.pNewDateRange)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1396, 57)
        Me.Panel1.TabIndex = 40
        '
        'buttDate_Range
        '
        Me.buttDate_Range.Location = New System.Drawing.Point(339, 18)
        Me.buttDate_Range.Name = "buttDate_Range"
        Me.buttDate_Range.Size = New System.Drawing.Size(303, 29)
        Me.buttDate_Range.TabIndex = 11
        Me.buttDate_Range.Text = "Lock Screen"
        Me.buttDate_Range.UseVisualStyleBackColor = True
        '
        'cmbMasterAccount
        '
        Me.cmbMasterAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMasterAccount.FormattingEnabled = True
        Me.cmbMasterAccount.Location = New System.Drawing.Point(12, 18)
        Me.cmbMasterAccount.Name = "cmbMasterAccount"
        Me.cmbMasterAccount.Size = New System.Drawing.Size(265, 21)
        Me.cmbMasterAccount.Sorted = True
        Me.cmbMasterAccount.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(15, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Master Account"
        '
        'buttMA_Loc_Lookup
        '
        Me.buttMA_Loc_Lookup.Location = New System.Drawing.Point(275, 17)
        Me.buttMA_Loc_Lookup.Name = "buttMA_Loc_Lookup"
        Me.buttMA_Loc_Lookup.Size = New System.Drawing.Size(35, 30)
        Me.buttMA_Loc_Lookup.TabIndex = 2
        Me.buttMA_Loc_Lookup.Text = "..."
        Me.buttMA_Loc_Lookup.UseVisualStyleBackColor = True
        '
        'pNewDateRange
        '
        Me.pNewDateRange.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pNewDateRange.Controls.Add(Me.buttNewDateRange)
        Me.pNewDateRange.Controls.Add(Me.dtpFrom)
        Me.pNewDateRange.Controls.Add(Me.Label3)
        Me.pNewDateRange.Controls.Add(Me.dtpTo)
        Me.pNewDateRange.Controls.Add(Me.cmbPP)
        Me.pNewDateRange.Location = New System.Drawing.Point(339, 7)
        Me.pNewDateRange.Name = "pNewDateRange"
        Me.pNewDateRange.Size = New System.Drawing.Size(303, 51)
        Me.pNewDateRange.TabIndex = 12
        Me.pNewDateRange.Visible = False
        '
        'buttNewDateRange
        '
        Me.buttNewDateRange.Location = New System.Drawing.Point(214, 4)
        Me.buttNewDateRange.Name = "buttNewDateRange"
        Me.buttNewDateRange.Size = New System.Drawing.Size(78, 42)
        Me.buttNewDateRange.TabIndex = 11
        Me.buttNewDateRange.Text = "Confirm New Date Range"
        Me.buttNewDateRange.UseVisualStyleBackColor = True
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(9, 26)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(88, 20)
        Me.dtpFrom.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(99, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "To"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dtpTo
        '
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(121, 26)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(88, 20)
        Me.dtpTo.TabIndex = 8
        '
        'cmbPP
        '
        Me.cmbPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPP.ItemHeight = 13
        Me.cmbPP.Location = New System.Drawing.Point(9, 4)
        Me.cmbPP.MaxDropDownItems = 40
        Me.cmbPP.Name = "cmbPP"
        Me.cmbPP.Size = New System.Drawing.Size(200, 21)
        Me.cmbPP.TabIndex = 10
        '
        'frm_Report__ETA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1396, 758)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_Report__ETA"
        Me.Text = "ETA Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.gxLocs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gxTotals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.tpMap.ResumeLayout(False)
        CType(Me.gxDailyPopup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.gxDaily, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pNewDateRange.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents gxTotals As Janus.Windows.GridEX.GridEX
    Friend WithEvents gxDaily As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblDailyTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents buttDate_Range As System.Windows.Forms.Button
    Friend WithEvents cmbMasterAccount As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents buttMA_Loc_Lookup As System.Windows.Forms.Button
    Friend WithEvents pNewDateRange As System.Windows.Forms.Panel
    Friend WithEvents buttNewDateRange As System.Windows.Forms.Button
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbPP As System.Windows.Forms.ComboBox
    Friend WithEvents gxLocs As Janus.Windows.GridEX.GridEX
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblLocTitle As System.Windows.Forms.Label
    Friend WithEvents ExportZoneListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportDailyListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents tpMap As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents gxDailyPopup As Janus.Windows.GridEX.GridEX
    Friend WithEvents MapHideDailyDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
