Partial Class frm_Digital_Accounting
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Digital_Accounting))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpHeader = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gxLocs = New Janus.Windows.GridEX.GridEX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.buttSaveNotes = New System.Windows.Forms.Button()
        Me.gxTech_List = New Janus.Windows.GridEX.GridEX()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.buttLocationSearch = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.tpDetails = New System.Windows.Forms.TabPage()
        Me.pbProgress = New System.Windows.Forms.ProgressBar()
        Me.gxDetails = New Janus.Windows.GridEX.GridEX()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.pDate_Selection = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.lblAllDays = New System.Windows.Forms.Label()
        Me.lblD1 = New System.Windows.Forms.Label()
        Me.lblD2 = New System.Windows.Forms.Label()
        Me.lblD3 = New System.Windows.Forms.Label()
        Me.lblD4 = New System.Windows.Forms.Label()
        Me.lblD5 = New System.Windows.Forms.Label()
        Me.lblD6 = New System.Windows.Forms.Label()
        Me.lblD7 = New System.Windows.Forms.Label()
        Me.lblD8 = New System.Windows.Forms.Label()
        Me.lblD9 = New System.Windows.Forms.Label()
        Me.lblD10 = New System.Windows.Forms.Label()
        Me.lblD11 = New System.Windows.Forms.Label()
        Me.lblD12 = New System.Windows.Forms.Label()
        Me.lblD13 = New System.Windows.Forms.Label()
        Me.lblD14 = New System.Windows.Forms.Label()
        Me.lblD15 = New System.Windows.Forms.Label()
        Me.lblD16 = New System.Windows.Forms.Label()
        Me.lblAllDays2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gxDetails__Total = New Janus.Windows.GridEX.GridEX()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.gxSide_Totals = New Janus.Windows.GridEX.GridEX()
        Me.gxDeposits = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.NewDepositToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepositToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.buttExport_Deposits = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.buttConfirmer = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.buttPersonnel = New System.Windows.Forms.Button()
        Me.buttReCal = New System.Windows.Forms.Button()
        Me.rbConfirmed = New System.Windows.Forms.RadioButton()
        Me.buttNewCall = New System.Windows.Forms.Button()
        Me.rbPending = New System.Windows.Forms.RadioButton()
        Me.buttConfirm_All_Pending = New System.Windows.Forms.Button()
        Me.rbUnconfirmed = New System.Windows.Forms.RadioButton()
        Me.rbUnReported = New System.Windows.Forms.RadioButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaxEverythingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoPromptOnBalancedConfirmToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoReCalOnPendingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisableAutoShiftTaxable = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoPromptAndRollRightClickMenuOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearOOAOnAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetOrderOfColumnsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtraColumnsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuotedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayVsInvoicedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaborPayVsInvoicedLaborPercentageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HolHazPayHolHazToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OOAOOAPayOOAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.POToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Column__Service_Labor = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartsTaxedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartsNonTaxedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaborTaxedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LaborNonTaxedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SurchargeTaxedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SurchangeNonTaxedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartsLaborSurchargeTaxedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PartsLaborSurchargeNonTaxedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TechNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompletedDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DigitalInvoicesRequiredToBePulledToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditCardAuthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BreakdownTotalsrightSideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayBreakdownToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FiltersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllFiltersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaxAreaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.paymentMI_Cash = New System.Windows.Forms.ToolStripMenuItem()
        Me.paymentMI_Check = New System.Windows.Forms.ToolStripMenuItem()
        Me.paymentMI_Credit = New System.Windows.Forms.ToolStripMenuItem()
        Me.paymentMI_Accounts = New System.Windows.Forms.ToolStripMenuItem()
        Me.ServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CDUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BatteryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JumpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PickToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CDUBatteryGasJumpTireLockPickToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutomotiveLocksmithToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BusinessLocksmithToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResidentialLocksmithToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllLocksmithToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PullDigitalInvoicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TBAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TBConfirmedCallsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountingCallSearchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FetchCallByCallIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayBreakdownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SquareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScanPayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReformPartsAndLaborBasedOnTaxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaxesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TaxAreasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuthorizedAdjustmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuitemNewAuthAdj = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RulesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanmenixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoGuidesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PayPeriodSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpensesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SquareCCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaySelectorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tpDepositsAndExpenses = New System.Windows.Forms.TabPage()
        Me.gxDandE = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip3 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttSet_PayPeriod = New System.Windows.Forms.Button()
        Me.cmbTech = New System.Windows.Forms.ComboBox()
        Me.buttDate_Range = New System.Windows.Forms.Button()
        Me.cmbMasterAccount = New System.Windows.Forms.ComboBox()
        Me.buttMA_Loc_Lookup = New System.Windows.Forms.Button()
        Me.pNewDateRange = New System.Windows.Forms.Panel()
        Me.buttNewDateRange = New System.Windows.Forms.Button()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.cmbPP = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tmrAnimation = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.tpHeader.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gxLocs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.gxTech_List, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.tpDetails.SuspendLayout()
        CType(Me.gxDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDate_Selection.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.gxDetails__Total, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.gxSide_Totals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxDeposits, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.tpDepositsAndExpenses.SuspendLayout()
        CType(Me.gxDandE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pNewDateRange.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpHeader)
        Me.TabControl1.Controls.Add(Me.tpDetails)
        Me.TabControl1.Controls.Add(Me.tpDepositsAndExpenses)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 88)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1542, 755)
        Me.TabControl1.TabIndex = 0
        '
        'tpHeader
        '
        Me.tpHeader.Controls.Add(Me.SplitContainer1)
        Me.tpHeader.Location = New System.Drawing.Point(4, 29)
        Me.tpHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpHeader.Name = "tpHeader"
        Me.tpHeader.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpHeader.Size = New System.Drawing.Size(1534, 722)
        Me.tpHeader.TabIndex = 0
        Me.tpHeader.Text = "Header"
        Me.tpHeader.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(4, 5)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gxLocs)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel5)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.gxTech_List)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel6)
        Me.SplitContainer1.Size = New System.Drawing.Size(1526, 712)
        Me.SplitContainer1.SplitterDistance = 127
        Me.SplitContainer1.SplitterWidth = 6
        Me.SplitContainer1.TabIndex = 0
        '
        'gxLocs
        '
        Me.gxLocs.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxLocs.BackColor = System.Drawing.Color.White
        Me.gxLocs.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxLocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxLocs.GroupByBoxVisible = False
        Me.gxLocs.Location = New System.Drawing.Point(0, 0)
        Me.gxLocs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxLocs.Name = "gxLocs"
        Me.gxLocs.Size = New System.Drawing.Size(743, 127)
        Me.gxLocs.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(743, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(36, 100)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "N" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "O" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "T" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "S"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtNotes)
        Me.Panel5.Controls.Add(Me.buttSaveNotes)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(779, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(747, 127)
        Me.Panel5.TabIndex = 6
        '
        'txtNotes
        '
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Enabled = False
        Me.txtNotes.Location = New System.Drawing.Point(0, 0)
        Me.txtNotes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(747, 92)
        Me.txtNotes.TabIndex = 0
        '
        'buttSaveNotes
        '
        Me.buttSaveNotes.BackColor = System.Drawing.Color.Honeydew
        Me.buttSaveNotes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.buttSaveNotes.Location = New System.Drawing.Point(0, 92)
        Me.buttSaveNotes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSaveNotes.Name = "buttSaveNotes"
        Me.buttSaveNotes.Size = New System.Drawing.Size(747, 35)
        Me.buttSaveNotes.TabIndex = 1
        Me.buttSaveNotes.Text = "Save"
        Me.buttSaveNotes.UseVisualStyleBackColor = False
        Me.buttSaveNotes.Visible = False
        '
        'gxTech_List
        '
        Me.gxTech_List.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxTech_List.BackColor = System.Drawing.Color.White
        Me.gxTech_List.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxTech_List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxTech_List.GroupByBoxVisible = False
        Me.gxTech_List.Location = New System.Drawing.Point(0, 37)
        Me.gxTech_List.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxTech_List.Name = "gxTech_List"
        Me.gxTech_List.Size = New System.Drawing.Size(1526, 542)
        Me.gxTech_List.TabIndex = 4
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.lblTitle)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1526, 37)
        Me.Panel6.TabIndex = 6
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.buttLocationSearch)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(211, 0)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(300, 37)
        Me.Panel7.TabIndex = 9
        '
        'buttLocationSearch
        '
        Me.buttLocationSearch.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.buttLocationSearch.BackgroundImage = Global.WelroTra.My.Resources.Resources.baseline_search_black_24dp
        Me.buttLocationSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.buttLocationSearch.Location = New System.Drawing.Point(0, 0)
        Me.buttLocationSearch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttLocationSearch.Name = "buttLocationSearch"
        Me.buttLocationSearch.Size = New System.Drawing.Size(30, 31)
        Me.buttLocationSearch.TabIndex = 7
        Me.buttLocationSearch.UseVisualStyleBackColor = True
        Me.buttLocationSearch.Visible = False
        '
        'Label8
        '
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Location = New System.Drawing.Point(184, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 37)
        Me.Label8.TabIndex = 8
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(184, 33)
        Me.lblTitle.TabIndex = 5
        Me.lblTitle.Text = "New Orleans"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpDetails
        '
        Me.tpDetails.Controls.Add(Me.pbProgress)
        Me.tpDetails.Controls.Add(Me.gxDetails)
        Me.tpDetails.Controls.Add(Me.pDate_Selection)
        Me.tpDetails.Controls.Add(Me.gxDetails__Total)
        Me.tpDetails.Controls.Add(Me.Panel4)
        Me.tpDetails.Controls.Add(Me.SplitContainer2)
        Me.tpDetails.Controls.Add(Me.Panel2)
        Me.tpDetails.Location = New System.Drawing.Point(4, 29)
        Me.tpDetails.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpDetails.Name = "tpDetails"
        Me.tpDetails.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpDetails.Size = New System.Drawing.Size(1534, 722)
        Me.tpDetails.TabIndex = 1
        Me.tpDetails.Text = "Details"
        Me.tpDetails.UseVisualStyleBackColor = True
        '
        'pbProgress
        '
        Me.pbProgress.ForeColor = System.Drawing.Color.Green
        Me.pbProgress.Location = New System.Drawing.Point(177, 260)
        Me.pbProgress.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.Size = New System.Drawing.Size(816, 82)
        Me.pbProgress.Step = 1
        Me.pbProgress.TabIndex = 81
        Me.pbProgress.Visible = False
        '
        'gxDetails
        '
        Me.gxDetails.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxDetails.BackColor = System.Drawing.Color.White
        Me.gxDetails.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxDetails.GroupByBoxVisible = False
        Me.gxDetails.ImageList = Me.ImageList1
        Me.gxDetails.Location = New System.Drawing.Point(4, 163)
        Me.gxDetails.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxDetails.Name = "gxDetails"
        Me.gxDetails.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxDetails.Size = New System.Drawing.Size(1228, 294)
        Me.gxDetails.TabIndex = 85
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "light_12_blue.png")
        Me.ImageList1.Images.SetKeyName(1, "clip12x12.png")
        '
        'pDate_Selection
        '
        Me.pDate_Selection.Controls.Add(Me.Panel8)
        Me.pDate_Selection.Controls.Add(Me.Label5)
        Me.pDate_Selection.Dock = System.Windows.Forms.DockStyle.Top
        Me.pDate_Selection.Location = New System.Drawing.Point(4, 137)
        Me.pDate_Selection.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pDate_Selection.Name = "pDate_Selection"
        Me.pDate_Selection.Size = New System.Drawing.Size(1228, 26)
        Me.pDate_Selection.TabIndex = 93
        Me.pDate_Selection.Visible = False
        '
        'Panel8
        '
        Me.Panel8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel8.Controls.Add(Me.lblAllDays)
        Me.Panel8.Controls.Add(Me.lblD1)
        Me.Panel8.Controls.Add(Me.lblD2)
        Me.Panel8.Controls.Add(Me.lblD3)
        Me.Panel8.Controls.Add(Me.lblD4)
        Me.Panel8.Controls.Add(Me.lblD5)
        Me.Panel8.Controls.Add(Me.lblD6)
        Me.Panel8.Controls.Add(Me.lblD7)
        Me.Panel8.Controls.Add(Me.lblD8)
        Me.Panel8.Controls.Add(Me.lblD9)
        Me.Panel8.Controls.Add(Me.lblD10)
        Me.Panel8.Controls.Add(Me.lblD11)
        Me.Panel8.Controls.Add(Me.lblD12)
        Me.Panel8.Controls.Add(Me.lblD13)
        Me.Panel8.Controls.Add(Me.lblD14)
        Me.Panel8.Controls.Add(Me.lblD15)
        Me.Panel8.Controls.Add(Me.lblD16)
        Me.Panel8.Controls.Add(Me.lblAllDays2)
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Location = New System.Drawing.Point(7, 0)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1209, 26)
        Me.Panel8.TabIndex = 20
        '
        'lblAllDays
        '
        Me.lblAllDays.AutoSize = True
        Me.lblAllDays.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblAllDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAllDays.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblAllDays.Location = New System.Drawing.Point(256, 0)
        Me.lblAllDays.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAllDays.Name = "lblAllDays"
        Me.lblAllDays.Size = New System.Drawing.Size(68, 22)
        Me.lblAllDays.TabIndex = 0
        Me.lblAllDays.Text = "All Days"
        '
        'lblD1
        '
        Me.lblD1.AutoSize = True
        Me.lblD1.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD1.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD1.Location = New System.Drawing.Point(324, 0)
        Me.lblD1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD1.Name = "lblD1"
        Me.lblD1.Size = New System.Drawing.Size(33, 22)
        Me.lblD1.TabIndex = 1
        Me.lblD1.Text = "1st"
        '
        'lblD2
        '
        Me.lblD2.AutoSize = True
        Me.lblD2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD2.Location = New System.Drawing.Point(357, 0)
        Me.lblD2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD2.Name = "lblD2"
        Me.lblD2.Size = New System.Drawing.Size(33, 22)
        Me.lblD2.TabIndex = 2
        Me.lblD2.Text = "1st"
        '
        'lblD3
        '
        Me.lblD3.AutoSize = True
        Me.lblD3.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD3.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD3.Location = New System.Drawing.Point(390, 0)
        Me.lblD3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD3.Name = "lblD3"
        Me.lblD3.Size = New System.Drawing.Size(33, 22)
        Me.lblD3.TabIndex = 3
        Me.lblD3.Text = "1st"
        '
        'lblD4
        '
        Me.lblD4.AutoSize = True
        Me.lblD4.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD4.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD4.Location = New System.Drawing.Point(423, 0)
        Me.lblD4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD4.Name = "lblD4"
        Me.lblD4.Size = New System.Drawing.Size(33, 22)
        Me.lblD4.TabIndex = 4
        Me.lblD4.Text = "1st"
        '
        'lblD5
        '
        Me.lblD5.AutoSize = True
        Me.lblD5.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD5.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD5.Location = New System.Drawing.Point(456, 0)
        Me.lblD5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD5.Name = "lblD5"
        Me.lblD5.Size = New System.Drawing.Size(33, 22)
        Me.lblD5.TabIndex = 5
        Me.lblD5.Text = "1st"
        '
        'lblD6
        '
        Me.lblD6.AutoSize = True
        Me.lblD6.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD6.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD6.Location = New System.Drawing.Point(489, 0)
        Me.lblD6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD6.Name = "lblD6"
        Me.lblD6.Size = New System.Drawing.Size(33, 22)
        Me.lblD6.TabIndex = 6
        Me.lblD6.Text = "1st"
        '
        'lblD7
        '
        Me.lblD7.AutoSize = True
        Me.lblD7.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD7.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD7.Location = New System.Drawing.Point(522, 0)
        Me.lblD7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD7.Name = "lblD7"
        Me.lblD7.Size = New System.Drawing.Size(33, 22)
        Me.lblD7.TabIndex = 7
        Me.lblD7.Text = "1st"
        '
        'lblD8
        '
        Me.lblD8.AutoSize = True
        Me.lblD8.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD8.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD8.Location = New System.Drawing.Point(555, 0)
        Me.lblD8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD8.Name = "lblD8"
        Me.lblD8.Size = New System.Drawing.Size(33, 22)
        Me.lblD8.TabIndex = 8
        Me.lblD8.Text = "1st"
        '
        'lblD9
        '
        Me.lblD9.AutoSize = True
        Me.lblD9.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD9.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD9.Location = New System.Drawing.Point(588, 0)
        Me.lblD9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD9.Name = "lblD9"
        Me.lblD9.Size = New System.Drawing.Size(33, 22)
        Me.lblD9.TabIndex = 9
        Me.lblD9.Text = "1st"
        '
        'lblD10
        '
        Me.lblD10.AutoSize = True
        Me.lblD10.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD10.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD10.Location = New System.Drawing.Point(621, 0)
        Me.lblD10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD10.Name = "lblD10"
        Me.lblD10.Size = New System.Drawing.Size(33, 22)
        Me.lblD10.TabIndex = 10
        Me.lblD10.Text = "1st"
        '
        'lblD11
        '
        Me.lblD11.AutoSize = True
        Me.lblD11.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD11.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD11.Location = New System.Drawing.Point(654, 0)
        Me.lblD11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD11.Name = "lblD11"
        Me.lblD11.Size = New System.Drawing.Size(33, 22)
        Me.lblD11.TabIndex = 11
        Me.lblD11.Text = "1st"
        '
        'lblD12
        '
        Me.lblD12.AutoSize = True
        Me.lblD12.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD12.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD12.Location = New System.Drawing.Point(687, 0)
        Me.lblD12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD12.Name = "lblD12"
        Me.lblD12.Size = New System.Drawing.Size(33, 22)
        Me.lblD12.TabIndex = 12
        Me.lblD12.Text = "1st"
        '
        'lblD13
        '
        Me.lblD13.AutoSize = True
        Me.lblD13.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD13.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD13.Location = New System.Drawing.Point(720, 0)
        Me.lblD13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD13.Name = "lblD13"
        Me.lblD13.Size = New System.Drawing.Size(33, 22)
        Me.lblD13.TabIndex = 13
        Me.lblD13.Text = "1st"
        '
        'lblD14
        '
        Me.lblD14.AutoSize = True
        Me.lblD14.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD14.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD14.Location = New System.Drawing.Point(753, 0)
        Me.lblD14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD14.Name = "lblD14"
        Me.lblD14.Size = New System.Drawing.Size(33, 22)
        Me.lblD14.TabIndex = 14
        Me.lblD14.Text = "1st"
        '
        'lblD15
        '
        Me.lblD15.AutoSize = True
        Me.lblD15.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD15.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD15.Location = New System.Drawing.Point(786, 0)
        Me.lblD15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD15.Name = "lblD15"
        Me.lblD15.Size = New System.Drawing.Size(33, 22)
        Me.lblD15.TabIndex = 15
        Me.lblD15.Text = "1st"
        '
        'lblD16
        '
        Me.lblD16.AutoSize = True
        Me.lblD16.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblD16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblD16.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblD16.Location = New System.Drawing.Point(819, 0)
        Me.lblD16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblD16.Name = "lblD16"
        Me.lblD16.Size = New System.Drawing.Size(33, 22)
        Me.lblD16.TabIndex = 16
        Me.lblD16.Text = "1st"
        '
        'lblAllDays2
        '
        Me.lblAllDays2.AutoSize = True
        Me.lblAllDays2.BackColor = System.Drawing.Color.LightSkyBlue
        Me.lblAllDays2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAllDays2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblAllDays2.Location = New System.Drawing.Point(852, 0)
        Me.lblAllDays2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAllDays2.Name = "lblAllDays2"
        Me.lblAllDays2.Size = New System.Drawing.Size(68, 22)
        Me.lblAllDays2.TabIndex = 17
        Me.lblAllDays2.Text = "All Days"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Location = New System.Drawing.Point(920, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(289, 20)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = ": ""Left and Right Mouse Buttons to Set"""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(76, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 23)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "   "
        '
        'gxDetails__Total
        '
        Me.gxDetails__Total.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxDetails__Total.BackColor = System.Drawing.Color.White
        Me.gxDetails__Total.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxDetails__Total.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gxDetails__Total.GroupByBoxVisible = False
        Me.gxDetails__Total.Location = New System.Drawing.Point(4, 457)
        Me.gxDetails__Total.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxDetails__Total.Name = "gxDetails__Total"
        Me.gxDetails__Total.ScrollBars = Janus.Windows.GridEX.ScrollBars.None
        Me.gxDetails__Total.Size = New System.Drawing.Size(1228, 106)
        Me.gxDetails__Total.TabIndex = 86
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(4, 563)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1228, 154)
        Me.Panel4.TabIndex = 84
        Me.Panel4.Visible = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Right
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(1232, 137)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.gxSide_Totals)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.gxDeposits)
        Me.SplitContainer2.Panel2.Controls.Add(Me.MenuStrip2)
        Me.SplitContainer2.Size = New System.Drawing.Size(298, 580)
        Me.SplitContainer2.SplitterDistance = 428
        Me.SplitContainer2.SplitterWidth = 6
        Me.SplitContainer2.TabIndex = 87
        '
        'gxSide_Totals
        '
        Me.gxSide_Totals.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxSide_Totals.BackColor = System.Drawing.Color.White
        Me.gxSide_Totals.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxSide_Totals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxSide_Totals.GroupByBoxVisible = False
        Me.gxSide_Totals.ImageList = Me.ImageList1
        Me.gxSide_Totals.Location = New System.Drawing.Point(0, 0)
        Me.gxSide_Totals.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxSide_Totals.Name = "gxSide_Totals"
        Me.gxSide_Totals.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxSide_Totals.Size = New System.Drawing.Size(298, 428)
        Me.gxSide_Totals.TabIndex = 86
        '
        'gxDeposits
        '
        Me.gxDeposits.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxDeposits.BackColor = System.Drawing.Color.White
        Me.gxDeposits.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxDeposits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxDeposits.GroupByBoxVisible = False
        Me.gxDeposits.ImageList = Me.ImageList1
        Me.gxDeposits.Location = New System.Drawing.Point(0, 33)
        Me.gxDeposits.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxDeposits.Name = "gxDeposits"
        Me.gxDeposits.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxDeposits.Size = New System.Drawing.Size(298, 113)
        Me.gxDeposits.TabIndex = 87
        '
        'MenuStrip2
        '
        Me.MenuStrip2.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewDepositToolStripMenuItem, Me.buttExport_Deposits})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(298, 33)
        Me.MenuStrip2.TabIndex = 0
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'NewDepositToolStripMenuItem
        '
        Me.NewDepositToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DepositToolStripMenuItem, Me.ExpenseToolStripMenuItem})
        Me.NewDepositToolStripMenuItem.Name = "NewDepositToolStripMenuItem"
        Me.NewDepositToolStripMenuItem.Size = New System.Drawing.Size(108, 29)
        Me.NewDepositToolStripMenuItem.Text = "New Entry"
        '
        'DepositToolStripMenuItem
        '
        Me.DepositToolStripMenuItem.Name = "DepositToolStripMenuItem"
        Me.DepositToolStripMenuItem.Size = New System.Drawing.Size(178, 34)
        Me.DepositToolStripMenuItem.Text = "Deposit"
        '
        'ExpenseToolStripMenuItem
        '
        Me.ExpenseToolStripMenuItem.Name = "ExpenseToolStripMenuItem"
        Me.ExpenseToolStripMenuItem.Size = New System.Drawing.Size(178, 34)
        Me.ExpenseToolStripMenuItem.Text = "Expense"
        '
        'buttExport_Deposits
        '
        Me.buttExport_Deposits.Name = "buttExport_Deposits"
        Me.buttExport_Deposits.Size = New System.Drawing.Size(79, 29)
        Me.buttExport_Deposits.Text = "Export"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.MenuStrip1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 5)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1526, 132)
        Me.Panel2.TabIndex = 82
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.buttConfirmer)
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Controls.Add(Me.buttPersonnel)
        Me.Panel3.Controls.Add(Me.buttReCal)
        Me.Panel3.Controls.Add(Me.rbConfirmed)
        Me.Panel3.Controls.Add(Me.buttNewCall)
        Me.Panel3.Controls.Add(Me.rbPending)
        Me.Panel3.Controls.Add(Me.buttConfirm_All_Pending)
        Me.Panel3.Controls.Add(Me.rbUnconfirmed)
        Me.Panel3.Controls.Add(Me.rbUnReported)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 33)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1526, 99)
        Me.Panel3.TabIndex = 92
        '
        'buttConfirmer
        '
        Me.buttConfirmer.BackColor = System.Drawing.Color.White
        Me.buttConfirmer.BackgroundImage = Global.WelroTra.My.Resources.Resources.check_0_1x
        Me.buttConfirmer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.buttConfirmer.Enabled = False
        Me.buttConfirmer.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttConfirmer.Location = New System.Drawing.Point(1104, 6)
        Me.buttConfirmer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttConfirmer.Name = "buttConfirmer"
        Me.buttConfirmer.Size = New System.Drawing.Size(82, 85)
        Me.buttConfirmer.TabIndex = 92
        Me.buttConfirmer.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(1394, 6)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(111, 82)
        Me.GroupBox1.TabIndex = 91
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "color key"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label27.Location = New System.Drawing.Point(9, 40)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(78, 17)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Completed"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.LightGreen
        Me.Label26.Location = New System.Drawing.Point(62, 57)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 18)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "GOA"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.LightSalmon
        Me.Label16.Location = New System.Drawing.Point(12, 57)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 18)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Cancel"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.Location = New System.Drawing.Point(9, 22)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 18)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Click Me"
        '
        'buttPersonnel
        '
        Me.buttPersonnel.BackColor = System.Drawing.Color.White
        Me.buttPersonnel.Image = Global.WelroTra.My.Resources.Resources.employee
        Me.buttPersonnel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttPersonnel.Location = New System.Drawing.Point(4, 6)
        Me.buttPersonnel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttPersonnel.Name = "buttPersonnel"
        Me.buttPersonnel.Size = New System.Drawing.Size(82, 85)
        Me.buttPersonnel.TabIndex = 86
        Me.buttPersonnel.Text = "Profile"
        Me.buttPersonnel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.buttPersonnel.UseVisualStyleBackColor = False
        '
        'buttReCal
        '
        Me.buttReCal.ForeColor = System.Drawing.Color.Black
        Me.buttReCal.Location = New System.Drawing.Point(1210, 8)
        Me.buttReCal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttReCal.Name = "buttReCal"
        Me.buttReCal.Size = New System.Drawing.Size(165, 80)
        Me.buttReCal.TabIndex = 90
        Me.buttReCal.Text = "Recalculate Displayed Invoices"
        Me.buttReCal.UseVisualStyleBackColor = True
        '
        'rbConfirmed
        '
        Me.rbConfirmed.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbConfirmed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rbConfirmed.ForeColor = System.Drawing.Color.Teal
        Me.rbConfirmed.Location = New System.Drawing.Point(687, 6)
        Me.rbConfirmed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbConfirmed.Name = "rbConfirmed"
        Me.rbConfirmed.Size = New System.Drawing.Size(204, 85)
        Me.rbConfirmed.TabIndex = 84
        Me.rbConfirmed.Text = "Confirmed:  Calls are 100% accurate."
        Me.rbConfirmed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbConfirmed.UseVisualStyleBackColor = False
        '
        'buttNewCall
        '
        Me.buttNewCall.BackColor = System.Drawing.Color.White
        Me.buttNewCall.Location = New System.Drawing.Point(94, 6)
        Me.buttNewCall.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttNewCall.Name = "buttNewCall"
        Me.buttNewCall.Size = New System.Drawing.Size(90, 83)
        Me.buttNewCall.TabIndex = 88
        Me.buttNewCall.Text = "Input New Call"
        Me.buttNewCall.UseVisualStyleBackColor = False
        '
        'rbPending
        '
        Me.rbPending.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPending.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rbPending.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rbPending.ForeColor = System.Drawing.Color.Teal
        Me.rbPending.Location = New System.Drawing.Point(398, 6)
        Me.rbPending.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbPending.Name = "rbPending"
        Me.rbPending.Size = New System.Drawing.Size(204, 85)
        Me.rbPending.TabIndex = 83
        Me.rbPending.Text = "Pending:  Current working batch."
        Me.rbPending.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbPending.UseVisualStyleBackColor = False
        '
        'buttConfirm_All_Pending
        '
        Me.buttConfirm_All_Pending.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttConfirm_All_Pending.Enabled = False
        Me.buttConfirm_All_Pending.Location = New System.Drawing.Point(602, 6)
        Me.buttConfirm_All_Pending.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttConfirm_All_Pending.Name = "buttConfirm_All_Pending"
        Me.buttConfirm_All_Pending.Size = New System.Drawing.Size(86, 85)
        Me.buttConfirm_All_Pending.TabIndex = 87
        Me.buttConfirm_All_Pending.Text = "Confirm All Pending"
        Me.buttConfirm_All_Pending.UseVisualStyleBackColor = False
        '
        'rbUnconfirmed
        '
        Me.rbUnconfirmed.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbUnconfirmed.BackColor = System.Drawing.Color.LightGray
        Me.rbUnconfirmed.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.rbUnconfirmed.Location = New System.Drawing.Point(194, 6)
        Me.rbUnconfirmed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbUnconfirmed.Name = "rbUnconfirmed"
        Me.rbUnconfirmed.Size = New System.Drawing.Size(204, 85)
        Me.rbUnconfirmed.TabIndex = 82
        Me.rbUnconfirmed.Text = "Unconfirmed:  These calls have not been looked at."
        Me.rbUnconfirmed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbUnconfirmed.UseVisualStyleBackColor = False
        '
        'rbUnReported
        '
        Me.rbUnReported.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbUnReported.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rbUnReported.ForeColor = System.Drawing.Color.Teal
        Me.rbUnReported.Location = New System.Drawing.Point(891, 6)
        Me.rbUnReported.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbUnReported.Name = "rbUnReported"
        Me.rbUnReported.Size = New System.Drawing.Size(204, 85)
        Me.rbUnReported.TabIndex = 85
        Me.rbUnReported.Text = "Unreported:  Calls not invoiced."
        Me.rbUnReported.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbUnReported.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.ExportsToolStripMenuItem, Me.FiltersToolStripMenuItem, Me.PullDigitalInvoicesToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.ResearchToolStripMenuItem, Me.ActionsToolStripMenuItem, Me.TaxesToolStripMenuItem, Me.AuthorizedAdjustmentsToolStripMenuItem, Me.RulesToolStripMenuItem, Me.LanmenixToolStripMenuItem, Me.VideoGuidesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1526, 33)
        Me.MenuStrip1.TabIndex = 89
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TaxEverythingToolStripMenuItem, Me.NoPromptOnBalancedConfirmToolStripMenuItem, Me.AutoReCalOnPendingToolStripMenuItem, Me.DisableAutoShiftTaxable, Me.NoPromptAndRollRightClickMenuOptionsToolStripMenuItem, Me.ClearOOAOnAccountsToolStripMenuItem, Me.ToolStripMenuItem1, Me.ResetOrderOfColumnsToolStripMenuItem, Me.ExtraColumnsToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(92, 29)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'TaxEverythingToolStripMenuItem
        '
        Me.TaxEverythingToolStripMenuItem.Name = "TaxEverythingToolStripMenuItem"
        Me.TaxEverythingToolStripMenuItem.Size = New System.Drawing.Size(479, 34)
        Me.TaxEverythingToolStripMenuItem.Text = "Tax Everything"
        '
        'NoPromptOnBalancedConfirmToolStripMenuItem
        '
        Me.NoPromptOnBalancedConfirmToolStripMenuItem.Name = "NoPromptOnBalancedConfirmToolStripMenuItem"
        Me.NoPromptOnBalancedConfirmToolStripMenuItem.Size = New System.Drawing.Size(479, 34)
        Me.NoPromptOnBalancedConfirmToolStripMenuItem.Text = "No Prompt on Balanced Confirm"
        '
        'AutoReCalOnPendingToolStripMenuItem
        '
        Me.AutoReCalOnPendingToolStripMenuItem.Name = "AutoReCalOnPendingToolStripMenuItem"
        Me.AutoReCalOnPendingToolStripMenuItem.Size = New System.Drawing.Size(479, 34)
        Me.AutoReCalOnPendingToolStripMenuItem.Text = "Auto ReCal on Pending"
        '
        'DisableAutoShiftTaxable
        '
        Me.DisableAutoShiftTaxable.Name = "DisableAutoShiftTaxable"
        Me.DisableAutoShiftTaxable.Size = New System.Drawing.Size(479, 34)
        Me.DisableAutoShiftTaxable.Text = "Disable Auto Shift Taxable to Non Taxable"
        '
        'NoPromptAndRollRightClickMenuOptionsToolStripMenuItem
        '
        Me.NoPromptAndRollRightClickMenuOptionsToolStripMenuItem.Name = "NoPromptAndRollRightClickMenuOptionsToolStripMenuItem"
        Me.NoPromptAndRollRightClickMenuOptionsToolStripMenuItem.Size = New System.Drawing.Size(479, 34)
        Me.NoPromptAndRollRightClickMenuOptionsToolStripMenuItem.Text = "No Prompt and Roll Right Click Menu Options"
        '
        'ClearOOAOnAccountsToolStripMenuItem
        '
        Me.ClearOOAOnAccountsToolStripMenuItem.Name = "ClearOOAOnAccountsToolStripMenuItem"
        Me.ClearOOAOnAccountsToolStripMenuItem.Size = New System.Drawing.Size(479, 34)
        Me.ClearOOAOnAccountsToolStripMenuItem.Text = "Clear OOA on Accounts (non public only)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(476, 6)
        '
        'ResetOrderOfColumnsToolStripMenuItem
        '
        Me.ResetOrderOfColumnsToolStripMenuItem.Name = "ResetOrderOfColumnsToolStripMenuItem"
        Me.ResetOrderOfColumnsToolStripMenuItem.Size = New System.Drawing.Size(479, 34)
        Me.ResetOrderOfColumnsToolStripMenuItem.Text = "Reset Order of Columns"
        '
        'ExtraColumnsToolStripMenuItem
        '
        Me.ExtraColumnsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuotedToolStripMenuItem, Me.PayVsInvoicedToolStripMenuItem, Me.LaborPayVsInvoicedLaborPercentageToolStripMenuItem, Me.HolHazPayHolHazToolStripMenuItem, Me.OOAOOAPayOOAToolStripMenuItem, Me.POToolStripMenuItem, Me.Column__Service_Labor, Me.PartsTaxedToolStripMenuItem, Me.PartsNonTaxedToolStripMenuItem, Me.LaborTaxedToolStripMenuItem, Me.LaborNonTaxedToolStripMenuItem, Me.SurchargeTaxedToolStripMenuItem, Me.SurchangeNonTaxedToolStripMenuItem, Me.PartsLaborSurchargeTaxedToolStripMenuItem, Me.PartsLaborSurchargeNonTaxedToolStripMenuItem, Me.TechNameToolStripMenuItem, Me.CompletedDateToolStripMenuItem, Me.ToolStripMenuItem2, Me.DigitalInvoicesRequiredToBePulledToolStripMenuItem, Me.CreditCardAuthToolStripMenuItem})
        Me.ExtraColumnsToolStripMenuItem.Name = "ExtraColumnsToolStripMenuItem"
        Me.ExtraColumnsToolStripMenuItem.Size = New System.Drawing.Size(479, 34)
        Me.ExtraColumnsToolStripMenuItem.Text = "Extra Columns"
        '
        'QuotedToolStripMenuItem
        '
        Me.QuotedToolStripMenuItem.Name = "QuotedToolStripMenuItem"
        Me.QuotedToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.QuotedToolStripMenuItem.Text = "Quoted Amount ""Quoted"""
        '
        'PayVsInvoicedToolStripMenuItem
        '
        Me.PayVsInvoicedToolStripMenuItem.Name = "PayVsInvoicedToolStripMenuItem"
        Me.PayVsInvoicedToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.PayVsInvoicedToolStripMenuItem.Text = "Percentage of Pay vs Total Payments ""Pay%"""
        '
        'LaborPayVsInvoicedLaborPercentageToolStripMenuItem
        '
        Me.LaborPayVsInvoicedLaborPercentageToolStripMenuItem.Name = "LaborPayVsInvoicedLaborPercentageToolStripMenuItem"
        Me.LaborPayVsInvoicedLaborPercentageToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.LaborPayVsInvoicedLaborPercentageToolStripMenuItem.Text = "Percentage of Labor Pay vs Invoiced Labor ""Labor%"""
        '
        'HolHazPayHolHazToolStripMenuItem
        '
        Me.HolHazPayHolHazToolStripMenuItem.Name = "HolHazPayHolHazToolStripMenuItem"
        Me.HolHazPayHolHazToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.HolHazPayHolHazToolStripMenuItem.Text = "HolHaz / HolHaz Pay ""HolHaz"""
        '
        'OOAOOAPayOOAToolStripMenuItem
        '
        Me.OOAOOAPayOOAToolStripMenuItem.Name = "OOAOOAPayOOAToolStripMenuItem"
        Me.OOAOOAPayOOAToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.OOAOOAPayOOAToolStripMenuItem.Text = "OOA / OOA Pay ""OOA"""
        '
        'POToolStripMenuItem
        '
        Me.POToolStripMenuItem.Name = "POToolStripMenuItem"
        Me.POToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.POToolStripMenuItem.Text = "PO"
        '
        'Column__Service_Labor
        '
        Me.Column__Service_Labor.Name = "Column__Service_Labor"
        Me.Column__Service_Labor.Size = New System.Drawing.Size(527, 34)
        Me.Column__Service_Labor.Text = "Service Labor / Pay"
        '
        'PartsTaxedToolStripMenuItem
        '
        Me.PartsTaxedToolStripMenuItem.Name = "PartsTaxedToolStripMenuItem"
        Me.PartsTaxedToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.PartsTaxedToolStripMenuItem.Text = "Parts (Taxed)"
        '
        'PartsNonTaxedToolStripMenuItem
        '
        Me.PartsNonTaxedToolStripMenuItem.Name = "PartsNonTaxedToolStripMenuItem"
        Me.PartsNonTaxedToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.PartsNonTaxedToolStripMenuItem.Text = "Parts (Non-Taxed)"
        '
        'LaborTaxedToolStripMenuItem
        '
        Me.LaborTaxedToolStripMenuItem.Name = "LaborTaxedToolStripMenuItem"
        Me.LaborTaxedToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.LaborTaxedToolStripMenuItem.Text = "Labor (Taxed)"
        '
        'LaborNonTaxedToolStripMenuItem
        '
        Me.LaborNonTaxedToolStripMenuItem.Name = "LaborNonTaxedToolStripMenuItem"
        Me.LaborNonTaxedToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.LaborNonTaxedToolStripMenuItem.Text = "Labor (Non-Taxed)"
        '
        'SurchargeTaxedToolStripMenuItem
        '
        Me.SurchargeTaxedToolStripMenuItem.Name = "SurchargeTaxedToolStripMenuItem"
        Me.SurchargeTaxedToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.SurchargeTaxedToolStripMenuItem.Text = "Surcharge (Taxed)"
        '
        'SurchangeNonTaxedToolStripMenuItem
        '
        Me.SurchangeNonTaxedToolStripMenuItem.Name = "SurchangeNonTaxedToolStripMenuItem"
        Me.SurchangeNonTaxedToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.SurchangeNonTaxedToolStripMenuItem.Text = "Surchange (Non-Taxed)"
        '
        'PartsLaborSurchargeTaxedToolStripMenuItem
        '
        Me.PartsLaborSurchargeTaxedToolStripMenuItem.Name = "PartsLaborSurchargeTaxedToolStripMenuItem"
        Me.PartsLaborSurchargeTaxedToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.PartsLaborSurchargeTaxedToolStripMenuItem.Text = "Parts/Labor/Surcharge (Taxed)"
        '
        'PartsLaborSurchargeNonTaxedToolStripMenuItem
        '
        Me.PartsLaborSurchargeNonTaxedToolStripMenuItem.Name = "PartsLaborSurchargeNonTaxedToolStripMenuItem"
        Me.PartsLaborSurchargeNonTaxedToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.PartsLaborSurchargeNonTaxedToolStripMenuItem.Text = "Parts/Labor/Surcharge (Non-Taxed)"
        '
        'TechNameToolStripMenuItem
        '
        Me.TechNameToolStripMenuItem.Name = "TechNameToolStripMenuItem"
        Me.TechNameToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.TechNameToolStripMenuItem.Text = "Tech"
        '
        'CompletedDateToolStripMenuItem
        '
        Me.CompletedDateToolStripMenuItem.Name = "CompletedDateToolStripMenuItem"
        Me.CompletedDateToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.CompletedDateToolStripMenuItem.Text = "Completed Date"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(524, 6)
        '
        'DigitalInvoicesRequiredToBePulledToolStripMenuItem
        '
        Me.DigitalInvoicesRequiredToBePulledToolStripMenuItem.Enabled = False
        Me.DigitalInvoicesRequiredToBePulledToolStripMenuItem.Name = "DigitalInvoicesRequiredToBePulledToolStripMenuItem"
        Me.DigitalInvoicesRequiredToBePulledToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.DigitalInvoicesRequiredToBePulledToolStripMenuItem.Text = "Digital Receipts required to be pulled"
        '
        'CreditCardAuthToolStripMenuItem
        '
        Me.CreditCardAuthToolStripMenuItem.Name = "CreditCardAuthToolStripMenuItem"
        Me.CreditCardAuthToolStripMenuItem.Size = New System.Drawing.Size(527, 34)
        Me.CreditCardAuthToolStripMenuItem.Text = "Credit Card Last 4 ""CC L4"""
        '
        'ExportsToolStripMenuItem
        '
        Me.ExportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainListToolStripMenuItem, Me.TotalsToolStripMenuItem, Me.BreakdownTotalsrightSideToolStripMenuItem, Me.PayBreakdownToolStripMenuItem1})
        Me.ExportsToolStripMenuItem.Name = "ExportsToolStripMenuItem"
        Me.ExportsToolStripMenuItem.Size = New System.Drawing.Size(87, 29)
        Me.ExportsToolStripMenuItem.Text = "Exports"
        '
        'MainListToolStripMenuItem
        '
        Me.MainListToolStripMenuItem.Name = "MainListToolStripMenuItem"
        Me.MainListToolStripMenuItem.Size = New System.Drawing.Size(341, 34)
        Me.MainListToolStripMenuItem.Text = "Main List"
        '
        'TotalsToolStripMenuItem
        '
        Me.TotalsToolStripMenuItem.Name = "TotalsToolStripMenuItem"
        Me.TotalsToolStripMenuItem.Size = New System.Drawing.Size(341, 34)
        Me.TotalsToolStripMenuItem.Text = "Main List Totals (bottom)"
        '
        'BreakdownTotalsrightSideToolStripMenuItem
        '
        Me.BreakdownTotalsrightSideToolStripMenuItem.Name = "BreakdownTotalsrightSideToolStripMenuItem"
        Me.BreakdownTotalsrightSideToolStripMenuItem.Size = New System.Drawing.Size(341, 34)
        Me.BreakdownTotalsrightSideToolStripMenuItem.Text = "Breakdown Totals (right side)"
        '
        'PayBreakdownToolStripMenuItem1
        '
        Me.PayBreakdownToolStripMenuItem1.Enabled = False
        Me.PayBreakdownToolStripMenuItem1.Name = "PayBreakdownToolStripMenuItem1"
        Me.PayBreakdownToolStripMenuItem1.Size = New System.Drawing.Size(341, 34)
        Me.PayBreakdownToolStripMenuItem1.Text = "Pay Breakdown (not open)"
        '
        'FiltersToolStripMenuItem
        '
        Me.FiltersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearAllFiltersToolStripMenuItem, Me.TaxAreaToolStripMenuItem, Me.PaymentsToolStripMenuItem, Me.ServiceToolStripMenuItem, Me.LocationToolStripMenuItem})
        Me.FiltersToolStripMenuItem.Name = "FiltersToolStripMenuItem"
        Me.FiltersToolStripMenuItem.Size = New System.Drawing.Size(74, 29)
        Me.FiltersToolStripMenuItem.Text = "Filters"
        '
        'ClearAllFiltersToolStripMenuItem
        '
        Me.ClearAllFiltersToolStripMenuItem.Enabled = False
        Me.ClearAllFiltersToolStripMenuItem.Name = "ClearAllFiltersToolStripMenuItem"
        Me.ClearAllFiltersToolStripMenuItem.Size = New System.Drawing.Size(229, 34)
        Me.ClearAllFiltersToolStripMenuItem.Text = "Clear All Filters"
        '
        'TaxAreaToolStripMenuItem
        '
        Me.TaxAreaToolStripMenuItem.Name = "TaxAreaToolStripMenuItem"
        Me.TaxAreaToolStripMenuItem.Size = New System.Drawing.Size(229, 34)
        Me.TaxAreaToolStripMenuItem.Text = "Tax Area"
        '
        'PaymentsToolStripMenuItem
        '
        Me.PaymentsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.paymentMI_Cash, Me.paymentMI_Check, Me.paymentMI_Credit, Me.paymentMI_Accounts})
        Me.PaymentsToolStripMenuItem.Name = "PaymentsToolStripMenuItem"
        Me.PaymentsToolStripMenuItem.Size = New System.Drawing.Size(229, 34)
        Me.PaymentsToolStripMenuItem.Text = "Payments"
        '
        'paymentMI_Cash
        '
        Me.paymentMI_Cash.Name = "paymentMI_Cash"
        Me.paymentMI_Cash.Size = New System.Drawing.Size(211, 34)
        Me.paymentMI_Cash.Text = "Cash"
        '
        'paymentMI_Check
        '
        Me.paymentMI_Check.Name = "paymentMI_Check"
        Me.paymentMI_Check.Size = New System.Drawing.Size(211, 34)
        Me.paymentMI_Check.Text = "Check"
        '
        'paymentMI_Credit
        '
        Me.paymentMI_Credit.Name = "paymentMI_Credit"
        Me.paymentMI_Credit.Size = New System.Drawing.Size(211, 34)
        Me.paymentMI_Credit.Text = "Credit Cards"
        '
        'paymentMI_Accounts
        '
        Me.paymentMI_Accounts.Name = "paymentMI_Accounts"
        Me.paymentMI_Accounts.Size = New System.Drawing.Size(211, 34)
        Me.paymentMI_Accounts.Text = "Accounts"
        '
        'ServiceToolStripMenuItem
        '
        Me.ServiceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CDUToolStripMenuItem, Me.BatteryToolStripMenuItem, Me.GasToolStripMenuItem, Me.JumpToolStripMenuItem, Me.TireToolStripMenuItem, Me.PickToolStripMenuItem, Me.CDUBatteryGasJumpTireLockPickToolStripMenuItem, Me.AutomotiveLocksmithToolStripMenuItem, Me.BusinessLocksmithToolStripMenuItem, Me.ResidentialLocksmithToolStripMenuItem, Me.AllLocksmithToolStripMenuItem})
        Me.ServiceToolStripMenuItem.Name = "ServiceToolStripMenuItem"
        Me.ServiceToolStripMenuItem.Size = New System.Drawing.Size(229, 34)
        Me.ServiceToolStripMenuItem.Text = "Service"
        '
        'CDUToolStripMenuItem
        '
        Me.CDUToolStripMenuItem.Name = "CDUToolStripMenuItem"
        Me.CDUToolStripMenuItem.Size = New System.Drawing.Size(422, 34)
        Me.CDUToolStripMenuItem.Text = "CDU"
        '
        'BatteryToolStripMenuItem
        '
        Me.BatteryToolStripMenuItem.Name = "BatteryToolStripMenuItem"
        Me.BatteryToolStripMenuItem.Size = New System.Drawing.Size(422, 34)
        Me.BatteryToolStripMenuItem.Text = "Battery"
        '
        'GasToolStripMenuItem
        '
        Me.GasToolStripMenuItem.Name = "GasToolStripMenuItem"
        Me.GasToolStripMenuItem.Size = New System.Drawing.Size(422, 34)
        Me.GasToolStripMenuItem.Text = "Gas"
        '
        'JumpToolStripMenuItem
        '
        Me.JumpToolStripMenuItem.Name = "JumpToolStripMenuItem"
        Me.JumpToolStripMenuItem.Size = New System.Drawing.Size(422, 34)
        Me.JumpToolStripMenuItem.Text = "Jump"
        '
        'TireToolStripMenuItem
        '
        Me.TireToolStripMenuItem.Name = "TireToolStripMenuItem"
        Me.TireToolStripMenuItem.Size = New System.Drawing.Size(422, 34)
        Me.TireToolStripMenuItem.Text = "Tire"
        '
        'PickToolStripMenuItem
        '
        Me.PickToolStripMenuItem.Name = "PickToolStripMenuItem"
        Me.PickToolStripMenuItem.Size = New System.Drawing.Size(422, 34)
        Me.PickToolStripMenuItem.Text = "Lock Pick"
        '
        'CDUBatteryGasJumpTireLockPickToolStripMenuItem
        '
        Me.CDUBatteryGasJumpTireLockPickToolStripMenuItem.Name = "CDUBatteryGasJumpTireLockPickToolStripMenuItem"
        Me.CDUBatteryGasJumpTireLockPickToolStripMenuItem.Size = New System.Drawing.Size(422, 34)
        Me.CDUBatteryGasJumpTireLockPickToolStripMenuItem.Text = "CDU, Battery, Gas, Jump, Tire, Lock Pick"
        '
        'AutomotiveLocksmithToolStripMenuItem
        '
        Me.AutomotiveLocksmithToolStripMenuItem.Name = "AutomotiveLocksmithToolStripMenuItem"
        Me.AutomotiveLocksmithToolStripMenuItem.Size = New System.Drawing.Size(422, 34)
        Me.AutomotiveLocksmithToolStripMenuItem.Text = "Automotive Locksmith"
        '
        'BusinessLocksmithToolStripMenuItem
        '
        Me.BusinessLocksmithToolStripMenuItem.Name = "BusinessLocksmithToolStripMenuItem"
        Me.BusinessLocksmithToolStripMenuItem.Size = New System.Drawing.Size(422, 34)
        Me.BusinessLocksmithToolStripMenuItem.Text = "Business Locksmith"
        '
        'ResidentialLocksmithToolStripMenuItem
        '
        Me.ResidentialLocksmithToolStripMenuItem.Name = "ResidentialLocksmithToolStripMenuItem"
        Me.ResidentialLocksmithToolStripMenuItem.Size = New System.Drawing.Size(422, 34)
        Me.ResidentialLocksmithToolStripMenuItem.Text = "Residential Locksmith"
        '
        'AllLocksmithToolStripMenuItem
        '
        Me.AllLocksmithToolStripMenuItem.Name = "AllLocksmithToolStripMenuItem"
        Me.AllLocksmithToolStripMenuItem.Size = New System.Drawing.Size(422, 34)
        Me.AllLocksmithToolStripMenuItem.Text = "All Locksmith"
        '
        'LocationToolStripMenuItem
        '
        Me.LocationToolStripMenuItem.Name = "LocationToolStripMenuItem"
        Me.LocationToolStripMenuItem.Size = New System.Drawing.Size(229, 34)
        Me.LocationToolStripMenuItem.Text = "Location"
        '
        'PullDigitalInvoicesToolStripMenuItem
        '
        Me.PullDigitalInvoicesToolStripMenuItem.Name = "PullDigitalInvoicesToolStripMenuItem"
        Me.PullDigitalInvoicesToolStripMenuItem.Size = New System.Drawing.Size(182, 29)
        Me.PullDigitalInvoicesToolStripMenuItem.Text = "Pull Digital Receipts"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TBAllToolStripMenuItem, Me.TBConfirmedCallsToolStripMenuItem})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(89, 29)
        Me.ReportsToolStripMenuItem.Text = "Reports"
        '
        'TBAllToolStripMenuItem
        '
        Me.TBAllToolStripMenuItem.Name = "TBAllToolStripMenuItem"
        Me.TBAllToolStripMenuItem.Size = New System.Drawing.Size(275, 34)
        Me.TBAllToolStripMenuItem.Text = "TB - All Calls"
        '
        'TBConfirmedCallsToolStripMenuItem
        '
        Me.TBConfirmedCallsToolStripMenuItem.Name = "TBConfirmedCallsToolStripMenuItem"
        Me.TBConfirmedCallsToolStripMenuItem.Size = New System.Drawing.Size(275, 34)
        Me.TBConfirmedCallsToolStripMenuItem.Text = "TB - Confirmed Calls"
        '
        'ResearchToolStripMenuItem
        '
        Me.ResearchToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AccountingCallSearchToolStripMenuItem1, Me.FetchCallByCallIDToolStripMenuItem, Me.PayBreakdownToolStripMenuItem, Me.SquareToolStripMenuItem, Me.ScanPayToolStripMenuItem})
        Me.ResearchToolStripMenuItem.Name = "ResearchToolStripMenuItem"
        Me.ResearchToolStripMenuItem.Size = New System.Drawing.Size(97, 29)
        Me.ResearchToolStripMenuItem.Text = "Research"
        '
        'AccountingCallSearchToolStripMenuItem1
        '
        Me.AccountingCallSearchToolStripMenuItem1.Name = "AccountingCallSearchToolStripMenuItem1"
        Me.AccountingCallSearchToolStripMenuItem1.Size = New System.Drawing.Size(294, 34)
        Me.AccountingCallSearchToolStripMenuItem1.Text = "Accounting Call Search"
        '
        'FetchCallByCallIDToolStripMenuItem
        '
        Me.FetchCallByCallIDToolStripMenuItem.Name = "FetchCallByCallIDToolStripMenuItem"
        Me.FetchCallByCallIDToolStripMenuItem.Size = New System.Drawing.Size(294, 34)
        Me.FetchCallByCallIDToolStripMenuItem.Text = "Fetch Call by Call ID"
        '
        'PayBreakdownToolStripMenuItem
        '
        Me.PayBreakdownToolStripMenuItem.Name = "PayBreakdownToolStripMenuItem"
        Me.PayBreakdownToolStripMenuItem.Size = New System.Drawing.Size(294, 34)
        Me.PayBreakdownToolStripMenuItem.Text = "Pay Breakdown"
        '
        'SquareToolStripMenuItem
        '
        Me.SquareToolStripMenuItem.Name = "SquareToolStripMenuItem"
        Me.SquareToolStripMenuItem.Size = New System.Drawing.Size(294, 34)
        Me.SquareToolStripMenuItem.Text = "Square"
        '
        'ScanPayToolStripMenuItem
        '
        Me.ScanPayToolStripMenuItem.Name = "ScanPayToolStripMenuItem"
        Me.ScanPayToolStripMenuItem.Size = New System.Drawing.Size(294, 34)
        Me.ScanPayToolStripMenuItem.Text = "ScanPay"
        '
        'ActionsToolStripMenuItem
        '
        Me.ActionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReformPartsAndLaborBasedOnTaxToolStripMenuItem})
        Me.ActionsToolStripMenuItem.Name = "ActionsToolStripMenuItem"
        Me.ActionsToolStripMenuItem.Size = New System.Drawing.Size(87, 29)
        Me.ActionsToolStripMenuItem.Text = "Actions"
        '
        'ReformPartsAndLaborBasedOnTaxToolStripMenuItem
        '
        Me.ReformPartsAndLaborBasedOnTaxToolStripMenuItem.Name = "ReformPartsAndLaborBasedOnTaxToolStripMenuItem"
        Me.ReformPartsAndLaborBasedOnTaxToolStripMenuItem.Size = New System.Drawing.Size(408, 34)
        Me.ReformPartsAndLaborBasedOnTaxToolStripMenuItem.Text = "Reform Parts and Labor based on Tax"
        '
        'TaxesToolStripMenuItem
        '
        Me.TaxesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TaxAreasToolStripMenuItem})
        Me.TaxesToolStripMenuItem.Name = "TaxesToolStripMenuItem"
        Me.TaxesToolStripMenuItem.Size = New System.Drawing.Size(69, 29)
        Me.TaxesToolStripMenuItem.Text = "Taxes"
        '
        'TaxAreasToolStripMenuItem
        '
        Me.TaxAreasToolStripMenuItem.Name = "TaxAreasToolStripMenuItem"
        Me.TaxAreasToolStripMenuItem.Size = New System.Drawing.Size(187, 34)
        Me.TaxAreasToolStripMenuItem.Text = "Tax Areas"
        '
        'AuthorizedAdjustmentsToolStripMenuItem
        '
        Me.AuthorizedAdjustmentsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuitemNewAuthAdj, Me.ToolStripSeparator1})
        Me.AuthorizedAdjustmentsToolStripMenuItem.Name = "AuthorizedAdjustmentsToolStripMenuItem"
        Me.AuthorizedAdjustmentsToolStripMenuItem.Size = New System.Drawing.Size(220, 29)
        Me.AuthorizedAdjustmentsToolStripMenuItem.Text = "Authorized Adjustments"
        '
        'menuitemNewAuthAdj
        '
        Me.menuitemNewAuthAdj.Name = "menuitemNewAuthAdj"
        Me.menuitemNewAuthAdj.Size = New System.Drawing.Size(194, 34)
        Me.menuitemNewAuthAdj.Text = "New Entry"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(191, 6)
        '
        'RulesToolStripMenuItem
        '
        Me.RulesToolStripMenuItem.Name = "RulesToolStripMenuItem"
        Me.RulesToolStripMenuItem.Size = New System.Drawing.Size(70, 29)
        Me.RulesToolStripMenuItem.Text = "Rules"
        Me.RulesToolStripMenuItem.Visible = False
        '
        'LanmenixToolStripMenuItem
        '
        Me.LanmenixToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetupToolStripMenuItem, Me.DisableToolStripMenuItem})
        Me.LanmenixToolStripMenuItem.Name = "LanmenixToolStripMenuItem"
        Me.LanmenixToolStripMenuItem.Size = New System.Drawing.Size(75, 29)
        Me.LanmenixToolStripMenuItem.Text = "Lanmenix"
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(172, 34)
        Me.SetupToolStripMenuItem.Text = "Setup"
        '
        'DisableToolStripMenuItem
        '
        Me.DisableToolStripMenuItem.Name = "DisableToolStripMenuItem"
        Me.DisableToolStripMenuItem.Size = New System.Drawing.Size(172, 34)
        Me.DisableToolStripMenuItem.Text = "Disable"
        '
        'VideoGuidesToolStripMenuItem
        '
        Me.VideoGuidesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PayPeriodSetupToolStripMenuItem, Me.ExpensesToolStripMenuItem, Me.SquareCCToolStripMenuItem, Me.DaySelectorToolStripMenuItem})
        Me.VideoGuidesToolStripMenuItem.Name = "VideoGuidesToolStripMenuItem"
        Me.VideoGuidesToolStripMenuItem.Size = New System.Drawing.Size(133, 29)
        Me.VideoGuidesToolStripMenuItem.Text = "Video Guides"
        '
        'PayPeriodSetupToolStripMenuItem
        '
        Me.PayPeriodSetupToolStripMenuItem.Name = "PayPeriodSetupToolStripMenuItem"
        Me.PayPeriodSetupToolStripMenuItem.Size = New System.Drawing.Size(247, 34)
        Me.PayPeriodSetupToolStripMenuItem.Text = "Pay Period Setup"
        '
        'ExpensesToolStripMenuItem
        '
        Me.ExpensesToolStripMenuItem.Name = "ExpensesToolStripMenuItem"
        Me.ExpensesToolStripMenuItem.Size = New System.Drawing.Size(247, 34)
        Me.ExpensesToolStripMenuItem.Text = "Expenses"
        '
        'SquareCCToolStripMenuItem
        '
        Me.SquareCCToolStripMenuItem.Name = "SquareCCToolStripMenuItem"
        Me.SquareCCToolStripMenuItem.Size = New System.Drawing.Size(247, 34)
        Me.SquareCCToolStripMenuItem.Text = "Square CC"
        '
        'DaySelectorToolStripMenuItem
        '
        Me.DaySelectorToolStripMenuItem.Name = "DaySelectorToolStripMenuItem"
        Me.DaySelectorToolStripMenuItem.Size = New System.Drawing.Size(247, 34)
        Me.DaySelectorToolStripMenuItem.Text = "Day Selector"
        '
        'tpDepositsAndExpenses
        '
        Me.tpDepositsAndExpenses.Controls.Add(Me.gxDandE)
        Me.tpDepositsAndExpenses.Controls.Add(Me.MenuStrip3)
        Me.tpDepositsAndExpenses.Location = New System.Drawing.Point(4, 29)
        Me.tpDepositsAndExpenses.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpDepositsAndExpenses.Name = "tpDepositsAndExpenses"
        Me.tpDepositsAndExpenses.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpDepositsAndExpenses.Size = New System.Drawing.Size(1534, 722)
        Me.tpDepositsAndExpenses.TabIndex = 2
        Me.tpDepositsAndExpenses.Text = "Deposits & Expenses"
        Me.tpDepositsAndExpenses.UseVisualStyleBackColor = True
        '
        'gxDandE
        '
        Me.gxDandE.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxDandE.BackColor = System.Drawing.Color.White
        Me.gxDandE.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxDandE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxDandE.GroupByBoxVisible = False
        Me.gxDandE.ImageList = Me.ImageList1
        Me.gxDandE.Location = New System.Drawing.Point(4, 38)
        Me.gxDandE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxDandE.Name = "gxDandE"
        Me.gxDandE.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxDandE.Size = New System.Drawing.Size(1526, 679)
        Me.gxDandE.TabIndex = 88
        '
        'MenuStrip3
        '
        Me.MenuStrip3.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.MenuStrip3.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem6})
        Me.MenuStrip3.Location = New System.Drawing.Point(4, 5)
        Me.MenuStrip3.Name = "MenuStrip3"
        Me.MenuStrip3.Size = New System.Drawing.Size(1526, 33)
        Me.MenuStrip3.TabIndex = 89
        Me.MenuStrip3.Text = "MenuStrip3"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem5})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(108, 29)
        Me.ToolStripMenuItem3.Text = "New Entry"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(178, 34)
        Me.ToolStripMenuItem4.Text = "Deposit"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(178, 34)
        Me.ToolStripMenuItem5.Text = "Expense"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(79, 29)
        Me.ToolStripMenuItem6.Text = "Export"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.buttSet_PayPeriod)
        Me.Panel1.Controls.Add(Me.cmbTech)
        Me.Panel1.Controls.Add(Me.buttDate_Range)
        Me.Panel1.Controls.Add(Me.cmbMasterAccount)
        Me.Panel1.Controls.Add(Me.buttMA_Loc_Lookup)
        Me.Panel1.Controls.Add(Me.pNewDateRange)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1542, 88)
        Me.Panel1.TabIndex = 1
        '
        'buttSet_PayPeriod
        '
        Me.buttSet_PayPeriod.BackColor = System.Drawing.SystemColors.Control
        Me.buttSet_PayPeriod.Location = New System.Drawing.Point(808, 28)
        Me.buttSet_PayPeriod.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSet_PayPeriod.Name = "buttSet_PayPeriod"
        Me.buttSet_PayPeriod.Size = New System.Drawing.Size(154, 45)
        Me.buttSet_PayPeriod.TabIndex = 15
        Me.buttSet_PayPeriod.Text = "Setup Pay Period"
        Me.buttSet_PayPeriod.UseVisualStyleBackColor = False
        '
        'cmbTech
        '
        Me.cmbTech.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTech.FormattingEnabled = True
        Me.cmbTech.Location = New System.Drawing.Point(994, 29)
        Me.cmbTech.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbTech.Name = "cmbTech"
        Me.cmbTech.Size = New System.Drawing.Size(396, 28)
        Me.cmbTech.Sorted = True
        Me.cmbTech.TabIndex = 13
        '
        'buttDate_Range
        '
        Me.buttDate_Range.Location = New System.Drawing.Point(508, 28)
        Me.buttDate_Range.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttDate_Range.Name = "buttDate_Range"
        Me.buttDate_Range.Size = New System.Drawing.Size(300, 45)
        Me.buttDate_Range.TabIndex = 11
        Me.buttDate_Range.Text = "Lock Screen"
        Me.buttDate_Range.UseVisualStyleBackColor = True
        '
        'cmbMasterAccount
        '
        Me.cmbMasterAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMasterAccount.FormattingEnabled = True
        Me.cmbMasterAccount.Location = New System.Drawing.Point(18, 28)
        Me.cmbMasterAccount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbMasterAccount.Name = "cmbMasterAccount"
        Me.cmbMasterAccount.Size = New System.Drawing.Size(396, 28)
        Me.cmbMasterAccount.Sorted = True
        Me.cmbMasterAccount.TabIndex = 0
        '
        'buttMA_Loc_Lookup
        '
        Me.buttMA_Loc_Lookup.Location = New System.Drawing.Point(412, 26)
        Me.buttMA_Loc_Lookup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttMA_Loc_Lookup.Name = "buttMA_Loc_Lookup"
        Me.buttMA_Loc_Lookup.Size = New System.Drawing.Size(52, 35)
        Me.buttMA_Loc_Lookup.TabIndex = 2
        Me.buttMA_Loc_Lookup.Text = "..."
        Me.buttMA_Loc_Lookup.UseVisualStyleBackColor = True
        '
        'pNewDateRange
        '
        Me.pNewDateRange.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pNewDateRange.Controls.Add(Me.buttNewDateRange)
        Me.pNewDateRange.Controls.Add(Me.dtpFrom)
        Me.pNewDateRange.Controls.Add(Me.Label2)
        Me.pNewDateRange.Controls.Add(Me.dtpTo)
        Me.pNewDateRange.Controls.Add(Me.cmbPP)
        Me.pNewDateRange.Location = New System.Drawing.Point(508, 11)
        Me.pNewDateRange.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pNewDateRange.Name = "pNewDateRange"
        Me.pNewDateRange.Size = New System.Drawing.Size(452, 76)
        Me.pNewDateRange.TabIndex = 12
        Me.pNewDateRange.Visible = False
        '
        'buttNewDateRange
        '
        Me.buttNewDateRange.Location = New System.Drawing.Point(321, 6)
        Me.buttNewDateRange.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttNewDateRange.Name = "buttNewDateRange"
        Me.buttNewDateRange.Size = New System.Drawing.Size(117, 65)
        Me.buttNewDateRange.TabIndex = 11
        Me.buttNewDateRange.Text = "Confirm New Date Range"
        Me.buttNewDateRange.UseVisualStyleBackColor = True
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(14, 40)
        Me.dtpFrom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(130, 26)
        Me.dtpFrom.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(148, 43)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 25)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "To"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dtpTo
        '
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(182, 40)
        Me.dtpTo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(130, 26)
        Me.dtpTo.TabIndex = 8
        '
        'cmbPP
        '
        Me.cmbPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPP.ItemHeight = 20
        Me.cmbPP.Location = New System.Drawing.Point(14, 6)
        Me.cmbPP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbPP.MaxDropDownItems = 40
        Me.cmbPP.Name = "cmbPP"
        Me.cmbPP.Size = New System.Drawing.Size(298, 28)
        Me.cmbPP.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(999, 2)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(147, 29)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Selected Tech"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(22, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 29)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Master Account"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'frm_Digital_Accounting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1542, 843)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = FILE_TAG
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounting / Payroll Pro"
        Me.TabControl1.ResumeLayout(False)
        Me.tpHeader.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gxLocs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.gxTech_List, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.tpDetails.ResumeLayout(False)
        CType(Me.gxDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pDate_Selection.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.gxDetails__Total, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.gxSide_Totals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxDeposits, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tpDepositsAndExpenses.ResumeLayout(False)
        Me.tpDepositsAndExpenses.PerformLayout()
        CType(Me.gxDandE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip3.ResumeLayout(False)
        Me.MenuStrip3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.pNewDateRange.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
