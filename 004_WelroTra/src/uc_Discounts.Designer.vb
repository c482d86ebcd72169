<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_Discounts
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.p = New System.Windows.Forms.Panel()
        Me.pSingleCode = New System.Windows.Forms.Panel()
        Me.cbCouponUnlimited = New System.Windows.Forms.CheckBox()
        Me.buttCoupon__Cancel = New System.Windows.Forms.Button()
        Me.buttCoupon__Save = New System.Windows.Forms.Button()
        Me.txtCouponUseLimit = New System.Windows.Forms.TextBox()
        Me.txtCouponCode = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pSetofCodes = New System.Windows.Forms.Panel()
        Me.cbSet_Unlimited = New System.Windows.Forms.CheckBox()
        Me.txtSet_Qty = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.buttSetofCode__Cancel = New System.Windows.Forms.Button()
        Me.buttSetofCode__Save = New System.Windows.Forms.Button()
        Me.txtSet_UseLimit = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblBold = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.gxCodes = New Janus.Windows.GridEX.GridEX()
        Me.cbActive = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.buttTargetLocations = New System.Windows.Forms.Button()
        Me.buttTargetServices = New System.Windows.Forms.Button()
        Me.ButtSave = New System.Windows.Forms.Button()
        Me.rbDT__Expires = New System.Windows.Forms.RadioButton()
        Me.rbDT__Forever = New System.Windows.Forms.RadioButton()
        Me.pDates = New System.Windows.Forms.Panel()
        Me.lblDateDiff = New System.Windows.Forms.Label()
        Me.dtpExpire = New System.Windows.Forms.DateTimePicker()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtCustomer_Lineitem = New System.Windows.Forms.TextBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblAmt_Percent = New System.Windows.Forms.Label()
        Me.lblAmt_Dollar = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.buttAddCode = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.NewEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p.SuspendLayout()
        Me.pSingleCode.SuspendLayout()
        Me.pSetofCodes.SuspendLayout()
        CType(Me.gxCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDates.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(0, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Discounts"
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 37)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(723, 173)
        Me.gx.TabIndex = 25
        '
        'p
        '
        Me.p.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.p.Controls.Add(Me.pSingleCode)
        Me.p.Controls.Add(Me.pSetofCodes)
        Me.p.Controls.Add(Me.lblBold)
        Me.p.Controls.Add(Me.Label9)
        Me.p.Controls.Add(Me.txtAmount)
        Me.p.Controls.Add(Me.gxCodes)
        Me.p.Controls.Add(Me.cbActive)
        Me.p.Controls.Add(Me.Label7)
        Me.p.Controls.Add(Me.Label6)
        Me.p.Controls.Add(Me.buttTargetLocations)
        Me.p.Controls.Add(Me.buttTargetServices)
        Me.p.Controls.Add(Me.ButtSave)
        Me.p.Controls.Add(Me.rbDT__Expires)
        Me.p.Controls.Add(Me.rbDT__Forever)
        Me.p.Controls.Add(Me.pDates)
        Me.p.Controls.Add(Me.Label12)
        Me.p.Controls.Add(Me.txtCustomer_Lineitem)
        Me.p.Controls.Add(Me.txtTitle)
        Me.p.Controls.Add(Me.lblAmt_Percent)
        Me.p.Controls.Add(Me.lblAmt_Dollar)
        Me.p.Controls.Add(Me.Label4)
        Me.p.Controls.Add(Me.buttDelete)
        Me.p.Controls.Add(Me.buttAddCode)
        Me.p.Controls.Add(Me.Label8)
        Me.p.Controls.Add(Me.Label2)
        Me.p.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.p.Location = New System.Drawing.Point(0, 210)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(723, 251)
        Me.p.TabIndex = 27
        '
        'pSingleCode
        '
        Me.pSingleCode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pSingleCode.Controls.Add(Me.cbCouponUnlimited)
        Me.pSingleCode.Controls.Add(Me.buttCoupon__Cancel)
        Me.pSingleCode.Controls.Add(Me.buttCoupon__Save)
        Me.pSingleCode.Controls.Add(Me.txtCouponUseLimit)
        Me.pSingleCode.Controls.Add(Me.txtCouponCode)
        Me.pSingleCode.Controls.Add(Me.Label3)
        Me.pSingleCode.Controls.Add(Me.Label5)
        Me.pSingleCode.Location = New System.Drawing.Point(259, 63)
        Me.pSingleCode.Margin = New System.Windows.Forms.Padding(2)
        Me.pSingleCode.Name = "pSingleCode"
        Me.pSingleCode.Size = New System.Drawing.Size(162, 128)
        Me.pSingleCode.TabIndex = 43
        Me.pSingleCode.TabStop = True
        Me.pSingleCode.Visible = False
        '
        'cbCouponUnlimited
        '
        Me.cbCouponUnlimited.AutoSize = True
        Me.cbCouponUnlimited.Location = New System.Drawing.Point(63, 64)
        Me.cbCouponUnlimited.Margin = New System.Windows.Forms.Padding(2)
        Me.cbCouponUnlimited.Name = "cbCouponUnlimited"
        Me.cbCouponUnlimited.Size = New System.Drawing.Size(69, 17)
        Me.cbCouponUnlimited.TabIndex = 39
        Me.cbCouponUnlimited.Text = "Unlimited"
        Me.cbCouponUnlimited.UseVisualStyleBackColor = True
        '
        'buttCoupon__Cancel
        '
        Me.buttCoupon__Cancel.Location = New System.Drawing.Point(77, 98)
        Me.buttCoupon__Cancel.Name = "buttCoupon__Cancel"
        Me.buttCoupon__Cancel.Size = New System.Drawing.Size(53, 23)
        Me.buttCoupon__Cancel.TabIndex = 38
        Me.buttCoupon__Cancel.Text = "Cancel"
        Me.buttCoupon__Cancel.UseVisualStyleBackColor = True
        '
        'buttCoupon__Save
        '
        Me.buttCoupon__Save.Location = New System.Drawing.Point(18, 98)
        Me.buttCoupon__Save.Name = "buttCoupon__Save"
        Me.buttCoupon__Save.Size = New System.Drawing.Size(53, 23)
        Me.buttCoupon__Save.TabIndex = 37
        Me.buttCoupon__Save.Text = "Save"
        Me.buttCoupon__Save.UseVisualStyleBackColor = True
        '
        'txtCouponUseLimit
        '
        Me.txtCouponUseLimit.Location = New System.Drawing.Point(5, 64)
        Me.txtCouponUseLimit.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCouponUseLimit.Name = "txtCouponUseLimit"
        Me.txtCouponUseLimit.Size = New System.Drawing.Size(57, 20)
        Me.txtCouponUseLimit.TabIndex = 35
        Me.txtCouponUseLimit.Text = "1"
        '
        'txtCouponCode
        '
        Me.txtCouponCode.Location = New System.Drawing.Point(5, 31)
        Me.txtCouponCode.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCouponCode.MaxLength = 50
        Me.txtCouponCode.Name = "txtCouponCode"
        Me.txtCouponCode.Size = New System.Drawing.Size(144, 20)
        Me.txtCouponCode.TabIndex = 28
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(8, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Coupon Code"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(8, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 36
        Me.Label5.Text = "Use Limit"
        '
        'pSetofCodes
        '
        Me.pSetofCodes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pSetofCodes.Controls.Add(Me.cbSet_Unlimited)
        Me.pSetofCodes.Controls.Add(Me.txtSet_Qty)
        Me.pSetofCodes.Controls.Add(Me.Label10)
        Me.pSetofCodes.Controls.Add(Me.buttSetofCode__Cancel)
        Me.pSetofCodes.Controls.Add(Me.buttSetofCode__Save)
        Me.pSetofCodes.Controls.Add(Me.txtSet_UseLimit)
        Me.pSetofCodes.Controls.Add(Me.Label11)
        Me.pSetofCodes.Location = New System.Drawing.Point(250, 56)
        Me.pSetofCodes.Margin = New System.Windows.Forms.Padding(2)
        Me.pSetofCodes.Name = "pSetofCodes"
        Me.pSetofCodes.Size = New System.Drawing.Size(162, 110)
        Me.pSetofCodes.TabIndex = 52
        Me.pSetofCodes.TabStop = True
        Me.pSetofCodes.Visible = False
        '
        'cbSet_Unlimited
        '
        Me.cbSet_Unlimited.AutoSize = True
        Me.cbSet_Unlimited.Location = New System.Drawing.Point(73, 57)
        Me.cbSet_Unlimited.Margin = New System.Windows.Forms.Padding(2)
        Me.cbSet_Unlimited.Name = "cbSet_Unlimited"
        Me.cbSet_Unlimited.Size = New System.Drawing.Size(69, 17)
        Me.cbSet_Unlimited.TabIndex = 41
        Me.cbSet_Unlimited.Text = "Unlimited"
        Me.cbSet_Unlimited.UseVisualStyleBackColor = True
        '
        'txtSet_Qty
        '
        Me.txtSet_Qty.Location = New System.Drawing.Point(15, 22)
        Me.txtSet_Qty.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSet_Qty.Name = "txtSet_Qty"
        Me.txtSet_Qty.Size = New System.Drawing.Size(57, 20)
        Me.txtSet_Qty.TabIndex = 39
        Me.txtSet_Qty.Text = "100"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(17, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 13)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Qty"
        '
        'buttSetofCode__Cancel
        '
        Me.buttSetofCode__Cancel.Location = New System.Drawing.Point(81, 80)
        Me.buttSetofCode__Cancel.Name = "buttSetofCode__Cancel"
        Me.buttSetofCode__Cancel.Size = New System.Drawing.Size(53, 23)
        Me.buttSetofCode__Cancel.TabIndex = 38
        Me.buttSetofCode__Cancel.Text = "Cancel"
        Me.buttSetofCode__Cancel.UseVisualStyleBackColor = True
        '
        'buttSetofCode__Save
        '
        Me.buttSetofCode__Save.Location = New System.Drawing.Point(22, 80)
        Me.buttSetofCode__Save.Name = "buttSetofCode__Save"
        Me.buttSetofCode__Save.Size = New System.Drawing.Size(53, 23)
        Me.buttSetofCode__Save.TabIndex = 37
        Me.buttSetofCode__Save.Text = "Save"
        Me.buttSetofCode__Save.UseVisualStyleBackColor = True
        '
        'txtSet_UseLimit
        '
        Me.txtSet_UseLimit.Location = New System.Drawing.Point(15, 56)
        Me.txtSet_UseLimit.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSet_UseLimit.Name = "txtSet_UseLimit"
        Me.txtSet_UseLimit.Size = New System.Drawing.Size(57, 20)
        Me.txtSet_UseLimit.TabIndex = 35
        Me.txtSet_UseLimit.Text = "1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(17, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 13)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Use Limit"
        '
        'lblBold
        '
        Me.lblBold.AutoSize = True
        Me.lblBold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBold.ForeColor = System.Drawing.Color.DimGray
        Me.lblBold.Location = New System.Drawing.Point(278, 19)
        Me.lblBold.Name = "lblBold"
        Me.lblBold.Size = New System.Drawing.Size(16, 13)
        Me.lblBold.TabIndex = 51
        Me.lblBold.Text = "%"
        Me.lblBold.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(232, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 13)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "or"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(185, 16)
        Me.txtAmount.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAmount.MaxLength = 50
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(90, 20)
        Me.txtAmount.TabIndex = 46
        '
        'gxCodes
        '
        Me.gxCodes.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxCodes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gxCodes.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxCodes.GroupByBoxVisible = False
        Me.gxCodes.Location = New System.Drawing.Point(320, 33)
        Me.gxCodes.Name = "gxCodes"
        Me.gxCodes.Size = New System.Drawing.Size(237, 188)
        Me.gxCodes.TabIndex = 41
        '
        'cbActive
        '
        Me.cbActive.AutoSize = True
        Me.cbActive.Location = New System.Drawing.Point(185, 67)
        Me.cbActive.Margin = New System.Windows.Forms.Padding(2)
        Me.cbActive.Name = "cbActive"
        Me.cbActive.Size = New System.Drawing.Size(111, 17)
        Me.cbActive.TabIndex = 42
        Me.cbActive.Text = "Discount is Active"
        Me.cbActive.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(14, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(87, 13)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "Target Locations"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(14, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Target Services"
        '
        'buttTargetLocations
        '
        Me.buttTargetLocations.Location = New System.Drawing.Point(12, 93)
        Me.buttTargetLocations.Margin = New System.Windows.Forms.Padding(2)
        Me.buttTargetLocations.Name = "buttTargetLocations"
        Me.buttTargetLocations.Size = New System.Drawing.Size(143, 19)
        Me.buttTargetLocations.TabIndex = 38
        Me.buttTargetLocations.Text = "All Locations"
        Me.buttTargetLocations.UseVisualStyleBackColor = True
        '
        'buttTargetServices
        '
        Me.buttTargetServices.Location = New System.Drawing.Point(12, 57)
        Me.buttTargetServices.Margin = New System.Windows.Forms.Padding(2)
        Me.buttTargetServices.Name = "buttTargetServices"
        Me.buttTargetServices.Size = New System.Drawing.Size(143, 19)
        Me.buttTargetServices.TabIndex = 37
        Me.buttTargetServices.Text = "All Services"
        Me.buttTargetServices.UseVisualStyleBackColor = True
        '
        'ButtSave
        '
        Me.ButtSave.Location = New System.Drawing.Point(190, 157)
        Me.ButtSave.Name = "ButtSave"
        Me.ButtSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtSave.TabIndex = 28
        Me.ButtSave.Text = "Save"
        Me.ButtSave.UseVisualStyleBackColor = True
        '
        'rbDT__Expires
        '
        Me.rbDT__Expires.AutoSize = True
        Me.rbDT__Expires.Location = New System.Drawing.Point(16, 138)
        Me.rbDT__Expires.Margin = New System.Windows.Forms.Padding(2)
        Me.rbDT__Expires.Name = "rbDT__Expires"
        Me.rbDT__Expires.Size = New System.Drawing.Size(119, 17)
        Me.rbDT__Expires.TabIndex = 34
        Me.rbDT__Expires.TabStop = True
        Me.rbDT__Expires.Text = "Start && Expire Dates"
        Me.rbDT__Expires.UseVisualStyleBackColor = True
        '
        'rbDT__Forever
        '
        Me.rbDT__Forever.AutoSize = True
        Me.rbDT__Forever.Location = New System.Drawing.Point(16, 119)
        Me.rbDT__Forever.Margin = New System.Windows.Forms.Padding(2)
        Me.rbDT__Forever.Name = "rbDT__Forever"
        Me.rbDT__Forever.Size = New System.Drawing.Size(91, 17)
        Me.rbDT__Forever.TabIndex = 33
        Me.rbDT__Forever.TabStop = True
        Me.rbDT__Forever.Text = "Never Expires"
        Me.rbDT__Forever.UseVisualStyleBackColor = True
        '
        'pDates
        '
        Me.pDates.Controls.Add(Me.lblDateDiff)
        Me.pDates.Controls.Add(Me.dtpExpire)
        Me.pDates.Controls.Add(Me.dtpStart)
        Me.pDates.Controls.Add(Me.Label13)
        Me.pDates.Controls.Add(Me.Label14)
        Me.pDates.Enabled = False
        Me.pDates.Location = New System.Drawing.Point(12, 161)
        Me.pDates.Margin = New System.Windows.Forms.Padding(2)
        Me.pDates.Name = "pDates"
        Me.pDates.Size = New System.Drawing.Size(153, 84)
        Me.pDates.TabIndex = 32
        '
        'lblDateDiff
        '
        Me.lblDateDiff.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDateDiff.Location = New System.Drawing.Point(101, 17)
        Me.lblDateDiff.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblDateDiff.Name = "lblDateDiff"
        Me.lblDateDiff.Size = New System.Drawing.Size(50, 53)
        Me.lblDateDiff.TabIndex = 48
        Me.lblDateDiff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpExpire
        '
        Me.dtpExpire.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpExpire.Location = New System.Drawing.Point(10, 50)
        Me.dtpExpire.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpExpire.Name = "dtpExpire"
        Me.dtpExpire.Size = New System.Drawing.Size(86, 20)
        Me.dtpExpire.TabIndex = 47
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStart.Location = New System.Drawing.Point(10, 14)
        Me.dtpStart.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(86, 20)
        Me.dtpStart.TabIndex = 46
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(12, 1)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 13)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "Start Time"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(12, 37)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 13)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "Expire Time"
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(187, 93)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 25)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Customer Lineitem"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCustomer_Lineitem
        '
        Me.txtCustomer_Lineitem.Location = New System.Drawing.Point(185, 118)
        Me.txtCustomer_Lineitem.Margin = New System.Windows.Forms.Padding(2)
        Me.txtCustomer_Lineitem.MaxLength = 200
        Me.txtCustomer_Lineitem.Name = "txtCustomer_Lineitem"
        Me.txtCustomer_Lineitem.Size = New System.Drawing.Size(130, 20)
        Me.txtCustomer_Lineitem.TabIndex = 27
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(12, 16)
        Me.txtTitle.Margin = New System.Windows.Forms.Padding(2)
        Me.txtTitle.MaxLength = 50
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(144, 20)
        Me.txtTitle.TabIndex = 0
        '
        'lblAmt_Percent
        '
        Me.lblAmt_Percent.AutoSize = True
        Me.lblAmt_Percent.ForeColor = System.Drawing.Color.DimGray
        Me.lblAmt_Percent.Location = New System.Drawing.Point(206, 37)
        Me.lblAmt_Percent.Name = "lblAmt_Percent"
        Me.lblAmt_Percent.Size = New System.Drawing.Size(15, 13)
        Me.lblAmt_Percent.TabIndex = 48
        Me.lblAmt_Percent.Text = "%"
        '
        'lblAmt_Dollar
        '
        Me.lblAmt_Dollar.AutoSize = True
        Me.lblAmt_Dollar.ForeColor = System.Drawing.Color.DimGray
        Me.lblAmt_Dollar.Location = New System.Drawing.Point(260, 37)
        Me.lblAmt_Dollar.Name = "lblAmt_Dollar"
        Me.lblAmt_Dollar.Size = New System.Drawing.Size(13, 13)
        Me.lblAmt_Dollar.TabIndex = 49
        Me.lblAmt_Dollar.Text = "$"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(322, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 13)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "Coupon Code List"
        '
        'buttDelete
        '
        Me.buttDelete.Location = New System.Drawing.Point(190, 190)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(75, 23)
        Me.buttDelete.TabIndex = 53
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = True
        '
        'buttAddCode
        '
        Me.buttAddCode.Location = New System.Drawing.Point(420, 11)
        Me.buttAddCode.Name = "buttAddCode"
        Me.buttAddCode.Size = New System.Drawing.Size(121, 23)
        Me.buttAddCode.TabIndex = 45
        Me.buttAddCode.Text = "New Code(s)"
        Me.buttAddCode.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(188, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 16)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "Discount Amount"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(14, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 16)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Title"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewEntryToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(723, 24)
        Me.MenuStrip1.TabIndex = 29
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'NewEntryToolStripMenuItem
        '
        Me.NewEntryToolStripMenuItem.Name = "NewEntryToolStripMenuItem"
        Me.NewEntryToolStripMenuItem.Size = New System.Drawing.Size(73, 20)
        Me.NewEntryToolStripMenuItem.Text = "&New Entry"
        '
        'uc_Discounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "uc_Discounts"
        Me.Size = New System.Drawing.Size(723, 461)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.pSingleCode.ResumeLayout(False)
        Me.pSingleCode.PerformLayout()
        Me.pSetofCodes.ResumeLayout(False)
        Me.pSetofCodes.PerformLayout()
        CType(Me.gxCodes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pDates.ResumeLayout(False)
        Me.pDates.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents p As Panel
    Friend WithEvents ButtSave As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents NewEntryToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label2 As Label
    Friend WithEvents txtTitle As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtCouponCode As TextBox
    Friend WithEvents rbDT__Expires As RadioButton
    Friend WithEvents rbDT__Forever As RadioButton
    Friend WithEvents pDates As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtCouponUseLimit As TextBox
    Friend WithEvents gxCodes As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents buttTargetLocations As Button
    Friend WithEvents buttTargetServices As Button
    Friend WithEvents pSingleCode As Panel
    Friend WithEvents cbActive As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents buttAddCode As Button
    Friend WithEvents buttCoupon__Cancel As Button
    Friend WithEvents buttCoupon__Save As Button
    Friend WithEvents dtpStart As DateTimePicker
    Friend WithEvents dtpExpire As DateTimePicker
    Friend WithEvents Label8 As Label
    Friend WithEvents txtAmount As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents lblAmt_Dollar As Label
    Friend WithEvents lblAmt_Percent As Label
    Friend WithEvents lblBold As Label
    Friend WithEvents pSetofCodes As Panel
    Friend WithEvents buttSetofCode__Cancel As Button
    Friend WithEvents buttSetofCode__Save As Button
    Friend WithEvents txtSet_UseLimit As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtSet_Qty As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents cbCouponUnlimited As CheckBox
    Friend WithEvents cbSet_Unlimited As CheckBox
    Friend WithEvents lblDateDiff As Label
    Friend WithEvents buttDelete As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents txtCustomer_Lineitem As TextBox
End Class
