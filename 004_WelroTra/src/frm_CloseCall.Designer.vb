<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CloseCall
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.rbComplete = New System.Windows.Forms.RadioButton
		Me.rbCancel = New System.Windows.Forms.RadioButton
		Me.rbGOA = New System.Windows.Forms.RadioButton
		Me.lblComplete = New System.Windows.Forms.Label
		Me.lblCancel = New System.Windows.Forms.Label
		Me.lblGOA = New System.Windows.Forms.Label
		Me.txtInvoice = New System.Windows.Forms.TextBox
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.txtLastInvoice = New System.Windows.Forms.TextBox
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.txtCurrentPO = New System.Windows.Forms.TextBox
		Me.txtExtraInfo = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.txtCancelReason = New System.Windows.Forms.TextBox
		Me.cmbTech = New System.Windows.Forms.ComboBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.txtCustomerAddress = New System.Windows.Forms.TextBox
		Me.Label11 = New System.Windows.Forms.Label
		Me.txtCustomerName = New System.Windows.Forms.TextBox
		Me.cbCheck = New System.Windows.Forms.CheckBox
		Me.cbCash = New System.Windows.Forms.CheckBox
		Me.cbCredit = New System.Windows.Forms.CheckBox
		Me.cbAccount = New System.Windows.Forms.CheckBox
		Me.txtCredit = New System.Windows.Forms.TextBox
		Me.txtCash = New System.Windows.Forms.TextBox
		Me.txtCheck = New System.Windows.Forms.TextBox
		Me.txtAccount = New System.Windows.Forms.TextBox
		Me.buttCompleteClose = New System.Windows.Forms.Button
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.cmbCancel_Reason_Canned = New System.Windows.Forms.ComboBox
		Me.txtParts = New System.Windows.Forms.TextBox
		Me.txtLabor = New System.Windows.Forms.TextBox
		Me.txtTax = New System.Windows.Forms.TextBox
		Me.lblTax = New System.Windows.Forms.Label
		Me.lblLabor = New System.Windows.Forms.Label
		Me.lblParts = New System.Windows.Forms.Label
		Me.txtMileage = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.lblTitle = New System.Windows.Forms.Label
		Me.lblCycle = New System.Windows.Forms.Label
		Me.txtCycleTime = New System.Windows.Forms.TextBox
		Me.GroupBox4 = New System.Windows.Forms.GroupBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.txtLSLength = New System.Windows.Forms.TextBox
		Me.txtLSTotal = New System.Windows.Forms.TextBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.txtCostofGoods = New System.Windows.Forms.TextBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.gxAA = New Janus.Windows.GridEX.GridEX
		Me.Label16 = New System.Windows.Forms.Label
		CType(Me.gxAA, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'rbComplete
		'
		Me.rbComplete.Location = New System.Drawing.Point(56, 40)
		Me.rbComplete.Name = "rbComplete"
		Me.rbComplete.Size = New System.Drawing.Size(16, 24)
		Me.rbComplete.TabIndex = 0
		'
		'rbCancel
		'
		Me.rbCancel.Location = New System.Drawing.Point(120, 40)
		Me.rbCancel.Name = "rbCancel"
		Me.rbCancel.Size = New System.Drawing.Size(16, 24)
		Me.rbCancel.TabIndex = 2
		'
		'rbGOA
		'
		Me.rbGOA.Location = New System.Drawing.Point(184, 40)
		Me.rbGOA.Name = "rbGOA"
		Me.rbGOA.Size = New System.Drawing.Size(16, 24)
		Me.rbGOA.TabIndex = 3
		'
		'lblComplete
		'
		Me.lblComplete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblComplete.Location = New System.Drawing.Point(25, 64)
		Me.lblComplete.Name = "lblComplete"
		Me.lblComplete.Size = New System.Drawing.Size(72, 16)
		Me.lblComplete.TabIndex = 4
		Me.lblComplete.Text = "Complete"
		Me.lblComplete.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblCancel
		'
		Me.lblCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCancel.Location = New System.Drawing.Point(96, 64)
		Me.lblCancel.Name = "lblCancel"
		Me.lblCancel.Size = New System.Drawing.Size(56, 16)
		Me.lblCancel.TabIndex = 5
		Me.lblCancel.Text = "Cancel"
		Me.lblCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblGOA
		'
		Me.lblGOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGOA.Location = New System.Drawing.Point(168, 64)
		Me.lblGOA.Name = "lblGOA"
		Me.lblGOA.Size = New System.Drawing.Size(40, 16)
		Me.lblGOA.TabIndex = 6
		Me.lblGOA.Text = "GOA"
		Me.lblGOA.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'txtInvoice
		'
		Me.txtInvoice.Location = New System.Drawing.Point(112, 168)
		Me.txtInvoice.Name = "txtInvoice"
		Me.txtInvoice.Size = New System.Drawing.Size(112, 20)
		Me.txtInvoice.TabIndex = 7
		'
		'GroupBox1
		'
		Me.GroupBox1.Location = New System.Drawing.Point(8, 144)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(232, 8)
		Me.GroupBox1.TabIndex = 8
		Me.GroupBox1.TabStop = False
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(8, 168)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(96, 16)
		Me.Label4.TabIndex = 9
		Me.Label4.Text = "Invoice Number:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(8, 192)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(96, 16)
		Me.Label5.TabIndex = 11
		Me.Label5.Text = "Last Invoice:"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'txtLastInvoice
		'
		Me.txtLastInvoice.BackColor = System.Drawing.Color.Silver
		Me.txtLastInvoice.Location = New System.Drawing.Point(112, 192)
		Me.txtLastInvoice.Name = "txtLastInvoice"
		Me.txtLastInvoice.Size = New System.Drawing.Size(112, 20)
		Me.txtLastInvoice.TabIndex = 10
		'
		'GroupBox2
		'
		Me.GroupBox2.Location = New System.Drawing.Point(8, 256)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(232, 8)
		Me.GroupBox2.TabIndex = 12
		Me.GroupBox2.TabStop = False
		'
		'Label6
		'
		Me.Label6.Location = New System.Drawing.Point(10, 268)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(48, 31)
		Me.Label6.TabIndex = 14
		Me.Label6.Text = "Current PO"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtCurrentPO
		'
		Me.txtCurrentPO.Location = New System.Drawing.Point(64, 272)
		Me.txtCurrentPO.Name = "txtCurrentPO"
		Me.txtCurrentPO.Size = New System.Drawing.Size(168, 20)
		Me.txtCurrentPO.TabIndex = 13
		'
		'txtExtraInfo
		'
		Me.txtExtraInfo.Location = New System.Drawing.Point(64, 304)
		Me.txtExtraInfo.Multiline = True
		Me.txtExtraInfo.Name = "txtExtraInfo"
		Me.txtExtraInfo.Size = New System.Drawing.Size(168, 40)
		Me.txtExtraInfo.TabIndex = 15
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(10, 304)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(48, 32)
		Me.Label7.TabIndex = 16
		Me.Label7.Text = "Extra Info"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'Label8
		'
		Me.Label8.Location = New System.Drawing.Point(2, 357)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(56, 32)
		Me.Label8.TabIndex = 18
		Me.Label8.Text = "Reason for Cancel"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'txtCancelReason
		'
		Me.txtCancelReason.Location = New System.Drawing.Point(64, 352)
		Me.txtCancelReason.Multiline = True
		Me.txtCancelReason.Name = "txtCancelReason"
		Me.txtCancelReason.Size = New System.Drawing.Size(168, 40)
		Me.txtCancelReason.TabIndex = 17
		'
		'cmbTech
		'
		Me.cmbTech.BackColor = System.Drawing.Color.MistyRose
		Me.cmbTech.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbTech.Location = New System.Drawing.Point(152, 224)
		Me.cmbTech.Name = "cmbTech"
		Me.cmbTech.Size = New System.Drawing.Size(80, 21)
		Me.cmbTech.TabIndex = 20
		Me.cmbTech.Visible = False
		'
		'Label9
		'
		Me.Label9.Location = New System.Drawing.Point(16, 219)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(48, 29)
		Me.Label9.TabIndex = 21
		Me.Label9.Text = "Tech on Call"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomRight
		Me.Label9.Visible = False
		'
		'Label10
		'
		Me.Label10.Location = New System.Drawing.Point(8, 120)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(56, 16)
		Me.Label10.TabIndex = 23
		Me.Label10.Text = "Address"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomRight
		'
		'txtCustomerAddress
		'
		Me.txtCustomerAddress.BackColor = System.Drawing.Color.Silver
		Me.txtCustomerAddress.Location = New System.Drawing.Point(72, 120)
		Me.txtCustomerAddress.Name = "txtCustomerAddress"
		Me.txtCustomerAddress.Size = New System.Drawing.Size(160, 20)
		Me.txtCustomerAddress.TabIndex = 22
		Me.txtCustomerAddress.TabStop = False
		'
		'Label11
		'
		Me.Label11.Location = New System.Drawing.Point(8, 88)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(56, 32)
		Me.Label11.TabIndex = 25
		Me.Label11.Text = "Customer Name"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtCustomerName
		'
		Me.txtCustomerName.BackColor = System.Drawing.Color.Silver
		Me.txtCustomerName.Location = New System.Drawing.Point(72, 96)
		Me.txtCustomerName.Name = "txtCustomerName"
		Me.txtCustomerName.Size = New System.Drawing.Size(160, 20)
		Me.txtCustomerName.TabIndex = 24
		Me.txtCustomerName.TabStop = False
		'
		'cbCheck
		'
		Me.cbCheck.Appearance = System.Windows.Forms.Appearance.Button
		Me.cbCheck.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbCheck.Location = New System.Drawing.Point(262, 48)
		Me.cbCheck.Name = "cbCheck"
		Me.cbCheck.Size = New System.Drawing.Size(72, 16)
		Me.cbCheck.TabIndex = 26
		Me.cbCheck.Text = "Check"
		Me.cbCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cbCheck.UseCompatibleTextRendering = True
		'
		'cbCash
		'
		Me.cbCash.Appearance = System.Windows.Forms.Appearance.Button
		Me.cbCash.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbCash.Location = New System.Drawing.Point(334, 48)
		Me.cbCash.Name = "cbCash"
		Me.cbCash.Size = New System.Drawing.Size(72, 16)
		Me.cbCash.TabIndex = 27
		Me.cbCash.Text = "Cash"
		Me.cbCash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cbCash.UseCompatibleTextRendering = True
		'
		'cbCredit
		'
		Me.cbCredit.Appearance = System.Windows.Forms.Appearance.Button
		Me.cbCredit.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbCredit.Location = New System.Drawing.Point(406, 48)
		Me.cbCredit.Name = "cbCredit"
		Me.cbCredit.Size = New System.Drawing.Size(72, 16)
		Me.cbCredit.TabIndex = 28
		Me.cbCredit.Text = "Credit"
		Me.cbCredit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cbCredit.UseCompatibleTextRendering = True
		'
		'cbAccount
		'
		Me.cbAccount.Appearance = System.Windows.Forms.Appearance.Button
		Me.cbAccount.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbAccount.Location = New System.Drawing.Point(262, 87)
		Me.cbAccount.Name = "cbAccount"
		Me.cbAccount.Size = New System.Drawing.Size(144, 16)
		Me.cbAccount.TabIndex = 29
		Me.cbAccount.Text = "Account / Road Club"
		Me.cbAccount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cbAccount.UseCompatibleTextRendering = True
		'
		'txtCredit
		'
		Me.txtCredit.Location = New System.Drawing.Point(406, 64)
		Me.txtCredit.Name = "txtCredit"
		Me.txtCredit.Size = New System.Drawing.Size(72, 20)
		Me.txtCredit.TabIndex = 30
		Me.txtCredit.Text = "0.00"
		Me.txtCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtCredit.Visible = False
		'
		'txtCash
		'
		Me.txtCash.Location = New System.Drawing.Point(334, 64)
		Me.txtCash.Name = "txtCash"
		Me.txtCash.Size = New System.Drawing.Size(72, 20)
		Me.txtCash.TabIndex = 31
		Me.txtCash.Text = "0.00"
		Me.txtCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtCash.Visible = False
		'
		'txtCheck
		'
		Me.txtCheck.Location = New System.Drawing.Point(262, 64)
		Me.txtCheck.Name = "txtCheck"
		Me.txtCheck.Size = New System.Drawing.Size(72, 20)
		Me.txtCheck.TabIndex = 32
		Me.txtCheck.Text = "0.00"
		Me.txtCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtCheck.Visible = False
		'
		'txtAccount
		'
		Me.txtAccount.Location = New System.Drawing.Point(262, 103)
		Me.txtAccount.Name = "txtAccount"
		Me.txtAccount.Size = New System.Drawing.Size(144, 20)
		Me.txtAccount.TabIndex = 33
		Me.txtAccount.Text = "0.00"
		Me.txtAccount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.txtAccount.Visible = False
		'
		'buttCompleteClose
		'
		Me.buttCompleteClose.BackColor = System.Drawing.SystemColors.Control
		Me.buttCompleteClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.buttCompleteClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.buttCompleteClose.ForeColor = System.Drawing.Color.ForestGreen
		Me.buttCompleteClose.Location = New System.Drawing.Point(28, 439)
		Me.buttCompleteClose.Name = "buttCompleteClose"
		Me.buttCompleteClose.Size = New System.Drawing.Size(474, 24)
		Me.buttCompleteClose.TabIndex = 34
		Me.buttCompleteClose.Text = "Complete Close"
		Me.buttCompleteClose.UseVisualStyleBackColor = False
		'
		'TextBox1
		'
		Me.TextBox1.BackColor = System.Drawing.Color.MistyRose
		Me.TextBox1.Location = New System.Drawing.Point(72, 224)
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.Size = New System.Drawing.Size(72, 20)
		Me.TextBox1.TabIndex = 35
		Me.TextBox1.Visible = False
		'
		'cmbCancel_Reason_Canned
		'
		Me.cmbCancel_Reason_Canned.BackColor = System.Drawing.Color.White
		Me.cmbCancel_Reason_Canned.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbCancel_Reason_Canned.Items.AddRange(New Object() {"Price", "ETA", "Customer Found Key", "Unable to Complete Due to Equipment or Training", "Entitlement", "OOA", "Key Not in Stock", "No Locksmith on Duty", "Cannot Reach Customer", "Unknown", "Not a Locksmith Call", "Storefront"})
		Me.cmbCancel_Reason_Canned.Location = New System.Drawing.Point(64, 392)
		Me.cmbCancel_Reason_Canned.Name = "cmbCancel_Reason_Canned"
		Me.cmbCancel_Reason_Canned.Size = New System.Drawing.Size(168, 21)
		Me.cmbCancel_Reason_Canned.TabIndex = 36
		'
		'txtParts
		'
		Me.txtParts.Location = New System.Drawing.Point(262, 150)
		Me.txtParts.Name = "txtParts"
		Me.txtParts.Size = New System.Drawing.Size(72, 20)
		Me.txtParts.TabIndex = 35
		Me.txtParts.Text = "0.00"
		Me.txtParts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtLabor
		'
		Me.txtLabor.Location = New System.Drawing.Point(334, 150)
		Me.txtLabor.Name = "txtLabor"
		Me.txtLabor.Size = New System.Drawing.Size(72, 20)
		Me.txtLabor.TabIndex = 36
		Me.txtLabor.Text = "0.00"
		Me.txtLabor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtTax
		'
		Me.txtTax.Location = New System.Drawing.Point(406, 150)
		Me.txtTax.Name = "txtTax"
		Me.txtTax.Size = New System.Drawing.Size(72, 20)
		Me.txtTax.TabIndex = 37
		Me.txtTax.Text = "0.00"
		Me.txtTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'lblTax
		'
		Me.lblTax.Location = New System.Drawing.Point(414, 134)
		Me.lblTax.Name = "lblTax"
		Me.lblTax.Size = New System.Drawing.Size(56, 16)
		Me.lblTax.TabIndex = 43
		Me.lblTax.Text = "Tax"
		Me.lblTax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblLabor
		'
		Me.lblLabor.Location = New System.Drawing.Point(342, 134)
		Me.lblLabor.Name = "lblLabor"
		Me.lblLabor.Size = New System.Drawing.Size(56, 16)
		Me.lblLabor.TabIndex = 44
		Me.lblLabor.Text = "Labor"
		Me.lblLabor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblParts
		'
		Me.lblParts.Location = New System.Drawing.Point(270, 134)
		Me.lblParts.Name = "lblParts"
		Me.lblParts.Size = New System.Drawing.Size(56, 16)
		Me.lblParts.TabIndex = 45
		Me.lblParts.Text = "Parts"
		Me.lblParts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtMileage
		'
		Me.txtMileage.Location = New System.Drawing.Point(406, 103)
		Me.txtMileage.Name = "txtMileage"
		Me.txtMileage.Size = New System.Drawing.Size(72, 20)
		Me.txtMileage.TabIndex = 46
		Me.txtMileage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Location = New System.Drawing.Point(405, 91)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(77, 12)
		Me.Label1.TabIndex = 47
		Me.Label1.Text = "Tech Mileage"
		'
		'lblTitle
		'
		Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
		Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
		Me.lblTitle.Location = New System.Drawing.Point(0, 0)
		Me.lblTitle.Name = "lblTitle"
		Me.lblTitle.Size = New System.Drawing.Size(514, 26)
		Me.lblTitle.TabIndex = 48
		Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblCycle
		'
		Me.lblCycle.Location = New System.Drawing.Point(448, 212)
		Me.lblCycle.Name = "lblCycle"
		Me.lblCycle.Size = New System.Drawing.Size(72, 16)
		Me.lblCycle.TabIndex = 51
		Me.lblCycle.Text = "adjustment"
		Me.lblCycle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtCycleTime
		'
		Me.txtCycleTime.Location = New System.Drawing.Point(406, 212)
		Me.txtCycleTime.Name = "txtCycleTime"
		Me.txtCycleTime.Size = New System.Drawing.Size(40, 20)
		Me.txtCycleTime.TabIndex = 50
		Me.txtCycleTime.Text = "0"
		Me.txtCycleTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'GroupBox4
		'
		Me.GroupBox4.Location = New System.Drawing.Point(250, 69)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(4, 340)
		Me.GroupBox4.TabIndex = 54
		Me.GroupBox4.TabStop = False
		'
		'Label12
		'
		Me.Label12.Location = New System.Drawing.Point(448, 193)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(40, 16)
		Me.Label12.TabIndex = 57
		Me.Label12.Text = "mins"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtLSLength
		'
		Me.txtLSLength.Location = New System.Drawing.Point(406, 193)
		Me.txtLSLength.Name = "txtLSLength"
		Me.txtLSLength.ReadOnly = True
		Me.txtLSLength.Size = New System.Drawing.Size(40, 20)
		Me.txtLSLength.TabIndex = 58
		Me.txtLSLength.Text = "0"
		Me.txtLSLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtLSTotal
		'
		Me.txtLSTotal.Location = New System.Drawing.Point(406, 235)
		Me.txtLSTotal.Name = "txtLSTotal"
		Me.txtLSTotal.ReadOnly = True
		Me.txtLSTotal.Size = New System.Drawing.Size(40, 20)
		Me.txtLSTotal.TabIndex = 59
		Me.txtLSTotal.Text = "0"
		Me.txtLSTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label13
		'
		Me.Label13.Location = New System.Drawing.Point(448, 236)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(72, 16)
		Me.Label13.TabIndex = 60
		Me.Label13.Text = "total"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtCostofGoods
		'
		Me.txtCostofGoods.Location = New System.Drawing.Point(262, 170)
		Me.txtCostofGoods.Name = "txtCostofGoods"
		Me.txtCostofGoods.Size = New System.Drawing.Size(72, 20)
		Me.txtCostofGoods.TabIndex = 61
		Me.txtCostofGoods.Text = "0.00"
		Me.txtCostofGoods.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label14
		'
		Me.Label14.Location = New System.Drawing.Point(334, 172)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(74, 16)
		Me.Label14.TabIndex = 62
		Me.Label14.Text = "Cost of Goods"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'gxAA
		'
		Me.gxAA.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
		Me.gxAA.GroupByBoxVisible = False
		Me.gxAA.Location = New System.Drawing.Point(256, 272)
		Me.gxAA.Name = "gxAA"
		Me.gxAA.Size = New System.Drawing.Size(254, 141)
		Me.gxAA.TabIndex = 124
		'
		'Label16
		'
		Me.Label16.Location = New System.Drawing.Point(259, 246)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(147, 27)
		Me.Label16.TabIndex = 125
		Me.Label16.Text = "Authorized Adjustments"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
		'
		'frm_CloseCall
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(514, 478)
		Me.Controls.Add(Me.gxAA)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.txtCostofGoods)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.txtLSTotal)
		Me.Controls.Add(Me.txtLSLength)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.GroupBox4)
		Me.Controls.Add(Me.lblCycle)
		Me.Controls.Add(Me.txtCycleTime)
		Me.Controls.Add(Me.lblTitle)
		Me.Controls.Add(Me.txtMileage)
		Me.Controls.Add(Me.lblParts)
		Me.Controls.Add(Me.lblLabor)
		Me.Controls.Add(Me.lblTax)
		Me.Controls.Add(Me.txtParts)
		Me.Controls.Add(Me.txtLabor)
		Me.Controls.Add(Me.txtTax)
		Me.Controls.Add(Me.cmbCancel_Reason_Canned)
		Me.Controls.Add(Me.TextBox1)
		Me.Controls.Add(Me.buttCompleteClose)
		Me.Controls.Add(Me.txtCheck)
		Me.Controls.Add(Me.txtCash)
		Me.Controls.Add(Me.txtCredit)
		Me.Controls.Add(Me.cbAccount)
		Me.Controls.Add(Me.cbCredit)
		Me.Controls.Add(Me.cbCash)
		Me.Controls.Add(Me.cbCheck)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.txtCustomerName)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.txtCustomerAddress)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.cmbTech)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.txtCancelReason)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.txtExtraInfo)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.txtCurrentPO)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.txtLastInvoice)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.txtInvoice)
		Me.Controls.Add(Me.lblGOA)
		Me.Controls.Add(Me.lblCancel)
		Me.Controls.Add(Me.lblComplete)
		Me.Controls.Add(Me.rbGOA)
		Me.Controls.Add(Me.rbCancel)
		Me.Controls.Add(Me.rbComplete)
		Me.Controls.Add(Me.txtAccount)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label14)
		Me.Name = "frm_CloseCall"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.TopMost = True
		CType(Me.gxAA, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

    End Sub
    Friend WithEvents rbComplete As System.Windows.Forms.RadioButton
    Friend WithEvents rbCancel As System.Windows.Forms.RadioButton
    Friend WithEvents rbGOA As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbCheck As System.Windows.Forms.CheckBox
    Friend WithEvents cbCash As System.Windows.Forms.CheckBox
    Friend WithEvents cbCredit As System.Windows.Forms.CheckBox
    Friend WithEvents cbAccount As System.Windows.Forms.CheckBox
    Friend WithEvents txtCredit As System.Windows.Forms.TextBox
    Friend WithEvents txtCash As System.Windows.Forms.TextBox
    Friend WithEvents txtCheck As System.Windows.Forms.TextBox
    Friend WithEvents txtAccount As System.Windows.Forms.TextBox
    Friend WithEvents buttCompleteClose As System.Windows.Forms.Button
    Friend WithEvents txtInvoice As System.Windows.Forms.TextBox
    Friend WithEvents txtLastInvoice As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrentPO As System.Windows.Forms.TextBox
    Friend WithEvents txtExtraInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtCancelReason As System.Windows.Forms.TextBox
    Friend WithEvents cmbTech As System.Windows.Forms.ComboBox
    Friend WithEvents txtCustomerAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents lblComplete As System.Windows.Forms.Label
    Friend WithEvents lblCancel As System.Windows.Forms.Label
    Friend WithEvents lblGOA As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cmbCancel_Reason_Canned As System.Windows.Forms.ComboBox
    Friend WithEvents txtParts As System.Windows.Forms.TextBox
    Friend WithEvents txtLabor As System.Windows.Forms.TextBox
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents lblParts As System.Windows.Forms.Label
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents txtMileage As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblCycle As System.Windows.Forms.Label
    Friend WithEvents txtCycleTime As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtLSLength As System.Windows.Forms.TextBox
    Friend WithEvents txtLSTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCostofGoods As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents gxAA As Janus.Windows.GridEX.GridEX
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents lblLabor As System.Windows.Forms.Label
End Class
