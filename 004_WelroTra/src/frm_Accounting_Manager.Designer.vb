Partial Class frm_Accounting_Manager
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Accounting_Manager))
        Dim UIComboBoxItem3 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UIComboBoxItem4 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UIComboBoxItem5 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UIComboBoxItem6 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UIComboBoxItem7 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UIComboBoxItem8 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UIComboBoxItem9 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UIComboBoxItem1 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UIComboBoxItem2 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Me.lvList = New System.Windows.Forms.ListView()
        Me.chCustomer = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMem = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chInvoice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTask = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPO = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRCAmt = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTech = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPaid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAmtCollected = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRef = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chIndex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTopRef = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLabor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chParts = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chVin = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cbMiles = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cbTechMileage = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gbPullCalls = New System.Windows.Forms.GroupBox()
        Me.cmbMA = New System.Windows.Forms.ComboBox()
        Me.pbAccount_Logo = New System.Windows.Forms.PictureBox()
        Me.cmbPP = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtRef = New System.Windows.Forms.TextBox()
        Me.lvLocations = New System.Windows.Forms.ListView()
        Me.chLocations = New System.Windows.Forms.ColumnHeader()
        Me.chLocID = New System.Windows.Forms.ColumnHeader()
        Me.buttCancelChanges = New System.Windows.Forms.Button()
        Me.buttSaveChanges = New System.Windows.Forms.Button()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.buttPullRange = New System.Windows.Forms.Button()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.cmbAccounts = New System.Windows.Forms.ComboBox()
        Me.buttLoc_Filter = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.lvAccounts = New System.Windows.Forms.ListView()
        Me.chAccount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAccountOwe = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAccountPaid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAccountShort = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblIncoming = New System.Windows.Forms.Label()
        Me.txtTotalDue = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTotalPaid = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTotalOut = New System.Windows.Forms.TextBox()
        Me.tmrASaveCalls = New System.Windows.Forms.Timer(Me.components)
        Me.buttPrint = New System.Windows.Forms.Button()
        Me.buttExport_Excel = New System.Windows.Forms.Button()
        Me.buttExportExcel_Accounts = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTotalInvoices = New System.Windows.Forms.TextBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.tpInvoices = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmbPView = New Janus.Windows.EditControls.UIComboBox()
        Me.cbHide_Gas = New System.Windows.Forms.CheckBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.pbNotes_Lock = New System.Windows.Forms.PictureBox()
        Me.txtTotalParts = New System.Windows.Forms.TextBox()
        Me.txtTotalLabor = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtTotalOut_wo_Overpayments = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.buttTotals_Tips = New System.Windows.Forms.Button()
        Me.cbHideCancelled = New System.Windows.Forms.CheckBox()
        Me.tpAccounts_By_Date = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.tpAging = New System.Windows.Forms.TabPage()
        Me.gxAging = New Janus.Windows.GridEX.GridEX()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.buttPull_Aging2 = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.buttPull_Aging = New System.Windows.Forms.Button()
        Me.buttExport_Aging = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lvDelReport = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.lvDelinq_By_Year = New System.Windows.Forms.ListView()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbDelAccounts = New System.Windows.Forms.ComboBox()
        Me.buttDelinquentyReport = New System.Windows.Forms.Button()
        Me.buttExportDel = New System.Windows.Forms.Button()
        Me.tpBadDebt = New System.Windows.Forms.TabPage()
        Me.lvBadDebt = New System.Windows.Forms.ListView()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbBDYear = New System.Windows.Forms.ComboBox()
        Me.buttRefreshBadDebt = New System.Windows.Forms.Button()
        Me.buttExportBadDebt = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblFilter = New System.Windows.Forms.Label()
        Me.buttSync_Settings = New System.Windows.Forms.Button()
        Me.llSybevia = New System.Windows.Forms.LinkLabel()
        Me.buttSync_Sybevia = New System.Windows.Forms.Button()
        Me.pbProgress = New System.Windows.Forms.ProgressBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblBadDebt = New System.Windows.Forms.Label()
        Me.lblOver = New System.Windows.Forms.Label()
        Me.lblPaidFull = New System.Windows.Forms.Label()
        Me.lblNotFully = New System.Windows.Forms.Label()
        Me.lblDel = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.buttExportPayment = New System.Windows.Forms.Button()
        Me.buttRemovePayment = New System.Windows.Forms.Button()
        Me.buttNewPayment = New System.Windows.Forms.Button()
        Me.lvPayments = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblCustomerName = New System.Windows.Forms.Label()
        Me.pNewPayment = New System.Windows.Forms.Panel()
        Me.lblRef4 = New System.Windows.Forms.LinkLabel()
        Me.lblRef3 = New System.Windows.Forms.LinkLabel()
        Me.lblRef2 = New System.Windows.Forms.LinkLabel()
        Me.lblRef1 = New System.Windows.Forms.LinkLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.buttNewPay_Cancel = New System.Windows.Forms.Button()
        Me.buttNewPay_Accept = New System.Windows.Forms.Button()
        Me.pbClose = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtNewRef = New System.Windows.Forms.TextBox()
        Me.txtAmtPaid = New System.Windows.Forms.TextBox()
        Me.dtpPaid = New System.Windows.Forms.DateTimePicker()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TorsarixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartSparkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SybeviaSwoopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSelected_Locations = New System.Windows.Forms.ToolStripMenuItem()
        Me.gbPullCalls.SuspendLayout()
        CType(Me.pbAccount_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.tpInvoices.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.pbNotes_Lock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAccounts_By_Date.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.tpAging.SuspendLayout()
        CType(Me.gxAging, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tpBadDebt.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pNewPayment.SuspendLayout()
        CType(Me.pbClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvList
        '
        Me.lvList.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chCustomer, Me.chDate, Me.chMem, Me.chInvoice, Me.chTask, Me.chPO, Me.chRCAmt, Me.chStatus, Me.chTech, Me.chPaid, Me.chAmtCollected, Me.chRef, Me.chIndex, Me.chTopRef, Me.ColumnHeader19, Me.chLabor, Me.chParts, Me.chVin, Me.cbMiles, Me.cbTechMileage})
        Me.lvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.Location = New System.Drawing.Point(3, 3)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(1014, 426)
        Me.lvList.TabIndex = 0
        Me.lvList.UseCompatibleStateImageBehavior = False
        Me.lvList.View = System.Windows.Forms.View.Details
        '
        'chCustomer
        '
        Me.chCustomer.Text = "Customer"
        Me.chCustomer.Width = 190
        '
        'chDate
        '
        Me.chDate.Text = "Pay Period"
        Me.chDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chDate.Width = 74
        '
        'chMem
        '
        Me.chMem.Text = "Mem#"
        Me.chMem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chMem.Width = 110
        '
        'chInvoice
        '
        Me.chInvoice.DisplayIndex = 4
        Me.chInvoice.Text = "Invoice"
        Me.chInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chInvoice.Width = 53
        '
        'chTask
        '
        Me.chTask.DisplayIndex = 5
        Me.chTask.Text = "Task"
        Me.chTask.Width = 41
        '
        'chPO
        '
        Me.chPO.DisplayIndex = 6
        Me.chPO.Text = "Acc PO"
        Me.chPO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPO.Width = 139
        '
        'chRCAmt
        '
        Me.chRCAmt.DisplayIndex = 7
        Me.chRCAmt.Text = "Invoiced"
        Me.chRCAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chRCAmt.Width = 65
        '
        'chStatus
        '
        Me.chStatus.DisplayIndex = 8
        Me.chStatus.Text = "St"
        Me.chStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chStatus.Width = 26
        '
        'chTech
        '
        Me.chTech.DisplayIndex = 9
        Me.chTech.Text = "Tech"
        Me.chTech.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTech.Width = 40
        '
        'chPaid
        '
        Me.chPaid.DisplayIndex = 10
        Me.chPaid.Text = "Paid"
        Me.chPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPaid.Width = 0
        '
        'chAmtCollected
        '
        Me.chAmtCollected.DisplayIndex = 11
        Me.chAmtCollected.Text = "Collected"
        Me.chAmtCollected.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAmtCollected.Width = 63
        '
        'chRef
        '
        Me.chRef.DisplayIndex = 12
        Me.chRef.Text = "Notes"
        Me.chRef.Width = 208
        '
        'chIndex
        '
        Me.chIndex.DisplayIndex = 13
        Me.chIndex.Text = "Index"
        Me.chIndex.Width = 0
        '
        'chTopRef
        '
        Me.chTopRef.DisplayIndex = 14
        Me.chTopRef.Text = "Top Ref"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.DisplayIndex = 3
        Me.ColumnHeader19.Text = "City"
        '
        'chLabor
        '
        Me.chLabor.Text = "Labor"
        '
        'chParts
        '
        Me.chParts.Text = "Parts"
        '
        'chVin
        '
        Me.chVin.Text = "Vin"
        '
        'cbMiles
        '
        Me.cbMiles.Text = "Cus Miles"
        '
        'cbTechMileage
        '
        Me.cbTechMileage.Text = "Tech Mileage"
        '
        'gbPullCalls
        '
        Me.gbPullCalls.Controls.Add(Me.cmbMA)
        Me.gbPullCalls.Controls.Add(Me.pbAccount_Logo)
        Me.gbPullCalls.Controls.Add(Me.cmbPP)
        Me.gbPullCalls.Controls.Add(Me.Label6)
        Me.gbPullCalls.Controls.Add(Me.txtRef)
        Me.gbPullCalls.Controls.Add(Me.lvLocations)
        Me.gbPullCalls.Controls.Add(Me.buttCancelChanges)
        Me.gbPullCalls.Controls.Add(Me.buttSaveChanges)
        Me.gbPullCalls.Controls.Add(Me.dtpTo)
        Me.gbPullCalls.Controls.Add(Me.buttPullRange)
        Me.gbPullCalls.Controls.Add(Me.dtpFrom)
        Me.gbPullCalls.Controls.Add(Me.cmbAccounts)
        Me.gbPullCalls.Controls.Add(Me.buttLoc_Filter)
        Me.gbPullCalls.Controls.Add(Me.Button1)
        Me.gbPullCalls.Controls.Add(Me.Label1)
        Me.gbPullCalls.Controls.Add(Me.Label2)
        Me.gbPullCalls.Location = New System.Drawing.Point(3, -4)
        Me.gbPullCalls.Name = "gbPullCalls"
        Me.gbPullCalls.Size = New System.Drawing.Size(382, 177)
        Me.gbPullCalls.TabIndex = 3
        Me.gbPullCalls.TabStop = False
        '
        'cmbMA
        '
        Me.cmbMA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMA.Items.AddRange(New Object() {"April - 1st Half", "April - 2nd Half", "August - 1st Half", "August - 2nd Half", "December - 1st Half", "December - 2nd Half", "February - 1st Half", "February - 2nd Half", "January - 1st Half", "January - 2nd Half", "July - 1st Half", "July - 2nd Half", "June - 1st Half", "June - 2nd Half", "March - 1st Half", "March - 2nd Half", "May - 1st Half", "May - 2nd Half", "November - 1st Half", "November - 2nd Half", "October - 1st Half", "October - 2nd Half", "Pay Period", "September - 1st Half", "September - 2nd Half"})
        Me.cmbMA.Location = New System.Drawing.Point(198, 9)
        Me.cmbMA.MaxDropDownItems = 20
        Me.cmbMA.Name = "cmbMA"
        Me.cmbMA.Size = New System.Drawing.Size(180, 21)
        Me.cmbMA.Sorted = True
        Me.cmbMA.TabIndex = 15
        '
        'pbAccount_Logo
        '
        Me.pbAccount_Logo.BackColor = System.Drawing.Color.Transparent
        Me.pbAccount_Logo.Image = CType(resources.GetObject("pbAccount_Logo.Image"), System.Drawing.Image)
        Me.pbAccount_Logo.Location = New System.Drawing.Point(8, 116)
        Me.pbAccount_Logo.Name = "pbAccount_Logo"
        Me.pbAccount_Logo.Size = New System.Drawing.Size(184, 48)
        Me.pbAccount_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbAccount_Logo.TabIndex = 13
        Me.pbAccount_Logo.TabStop = False
        Me.pbAccount_Logo.Visible = False
        '
        'cmbPP
        '
        Me.cmbPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPP.Items.AddRange(New Object() {"Pay Period", "January - 1st Half", "January - 2nd Half", "February - 1st Half", "February - 2nd Half", "March - 1st Half", "March - 2nd Half", "April - 1st Half", "April - 2nd Half", "May - 1st Half", "May - 2nd Half", "June - 1st Half", "June - 2nd Half", "July - 1st Half", "July - 2nd Half", "August - 1st Half", "August - 2nd Half", "September - 1st Half", "September - 2nd Half", "October - 1st Half", "October - 2nd Half", "November - 1st Half", "November - 2nd Half", "December - 1st Half", "December - 2nd Half"})
        Me.cmbPP.Location = New System.Drawing.Point(8, 9)
        Me.cmbPP.MaxDropDownItems = 20
        Me.cmbPP.Name = "cmbPP"
        Me.cmbPP.Size = New System.Drawing.Size(184, 21)
        Me.cmbPP.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(202, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Ref"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtRef
        '
        Me.txtRef.Location = New System.Drawing.Point(239, 154)
        Me.txtRef.Name = "txtRef"
        Me.txtRef.Size = New System.Drawing.Size(137, 20)
        Me.txtRef.TabIndex = 10
        '
        'lvLocations
        '
        Me.lvLocations.CheckBoxes = True
        Me.lvLocations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chLocations, Me.chLocID})
        Me.lvLocations.FullRowSelect = True
        Me.lvLocations.GridLines = True
        Me.lvLocations.HideSelection = False
        Me.lvLocations.Location = New System.Drawing.Point(199, 30)
        Me.lvLocations.Name = "lvLocations"
        Me.lvLocations.Size = New System.Drawing.Size(177, 121)
        Me.lvLocations.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvLocations.TabIndex = 9
        Me.lvLocations.UseCompatibleStateImageBehavior = False
        Me.lvLocations.View = System.Windows.Forms.View.Details
        '
        'chLocations
        '
        Me.chLocations.Text = "Locations"
        Me.chLocations.Width = 144
        '
        'chLocID
        '
        Me.chLocID.Text = "Loc ID"
        Me.chLocID.Width = 0
        '
        'buttCancelChanges
        '
        Me.buttCancelChanges.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancelChanges.ForeColor = System.Drawing.Color.Red
        Me.buttCancelChanges.Location = New System.Drawing.Point(110, 102)
        Me.buttCancelChanges.Name = "buttCancelChanges"
        Me.buttCancelChanges.Size = New System.Drawing.Size(82, 51)
        Me.buttCancelChanges.TabIndex = 8
        Me.buttCancelChanges.Text = "Cancel Changes"
        Me.buttCancelChanges.Visible = False
        '
        'buttSaveChanges
        '
        Me.buttSaveChanges.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttSaveChanges.ForeColor = System.Drawing.Color.Green
        Me.buttSaveChanges.Location = New System.Drawing.Point(8, 102)
        Me.buttSaveChanges.Name = "buttSaveChanges"
        Me.buttSaveChanges.Size = New System.Drawing.Size(103, 51)
        Me.buttSaveChanges.TabIndex = 7
        Me.buttSaveChanges.Text = "Save Changes"
        Me.buttSaveChanges.Visible = False
        '
        'dtpTo
        '
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(104, 45)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(88, 20)
        Me.dtpTo.TabIndex = 4
        '
        'buttPullRange
        '
        Me.buttPullRange.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttPullRange.ForeColor = System.Drawing.Color.Green
        Me.buttPullRange.Location = New System.Drawing.Point(8, 87)
        Me.buttPullRange.Name = "buttPullRange"
        Me.buttPullRange.Size = New System.Drawing.Size(184, 19)
        Me.buttPullRange.TabIndex = 1
        Me.buttPullRange.Text = "Pull Calls"
        Me.buttPullRange.UseCompatibleTextRendering = True
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(8, 45)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(88, 20)
        Me.dtpFrom.TabIndex = 3
        '
        'cmbAccounts
        '
        Me.cmbAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccounts.Location = New System.Drawing.Point(8, 64)
        Me.cmbAccounts.MaxDropDownItems = 20
        Me.cmbAccounts.Name = "cmbAccounts"
        Me.cmbAccounts.Size = New System.Drawing.Size(184, 21)
        Me.cmbAccounts.Sorted = True
        Me.cmbAccounts.TabIndex = 3
        '
        'buttLoc_Filter
        '
        Me.buttLoc_Filter.Location = New System.Drawing.Point(369, 39)
        Me.buttLoc_Filter.Name = "buttLoc_Filter"
        Me.buttLoc_Filter.Size = New System.Drawing.Size(13, 113)
        Me.buttLoc_Filter.TabIndex = 14
        Me.buttLoc_Filter.Text = "..."
        Me.buttLoc_Filter.UseVisualStyleBackColor = True
        Me.buttLoc_Filter.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(369, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(13, 25)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(16, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "From"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(112, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "To"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttRefresh
        '
        Me.buttRefresh.ForeColor = System.Drawing.Color.DarkGreen
        Me.buttRefresh.Location = New System.Drawing.Point(0, 3)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(22, 137)
        Me.buttRefresh.TabIndex = 1
        Me.buttRefresh.Text = "R" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "r" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "s" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "h"
        Me.buttRefresh.UseCompatibleTextRendering = True
        Me.buttRefresh.UseVisualStyleBackColor = True
        '
        'lvAccounts
        '
        Me.lvAccounts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAccount, Me.chAccountOwe, Me.chAccountPaid, Me.chAccountShort})
        Me.lvAccounts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAccounts.FullRowSelect = True
        Me.lvAccounts.GridLines = True
        Me.lvAccounts.HideSelection = False
        Me.lvAccounts.Location = New System.Drawing.Point(0, 0)
        Me.lvAccounts.Name = "lvAccounts"
        Me.lvAccounts.Size = New System.Drawing.Size(991, 491)
        Me.lvAccounts.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvAccounts.TabIndex = 0
        Me.lvAccounts.UseCompatibleStateImageBehavior = False
        Me.lvAccounts.View = System.Windows.Forms.View.Details
        '
        'chAccount
        '
        Me.chAccount.Text = "Account"
        Me.chAccount.Width = 135
        '
        'chAccountOwe
        '
        Me.chAccountOwe.Text = "Invoiced"
        Me.chAccountOwe.Width = 78
        '
        'chAccountPaid
        '
        Me.chAccountPaid.Text = "Collected"
        Me.chAccountPaid.Width = 86
        '
        'chAccountShort
        '
        Me.chAccountShort.Text = "Outstanding"
        Me.chAccountShort.Width = 104
        '
        'lblIncoming
        '
        Me.lblIncoming.Location = New System.Drawing.Point(391, 9)
        Me.lblIncoming.Name = "lblIncoming"
        Me.lblIncoming.Size = New System.Drawing.Size(245, 32)
        Me.lblIncoming.TabIndex = 6
        Me.lblIncoming.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTotalDue
        '
        Me.txtTotalDue.Location = New System.Drawing.Point(645, 3)
        Me.txtTotalDue.Name = "txtTotalDue"
        Me.txtTotalDue.Size = New System.Drawing.Size(93, 20)
        Me.txtTotalDue.TabIndex = 7
        Me.txtTotalDue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(567, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Total Invoiced"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(564, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Total Collected"
        '
        'txtTotalPaid
        '
        Me.txtTotalPaid.Location = New System.Drawing.Point(645, 22)
        Me.txtTotalPaid.Name = "txtTotalPaid"
        Me.txtTotalPaid.Size = New System.Drawing.Size(93, 20)
        Me.txtTotalPaid.TabIndex = 9
        Me.txtTotalPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(503, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Total Outstanding"
        '
        'txtTotalOut
        '
        Me.txtTotalOut.Location = New System.Drawing.Point(597, 41)
        Me.txtTotalOut.Name = "txtTotalOut"
        Me.txtTotalOut.Size = New System.Drawing.Size(93, 20)
        Me.txtTotalOut.TabIndex = 11
        Me.txtTotalOut.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tmrASaveCalls
        '
        Me.tmrASaveCalls.Interval = 60000
        '
        'buttPrint
        '
        Me.buttPrint.Image = Global.WelroTra.My.Resources.Resources.Print
        Me.buttPrint.Location = New System.Drawing.Point(969, 0)
        Me.buttPrint.Name = "buttPrint"
        Me.buttPrint.Size = New System.Drawing.Size(41, 20)
        Me.buttPrint.TabIndex = 17
        Me.buttPrint.UseVisualStyleBackColor = True
        '
        'buttExport_Excel
        '
        Me.buttExport_Excel.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.buttExport_Excel.Location = New System.Drawing.Point(927, 0)
        Me.buttExport_Excel.Name = "buttExport_Excel"
        Me.buttExport_Excel.Size = New System.Drawing.Size(42, 20)
        Me.buttExport_Excel.TabIndex = 43
        Me.buttExport_Excel.UseVisualStyleBackColor = True
        '
        'buttExportExcel_Accounts
        '
        Me.buttExportExcel_Accounts.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.buttExportExcel_Accounts.Location = New System.Drawing.Point(0, 163)
        Me.buttExportExcel_Accounts.Name = "buttExportExcel_Accounts"
        Me.buttExportExcel_Accounts.Size = New System.Drawing.Size(22, 102)
        Me.buttExportExcel_Accounts.TabIndex = 44
        Me.buttExportExcel_Accounts.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(443, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Total Invoices"
        '
        'txtTotalInvoices
        '
        Me.txtTotalInvoices.Location = New System.Drawing.Point(434, 3)
        Me.txtTotalInvoices.Name = "txtTotalInvoices"
        Me.txtTotalInvoices.Size = New System.Drawing.Size(93, 20)
        Me.txtTotalInvoices.TabIndex = 46
        Me.txtTotalInvoices.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.tpInvoices)
        Me.TabControl2.Controls.Add(Me.tpAccounts_By_Date)
        Me.TabControl2.Controls.Add(Me.tpAging)
        Me.TabControl2.Controls.Add(Me.TabPage1)
        Me.TabControl2.Controls.Add(Me.tpBadDebt)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(0, 0)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1028, 522)
        Me.TabControl2.TabIndex = 49
        '
        'tpInvoices
        '
        Me.tpInvoices.Controls.Add(Me.lvList)
        Me.tpInvoices.Controls.Add(Me.Panel4)
        Me.tpInvoices.Location = New System.Drawing.Point(4, 22)
        Me.tpInvoices.Name = "tpInvoices"
        Me.tpInvoices.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpInvoices.Size = New System.Drawing.Size(1020, 496)
        Me.tpInvoices.TabIndex = 0
        Me.tpInvoices.Text = "Invoices"
        Me.tpInvoices.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmbPView)
        Me.Panel4.Controls.Add(Me.cbHide_Gas)
        Me.Panel4.Controls.Add(Me.txtNotes)
        Me.Panel4.Controls.Add(Me.pbNotes_Lock)
        Me.Panel4.Controls.Add(Me.txtTotalParts)
        Me.Panel4.Controls.Add(Me.txtTotalLabor)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.txtTotalOut_wo_Overpayments)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.txtTotalInvoices)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.txtTotalOut)
        Me.Panel4.Controls.Add(Me.buttExport_Excel)
        Me.Panel4.Controls.Add(Me.txtTotalPaid)
        Me.Panel4.Controls.Add(Me.buttPrint)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.txtTotalDue)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.lblNotes)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.buttTotals_Tips)
        Me.Panel4.Controls.Add(Me.cbHideCancelled)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(3, 429)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1014, 64)
        Me.Panel4.TabIndex = 49
        '
        'cmbPView
        '
        Me.cmbPView.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UIComboBoxItem3.FormatStyle.Alpha = 0
        UIComboBoxItem3.IsSeparator = False
        UIComboBoxItem3.Text = "Paid"
        UIComboBoxItem4.FormatStyle.Alpha = 0
        UIComboBoxItem4.IsSeparator = False
        UIComboBoxItem4.Text = "No Payments"
        UIComboBoxItem5.FormatStyle.Alpha = 0
        UIComboBoxItem5.IsSeparator = False
        UIComboBoxItem5.Text = "Not Paid"
        UIComboBoxItem6.FormatStyle.Alpha = 0
        UIComboBoxItem6.IsSeparator = False
        UIComboBoxItem6.Text = "Not Fully Paid"
        UIComboBoxItem7.FormatStyle.Alpha = 0
        UIComboBoxItem7.IsSeparator = False
        UIComboBoxItem7.Text = "Over Paid"
        UIComboBoxItem8.FormatStyle.Alpha = 0
        UIComboBoxItem8.IsSeparator = False
        UIComboBoxItem8.Text = "Bad Debt"
        UIComboBoxItem9.FormatStyle.Alpha = 0
        UIComboBoxItem9.IsSeparator = False
        UIComboBoxItem9.Text = "Paid/Not Fully Paid"
        UIComboBoxItem1.FormatStyle.Alpha = 0
        UIComboBoxItem1.IsSeparator = False
        UIComboBoxItem1.Text = "Not Paid/Not Fully Paid"
        UIComboBoxItem2.FormatStyle.Alpha = 0
        UIComboBoxItem2.IsSeparator = False
        UIComboBoxItem2.Text = "All"
        Me.cmbPView.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UIComboBoxItem3, UIComboBoxItem4, UIComboBoxItem5, UIComboBoxItem6, UIComboBoxItem7, UIComboBoxItem8, UIComboBoxItem9, UIComboBoxItem1, UIComboBoxItem2})
        Me.cmbPView.Location = New System.Drawing.Point(779, 6)
        Me.cmbPView.MaxDropDownItems = 40
        Me.cmbPView.Name = "cmbPView"
        Me.cmbPView.Size = New System.Drawing.Size(127, 20)
        Me.cmbPView.TabIndex = 63
        '
        'cbHide_Gas
        '
        Me.cbHide_Gas.AutoSize = True
        Me.cbHide_Gas.ForeColor = System.Drawing.Color.Black
        Me.cbHide_Gas.Location = New System.Drawing.Point(377, 50)
        Me.cbHide_Gas.Name = "cbHide_Gas"
        Me.cbHide_Gas.Size = New System.Drawing.Size(112, 17)
        Me.cbHide_Gas.TabIndex = 62
        Me.cbHide_Gas.Text = "Hide Fuel Delivery"
        Me.cbHide_Gas.UseVisualStyleBackColor = True
        '
        'txtNotes
        '
        Me.txtNotes.BackColor = System.Drawing.Color.White
        Me.txtNotes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNotes.Location = New System.Drawing.Point(10, 5)
        Me.txtNotes.MaxLength = 200
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(330, 52)
        Me.txtNotes.TabIndex = 48
        '
        'pbNotes_Lock
        '
        Me.pbNotes_Lock.BackColor = System.Drawing.Color.Gainsboro
        Me.pbNotes_Lock.Image = Global.WelroTra.My.Resources.Resources.pEdit
        Me.pbNotes_Lock.Location = New System.Drawing.Point(341, 4)
        Me.pbNotes_Lock.Name = "pbNotes_Lock"
        Me.pbNotes_Lock.Size = New System.Drawing.Size(30, 31)
        Me.pbNotes_Lock.TabIndex = 59
        Me.pbNotes_Lock.TabStop = False
        Me.pbNotes_Lock.Visible = False
        '
        'txtTotalParts
        '
        Me.txtTotalParts.Location = New System.Drawing.Point(956, 39)
        Me.txtTotalParts.Name = "txtTotalParts"
        Me.txtTotalParts.Size = New System.Drawing.Size(55, 20)
        Me.txtTotalParts.TabIndex = 56
        Me.txtTotalParts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotalLabor
        '
        Me.txtTotalLabor.Location = New System.Drawing.Point(956, 21)
        Me.txtTotalLabor.Name = "txtTotalLabor"
        Me.txtTotalLabor.Size = New System.Drawing.Size(55, 20)
        Me.txtTotalLabor.TabIndex = 55
        Me.txtTotalLabor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(785, 44)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(118, 13)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "Overpayments included"
        '
        'txtTotalOut_wo_Overpayments
        '
        Me.txtTotalOut_wo_Overpayments.Location = New System.Drawing.Point(690, 41)
        Me.txtTotalOut_wo_Overpayments.Name = "txtTotalOut_wo_Overpayments"
        Me.txtTotalOut_wo_Overpayments.Size = New System.Drawing.Size(93, 20)
        Me.txtTotalOut_wo_Overpayments.TabIndex = 53
        Me.txtTotalOut_wo_Overpayments.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(800, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 13)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "Invoice Filter"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(927, 42)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 13)
        Me.Label20.TabIndex = 57
        Me.Label20.Text = "Parts"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(924, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 13)
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "Labor"
        '
        'lblNotes
        '
        Me.lblNotes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNotes.Location = New System.Drawing.Point(6, 3)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(366, 58)
        Me.lblNotes.TabIndex = 60
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(372, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 26)
        Me.Label8.TabIndex = 49
        Me.Label8.Text = "Selected" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Notes"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttTotals_Tips
        '
        Me.buttTotals_Tips.Location = New System.Drawing.Point(736, 2)
        Me.buttTotals_Tips.Name = "buttTotals_Tips"
        Me.buttTotals_Tips.Size = New System.Drawing.Size(20, 40)
        Me.buttTotals_Tips.TabIndex = 61
        Me.buttTotals_Tips.Text = "?"
        Me.buttTotals_Tips.UseVisualStyleBackColor = True
        '
        'cbHideCancelled
        '
        Me.cbHideCancelled.AutoSize = True
        Me.cbHideCancelled.ForeColor = System.Drawing.Color.Black
        Me.cbHideCancelled.Location = New System.Drawing.Point(377, 36)
        Me.cbHideCancelled.Name = "cbHideCancelled"
        Me.cbHideCancelled.Size = New System.Drawing.Size(123, 17)
        Me.cbHideCancelled.TabIndex = 52
        Me.cbHideCancelled.Text = "Hide Cancelled Calls"
        Me.cbHideCancelled.UseVisualStyleBackColor = True
        '
        'tpAccounts_By_Date
        '
        Me.tpAccounts_By_Date.Controls.Add(Me.Panel6)
        Me.tpAccounts_By_Date.Controls.Add(Me.Panel5)
        Me.tpAccounts_By_Date.Location = New System.Drawing.Point(4, 29)
        Me.tpAccounts_By_Date.Name = "tpAccounts_By_Date"
        Me.tpAccounts_By_Date.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpAccounts_By_Date.Size = New System.Drawing.Size(1020, 497)
        Me.tpAccounts_By_Date.TabIndex = 1
        Me.tpAccounts_By_Date.Text = "Accounts by Date"
        Me.tpAccounts_By_Date.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lvAccounts)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(26, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(991, 491)
        Me.Panel6.TabIndex = 46
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.buttRefresh)
        Me.Panel5.Controls.Add(Me.buttExportExcel_Accounts)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(3, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(23, 491)
        Me.Panel5.TabIndex = 45
        '
        'tpAging
        '
        Me.tpAging.Controls.Add(Me.gxAging)
        Me.tpAging.Controls.Add(Me.Panel8)
        Me.tpAging.Location = New System.Drawing.Point(4, 29)
        Me.tpAging.Name = "tpAging"
        Me.tpAging.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpAging.Size = New System.Drawing.Size(1020, 497)
        Me.tpAging.TabIndex = 4
        Me.tpAging.Text = "Aging"
        Me.tpAging.UseVisualStyleBackColor = True
        '
        'gxAging
        '
        Me.gxAging.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxAging.BackColor = System.Drawing.SystemColors.Control
        Me.gxAging.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxAging.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxAging.GroupByBoxVisible = False
        Me.gxAging.Location = New System.Drawing.Point(3, 30)
        Me.gxAging.Name = "gxAging"
        Me.gxAging.Size = New System.Drawing.Size(1014, 464)
        Me.gxAging.TabIndex = 48
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.buttPull_Aging2)
        Me.Panel8.Controls.Add(Me.Label16)
        Me.Panel8.Controls.Add(Me.buttPull_Aging)
        Me.Panel8.Controls.Add(Me.buttExport_Aging)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(3, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1014, 27)
        Me.Panel8.TabIndex = 47
        '
        'buttPull_Aging2
        '
        Me.buttPull_Aging2.ForeColor = System.Drawing.Color.DarkGreen
        Me.buttPull_Aging2.Location = New System.Drawing.Point(154, 3)
        Me.buttPull_Aging2.Name = "buttPull_Aging2"
        Me.buttPull_Aging2.Size = New System.Drawing.Size(34, 21)
        Me.buttPull_Aging2.TabIndex = 46
        Me.buttPull_Aging2.Text = "Old"
        Me.buttPull_Aging2.UseCompatibleTextRendering = True
        Me.buttPull_Aging2.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(250, 7)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(193, 13)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "*Report only includes jobs up to 4 years"
        '
        'buttPull_Aging
        '
        Me.buttPull_Aging.ForeColor = System.Drawing.Color.DarkGreen
        Me.buttPull_Aging.Location = New System.Drawing.Point(0, 3)
        Me.buttPull_Aging.Name = "buttPull_Aging"
        Me.buttPull_Aging.Size = New System.Drawing.Size(148, 21)
        Me.buttPull_Aging.TabIndex = 1
        Me.buttPull_Aging.Text = "Refresh Report"
        Me.buttPull_Aging.UseCompatibleTextRendering = True
        Me.buttPull_Aging.UseVisualStyleBackColor = True
        '
        'buttExport_Aging
        '
        Me.buttExport_Aging.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.buttExport_Aging.Location = New System.Drawing.Point(194, 3)
        Me.buttExport_Aging.Name = "buttExport_Aging"
        Me.buttExport_Aging.Size = New System.Drawing.Size(49, 21)
        Me.buttExport_Aging.TabIndex = 44
        Me.buttExport_Aging.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvDelReport)
        Me.TabPage1.Controls.Add(Me.lvDelinq_By_Year)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage1.Size = New System.Drawing.Size(1020, 497)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Delinquent Accounts by Year"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lvDelReport
        '
        Me.lvDelReport.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader13, Me.ColumnHeader10})
        Me.lvDelReport.FullRowSelect = True
        Me.lvDelReport.GridLines = True
        Me.lvDelReport.HideSelection = False
        Me.lvDelReport.Location = New System.Drawing.Point(150, 109)
        Me.lvDelReport.Name = "lvDelReport"
        Me.lvDelReport.Size = New System.Drawing.Size(206, 261)
        Me.lvDelReport.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvDelReport.TabIndex = 47
        Me.lvDelReport.UseCompatibleStateImageBehavior = False
        Me.lvDelReport.View = System.Windows.Forms.View.Details
        Me.lvDelReport.Visible = False
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Account"
        Me.ColumnHeader4.Width = 135
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Partial Payment Count"
        Me.ColumnHeader6.Width = 122
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Outstanding"
        Me.ColumnHeader7.Width = 104
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Invoice Count"
        Me.ColumnHeader11.Width = 117
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Less than 30 days"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "30 to 60 days"
        Me.ColumnHeader8.Width = 101
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "60 to 90 days"
        Me.ColumnHeader9.Width = 104
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "90+ Remaining"
        Me.ColumnHeader13.Width = 89
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Oldest Delinquency"
        Me.ColumnHeader10.Width = 113
        '
        'lvDelinq_By_Year
        '
        Me.lvDelinq_By_Year.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader20, Me.ColumnHeader24, Me.ColumnHeader23, Me.ColumnHeader21, Me.ColumnHeader30})
        Me.lvDelinq_By_Year.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvDelinq_By_Year.FullRowSelect = True
        Me.lvDelinq_By_Year.GridLines = True
        Me.lvDelinq_By_Year.HideSelection = False
        Me.lvDelinq_By_Year.Location = New System.Drawing.Point(3, 30)
        Me.lvDelinq_By_Year.Name = "lvDelinq_By_Year"
        Me.lvDelinq_By_Year.Size = New System.Drawing.Size(1014, 464)
        Me.lvDelinq_By_Year.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvDelinq_By_Year.TabIndex = 48
        Me.lvDelinq_By_Year.UseCompatibleStateImageBehavior = False
        Me.lvDelinq_By_Year.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Account"
        Me.ColumnHeader20.Width = 135
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Outstanding Count"
        Me.ColumnHeader24.Width = 117
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Outstanding"
        Me.ColumnHeader23.Width = 104
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Partial Payment Count"
        Me.ColumnHeader21.Width = 122
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Outstanding from Partial Payments"
        Me.ColumnHeader30.Width = 179
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.cmbDelAccounts)
        Me.Panel3.Controls.Add(Me.buttDelinquentyReport)
        Me.Panel3.Controls.Add(Me.buttExportDel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1014, 27)
        Me.Panel3.TabIndex = 46
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(259, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 13)
        Me.Label18.TabIndex = 54
        Me.Label18.Text = "Year"
        '
        'cmbDelAccounts
        '
        Me.cmbDelAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDelAccounts.FormattingEnabled = True
        Me.cmbDelAccounts.Location = New System.Drawing.Point(288, 3)
        Me.cmbDelAccounts.Name = "cmbDelAccounts"
        Me.cmbDelAccounts.Size = New System.Drawing.Size(85, 21)
        Me.cmbDelAccounts.TabIndex = 53
        '
        'buttDelinquentyReport
        '
        Me.buttDelinquentyReport.ForeColor = System.Drawing.Color.DarkGreen
        Me.buttDelinquentyReport.Location = New System.Drawing.Point(0, 3)
        Me.buttDelinquentyReport.Name = "buttDelinquentyReport"
        Me.buttDelinquentyReport.Size = New System.Drawing.Size(188, 21)
        Me.buttDelinquentyReport.TabIndex = 1
        Me.buttDelinquentyReport.Text = "Refresh Report"
        Me.buttDelinquentyReport.UseCompatibleTextRendering = True
        Me.buttDelinquentyReport.UseVisualStyleBackColor = True
        '
        'buttExportDel
        '
        Me.buttExportDel.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.buttExportDel.Location = New System.Drawing.Point(194, 3)
        Me.buttExportDel.Name = "buttExportDel"
        Me.buttExportDel.Size = New System.Drawing.Size(49, 21)
        Me.buttExportDel.TabIndex = 44
        Me.buttExportDel.UseVisualStyleBackColor = True
        '
        'tpBadDebt
        '
        Me.tpBadDebt.Controls.Add(Me.lvBadDebt)
        Me.tpBadDebt.Controls.Add(Me.Panel7)
        Me.tpBadDebt.Location = New System.Drawing.Point(4, 29)
        Me.tpBadDebt.Name = "tpBadDebt"
        Me.tpBadDebt.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpBadDebt.Size = New System.Drawing.Size(1020, 497)
        Me.tpBadDebt.TabIndex = 3
        Me.tpBadDebt.Text = "Bad Debt"
        Me.tpBadDebt.UseVisualStyleBackColor = True
        '
        'lvBadDebt
        '
        Me.lvBadDebt.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader22, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18})
        Me.lvBadDebt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvBadDebt.FullRowSelect = True
        Me.lvBadDebt.GridLines = True
        Me.lvBadDebt.HideSelection = False
        Me.lvBadDebt.Location = New System.Drawing.Point(3, 30)
        Me.lvBadDebt.Name = "lvBadDebt"
        Me.lvBadDebt.Size = New System.Drawing.Size(1014, 464)
        Me.lvBadDebt.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvBadDebt.TabIndex = 50
        Me.lvBadDebt.UseCompatibleStateImageBehavior = False
        Me.lvBadDebt.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Account"
        Me.ColumnHeader14.Width = 135
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Bad Debt Total"
        Me.ColumnHeader15.Width = 122
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Bad Debt Count"
        Me.ColumnHeader22.Width = 113
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Percent of Bad Debt"
        Me.ColumnHeader16.Width = 117
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "No Payment Count"
        Me.ColumnHeader17.Width = 110
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Partial Payment Count"
        Me.ColumnHeader18.Width = 121
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.cmbBDYear)
        Me.Panel7.Controls.Add(Me.buttRefreshBadDebt)
        Me.Panel7.Controls.Add(Me.buttExportBadDebt)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1014, 27)
        Me.Panel7.TabIndex = 49
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(259, 7)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 13)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "Year"
        '
        'cmbBDYear
        '
        Me.cmbBDYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBDYear.FormattingEnabled = True
        Me.cmbBDYear.Location = New System.Drawing.Point(288, 3)
        Me.cmbBDYear.Name = "cmbBDYear"
        Me.cmbBDYear.Size = New System.Drawing.Size(85, 21)
        Me.cmbBDYear.TabIndex = 51
        '
        'buttRefreshBadDebt
        '
        Me.buttRefreshBadDebt.ForeColor = System.Drawing.Color.DarkGreen
        Me.buttRefreshBadDebt.Location = New System.Drawing.Point(0, 3)
        Me.buttRefreshBadDebt.Name = "buttRefreshBadDebt"
        Me.buttRefreshBadDebt.Size = New System.Drawing.Size(188, 21)
        Me.buttRefreshBadDebt.TabIndex = 1
        Me.buttRefreshBadDebt.Text = "Refresh Report"
        Me.buttRefreshBadDebt.UseCompatibleTextRendering = True
        Me.buttRefreshBadDebt.UseVisualStyleBackColor = True
        '
        'buttExportBadDebt
        '
        Me.buttExportBadDebt.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.buttExportBadDebt.Location = New System.Drawing.Point(194, 3)
        Me.buttExportBadDebt.Name = "buttExportBadDebt"
        Me.buttExportBadDebt.Size = New System.Drawing.Size(49, 21)
        Me.buttExportBadDebt.TabIndex = 44
        Me.buttExportBadDebt.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblFilter)
        Me.Panel1.Controls.Add(Me.buttSync_Settings)
        Me.Panel1.Controls.Add(Me.llSybevia)
        Me.Panel1.Controls.Add(Me.buttSync_Sybevia)
        Me.Panel1.Controls.Add(Me.pbProgress)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.gbPullCalls)
        Me.Panel1.Controls.Add(Me.lblIncoming)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1028, 179)
        Me.Panel1.TabIndex = 50
        '
        'lblFilter
        '
        Me.lblFilter.AutoSize = True
        Me.lblFilter.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblFilter.Location = New System.Drawing.Point(409, 153)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(48, 13)
        Me.lblFilter.TabIndex = 54
        Me.lblFilter.Text = "Filter Set"
        Me.lblFilter.Visible = False
        '
        'buttSync_Settings
        '
        Me.buttSync_Settings.Location = New System.Drawing.Point(391, 125)
        Me.buttSync_Settings.Name = "buttSync_Settings"
        Me.buttSync_Settings.Size = New System.Drawing.Size(133, 22)
        Me.buttSync_Settings.TabIndex = 53
        Me.buttSync_Settings.Text = "Sync Settings"
        Me.buttSync_Settings.UseVisualStyleBackColor = True
        Me.buttSync_Settings.Visible = False
        '
        'llSybevia
        '
        Me.llSybevia.AutoSize = True
        Me.llSybevia.Location = New System.Drawing.Point(400, 64)
        Me.llSybevia.Name = "llSybevia"
        Me.llSybevia.Size = New System.Drawing.Size(119, 13)
        Me.llSybevia.TabIndex = 52
        Me.llSybevia.TabStop = True
        Me.llSybevia.Text = "www.agerosupport.com"
        Me.llSybevia.Visible = False
        '
        'buttSync_Sybevia
        '
        Me.buttSync_Sybevia.Location = New System.Drawing.Point(391, 84)
        Me.buttSync_Sybevia.Name = "buttSync_Sybevia"
        Me.buttSync_Sybevia.Size = New System.Drawing.Size(133, 42)
        Me.buttSync_Sybevia.TabIndex = 51
        Me.buttSync_Sybevia.Text = "Sync with Sybevia"
        Me.buttSync_Sybevia.UseVisualStyleBackColor = True
        Me.buttSync_Sybevia.Visible = False
        '
        'pbProgress
        '
        Me.pbProgress.Location = New System.Drawing.Point(391, 40)
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.Size = New System.Drawing.Size(245, 10)
        Me.pbProgress.TabIndex = 50
        Me.pbProgress.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblBadDebt)
        Me.GroupBox1.Controls.Add(Me.lblOver)
        Me.GroupBox1.Controls.Add(Me.lblPaidFull)
        Me.GroupBox1.Controls.Add(Me.lblNotFully)
        Me.GroupBox1.Controls.Add(Me.lblDel)
        Me.GroupBox1.Location = New System.Drawing.Point(535, 53)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(101, 102)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter && Color Key"
        '
        'lblBadDebt
        '
        Me.lblBadDebt.BackColor = System.Drawing.Color.Thistle
        Me.lblBadDebt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBadDebt.Location = New System.Drawing.Point(6, 78)
        Me.lblBadDebt.Name = "lblBadDebt"
        Me.lblBadDebt.Size = New System.Drawing.Size(89, 16)
        Me.lblBadDebt.TabIndex = 4
        Me.lblBadDebt.Text = "Bad Debt"
        Me.lblBadDebt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOver
        '
        Me.lblOver.BackColor = System.Drawing.Color.PaleGreen
        Me.lblOver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOver.Location = New System.Drawing.Point(6, 63)
        Me.lblOver.Name = "lblOver"
        Me.lblOver.Size = New System.Drawing.Size(89, 16)
        Me.lblOver.TabIndex = 3
        Me.lblOver.Text = "Over Paid"
        Me.lblOver.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPaidFull
        '
        Me.lblPaidFull.BackColor = System.Drawing.Color.YellowGreen
        Me.lblPaidFull.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPaidFull.Location = New System.Drawing.Point(6, 48)
        Me.lblPaidFull.Name = "lblPaidFull"
        Me.lblPaidFull.Size = New System.Drawing.Size(89, 16)
        Me.lblPaidFull.TabIndex = 2
        Me.lblPaidFull.Text = "Paid Full"
        Me.lblPaidFull.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNotFully
        '
        Me.lblNotFully.BackColor = System.Drawing.Color.Khaki
        Me.lblNotFully.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNotFully.Location = New System.Drawing.Point(6, 31)
        Me.lblNotFully.Name = "lblNotFully"
        Me.lblNotFully.Size = New System.Drawing.Size(89, 18)
        Me.lblNotFully.TabIndex = 1
        Me.lblNotFully.Text = "Not Fully Paid"
        Me.lblNotFully.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDel
        '
        Me.lblDel.BackColor = System.Drawing.Color.White
        Me.lblDel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDel.Location = New System.Drawing.Point(6, 14)
        Me.lblDel.Name = "lblDel"
        Me.lblDel.Size = New System.Drawing.Size(89, 18)
        Me.lblDel.TabIndex = 0
        Me.lblDel.Text = "Delinquent"
        Me.lblDel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.buttExportPayment)
        Me.GroupBox2.Controls.Add(Me.buttRemovePayment)
        Me.GroupBox2.Controls.Add(Me.buttNewPayment)
        Me.GroupBox2.Controls.Add(Me.lvPayments)
        Me.GroupBox2.Location = New System.Drawing.Point(642, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(382, 155)
        Me.GroupBox2.TabIndex = 47
        Me.GroupBox2.TabStop = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 141)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "B" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "r" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "k" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "d" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "w" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "n"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttExportPayment
        '
        Me.buttExportPayment.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.buttExportPayment.Location = New System.Drawing.Point(357, 134)
        Me.buttExportPayment.Name = "buttExportPayment"
        Me.buttExportPayment.Size = New System.Drawing.Size(22, 23)
        Me.buttExportPayment.TabIndex = 49
        Me.buttExportPayment.UseVisualStyleBackColor = True
        '
        'buttRemovePayment
        '
        Me.buttRemovePayment.BackColor = System.Drawing.Color.MistyRose
        Me.buttRemovePayment.Location = New System.Drawing.Point(336, 134)
        Me.buttRemovePayment.Name = "buttRemovePayment"
        Me.buttRemovePayment.Size = New System.Drawing.Size(22, 23)
        Me.buttRemovePayment.TabIndex = 48
        Me.buttRemovePayment.Text = "-"
        Me.buttRemovePayment.UseVisualStyleBackColor = False
        '
        'buttNewPayment
        '
        Me.buttNewPayment.BackColor = System.Drawing.Color.Honeydew
        Me.buttNewPayment.Location = New System.Drawing.Point(315, 134)
        Me.buttNewPayment.Name = "buttNewPayment"
        Me.buttNewPayment.Size = New System.Drawing.Size(22, 23)
        Me.buttNewPayment.TabIndex = 47
        Me.buttNewPayment.Text = "+"
        Me.buttNewPayment.UseVisualStyleBackColor = False
        '
        'lvPayments
        '
        Me.lvPayments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader5})
        Me.lvPayments.FullRowSelect = True
        Me.lvPayments.GridLines = True
        Me.lvPayments.HideSelection = False
        Me.lvPayments.Location = New System.Drawing.Point(23, 9)
        Me.lvPayments.Name = "lvPayments"
        Me.lvPayments.Size = New System.Drawing.Size(353, 141)
        Me.lvPayments.TabIndex = 46
        Me.lvPayments.UseCompatibleStateImageBehavior = False
        Me.lvPayments.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Amt"
        Me.ColumnHeader1.Width = 67
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Ref"
        Me.ColumnHeader2.Width = 134
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Date"
        Me.ColumnHeader3.Width = 143
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "key"
        Me.ColumnHeader5.Width = 0
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(391, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(132, 92)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "TIP:  Hold Alt Key down and left click for Fast Pay."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblCustomerName)
        Me.Panel2.Controls.Add(Me.TabControl2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 203)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1028, 522)
        Me.Panel2.TabIndex = 51
        '
        'lblCustomerName
        '
        Me.lblCustomerName.AutoSize = True
        Me.lblCustomerName.Location = New System.Drawing.Point(678, 2)
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Size = New System.Drawing.Size(0, 13)
        Me.lblCustomerName.TabIndex = 51
        '
        'pNewPayment
        '
        Me.pNewPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pNewPayment.Controls.Add(Me.lblRef4)
        Me.pNewPayment.Controls.Add(Me.lblRef3)
        Me.pNewPayment.Controls.Add(Me.lblRef2)
        Me.pNewPayment.Controls.Add(Me.lblRef1)
        Me.pNewPayment.Controls.Add(Me.Label15)
        Me.pNewPayment.Controls.Add(Me.Label14)
        Me.pNewPayment.Controls.Add(Me.Label13)
        Me.pNewPayment.Controls.Add(Me.buttNewPay_Cancel)
        Me.pNewPayment.Controls.Add(Me.buttNewPay_Accept)
        Me.pNewPayment.Controls.Add(Me.pbClose)
        Me.pNewPayment.Controls.Add(Me.Label12)
        Me.pNewPayment.Controls.Add(Me.txtNewRef)
        Me.pNewPayment.Controls.Add(Me.txtAmtPaid)
        Me.pNewPayment.Controls.Add(Me.dtpPaid)
        Me.pNewPayment.Location = New System.Drawing.Point(436, 218)
        Me.pNewPayment.Name = "pNewPayment"
        Me.pNewPayment.Size = New System.Drawing.Size(139, 222)
        Me.pNewPayment.TabIndex = 49
        Me.pNewPayment.Visible = False
        '
        'lblRef4
        '
        Me.lblRef4.Location = New System.Drawing.Point(3, 192)
        Me.lblRef4.Name = "lblRef4"
        Me.lblRef4.Size = New System.Drawing.Size(131, 17)
        Me.lblRef4.TabIndex = 54
        Me.lblRef4.TabStop = True
        Me.lblRef4.Text = "00000000"
        '
        'lblRef3
        '
        Me.lblRef3.Location = New System.Drawing.Point(3, 175)
        Me.lblRef3.Name = "lblRef3"
        Me.lblRef3.Size = New System.Drawing.Size(131, 17)
        Me.lblRef3.TabIndex = 53
        Me.lblRef3.TabStop = True
        Me.lblRef3.Text = "00000000"
        '
        'lblRef2
        '
        Me.lblRef2.Location = New System.Drawing.Point(3, 158)
        Me.lblRef2.Name = "lblRef2"
        Me.lblRef2.Size = New System.Drawing.Size(131, 17)
        Me.lblRef2.TabIndex = 52
        Me.lblRef2.TabStop = True
        Me.lblRef2.Text = "00000000"
        '
        'lblRef1
        '
        Me.lblRef1.Location = New System.Drawing.Point(3, 141)
        Me.lblRef1.Name = "lblRef1"
        Me.lblRef1.Size = New System.Drawing.Size(131, 17)
        Me.lblRef1.TabIndex = 51
        Me.lblRef1.TabStop = True
        Me.lblRef1.Text = "00000000"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(6, 82)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(26, 13)
        Me.Label15.TabIndex = 50
        Me.Label15.Text = "Ref"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(27, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 13)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "Date"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(28, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 13)
        Me.Label13.TabIndex = 48
        Me.Label13.Text = "Amount Paid"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'buttNewPay_Cancel
        '
        Me.buttNewPay_Cancel.BackColor = System.Drawing.Color.MistyRose
        Me.buttNewPay_Cancel.Location = New System.Drawing.Point(72, 115)
        Me.buttNewPay_Cancel.Name = "buttNewPay_Cancel"
        Me.buttNewPay_Cancel.Size = New System.Drawing.Size(50, 19)
        Me.buttNewPay_Cancel.TabIndex = 14
        Me.buttNewPay_Cancel.Text = "Cancel"
        Me.buttNewPay_Cancel.UseVisualStyleBackColor = False
        '
        'buttNewPay_Accept
        '
        Me.buttNewPay_Accept.BackColor = System.Drawing.Color.Honeydew
        Me.buttNewPay_Accept.Location = New System.Drawing.Point(17, 115)
        Me.buttNewPay_Accept.Name = "buttNewPay_Accept"
        Me.buttNewPay_Accept.Size = New System.Drawing.Size(55, 19)
        Me.buttNewPay_Accept.TabIndex = 13
        Me.buttNewPay_Accept.Text = "Accept"
        Me.buttNewPay_Accept.UseVisualStyleBackColor = False
        '
        'pbClose
        '
        Me.pbClose.Image = Global.WelroTra.My.Resources.Resources.x
        Me.pbClose.Location = New System.Drawing.Point(124, 1)
        Me.pbClose.Name = "pbClose"
        Me.pbClose.Size = New System.Drawing.Size(12, 12)
        Me.pbClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbClose.TabIndex = 12
        Me.pbClose.TabStop = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.AliceBlue
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(-1, -1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(139, 16)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "New Payment"
        '
        'txtNewRef
        '
        Me.txtNewRef.Location = New System.Drawing.Point(3, 95)
        Me.txtNewRef.Name = "txtNewRef"
        Me.txtNewRef.Size = New System.Drawing.Size(131, 20)
        Me.txtNewRef.TabIndex = 6
        '
        'txtAmtPaid
        '
        Me.txtAmtPaid.Location = New System.Drawing.Point(31, 28)
        Me.txtAmtPaid.Name = "txtAmtPaid"
        Me.txtAmtPaid.Size = New System.Drawing.Size(65, 20)
        Me.txtAmtPaid.TabIndex = 5
        '
        'dtpPaid
        '
        Me.dtpPaid.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPaid.Location = New System.Drawing.Point(24, 62)
        Me.dtpPaid.Name = "dtpPaid"
        Me.dtpPaid.Size = New System.Drawing.Size(88, 20)
        Me.dtpPaid.TabIndex = 4
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.ToolStripMenuItem1, Me.menuSelected_Locations})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip1.TabIndex = 51
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TorsarixToolStripMenuItem, Me.StartSparkToolStripMenuItem, Me.SybeviaSwoopToolStripMenuItem})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'TorsarixToolStripMenuItem
        '
        Me.TorsarixToolStripMenuItem.Name = "TorsarixToolStripMenuItem"
        Me.TorsarixToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.TorsarixToolStripMenuItem.Text = "SELVATIA"
        '
        'StartSparkToolStripMenuItem
        '
        Me.StartSparkToolStripMenuItem.Name = "StartSparkToolStripMenuItem"
        Me.StartSparkToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.StartSparkToolStripMenuItem.Text = "Start Spark"
        Me.StartSparkToolStripMenuItem.Visible = False
        '
        'SybeviaSwoopToolStripMenuItem
        '
        Me.SybeviaSwoopToolStripMenuItem.Name = "SybeviaSwoopToolStripMenuItem"
        Me.SybeviaSwoopToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.SybeviaSwoopToolStripMenuItem.Text = "Sybevia Swoop"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(22, 20)
        Me.ToolStripMenuItem1.Text = "|"
        '
        'menuSelected_Locations
        '
        Me.menuSelected_Locations.ForeColor = System.Drawing.Color.DimGray
        Me.menuSelected_Locations.Name = "menuSelected_Locations"
        Me.menuSelected_Locations.Size = New System.Drawing.Size(117, 20)
        Me.menuSelected_Locations.Text = "Selected Locations"
        '
        'frm_Accounting_Manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 725)
        Me.Controls.Add(Me.pNewPayment)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_Accounting_Manager"
        Me.Text = "Accounts Receivable"
        Me.gbPullCalls.ResumeLayout(False)
        Me.gbPullCalls.PerformLayout()
        CType(Me.pbAccount_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.tpInvoices.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.pbNotes_Lock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAccounts_By_Date.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.tpAging.ResumeLayout(False)
        CType(Me.gxAging, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tpBadDebt.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pNewPayment.ResumeLayout(False)
        Me.pNewPayment.PerformLayout()
        CType(Me.pbClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
