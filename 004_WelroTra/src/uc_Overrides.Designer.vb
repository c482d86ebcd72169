<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Overrides
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.buttSave = New System.Windows.Forms.Button()
        Me.dtpStartTime = New System.Windows.Forms.DateTimePicker()
        Me.txtETA = New System.Windows.Forms.TextBox()
        Me.o_txtMsg = New System.Windows.Forms.TextBox()
        Me.o_txtPrice_New = New System.Windows.Forms.TextBox()
        Me.o_cbShutdown = New System.Windows.Forms.CheckBox()
        Me.rbPrice_None = New System.Windows.Forms.RadioButton()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.rbPrice_New = New System.Windows.Forms.RadioButton()
        Me.rbPrice_Add = New System.Windows.Forms.RadioButton()
        Me.lblOverrides = New System.Windows.Forms.Label()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewOverrideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewMAOverrideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocationLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.pHolidayDates = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dtpHoliday_Expire = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblHolidayDetail = New System.Windows.Forms.Label()
        Me.dtpHoliday_Start = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbHoliday = New System.Windows.Forms.ComboBox()
        Me.lblMA = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.buttServiceEnable = New System.Windows.Forms.Button()
        Me.pETA_Root = New System.Windows.Forms.Panel()
        Me.rbETA_No = New System.Windows.Forms.RadioButton()
        Me.rbETA_Replace_ETA = New System.Windows.Forms.RadioButton()
        Me.rbETA_Increase_ETA = New System.Windows.Forms.RadioButton()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.pBG = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pHoliday = New System.Windows.Forms.Panel()
        Me.cbPassAsHoliday = New System.Windows.Forms.CheckBox()
        Me.pService = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lvServices = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.rbService__Disable = New System.Windows.Forms.RadioButton()
        Me.rbService__No = New System.Windows.Forms.RadioButton()
        Me.buttAddService = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pETAs = New System.Windows.Forms.Panel()
        Me.lvAccounts = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rbETA_Accounts = New System.Windows.Forms.RadioButton()
        Me.rbETA_All = New System.Windows.Forms.RadioButton()
        Me.buttAddAccount = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rbETA_Zones = New System.Windows.Forms.RadioButton()
        Me.pPublicPricing = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pExpire = New System.Windows.Forms.Panel()
        Me.lblEndLen = New System.Windows.Forms.Label()
        Me.rbExpireAfter = New System.Windows.Forms.RadioButton()
        Me.rbExpireNever = New System.Windows.Forms.RadioButton()
        Me.dtpExpireTime = New System.Windows.Forms.DateTimePicker()
        Me.pStart = New System.Windows.Forms.Panel()
        Me.lblStartLen = New System.Windows.Forms.Label()
        Me.rbStartDT = New System.Windows.Forms.RadioButton()
        Me.rbStartNow = New System.Windows.Forms.RadioButton()
        Me.lblStartTime = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTZ = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.buttCancel = New System.Windows.Forms.Button()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pHolidayDates.SuspendLayout()
        Me.pETA_Root.SuspendLayout()
        Me.pHoliday.SuspendLayout()
        Me.pService.SuspendLayout()
        Me.pETAs.SuspendLayout()
        Me.pPublicPricing.SuspendLayout()
        Me.pExpire.SuspendLayout()
        Me.pStart.SuspendLayout()
        Me.SuspendLayout()
        '
        'buttSave
        '
        Me.buttSave.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttSave.Location = New System.Drawing.Point(717, 278)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(118, 29)
        Me.buttSave.TabIndex = 13
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = False
        '
        'dtpStartTime
        '
        Me.dtpStartTime.Enabled = False
        Me.dtpStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartTime.Location = New System.Drawing.Point(7, 45)
        Me.dtpStartTime.Name = "dtpStartTime"
        Me.dtpStartTime.Size = New System.Drawing.Size(318, 20)
        Me.dtpStartTime.TabIndex = 11
        '
        'txtETA
        '
        Me.txtETA.Enabled = False
        Me.txtETA.Location = New System.Drawing.Point(122, 24)
        Me.txtETA.Name = "txtETA"
        Me.txtETA.Size = New System.Drawing.Size(91, 20)
        Me.txtETA.TabIndex = 0
        '
        'o_txtMsg
        '
        Me.o_txtMsg.Location = New System.Drawing.Point(395, 25)
        Me.o_txtMsg.MaxLength = 100
        Me.o_txtMsg.Multiline = True
        Me.o_txtMsg.Name = "o_txtMsg"
        Me.o_txtMsg.Size = New System.Drawing.Size(222, 97)
        Me.o_txtMsg.TabIndex = 0
        '
        'o_txtPrice_New
        '
        Me.o_txtPrice_New.Enabled = False
        Me.o_txtPrice_New.Location = New System.Drawing.Point(147, 35)
        Me.o_txtPrice_New.Name = "o_txtPrice_New"
        Me.o_txtPrice_New.Size = New System.Drawing.Size(65, 20)
        Me.o_txtPrice_New.TabIndex = 0
        Me.o_txtPrice_New.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'o_cbShutdown
        '
        Me.o_cbShutdown.AutoSize = True
        Me.o_cbShutdown.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.o_cbShutdown.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o_cbShutdown.Location = New System.Drawing.Point(46, 356)
        Me.o_cbShutdown.Name = "o_cbShutdown"
        Me.o_cbShutdown.Size = New System.Drawing.Size(190, 28)
        Me.o_cbShutdown.TabIndex = 6
        Me.o_cbShutdown.Text = "Shutdown Location"
        Me.o_cbShutdown.UseVisualStyleBackColor = True
        '
        'rbPrice_None
        '
        Me.rbPrice_None.AutoSize = True
        Me.rbPrice_None.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrice_None.Checked = True
        Me.rbPrice_None.Location = New System.Drawing.Point(19, 12)
        Me.rbPrice_None.Name = "rbPrice_None"
        Me.rbPrice_None.Size = New System.Drawing.Size(106, 17)
        Me.rbPrice_None.TabIndex = 5
        Me.rbPrice_None.TabStop = True
        Me.rbPrice_None.Text = "No Price Change"
        Me.rbPrice_None.UseVisualStyleBackColor = True
        '
        'Label283
        '
        Me.Label283.AutoSize = True
        Me.Label283.ForeColor = System.Drawing.Color.DimGray
        Me.Label283.Location = New System.Drawing.Point(399, 12)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(79, 13)
        Me.Label283.TabIndex = 2
        Me.Label283.Text = "Message to Op"
        '
        'rbPrice_New
        '
        Me.rbPrice_New.AutoSize = True
        Me.rbPrice_New.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrice_New.Location = New System.Drawing.Point(11, 59)
        Me.rbPrice_New.Name = "rbPrice_New"
        Me.rbPrice_New.Size = New System.Drawing.Size(114, 17)
        Me.rbPrice_New.TabIndex = 4
        Me.rbPrice_New.Text = "Replace All Pricing"
        Me.rbPrice_New.UseVisualStyleBackColor = True
        '
        'rbPrice_Add
        '
        Me.rbPrice_Add.AutoSize = True
        Me.rbPrice_Add.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrice_Add.Location = New System.Drawing.Point(33, 35)
        Me.rbPrice_Add.Name = "rbPrice_Add"
        Me.rbPrice_Add.Size = New System.Drawing.Size(92, 17)
        Me.rbPrice_Add.TabIndex = 3
        Me.rbPrice_Add.Text = "Additional Amt"
        Me.rbPrice_Add.UseVisualStyleBackColor = True
        '
        'lblOverrides
        '
        Me.lblOverrides.AutoSize = True
        Me.lblOverrides.Location = New System.Drawing.Point(268, 358)
        Me.lblOverrides.Name = "lblOverrides"
        Me.lblOverrides.Size = New System.Drawing.Size(10, 13)
        Me.lblOverrides.TabIndex = 9
        Me.lblOverrides.Text = "-"
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 0)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(926, 190)
        Me.gx.TabIndex = 88
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.NewOverrideToolStripMenuItem, Me.NewMAOverrideToolStripMenuItem, Me.LocationLogsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(926, 24)
        Me.MenuStrip1.TabIndex = 89
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(12, 20)
        '
        'NewOverrideToolStripMenuItem
        '
        Me.NewOverrideToolStripMenuItem.Enabled = False
        Me.NewOverrideToolStripMenuItem.Name = "NewOverrideToolStripMenuItem"
        Me.NewOverrideToolStripMenuItem.Size = New System.Drawing.Size(91, 20)
        Me.NewOverrideToolStripMenuItem.Text = "New Override"
        '
        'NewMAOverrideToolStripMenuItem
        '
        Me.NewMAOverrideToolStripMenuItem.Enabled = False
        Me.NewMAOverrideToolStripMenuItem.Name = "NewMAOverrideToolStripMenuItem"
        Me.NewMAOverrideToolStripMenuItem.Size = New System.Drawing.Size(113, 20)
        Me.NewMAOverrideToolStripMenuItem.Text = "New MA Override"
        '
        'LocationLogsToolStripMenuItem
        '
        Me.LocationLogsToolStripMenuItem.Enabled = False
        Me.LocationLogsToolStripMenuItem.Name = "LocationLogsToolStripMenuItem"
        Me.LocationLogsToolStripMenuItem.Size = New System.Drawing.Size(93, 20)
        Me.LocationLogsToolStripMenuItem.Text = "Location Logs"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gx)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.pHolidayDates)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblMA)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtTitle)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttServiceEnable)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pETA_Root)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttDelete)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pBG)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pHoliday)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pService)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pETAs)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pPublicPricing)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pExpire)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pStart)
        Me.SplitContainer1.Panel2.Controls.Add(Me.o_txtMsg)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttSave)
        Me.SplitContainer1.Panel2.Controls.Add(Me.o_cbShutdown)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblStartTime)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label283)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblOverrides)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblTZ)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttCancel)
        Me.SplitContainer1.Size = New System.Drawing.Size(926, 580)
        Me.SplitContainer1.SplitterDistance = 190
        Me.SplitContainer1.TabIndex = 90
        '
        'pHolidayDates
        '
        Me.pHolidayDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pHolidayDates.Controls.Add(Me.Label14)
        Me.pHolidayDates.Controls.Add(Me.dtpHoliday_Expire)
        Me.pHolidayDates.Controls.Add(Me.Label13)
        Me.pHolidayDates.Controls.Add(Me.lblHolidayDetail)
        Me.pHolidayDates.Controls.Add(Me.dtpHoliday_Start)
        Me.pHolidayDates.Controls.Add(Me.Label12)
        Me.pHolidayDates.Controls.Add(Me.cmbHoliday)
        Me.pHolidayDates.Location = New System.Drawing.Point(11, 69)
        Me.pHolidayDates.Name = "pHolidayDates"
        Me.pHolidayDates.Size = New System.Drawing.Size(337, 157)
        Me.pHolidayDates.TabIndex = 38
        Me.pHolidayDates.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(9, 92)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 13)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "Expire Time"
        '
        'dtpHoliday_Expire
        '
        Me.dtpHoliday_Expire.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHoliday_Expire.Location = New System.Drawing.Point(7, 105)
        Me.dtpHoliday_Expire.Name = "dtpHoliday_Expire"
        Me.dtpHoliday_Expire.ShowUpDown = True
        Me.dtpHoliday_Expire.Size = New System.Drawing.Size(173, 20)
        Me.dtpHoliday_Expire.TabIndex = 41
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(9, 53)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 13)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Start Time"
        '
        'lblHolidayDetail
        '
        Me.lblHolidayDetail.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHolidayDetail.Location = New System.Drawing.Point(195, 14)
        Me.lblHolidayDetail.Name = "lblHolidayDetail"
        Me.lblHolidayDetail.Size = New System.Drawing.Size(121, 38)
        Me.lblHolidayDetail.TabIndex = 39
        Me.lblHolidayDetail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpHoliday_Start
        '
        Me.dtpHoliday_Start.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpHoliday_Start.Location = New System.Drawing.Point(7, 66)
        Me.dtpHoliday_Start.Name = "dtpHoliday_Start"
        Me.dtpHoliday_Start.ShowUpDown = True
        Me.dtpHoliday_Start.Size = New System.Drawing.Size(173, 20)
        Me.dtpHoliday_Start.TabIndex = 38
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(12, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Holiday"
        '
        'cmbHoliday
        '
        Me.cmbHoliday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHoliday.FormattingEnabled = True
        Me.cmbHoliday.Items.AddRange(New Object() {"Custom", "Christmas Eve", "Christmas Day", "4th of July", "Mardi Gras", "Martin Luther King Jr. Day", "New Years Eve", "New Years Day", "Thanksgiving"})
        Me.cmbHoliday.Location = New System.Drawing.Point(9, 24)
        Me.cmbHoliday.Name = "cmbHoliday"
        Me.cmbHoliday.Size = New System.Drawing.Size(171, 21)
        Me.cmbHoliday.TabIndex = 37
        '
        'lblMA
        '
        Me.lblMA.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblMA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMA.ForeColor = System.Drawing.Color.Black
        Me.lblMA.Location = New System.Drawing.Point(290, 16)
        Me.lblMA.Name = "lblMA"
        Me.lblMA.Size = New System.Drawing.Size(58, 31)
        Me.lblMA.TabIndex = 36
        Me.lblMA.Text = "MA Override"
        Me.lblMA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMA.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(13, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 13)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Title"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(11, 25)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(195, 20)
        Me.txtTitle.TabIndex = 0
        '
        'buttServiceEnable
        '
        Me.buttServiceEnable.BackColor = System.Drawing.Color.AliceBlue
        Me.buttServiceEnable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttServiceEnable.Location = New System.Drawing.Point(667, 14)
        Me.buttServiceEnable.Name = "buttServiceEnable"
        Me.buttServiceEnable.Size = New System.Drawing.Size(226, 23)
        Me.buttServiceEnable.TabIndex = 33
        Me.buttServiceEnable.Text = "Override Active"
        Me.buttServiceEnable.UseVisualStyleBackColor = False
        '
        'pETA_Root
        '
        Me.pETA_Root.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pETA_Root.Controls.Add(Me.rbETA_No)
        Me.pETA_Root.Controls.Add(Me.rbETA_Replace_ETA)
        Me.pETA_Root.Controls.Add(Me.rbETA_Increase_ETA)
        Me.pETA_Root.Location = New System.Drawing.Point(396, 147)
        Me.pETA_Root.Name = "pETA_Root"
        Me.pETA_Root.Size = New System.Drawing.Size(226, 54)
        Me.pETA_Root.TabIndex = 32
        '
        'rbETA_No
        '
        Me.rbETA_No.AutoSize = True
        Me.rbETA_No.Checked = True
        Me.rbETA_No.Location = New System.Drawing.Point(9, 3)
        Me.rbETA_No.Name = "rbETA_No"
        Me.rbETA_No.Size = New System.Drawing.Size(108, 17)
        Me.rbETA_No.TabIndex = 14
        Me.rbETA_No.TabStop = True
        Me.rbETA_No.Text = "No ETA Changes"
        Me.rbETA_No.UseVisualStyleBackColor = True
        '
        'rbETA_Replace_ETA
        '
        Me.rbETA_Replace_ETA.AutoSize = True
        Me.rbETA_Replace_ETA.Location = New System.Drawing.Point(9, 19)
        Me.rbETA_Replace_ETA.Name = "rbETA_Replace_ETA"
        Me.rbETA_Replace_ETA.Size = New System.Drawing.Size(94, 17)
        Me.rbETA_Replace_ETA.TabIndex = 29
        Me.rbETA_Replace_ETA.TabStop = True
        Me.rbETA_Replace_ETA.Text = "Replace ETAs"
        Me.rbETA_Replace_ETA.UseVisualStyleBackColor = True
        '
        'rbETA_Increase_ETA
        '
        Me.rbETA_Increase_ETA.AutoSize = True
        Me.rbETA_Increase_ETA.Location = New System.Drawing.Point(9, 35)
        Me.rbETA_Increase_ETA.Name = "rbETA_Increase_ETA"
        Me.rbETA_Increase_ETA.Size = New System.Drawing.Size(95, 17)
        Me.rbETA_Increase_ETA.TabIndex = 31
        Me.rbETA_Increase_ETA.TabStop = True
        Me.rbETA_Increase_ETA.Text = "Increase ETAs"
        Me.rbETA_Increase_ETA.UseVisualStyleBackColor = True
        '
        'buttDelete
        '
        Me.buttDelete.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttDelete.BackColor = System.Drawing.Color.Linen
        Me.buttDelete.Location = New System.Drawing.Point(717, 343)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(118, 29)
        Me.buttDelete.TabIndex = 28
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = False
        '
        'pBG
        '
        Me.pBG.Location = New System.Drawing.Point(325, 355)
        Me.pBG.Name = "pBG"
        Me.pBG.Size = New System.Drawing.Size(23, 20)
        Me.pBG.TabIndex = 27
        Me.pBG.Visible = False
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(258, 229)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 28)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Accounting && Payroll"
        '
        'pHoliday
        '
        Me.pHoliday.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pHoliday.Controls.Add(Me.cbPassAsHoliday)
        Me.pHoliday.Location = New System.Drawing.Point(255, 257)
        Me.pHoliday.Name = "pHoliday"
        Me.pHoliday.Size = New System.Drawing.Size(93, 97)
        Me.pHoliday.TabIndex = 25
        '
        'cbPassAsHoliday
        '
        Me.cbPassAsHoliday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbPassAsHoliday.Enabled = False
        Me.cbPassAsHoliday.Location = New System.Drawing.Point(3, 13)
        Me.cbPassAsHoliday.Name = "cbPassAsHoliday"
        Me.cbPassAsHoliday.Size = New System.Drawing.Size(83, 64)
        Me.cbPassAsHoliday.TabIndex = 22
        Me.cbPassAsHoliday.Text = "Pass extra amount as Holiday Labor"
        Me.cbPassAsHoliday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbPassAsHoliday.UseVisualStyleBackColor = True
        '
        'pService
        '
        Me.pService.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pService.Controls.Add(Me.Label6)
        Me.pService.Controls.Add(Me.lvServices)
        Me.pService.Controls.Add(Me.rbService__Disable)
        Me.pService.Controls.Add(Me.rbService__No)
        Me.pService.Controls.Add(Me.buttAddService)
        Me.pService.Location = New System.Drawing.Point(667, 65)
        Me.pService.Name = "pService"
        Me.pService.Size = New System.Drawing.Size(226, 207)
        Me.pService.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(13, 182)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 13)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "*Double Click to Remove"
        '
        'lvServices
        '
        Me.lvServices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lvServices.Enabled = False
        Me.lvServices.HideSelection = False
        Me.lvServices.Location = New System.Drawing.Point(9, 97)
        Me.lvServices.Name = "lvServices"
        Me.lvServices.Size = New System.Drawing.Size(204, 85)
        Me.lvServices.TabIndex = 24
        Me.lvServices.UseCompatibleStateImageBehavior = False
        Me.lvServices.View = System.Windows.Forms.View.List
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 260
        '
        'rbService__Disable
        '
        Me.rbService__Disable.AutoSize = True
        Me.rbService__Disable.Location = New System.Drawing.Point(9, 43)
        Me.rbService__Disable.Name = "rbService__Disable"
        Me.rbService__Disable.Size = New System.Drawing.Size(145, 17)
        Me.rbService__Disable.TabIndex = 15
        Me.rbService__Disable.TabStop = True
        Me.rbService__Disable.Text = "Disable Specific Services"
        Me.rbService__Disable.UseVisualStyleBackColor = True
        '
        'rbService__No
        '
        Me.rbService__No.AutoSize = True
        Me.rbService__No.Checked = True
        Me.rbService__No.Location = New System.Drawing.Point(9, 19)
        Me.rbService__No.Name = "rbService__No"
        Me.rbService__No.Size = New System.Drawing.Size(123, 17)
        Me.rbService__No.TabIndex = 14
        Me.rbService__No.TabStop = True
        Me.rbService__No.Text = "No Service Changes"
        Me.rbService__No.UseVisualStyleBackColor = True
        '
        'buttAddService
        '
        Me.buttAddService.Enabled = False
        Me.buttAddService.Location = New System.Drawing.Point(135, 77)
        Me.buttAddService.Name = "buttAddService"
        Me.buttAddService.Size = New System.Drawing.Size(75, 23)
        Me.buttAddService.TabIndex = 25
        Me.buttAddService.Text = "Add"
        Me.buttAddService.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(670, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Services"
        '
        'pETAs
        '
        Me.pETAs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pETAs.Controls.Add(Me.lvAccounts)
        Me.pETAs.Controls.Add(Me.Label4)
        Me.pETAs.Controls.Add(Me.rbETA_Accounts)
        Me.pETAs.Controls.Add(Me.rbETA_All)
        Me.pETAs.Controls.Add(Me.txtETA)
        Me.pETAs.Controls.Add(Me.buttAddAccount)
        Me.pETAs.Controls.Add(Me.Label7)
        Me.pETAs.Controls.Add(Me.rbETA_Zones)
        Me.pETAs.Enabled = False
        Me.pETAs.Location = New System.Drawing.Point(396, 200)
        Me.pETAs.Name = "pETAs"
        Me.pETAs.Size = New System.Drawing.Size(226, 174)
        Me.pETAs.TabIndex = 21
        '
        'lvAccounts
        '
        Me.lvAccounts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvAccounts.Enabled = False
        Me.lvAccounts.HideSelection = False
        Me.lvAccounts.Location = New System.Drawing.Point(9, 74)
        Me.lvAccounts.Name = "lvAccounts"
        Me.lvAccounts.Size = New System.Drawing.Size(204, 85)
        Me.lvAccounts.TabIndex = 24
        Me.lvAccounts.UseCompatibleStateImageBehavior = False
        Me.lvAccounts.View = System.Windows.Forms.View.List
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 260
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(126, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "ETA Amount"
        '
        'rbETA_Accounts
        '
        Me.rbETA_Accounts.AutoSize = True
        Me.rbETA_Accounts.Location = New System.Drawing.Point(9, 29)
        Me.rbETA_Accounts.Name = "rbETA_Accounts"
        Me.rbETA_Accounts.Size = New System.Drawing.Size(111, 17)
        Me.rbETA_Accounts.TabIndex = 16
        Me.rbETA_Accounts.TabStop = True
        Me.rbETA_Accounts.Text = "Specific Accounts"
        Me.rbETA_Accounts.UseVisualStyleBackColor = True
        '
        'rbETA_All
        '
        Me.rbETA_All.AutoSize = True
        Me.rbETA_All.Location = New System.Drawing.Point(9, 11)
        Me.rbETA_All.Name = "rbETA_All"
        Me.rbETA_All.Size = New System.Drawing.Size(65, 17)
        Me.rbETA_All.TabIndex = 15
        Me.rbETA_All.TabStop = True
        Me.rbETA_All.Text = "All ETAs"
        Me.rbETA_All.UseVisualStyleBackColor = True
        '
        'buttAddAccount
        '
        Me.buttAddAccount.Enabled = False
        Me.buttAddAccount.Location = New System.Drawing.Point(135, 54)
        Me.buttAddAccount.Name = "buttAddAccount"
        Me.buttAddAccount.Size = New System.Drawing.Size(75, 23)
        Me.buttAddAccount.TabIndex = 25
        Me.buttAddAccount.Text = "Add"
        Me.buttAddAccount.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(12, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "*Double Click to Remove"
        '
        'rbETA_Zones
        '
        Me.rbETA_Zones.AutoSize = True
        Me.rbETA_Zones.Location = New System.Drawing.Point(9, 47)
        Me.rbETA_Zones.Name = "rbETA_Zones"
        Me.rbETA_Zones.Size = New System.Drawing.Size(96, 17)
        Me.rbETA_Zones.TabIndex = 28
        Me.rbETA_Zones.TabStop = True
        Me.rbETA_Zones.Text = "Specific Zones"
        Me.rbETA_Zones.UseVisualStyleBackColor = True
        '
        'pPublicPricing
        '
        Me.pPublicPricing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pPublicPricing.Controls.Add(Me.Label8)
        Me.pPublicPricing.Controls.Add(Me.rbPrice_None)
        Me.pPublicPricing.Controls.Add(Me.rbPrice_Add)
        Me.pPublicPricing.Controls.Add(Me.rbPrice_New)
        Me.pPublicPricing.Controls.Add(Me.o_txtPrice_New)
        Me.pPublicPricing.Location = New System.Drawing.Point(11, 257)
        Me.pPublicPricing.Name = "pPublicPricing"
        Me.pPublicPricing.Size = New System.Drawing.Size(238, 97)
        Me.pPublicPricing.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(150, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Amount"
        '
        'pExpire
        '
        Me.pExpire.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pExpire.Controls.Add(Me.lblEndLen)
        Me.pExpire.Controls.Add(Me.rbExpireAfter)
        Me.pExpire.Controls.Add(Me.rbExpireNever)
        Me.pExpire.Controls.Add(Me.dtpExpireTime)
        Me.pExpire.Location = New System.Drawing.Point(11, 157)
        Me.pExpire.Name = "pExpire"
        Me.pExpire.Size = New System.Drawing.Size(337, 72)
        Me.pExpire.TabIndex = 17
        '
        'lblEndLen
        '
        Me.lblEndLen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEndLen.Location = New System.Drawing.Point(204, 4)
        Me.lblEndLen.Name = "lblEndLen"
        Me.lblEndLen.Size = New System.Drawing.Size(121, 38)
        Me.lblEndLen.TabIndex = 15
        Me.lblEndLen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbExpireAfter
        '
        Me.rbExpireAfter.AutoSize = True
        Me.rbExpireAfter.Location = New System.Drawing.Point(7, 26)
        Me.rbExpireAfter.Name = "rbExpireAfter"
        Me.rbExpireAfter.Size = New System.Drawing.Size(127, 17)
        Me.rbExpireAfter.TabIndex = 13
        Me.rbExpireAfter.TabStop = True
        Me.rbExpireAfter.Text = "Expire After date/time"
        Me.rbExpireAfter.UseVisualStyleBackColor = True
        '
        'rbExpireNever
        '
        Me.rbExpireNever.AutoSize = True
        Me.rbExpireNever.Checked = True
        Me.rbExpireNever.Location = New System.Drawing.Point(7, 9)
        Me.rbExpireNever.Name = "rbExpireNever"
        Me.rbExpireNever.Size = New System.Drawing.Size(86, 17)
        Me.rbExpireNever.TabIndex = 12
        Me.rbExpireNever.TabStop = True
        Me.rbExpireNever.Text = "Never Expire"
        Me.rbExpireNever.UseVisualStyleBackColor = True
        '
        'dtpExpireTime
        '
        Me.dtpExpireTime.Enabled = False
        Me.dtpExpireTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpExpireTime.Location = New System.Drawing.Point(7, 45)
        Me.dtpExpireTime.Name = "dtpExpireTime"
        Me.dtpExpireTime.Size = New System.Drawing.Size(318, 20)
        Me.dtpExpireTime.TabIndex = 11
        '
        'pStart
        '
        Me.pStart.BackColor = System.Drawing.SystemColors.Control
        Me.pStart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pStart.Controls.Add(Me.lblStartLen)
        Me.pStart.Controls.Add(Me.rbStartDT)
        Me.pStart.Controls.Add(Me.rbStartNow)
        Me.pStart.Controls.Add(Me.dtpStartTime)
        Me.pStart.Location = New System.Drawing.Point(11, 69)
        Me.pStart.Name = "pStart"
        Me.pStart.Size = New System.Drawing.Size(337, 72)
        Me.pStart.TabIndex = 16
        '
        'lblStartLen
        '
        Me.lblStartLen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStartLen.Location = New System.Drawing.Point(204, 4)
        Me.lblStartLen.Name = "lblStartLen"
        Me.lblStartLen.Size = New System.Drawing.Size(121, 38)
        Me.lblStartLen.TabIndex = 14
        Me.lblStartLen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbStartDT
        '
        Me.rbStartDT.AutoSize = True
        Me.rbStartDT.Location = New System.Drawing.Point(7, 26)
        Me.rbStartDT.Name = "rbStartDT"
        Me.rbStartDT.Size = New System.Drawing.Size(110, 17)
        Me.rbStartDT.TabIndex = 13
        Me.rbStartDT.TabStop = True
        Me.rbStartDT.Text = "Start on date/time"
        Me.rbStartDT.UseVisualStyleBackColor = True
        '
        'rbStartNow
        '
        Me.rbStartNow.AutoSize = True
        Me.rbStartNow.Checked = True
        Me.rbStartNow.Location = New System.Drawing.Point(7, 9)
        Me.rbStartNow.Name = "rbStartNow"
        Me.rbStartNow.Size = New System.Drawing.Size(72, 17)
        Me.rbStartNow.TabIndex = 12
        Me.rbStartNow.TabStop = True
        Me.rbStartNow.Text = "Start Now"
        Me.rbStartNow.UseVisualStyleBackColor = True
        '
        'lblStartTime
        '
        Me.lblStartTime.AutoSize = True
        Me.lblStartTime.ForeColor = System.Drawing.Color.DimGray
        Me.lblStartTime.Location = New System.Drawing.Point(14, 57)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.Size = New System.Drawing.Size(55, 13)
        Me.lblStartTime.TabIndex = 8
        Me.lblStartTime.Text = "Start Time"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(14, 145)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Expire Time"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(14, 245)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(222, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Public Pricing && Charge Going Rate Accounts"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(399, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "ETAs"
        '
        'lblTZ
        '
        Me.lblTZ.AutoSize = True
        Me.lblTZ.ForeColor = System.Drawing.Color.Black
        Me.lblTZ.Location = New System.Drawing.Point(191, 56)
        Me.lblTZ.Name = "lblTZ"
        Me.lblTZ.Size = New System.Drawing.Size(115, 13)
        Me.lblTZ.TabIndex = 29
        Me.lblTZ.Text = "Eastern Standard Time"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(134, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Time Zone:"
        '
        'buttCancel
        '
        Me.buttCancel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttCancel.Location = New System.Drawing.Point(717, 305)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(118, 29)
        Me.buttCancel.TabIndex = 14
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = False
        '
        'uc_Overrides
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "uc_Overrides"
        Me.Size = New System.Drawing.Size(926, 604)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.pHolidayDates.ResumeLayout(False)
        Me.pHolidayDates.PerformLayout()
        Me.pETA_Root.ResumeLayout(False)
        Me.pETA_Root.PerformLayout()
        Me.pHoliday.ResumeLayout(False)
        Me.pService.ResumeLayout(False)
        Me.pService.PerformLayout()
        Me.pETAs.ResumeLayout(False)
        Me.pETAs.PerformLayout()
        Me.pPublicPricing.ResumeLayout(False)
        Me.pPublicPricing.PerformLayout()
        Me.pExpire.ResumeLayout(False)
        Me.pExpire.PerformLayout()
        Me.pStart.ResumeLayout(False)
        Me.pStart.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtETA As System.Windows.Forms.TextBox
    Friend WithEvents o_txtMsg As System.Windows.Forms.TextBox
    Friend WithEvents o_txtPrice_New As System.Windows.Forms.TextBox
    Friend WithEvents o_cbShutdown As System.Windows.Forms.CheckBox
    Friend WithEvents rbPrice_None As System.Windows.Forms.RadioButton
    Friend WithEvents Label283 As System.Windows.Forms.Label
    Friend WithEvents rbPrice_New As System.Windows.Forms.RadioButton
    Friend WithEvents rbPrice_Add As System.Windows.Forms.RadioButton
    Friend WithEvents lblOverrides As System.Windows.Forms.Label
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewOverrideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents pExpire As System.Windows.Forms.Panel
    Friend WithEvents lblEndLen As System.Windows.Forms.Label
    Friend WithEvents rbExpireAfter As System.Windows.Forms.RadioButton
    Friend WithEvents rbExpireNever As System.Windows.Forms.RadioButton
    Friend WithEvents dtpExpireTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents pStart As System.Windows.Forms.Panel
    Friend WithEvents lblStartLen As System.Windows.Forms.Label
    Friend WithEvents rbStartDT As System.Windows.Forms.RadioButton
    Friend WithEvents rbStartNow As System.Windows.Forms.RadioButton
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents lblStartTime As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pPublicPricing As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pETAs As System.Windows.Forms.Panel
    Friend WithEvents rbETA_All As System.Windows.Forms.RadioButton
    Friend WithEvents rbETA_No As System.Windows.Forms.RadioButton
    Friend WithEvents lvAccounts As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbETA_Accounts As System.Windows.Forms.RadioButton
    Friend WithEvents buttAddAccount As System.Windows.Forms.Button
    Friend WithEvents pService As System.Windows.Forms.Panel
    Friend WithEvents lvServices As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents rbService__Disable As System.Windows.Forms.RadioButton
    Friend WithEvents rbService__No As System.Windows.Forms.RadioButton
    Friend WithEvents buttAddService As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pHoliday As System.Windows.Forms.Panel
    Friend WithEvents cbPassAsHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents pBG As System.Windows.Forms.Panel
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents lblTZ As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rbETA_Zones As System.Windows.Forms.RadioButton
    Friend WithEvents pETA_Root As System.Windows.Forms.Panel
    Friend WithEvents rbETA_Replace_ETA As System.Windows.Forms.RadioButton
    Friend WithEvents rbETA_Increase_ETA As RadioButton
    Friend WithEvents LocationLogsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents buttServiceEnable As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents txtTitle As TextBox
    Friend WithEvents NewMAOverrideToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents lblMA As Label
    Friend WithEvents pHolidayDates As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents cmbHoliday As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents dtpHoliday_Expire As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents lblHolidayDetail As Label
    Friend WithEvents dtpHoliday_Start As DateTimePicker
End Class
