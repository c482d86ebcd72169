''' <summary>
''' Accounting/Payroll v6: its controls and their layout. Its designer files hold the fields only;
''' the controls it shares with frm_Accounting_v7 are laid out as there, v7's totals and call-info
''' tabs standing for TabPage1 and TabPage2, and its own (the tab buttons, the call look-up and
''' settings tabs, the tech list, the save and report buttons and the save timers) are placed
''' around them.
''' </summary>
Partial Public Class frm_Accounting
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.buttHelp = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmbEndTime = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cmbStartTime = New System.Windows.Forms.ComboBox()
        Me.buttPersonnel = New System.Windows.Forms.Button()
        Me.pbPull = New System.Windows.Forms.ProgressBar()
        Me.buttReports = New System.Windows.Forms.Button()
        Me.buttToDo = New System.Windows.Forms.Button()
        Me.pbComplete = New System.Windows.Forms.ProgressBar()
        Me.buttSaveChanges2 = New System.Windows.Forms.Button()
        Me.rbUnReported = New System.Windows.Forms.RadioButton()
        Me.tc2 = New System.Windows.Forms.TabControl()
        Me.tpPullRange = New System.Windows.Forms.TabPage()
        Me.cmbPP = New System.Windows.Forms.ComboBox()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.buttPullRange = New System.Windows.Forms.Button()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tpFilters = New System.Windows.Forms.TabPage()
        Me.cmbFilter__Misc = New System.Windows.Forms.ComboBox()
        Me.buttReCalLS = New System.Windows.Forms.Button()
        Me.cmbStatusFilter = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.buttNewCall = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.buttReCal = New System.Windows.Forms.Button()
        Me.cmbTaskFilter = New System.Windows.Forms.ComboBox()
        Me.cmbFilter = New System.Windows.Forms.ComboBox()
        Me.buttPrint = New System.Windows.Forms.Button()
        Me.buttExport_Excel = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.buttMissingInvoices = New System.Windows.Forms.Button()
        Me.lblIncoming = New System.Windows.Forms.Label()
        Me.rbUnconfirmed = New System.Windows.Forms.RadioButton()
        Me.rbPending = New System.Windows.Forms.RadioButton()
        Me.rbConfirmed = New System.Windows.Forms.RadioButton()
        Me.buttConfirmAllPending = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblWho = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.buttaa_Insert = New System.Windows.Forms.Button()
        Me.gxAuthAdjustments = New Janus.Windows.GridEX.GridEX()
        Me.buttaa_Update = New System.Windows.Forms.Button()
        Me.lblAuthAdj = New System.Windows.Forms.Label()
        Me.buttaa_Delete = New System.Windows.Forms.Button()
        Me.buttAuthAdj = New System.Windows.Forms.Button()
        Me.lvCalls = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chInvoice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chGross = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTech = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMileage = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPayAdj = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTaxArea = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPercentage = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLocation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAuthAdj = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCostofGoods = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAuthAdj_Labor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSub_Area = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSurcharge = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvTotals = New System.Windows.Forms.ListView()
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pDeposits = New System.Windows.Forms.Panel()
        Me.buttUpdateComments = New System.Windows.Forms.Button()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.buttNewExpense = New System.Windows.Forms.Button()
        Me.buttDeleteDeposit = New System.Windows.Forms.Button()
        Me.lvDeposits = New System.Windows.Forms.ListView()
        Me.chIndex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTransType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chDate_Entered = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPayPeriod = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAmount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chEntered_By = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chConfirmed_By = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chConfirmed_On = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chNotes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.buttNewDeposit = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmbAAB__List = New System.Windows.Forms.ComboBox()
        Me.lvAuthAdjTotal = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblAAB__Result2 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.lblAAB__PayRate = New System.Windows.Forms.Label()
        Me.lblAAB__LaborForPay = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.lblAAB__Result1 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.lblAAB__Fig2 = New System.Windows.Forms.Label()
        Me.lblAAB__Labor = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lblAAB__Fig1 = New System.Windows.Forms.Label()
        Me.lblAAB__Adj_Rate = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.lblAAB__NumOfAdjCalls = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblCoG = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblLabor = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblOver50Percent = New System.Windows.Forms.Label()
        Me.lblParts = New System.Windows.Forms.Label()
        Me.lblPicksFactor = New System.Windows.Forms.Label()
        Me.lblLaborFactor = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblLaborAfter = New System.Windows.Forms.Label()
        Me.lblLaborPicksTotal = New System.Windows.Forms.Label()
        Me.lblLaborPicksAfter = New System.Windows.Forms.Label()
        Me.lblPartsAfter = New System.Windows.Forms.Label()
        Me.lblPartsFactor = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblPicksAfter = New System.Windows.Forms.Label()
        Me.lblPicks = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblBalanceDue = New System.Windows.Forms.Label()
        Me.buttExportTotals = New System.Windows.Forms.Button()
        Me.buttPrintTotals = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblAccSubTotal = New System.Windows.Forms.Label()
        Me.lblTotalPickCount = New System.Windows.Forms.Label()
        Me.lblCashTotal = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblTotalPick = New System.Windows.Forms.Label()
        Me.lblAccCount = New System.Windows.Forms.Label()
        Me.lblTotalTotal = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblCCSubCount = New System.Windows.Forms.Label()
        Me.lblCCSubTotal = New System.Windows.Forms.Label()
        Me.lblGOACount = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblCheckTotal = New System.Windows.Forms.Label()
        Me.lblGOAPay = New System.Windows.Forms.Label()
        Me.lblCCCount = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblAccSubCount = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblCashCheckSubCount = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblBase = New System.Windows.Forms.Label()
        Me.lblCCTotal = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblCashCheckSubTotal = New System.Windows.Forms.Label()
        Me.lblGOADeadCount = New System.Windows.Forms.Label()
        Me.lblCheckCount = New System.Windows.Forms.Label()
        Me.lblCashCount = New System.Windows.Forms.Label()
        Me.lblTotalCount = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblDeadCount = New System.Windows.Forms.Label()
        Me.lblAccTotal = New System.Windows.Forms.Label()
        Me.lblGOATotal = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtExtraNotes = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTaxUsed = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtProcessedBy = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCancelReason = New System.Windows.Forms.TextBox()
        Me.tmrAnimation = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tc2.SuspendLayout()
        Me.tpPullRange.SuspendLayout()
        Me.tpFilters.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.gxAuthAdjustments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDeposits.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 86)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttHelp)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttPersonnel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbPull)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttReports)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttToDo)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbComplete)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttSaveChanges2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbUnReported)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tc2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttMissingInvoices)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblIncoming)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbUnconfirmed)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbPending)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbConfirmed)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttConfirmAllPending)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblWho)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1842, 947)
        Me.SplitContainer1.SplitterDistance = 124
        Me.SplitContainer1.TabIndex = 79
        '
        '
        '
        '
        '
        '
        '
        'buttHelp
        '
        Me.buttHelp.BackColor = System.Drawing.Color.LightSteelBlue
        Me.buttHelp.Location = New System.Drawing.Point(1075, 6)
        Me.buttHelp.Name = "buttHelp"
        Me.buttHelp.Size = New System.Drawing.Size(55, 21)
        Me.buttHelp.TabIndex = 82
        Me.buttHelp.Text = "Help"
        Me.buttHelp.UseVisualStyleBackColor = False
        Me.buttHelp.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.cmbEndTime)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.cmbStartTime)
        Me.Panel1.Location = New System.Drawing.Point(1079, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(277, 44)
        Me.Panel1.TabIndex = 84
        Me.Panel1.Visible = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(126, 19)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(27, 20)
        Me.Label43.TabIndex = 3
        Me.Label43.Text = "To"
        '
        'cmbEndTime
        '
        Me.cmbEndTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEndTime.FormattingEnabled = True
        Me.cmbEndTime.Items.AddRange(New Object() {"Default", "1 day from today", "2 days from today", "3 days from today", "4 days from today", "5 days from today", "6 days from today", "7 days from today", "8 days from today", "9 days from today", "10 days from today", "11 days from today", "12 days from today", "13 days from today", "14 days from today", "15 days from today", "16 days from today", "17 days from today", "18 days from today", "19 days from today", "20 days from today", "21 days from today", "22 days from today", "23 days from today", "24 days from today", "25 days from today", "26 days from today", "27 days from today", "28 days from today", "29 days from today", "30 days from today", "31 days from today"})
        Me.cmbEndTime.Location = New System.Drawing.Point(152, 16)
        Me.cmbEndTime.Name = "cmbEndTime"
        Me.cmbEndTime.Size = New System.Drawing.Size(121, 28)
        Me.cmbEndTime.TabIndex = 2
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(23, 3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(282, 20)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "Default Dates when Accounting Loads"
        '
        'cmbStartTime
        '
        Me.cmbStartTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStartTime.FormattingEnabled = True
        Me.cmbStartTime.Items.AddRange(New Object() {"Default", "1 day from today", "2 days from today", "3 days from today", "4 days from today", "5 days from today", "6 days from today", "7 days from today", "8 days from today", "9 days from today", "10 days from today", "11 days from today", "12 days from today", "13 days from today", "14 days from today", "15 days from today", "16 days from today", "17 days from today", "18 days from today", "19 days from today", "20 days from today", "21 days from today", "22 days from today", "23 days from today", "24 days from today", "25 days from today", "26 days from today", "27 days from today", "28 days from today", "29 days from today", "30 days from today", "31 days from today"})
        Me.cmbStartTime.Location = New System.Drawing.Point(3, 16)
        Me.cmbStartTime.Name = "cmbStartTime"
        Me.cmbStartTime.Size = New System.Drawing.Size(121, 28)
        Me.cmbStartTime.TabIndex = 0
        '
        'buttPersonnel
        '
        Me.buttPersonnel.BackColor = System.Drawing.Color.White
        Me.buttPersonnel.Image = My.Resources.Resources.employee
        Me.buttPersonnel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttPersonnel.Location = New System.Drawing.Point(931, 13)
        Me.buttPersonnel.Name = "buttPersonnel"
        Me.buttPersonnel.Size = New System.Drawing.Size(55, 55)
        Me.buttPersonnel.TabIndex = 22
        Me.buttPersonnel.Text = "Profile"
        Me.buttPersonnel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.buttPersonnel.UseVisualStyleBackColor = False
        '
        'pbPull
        '
        Me.pbPull.ForeColor = System.Drawing.Color.Green
        Me.pbPull.Location = New System.Drawing.Point(328, 34)
        Me.pbPull.Name = "pbPull"
        Me.pbPull.Size = New System.Drawing.Size(541, 20)
        Me.pbPull.Step = 1
        Me.pbPull.TabIndex = 80
        Me.pbPull.Visible = False
        '
        'buttReports
        '
        Me.buttReports.BackColor = System.Drawing.Color.White
        Me.buttReports.Image = My.Resources.Resources.reports
        Me.buttReports.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttReports.Location = New System.Drawing.Point(874, 13)
        Me.buttReports.Name = "buttReports"
        Me.buttReports.Size = New System.Drawing.Size(55, 55)
        Me.buttReports.TabIndex = 20
        Me.buttReports.Text = "Reports"
        Me.buttReports.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.buttReports.UseVisualStyleBackColor = False
        '
        'buttToDo
        '
        Me.buttToDo.ForeColor = System.Drawing.Color.Maroon
        Me.buttToDo.Location = New System.Drawing.Point(733, 54)
        Me.buttToDo.Name = "buttToDo"
        Me.buttToDo.Size = New System.Drawing.Size(55, 22)
        Me.buttToDo.TabIndex = 79
        Me.buttToDo.Text = "To-Do"
        Me.buttToDo.UseVisualStyleBackColor = True
        '
        'pbComplete
        '
        Me.pbComplete.ForeColor = System.Drawing.Color.Green
        Me.pbComplete.Location = New System.Drawing.Point(789, 55)
        Me.pbComplete.Name = "pbComplete"
        Me.pbComplete.Size = New System.Drawing.Size(80, 20)
        Me.pbComplete.Step = 1
        Me.pbComplete.TabIndex = 78
        '
        'buttSaveChanges2
        '
        Me.buttSaveChanges2.BackColor = System.Drawing.Color.Honeydew
        Me.buttSaveChanges2.Location = New System.Drawing.Point(1055, 50)
        Me.buttSaveChanges2.Name = "buttSaveChanges2"
        Me.buttSaveChanges2.Size = New System.Drawing.Size(75, 59)
        Me.buttSaveChanges2.TabIndex = 85
        Me.buttSaveChanges2.Text = "Save Changes"
        Me.buttSaveChanges2.UseVisualStyleBackColor = False
        Me.buttSaveChanges2.Visible = False
        '
        'rbUnReported
        '
        Me.rbUnReported.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbUnReported.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rbUnReported.ForeColor = System.Drawing.Color.Teal
        Me.rbUnReported.Location = New System.Drawing.Point(869, 76)
        Me.rbUnReported.Name = "rbUnReported"
        Me.rbUnReported.Size = New System.Drawing.Size(136, 48)
        Me.rbUnReported.TabIndex = 77
        Me.rbUnReported.Text = "Unreported:  Calls not invoiced."
        Me.rbUnReported.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbUnReported.UseVisualStyleBackColor = False
        '
        'tc2
        '
        Me.tc2.Controls.Add(Me.tpPullRange)
        Me.tc2.Controls.Add(Me.tpFilters)
        Me.tc2.Location = New System.Drawing.Point(1, 1)
        Me.tc2.Multiline = True
        Me.tc2.Name = "tc2"
        Me.tc2.SelectedIndex = 0
        Me.tc2.Size = New System.Drawing.Size(321, 122)
        Me.tc2.TabIndex = 74
        '
        'tpPullRange
        '
        Me.tpPullRange.Controls.Add(Me.cmbPP)
        Me.tpPullRange.Controls.Add(Me.dtpFrom)
        Me.tpPullRange.Controls.Add(Me.buttPullRange)
        Me.tpPullRange.Controls.Add(Me.dtpTo)
        Me.tpPullRange.Controls.Add(Me.Label1)
        Me.tpPullRange.Controls.Add(Me.Label2)
        Me.tpPullRange.Location = New System.Drawing.Point(4, 29)
        Me.tpPullRange.Name = "tpPullRange"
        Me.tpPullRange.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPullRange.Size = New System.Drawing.Size(313, 89)
        Me.tpPullRange.TabIndex = 0
        Me.tpPullRange.Text = "Pull Calls"
        Me.tpPullRange.UseVisualStyleBackColor = True
        '
        '
        '
        '
        '
        'cmbPP
        '
        Me.cmbPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPP.ItemHeight = 20
        Me.cmbPP.Location = New System.Drawing.Point(5, 5)
        Me.cmbPP.MaxDropDownItems = 40
        Me.cmbPP.Name = "cmbPP"
        Me.cmbPP.Size = New System.Drawing.Size(198, 28)
        Me.cmbPP.TabIndex = 9
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(219, 16)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(88, 26)
        Me.dtpFrom.TabIndex = 3
        '
        'buttPullRange
        '
        Me.buttPullRange.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttPullRange.ForeColor = System.Drawing.Color.Green
        Me.buttPullRange.Location = New System.Drawing.Point(5, 72)
        Me.buttPullRange.Name = "buttPullRange"
        Me.buttPullRange.Size = New System.Drawing.Size(302, 22)
        Me.buttPullRange.TabIndex = 1
        Me.buttPullRange.Text = "Pull Calls"
        Me.buttPullRange.UseCompatibleTextRendering = True
        '
        'dtpTo
        '
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(219, 50)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(88, 26)
        Me.dtpTo.TabIndex = 4
        '
        '
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(221, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "and"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(219, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 16)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Date Range"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tpFilters
        '
        Me.tpFilters.Controls.Add(Me.cmbFilter__Misc)
        Me.tpFilters.Controls.Add(Me.buttReCalLS)
        Me.tpFilters.Controls.Add(Me.cmbStatusFilter)
        Me.tpFilters.Controls.Add(Me.Label20)
        Me.tpFilters.Controls.Add(Me.buttNewCall)
        Me.tpFilters.Controls.Add(Me.Label14)
        Me.tpFilters.Controls.Add(Me.Label8)
        Me.tpFilters.Controls.Add(Me.buttReCal)
        Me.tpFilters.Controls.Add(Me.cmbTaskFilter)
        Me.tpFilters.Controls.Add(Me.cmbFilter)
        Me.tpFilters.Controls.Add(Me.buttPrint)
        Me.tpFilters.Controls.Add(Me.buttExport_Excel)
        Me.tpFilters.Controls.Add(Me.Label45)
        Me.tpFilters.Location = New System.Drawing.Point(4, 29)
        Me.tpFilters.Name = "tpFilters"
        Me.tpFilters.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFilters.Size = New System.Drawing.Size(313, 89)
        Me.tpFilters.TabIndex = 1
        Me.tpFilters.Text = "Filters & Actions"
        Me.tpFilters.UseVisualStyleBackColor = True
        '
        'cmbFilter__Misc
        '
        Me.cmbFilter__Misc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter__Misc.FormattingEnabled = True
        Me.cmbFilter__Misc.Items.AddRange(New Object() {"", "Invoiced vs Parts Tax Labor", "No Auth", "OOA", "Holiday", "Only Auth"})
        Me.cmbFilter__Misc.Location = New System.Drawing.Point(93, 71)
        Me.cmbFilter__Misc.MaxDropDownItems = 15
        Me.cmbFilter__Misc.Name = "cmbFilter__Misc"
        Me.cmbFilter__Misc.Size = New System.Drawing.Size(57, 28)
        Me.cmbFilter__Misc.TabIndex = 76
        '
        'buttReCalLS
        '
        Me.buttReCalLS.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.buttReCalLS.Location = New System.Drawing.Point(247, 69)
        Me.buttReCalLS.Name = "buttReCalLS"
        Me.buttReCalLS.Size = New System.Drawing.Size(60, 24)
        Me.buttReCalLS.TabIndex = 75
        Me.buttReCalLS.Text = "LS"
        Me.buttReCalLS.UseVisualStyleBackColor = True
        '
        'cmbStatusFilter
        '
        Me.cmbStatusFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatusFilter.FormattingEnabled = True
        Me.cmbStatusFilter.Items.AddRange(New Object() {"", "No Cancel", "Complete", "GOA", "Cancel", "Void", "Quote", "Complete & GOA", "GOA & Cancel", "Complete & GOA & Cancel"})
        Me.cmbStatusFilter.Location = New System.Drawing.Point(155, 46)
        Me.cmbStatusFilter.MaxDropDownItems = 10
        Me.cmbStatusFilter.Name = "cmbStatusFilter"
        Me.cmbStatusFilter.Size = New System.Drawing.Size(152, 28)
        Me.cmbStatusFilter.TabIndex = 72
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(88, 50)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 13)
        Me.Label20.TabIndex = 73
        Me.Label20.Text = "Status Filter"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttNewCall
        '
        Me.buttNewCall.BackColor = System.Drawing.Color.White
        Me.buttNewCall.Location = New System.Drawing.Point(2, 2)
        Me.buttNewCall.Name = "buttNewCall"
        Me.buttNewCall.Size = New System.Drawing.Size(60, 49)
        Me.buttNewCall.TabIndex = 70
        Me.buttNewCall.Text = "Input New Call"
        Me.buttNewCall.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(90, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 16)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Task Filter"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(72, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 16)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Payment Filter"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttReCal
        '
        Me.buttReCal.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.buttReCal.Location = New System.Drawing.Point(155, 69)
        Me.buttReCal.Name = "buttReCal"
        Me.buttReCal.Size = New System.Drawing.Size(92, 24)
        Me.buttReCal.TabIndex = 21
        Me.buttReCal.Text = "Recalculate"
        Me.buttReCal.UseVisualStyleBackColor = True
        '
        'cmbTaskFilter
        '
        Me.cmbTaskFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTaskFilter.FormattingEnabled = True
        Me.cmbTaskFilter.Items.AddRange(New Object() {"", "LS", "Pick", "LS & Pick", "LS & NON Pick", "NON LS & Pick", "CDU", "Tire", "Gas", "JS", "Battery"})
        Me.cmbTaskFilter.Location = New System.Drawing.Point(155, 26)
        Me.cmbTaskFilter.MaxDropDownItems = 15
        Me.cmbTaskFilter.Name = "cmbTaskFilter"
        Me.cmbTaskFilter.Size = New System.Drawing.Size(152, 28)
        Me.cmbTaskFilter.TabIndex = 19
        '
        'cmbFilter
        '
        Me.cmbFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter.FormattingEnabled = True
        Me.cmbFilter.Items.AddRange(New Object() {"", "Cash & Check", "Credit Card", "Account", "Cash", "Check"})
        Me.cmbFilter.Location = New System.Drawing.Point(155, 6)
        Me.cmbFilter.Name = "cmbFilter"
        Me.cmbFilter.Size = New System.Drawing.Size(152, 28)
        Me.cmbFilter.TabIndex = 18
        '
        'buttPrint
        '
        Me.buttPrint.BackColor = System.Drawing.Color.White
        Me.buttPrint.Image = My.Resources.Resources.Print
        Me.buttPrint.Location = New System.Drawing.Point(3, 51)
        Me.buttPrint.Name = "buttPrint"
        Me.buttPrint.Size = New System.Drawing.Size(30, 41)
        Me.buttPrint.TabIndex = 16
        Me.buttPrint.UseVisualStyleBackColor = False
        '
        'buttExport_Excel
        '
        Me.buttExport_Excel.Image = My.Resources.Resources.excel
        Me.buttExport_Excel.Location = New System.Drawing.Point(33, 51)
        Me.buttExport_Excel.Name = "buttExport_Excel"
        Me.buttExport_Excel.Size = New System.Drawing.Size(29, 41)
        Me.buttExport_Excel.TabIndex = 17
        Me.buttExport_Excel.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(61, 69)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 26)
        Me.Label45.TabIndex = 77
        Me.Label45.Text = "Misc Filter"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttMissingInvoices
        '
        Me.buttMissingInvoices.Enabled = False
        Me.buttMissingInvoices.ForeColor = System.Drawing.Color.Maroon
        Me.buttMissingInvoices.Location = New System.Drawing.Point(325, 54)
        Me.buttMissingInvoices.Name = "buttMissingInvoices"
        Me.buttMissingInvoices.Size = New System.Drawing.Size(136, 22)
        Me.buttMissingInvoices.TabIndex = 76
        Me.buttMissingInvoices.Text = "Missing Invoices"
        Me.buttMissingInvoices.UseVisualStyleBackColor = True
        '
        'lblIncoming
        '
        Me.lblIncoming.Location = New System.Drawing.Point(328, 2)
        Me.lblIncoming.Name = "lblIncoming"
        Me.lblIncoming.Size = New System.Drawing.Size(540, 28)
        Me.lblIncoming.TabIndex = 3
        Me.lblIncoming.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rbUnconfirmed
        '
        Me.rbUnconfirmed.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbUnconfirmed.BackColor = System.Drawing.Color.LightGray
        Me.rbUnconfirmed.Checked = True
        Me.rbUnconfirmed.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.rbUnconfirmed.Location = New System.Drawing.Point(325, 75)
        Me.rbUnconfirmed.Name = "rbUnconfirmed"
        Me.rbUnconfirmed.Size = New System.Drawing.Size(136, 48)
        Me.rbUnconfirmed.TabIndex = 4
        Me.rbUnconfirmed.TabStop = True
        Me.rbUnconfirmed.Text = "Unconfirmed:  These calls have not been looked at."
        Me.rbUnconfirmed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbUnconfirmed.UseVisualStyleBackColor = False
        '
        'rbPending
        '
        Me.rbPending.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPending.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rbPending.ForeColor = System.Drawing.Color.Teal
        Me.rbPending.Location = New System.Drawing.Point(461, 75)
        Me.rbPending.Name = "rbPending"
        Me.rbPending.Size = New System.Drawing.Size(136, 48)
        Me.rbPending.TabIndex = 5
        Me.rbPending.Text = "Pending:  Current working batch."
        Me.rbPending.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbPending.UseVisualStyleBackColor = False
        '
        'rbConfirmed
        '
        Me.rbConfirmed.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbConfirmed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rbConfirmed.ForeColor = System.Drawing.Color.Teal
        Me.rbConfirmed.Location = New System.Drawing.Point(733, 76)
        Me.rbConfirmed.Name = "rbConfirmed"
        Me.rbConfirmed.Size = New System.Drawing.Size(136, 48)
        Me.rbConfirmed.TabIndex = 6
        Me.rbConfirmed.Text = "Confirmed"
        Me.rbConfirmed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbConfirmed.UseVisualStyleBackColor = False
        '
        'buttConfirmAllPending
        '
        Me.buttConfirmAllPending.ForeColor = System.Drawing.Color.Maroon
        Me.buttConfirmAllPending.Location = New System.Drawing.Point(597, 54)
        Me.buttConfirmAllPending.Name = "buttConfirmAllPending"
        Me.buttConfirmAllPending.Size = New System.Drawing.Size(136, 22)
        Me.buttConfirmAllPending.TabIndex = 15
        Me.buttConfirmAllPending.Text = "Confirm Reconcile"
        Me.buttConfirmAllPending.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(1045, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(74, 67)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "color key"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Fuchsia
        Me.Label44.Location = New System.Drawing.Point(8, 49)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(59, 12)
        Me.Label44.TabIndex = 4
        Me.Label44.Text = "High Pay"
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label27.Location = New System.Drawing.Point(6, 26)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 11)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Completed"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.LimeGreen
        Me.Label26.Location = New System.Drawing.Point(41, 37)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(27, 12)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "GOA"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.LightCoral
        Me.Label16.Location = New System.Drawing.Point(8, 37)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 12)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Cancel"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Khaki
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label7.Location = New System.Drawing.Point(6, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Click Me"
        '
        'lblWho
        '
        Me.lblWho.Location = New System.Drawing.Point(328, 26)
        Me.lblWho.Name = "lblWho"
        Me.lblWho.Size = New System.Drawing.Size(456, 28)
        Me.lblWho.TabIndex = 75
        Me.lblWho.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.lvCalls)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lvTotals)
        Me.SplitContainer2.Panel1.Controls.Add(Me.pDeposits)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer2.Size = New System.Drawing.Size(1842, 819)
        Me.SplitContainer2.SplitterDistance = 680
        Me.SplitContainer2.TabIndex = 0
        '
        '
        '
        '
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.DimGray
        Me.Label32.Location = New System.Drawing.Point(42, 11)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(179, 20)
        Me.Label32.TabIndex = 101
        Me.Label32.Text = "Authorized Adjustments"
        '
        'buttaa_Insert
        '
        Me.buttaa_Insert.Location = New System.Drawing.Point(670, 120)
        Me.buttaa_Insert.Name = "buttaa_Insert"
        Me.buttaa_Insert.Size = New System.Drawing.Size(75, 23)
        Me.buttaa_Insert.TabIndex = 99
        Me.buttaa_Insert.Text = "Create New"
        Me.buttaa_Insert.UseVisualStyleBackColor = True
        '
        'gxAuthAdjustments
        '
        Me.gxAuthAdjustments.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxAuthAdjustments.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxAuthAdjustments.GroupByBoxVisible = False
        Me.gxAuthAdjustments.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.gxAuthAdjustments.Location = New System.Drawing.Point(6, 40)
        Me.gxAuthAdjustments.Name = "gxAuthAdjustments"
        Me.gxAuthAdjustments.Size = New System.Drawing.Size(629, 191)
        Me.gxAuthAdjustments.TabIndex = 89
        '
        'buttaa_Update
        '
        Me.buttaa_Update.Enabled = False
        Me.buttaa_Update.Location = New System.Drawing.Point(670, 98)
        Me.buttaa_Update.Name = "buttaa_Update"
        Me.buttaa_Update.Size = New System.Drawing.Size(75, 23)
        Me.buttaa_Update.TabIndex = 98
        Me.buttaa_Update.Text = "Edit"
        Me.buttaa_Update.UseVisualStyleBackColor = True
        '
        'lblAuthAdj
        '
        Me.lblAuthAdj.Location = New System.Drawing.Point(670, 60)
        Me.lblAuthAdj.Name = "lblAuthAdj"
        Me.lblAuthAdj.Size = New System.Drawing.Size(75, 35)
        Me.lblAuthAdj.TabIndex = 97
        Me.lblAuthAdj.Text = "Select or Create"
        Me.lblAuthAdj.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttaa_Delete
        '
        Me.buttaa_Delete.Enabled = False
        Me.buttaa_Delete.Location = New System.Drawing.Point(670, 142)
        Me.buttaa_Delete.Name = "buttaa_Delete"
        Me.buttaa_Delete.Size = New System.Drawing.Size(75, 23)
        Me.buttaa_Delete.TabIndex = 100
        Me.buttaa_Delete.Text = "Delete"
        Me.buttaa_Delete.UseVisualStyleBackColor = True
        '
        'buttAuthAdj
        '
        Me.buttAuthAdj.Location = New System.Drawing.Point(717, 142)
        Me.buttAuthAdj.Name = "buttAuthAdj"
        Me.buttAuthAdj.Size = New System.Drawing.Size(28, 23)
        Me.buttAuthAdj.TabIndex = 88
        Me.buttAuthAdj.Text = "Auth Adjustments"
        Me.buttAuthAdj.UseVisualStyleBackColor = True
        Me.buttAuthAdj.Visible = False
        '
        'lvCalls
        '
        Me.lvCalls.AllowColumnReorder = True
        Me.lvCalls.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4, Me.chInvoice, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.chGross, Me.chStatus, Me.chTech, Me.ColumnHeader16, Me.ColumnHeader17, Me.chMileage, Me.chPayAdj, Me.chTaxArea, Me.chPercentage, Me.chLocation, Me.chAuthAdj, Me.chCostofGoods, Me.chAuthAdj_Labor, Me.chSub_Area, Me.chSurcharge})
        Me.lvCalls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvCalls.FullRowSelect = True
        Me.lvCalls.GridLines = True
        Me.lvCalls.HideSelection = False
        Me.lvCalls.Location = New System.Drawing.Point(0, 0)
        Me.lvCalls.Name = "lvCalls"
        Me.lvCalls.Size = New System.Drawing.Size(1842, 621)
        Me.lvCalls.TabIndex = 0
        Me.lvCalls.UseCompatibleStateImageBehavior = False
        Me.lvCalls.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Customer Name"
        Me.ColumnHeader1.Width = 121
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Date"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 43
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Task"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 65
        '
        'chInvoice
        '
        Me.chInvoice.Text = "Invoice#"
        Me.chInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chInvoice.Width = 56
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Inv Amt"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 55
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Account"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader6.Width = 85
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "TC"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader7.Width = 27
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Base"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 49
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "OOA"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 49
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "HolHaz"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader10.Width = 49
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Tax"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 48
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Parts"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 52
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Labor"
        Me.ColumnHeader13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader13.Width = 51
        '
        'chGross
        '
        Me.chGross.Text = "Gross"
        Me.chGross.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chStatus
        '
        Me.chStatus.Text = "Status"
        Me.chStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chStatus.Width = 74
        '
        'chTech
        '
        Me.chTech.Text = "Tech"
        Me.chTech.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Notes"
        Me.ColumnHeader16.Width = 235
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Index"
        Me.ColumnHeader17.Width = 0
        '
        'chMileage
        '
        Me.chMileage.Text = "Mileage (tech)"
        '
        'chPayAdj
        '
        Me.chPayAdj.Text = "Pay Adjust"
        Me.chPayAdj.Width = 120
        '
        'chTaxArea
        '
        Me.chTaxArea.Text = "Tax Area"
        Me.chTaxArea.Width = 120
        '
        '
        '
        'chPercentage
        '
        Me.chPercentage.Text = "Pay Percent"
        '
        'chLocation
        '
        Me.chLocation.Text = "Location"
        '
        'chAuthAdj
        '
        Me.chAuthAdj.Text = "Auth Adj"
        '
        'chCostofGoods
        '
        Me.chCostofGoods.Text = "Cost of Goods"
        '
        'chAuthAdj_Labor
        '
        Me.chAuthAdj_Labor.Text = "Auth Adj (Labor)"
        '
        'chSub_Area
        '
        Me.chSub_Area.Text = "Sub Area"
        '
        'chSurcharge
        '
        Me.chSurcharge.Text = "Surcharge"
        '
        '
        '
        '
        '
        '
        '
        'lvTotals
        '
        Me.lvTotals.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader18, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader19, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader14, Me.ColumnHeader31, Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34})
        Me.lvTotals.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lvTotals.FullRowSelect = True
        Me.lvTotals.GridLines = True
        Me.lvTotals.HideSelection = False
        Me.lvTotals.Location = New System.Drawing.Point(0, 621)
        Me.lvTotals.Name = "lvTotals"
        Me.lvTotals.Scrollable = False
        Me.lvTotals.Size = New System.Drawing.Size(1842, 59)
        Me.lvTotals.TabIndex = 11
        Me.lvTotals.UseCompatibleStateImageBehavior = False
        Me.lvTotals.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Customer Name"
        Me.ColumnHeader18.Width = 121
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Date"
        Me.ColumnHeader20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader20.Width = 43
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Task"
        Me.ColumnHeader21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader21.Width = 65
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Invoice#"
        Me.ColumnHeader19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader19.Width = 56
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Inv Amt"
        Me.ColumnHeader22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader22.Width = 55
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Account"
        Me.ColumnHeader23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader23.Width = 85
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "TC"
        Me.ColumnHeader24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader24.Width = 27
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Base"
        Me.ColumnHeader25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader25.Width = 49
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "OOA"
        Me.ColumnHeader26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader26.Width = 49
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "HolHaz"
        Me.ColumnHeader27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader27.Width = 49
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Tax"
        Me.ColumnHeader28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader28.Width = 48
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Parts"
        Me.ColumnHeader29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader29.Width = 52
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Labor"
        Me.ColumnHeader30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader30.Width = 51
        '
        '
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Gross"
        Me.ColumnHeader14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Status"
        Me.ColumnHeader31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader31.Width = 74
        '
        '
        '
        '
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Tech"
        Me.ColumnHeader32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Mileage"
        Me.ColumnHeader33.Width = 235
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Index"
        Me.ColumnHeader34.Width = 0
        '
        'pDeposits
        '
        Me.pDeposits.Controls.Add(Me.buttUpdateComments)
        Me.pDeposits.Controls.Add(Me.txtComments)
        Me.pDeposits.Controls.Add(Me.buttNewExpense)
        Me.pDeposits.Controls.Add(Me.buttDeleteDeposit)
        Me.pDeposits.Controls.Add(Me.lvDeposits)
        Me.pDeposits.Controls.Add(Me.buttNewDeposit)
        Me.pDeposits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pDeposits.Location = New System.Drawing.Point(0, 0)
        Me.pDeposits.Name = "pDeposits"
        Me.pDeposits.Size = New System.Drawing.Size(1842, 680)
        Me.pDeposits.TabIndex = 77
        Me.pDeposits.Visible = False
        '
        'buttUpdateComments
        '
        Me.buttUpdateComments.Enabled = False
        Me.buttUpdateComments.ForeColor = System.Drawing.Color.ForestGreen
        Me.buttUpdateComments.Location = New System.Drawing.Point(409, 281)
        Me.buttUpdateComments.Name = "buttUpdateComments"
        Me.buttUpdateComments.Size = New System.Drawing.Size(106, 52)
        Me.buttUpdateComments.TabIndex = 23
        Me.buttUpdateComments.Text = "Update Comments"
        Me.buttUpdateComments.UseVisualStyleBackColor = True
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(521, 281)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(502, 52)
        Me.txtComments.TabIndex = 22
        '
        'buttNewExpense
        '
        Me.buttNewExpense.ForeColor = System.Drawing.Color.ForestGreen
        Me.buttNewExpense.Location = New System.Drawing.Point(200, 284)
        Me.buttNewExpense.Name = "buttNewExpense"
        Me.buttNewExpense.Size = New System.Drawing.Size(83, 52)
        Me.buttNewExpense.TabIndex = 21
        Me.buttNewExpense.Text = "Insert Expense"
        Me.buttNewExpense.UseVisualStyleBackColor = True
        Me.buttNewExpense.Visible = False
        '
        'buttDeleteDeposit
        '
        Me.buttDeleteDeposit.Enabled = False
        Me.buttDeleteDeposit.ForeColor = System.Drawing.Color.IndianRed
        Me.buttDeleteDeposit.Location = New System.Drawing.Point(111, 284)
        Me.buttDeleteDeposit.Name = "buttDeleteDeposit"
        Me.buttDeleteDeposit.Size = New System.Drawing.Size(83, 52)
        Me.buttDeleteDeposit.TabIndex = 20
        Me.buttDeleteDeposit.Text = "Delete Entry"
        Me.buttDeleteDeposit.UseVisualStyleBackColor = True
        '
        'lvDeposits
        '
        Me.lvDeposits.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chIndex, Me.chTransType, Me.chDate_Entered, Me.chPayPeriod, Me.chAmount, Me.chEntered_By, Me.chConfirmed_By, Me.chConfirmed_On, Me.chNotes})
        Me.lvDeposits.FullRowSelect = True
        Me.lvDeposits.GridLines = True
        Me.lvDeposits.HideSelection = False
        Me.lvDeposits.Location = New System.Drawing.Point(0, 1)
        Me.lvDeposits.Name = "lvDeposits"
        Me.lvDeposits.Size = New System.Drawing.Size(1025, 277)
        Me.lvDeposits.TabIndex = 16
        Me.lvDeposits.UseCompatibleStateImageBehavior = False
        Me.lvDeposits.View = System.Windows.Forms.View.Details
        '
        'chIndex
        '
        Me.chIndex.Text = "Index"
        Me.chIndex.Width = 0
        '
        'chTransType
        '
        Me.chTransType.Text = "Type"
        '
        'chDate_Entered
        '
        Me.chDate_Entered.Text = "Deposited On"
        Me.chDate_Entered.Width = 80
        '
        'chPayPeriod
        '
        Me.chPayPeriod.Text = "Pay Period"
        Me.chPayPeriod.Width = 80
        '
        'chAmount
        '
        Me.chAmount.Text = "Amount"
        Me.chAmount.Width = 55
        '
        'chEntered_By
        '
        Me.chEntered_By.Text = "Entered By"
        Me.chEntered_By.Width = 80
        '
        'chConfirmed_By
        '
        Me.chConfirmed_By.Text = "Confirmed By"
        Me.chConfirmed_By.Width = 80
        '
        'chConfirmed_On
        '
        Me.chConfirmed_On.Text = "Confirmed On"
        Me.chConfirmed_On.Width = 87
        '
        'chNotes
        '
        Me.chNotes.Text = "Comments"
        Me.chNotes.Width = 470
        '
        '
        '
        'buttNewDeposit
        '
        Me.buttNewDeposit.ForeColor = System.Drawing.Color.ForestGreen
        Me.buttNewDeposit.Location = New System.Drawing.Point(22, 284)
        Me.buttNewDeposit.Name = "buttNewDeposit"
        Me.buttNewDeposit.Size = New System.Drawing.Size(83, 52)
        Me.buttNewDeposit.TabIndex = 19
        Me.buttNewDeposit.Text = "Insert Deposit"
        Me.buttNewDeposit.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.AutoScroll = True
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.cmbAAB__List)
        Me.Panel3.Controls.Add(Me.lvAuthAdjTotal)
        Me.Panel3.Controls.Add(Me.lblAAB__Result2)
        Me.Panel3.Controls.Add(Me.Label64)
        Me.Panel3.Controls.Add(Me.Label65)
        Me.Panel3.Controls.Add(Me.lblAAB__PayRate)
        Me.Panel3.Controls.Add(Me.lblAAB__LaborForPay)
        Me.Panel3.Controls.Add(Me.Label68)
        Me.Panel3.Controls.Add(Me.Label69)
        Me.Panel3.Controls.Add(Me.lblAAB__Result1)
        Me.Panel3.Controls.Add(Me.Label63)
        Me.Panel3.Controls.Add(Me.Label62)
        Me.Panel3.Controls.Add(Me.Label60)
        Me.Panel3.Controls.Add(Me.Label59)
        Me.Panel3.Controls.Add(Me.lblAAB__Fig2)
        Me.Panel3.Controls.Add(Me.lblAAB__Labor)
        Me.Panel3.Controls.Add(Me.Label54)
        Me.Panel3.Controls.Add(Me.lblAAB__Fig1)
        Me.Panel3.Controls.Add(Me.lblAAB__Adj_Rate)
        Me.Panel3.Controls.Add(Me.Label50)
        Me.Panel3.Controls.Add(Me.lblAAB__NumOfAdjCalls)
        Me.Panel3.Controls.Add(Me.Label48)
        Me.Panel3.Controls.Add(Me.lblCoG)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label47)
        Me.Panel3.Controls.Add(Me.lblLabor)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.lblOver50Percent)
        Me.Panel3.Controls.Add(Me.lblParts)
        Me.Panel3.Controls.Add(Me.lblPicksFactor)
        Me.Panel3.Controls.Add(Me.lblLaborFactor)
        Me.Panel3.Controls.Add(Me.Label46)
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Controls.Add(Me.lblLaborAfter)
        Me.Panel3.Controls.Add(Me.lblLaborPicksTotal)
        Me.Panel3.Controls.Add(Me.lblLaborPicksAfter)
        Me.Panel3.Controls.Add(Me.lblPartsAfter)
        Me.Panel3.Controls.Add(Me.lblPartsFactor)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.lblPicksAfter)
        Me.Panel3.Controls.Add(Me.lblPicks)
        Me.Panel3.Controls.Add(Me.Label53)
        Me.Panel3.Controls.Add(Me.Label61)
        Me.Panel3.Location = New System.Drawing.Point(697, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1142, 131)
        Me.Panel3.TabIndex = 73
        '
        'cmbAAB__List
        '
        Me.cmbAAB__List.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAAB__List.FormattingEnabled = True
        Me.cmbAAB__List.Location = New System.Drawing.Point(314, 6)
        Me.cmbAAB__List.Name = "cmbAAB__List"
        Me.cmbAAB__List.Size = New System.Drawing.Size(121, 28)
        Me.cmbAAB__List.TabIndex = 62
        '
        'lvAuthAdjTotal
        '
        Me.lvAuthAdjTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvAuthAdjTotal.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader15, Me.ColumnHeader35})
        Me.lvAuthAdjTotal.FullRowSelect = True
        Me.lvAuthAdjTotal.GridLines = True
        Me.lvAuthAdjTotal.HideSelection = False
        Me.lvAuthAdjTotal.Location = New System.Drawing.Point(614, 0)
        Me.lvAuthAdjTotal.Name = "lvAuthAdjTotal"
        Me.lvAuthAdjTotal.Size = New System.Drawing.Size(265, 0)
        Me.lvAuthAdjTotal.TabIndex = 0
        Me.lvAuthAdjTotal.UseCompatibleStateImageBehavior = False
        Me.lvAuthAdjTotal.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Title"
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Count"
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "Total"
        '
        'lblAAB__Result2
        '
        Me.lblAAB__Result2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAAB__Result2.Location = New System.Drawing.Point(460, 96)
        Me.lblAAB__Result2.Name = "lblAAB__Result2"
        Me.lblAAB__Result2.Size = New System.Drawing.Size(78, 18)
        Me.lblAAB__Result2.TabIndex = 86
        Me.lblAAB__Result2.Text = "0"
        Me.lblAAB__Result2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label64.Location = New System.Drawing.Point(544, 79)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(66, 20)
        Me.Label64.TabIndex = 85
        Me.Label64.Text = "pay rate"
        '
        'Label65
        '
        Me.Label65.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label65.Location = New System.Drawing.Point(458, 79)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(10, 16)
        Me.Label65.TabIndex = 83
        Me.Label65.Text = "x"
        '
        'lblAAB__PayRate
        '
        Me.lblAAB__PayRate.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAAB__PayRate.Location = New System.Drawing.Point(469, 77)
        Me.lblAAB__PayRate.Name = "lblAAB__PayRate"
        Me.lblAAB__PayRate.Size = New System.Drawing.Size(69, 18)
        Me.lblAAB__PayRate.TabIndex = 82
        Me.lblAAB__PayRate.Text = "0"
        Me.lblAAB__PayRate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAAB__LaborForPay
        '
        Me.lblAAB__LaborForPay.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAAB__LaborForPay.Location = New System.Drawing.Point(460, 60)
        Me.lblAAB__LaborForPay.Name = "lblAAB__LaborForPay"
        Me.lblAAB__LaborForPay.Size = New System.Drawing.Size(78, 18)
        Me.lblAAB__LaborForPay.TabIndex = 81
        Me.lblAAB__LaborForPay.Text = "0"
        Me.lblAAB__LaborForPay.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label68
        '
        Me.Label68.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label68.Location = New System.Drawing.Point(545, 62)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(73, 16)
        Me.Label68.TabIndex = 80
        Me.Label68.Text = "labor for pay"
        '
        'Label69
        '
        Me.Label69.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label69.Location = New System.Drawing.Point(454, 83)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(89, 16)
        Me.Label69.TabIndex = 84
        Me.Label69.Text = "_______________"
        '
        'lblAAB__Result1
        '
        Me.lblAAB__Result1.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAAB__Result1.Location = New System.Drawing.Point(460, 36)
        Me.lblAAB__Result1.Name = "lblAAB__Result1"
        Me.lblAAB__Result1.Size = New System.Drawing.Size(78, 18)
        Me.lblAAB__Result1.TabIndex = 79
        Me.lblAAB__Result1.Text = "0"
        Me.lblAAB__Result1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label63.Location = New System.Drawing.Point(544, 19)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(58, 20)
        Me.Label63.TabIndex = 78
        Me.Label63.Text = "figured"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label62.Location = New System.Drawing.Point(399, 70)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(58, 20)
        Me.Label62.TabIndex = 77
        Me.Label62.Text = "figured"
        '
        'Label60
        '
        Me.Label60.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label60.Location = New System.Drawing.Point(458, 19)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(10, 16)
        Me.Label60.TabIndex = 75
        Me.Label60.Text = "-"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label59.Location = New System.Drawing.Point(399, 50)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(62, 20)
        Me.Label59.TabIndex = 74
        Me.Label59.Text = "adj rate"
        '
        'lblAAB__Fig2
        '
        Me.lblAAB__Fig2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAAB__Fig2.Location = New System.Drawing.Point(469, 17)
        Me.lblAAB__Fig2.Name = "lblAAB__Fig2"
        Me.lblAAB__Fig2.Size = New System.Drawing.Size(69, 18)
        Me.lblAAB__Fig2.TabIndex = 72
        Me.lblAAB__Fig2.Text = "0"
        Me.lblAAB__Fig2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAAB__Labor
        '
        Me.lblAAB__Labor.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAAB__Labor.Location = New System.Drawing.Point(460, 0)
        Me.lblAAB__Labor.Name = "lblAAB__Labor"
        Me.lblAAB__Labor.Size = New System.Drawing.Size(78, 18)
        Me.lblAAB__Labor.TabIndex = 70
        Me.lblAAB__Labor.Text = "0"
        Me.lblAAB__Labor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label54
        '
        Me.Label54.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label54.Location = New System.Drawing.Point(544, 2)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(41, 16)
        Me.Label54.TabIndex = 69
        Me.Label54.Text = "labor"
        '
        'lblAAB__Fig1
        '
        Me.lblAAB__Fig1.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAAB__Fig1.Location = New System.Drawing.Point(313, 68)
        Me.lblAAB__Fig1.Name = "lblAAB__Fig1"
        Me.lblAAB__Fig1.Size = New System.Drawing.Size(78, 18)
        Me.lblAAB__Fig1.TabIndex = 68
        Me.lblAAB__Fig1.Text = "0"
        Me.lblAAB__Fig1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAAB__Adj_Rate
        '
        Me.lblAAB__Adj_Rate.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAAB__Adj_Rate.Location = New System.Drawing.Point(330, 49)
        Me.lblAAB__Adj_Rate.Name = "lblAAB__Adj_Rate"
        Me.lblAAB__Adj_Rate.Size = New System.Drawing.Size(62, 18)
        Me.lblAAB__Adj_Rate.TabIndex = 66
        Me.lblAAB__Adj_Rate.Text = "0"
        Me.lblAAB__Adj_Rate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label50
        '
        Me.Label50.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label50.Location = New System.Drawing.Point(314, 51)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(10, 16)
        Me.Label50.TabIndex = 65
        Me.Label50.Text = "x"
        '
        'lblAAB__NumOfAdjCalls
        '
        Me.lblAAB__NumOfAdjCalls.ForeColor = System.Drawing.Color.SteelBlue
        Me.lblAAB__NumOfAdjCalls.Location = New System.Drawing.Point(354, 32)
        Me.lblAAB__NumOfAdjCalls.Name = "lblAAB__NumOfAdjCalls"
        Me.lblAAB__NumOfAdjCalls.Size = New System.Drawing.Size(38, 18)
        Me.lblAAB__NumOfAdjCalls.TabIndex = 64
        Me.lblAAB__NumOfAdjCalls.Text = "0"
        Me.lblAAB__NumOfAdjCalls.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label48.Location = New System.Drawing.Point(398, 35)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(82, 20)
        Me.Label48.TabIndex = 63
        Me.Label48.Text = "# adj calls "
        '
        'lblCoG
        '
        Me.lblCoG.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblCoG.Location = New System.Drawing.Point(69, 70)
        Me.lblCoG.Name = "lblCoG"
        Me.lblCoG.Size = New System.Drawing.Size(80, 16)
        Me.lblCoG.TabIndex = 61
        Me.lblCoG.Text = "0.00"
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label22.Location = New System.Drawing.Point(4, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 16)
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "Labor:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label47
        '
        Me.Label47.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label47.Location = New System.Drawing.Point(5, 70)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(56, 16)
        Me.Label47.TabIndex = 60
        Me.Label47.Text = "Costs:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLabor
        '
        Me.lblLabor.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblLabor.Location = New System.Drawing.Point(68, 3)
        Me.lblLabor.Name = "lblLabor"
        Me.lblLabor.Size = New System.Drawing.Size(80, 16)
        Me.lblLabor.TabIndex = 44
        Me.lblLabor.Text = "0.00"
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label15.Location = New System.Drawing.Point(4, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(56, 16)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "Total:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOver50Percent
        '
        Me.lblOver50Percent.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblOver50Percent.Location = New System.Drawing.Point(162, 89)
        Me.lblOver50Percent.Name = "lblOver50Percent"
        Me.lblOver50Percent.Size = New System.Drawing.Size(80, 16)
        Me.lblOver50Percent.TabIndex = 59
        '
        'lblParts
        '
        Me.lblParts.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblParts.Location = New System.Drawing.Point(70, 53)
        Me.lblParts.Name = "lblParts"
        Me.lblParts.Size = New System.Drawing.Size(80, 16)
        Me.lblParts.TabIndex = 55
        Me.lblParts.Text = "0.00"
        '
        'lblPicksFactor
        '
        Me.lblPicksFactor.ForeColor = System.Drawing.Color.Firebrick
        Me.lblPicksFactor.Location = New System.Drawing.Point(148, 19)
        Me.lblPicksFactor.Name = "lblPicksFactor"
        Me.lblPicksFactor.Size = New System.Drawing.Size(80, 16)
        Me.lblPicksFactor.TabIndex = 49
        Me.lblPicksFactor.Text = "x 100% ="
        '
        'lblLaborFactor
        '
        Me.lblLaborFactor.ForeColor = System.Drawing.Color.Firebrick
        Me.lblLaborFactor.Location = New System.Drawing.Point(148, 3)
        Me.lblLaborFactor.Name = "lblLaborFactor"
        Me.lblLaborFactor.Size = New System.Drawing.Size(80, 16)
        Me.lblLaborFactor.TabIndex = 42
        Me.lblLaborFactor.Text = "x 100% ="
        '
        'Label46
        '
        Me.Label46.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label46.Location = New System.Drawing.Point(2, 87)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(157, 16)
        Me.Label46.TabIndex = 58
        Me.Label46.Text = "Calls Over 50% Pay:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label34.Location = New System.Drawing.Point(6, 53)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 16)
        Me.Label34.TabIndex = 54
        Me.Label34.Text = "Parts:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLaborAfter
        '
        Me.lblLaborAfter.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblLaborAfter.Location = New System.Drawing.Point(228, 3)
        Me.lblLaborAfter.Name = "lblLaborAfter"
        Me.lblLaborAfter.Size = New System.Drawing.Size(80, 16)
        Me.lblLaborAfter.TabIndex = 50
        Me.lblLaborAfter.Text = "0.00"
        '
        'lblLaborPicksTotal
        '
        Me.lblLaborPicksTotal.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblLaborPicksTotal.Location = New System.Drawing.Point(68, 35)
        Me.lblLaborPicksTotal.Name = "lblLaborPicksTotal"
        Me.lblLaborPicksTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblLaborPicksTotal.TabIndex = 48
        Me.lblLaborPicksTotal.Text = "0.00"
        '
        'lblLaborPicksAfter
        '
        Me.lblLaborPicksAfter.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblLaborPicksAfter.Location = New System.Drawing.Point(228, 35)
        Me.lblLaborPicksAfter.Name = "lblLaborPicksAfter"
        Me.lblLaborPicksAfter.Size = New System.Drawing.Size(80, 16)
        Me.lblLaborPicksAfter.TabIndex = 53
        Me.lblLaborPicksAfter.Text = "0.00"
        '
        'lblPartsAfter
        '
        Me.lblPartsAfter.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblPartsAfter.Location = New System.Drawing.Point(230, 59)
        Me.lblPartsAfter.Name = "lblPartsAfter"
        Me.lblPartsAfter.Size = New System.Drawing.Size(80, 16)
        Me.lblPartsAfter.TabIndex = 57
        Me.lblPartsAfter.Text = "0.00"
        '
        'lblPartsFactor
        '
        Me.lblPartsFactor.ForeColor = System.Drawing.Color.Firebrick
        Me.lblPartsFactor.Location = New System.Drawing.Point(150, 59)
        Me.lblPartsFactor.Name = "lblPartsFactor"
        Me.lblPartsFactor.Size = New System.Drawing.Size(80, 16)
        Me.lblPartsFactor.TabIndex = 56
        Me.lblPartsFactor.Text = "x 100% ="
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label19.Location = New System.Drawing.Point(4, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 16)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "Picks:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPicksAfter
        '
        Me.lblPicksAfter.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblPicksAfter.Location = New System.Drawing.Point(228, 19)
        Me.lblPicksAfter.Name = "lblPicksAfter"
        Me.lblPicksAfter.Size = New System.Drawing.Size(80, 16)
        Me.lblPicksAfter.TabIndex = 51
        Me.lblPicksAfter.Text = "0.00"
        '
        'lblPicks
        '
        Me.lblPicks.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblPicks.Location = New System.Drawing.Point(68, 19)
        Me.lblPicks.Name = "lblPicks"
        Me.lblPicks.Size = New System.Drawing.Size(80, 16)
        Me.lblPicks.TabIndex = 46
        Me.lblPicks.Text = "0.00"
        '
        'Label53
        '
        Me.Label53.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label53.Location = New System.Drawing.Point(310, 55)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(89, 16)
        Me.Label53.TabIndex = 67
        Me.Label53.Text = "_______________"
        '
        'Label61
        '
        Me.Label61.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label61.Location = New System.Drawing.Point(454, 23)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(89, 16)
        Me.Label61.TabIndex = 76
        Me.Label61.Text = "_______________"
        '
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(695, 136)
        Me.TabControl1.TabIndex = 71
        '
        '
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.lblBalanceDue)
        Me.TabPage1.Controls.Add(Me.buttExportTotals)
        Me.TabPage1.Controls.Add(Me.buttPrintTotals)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.lblAccSubTotal)
        Me.TabPage1.Controls.Add(Me.lblTotalPickCount)
        Me.TabPage1.Controls.Add(Me.lblCashTotal)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.lblTotalPick)
        Me.TabPage1.Controls.Add(Me.lblAccCount)
        Me.TabPage1.Controls.Add(Me.lblTotalTotal)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.lblCCSubCount)
        Me.TabPage1.Controls.Add(Me.lblCCSubTotal)
        Me.TabPage1.Controls.Add(Me.lblGOACount)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.lblCheckTotal)
        Me.TabPage1.Controls.Add(Me.lblGOAPay)
        Me.TabPage1.Controls.Add(Me.lblCCCount)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.lblAccSubCount)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.lblCashCheckSubCount)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.lblBase)
        Me.TabPage1.Controls.Add(Me.lblCCTotal)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.lblCashCheckSubTotal)
        Me.TabPage1.Controls.Add(Me.lblGOADeadCount)
        Me.TabPage1.Controls.Add(Me.lblCheckCount)
        Me.TabPage1.Controls.Add(Me.lblCashCount)
        Me.TabPage1.Controls.Add(Me.lblTotalCount)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.lblDeadCount)
        Me.TabPage1.Controls.Add(Me.lblAccTotal)
        Me.TabPage1.Controls.Add(Me.lblGOATotal)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(687, 103)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Totals"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label24.Location = New System.Drawing.Point(453, 72)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(105, 20)
        Me.Label24.TabIndex = 70
        Me.Label24.Text = "Balance Due:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBalanceDue
        '
        Me.lblBalanceDue.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblBalanceDue.Location = New System.Drawing.Point(559, 72)
        Me.lblBalanceDue.Name = "lblBalanceDue"
        Me.lblBalanceDue.Size = New System.Drawing.Size(122, 16)
        Me.lblBalanceDue.TabIndex = 71
        Me.lblBalanceDue.Text = "0.00"
        '
        'buttExportTotals
        '
        Me.buttExportTotals.Image = My.Resources.Resources.excel
        Me.buttExportTotals.Location = New System.Drawing.Point(3, 31)
        Me.buttExportTotals.Name = "buttExportTotals"
        Me.buttExportTotals.Size = New System.Drawing.Size(29, 28)
        Me.buttExportTotals.TabIndex = 69
        Me.buttExportTotals.UseVisualStyleBackColor = True
        '
        'buttPrintTotals
        '
        Me.buttPrintTotals.Image = My.Resources.Resources.Print
        Me.buttPrintTotals.Location = New System.Drawing.Point(3, 3)
        Me.buttPrintTotals.Name = "buttPrintTotals"
        Me.buttPrintTotals.Size = New System.Drawing.Size(29, 28)
        Me.buttPrintTotals.TabIndex = 68
        Me.buttPrintTotals.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label6.Location = New System.Drawing.Point(14, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Cash:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAccSubTotal
        '
        Me.lblAccSubTotal.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblAccSubTotal.Location = New System.Drawing.Point(374, 38)
        Me.lblAccSubTotal.Name = "lblAccSubTotal"
        Me.lblAccSubTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblAccSubTotal.TabIndex = 25
        Me.lblAccSubTotal.Text = "0.00"
        '
        'lblTotalPickCount
        '
        Me.lblTotalPickCount.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblTotalPickCount.Location = New System.Drawing.Point(651, 25)
        Me.lblTotalPickCount.Name = "lblTotalPickCount"
        Me.lblTotalPickCount.Size = New System.Drawing.Size(30, 16)
        Me.lblTotalPickCount.TabIndex = 67
        Me.lblTotalPickCount.Text = "0"
        '
        'lblCashTotal
        '
        Me.lblCashTotal.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblCashTotal.Location = New System.Drawing.Point(150, 6)
        Me.lblCashTotal.Name = "lblCashTotal"
        Me.lblCashTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblCashTotal.TabIndex = 1
        Me.lblCashTotal.Text = "0.00"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label12.Location = New System.Drawing.Point(625, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 20)
        Me.Label12.TabIndex = 66
        Me.Label12.Text = "#:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalPick
        '
        Me.lblTotalPick.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblTotalPick.Location = New System.Drawing.Point(559, 25)
        Me.lblTotalPick.Name = "lblTotalPick"
        Me.lblTotalPick.Size = New System.Drawing.Size(60, 16)
        Me.lblTotalPick.TabIndex = 65
        Me.lblTotalPick.Text = "0.00"
        '
        'lblAccCount
        '
        Me.lblAccCount.ForeColor = System.Drawing.Color.Firebrick
        Me.lblAccCount.Location = New System.Drawing.Point(334, 6)
        Me.lblAccCount.Name = "lblAccCount"
        Me.lblAccCount.Size = New System.Drawing.Size(40, 16)
        Me.lblAccCount.TabIndex = 26
        Me.lblAccCount.Text = "0"
        Me.lblAccCount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTotalTotal
        '
        Me.lblTotalTotal.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblTotalTotal.Location = New System.Drawing.Point(374, 78)
        Me.lblTotalTotal.Name = "lblTotalTotal"
        Me.lblTotalTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblTotalTotal.TabIndex = 34
        Me.lblTotalTotal.Text = "0.00"
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label9.Location = New System.Drawing.Point(14, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Check:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label25.Location = New System.Drawing.Point(254, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 16)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "Accounts:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCCSubCount
        '
        Me.lblCCSubCount.ForeColor = System.Drawing.Color.Firebrick
        Me.lblCCSubCount.Location = New System.Drawing.Point(110, 78)
        Me.lblCCSubCount.Name = "lblCCSubCount"
        Me.lblCCSubCount.Size = New System.Drawing.Size(40, 16)
        Me.lblCCSubCount.TabIndex = 22
        Me.lblCCSubCount.Text = "0"
        Me.lblCCSubCount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCCSubTotal
        '
        Me.lblCCSubTotal.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblCCSubTotal.Location = New System.Drawing.Point(150, 78)
        Me.lblCCSubTotal.Name = "lblCCSubTotal"
        Me.lblCCSubTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblCCSubTotal.TabIndex = 11
        Me.lblCCSubTotal.Text = "0.00"
        '
        'lblGOACount
        '
        Me.lblGOACount.ForeColor = System.Drawing.Color.Firebrick
        Me.lblGOACount.Location = New System.Drawing.Point(334, 22)
        Me.lblGOACount.Name = "lblGOACount"
        Me.lblGOACount.Size = New System.Drawing.Size(40, 16)
        Me.lblGOACount.TabIndex = 27
        Me.lblGOACount.Text = "0"
        Me.lblGOACount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label28.Location = New System.Drawing.Point(468, 51)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 20)
        Me.Label28.TabIndex = 58
        Me.Label28.Text = "Core Base:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCheckTotal
        '
        Me.lblCheckTotal.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblCheckTotal.Location = New System.Drawing.Point(150, 22)
        Me.lblCheckTotal.Name = "lblCheckTotal"
        Me.lblCheckTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblCheckTotal.TabIndex = 3
        Me.lblCheckTotal.Text = "0.00"
        '
        'lblGOAPay
        '
        Me.lblGOAPay.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblGOAPay.Location = New System.Drawing.Point(559, 6)
        Me.lblGOAPay.Name = "lblGOAPay"
        Me.lblGOAPay.Size = New System.Drawing.Size(60, 16)
        Me.lblGOAPay.TabIndex = 61
        Me.lblGOAPay.Text = "0.00"
        '
        'lblCCCount
        '
        Me.lblCCCount.ForeColor = System.Drawing.Color.Firebrick
        Me.lblCCCount.Location = New System.Drawing.Point(110, 62)
        Me.lblCCCount.Name = "lblCCCount"
        Me.lblCCCount.Size = New System.Drawing.Size(40, 16)
        Me.lblCCCount.TabIndex = 21
        Me.lblCCCount.Text = "0"
        Me.lblCCCount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label23.Location = New System.Drawing.Point(262, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(72, 16)
        Me.Label23.TabIndex = 14
        Me.Label23.Text = "GOAs:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label18.Location = New System.Drawing.Point(473, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 20)
        Me.Label18.TabIndex = 64
        Me.Label18.Text = "Total Picks:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label13.Location = New System.Drawing.Point(14, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 16)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Total:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAccSubCount
        '
        Me.lblAccSubCount.ForeColor = System.Drawing.Color.Firebrick
        Me.lblAccSubCount.Location = New System.Drawing.Point(334, 38)
        Me.lblAccSubCount.Name = "lblAccSubCount"
        Me.lblAccSubCount.Size = New System.Drawing.Size(40, 16)
        Me.lblAccSubCount.TabIndex = 28
        Me.lblAccSubCount.Text = "0"
        Me.lblAccSubCount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label10.Location = New System.Drawing.Point(230, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(104, 16)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Grand Total:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label11.Location = New System.Drawing.Point(22, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Subtotal:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label30.Location = New System.Drawing.Point(625, 6)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(22, 20)
        Me.Label30.TabIndex = 62
        Me.Label30.Text = "#:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCashCheckSubCount
        '
        Me.lblCashCheckSubCount.ForeColor = System.Drawing.Color.Firebrick
        Me.lblCashCheckSubCount.Location = New System.Drawing.Point(110, 38)
        Me.lblCashCheckSubCount.Name = "lblCashCheckSubCount"
        Me.lblCashCheckSubCount.Size = New System.Drawing.Size(40, 16)
        Me.lblCashCheckSubCount.TabIndex = 20
        Me.lblCashCheckSubCount.Text = "0"
        Me.lblCashCheckSubCount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label21.Location = New System.Drawing.Point(262, 38)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(72, 16)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = "Subtotal:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBase
        '
        Me.lblBase.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblBase.Location = New System.Drawing.Point(559, 51)
        Me.lblBase.Name = "lblBase"
        Me.lblBase.Size = New System.Drawing.Size(86, 16)
        Me.lblBase.TabIndex = 59
        Me.lblBase.Text = "0.00"
        '
        'lblCCTotal
        '
        Me.lblCCTotal.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblCCTotal.Location = New System.Drawing.Point(150, 62)
        Me.lblCCTotal.Name = "lblCCTotal"
        Me.lblCCTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblCCTotal.TabIndex = 7
        Me.lblCCTotal.Text = "0.00"
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label31.Location = New System.Drawing.Point(262, 62)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(72, 16)
        Me.Label31.TabIndex = 29
        Me.Label31.Text = "Dead:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label29.Location = New System.Drawing.Point(435, 6)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(131, 20)
        Me.Label29.TabIndex = 60
        Me.Label29.Text = "Total GOA/Dead:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCashCheckSubTotal
        '
        Me.lblCashCheckSubTotal.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblCashCheckSubTotal.Location = New System.Drawing.Point(150, 38)
        Me.lblCashCheckSubTotal.Name = "lblCashCheckSubTotal"
        Me.lblCashCheckSubTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblCashCheckSubTotal.TabIndex = 5
        Me.lblCashCheckSubTotal.Text = "0.00"
        '
        'lblGOADeadCount
        '
        Me.lblGOADeadCount.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblGOADeadCount.Location = New System.Drawing.Point(651, 6)
        Me.lblGOADeadCount.Name = "lblGOADeadCount"
        Me.lblGOADeadCount.Size = New System.Drawing.Size(30, 16)
        Me.lblGOADeadCount.TabIndex = 63
        Me.lblGOADeadCount.Text = "0"
        '
        'lblCheckCount
        '
        Me.lblCheckCount.ForeColor = System.Drawing.Color.Firebrick
        Me.lblCheckCount.Location = New System.Drawing.Point(110, 22)
        Me.lblCheckCount.Name = "lblCheckCount"
        Me.lblCheckCount.Size = New System.Drawing.Size(40, 16)
        Me.lblCheckCount.TabIndex = 19
        Me.lblCheckCount.Text = "0"
        Me.lblCheckCount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCashCount
        '
        Me.lblCashCount.ForeColor = System.Drawing.Color.Firebrick
        Me.lblCashCount.Location = New System.Drawing.Point(110, 6)
        Me.lblCashCount.Name = "lblCashCount"
        Me.lblCashCount.Size = New System.Drawing.Size(40, 16)
        Me.lblCashCount.TabIndex = 18
        Me.lblCashCount.Text = "0"
        Me.lblCashCount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTotalCount
        '
        Me.lblTotalCount.ForeColor = System.Drawing.Color.Firebrick
        Me.lblTotalCount.Location = New System.Drawing.Point(334, 78)
        Me.lblTotalCount.Name = "lblTotalCount"
        Me.lblTotalCount.Size = New System.Drawing.Size(40, 16)
        Me.lblTotalCount.TabIndex = 35
        Me.lblTotalCount.Text = "0"
        Me.lblTotalCount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.Label17.Location = New System.Drawing.Point(14, 62)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 16)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Credit Cards:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDeadCount
        '
        Me.lblDeadCount.ForeColor = System.Drawing.Color.Firebrick
        Me.lblDeadCount.Location = New System.Drawing.Point(334, 62)
        Me.lblDeadCount.Name = "lblDeadCount"
        Me.lblDeadCount.Size = New System.Drawing.Size(40, 16)
        Me.lblDeadCount.TabIndex = 30
        Me.lblDeadCount.Text = "0"
        Me.lblDeadCount.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAccTotal
        '
        Me.lblAccTotal.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblAccTotal.Location = New System.Drawing.Point(374, 6)
        Me.lblAccTotal.Name = "lblAccTotal"
        Me.lblAccTotal.Size = New System.Drawing.Size(80, 16)
        Me.lblAccTotal.TabIndex = 23
        Me.lblAccTotal.Text = "0.00"
        '
        'lblGOATotal
        '
        Me.lblGOATotal.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblGOATotal.Location = New System.Drawing.Point(374, 22)
        Me.lblGOATotal.Name = "lblGOATotal"
        Me.lblGOATotal.Size = New System.Drawing.Size(80, 16)
        Me.lblGOATotal.TabIndex = 24
        Me.lblGOATotal.Text = "0.00"
        '
        '
        Me.TabPage2.Controls.Add(Me.txtExtraNotes)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.lblTaxUsed)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.txtProcessedBy)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtCancelReason)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(687, 103)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Call Information"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtExtraNotes
        '
        Me.txtExtraNotes.Location = New System.Drawing.Point(8, 17)
        Me.txtExtraNotes.Multiline = True
        Me.txtExtraNotes.Name = "txtExtraNotes"
        Me.txtExtraNotes.ReadOnly = True
        Me.txtExtraNotes.Size = New System.Drawing.Size(331, 80)
        Me.txtExtraNotes.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(5, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Extra Dispatched Info"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTaxUsed
        '
        Me.lblTaxUsed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTaxUsed.Location = New System.Drawing.Point(459, 65)
        Me.lblTaxUsed.Name = "lblTaxUsed"
        Me.lblTaxUsed.Size = New System.Drawing.Size(175, 13)
        Me.lblTaxUsed.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(345, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Reason for Cancel"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtProcessedBy
        '
        Me.txtProcessedBy.BackColor = System.Drawing.Color.Gainsboro
        Me.txtProcessedBy.Location = New System.Drawing.Point(594, 81)
        Me.txtProcessedBy.Name = "txtProcessedBy"
        Me.txtProcessedBy.ReadOnly = True
        Me.txtProcessedBy.Size = New System.Drawing.Size(88, 26)
        Me.txtProcessedBy.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(514, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Confirmed By"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtCancelReason
        '
        Me.txtCancelReason.Location = New System.Drawing.Point(345, 17)
        Me.txtCancelReason.Multiline = True
        Me.txtCancelReason.Name = "txtCancelReason"
        Me.txtCancelReason.ReadOnly = True
        Me.txtCancelReason.Size = New System.Drawing.Size(337, 32)
        Me.txtCancelReason.TabIndex = 8
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        '
        'frm_Accounting_v7
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        '
        'v6's own controls: the save and report buttons, the tab buttons, the call look-up and
        'settings tabs, the tech list and the save timers
        '
        Me.tmrSaveCalls = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSaveCalls.Interval = 60000
        Me.tmrRepopButton = New System.Windows.Forms.Timer(Me.components)
        Me.tmrRepopButton.Interval = 5000
        Me.buttSaveChanges = New System.Windows.Forms.Button() With {.Name = "buttSaveChanges", .Text = "Save Changes", .Location = New System.Drawing.Point(1125, 4), .Size = New System.Drawing.Size(100, 30)}
        Me.buttCancelChanges = New System.Windows.Forms.Button() With {.Name = "buttCancelChanges", .Text = "Cancel Changes", .Location = New System.Drawing.Point(1125, 38), .Size = New System.Drawing.Size(100, 30)}
        Me.buttSave2 = New System.Windows.Forms.Button() With {.Name = "buttSave2", .Text = "Save", .Location = New System.Drawing.Point(1125, 72), .Size = New System.Drawing.Size(100, 30)}
        Me.buttTechDetail = New System.Windows.Forms.Button() With {.Name = "buttTechDetail", .Text = "Tech Detail", .Location = New System.Drawing.Point(1230, 4), .Size = New System.Drawing.Size(100, 30)}
        Me.buttDropDetail = New System.Windows.Forms.Button() With {.Name = "buttDropDetail", .Text = "Drop Detail", .Location = New System.Drawing.Point(1230, 38), .Size = New System.Drawing.Size(100, 30)}
        Me.buttTechSheet = New System.Windows.Forms.Button() With {.Name = "buttTechSheet", .Text = "Tech Sheet", .Location = New System.Drawing.Point(1230, 72), .Size = New System.Drawing.Size(100, 30)}
        Me.Panel2 = New System.Windows.Forms.Panel() With {.Name = "Panel2", .Location = New System.Drawing.Point(1335, 2), .Size = New System.Drawing.Size(120, 100)}
        Me.rbTotals = New System.Windows.Forms.RadioButton() With {.Name = "rbTotals", .Text = "Totals", .Checked = True, .Location = New System.Drawing.Point(3, 2), .Size = New System.Drawing.Size(110, 22)}
        Me.rbCallInfo = New System.Windows.Forms.RadioButton() With {.Name = "rbCallInfo", .Text = "Call Info", .Location = New System.Drawing.Point(3, 26), .Size = New System.Drawing.Size(110, 22)}
        Me.rbCallLookup = New System.Windows.Forms.RadioButton() With {.Name = "rbCallLookup", .Text = "Call Lookup", .Location = New System.Drawing.Point(3, 50), .Size = New System.Drawing.Size(110, 22)}
        Me.rbSettings = New System.Windows.Forms.RadioButton() With {.Name = "rbSettings", .Text = "Settings", .Location = New System.Drawing.Point(3, 74), .Size = New System.Drawing.Size(110, 22)}
        Me.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbTotals, Me.rbCallInfo, Me.rbCallLookup, Me.rbSettings})
        Me.SplitContainer1.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.buttSaveChanges, Me.buttCancelChanges, Me.buttSave2, Me.buttTechDetail, Me.buttDropDetail, Me.buttTechSheet, Me.Panel2})
        Me.cmbWho = New System.Windows.Forms.ComboBox() With {.Name = "cmbWho", .Location = New System.Drawing.Point(5, 40), .Size = New System.Drawing.Size(198, 28)}
        Me.tpPullRange.Controls.Add(Me.cmbWho)
        Me.tpAuthAdj = New System.Windows.Forms.TabPage() With {.Name = "tpAuthAdj", .Text = "Auth Adj", .UseVisualStyleBackColor = True}
        Me.tc2.Controls.Add(Me.tpAuthAdj)
        Me.tpAuthAdj.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label32, Me.buttaa_Insert, Me.gxAuthAdjustments, Me.buttaa_Update, Me.lblAuthAdj, Me.buttaa_Delete, Me.buttAuthAdj})
        '
        'tpCallLookup: a call found by its ID (built in gbCallID) or invoice number
        '
        Me.tpCallLookup = New System.Windows.Forms.TabPage() With {.Name = "tpCallLookup", .Text = "Call Lookup", .UseVisualStyleBackColor = True}
        Me.lblFindCall = New System.Windows.Forms.Label() With {.Name = "lblFindCall", .Text = "Call ID:", .Cursor = System.Windows.Forms.Cursors.Hand, .Location = New System.Drawing.Point(5, 6), .Size = New System.Drawing.Size(62, 18)}
        Me.txtFindCallID = New System.Windows.Forms.TextBox() With {.Name = "txtFindCallID", .Location = New System.Drawing.Point(70, 3), .Size = New System.Drawing.Size(125, 22)}
        Me.Label33 = New System.Windows.Forms.Label() With {.Name = "Label33", .Text = "Invoice #:", .Location = New System.Drawing.Point(5, 33), .Size = New System.Drawing.Size(62, 18)}
        Me.txtFindInvoice = New System.Windows.Forms.TextBox() With {.Name = "txtFindInvoice", .Location = New System.Drawing.Point(70, 30), .Size = New System.Drawing.Size(125, 22)}
        Me.Label41 = New System.Windows.Forms.Label() With {.Name = "Label41", .Text = "Month:", .Location = New System.Drawing.Point(5, 60), .Size = New System.Drawing.Size(62, 18)}
        Me.cmbFindMonth = New System.Windows.Forms.ComboBox() With {.Name = "cmbFindMonth", .Location = New System.Drawing.Point(70, 57), .Size = New System.Drawing.Size(125, 24)}
        Me.cmbFindMonth.Items.AddRange(New Object() {"1) January", "2) February", "3) March", "4) April", "5) May", "6) June", "7) July", "8) August", "9) September", "10) October", "11) November", "12) December"})
        Me.buttFindIT = New System.Windows.Forms.Button() With {.Name = "buttFindIT", .Text = "Find", .Location = New System.Drawing.Point(70, 81), .Size = New System.Drawing.Size(125, 21)}
        Me.gbCallID = New System.Windows.Forms.GroupBox() With {.Name = "gbCallID", .Text = "Call ID", .Visible = False, .Location = New System.Drawing.Point(200, 0), .Size = New System.Drawing.Size(480, 100)}
        Me.Label35 = New System.Windows.Forms.Label() With {.Name = "Label35", .Text = "Location", .Location = New System.Drawing.Point(6, 18), .Size = New System.Drawing.Size(70, 16)}
        Me.cmbLocInit = New System.Windows.Forms.ComboBox() With {.Name = "cmbLocInit", .Location = New System.Drawing.Point(6, 36), .Size = New System.Drawing.Size(70, 24)}
        Me.Label36 = New System.Windows.Forms.Label() With {.Name = "Label36", .Text = "Year", .Location = New System.Drawing.Point(82, 18), .Size = New System.Drawing.Size(50, 16)}
        Me.cmbYear = New System.Windows.Forms.ComboBox() With {.Name = "cmbYear", .Location = New System.Drawing.Point(82, 36), .Size = New System.Drawing.Size(50, 24)}
        Me.Label37 = New System.Windows.Forms.Label() With {.Name = "Label37", .Text = "Month", .Location = New System.Drawing.Point(138, 18), .Size = New System.Drawing.Size(50, 16)}
        Me.cmbMonth = New System.Windows.Forms.ComboBox() With {.Name = "cmbMonth", .Location = New System.Drawing.Point(138, 36), .Size = New System.Drawing.Size(50, 24)}
        Me.cmbMonth.Items.AddRange(New Object() {"01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.Label38 = New System.Windows.Forms.Label() With {.Name = "Label38", .Text = "Day", .Location = New System.Drawing.Point(194, 18), .Size = New System.Drawing.Size(50, 16)}
        Me.cmbDay = New System.Windows.Forms.ComboBox() With {.Name = "cmbDay", .Location = New System.Drawing.Point(194, 36), .Size = New System.Drawing.Size(50, 24)}
        Me.Label39 = New System.Windows.Forms.Label() With {.Name = "Label39", .Text = "Call #", .Location = New System.Drawing.Point(250, 18), .Size = New System.Drawing.Size(60, 16)}
        Me.txtCallNum = New System.Windows.Forms.TextBox() With {.Name = "txtCallNum", .Location = New System.Drawing.Point(250, 36), .Size = New System.Drawing.Size(60, 22)}
        Me.buttSetCallID = New System.Windows.Forms.Button() With {.Name = "buttSetCallID", .Text = "Set", .Location = New System.Drawing.Point(320, 35), .Size = New System.Drawing.Size(60, 25)}
        Me.buttXCallId = New System.Windows.Forms.Button() With {.Name = "buttXCallId", .Text = "X", .Location = New System.Drawing.Point(448, 10), .Size = New System.Drawing.Size(26, 22)}
        Me.gbCallID.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label35, Me.cmbLocInit, Me.Label36, Me.cmbYear, Me.Label37, Me.cmbMonth, Me.Label38, Me.cmbDay, Me.Label39, Me.txtCallNum, Me.buttSetCallID, Me.buttXCallId})
        Me.lvCallsFound = New System.Windows.Forms.ListView() With {.Name = "lvCallsFound", .View = System.Windows.Forms.View.Details, .FullRowSelect = True, .Location = New System.Drawing.Point(200, 0), .Size = New System.Drawing.Size(480, 100)}
        Me.chCall_IDNew = New System.Windows.Forms.ColumnHeader() With {.Name = "chCall_IDNew", .Text = "ID"}
        Me.chCallID = New System.Windows.Forms.ColumnHeader() With {.Name = "chCallID", .Text = "Call ID", .Width = 90}
        Me.chInvoiceNum = New System.Windows.Forms.ColumnHeader() With {.Name = "chInvoiceNum", .Text = "Invoice"}
        Me.chCallStatus = New System.Windows.Forms.ColumnHeader() With {.Name = "chCallStatus", .Text = "Status"}
        Me.lvCallsFound.Columns.Add(Me.chCall_IDNew)
        Me.lvCallsFound.Columns.Add("Loc", 40)
        Me.lvCallsFound.Columns.Add(Me.chCallID)
        Me.lvCallsFound.Columns.Add(Me.chInvoiceNum)
        Me.lvCallsFound.Columns.Add("Date", 70)
        Me.lvCallsFound.Columns.Add("By", 60)
        Me.lvCallsFound.Columns.Add(Me.chCallStatus)
        Me.lvCallsFound.Columns.Add("Entered On", 80)
        Me.tpCallLookup.Controls.AddRange(New System.Windows.Forms.Control() {Me.gbCallID, Me.lblFindCall, Me.txtFindCallID, Me.Label33, Me.txtFindInvoice, Me.Label41, Me.cmbFindMonth, Me.buttFindIT, Me.lvCallsFound})
        '
        'tpSettings
        '
        Me.tpSettings = New System.Windows.Forms.TabPage() With {.Name = "tpSettings", .Text = "Settings", .UseVisualStyleBackColor = True}
        Me.cbPickToLS = New System.Windows.Forms.CheckBox() With {.Name = "cbPickToLS", .Text = "Treat Lock Pick jobs as Locksmith", .Location = New System.Drawing.Point(5, 5), .Size = New System.Drawing.Size(330, 22)}
        Me.cbRCOOA = New System.Windows.Forms.CheckBox() With {.Name = "cbRCOOA", .Text = "Do not clear OOA(out of area) for Account Calls", .Location = New System.Drawing.Point(5, 28), .Size = New System.Drawing.Size(330, 22)}
        Me.cbInclude_Digital_Invoices = New System.Windows.Forms.CheckBox() With {.Name = "cbInclude_Digital_Invoices", .Text = "Include Digital Invoices", .Location = New System.Drawing.Point(5, 51), .Size = New System.Drawing.Size(330, 22)}
        Me.cbGlobalPLT = New System.Windows.Forms.CheckBox() With {.Name = "cbGlobalPLT", .Text = "Use Parts/Labor/Tax on all calls", .Location = New System.Drawing.Point(340, 5), .Size = New System.Drawing.Size(240, 22)}
        Me.cbDeposits = New System.Windows.Forms.CheckBox() With {.Name = "cbDeposits", .Text = "Deposits", .Location = New System.Drawing.Point(340, 28), .Size = New System.Drawing.Size(240, 22)}
        Me.buttResetCS = New System.Windows.Forms.Button() With {.Name = "buttResetCS", .Text = "Reset Column Order", .Location = New System.Drawing.Point(340, 52), .Size = New System.Drawing.Size(150, 25)}
        Me.buttSaveSettings = New System.Windows.Forms.Button() With {.Name = "buttSaveSettings", .Text = "Save", .Location = New System.Drawing.Point(585, 52), .Size = New System.Drawing.Size(90, 25)}
        Me.tpSettings.Controls.AddRange(New System.Windows.Forms.Control() {Me.cbPickToLS, Me.cbRCOOA, Me.cbInclude_Digital_Invoices, Me.cbGlobalPLT, Me.cbDeposits, Me.buttResetCS, Me.buttSaveSettings})
        Me.TabControl1.Controls.Add(Me.tpCallLookup)
        Me.TabControl1.Controls.Add(Me.tpSettings)
        Me.ClientSize = New System.Drawing.Size(1228, 688)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Accounting"
        Me.Text = "Accounting v6"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tc2.ResumeLayout(False)
        Me.tpPullRange.ResumeLayout(False)
        Me.tpFilters.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.gxAuthAdjustments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pDeposits.ResumeLayout(False)
        Me.pDeposits.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
