<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report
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
        Me.components = New System.ComponentModel.Container
        Dim bbStat_Group As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim bbFin_Group As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim bbPay_Group As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim bbCenter_Group As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim ButtonBarGroup1 As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim ButtonBarGroup2 As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Me.ButtonBar1 = New Janus.Windows.ButtonBar.ButtonBar
        Me.bbStat = New Janus.Windows.ButtonBar.ButtonBar
        Me.bbFin = New Janus.Windows.ButtonBar.ButtonBar
        Me.bbPayroll = New Janus.Windows.ButtonBar.ButtonBar
        Me.bbCenter = New Janus.Windows.ButtonBar.ButtonBar
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.pReports = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.pStats = New Janus.Windows.UI.Dock.UIPanel
        Me.pStatsContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.pFin = New Janus.Windows.UI.Dock.UIPanel
        Me.pFinContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.pPayroll = New Janus.Windows.UI.Dock.UIPanel
        Me.pPayrollContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.pDisp = New Janus.Windows.UI.Dock.UIPanel
        Me.pDispContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.pBRAVEBEX = New Janus.Windows.UI.Dock.UIPanel
        Me.pBRAVEBEXContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.bbBRAVEBEX = New Janus.Windows.ButtonBar.ButtonBar
        Me.pAdmin = New Janus.Windows.UI.Dock.UIPanel
        Me.pAdminContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.bbAdmin = New Janus.Windows.ButtonBar.ButtonBar
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bbStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bbFin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bbPayroll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bbCenter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pReports.SuspendLayout()
        CType(Me.pStats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pStats.SuspendLayout()
        Me.pStatsContainer.SuspendLayout()
        CType(Me.pFin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pFin.SuspendLayout()
        Me.pFinContainer.SuspendLayout()
        CType(Me.pPayroll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pPayroll.SuspendLayout()
        Me.pPayrollContainer.SuspendLayout()
        CType(Me.pDisp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDisp.SuspendLayout()
        Me.pDispContainer.SuspendLayout()
        CType(Me.pBRAVEBEX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pBRAVEBEX.SuspendLayout()
        Me.pBRAVEBEXContainer.SuspendLayout()
        CType(Me.bbBRAVEBEX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pAdmin.SuspendLayout()
        Me.pAdminContainer.SuspendLayout()
        CType(Me.bbAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonBar1
        '
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 0)
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.Size = New System.Drawing.Size(200, 536)
        Me.ButtonBar1.TabIndex = 29
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'bbStat
        '
        Me.bbStat.Dock = System.Windows.Forms.DockStyle.Fill
        bbStat_Group.Key = "Group1"
        bbStat_Group.Text = "Statistical"
        Me.bbStat.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {bbStat_Group})
        Me.bbStat.ItemsStateStyles.FormatStyle.ForeColor = System.Drawing.Color.Black
        Me.bbStat.KeepSelection = False
        Me.bbStat.Location = New System.Drawing.Point(0, 0)
        Me.bbStat.Name = "bbStat"
        Me.bbStat.Office2007ColorScheme = Janus.Windows.ButtonBar.Office2007ColorScheme.[Custom]
        Me.bbStat.Office2007CustomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bbStat.SelectionArea = Janus.Windows.ButtonBar.SelectionArea.Groups
        Me.bbStat.ShadowOnHover = True
        Me.bbStat.Size = New System.Drawing.Size(226, 660)
        Me.bbStat.TabIndex = 0
        Me.bbStat.Text = "ButtonBar2"
        Me.bbStat.VisualStyle = Janus.Windows.ButtonBar.VisualStyle.Office2007
        '
        'bbFin
        '
        Me.bbFin.Dock = System.Windows.Forms.DockStyle.Fill
        bbFin_Group.Key = "Group1"
        bbFin_Group.Text = "Financial"
        Me.bbFin.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {bbFin_Group})
        Me.bbFin.ItemsStateStyles.FormatStyle.ForeColor = System.Drawing.Color.Black
        Me.bbFin.KeepSelection = False
        Me.bbFin.Location = New System.Drawing.Point(0, 0)
        Me.bbFin.Name = "bbFin"
        Me.bbFin.Office2007ColorScheme = Janus.Windows.ButtonBar.Office2007ColorScheme.[Custom]
        Me.bbFin.Office2007CustomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bbFin.SelectionArea = Janus.Windows.ButtonBar.SelectionArea.Groups
        Me.bbFin.ShadowOnHover = True
        Me.bbFin.Size = New System.Drawing.Size(228, 660)
        Me.bbFin.TabIndex = 1
        Me.bbFin.Text = "ButtonBar3"
        Me.bbFin.VisualStyle = Janus.Windows.ButtonBar.VisualStyle.Office2007
        '
        'bbPayroll
        '
        Me.bbPayroll.Dock = System.Windows.Forms.DockStyle.Fill
        bbPay_Group.Key = "Group1"
        bbPay_Group.Text = "Payroll"
        Me.bbPayroll.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {bbPay_Group})
        Me.bbPayroll.ItemsStateStyles.FormatStyle.ForeColor = System.Drawing.Color.Black
        Me.bbPayroll.KeepSelection = False
        Me.bbPayroll.Location = New System.Drawing.Point(0, 0)
        Me.bbPayroll.Name = "bbPayroll"
        Me.bbPayroll.Office2007ColorScheme = Janus.Windows.ButtonBar.Office2007ColorScheme.[Custom]
        Me.bbPayroll.Office2007CustomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bbPayroll.SelectionArea = Janus.Windows.ButtonBar.SelectionArea.Groups
        Me.bbPayroll.ShadowOnHover = True
        Me.bbPayroll.Size = New System.Drawing.Size(223, 660)
        Me.bbPayroll.TabIndex = 1
        Me.bbPayroll.Text = "ButtonBar4"
        Me.bbPayroll.VisualStyle = Janus.Windows.ButtonBar.VisualStyle.Office2007
        '
        'bbCenter
        '
        Me.bbCenter.Dock = System.Windows.Forms.DockStyle.Fill
        bbCenter_Group.Key = "Group1"
        bbCenter_Group.Text = "Dispatch Center"
        Me.bbCenter.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {bbCenter_Group})
        Me.bbCenter.ItemsStateStyles.FormatStyle.ForeColor = System.Drawing.Color.Black
        Me.bbCenter.KeepSelection = False
        Me.bbCenter.Location = New System.Drawing.Point(0, 0)
        Me.bbCenter.Name = "bbCenter"
        Me.bbCenter.Office2007ColorScheme = Janus.Windows.ButtonBar.Office2007ColorScheme.[Custom]
        Me.bbCenter.Office2007CustomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bbCenter.SelectionArea = Janus.Windows.ButtonBar.SelectionArea.Groups
        Me.bbCenter.ShadowOnHover = True
        Me.bbCenter.Size = New System.Drawing.Size(225, 660)
        Me.bbCenter.TabIndex = 29
        Me.bbCenter.Text = "ButtonBar5"
        Me.bbCenter.VisualStyle = Janus.Windows.ButtonBar.VisualStyle.Office2007
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.pReports.Id = New System.Guid("34803096-3dfa-47b7-a908-f00955f35d10")
        Me.pReports.StaticGroup = True
        Me.pStats.Id = New System.Guid("847c6e78-b8df-4fbc-bb61-cda5f06f29e6")
        Me.pReports.Panels.Add(Me.pStats)
        Me.pFin.Id = New System.Guid("dada83f8-d52c-437b-a253-f0701ce35dc6")
        Me.pReports.Panels.Add(Me.pFin)
        Me.pPayroll.Id = New System.Guid("f034d7d2-2f92-4583-b344-703354d7e08c")
        Me.pReports.Panels.Add(Me.pPayroll)
        Me.pDisp.Id = New System.Guid("a0643bd8-baee-458b-a95c-701a3d46848c")
        Me.pReports.Panels.Add(Me.pDisp)
        Me.pBRAVEBEX.Id = New System.Guid("0aca7e05-5b2d-44b1-85b7-1c4a4f917d02")
        Me.pReports.Panels.Add(Me.pBRAVEBEX)
        Me.pAdmin.Id = New System.Guid("46d0df78-667f-4ae5-92de-bb08637a8879")
        Me.pReports.Panels.Add(Me.pAdmin)
        Me.UiPanelManager1.Panels.Add(Me.pReports)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("34803096-3dfa-47b7-a908-f00955f35d10"), Janus.Windows.UI.Dock.PanelGroupStyle.Tab, Janus.Windows.UI.Dock.PanelDockStyle.Left, True, New System.Drawing.Size(922, 662), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("847c6e78-b8df-4fbc-bb61-cda5f06f29e6"), New System.Guid("34803096-3dfa-47b7-a908-f00955f35d10"), 228, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("dada83f8-d52c-437b-a253-f0701ce35dc6"), New System.Guid("34803096-3dfa-47b7-a908-f00955f35d10"), 230, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("f034d7d2-2f92-4583-b344-703354d7e08c"), New System.Guid("34803096-3dfa-47b7-a908-f00955f35d10"), 225, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("a0643bd8-baee-458b-a95c-701a3d46848c"), New System.Guid("34803096-3dfa-47b7-a908-f00955f35d10"), 227, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("0aca7e05-5b2d-44b1-85b7-1c4a4f917d02"), New System.Guid("34803096-3dfa-47b7-a908-f00955f35d10"), 196, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("46d0df78-667f-4ae5-92de-bb08637a8879"), New System.Guid("34803096-3dfa-47b7-a908-f00955f35d10"), 156, True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("34803096-3dfa-47b7-a908-f00955f35d10"), Janus.Windows.UI.Dock.PanelGroupStyle.Tab, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("847c6e78-b8df-4fbc-bb61-cda5f06f29e6"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("dada83f8-d52c-437b-a253-f0701ce35dc6"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("f034d7d2-2f92-4583-b344-703354d7e08c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("a0643bd8-baee-458b-a95c-701a3d46848c"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("0aca7e05-5b2d-44b1-85b7-1c4a4f917d02"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("46d0df78-667f-4ae5-92de-bb08637a8879"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'pReports
        '
        Me.pReports.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.pReports.GroupStyle = Janus.Windows.UI.Dock.PanelGroupStyle.Tab
        Me.pReports.Location = New System.Drawing.Point(3, 3)
        Me.pReports.Name = "pReports"
        Me.pReports.Size = New System.Drawing.Size(922, 662)
        Me.pReports.TabIndex = 4
        '
        'pStats
        '
        Me.pStats.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.pStats.InnerContainer = Me.pStatsContainer
        Me.pStats.Location = New System.Drawing.Point(0, 0)
        Me.pStats.Name = "pStats"
        Me.pStats.Size = New System.Drawing.Size(228, 662)
        Me.pStats.TabIndex = 4
        Me.pStats.Text = "Statistical"
        '
        'pStatsContainer
        '
        Me.pStatsContainer.Controls.Add(Me.bbStat)
        Me.pStatsContainer.Location = New System.Drawing.Point(1, 1)
        Me.pStatsContainer.Name = "pStatsContainer"
        Me.pStatsContainer.Size = New System.Drawing.Size(226, 660)
        Me.pStatsContainer.TabIndex = 0
        '
        'pFin
        '
        Me.pFin.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.pFin.InnerContainer = Me.pFinContainer
        Me.pFin.Location = New System.Drawing.Point(232, 0)
        Me.pFin.Name = "pFin"
        Me.pFin.Size = New System.Drawing.Size(230, 662)
        Me.pFin.TabIndex = 4
        Me.pFin.Text = "Financial"
        '
        'pFinContainer
        '
        Me.pFinContainer.Controls.Add(Me.bbFin)
        Me.pFinContainer.Location = New System.Drawing.Point(1, 1)
        Me.pFinContainer.Name = "pFinContainer"
        Me.pFinContainer.Size = New System.Drawing.Size(228, 660)
        Me.pFinContainer.TabIndex = 0
        '
        'pPayroll
        '
        Me.pPayroll.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.pPayroll.InnerContainer = Me.pPayrollContainer
        Me.pPayroll.Location = New System.Drawing.Point(466, 0)
        Me.pPayroll.Name = "pPayroll"
        Me.pPayroll.Size = New System.Drawing.Size(225, 662)
        Me.pPayroll.TabIndex = 4
        Me.pPayroll.Text = "Payroll"
        '
        'pPayrollContainer
        '
        Me.pPayrollContainer.Controls.Add(Me.bbPayroll)
        Me.pPayrollContainer.Location = New System.Drawing.Point(1, 1)
        Me.pPayrollContainer.Name = "pPayrollContainer"
        Me.pPayrollContainer.Size = New System.Drawing.Size(223, 660)
        Me.pPayrollContainer.TabIndex = 0
        '
        'pDisp
        '
        Me.pDisp.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.pDisp.InnerContainer = Me.pDispContainer
        Me.pDisp.Location = New System.Drawing.Point(695, 0)
        Me.pDisp.Name = "pDisp"
        Me.pDisp.Size = New System.Drawing.Size(227, 662)
        Me.pDisp.TabIndex = 4
        Me.pDisp.Text = "Dispatch Center"
        '
        'pDispContainer
        '
        Me.pDispContainer.Controls.Add(Me.bbCenter)
        Me.pDispContainer.Location = New System.Drawing.Point(1, 1)
        Me.pDispContainer.Name = "pDispContainer"
        Me.pDispContainer.Size = New System.Drawing.Size(225, 660)
        Me.pDispContainer.TabIndex = 0
        '
        'pBRAVEBEX
        '
        Me.pBRAVEBEX.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.pBRAVEBEX.Closed = True
        Me.pBRAVEBEX.InnerContainer = Me.pBRAVEBEXContainer
        Me.pBRAVEBEX.Location = New System.Drawing.Point(741, 0)
        Me.pBRAVEBEX.Name = "pBRAVEBEX"
        Me.pBRAVEBEX.Size = New System.Drawing.Size(181, 662)
        Me.pBRAVEBEX.TabIndex = 4
        Me.pBRAVEBEX.Text = "Panel 0"
        '
        'pBRAVEBEXContainer
        '
        Me.pBRAVEBEXContainer.Controls.Add(Me.bbBRAVEBEX)
        Me.pBRAVEBEXContainer.Location = New System.Drawing.Point(0, 0)
        Me.pBRAVEBEXContainer.Name = "pBRAVEBEXContainer"
        Me.pBRAVEBEXContainer.Size = New System.Drawing.Size(181, 662)
        Me.pBRAVEBEXContainer.TabIndex = 0
        '
        'bbBRAVEBEX
        '
        Me.bbBRAVEBEX.Dock = System.Windows.Forms.DockStyle.Fill
        ButtonBarGroup1.Key = "Group1"
        ButtonBarGroup1.Text = "BRAVEBEX"
        Me.bbBRAVEBEX.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {ButtonBarGroup1})
        Me.bbBRAVEBEX.KeepSelection = False
        Me.bbBRAVEBEX.Location = New System.Drawing.Point(0, 0)
        Me.bbBRAVEBEX.Name = "bbBRAVEBEX"
        Me.bbBRAVEBEX.SelectionArea = Janus.Windows.ButtonBar.SelectionArea.Groups
        Me.bbBRAVEBEX.ShadowOnHover = True
        Me.bbBRAVEBEX.Size = New System.Drawing.Size(181, 662)
        Me.bbBRAVEBEX.TabIndex = 30
        Me.bbBRAVEBEX.Text = "ButtonBar5"
        Me.bbBRAVEBEX.VisualStyle = Janus.Windows.ButtonBar.VisualStyle.Office2007
        '
        'pAdmin
        '
        Me.pAdmin.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.pAdmin.Closed = True
        Me.pAdmin.InnerContainer = Me.pAdminContainer
        Me.pAdmin.Location = New System.Drawing.Point(772, 0)
        Me.pAdmin.Name = "pAdmin"
        Me.pAdmin.Size = New System.Drawing.Size(150, 662)
        Me.pAdmin.TabIndex = 4
        Me.pAdmin.Text = "Administrator"
        '
        'pAdminContainer
        '
        Me.pAdminContainer.Controls.Add(Me.bbAdmin)
        Me.pAdminContainer.Location = New System.Drawing.Point(0, 0)
        Me.pAdminContainer.Name = "pAdminContainer"
        Me.pAdminContainer.Size = New System.Drawing.Size(150, 662)
        Me.pAdminContainer.TabIndex = 0
        '
        'bbAdmin
        '
        Me.bbAdmin.Dock = System.Windows.Forms.DockStyle.Fill
        ButtonBarGroup2.Key = "Group1"
        ButtonBarGroup2.Text = "Administrator"
        Me.bbAdmin.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {ButtonBarGroup2})
        Me.bbAdmin.ItemsStateStyles.FormatStyle.ForeColor = System.Drawing.Color.Black
        Me.bbAdmin.KeepSelection = False
        Me.bbAdmin.Location = New System.Drawing.Point(0, 0)
        Me.bbAdmin.Name = "bbAdmin"
        Me.bbAdmin.Office2007ColorScheme = Janus.Windows.ButtonBar.Office2007ColorScheme.[Custom]
        Me.bbAdmin.Office2007CustomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bbAdmin.SelectionArea = Janus.Windows.ButtonBar.SelectionArea.Groups
        Me.bbAdmin.ShadowOnHover = True
        Me.bbAdmin.Size = New System.Drawing.Size(150, 662)
        Me.bbAdmin.TabIndex = 30
        Me.bbAdmin.Text = "ButtonBar5"
        Me.bbAdmin.VisualStyle = Janus.Windows.ButtonBar.VisualStyle.Office2007
        '
        'frm_Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(928, 668)
        Me.Controls.Add(Me.pReports)
        Me.Name = "frm_Report"
        Me.Text = "Reports"
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bbStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bbFin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bbPayroll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bbCenter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pReports.ResumeLayout(False)
        CType(Me.pStats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pStats.ResumeLayout(False)
        Me.pStatsContainer.ResumeLayout(False)
        CType(Me.pFin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pFin.ResumeLayout(False)
        Me.pFinContainer.ResumeLayout(False)
        CType(Me.pPayroll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pPayroll.ResumeLayout(False)
        Me.pPayrollContainer.ResumeLayout(False)
        CType(Me.pDisp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pDisp.ResumeLayout(False)
        Me.pDispContainer.ResumeLayout(False)
        CType(Me.pBRAVEBEX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pBRAVEBEX.ResumeLayout(False)
        Me.pBRAVEBEXContainer.ResumeLayout(False)
        CType(Me.bbBRAVEBEX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pAdmin.ResumeLayout(False)
        Me.pAdminContainer.ResumeLayout(False)
        CType(Me.bbAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonBar1 As Janus.Windows.ButtonBar.ButtonBar
    Friend WithEvents bbStat As Janus.Windows.ButtonBar.ButtonBar
    Friend WithEvents bbFin As Janus.Windows.ButtonBar.ButtonBar
    Friend WithEvents bbPayroll As Janus.Windows.ButtonBar.ButtonBar
    Friend WithEvents bbCenter As Janus.Windows.ButtonBar.ButtonBar
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents pReports As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents pStats As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents pStatsContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents pFin As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents pFinContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents pPayroll As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents pPayrollContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents pDisp As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents pDispContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents pBRAVEBEX As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents pBRAVEBEXContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents bbBRAVEBEX As Janus.Windows.ButtonBar.ButtonBar
    Friend WithEvents pAdmin As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents pAdminContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents bbAdmin As Janus.Windows.ButtonBar.ButtonBar
End Class
