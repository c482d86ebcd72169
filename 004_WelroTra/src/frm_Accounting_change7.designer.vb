<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Accounting_change7
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.cbClearAmounts = New System.Windows.Forms.CheckBox()
        Me.cbClear = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtMem = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPO = New System.Windows.Forms.TextBox()
        Me.cmbAccount = New System.Windows.Forms.ComboBox()
        Me.buttAddNew = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbTC = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtOOA = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtHolHaz = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtPay = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.txtTechID = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbTask = New System.Windows.Forms.ComboBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtInvoice = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblTotalOut = New System.Windows.Forms.Label()
        Me.lblTotalCollected = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtCostofGoods = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCheck = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCash = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtParts = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLabor = New System.Windows.Forms.TextBox()
        Me.txtAccount = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.txtCreditCard = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttAccept = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbClearAmounts
        '
        Me.cbClearAmounts.AutoSize = True
        Me.cbClearAmounts.Location = New System.Drawing.Point(13, 574)
        Me.cbClearAmounts.Name = "cbClearAmounts"
        Me.cbClearAmounts.Size = New System.Drawing.Size(180, 17)
        Me.cbClearAmounts.TabIndex = 110
        Me.cbClearAmounts.TabStop = False
        Me.cbClearAmounts.Text = "Clear Collection Amounts on Add"
        Me.cbClearAmounts.UseVisualStyleBackColor = True
        '
        'cbClear
        '
        Me.cbClear.AutoSize = True
        Me.cbClear.Location = New System.Drawing.Point(13, 560)
        Me.cbClear.Name = "cbClear"
        Me.cbClear.Size = New System.Drawing.Size(131, 17)
        Me.cbClear.TabIndex = 114
        Me.cbClear.TabStop = False
        Me.cbClear.Text = "Clear all boxes on Add"
        Me.cbClear.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(61, 538)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(155, 15)
        Me.Label21.TabIndex = 113
        Me.Label21.Text = "*required for Account"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(4, 506)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 32)
        Me.Label20.TabIndex = 112
        Me.Label20.Text = "Loc"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.Location = New System.Drawing.Point(65, 506)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(151, 32)
        Me.cmbLocation.TabIndex = 111
        Me.cmbLocation.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.txtMem)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.txtPO)
        Me.GroupBox5.Controls.Add(Me.cmbAccount)
        Me.GroupBox5.Location = New System.Drawing.Point(368, 364)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(224, 119)
        Me.GroupBox5.TabIndex = 118
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Account"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(1, 81)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 32)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Member"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMem
        '
        Me.txtMem.Location = New System.Drawing.Point(89, 81)
        Me.txtMem.Name = "txtMem"
        Me.txtMem.Size = New System.Drawing.Size(131, 29)
        Me.txtMem.TabIndex = 35
        Me.txtMem.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(1, 49)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(47, 32)
        Me.Label18.TabIndex = 34
        Me.Label18.Text = "PO"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPO
        '
        Me.txtPO.Location = New System.Drawing.Point(50, 49)
        Me.txtPO.Name = "txtPO"
        Me.txtPO.Size = New System.Drawing.Size(170, 29)
        Me.txtPO.TabIndex = 33
        Me.txtPO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbAccount
        '
        Me.cmbAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccount.Location = New System.Drawing.Point(6, 14)
        Me.cmbAccount.Name = "cmbAccount"
        Me.cmbAccount.Size = New System.Drawing.Size(214, 32)
        Me.cmbAccount.TabIndex = 32
        '
        'buttAddNew
        '
        Me.buttAddNew.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAddNew.ForeColor = System.Drawing.Color.Orange
        Me.buttAddNew.Location = New System.Drawing.Point(224, 376)
        Me.buttAddNew.Name = "buttAddNew"
        Me.buttAddNew.Size = New System.Drawing.Size(128, 64)
        Me.buttAddNew.TabIndex = 109
        Me.buttAddNew.Text = "Add as New Call"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtNotes)
        Me.GroupBox4.Location = New System.Drawing.Point(224, 483)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(368, 112)
        Me.GroupBox4.TabIndex = 119
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(8, 16)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(352, 90)
        Me.txtNotes.TabIndex = 17
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.cmbTC)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtOOA)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtHolHaz)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtPay)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 296)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(208, 204)
        Me.GroupBox3.TabIndex = 116
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Payment Types"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(0, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 32)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "TimeCode"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTC
        '
        Me.cmbTC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTC.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cmbTC.Location = New System.Drawing.Point(128, 37)
        Me.cmbTC.Name = "cmbTC"
        Me.cmbTC.Size = New System.Drawing.Size(64, 32)
        Me.cmbTC.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 77)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 32)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "OOA"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOOA
        '
        Me.txtOOA.Location = New System.Drawing.Point(88, 77)
        Me.txtOOA.Name = "txtOOA"
        Me.txtOOA.Size = New System.Drawing.Size(104, 29)
        Me.txtOOA.TabIndex = 7
        Me.txtOOA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 117)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 32)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "HolHaz"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtHolHaz
        '
        Me.txtHolHaz.Location = New System.Drawing.Point(88, 117)
        Me.txtHolHaz.Name = "txtHolHaz"
        Me.txtHolHaz.Size = New System.Drawing.Size(104, 29)
        Me.txtHolHaz.TabIndex = 8
        Me.txtHolHaz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 149)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 48)
        Me.Label16.TabIndex = 36
        Me.Label16.Text = "Base Pay"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPay
        '
        Me.txtPay.Location = New System.Drawing.Point(88, 157)
        Me.txtPay.Name = "txtPay"
        Me.txtPay.Size = New System.Drawing.Size(104, 29)
        Me.txtPay.TabIndex = 9
        Me.txtPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox2.Controls.Add(Me.txtTechID)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.cmbStatus)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.dtpDate)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.cmbTask)
        Me.GroupBox2.Controls.Add(Me.txtName)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtInvoice)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(352, 280)
        Me.GroupBox2.TabIndex = 115
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Call Information"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(20, 46)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(226, 29)
        Me.DateTimePicker1.TabIndex = 28
        Me.DateTimePicker1.Visible = False
        '
        'txtTechID
        '
        Me.txtTechID.Location = New System.Drawing.Point(96, 240)
        Me.txtTechID.Name = "txtTechID"
        Me.txtTechID.Size = New System.Drawing.Size(120, 29)
        Me.txtTechID.TabIndex = 5
        Me.txtTechID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(4, 240)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 32)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "TechID"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 192)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 32)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Status"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Items.AddRange(New Object() {"Completed", "Canceled", "GOA", "Void"})
        Me.cmbStatus.Location = New System.Drawing.Point(96, 192)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(192, 32)
        Me.cmbStatus.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 152)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 32)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Date"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "MM/dd/yyyy hh:mm tt"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(96, 152)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(248, 29)
        Me.dtpDate.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 32)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Task"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTask
        '
        Me.cmbTask.Items.AddRange(New Object() {"Auto.LS", "Bus.LS", "Res.LS", "CDU", "Tire", "Gas", "JS", "Pick", "Air"})
        Me.cmbTask.Location = New System.Drawing.Point(96, 104)
        Me.cmbTask.Name = "cmbTask"
        Me.cmbTask.Size = New System.Drawing.Size(192, 32)
        Me.cmbTask.TabIndex = 2
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(96, 24)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(248, 29)
        Me.txtName.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 32)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Name"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInvoice
        '
        Me.txtInvoice.Location = New System.Drawing.Point(96, 64)
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Size = New System.Drawing.Size(120, 29)
        Me.txtInvoice.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 32)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Invoice"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTotalOut)
        Me.GroupBox1.Controls.Add(Me.lblTotalCollected)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.txtCostofGoods)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtCheck)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtCash)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtParts)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtLabor)
        Me.GroupBox1.Controls.Add(Me.txtAccount)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtTax)
        Me.GroupBox1.Controls.Add(Me.txtCreditCard)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(368, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(224, 357)
        Me.GroupBox1.TabIndex = 117
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Collection"
        '
        'lblTotalOut
        '
        Me.lblTotalOut.ForeColor = System.Drawing.Color.Green
        Me.lblTotalOut.Location = New System.Drawing.Point(104, 326)
        Me.lblTotalOut.Name = "lblTotalOut"
        Me.lblTotalOut.Size = New System.Drawing.Size(104, 23)
        Me.lblTotalOut.TabIndex = 35
        Me.lblTotalOut.Text = "-"
        Me.lblTotalOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalCollected
        '
        Me.lblTotalCollected.ForeColor = System.Drawing.Color.Green
        Me.lblTotalCollected.Location = New System.Drawing.Point(104, 156)
        Me.lblTotalCollected.Name = "lblTotalCollected"
        Me.lblTotalCollected.Size = New System.Drawing.Size(104, 23)
        Me.lblTotalCollected.TabIndex = 34
        Me.lblTotalCollected.Text = "-"
        Me.lblTotalCollected.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(18, 189)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 31)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "CoG"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCostofGoods
        '
        Me.txtCostofGoods.Location = New System.Drawing.Point(104, 191)
        Me.txtCostofGoods.Name = "txtCostofGoods"
        Me.txtCostofGoods.Size = New System.Drawing.Size(104, 29)
        Me.txtCostofGoods.TabIndex = 14
        Me.txtCostofGoods.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 48)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "Credit Card"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCheck
        '
        Me.txtCheck.Location = New System.Drawing.Point(104, 49)
        Me.txtCheck.Name = "txtCheck"
        Me.txtCheck.Size = New System.Drawing.Size(104, 29)
        Me.txtCheck.TabIndex = 11
        Me.txtCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 32)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Check"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCash
        '
        Me.txtCash.Location = New System.Drawing.Point(104, 15)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Size = New System.Drawing.Size(104, 29)
        Me.txtCash.TabIndex = 10
        Me.txtCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 32)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Cash"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 225)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 32)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Parts"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtParts
        '
        Me.txtParts.Location = New System.Drawing.Point(104, 225)
        Me.txtParts.Name = "txtParts"
        Me.txtParts.Size = New System.Drawing.Size(104, 29)
        Me.txtParts.TabIndex = 15
        Me.txtParts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 258)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 32)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Labor"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLabor
        '
        Me.txtLabor.Location = New System.Drawing.Point(104, 258)
        Me.txtLabor.Name = "txtLabor"
        Me.txtLabor.Size = New System.Drawing.Size(104, 29)
        Me.txtLabor.TabIndex = 16
        Me.txtLabor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAccount
        '
        Me.txtAccount.Location = New System.Drawing.Point(104, 120)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Size = New System.Drawing.Size(104, 29)
        Me.txtAccount.TabIndex = 13
        Me.txtAccount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(6, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 32)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Account"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTax
        '
        Me.txtTax.Location = New System.Drawing.Point(104, 291)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(104, 29)
        Me.txtTax.TabIndex = 17
        Me.txtTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCreditCard
        '
        Me.txtCreditCard.Location = New System.Drawing.Point(104, 84)
        Me.txtCreditCard.Name = "txtCreditCard"
        Me.txtCreditCard.Size = New System.Drawing.Size(104, 29)
        Me.txtCreditCard.TabIndex = 12
        Me.txtCreditCard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 291)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 32)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Tax"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttAccept
        '
        Me.buttAccept.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAccept.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.buttAccept.Location = New System.Drawing.Point(224, 296)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(128, 56)
        Me.buttAccept.TabIndex = 107
        Me.buttAccept.Text = "Accept Changes"
        '
        'buttCancel
        '
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.ForeColor = System.Drawing.Color.Firebrick
        Me.buttCancel.Location = New System.Drawing.Point(224, 352)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(128, 24)
        Me.buttCancel.TabIndex = 108
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseCompatibleTextRendering = True
        '
        'frm_Accounting_change2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(600, 599)
        Me.Controls.Add(Me.cbClearAmounts)
        Me.Controls.Add(Me.cbClear)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cmbLocation)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.buttAddNew)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.buttAccept)
        Me.Controls.Add(Me.buttCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_Accounting_change2"
        Me.Text = "Change Call"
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
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbClearAmounts As System.Windows.Forms.CheckBox
    Friend WithEvents cbClear As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtMem As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPO As System.Windows.Forms.TextBox
    Friend WithEvents cmbAccount As System.Windows.Forms.ComboBox
    Friend WithEvents buttAddNew As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbTC As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtOOA As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtHolHaz As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtPay As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTechID As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbTask As System.Windows.Forms.ComboBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtInvoice As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTotalOut As System.Windows.Forms.Label
    Friend WithEvents lblTotalCollected As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtCostofGoods As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCheck As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCash As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtParts As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLabor As System.Windows.Forms.TextBox
    Friend WithEvents txtAccount As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditCard As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents buttAccept As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
End Class
