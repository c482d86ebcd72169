' The board's layout in its plainest working form: the controls its code uses, laid out by dock.
Partial Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.AdminOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssignedTechsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoSizeColumnsOnTheMainDashToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CallBoardColumnsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CallBoardSortingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CallListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChatPanelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DispatchLengthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlgsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupCallsByLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LastMessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocationFilterPanelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NavigatorWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ScheduleListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchedulePopoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScheduledDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StageShortenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TechLocksmithPanelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.UiButton1 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton10 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton12 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton13 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton14 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton15 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton16 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton17 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton18 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton19 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton2 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton20 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton21 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton22 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton23 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton3 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton4 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton5 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton6 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton7 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton8 = New Janus.Windows.EditControls.UIButton()
        Me.UiButton9 = New Janus.Windows.EditControls.UIButton()
        Me.buttAcc_Payroll_Pro = New System.Windows.Forms.Button()
        Me.buttAcc_Payroll_v7 = New System.Windows.Forms.Button()
        Me.buttAccountManager = New System.Windows.Forms.Button()
        Me.buttAccounts = New System.Windows.Forms.Button()
        Me.buttAccountsPayable = New System.Windows.Forms.Button()
        Me.buttAlarms = New System.Windows.Forms.Button()
        Me.buttAlert_Snooze = New System.Windows.Forms.Button()
        Me.buttBilling = New System.Windows.Forms.Button()
        Me.buttCallMap = New System.Windows.Forms.Button()
        Me.buttCallSearch = New System.Windows.Forms.ToolStripButton()
        Me.buttCallTotals = New System.Windows.Forms.Button()
        Me.buttChat_New = New System.Windows.Forms.Button()
        Me.buttComplaintForm = New System.Windows.Forms.Button()
        Me.buttComplaints = New System.Windows.Forms.Button()
        Me.buttContactMsg = New System.Windows.Forms.Button()
        Me.buttDigital = New System.Windows.Forms.ToolStripButton()
        Me.buttDigital_Toasters = New System.Windows.Forms.ToolStripButton()
        Me.buttDiscounts = New System.Windows.Forms.Button()
        Me.buttDispatchRanking = New System.Windows.Forms.Button()
        Me.buttETAList = New System.Windows.Forms.Button()
        Me.buttFAQ = New System.Windows.Forms.Button()
        Me.buttGrouped = New System.Windows.Forms.ToolStripMenuItem()
        Me.buttLocFilter = New System.Windows.Forms.Button()
        Me.buttLocation = New System.Windows.Forms.Button()
        Me.buttMasterAccount = New System.Windows.Forms.Button()
        Me.buttMemos = New System.Windows.Forms.Button()
        Me.buttMore = New System.Windows.Forms.ToolStripButton()
        Me.buttNewCall = New System.Windows.Forms.ToolStripButton()
        Me.buttOpen_LS_Pricing_Profile = New System.Windows.Forms.Button()
        Me.buttOpenings = New System.Windows.Forms.Button()
        Me.buttPSettings = New System.Windows.Forms.Button()
        Me.buttPersonnel = New System.Windows.Forms.Button()
        Me.buttPopList = New System.Windows.Forms.Button()
        Me.buttPulsar_Settings = New System.Windows.Forms.ToolStripButton()
        Me.buttReport = New System.Windows.Forms.Button()
        Me.buttReporting__More = New Janus.Windows.EditControls.UIButton()
        Me.buttSVP = New System.Windows.Forms.Button()
        Me.buttScheduleManager = New System.Windows.Forms.Button()
        Me.buttScheduledLocksmith = New System.Windows.Forms.Button()
        Me.buttSettings__More = New Janus.Windows.EditControls.UIButton()
        Me.buttTechSheet = New System.Windows.Forms.Button()
        Me.buttTitle = New System.Windows.Forms.ToolStripButton()
        Me.buttWhitePages = New System.Windows.Forms.ToolStripButton()
        Me.buttYellowPages = New System.Windows.Forms.ToolStripButton()
        Me.cbCall_Required = New Janus.Windows.EditControls.UICheckBox()
        Me.cbCalls_All = New Janus.Windows.EditControls.UICheckBox()
        Me.cbCalls_CDU = New Janus.Windows.EditControls.UICheckBox()
        Me.cbCalls_LS = New Janus.Windows.EditControls.UICheckBox()
        Me.cbCalls_Sch = New Janus.Windows.EditControls.UICheckBox()
        Me.cbFilter_All_Locations = New System.Windows.Forms.CheckBox()
        Me.cbLocation_Filter = New System.Windows.Forms.CheckBox()
        Me.cbMyCalls = New Janus.Windows.EditControls.UICheckBox()
        Me.cbRCOnly = New Janus.Windows.EditControls.UICheckBox()
        Me.cbShopper_Filter = New Janus.Windows.EditControls.UICheckBox()
        Me.cbSorting = New System.Windows.Forms.CheckBox()
        Me.cmbSortP1 = New System.Windows.Forms.ComboBox()
        Me.cmbSortP2 = New System.Windows.Forms.ComboBox()
        Me.cmbSortP3 = New System.Windows.Forms.ComboBox()
        Me.cmbSortP4 = New System.Windows.Forms.ComboBox()
        Me.cmbSortP5 = New System.Windows.Forms.ComboBox()
        Me.cmbSortP6 = New System.Windows.Forms.ComboBox()
        Me.cmbTech_Location = New System.Windows.Forms.ComboBox()
        Me.floater_gxFlags = New Janus.Windows.GridEX.GridEX()
        Me.floater_gxLastMessages = New Janus.Windows.GridEX.GridEX()
        Me.floater_lbTechAssigned = New System.Windows.Forms.ListBox()
        Me.floater_pFlags = New System.Windows.Forms.Panel()
        Me.floater_pLastMessage = New System.Windows.Forms.Panel()
        Me.gCalls = New System.Windows.Forms.DataGridView()
        Me.gxChat = New Janus.Windows.GridEX.GridEX()
        Me.gxLocs = New Janus.Windows.GridEX.GridEX()
        Me.gxTechs = New Janus.Windows.GridEX.GridEX()
        Me.lblSortPriorty = New System.Windows.Forms.Label()
        Me.pChat = New System.Windows.Forms.Panel()
        Me.pFilter_locs = New System.Windows.Forms.Panel()
        Me.pFloater_Tech_Assigned = New System.Windows.Forms.Panel()
        Me.pMore = New System.Windows.Forms.Panel()
        Me.pSorting = New System.Windows.Forms.Panel()
        Me.pTechs = New System.Windows.Forms.Panel()
        Me.scMain = New System.Windows.Forms.SplitContainer()
        Me.tsbLookup = New System.Windows.Forms.ToolStripButton()
        Me.txtFilter_Search = New System.Windows.Forms.ToolStripTextBox()
        Me.txtPO = New System.Windows.Forms.TextBox()
        CType(Me.scMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scMain.Panel1.SuspendLayout()
        Me.scMain.Panel2.SuspendLayout()
        Me.scMain.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.buttTitle, Me.ToolStripSeparator1, Me.buttNewCall, Me.buttCallSearch, Me.buttDigital, Me.ToolStripButton1, Me.ToolStripSeparator2, Me.ToolStripLabel1, Me.txtFilter_Search, Me.tsbLookup, Me.ToolStripSeparator3, Me.ToolStripDropDownButton1, Me.ToolStripSeparator4, Me.ToolStripLabel2, Me.buttDigital_Toasters, Me.ToolStripSeparator5, Me.buttPulsar_Settings, Me.buttYellowPages, Me.buttWhitePages, Me.ToolStripSeparator6, Me.buttMore})
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1280, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'buttTitle
        '
        Me.buttTitle.Name = "buttTitle"
        Me.buttTitle.Text = "Pulsar"
        Me.buttTitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'buttNewCall
        '
        Me.buttNewCall.Name = "buttNewCall"
        Me.buttNewCall.Text = "New Call"
        Me.buttNewCall.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'buttCallSearch
        '
        Me.buttCallSearch.Name = "buttCallSearch"
        Me.buttCallSearch.Text = "Call Search"
        Me.buttCallSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'buttDigital
        '
        Me.buttDigital.Name = "buttDigital"
        Me.buttDigital.Text = "Digital"
        Me.buttDigital.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "Keyword Search"
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "Search:"
        '
        'txtFilter_Search
        '
        Me.txtFilter_Search.Name = "txtFilter_Search"
        Me.txtFilter_Search.Size = New System.Drawing.Size(160, 25)
        '
        'tsbLookup
        '
        Me.tsbLookup.Name = "tsbLookup"
        Me.tsbLookup.Text = "Lookup"
        Me.tsbLookup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbLookup.Enabled = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Text = "View"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Text = "Digital Toasters:"
        '
        'buttDigital_Toasters
        '
        Me.buttDigital_Toasters.Name = "buttDigital_Toasters"
        Me.buttDigital_Toasters.Text = "Disabled"
        Me.buttDigital_Toasters.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'buttPulsar_Settings
        '
        Me.buttPulsar_Settings.Name = "buttPulsar_Settings"
        Me.buttPulsar_Settings.Text = "Settings"
        Me.buttPulsar_Settings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'buttYellowPages
        '
        Me.buttYellowPages.Name = "buttYellowPages"
        Me.buttYellowPages.Text = "Yellow Pages"
        Me.buttYellowPages.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'buttWhitePages
        '
        Me.buttWhitePages.Name = "buttWhitePages"
        Me.buttWhitePages.Text = "White Pages"
        Me.buttWhitePages.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'buttMore
        '
        Me.buttMore.Name = "buttMore"
        Me.buttMore.Text = "More"
        Me.buttMore.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CallListToolStripMenuItem, Me.ScheduleListToolStripMenuItem, Me.SchedulePopoutToolStripMenuItem, Me.LocationFilterPanelToolStripMenuItem, Me.TechLocksmithPanelToolStripMenuItem, Me.ChatPanelToolStripMenuItem, Me.ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem, Me.GroupCallsByLocationToolStripMenuItem, Me.buttGrouped, Me.CallBoardSortingToolStripMenuItem, Me.CallBoardColumnsToolStripMenuItem, Me.NavigatorWindowToolStripMenuItem, Me.AdminOptionsToolStripMenuItem})
        Me.CallBoardColumnsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DispatchLengthToolStripMenuItem, Me.ScheduledDateToolStripMenuItem, Me.AssignedTechsToolStripMenuItem, Me.FlgsToolStripMenuItem, Me.StageToolStripMenuItem, Me.StageShortenToolStripMenuItem, Me.LastMessagesToolStripMenuItem, Me.AutoSizeColumnsOnTheMainDashToolStripMenuItem})
        '
        'CallListToolStripMenuItem
        '
        Me.CallListToolStripMenuItem.Name = "CallListToolStripMenuItem"
        Me.CallListToolStripMenuItem.Text = "Call List"
        Me.CallListToolStripMenuItem.Checked = True
        '
        'ScheduleListToolStripMenuItem
        '
        Me.ScheduleListToolStripMenuItem.Name = "ScheduleListToolStripMenuItem"
        Me.ScheduleListToolStripMenuItem.Text = "Schedule List"
        '
        'SchedulePopoutToolStripMenuItem
        '
        Me.SchedulePopoutToolStripMenuItem.Name = "SchedulePopoutToolStripMenuItem"
        Me.SchedulePopoutToolStripMenuItem.Text = "Schedule Popout"
        '
        'LocationFilterPanelToolStripMenuItem
        '
        Me.LocationFilterPanelToolStripMenuItem.Name = "LocationFilterPanelToolStripMenuItem"
        Me.LocationFilterPanelToolStripMenuItem.Text = "Location Filter Panel"
        '
        'TechLocksmithPanelToolStripMenuItem
        '
        Me.TechLocksmithPanelToolStripMenuItem.Name = "TechLocksmithPanelToolStripMenuItem"
        Me.TechLocksmithPanelToolStripMenuItem.Text = "Tech / Locksmith Panel"
        '
        'ChatPanelToolStripMenuItem
        '
        Me.ChatPanelToolStripMenuItem.Name = "ChatPanelToolStripMenuItem"
        Me.ChatPanelToolStripMenuItem.Text = "Chat Panel"
        '
        'ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem
        '
        Me.ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem.Name = "ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem"
        Me.ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem.Text = "Show City Names Instead Of Location Titles"
        '
        'GroupCallsByLocationToolStripMenuItem
        '
        Me.GroupCallsByLocationToolStripMenuItem.Name = "GroupCallsByLocationToolStripMenuItem"
        Me.GroupCallsByLocationToolStripMenuItem.Text = "Group Calls By Location"
        '
        'buttGrouped
        '
        Me.buttGrouped.Name = "buttGrouped"
        Me.buttGrouped.Text = "Grouped"
        '
        'CallBoardSortingToolStripMenuItem
        '
        Me.CallBoardSortingToolStripMenuItem.Name = "CallBoardSortingToolStripMenuItem"
        Me.CallBoardSortingToolStripMenuItem.Text = "Call Board Sorting"
        '
        'CallBoardColumnsToolStripMenuItem
        '
        Me.CallBoardColumnsToolStripMenuItem.Name = "CallBoardColumnsToolStripMenuItem"
        Me.CallBoardColumnsToolStripMenuItem.Text = "Call Board Columns"
        '
        'NavigatorWindowToolStripMenuItem
        '
        Me.NavigatorWindowToolStripMenuItem.Name = "NavigatorWindowToolStripMenuItem"
        Me.NavigatorWindowToolStripMenuItem.Text = "Navigator Window"
        '
        'AdminOptionsToolStripMenuItem
        '
        Me.AdminOptionsToolStripMenuItem.Name = "AdminOptionsToolStripMenuItem"
        Me.AdminOptionsToolStripMenuItem.Text = "Admin Options"
        '
        'DispatchLengthToolStripMenuItem
        '
        Me.DispatchLengthToolStripMenuItem.Name = "DispatchLengthToolStripMenuItem"
        Me.DispatchLengthToolStripMenuItem.Text = "Dispatch Length"
        '
        'ScheduledDateToolStripMenuItem
        '
        Me.ScheduledDateToolStripMenuItem.Name = "ScheduledDateToolStripMenuItem"
        Me.ScheduledDateToolStripMenuItem.Text = "Scheduled Date"
        '
        'AssignedTechsToolStripMenuItem
        '
        Me.AssignedTechsToolStripMenuItem.Name = "AssignedTechsToolStripMenuItem"
        Me.AssignedTechsToolStripMenuItem.Text = "Assigned Techs"
        '
        'FlgsToolStripMenuItem
        '
        Me.FlgsToolStripMenuItem.Name = "FlgsToolStripMenuItem"
        Me.FlgsToolStripMenuItem.Text = "Flags"
        '
        'StageToolStripMenuItem
        '
        Me.StageToolStripMenuItem.Name = "StageToolStripMenuItem"
        Me.StageToolStripMenuItem.Text = "Stage"
        '
        'StageShortenToolStripMenuItem
        '
        Me.StageShortenToolStripMenuItem.Name = "StageShortenToolStripMenuItem"
        Me.StageShortenToolStripMenuItem.Text = "Stage (Shorten)"
        '
        'LastMessagesToolStripMenuItem
        '
        Me.LastMessagesToolStripMenuItem.Name = "LastMessagesToolStripMenuItem"
        Me.LastMessagesToolStripMenuItem.Text = "Last Messages"
        '
        'AutoSizeColumnsOnTheMainDashToolStripMenuItem
        '
        Me.AutoSizeColumnsOnTheMainDashToolStripMenuItem.Name = "AutoSizeColumnsOnTheMainDashToolStripMenuItem"
        Me.AutoSizeColumnsOnTheMainDashToolStripMenuItem.Text = "Auto Size Columns On The Main Dash"
        '
        'cbCalls_CDU
        '
        Me.cbCalls_CDU.Name = "cbCalls_CDU"
        Me.cbCalls_CDU.Text = "Roadside"
        Me.cbCalls_CDU.Location = New System.Drawing.Point(4, 6)
        Me.cbCalls_CDU.Size = New System.Drawing.Size(90, 24)
        Me.cbCalls_CDU.Checked = True
        '
        'cbCalls_LS
        '
        Me.cbCalls_LS.Name = "cbCalls_LS"
        Me.cbCalls_LS.Text = "Locksmith"
        Me.cbCalls_LS.Location = New System.Drawing.Point(98, 6)
        Me.cbCalls_LS.Size = New System.Drawing.Size(95, 24)
        Me.cbCalls_LS.Checked = True
        '
        'cbShopper_Filter
        '
        Me.cbShopper_Filter.Name = "cbShopper_Filter"
        Me.cbShopper_Filter.Text = "Shopper"
        Me.cbShopper_Filter.Location = New System.Drawing.Point(197, 6)
        Me.cbShopper_Filter.Size = New System.Drawing.Size(85, 24)
        Me.cbShopper_Filter.Checked = False
        '
        'cbCall_Required
        '
        Me.cbCall_Required.Name = "cbCall_Required"
        Me.cbCall_Required.Text = "Call Req"
        Me.cbCall_Required.Location = New System.Drawing.Point(286, 6)
        Me.cbCall_Required.Size = New System.Drawing.Size(85, 24)
        Me.cbCall_Required.Checked = False
        '
        'cbCalls_Sch
        '
        Me.cbCalls_Sch.Name = "cbCalls_Sch"
        Me.cbCalls_Sch.Text = "Scheduled"
        Me.cbCalls_Sch.Location = New System.Drawing.Point(375, 6)
        Me.cbCalls_Sch.Size = New System.Drawing.Size(95, 24)
        Me.cbCalls_Sch.Checked = False
        '
        'cbCalls_All
        '
        Me.cbCalls_All.Name = "cbCalls_All"
        Me.cbCalls_All.Text = "All"
        Me.cbCalls_All.Location = New System.Drawing.Point(474, 6)
        Me.cbCalls_All.Size = New System.Drawing.Size(50, 24)
        Me.cbCalls_All.Checked = False
        '
        'cbRCOnly
        '
        Me.cbRCOnly.Name = "cbRCOnly"
        Me.cbRCOnly.Text = "RC Only"
        Me.cbRCOnly.Location = New System.Drawing.Point(528, 6)
        Me.cbRCOnly.Size = New System.Drawing.Size(80, 24)
        Me.cbRCOnly.Checked = False
        '
        'cbMyCalls
        '
        Me.cbMyCalls.Name = "cbMyCalls"
        Me.cbMyCalls.Text = "My Calls"
        Me.cbMyCalls.Location = New System.Drawing.Point(612, 6)
        Me.cbMyCalls.Size = New System.Drawing.Size(85, 24)
        Me.cbMyCalls.Checked = False
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "PO:"
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(701, 10)
        '
        'txtPO
        '
        Me.txtPO.Name = "txtPO"
        Me.txtPO.Location = New System.Drawing.Point(731, 7)
        Me.txtPO.Size = New System.Drawing.Size(90, 20)
        '
        'cbLocation_Filter
        '
        Me.cbLocation_Filter.Name = "cbLocation_Filter"
        Me.cbLocation_Filter.Text = "Location Filter"
        Me.cbLocation_Filter.Location = New System.Drawing.Point(827, 6)
        Me.cbLocation_Filter.Size = New System.Drawing.Size(110, 24)
        '
        'cbSorting
        '
        Me.cbSorting.Name = "cbSorting"
        Me.cbSorting.Text = "Sorting"
        Me.cbSorting.Location = New System.Drawing.Point(941, 6)
        Me.cbSorting.Size = New System.Drawing.Size(75, 24)
        '
        'buttAlarms
        '
        Me.buttAlarms.Name = "buttAlarms"
        Me.buttAlarms.Text = "Alarms"
        Me.buttAlarms.Location = New System.Drawing.Point(1020, 4)
        Me.buttAlarms.Size = New System.Drawing.Size(70, 26)
        '
        'buttAlert_Snooze
        '
        Me.buttAlert_Snooze.Name = "buttAlert_Snooze"
        Me.buttAlert_Snooze.Text = ""
        Me.buttAlert_Snooze.Location = New System.Drawing.Point(1094, 4)
        Me.buttAlert_Snooze.Size = New System.Drawing.Size(300, 26)
        Me.buttAlert_Snooze.Visible = False
        Me.buttAlert_Snooze.BackColor = System.Drawing.Color.LightCoral
        Me.Panel1.Controls.Add(Me.cbCalls_CDU)
        Me.Panel1.Controls.Add(Me.cbCalls_LS)
        Me.Panel1.Controls.Add(Me.cbShopper_Filter)
        Me.Panel1.Controls.Add(Me.cbCall_Required)
        Me.Panel1.Controls.Add(Me.cbCalls_Sch)
        Me.Panel1.Controls.Add(Me.cbCalls_All)
        Me.Panel1.Controls.Add(Me.cbRCOnly)
        Me.Panel1.Controls.Add(Me.cbMyCalls)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtPO)
        Me.Panel1.Controls.Add(Me.cbLocation_Filter)
        Me.Panel1.Controls.Add(Me.cbSorting)
        Me.Panel1.Controls.Add(Me.buttAlarms)
        Me.Panel1.Controls.Add(Me.buttAlert_Snooze)
        '
        'Panel1
        '
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Size = New System.Drawing.Size(1280, 34)
        '
        'buttSettings__More
        '
        Me.buttSettings__More.Name = "buttSettings__More"
        Me.buttSettings__More.Text = "Settings"
        Me.buttSettings__More.Location = New System.Drawing.Point(4, 4)
        Me.buttSettings__More.Size = New System.Drawing.Size(118, 30)
        Me.Panel2.Controls.Add(Me.buttSettings__More)
        '
        'buttReporting__More
        '
        Me.buttReporting__More.Name = "buttReporting__More"
        Me.buttReporting__More.Text = "Reporting"
        Me.buttReporting__More.Location = New System.Drawing.Point(4, 38)
        Me.buttReporting__More.Size = New System.Drawing.Size(118, 30)
        Me.Panel2.Controls.Add(Me.buttReporting__More)
        '
        'UiButton7
        '
        Me.UiButton7.Name = "UiButton7"
        Me.UiButton7.Text = "Memos"
        Me.UiButton7.Location = New System.Drawing.Point(4, 72)
        Me.UiButton7.Size = New System.Drawing.Size(118, 30)
        Me.Panel2.Controls.Add(Me.UiButton7)
        '
        'UiButton10
        '
        Me.UiButton10.Name = "UiButton10"
        Me.UiButton10.Text = "Payroll"
        Me.UiButton10.Location = New System.Drawing.Point(4, 106)
        Me.UiButton10.Size = New System.Drawing.Size(118, 30)
        Me.Panel2.Controls.Add(Me.UiButton10)
        '
        'UiButton19
        '
        Me.UiButton19.Name = "UiButton19"
        Me.UiButton19.Text = "Schedules"
        Me.UiButton19.Location = New System.Drawing.Point(4, 140)
        Me.UiButton19.Size = New System.Drawing.Size(118, 30)
        Me.Panel2.Controls.Add(Me.UiButton19)
        '
        'UiButton20
        '
        Me.UiButton20.Name = "UiButton20"
        Me.UiButton20.Text = "LS Pricing"
        Me.UiButton20.Location = New System.Drawing.Point(4, 174)
        Me.UiButton20.Size = New System.Drawing.Size(118, 30)
        Me.Panel2.Controls.Add(Me.UiButton20)
        '
        'UiButton23
        '
        Me.UiButton23.Name = "UiButton23"
        Me.UiButton23.Text = "Call Map"
        Me.UiButton23.Location = New System.Drawing.Point(4, 208)
        Me.UiButton23.Size = New System.Drawing.Size(118, 30)
        Me.Panel2.Controls.Add(Me.UiButton23)
        ' The other side-bar buttons kept no text and nothing in the code says what they opened.
        '
        'UiButton1
        '
        Me.UiButton1.Name = "UiButton1"
        Me.UiButton1.Location = New System.Drawing.Point(4, 242)
        Me.UiButton1.Size = New System.Drawing.Size(118, 30)
        Me.UiButton1.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton1)
        '
        'UiButton2
        '
        Me.UiButton2.Name = "UiButton2"
        Me.UiButton2.Location = New System.Drawing.Point(4, 242)
        Me.UiButton2.Size = New System.Drawing.Size(118, 30)
        Me.UiButton2.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton2)
        '
        'UiButton3
        '
        Me.UiButton3.Name = "UiButton3"
        Me.UiButton3.Location = New System.Drawing.Point(4, 242)
        Me.UiButton3.Size = New System.Drawing.Size(118, 30)
        Me.UiButton3.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton3)
        '
        'UiButton4
        '
        Me.UiButton4.Name = "UiButton4"
        Me.UiButton4.Location = New System.Drawing.Point(4, 242)
        Me.UiButton4.Size = New System.Drawing.Size(118, 30)
        Me.UiButton4.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton4)
        '
        'UiButton5
        '
        Me.UiButton5.Name = "UiButton5"
        Me.UiButton5.Location = New System.Drawing.Point(4, 242)
        Me.UiButton5.Size = New System.Drawing.Size(118, 30)
        Me.UiButton5.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton5)
        '
        'UiButton6
        '
        Me.UiButton6.Name = "UiButton6"
        Me.UiButton6.Location = New System.Drawing.Point(4, 242)
        Me.UiButton6.Size = New System.Drawing.Size(118, 30)
        Me.UiButton6.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton6)
        '
        'UiButton8
        '
        Me.UiButton8.Name = "UiButton8"
        Me.UiButton8.Location = New System.Drawing.Point(4, 242)
        Me.UiButton8.Size = New System.Drawing.Size(118, 30)
        Me.UiButton8.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton8)
        '
        'UiButton9
        '
        Me.UiButton9.Name = "UiButton9"
        Me.UiButton9.Location = New System.Drawing.Point(4, 242)
        Me.UiButton9.Size = New System.Drawing.Size(118, 30)
        Me.UiButton9.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton9)
        '
        'UiButton12
        '
        Me.UiButton12.Name = "UiButton12"
        Me.UiButton12.Location = New System.Drawing.Point(4, 242)
        Me.UiButton12.Size = New System.Drawing.Size(118, 30)
        Me.UiButton12.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton12)
        '
        'UiButton13
        '
        Me.UiButton13.Name = "UiButton13"
        Me.UiButton13.Location = New System.Drawing.Point(4, 242)
        Me.UiButton13.Size = New System.Drawing.Size(118, 30)
        Me.UiButton13.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton13)
        '
        'UiButton14
        '
        Me.UiButton14.Name = "UiButton14"
        Me.UiButton14.Location = New System.Drawing.Point(4, 242)
        Me.UiButton14.Size = New System.Drawing.Size(118, 30)
        Me.UiButton14.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton14)
        '
        'UiButton15
        '
        Me.UiButton15.Name = "UiButton15"
        Me.UiButton15.Location = New System.Drawing.Point(4, 242)
        Me.UiButton15.Size = New System.Drawing.Size(118, 30)
        Me.UiButton15.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton15)
        '
        'UiButton16
        '
        Me.UiButton16.Name = "UiButton16"
        Me.UiButton16.Location = New System.Drawing.Point(4, 242)
        Me.UiButton16.Size = New System.Drawing.Size(118, 30)
        Me.UiButton16.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton16)
        '
        'UiButton17
        '
        Me.UiButton17.Name = "UiButton17"
        Me.UiButton17.Location = New System.Drawing.Point(4, 242)
        Me.UiButton17.Size = New System.Drawing.Size(118, 30)
        Me.UiButton17.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton17)
        '
        'UiButton18
        '
        Me.UiButton18.Name = "UiButton18"
        Me.UiButton18.Location = New System.Drawing.Point(4, 242)
        Me.UiButton18.Size = New System.Drawing.Size(118, 30)
        Me.UiButton18.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton18)
        '
        'UiButton21
        '
        Me.UiButton21.Name = "UiButton21"
        Me.UiButton21.Location = New System.Drawing.Point(4, 242)
        Me.UiButton21.Size = New System.Drawing.Size(118, 30)
        Me.UiButton21.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton21)
        '
        'UiButton22
        '
        Me.UiButton22.Name = "UiButton22"
        Me.UiButton22.Location = New System.Drawing.Point(4, 242)
        Me.UiButton22.Size = New System.Drawing.Size(118, 30)
        Me.UiButton22.Visible = False
        Me.Panel2.Controls.Add(Me.UiButton22)
        '
        'Panel2
        '
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 59)
        Me.Panel2.Size = New System.Drawing.Size(126, 660)
        '
        'buttMemos
        '
        Me.buttMemos.Name = "buttMemos"
        Me.buttMemos.Text = "Memos"
        Me.buttMemos.Location = New System.Drawing.Point(4, 4)
        Me.buttMemos.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttMemos)
        '
        'buttCallMap
        '
        Me.buttCallMap.Name = "buttCallMap"
        Me.buttCallMap.Text = "Call Map"
        Me.buttCallMap.Location = New System.Drawing.Point(4, 30)
        Me.buttCallMap.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttCallMap)
        '
        'buttScheduleManager
        '
        Me.buttScheduleManager.Name = "buttScheduleManager"
        Me.buttScheduleManager.Text = "Schedule Manager"
        Me.buttScheduleManager.Location = New System.Drawing.Point(4, 56)
        Me.buttScheduleManager.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttScheduleManager)
        '
        'buttOpen_LS_Pricing_Profile
        '
        Me.buttOpen_LS_Pricing_Profile.Name = "buttOpen_LS_Pricing_Profile"
        Me.buttOpen_LS_Pricing_Profile.Text = "LS Pricing Profile"
        Me.buttOpen_LS_Pricing_Profile.Location = New System.Drawing.Point(4, 82)
        Me.buttOpen_LS_Pricing_Profile.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttOpen_LS_Pricing_Profile)
        '
        'buttAcc_Payroll_Pro
        '
        Me.buttAcc_Payroll_Pro.Name = "buttAcc_Payroll_Pro"
        Me.buttAcc_Payroll_Pro.Text = "Accounting / Payroll"
        Me.buttAcc_Payroll_Pro.Location = New System.Drawing.Point(4, 108)
        Me.buttAcc_Payroll_Pro.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttAcc_Payroll_Pro)
        '
        'buttAcc_Payroll_v7
        '
        Me.buttAcc_Payroll_v7.Name = "buttAcc_Payroll_v7"
        Me.buttAcc_Payroll_v7.Text = "Accounting v7"
        Me.buttAcc_Payroll_v7.Location = New System.Drawing.Point(4, 134)
        Me.buttAcc_Payroll_v7.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttAcc_Payroll_v7)
        '
        'buttPersonnel
        '
        Me.buttPersonnel.Name = "buttPersonnel"
        Me.buttPersonnel.Text = "Personnel"
        Me.buttPersonnel.Location = New System.Drawing.Point(4, 160)
        Me.buttPersonnel.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttPersonnel)
        '
        'buttLocation
        '
        Me.buttLocation.Name = "buttLocation"
        Me.buttLocation.Text = "Locations"
        Me.buttLocation.Location = New System.Drawing.Point(4, 186)
        Me.buttLocation.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttLocation)
        '
        'buttAccounts
        '
        Me.buttAccounts.Name = "buttAccounts"
        Me.buttAccounts.Text = "Accounts"
        Me.buttAccounts.Location = New System.Drawing.Point(4, 212)
        Me.buttAccounts.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttAccounts)
        '
        'buttMasterAccount
        '
        Me.buttMasterAccount.Name = "buttMasterAccount"
        Me.buttMasterAccount.Text = "Master Account"
        Me.buttMasterAccount.Location = New System.Drawing.Point(4, 238)
        Me.buttMasterAccount.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttMasterAccount)
        '
        'buttSVP
        '
        Me.buttSVP.Name = "buttSVP"
        Me.buttSVP.Text = "SVP"
        Me.buttSVP.Location = New System.Drawing.Point(4, 264)
        Me.buttSVP.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttSVP)
        '
        'buttDiscounts
        '
        Me.buttDiscounts.Name = "buttDiscounts"
        Me.buttDiscounts.Text = "Discounts"
        Me.buttDiscounts.Location = New System.Drawing.Point(4, 290)
        Me.buttDiscounts.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttDiscounts)
        '
        'buttReport
        '
        Me.buttReport.Name = "buttReport"
        Me.buttReport.Text = "Reports"
        Me.buttReport.Location = New System.Drawing.Point(4, 316)
        Me.buttReport.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttReport)
        '
        'buttBilling
        '
        Me.buttBilling.Name = "buttBilling"
        Me.buttBilling.Text = "Billing"
        Me.buttBilling.Location = New System.Drawing.Point(4, 342)
        Me.buttBilling.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttBilling)
        '
        'buttAccountsPayable
        '
        Me.buttAccountsPayable.Name = "buttAccountsPayable"
        Me.buttAccountsPayable.Text = "Accounts Payable"
        Me.buttAccountsPayable.Location = New System.Drawing.Point(4, 368)
        Me.buttAccountsPayable.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttAccountsPayable)
        '
        'buttAccountManager
        '
        Me.buttAccountManager.Name = "buttAccountManager"
        Me.buttAccountManager.Text = "Account Manager"
        Me.buttAccountManager.Location = New System.Drawing.Point(4, 394)
        Me.buttAccountManager.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttAccountManager)
        '
        'buttCallTotals
        '
        Me.buttCallTotals.Name = "buttCallTotals"
        Me.buttCallTotals.Text = "Call Totals"
        Me.buttCallTotals.Location = New System.Drawing.Point(4, 420)
        Me.buttCallTotals.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttCallTotals)
        '
        'buttDispatchRanking
        '
        Me.buttDispatchRanking.Name = "buttDispatchRanking"
        Me.buttDispatchRanking.Text = "Dispatch Ranking"
        Me.buttDispatchRanking.Location = New System.Drawing.Point(4, 446)
        Me.buttDispatchRanking.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttDispatchRanking)
        '
        'buttETAList
        '
        Me.buttETAList.Name = "buttETAList"
        Me.buttETAList.Text = "ETA List"
        Me.buttETAList.Location = New System.Drawing.Point(4, 472)
        Me.buttETAList.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttETAList)
        '
        'buttComplaints
        '
        Me.buttComplaints.Name = "buttComplaints"
        Me.buttComplaints.Text = "Complaints"
        Me.buttComplaints.Location = New System.Drawing.Point(4, 498)
        Me.buttComplaints.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttComplaints)
        '
        'buttComplaintForm
        '
        Me.buttComplaintForm.Name = "buttComplaintForm"
        Me.buttComplaintForm.Text = "Complaint Form"
        Me.buttComplaintForm.Location = New System.Drawing.Point(4, 524)
        Me.buttComplaintForm.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttComplaintForm)
        '
        'buttContactMsg
        '
        Me.buttContactMsg.Name = "buttContactMsg"
        Me.buttContactMsg.Text = "Contact Messages"
        Me.buttContactMsg.Location = New System.Drawing.Point(4, 550)
        Me.buttContactMsg.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttContactMsg)
        '
        'buttPopList
        '
        Me.buttPopList.Name = "buttPopList"
        Me.buttPopList.Text = "Contacts"
        Me.buttPopList.Location = New System.Drawing.Point(4, 576)
        Me.buttPopList.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttPopList)
        '
        'buttScheduledLocksmith
        '
        Me.buttScheduledLocksmith.Name = "buttScheduledLocksmith"
        Me.buttScheduledLocksmith.Text = "Scheduled Locksmith"
        Me.buttScheduledLocksmith.Location = New System.Drawing.Point(4, 602)
        Me.buttScheduledLocksmith.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttScheduledLocksmith)
        '
        'buttOpenings
        '
        Me.buttOpenings.Name = "buttOpenings"
        Me.buttOpenings.Text = "Opening Techniques"
        Me.buttOpenings.Location = New System.Drawing.Point(4, 628)
        Me.buttOpenings.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttOpenings)
        '
        'buttTechSheet
        '
        Me.buttTechSheet.Name = "buttTechSheet"
        Me.buttTechSheet.Text = "Tech Sheet"
        Me.buttTechSheet.Location = New System.Drawing.Point(4, 654)
        Me.buttTechSheet.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttTechSheet)
        '
        'buttFAQ
        '
        Me.buttFAQ.Name = "buttFAQ"
        Me.buttFAQ.Text = "FAQ"
        Me.buttFAQ.Location = New System.Drawing.Point(4, 680)
        Me.buttFAQ.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttFAQ)
        '
        'buttPSettings
        '
        Me.buttPSettings.Name = "buttPSettings"
        Me.buttPSettings.Text = "Pulsar Settings"
        Me.buttPSettings.Location = New System.Drawing.Point(4, 706)
        Me.buttPSettings.Size = New System.Drawing.Size(150, 24)
        Me.pMore.Controls.Add(Me.buttPSettings)
        '
        'pMore
        '
        Me.pMore.Name = "pMore"
        Me.pMore.Dock = System.Windows.Forms.DockStyle.Right
        Me.pMore.Location = New System.Drawing.Point(1110, 59)
        Me.pMore.Size = New System.Drawing.Size(170, 660)
        Me.pMore.AutoScroll = True
        Me.pMore.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Location = New System.Drawing.Point(4, 2)
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.Image = My.Resources.dollar_empty_16x
        Me.Panel5.Controls.Add(Me.PictureBox1)
        '
        'Label10
        '
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Flags"
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(28, 5)
        Me.Panel5.Controls.Add(Me.Label10)
        '
        'Panel6
        '
        Me.Panel6.Name = "Panel6"
        Me.Panel6.BackColor = Calls.Mgr.Colors.Marked_Job
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(78, 4)
        Me.Panel6.Size = New System.Drawing.Size(16, 16)
        Me.Panel5.Controls.Add(Me.Panel6)
        '
        'Label6
        '
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Marked"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(98, 5)
        Me.Panel5.Controls.Add(Me.Label6)
        '
        'Panel7
        '
        Me.Panel7.Name = "Panel7"
        Me.Panel7.BackColor = Calls.Mgr.Colors.General_LS_BK
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(178, 4)
        Me.Panel7.Size = New System.Drawing.Size(16, 16)
        Me.Panel5.Controls.Add(Me.Panel7)
        '
        'Label7
        '
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Locksmith"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(198, 5)
        Me.Panel5.Controls.Add(Me.Label7)
        '
        'Panel8
        '
        Me.Panel8.Name = "Panel8"
        Me.Panel8.BackColor = Calls.Mgr.Colors.Shopper
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Location = New System.Drawing.Point(278, 4)
        Me.Panel8.Size = New System.Drawing.Size(16, 16)
        Me.Panel5.Controls.Add(Me.Panel8)
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Shopper"
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(298, 5)
        Me.Panel5.Controls.Add(Me.Label8)
        '
        'Panel9
        '
        Me.Panel9.Name = "Panel9"
        Me.Panel9.BackColor = Calls.Mgr.Colors.Scheduled
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Location = New System.Drawing.Point(378, 4)
        Me.Panel9.Size = New System.Drawing.Size(16, 16)
        Me.Panel5.Controls.Add(Me.Panel9)
        '
        'Label9
        '
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Scheduled"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(398, 5)
        Me.Panel5.Controls.Add(Me.Label9)
        '
        'Panel11
        '
        Me.Panel11.Name = "Panel11"
        Me.Panel11.BackColor = Calls.Mgr.Colors.Cancelled_Bk
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Location = New System.Drawing.Point(478, 4)
        Me.Panel11.Size = New System.Drawing.Size(16, 16)
        Me.Panel5.Controls.Add(Me.Panel11)
        '
        'Label12
        '
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Cancelled"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(498, 5)
        Me.Panel5.Controls.Add(Me.Label12)
        '
        'Panel12
        '
        Me.Panel12.Name = "Panel12"
        Me.Panel12.BackColor = Calls.Mgr.Colors.Call_Req
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Location = New System.Drawing.Point(578, 4)
        Me.Panel12.Size = New System.Drawing.Size(16, 16)
        Me.Panel5.Controls.Add(Me.Panel12)
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Call Req"
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(598, 5)
        Me.Panel5.Controls.Add(Me.Label3)
        '
        'Panel5
        '
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 736)
        Me.Panel5.Size = New System.Drawing.Size(1280, 24)
        '
        'gCalls
        '
        Me.gCalls.Name = "gCalls"
        Me.gCalls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gCalls.AllowUserToAddRows = False
        Me.gCalls.AllowUserToDeleteRows = False
        Me.gCalls.AllowUserToResizeRows = False
        Me.gCalls.AllowUserToOrderColumns = True
        Me.gCalls.ReadOnly = True
        Me.gCalls.MultiSelect = False
        Me.gCalls.RowHeadersVisible = False
        Me.gCalls.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gCalls.Location = New System.Drawing.Point(0, 0)
        Me.gCalls.Size = New System.Drawing.Size(800, 400)
        Me.gCalls.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Assigned Techs"
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Panel10.Controls.Add(Me.Label11)
        '
        'Panel10
        '
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel10.Size = New System.Drawing.Size(200, 20)
        '
        'floater_lbTechAssigned
        '
        Me.floater_lbTechAssigned.Name = "floater_lbTechAssigned"
        Me.floater_lbTechAssigned.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pFloater_Tech_Assigned.Controls.Add(Me.floater_lbTechAssigned)
        Me.pFloater_Tech_Assigned.Controls.Add(Me.Panel10)
        '
        'pFloater_Tech_Assigned
        '
        Me.pFloater_Tech_Assigned.Name = "pFloater_Tech_Assigned"
        Me.pFloater_Tech_Assigned.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pFloater_Tech_Assigned.BackColor = System.Drawing.Color.White
        Me.pFloater_Tech_Assigned.Size = New System.Drawing.Size(200, 66)
        Me.pFloater_Tech_Assigned.Visible = False
        '
        'Label13
        '
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Flags"
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Panel14.Controls.Add(Me.Label13)
        '
        'Panel14
        '
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel14.Size = New System.Drawing.Size(300, 20)
        '
        'floater_gxFlags
        '
        Me.floater_gxFlags.Name = "floater_gxFlags"
        Me.floater_gxFlags.Dock = System.Windows.Forms.DockStyle.Fill
        Me.floater_pFlags.Controls.Add(Me.floater_gxFlags)
        Me.floater_pFlags.Controls.Add(Me.Panel14)
        '
        'floater_pFlags
        '
        Me.floater_pFlags.Name = "floater_pFlags"
        Me.floater_pFlags.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.floater_pFlags.BackColor = System.Drawing.Color.White
        Me.floater_pFlags.Size = New System.Drawing.Size(300, 80)
        Me.floater_pFlags.Visible = False
        '
        'Label14
        '
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Last Messages"
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Panel15.Controls.Add(Me.Label14)
        '
        'Panel15
        '
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel15.Size = New System.Drawing.Size(560, 20)
        '
        'floater_gxLastMessages
        '
        Me.floater_gxLastMessages.Name = "floater_gxLastMessages"
        Me.floater_gxLastMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.floater_pLastMessage.Controls.Add(Me.floater_gxLastMessages)
        Me.floater_pLastMessage.Controls.Add(Me.Panel15)
        '
        'floater_pLastMessage
        '
        Me.floater_pLastMessage.Name = "floater_pLastMessage"
        Me.floater_pLastMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.floater_pLastMessage.BackColor = System.Drawing.Color.White
        Me.floater_pLastMessage.Size = New System.Drawing.Size(560, 120)
        Me.floater_pLastMessage.Visible = False
        '
        'Label15
        '
        Me.Label15.Name = "Label15"
        Me.Label15.Text = ""
        Me.Label15.Visible = False
        Me.Panel15.Controls.Add(Me.Label15)
        '
        'cbFilter_All_Locations
        '
        Me.cbFilter_All_Locations.Name = "cbFilter_All_Locations"
        Me.cbFilter_All_Locations.Text = "All Locations"
        Me.cbFilter_All_Locations.Location = New System.Drawing.Point(4, 4)
        Me.cbFilter_All_Locations.Size = New System.Drawing.Size(110, 24)
        Me.cbFilter_All_Locations.Checked = True
        '
        'buttLocFilter
        '
        Me.buttLocFilter.Name = "buttLocFilter"
        Me.buttLocFilter.Text = "Select..."
        Me.buttLocFilter.Location = New System.Drawing.Point(120, 3)
        Me.buttLocFilter.Size = New System.Drawing.Size(80, 26)
        Me.Panel3.Controls.Add(Me.cbFilter_All_Locations)
        Me.Panel3.Controls.Add(Me.buttLocFilter)
        '
        'Panel3
        '
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Size = New System.Drawing.Size(240, 32)
        '
        'gxLocs
        '
        Me.gxLocs.Name = "gxLocs"
        Me.gxLocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pFilter_locs.Controls.Add(Me.gxLocs)
        Me.pFilter_locs.Controls.Add(Me.Panel3)
        '
        'pFilter_locs
        '
        Me.pFilter_locs.Name = "pFilter_locs"
        Me.pFilter_locs.Dock = System.Windows.Forms.DockStyle.Left
        Me.pFilter_locs.Size = New System.Drawing.Size(240, 400)
        Me.pFilter_locs.Visible = False
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Sort calls by"
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 6)
        Me.pSorting.Controls.Add(Me.Label4)
        '
        'cmbSortP1
        '
        Me.cmbSortP1.Name = "cmbSortP1"
        Me.cmbSortP1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSortP1.Location = New System.Drawing.Point(6, 45)
        Me.cmbSortP1.Size = New System.Drawing.Size(180, 21)
        Me.cmbSortP1.Visible = True
        Me.pSorting.Controls.Add(Me.cmbSortP1)
        '
        'cmbSortP2
        '
        Me.cmbSortP2.Name = "cmbSortP2"
        Me.cmbSortP2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSortP2.Location = New System.Drawing.Point(6, 72)
        Me.cmbSortP2.Size = New System.Drawing.Size(180, 21)
        Me.cmbSortP2.Visible = False
        Me.pSorting.Controls.Add(Me.cmbSortP2)
        '
        'cmbSortP3
        '
        Me.cmbSortP3.Name = "cmbSortP3"
        Me.cmbSortP3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSortP3.Location = New System.Drawing.Point(6, 99)
        Me.cmbSortP3.Size = New System.Drawing.Size(180, 21)
        Me.cmbSortP3.Visible = False
        Me.pSorting.Controls.Add(Me.cmbSortP3)
        '
        'cmbSortP4
        '
        Me.cmbSortP4.Name = "cmbSortP4"
        Me.cmbSortP4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSortP4.Location = New System.Drawing.Point(6, 126)
        Me.cmbSortP4.Size = New System.Drawing.Size(180, 21)
        Me.cmbSortP4.Visible = False
        Me.pSorting.Controls.Add(Me.cmbSortP4)
        '
        'cmbSortP5
        '
        Me.cmbSortP5.Name = "cmbSortP5"
        Me.cmbSortP5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSortP5.Location = New System.Drawing.Point(6, 153)
        Me.cmbSortP5.Size = New System.Drawing.Size(180, 21)
        Me.cmbSortP5.Visible = False
        Me.pSorting.Controls.Add(Me.cmbSortP5)
        '
        'cmbSortP6
        '
        Me.cmbSortP6.Name = "cmbSortP6"
        Me.cmbSortP6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSortP6.Location = New System.Drawing.Point(6, 180)
        Me.cmbSortP6.Size = New System.Drawing.Size(180, 21)
        Me.cmbSortP6.Visible = False
        Me.pSorting.Controls.Add(Me.cmbSortP6)
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Priority"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 26)
        '
        'lblSortPriorty
        '
        Me.lblSortPriorty.Name = "lblSortPriorty"
        Me.lblSortPriorty.Text = "(next priority)"
        Me.lblSortPriorty.AutoSize = True
        Me.lblSortPriorty.Location = New System.Drawing.Point(6, 72)
        Me.lblSortPriorty.ForeColor = System.Drawing.Color.DimGray
        Me.pSorting.Controls.Add(Me.Label5)
        Me.pSorting.Controls.Add(Me.lblSortPriorty)
        '
        'pSorting
        '
        Me.pSorting.Name = "pSorting"
        Me.pSorting.Dock = System.Windows.Forms.DockStyle.Left
        Me.pSorting.Size = New System.Drawing.Size(195, 400)
        Me.pSorting.Visible = False
        '
        'cmbTech_Location
        '
        Me.cmbTech_Location.Name = "cmbTech_Location"
        Me.cmbTech_Location.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbTech_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Panel4.Controls.Add(Me.cmbTech_Location)
        '
        'Panel4
        '
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Size = New System.Drawing.Size(220, 24)
        '
        'gxTechs
        '
        Me.gxTechs.Name = "gxTechs"
        Me.gxTechs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pTechs.Controls.Add(Me.gxTechs)
        Me.pTechs.Controls.Add(Me.Panel4)
        '
        'pTechs
        '
        Me.pTechs.Name = "pTechs"
        Me.pTechs.Dock = System.Windows.Forms.DockStyle.Right
        Me.pTechs.Size = New System.Drawing.Size(220, 400)
        Me.pTechs.Visible = False
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Chat"
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Size = New System.Drawing.Size(200, 18)
        '
        'buttChat_New
        '
        Me.buttChat_New.Name = "buttChat_New"
        Me.buttChat_New.Text = "New Chat"
        Me.buttChat_New.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttChat_New.Size = New System.Drawing.Size(200, 26)
        '
        'gxChat
        '
        Me.gxChat.Name = "gxChat"
        Me.gxChat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pChat.Controls.Add(Me.gxChat)
        Me.pChat.Controls.Add(Me.buttChat_New)
        Me.pChat.Controls.Add(Me.Label2)
        '
        'pChat
        '
        Me.pChat.Name = "pChat"
        Me.pChat.Dock = System.Windows.Forms.DockStyle.Right
        Me.pChat.Size = New System.Drawing.Size(200, 400)
        Me.pChat.Visible = False
        Me.scMain.Panel1.Controls.Add(Me.pFloater_Tech_Assigned)
        Me.scMain.Panel1.Controls.Add(Me.floater_pFlags)
        Me.scMain.Panel1.Controls.Add(Me.floater_pLastMessage)
        Me.scMain.Panel1.Controls.Add(Me.gCalls)
        Me.scMain.Panel1.Controls.Add(Me.pTechs)
        Me.scMain.Panel1.Controls.Add(Me.pChat)
        Me.scMain.Panel1.Controls.Add(Me.pSorting)
        Me.scMain.Panel1.Controls.Add(Me.pFilter_locs)
        '
        'scMain
        '
        Me.scMain.Name = "scMain"
        Me.scMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.scMain.Location = New System.Drawing.Point(126, 59)
        Me.scMain.Size = New System.Drawing.Size(984, 677)
        Me.scMain.SplitterDistance = 480
        Me.scMain.Panel2Collapsed = True
        '
        'frm_CallList_v6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1280, 760)
        Me.Controls.Add(Me.scMain)
        Me.Controls.Add(Me.pMore)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frm_CallList_v6"
        Me.Text = "Pulsar"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.scMain.Panel1.ResumeLayout(False)
        Me.scMain.Panel2.ResumeLayout(False)
        CType(Me.scMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scMain.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
