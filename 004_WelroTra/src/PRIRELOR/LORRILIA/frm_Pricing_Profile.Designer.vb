Namespace PRIRELOR.LORRILIA
Partial Class frm_Pricing_Profile
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VehicleGroupsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VehicleGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpgradeToV2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UiTab1 = New Janus.Windows.UI.Tab.UITab()
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gxTimeCodes = New Janus.Windows.GridEX.GridEX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tc_buttDelete = New Janus.Windows.EditControls.UIButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.tc_buttAddNew = New Janus.Windows.EditControls.UIButton()
        Me.lblTimeCode = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCharge = New System.Windows.Forms.TextBox()
        Me.tc_buttUpdate = New Janus.Windows.EditControls.UIButton()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.UiButton4 = New Janus.Windows.EditControls.UIButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UiButton3 = New Janus.Windows.EditControls.UIButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage()
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtRes_Base = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtWorking_Has = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtKeys__CostPer = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtLockedOut = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtKeys__Free = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtWorking_Without = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtProg_None = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtHS_HS = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtHS_Stand = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtProg_Req = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.gxVehicleGroups = New Janus.Windows.GridEX.GridEX()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnPlus = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtPriceMod = New System.Windows.Forms.TextBox()
        Me.btnMinus = New System.Windows.Forms.Button()
        Me.llClone = New System.Windows.Forms.LinkLabel()
        Me.llDeleteEntry = New System.Windows.Forms.LinkLabel()
        Me.llNewEntry = New System.Windows.Forms.LinkLabel()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.buttShowExample = New System.Windows.Forms.Button()
        Me.cbOverride = New Janus.Windows.EditControls.UICheckBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtPrice2 = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtMessage = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtPrice = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cbNotQuotable = New Janus.Windows.EditControls.UICheckBox()
        Me.txtGroupTitle = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.buttCopy = New System.Windows.Forms.Button()
        Me.buttPaste = New System.Windows.Forms.Button()
        Me.gxVehicles = New Janus.Windows.GridEX.GridEX()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.buttClear = New System.Windows.Forms.Button()
        Me.buttUpdate = New System.Windows.Forms.Button()
        Me.cmbMakes = New Janus.Windows.EditControls.UIComboBox()
        Me.buttAddYMM = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblYearEnd = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblYearStart = New System.Windows.Forms.Label()
        Me.txtYearStart = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtYearEnd = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.cmbModel = New Janus.Windows.EditControls.UIComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.UiTabPage5 = New Janus.Windows.UI.Tab.UITabPage()
        Me.gxMG = New Janus.Windows.GridEX.GridEX()
        Me.buttNewMasterGroup = New System.Windows.Forms.Button()
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.gxAna = New Janus.Windows.GridEX.GridEX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gxAna_Dups = New Janus.Windows.GridEX.GridEX()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.RefreshUnassignedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshDuplicatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.buttSaveChanges = New Janus.Windows.EditControls.UIButton()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab1.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gxTimeCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.UiTabPage3.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        Me.UiTabPage4.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.gxVehicleGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.gxVehicles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage5.SuspendLayout()
        CType(Me.gxMG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage2.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.gxAna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxAna_Dups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.ExportToolStripMenuItem, Me.UpgradeToV2ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(798, 24)
        Me.MenuStrip1.TabIndex = 18
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VehicleGroupsToolStripMenuItem1})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'VehicleGroupsToolStripMenuItem1
        '
        Me.VehicleGroupsToolStripMenuItem1.Name = "VehicleGroupsToolStripMenuItem1"
        Me.VehicleGroupsToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.VehicleGroupsToolStripMenuItem1.Text = "Vehicle Groups"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VehicleGroupsToolStripMenuItem})
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'VehicleGroupsToolStripMenuItem
        '
        Me.VehicleGroupsToolStripMenuItem.Name = "VehicleGroupsToolStripMenuItem"
        Me.VehicleGroupsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.VehicleGroupsToolStripMenuItem.Text = "Vehicle Groups"
        '
        'UpgradeToV2ToolStripMenuItem
        '
        Me.UpgradeToV2ToolStripMenuItem.Name = "UpgradeToV2ToolStripMenuItem"
        Me.UpgradeToV2ToolStripMenuItem.Size = New System.Drawing.Size(94, 20)
        Me.UpgradeToV2ToolStripMenuItem.Text = "Upgrade to V2"
        '
        'UiTab1
        '
        Me.UiTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiTab1.Location = New System.Drawing.Point(0, 24)
        Me.UiTab1.Name = "UiTab1"
        Me.UiTab1.Size = New System.Drawing.Size(798, 494)
        Me.UiTab1.TabIndex = 19
        Me.UiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage3, Me.UiTabPage4, Me.UiTabPage5, Me.UiTabPage2})
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.SplitContainer1)
        Me.UiTabPage1.Controls.Add(Me.Label6)
        Me.UiTabPage1.Controls.Add(Me.UiButton4)
        Me.UiTabPage1.Controls.Add(Me.Panel1)
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 28)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.UiTabPage1.Size = New System.Drawing.Size(794, 463)
        Me.UiTabPage1.TabStop = True
        Me.UiTabPage1.Text = "Time Codes / Options"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 28)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gxTimeCodes)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tc_buttDelete)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dtpEnd)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tc_buttAddNew)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblTimeCode)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtCharge)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tc_buttUpdate)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dtpStart)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtTitle)
        Me.SplitContainer1.Size = New System.Drawing.Size(794, 247)
        Me.SplitContainer1.SplitterDistance = 555
        Me.SplitContainer1.TabIndex = 17
        '
        'gxTimeCodes
        '
        Me.gxTimeCodes.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxTimeCodes.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxTimeCodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxTimeCodes.GroupByBoxVisible = False
        Me.gxTimeCodes.Location = New System.Drawing.Point(0, 0)
        Me.gxTimeCodes.Name = "gxTimeCodes"
        Me.gxTimeCodes.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Custom
        Me.gxTimeCodes.Office2007CustomColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gxTimeCodes.Size = New System.Drawing.Size(555, 247)
        Me.gxTimeCodes.TabIndex = 5
        Me.gxTimeCodes.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 19)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Start Time:"
        '
        'tc_buttDelete
        '
        Me.tc_buttDelete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tc_buttDelete.Location = New System.Drawing.Point(96, 182)
        Me.tc_buttDelete.Name = "tc_buttDelete"
        Me.tc_buttDelete.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.tc_buttDelete.Size = New System.Drawing.Size(114, 21)
        Me.tc_buttDelete.TabIndex = 16
        Me.tc_buttDelete.Text = "Delete"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(47, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 19)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Title:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 19)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "End Time:"
        '
        'dtpEnd
        '
        Me.dtpEnd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpEnd.Location = New System.Drawing.Point(96, 76)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(114, 26)
        Me.dtpEnd.TabIndex = 5
        Me.dtpEnd.Value = New Date(2000, 1, 23, 15, 59, 0, 0)
        '
        'tc_buttAddNew
        '
        Me.tc_buttAddNew.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tc_buttAddNew.Location = New System.Drawing.Point(96, 162)
        Me.tc_buttAddNew.Name = "tc_buttAddNew"
        Me.tc_buttAddNew.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.tc_buttAddNew.Size = New System.Drawing.Size(114, 21)
        Me.tc_buttAddNew.TabIndex = 15
        Me.tc_buttAddNew.Text = "Add New"
        '
        'lblTimeCode
        '
        Me.lblTimeCode.AutoSize = True
        Me.lblTimeCode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeCode.Location = New System.Drawing.Point(104, 5)
        Me.lblTimeCode.Name = "lblTimeCode"
        Me.lblTimeCode.Size = New System.Drawing.Size(54, 19)
        Me.lblTimeCode.TabIndex = 13
        Me.lblTimeCode.Text = "select"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(24, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 19)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Charge:"
        '
        'txtCharge
        '
        Me.txtCharge.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCharge.Location = New System.Drawing.Point(96, 101)
        Me.txtCharge.Name = "txtCharge"
        Me.txtCharge.Size = New System.Drawing.Size(114, 26)
        Me.txtCharge.TabIndex = 0
        Me.txtCharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tc_buttUpdate
        '
        Me.tc_buttUpdate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tc_buttUpdate.Location = New System.Drawing.Point(96, 142)
        Me.tc_buttUpdate.Name = "tc_buttUpdate"
        Me.tc_buttUpdate.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.tc_buttUpdate.Size = New System.Drawing.Size(114, 21)
        Me.tc_buttUpdate.TabIndex = 14
        Me.tc_buttUpdate.Text = "Update"
        '
        'dtpStart
        '
        Me.dtpStart.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpStart.Location = New System.Drawing.Point(96, 51)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(114, 26)
        Me.dtpStart.TabIndex = 4
        Me.dtpStart.Value = New Date(2000, 1, 23, 8, 0, 0, 0)
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(96, 26)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(114, 26)
        Me.txtTitle.TabIndex = 3
        Me.txtTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.Location = New System.Drawing.Point(0, 275)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(794, 4)
        Me.Label6.TabIndex = 26
        '
        'UiButton4
        '
        Me.UiButton4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiButton4.Location = New System.Drawing.Point(0, 5)
        Me.UiButton4.Name = "UiButton4"
        Me.UiButton4.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.UiButton4.ShowFocusRectangle = False
        Me.UiButton4.Size = New System.Drawing.Size(794, 23)
        Me.UiButton4.TabIndex = 25
        Me.UiButton4.Text = "Time Codes are based on Central Standard Time"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UiButton3)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 279)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(794, 184)
        Me.Panel1.TabIndex = 21
        '
        'UiButton3
        '
        Me.UiButton3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiButton3.Location = New System.Drawing.Point(0, 0)
        Me.UiButton3.Name = "UiButton3"
        Me.UiButton3.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.UiButton3.ShowFocusRectangle = False
        Me.UiButton3.Size = New System.Drawing.Size(794, 23)
        Me.UiButton3.TabIndex = 24
        Me.UiButton3.Text = "Options"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(77, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 22)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "10 Rating"
        Me.Label15.Visible = False
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.UiGroupBox2)
        Me.UiTabPage3.Controls.Add(Me.UiGroupBox1)
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 28)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.UiTabPage3.Size = New System.Drawing.Size(794, 463)
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "Specifics"
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.BackColor = System.Drawing.Color.White
        Me.UiGroupBox2.Controls.Add(Me.Label30)
        Me.UiGroupBox2.Controls.Add(Me.Label31)
        Me.UiGroupBox2.Controls.Add(Me.txtRes_Base)
        Me.UiGroupBox2.Controls.Add(Me.Label37)
        Me.UiGroupBox2.Controls.Add(Me.Label32)
        Me.UiGroupBox2.Controls.Add(Me.txtWorking_Has)
        Me.UiGroupBox2.Controls.Add(Me.txtKeys__CostPer)
        Me.UiGroupBox2.Controls.Add(Me.Label33)
        Me.UiGroupBox2.Controls.Add(Me.Label34)
        Me.UiGroupBox2.Controls.Add(Me.Label35)
        Me.UiGroupBox2.Controls.Add(Me.txtLockedOut)
        Me.UiGroupBox2.Controls.Add(Me.txtKeys__Free)
        Me.UiGroupBox2.Controls.Add(Me.txtWorking_Without)
        Me.UiGroupBox2.Controls.Add(Me.Label36)
        Me.UiGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiGroupBox2.Location = New System.Drawing.Point(236, 8)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(219, 318)
        Me.UiGroupBox2.TabIndex = 13
        Me.UiGroupBox2.Text = "Residential"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(37, 100)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(143, 20)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Has a Working Key"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.Location = New System.Drawing.Point(27, 254)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(87, 43)
        Me.Label31.TabIndex = 11
        Me.Label31.Text = "Cost Per Additional"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRes_Base
        '
        Me.txtRes_Base.Location = New System.Drawing.Point(116, 25)
        Me.txtRes_Base.Name = "txtRes_Base"
        Me.txtRes_Base.Size = New System.Drawing.Size(76, 26)
        Me.txtRes_Base.TabIndex = 0
        Me.txtRes_Base.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.ForeColor = System.Drawing.Color.DimGray
        Me.Label37.Location = New System.Drawing.Point(19, 62)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(91, 20)
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "Locked Out"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.DimGray
        Me.Label32.Location = New System.Drawing.Point(31, 210)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 42)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "Free with Service"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtWorking_Has
        '
        Me.txtWorking_Has.Location = New System.Drawing.Point(116, 122)
        Me.txtWorking_Has.Name = "txtWorking_Has"
        Me.txtWorking_Has.Size = New System.Drawing.Size(76, 26)
        Me.txtWorking_Has.TabIndex = 2
        Me.txtWorking_Has.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'txtKeys__CostPer
        '
        Me.txtKeys__CostPer.Location = New System.Drawing.Point(117, 262)
        Me.txtKeys__CostPer.Name = "txtKeys__CostPer"
        Me.txtKeys__CostPer.Size = New System.Drawing.Size(76, 26)
        Me.txtKeys__CostPer.TabIndex = 9
        Me.txtKeys__CostPer.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.Location = New System.Drawing.Point(64, 30)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(46, 20)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "Base"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(87, 192)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(43, 20)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "Keys"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.Color.DimGray
        Me.Label35.Location = New System.Drawing.Point(40, 127)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 20)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "With Key"
        '
        'txtLockedOut
        '
        Me.txtLockedOut.Location = New System.Drawing.Point(116, 57)
        Me.txtLockedOut.Name = "txtLockedOut"
        Me.txtLockedOut.Size = New System.Drawing.Size(76, 26)
        Me.txtLockedOut.TabIndex = 7
        Me.txtLockedOut.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'txtKeys__Free
        '
        Me.txtKeys__Free.Location = New System.Drawing.Point(116, 218)
        Me.txtKeys__Free.Name = "txtKeys__Free"
        Me.txtKeys__Free.Size = New System.Drawing.Size(76, 26)
        Me.txtKeys__Free.TabIndex = 7
        Me.txtKeys__Free.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'txtWorking_Without
        '
        Me.txtWorking_Without.Location = New System.Drawing.Point(116, 154)
        Me.txtWorking_Without.Name = "txtWorking_Without"
        Me.txtWorking_Without.Size = New System.Drawing.Size(76, 26)
        Me.txtWorking_Without.TabIndex = 5
        Me.txtWorking_Without.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.ForeColor = System.Drawing.Color.DimGray
        Me.Label36.Location = New System.Drawing.Point(40, 159)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(70, 20)
        Me.Label36.TabIndex = 6
        Me.Label36.Text = "W/O Key"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackColor = System.Drawing.Color.White
        Me.UiGroupBox1.Controls.Add(Me.Label7)
        Me.UiGroupBox1.Controls.Add(Me.Label21)
        Me.UiGroupBox1.Controls.Add(Me.txtProg_None)
        Me.UiGroupBox1.Controls.Add(Me.Label22)
        Me.UiGroupBox1.Controls.Add(Me.txtHS_HS)
        Me.UiGroupBox1.Controls.Add(Me.Label18)
        Me.UiGroupBox1.Controls.Add(Me.Label23)
        Me.UiGroupBox1.Controls.Add(Me.txtHS_Stand)
        Me.UiGroupBox1.Controls.Add(Me.txtProg_Req)
        Me.UiGroupBox1.Controls.Add(Me.Label20)
        Me.UiGroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiGroupBox1.Location = New System.Drawing.Point(11, 8)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(219, 318)
        Me.UiGroupBox1.TabIndex = 12
        Me.UiGroupBox1.Text = "Automotive"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(49, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 20)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Programming"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.Location = New System.Drawing.Point(23, 210)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 20)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "High Sec"
        '
        'txtProg_None
        '
        Me.txtProg_None.Location = New System.Drawing.Point(102, 70)
        Me.txtProg_None.Name = "txtProg_None"
        Me.txtProg_None.Size = New System.Drawing.Size(76, 26)
        Me.txtProg_None.TabIndex = 0
        Me.txtProg_None.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.Location = New System.Drawing.Point(22, 178)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(75, 20)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "Standard"
        '
        'txtHS_HS
        '
        Me.txtHS_HS.Location = New System.Drawing.Point(102, 205)
        Me.txtHS_HS.Name = "txtHS_HS"
        Me.txtHS_HS.Size = New System.Drawing.Size(76, 26)
        Me.txtHS_HS.TabIndex = 9
        Me.txtHS_HS.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(49, 75)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(47, 20)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "None"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(49, 150)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(103, 20)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "High Security"
        '
        'txtHS_Stand
        '
        Me.txtHS_Stand.Location = New System.Drawing.Point(102, 173)
        Me.txtHS_Stand.Name = "txtHS_Stand"
        Me.txtHS_Stand.Size = New System.Drawing.Size(76, 26)
        Me.txtHS_Stand.TabIndex = 7
        Me.txtHS_Stand.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'txtProg_Req
        '
        Me.txtProg_Req.Location = New System.Drawing.Point(102, 102)
        Me.txtProg_Req.Name = "txtProg_Req"
        Me.txtProg_Req.Size = New System.Drawing.Size(76, 26)
        Me.txtProg_Req.TabIndex = 5
        Me.txtProg_Req.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(22, 107)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 20)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Required"
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.SplitContainer3)
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 28)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.UiTabPage4.Size = New System.Drawing.Size(794, 463)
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
        Me.SplitContainer3.Panel1.Controls.Add(Me.gxVehicleGroups)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Panel4)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer3.Size = New System.Drawing.Size(794, 453)
        Me.SplitContainer3.SplitterDistance = 308
        Me.SplitContainer3.TabIndex = 1
        '
        'gxVehicleGroups
        '
        Me.gxVehicleGroups.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxVehicleGroups.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxVehicleGroups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxVehicleGroups.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gxVehicleGroups.GroupByBoxVisible = False
        Me.gxVehicleGroups.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.gxVehicleGroups.Location = New System.Drawing.Point(0, 65)
        Me.gxVehicleGroups.Name = "gxVehicleGroups"
        Me.gxVehicleGroups.Size = New System.Drawing.Size(308, 388)
        Me.gxVehicleGroups.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.btnPlus)
        Me.Panel4.Controls.Add(Me.Label41)
        Me.Panel4.Controls.Add(Me.txtPriceMod)
        Me.Panel4.Controls.Add(Me.btnMinus)
        Me.Panel4.Controls.Add(Me.llClone)
        Me.Panel4.Controls.Add(Me.llDeleteEntry)
        Me.Panel4.Controls.Add(Me.llNewEntry)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(308, 65)
        Me.Panel4.TabIndex = 1
        '
        'btnPlus
        '
        Me.btnPlus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPlus.Location = New System.Drawing.Point(277, 10)
        Me.btnPlus.Name = "btnPlus"
        Me.btnPlus.Size = New System.Drawing.Size(24, 23)
        Me.btnPlus.TabIndex = 23
        Me.btnPlus.Text = "+"
        Me.btnPlus.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(227, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(53, 14)
        Me.Label41.TabIndex = 26
        Me.Label41.Text = "Adjust All"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPriceMod
        '
        Me.txtPriceMod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPriceMod.Location = New System.Drawing.Point(233, 19)
        Me.txtPriceMod.Name = "txtPriceMod"
        Me.txtPriceMod.Size = New System.Drawing.Size(38, 26)
        Me.txtPriceMod.TabIndex = 25
        '
        'btnMinus
        '
        Me.btnMinus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMinus.Location = New System.Drawing.Point(277, 33)
        Me.btnMinus.Name = "btnMinus"
        Me.btnMinus.Size = New System.Drawing.Size(24, 23)
        Me.btnMinus.TabIndex = 24
        Me.btnMinus.Text = "-"
        Me.btnMinus.UseVisualStyleBackColor = True
        '
        'llClone
        '
        Me.llClone.Dock = System.Windows.Forms.DockStyle.Top
        Me.llClone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llClone.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llClone.LinkColor = System.Drawing.Color.Black
        Me.llClone.Location = New System.Drawing.Point(0, 42)
        Me.llClone.Name = "llClone"
        Me.llClone.Size = New System.Drawing.Size(308, 19)
        Me.llClone.TabIndex = 20
        Me.llClone.TabStop = True
        Me.llClone.Text = "Clone Selected Entry"
        Me.llClone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llDeleteEntry
        '
        Me.llDeleteEntry.Dock = System.Windows.Forms.DockStyle.Top
        Me.llDeleteEntry.Enabled = False
        Me.llDeleteEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llDeleteEntry.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llDeleteEntry.LinkColor = System.Drawing.Color.Black
        Me.llDeleteEntry.Location = New System.Drawing.Point(0, 19)
        Me.llDeleteEntry.Name = "llDeleteEntry"
        Me.llDeleteEntry.Size = New System.Drawing.Size(308, 23)
        Me.llDeleteEntry.TabIndex = 19
        Me.llDeleteEntry.TabStop = True
        Me.llDeleteEntry.Text = "Delete Entry"
        Me.llDeleteEntry.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llNewEntry
        '
        Me.llNewEntry.Dock = System.Windows.Forms.DockStyle.Top
        Me.llNewEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llNewEntry.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.llNewEntry.LinkColor = System.Drawing.Color.Black
        Me.llNewEntry.Location = New System.Drawing.Point(0, 0)
        Me.llNewEntry.Name = "llNewEntry"
        Me.llNewEntry.Size = New System.Drawing.Size(308, 19)
        Me.llNewEntry.TabIndex = 18
        Me.llNewEntry.TabStop = True
        Me.llNewEntry.Text = "Create New Entry"
        Me.llNewEntry.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Enabled = False
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.buttShowExample)
        Me.SplitContainer5.Panel1.Controls.Add(Me.cbOverride)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label39)
        Me.SplitContainer5.Panel1.Controls.Add(Me.txtPrice2)
        Me.SplitContainer5.Panel1.Controls.Add(Me.txtMessage)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label38)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label29)
        Me.SplitContainer5.Panel1.Controls.Add(Me.txtPrice)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label28)
        Me.SplitContainer5.Panel1.Controls.Add(Me.cbNotQuotable)
        Me.SplitContainer5.Panel1.Controls.Add(Me.txtGroupTitle)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(482, 453)
        Me.SplitContainer5.SplitterDistance = 111
        Me.SplitContainer5.TabIndex = 16
        '
        'buttShowExample
        '
        Me.buttShowExample.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttShowExample.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttShowExample.Location = New System.Drawing.Point(457, 13)
        Me.buttShowExample.Name = "buttShowExample"
        Me.buttShowExample.Size = New System.Drawing.Size(22, 19)
        Me.buttShowExample.TabIndex = 23
        Me.buttShowExample.Text = "e"
        Me.buttShowExample.UseVisualStyleBackColor = True
        '
        'cbOverride
        '
        Me.cbOverride.Location = New System.Drawing.Point(94, 85)
        Me.cbOverride.Name = "cbOverride"
        Me.cbOverride.Size = New System.Drawing.Size(139, 23)
        Me.cbOverride.TabIndex = 22
        Me.cbOverride.Text = "Include TC Amt"
        Me.cbOverride.ToolTipText = "Price will only include a timecode bump"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.DimGray
        Me.Label39.Location = New System.Drawing.Point(3, 62)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(127, 20)
        Me.Label39.TabIndex = 21
        Me.Label39.Text = "Price Box B (%2)"
        '
        'txtPrice2
        '
        Me.txtPrice2.Location = New System.Drawing.Point(133, 59)
        Me.txtPrice2.Name = "txtPrice2"
        Me.txtPrice2.Size = New System.Drawing.Size(100, 26)
        Me.txtPrice2.TabIndex = 20
        '
        'txtMessage
        '
        Me.txtMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.Location = New System.Drawing.Point(239, 32)
        Me.txtMessage.MaxLength = 500
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(240, 76)
        Me.txtMessage.TabIndex = 19
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(245, 12)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(117, 20)
        Me.Label38.TabIndex = 18
        Me.Label38.Text = "Message to Op"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.Location = New System.Drawing.Point(3, 38)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(127, 20)
        Me.Label29.TabIndex = 17
        Me.Label29.Text = "Price Box A (%1)"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(133, 34)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Size = New System.Drawing.Size(100, 26)
        Me.txtPrice.TabIndex = 16
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.DimGray
        Me.Label28.Location = New System.Drawing.Point(2, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(38, 20)
        Me.Label28.TabIndex = 15
        Me.Label28.Text = "Title"
        '
        'cbNotQuotable
        '
        Me.cbNotQuotable.Location = New System.Drawing.Point(3, 85)
        Me.cbNotQuotable.Name = "cbNotQuotable"
        Me.cbNotQuotable.Size = New System.Drawing.Size(97, 23)
        Me.cbNotQuotable.TabIndex = 10
        Me.cbNotQuotable.Text = "Quotable"
        Me.cbNotQuotable.ToolTipText = "if unchecked then these vehicles will prompt ""locksmith inspection required"""
        '
        'txtGroupTitle
        '
        Me.txtGroupTitle.Location = New System.Drawing.Point(40, 9)
        Me.txtGroupTitle.MaxLength = 50
        Me.txtGroupTitle.Name = "txtGroupTitle"
        Me.txtGroupTitle.Size = New System.Drawing.Size(193, 26)
        Me.txtGroupTitle.TabIndex = 14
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
        Me.SplitContainer6.Panel1.Controls.Add(Me.buttCopy)
        Me.SplitContainer6.Panel1.Controls.Add(Me.buttPaste)
        Me.SplitContainer6.Panel1.Controls.Add(Me.gxVehicles)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label19)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.buttClear)
        Me.SplitContainer6.Panel2.Controls.Add(Me.buttUpdate)
        Me.SplitContainer6.Panel2.Controls.Add(Me.cmbMakes)
        Me.SplitContainer6.Panel2.Controls.Add(Me.buttAddYMM)
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label24)
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label25)
        Me.SplitContainer6.Panel2.Controls.Add(Me.lblYearEnd)
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label26)
        Me.SplitContainer6.Panel2.Controls.Add(Me.lblYearStart)
        Me.SplitContainer6.Panel2.Controls.Add(Me.txtYearStart)
        Me.SplitContainer6.Panel2.Controls.Add(Me.txtYearEnd)
        Me.SplitContainer6.Panel2.Controls.Add(Me.cmbModel)
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label27)
        Me.SplitContainer6.Size = New System.Drawing.Size(482, 338)
        Me.SplitContainer6.SplitterDistance = 208
        Me.SplitContainer6.TabIndex = 0
        '
        'buttCopy
        '
        Me.buttCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCopy.Location = New System.Drawing.Point(399, 192)
        Me.buttCopy.Name = "buttCopy"
        Me.buttCopy.Size = New System.Drawing.Size(39, 23)
        Me.buttCopy.TabIndex = 51
        Me.buttCopy.Text = "Copy"
        Me.buttCopy.UseVisualStyleBackColor = True
        '
        'buttPaste
        '
        Me.buttPaste.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttPaste.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPaste.Location = New System.Drawing.Point(442, 192)
        Me.buttPaste.Name = "buttPaste"
        Me.buttPaste.Size = New System.Drawing.Size(39, 23)
        Me.buttPaste.TabIndex = 52
        Me.buttPaste.Text = "Paste"
        Me.buttPaste.UseVisualStyleBackColor = True
        '
        'gxVehicles
        '
        Me.gxVehicles.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxVehicles.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxVehicles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxVehicles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gxVehicles.GroupByBoxVisible = False
        Me.gxVehicles.Location = New System.Drawing.Point(0, 0)
        Me.gxVehicles.Name = "gxVehicles"
        Me.gxVehicles.Size = New System.Drawing.Size(482, 194)
        Me.gxVehicles.TabIndex = 13
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(0, 194)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(482, 14)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "*double click to remove a vehicle from the list."
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttClear
        '
        Me.buttClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttClear.Location = New System.Drawing.Point(368, 2)
        Me.buttClear.Name = "buttClear"
        Me.buttClear.Size = New System.Drawing.Size(47, 58)
        Me.buttClear.TabIndex = 17
        Me.buttClear.Text = "Clear"
        Me.buttClear.UseVisualStyleBackColor = True
        '
        'buttUpdate
        '
        Me.buttUpdate.Enabled = False
        Me.buttUpdate.Location = New System.Drawing.Point(280, 2)
        Me.buttUpdate.Name = "buttUpdate"
        Me.buttUpdate.Size = New System.Drawing.Size(82, 58)
        Me.buttUpdate.TabIndex = 16
        Me.buttUpdate.Text = "Update"
        Me.buttUpdate.UseVisualStyleBackColor = True
        '
        'cmbMakes
        '
        Me.cmbMakes.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbMakes.Location = New System.Drawing.Point(114, 3)
        Me.cmbMakes.Name = "cmbMakes"
        Me.cmbMakes.Size = New System.Drawing.Size(149, 26)
        Me.cmbMakes.TabIndex = 1
        '
        'buttAddYMM
        '
        Me.buttAddYMM.Location = New System.Drawing.Point(280, 67)
        Me.buttAddYMM.Name = "buttAddYMM"
        Me.buttAddYMM.Size = New System.Drawing.Size(82, 58)
        Me.buttAddYMM.TabIndex = 15
        Me.buttAddYMM.Text = "Insert"
        Me.buttAddYMM.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.DimGray
        Me.Label24.Location = New System.Drawing.Point(60, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(48, 20)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "Make"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.DimGray
        Me.Label25.Location = New System.Drawing.Point(56, 41)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(52, 20)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "Model"
        '
        'lblYearEnd
        '
        Me.lblYearEnd.AutoSize = True
        Me.lblYearEnd.BackColor = System.Drawing.SystemColors.Window
        Me.lblYearEnd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lblYearEnd.ForeColor = System.Drawing.Color.DarkGray
        Me.lblYearEnd.Location = New System.Drawing.Point(129, 102)
        Me.lblYearEnd.Name = "lblYearEnd"
        Me.lblYearEnd.Size = New System.Drawing.Size(72, 20)
        Me.lblYearEnd.TabIndex = 12
        Me.lblYearEnd.Text = "All Years"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.DimGray
        Me.Label26.Location = New System.Drawing.Point(26, 72)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(82, 20)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "Year Start"
        '
        'lblYearStart
        '
        Me.lblYearStart.AutoSize = True
        Me.lblYearStart.BackColor = System.Drawing.SystemColors.Window
        Me.lblYearStart.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lblYearStart.ForeColor = System.Drawing.Color.DarkGray
        Me.lblYearStart.Location = New System.Drawing.Point(129, 70)
        Me.lblYearStart.Name = "lblYearStart"
        Me.lblYearStart.Size = New System.Drawing.Size(72, 20)
        Me.lblYearStart.TabIndex = 11
        Me.lblYearStart.Text = "All Years"
        '
        'txtYearStart
        '
        Me.txtYearStart.Location = New System.Drawing.Point(114, 67)
        Me.txtYearStart.Name = "txtYearStart"
        Me.txtYearStart.Size = New System.Drawing.Size(100, 26)
        Me.txtYearStart.TabIndex = 7
        '
        'txtYearEnd
        '
        Me.txtYearEnd.Location = New System.Drawing.Point(114, 99)
        Me.txtYearEnd.Name = "txtYearEnd"
        Me.txtYearEnd.Size = New System.Drawing.Size(100, 26)
        Me.txtYearEnd.TabIndex = 9
        '
        'cmbModel
        '
        Me.cmbModel.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbModel.Location = New System.Drawing.Point(114, 35)
        Me.cmbModel.Name = "cmbModel"
        Me.cmbModel.Size = New System.Drawing.Size(149, 26)
        Me.cmbModel.TabIndex = 2
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.DimGray
        Me.Label27.Location = New System.Drawing.Point(32, 104)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(76, 20)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Year End"
        '
        'UiTabPage5
        '
        Me.UiTabPage5.Controls.Add(Me.gxMG)
        Me.UiTabPage5.Controls.Add(Me.buttNewMasterGroup)
        Me.UiTabPage5.Location = New System.Drawing.Point(1, 28)
        Me.UiTabPage5.Name = "UiTabPage5"
        Me.UiTabPage5.Size = New System.Drawing.Size(794, 463)
        Me.UiTabPage5.TabStop = True
        Me.UiTabPage5.Text = "Master Groups"
        '
        'gxMG
        '
        Me.gxMG.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxMG.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxMG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxMG.GroupByBoxVisible = False
        Me.gxMG.Location = New System.Drawing.Point(0, 58)
        Me.gxMG.Name = "gxMG"
        Me.gxMG.Size = New System.Drawing.Size(794, 405)
        Me.gxMG.TabIndex = 0
        '
        'buttNewMasterGroup
        '
        Me.buttNewMasterGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttNewMasterGroup.Location = New System.Drawing.Point(0, 0)
        Me.buttNewMasterGroup.Name = "buttNewMasterGroup"
        Me.buttNewMasterGroup.Size = New System.Drawing.Size(794, 58)
        Me.buttNewMasterGroup.TabIndex = 17
        Me.buttNewMasterGroup.Text = "New Master Group"
        Me.buttNewMasterGroup.UseVisualStyleBackColor = True
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.SplitContainer2)
        Me.UiTabPage2.Controls.Add(Me.MenuStrip2)
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 28)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(794, 463)
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "Unassigned/Duplicates"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.gxAna)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label5)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.gxAna_Dups)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer2.Size = New System.Drawing.Size(794, 439)
        Me.SplitContainer2.SplitterDistance = 218
        Me.SplitContainer2.TabIndex = 2
        '
        'gxAna
        '
        Me.gxAna.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxAna.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxAna.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxAna.GroupByBoxVisible = False
        Me.gxAna.Location = New System.Drawing.Point(0, 20)
        Me.gxAna.Name = "gxAna"
        Me.gxAna.Size = New System.Drawing.Size(794, 198)
        Me.gxAna.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(497, 20)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Not Assigned to Any Group:  Auto Forced to Call Locksmith for Quote"
        '
        'gxAna_Dups
        '
        Me.gxAna_Dups.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxAna_Dups.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxAna_Dups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxAna_Dups.GroupByBoxVisible = False
        Me.gxAna_Dups.Location = New System.Drawing.Point(0, 20)
        Me.gxAna_Dups.Name = "gxAna_Dups"
        Me.gxAna_Dups.Size = New System.Drawing.Size(794, 197)
        Me.gxAna_Dups.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(199, 20)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Found in Duplicate Groups"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshUnassignedToolStripMenuItem, Me.RefreshDuplicatesToolStripMenuItem})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(794, 24)
        Me.MenuStrip2.TabIndex = 3
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'RefreshUnassignedToolStripMenuItem
        '
        Me.RefreshUnassignedToolStripMenuItem.Name = "RefreshUnassignedToolStripMenuItem"
        Me.RefreshUnassignedToolStripMenuItem.Size = New System.Drawing.Size(122, 20)
        Me.RefreshUnassignedToolStripMenuItem.Text = "Refresh Unassigned"
        '
        'RefreshDuplicatesToolStripMenuItem
        '
        Me.RefreshDuplicatesToolStripMenuItem.Name = "RefreshDuplicatesToolStripMenuItem"
        Me.RefreshDuplicatesToolStripMenuItem.Size = New System.Drawing.Size(116, 20)
        Me.RefreshDuplicatesToolStripMenuItem.Text = "Refresh Duplicates"
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 518)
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
        Me.SplitContainer4.Size = New System.Drawing.Size(798, 50)
        Me.SplitContainer4.SplitterDistance = 673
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
        Me.buttSaveChanges.Size = New System.Drawing.Size(673, 50)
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
        'frm_Pricing_Profile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 568)
        Me.Controls.Add(Me.UiTab1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.SplitContainer4)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = FILE_TAG
        Me.Text = "Pricing Profile"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab1.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gxTimeCodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.UiTabPage3.ResumeLayout(False)
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.UiTabPage4.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.gxVehicleGroups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.Panel2.PerformLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.gxVehicles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage5.ResumeLayout(False)
        CType(Me.gxMG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.gxAna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxAna_Dups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
