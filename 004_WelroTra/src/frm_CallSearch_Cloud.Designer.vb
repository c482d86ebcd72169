Partial Class frm_CallSearch_Cloud
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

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
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("Towing Service")
        Me.gbSearchC = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.buttLocMultiSelect = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cmbMA = New System.Windows.Forms.ComboBox()
        Me.buttMA_Select = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmbSearch_Date = New System.Windows.Forms.ComboBox()
        Me.pbAccMode = New System.Windows.Forms.PictureBox()
        Me.cbIncludePartial = New System.Windows.Forms.CheckBox()
        Me.cbAutoResizeColumns = New System.Windows.Forms.CheckBox()
        Me.cbAccountingCallSearch = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.buttSection_Everything = New System.Windows.Forms.Button()
        Me.buttSection_Service = New System.Windows.Forms.Button()
        Me.buttSection_Vehicle = New System.Windows.Forms.Button()
        Me.buttSection_TimeRange = New System.Windows.Forms.Button()
        Me.buttSection_Customer = New System.Windows.Forms.Button()
        Me.buttSection_Account = New System.Windows.Forms.Button()
        Me.buttSection_CallCenter = New System.Windows.Forms.Button()
        Me.buttSection_Accounting = New System.Windows.Forms.Button()
        Me.gbNoneSelected = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.gbSection_Everything = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtEverything = New System.Windows.Forms.TextBox()
        Me.gbSection_Service = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTechID = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.buttTask = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtInvoice = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtCallID = New System.Windows.Forms.TextBox()
        Me.gbSection_Vehicle = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtCarYear = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCarMake = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtCarModel = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtVin = New System.Windows.Forms.TextBox()
        Me.gbSection_TimeRange = New System.Windows.Forms.GroupBox()
        Me.cbTimeRange = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.cmbTimeStart = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmbTimeEnd = New System.Windows.Forms.ComboBox()
        Me.cbOverETA = New System.Windows.Forms.CheckBox()
        Me.txtCallAge = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.gbSection_Customer = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCustomerName = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtBusiness = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtAreaCode = New System.Windows.Forms.TextBox()
        Me.txtPrefix = New System.Windows.Forms.TextBox()
        Me.txtPrime = New System.Windows.Forms.TextBox()
        Me.gbSection_Account = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbAccounts = New System.Windows.Forms.ComboBox()
        Me.txtAccountName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAccMem = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtAccPO = New System.Windows.Forms.TextBox()
        Me.lblNational = New System.Windows.Forms.Label()
        Me.cmbNational = New System.Windows.Forms.ComboBox()
        Me.gbSection_CallCenter = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDispatched_By = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmbCenter = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtCallType = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbReferrals = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbBilling = New Janus.Windows.EditControls.UIComboBox()
        Me.gbSection_Accounting = New System.Windows.Forms.GroupBox()
        Me.cbConfirmed = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtSelected_Terms = New System.Windows.Forms.TextBox()
        Me.buttSearch = New System.Windows.Forms.Button()
        Me.buttClear = New System.Windows.Forms.Button()
        Me.buttExport_Excel = New System.Windows.Forms.Button()
        Me.buttMapPointIt = New System.Windows.Forms.Button()
        Me.buttPrint = New System.Windows.Forms.Button()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.pbCalls = New System.Windows.Forms.ProgressBar()
        Me.buttStop = New System.Windows.Forms.Button()
        Me.pbCallPull = New System.Windows.Forms.ProgressBar()
        Me.buttColumns = New System.Windows.Forms.Button()
        Me.buttSaveOrder = New System.Windows.Forms.Button()
        Me.buttResetOrder = New System.Windows.Forms.Button()
        Me.cbHoldValues = New System.Windows.Forms.CheckBox()
        Me.buttView_Table = New System.Windows.Forms.Button()
        Me.buttView_Card = New System.Windows.Forms.Button()
        Me.buttView_SCard = New System.Windows.Forms.Button()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.gxReport = New Janus.Windows.GridEX.GridEX()
        Me.gxData = New Janus.Windows.GridEX.GridEX()
        Me.gxColumns = New Janus.Windows.GridEX.GridEX()
        Me.pFields = New System.Windows.Forms.Panel()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttChangeCols = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lvFields = New System.Windows.Forms.ListView()
        Me.chField = New System.Windows.Forms.ColumnHeader()
        Me.pTask = New System.Windows.Forms.Panel()
        Me.lvTask = New System.Windows.Forms.ListView()
        Me.Task = New System.Windows.Forms.ColumnHeader()
        Me.task_buttAccept = New System.Windows.Forms.Button()
        Me.task_buttCancel = New System.Windows.Forms.Button()
        Me.task_buttAllService = New System.Windows.Forms.Button()
        Me.task_buttClear = New System.Windows.Forms.Button()
        Me.task_buttNonService = New System.Windows.Forms.Button()
        Me.task_buttPickLS = New System.Windows.Forms.Button()
        Me.task_buttTech = New System.Windows.Forms.Button()
        Me.task_buttLocksmith = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsPullRequest = New System.Windows.Forms.ToolStripMenuItem()
        Me.StoredCriteriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FunctionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomExportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FetchCallByIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumberInclusionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MASearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistoricalSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataFontSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CriteriaFontSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DateTimeBreakdownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommaSepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabSepToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuitemFont8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuitemFont10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuitemFont12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LargeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoadClubsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowOnlyNationalAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveDuplicatesFromCallerIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveDuplicatesByCallerIDAndCallbackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RemoveDupsFromCallbackAndShowResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveDupsFromCallerIDAndAuditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckCustomerNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReshowPullToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BothWillCheckStatusCompleteWillRemainOverNoncompleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlanksWillBeIgnoredToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridEXPrintDocument1 = New Janus.Windows.GridEX.GridEXPrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.gbSearchC.SuspendLayout()
        Me.gbNoneSelected.SuspendLayout()
        Me.gbSection_Everything.SuspendLayout()
        Me.gbSection_Service.SuspendLayout()
        Me.gbSection_Vehicle.SuspendLayout()
        Me.gbSection_TimeRange.SuspendLayout()
        Me.gbSection_Customer.SuspendLayout()
        Me.gbSection_Account.SuspendLayout()
        Me.gbSection_CallCenter.SuspendLayout()
        Me.gbSection_Accounting.SuspendLayout()
        Me.pFields.SuspendLayout()
        Me.pTask.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.pbAccMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbSearchC
        '
        Me.gbSearchC.Controls.Add(Me.Label4)
        Me.gbSearchC.Controls.Add(Me.cmbLocation)
        Me.gbSearchC.Controls.Add(Me.buttLocMultiSelect)
        Me.gbSearchC.Controls.Add(Me.Label30)
        Me.gbSearchC.Controls.Add(Me.cmbMA)
        Me.gbSearchC.Controls.Add(Me.buttMA_Select)
        Me.gbSearchC.Controls.Add(Me.Label2)
        Me.gbSearchC.Controls.Add(Me.Label25)
        Me.gbSearchC.Controls.Add(Me.dtpStart)
        Me.gbSearchC.Controls.Add(Me.Label1)
        Me.gbSearchC.Controls.Add(Me.dtpEnd)
        Me.gbSearchC.Controls.Add(Me.Label24)
        Me.gbSearchC.Controls.Add(Me.cmbSearch_Date)
        Me.gbSearchC.Controls.Add(Me.pbAccMode)
        Me.gbSearchC.Controls.Add(Me.cbIncludePartial)
        Me.gbSearchC.Controls.Add(Me.cbAutoResizeColumns)
        Me.gbSearchC.Controls.Add(Me.cbAccountingCallSearch)
        Me.gbSearchC.Controls.Add(Me.Label36)
        Me.gbSearchC.Controls.Add(Me.buttSection_Everything)
        Me.gbSearchC.Controls.Add(Me.buttSection_Service)
        Me.gbSearchC.Controls.Add(Me.buttSection_Vehicle)
        Me.gbSearchC.Controls.Add(Me.buttSection_TimeRange)
        Me.gbSearchC.Controls.Add(Me.buttSection_Customer)
        Me.gbSearchC.Controls.Add(Me.buttSection_Account)
        Me.gbSearchC.Controls.Add(Me.buttSection_CallCenter)
        Me.gbSearchC.Controls.Add(Me.buttSection_Accounting)
        Me.gbSearchC.Controls.Add(Me.gbNoneSelected)
        Me.gbSearchC.Controls.Add(Me.gbSection_Service)
        Me.gbSearchC.Controls.Add(Me.gbSection_Vehicle)
        Me.gbSearchC.Controls.Add(Me.gbSection_TimeRange)
        Me.gbSearchC.Controls.Add(Me.gbSection_Customer)
        Me.gbSearchC.Controls.Add(Me.gbSection_Account)
        Me.gbSearchC.Controls.Add(Me.gbSection_CallCenter)
        Me.gbSearchC.Controls.Add(Me.gbSection_Accounting)
        Me.gbSearchC.Controls.Add(Me.gbSection_Everything)
        Me.gbSearchC.Controls.Add(Me.Label34)
        Me.gbSearchC.Controls.Add(Me.txtSelected_Terms)
        Me.gbSearchC.Controls.Add(Me.buttSearch)
        Me.gbSearchC.Controls.Add(Me.buttClear)
        Me.gbSearchC.Controls.Add(Me.buttExport_Excel)
        Me.gbSearchC.Controls.Add(Me.buttMapPointIt)
        Me.gbSearchC.Controls.Add(Me.buttPrint)
        Me.gbSearchC.Controls.Add(Me.lblSearch)
        Me.gbSearchC.Controls.Add(Me.pbCalls)
        Me.gbSearchC.Controls.Add(Me.buttStop)
        Me.gbSearchC.Controls.Add(Me.pbCallPull)
        Me.gbSearchC.Controls.Add(Me.buttColumns)
        Me.gbSearchC.Controls.Add(Me.buttSaveOrder)
        Me.gbSearchC.Controls.Add(Me.buttResetOrder)
        Me.gbSearchC.Controls.Add(Me.cbHoldValues)
        Me.gbSearchC.Controls.Add(Me.buttView_Table)
        Me.gbSearchC.Controls.Add(Me.buttView_Card)
        Me.gbSearchC.Controls.Add(Me.buttView_SCard)
        Me.gbSearchC.Controls.Add(Me.lblTotal)
        Me.gbSearchC.TabStop = False
        Me.gbSearchC.Location = New System.Drawing.Point(0, 0)
        Me.gbSearchC.Name = "gbSearchC"
        Me.gbSearchC.Size = New System.Drawing.Size(330, 702)
        Me.gbSearchC.TabIndex = 0
        Me.gbSearchC.Text = "Search Criteria"
        '
        'Label4
        '
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Location"
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.BackColor = System.Drawing.Color.OldLace
        Me.cmbLocation.MaxDropDownItems = 40
        Me.cmbLocation.Sorted = True
        Me.cmbLocation.Location = New System.Drawing.Point(70, 16)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(218, 21)
        Me.cmbLocation.TabIndex = 2
        '
        'buttLocMultiSelect
        '
        Me.buttLocMultiSelect.UseVisualStyleBackColor = True
        Me.buttLocMultiSelect.Location = New System.Drawing.Point(290, 15)
        Me.buttLocMultiSelect.Name = "buttLocMultiSelect"
        Me.buttLocMultiSelect.Size = New System.Drawing.Size(32, 23)
        Me.buttLocMultiSelect.TabIndex = 3
        Me.buttLocMultiSelect.Text = "..."
        '
        'Label30
        '
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label30.Location = New System.Drawing.Point(4, 43)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(64, 16)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "Master Acc."
        '
        'cmbMA
        '
        Me.cmbMA.MaxDropDownItems = 40
        Me.cmbMA.Sorted = True
        Me.cmbMA.Location = New System.Drawing.Point(70, 40)
        Me.cmbMA.Name = "cmbMA"
        Me.cmbMA.Size = New System.Drawing.Size(218, 21)
        Me.cmbMA.TabIndex = 5
        '
        'buttMA_Select
        '
        Me.buttMA_Select.UseVisualStyleBackColor = True
        Me.buttMA_Select.Location = New System.Drawing.Point(290, 39)
        Me.buttMA_Select.Name = "buttMA_Select"
        Me.buttMA_Select.Size = New System.Drawing.Size(32, 23)
        Me.buttMA_Select.TabIndex = 6
        Me.buttMA_Select.Text = "..."
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Location = New System.Drawing.Point(4, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 42)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Dates"
        '
        'Label25
        '
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Location = New System.Drawing.Point(34, 67)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(34, 16)
        Me.Label25.TabIndex = 8
        Me.Label25.Text = "From"
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(70, 64)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(252, 20)
        Me.dtpStart.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(34, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "To"
        '
        'dtpEnd
        '
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(70, 86)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(252, 20)
        Me.dtpEnd.TabIndex = 11
        '
        'Label24
        '
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Location = New System.Drawing.Point(4, 113)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 16)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "Search On"
        '
        'cmbSearch_Date
        '
        Me.cmbSearch_Date.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSearch_Date.FormattingEnabled = True
        Me.cmbSearch_Date.Items.AddRange(New Object() {"Dispatched Time", "Completed Time", "Pay Period", "GMT Completed Time"})
        Me.cmbSearch_Date.Location = New System.Drawing.Point(70, 110)
        Me.cmbSearch_Date.Name = "cmbSearch_Date"
        Me.cmbSearch_Date.Size = New System.Drawing.Size(150, 21)
        Me.cmbSearch_Date.TabIndex = 13
        '
        'pbAccMode
        '
        Me.pbAccMode.Image = My.Resources.Resources.accnotebook
        Me.pbAccMode.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbAccMode.TabStop = False
        Me.pbAccMode.Visible = False
        Me.pbAccMode.Location = New System.Drawing.Point(270, 108)
        Me.pbAccMode.Name = "pbAccMode"
        Me.pbAccMode.Size = New System.Drawing.Size(52, 47)
        Me.pbAccMode.TabIndex = 14
        '
        'cbIncludePartial
        '
        Me.cbIncludePartial.UseVisualStyleBackColor = True
        Me.cbIncludePartial.Location = New System.Drawing.Point(9, 135)
        Me.cbIncludePartial.Name = "cbIncludePartial"
        Me.cbIncludePartial.Size = New System.Drawing.Size(160, 17)
        Me.cbIncludePartial.TabIndex = 15
        Me.cbIncludePartial.Text = "Include Partial Results"
        '
        'cbAutoResizeColumns
        '
        Me.cbAutoResizeColumns.UseVisualStyleBackColor = True
        Me.cbAutoResizeColumns.Location = New System.Drawing.Point(9, 153)
        Me.cbAutoResizeColumns.Name = "cbAutoResizeColumns"
        Me.cbAutoResizeColumns.Size = New System.Drawing.Size(160, 17)
        Me.cbAutoResizeColumns.TabIndex = 16
        Me.cbAutoResizeColumns.Text = "Auto Resize Columns"
        '
        'cbAccountingCallSearch
        '
        Me.cbAccountingCallSearch.Visible = False
        Me.cbAccountingCallSearch.UseVisualStyleBackColor = True
        Me.cbAccountingCallSearch.Location = New System.Drawing.Point(170, 135)
        Me.cbAccountingCallSearch.Name = "cbAccountingCallSearch"
        Me.cbAccountingCallSearch.Size = New System.Drawing.Size(95, 17)
        Me.cbAccountingCallSearch.TabIndex = 17
        Me.cbAccountingCallSearch.Text = "Accounting"
        '
        'Label36
        '
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label36.ForeColor = System.Drawing.Color.DimGray
        Me.Label36.Location = New System.Drawing.Point(4, 174)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(90, 16)
        Me.Label36.TabIndex = 18
        Me.Label36.Text = "Sections"
        '
        'buttSection_Everything
        '
        Me.buttSection_Everything.BackColor = System.Drawing.Color.White
        Me.buttSection_Everything.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttSection_Everything.ForeColor = System.Drawing.Color.DimGray
        Me.buttSection_Everything.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttSection_Everything.UseVisualStyleBackColor = False
        Me.buttSection_Everything.Location = New System.Drawing.Point(6, 192)
        Me.buttSection_Everything.Name = "buttSection_Everything"
        Me.buttSection_Everything.Size = New System.Drawing.Size(90, 24)
        Me.buttSection_Everything.TabIndex = 19
        Me.buttSection_Everything.Text = "Everything"
        '
        'buttSection_Service
        '
        Me.buttSection_Service.BackColor = System.Drawing.Color.White
        Me.buttSection_Service.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttSection_Service.ForeColor = System.Drawing.Color.DimGray
        Me.buttSection_Service.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttSection_Service.UseVisualStyleBackColor = False
        Me.buttSection_Service.Location = New System.Drawing.Point(6, 216)
        Me.buttSection_Service.Name = "buttSection_Service"
        Me.buttSection_Service.Size = New System.Drawing.Size(90, 24)
        Me.buttSection_Service.TabIndex = 20
        Me.buttSection_Service.Text = "Service"
        '
        'buttSection_Vehicle
        '
        Me.buttSection_Vehicle.BackColor = System.Drawing.Color.White
        Me.buttSection_Vehicle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttSection_Vehicle.ForeColor = System.Drawing.Color.DimGray
        Me.buttSection_Vehicle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttSection_Vehicle.UseVisualStyleBackColor = False
        Me.buttSection_Vehicle.Location = New System.Drawing.Point(6, 240)
        Me.buttSection_Vehicle.Name = "buttSection_Vehicle"
        Me.buttSection_Vehicle.Size = New System.Drawing.Size(90, 24)
        Me.buttSection_Vehicle.TabIndex = 21
        Me.buttSection_Vehicle.Text = "Vehicle"
        '
        'buttSection_TimeRange
        '
        Me.buttSection_TimeRange.BackColor = System.Drawing.Color.White
        Me.buttSection_TimeRange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttSection_TimeRange.ForeColor = System.Drawing.Color.DimGray
        Me.buttSection_TimeRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttSection_TimeRange.UseVisualStyleBackColor = False
        Me.buttSection_TimeRange.Location = New System.Drawing.Point(6, 264)
        Me.buttSection_TimeRange.Name = "buttSection_TimeRange"
        Me.buttSection_TimeRange.Size = New System.Drawing.Size(90, 24)
        Me.buttSection_TimeRange.TabIndex = 22
        Me.buttSection_TimeRange.Text = "Time Range"
        '
        'buttSection_Customer
        '
        Me.buttSection_Customer.BackColor = System.Drawing.Color.White
        Me.buttSection_Customer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttSection_Customer.ForeColor = System.Drawing.Color.DimGray
        Me.buttSection_Customer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttSection_Customer.UseVisualStyleBackColor = False
        Me.buttSection_Customer.Location = New System.Drawing.Point(6, 288)
        Me.buttSection_Customer.Name = "buttSection_Customer"
        Me.buttSection_Customer.Size = New System.Drawing.Size(90, 24)
        Me.buttSection_Customer.TabIndex = 23
        Me.buttSection_Customer.Text = "Customer"
        '
        'buttSection_Account
        '
        Me.buttSection_Account.BackColor = System.Drawing.Color.White
        Me.buttSection_Account.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttSection_Account.ForeColor = System.Drawing.Color.DimGray
        Me.buttSection_Account.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttSection_Account.UseVisualStyleBackColor = False
        Me.buttSection_Account.Location = New System.Drawing.Point(6, 312)
        Me.buttSection_Account.Name = "buttSection_Account"
        Me.buttSection_Account.Size = New System.Drawing.Size(90, 24)
        Me.buttSection_Account.TabIndex = 24
        Me.buttSection_Account.Text = "Account"
        '
        'buttSection_CallCenter
        '
        Me.buttSection_CallCenter.BackColor = System.Drawing.Color.White
        Me.buttSection_CallCenter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttSection_CallCenter.ForeColor = System.Drawing.Color.DimGray
        Me.buttSection_CallCenter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttSection_CallCenter.UseVisualStyleBackColor = False
        Me.buttSection_CallCenter.Location = New System.Drawing.Point(6, 336)
        Me.buttSection_CallCenter.Name = "buttSection_CallCenter"
        Me.buttSection_CallCenter.Size = New System.Drawing.Size(90, 24)
        Me.buttSection_CallCenter.TabIndex = 25
        Me.buttSection_CallCenter.Text = "Call Center"
        '
        'buttSection_Accounting
        '
        Me.buttSection_Accounting.BackColor = System.Drawing.Color.White
        Me.buttSection_Accounting.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttSection_Accounting.ForeColor = System.Drawing.Color.DimGray
        Me.buttSection_Accounting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttSection_Accounting.UseVisualStyleBackColor = False
        Me.buttSection_Accounting.Location = New System.Drawing.Point(6, 360)
        Me.buttSection_Accounting.Name = "buttSection_Accounting"
        Me.buttSection_Accounting.Size = New System.Drawing.Size(90, 24)
        Me.buttSection_Accounting.TabIndex = 26
        Me.buttSection_Accounting.Text = "Accounting"
        '
        'gbNoneSelected
        '
        Me.gbNoneSelected.Controls.Add(Me.Label31)
        Me.gbNoneSelected.TabStop = False
        Me.gbNoneSelected.Location = New System.Drawing.Point(100, 186)
        Me.gbNoneSelected.Name = "gbNoneSelected"
        Me.gbNoneSelected.Size = New System.Drawing.Size(222, 200)
        Me.gbNoneSelected.TabIndex = 27
        Me.gbNoneSelected.Text = ""
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.Location = New System.Drawing.Point(6, 20)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(210, 80)
        Me.Label31.TabIndex = 28
        Me.Label31.Text = "Point to a section on the left to show its criteria here; click the section to keep it open."
        '
        'gbSection_Everything
        '
        Me.gbSection_Everything.Controls.Add(Me.Label38)
        Me.gbSection_Everything.Controls.Add(Me.txtEverything)
        Me.gbSection_Everything.Controls.Add(Me.Label9)
        Me.gbSection_Everything.Controls.Add(Me.txtTechID)
        Me.gbSection_Everything.TabStop = False
        Me.gbSection_Everything.Location = New System.Drawing.Point(100, 186)
        Me.gbSection_Everything.Name = "gbSection_Everything"
        Me.gbSection_Everything.Size = New System.Drawing.Size(222, 200)
        Me.gbSection_Everything.TabIndex = 29
        Me.gbSection_Everything.Text = "Everything"
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(6, 20)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(210, 16)
        Me.Label38.TabIndex = 30
        Me.Label38.Text = "Words found in any field"
        '
        'txtEverything
        '
        Me.txtEverything.BackColor = System.Drawing.Color.OldLace
        Me.txtEverything.Location = New System.Drawing.Point(6, 38)
        Me.txtEverything.Name = "txtEverything"
        Me.txtEverything.Size = New System.Drawing.Size(210, 20)
        Me.txtEverything.TabIndex = 31
        '
        'gbSection_Service
        '
        Me.gbSection_Service.Controls.Add(Me.Label10)
        Me.gbSection_Service.Controls.Add(Me.buttTask)
        Me.gbSection_Service.Controls.Add(Me.Label11)
        Me.gbSection_Service.Controls.Add(Me.txtInvoice)
        Me.gbSection_Service.Controls.Add(Me.Label13)
        Me.gbSection_Service.Controls.Add(Me.cmbStatus)
        Me.gbSection_Service.Controls.Add(Me.Label20)
        Me.gbSection_Service.Controls.Add(Me.Label29)
        Me.gbSection_Service.Controls.Add(Me.txtCallID)
        Me.gbSection_Service.Visible = False
        Me.gbSection_Service.TabStop = False
        Me.gbSection_Service.Location = New System.Drawing.Point(100, 186)
        Me.gbSection_Service.Name = "gbSection_Service"
        Me.gbSection_Service.Size = New System.Drawing.Size(222, 200)
        Me.gbSection_Service.TabIndex = 32
        Me.gbSection_Service.Text = "Service"
        '
        'Label9
        '
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(3, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 16)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Tech Sys ID"
        '
        'txtTechID
        '
        Me.txtTechID.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.TextButton
        Me.txtTechID.ButtonText = "Select"
        Me.txtTechID.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.txtTechID.Location = New System.Drawing.Point(75, 64)
        Me.txtTechID.Name = "txtTechID"
        Me.txtTechID.Size = New System.Drawing.Size(140, 20)
        Me.txtTechID.TabIndex = 34
        '
        'Label10
        '
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(3, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 16)
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "Task"
        '
        'buttTask
        '
        Me.buttTask.BackColor = System.Drawing.SystemColors.Window
        Me.buttTask.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ToolTip1.SetToolTip(Me.buttTask, "Everything Selected")
        Me.buttTask.UseVisualStyleBackColor = False
        Me.buttTask.Location = New System.Drawing.Point(75, 40)
        Me.buttTask.Name = "buttTask"
        Me.buttTask.Size = New System.Drawing.Size(140, 20)
        Me.buttTask.TabIndex = 36
        Me.buttTask.Text = "*ALL*"
        '
        'Label11
        '
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(3, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 16)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "Invoice #"
        '
        'txtInvoice
        '
        Me.txtInvoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtInvoice.Location = New System.Drawing.Point(75, 62)
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Size = New System.Drawing.Size(140, 20)
        Me.txtInvoice.TabIndex = 38
        '
        'Label13
        '
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Location = New System.Drawing.Point(3, 86)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 16)
        Me.Label13.TabIndex = 39
        Me.Label13.Text = "Status"
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Items.AddRange(New Object() {"*ALL*", "Complete", "Cancel", "GOA/10-22", "Void", "Quote", "Complete & GOA", "Complete & Cancel & GOA", "Cancel & GOA"})
        Me.cmbStatus.MaxDropDownItems = 20
        Me.cmbStatus.Location = New System.Drawing.Point(75, 84)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(140, 21)
        Me.cmbStatus.TabIndex = 40
        '
        'Label20
        '
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Location = New System.Drawing.Point(3, 109)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 16)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "Call ID"
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label29.Location = New System.Drawing.Point(75, 107)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 20)
        Me.Label29.TabIndex = 42
        Me.Label29.Text = "LocYYMMDD."
        '
        'txtCallID
        '
        Me.txtCallID.BackColor = System.Drawing.Color.White
        Me.txtCallID.Location = New System.Drawing.Point(155, 107)
        Me.txtCallID.Name = "txtCallID"
        Me.txtCallID.Size = New System.Drawing.Size(60, 20)
        Me.txtCallID.TabIndex = 43
        '
        'gbSection_Vehicle
        '
        Me.gbSection_Vehicle.Controls.Add(Me.Label17)
        Me.gbSection_Vehicle.Controls.Add(Me.txtCarYear)
        Me.gbSection_Vehicle.Controls.Add(Me.Label16)
        Me.gbSection_Vehicle.Controls.Add(Me.txtCarMake)
        Me.gbSection_Vehicle.Controls.Add(Me.Label15)
        Me.gbSection_Vehicle.Controls.Add(Me.txtCarModel)
        Me.gbSection_Vehicle.Controls.Add(Me.Label32)
        Me.gbSection_Vehicle.Controls.Add(Me.txtVin)
        Me.gbSection_Vehicle.Visible = False
        Me.gbSection_Vehicle.TabStop = False
        Me.gbSection_Vehicle.Location = New System.Drawing.Point(100, 186)
        Me.gbSection_Vehicle.Name = "gbSection_Vehicle"
        Me.gbSection_Vehicle.Size = New System.Drawing.Size(222, 200)
        Me.gbSection_Vehicle.TabIndex = 44
        Me.gbSection_Vehicle.Text = "Vehicle"
        '
        'Label17
        '
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.Location = New System.Drawing.Point(3, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 16)
        Me.Label17.TabIndex = 45
        Me.Label17.Text = "Year"
        '
        'txtCarYear
        '
        Me.txtCarYear.Location = New System.Drawing.Point(75, 18)
        Me.txtCarYear.Name = "txtCarYear"
        Me.txtCarYear.Size = New System.Drawing.Size(140, 20)
        Me.txtCarYear.TabIndex = 46
        '
        'Label16
        '
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Location = New System.Drawing.Point(3, 42)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 16)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "Make"
        '
        'txtCarMake
        '
        Me.txtCarMake.Location = New System.Drawing.Point(75, 40)
        Me.txtCarMake.Name = "txtCarMake"
        Me.txtCarMake.Size = New System.Drawing.Size(140, 20)
        Me.txtCarMake.TabIndex = 48
        '
        'Label15
        '
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Location = New System.Drawing.Point(3, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 16)
        Me.Label15.TabIndex = 49
        Me.Label15.Text = "Model"
        '
        'txtCarModel
        '
        Me.txtCarModel.Location = New System.Drawing.Point(75, 62)
        Me.txtCarModel.Name = "txtCarModel"
        Me.txtCarModel.Size = New System.Drawing.Size(140, 20)
        Me.txtCarModel.TabIndex = 50
        '
        'Label32
        '
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label32.Location = New System.Drawing.Point(3, 86)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(70, 16)
        Me.Label32.TabIndex = 51
        Me.Label32.Text = "VIN"
        '
        'txtVin
        '
        Me.txtVin.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVin.Location = New System.Drawing.Point(75, 84)
        Me.txtVin.Name = "txtVin"
        Me.txtVin.Size = New System.Drawing.Size(140, 20)
        Me.txtVin.TabIndex = 52
        '
        'gbSection_TimeRange
        '
        Me.gbSection_TimeRange.Controls.Add(Me.cbTimeRange)
        Me.gbSection_TimeRange.Controls.Add(Me.Label27)
        Me.gbSection_TimeRange.Controls.Add(Me.cmbTimeStart)
        Me.gbSection_TimeRange.Controls.Add(Me.Label28)
        Me.gbSection_TimeRange.Controls.Add(Me.cmbTimeEnd)
        Me.gbSection_TimeRange.Controls.Add(Me.cbOverETA)
        Me.gbSection_TimeRange.Controls.Add(Me.txtCallAge)
        Me.gbSection_TimeRange.Controls.Add(Me.Label26)
        Me.gbSection_TimeRange.Visible = False
        Me.gbSection_TimeRange.TabStop = False
        Me.gbSection_TimeRange.Location = New System.Drawing.Point(100, 186)
        Me.gbSection_TimeRange.Name = "gbSection_TimeRange"
        Me.gbSection_TimeRange.Size = New System.Drawing.Size(222, 200)
        Me.gbSection_TimeRange.TabIndex = 53
        Me.gbSection_TimeRange.Text = "Time Range"
        '
        'cbTimeRange
        '
        Me.cbTimeRange.UseVisualStyleBackColor = True
        Me.cbTimeRange.Location = New System.Drawing.Point(9, 20)
        Me.cbTimeRange.Name = "cbTimeRange"
        Me.cbTimeRange.Size = New System.Drawing.Size(120, 17)
        Me.cbTimeRange.TabIndex = 54
        Me.cbTimeRange.Text = "Hour Range"
        '
        'Label27
        '
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(3, 43)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(70, 16)
        Me.Label27.TabIndex = 55
        Me.Label27.Text = "From"
        '
        'cmbTimeStart
        '
        Me.cmbTimeStart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTimeStart.FormattingEnabled = True
        Me.cmbTimeStart.Location = New System.Drawing.Point(75, 41)
        Me.cmbTimeStart.Name = "cmbTimeStart"
        Me.cmbTimeStart.Size = New System.Drawing.Size(80, 21)
        Me.cmbTimeStart.TabIndex = 56
        '
        'Label28
        '
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(3, 66)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 16)
        Me.Label28.TabIndex = 57
        Me.Label28.Text = "To"
        '
        'cmbTimeEnd
        '
        Me.cmbTimeEnd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTimeEnd.FormattingEnabled = True
        Me.cmbTimeEnd.Location = New System.Drawing.Point(75, 64)
        Me.cmbTimeEnd.Name = "cmbTimeEnd"
        Me.cmbTimeEnd.Size = New System.Drawing.Size(80, 21)
        Me.cmbTimeEnd.TabIndex = 58
        '
        'cbOverETA
        '
        Me.cbOverETA.UseVisualStyleBackColor = True
        Me.cbOverETA.Location = New System.Drawing.Point(9, 100)
        Me.cbOverETA.Name = "cbOverETA"
        Me.cbOverETA.Size = New System.Drawing.Size(90, 17)
        Me.cbOverETA.TabIndex = 59
        Me.cbOverETA.Text = "Call age over"
        '
        'txtCallAge
        '
        Me.txtCallAge.Text = "45"
        Me.txtCallAge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCallAge.Location = New System.Drawing.Point(100, 98)
        Me.txtCallAge.Name = "txtCallAge"
        Me.txtCallAge.Size = New System.Drawing.Size(30, 20)
        Me.txtCallAge.TabIndex = 60
        '
        'Label26
        '
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label26.Location = New System.Drawing.Point(132, 100)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 16)
        Me.Label26.TabIndex = 61
        Me.Label26.Text = "mins."
        '
        'gbSection_Customer
        '
        Me.gbSection_Customer.Controls.Add(Me.Label3)
        Me.gbSection_Customer.Controls.Add(Me.txtCustomerName)
        Me.gbSection_Customer.Controls.Add(Me.Label8)
        Me.gbSection_Customer.Controls.Add(Me.txtAddress)
        Me.gbSection_Customer.Controls.Add(Me.Label22)
        Me.gbSection_Customer.Controls.Add(Me.txtBusiness)
        Me.gbSection_Customer.Controls.Add(Me.Label23)
        Me.gbSection_Customer.Controls.Add(Me.txtAreaCode)
        Me.gbSection_Customer.Controls.Add(Me.txtPrefix)
        Me.gbSection_Customer.Controls.Add(Me.txtPrime)
        Me.gbSection_Customer.Visible = False
        Me.gbSection_Customer.TabStop = False
        Me.gbSection_Customer.Location = New System.Drawing.Point(100, 186)
        Me.gbSection_Customer.Name = "gbSection_Customer"
        Me.gbSection_Customer.Size = New System.Drawing.Size(222, 200)
        Me.gbSection_Customer.TabIndex = 62
        Me.gbSection_Customer.Text = "Customer"
        '
        'Label3
        '
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(3, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 16)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "Name"
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Location = New System.Drawing.Point(75, 18)
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Size = New System.Drawing.Size(140, 20)
        Me.txtCustomerName.TabIndex = 64
        '
        'Label8
        '
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(3, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 16)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(75, 40)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(140, 20)
        Me.txtAddress.TabIndex = 66
        '
        'Label22
        '
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Location = New System.Drawing.Point(3, 64)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 16)
        Me.Label22.TabIndex = 67
        Me.Label22.Text = "Business"
        '
        'txtBusiness
        '
        Me.txtBusiness.Location = New System.Drawing.Point(75, 62)
        Me.txtBusiness.Name = "txtBusiness"
        Me.txtBusiness.Size = New System.Drawing.Size(140, 20)
        Me.txtBusiness.TabIndex = 68
        '
        'Label23
        '
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Location = New System.Drawing.Point(3, 86)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 16)
        Me.Label23.TabIndex = 69
        Me.Label23.Text = "Phone #"
        '
        'txtAreaCode
        '
        Me.txtAreaCode.MaxLength = 3
        Me.txtAreaCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAreaCode.Location = New System.Drawing.Point(75, 84)
        Me.txtAreaCode.Name = "txtAreaCode"
        Me.txtAreaCode.Size = New System.Drawing.Size(30, 20)
        Me.txtAreaCode.TabIndex = 70
        '
        'txtPrefix
        '
        Me.txtPrefix.MaxLength = 3
        Me.txtPrefix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrefix.Location = New System.Drawing.Point(105, 84)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(30, 20)
        Me.txtPrefix.TabIndex = 71
        '
        'txtPrime
        '
        Me.txtPrime.MaxLength = 4
        Me.txtPrime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPrime.Location = New System.Drawing.Point(135, 84)
        Me.txtPrime.Name = "txtPrime"
        Me.txtPrime.Size = New System.Drawing.Size(60, 20)
        Me.txtPrime.TabIndex = 72
        '
        'gbSection_Account
        '
        Me.gbSection_Account.Controls.Add(Me.Label5)
        Me.gbSection_Account.Controls.Add(Me.cmbAccounts)
        Me.gbSection_Account.Controls.Add(Me.txtAccountName)
        Me.gbSection_Account.Controls.Add(Me.Label6)
        Me.gbSection_Account.Controls.Add(Me.txtAccMem)
        Me.gbSection_Account.Controls.Add(Me.Label7)
        Me.gbSection_Account.Controls.Add(Me.txtAccPO)
        Me.gbSection_Account.Controls.Add(Me.lblNational)
        Me.gbSection_Account.Controls.Add(Me.cmbNational)
        Me.gbSection_Account.Visible = False
        Me.gbSection_Account.TabStop = False
        Me.gbSection_Account.Location = New System.Drawing.Point(100, 186)
        Me.gbSection_Account.Name = "gbSection_Account"
        Me.gbSection_Account.Size = New System.Drawing.Size(222, 200)
        Me.gbSection_Account.TabIndex = 73
        Me.gbSection_Account.Text = "Account"
        '
        'Label5
        '
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(3, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 16)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Name"
        '
        'cmbAccounts
        '
        Me.cmbAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccounts.Enabled = False
        Me.cmbAccounts.Items.AddRange(New Object() {"Select a location"})
        Me.cmbAccounts.MaxDropDownItems = 40
        Me.cmbAccounts.Location = New System.Drawing.Point(75, 18)
        Me.cmbAccounts.Name = "cmbAccounts"
        Me.cmbAccounts.Size = New System.Drawing.Size(140, 21)
        Me.cmbAccounts.TabIndex = 75
        '
        'txtAccountName
        '
        Me.txtAccountName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtAccountName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtAccountName.Visible = False
        Me.txtAccountName.Location = New System.Drawing.Point(75, 18)
        Me.txtAccountName.Name = "txtAccountName"
        Me.txtAccountName.Size = New System.Drawing.Size(140, 20)
        Me.txtAccountName.TabIndex = 76
        '
        'Label6
        '
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(3, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 16)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "Mem #"
        '
        'txtAccMem
        '
        Me.txtAccMem.Location = New System.Drawing.Point(75, 41)
        Me.txtAccMem.Name = "txtAccMem"
        Me.txtAccMem.Size = New System.Drawing.Size(140, 20)
        Me.txtAccMem.TabIndex = 78
        '
        'Label7
        '
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(3, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 16)
        Me.Label7.TabIndex = 79
        Me.Label7.Text = "PO"
        '
        'txtAccPO
        '
        Me.txtAccPO.Location = New System.Drawing.Point(75, 63)
        Me.txtAccPO.Name = "txtAccPO"
        Me.txtAccPO.Size = New System.Drawing.Size(140, 20)
        Me.txtAccPO.TabIndex = 80
        '
        'lblNational
        '
        Me.lblNational.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblNational.Location = New System.Drawing.Point(3, 88)
        Me.lblNational.Name = "lblNational"
        Me.lblNational.Size = New System.Drawing.Size(70, 16)
        Me.lblNational.TabIndex = 81
        Me.lblNational.Text = "National"
        '
        'cmbNational
        '
        Me.cmbNational.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNational.Items.AddRange(New Object() {"Select a location"})
        Me.cmbNational.MaxDropDownItems = 40
        Me.cmbNational.Location = New System.Drawing.Point(75, 86)
        Me.cmbNational.Name = "cmbNational"
        Me.cmbNational.Size = New System.Drawing.Size(140, 21)
        Me.cmbNational.TabIndex = 82
        '
        'gbSection_CallCenter
        '
        Me.gbSection_CallCenter.Controls.Add(Me.Label12)
        Me.gbSection_CallCenter.Controls.Add(Me.txtDispatched_By)
        Me.gbSection_CallCenter.Controls.Add(Me.Label21)
        Me.gbSection_CallCenter.Controls.Add(Me.cmbCenter)
        Me.gbSection_CallCenter.Controls.Add(Me.Label18)
        Me.gbSection_CallCenter.Controls.Add(Me.txtCallType)
        Me.gbSection_CallCenter.Controls.Add(Me.Label14)
        Me.gbSection_CallCenter.Controls.Add(Me.cmbReferrals)
        Me.gbSection_CallCenter.Controls.Add(Me.Label19)
        Me.gbSection_CallCenter.Controls.Add(Me.cmbBilling)
        Me.gbSection_CallCenter.Visible = False
        Me.gbSection_CallCenter.TabStop = False
        Me.gbSection_CallCenter.Location = New System.Drawing.Point(100, 186)
        Me.gbSection_CallCenter.Name = "gbSection_CallCenter"
        Me.gbSection_CallCenter.Size = New System.Drawing.Size(222, 200)
        Me.gbSection_CallCenter.TabIndex = 83
        Me.gbSection_CallCenter.Text = "Call Center && Other"
        '
        'Label12
        '
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(3, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 84
        Me.Label12.Text = "Dispatched By"
        '
        'txtDispatched_By
        '
        Me.txtDispatched_By.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.TextButton
        Me.txtDispatched_By.ButtonText = "Select"
        Me.txtDispatched_By.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.txtDispatched_By.Location = New System.Drawing.Point(85, 18)
        Me.txtDispatched_By.Name = "txtDispatched_By"
        Me.txtDispatched_By.Size = New System.Drawing.Size(130, 20)
        Me.txtDispatched_By.TabIndex = 85
        '
        'Label21
        '
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Location = New System.Drawing.Point(3, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 16)
        Me.Label21.TabIndex = 86
        Me.Label21.Text = "Center"
        '
        'cmbCenter
        '
        Me.cmbCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCenter.MaxDropDownItems = 20
        Me.cmbCenter.Location = New System.Drawing.Point(85, 40)
        Me.cmbCenter.Name = "cmbCenter"
        Me.cmbCenter.Size = New System.Drawing.Size(130, 21)
        Me.cmbCenter.TabIndex = 87
        '
        'Label18
        '
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Location = New System.Drawing.Point(3, 65)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(80, 16)
        Me.Label18.TabIndex = 88
        Me.Label18.Text = "Call Type"
        '
        'txtCallType
        '
        Me.txtCallType.Location = New System.Drawing.Point(85, 63)
        Me.txtCallType.Name = "txtCallType"
        Me.txtCallType.Size = New System.Drawing.Size(130, 20)
        Me.txtCallType.TabIndex = 89
        '
        'Label14
        '
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.Location = New System.Drawing.Point(3, 87)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 16)
        Me.Label14.TabIndex = 90
        Me.Label14.Text = "Referrals"
        '
        'cmbReferrals
        '
        Me.cmbReferrals.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReferrals.MaxDropDownItems = 20
        Me.cmbReferrals.Location = New System.Drawing.Point(85, 85)
        Me.cmbReferrals.Name = "cmbReferrals"
        Me.cmbReferrals.Size = New System.Drawing.Size(130, 21)
        Me.cmbReferrals.TabIndex = 91
        '
        'Label19
        '
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label19.Location = New System.Drawing.Point(3, 110)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 16)
        Me.Label19.TabIndex = 92
        Me.Label19.Text = "Billing"
        '
        'cmbBilling
        '
        Me.cmbBilling.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbBilling.MaxDropDownItems = 40
        Me.cmbBilling.Location = New System.Drawing.Point(85, 108)
        Me.cmbBilling.Name = "cmbBilling"
        Me.cmbBilling.Size = New System.Drawing.Size(130, 20)
        Me.cmbBilling.TabIndex = 93
        '
        'gbSection_Accounting
        '
        Me.gbSection_Accounting.Controls.Add(Me.cbConfirmed)
        Me.gbSection_Accounting.Controls.Add(Me.Label33)
        Me.gbSection_Accounting.Visible = False
        Me.gbSection_Accounting.TabStop = False
        Me.gbSection_Accounting.Location = New System.Drawing.Point(100, 186)
        Me.gbSection_Accounting.Name = "gbSection_Accounting"
        Me.gbSection_Accounting.Size = New System.Drawing.Size(222, 200)
        Me.gbSection_Accounting.TabIndex = 94
        Me.gbSection_Accounting.Text = "Accounting"
        '
        'cbConfirmed
        '
        Me.cbConfirmed.UseVisualStyleBackColor = True
        Me.cbConfirmed.Location = New System.Drawing.Point(9, 20)
        Me.cbConfirmed.Name = "cbConfirmed"
        Me.cbConfirmed.Size = New System.Drawing.Size(200, 17)
        Me.cbConfirmed.TabIndex = 95
        Me.cbConfirmed.Text = "Accounting Confirmed"
        '
        'Label33
        '
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.Location = New System.Drawing.Point(6, 44)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(210, 40)
        Me.Label33.TabIndex = 96
        Me.Label33.Text = "Only calls whose accounting has been confirmed."
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.Location = New System.Drawing.Point(4, 392)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 16)
        Me.Label34.TabIndex = 97
        Me.Label34.Text = "Selected Criteria"
        '
        'txtSelected_Terms
        '
        Me.txtSelected_Terms.BackColor = System.Drawing.Color.White
        Me.txtSelected_Terms.Multiline = True
        Me.txtSelected_Terms.ReadOnly = True
        Me.txtSelected_Terms.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSelected_Terms.TabStop = False
        Me.txtSelected_Terms.Location = New System.Drawing.Point(6, 410)
        Me.txtSelected_Terms.Name = "txtSelected_Terms"
        Me.txtSelected_Terms.Size = New System.Drawing.Size(316, 120)
        Me.txtSelected_Terms.TabIndex = 98
        '
        'buttSearch
        '
        Me.buttSearch.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSearch.ForeColor = System.Drawing.Color.Crimson
        Me.buttSearch.Location = New System.Drawing.Point(6, 536)
        Me.buttSearch.Name = "buttSearch"
        Me.buttSearch.Size = New System.Drawing.Size(166, 60)
        Me.buttSearch.TabIndex = 99
        Me.buttSearch.Text = "Search"
        '
        'buttClear
        '
        Me.buttClear.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttClear.ForeColor = System.Drawing.Color.RoyalBlue
        Me.buttClear.TabStop = False
        Me.buttClear.UseCompatibleTextRendering = True
        Me.buttClear.UseVisualStyleBackColor = True
        Me.buttClear.Location = New System.Drawing.Point(178, 536)
        Me.buttClear.Name = "buttClear"
        Me.buttClear.Size = New System.Drawing.Size(70, 30)
        Me.buttClear.TabIndex = 100
        Me.buttClear.Text = "Clear Screen"
        '
        'buttExport_Excel
        '
        Me.buttExport_Excel.Image = My.Resources.Resources.excel
        Me.buttExport_Excel.UseVisualStyleBackColor = True
        Me.buttExport_Excel.Location = New System.Drawing.Point(252, 536)
        Me.buttExport_Excel.Name = "buttExport_Excel"
        Me.buttExport_Excel.Size = New System.Drawing.Size(70, 30)
        Me.buttExport_Excel.TabIndex = 101
        '
        'buttMapPointIt
        '
        Me.buttMapPointIt.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttMapPointIt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.buttMapPointIt.TabStop = False
        Me.buttMapPointIt.UseCompatibleTextRendering = True
        Me.buttMapPointIt.UseVisualStyleBackColor = True
        Me.buttMapPointIt.Location = New System.Drawing.Point(178, 566)
        Me.buttMapPointIt.Name = "buttMapPointIt"
        Me.buttMapPointIt.Size = New System.Drawing.Size(70, 30)
        Me.buttMapPointIt.TabIndex = 102
        Me.buttMapPointIt.Text = "MapPoint Calls"
        '
        'buttPrint
        '
        Me.buttPrint.BackColor = System.Drawing.Color.White
        Me.buttPrint.Image = My.Resources.Resources.Print
        Me.buttPrint.TabStop = False
        Me.buttPrint.UseVisualStyleBackColor = False
        Me.buttPrint.Location = New System.Drawing.Point(252, 566)
        Me.buttPrint.Name = "buttPrint"
        Me.buttPrint.Size = New System.Drawing.Size(70, 30)
        Me.buttPrint.TabIndex = 103
        '
        'lblSearch
        '
        Me.lblSearch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSearch.Location = New System.Drawing.Point(6, 600)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(316, 31)
        Me.lblSearch.TabIndex = 104
        Me.lblSearch.Text = "Search Ready"
        '
        'pbCalls
        '
        Me.pbCalls.Visible = False
        Me.pbCalls.Location = New System.Drawing.Point(6, 600)
        Me.pbCalls.Name = "pbCalls"
        Me.pbCalls.Size = New System.Drawing.Size(316, 31)
        Me.pbCalls.TabIndex = 105
        '
        'buttStop
        '
        Me.buttStop.BackColor = System.Drawing.Color.MistyRose
        Me.buttStop.UseVisualStyleBackColor = False
        Me.buttStop.Visible = False
        Me.buttStop.Location = New System.Drawing.Point(247, 600)
        Me.buttStop.Name = "buttStop"
        Me.buttStop.Size = New System.Drawing.Size(75, 31)
        Me.buttStop.TabIndex = 106
        Me.buttStop.Text = "Cancel"
        '
        'pbCallPull
        '
        Me.pbCallPull.Visible = False
        Me.pbCallPull.Location = New System.Drawing.Point(6, 634)
        Me.pbCallPull.Name = "pbCallPull"
        Me.pbCallPull.Size = New System.Drawing.Size(316, 12)
        Me.pbCallPull.TabIndex = 107
        '
        'buttColumns
        '
        Me.buttColumns.UseVisualStyleBackColor = True
        Me.buttColumns.Location = New System.Drawing.Point(6, 650)
        Me.buttColumns.Name = "buttColumns"
        Me.buttColumns.Size = New System.Drawing.Size(100, 23)
        Me.buttColumns.TabIndex = 108
        Me.buttColumns.Text = "Columns"
        '
        'buttSaveOrder
        '
        Me.buttSaveOrder.Enabled = False
        Me.buttSaveOrder.TabStop = False
        Me.buttSaveOrder.UseVisualStyleBackColor = True
        Me.buttSaveOrder.Location = New System.Drawing.Point(110, 652)
        Me.buttSaveOrder.Name = "buttSaveOrder"
        Me.buttSaveOrder.Size = New System.Drawing.Size(84, 19)
        Me.buttSaveOrder.TabIndex = 109
        Me.buttSaveOrder.Text = "Save Order"
        '
        'buttResetOrder
        '
        Me.buttResetOrder.TabStop = False
        Me.buttResetOrder.UseVisualStyleBackColor = True
        Me.buttResetOrder.Location = New System.Drawing.Point(196, 652)
        Me.buttResetOrder.Name = "buttResetOrder"
        Me.buttResetOrder.Size = New System.Drawing.Size(84, 19)
        Me.buttResetOrder.TabIndex = 110
        Me.buttResetOrder.Text = "Reset Order"
        '
        'cbHoldValues
        '
        Me.cbHoldValues.TabStop = False
        Me.cbHoldValues.UseVisualStyleBackColor = True
        Me.cbHoldValues.Location = New System.Drawing.Point(9, 678)
        Me.cbHoldValues.Name = "cbHoldValues"
        Me.cbHoldValues.Size = New System.Drawing.Size(90, 17)
        Me.cbHoldValues.TabIndex = 111
        Me.cbHoldValues.Text = "Hold Values"
        '
        'buttView_Table
        '
        Me.buttView_Table.TabStop = False
        Me.buttView_Table.UseVisualStyleBackColor = True
        Me.buttView_Table.Location = New System.Drawing.Point(110, 679)
        Me.buttView_Table.Name = "buttView_Table"
        Me.buttView_Table.Size = New System.Drawing.Size(14, 15)
        Me.buttView_Table.TabIndex = 112
        '
        'buttView_Card
        '
        Me.buttView_Card.TabStop = False
        Me.buttView_Card.UseVisualStyleBackColor = True
        Me.buttView_Card.Location = New System.Drawing.Point(123, 679)
        Me.buttView_Card.Name = "buttView_Card"
        Me.buttView_Card.Size = New System.Drawing.Size(14, 15)
        Me.buttView_Card.TabIndex = 113
        '
        'buttView_SCard
        '
        Me.buttView_SCard.TabStop = False
        Me.buttView_SCard.UseVisualStyleBackColor = True
        Me.buttView_SCard.Location = New System.Drawing.Point(136, 679)
        Me.buttView_SCard.Name = "buttView_SCard"
        Me.buttView_SCard.Size = New System.Drawing.Size(14, 15)
        Me.buttView_SCard.TabIndex = 114
        '
        'lblTotal
        '
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTotal.Location = New System.Drawing.Point(160, 676)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(162, 20)
        Me.lblTotal.TabIndex = 115
        '
        'gxReport
        '
        Me.gxReport.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.gxReport.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gxReport.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.gxReport.GroupTotals = Janus.Windows.GridEX.GroupTotals.Always
        Me.gxReport.Visible = False
        Me.gxReport.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxReport.Name = "gxReport"
        Me.gxReport.TabIndex = 116
        '
        'gxData
        '
        Me.gxData.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.gxData.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gxData.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.gxData.GroupTotals = Janus.Windows.GridEX.GroupTotals.Always
        Me.gxData.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxData.Name = "gxData"
        Me.gxData.TabIndex = 117
        '
        'gxColumns
        '
        Me.gxColumns.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxColumns.Dock = System.Windows.Forms.DockStyle.Left
        Me.gxColumns.GroupByBoxVisible = False
        Me.gxColumns.Size = New System.Drawing.Size(184, 448)
        Me.gxColumns.Visible = False
        Me.gxColumns.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxColumns.Name = "gxColumns"
        Me.gxColumns.TabIndex = 118
        '
        'pFields
        '
        Me.pFields.Controls.Add(Me.Button6)
        Me.pFields.Controls.Add(Me.Button7)
        Me.pFields.Controls.Add(Me.buttCancel)
        Me.pFields.Controls.Add(Me.buttChangeCols)
        Me.pFields.Controls.Add(Me.Button3)
        Me.pFields.Controls.Add(Me.Button2)
        Me.pFields.Controls.Add(Me.lvFields)
        Me.pFields.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pFields.Visible = False
        Me.pFields.Location = New System.Drawing.Point(359, 92)
        Me.pFields.Name = "pFields"
        Me.pFields.Size = New System.Drawing.Size(235, 527)
        Me.pFields.TabIndex = 119
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Location = New System.Drawing.Point(138, 18)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(48, 19)
        Me.Button6.TabIndex = 120
        Me.Button6.Text = "load"
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Location = New System.Drawing.Point(138, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(48, 19)
        Me.Button7.TabIndex = 121
        Me.Button7.Text = "save"
        '
        'buttCancel
        '
        Me.buttCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCancel.UseVisualStyleBackColor = True
        Me.buttCancel.Location = New System.Drawing.Point(51, 0)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(88, 37)
        Me.buttCancel.TabIndex = 122
        Me.buttCancel.Text = "Cancel"
        '
        'buttChangeCols
        '
        Me.buttChangeCols.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttChangeCols.UseVisualStyleBackColor = True
        Me.buttChangeCols.Location = New System.Drawing.Point(3, 0)
        Me.buttChangeCols.Name = "buttChangeCols"
        Me.buttChangeCols.Size = New System.Drawing.Size(49, 37)
        Me.buttChangeCols.TabIndex = 123
        Me.buttChangeCols.Text = "Apply"
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Location = New System.Drawing.Point(185, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(48, 19)
        Me.Button3.TabIndex = 124
        Me.Button3.Text = "uncheck"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Location = New System.Drawing.Point(185, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(48, 19)
        Me.Button2.TabIndex = 125
        Me.Button2.Text = "check"
        '
        'lvFields
        '
        Me.lvFields.CheckBoxes = True
        Me.lvFields.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chField})
        Me.lvFields.UseCompatibleStateImageBehavior = False
        Me.lvFields.View = System.Windows.Forms.View.Details
        Me.lvFields.Location = New System.Drawing.Point(3, 38)
        Me.lvFields.Name = "lvFields"
        Me.lvFields.Size = New System.Drawing.Size(227, 484)
        Me.lvFields.TabIndex = 126
        '
        'chField
        '
        Me.chField.Width = 194
        Me.chField.Name = "chField"
        Me.chField.Text = "Field"
        '
        'pTask
        '
        Me.pTask.Controls.Add(Me.lvTask)
        Me.pTask.Controls.Add(Me.task_buttAccept)
        Me.pTask.Controls.Add(Me.task_buttCancel)
        Me.pTask.Controls.Add(Me.task_buttAllService)
        Me.pTask.Controls.Add(Me.task_buttClear)
        Me.pTask.Controls.Add(Me.task_buttNonService)
        Me.pTask.Controls.Add(Me.task_buttPickLS)
        Me.pTask.Controls.Add(Me.task_buttTech)
        Me.pTask.Controls.Add(Me.task_buttLocksmith)
        Me.pTask.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pTask.Visible = False
        Me.pTask.Location = New System.Drawing.Point(365, 132)
        Me.pTask.Name = "pTask"
        Me.pTask.Size = New System.Drawing.Size(220, 424)
        Me.pTask.TabIndex = 127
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
        ListViewItem17.StateImageIndex = 0
        Me.lvTask.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17})
        Me.lvTask.UseCompatibleStateImageBehavior = False
        Me.lvTask.View = System.Windows.Forms.View.Details
        Me.lvTask.Location = New System.Drawing.Point(4, 3)
        Me.lvTask.Name = "lvTask"
        Me.lvTask.Size = New System.Drawing.Size(211, 321)
        Me.lvTask.TabIndex = 128
        '
        'Task
        '
        Me.Task.Width = 185
        Me.Task.Name = "Task"
        Me.Task.Text = "Task"
        '
        'task_buttAccept
        '
        Me.task_buttAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttAccept.UseVisualStyleBackColor = True
        Me.task_buttAccept.Location = New System.Drawing.Point(5, 325)
        Me.task_buttAccept.Name = "task_buttAccept"
        Me.task_buttAccept.Size = New System.Drawing.Size(104, 22)
        Me.task_buttAccept.TabIndex = 129
        Me.task_buttAccept.Text = "Apply"
        '
        'task_buttCancel
        '
        Me.task_buttCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttCancel.UseVisualStyleBackColor = True
        Me.task_buttCancel.Location = New System.Drawing.Point(110, 325)
        Me.task_buttCancel.Name = "task_buttCancel"
        Me.task_buttCancel.Size = New System.Drawing.Size(103, 22)
        Me.task_buttCancel.TabIndex = 130
        Me.task_buttCancel.Text = "Cancel"
        '
        'task_buttAllService
        '
        Me.task_buttAllService.BackColor = System.Drawing.Color.AliceBlue
        Me.task_buttAllService.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttAllService.UseVisualStyleBackColor = False
        Me.task_buttAllService.Location = New System.Drawing.Point(6, 353)
        Me.task_buttAllService.Name = "task_buttAllService"
        Me.task_buttAllService.Size = New System.Drawing.Size(103, 22)
        Me.task_buttAllService.TabIndex = 131
        Me.task_buttAllService.Text = "All Services"
        '
        'task_buttClear
        '
        Me.task_buttClear.BackColor = System.Drawing.Color.AliceBlue
        Me.task_buttClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttClear.UseVisualStyleBackColor = False
        Me.task_buttClear.Location = New System.Drawing.Point(110, 353)
        Me.task_buttClear.Name = "task_buttClear"
        Me.task_buttClear.Size = New System.Drawing.Size(103, 22)
        Me.task_buttClear.TabIndex = 132
        Me.task_buttClear.Text = "Clear"
        '
        'task_buttNonService
        '
        Me.task_buttNonService.BackColor = System.Drawing.Color.AliceBlue
        Me.task_buttNonService.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttNonService.UseVisualStyleBackColor = False
        Me.task_buttNonService.Location = New System.Drawing.Point(6, 374)
        Me.task_buttNonService.Name = "task_buttNonService"
        Me.task_buttNonService.Size = New System.Drawing.Size(103, 22)
        Me.task_buttNonService.TabIndex = 133
        Me.task_buttNonService.Text = "Msg, Cancel, ETA"
        '
        'task_buttPickLS
        '
        Me.task_buttPickLS.BackColor = System.Drawing.Color.AliceBlue
        Me.task_buttPickLS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttPickLS.UseVisualStyleBackColor = False
        Me.task_buttPickLS.Location = New System.Drawing.Point(110, 374)
        Me.task_buttPickLS.Name = "task_buttPickLS"
        Me.task_buttPickLS.Size = New System.Drawing.Size(103, 22)
        Me.task_buttPickLS.TabIndex = 134
        Me.task_buttPickLS.Text = "Pick && LS"
        '
        'task_buttTech
        '
        Me.task_buttTech.BackColor = System.Drawing.Color.AliceBlue
        Me.task_buttTech.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttTech.UseVisualStyleBackColor = False
        Me.task_buttTech.Location = New System.Drawing.Point(6, 395)
        Me.task_buttTech.Name = "task_buttTech"
        Me.task_buttTech.Size = New System.Drawing.Size(103, 22)
        Me.task_buttTech.TabIndex = 135
        Me.task_buttTech.Text = "Tech Services"
        '
        'task_buttLocksmith
        '
        Me.task_buttLocksmith.BackColor = System.Drawing.Color.AliceBlue
        Me.task_buttLocksmith.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.task_buttLocksmith.UseVisualStyleBackColor = False
        Me.task_buttLocksmith.Location = New System.Drawing.Point(110, 395)
        Me.task_buttLocksmith.Name = "task_buttLocksmith"
        Me.task_buttLocksmith.Size = New System.Drawing.Size(103, 22)
        Me.task_buttLocksmith.TabIndex = 136
        Me.task_buttLocksmith.Text = "Locksmith"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.HideToolStripMenuItem, Me.tsPullRequest, Me.StoredCriteriaToolStripMenuItem, Me.ReportModeToolStripMenuItem, Me.FilterToolStripMenuItem, Me.FunctionsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1028, 24)
        Me.MenuStrip1.TabIndex = 137
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomExportsToolStripMenuItem, Me.FetchCallByIDToolStripMenuItem, Me.NumberInclusionToolStripMenuItem, Me.MASearchToolStripMenuItem, Me.HistoricalSearchToolStripMenuItem, Me.DataFontSizeToolStripMenuItem, Me.CriteriaFontSizeToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'HideToolStripMenuItem
        '
        Me.HideToolStripMenuItem.Name = "HideToolStripMenuItem"
        Me.HideToolStripMenuItem.Text = "Hide Criteria"
        '
        'tsPullRequest
        '
        Me.tsPullRequest.Visible = False
        Me.tsPullRequest.Name = "tsPullRequest"
        Me.tsPullRequest.Text = "Pull Request"
        '
        'StoredCriteriaToolStripMenuItem
        '
        Me.StoredCriteriaToolStripMenuItem.Name = "StoredCriteriaToolStripMenuItem"
        Me.StoredCriteriaToolStripMenuItem.Text = "Stored Criteria"
        '
        'ReportModeToolStripMenuItem
        '
        Me.ReportModeToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ReportModeToolStripMenuItem.Name = "ReportModeToolStripMenuItem"
        Me.ReportModeToolStripMenuItem.Text = "Switch to Report Mode"
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetToolStripMenuItem, Me.ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem, Me.RoadClubsToolStripMenuItem, Me.ShowOnlyNationalAccountsToolStripMenuItem})
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Text = "Pulled Filters"
        '
        'FunctionsToolStripMenuItem
        '
        Me.FunctionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveDuplicatesFromCallerIDToolStripMenuItem, Me.RemoveDuplicatesByCallerIDAndCallbackToolStripMenuItem, Me.ToolStripMenuItem1, Me.RemoveDupsFromCallbackAndShowResultsToolStripMenuItem, Me.RemoveDupsFromCallerIDAndAuditToolStripMenuItem, Me.CheckCustomerNameToolStripMenuItem, Me.ReshowPullToolStripMenuItem})
        Me.FunctionsToolStripMenuItem.Name = "FunctionsToolStripMenuItem"
        Me.FunctionsToolStripMenuItem.Text = "Functions"
        '
        'CustomExportsToolStripMenuItem
        '
        Me.CustomExportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateTimeBreakdownToolStripMenuItem})
        Me.CustomExportsToolStripMenuItem.Name = "CustomExportsToolStripMenuItem"
        Me.CustomExportsToolStripMenuItem.Text = "Custom Exports"
        '
        'FetchCallByIDToolStripMenuItem
        '
        Me.FetchCallByIDToolStripMenuItem.Name = "FetchCallByIDToolStripMenuItem"
        Me.FetchCallByIDToolStripMenuItem.Text = "Fetch Call by ID"
        '
        'NumberInclusionToolStripMenuItem
        '
        Me.NumberInclusionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommaSepToolStripMenuItem, Me.TabSepToolStripMenuItem})
        Me.NumberInclusionToolStripMenuItem.Name = "NumberInclusionToolStripMenuItem"
        Me.NumberInclusionToolStripMenuItem.Text = "Number Inclusion"
        '
        'MASearchToolStripMenuItem
        '
        Me.MASearchToolStripMenuItem.Name = "MASearchToolStripMenuItem"
        Me.MASearchToolStripMenuItem.Text = "MA Search"
        '
        'HistoricalSearchToolStripMenuItem
        '
        Me.HistoricalSearchToolStripMenuItem.Name = "HistoricalSearchToolStripMenuItem"
        Me.HistoricalSearchToolStripMenuItem.Text = "Historical Search"
        '
        'DataFontSizeToolStripMenuItem
        '
        Me.DataFontSizeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuitemFont8, Me.menuitemFont10, Me.menuitemFont12})
        Me.DataFontSizeToolStripMenuItem.Name = "DataFontSizeToolStripMenuItem"
        Me.DataFontSizeToolStripMenuItem.Text = "Data Font Size"
        '
        'CriteriaFontSizeToolStripMenuItem
        '
        Me.CriteriaFontSizeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SmallToolStripMenuItem, Me.LargeToolStripMenuItem})
        Me.CriteriaFontSizeToolStripMenuItem.Name = "CriteriaFontSizeToolStripMenuItem"
        Me.CriteriaFontSizeToolStripMenuItem.Text = "Criteria Font Size"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Text = "&Close"
        '
        'DateTimeBreakdownToolStripMenuItem
        '
        Me.DateTimeBreakdownToolStripMenuItem.Name = "DateTimeBreakdownToolStripMenuItem"
        Me.DateTimeBreakdownToolStripMenuItem.Text = "Date/Time Breakdown"
        '
        'CommaSepToolStripMenuItem
        '
        Me.CommaSepToolStripMenuItem.Name = "CommaSepToolStripMenuItem"
        Me.CommaSepToolStripMenuItem.Text = "Comma Separate"
        '
        'TabSepToolStripMenuItem
        '
        Me.TabSepToolStripMenuItem.Name = "TabSepToolStripMenuItem"
        Me.TabSepToolStripMenuItem.Text = "Tab Separate"
        '
        'menuitemFont8
        '
        Me.menuitemFont8.Name = "menuitemFont8"
        Me.menuitemFont8.Text = "8"
        '
        'menuitemFont10
        '
        Me.menuitemFont10.Name = "menuitemFont10"
        Me.menuitemFont10.Text = "10"
        '
        'menuitemFont12
        '
        Me.menuitemFont12.Checked = True
        Me.menuitemFont12.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuitemFont12.Name = "menuitemFont12"
        Me.menuitemFont12.Text = "12"
        '
        'SmallToolStripMenuItem
        '
        Me.SmallToolStripMenuItem.Name = "SmallToolStripMenuItem"
        Me.SmallToolStripMenuItem.Text = "Small"
        '
        'LargeToolStripMenuItem
        '
        Me.LargeToolStripMenuItem.Name = "LargeToolStripMenuItem"
        Me.LargeToolStripMenuItem.Text = "Large"
        '
        'ResetToolStripMenuItem
        '
        Me.ResetToolStripMenuItem.Name = "ResetToolStripMenuItem"
        Me.ResetToolStripMenuItem.Text = "Reset"
        '
        'ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem
        '
        Me.ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem.Name = "ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem"
        Me.ShowOnlyPublicAndLocalAccountsCoreToolStripMenuItem.Text = "Core (Public Calls and Local Accounts)"
        '
        'RoadClubsToolStripMenuItem
        '
        Me.RoadClubsToolStripMenuItem.Name = "RoadClubsToolStripMenuItem"
        Me.RoadClubsToolStripMenuItem.Text = "Motor Club"
        '
        'ShowOnlyNationalAccountsToolStripMenuItem
        '
        Me.ShowOnlyNationalAccountsToolStripMenuItem.Name = "ShowOnlyNationalAccountsToolStripMenuItem"
        Me.ShowOnlyNationalAccountsToolStripMenuItem.Text = "National Accounts"
        '
        'RemoveDuplicatesFromCallerIDToolStripMenuItem
        '
        Me.RemoveDuplicatesFromCallerIDToolStripMenuItem.Name = "RemoveDuplicatesFromCallerIDToolStripMenuItem"
        Me.RemoveDuplicatesFromCallerIDToolStripMenuItem.Text = "Remove Duplicates from Caller ID"
        '
        'RemoveDuplicatesByCallerIDAndCallbackToolStripMenuItem
        '
        Me.RemoveDuplicatesByCallerIDAndCallbackToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BothWillCheckStatusCompleteWillRemainOverNoncompleteToolStripMenuItem, Me.BlanksWillBeIgnoredToolStripMenuItem})
        Me.RemoveDuplicatesByCallerIDAndCallbackToolStripMenuItem.Name = "RemoveDuplicatesByCallerIDAndCallbackToolStripMenuItem"
        Me.RemoveDuplicatesByCallerIDAndCallbackToolStripMenuItem.Text = "Remove Duplicates by Caller ID and Callback"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'RemoveDupsFromCallbackAndShowResultsToolStripMenuItem
        '
        Me.RemoveDupsFromCallbackAndShowResultsToolStripMenuItem.Name = "RemoveDupsFromCallbackAndShowResultsToolStripMenuItem"
        Me.RemoveDupsFromCallbackAndShowResultsToolStripMenuItem.Text = "Remove Dups from Callback and Show Results"
        '
        'RemoveDupsFromCallerIDAndAuditToolStripMenuItem
        '
        Me.RemoveDupsFromCallerIDAndAuditToolStripMenuItem.Name = "RemoveDupsFromCallerIDAndAuditToolStripMenuItem"
        Me.RemoveDupsFromCallerIDAndAuditToolStripMenuItem.Text = "Remove Dups from Caller ID and Audit"
        '
        'CheckCustomerNameToolStripMenuItem
        '
        Me.CheckCustomerNameToolStripMenuItem.CheckOnClick = True
        Me.CheckCustomerNameToolStripMenuItem.Name = "CheckCustomerNameToolStripMenuItem"
        Me.CheckCustomerNameToolStripMenuItem.Text = "Check Customer Name"
        '
        'ReshowPullToolStripMenuItem
        '
        Me.ReshowPullToolStripMenuItem.Name = "ReshowPullToolStripMenuItem"
        Me.ReshowPullToolStripMenuItem.Text = "Reshow Pull"
        '
        'BothWillCheckStatusCompleteWillRemainOverNoncompleteToolStripMenuItem
        '
        Me.BothWillCheckStatusCompleteWillRemainOverNoncompleteToolStripMenuItem.Enabled = False
        Me.BothWillCheckStatusCompleteWillRemainOverNoncompleteToolStripMenuItem.Name = "BothWillCheckStatusCompleteWillRemainOverNoncompleteToolStripMenuItem"
        Me.BothWillCheckStatusCompleteWillRemainOverNoncompleteToolStripMenuItem.Text = "Both will check status: Complete will remain over non-complete"
        '
        'BlanksWillBeIgnoredToolStripMenuItem
        '
        Me.BlanksWillBeIgnoredToolStripMenuItem.Enabled = False
        Me.BlanksWillBeIgnoredToolStripMenuItem.Name = "BlanksWillBeIgnoredToolStripMenuItem"
        Me.BlanksWillBeIgnoredToolStripMenuItem.Text = "Blanks will be ignored"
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
        Me.PrintPreviewDialog1.Visible = False
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.GridEXPrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'SplitContainer1
        '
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
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Size = New System.Drawing.Size(1028, 702)
        Me.SplitContainer1.SplitterDistance = 350
        Me.SplitContainer1.TabIndex = 138
        '
        'ToolTip1
        '
        '
        'frm_CallSearch_Cloud
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 726)
        Me.Controls.Add(Me.pTask)
        Me.Controls.Add(Me.pFields)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_CallSearch_Cloud"
        Me.Text = FILE_TAG
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.pTask.ResumeLayout(False)
        Me.pTask.PerformLayout()
        Me.pFields.ResumeLayout(False)
        Me.pFields.PerformLayout()
        Me.gbSection_Accounting.ResumeLayout(False)
        Me.gbSection_Accounting.PerformLayout()
        Me.gbSection_CallCenter.ResumeLayout(False)
        Me.gbSection_CallCenter.PerformLayout()
        Me.gbSection_Account.ResumeLayout(False)
        Me.gbSection_Account.PerformLayout()
        Me.gbSection_Customer.ResumeLayout(False)
        Me.gbSection_Customer.PerformLayout()
        Me.gbSection_TimeRange.ResumeLayout(False)
        Me.gbSection_TimeRange.PerformLayout()
        Me.gbSection_Vehicle.ResumeLayout(False)
        Me.gbSection_Vehicle.PerformLayout()
        Me.gbSection_Service.ResumeLayout(False)
        Me.gbSection_Service.PerformLayout()
        Me.gbSection_Everything.ResumeLayout(False)
        Me.gbSection_Everything.PerformLayout()
        Me.gbNoneSelected.ResumeLayout(False)
        Me.gbNoneSelected.PerformLayout()
        Me.gbSearchC.ResumeLayout(False)
        Me.gbSearchC.PerformLayout()
        CType(Me.pbAccMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxColumns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbSearchC As System.Windows.Forms.GroupBox
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtInvoice As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtAccPO As System.Windows.Forms.TextBox
    Friend WithEvents txtAccMem As System.Windows.Forms.TextBox
    Friend WithEvents cmbAccounts As System.Windows.Forms.ComboBox
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents buttClear As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbReferrals As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents buttSearch As System.Windows.Forms.Button
    Friend WithEvents txtCarModel As System.Windows.Forms.TextBox
    Friend WithEvents txtCarMake As System.Windows.Forms.TextBox
    Friend WithEvents txtCarYear As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents buttExport_Excel As Button
    Friend WithEvents Label18 As Label
    Friend WithEvents txtCallType As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents buttPrint As Button
    Friend WithEvents Label20 As Label
    Friend WithEvents txtCallID As TextBox
    Friend WithEvents cmbCenter As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents pFields As Panel
    Friend WithEvents buttChangeCols As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents lvFields As ListView
    Friend WithEvents chField As ColumnHeader
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents buttCancel As Button
    Friend WithEvents pTask As Panel
    Friend WithEvents lvTask As ListView
End Class
