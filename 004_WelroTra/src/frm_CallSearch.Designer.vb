Partial Class frm_CallSearch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("EDU")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Car Door Unlocking")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Tire Change")
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Jumpstart")
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Air Delivery")
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Gas Delivery")
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Battery Assist")
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Lockpick")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Locksmith")
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Messages")
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Cancellation Notifications")
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("ETA Request")
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Unknown")
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("LS Res")
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("LS Bus")
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("LS Auto")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_CallSearch))
        Me.gbSearchC = New System.Windows.Forms.GroupBox
        Me.lblTotal = New System.Windows.Forms.Label
        Me.cbConfirmed = New System.Windows.Forms.CheckBox
        Me.buttStop = New System.Windows.Forms.Button
        Me.buttResetOrder = New System.Windows.Forms.Button
        Me.buttSaveOrder = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cmbSearch_Date = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.buttView_SCard = New System.Windows.Forms.Button
        Me.buttView_Card = New System.Windows.Forms.Button
        Me.buttView_Table = New System.Windows.Forms.Button
        Me.cbHoldValues = New System.Windows.Forms.CheckBox
        Me.buttColumns = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.cbTimeRange = New System.Windows.Forms.CheckBox
        Me.cmbTimeEnd = New System.Windows.Forms.ComboBox
        Me.cmbTimeStart = New System.Windows.Forms.ComboBox
        Me.cmbLocation = New System.Windows.Forms.ComboBox
        Me.llLocation = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.pbAccMode = New System.Windows.Forms.PictureBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtDispatched_By = New Janus.Windows.GridEX.EditControls.EditBox
        Me.cmbBilling = New Janus.Windows.EditControls.UIComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtCallType = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cmbReferrals = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmbCenter = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtTechID = New Janus.Windows.GridEX.EditControls.EditBox
        Me.txtInvoice = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.buttTask = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbStatus = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtCallID = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblNational = New System.Windows.Forms.Label
        Me.cmbNational = New System.Windows.Forms.ComboBox
        Me.cmbAccounts = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAccMem = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtAccPO = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtPrime = New System.Windows.Forms.TextBox
        Me.txtPrefix = New System.Windows.Forms.TextBox
        Me.txtAreaCode = New System.Windows.Forms.TextBox
        Me.txtBusiness = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtCustomerName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtCallAge = New System.Windows.Forms.TextBox
        Me.cbOverETA = New System.Windows.Forms.CheckBox
        Me.txtCarModel = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtCarMake = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCarYear = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.buttFields = New System.Windows.Forms.Button
        Me.txtEverything = New System.Windows.Forms.TextBox
        Me.buttPrint = New System.Windows.Forms.Button
        Me.buttExport_Excel = New System.Windows.Forms.Button
        Me.buttMapPointIt = New System.Windows.Forms.Button
        Me.lblSearch = New System.Windows.Forms.Label
        Me.buttSearch = New System.Windows.Forms.Button
        Me.buttClear = New System.Windows.Forms.Button
        Me.pbCalls = New System.Windows.Forms.ProgressBar
        Me.pFields = New System.Windows.Forms.Panel
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.buttCancel = New System.Windows.Forms.Button
        Me.buttChangeCols = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.lvFields = New System.Windows.Forms.ListView
        Me.chField = New System.Windows.Forms.ColumnHeader
        Me.pTask = New System.Windows.Forms.Panel
        Me.task_buttLocksmith = New System.Windows.Forms.Button
        Me.task_buttTech = New System.Windows.Forms.Button
        Me.task_buttPickLS = New System.Windows.Forms.Button
        Me.task_buttClear = New System.Windows.Forms.Button
        Me.task_buttNonService = New System.Windows.Forms.Button
        Me.task_buttAllService = New System.Windows.Forms.Button
        Me.lvTask = New System.Windows.Forms.ListView
        Me.Task = New System.Windows.Forms.ColumnHeader
        Me.task_buttCancel = New System.Windows.Forms.Button
        Me.task_buttAccept = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.gxReport = New Janus.Windows.GridEX.GridEX
        Me.gxData = New Janus.Windows.GridEX.GridEX
        Me.gxColumns = New Janus.Windows.GridEX.GridEX
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpecialSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UltimateLockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NetworkProvidersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomExportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DateTimeBreakdownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FetchCallByIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NumberInclusionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CommaSepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabSepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsPullRequest = New System.Windows.Forms.ToolStripMenuItem
        Me.StoredCriteriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RoadClubsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowOnlyNationalAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloudSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GridEXPrintDocument1 = New Janus.Windows.GridEX.GridEXPrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.gbSearchC.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.pbAccMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pFields.SuspendLayout()
        Me.pTask.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gxReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbSearchC
        '
        Me.gbSearchC.Controls.Add(Me.lblTotal)
        Me.gbSearchC.Controls.Add(Me.cbConfirmed)
        Me.gbSearchC.Controls.Add(Me.buttStop)
        Me.gbSearchC.Controls.Add(Me.buttResetOrder)
        Me.gbSearchC.Controls.Add(Me.buttSaveOrder)
        Me.gbSearchC.Controls.Add(Me.GroupBox6)
        Me.gbSearchC.Controls.Add(Me.GroupBox5)
        Me.gbSearchC.Controls.Add(Me.GroupBox4)
        Me.gbSearchC.Controls.Add(Me.GroupBox3)
        Me.gbSearchC.Controls.Add(Me.GroupBox2)
        Me.gbSearchC.Controls.Add(Me.GroupBox1)
        Me.gbSearchC.Controls.Add(Me.buttFields)
        Me.gbSearchC.Controls.Add(Me.txtEverything)
        Me.gbSearchC.Controls.Add(Me.buttPrint)
        Me.gbSearchC.Controls.Add(Me.buttExport_Excel)
        Me.gbSearchC.Controls.Add(Me.buttMapPointIt)
        Me.gbSearchC.Controls.Add(Me.lblSearch)
        Me.gbSearchC.Controls.Add(Me.buttSearch)
        Me.gbSearchC.Controls.Add(Me.buttClear)
        Me.gbSearchC.Controls.Add(Me.pbCalls)
        Me.gbSearchC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbSearchC.Location = New System.Drawing.Point(0, 0)
        Me.gbSearchC.Name = "gbSearchC"
        Me.gbSearchC.Size = New System.Drawing.Size(1028, 250)
        Me.gbSearchC.TabIndex = 1
        Me.gbSearchC.TabStop = False
        Me.gbSearchC.Text = "Search Criteria"
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(245, 169)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(56, 38)
        Me.lblTotal.TabIndex = 64
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbConfirmed
        '
        Me.cbConfirmed.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cbConfirmed.Location = New System.Drawing.Point(239, 119)
        Me.cbConfirmed.Name = "cbConfirmed"
        Me.cbConfirmed.Size = New System.Drawing.Size(68, 46)
        Me.cbConfirmed.TabIndex = 74
        Me.cbConfirmed.Text = "Accounting Confirmed"
        Me.cbConfirmed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbConfirmed.UseVisualStyleBackColor = True
        '
        'buttStop
        '
        Me.buttStop.BackColor = System.Drawing.Color.MistyRose
        Me.buttStop.Location = New System.Drawing.Point(226, 213)
        Me.buttStop.Name = "buttStop"
        Me.buttStop.Size = New System.Drawing.Size(75, 32)
        Me.buttStop.TabIndex = 67
        Me.buttStop.Text = "Cancel"
        Me.buttStop.UseVisualStyleBackColor = False
        Me.buttStop.Visible = False
        '
        'buttResetOrder
        '
        Me.buttResetOrder.Location = New System.Drawing.Point(89, 118)
        Me.buttResetOrder.Name = "buttResetOrder"
        Me.buttResetOrder.Size = New System.Drawing.Size(84, 19)
        Me.buttResetOrder.TabIndex = 66
        Me.buttResetOrder.TabStop = False
        Me.buttResetOrder.Text = "Reset Order"
        Me.buttResetOrder.UseVisualStyleBackColor = True
        '
        'buttSaveOrder
        '
        Me.buttSaveOrder.Enabled = False
        Me.buttSaveOrder.Location = New System.Drawing.Point(6, 118)
        Me.buttSaveOrder.Name = "buttSaveOrder"
        Me.buttSaveOrder.Size = New System.Drawing.Size(84, 19)
        Me.buttSaveOrder.TabIndex = 65
        Me.buttSaveOrder.TabStop = False
        Me.buttSaveOrder.Text = "Save Order"
        Me.buttSaveOrder.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmbSearch_Date)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.dtpStart)
        Me.GroupBox6.Controls.Add(Me.dtpEnd)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.buttView_SCard)
        Me.GroupBox6.Controls.Add(Me.buttView_Card)
        Me.GroupBox6.Controls.Add(Me.buttView_Table)
        Me.GroupBox6.Controls.Add(Me.cbHoldValues)
        Me.GroupBox6.Controls.Add(Me.buttColumns)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Controls.Add(Me.Label27)
        Me.GroupBox6.Controls.Add(Me.cbTimeRange)
        Me.GroupBox6.Controls.Add(Me.cmbTimeEnd)
        Me.GroupBox6.Controls.Add(Me.cmbTimeStart)
        Me.GroupBox6.Controls.Add(Me.cmbLocation)
        Me.GroupBox6.Controls.Add(Me.llLocation)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.pbAccMode)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 16)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(552, 100)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Rules"
        '
        'cmbSearch_Date
        '
        Me.cmbSearch_Date.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearch_Date.FormattingEnabled = True
        Me.cmbSearch_Date.Items.AddRange(New Object() {"Dispatched Time", "Completed Time", "Pay Period", "GMT Completed Time"})
        Me.cmbSearch_Date.Location = New System.Drawing.Point(178, 70)
        Me.cmbSearch_Date.Name = "cmbSearch_Date"
        Me.cmbSearch_Date.Size = New System.Drawing.Size(126, 21)
        Me.cmbSearch_Date.TabIndex = 73
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(6, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 45)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Dates" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "&&" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Times"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(37, 15)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(40, 16)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "From"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(78, 12)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtpStart.Size = New System.Drawing.Size(252, 20)
        Me.dtpStart.TabIndex = 0
        Me.dtpStart.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'dtpEnd
        '
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(78, 31)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(252, 20)
        Me.dtpEnd.TabIndex = 2
        Me.dtpEnd.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(56, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "To"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttView_SCard
        '
        Me.buttView_SCard.Location = New System.Drawing.Point(150, 82)
        Me.buttView_SCard.Name = "buttView_SCard"
        Me.buttView_SCard.Size = New System.Drawing.Size(14, 15)
        Me.buttView_SCard.TabIndex = 70
        Me.buttView_SCard.TabStop = False
        Me.buttView_SCard.UseVisualStyleBackColor = True
        '
        'buttView_Card
        '
        Me.buttView_Card.Location = New System.Drawing.Point(137, 82)
        Me.buttView_Card.Name = "buttView_Card"
        Me.buttView_Card.Size = New System.Drawing.Size(14, 15)
        Me.buttView_Card.TabIndex = 70
        Me.buttView_Card.TabStop = False
        Me.buttView_Card.UseVisualStyleBackColor = True
        '
        'buttView_Table
        '
        Me.buttView_Table.Location = New System.Drawing.Point(124, 82)
        Me.buttView_Table.Name = "buttView_Table"
        Me.buttView_Table.Size = New System.Drawing.Size(14, 15)
        Me.buttView_Table.TabIndex = 70
        Me.buttView_Table.TabStop = False
        Me.buttView_Table.UseVisualStyleBackColor = True
        '
        'cbHoldValues
        '
        Me.cbHoldValues.AutoSize = True
        Me.cbHoldValues.Location = New System.Drawing.Point(31, 82)
        Me.cbHoldValues.Name = "cbHoldValues"
        Me.cbHoldValues.Size = New System.Drawing.Size(83, 17)
        Me.cbHoldValues.TabIndex = 69
        Me.cbHoldValues.TabStop = False
        Me.cbHoldValues.Text = "Hold Values"
        Me.cbHoldValues.UseVisualStyleBackColor = True
        '
        'buttColumns
        '
        Me.buttColumns.Location = New System.Drawing.Point(22, 59)
        Me.buttColumns.Name = "buttColumns"
        Me.buttColumns.Size = New System.Drawing.Size(144, 23)
        Me.buttColumns.TabIndex = 68
        Me.buttColumns.Text = "Columns"
        Me.buttColumns.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(432, 78)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(40, 16)
        Me.Label28.TabIndex = 67
        Me.Label28.Text = "To"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(432, 59)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 16)
        Me.Label27.TabIndex = 66
        Me.Label27.Text = "From"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbTimeRange
        '
        Me.cbTimeRange.AutoSize = True
        Me.cbTimeRange.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbTimeRange.Location = New System.Drawing.Point(366, 63)
        Me.cbTimeRange.Name = "cbTimeRange"
        Me.cbTimeRange.Size = New System.Drawing.Size(58, 30)
        Me.cbTimeRange.TabIndex = 14
        Me.cbTimeRange.TabStop = False
        Me.cbTimeRange.Text = "Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Range"
        Me.cbTimeRange.UseVisualStyleBackColor = True
        '
        'cmbTimeEnd
        '
        Me.cmbTimeEnd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTimeEnd.FormattingEnabled = True
        Me.cmbTimeEnd.Items.AddRange(New Object() {"500 Limit", "1,000 Limit", "2,000 Limit", "5,000 Limit"})
        Me.cmbTimeEnd.Location = New System.Drawing.Point(473, 76)
        Me.cmbTimeEnd.Name = "cmbTimeEnd"
        Me.cmbTimeEnd.Size = New System.Drawing.Size(70, 21)
        Me.cmbTimeEnd.TabIndex = 13
        '
        'cmbTimeStart
        '
        Me.cmbTimeStart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTimeStart.FormattingEnabled = True
        Me.cmbTimeStart.Items.AddRange(New Object() {"500 Limit", "1,000 Limit", "2,000 Limit", "5,000 Limit"})
        Me.cmbTimeStart.Location = New System.Drawing.Point(473, 56)
        Me.cmbTimeStart.Name = "cmbTimeStart"
        Me.cmbTimeStart.Size = New System.Drawing.Size(70, 21)
        Me.cmbTimeStart.TabIndex = 12
        '
        'cmbLocation
        '
        Me.cmbLocation.BackColor = System.Drawing.Color.OldLace
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.Location = New System.Drawing.Point(399, 16)
        Me.cmbLocation.MaxDropDownItems = 40
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(144, 21)
        Me.cmbLocation.Sorted = True
        Me.cmbLocation.TabIndex = 10
        '
        'llLocation
        '
        Me.llLocation.AutoSize = True
        Me.llLocation.LinkColor = System.Drawing.Color.Black
        Me.llLocation.Location = New System.Drawing.Point(347, 20)
        Me.llLocation.Name = "llLocation"
        Me.llLocation.Size = New System.Drawing.Size(48, 13)
        Me.llLocation.TabIndex = 9
        Me.llLocation.TabStop = True
        Me.llLocation.Text = "Location"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(336, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Location"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'pbAccMode
        '
        Me.pbAccMode.Image = My.Resources.Resources.accnotebook
        Me.pbAccMode.Location = New System.Drawing.Point(310, 51)
        Me.pbAccMode.Name = "pbAccMode"
        Me.pbAccMode.Size = New System.Drawing.Size(56, 47)
        Me.pbAccMode.TabIndex = 72
        Me.pbAccMode.TabStop = False
        Me.pbAccMode.Visible = False
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(173, 55)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 16)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "Search On"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtDispatched_By)
        Me.GroupBox5.Controls.Add(Me.cmbBilling)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.txtCallType)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.cmbReferrals)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.cmbCenter)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Location = New System.Drawing.Point(307, 124)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(251, 122)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Call Center && Other"
        '
        'txtDispatched_By
        '
        Me.txtDispatched_By.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.TextButton
        Me.txtDispatched_By.ButtonText = "Select"
        Me.txtDispatched_By.Location = New System.Drawing.Point(95, 19)
        Me.txtDispatched_By.Name = "txtDispatched_By"
        Me.txtDispatched_By.Size = New System.Drawing.Size(145, 20)
        Me.txtDispatched_By.TabIndex = 52
        Me.txtDispatched_By.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'cmbBilling
        '
        Me.cmbBilling.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbBilling.Location = New System.Drawing.Point(95, 97)
        Me.cmbBilling.MaxDropDownItems = 40
        Me.cmbBilling.Name = "cmbBilling"
        Me.cmbBilling.Size = New System.Drawing.Size(145, 20)
        Me.cmbBilling.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(6, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 16)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Dispatched By"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCallType
        '
        Me.txtCallType.Location = New System.Drawing.Point(95, 58)
        Me.txtCallType.Name = "txtCallType"
        Me.txtCallType.Size = New System.Drawing.Size(145, 20)
        Me.txtCallType.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(39, 60)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 16)
        Me.Label18.TabIndex = 43
        Me.Label18.Text = "Call Type"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbReferrals
        '
        Me.cmbReferrals.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReferrals.Location = New System.Drawing.Point(95, 77)
        Me.cmbReferrals.MaxDropDownItems = 20
        Me.cmbReferrals.Name = "cmbReferrals"
        Me.cmbReferrals.Size = New System.Drawing.Size(145, 21)
        Me.cmbReferrals.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(39, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 16)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Referrals"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(51, 99)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(43, 16)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "Billing"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbCenter
        '
        Me.cmbCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCenter.Location = New System.Drawing.Point(95, 38)
        Me.cmbCenter.MaxDropDownItems = 20
        Me.cmbCenter.Name = "cmbCenter"
        Me.cmbCenter.Size = New System.Drawing.Size(145, 21)
        Me.cmbCenter.TabIndex = 15
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(7, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(87, 16)
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "Dispatch Center"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtTechID)
        Me.GroupBox4.Controls.Add(Me.txtInvoice)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.buttTask)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.cmbStatus)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.txtCallID)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Location = New System.Drawing.Point(567, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(264, 121)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Service"
        '
        'txtTechID
        '
        Me.txtTechID.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.TextButton
        Me.txtTechID.ButtonText = "Select"
        Me.txtTechID.Location = New System.Drawing.Point(86, 14)
        Me.txtTechID.Name = "txtTechID"
        Me.txtTechID.Size = New System.Drawing.Size(172, 20)
        Me.txtTechID.TabIndex = 19
        Me.txtTechID.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtInvoice
        '
        Me.txtInvoice.Location = New System.Drawing.Point(86, 52)
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Size = New System.Drawing.Size(172, 20)
        Me.txtInvoice.TabIndex = 21
        Me.txtInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(6, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Tech Sys ID"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttTask
        '
        Me.buttTask.BackColor = System.Drawing.SystemColors.Window
        Me.buttTask.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttTask.Location = New System.Drawing.Point(86, 33)
        Me.buttTask.Name = "buttTask"
        Me.buttTask.Size = New System.Drawing.Size(172, 20)
        Me.buttTask.TabIndex = 20
        Me.buttTask.Text = "*ALL*"
        Me.ToolTip1.SetToolTip(Me.buttTask, "Everything Selected")
        Me.buttTask.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(42, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 16)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Task"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(21, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Invoice #"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Items.AddRange(New Object() {"*ALL*", "Complete", "Cancel", "GOA/10-22", "Void", "Quote", "Complete & GOA", "Complete & Cancel & GOA", "Cancel & GOA"})
        Me.cmbStatus.Location = New System.Drawing.Point(86, 71)
        Me.cmbStatus.MaxDropDownItems = 20
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(172, 21)
        Me.cmbStatus.TabIndex = 22
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(46, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 16)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Status"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCallID
        '
        Me.txtCallID.BackColor = System.Drawing.Color.White
        Me.txtCallID.Location = New System.Drawing.Point(180, 91)
        Me.txtCallID.Name = "txtCallID"
        Me.txtCallID.Size = New System.Drawing.Size(78, 20)
        Me.txtCallID.TabIndex = 23
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(32, 92)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 16)
        Me.Label20.TabIndex = 49
        Me.Label20.Text = "Call ID"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(86, 91)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(95, 20)
        Me.Label29.TabIndex = 56
        Me.Label29.Text = "LocYYMMDD."
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblNational)
        Me.GroupBox3.Controls.Add(Me.cmbNational)
        Me.GroupBox3.Controls.Add(Me.cmbAccounts)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtAccMem)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtAccPO)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Location = New System.Drawing.Point(567, 144)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(264, 102)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Account"
        '
        'lblNational
        '
        Me.lblNational.Location = New System.Drawing.Point(35, 79)
        Me.lblNational.Name = "lblNational"
        Me.lblNational.Size = New System.Drawing.Size(61, 16)
        Me.lblNational.TabIndex = 16
        Me.lblNational.Text = "National"
        Me.lblNational.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbNational
        '
        Me.cmbNational.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNational.Items.AddRange(New Object() {"Select a location"})
        Me.cmbNational.Location = New System.Drawing.Point(98, 77)
        Me.cmbNational.MaxDropDownItems = 40
        Me.cmbNational.Name = "cmbNational"
        Me.cmbNational.Size = New System.Drawing.Size(160, 21)
        Me.cmbNational.TabIndex = 27
        '
        'cmbAccounts
        '
        Me.cmbAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccounts.Enabled = False
        Me.cmbAccounts.Items.AddRange(New Object() {"Select a location"})
        Me.cmbAccounts.Location = New System.Drawing.Point(98, 18)
        Me.cmbAccounts.MaxDropDownItems = 40
        Me.cmbAccounts.Name = "cmbAccounts"
        Me.cmbAccounts.Size = New System.Drawing.Size(160, 21)
        Me.cmbAccounts.TabIndex = 24
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(59, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Name"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAccMem
        '
        Me.txtAccMem.Location = New System.Drawing.Point(98, 38)
        Me.txtAccMem.Name = "txtAccMem"
        Me.txtAccMem.Size = New System.Drawing.Size(160, 20)
        Me.txtAccMem.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(8, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Account Mem #"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAccPO
        '
        Me.txtAccPO.Location = New System.Drawing.Point(98, 57)
        Me.txtAccPO.Name = "txtAccPO"
        Me.txtAccPO.Size = New System.Drawing.Size(160, 20)
        Me.txtAccPO.TabIndex = 26
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 58)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 16)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Account PO"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txtPrime)
        Me.GroupBox2.Controls.Add(Me.txtPrefix)
        Me.GroupBox2.Controls.Add(Me.txtAreaCode)
        Me.GroupBox2.Controls.Add(Me.txtBusiness)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtCustomerName)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtAddress)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(837, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(188, 102)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Customer"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(2, 75)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 16)
        Me.Label23.TabIndex = 22
        Me.Label23.Text = "Phone #"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrime
        '
        Me.txtPrime.Location = New System.Drawing.Point(114, 74)
        Me.txtPrime.MaxLength = 4
        Me.txtPrime.Name = "txtPrime"
        Me.txtPrime.Size = New System.Drawing.Size(68, 20)
        Me.txtPrime.TabIndex = 37
        Me.txtPrime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPrefix
        '
        Me.txtPrefix.Location = New System.Drawing.Point(88, 74)
        Me.txtPrefix.MaxLength = 3
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(27, 20)
        Me.txtPrefix.TabIndex = 36
        Me.txtPrefix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAreaCode
        '
        Me.txtAreaCode.Location = New System.Drawing.Point(62, 74)
        Me.txtAreaCode.MaxLength = 3
        Me.txtAreaCode.Name = "txtAreaCode"
        Me.txtAreaCode.Size = New System.Drawing.Size(27, 20)
        Me.txtAreaCode.TabIndex = 35
        Me.txtAreaCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBusiness
        '
        Me.txtBusiness.Location = New System.Drawing.Point(62, 55)
        Me.txtBusiness.Name = "txtBusiness"
        Me.txtBusiness.Size = New System.Drawing.Size(120, 20)
        Me.txtBusiness.TabIndex = 34
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(2, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 16)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "Business"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Location = New System.Drawing.Point(62, 17)
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Size = New System.Drawing.Size(120, 20)
        Me.txtCustomerName.TabIndex = 32
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(7, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(62, 36)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(120, 20)
        Me.txtAddress.TabIndex = 33
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 16)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Address"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txtCallAge)
        Me.GroupBox1.Controls.Add(Me.cbOverETA)
        Me.GroupBox1.Controls.Add(Me.txtCarModel)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtCarMake)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtCarYear)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Location = New System.Drawing.Point(837, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(185, 122)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vehicle"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(132, 93)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 19)
        Me.Label26.TabIndex = 39
        Me.Label26.Text = "mins."
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCallAge
        '
        Me.txtCallAge.Location = New System.Drawing.Point(107, 92)
        Me.txtCallAge.Name = "txtCallAge"
        Me.txtCallAge.Size = New System.Drawing.Size(24, 20)
        Me.txtCallAge.TabIndex = 38
        Me.txtCallAge.Text = "45"
        Me.txtCallAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbOverETA
        '
        Me.cbOverETA.AutoSize = True
        Me.cbOverETA.Location = New System.Drawing.Point(19, 95)
        Me.cbOverETA.Name = "cbOverETA"
        Me.cbOverETA.Size = New System.Drawing.Size(88, 17)
        Me.cbOverETA.TabIndex = 31
        Me.cbOverETA.Text = "Call age over"
        Me.cbOverETA.UseVisualStyleBackColor = True
        '
        'txtCarModel
        '
        Me.txtCarModel.Location = New System.Drawing.Point(60, 67)
        Me.txtCarModel.Name = "txtCarModel"
        Me.txtCarModel.Size = New System.Drawing.Size(80, 20)
        Me.txtCarModel.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(17, 69)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 16)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "Model"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCarMake
        '
        Me.txtCarMake.Location = New System.Drawing.Point(60, 48)
        Me.txtCarMake.Name = "txtCarMake"
        Me.txtCarMake.Size = New System.Drawing.Size(80, 20)
        Me.txtCarMake.TabIndex = 29
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(17, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 16)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Make"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCarYear
        '
        Me.txtCarYear.Location = New System.Drawing.Point(60, 29)
        Me.txtCarYear.Name = "txtCarYear"
        Me.txtCarYear.Size = New System.Drawing.Size(80, 20)
        Me.txtCarYear.TabIndex = 28
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(20, 30)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 19)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "Year"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttFields
        '
        Me.buttFields.Location = New System.Drawing.Point(941, -2)
        Me.buttFields.Name = "buttFields"
        Me.buttFields.Size = New System.Drawing.Size(75, 23)
        Me.buttFields.TabIndex = 53
        Me.buttFields.Text = "Fields"
        Me.buttFields.UseVisualStyleBackColor = True
        Me.buttFields.Visible = False
        '
        'txtEverything
        '
        Me.txtEverything.BackColor = System.Drawing.Color.OldLace
        Me.txtEverything.Location = New System.Drawing.Point(788, 0)
        Me.txtEverything.Name = "txtEverything"
        Me.txtEverything.Size = New System.Drawing.Size(152, 20)
        Me.txtEverything.TabIndex = 50
        Me.txtEverything.Visible = False
        '
        'buttPrint
        '
        Me.buttPrint.BackColor = System.Drawing.Color.White
        Me.buttPrint.Image = My.Resources.Resources.Print
        Me.buttPrint.Location = New System.Drawing.Point(248, 118)
        Me.buttPrint.Name = "buttPrint"
        Me.buttPrint.Size = New System.Drawing.Size(42, 32)
        Me.buttPrint.TabIndex = 47
        Me.buttPrint.TabStop = False
        Me.buttPrint.UseVisualStyleBackColor = False
        Me.buttPrint.Visible = False
        '
        'buttExport_Excel
        '
        Me.buttExport_Excel.Image = My.Resources.Resources.excel
        Me.buttExport_Excel.Location = New System.Drawing.Point(178, 182)
        Me.buttExport_Excel.Name = "buttExport_Excel"
        Me.buttExport_Excel.Size = New System.Drawing.Size(61, 32)
        Me.buttExport_Excel.TabIndex = 39
        Me.buttExport_Excel.UseVisualStyleBackColor = True
        '
        'buttMapPointIt
        '
        Me.buttMapPointIt.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttMapPointIt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.buttMapPointIt.Location = New System.Drawing.Point(178, 151)
        Me.buttMapPointIt.Name = "buttMapPointIt"
        Me.buttMapPointIt.Size = New System.Drawing.Size(61, 32)
        Me.buttMapPointIt.TabIndex = 38
        Me.buttMapPointIt.TabStop = False
        Me.buttMapPointIt.Text = "MapPoint Calls"
        Me.buttMapPointIt.UseCompatibleTextRendering = True
        '
        'lblSearch
        '
        Me.lblSearch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.Location = New System.Drawing.Point(6, 214)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(295, 31)
        Me.lblSearch.TabIndex = 37
        Me.lblSearch.Text = "Search Ready"
        Me.lblSearch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttSearch
        '
        Me.buttSearch.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSearch.ForeColor = System.Drawing.Color.Crimson
        Me.buttSearch.Location = New System.Drawing.Point(6, 136)
        Me.buttSearch.Name = "buttSearch"
        Me.buttSearch.Size = New System.Drawing.Size(166, 78)
        Me.buttSearch.TabIndex = 18
        Me.buttSearch.Text = "Search"
        '
        'buttClear
        '
        Me.buttClear.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttClear.ForeColor = System.Drawing.Color.RoyalBlue
        Me.buttClear.Location = New System.Drawing.Point(178, 120)
        Me.buttClear.Name = "buttClear"
        Me.buttClear.Size = New System.Drawing.Size(61, 32)
        Me.buttClear.TabIndex = 20
        Me.buttClear.TabStop = False
        Me.buttClear.Text = "Clear Screen"
        Me.buttClear.UseCompatibleTextRendering = True
        '
        'pbCalls
        '
        Me.pbCalls.Location = New System.Drawing.Point(6, 215)
        Me.pbCalls.Name = "pbCalls"
        Me.pbCalls.Size = New System.Drawing.Size(295, 28)
        Me.pbCalls.TabIndex = 56
        Me.pbCalls.Visible = False
        '
        'pFields
        '
        Me.pFields.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pFields.Controls.Add(Me.Button6)
        Me.pFields.Controls.Add(Me.Button7)
        Me.pFields.Controls.Add(Me.buttCancel)
        Me.pFields.Controls.Add(Me.buttChangeCols)
        Me.pFields.Controls.Add(Me.Button3)
        Me.pFields.Controls.Add(Me.Button2)
        Me.pFields.Controls.Add(Me.lvFields)
        Me.pFields.Location = New System.Drawing.Point(359, 92)
        Me.pFields.Name = "pFields"
        Me.pFields.Size = New System.Drawing.Size(235, 527)
        Me.pFields.TabIndex = 47
        Me.pFields.Visible = False
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(138, 18)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(48, 19)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "load"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(138, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(48, 19)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = "save"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCancel.Location = New System.Drawing.Point(51, 0)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(88, 37)
        Me.buttCancel.TabIndex = 4
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttChangeCols
        '
        Me.buttChangeCols.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttChangeCols.Location = New System.Drawing.Point(3, 0)
        Me.buttChangeCols.Name = "buttChangeCols"
        Me.buttChangeCols.Size = New System.Drawing.Size(49, 37)
        Me.buttChangeCols.TabIndex = 3
        Me.buttChangeCols.Text = "Apply"
        Me.buttChangeCols.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(185, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(48, 19)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "uncheck"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(185, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(48, 19)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "check"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lvFields
        '
        Me.lvFields.CheckBoxes = True
        Me.lvFields.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chField})
        Me.lvFields.Location = New System.Drawing.Point(3, 38)
        Me.lvFields.Name = "lvFields"
        Me.lvFields.Size = New System.Drawing.Size(227, 484)
        Me.lvFields.TabIndex = 0
        Me.lvFields.UseCompatibleStateImageBehavior = False
        Me.lvFields.View = System.Windows.Forms.View.Details
        '
        'chField
        '
        Me.chField.Text = "Field"
        Me.chField.Width = 194
        '
        'pTask
        '
        Me.pTask.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pTask.Controls.Add(Me.task_buttLocksmith)
        Me.pTask.Controls.Add(Me.task_buttTech)
        Me.pTask.Controls.Add(Me.task_buttPickLS)
        Me.pTask.Controls.Add(Me.task_buttClear)
        Me.pTask.Controls.Add(Me.task_buttNonService)
        Me.pTask.Controls.Add(Me.task_buttAllService)
        Me.pTask.Controls.Add(Me.lvTask)
        Me.pTask.Controls.Add(Me.task_buttCancel)
        Me.pTask.Controls.Add(Me.task_buttAccept)
        Me.pTask.Location = New System.Drawing.Point(365, 132)
        Me.pTask.Name = "pTask"
        Me.pTask.Size = New System.Drawing.Size(220, 404)
        Me.pTask.TabIndex = 49
        Me.pTask.Visible = False
        '
        'task_buttLocksmith
        '
        Me.task_buttLocksmith.BackColor = System.Drawing.Color.AliceBlue
        Me.task_buttLocksmith.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttLocksmith.Location = New System.Drawing.Point(110, 375)
        Me.task_buttLocksmith.Name = "task_buttLocksmith"
        Me.task_buttLocksmith.Size = New System.Drawing.Size(103, 22)
        Me.task_buttLocksmith.TabIndex = 13
        Me.task_buttLocksmith.Text = "Locksmith"
        Me.task_buttLocksmith.UseVisualStyleBackColor = False
        '
        'task_buttTech
        '
        Me.task_buttTech.BackColor = System.Drawing.Color.AliceBlue
        Me.task_buttTech.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttTech.Location = New System.Drawing.Point(6, 375)
        Me.task_buttTech.Name = "task_buttTech"
        Me.task_buttTech.Size = New System.Drawing.Size(103, 22)
        Me.task_buttTech.TabIndex = 12
        Me.task_buttTech.Text = "Tech Services"
        Me.task_buttTech.UseVisualStyleBackColor = False
        '
        'task_buttPickLS
        '
        Me.task_buttPickLS.BackColor = System.Drawing.Color.AliceBlue
        Me.task_buttPickLS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttPickLS.Location = New System.Drawing.Point(110, 354)
        Me.task_buttPickLS.Name = "task_buttPickLS"
        Me.task_buttPickLS.Size = New System.Drawing.Size(103, 22)
        Me.task_buttPickLS.TabIndex = 11
        Me.task_buttPickLS.Text = "Pick && LS"
        Me.task_buttPickLS.UseVisualStyleBackColor = False
        '
        'task_buttClear
        '
        Me.task_buttClear.BackColor = System.Drawing.Color.AliceBlue
        Me.task_buttClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttClear.Location = New System.Drawing.Point(110, 333)
        Me.task_buttClear.Name = "task_buttClear"
        Me.task_buttClear.Size = New System.Drawing.Size(103, 22)
        Me.task_buttClear.TabIndex = 10
        Me.task_buttClear.Text = "Clear"
        Me.task_buttClear.UseVisualStyleBackColor = False
        '
        'task_buttNonService
        '
        Me.task_buttNonService.BackColor = System.Drawing.Color.AliceBlue
        Me.task_buttNonService.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttNonService.Location = New System.Drawing.Point(6, 354)
        Me.task_buttNonService.Name = "task_buttNonService"
        Me.task_buttNonService.Size = New System.Drawing.Size(103, 22)
        Me.task_buttNonService.TabIndex = 9
        Me.task_buttNonService.Text = "Msg, Cancel, ETA"
        Me.task_buttNonService.UseVisualStyleBackColor = False
        '
        'task_buttAllService
        '
        Me.task_buttAllService.BackColor = System.Drawing.Color.AliceBlue
        Me.task_buttAllService.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttAllService.Location = New System.Drawing.Point(6, 333)
        Me.task_buttAllService.Name = "task_buttAllService"
        Me.task_buttAllService.Size = New System.Drawing.Size(103, 22)
        Me.task_buttAllService.TabIndex = 8
        Me.task_buttAllService.Text = "All Services"
        Me.task_buttAllService.UseVisualStyleBackColor = False
        '
        'lvTask
        '
        Me.lvTask.CheckBoxes = True
        Me.lvTask.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Task})
        Me.lvTask.FullRowSelect = True
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.StateImageIndex = 0
        ListViewItem3.StateImageIndex = 0
        ListViewItem4.StateImageIndex = 0
        ListViewItem5.StateImageIndex = 0
        ListViewItem6.StateImageIndex = 0
        ListViewItem7.StateImageIndex = 0
        ListViewItem8.StateImageIndex = 0
        ListViewItem9.StateImageIndex = 0
        ListViewItem10.StateImageIndex = 0
        ListViewItem11.StateImageIndex = 0
        ListViewItem12.StateImageIndex = 0
        ListViewItem13.StateImageIndex = 0
        ListViewItem14.StateImageIndex = 0
        ListViewItem15.StateImageIndex = 0
        ListViewItem16.StateImageIndex = 0
        Me.lvTask.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16})
        Me.lvTask.Location = New System.Drawing.Point(4, 3)
        Me.lvTask.Name = "lvTask"
        Me.lvTask.Size = New System.Drawing.Size(211, 301)
        Me.lvTask.TabIndex = 7
        Me.lvTask.UseCompatibleStateImageBehavior = False
        Me.lvTask.View = System.Windows.Forms.View.Details
        '
        'Task
        '
        Me.Task.Text = "Task"
        Me.Task.Width = 185
        '
        'task_buttCancel
        '
        Me.task_buttCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttCancel.Location = New System.Drawing.Point(110, 305)
        Me.task_buttCancel.Name = "task_buttCancel"
        Me.task_buttCancel.Size = New System.Drawing.Size(103, 22)
        Me.task_buttCancel.TabIndex = 6
        Me.task_buttCancel.Text = "Cancel"
        Me.task_buttCancel.UseVisualStyleBackColor = True
        '
        'task_buttAccept
        '
        Me.task_buttAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttAccept.Location = New System.Drawing.Point(5, 305)
        Me.task_buttAccept.Name = "task_buttAccept"
        Me.task_buttAccept.Size = New System.Drawing.Size(104, 22)
        Me.task_buttAccept.TabIndex = 5
        Me.task_buttAccept.Text = "Apply"
        Me.task_buttAccept.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbSearchC)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.gxReport)
        Me.SplitContainer1.Panel2.Controls.Add(Me.gxData)
        Me.SplitContainer1.Panel2.Controls.Add(Me.gxColumns)
        Me.SplitContainer1.Size = New System.Drawing.Size(1028, 702)
        Me.SplitContainer1.SplitterDistance = 250
        Me.SplitContainer1.TabIndex = 50
        '
        'gxReport
        '
        Me.gxReport.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.gxReport.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gxReport.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.gxReport.GroupTotals = Janus.Windows.GridEX.GroupTotals.Always
        Me.gxReport.Location = New System.Drawing.Point(184, 0)
        Me.gxReport.Name = "gxReport"
        Me.gxReport.Size = New System.Drawing.Size(844, 448)
        Me.gxReport.TabIndex = 3
        Me.gxReport.Visible = False
        Me.gxReport.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'gxData
        '
        Me.gxData.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.gxData.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gxData.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.gxData.GroupTotals = Janus.Windows.GridEX.GroupTotals.Always
        Me.gxData.Location = New System.Drawing.Point(184, 0)
        Me.gxData.Name = "gxData"
        Me.gxData.Size = New System.Drawing.Size(844, 448)
        Me.gxData.TabIndex = 2
        Me.gxData.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'gxColumns
        '
        Me.gxColumns.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxColumns.Dock = System.Windows.Forms.DockStyle.Left
        Me.gxColumns.GroupByBoxVisible = False
        Me.gxColumns.Location = New System.Drawing.Point(0, 0)
        Me.gxColumns.Name = "gxColumns"
        Me.gxColumns.Size = New System.Drawing.Size(184, 448)
        Me.gxColumns.TabIndex = 1
        Me.gxColumns.Visible = False
        Me.gxColumns.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.HideToolStripMenuItem, Me.tsPullRequest, Me.StoredCriteriaToolStripMenuItem, Me.ReportModeToolStripMenuItem, Me.FilterToolStripMenuItem, Me.CloudSearchToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip1.TabIndex = 51
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpecialSearchToolStripMenuItem, Me.CustomExportsToolStripMenuItem, Me.FetchCallByIDToolStripMenuItem, Me.NumberInclusionToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'SpecialSearchToolStripMenuItem
        '
        Me.SpecialSearchToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UltimateLockToolStripMenuItem, Me.NetworkProvidersToolStripMenuItem})
        Me.SpecialSearchToolStripMenuItem.Name = "SpecialSearchToolStripMenuItem"
        Me.SpecialSearchToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SpecialSearchToolStripMenuItem.Text = "Special Search"
        '
        'UltimateLockToolStripMenuItem
        '
        Me.UltimateLockToolStripMenuItem.Name = "UltimateLockToolStripMenuItem"
        Me.UltimateLockToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.UltimateLockToolStripMenuItem.Text = "Ultimate Lock"
        '
        'NetworkProvidersToolStripMenuItem
        '
        Me.NetworkProvidersToolStripMenuItem.Name = "NetworkProvidersToolStripMenuItem"
        Me.NetworkProvidersToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.NetworkProvidersToolStripMenuItem.Text = "Network Providers"
        '
        'CustomExportsToolStripMenuItem
        '
        Me.CustomExportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateTimeBreakdownToolStripMenuItem})
        Me.CustomExportsToolStripMenuItem.Name = "CustomExportsToolStripMenuItem"
        Me.CustomExportsToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.CustomExportsToolStripMenuItem.Text = "Custom Exports"
        '
        'DateTimeBreakdownToolStripMenuItem
        '
        Me.DateTimeBreakdownToolStripMenuItem.Name = "DateTimeBreakdownToolStripMenuItem"
        Me.DateTimeBreakdownToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.DateTimeBreakdownToolStripMenuItem.Text = "Date/Time Breakdown"
        '
        'FetchCallByIDToolStripMenuItem
        '
        Me.FetchCallByIDToolStripMenuItem.Name = "FetchCallByIDToolStripMenuItem"
        Me.FetchCallByIDToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.FetchCallByIDToolStripMenuItem.Text = "Fetch Call by ID"
        '
        'NumberInclusionToolStripMenuItem
        '
        Me.NumberInclusionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommaSepToolStripMenuItem, Me.TabSepToolStripMenuItem})
        Me.NumberInclusionToolStripMenuItem.Name = "NumberInclusionToolStripMenuItem"
        Me.NumberInclusionToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.NumberInclusionToolStripMenuItem.Text = "Number Inclusion"
        '
        'CommaSepToolStripMenuItem
        '
        Me.CommaSepToolStripMenuItem.Name = "CommaSepToolStripMenuItem"
        Me.CommaSepToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.CommaSepToolStripMenuItem.Text = "Comma Separate"
        '
        'TabSepToolStripMenuItem
        '
        Me.TabSepToolStripMenuItem.Name = "TabSepToolStripMenuItem"
        Me.TabSepToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.TabSepToolStripMenuItem.Text = "Tab Separate"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.CloseToolStripMenuItem.Text = "&Close"
        '
        'HideToolStripMenuItem
        '
        Me.HideToolStripMenuItem.Name = "HideToolStripMenuItem"
        Me.HideToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HideToolStripMenuItem.Text = "Hide"
        '
        'tsPullRequest
        '
        Me.tsPullRequest.Name = "tsPullRequest"
        Me.tsPullRequest.Size = New System.Drawing.Size(84, 20)
        Me.tsPullRequest.Text = "Pull Request"
        Me.tsPullRequest.Visible = False
        '
        'StoredCriteriaToolStripMenuItem
        '
        Me.StoredCriteriaToolStripMenuItem.Name = "StoredCriteriaToolStripMenuItem"
        Me.StoredCriteriaToolStripMenuItem.Size = New System.Drawing.Size(94, 20)
        Me.StoredCriteriaToolStripMenuItem.Text = "Stored Criteria"
        '
        'ReportModeToolStripMenuItem
        '
        Me.ReportModeToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ReportModeToolStripMenuItem.Name = "ReportModeToolStripMenuItem"
        Me.ReportModeToolStripMenuItem.Size = New System.Drawing.Size(140, 20)
        Me.ReportModeToolStripMenuItem.Text = "Switch to Report Mode"
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetToolStripMenuItem, Me.ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem, Me.RoadClubsToolStripMenuItem, Me.ShowOnlyNationalAccountsToolStripMenuItem})
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.FilterToolStripMenuItem.Text = "Pulled Filters"
        '
        'ResetToolStripMenuItem
        '
        Me.ResetToolStripMenuItem.Name = "ResetToolStripMenuItem"
        Me.ResetToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ResetToolStripMenuItem.Text = "Reset"
        '
        'ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem
        '
        Me.ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem.Name = "ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem"
        Me.ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem.Text = "Core (Public Calls and Local Accounts)"
        '
        'RoadClubsToolStripMenuItem
        '
        Me.RoadClubsToolStripMenuItem.Name = "RoadClubsToolStripMenuItem"
        Me.RoadClubsToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.RoadClubsToolStripMenuItem.Text = "Motor Club"
        '
        'ShowOnlyNationalAccountsToolStripMenuItem
        '
        Me.ShowOnlyNationalAccountsToolStripMenuItem.Name = "ShowOnlyNationalAccountsToolStripMenuItem"
        Me.ShowOnlyNationalAccountsToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ShowOnlyNationalAccountsToolStripMenuItem.Text = "National Accounts"
        '
        'CloudSearchToolStripMenuItem
        '
        Me.CloudSearchToolStripMenuItem.Name = "CloudSearchToolStripMenuItem"
        Me.CloudSearchToolStripMenuItem.Size = New System.Drawing.Size(89, 20)
        Me.CloudSearchToolStripMenuItem.Text = "Cloud Search"
        Me.CloudSearchToolStripMenuItem.Visible = False
        '
        'GridEXPrintDocument1
        '
        Me.GridEXPrintDocument1.GridEX = Me.gxData
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.GridEXPrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.GridEXPrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'frm_CallSearch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1028, 726)
        Me.Controls.Add(Me.pTask)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.pFields)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_CallSearch"
        Me.Text = FILE_TAG
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbSearchC.ResumeLayout(False)
        Me.gbSearchC.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.pbAccMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pFields.ResumeLayout(False)
        Me.pTask.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gxReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxColumns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents gbSearchC As System.Windows.Forms.GroupBox
    Friend WithEvents buttResetOrder As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttView_SCard As System.Windows.Forms.Button
    Friend WithEvents buttView_Card As System.Windows.Forms.Button
    Friend WithEvents buttView_Table As System.Windows.Forms.Button
    Friend WithEvents buttColumns As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents llLocation As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblNational As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents buttFields As System.Windows.Forms.Button
    Friend WithEvents buttPrint As System.Windows.Forms.Button
    Friend WithEvents buttExport_Excel As System.Windows.Forms.Button
    Friend WithEvents buttMapPointIt As System.Windows.Forms.Button
    Friend WithEvents buttClear As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttChangeCols As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents chField As System.Windows.Forms.ColumnHeader
    Friend WithEvents task_buttLocksmith As System.Windows.Forms.Button
    Friend WithEvents task_buttTech As System.Windows.Forms.Button
    Friend WithEvents task_buttPickLS As System.Windows.Forms.Button
    Friend WithEvents task_buttClear As System.Windows.Forms.Button
    Friend WithEvents task_buttNonService As System.Windows.Forms.Button
    Friend WithEvents task_buttAllService As System.Windows.Forms.Button
    Friend WithEvents task_buttCancel As System.Windows.Forms.Button
    Friend WithEvents task_buttAccept As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpecialSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomExportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DateTimeBreakdownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
