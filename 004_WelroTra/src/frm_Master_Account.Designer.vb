Partial Class frm_Master_Account
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbMA As System.Windows.Forms.ComboBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents gxLocs As Janus.Windows.GridEX.GridEX
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpPricing As System.Windows.Forms.TabPage
    Friend WithEvents tpVehicles As System.Windows.Forms.TabPage
    Friend WithEvents tpDetails As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblLocations As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ModifyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tpPer As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tpLogs As System.Windows.Forms.TabPage
    Friend WithEvents buttLoc_Filter As System.Windows.Forms.Button
    Friend WithEvents tpAccountingPayroll As TabPage
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents gxLocGroups As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttLoc_Groups__NewGroup As Button
    Friend WithEvents buttLoc_Groups__RenameGroup As Button
    Friend WithEvents buttLoc_Groups__Delete As Button
    Friend WithEvents buttLoc_Groups__Change_Locations As Button
    Friend WithEvents tpRoyalties As TabPage
    Friend WithEvents LocationsWithNoMAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tpLORRILIAPricingProfile As TabPage
    Friend WithEvents buttOTW__Reset As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents llOT_Web_Access As LinkLabel
    Friend WithEvents Label5 As Label
    Friend WithEvents MoveMAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents lblMA_ID As Label
    Friend WithEvents txtMA_ID As TextBox
    Friend WithEvents AdminModeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TargetMAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tpDigitalInvoicing As TabPage
    Friend WithEvents tcDigialInvoicing As TabControl
    Friend WithEvents tpEI_Books As TabPage
    Friend WithEvents tpDI_Agreements As TabPage
    Friend WithEvents tpInvoiceHeaders As TabPage
    Friend WithEvents UpdatePersonnelMAsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tpCustomerPage As TabPage
    Friend WithEvents tpScheduler As TabPage
    Friend WithEvents tcSchdeduling As TabControl
    Friend WithEvents tpScheduleSettings As TabPage
    Friend WithEvents tpShiftManager As TabPage
    Friend WithEvents Label6 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents rbSchedule_SetSchedule As RadioButton

    'The designer's InitializeComponent of this form was lost; this one builds the controls declared
    'above, with the tabs and pages the code names.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ModifyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Modify")
        Me.CreateNewToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem("Create New")
        Me.RenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Rename")
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem("Edit")
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Delete")
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CreateNewLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Create New Location")
        Me.MoveMAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Move MA")
        Me.UpdatePersonnelMAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Update Personnel MAs")
        Me.LocationsWithNoMAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Locations with no MA")
        Me.AdminModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Admin Mode")
        Me.TargetMAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Target MA")
        Me.PokeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem("Poke")
        Me.ModifyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateNewToolStripMenuItem1, Me.RenameToolStripMenuItem, Me.EditToolStripMenuItem1, Me.DeleteToolStripMenuItem, Me.ToolStripMenuItem1, Me.CreateNewLocationToolStripMenuItem, Me.MoveMAToolStripMenuItem, Me.UpdatePersonnelMAsToolStripMenuItem, Me.LocationsWithNoMAToolStripMenuItem})
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModifyToolStripMenuItem, Me.AdminModeToolStripMenuItem, Me.TargetMAToolStripMenuItem, Me.PokeToolStripMenuItem})
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Top

        'Top panel: the master account picker
        Me.Panel1 = New System.Windows.Forms.Panel() With {.Dock = System.Windows.Forms.DockStyle.Top, .Height = 44}
        Me.Label1 = New System.Windows.Forms.Label() With {.Text = "Master Account", .Location = New System.Drawing.Point(10, 14), .AutoSize = True}
        Me.cmbMA = New System.Windows.Forms.ComboBox() With {.Location = New System.Drawing.Point(110, 10), .Width = 360, .DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList, .Sorted = True}
        Me.buttLoc_Filter = New System.Windows.Forms.Button() With {.Text = "Find by Location", .Location = New System.Drawing.Point(480, 8), .Size = New System.Drawing.Size(130, 27)}
        Me.lblMA_ID = New System.Windows.Forms.Label() With {.Text = "MA ID", .Location = New System.Drawing.Point(630, 14), .AutoSize = True}
        Me.txtMA_ID = New System.Windows.Forms.TextBox() With {.Location = New System.Drawing.Point(680, 10), .Width = 160, .ReadOnly = True}
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.cmbMA, Me.buttLoc_Filter, Me.lblMA_ID, Me.txtMA_ID})

        Me.TabControl1 = New System.Windows.Forms.TabControl() With {.Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tpDetails = New_Page("Details", 0)
        Me.tpPricing = New_Page("Pricing", 1)
        Me.tpVehicles = New_Page("Vehicles", 2)
        Me.tpPer = New_Page("Personnel", 3)
        Me.tpLogs = New_Page("Logs", 4)
        Me.tpAccountingPayroll = New_Page("Accounting/Payroll", 5)
        Me.tpRoyalties = New_Page("Royalties", 6)
        Me.tpLORRILIAPricingProfile = New_Page("LORRILIA Pricing Profiles", 7)
        Me.tpDigitalInvoicing = New_Page("Digital Invoicing", 8)
        Me.tpCustomerPage = New_Page("Customer Page", 9)
        Me.tpScheduler = New_Page("Scheduler", 10)
        Me.tpCompanyProfile = New_Page("Company Profile", 11)
        Me.tpAssessments = New_Page("Assessments", 12)
        Me.tpSMS = New_Page("SMS", 13)
        Me.tpDiscounts = New_Page("Discounts", 14)
        Me.tpDigitalDispatching = New_Page("Digital Dispatching", 15)
        Me.tpScanPay = New_Page("ScanPay", 16)
        Me.tpSquare = New_Page("Square", 17)
        Me.TabPage1 = New_Page("Reports", 18)
        Me.tpAccess = New_Page("Access", 19)
        Me.TabControl1.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.tpDetails, Me.tpPricing, Me.tpVehicles, Me.tpPer, Me.tpLogs, Me.tpAccountingPayroll, Me.tpRoyalties, Me.tpLORRILIAPricingProfile, Me.tpDigitalInvoicing, Me.tpCustomerPage, Me.tpScheduler, Me.tpCompanyProfile, Me.tpAssessments, Me.tpSMS, Me.tpDiscounts, Me.tpDigitalDispatching, Me.tpScanPay, Me.tpSquare, Me.TabPage1, Me.tpAccess})

        'Details: locations, location groups, OT web access
        Me.Panel2 = New System.Windows.Forms.Panel() With {.Dock = System.Windows.Forms.DockStyle.Left, .Width = 520}
        Me.lblLocations = New System.Windows.Forms.Label() With {.Text = "Locations", .Dock = System.Windows.Forms.DockStyle.Top, .Height = 24}
        Me.gxLocs = New Janus.Windows.GridEX.GridEX() With {.Dock = System.Windows.Forms.DockStyle.Fill}
        Me.Panel2.Controls.Add(Me.gxLocs)
        Me.Panel2.Controls.Add(Me.lblLocations)
        Me.Panel3 = New System.Windows.Forms.Panel() With {.Dock = System.Windows.Forms.DockStyle.Fill}
        Me.Label3 = New System.Windows.Forms.Label() With {.Text = "Location Groups", .Location = New System.Drawing.Point(10, 10), .AutoSize = True}
        Me.gxLocGroups = New Janus.Windows.GridEX.GridEX() With {.Location = New System.Drawing.Point(10, 35), .Size = New System.Drawing.Size(600, 300)}
        Me.buttLoc_Groups__NewGroup = New System.Windows.Forms.Button() With {.Text = "New Group", .Location = New System.Drawing.Point(620, 35), .Size = New System.Drawing.Size(150, 32)}
        Me.buttLoc_Groups__RenameGroup = New System.Windows.Forms.Button() With {.Text = "Rename Group", .Location = New System.Drawing.Point(620, 75), .Size = New System.Drawing.Size(150, 32), .Enabled = False}
        Me.buttLoc_Groups__Delete = New System.Windows.Forms.Button() With {.Text = "Delete Group", .Location = New System.Drawing.Point(620, 115), .Size = New System.Drawing.Size(150, 32), .Enabled = False}
        Me.buttLoc_Groups__Change_Locations = New System.Windows.Forms.Button() With {.Text = "Change Locations", .Location = New System.Drawing.Point(620, 155), .Size = New System.Drawing.Size(150, 32), .Enabled = False}
        Me.Label2 = New System.Windows.Forms.Label() With {.Text = "A group's title shows in place of its locations' titles on reports.", .Location = New System.Drawing.Point(10, 345), .AutoSize = True}
        Me.Label4 = New System.Windows.Forms.Label() With {.Text = "Opening Technique's Web Access", .Location = New System.Drawing.Point(10, 400), .AutoSize = True}
        Me.Label5 = New System.Windows.Forms.Label() With {.Text = "Link:", .Location = New System.Drawing.Point(10, 430), .AutoSize = True}
        Me.llOT_Web_Access = New System.Windows.Forms.LinkLabel() With {.Location = New System.Drawing.Point(60, 430), .Size = New System.Drawing.Size(600, 20)}
        Me.buttOTW__Reset = New System.Windows.Forms.Button() With {.Text = "Reset Password", .Location = New System.Drawing.Point(10, 460), .Size = New System.Drawing.Size(150, 32)}
        Me.Panel3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label3, Me.gxLocGroups, Me.buttLoc_Groups__NewGroup, Me.buttLoc_Groups__RenameGroup, Me.buttLoc_Groups__Delete, Me.buttLoc_Groups__Change_Locations, Me.Label2, Me.Label4, Me.Label5, Me.llOT_Web_Access, Me.buttOTW__Reset})
        Me.tpDetails.Controls.Add(Me.Panel3)
        Me.tpDetails.Controls.Add(Me.Panel2)

        'Digital invoicing
        Me.tcDigialInvoicing = New System.Windows.Forms.TabControl() With {.Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tpEI_Books = New_Page("Invoice Books", 0)
        Me.tpDI_Agreements = New_Page("Agreements", 1)
        Me.tpDI_Agreementsv2 = New_Page("Agreements v2", 2)
        Me.tpInvoiceHeaders = New_Page("Invoice Headers", 3)
        Me.tcDigialInvoicing.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.tpEI_Books, Me.tpDI_Agreements, Me.tpDI_Agreementsv2, Me.tpInvoiceHeaders})
        Me.tpDigitalInvoicing.Controls.Add(Me.tcDigialInvoicing)

        'Scheduler
        Me.tcSchdeduling = New System.Windows.Forms.TabControl() With {.Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tpScheduleSettings = New_Page("Schedule Settings", 0)
        Me.tpShiftManager = New_Page("Shift Manager", 1)
        Me.tcSchdeduling.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.tpScheduleSettings, Me.tpShiftManager})
        Me.tpScheduler.Controls.Add(Me.tcSchdeduling)
        Me.Label6 = New System.Windows.Forms.Label() With {.Text = "Scheduling System", .Location = New System.Drawing.Point(20, 20), .AutoSize = True}
        Me.rbSchedule_Slots = New System.Windows.Forms.RadioButton() With {.Text = "Slots", .Location = New System.Drawing.Point(40, 45), .AutoCheck = False, .AutoSize = True}
        Me.rbSchedule_SetSchedule = New System.Windows.Forms.RadioButton() With {.Text = "Set Schedules", .Location = New System.Drawing.Point(40, 70), .AutoCheck = False, .AutoSize = True}
        Me.Label7 = New System.Windows.Forms.Label() With {.Text = "Schedule Range (days)", .Location = New System.Drawing.Point(20, 110), .AutoSize = True}
        Me.cmbSch_Range = New_Combo(107, {"1", "2", "3", "5", "7", "14", "21", "30", "60", "90"})
        Me.Label8 = New System.Windows.Forms.Label() With {.Text = "Roadside Duration", .Location = New System.Drawing.Point(20, 145), .AutoSize = True}
        Me.cmbSch_Roadside_Duration = New_Combo(142, {"15", "30", "45", "60", "90", "120", "180", "240"})
        Me.Label12 = New System.Windows.Forms.Label() With {.Text = "minutes", .Location = New System.Drawing.Point(380, 145), .AutoSize = True}
        Me.Label14 = New System.Windows.Forms.Label() With {.Text = "Locksmith Automotive Duration", .Location = New System.Drawing.Point(20, 180), .AutoSize = True}
        Me.cmbSch_LS_Auto_Duration = New_Combo(177, {"15", "30", "45", "60", "90", "120", "180", "240"})
        Me.Label13 = New System.Windows.Forms.Label() With {.Text = "minutes", .Location = New System.Drawing.Point(380, 180), .AutoSize = True}
        Me.Label15 = New System.Windows.Forms.Label() With {.Text = "Locksmith Residential Duration", .Location = New System.Drawing.Point(20, 215), .AutoSize = True}
        Me.cmbSch_LS_Res_Duration = New_Combo(212, {"15", "30", "45", "60", "90", "120", "180", "240"})
        Me.Label16 = New System.Windows.Forms.Label() With {.Text = "minutes", .Location = New System.Drawing.Point(380, 215), .AutoSize = True}
        Me.Label17 = New System.Windows.Forms.Label() With {.Text = "Locksmith Business Duration", .Location = New System.Drawing.Point(20, 250), .AutoSize = True}
        Me.cmbSch_LS_Bus_Duration = New_Combo(247, {"15", "30", "45", "60", "90", "120", "180", "240"})
        Me.Label11 = New System.Windows.Forms.Label() With {.Text = "minutes", .Location = New System.Drawing.Point(380, 250), .AutoSize = True}
        Me.Label9 = New System.Windows.Forms.Label() With {.Text = "A duration is the length of the time slot a job of that kind takes.", .Location = New System.Drawing.Point(20, 285), .AutoSize = True}
        Me.Label10 = New System.Windows.Forms.Label() With {.Text = "The range is how far ahead jobs can be scheduled.", .Location = New System.Drawing.Point(20, 305), .AutoSize = True}
        Me.cbShow_Disabled_When_Not_Schedule = New System.Windows.Forms.CheckBox() With {.Text = "Show techs as disabled when they are not on the schedule", .Location = New System.Drawing.Point(20, 340), .AutoCheck = False, .AutoSize = True}
        Me.tpScheduleSettings.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label6, Me.rbSchedule_Slots, Me.rbSchedule_SetSchedule, Me.Label7, Me.cmbSch_Range, Me.Label8, Me.cmbSch_Roadside_Duration, Me.Label12, Me.Label14, Me.cmbSch_LS_Auto_Duration, Me.Label13, Me.Label15, Me.cmbSch_LS_Res_Duration, Me.Label16, Me.Label17, Me.cmbSch_LS_Bus_Duration, Me.Label11, Me.Label9, Me.Label10, Me.cbShow_Disabled_When_Not_Schedule})

        'Company profile
        Me.Panel4 = New System.Windows.Forms.Panel() With {.Location = New System.Drawing.Point(10, 10), .Size = New System.Drawing.Size(600, 60), .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
        Me.Label18 = New System.Windows.Forms.Label() With {.Text = "Company Name", .Location = New System.Drawing.Point(10, 18), .AutoSize = True}
        Me.txtCompany_Name = New System.Windows.Forms.TextBox() With {.Location = New System.Drawing.Point(120, 15), .Width = 400}
        Me.pbItemLock = New System.Windows.Forms.PictureBox() With {.Location = New System.Drawing.Point(540, 10), .Size = New System.Drawing.Size(32, 32), .SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom}
        Me.Panel4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label18, Me.txtCompany_Name, Me.pbItemLock})
        Me.tpCompanyProfile.Controls.Add(Me.Panel4)

        'SMS
        Me.tcSMS = New System.Windows.Forms.TabControl() With {.Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tpSMSMsgs = New_Page("Messages", 0)
        Me.tpSMSSettings = New_Page("Settings", 1)
        Me.tcSMS.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.tpSMSMsgs, Me.tpSMSSettings})
        Me.tpSMS.Controls.Add(Me.tcSMS)
        Me.pSMSSettings = New System.Windows.Forms.Panel() With {.Location = New System.Drawing.Point(10, 10), .Size = New System.Drawing.Size(700, 420), .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle}
        Me.pbSMSSettings = New System.Windows.Forms.PictureBox() With {.Location = New System.Drawing.Point(655, 5), .Size = New System.Drawing.Size(32, 32), .SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom}
        Me.Label107 = New System.Windows.Forms.Label() With {.Text = "SMS Settings", .Location = New System.Drawing.Point(10, 10), .AutoSize = True}
        Me.Label24 = New System.Windows.Forms.Label() With {.Text = "Texts sent to customers by the cloud for this master account.", .Location = New System.Drawing.Point(10, 32), .AutoSize = True}
        Me.Label108 = New System.Windows.Forms.Label() With {.Text = "Click the lock to edit, and again to save.", .Location = New System.Drawing.Point(380, 10), .AutoSize = True}
        Me.gbSMSSettings = New System.Windows.Forms.GroupBox() With {.Text = "Cloud SMS", .Location = New System.Drawing.Point(10, 60), .Size = New System.Drawing.Size(670, 345)}
        Me.cbActiveSMS__Messages = New System.Windows.Forms.CheckBox() With {.Text = "Canned Messages", .Location = New System.Drawing.Point(15, 25), .AutoSize = True}
        Me.Label19 = New System.Windows.Forms.Label() With {.Text = "Dispatchers can text the customer canned messages.", .Location = New System.Drawing.Point(220, 27), .AutoSize = True}
        Me.cbActiveSMS__Surveys = New System.Windows.Forms.CheckBox() With {.Text = "Surveys", .Location = New System.Drawing.Point(15, 55), .AutoSize = True}
        Me.Label20 = New System.Windows.Forms.Label() With {.Text = "A survey is texted after the job is closed.", .Location = New System.Drawing.Point(220, 57), .AutoSize = True}
        Me.cbActiveSMS__Receipts = New System.Windows.Forms.CheckBox() With {.Text = "Receipts", .Location = New System.Drawing.Point(15, 85), .AutoSize = True}
        Me.Label21 = New System.Windows.Forms.Label() With {.Text = "A receipt is texted after the job is closed.", .Location = New System.Drawing.Point(220, 87), .AutoSize = True}
        Me.cbActiveSMS__Cancel_GOA = New System.Windows.Forms.CheckBox() With {.Text = "Cancel / GOA", .Location = New System.Drawing.Point(15, 115), .AutoSize = True}
        Me.Label25 = New System.Windows.Forms.Label() With {.Text = "A message is texted when a job is cancelled or gone on arrival.", .Location = New System.Drawing.Point(220, 117), .AutoSize = True}
        Me.cbSMSCustomer_Portal = New System.Windows.Forms.CheckBox() With {.Text = "Customer Portal", .Location = New System.Drawing.Point(15, 145), .AutoSize = True}
        Me.Label26 = New System.Windows.Forms.Label() With {.Text = "The customer gets a link to follow the job.", .Location = New System.Drawing.Point(220, 147), .AutoSize = True}
        Me.Label22 = New System.Windows.Forms.Label() With {.Text = "Send the portal link when the job is:", .Location = New System.Drawing.Point(35, 180), .AutoSize = True}
        Me.rbSMS_Portal__Enroute = New System.Windows.Forms.RadioButton() With {.Text = "En Route", .Location = New System.Drawing.Point(50, 205), .AutoSize = True}
        Me.rbSMS_Portal__Accepted = New System.Windows.Forms.RadioButton() With {.Text = "Accepted", .Location = New System.Drawing.Point(50, 230), .AutoSize = True}
        Me.rbSMS_Portal__Dispatched = New System.Windows.Forms.RadioButton() With {.Text = "Dispatched", .Location = New System.Drawing.Point(50, 255), .AutoSize = True}
        Me.Label23 = New System.Windows.Forms.Label() With {.Text = "Locations also choose survey and receipt texts on their settings.", .Location = New System.Drawing.Point(15, 300), .AutoSize = True}
        Me.gbSMSSettings.Controls.AddRange(New System.Windows.Forms.Control() {Me.cbActiveSMS__Messages, Me.Label19, Me.cbActiveSMS__Surveys, Me.Label20, Me.cbActiveSMS__Receipts, Me.Label21, Me.cbActiveSMS__Cancel_GOA, Me.Label25, Me.cbSMSCustomer_Portal, Me.Label26, Me.Label22, Me.rbSMS_Portal__Enroute, Me.rbSMS_Portal__Accepted, Me.rbSMS_Portal__Dispatched, Me.Label23})
        Me.pSMSSettings.Controls.AddRange(New System.Windows.Forms.Control() {Me.pbSMSSettings, Me.Label107, Me.Label24, Me.Label108, Me.gbSMSSettings})
        Me.tpSMSSettings.Controls.Add(Me.pSMSSettings)

        'Digital dispatching
        Me.Panel5 = New System.Windows.Forms.Panel() With {.Dock = System.Windows.Forms.DockStyle.Fill}
        Me.cbDD_SMS_Enable_LanneRo = New System.Windows.Forms.CheckBox() With {.Text = "Enable LanneRo direct dispatch texts", .Location = New System.Drawing.Point(10, 12), .AutoSize = True}
        Me.pbDD_Lock = New System.Windows.Forms.PictureBox() With {.Location = New System.Drawing.Point(538, 5), .Size = New System.Drawing.Size(32, 32), .SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom}
        Me.Label27 = New System.Windows.Forms.Label() With {.Text = "Numbers texted when a job is dispatched directly", .Location = New System.Drawing.Point(10, 48), .AutoSize = True}
        Me.buttDD_Add = New System.Windows.Forms.Button() With {.Text = "Add", .Location = New System.Drawing.Point(470, 42), .Size = New System.Drawing.Size(100, 27)}
        Me.gxDD_SMS = New Janus.Windows.GridEX.GridEX() With {.Location = New System.Drawing.Point(10, 75), .Size = New System.Drawing.Size(560, 400)}
        Me.Panel5.Controls.AddRange(New System.Windows.Forms.Control() {Me.cbDD_SMS_Enable_LanneRo, Me.pbDD_Lock, Me.Label27, Me.buttDD_Add, Me.gxDD_SMS})
        Me.tpDigitalDispatching.Controls.Add(Me.Panel5)

        'Reports
        Me.TabControl2 = New System.Windows.Forms.TabControl() With {.Dock = System.Windows.Forms.DockStyle.Fill}
        Me.tpAvailableReports = New_Page("Available Reports", 0)
        Me.tpReportDesigners = New_Page("Report Designer", 1)
        Me.TabControl2.TabPages.AddRange(New System.Windows.Forms.TabPage() {Me.tpAvailableReports, Me.tpReportDesigners})
        Me.TabPage1.Controls.Add(Me.TabControl2)

        'Access
        Me.Label28 = New System.Windows.Forms.Label() With {.Text = "Access profiles set which access levels a person holds on each location or master account.", .Location = New System.Drawing.Point(20, 20), .AutoSize = True}
        Me.buttAccessProfiles = New System.Windows.Forms.Button() With {.Text = "Access Profiles", .Location = New System.Drawing.Point(20, 55), .Size = New System.Drawing.Size(200, 40)}
        Me.tpAccess.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label28, Me.buttAccessProfiles})

        'frm_Master_Account
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1560, 880)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_Master_Account"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Master Accounts"
    End Sub
    Private Function New_Page(sText As String, iTabIndex As Integer) As System.Windows.Forms.TabPage
        Return New System.Windows.Forms.TabPage(sText) With {.TabIndex = iTabIndex, .Name = "tp" & iTabIndex & sText, .UseVisualStyleBackColor = True}
    End Function
    Private Function New_Combo(iTop As Integer, Items() As String) As System.Windows.Forms.ComboBox
        Dim c As New System.Windows.Forms.ComboBox With {.Location = New System.Drawing.Point(250, iTop), .Width = 120}
        c.Items.AddRange(Items)
        Return c
    End Function
End Class
