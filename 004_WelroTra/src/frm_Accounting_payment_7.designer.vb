Partial Class frm_Accounting_payment_7
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.gxAA = New Janus.Windows.GridEX.GridEX()
        Me.txtCostofGoods = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblTaxStyle = New System.Windows.Forms.Label()
        Me.cmbTaxArea = New System.Windows.Forms.ComboBox()
        Me.txtHoliday = New System.Windows.Forms.TextBox()
        Me.txtBase = New System.Windows.Forms.TextBox()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLabor = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtParts = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.buttAccept = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.txtAccount = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCreditCard = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCheck = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCash = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pPayment = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtPayment_Total = New System.Windows.Forms.TextBox()
        Me.pLS_Invoiced = New System.Windows.Forms.Panel()
        Me.cbTaxes_Applied = New System.Windows.Forms.CheckBox()
        Me.txtSurcharge_LS__Non_Tax = New System.Windows.Forms.TextBox()
        Me.lblShort_Over = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.buttRollLabor_W_O_Fix = New System.Windows.Forms.Button()
        Me.txtLabor__Non_Tax = New System.Windows.Forms.TextBox()
        Me.txtParts__Non_Tax = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtInvoiced_Total = New System.Windows.Forms.TextBox()
        Me.txtSurcharge_LS = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.buttFigureTax = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.buttRollLabor = New System.Windows.Forms.Button()
        Me.buttRoll_Labor_Help = New System.Windows.Forms.Button()
        Me.buttShift_NonTax = New System.Windows.Forms.Button()
        Me.lblTaxRule = New System.Windows.Forms.Label()
        Me.buttStandardRoll = New System.Windows.Forms.Button()
        Me.pAuthA = New System.Windows.Forms.Panel()
        Me.buttRemove_Auth = New System.Windows.Forms.Button()
        Me.buttAdd_Auth = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.pLS_Payroll = New System.Windows.Forms.Panel()
        Me.lblPayAdjust_LS = New System.Windows.Forms.Label()
        Me.txtPayAdjust_LS__Pay = New System.Windows.Forms.TextBox()
        Me.txtPayAdjust_LS__Reason = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtParts_Pay = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.buttFigure_Pay = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtGross_LS_Pay = New System.Windows.Forms.TextBox()
        Me.txtLabor_Pay = New System.Windows.Forms.TextBox()
        Me.txtTotal_labor = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtTotal_Parts = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.pCallInfo = New System.Windows.Forms.Panel()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.buttChangeTech = New System.Windows.Forms.Button()
        Me.txtTask = New System.Windows.Forms.TextBox()
        Me.dtpDispatched = New System.Windows.Forms.DateTimePicker()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cmbTC = New System.Windows.Forms.ComboBox()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtTechID = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtInvoice = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.buttTask_Selection = New System.Windows.Forms.Button()
        Me.buttTask_Replace = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtMem = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtPO = New System.Windows.Forms.TextBox()
        Me.cmbAccount = New System.Windows.Forms.ComboBox()
        Me.pAcc = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.pTech_Payroll = New System.Windows.Forms.Panel()
        Me.lblPay_Adjust__RC = New System.Windows.Forms.Label()
        Me.txtPayAdjust_RC__Pay = New System.Windows.Forms.TextBox()
        Me.txtPayAdjust_RC__Reason = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtTotal_Payments = New System.Windows.Forms.TextBox()
        Me.txtSurcharge_RS = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtOOA_Paid = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtOOA = New System.Windows.Forms.TextBox()
        Me.txtHoliday_Paid = New System.Windows.Forms.TextBox()
        Me.txtGross_RS_Pay = New System.Windows.Forms.TextBox()
        Me.buttFigure_Pay2 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.buttAddNew = New System.Windows.Forms.Button()
        Me.cbClear = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmbInsert_Under = New System.Windows.Forms.ComboBox()
        Me.lblInsert_Under = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.pLabor_Breakdown = New System.Windows.Forms.Panel()
        Me.txtLB_LG10__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_LG10__Invoiced = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtLB_LG7__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_LG8__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_LG9__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_LG9__Invoiced = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtLB_LG7__Invoiced = New System.Windows.Forms.TextBox()
        Me.txtLB_LG8__Invoiced = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.txtLB_LG4__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_LG5__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_LG6__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_LG6__Invoiced = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtLB_LG4__Invoiced = New System.Windows.Forms.TextBox()
        Me.txtLB_LG5__Invoiced = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtLB_LG1__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_LG2__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_LG3__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_LG3__Invoiced = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtLB_LG1__Invoiced = New System.Windows.Forms.TextBox()
        Me.txtLB_LG2__Invoiced = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtLB_Total_Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_Total_Invoiced = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtLB_SL__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_OOA__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_Hol__Paid = New System.Windows.Forms.TextBox()
        Me.txtLB_Hol__Invoiced = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtLB_SL__Invoiced = New System.Windows.Forms.TextBox()
        Me.txtLB_OOA__Invoiced = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        CType(Me.gxAA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pPayment.SuspendLayout()
        Me.pLS_Invoiced.SuspendLayout()
        Me.pAuthA.SuspendLayout()
        Me.pLS_Payroll.SuspendLayout()
        Me.pCallInfo.SuspendLayout()
        Me.pAcc.SuspendLayout()
        Me.pTech_Payroll.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pLabor_Breakdown.SuspendLayout()
        Me.SuspendLayout()
        '
        'gxAA
        '
        Me.gxAA.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxAA.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxAA.GroupByBoxVisible = False
        Me.gxAA.Location = New System.Drawing.Point(8, 17)
        Me.gxAA.Name = "gxAA"
        Me.gxAA.Size = New System.Drawing.Size(205, 60)
        Me.gxAA.TabIndex = 151
        '
        'txtCostofGoods
        '
        Me.txtCostofGoods.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostofGoods.Location = New System.Drawing.Point(153, 57)
        Me.txtCostofGoods.Name = "txtCostofGoods"
        Me.txtCostofGoods.Size = New System.Drawing.Size(104, 26)
        Me.txtCostofGoods.TabIndex = 70
        Me.txtCostofGoods.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(76, 57)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 26)
        Me.Label10.TabIndex = 139
        Me.Label10.Text = "CoG"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTaxStyle
        '
        Me.lblTaxStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxStyle.Location = New System.Drawing.Point(533, 557)
        Me.lblTaxStyle.Name = "lblTaxStyle"
        Me.lblTaxStyle.Size = New System.Drawing.Size(182, 20)
        Me.lblTaxStyle.TabIndex = 138
        '
        'cmbTaxArea
        '
        Me.cmbTaxArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTaxArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTaxArea.FormattingEnabled = True
        Me.cmbTaxArea.Location = New System.Drawing.Point(23, 107)
        Me.cmbTaxArea.Name = "cmbTaxArea"
        Me.cmbTaxArea.Size = New System.Drawing.Size(266, 28)
        Me.cmbTaxArea.TabIndex = 66
        '
        'txtHoliday
        '
        Me.txtHoliday.BackColor = System.Drawing.Color.White
        Me.txtHoliday.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoliday.Location = New System.Drawing.Point(154, 150)
        Me.txtHoliday.Name = "txtHoliday"
        Me.txtHoliday.Size = New System.Drawing.Size(104, 26)
        Me.txtHoliday.TabIndex = 101
        Me.txtHoliday.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBase
        '
        Me.txtBase.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBase.Location = New System.Drawing.Point(257, 125)
        Me.txtBase.Name = "txtBase"
        Me.txtBase.ReadOnly = True
        Me.txtBase.Size = New System.Drawing.Size(104, 26)
        Me.txtBase.TabIndex = 132
        Me.txtBase.TabStop = False
        Me.txtBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTax
        '
        Me.txtTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTax.Location = New System.Drawing.Point(185, 134)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(104, 26)
        Me.txtTax.TabIndex = 67
        Me.txtTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(291, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 26)
        Me.Label5.TabIndex = 131
        Me.Label5.Text = "Tax"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLabor
        '
        Me.txtLabor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabor.Location = New System.Drawing.Point(185, 57)
        Me.txtLabor.Name = "txtLabor"
        Me.txtLabor.Size = New System.Drawing.Size(104, 26)
        Me.txtLabor.TabIndex = 63
        Me.txtLabor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(292, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 26)
        Me.Label6.TabIndex = 130
        Me.Label6.Text = "Labor"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtParts
        '
        Me.txtParts.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParts.Location = New System.Drawing.Point(185, 32)
        Me.txtParts.Name = "txtParts"
        Me.txtParts.Size = New System.Drawing.Size(104, 26)
        Me.txtParts.TabIndex = 61
        Me.txtParts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(292, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 26)
        Me.Label7.TabIndex = 128
        Me.Label7.Text = "Parts"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttAccept
        '
        Me.buttAccept.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAccept.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.buttAccept.Location = New System.Drawing.Point(25, 10)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(80, 48)
        Me.buttAccept.TabIndex = 148
        Me.buttAccept.Text = "Accept Changes"
        '
        'buttCancel
        '
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCancel.ForeColor = System.Drawing.Color.Firebrick
        Me.buttCancel.Location = New System.Drawing.Point(122, 10)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(80, 48)
        Me.buttCancel.TabIndex = 149
        Me.buttCancel.Text = "Cancel"
        '
        'txtAccount
        '
        Me.txtAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccount.Location = New System.Drawing.Point(109, 111)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Size = New System.Drawing.Size(104, 26)
        Me.txtAccount.TabIndex = 43
        Me.txtAccount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(16, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 26)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "Account"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCreditCard
        '
        Me.txtCreditCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditCard.Location = New System.Drawing.Point(109, 86)
        Me.txtCreditCard.Name = "txtCreditCard"
        Me.txtCreditCard.Size = New System.Drawing.Size(104, 26)
        Me.txtCreditCard.TabIndex = 42
        Me.txtCreditCard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(1, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 28)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "Credit Card"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCheck
        '
        Me.txtCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheck.Location = New System.Drawing.Point(109, 61)
        Me.txtCheck.Name = "txtCheck"
        Me.txtCheck.Size = New System.Drawing.Size(104, 26)
        Me.txtCheck.TabIndex = 41
        Me.txtCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(25, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 26)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "Check"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCash
        '
        Me.txtCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCash.Location = New System.Drawing.Point(109, 36)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Size = New System.Drawing.Size(104, 26)
        Me.txtCash.TabIndex = 40
        Me.txtCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(24, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 26)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Cash"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pPayment
        '
        Me.pPayment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pPayment.Controls.Add(Me.Label18)
        Me.pPayment.Controls.Add(Me.Label14)
        Me.pPayment.Controls.Add(Me.txtPayment_Total)
        Me.pPayment.Controls.Add(Me.txtCash)
        Me.pPayment.Controls.Add(Me.Label1)
        Me.pPayment.Controls.Add(Me.Label2)
        Me.pPayment.Controls.Add(Me.txtCheck)
        Me.pPayment.Controls.Add(Me.Label3)
        Me.pPayment.Controls.Add(Me.txtCreditCard)
        Me.pPayment.Controls.Add(Me.Label4)
        Me.pPayment.Controls.Add(Me.txtAccount)
        Me.pPayment.Location = New System.Drawing.Point(277, 12)
        Me.pPayment.Name = "pPayment"
        Me.pPayment.Size = New System.Drawing.Size(229, 219)
        Me.pPayment.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(3, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(145, 26)
        Me.Label18.TabIndex = 144
        Me.Label18.Text = "Payment"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(17, 160)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 26)
        Me.Label14.TabIndex = 143
        Me.Label14.Text = "Total"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPayment_Total
        '
        Me.txtPayment_Total.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtPayment_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment_Total.Location = New System.Drawing.Point(109, 160)
        Me.txtPayment_Total.Name = "txtPayment_Total"
        Me.txtPayment_Total.ReadOnly = True
        Me.txtPayment_Total.Size = New System.Drawing.Size(104, 26)
        Me.txtPayment_Total.TabIndex = 142
        Me.txtPayment_Total.TabStop = False
        Me.txtPayment_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pLS_Invoiced
        '
        Me.pLS_Invoiced.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pLS_Invoiced.Controls.Add(Me.cbTaxes_Applied)
        Me.pLS_Invoiced.Controls.Add(Me.txtSurcharge_LS__Non_Tax)
        Me.pLS_Invoiced.Controls.Add(Me.lblShort_Over)
        Me.pLS_Invoiced.Controls.Add(Me.Label13)
        Me.pLS_Invoiced.Controls.Add(Me.buttRollLabor_W_O_Fix)
        Me.pLS_Invoiced.Controls.Add(Me.txtLabor__Non_Tax)
        Me.pLS_Invoiced.Controls.Add(Me.txtParts__Non_Tax)
        Me.pLS_Invoiced.Controls.Add(Me.txtTax)
        Me.pLS_Invoiced.Controls.Add(Me.Label17)
        Me.pLS_Invoiced.Controls.Add(Me.txtInvoiced_Total)
        Me.pLS_Invoiced.Controls.Add(Me.txtSurcharge_LS)
        Me.pLS_Invoiced.Controls.Add(Me.cmbTaxArea)
        Me.pLS_Invoiced.Controls.Add(Me.txtParts)
        Me.pLS_Invoiced.Controls.Add(Me.Label7)
        Me.pLS_Invoiced.Controls.Add(Me.Label6)
        Me.pLS_Invoiced.Controls.Add(Me.txtLabor)
        Me.pLS_Invoiced.Controls.Add(Me.Label5)
        Me.pLS_Invoiced.Controls.Add(Me.Label15)
        Me.pLS_Invoiced.Controls.Add(Me.Label16)
        Me.pLS_Invoiced.Controls.Add(Me.buttFigureTax)
        Me.pLS_Invoiced.Controls.Add(Me.Label11)
        Me.pLS_Invoiced.Controls.Add(Me.Label20)
        Me.pLS_Invoiced.Controls.Add(Me.Label19)
        Me.pLS_Invoiced.Controls.Add(Me.buttRollLabor)
        Me.pLS_Invoiced.Controls.Add(Me.buttRoll_Labor_Help)
        Me.pLS_Invoiced.Controls.Add(Me.buttShift_NonTax)
        Me.pLS_Invoiced.Controls.Add(Me.lblTaxRule)
        Me.pLS_Invoiced.Controls.Add(Me.buttStandardRoll)
        Me.pLS_Invoiced.Location = New System.Drawing.Point(515, 12)
        Me.pLS_Invoiced.Name = "pLS_Invoiced"
        Me.pLS_Invoiced.Size = New System.Drawing.Size(392, 251)
        Me.pLS_Invoiced.TabIndex = 6
        '
        'cbTaxes_Applied
        '
        Me.cbTaxes_Applied.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbTaxes_Applied.Location = New System.Drawing.Point(4, 193)
        Me.cbTaxes_Applied.Name = "cbTaxes_Applied"
        Me.cbTaxes_Applied.Size = New System.Drawing.Size(92, 51)
        Me.cbTaxes_Applied.TabIndex = 169
        Me.cbTaxes_Applied.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbTaxes_Applied.UseVisualStyleBackColor = True
        '
        'txtSurcharge_LS__Non_Tax
        '
        Me.txtSurcharge_LS__Non_Tax.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurcharge_LS__Non_Tax.Location = New System.Drawing.Point(82, 82)
        Me.txtSurcharge_LS__Non_Tax.Name = "txtSurcharge_LS__Non_Tax"
        Me.txtSurcharge_LS__Non_Tax.Size = New System.Drawing.Size(104, 26)
        Me.txtSurcharge_LS__Non_Tax.TabIndex = 64
        Me.txtSurcharge_LS__Non_Tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblShort_Over
        '
        Me.lblShort_Over.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShort_Over.ForeColor = System.Drawing.Color.DimGray
        Me.lblShort_Over.Location = New System.Drawing.Point(205, 208)
        Me.lblShort_Over.Name = "lblShort_Over"
        Me.lblShort_Over.Size = New System.Drawing.Size(75, 26)
        Me.lblShort_Over.TabIndex = 165
        Me.lblShort_Over.Text = "$55.00"
        Me.lblShort_Over.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(94, 208)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 26)
        Me.Label13.TabIndex = 153
        Me.Label13.Text = "Over/Short:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttRollLabor_W_O_Fix
        '
        Me.buttRollLabor_W_O_Fix.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttRollLabor_W_O_Fix.Location = New System.Drawing.Point(324, 218)
        Me.buttRollLabor_W_O_Fix.Name = "buttRollLabor_W_O_Fix"
        Me.buttRollLabor_W_O_Fix.Size = New System.Drawing.Size(61, 26)
        Me.buttRollLabor_W_O_Fix.TabIndex = 163
        Me.buttRollLabor_W_O_Fix.Text = "Roll Labor w/o fix"
        Me.buttRollLabor_W_O_Fix.UseVisualStyleBackColor = True
        Me.buttRollLabor_W_O_Fix.Visible = False
        '
        'txtLabor__Non_Tax
        '
        Me.txtLabor__Non_Tax.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabor__Non_Tax.Location = New System.Drawing.Point(82, 57)
        Me.txtLabor__Non_Tax.Name = "txtLabor__Non_Tax"
        Me.txtLabor__Non_Tax.Size = New System.Drawing.Size(104, 26)
        Me.txtLabor__Non_Tax.TabIndex = 62
        Me.txtLabor__Non_Tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtParts__Non_Tax
        '
        Me.txtParts__Non_Tax.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParts__Non_Tax.Location = New System.Drawing.Point(82, 32)
        Me.txtParts__Non_Tax.Name = "txtParts__Non_Tax"
        Me.txtParts__Non_Tax.Size = New System.Drawing.Size(104, 26)
        Me.txtParts__Non_Tax.TabIndex = 60
        Me.txtParts__Non_Tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(93, 171)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 26)
        Me.Label17.TabIndex = 155
        Me.Label17.Text = "Total"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInvoiced_Total
        '
        Me.txtInvoiced_Total.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtInvoiced_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoiced_Total.Location = New System.Drawing.Point(185, 171)
        Me.txtInvoiced_Total.Name = "txtInvoiced_Total"
        Me.txtInvoiced_Total.ReadOnly = True
        Me.txtInvoiced_Total.Size = New System.Drawing.Size(104, 26)
        Me.txtInvoiced_Total.TabIndex = 154
        Me.txtInvoiced_Total.TabStop = False
        Me.txtInvoiced_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSurcharge_LS
        '
        Me.txtSurcharge_LS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurcharge_LS.Location = New System.Drawing.Point(185, 82)
        Me.txtSurcharge_LS.Name = "txtSurcharge_LS"
        Me.txtSurcharge_LS.Size = New System.Drawing.Size(104, 26)
        Me.txtSurcharge_LS.TabIndex = 65
        Me.txtSurcharge_LS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(291, 109)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 24)
        Me.Label15.TabIndex = 151
        Me.Label15.Text = "Tax Area"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(292, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 26)
        Me.Label16.TabIndex = 152
        Me.Label16.Text = "Surcharge"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttFigureTax
        '
        Me.buttFigureTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttFigureTax.Location = New System.Drawing.Point(145, 133)
        Me.buttFigureTax.Name = "buttFigureTax"
        Me.buttFigureTax.Size = New System.Drawing.Size(42, 26)
        Me.buttFigureTax.TabIndex = 69
        Me.buttFigureTax.Text = "Figure Tax"
        Me.buttFigureTax.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(80, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 26)
        Me.Label11.TabIndex = 160
        Me.Label11.Text = "Non Taxable"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(202, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 26)
        Me.Label20.TabIndex = 161
        Me.Label20.Text = "Taxable"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(3, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 26)
        Me.Label19.TabIndex = 157
        Me.Label19.Text = "Invoiced"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttRollLabor
        '
        Me.buttRollLabor.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttRollLabor.Location = New System.Drawing.Point(106, 133)
        Me.buttRollLabor.Name = "buttRollLabor"
        Me.buttRollLabor.Size = New System.Drawing.Size(42, 26)
        Me.buttRollLabor.TabIndex = 68
        Me.buttRollLabor.Text = "Roll Labor"
        Me.buttRollLabor.UseVisualStyleBackColor = True
        '
        'buttRoll_Labor_Help
        '
        Me.buttRoll_Labor_Help.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttRoll_Labor_Help.Location = New System.Drawing.Point(93, 133)
        Me.buttRoll_Labor_Help.Name = "buttRoll_Labor_Help"
        Me.buttRoll_Labor_Help.Size = New System.Drawing.Size(15, 26)
        Me.buttRoll_Labor_Help.TabIndex = 164
        Me.buttRoll_Labor_Help.TabStop = False
        Me.buttRoll_Labor_Help.Text = "?"
        Me.buttRoll_Labor_Help.UseVisualStyleBackColor = True
        '
        'buttShift_NonTax
        '
        Me.buttShift_NonTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttShift_NonTax.Location = New System.Drawing.Point(54, 133)
        Me.buttShift_NonTax.Name = "buttShift_NonTax"
        Me.buttShift_NonTax.Size = New System.Drawing.Size(42, 26)
        Me.buttShift_NonTax.TabIndex = 166
        Me.buttShift_NonTax.Text = "Shift Non Tax"
        Me.buttShift_NonTax.UseVisualStyleBackColor = True
        '
        'lblTaxRule
        '
        Me.lblTaxRule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxRule.ForeColor = System.Drawing.Color.DimGray
        Me.lblTaxRule.Location = New System.Drawing.Point(7, 177)
        Me.lblTaxRule.Name = "lblTaxRule"
        Me.lblTaxRule.Size = New System.Drawing.Size(73, 20)
        Me.lblTaxRule.TabIndex = 167
        Me.lblTaxRule.Text = "Tax Rule"
        Me.lblTaxRule.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttStandardRoll
        '
        Me.buttStandardRoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttStandardRoll.Location = New System.Drawing.Point(10, 133)
        Me.buttStandardRoll.Name = "buttStandardRoll"
        Me.buttStandardRoll.Size = New System.Drawing.Size(47, 26)
        Me.buttStandardRoll.TabIndex = 168
        Me.buttStandardRoll.Text = "Roll Tax"
        Me.buttStandardRoll.UseVisualStyleBackColor = True
        '
        'pAuthA
        '
        Me.pAuthA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pAuthA.Controls.Add(Me.buttRemove_Auth)
        Me.pAuthA.Controls.Add(Me.buttAdd_Auth)
        Me.pAuthA.Controls.Add(Me.gxAA)
        Me.pAuthA.Controls.Add(Me.Label21)
        Me.pAuthA.Location = New System.Drawing.Point(277, 312)
        Me.pAuthA.Name = "pAuthA"
        Me.pAuthA.Size = New System.Drawing.Size(229, 129)
        Me.pAuthA.TabIndex = 3
        '
        'buttRemove_Auth
        '
        Me.buttRemove_Auth.Enabled = False
        Me.buttRemove_Auth.Location = New System.Drawing.Point(127, 84)
        Me.buttRemove_Auth.Name = "buttRemove_Auth"
        Me.buttRemove_Auth.Size = New System.Drawing.Size(75, 38)
        Me.buttRemove_Auth.TabIndex = 154
        Me.buttRemove_Auth.Text = "Remove Auth"
        Me.buttRemove_Auth.UseVisualStyleBackColor = True
        '
        'buttAdd_Auth
        '
        Me.buttAdd_Auth.Location = New System.Drawing.Point(20, 84)
        Me.buttAdd_Auth.Name = "buttAdd_Auth"
        Me.buttAdd_Auth.Size = New System.Drawing.Size(75, 38)
        Me.buttAdd_Auth.TabIndex = 153
        Me.buttAdd_Auth.Text = "Add Auth"
        Me.buttAdd_Auth.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.Location = New System.Drawing.Point(5, -4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(184, 26)
        Me.Label21.TabIndex = 152
        Me.Label21.Text = "Authorized Adjustments"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pLS_Payroll
        '
        Me.pLS_Payroll.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pLS_Payroll.Controls.Add(Me.lblPayAdjust_LS)
        Me.pLS_Payroll.Controls.Add(Me.txtPayAdjust_LS__Pay)
        Me.pLS_Payroll.Controls.Add(Me.txtPayAdjust_LS__Reason)
        Me.pLS_Payroll.Controls.Add(Me.Label53)
        Me.pLS_Payroll.Controls.Add(Me.txtParts_Pay)
        Me.pLS_Payroll.Controls.Add(Me.Label46)
        Me.pLS_Payroll.Controls.Add(Me.buttFigure_Pay)
        Me.pLS_Payroll.Controls.Add(Me.Label25)
        Me.pLS_Payroll.Controls.Add(Me.txtGross_LS_Pay)
        Me.pLS_Payroll.Controls.Add(Me.txtLabor_Pay)
        Me.pLS_Payroll.Controls.Add(Me.txtTotal_labor)
        Me.pLS_Payroll.Controls.Add(Me.Label22)
        Me.pLS_Payroll.Controls.Add(Me.txtTotal_Parts)
        Me.pLS_Payroll.Controls.Add(Me.txtCostofGoods)
        Me.pLS_Payroll.Controls.Add(Me.Label10)
        Me.pLS_Payroll.Controls.Add(Me.Label26)
        Me.pLS_Payroll.Controls.Add(Me.Label27)
        Me.pLS_Payroll.Controls.Add(Me.Label23)
        Me.pLS_Payroll.Controls.Add(Me.Label44)
        Me.pLS_Payroll.Location = New System.Drawing.Point(515, 271)
        Me.pLS_Payroll.Name = "pLS_Payroll"
        Me.pLS_Payroll.Size = New System.Drawing.Size(392, 170)
        Me.pLS_Payroll.TabIndex = 7
        '
        'lblPayAdjust_LS
        '
        Me.lblPayAdjust_LS.BackColor = System.Drawing.Color.White
        Me.lblPayAdjust_LS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lblPayAdjust_LS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayAdjust_LS.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblPayAdjust_LS.Location = New System.Drawing.Point(94, 111)
        Me.lblPayAdjust_LS.Name = "lblPayAdjust_LS"
        Me.lblPayAdjust_LS.Size = New System.Drawing.Size(74, 19)
        Me.lblPayAdjust_LS.TabIndex = 181
        Me.lblPayAdjust_LS.Text = "Reason"
        '
        'txtPayAdjust_LS__Pay
        '
        Me.txtPayAdjust_LS__Pay.BackColor = System.Drawing.Color.White
        Me.txtPayAdjust_LS__Pay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayAdjust_LS__Pay.Location = New System.Drawing.Point(256, 107)
        Me.txtPayAdjust_LS__Pay.Name = "txtPayAdjust_LS__Pay"
        Me.txtPayAdjust_LS__Pay.ReadOnly = True
        Me.txtPayAdjust_LS__Pay.Size = New System.Drawing.Size(104, 26)
        Me.txtPayAdjust_LS__Pay.TabIndex = 180
        Me.txtPayAdjust_LS__Pay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPayAdjust_LS__Reason
        '
        Me.txtPayAdjust_LS__Reason.BackColor = System.Drawing.Color.White
        Me.txtPayAdjust_LS__Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayAdjust_LS__Reason.Location = New System.Drawing.Point(9, 107)
        Me.txtPayAdjust_LS__Reason.MaxLength = 50
        Me.txtPayAdjust_LS__Reason.Name = "txtPayAdjust_LS__Reason"
        Me.txtPayAdjust_LS__Reason.Size = New System.Drawing.Size(248, 26)
        Me.txtPayAdjust_LS__Reason.TabIndex = 179
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.DimGray
        Me.Label53.Location = New System.Drawing.Point(11, 130)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(136, 26)
        Me.Label53.TabIndex = 182
        Me.Label53.Text = "Pay Adjustment"
        '
        'txtParts_Pay
        '
        Me.txtParts_Pay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtParts_Pay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParts_Pay.ForeColor = System.Drawing.Color.Black
        Me.txtParts_Pay.Location = New System.Drawing.Point(256, 57)
        Me.txtParts_Pay.Name = "txtParts_Pay"
        Me.txtParts_Pay.ReadOnly = True
        Me.txtParts_Pay.Size = New System.Drawing.Size(104, 26)
        Me.txtParts_Pay.TabIndex = 154
        Me.txtParts_Pay.TabStop = False
        Me.txtParts_Pay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.DimGray
        Me.Label46.Location = New System.Drawing.Point(256, 32)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(104, 26)
        Me.Label46.TabIndex = 166
        Me.Label46.Text = "(Parts - CoG) x Pay Percent"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttFigure_Pay
        '
        Me.buttFigure_Pay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttFigure_Pay.Location = New System.Drawing.Point(6, 23)
        Me.buttFigure_Pay.Name = "buttFigure_Pay"
        Me.buttFigure_Pay.Size = New System.Drawing.Size(74, 76)
        Me.buttFigure_Pay.TabIndex = 164
        Me.buttFigure_Pay.Text = "Pay Calculator Disabled, Click to Enable"
        Me.buttFigure_Pay.UseVisualStyleBackColor = True
        Me.buttFigure_Pay.Visible = False
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DimGray
        Me.Label25.Location = New System.Drawing.Point(145, 140)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(106, 26)
        Me.Label25.TabIndex = 162
        Me.Label25.Text = "Gross Pay"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGross_LS_Pay
        '
        Me.txtGross_LS_Pay.BackColor = System.Drawing.SystemColors.Window
        Me.txtGross_LS_Pay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGross_LS_Pay.ForeColor = System.Drawing.Color.Black
        Me.txtGross_LS_Pay.Location = New System.Drawing.Point(256, 140)
        Me.txtGross_LS_Pay.Name = "txtGross_LS_Pay"
        Me.txtGross_LS_Pay.Size = New System.Drawing.Size(104, 26)
        Me.txtGross_LS_Pay.TabIndex = 161
        Me.txtGross_LS_Pay.TabStop = False
        Me.txtGross_LS_Pay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLabor_Pay
        '
        Me.txtLabor_Pay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLabor_Pay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabor_Pay.ForeColor = System.Drawing.Color.Black
        Me.txtLabor_Pay.Location = New System.Drawing.Point(256, 82)
        Me.txtLabor_Pay.Name = "txtLabor_Pay"
        Me.txtLabor_Pay.ReadOnly = True
        Me.txtLabor_Pay.Size = New System.Drawing.Size(104, 26)
        Me.txtLabor_Pay.TabIndex = 160
        Me.txtLabor_Pay.TabStop = False
        Me.txtLabor_Pay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotal_labor
        '
        Me.txtTotal_labor.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotal_labor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal_labor.ForeColor = System.Drawing.Color.Black
        Me.txtTotal_labor.Location = New System.Drawing.Point(153, 82)
        Me.txtTotal_labor.Name = "txtTotal_labor"
        Me.txtTotal_labor.ReadOnly = True
        Me.txtTotal_labor.Size = New System.Drawing.Size(104, 26)
        Me.txtTotal_labor.TabIndex = 156
        Me.txtTotal_labor.TabStop = False
        Me.txtTotal_labor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.Location = New System.Drawing.Point(76, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 26)
        Me.Label22.TabIndex = 153
        Me.Label22.Text = "Parts"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotal_Parts
        '
        Me.txtTotal_Parts.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotal_Parts.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal_Parts.ForeColor = System.Drawing.Color.Black
        Me.txtTotal_Parts.Location = New System.Drawing.Point(153, 32)
        Me.txtTotal_Parts.Name = "txtTotal_Parts"
        Me.txtTotal_Parts.ReadOnly = True
        Me.txtTotal_Parts.Size = New System.Drawing.Size(104, 26)
        Me.txtTotal_Parts.TabIndex = 134
        Me.txtTotal_Parts.TabStop = False
        Me.txtTotal_Parts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DimGray
        Me.Label26.Location = New System.Drawing.Point(151, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(91, 26)
        Me.Label26.TabIndex = 158
        Me.Label26.Text = "Invoiced"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DimGray
        Me.Label27.Location = New System.Drawing.Point(78, 82)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(67, 26)
        Me.Label27.TabIndex = 159
        Me.Label27.Text = "Labor"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DimGray
        Me.Label23.Location = New System.Drawing.Point(3, -4)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(184, 26)
        Me.Label23.TabIndex = 152
        Me.Label23.Text = "LS Payroll"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.DimGray
        Me.Label44.Location = New System.Drawing.Point(256, 10)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(73, 26)
        Me.Label44.TabIndex = 165
        Me.Label44.Text = "Paid"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pCallInfo
        '
        Me.pCallInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pCallInfo.Controls.Add(Me.txtNotes)
        Me.pCallInfo.Controls.Add(Me.buttChangeTech)
        Me.pCallInfo.Controls.Add(Me.txtTask)
        Me.pCallInfo.Controls.Add(Me.dtpDispatched)
        Me.pCallInfo.Controls.Add(Me.Label50)
        Me.pCallInfo.Controls.Add(Me.cmbTC)
        Me.pCallInfo.Controls.Add(Me.cmbLocation)
        Me.pCallInfo.Controls.Add(Me.Label48)
        Me.pCallInfo.Controls.Add(Me.Label43)
        Me.pCallInfo.Controls.Add(Me.txtTechID)
        Me.pCallInfo.Controls.Add(Me.Label30)
        Me.pCallInfo.Controls.Add(Me.cmbStatus)
        Me.pCallInfo.Controls.Add(Me.dtpDate)
        Me.pCallInfo.Controls.Add(Me.txtName)
        Me.pCallInfo.Controls.Add(Me.Label34)
        Me.pCallInfo.Controls.Add(Me.txtInvoice)
        Me.pCallInfo.Controls.Add(Me.Label29)
        Me.pCallInfo.Controls.Add(Me.Label32)
        Me.pCallInfo.Controls.Add(Me.Label31)
        Me.pCallInfo.Controls.Add(Me.Label35)
        Me.pCallInfo.Controls.Add(Me.Label33)
        Me.pCallInfo.Controls.Add(Me.buttTask_Selection)
        Me.pCallInfo.Controls.Add(Me.buttTask_Replace)
        Me.pCallInfo.Controls.Add(Me.Label70)
        Me.pCallInfo.Location = New System.Drawing.Point(12, 12)
        Me.pCallInfo.Name = "pCallInfo"
        Me.pCallInfo.Size = New System.Drawing.Size(255, 550)
        Me.pCallInfo.TabIndex = 0
        '
        'txtNotes
        '
        Me.txtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(8, 475)
        Me.txtNotes.MaxLength = 200
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(240, 68)
        Me.txtNotes.TabIndex = 181
        '
        'buttChangeTech
        '
        Me.buttChangeTech.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttChangeTech.Location = New System.Drawing.Point(171, 340)
        Me.buttChangeTech.Name = "buttChangeTech"
        Me.buttChangeTech.Size = New System.Drawing.Size(42, 28)
        Me.buttChangeTech.TabIndex = 180
        Me.buttChangeTech.Text = "change"
        Me.buttChangeTech.UseVisualStyleBackColor = True
        '
        'txtTask
        '
        Me.txtTask.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTask.Location = New System.Drawing.Point(8, 148)
        Me.txtTask.Name = "txtTask"
        Me.txtTask.ReadOnly = True
        Me.txtTask.Size = New System.Drawing.Size(120, 26)
        Me.txtTask.TabIndex = 177
        '
        'dtpDispatched
        '
        Me.dtpDispatched.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDispatched.CustomFormat = "M/dd/yyyy hh:mm tt"
        Me.dtpDispatched.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDispatched.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDispatched.Location = New System.Drawing.Point(8, 244)
        Me.dtpDispatched.Name = "dtpDispatched"
        Me.dtpDispatched.Size = New System.Drawing.Size(240, 26)
        Me.dtpDispatched.TabIndex = 4
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.DimGray
        Me.Label50.Location = New System.Drawing.Point(11, 224)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(135, 26)
        Me.Label50.TabIndex = 176
        Me.Label50.Text = "Dispatched Date"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbTC
        '
        Me.cmbTC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTC.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbTC.Location = New System.Drawing.Point(8, 437)
        Me.cmbTC.Name = "cmbTC"
        Me.cmbTC.Size = New System.Drawing.Size(87, 32)
        Me.cmbTC.TabIndex = 8
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLocation.Location = New System.Drawing.Point(8, 388)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(240, 28)
        Me.cmbLocation.TabIndex = 7
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.DimGray
        Me.Label48.Location = New System.Drawing.Point(11, 368)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(84, 26)
        Me.Label48.TabIndex = 174
        Me.Label48.Text = "Location"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.DimGray
        Me.Label43.Location = New System.Drawing.Point(10, 417)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(99, 26)
        Me.Label43.TabIndex = 172
        Me.Label43.Text = "Timecode"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTechID
        '
        Me.txtTechID.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTechID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTechID.Location = New System.Drawing.Point(8, 341)
        Me.txtTechID.Name = "txtTechID"
        Me.txtTechID.ReadOnly = True
        Me.txtTechID.Size = New System.Drawing.Size(163, 26)
        Me.txtTechID.TabIndex = 6
        Me.txtTechID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.Location = New System.Drawing.Point(10, 321)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(84, 26)
        Me.Label30.TabIndex = 165
        Me.Label30.Text = "Tech ID"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStatus.Items.AddRange(New Object() {"Completed", "Canceled", "GOA/Dead Call", "Void", "Quote"})
        Me.cmbStatus.Location = New System.Drawing.Point(8, 291)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(163, 28)
        Me.cmbStatus.TabIndex = 5
        '
        'dtpDate
        '
        Me.dtpDate.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.CustomFormat = "M/dd/yyyy"
        Me.dtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(8, 197)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(187, 26)
        Me.dtpDate.TabIndex = 3
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(8, 53)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(240, 26)
        Me.txtName.TabIndex = 0
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.Location = New System.Drawing.Point(10, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(55, 26)
        Me.Label34.TabIndex = 161
        Me.Label34.Text = "Name"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInvoice
        '
        Me.txtInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvoice.Location = New System.Drawing.Point(8, 101)
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Size = New System.Drawing.Size(120, 26)
        Me.txtInvoice.TabIndex = 1
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.Location = New System.Drawing.Point(3, -4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(184, 26)
        Me.Label29.TabIndex = 152
        Me.Label29.Text = "Call Information"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DimGray
        Me.Label32.Location = New System.Drawing.Point(11, 177)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(176, 26)
        Me.Label32.TabIndex = 163
        Me.Label32.Text = "Pay Period Date"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.Location = New System.Drawing.Point(10, 271)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(72, 26)
        Me.Label31.TabIndex = 164
        Me.Label31.Text = "Status"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.DimGray
        Me.Label35.Location = New System.Drawing.Point(10, 80)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(82, 26)
        Me.Label35.TabIndex = 160
        Me.Label35.Text = "Invoice"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.Location = New System.Drawing.Point(10, 128)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(52, 26)
        Me.Label33.TabIndex = 162
        Me.Label33.Text = "Task"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttTask_Selection
        '
        Me.buttTask_Selection.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttTask_Selection.Location = New System.Drawing.Point(171, 147)
        Me.buttTask_Selection.Name = "buttTask_Selection"
        Me.buttTask_Selection.Size = New System.Drawing.Size(42, 28)
        Me.buttTask_Selection.TabIndex = 178
        Me.buttTask_Selection.Text = "select"
        Me.buttTask_Selection.UseVisualStyleBackColor = True
        '
        'buttTask_Replace
        '
        Me.buttTask_Replace.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttTask_Replace.Location = New System.Drawing.Point(129, 147)
        Me.buttTask_Replace.Name = "buttTask_Replace"
        Me.buttTask_Replace.Size = New System.Drawing.Size(42, 28)
        Me.buttTask_Replace.TabIndex = 179
        Me.buttTask_Replace.Text = "replace"
        Me.buttTask_Replace.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.DimGray
        Me.Label70.Location = New System.Drawing.Point(197, 454)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(55, 26)
        Me.Label70.TabIndex = 182
        Me.Label70.Text = "Notes"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.DimGray
        Me.Label28.Location = New System.Drawing.Point(132, 78)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(79, 26)
        Me.Label28.TabIndex = 164
        Me.Label28.Text = "Member"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMem
        '
        Me.txtMem.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMem.Location = New System.Drawing.Point(9, 77)
        Me.txtMem.Name = "txtMem"
        Me.txtMem.Size = New System.Drawing.Size(122, 26)
        Me.txtMem.TabIndex = 23
        Me.txtMem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.DimGray
        Me.Label36.Location = New System.Drawing.Point(132, 53)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(47, 26)
        Me.Label36.TabIndex = 162
        Me.Label36.Text = "PO"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPO
        '
        Me.txtPO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPO.Location = New System.Drawing.Point(9, 52)
        Me.txtPO.Name = "txtPO"
        Me.txtPO.Size = New System.Drawing.Size(122, 26)
        Me.txtPO.TabIndex = 21
        Me.txtPO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbAccount
        '
        Me.cmbAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccount.Location = New System.Drawing.Point(9, 25)
        Me.cmbAccount.Name = "cmbAccount"
        Me.cmbAccount.Size = New System.Drawing.Size(204, 28)
        Me.cmbAccount.Sorted = True
        Me.cmbAccount.TabIndex = 20
        '
        'pAcc
        '
        Me.pAcc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pAcc.Controls.Add(Me.Label28)
        Me.pAcc.Controls.Add(Me.txtMem)
        Me.pAcc.Controls.Add(Me.cmbAccount)
        Me.pAcc.Controls.Add(Me.txtPO)
        Me.pAcc.Controls.Add(Me.Label36)
        Me.pAcc.Controls.Add(Me.Label37)
        Me.pAcc.Controls.Add(Me.Label38)
        Me.pAcc.Location = New System.Drawing.Point(277, 447)
        Me.pAcc.Name = "pAcc"
        Me.pAcc.Size = New System.Drawing.Size(229, 115)
        Me.pAcc.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.DimGray
        Me.Label37.Location = New System.Drawing.Point(149, 4)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(83, 28)
        Me.Label37.TabIndex = 153
        Me.Label37.Text = "Account"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(3, -4)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(184, 26)
        Me.Label38.TabIndex = 152
        Me.Label38.Text = "Account Details"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pTech_Payroll
        '
        Me.pTech_Payroll.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pTech_Payroll.Controls.Add(Me.lblPay_Adjust__RC)
        Me.pTech_Payroll.Controls.Add(Me.txtPayAdjust_RC__Pay)
        Me.pTech_Payroll.Controls.Add(Me.txtPayAdjust_RC__Reason)
        Me.pTech_Payroll.Controls.Add(Me.txtBase)
        Me.pTech_Payroll.Controls.Add(Me.Label47)
        Me.pTech_Payroll.Controls.Add(Me.Label24)
        Me.pTech_Payroll.Controls.Add(Me.txtTotal_Payments)
        Me.pTech_Payroll.Controls.Add(Me.txtSurcharge_RS)
        Me.pTech_Payroll.Controls.Add(Me.Label12)
        Me.pTech_Payroll.Controls.Add(Me.txtOOA_Paid)
        Me.pTech_Payroll.Controls.Add(Me.Label9)
        Me.pTech_Payroll.Controls.Add(Me.txtOOA)
        Me.pTech_Payroll.Controls.Add(Me.txtHoliday_Paid)
        Me.pTech_Payroll.Controls.Add(Me.txtGross_RS_Pay)
        Me.pTech_Payroll.Controls.Add(Me.buttFigure_Pay2)
        Me.pTech_Payroll.Controls.Add(Me.Label39)
        Me.pTech_Payroll.Controls.Add(Me.Label41)
        Me.pTech_Payroll.Controls.Add(Me.Label42)
        Me.pTech_Payroll.Controls.Add(Me.Label45)
        Me.pTech_Payroll.Controls.Add(Me.txtHoliday)
        Me.pTech_Payroll.Controls.Add(Me.Label40)
        Me.pTech_Payroll.Controls.Add(Me.Label8)
        Me.pTech_Payroll.Controls.Add(Me.Label52)
        Me.pTech_Payroll.Location = New System.Drawing.Point(515, 12)
        Me.pTech_Payroll.Name = "pTech_Payroll"
        Me.pTech_Payroll.Size = New System.Drawing.Size(392, 429)
        Me.pTech_Payroll.TabIndex = 5
        '
        'lblPay_Adjust__RC
        '
        Me.lblPay_Adjust__RC.BackColor = System.Drawing.Color.White
        Me.lblPay_Adjust__RC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.lblPay_Adjust__RC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay_Adjust__RC.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblPay_Adjust__RC.Location = New System.Drawing.Point(95, 230)
        Me.lblPay_Adjust__RC.Name = "lblPay_Adjust__RC"
        Me.lblPay_Adjust__RC.Size = New System.Drawing.Size(74, 19)
        Me.lblPay_Adjust__RC.TabIndex = 177
        Me.lblPay_Adjust__RC.Text = "Reason"
        '
        'txtPayAdjust_RC__Pay
        '
        Me.txtPayAdjust_RC__Pay.BackColor = System.Drawing.Color.White
        Me.txtPayAdjust_RC__Pay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayAdjust_RC__Pay.Location = New System.Drawing.Point(257, 226)
        Me.txtPayAdjust_RC__Pay.Name = "txtPayAdjust_RC__Pay"
        Me.txtPayAdjust_RC__Pay.ReadOnly = True
        Me.txtPayAdjust_RC__Pay.Size = New System.Drawing.Size(104, 26)
        Me.txtPayAdjust_RC__Pay.TabIndex = 104
        Me.txtPayAdjust_RC__Pay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPayAdjust_RC__Reason
        '
        Me.txtPayAdjust_RC__Reason.BackColor = System.Drawing.Color.White
        Me.txtPayAdjust_RC__Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayAdjust_RC__Reason.Location = New System.Drawing.Point(10, 226)
        Me.txtPayAdjust_RC__Reason.MaxLength = 50
        Me.txtPayAdjust_RC__Reason.Name = "txtPayAdjust_RC__Reason"
        Me.txtPayAdjust_RC__Reason.Size = New System.Drawing.Size(248, 26)
        Me.txtPayAdjust_RC__Reason.TabIndex = 103
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.DimGray
        Me.Label47.Location = New System.Drawing.Point(257, 100)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(104, 26)
        Me.Label47.TabIndex = 175
        Me.Label47.Text = "(Payment - Surcharge) x Pay Percent"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DimGray
        Me.Label24.Location = New System.Drawing.Point(6, 75)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(145, 26)
        Me.Label24.TabIndex = 174
        Me.Label24.Text = "Total Payment(s)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotal_Payments
        '
        Me.txtTotal_Payments.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtTotal_Payments.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal_Payments.Location = New System.Drawing.Point(154, 75)
        Me.txtTotal_Payments.Name = "txtTotal_Payments"
        Me.txtTotal_Payments.ReadOnly = True
        Me.txtTotal_Payments.Size = New System.Drawing.Size(104, 26)
        Me.txtTotal_Payments.TabIndex = 173
        Me.txtTotal_Payments.TabStop = False
        Me.txtTotal_Payments.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSurcharge_RS
        '
        Me.txtSurcharge_RS.BackColor = System.Drawing.Color.White
        Me.txtSurcharge_RS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurcharge_RS.Location = New System.Drawing.Point(154, 100)
        Me.txtSurcharge_RS.Name = "txtSurcharge_RS"
        Me.txtSurcharge_RS.Size = New System.Drawing.Size(104, 26)
        Me.txtSurcharge_RS.TabIndex = 100
        Me.txtSurcharge_RS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(37, 101)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(114, 26)
        Me.Label12.TabIndex = 171
        Me.Label12.Text = "Surcharge"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOOA_Paid
        '
        Me.txtOOA_Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtOOA_Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOOA_Paid.Location = New System.Drawing.Point(257, 175)
        Me.txtOOA_Paid.Name = "txtOOA_Paid"
        Me.txtOOA_Paid.ReadOnly = True
        Me.txtOOA_Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtOOA_Paid.TabIndex = 170
        Me.txtOOA_Paid.TabStop = False
        Me.txtOOA_Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(32, 175)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 26)
        Me.Label9.TabIndex = 168
        Me.Label9.Text = "Out of Area"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOOA
        '
        Me.txtOOA.BackColor = System.Drawing.Color.White
        Me.txtOOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOOA.Location = New System.Drawing.Point(154, 175)
        Me.txtOOA.Name = "txtOOA"
        Me.txtOOA.Size = New System.Drawing.Size(104, 26)
        Me.txtOOA.TabIndex = 102
        Me.txtOOA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHoliday_Paid
        '
        Me.txtHoliday_Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtHoliday_Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoliday_Paid.Location = New System.Drawing.Point(257, 150)
        Me.txtHoliday_Paid.Name = "txtHoliday_Paid"
        Me.txtHoliday_Paid.ReadOnly = True
        Me.txtHoliday_Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtHoliday_Paid.TabIndex = 166
        Me.txtHoliday_Paid.TabStop = False
        Me.txtHoliday_Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGross_RS_Pay
        '
        Me.txtGross_RS_Pay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtGross_RS_Pay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGross_RS_Pay.ForeColor = System.Drawing.Color.Black
        Me.txtGross_RS_Pay.Location = New System.Drawing.Point(257, 256)
        Me.txtGross_RS_Pay.Name = "txtGross_RS_Pay"
        Me.txtGross_RS_Pay.ReadOnly = True
        Me.txtGross_RS_Pay.Size = New System.Drawing.Size(104, 26)
        Me.txtGross_RS_Pay.TabIndex = 115
        Me.txtGross_RS_Pay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'buttFigure_Pay2
        '
        Me.buttFigure_Pay2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttFigure_Pay2.Location = New System.Drawing.Point(167, 311)
        Me.buttFigure_Pay2.Name = "buttFigure_Pay2"
        Me.buttFigure_Pay2.Size = New System.Drawing.Size(74, 76)
        Me.buttFigure_Pay2.TabIndex = 164
        Me.buttFigure_Pay2.Text = "Pay Calculator Disabled, Click to Enable"
        Me.buttFigure_Pay2.UseVisualStyleBackColor = True
        Me.buttFigure_Pay2.Visible = False
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DimGray
        Me.Label39.Location = New System.Drawing.Point(145, 256)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(106, 26)
        Me.Label39.TabIndex = 162
        Me.Label39.Text = "Gross Pay"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.DimGray
        Me.Label41.Location = New System.Drawing.Point(48, 125)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(99, 26)
        Me.Label41.TabIndex = 153
        Me.Label41.Text = "Base Pay"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.DimGray
        Me.Label42.Location = New System.Drawing.Point(32, 150)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(110, 26)
        Me.Label42.TabIndex = 139
        Me.Label42.Text = "Holiday/Haz"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.DimGray
        Me.Label45.Location = New System.Drawing.Point(3, -4)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(184, 26)
        Me.Label45.TabIndex = 152
        Me.Label45.Text = "Tech Payroll"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.DimGray
        Me.Label40.Location = New System.Drawing.Point(149, 53)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(92, 26)
        Me.Label40.TabIndex = 155
        Me.Label40.Text = "Invoiced"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(275, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 26)
        Me.Label8.TabIndex = 167
        Me.Label8.Text = "Paid"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.DimGray
        Me.Label52.Location = New System.Drawing.Point(12, 207)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(136, 26)
        Me.Label52.TabIndex = 178
        Me.Label52.Text = "Pay Adjustment"
        '
        'buttAddNew
        '
        Me.buttAddNew.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAddNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAddNew.ForeColor = System.Drawing.Color.Orange
        Me.buttAddNew.Location = New System.Drawing.Point(8, 22)
        Me.buttAddNew.Name = "buttAddNew"
        Me.buttAddNew.Size = New System.Drawing.Size(200, 40)
        Me.buttAddNew.TabIndex = 167
        Me.buttAddNew.Text = "Add as New Call"
        '
        'cbClear
        '
        Me.cbClear.AutoSize = True
        Me.cbClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbClear.Location = New System.Drawing.Point(8, 63)
        Me.cbClear.Name = "cbClear"
        Me.cbClear.Size = New System.Drawing.Size(131, 17)
        Me.cbClear.TabIndex = 169
        Me.cbClear.TabStop = False
        Me.cbClear.Text = "Clear all boxes on Add"
        Me.cbClear.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.buttAccept)
        Me.Panel2.Controls.Add(Me.buttCancel)
        Me.Panel2.Location = New System.Drawing.Point(277, 237)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(229, 68)
        Me.Panel2.TabIndex = 176
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.cmbInsert_Under)
        Me.Panel4.Controls.Add(Me.lblInsert_Under)
        Me.Panel4.Controls.Add(Me.Label49)
        Me.Panel4.Controls.Add(Me.buttAddNew)
        Me.Panel4.Controls.Add(Me.cbClear)
        Me.Panel4.Location = New System.Drawing.Point(515, 447)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(392, 89)
        Me.Panel4.TabIndex = 4
        '
        'cmbInsert_Under
        '
        Me.cmbInsert_Under.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInsert_Under.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInsert_Under.Items.AddRange(New Object() {"Unconfirmed", "Pending", "Confirmed"})
        Me.cmbInsert_Under.Location = New System.Drawing.Point(214, 23)
        Me.cmbInsert_Under.Name = "cmbInsert_Under"
        Me.cmbInsert_Under.Size = New System.Drawing.Size(171, 28)
        Me.cmbInsert_Under.TabIndex = 170
        '
        'lblInsert_Under
        '
        Me.lblInsert_Under.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInsert_Under.ForeColor = System.Drawing.Color.DimGray
        Me.lblInsert_Under.Location = New System.Drawing.Point(214, 1)
        Me.lblInsert_Under.Name = "lblInsert_Under"
        Me.lblInsert_Under.Size = New System.Drawing.Size(99, 26)
        Me.lblInsert_Under.TabIndex = 173
        Me.lblInsert_Under.Text = "Insert Under"
        Me.lblInsert_Under.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.DimGray
        Me.Label49.Location = New System.Drawing.Point(5, -4)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(184, 26)
        Me.Label49.TabIndex = 152
        Me.Label49.Text = "Create Call"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pLabor_Breakdown
        '
        Me.pLabor_Breakdown.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG10__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG10__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.Label69)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG7__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG8__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG9__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG9__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.Label66)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG7__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG8__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.Label67)
        Me.pLabor_Breakdown.Controls.Add(Me.Label68)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG4__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG5__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG6__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG6__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.Label63)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG4__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG5__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.Label64)
        Me.pLabor_Breakdown.Controls.Add(Me.Label65)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG1__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG2__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG3__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG3__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.Label54)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG1__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_LG2__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.Label55)
        Me.pLabor_Breakdown.Controls.Add(Me.Label56)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_Total_Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_Total_Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.Label51)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_SL__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_OOA__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_Hol__Paid)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_Hol__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.Label57)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_SL__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.txtLB_OOA__Invoiced)
        Me.pLabor_Breakdown.Controls.Add(Me.Label58)
        Me.pLabor_Breakdown.Controls.Add(Me.Label59)
        Me.pLabor_Breakdown.Controls.Add(Me.Label60)
        Me.pLabor_Breakdown.Controls.Add(Me.Label61)
        Me.pLabor_Breakdown.Controls.Add(Me.Label62)
        Me.pLabor_Breakdown.Location = New System.Drawing.Point(915, 12)
        Me.pLabor_Breakdown.Name = "pLabor_Breakdown"
        Me.pLabor_Breakdown.Size = New System.Drawing.Size(392, 550)
        Me.pLabor_Breakdown.TabIndex = 177
        Me.pLabor_Breakdown.Visible = False
        '
        'txtLB_LG10__Paid
        '
        Me.txtLB_LG10__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_LG10__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG10__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG10__Paid.Location = New System.Drawing.Point(253, 332)
        Me.txtLB_LG10__Paid.Name = "txtLB_LG10__Paid"
        Me.txtLB_LG10__Paid.ReadOnly = True
        Me.txtLB_LG10__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG10__Paid.TabIndex = 214
        Me.txtLB_LG10__Paid.TabStop = False
        Me.txtLB_LG10__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG10__Invoiced
        '
        Me.txtLB_LG10__Invoiced.BackColor = System.Drawing.SystemColors.Window
        Me.txtLB_LG10__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG10__Invoiced.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG10__Invoiced.Location = New System.Drawing.Point(150, 332)
        Me.txtLB_LG10__Invoiced.Name = "txtLB_LG10__Invoiced"
        Me.txtLB_LG10__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG10__Invoiced.TabIndex = 212
        Me.txtLB_LG10__Invoiced.TabStop = False
        Me.txtLB_LG10__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.DimGray
        Me.Label69.Location = New System.Drawing.Point(9, 332)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(137, 26)
        Me.Label69.TabIndex = 213
        Me.Label69.Text = "Labor Group 10"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLB_LG7__Paid
        '
        Me.txtLB_LG7__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_LG7__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG7__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG7__Paid.Location = New System.Drawing.Point(253, 257)
        Me.txtLB_LG7__Paid.Name = "txtLB_LG7__Paid"
        Me.txtLB_LG7__Paid.ReadOnly = True
        Me.txtLB_LG7__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG7__Paid.TabIndex = 211
        Me.txtLB_LG7__Paid.TabStop = False
        Me.txtLB_LG7__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG8__Paid
        '
        Me.txtLB_LG8__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_LG8__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG8__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG8__Paid.Location = New System.Drawing.Point(253, 282)
        Me.txtLB_LG8__Paid.Name = "txtLB_LG8__Paid"
        Me.txtLB_LG8__Paid.ReadOnly = True
        Me.txtLB_LG8__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG8__Paid.TabIndex = 207
        Me.txtLB_LG8__Paid.TabStop = False
        Me.txtLB_LG8__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG9__Paid
        '
        Me.txtLB_LG9__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_LG9__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG9__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG9__Paid.Location = New System.Drawing.Point(253, 307)
        Me.txtLB_LG9__Paid.Name = "txtLB_LG9__Paid"
        Me.txtLB_LG9__Paid.ReadOnly = True
        Me.txtLB_LG9__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG9__Paid.TabIndex = 210
        Me.txtLB_LG9__Paid.TabStop = False
        Me.txtLB_LG9__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG9__Invoiced
        '
        Me.txtLB_LG9__Invoiced.BackColor = System.Drawing.SystemColors.Window
        Me.txtLB_LG9__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG9__Invoiced.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG9__Invoiced.Location = New System.Drawing.Point(150, 307)
        Me.txtLB_LG9__Invoiced.Name = "txtLB_LG9__Invoiced"
        Me.txtLB_LG9__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG9__Invoiced.TabIndex = 208
        Me.txtLB_LG9__Invoiced.TabStop = False
        Me.txtLB_LG9__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label66
        '
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.DimGray
        Me.Label66.Location = New System.Drawing.Point(9, 257)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(137, 26)
        Me.Label66.TabIndex = 206
        Me.Label66.Text = "Labor Group 7"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLB_LG7__Invoiced
        '
        Me.txtLB_LG7__Invoiced.BackColor = System.Drawing.SystemColors.Window
        Me.txtLB_LG7__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG7__Invoiced.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG7__Invoiced.Location = New System.Drawing.Point(150, 257)
        Me.txtLB_LG7__Invoiced.Name = "txtLB_LG7__Invoiced"
        Me.txtLB_LG7__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG7__Invoiced.TabIndex = 204
        Me.txtLB_LG7__Invoiced.TabStop = False
        Me.txtLB_LG7__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG8__Invoiced
        '
        Me.txtLB_LG8__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG8__Invoiced.Location = New System.Drawing.Point(150, 282)
        Me.txtLB_LG8__Invoiced.Name = "txtLB_LG8__Invoiced"
        Me.txtLB_LG8__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG8__Invoiced.TabIndex = 203
        Me.txtLB_LG8__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.DimGray
        Me.Label67.Location = New System.Drawing.Point(17, 282)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(129, 26)
        Me.Label67.TabIndex = 205
        Me.Label67.Text = "Labor Group 8"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.DimGray
        Me.Label68.Location = New System.Drawing.Point(9, 307)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(137, 26)
        Me.Label68.TabIndex = 209
        Me.Label68.Text = "Labor Group 9"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLB_LG4__Paid
        '
        Me.txtLB_LG4__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_LG4__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG4__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG4__Paid.Location = New System.Drawing.Point(253, 182)
        Me.txtLB_LG4__Paid.Name = "txtLB_LG4__Paid"
        Me.txtLB_LG4__Paid.ReadOnly = True
        Me.txtLB_LG4__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG4__Paid.TabIndex = 202
        Me.txtLB_LG4__Paid.TabStop = False
        Me.txtLB_LG4__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG5__Paid
        '
        Me.txtLB_LG5__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_LG5__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG5__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG5__Paid.Location = New System.Drawing.Point(253, 207)
        Me.txtLB_LG5__Paid.Name = "txtLB_LG5__Paid"
        Me.txtLB_LG5__Paid.ReadOnly = True
        Me.txtLB_LG5__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG5__Paid.TabIndex = 198
        Me.txtLB_LG5__Paid.TabStop = False
        Me.txtLB_LG5__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG6__Paid
        '
        Me.txtLB_LG6__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_LG6__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG6__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG6__Paid.Location = New System.Drawing.Point(253, 232)
        Me.txtLB_LG6__Paid.Name = "txtLB_LG6__Paid"
        Me.txtLB_LG6__Paid.ReadOnly = True
        Me.txtLB_LG6__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG6__Paid.TabIndex = 201
        Me.txtLB_LG6__Paid.TabStop = False
        Me.txtLB_LG6__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG6__Invoiced
        '
        Me.txtLB_LG6__Invoiced.BackColor = System.Drawing.SystemColors.Window
        Me.txtLB_LG6__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG6__Invoiced.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG6__Invoiced.Location = New System.Drawing.Point(150, 232)
        Me.txtLB_LG6__Invoiced.Name = "txtLB_LG6__Invoiced"
        Me.txtLB_LG6__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG6__Invoiced.TabIndex = 199
        Me.txtLB_LG6__Invoiced.TabStop = False
        Me.txtLB_LG6__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.DimGray
        Me.Label63.Location = New System.Drawing.Point(9, 182)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(137, 26)
        Me.Label63.TabIndex = 197
        Me.Label63.Text = "Labor Group 4"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLB_LG4__Invoiced
        '
        Me.txtLB_LG4__Invoiced.BackColor = System.Drawing.SystemColors.Window
        Me.txtLB_LG4__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG4__Invoiced.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG4__Invoiced.Location = New System.Drawing.Point(150, 182)
        Me.txtLB_LG4__Invoiced.Name = "txtLB_LG4__Invoiced"
        Me.txtLB_LG4__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG4__Invoiced.TabIndex = 195
        Me.txtLB_LG4__Invoiced.TabStop = False
        Me.txtLB_LG4__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG5__Invoiced
        '
        Me.txtLB_LG5__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG5__Invoiced.Location = New System.Drawing.Point(150, 207)
        Me.txtLB_LG5__Invoiced.Name = "txtLB_LG5__Invoiced"
        Me.txtLB_LG5__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG5__Invoiced.TabIndex = 194
        Me.txtLB_LG5__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.DimGray
        Me.Label64.Location = New System.Drawing.Point(17, 207)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(129, 26)
        Me.Label64.TabIndex = 196
        Me.Label64.Text = "Labor Group 5"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.DimGray
        Me.Label65.Location = New System.Drawing.Point(9, 232)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(137, 26)
        Me.Label65.TabIndex = 200
        Me.Label65.Text = "Labor Group 6"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLB_LG1__Paid
        '
        Me.txtLB_LG1__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_LG1__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG1__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG1__Paid.Location = New System.Drawing.Point(253, 107)
        Me.txtLB_LG1__Paid.Name = "txtLB_LG1__Paid"
        Me.txtLB_LG1__Paid.ReadOnly = True
        Me.txtLB_LG1__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG1__Paid.TabIndex = 193
        Me.txtLB_LG1__Paid.TabStop = False
        Me.txtLB_LG1__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG2__Paid
        '
        Me.txtLB_LG2__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_LG2__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG2__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG2__Paid.Location = New System.Drawing.Point(253, 132)
        Me.txtLB_LG2__Paid.Name = "txtLB_LG2__Paid"
        Me.txtLB_LG2__Paid.ReadOnly = True
        Me.txtLB_LG2__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG2__Paid.TabIndex = 189
        Me.txtLB_LG2__Paid.TabStop = False
        Me.txtLB_LG2__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG3__Paid
        '
        Me.txtLB_LG3__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_LG3__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG3__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG3__Paid.Location = New System.Drawing.Point(253, 157)
        Me.txtLB_LG3__Paid.Name = "txtLB_LG3__Paid"
        Me.txtLB_LG3__Paid.ReadOnly = True
        Me.txtLB_LG3__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG3__Paid.TabIndex = 192
        Me.txtLB_LG3__Paid.TabStop = False
        Me.txtLB_LG3__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG3__Invoiced
        '
        Me.txtLB_LG3__Invoiced.BackColor = System.Drawing.SystemColors.Window
        Me.txtLB_LG3__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG3__Invoiced.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG3__Invoiced.Location = New System.Drawing.Point(150, 157)
        Me.txtLB_LG3__Invoiced.Name = "txtLB_LG3__Invoiced"
        Me.txtLB_LG3__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG3__Invoiced.TabIndex = 190
        Me.txtLB_LG3__Invoiced.TabStop = False
        Me.txtLB_LG3__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.DimGray
        Me.Label54.Location = New System.Drawing.Point(9, 107)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(137, 26)
        Me.Label54.TabIndex = 188
        Me.Label54.Text = "Labor Group 1"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLB_LG1__Invoiced
        '
        Me.txtLB_LG1__Invoiced.BackColor = System.Drawing.SystemColors.Window
        Me.txtLB_LG1__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG1__Invoiced.ForeColor = System.Drawing.Color.Black
        Me.txtLB_LG1__Invoiced.Location = New System.Drawing.Point(150, 107)
        Me.txtLB_LG1__Invoiced.Name = "txtLB_LG1__Invoiced"
        Me.txtLB_LG1__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG1__Invoiced.TabIndex = 186
        Me.txtLB_LG1__Invoiced.TabStop = False
        Me.txtLB_LG1__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_LG2__Invoiced
        '
        Me.txtLB_LG2__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_LG2__Invoiced.Location = New System.Drawing.Point(150, 132)
        Me.txtLB_LG2__Invoiced.Name = "txtLB_LG2__Invoiced"
        Me.txtLB_LG2__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_LG2__Invoiced.TabIndex = 185
        Me.txtLB_LG2__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.DimGray
        Me.Label55.Location = New System.Drawing.Point(17, 132)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(129, 26)
        Me.Label55.TabIndex = 187
        Me.Label55.Text = "Labor Group 2"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.DimGray
        Me.Label56.Location = New System.Drawing.Point(9, 157)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(137, 26)
        Me.Label56.TabIndex = 191
        Me.Label56.Text = "Labor Group 3"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLB_Total_Paid
        '
        Me.txtLB_Total_Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_Total_Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_Total_Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_Total_Paid.Location = New System.Drawing.Point(253, 376)
        Me.txtLB_Total_Paid.Name = "txtLB_Total_Paid"
        Me.txtLB_Total_Paid.ReadOnly = True
        Me.txtLB_Total_Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_Total_Paid.TabIndex = 184
        Me.txtLB_Total_Paid.TabStop = False
        Me.txtLB_Total_Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLB_Total_Paid.Visible = False
        '
        'txtLB_Total_Invoiced
        '
        Me.txtLB_Total_Invoiced.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_Total_Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_Total_Invoiced.ForeColor = System.Drawing.Color.Black
        Me.txtLB_Total_Invoiced.Location = New System.Drawing.Point(150, 376)
        Me.txtLB_Total_Invoiced.Name = "txtLB_Total_Invoiced"
        Me.txtLB_Total_Invoiced.ReadOnly = True
        Me.txtLB_Total_Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_Total_Invoiced.TabIndex = 182
        Me.txtLB_Total_Invoiced.TabStop = False
        Me.txtLB_Total_Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLB_Total_Invoiced.Visible = False
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.DimGray
        Me.Label51.Location = New System.Drawing.Point(12, 376)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(130, 26)
        Me.Label51.TabIndex = 183
        Me.Label51.Text = "Totals"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label51.Visible = False
        '
        'txtLB_SL__Paid
        '
        Me.txtLB_SL__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_SL__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_SL__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_SL__Paid.Location = New System.Drawing.Point(253, 32)
        Me.txtLB_SL__Paid.Name = "txtLB_SL__Paid"
        Me.txtLB_SL__Paid.ReadOnly = True
        Me.txtLB_SL__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_SL__Paid.TabIndex = 181
        Me.txtLB_SL__Paid.TabStop = False
        Me.txtLB_SL__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_OOA__Paid
        '
        Me.txtLB_OOA__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_OOA__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_OOA__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_OOA__Paid.Location = New System.Drawing.Point(253, 57)
        Me.txtLB_OOA__Paid.Name = "txtLB_OOA__Paid"
        Me.txtLB_OOA__Paid.ReadOnly = True
        Me.txtLB_OOA__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_OOA__Paid.TabIndex = 154
        Me.txtLB_OOA__Paid.TabStop = False
        Me.txtLB_OOA__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_Hol__Paid
        '
        Me.txtLB_Hol__Paid.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_Hol__Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_Hol__Paid.ForeColor = System.Drawing.Color.Black
        Me.txtLB_Hol__Paid.Location = New System.Drawing.Point(253, 82)
        Me.txtLB_Hol__Paid.Name = "txtLB_Hol__Paid"
        Me.txtLB_Hol__Paid.ReadOnly = True
        Me.txtLB_Hol__Paid.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_Hol__Paid.TabIndex = 160
        Me.txtLB_Hol__Paid.TabStop = False
        Me.txtLB_Hol__Paid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_Hol__Invoiced
        '
        Me.txtLB_Hol__Invoiced.BackColor = System.Drawing.SystemColors.Window
        Me.txtLB_Hol__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_Hol__Invoiced.ForeColor = System.Drawing.Color.Black
        Me.txtLB_Hol__Invoiced.Location = New System.Drawing.Point(150, 82)
        Me.txtLB_Hol__Invoiced.Name = "txtLB_Hol__Invoiced"
        Me.txtLB_Hol__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_Hol__Invoiced.TabIndex = 156
        Me.txtLB_Hol__Invoiced.TabStop = False
        Me.txtLB_Hol__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.DimGray
        Me.Label57.Location = New System.Drawing.Point(26, 32)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(120, 26)
        Me.Label57.TabIndex = 153
        Me.Label57.Text = "Service Labor"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLB_SL__Invoiced
        '
        Me.txtLB_SL__Invoiced.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtLB_SL__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_SL__Invoiced.ForeColor = System.Drawing.Color.Black
        Me.txtLB_SL__Invoiced.Location = New System.Drawing.Point(150, 32)
        Me.txtLB_SL__Invoiced.Name = "txtLB_SL__Invoiced"
        Me.txtLB_SL__Invoiced.ReadOnly = True
        Me.txtLB_SL__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_SL__Invoiced.TabIndex = 134
        Me.txtLB_SL__Invoiced.TabStop = False
        Me.txtLB_SL__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLB_OOA__Invoiced
        '
        Me.txtLB_OOA__Invoiced.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLB_OOA__Invoiced.Location = New System.Drawing.Point(150, 57)
        Me.txtLB_OOA__Invoiced.Name = "txtLB_OOA__Invoiced"
        Me.txtLB_OOA__Invoiced.Size = New System.Drawing.Size(104, 26)
        Me.txtLB_OOA__Invoiced.TabIndex = 70
        Me.txtLB_OOA__Invoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.DimGray
        Me.Label58.Location = New System.Drawing.Point(30, 57)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(112, 26)
        Me.Label58.TabIndex = 139
        Me.Label58.Text = "Out of Area"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.DimGray
        Me.Label59.Location = New System.Drawing.Point(148, 10)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(91, 26)
        Me.Label59.TabIndex = 158
        Me.Label59.Text = "Invoiced"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.DimGray
        Me.Label60.Location = New System.Drawing.Point(12, 82)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(130, 26)
        Me.Label60.TabIndex = 159
        Me.Label60.Text = "Holiday / Haz"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.DimGray
        Me.Label61.Location = New System.Drawing.Point(3, -4)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(184, 26)
        Me.Label61.TabIndex = 152
        Me.Label61.Text = "Labor Breakdown"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.DimGray
        Me.Label62.Location = New System.Drawing.Point(253, 10)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(73, 26)
        Me.Label62.TabIndex = 165
        Me.Label62.Text = "Paid"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Accounting_payment_7
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1319, 565)
        Me.Controls.Add(Me.pLabor_Breakdown)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pAcc)
        Me.Controls.Add(Me.pCallInfo)
        Me.Controls.Add(Me.pAuthA)
        Me.Controls.Add(Me.pLS_Invoiced)
        Me.Controls.Add(Me.pPayment)
        Me.Controls.Add(Me.lblTaxStyle)
        Me.Controls.Add(Me.pLS_Payroll)
        Me.Controls.Add(Me.pTech_Payroll)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = FILE_TAG
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Payment"
        CType(Me.gxAA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pPayment.ResumeLayout(False)
        Me.pPayment.PerformLayout()
        Me.pLS_Invoiced.ResumeLayout(False)
        Me.pLS_Invoiced.PerformLayout()
        Me.pAuthA.ResumeLayout(False)
        Me.pLS_Payroll.ResumeLayout(False)
        Me.pLS_Payroll.PerformLayout()
        Me.pCallInfo.ResumeLayout(False)
        Me.pCallInfo.PerformLayout()
        Me.pAcc.ResumeLayout(False)
        Me.pAcc.PerformLayout()
        Me.pTech_Payroll.ResumeLayout(False)
        Me.pTech_Payroll.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pLabor_Breakdown.ResumeLayout(False)
        Me.pLabor_Breakdown.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
