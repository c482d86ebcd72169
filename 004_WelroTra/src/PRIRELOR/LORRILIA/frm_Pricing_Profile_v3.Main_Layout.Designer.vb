Namespace PRIRELOR.LORRILIA
Partial Class frm_Pricing_Profile_v3
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' The window of frm_Pricing_Profile_v2 (its designer), without the price editor boxes that v3
    ' replaces by the match item editor (ucOverride), and with the v3 group name box and the brand
    ' and vendor filter menus.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.BrandFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.VendorFilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.txtgroupname = New Janus.Windows.GridEX.EditControls.EditBox()
		Me.miniToolStrip = New System.Windows.Forms.MenuStrip()
		Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
		Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.VehicleGroupsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.FromSpecificToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.MasterGroupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.MasterExceptionsProfileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.JSONFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.VehicleGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.AllToJSONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.AutoSyncToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.MasterPricingProfileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.MasterExceptionsProfileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
		Me.UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.GlobalModsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.tcMain = New Janus.Windows.UI.Tab.UITab()
		Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage()
		Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.gxVehicles = New Janus.Windows.GridEX.GridEX()
		Me.MenuStrip3 = New System.Windows.Forms.MenuStrip()
		Me.NewEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.RemoveAllYMMsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.buttPaste = New System.Windows.Forms.Button()
		Me.buttCopy = New System.Windows.Forms.Button()
		Me.cmbMakes = New Janus.Windows.EditControls.UIComboBox()
		Me.Label27 = New System.Windows.Forms.Label()
		Me.cmbModel = New Janus.Windows.EditControls.UIComboBox()
		Me.txtYearEnd = New Janus.Windows.GridEX.EditControls.EditBox()
		Me.Label24 = New System.Windows.Forms.Label()
		Me.txtYearStart = New Janus.Windows.GridEX.EditControls.EditBox()
		Me.Label25 = New System.Windows.Forms.Label()
		Me.lblYearStart = New System.Windows.Forms.Label()
		Me.lblYearEnd = New System.Windows.Forms.Label()
		Me.Label26 = New System.Windows.Forms.Label()
		Me.Panel4 = New System.Windows.Forms.Panel()
		Me.cmbGroups = New Janus.Windows.EditControls.UIComboBox()
		Me.MenuStrip5 = New System.Windows.Forms.MenuStrip()
		Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.buttDelete_Group = New System.Windows.Forms.ToolStripMenuItem()
		Me.buttClone_Group = New System.Windows.Forms.ToolStripMenuItem()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
		Me.gxPrices = New Janus.Windows.GridEX.GridEX()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.MenuStrip4 = New System.Windows.Forms.MenuStrip()
		Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.txtGroupTitle = New Janus.Windows.GridEX.EditControls.EditBox()
		Me.cbNotQuotable = New Janus.Windows.EditControls.UICheckBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.cbApply_Mods = New Janus.Windows.EditControls.UICheckBox()
		Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.cbLockPrice = New System.Windows.Forms.CheckBox()
		Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
		Me.buttShowExample = New System.Windows.Forms.Button()
		Me.txtMessage = New Janus.Windows.GridEX.EditControls.EditBox()
		Me.Label38 = New System.Windows.Forms.Label()
		Me.buttShowExample2 = New System.Windows.Forms.Button()
		Me.txtMessage_To_Customer = New Janus.Windows.GridEX.EditControls.EditBox()
		Me.Label40 = New System.Windows.Forms.Label()
		Me.tpVehicleSearch = New Janus.Windows.UI.Tab.UITabPage()
		Me.gxVS = New Janus.Windows.GridEX.GridEX()
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.txtFilter = New System.Windows.Forms.TextBox()
		Me.Label35 = New System.Windows.Forms.Label()
		Me.Label36 = New System.Windows.Forms.Label()
		Me.Label37 = New System.Windows.Forms.Label()
		Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage()
		Me.gxSnapshot = New Janus.Windows.GridEX.GridEX()
		Me.MenuStrip6 = New System.Windows.Forms.MenuStrip()
		Me.ExportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
		Me.Label34 = New System.Windows.Forms.Label()
		Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage()
		Me.gxAna = New Janus.Windows.GridEX.GridEX()
		Me.txtDupChangeLog = New System.Windows.Forms.TextBox()
		Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
		Me.ExportToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.RefreshUnassignedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.NotAssignedToAnyGroupAutoForcedToCallLocksmithForQuoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.GuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.tpDuplicates = New Janus.Windows.UI.Tab.UITabPage()
		Me.gxAna_Dups = New Janus.Windows.GridEX.GridEX()
		Me.MenuStrip7 = New System.Windows.Forms.MenuStrip()
		Me.ExportToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
		Me.Only1YearMakeAndModelWillBeUsedDuplicatesBadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.tpAdmin = New Janus.Windows.UI.Tab.UITabPage()
		Me.lblUpdate_Child = New System.Windows.Forms.Label()
		Me.pbUpdate_Child = New System.Windows.Forms.ProgressBar()
		Me.buttStartUpdate = New System.Windows.Forms.Button()
		Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage()
		Me.GroupBox3 = New System.Windows.Forms.GroupBox()
		Me.buttConvertToEcomOverride = New System.Windows.Forms.Button()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.txtTitle = New System.Windows.Forms.TextBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.gxAccess = New Janus.Windows.GridEX.GridEX()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.buttAddAccess = New System.Windows.Forms.Button()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.txtMod_Upcharge = New Janus.Windows.GridEX.EditControls.EditBox()
		Me.txtMod_Svr_Prog = New Janus.Windows.GridEX.EditControls.EditBox()
		Me.txtMod_Labor = New Janus.Windows.GridEX.EditControls.EditBox()
		Me.txtMod_Markup_Percents = New Janus.Windows.GridEX.EditControls.EditBox()
		Me.txtMod_CoG = New Janus.Windows.GridEX.EditControls.EditBox()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Label22 = New System.Windows.Forms.Label()
		Me.Label30 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
		Me.buttSaveChanges = New Janus.Windows.EditControls.UIButton()
		Me.txtCode = New System.Windows.Forms.TextBox()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.pGlobalMods = New System.Windows.Forms.Panel()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.MenuStrip1.SuspendLayout()
		CType(Me.tcMain, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tcMain.SuspendLayout()
		Me.UiTabPage4.SuspendLayout()
		CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SplitContainer3.Panel1.SuspendLayout()
		Me.SplitContainer3.Panel2.SuspendLayout()
		Me.SplitContainer3.SuspendLayout()
		Me.Panel2.SuspendLayout()
		CType(Me.gxVehicles, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MenuStrip3.SuspendLayout()
		Me.Panel1.SuspendLayout()
		Me.Panel4.SuspendLayout()
		Me.MenuStrip5.SuspendLayout()
		CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SplitContainer5.Panel1.SuspendLayout()
		Me.SplitContainer5.Panel2.SuspendLayout()
		Me.SplitContainer5.SuspendLayout()
		CType(Me.gxPrices, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MenuStrip4.SuspendLayout()
		CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SplitContainer6.Panel1.SuspendLayout()
		Me.SplitContainer6.Panel2.SuspendLayout()
		Me.SplitContainer6.SuspendLayout()
		CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SplitContainer1.Panel1.SuspendLayout()
		Me.SplitContainer1.Panel2.SuspendLayout()
		Me.SplitContainer1.SuspendLayout()
		Me.tpVehicleSearch.SuspendLayout()
		CType(Me.gxVS, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel3.SuspendLayout()
		Me.UiTabPage1.SuspendLayout()
		CType(Me.gxSnapshot, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MenuStrip6.SuspendLayout()
		Me.UiTabPage2.SuspendLayout()
		CType(Me.gxAna, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MenuStrip2.SuspendLayout()
		Me.tpDuplicates.SuspendLayout()
		CType(Me.gxAna_Dups, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.MenuStrip7.SuspendLayout()
		Me.tpAdmin.SuspendLayout()
		Me.UiTabPage3.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		CType(Me.gxAccess, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SplitContainer4.Panel1.SuspendLayout()
		Me.SplitContainer4.Panel2.SuspendLayout()
		Me.SplitContainer4.SuspendLayout()
		Me.pGlobalMods.SuspendLayout()
		Me.SuspendLayout()
		'
		'MenuStrip1
		'
		Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
		Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.AutoSyncToolStripMenuItem, Me.GlobalModsToolStripMenuItem})
		Me.MenuStrip1.Location = New System.Drawing.Point(0, 61)
		Me.MenuStrip1.Name = "MenuStrip1"
		Me.MenuStrip1.Size = New System.Drawing.Size(1027, 32)
		Me.MenuStrip1.TabIndex = 18
		Me.MenuStrip1.Text = "MenuStrip1"
		'
		'ImportToolStripMenuItem
		'
		Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VehicleGroupsToolStripMenuItem2, Me.JSONFileToolStripMenuItem})
		Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
		Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(55, 28)
		Me.ImportToolStripMenuItem.Text = "Import"
		'
		'VehicleGroupsToolStripMenuItem2
		'
		Me.VehicleGroupsToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FromSpecificToolStripMenuItem, Me.MasterGroupToolStripMenuItem, Me.MasterExceptionsProfileToolStripMenuItem})
		Me.VehicleGroupsToolStripMenuItem2.Name = "VehicleGroupsToolStripMenuItem2"
		Me.VehicleGroupsToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
		Me.VehicleGroupsToolStripMenuItem2.Text = "Vehicle Groups"
		'
		'FromSpecificToolStripMenuItem
		'
		Me.FromSpecificToolStripMenuItem.Name = "FromSpecificToolStripMenuItem"
		Me.FromSpecificToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
		Me.FromSpecificToolStripMenuItem.Text = "Specific Group ID"
		'
		'MasterGroupToolStripMenuItem
		'
		Me.MasterGroupToolStripMenuItem.Name = "MasterGroupToolStripMenuItem"
		Me.MasterGroupToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
		Me.MasterGroupToolStripMenuItem.Text = "Master Pricing Profile"
		'
		'MasterExceptionsProfileToolStripMenuItem
		'
		Me.MasterExceptionsProfileToolStripMenuItem.Name = "MasterExceptionsProfileToolStripMenuItem"
		Me.MasterExceptionsProfileToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
		Me.MasterExceptionsProfileToolStripMenuItem.Text = "Master Exceptions Profile"
		'
		'JSONFileToolStripMenuItem
		'
		Me.JSONFileToolStripMenuItem.Name = "JSONFileToolStripMenuItem"
		Me.JSONFileToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
		Me.JSONFileToolStripMenuItem.Text = "JSON File"
		'
		'ExportToolStripMenuItem
		'
		Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VehicleGroupsToolStripMenuItem, Me.AllToJSONToolStripMenuItem})
		Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
		Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(53, 28)
		Me.ExportToolStripMenuItem.Text = "Export"
		'
		'VehicleGroupsToolStripMenuItem
		'
		Me.VehicleGroupsToolStripMenuItem.Name = "VehicleGroupsToolStripMenuItem"
		Me.VehicleGroupsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
		Me.VehicleGroupsToolStripMenuItem.Text = "Vehicle Groups"
		'
		'AllToJSONToolStripMenuItem
		'
		Me.AllToJSONToolStripMenuItem.Name = "AllToJSONToolStripMenuItem"
		Me.AllToJSONToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
		Me.AllToJSONToolStripMenuItem.Text = "All to JSON"
		'
		'AutoSyncToolStripMenuItem
		'
		Me.AutoSyncToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MasterPricingProfileToolStripMenuItem, Me.MasterExceptionsProfileToolStripMenuItem1, Me.ToolStripMenuItem3, Me.UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem})
		Me.AutoSyncToolStripMenuItem.Image = My.Resources.Resources.goldstar
		Me.AutoSyncToolStripMenuItem.Name = "AutoSyncToolStripMenuItem"
		Me.AutoSyncToolStripMenuItem.Size = New System.Drawing.Size(97, 28)
		Me.AutoSyncToolStripMenuItem.Text = "Auto Sync"
		'
		'MasterPricingProfileToolStripMenuItem
		'
		Me.MasterPricingProfileToolStripMenuItem.Name = "MasterPricingProfileToolStripMenuItem"
		Me.MasterPricingProfileToolStripMenuItem.Size = New System.Drawing.Size(351, 22)
		Me.MasterPricingProfileToolStripMenuItem.Text = "Master Pricing Profile"
		'
		'MasterExceptionsProfileToolStripMenuItem1
		'
		Me.MasterExceptionsProfileToolStripMenuItem1.Name = "MasterExceptionsProfileToolStripMenuItem1"
		Me.MasterExceptionsProfileToolStripMenuItem1.Size = New System.Drawing.Size(351, 22)
		Me.MasterExceptionsProfileToolStripMenuItem1.Text = "Master Exceptions Profile"
		'
		'ToolStripMenuItem3
		'
		Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
		Me.ToolStripMenuItem3.Size = New System.Drawing.Size(348, 6)
		'
		'UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem
		'
		Me.UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem.Name = "UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem"
		Me.UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem.Size = New System.Drawing.Size(351, 22)
		Me.UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem.Text = "Update this profile with latest Master Profile changes"
		'
		'GlobalModsToolStripMenuItem
		'
		Me.GlobalModsToolStripMenuItem.Name = "GlobalModsToolStripMenuItem"
		Me.GlobalModsToolStripMenuItem.Size = New System.Drawing.Size(86, 28)
		Me.GlobalModsToolStripMenuItem.Text = "Global Mods"
		'
		'tcMain
		'
		Me.tcMain.BackColor = System.Drawing.Color.WhiteSmoke
		Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.tcMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tcMain.Location = New System.Drawing.Point(0, 93)
		Me.tcMain.Name = "tcMain"
		Me.tcMain.Size = New System.Drawing.Size(1027, 620)
		Me.tcMain.TabIndex = 19
		Me.tcMain.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage4, Me.tpVehicleSearch, Me.UiTabPage1, Me.UiTabPage2, Me.tpDuplicates, Me.tpAdmin, Me.UiTabPage3})
		'
		'UiTabPage4
		'
		Me.UiTabPage4.Controls.Add(Me.SplitContainer3)
		Me.UiTabPage4.Location = New System.Drawing.Point(1, 28)
		Me.UiTabPage4.Name = "UiTabPage4"
		Me.UiTabPage4.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
		Me.UiTabPage4.Size = New System.Drawing.Size(1023, 589)
		Me.UiTabPage4.TabStop = True
		Me.UiTabPage4.Text = "Vehicle Groups"
		'
		'SplitContainer3
		'
		Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer3.Location = New System.Drawing.Point(0, 10)
		Me.SplitContainer3.Name = "SplitContainer3"
		'
		'SplitContainer3.Panel1
		'
		Me.SplitContainer3.Panel1.Controls.Add(Me.Panel2)
		Me.SplitContainer3.Panel1.Controls.Add(Me.Label3)
		Me.SplitContainer3.Panel1.Controls.Add(Me.Label2)
		Me.SplitContainer3.Panel1.Controls.Add(Me.Label19)
		Me.SplitContainer3.Panel1.Controls.Add(Me.Panel1)
		Me.SplitContainer3.Panel1.Controls.Add(Me.Panel4)
		Me.SplitContainer3.Panel1.Controls.Add(Me.Label1)
		'
		'SplitContainer3.Panel2
		'
		Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer5)
		Me.SplitContainer3.Size = New System.Drawing.Size(1023, 579)
		Me.SplitContainer3.SplitterDistance = 379
		Me.SplitContainer3.TabIndex = 1
		'
		'Panel2
		'
		Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel2.Controls.Add(Me.gxVehicles)
		Me.Panel2.Controls.Add(Me.MenuStrip3)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel2.Location = New System.Drawing.Point(0, 109)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(379, 345)
		Me.Panel2.TabIndex = 21
		'
		'gxVehicles
		'
		Me.gxVehicles.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
		Me.gxVehicles.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
		Me.gxVehicles.Dock = System.Windows.Forms.DockStyle.Fill
		Me.gxVehicles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gxVehicles.GroupByBoxVisible = False
		Me.gxVehicles.Location = New System.Drawing.Point(0, 24)
		Me.gxVehicles.Name = "gxVehicles"
		Me.gxVehicles.Size = New System.Drawing.Size(375, 317)
		Me.gxVehicles.TabIndex = 13
		'
		'MenuStrip3
		'
		Me.MenuStrip3.ImageScalingSize = New System.Drawing.Size(24, 24)
		Me.MenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewEntryToolStripMenuItem, Me.RemoveAllYMMsToolStripMenuItem})
		Me.MenuStrip3.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip3.Name = "MenuStrip3"
		Me.MenuStrip3.Size = New System.Drawing.Size(375, 24)
		Me.MenuStrip3.TabIndex = 19
		Me.MenuStrip3.Text = "MenuStrip3"
		'
		'NewEntryToolStripMenuItem
		'
		Me.NewEntryToolStripMenuItem.Name = "NewEntryToolStripMenuItem"
		Me.NewEntryToolStripMenuItem.Size = New System.Drawing.Size(113, 20)
		Me.NewEntryToolStripMenuItem.Text = "New Vehicle Entry"
		'
		'RemoveAllYMMsToolStripMenuItem
		'
		Me.RemoveAllYMMsToolStripMenuItem.Name = "RemoveAllYMMsToolStripMenuItem"
		Me.RemoveAllYMMsToolStripMenuItem.Size = New System.Drawing.Size(124, 20)
		Me.RemoveAllYMMsToolStripMenuItem.Text = "Remove All Vehicles"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label3.ForeColor = System.Drawing.Color.DimGray
		Me.Label3.Location = New System.Drawing.Point(0, 89)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(216, 20)
		Me.Label3.TabIndex = 20
		Me.Label3.Text = "Year Range, Make, && Models"
		'
		'Label2
		'
		Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label2.ForeColor = System.Drawing.Color.DimGray
		Me.Label2.Location = New System.Drawing.Point(0, 75)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(379, 14)
		Me.Label2.TabIndex = 14
		'
		'Label19
		'
		Me.Label19.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.Color.DimGray
		Me.Label19.Location = New System.Drawing.Point(0, 454)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(379, 14)
		Me.Label19.TabIndex = 18
		Me.Label19.Text = "*double click to remove a vehicle from the list."
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.buttPaste)
		Me.Panel1.Controls.Add(Me.buttCopy)
		Me.Panel1.Controls.Add(Me.cmbMakes)
		Me.Panel1.Controls.Add(Me.Label27)
		Me.Panel1.Controls.Add(Me.cmbModel)
		Me.Panel1.Controls.Add(Me.txtYearEnd)
		Me.Panel1.Controls.Add(Me.Label24)
		Me.Panel1.Controls.Add(Me.txtYearStart)
		Me.Panel1.Controls.Add(Me.Label25)
		Me.Panel1.Controls.Add(Me.lblYearStart)
		Me.Panel1.Controls.Add(Me.lblYearEnd)
		Me.Panel1.Controls.Add(Me.Label26)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel1.Location = New System.Drawing.Point(0, 468)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(379, 111)
		Me.Panel1.TabIndex = 15
		'
		'buttPaste
		'
		Me.buttPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.buttPaste.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.buttPaste.Location = New System.Drawing.Point(312, 82)
		Me.buttPaste.Name = "buttPaste"
		Me.buttPaste.Size = New System.Drawing.Size(39, 23)
		Me.buttPaste.TabIndex = 52
		Me.buttPaste.Text = "Paste"
		Me.buttPaste.UseVisualStyleBackColor = True
		Me.buttPaste.Visible = False
		'
		'buttCopy
		'
		Me.buttCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.buttCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.buttCopy.Location = New System.Drawing.Point(312, 60)
		Me.buttCopy.Name = "buttCopy"
		Me.buttCopy.Size = New System.Drawing.Size(39, 23)
		Me.buttCopy.TabIndex = 51
		Me.buttCopy.Text = "Copy"
		Me.buttCopy.UseVisualStyleBackColor = True
		Me.buttCopy.Visible = False
		'
		'cmbMakes
		'
		Me.cmbMakes.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
		Me.cmbMakes.Location = New System.Drawing.Point(109, 3)
		Me.cmbMakes.Name = "cmbMakes"
		Me.cmbMakes.Size = New System.Drawing.Size(149, 26)
		Me.cmbMakes.Sorted = True
		Me.cmbMakes.TabIndex = 1
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.ForeColor = System.Drawing.Color.DimGray
		Me.Label27.Location = New System.Drawing.Point(27, 81)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(76, 20)
		Me.Label27.TabIndex = 8
		Me.Label27.Text = "Year End"
		'
		'cmbModel
		'
		Me.cmbModel.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
		Me.cmbModel.Location = New System.Drawing.Point(109, 28)
		Me.cmbModel.Name = "cmbModel"
		Me.cmbModel.Size = New System.Drawing.Size(149, 26)
		Me.cmbModel.Sorted = True
		Me.cmbModel.TabIndex = 2
		'
		'txtYearEnd
		'
		Me.txtYearEnd.Location = New System.Drawing.Point(109, 78)
		Me.txtYearEnd.Name = "txtYearEnd"
		Me.txtYearEnd.Size = New System.Drawing.Size(100, 26)
		Me.txtYearEnd.TabIndex = 9
		'
		'Label24
		'
		Me.Label24.AutoSize = True
		Me.Label24.ForeColor = System.Drawing.Color.DimGray
		Me.Label24.Location = New System.Drawing.Point(55, 5)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(48, 20)
		Me.Label24.TabIndex = 4
		Me.Label24.Text = "Make"
		'
		'txtYearStart
		'
		Me.txtYearStart.Location = New System.Drawing.Point(109, 53)
		Me.txtYearStart.Name = "txtYearStart"
		Me.txtYearStart.Size = New System.Drawing.Size(100, 26)
		Me.txtYearStart.TabIndex = 7
		'
		'Label25
		'
		Me.Label25.AutoSize = True
		Me.Label25.ForeColor = System.Drawing.Color.DimGray
		Me.Label25.Location = New System.Drawing.Point(51, 31)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(52, 20)
		Me.Label25.TabIndex = 5
		Me.Label25.Text = "Model"
		'
		'lblYearStart
		'
		Me.lblYearStart.AutoSize = True
		Me.lblYearStart.BackColor = System.Drawing.SystemColors.Window
		Me.lblYearStart.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.lblYearStart.ForeColor = System.Drawing.Color.DarkGray
		Me.lblYearStart.Location = New System.Drawing.Point(124, 56)
		Me.lblYearStart.Name = "lblYearStart"
		Me.lblYearStart.Size = New System.Drawing.Size(72, 20)
		Me.lblYearStart.TabIndex = 11
		Me.lblYearStart.Text = "All Years"
		'
		'lblYearEnd
		'
		Me.lblYearEnd.AutoSize = True
		Me.lblYearEnd.BackColor = System.Drawing.SystemColors.Window
		Me.lblYearEnd.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.lblYearEnd.ForeColor = System.Drawing.Color.DarkGray
		Me.lblYearEnd.Location = New System.Drawing.Point(124, 81)
		Me.lblYearEnd.Name = "lblYearEnd"
		Me.lblYearEnd.Size = New System.Drawing.Size(72, 20)
		Me.lblYearEnd.TabIndex = 12
		Me.lblYearEnd.Text = "All Years"
		'
		'Label26
		'
		Me.Label26.AutoSize = True
		Me.Label26.ForeColor = System.Drawing.Color.DimGray
		Me.Label26.Location = New System.Drawing.Point(21, 57)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(82, 20)
		Me.Label26.TabIndex = 6
		Me.Label26.Text = "Year Start"
		'
		'Panel4
		'
		Me.Panel4.BackColor = System.Drawing.Color.White
		Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Panel4.Controls.Add(Me.cmbGroups)
		Me.Panel4.Controls.Add(Me.MenuStrip5)
		Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel4.Location = New System.Drawing.Point(0, 20)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(379, 55)
		Me.Panel4.TabIndex = 1
		'
		'cmbGroups
		'
		Me.cmbGroups.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
		Me.cmbGroups.Dock = System.Windows.Forms.DockStyle.Top
		Me.cmbGroups.Location = New System.Drawing.Point(0, 24)
		Me.cmbGroups.MaxDropDownItems = 20
		Me.cmbGroups.Name = "cmbGroups"
		Me.cmbGroups.Size = New System.Drawing.Size(375, 26)
		Me.cmbGroups.TabIndex = 2
		'
		'MenuStrip5
		'
		Me.MenuStrip5.ImageScalingSize = New System.Drawing.Size(24, 24)
		Me.MenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.buttDelete_Group, Me.buttClone_Group})
		Me.MenuStrip5.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip5.Name = "MenuStrip5"
		Me.MenuStrip5.Size = New System.Drawing.Size(375, 24)
		Me.MenuStrip5.TabIndex = 21
		Me.MenuStrip5.Text = "MenuStrip5"
		'
		'ToolStripMenuItem2
		'
		Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
		Me.ToolStripMenuItem2.Size = New System.Drawing.Size(79, 20)
		Me.ToolStripMenuItem2.Text = "New Group"
		'
		'buttDelete_Group
		'
		Me.buttDelete_Group.Enabled = False
		Me.buttDelete_Group.Name = "buttDelete_Group"
		Me.buttDelete_Group.Size = New System.Drawing.Size(88, 20)
		Me.buttDelete_Group.Text = "Delete Group"
		'
		'buttClone_Group
		'
		Me.buttClone_Group.Enabled = False
		Me.buttClone_Group.Name = "buttClone_Group"
		Me.buttClone_Group.Size = New System.Drawing.Size(86, 20)
		Me.buttClone_Group.Text = "Clone Group"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label1.ForeColor = System.Drawing.Color.DimGray
		Me.Label1.Location = New System.Drawing.Point(0, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(62, 20)
		Me.Label1.TabIndex = 5
		Me.Label1.Text = "Groups"
		'
		'SplitContainer5
		'
		Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer5.Enabled = False
		Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
		Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
		Me.SplitContainer5.Name = "SplitContainer5"
		Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
		'
		'SplitContainer5.Panel1
		'
		Me.SplitContainer5.Panel1.Controls.Add(Me.gxPrices)
		Me.SplitContainer5.Panel1.Controls.Add(Me.Label10)
		Me.SplitContainer5.Panel1.Controls.Add(Me.MenuStrip4)
		Me.SplitContainer5.Panel1.Controls.Add(Me.txtGroupTitle)
		Me.SplitContainer5.Panel1.Controls.Add(Me.cbNotQuotable)
		Me.SplitContainer5.Panel1.Controls.Add(Me.Label4)
		Me.SplitContainer5.Panel1.Controls.Add(Me.cbApply_Mods)
		'
		'SplitContainer5.Panel2
		'
		Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
		Me.SplitContainer5.Size = New System.Drawing.Size(640, 579)
		Me.SplitContainer5.SplitterDistance = 225
		Me.SplitContainer5.TabIndex = 16
		'
		'gxPrices
		'
		Me.gxPrices.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
		Me.gxPrices.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.gxPrices.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
		Me.gxPrices.Enabled = False
		Me.gxPrices.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gxPrices.GroupByBoxVisible = False
		Me.gxPrices.Location = New System.Drawing.Point(7, 76)
		Me.gxPrices.Name = "gxPrices"
		Me.gxPrices.Size = New System.Drawing.Size(623, 135)
		Me.gxPrices.TabIndex = 14
		'
		'Label10
		'
		Me.Label10.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.Color.MidnightBlue
		Me.Label10.Location = New System.Drawing.Point(0, 211)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(640, 14)
		Me.Label10.TabIndex = 25
		Me.Label10.Text = "*double click to remove a price from the list.  Global Mods included"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'MenuStrip4
		'
		Me.MenuStrip4.ImageScalingSize = New System.Drawing.Size(24, 24)
		Me.MenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
		Me.MenuStrip4.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip4.Name = "MenuStrip4"
		Me.MenuStrip4.Size = New System.Drawing.Size(640, 24)
		Me.MenuStrip4.TabIndex = 24
		Me.MenuStrip4.Text = "MenuStrip4"
		'
		'ToolStripMenuItem1
		'
		Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
		Me.ToolStripMenuItem1.Size = New System.Drawing.Size(72, 20)
		Me.ToolStripMenuItem1.Text = "New Price"
		'
		'cbOverride
		'
		'
		'txtGroupTitle
		'
		Me.txtGroupTitle.Location = New System.Drawing.Point(51, 31)
		Me.txtGroupTitle.MaxLength = 50
		Me.txtGroupTitle.Name = "txtGroupTitle"
		Me.txtGroupTitle.Size = New System.Drawing.Size(193, 26)
		Me.txtGroupTitle.TabIndex = 14
		'
		'Label28
		'
		'
		'cbNotQuotable
		'
		Me.cbNotQuotable.Location = New System.Drawing.Point(250, 34)
		Me.cbNotQuotable.Name = "cbNotQuotable"
		Me.cbNotQuotable.Size = New System.Drawing.Size(97, 23)
		Me.cbNotQuotable.TabIndex = 10
		Me.cbNotQuotable.Text = "Quotable"
		Me.cbNotQuotable.ToolTipText = "if unchecked then these vehicles will prompt ""locksmith inspection required"""
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.ForeColor = System.Drawing.Color.DimGray
		Me.Label4.Location = New System.Drawing.Point(10, 58)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(97, 20)
		Me.Label4.TabIndex = 23
		Me.Label4.Text = "Retail Prices"
		'
		'cbApply_Mods
		'
		Me.cbApply_Mods.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cbApply_Mods.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbApply_Mods.ForeColor = System.Drawing.Color.DimGray
		Me.cbApply_Mods.Location = New System.Drawing.Point(453, 57)
		Me.cbApply_Mods.Name = "cbApply_Mods"
		Me.cbApply_Mods.Size = New System.Drawing.Size(178, 23)
		Me.cbApply_Mods.TabIndex = 26
		Me.cbApply_Mods.Text = "Display Prices with Mods"
		Me.cbApply_Mods.ToolTipText = "if unchecked then these vehicles will prompt ""locksmith inspection required"""
		'
		'SplitContainer6
		'
		Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
		Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
		Me.SplitContainer6.Name = "SplitContainer6"
		Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
		'
		'SplitContainer6.Panel1
		'
		Me.SplitContainer6.Panel1.Controls.Add(Me.Label7)
		Me.SplitContainer6.Panel1.Controls.Add(Me.cbLockPrice)
		'
		'SplitContainer6.Panel2
		'
		Me.SplitContainer6.Panel2.Controls.Add(Me.SplitContainer1)
		Me.SplitContainer6.Size = New System.Drawing.Size(640, 350)
		Me.SplitContainer6.SplitterDistance = 169
		Me.SplitContainer6.TabIndex = 0
		'
		'Label29
		'
		'
		'txtKey_Usage
		'
		'
		'Label33
		'
		'
		'Label32
		'
		'
		'txtParts_After_Markup
		'
		'
		'Label31
		'
		'
		'Label23
		'
		'
		'txtNotes
		'
		'
		'Label15
		'
		'
		'txtUpcharge
		'
		'
		'Label14
		'
		'
		'txtSubTotal
		'
		'
		'Label13
		'
		'
		'txtServiceProgramming
		'
		'
		'Label12
		'
		'
		'txtLabor
		'
		'
		'Label9
		'
		'
		'txtMarkup
		'
		'
		'Label7
		'
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.DimGray
		Me.Label7.Location = New System.Drawing.Point(76, 4)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(84, 23)
		Me.Label7.TabIndex = 28
		Me.Label7.Text = "Cost of Goods"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtCoG
		'
		'
		'Label39
		'
		'
		'txtPrice
		'
		'
		'cbLockPrice
		'
		Me.cbLockPrice.Location = New System.Drawing.Point(279, 139)
		Me.cbLockPrice.Name = "cbLockPrice"
		Me.cbLockPrice.Size = New System.Drawing.Size(351, 30)
		Me.cbLockPrice.TabIndex = 106
		Me.cbLockPrice.Text = "Lock Price, Sync will not change it."
		Me.cbLockPrice.UseVisualStyleBackColor = True
		'
		'SplitContainer1
		'
		Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
		Me.SplitContainer1.Name = "SplitContainer1"
		Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
		'
		'SplitContainer1.Panel1
		'
		Me.SplitContainer1.Panel1.Controls.Add(Me.buttShowExample)
		Me.SplitContainer1.Panel1.Controls.Add(Me.txtMessage)
		Me.SplitContainer1.Panel1.Controls.Add(Me.Label38)
		'
		'SplitContainer1.Panel2
		'
		Me.SplitContainer1.Panel2.Controls.Add(Me.buttShowExample2)
		Me.SplitContainer1.Panel2.Controls.Add(Me.txtMessage_To_Customer)
		Me.SplitContainer1.Panel2.Controls.Add(Me.Label40)
		Me.SplitContainer1.Size = New System.Drawing.Size(640, 177)
		Me.SplitContainer1.SplitterDistance = 88
		Me.SplitContainer1.TabIndex = 26
		'
		'buttShowExample
		'
		Me.buttShowExample.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.buttShowExample.Location = New System.Drawing.Point(503, 0)
		Me.buttShowExample.Name = "buttShowExample"
		Me.buttShowExample.Size = New System.Drawing.Size(134, 19)
		Me.buttShowExample.TabIndex = 23
		Me.buttShowExample.Text = "Show Message Example"
		Me.buttShowExample.UseVisualStyleBackColor = True
		'
		'txtMessage
		'
		Me.txtMessage.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txtMessage.Location = New System.Drawing.Point(0, 20)
		Me.txtMessage.MaxLength = 500
		Me.txtMessage.Multiline = True
		Me.txtMessage.Name = "txtMessage"
		Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtMessage.Size = New System.Drawing.Size(640, 68)
		Me.txtMessage.TabIndex = 19
		'
		'Label38
		'
		Me.Label38.AutoSize = True
		Me.Label38.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label38.ForeColor = System.Drawing.Color.DimGray
		Me.Label38.Location = New System.Drawing.Point(0, 0)
		Me.Label38.Name = "Label38"
		Me.Label38.Size = New System.Drawing.Size(117, 20)
		Me.Label38.TabIndex = 18
		Me.Label38.Text = "Message to Op"
		'
		'buttShowExample2
		'
		Me.buttShowExample2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.buttShowExample2.Location = New System.Drawing.Point(503, 3)
		Me.buttShowExample2.Name = "buttShowExample2"
		Me.buttShowExample2.Size = New System.Drawing.Size(134, 19)
		Me.buttShowExample2.TabIndex = 26
		Me.buttShowExample2.Text = "Show Message Example"
		Me.buttShowExample2.UseVisualStyleBackColor = True
		'
		'txtMessage_To_Customer
		'
		Me.txtMessage_To_Customer.Dock = System.Windows.Forms.DockStyle.Fill
		Me.txtMessage_To_Customer.Location = New System.Drawing.Point(0, 20)
		Me.txtMessage_To_Customer.MaxLength = 500
		Me.txtMessage_To_Customer.Multiline = True
		Me.txtMessage_To_Customer.Name = "txtMessage_To_Customer"
		Me.txtMessage_To_Customer.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtMessage_To_Customer.Size = New System.Drawing.Size(640, 65)
		Me.txtMessage_To_Customer.TabIndex = 25
		'
		'Label40
		'
		Me.Label40.AutoSize = True
		Me.Label40.Dock = System.Windows.Forms.DockStyle.Top
		Me.Label40.ForeColor = System.Drawing.Color.DimGray
		Me.Label40.Location = New System.Drawing.Point(0, 0)
		Me.Label40.Name = "Label40"
		Me.Label40.Size = New System.Drawing.Size(165, 20)
		Me.Label40.TabIndex = 24
		Me.Label40.Text = "Message to Customer"
		'
		'tpVehicleSearch
		'
		Me.tpVehicleSearch.Controls.Add(Me.gxVS)
		Me.tpVehicleSearch.Controls.Add(Me.Panel3)
		Me.tpVehicleSearch.Controls.Add(Me.Label37)
		Me.tpVehicleSearch.Location = New System.Drawing.Point(1, 28)
		Me.tpVehicleSearch.Name = "tpVehicleSearch"
		Me.tpVehicleSearch.Size = New System.Drawing.Size(1023, 597)
		Me.tpVehicleSearch.TabStop = True
		Me.tpVehicleSearch.Text = "Vehicle Search"
		'
		'gxVS
		'
		Me.gxVS.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
		Me.gxVS.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
		Me.gxVS.Dock = System.Windows.Forms.DockStyle.Fill
		Me.gxVS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gxVS.GroupByBoxVisible = False
		Me.gxVS.Location = New System.Drawing.Point(0, 68)
		Me.gxVS.Name = "gxVS"
		Me.gxVS.Size = New System.Drawing.Size(1023, 509)
		Me.gxVS.TabIndex = 16
		'
		'Panel3
		'
		Me.Panel3.Controls.Add(Me.txtFilter)
		Me.Panel3.Controls.Add(Me.Label35)
		Me.Panel3.Controls.Add(Me.Label36)
		Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel3.Location = New System.Drawing.Point(0, 0)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(1023, 68)
		Me.Panel3.TabIndex = 0
		'
		'txtFilter
		'
		Me.txtFilter.Location = New System.Drawing.Point(14, 29)
		Me.txtFilter.Name = "txtFilter"
		Me.txtFilter.Size = New System.Drawing.Size(230, 26)
		Me.txtFilter.TabIndex = 0
		'
		'Label35
		'
		Me.Label35.AutoSize = True
		Me.Label35.ForeColor = System.Drawing.Color.DimGray
		Me.Label35.Location = New System.Drawing.Point(18, 10)
		Me.Label35.Name = "Label35"
		Me.Label35.Size = New System.Drawing.Size(108, 20)
		Me.Label35.TabIndex = 19
		Me.Label35.Text = "Search Terms"
		'
		'Label36
		'
		Me.Label36.AutoSize = True
		Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label36.ForeColor = System.Drawing.Color.DimGray
		Me.Label36.Location = New System.Drawing.Point(245, 14)
		Me.Label36.Name = "Label36"
		Me.Label36.Size = New System.Drawing.Size(601, 40)
		Me.Label36.TabIndex = 20
		Me.Label36.Text = "Example, ""fo 15"" will search Ford 150" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Use full years for year searches:  ""ford 1990"" will result al" &
	"l fords with 1990 in its range" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		'
		'Label37
		'
		Me.Label37.AutoSize = True
		Me.Label37.BackColor = System.Drawing.Color.Transparent
		Me.Label37.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Label37.ForeColor = System.Drawing.Color.DimGray
		Me.Label37.Location = New System.Drawing.Point(0, 577)
		Me.Label37.Name = "Label37"
		Me.Label37.Size = New System.Drawing.Size(434, 20)
		Me.Label37.TabIndex = 17
		Me.Label37.Text = "*Double click to Select Group and Flip to Vehicle Groups tab"
		'
		'UiTabPage1
		'
		Me.UiTabPage1.Controls.Add(Me.gxSnapshot)
		Me.UiTabPage1.Controls.Add(Me.MenuStrip6)
		Me.UiTabPage1.Controls.Add(Me.Label34)
		Me.UiTabPage1.Location = New System.Drawing.Point(1, 28)
		Me.UiTabPage1.Name = "UiTabPage1"
		Me.UiTabPage1.Size = New System.Drawing.Size(1023, 597)
		Me.UiTabPage1.TabStop = True
		Me.UiTabPage1.Text = "Group Snapshot"
		'
		'gxSnapshot
		'
		Me.gxSnapshot.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
		Me.gxSnapshot.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
		Me.gxSnapshot.Dock = System.Windows.Forms.DockStyle.Fill
		Me.gxSnapshot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gxSnapshot.GroupByBoxVisible = False
		Me.gxSnapshot.Location = New System.Drawing.Point(0, 24)
		Me.gxSnapshot.Name = "gxSnapshot"
		Me.gxSnapshot.Size = New System.Drawing.Size(1023, 553)
		Me.gxSnapshot.TabIndex = 15
		'
		'MenuStrip6
		'
		Me.MenuStrip6.ImageScalingSize = New System.Drawing.Size(24, 24)
		Me.MenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem1, Me.ToolStripMenuItem9})
		Me.MenuStrip6.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip6.Name = "MenuStrip6"
		Me.MenuStrip6.Size = New System.Drawing.Size(1023, 24)
		Me.MenuStrip6.TabIndex = 19
		Me.MenuStrip6.Text = "MenuStrip6"
		'
		'ExportToolStripMenuItem1
		'
		Me.ExportToolStripMenuItem1.Name = "ExportToolStripMenuItem1"
		Me.ExportToolStripMenuItem1.Size = New System.Drawing.Size(53, 20)
		Me.ExportToolStripMenuItem1.Text = "Export"
		'
		'ToolStripMenuItem9
		'
		Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
		Me.ToolStripMenuItem9.Size = New System.Drawing.Size(110, 20)
		Me.ToolStripMenuItem9.Text = "Refresh Snapshot"
		'
		'Label34
		'
		Me.Label34.AutoSize = True
		Me.Label34.BackColor = System.Drawing.Color.Transparent
		Me.Label34.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Label34.ForeColor = System.Drawing.Color.DimGray
		Me.Label34.Location = New System.Drawing.Point(0, 577)
		Me.Label34.Name = "Label34"
		Me.Label34.Size = New System.Drawing.Size(434, 20)
		Me.Label34.TabIndex = 16
		Me.Label34.Text = "*Double click to Select Group and Flip to Vehicle Groups tab"
		'
		'UiTabPage2
		'
		Me.UiTabPage2.Controls.Add(Me.gxAna)
		Me.UiTabPage2.Controls.Add(Me.txtDupChangeLog)
		Me.UiTabPage2.Controls.Add(Me.MenuStrip2)
		Me.UiTabPage2.Location = New System.Drawing.Point(1, 28)
		Me.UiTabPage2.Name = "UiTabPage2"
		Me.UiTabPage2.Size = New System.Drawing.Size(1023, 597)
		Me.UiTabPage2.TabStop = True
		Me.UiTabPage2.Text = "Unassigned"
		'
		'gxAna
		'
		Me.gxAna.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
		Me.gxAna.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
		Me.gxAna.Dock = System.Windows.Forms.DockStyle.Fill
		Me.gxAna.GroupByBoxVisible = False
		Me.gxAna.Location = New System.Drawing.Point(0, 24)
		Me.gxAna.Name = "gxAna"
		Me.gxAna.Size = New System.Drawing.Size(1023, 498)
		Me.gxAna.TabIndex = 1
		'
		'txtDupChangeLog
		'
		Me.txtDupChangeLog.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.txtDupChangeLog.Location = New System.Drawing.Point(0, 522)
		Me.txtDupChangeLog.Multiline = True
		Me.txtDupChangeLog.Name = "txtDupChangeLog"
		Me.txtDupChangeLog.ReadOnly = True
		Me.txtDupChangeLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtDupChangeLog.Size = New System.Drawing.Size(1023, 75)
		Me.txtDupChangeLog.TabIndex = 4
		'
		'MenuStrip2
		'
		Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
		Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem2, Me.RefreshUnassignedToolStripMenuItem, Me.NotAssignedToAnyGroupAutoForcedToCallLocksmithForQuoteToolStripMenuItem, Me.GuideToolStripMenuItem})
		Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip2.Name = "MenuStrip2"
		Me.MenuStrip2.Size = New System.Drawing.Size(1023, 24)
		Me.MenuStrip2.TabIndex = 3
		Me.MenuStrip2.Text = "MenuStrip2"
		'
		'ExportToolStripMenuItem2
		'
		Me.ExportToolStripMenuItem2.Name = "ExportToolStripMenuItem2"
		Me.ExportToolStripMenuItem2.Size = New System.Drawing.Size(53, 20)
		Me.ExportToolStripMenuItem2.Text = "Export"
		'
		'RefreshUnassignedToolStripMenuItem
		'
		Me.RefreshUnassignedToolStripMenuItem.Name = "RefreshUnassignedToolStripMenuItem"
		Me.RefreshUnassignedToolStripMenuItem.Size = New System.Drawing.Size(122, 20)
		Me.RefreshUnassignedToolStripMenuItem.Text = "Refresh Unassigned"
		'
		'NotAssignedToAnyGroupAutoForcedToCallLocksmithForQuoteToolStripMenuItem
		'
		Me.NotAssignedToAnyGroupAutoForcedToCallLocksmithForQuoteToolStripMenuItem.Enabled = False
		Me.NotAssignedToAnyGroupAutoForcedToCallLocksmithForQuoteToolStripMenuItem.Name = "NotAssignedToAnyGroupAutoForcedToCallLocksmithForQuoteToolStripMenuItem"
		Me.NotAssignedToAnyGroupAutoForcedToCallLocksmithForQuoteToolStripMenuItem.Size = New System.Drawing.Size(397, 20)
		Me.NotAssignedToAnyGroupAutoForcedToCallLocksmithForQuoteToolStripMenuItem.Text = "Not Assigned to Any Group:  Auto Forced to ""Call Locksmith for Quote"""
		'
		'GuideToolStripMenuItem
		'
		Me.GuideToolStripMenuItem.Name = "GuideToolStripMenuItem"
		Me.GuideToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
		Me.GuideToolStripMenuItem.Text = "Guide"
		'
		'tpDuplicates
		'
		Me.tpDuplicates.Controls.Add(Me.gxAna_Dups)
		Me.tpDuplicates.Controls.Add(Me.MenuStrip7)
		Me.tpDuplicates.Location = New System.Drawing.Point(1, 28)
		Me.tpDuplicates.Name = "tpDuplicates"
		Me.tpDuplicates.Size = New System.Drawing.Size(1023, 597)
		Me.tpDuplicates.TabStop = True
		Me.tpDuplicates.Text = "Issues"
		'
		'gxAna_Dups
		'
		Me.gxAna_Dups.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
		Me.gxAna_Dups.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
		Me.gxAna_Dups.Dock = System.Windows.Forms.DockStyle.Fill
		Me.gxAna_Dups.GroupByBoxVisible = False
		Me.gxAna_Dups.Location = New System.Drawing.Point(0, 24)
		Me.gxAna_Dups.Name = "gxAna_Dups"
		Me.gxAna_Dups.Size = New System.Drawing.Size(1023, 573)
		Me.gxAna_Dups.TabIndex = 2
		'
		'MenuStrip7
		'
		Me.MenuStrip7.ImageScalingSize = New System.Drawing.Size(24, 24)
		Me.MenuStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem3, Me.ToolStripMenuItem4, Me.Only1YearMakeAndModelWillBeUsedDuplicatesBadToolStripMenuItem})
		Me.MenuStrip7.Location = New System.Drawing.Point(0, 0)
		Me.MenuStrip7.Name = "MenuStrip7"
		Me.MenuStrip7.Size = New System.Drawing.Size(1023, 24)
		Me.MenuStrip7.TabIndex = 4
		Me.MenuStrip7.Text = "MenuStrip7"
		'
		'ExportToolStripMenuItem3
		'
		Me.ExportToolStripMenuItem3.Name = "ExportToolStripMenuItem3"
		Me.ExportToolStripMenuItem3.Size = New System.Drawing.Size(53, 20)
		Me.ExportToolStripMenuItem3.Text = "Export"
		'
		'ToolStripMenuItem4
		'
		Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
		Me.ToolStripMenuItem4.Size = New System.Drawing.Size(116, 20)
		Me.ToolStripMenuItem4.Text = "Refresh Duplicates"
		'
		'Only1YearMakeAndModelWillBeUsedDuplicatesBadToolStripMenuItem
		'
		Me.Only1YearMakeAndModelWillBeUsedDuplicatesBadToolStripMenuItem.Enabled = False
		Me.Only1YearMakeAndModelWillBeUsedDuplicatesBadToolStripMenuItem.Name = "Only1YearMakeAndModelWillBeUsedDuplicatesBadToolStripMenuItem"
		Me.Only1YearMakeAndModelWillBeUsedDuplicatesBadToolStripMenuItem.Size = New System.Drawing.Size(339, 20)
		Me.Only1YearMakeAndModelWillBeUsedDuplicatesBadToolStripMenuItem.Text = "Only 1 Year, Make, and Model will be used.  Duplicates = Bad"
		'
		'tpAdmin
		'
		Me.tpAdmin.Controls.Add(Me.lblUpdate_Child)
		Me.tpAdmin.Controls.Add(Me.pbUpdate_Child)
		Me.tpAdmin.Controls.Add(Me.buttStartUpdate)
		Me.tpAdmin.Location = New System.Drawing.Point(1, 28)
		Me.tpAdmin.Name = "tpAdmin"
		Me.tpAdmin.Size = New System.Drawing.Size(1023, 597)
		Me.tpAdmin.TabStop = True
		Me.tpAdmin.Text = "Update Child Profiles"
		'
		'lblUpdate_Child
		'
		Me.lblUpdate_Child.AutoSize = True
		Me.lblUpdate_Child.BackColor = System.Drawing.Color.White
		Me.lblUpdate_Child.Location = New System.Drawing.Point(30, 183)
		Me.lblUpdate_Child.Name = "lblUpdate_Child"
		Me.lblUpdate_Child.Size = New System.Drawing.Size(55, 20)
		Me.lblUpdate_Child.TabIndex = 3
		Me.lblUpdate_Child.Text = "Ready"
		Me.lblUpdate_Child.Visible = False
		'
		'pbUpdate_Child
		'
		Me.pbUpdate_Child.Location = New System.Drawing.Point(21, 206)
		Me.pbUpdate_Child.Name = "pbUpdate_Child"
		Me.pbUpdate_Child.Size = New System.Drawing.Size(741, 23)
		Me.pbUpdate_Child.TabIndex = 2
		Me.pbUpdate_Child.Visible = False
		'
		'buttStartUpdate
		'
		Me.buttStartUpdate.Location = New System.Drawing.Point(21, 43)
		Me.buttStartUpdate.Name = "buttStartUpdate"
		Me.buttStartUpdate.Size = New System.Drawing.Size(137, 54)
		Me.buttStartUpdate.TabIndex = 0
		Me.buttStartUpdate.Text = "Start Update"
		Me.buttStartUpdate.UseVisualStyleBackColor = True
		'
		'UiTabPage3
		'
		Me.UiTabPage3.Controls.Add(Me.GroupBox3)
		Me.UiTabPage3.Controls.Add(Me.GroupBox2)
		Me.UiTabPage3.Controls.Add(Me.GroupBox1)
		Me.UiTabPage3.Location = New System.Drawing.Point(1, 28)
		Me.UiTabPage3.Name = "UiTabPage3"
		Me.UiTabPage3.Size = New System.Drawing.Size(1023, 597)
		Me.UiTabPage3.TabStop = True
		Me.UiTabPage3.Text = "Options"
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.buttConvertToEcomOverride)
		Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox3.Location = New System.Drawing.Point(18, 337)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(426, 92)
		Me.GroupBox3.TabIndex = 27
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "Ecommerce"
		'
		'buttConvertToEcomOverride
		'
		Me.buttConvertToEcomOverride.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.buttConvertToEcomOverride.Location = New System.Drawing.Point(6, 19)
		Me.buttConvertToEcomOverride.Name = "buttConvertToEcomOverride"
		Me.buttConvertToEcomOverride.Size = New System.Drawing.Size(188, 61)
		Me.buttConvertToEcomOverride.TabIndex = 24
		Me.buttConvertToEcomOverride.Text = "Convert to Ecom Override"
		Me.buttConvertToEcomOverride.UseVisualStyleBackColor = True
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.txtTitle)
		Me.GroupBox2.Controls.Add(Me.Label8)
		Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox2.Location = New System.Drawing.Point(18, 3)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(423, 82)
		Me.GroupBox2.TabIndex = 26
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Settings"
		'
		'txtTitle
		'
		Me.txtTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtTitle.Location = New System.Drawing.Point(6, 44)
		Me.txtTitle.MaxLength = 50
		Me.txtTitle.Name = "txtTitle"
		Me.txtTitle.Size = New System.Drawing.Size(379, 26)
		Me.txtTitle.TabIndex = 22
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.Color.DimGray
		Me.Label8.Location = New System.Drawing.Point(9, 25)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(86, 20)
		Me.Label8.TabIndex = 23
		Me.Label8.Text = "Profile Title"
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.gxAccess)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Controls.Add(Me.buttAddAccess)
		Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GroupBox1.Location = New System.Drawing.Point(18, 91)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(426, 240)
		Me.GroupBox1.TabIndex = 25
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Access"
		'
		'gxAccess
		'
		Me.gxAccess.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
		Me.gxAccess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.gxAccess.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
		Me.gxAccess.GroupByBoxVisible = False
		Me.gxAccess.Location = New System.Drawing.Point(6, 42)
		Me.gxAccess.Name = "gxAccess"
		Me.gxAccess.Size = New System.Drawing.Size(226, 192)
		Me.gxAccess.TabIndex = 2
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.DimGray
		Me.Label5.Location = New System.Drawing.Point(9, 23)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(110, 20)
		Me.Label5.TabIndex = 21
		Me.Label5.Text = "Allowed Users" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		'
		'buttAddAccess
		'
		Me.buttAddAccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.buttAddAccess.Location = New System.Drawing.Point(253, 42)
		Me.buttAddAccess.Name = "buttAddAccess"
		Me.buttAddAccess.Size = New System.Drawing.Size(132, 30)
		Me.buttAddAccess.TabIndex = 1
		Me.buttAddAccess.Text = "Give Access"
		Me.buttAddAccess.UseVisualStyleBackColor = True
		'
		'Label16
		'
		Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.Color.DimGray
		Me.Label16.Location = New System.Drawing.Point(415, 5)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(60, 23)
		Me.Label16.TabIndex = 100
		Me.Label16.Text = "Upcharge"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label18
		'
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.Color.DimGray
		Me.Label18.Location = New System.Drawing.Point(313, 1)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(99, 27)
		Me.Label18.TabIndex = 99
		Me.Label18.Text = "Service and Programming"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label20
		'
		Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.Color.DimGray
		Me.Label20.Location = New System.Drawing.Point(213, 5)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(84, 23)
		Me.Label20.TabIndex = 98
		Me.Label20.Text = "Labor"
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label21
		'
		Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.Color.DimGray
		Me.Label21.Location = New System.Drawing.Point(113, 5)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(102, 23)
		Me.Label21.TabIndex = 97
		Me.Label21.Text = "Markup"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'txtMod_Upcharge
		'
		Me.txtMod_Upcharge.Location = New System.Drawing.Point(415, 28)
		Me.txtMod_Upcharge.Name = "txtMod_Upcharge"
		Me.txtMod_Upcharge.Size = New System.Drawing.Size(100, 20)
		Me.txtMod_Upcharge.TabIndex = 60
		'
		'txtMod_Svr_Prog
		'
		Me.txtMod_Svr_Prog.Location = New System.Drawing.Point(314, 28)
		Me.txtMod_Svr_Prog.Name = "txtMod_Svr_Prog"
		Me.txtMod_Svr_Prog.Size = New System.Drawing.Size(100, 20)
		Me.txtMod_Svr_Prog.TabIndex = 50
		'
		'txtMod_Labor
		'
		Me.txtMod_Labor.Location = New System.Drawing.Point(213, 28)
		Me.txtMod_Labor.Name = "txtMod_Labor"
		Me.txtMod_Labor.Size = New System.Drawing.Size(100, 20)
		Me.txtMod_Labor.TabIndex = 40
		'
		'txtMod_Markup_Percents
		'
		Me.txtMod_Markup_Percents.Location = New System.Drawing.Point(113, 28)
		Me.txtMod_Markup_Percents.Name = "txtMod_Markup_Percents"
		Me.txtMod_Markup_Percents.Size = New System.Drawing.Size(100, 20)
		Me.txtMod_Markup_Percents.TabIndex = 20
		'
		'txtMod_CoG
		'
		Me.txtMod_CoG.Location = New System.Drawing.Point(12, 28)
		Me.txtMod_CoG.Name = "txtMod_CoG"
		Me.txtMod_CoG.Size = New System.Drawing.Size(100, 20)
		Me.txtMod_CoG.TabIndex = 10
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.ForeColor = System.Drawing.Color.DimGray
		Me.Label11.Location = New System.Drawing.Point(3, 0)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(66, 13)
		Me.Label11.TabIndex = 6
		Me.Label11.Text = "Global Mods"
		'
		'Label22
		'
		Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.Color.DimGray
		Me.Label22.Location = New System.Drawing.Point(13, 5)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(84, 23)
		Me.Label22.TabIndex = 96
		Me.Label22.Text = "Cost of Goods"
		Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'Label30
		'
		Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label30.ForeColor = System.Drawing.Color.MidnightBlue
		Me.Label30.Location = New System.Drawing.Point(17, 46)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(170, 20)
		Me.Label30.TabIndex = 101
		Me.Label30.Text = "*Percent or Whole amounts accepted"
		Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Label6.Location = New System.Drawing.Point(0, 459)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(794, 4)
		Me.Label6.TabIndex = 26
		'
		'SplitContainer4
		'
		Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
		Me.SplitContainer4.Location = New System.Drawing.Point(0, 713)
		Me.SplitContainer4.Name = "SplitContainer4"
		'
		'SplitContainer4.Panel1
		'
		Me.SplitContainer4.Panel1.Controls.Add(Me.buttSaveChanges)
		'
		'SplitContainer4.Panel2
		'
		Me.SplitContainer4.Panel2.Controls.Add(Me.txtCode)
		Me.SplitContainer4.Panel2.Controls.Add(Me.Label17)
		Me.SplitContainer4.Size = New System.Drawing.Size(1027, 50)
		Me.SplitContainer4.SplitterDistance = 902
		Me.SplitContainer4.TabIndex = 20
		'
		'buttSaveChanges
		'
		Me.buttSaveChanges.Dock = System.Windows.Forms.DockStyle.Fill
		Me.buttSaveChanges.Enabled = False
		Me.buttSaveChanges.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.buttSaveChanges.Location = New System.Drawing.Point(0, 0)
		Me.buttSaveChanges.Name = "buttSaveChanges"
		Me.buttSaveChanges.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
		Me.buttSaveChanges.Office2007CustomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.buttSaveChanges.Size = New System.Drawing.Size(902, 50)
		Me.buttSaveChanges.TabIndex = 15
		Me.buttSaveChanges.Text = "Save All Profile Changes"
		Me.buttSaveChanges.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
		'
		'txtCode
		'
		Me.txtCode.BackColor = System.Drawing.Color.Yellow
		Me.txtCode.Location = New System.Drawing.Point(12, 24)
		Me.txtCode.Name = "txtCode"
		Me.txtCode.Size = New System.Drawing.Size(100, 20)
		Me.txtCode.TabIndex = 6
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.Location = New System.Drawing.Point(20, 7)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(72, 13)
		Me.Label17.TabIndex = 7
		Me.Label17.Text = "Change Code"
		'
		'pGlobalMods
		'
		Me.pGlobalMods.Controls.Add(Me.Button1)
		Me.pGlobalMods.Controls.Add(Me.Label16)
		Me.pGlobalMods.Controls.Add(Me.Label11)
		Me.pGlobalMods.Controls.Add(Me.txtMod_Upcharge)
		Me.pGlobalMods.Controls.Add(Me.Label18)
		Me.pGlobalMods.Controls.Add(Me.txtMod_CoG)
		Me.pGlobalMods.Controls.Add(Me.Label20)
		Me.pGlobalMods.Controls.Add(Me.Label21)
		Me.pGlobalMods.Controls.Add(Me.Label22)
		Me.pGlobalMods.Controls.Add(Me.txtMod_Markup_Percents)
		Me.pGlobalMods.Controls.Add(Me.txtMod_Svr_Prog)
		Me.pGlobalMods.Controls.Add(Me.txtMod_Labor)
		Me.pGlobalMods.Controls.Add(Me.Label30)
		Me.pGlobalMods.Dock = System.Windows.Forms.DockStyle.Top
		Me.pGlobalMods.Location = New System.Drawing.Point(0, 0)
		Me.pGlobalMods.Name = "pGlobalMods"
		Me.pGlobalMods.Size = New System.Drawing.Size(1027, 61)
		Me.pGlobalMods.TabIndex = 21
		Me.pGlobalMods.Visible = False
		'
		'Button1
		'
		Me.Button1.Location = New System.Drawing.Point(521, 7)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(101, 44)
		Me.Button1.TabIndex = 104
		Me.Button1.Text = "How do these Mods apply?"
		Me.Button1.UseVisualStyleBackColor = True
		'
		'frm_Pricing_Profile_v2
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1027, 763)
		Me.Controls.Add(Me.tcMain)
		Me.Controls.Add(Me.MenuStrip1)
		Me.Controls.Add(Me.SplitContainer4)
		Me.Controls.Add(Me.pGlobalMods)
		Me.MainMenuStrip = Me.MenuStrip1
		Me.Name = "frm_Pricing_Profile_v3"
		Me.Text = "Pricing Profile"
		Me.MenuStrip1.ResumeLayout(False)
		Me.MenuStrip1.PerformLayout()
		CType(Me.tcMain, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tcMain.ResumeLayout(False)
		Me.UiTabPage4.ResumeLayout(False)
		Me.SplitContainer3.Panel1.ResumeLayout(False)
		Me.SplitContainer3.Panel1.PerformLayout()
		Me.SplitContainer3.Panel2.ResumeLayout(False)
		CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainer3.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.Panel2.PerformLayout()
		CType(Me.gxVehicles, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MenuStrip3.ResumeLayout(False)
		Me.MenuStrip3.PerformLayout()
		Me.Panel1.ResumeLayout(False)
		Me.Panel1.PerformLayout()
		Me.Panel4.ResumeLayout(False)
		Me.Panel4.PerformLayout()
		Me.MenuStrip5.ResumeLayout(False)
		Me.MenuStrip5.PerformLayout()
		Me.SplitContainer5.Panel1.ResumeLayout(False)
		Me.SplitContainer5.Panel1.PerformLayout()
		Me.SplitContainer5.Panel2.ResumeLayout(False)
		CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainer5.ResumeLayout(False)
		CType(Me.gxPrices, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MenuStrip4.ResumeLayout(False)
		Me.MenuStrip4.PerformLayout()
		Me.SplitContainer6.Panel1.ResumeLayout(False)
		Me.SplitContainer6.Panel1.PerformLayout()
		Me.SplitContainer6.Panel2.ResumeLayout(False)
		CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainer6.ResumeLayout(False)
		Me.SplitContainer1.Panel1.ResumeLayout(False)
		Me.SplitContainer1.Panel1.PerformLayout()
		Me.SplitContainer1.Panel2.ResumeLayout(False)
		Me.SplitContainer1.Panel2.PerformLayout()
		CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainer1.ResumeLayout(False)
		Me.tpVehicleSearch.ResumeLayout(False)
		Me.tpVehicleSearch.PerformLayout()
		CType(Me.gxVS, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel3.ResumeLayout(False)
		Me.Panel3.PerformLayout()
		Me.UiTabPage1.ResumeLayout(False)
		Me.UiTabPage1.PerformLayout()
		CType(Me.gxSnapshot, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MenuStrip6.ResumeLayout(False)
		Me.MenuStrip6.PerformLayout()
		Me.UiTabPage2.ResumeLayout(False)
		Me.UiTabPage2.PerformLayout()
		CType(Me.gxAna, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MenuStrip2.ResumeLayout(False)
		Me.MenuStrip2.PerformLayout()
		Me.tpDuplicates.ResumeLayout(False)
		Me.tpDuplicates.PerformLayout()
		CType(Me.gxAna_Dups, System.ComponentModel.ISupportInitialize).EndInit()
		Me.MenuStrip7.ResumeLayout(False)
		Me.MenuStrip7.PerformLayout()
		Me.tpAdmin.ResumeLayout(False)
		Me.tpAdmin.PerformLayout()
		Me.UiTabPage3.ResumeLayout(False)
		Me.GroupBox3.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		CType(Me.gxAccess, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainer4.Panel1.ResumeLayout(False)
		Me.SplitContainer4.Panel2.ResumeLayout(False)
		Me.SplitContainer4.Panel2.PerformLayout()
		CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SplitContainer4.ResumeLayout(False)
		Me.pGlobalMods.ResumeLayout(False)
		Me.pGlobalMods.PerformLayout()
		'
		'BrandFilterToolStripMenuItem / VendorFilterToolStripMenuItem (preferred / excluded brands and vendors of the group)
		'
		Me.BrandFilterToolStripMenuItem.Name = "BrandFilterToolStripMenuItem"
		Me.BrandFilterToolStripMenuItem.Text = "Brand Filter"
		Me.VendorFilterToolStripMenuItem.Name = "VendorFilterToolStripMenuItem"
		Me.VendorFilterToolStripMenuItem.Text = "Vendor Filter"
		Me.MenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BrandFilterToolStripMenuItem, Me.VendorFilterToolStripMenuItem})
		'
		'txtgroupname (name of the selected price group)
		'
		Me.txtgroupname.Location = New System.Drawing.Point(51, 62)
		Me.txtgroupname.MaxLength = 50
		Me.txtgroupname.Name = "txtgroupname"
		Me.txtgroupname.Size = New System.Drawing.Size(193, 26)
		Me.SplitContainer5.Panel1.Controls.Add(Me.txtgroupname)
		'
		'miniToolStrip
		'
		Me.miniToolStrip.Name = "miniToolStrip"
		Me.miniToolStrip.Visible = False
		'
		'ucOverride (editor of the selected match item)
		'
		Me.ucOverride.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer6.Panel1.Controls.Add(Me.ucOverride)
		Me.ucOverride.BringToFront()
		AddHandler Me.ucOverride.Item_Changed, AddressOf Me.ucOverride_Item_Changed

		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

End Class
End Namespace
