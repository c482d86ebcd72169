<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Overridesv3
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewOverrideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewMAOverrideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocationLogsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.cbRepeat = New System.Windows.Forms.CheckBox()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.pBG = New System.Windows.Forms.Panel()
        Me.pHolidayDates = New System.Windows.Forms.Panel()
        Me.dtpHoliday_Expire = New System.Windows.Forms.DateTimePicker()
        Me.lblHolidayDetail = New System.Windows.Forms.Label()
        Me.dtpHoliday_Start = New System.Windows.Forms.DateTimePicker()
        Me.cmbHoliday = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblMA = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.buttServiceEnable = New System.Windows.Forms.Button()
        Me.pTarget = New System.Windows.Forms.Panel()
        Me.rbTarget_Accounts = New System.Windows.Forms.RadioButton()
        Me.rbTarget_Public = New System.Windows.Forms.RadioButton()
        Me.rbTarget_All = New System.Windows.Forms.RadioButton()
        Me.pExpire = New System.Windows.Forms.Panel()
        Me.lblEndLen = New System.Windows.Forms.Label()
        Me.rbExpireAfter = New System.Windows.Forms.RadioButton()
        Me.rbExpireNever = New System.Windows.Forms.RadioButton()
        Me.dtpExpireTime = New System.Windows.Forms.DateTimePicker()
        Me.pStart = New System.Windows.Forms.Panel()
        Me.lblStartLen = New System.Windows.Forms.Label()
        Me.rbStartDT = New System.Windows.Forms.RadioButton()
        Me.rbStartNow = New System.Windows.Forms.RadioButton()
        Me.dtpStartTime = New System.Windows.Forms.DateTimePicker()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTZ = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.pRequirements = New System.Windows.Forms.Panel()
        Me.buttAddRequirement = New System.Windows.Forms.Button()
        Me.gxRequirements = New Janus.Windows.GridEX.GridEX()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.torbeRias = New System.Windows.Forms.Panel()
        Me.buttAddChange = New System.Windows.Forms.Button()
        Me.gxActions = New Janus.Windows.GridEX.GridEX()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblStartTime = New System.Windows.Forms.Label()
        Me.cmbCategory = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHolidayDates.SuspendLayout()
        Me.pTarget.SuspendLayout()
        Me.pExpire.SuspendLayout()
        Me.pStart.SuspendLayout()
        Me.pRequirements.SuspendLayout()
        CType(Me.gxRequirements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.torbeRias.SuspendLayout()
        CType(Me.gxActions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.NewOverrideToolStripMenuItem, Me.NewMAOverrideToolStripMenuItem, Me.LocationLogsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(926, 24)
        Me.MenuStrip1.TabIndex = 90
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
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbCategory)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pHolidayDates)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cbRepeat)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttDelete)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pBG)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblMA)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtTitle)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttServiceEnable)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pTarget)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pExpire)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttSave)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblTZ)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttCancel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pRequirements)
        Me.SplitContainer1.Panel2.Controls.Add(Me.torbeRias)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label19)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pStart)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblStartTime)
        Me.SplitContainer1.Size = New System.Drawing.Size(926, 580)
        Me.SplitContainer1.SplitterDistance = 260
        Me.SplitContainer1.TabIndex = 91
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 0)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(926, 260)
        Me.gx.TabIndex = 88
        '
        'cbRepeat
        '
        Me.cbRepeat.AutoSize = True
        Me.cbRepeat.Enabled = False
        Me.cbRepeat.Location = New System.Drawing.Point(27, 260)
        Me.cbRepeat.Name = "cbRepeat"
        Me.cbRepeat.Size = New System.Drawing.Size(61, 17)
        Me.cbRepeat.TabIndex = 43
        Me.cbRepeat.Text = "Repeat"
        Me.cbRepeat.UseVisualStyleBackColor = True
        '
        'buttDelete
        '
        Me.buttDelete.BackColor = System.Drawing.Color.Linen
        Me.buttDelete.Location = New System.Drawing.Point(16, 282)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(118, 29)
        Me.buttDelete.TabIndex = 28
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = False
        '
        'pBG
        '
        Me.pBG.Location = New System.Drawing.Point(11, 235)
        Me.pBG.Name = "pBG"
        Me.pBG.Size = New System.Drawing.Size(23, 20)
        Me.pBG.TabIndex = 27
        Me.pBG.Visible = False
        '
        'pHolidayDates
        '
        Me.pHolidayDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pHolidayDates.Controls.Add(Me.dtpHoliday_Expire)
        Me.pHolidayDates.Controls.Add(Me.lblHolidayDetail)
        Me.pHolidayDates.Controls.Add(Me.dtpHoliday_Start)
        Me.pHolidayDates.Controls.Add(Me.cmbHoliday)
        Me.pHolidayDates.Controls.Add(Me.Label14)
        Me.pHolidayDates.Controls.Add(Me.Label13)
        Me.pHolidayDates.Controls.Add(Me.Label12)
        Me.pHolidayDates.Location = New System.Drawing.Point(11, 93)
        Me.pHolidayDates.Name = "pHolidayDates"
        Me.pHolidayDates.Size = New System.Drawing.Size(337, 160)
        Me.pHolidayDates.TabIndex = 38
        Me.pHolidayDates.Visible = False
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
        'cmbHoliday
        '
        Me.cmbHoliday.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHoliday.FormattingEnabled = True
        Me.cmbHoliday.Items.AddRange(New Object() {"Custom", "Black Friday", "Christmas Eve", "Christmas Day", "Easter Sat", "Easter Sun", "4th of July", "Labor Day", "Mardi Gras", "Martin Luther King Jr. Day", "Memorial Day", "New Years Eve", "New Years Day", "Thanksgiving"})
        Me.cmbHoliday.Location = New System.Drawing.Point(9, 24)
        Me.cmbHoliday.Name = "cmbHoliday"
        Me.cmbHoliday.Size = New System.Drawing.Size(171, 21)
        Me.cmbHoliday.TabIndex = 37
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(9, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 17)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "Expire Time"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(9, 45)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 21)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Start Time"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(12, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 20)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Holiday"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblMA
        '
        Me.lblMA.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblMA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMA.ForeColor = System.Drawing.Color.Black
        Me.lblMA.Location = New System.Drawing.Point(290, 254)
        Me.lblMA.Name = "lblMA"
        Me.lblMA.Size = New System.Drawing.Size(58, 31)
        Me.lblMA.TabIndex = 36
        Me.lblMA.Text = "MA Override"
        Me.lblMA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMA.Visible = False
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
        Me.buttServiceEnable.Location = New System.Drawing.Point(217, 24)
        Me.buttServiceEnable.Name = "buttServiceEnable"
        Me.buttServiceEnable.Size = New System.Drawing.Size(131, 23)
        Me.buttServiceEnable.TabIndex = 33
        Me.buttServiceEnable.Text = "Override Active"
        Me.buttServiceEnable.UseVisualStyleBackColor = False
        '
        'pTarget
        '
        Me.pTarget.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pTarget.Controls.Add(Me.rbTarget_Accounts)
        Me.pTarget.Controls.Add(Me.rbTarget_Public)
        Me.pTarget.Controls.Add(Me.rbTarget_All)
        Me.pTarget.Location = New System.Drawing.Point(130, 16)
        Me.pTarget.Name = "pTarget"
        Me.pTarget.Size = New System.Drawing.Size(60, 31)
        Me.pTarget.TabIndex = 21
        Me.pTarget.Visible = False
        '
        'rbTarget_Accounts
        '
        Me.rbTarget_Accounts.AutoSize = True
        Me.rbTarget_Accounts.Location = New System.Drawing.Point(5, 58)
        Me.rbTarget_Accounts.Name = "rbTarget_Accounts"
        Me.rbTarget_Accounts.Size = New System.Drawing.Size(90, 17)
        Me.rbTarget_Accounts.TabIndex = 36
        Me.rbTarget_Accounts.Text = "Account Calls"
        Me.rbTarget_Accounts.UseVisualStyleBackColor = True
        '
        'rbTarget_Public
        '
        Me.rbTarget_Public.AutoSize = True
        Me.rbTarget_Public.Location = New System.Drawing.Point(5, 35)
        Me.rbTarget_Public.Name = "rbTarget_Public"
        Me.rbTarget_Public.Size = New System.Drawing.Size(79, 17)
        Me.rbTarget_Public.TabIndex = 31
        Me.rbTarget_Public.Text = "Public Calls"
        Me.rbTarget_Public.UseVisualStyleBackColor = True
        '
        'rbTarget_All
        '
        Me.rbTarget_All.AutoSize = True
        Me.rbTarget_All.Location = New System.Drawing.Point(5, 12)
        Me.rbTarget_All.Name = "rbTarget_All"
        Me.rbTarget_All.Size = New System.Drawing.Size(61, 17)
        Me.rbTarget_All.TabIndex = 29
        Me.rbTarget_All.Text = "All Calls"
        Me.rbTarget_All.UseVisualStyleBackColor = True
        '
        'pExpire
        '
        Me.pExpire.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pExpire.Controls.Add(Me.lblEndLen)
        Me.pExpire.Controls.Add(Me.rbExpireAfter)
        Me.pExpire.Controls.Add(Me.rbExpireNever)
        Me.pExpire.Controls.Add(Me.dtpExpireTime)
        Me.pExpire.Location = New System.Drawing.Point(11, 181)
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
        Me.pStart.Location = New System.Drawing.Point(11, 93)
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
        'dtpStartTime
        '
        Me.dtpStartTime.Enabled = False
        Me.dtpStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartTime.Location = New System.Drawing.Point(7, 45)
        Me.dtpStartTime.Name = "dtpStartTime"
        Me.dtpStartTime.Size = New System.Drawing.Size(318, 20)
        Me.dtpStartTime.TabIndex = 11
        '
        'buttSave
        '
        Me.buttSave.Location = New System.Drawing.Point(154, 255)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(118, 29)
        Me.buttSave.TabIndex = 13
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(14, 169)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Expire Time"
        '
        'lblTZ
        '
        Me.lblTZ.AutoSize = True
        Me.lblTZ.ForeColor = System.Drawing.Color.Black
        Me.lblTZ.Location = New System.Drawing.Point(191, 80)
        Me.lblTZ.Name = "lblTZ"
        Me.lblTZ.Size = New System.Drawing.Size(115, 13)
        Me.lblTZ.TabIndex = 29
        Me.lblTZ.Text = "Eastern Standard Time"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(134, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Time Zone:"
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(154, 282)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(118, 29)
        Me.buttCancel.TabIndex = 14
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = False
        '
        'pRequirements
        '
        Me.pRequirements.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pRequirements.Controls.Add(Me.buttAddRequirement)
        Me.pRequirements.Controls.Add(Me.gxRequirements)
        Me.pRequirements.Controls.Add(Me.Label17)
        Me.pRequirements.Location = New System.Drawing.Point(364, 25)
        Me.pRequirements.Name = "pRequirements"
        Me.pRequirements.Size = New System.Drawing.Size(222, 288)
        Me.pRequirements.TabIndex = 95
        '
        'buttAddRequirement
        '
        Me.buttAddRequirement.Location = New System.Drawing.Point(5, 5)
        Me.buttAddRequirement.Name = "buttAddRequirement"
        Me.buttAddRequirement.Size = New System.Drawing.Size(210, 23)
        Me.buttAddRequirement.TabIndex = 94
        Me.buttAddRequirement.Text = "Manage Requirement"
        Me.buttAddRequirement.UseVisualStyleBackColor = True
        '
        'gxRequirements
        '
        Me.gxRequirements.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxRequirements.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxRequirements.GroupByBoxVisible = False
        Me.gxRequirements.Location = New System.Drawing.Point(3, 46)
        Me.gxRequirements.Name = "gxRequirements"
        Me.gxRequirements.Size = New System.Drawing.Size(212, 235)
        Me.gxRequirements.TabIndex = 89
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(4, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(108, 20)
        Me.Label17.TabIndex = 90
        Me.Label17.Text = "Requirement List"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'torbeRias
        '
        Me.torbeRias.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.torbeRias.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.torbeRias.Controls.Add(Me.buttAddChange)
        Me.torbeRias.Controls.Add(Me.gxActions)
        Me.torbeRias.Controls.Add(Me.Label16)
        Me.torbeRias.Location = New System.Drawing.Point(598, 25)
        Me.torbeRias.Name = "torbeRias"
        Me.torbeRias.Size = New System.Drawing.Size(325, 288)
        Me.torbeRias.TabIndex = 97
        '
        'buttAddChange
        '
        Me.buttAddChange.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttAddChange.Location = New System.Drawing.Point(55, 5)
        Me.buttAddChange.Name = "buttAddChange"
        Me.buttAddChange.Size = New System.Drawing.Size(210, 23)
        Me.buttAddChange.TabIndex = 95
        Me.buttAddChange.Text = "Manage Actions"
        Me.buttAddChange.UseVisualStyleBackColor = True
        '
        'gxActions
        '
        Me.gxActions.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxActions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gxActions.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxActions.GroupByBoxVisible = False
        Me.gxActions.Location = New System.Drawing.Point(3, 46)
        Me.gxActions.Name = "gxActions"
        Me.gxActions.Size = New System.Drawing.Size(315, 235)
        Me.gxActions.TabIndex = 92
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(5, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 20)
        Me.Label16.TabIndex = 93
        Me.Label16.Text = "Action List"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(600, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 25)
        Me.Label20.TabIndex = 98
        Me.Label20.Text = "Actions"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(366, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 25)
        Me.Label19.TabIndex = 96
        Me.Label19.Text = "Requirements"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(13, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 25)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Title"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblStartTime
        '
        Me.lblStartTime.ForeColor = System.Drawing.Color.DimGray
        Me.lblStartTime.Location = New System.Drawing.Point(14, 72)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.Size = New System.Drawing.Size(78, 22)
        Me.lblStartTime.TabIndex = 8
        Me.lblStartTime.Text = "Start Time"
        Me.lblStartTime.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbCategory
        '
        Me.cmbCategory.FormattingEnabled = True
        Me.cmbCategory.Location = New System.Drawing.Point(12, 52)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(121, 21)
        Me.cmbCategory.TabIndex = 99
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(135, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 25)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Category"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'uc_Overridesv3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "uc_Overridesv3"
        Me.Size = New System.Drawing.Size(926, 604)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHolidayDates.ResumeLayout(False)
        Me.pTarget.ResumeLayout(False)
        Me.pTarget.PerformLayout()
        Me.pExpire.ResumeLayout(False)
        Me.pExpire.PerformLayout()
        Me.pStart.ResumeLayout(False)
        Me.pStart.PerformLayout()
        Me.pRequirements.ResumeLayout(False)
        CType(Me.gxRequirements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.torbeRias.ResumeLayout(False)
        CType(Me.gxActions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewOverrideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMAOverrideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocationLogsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents pHolidayDates As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dtpHoliday_Expire As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblHolidayDetail As System.Windows.Forms.Label
    Friend WithEvents dtpHoliday_Start As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbHoliday As System.Windows.Forms.ComboBox
    Friend WithEvents lblMA As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents buttServiceEnable As System.Windows.Forms.Button
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents pBG As System.Windows.Forms.Panel
    Friend WithEvents pTarget As System.Windows.Forms.Panel
    Friend WithEvents pExpire As System.Windows.Forms.Panel
    Friend WithEvents lblEndLen As System.Windows.Forms.Label
    Friend WithEvents rbExpireAfter As System.Windows.Forms.RadioButton
    Friend WithEvents rbExpireNever As System.Windows.Forms.RadioButton
    Friend WithEvents dtpExpireTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents pStart As System.Windows.Forms.Panel
    Friend WithEvents lblStartLen As System.Windows.Forms.Label
    Friend WithEvents rbStartDT As System.Windows.Forms.RadioButton
    Friend WithEvents rbStartNow As System.Windows.Forms.RadioButton
    Friend WithEvents dtpStartTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents lblStartTime As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTZ As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents rbTarget_Public As System.Windows.Forms.RadioButton
    Friend WithEvents rbTarget_All As System.Windows.Forms.RadioButton
    Friend WithEvents rbTarget_Accounts As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents gxRequirements As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents gxActions As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents pRequirements As System.Windows.Forms.Panel
    Friend WithEvents buttAddRequirement As System.Windows.Forms.Button
    Friend WithEvents torbeRias As System.Windows.Forms.Panel
    Friend WithEvents buttAddChange As System.Windows.Forms.Button
    Friend WithEvents cbRepeat As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
