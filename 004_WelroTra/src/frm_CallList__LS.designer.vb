<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CallList__LS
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
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Me.UiPanelManager1 = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.pMain = New Janus.Windows.UI.Dock.UIPanelGroup
        Me.pCalls = New Janus.Windows.UI.Dock.UIPanel
        Me.pCallsContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.gxCalls = New Janus.Windows.GridEX.GridEX
        Me.pSchedule = New Janus.Windows.UI.Dock.UIPanel
        Me.pScheduleContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.schCalls = New Janus.Windows.Schedule.Schedule
        Me.Calendar1 = New Janus.Windows.Schedule.Calendar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Ribbon1 = New Janus.Windows.Ribbon.Ribbon
        Me.RibbonTab1 = New Janus.Windows.Ribbon.RibbonTab
        Me.RibbonGroup1 = New Janus.Windows.Ribbon.RibbonGroup
        Me.cbcShowToday = New Janus.Windows.Ribbon.CheckBoxCommand
        Me.RibbonGroup2 = New Janus.Windows.Ribbon.RibbonGroup
        Me.buttcSchedule = New Janus.Windows.Ribbon.ButtonCommand
        Me.RibbonStatusBar1 = New Janus.Windows.Ribbon.RibbonStatusBar
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pMain.SuspendLayout()
        CType(Me.pCalls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pCalls.SuspendLayout()
        Me.pCallsContainer.SuspendLayout()
        CType(Me.gxCalls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pSchedule.SuspendLayout()
        Me.pScheduleContainer.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.schCalls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Calendar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiPanelManager1
        '
        Me.UiPanelManager1.ContainerControl = Me
        Me.UiPanelManager1.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.UiPanelManager1.VisualStyleManager = Me.VisualStyleManager1
        '
        'pMain
        '
        Me.pMain.Id = New System.Guid("689dfcd3-b230-4624-b599-09cf9a5f803f")
        Me.pMain.StaticGroup = True
        Me.pCalls.Id = New System.Guid("f6bf045c-de9b-430b-b360-57e65b53ffdd")
        Me.pMain.Panels.Add(Me.pCalls)
        Me.pSchedule.Id = New System.Guid("934304a5-41d8-4738-be5a-c371f0b2cf14")
        Me.pMain.Panels.Add(Me.pSchedule)
        Me.UiPanelManager1.Panels.Add(Me.pMain)
        Me.UiPanelManager1.BeginPanelInfo()
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("689dfcd3-b230-4624-b599-09cf9a5f803f"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, Janus.Windows.UI.Dock.PanelDockStyle.Fill, True, New System.Drawing.Size(727, 389), True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("f6bf045c-de9b-430b-b360-57e65b53ffdd"), New System.Guid("689dfcd3-b230-4624-b599-09cf9a5f803f"), 194, True)
        Me.UiPanelManager1.AddDockPanelInfo(New System.Guid("934304a5-41d8-4738-be5a-c371f0b2cf14"), New System.Guid("689dfcd3-b230-4624-b599-09cf9a5f803f"), 191, True)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("689dfcd3-b230-4624-b599-09cf9a5f803f"), Janus.Windows.UI.Dock.PanelGroupStyle.Default, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("f6bf045c-de9b-430b-b360-57e65b53ffdd"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("a3a80476-de67-4cf3-975d-5ad16acc2ec1"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("414c503c-c3af-4401-b9bd-33d229d3041b"), Janus.Windows.UI.Dock.PanelGroupStyle.HorizontalTiles, True, New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("07af59ef-9d01-4727-8cc5-9dc2714ff26d"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("6fe21419-ab10-4f4f-bd61-a5fc20264ece"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.AddFloatingPanelInfo(New System.Guid("934304a5-41d8-4738-be5a-c371f0b2cf14"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.UiPanelManager1.EndPanelInfo()
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007ColorScheme = Janus.Windows.Common.Office2007ColorScheme.Black
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'pMain
        '
        Me.pMain.CaptionVisible = Janus.Windows.UI.InheritableBoolean.False
        Me.pMain.Location = New System.Drawing.Point(3, 149)
        Me.pMain.Name = "pMain"
        Me.pMain.Size = New System.Drawing.Size(727, 389)
        Me.pMain.TabIndex = 4
        Me.pMain.Text = "Panel 0"
        '
        'pCalls
        '
        Me.pCalls.InnerContainer = Me.pCallsContainer
        Me.pCalls.Location = New System.Drawing.Point(0, 0)
        Me.pCalls.Name = "pCalls"
        Me.pCalls.Size = New System.Drawing.Size(727, 389)
        Me.pCalls.TabIndex = 4
        Me.pCalls.Text = "Live Calls"
        '
        'pCallsContainer
        '
        Me.pCallsContainer.Controls.Add(Me.gxCalls)
        Me.pCallsContainer.Location = New System.Drawing.Point(1, 23)
        Me.pCallsContainer.Name = "pCallsContainer"
        Me.pCallsContainer.Size = New System.Drawing.Size(725, 365)
        Me.pCallsContainer.TabIndex = 0
        '
        'gxCalls
        '
        Me.gxCalls.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.gxCalls.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxCalls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxCalls.Location = New System.Drawing.Point(0, 0)
        Me.gxCalls.Name = "gxCalls"
        Me.gxCalls.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Black
        Me.gxCalls.Size = New System.Drawing.Size(725, 365)
        Me.gxCalls.TabIndex = 0
        Me.gxCalls.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxCalls.VisualStyleManager = Me.VisualStyleManager1
        '
        'pSchedule
        '
        Me.pSchedule.Closed = True
        Me.pSchedule.InnerContainer = Me.pScheduleContainer
        Me.pSchedule.Location = New System.Drawing.Point(0, 198)
        Me.pSchedule.Name = "pSchedule"
        Me.pSchedule.Size = New System.Drawing.Size(727, 191)
        Me.pSchedule.TabIndex = 4
        Me.pSchedule.Text = "Schedule"
        '
        'pScheduleContainer
        '
        Me.pScheduleContainer.Controls.Add(Me.SplitContainer1)
        Me.pScheduleContainer.Location = New System.Drawing.Point(0, 0)
        Me.pScheduleContainer.Name = "pScheduleContainer"
        Me.pScheduleContainer.Size = New System.Drawing.Size(727, 191)
        Me.pScheduleContainer.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.schCalls)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.Calendar1)
        Me.SplitContainer1.Size = New System.Drawing.Size(727, 191)
        Me.SplitContainer1.SplitterDistance = 577
        Me.SplitContainer1.TabIndex = 0
        '
        'schCalls
        '
        Me.schCalls.AllowEdit = False
        Me.schCalls.Date = New Date(2009, 2, 23, 0, 0, 0, 0)
        Me.schCalls.Dates.Add(New Date(2009, 2, 23, 0, 0, 0, 0))
        Me.schCalls.Dates.Add(New Date(2009, 2, 24, 0, 0, 0, 0))
        Me.schCalls.Dates.Add(New Date(2009, 2, 25, 0, 0, 0, 0))
        Me.schCalls.Dates.Add(New Date(2009, 2, 26, 0, 0, 0, 0))
        Me.schCalls.Dates.Add(New Date(2009, 2, 27, 0, 0, 0, 0))
        Me.schCalls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.schCalls.Location = New System.Drawing.Point(0, 0)
        Me.schCalls.Name = "schCalls"
        Me.schCalls.Office2007ColorScheme = Janus.Windows.Schedule.Office2007ColorScheme.Black
        Me.schCalls.Size = New System.Drawing.Size(577, 191)
        Me.schCalls.TabIndex = 0
        Me.schCalls.VerticalScrollPosition = 0
        Me.schCalls.View = Janus.Windows.Schedule.ScheduleView.WorkWeek
        Me.schCalls.VisualStyleManager = Me.VisualStyleManager1
        '
        'Calendar1
        '
        Me.Calendar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Calendar1.Location = New System.Drawing.Point(0, 0)
        Me.Calendar1.Name = "Calendar1"
        Me.Calendar1.Office2007ColorScheme = Janus.Windows.Schedule.Office2007ColorScheme.Black
        Me.Calendar1.Schedule = Me.schCalls
        Me.Calendar1.Size = New System.Drawing.Size(148, 136)
        Me.Calendar1.TabIndex = 0
        Me.Calendar1.VisualStyleManager = Me.VisualStyleManager1
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(149, 263)
        Me.Panel1.TabIndex = 1
        '
        'Ribbon1
        '
        Me.Ribbon1.ControlBoxMenu.SuperTipSettings.ImageListProvider = Me.Ribbon1.ControlBoxMenu
        Me.Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.Name = "Ribbon1"
        Me.Ribbon1.ShowControlBoxButton = False
        Me.Ribbon1.ShowCustomizeButton = False
        Me.Ribbon1.Size = New System.Drawing.Size(733, 146)
        Me.Ribbon1.SuperTipComponent.AutoPopDelay = 2000
        Me.Ribbon1.SuperTipComponent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ribbon1.SuperTipComponent.ImageList = Nothing
        Me.Ribbon1.TabIndex = 5
        Me.Ribbon1.Tabs.AddRange(New Janus.Windows.Ribbon.RibbonTab() {Me.RibbonTab1})
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RibbonGroup1, Me.RibbonGroup2})
        Me.RibbonTab1.Key = "RibbonTab1"
        Me.RibbonTab1.Name = "RibbonTab1"
        Me.RibbonTab1.Text = "Calls"
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.cbcShowToday})
        Me.RibbonGroup1.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup1
        Me.RibbonGroup1.Key = "RibbonGroup1"
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.SuperTipSettings.ImageListProvider = Me.RibbonGroup1
        Me.RibbonGroup1.Text = "Call List"
        '
        'cbcShowToday
        '
        Me.cbcShowToday.CheckBox.BackColor = System.Drawing.Color.Transparent
        Me.cbcShowToday.CheckBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.cbcShowToday.CheckBox.Location = New System.Drawing.Point(8, 59)
        Me.cbcShowToday.CheckBox.Name = ""
        Me.cbcShowToday.CheckBox.ShowFocusRectangle = False
        Me.cbcShowToday.CheckBox.Size = New System.Drawing.Size(100, 22)
        Me.cbcShowToday.CheckBox.TabIndex = 0
        Me.cbcShowToday.CheckBox.Text = "Show Only Today"
        Me.cbcShowToday.CheckBox.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        Me.cbcShowToday.Key = "CheckBoxCommand1"
        Me.cbcShowToday.Name = "cbcShowToday"
        Me.cbcShowToday.SuperTipSettings.ImageListProvider = Me.cbcShowToday
        Me.cbcShowToday.Text = ""
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.buttcSchedule})
        Me.RibbonGroup2.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup2
        Me.RibbonGroup2.Key = "RibbonGroup2"
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.SuperTipSettings.ImageListProvider = Me.RibbonGroup2
        Me.RibbonGroup2.Text = "Schedule"
        '
        'buttcSchedule
        '
        Me.buttcSchedule.Key = "ButtonCommand1"
        Me.buttcSchedule.Name = "buttcSchedule"
        Me.buttcSchedule.SuperTipSettings.ImageListProvider = Me.buttcSchedule
        Me.buttcSchedule.Text = "Schedule Hide/Show"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ImageSize = New System.Drawing.Size(16, 16)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 541)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Office2007CustomColor = System.Drawing.Color.Empty
        Me.RibbonStatusBar1.ShowToolTips = False
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(733, 23)
        Me.RibbonStatusBar1.SuperTipComponent.AutoPopDelay = 2000
        Me.RibbonStatusBar1.SuperTipComponent.ImageList = Nothing
        Me.RibbonStatusBar1.TabIndex = 6
        Me.RibbonStatusBar1.Text = "RibbonStatusBar1"
        Me.RibbonStatusBar1.UseCompatibleTextRendering = False
        '
        'frm_CallList__LS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(733, 564)
        Me.Controls.Add(Me.pMain)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.Ribbon1)
        Me.Name = "frm_CallList__LS"
        Me.Text = "Locksmith Board"
        CType(Me.UiPanelManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pMain.ResumeLayout(False)
        CType(Me.pCalls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pCalls.ResumeLayout(False)
        Me.pCallsContainer.ResumeLayout(False)
        CType(Me.gxCalls, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pSchedule.ResumeLayout(False)
        Me.pScheduleContainer.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.schCalls, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Calendar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pMain As Janus.Windows.UI.Dock.UIPanelGroup
    Friend WithEvents UiPanelManager1 As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents pCalls As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents pCallsContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents gxCalls As Janus.Windows.GridEX.GridEX
    Friend WithEvents schCalls As Janus.Windows.Schedule.Schedule
    Friend WithEvents RibbonStatusBar1 As Janus.Windows.Ribbon.RibbonStatusBar
    Friend WithEvents Ribbon1 As Janus.Windows.Ribbon.Ribbon
    Friend WithEvents RibbonTab1 As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RibbonGroup1 As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents RibbonGroup2 As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents Calendar1 As Janus.Windows.Schedule.Calendar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pSchedule As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents pScheduleContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents buttcSchedule As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents cbcShowToday As Janus.Windows.Ribbon.CheckBoxCommand
End Class
