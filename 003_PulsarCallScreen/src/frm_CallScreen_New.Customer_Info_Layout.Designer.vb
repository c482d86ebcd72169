Partial Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_CallScreen_New))
        gbLS_4.TabStop = False
        '
        'rbLS_Res_Q3_No
        '
        Me.rbLS_Res_Q3_No.Location = New System.Drawing.Point(399, 27)
        Me.rbLS_Res_Q3_No.Name = "rbLS_Res_Q3_No"
        Me.rbLS_Res_Q3_No.Size = New System.Drawing.Size(48, 16)
        Me.rbLS_Res_Q3_No.TabIndex = 18
        Me.rbLS_Res_Q3_No.Text = "No"
        '
        'rbLS_Res_Q3_Yes
        '
        Me.rbLS_Res_Q3_Yes.Location = New System.Drawing.Point(399, 11)
        Me.rbLS_Res_Q3_Yes.Name = "rbLS_Res_Q3_Yes"
        Me.rbLS_Res_Q3_Yes.Size = New System.Drawing.Size(48, 16)
        Me.rbLS_Res_Q3_Yes.TabIndex = 17
        Me.rbLS_Res_Q3_Yes.Text = "Yes"
        '
        'lblLS6
        '
        Me.lblLS6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLS6.Location = New System.Drawing.Point(8, 16)
        Me.lblLS6.Name = "lblLS6"
        Me.lblLS6.Size = New System.Drawing.Size(376, 24)
        Me.lblLS6.TabIndex = 10
        Me.lblLS6.Text = "Are you locked out?"
        Me.lblLS6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbLS_3
        '
        Me.gbLS_3.Controls.Add(Me.rbLS_Res_Q2_No)
        Me.gbLS_3.Controls.Add(Me.rbLS_Res_Q2_Yes)
        Me.gbLS_3.Controls.Add(Me.lblLS5)
        Me.gbLS_3.Location = New System.Drawing.Point(24, 104)
        Me.gbLS_3.Name = "gbLS_3"
        Me.gbLS_3.Size = New System.Drawing.Size(534, 48)
        Me.gbLS_3.TabIndex = 25
        Me.gbLS_3.TabStop = False
        '
        'rbLS_Res_Q2_No
        '
        Me.rbLS_Res_Q2_No.Location = New System.Drawing.Point(399, 27)
        Me.rbLS_Res_Q2_No.Name = "rbLS_Res_Q2_No"
        Me.rbLS_Res_Q2_No.Size = New System.Drawing.Size(48, 16)
        Me.rbLS_Res_Q2_No.TabIndex = 18
        Me.rbLS_Res_Q2_No.Text = "No"
        '
        'rbLS_Res_Q2_Yes
        '
        Me.rbLS_Res_Q2_Yes.Location = New System.Drawing.Point(399, 11)
        Me.rbLS_Res_Q2_Yes.Name = "rbLS_Res_Q2_Yes"
        Me.rbLS_Res_Q2_Yes.Size = New System.Drawing.Size(48, 16)
        Me.rbLS_Res_Q2_Yes.TabIndex = 17
        Me.rbLS_Res_Q2_Yes.Text = "Yes"
        '
        'lblLS5
        '
        Me.lblLS5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLS5.Location = New System.Drawing.Point(8, 16)
        Me.lblLS5.Name = "lblLS5"
        Me.lblLS5.Size = New System.Drawing.Size(376, 24)
        Me.lblLS5.TabIndex = 6
        Me.lblLS5.Text = "Do you have a working key for all of your locks?"
        Me.lblLS5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbPriceQuoteC
        '
        Me.gbPriceQuoteC.Controls.Add(Me.Label23)
        Me.gbPriceQuoteC.Controls.Add(Me.lblLSKeyHole)
        Me.gbPriceQuoteC.Controls.Add(Me.lblLSService)
        Me.gbPriceQuoteC.Controls.Add(Me.Label22)
        Me.gbPriceQuoteC.Location = New System.Drawing.Point(24, 248)
        Me.gbPriceQuoteC.Name = "gbPriceQuoteC"
        Me.gbPriceQuoteC.Size = New System.Drawing.Size(534, 40)
        Me.gbPriceQuoteC.TabIndex = 14
        Me.gbPriceQuoteC.TabStop = False
        Me.gbPriceQuoteC.Text = "Price To Quote"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(352, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 16)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Per Key Hole"
        '
        'lblLSKeyHole
        '
        Me.lblLSKeyHole.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSKeyHole.ForeColor = System.Drawing.Color.Brown
        Me.lblLSKeyHole.Location = New System.Drawing.Point(286, 16)
        Me.lblLSKeyHole.Name = "lblLSKeyHole"
        Me.lblLSKeyHole.Size = New System.Drawing.Size(58, 16)
        Me.lblLSKeyHole.TabIndex = 2
        Me.lblLSKeyHole.Text = "$10.00"
        Me.lblLSKeyHole.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLSService
        '
        Me.lblLSService.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSService.ForeColor = System.Drawing.Color.Brown
        Me.lblLSService.Location = New System.Drawing.Point(32, 16)
        Me.lblLSService.Name = "lblLSService"
        Me.lblLSService.Size = New System.Drawing.Size(64, 16)
        Me.lblLSService.TabIndex = 1
        Me.lblLSService.Text = "$35.00"
        Me.lblLSService.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(104, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(104, 16)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Service Charge"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lblResponce)
        Me.TabPage3.Location = New System.Drawing.Point(4, 73)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(549, 550)
        Me.TabPage3.TabIndex = 14
        Me.TabPage3.Text = "LS - Commerical"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lblResponce
        '
        Me.lblResponce.AutoSize = True
        Me.lblResponce.Location = New System.Drawing.Point(211, 165)
        Me.lblResponce.Name = "lblResponce"
        Me.lblResponce.Size = New System.Drawing.Size(45, 13)
        Me.lblResponce.TabIndex = 0
        Me.lblResponce.Text = "Label20"
        Me.lblResponce.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "new.gif")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbPaymentCash)
        Me.GroupBox4.Controls.Add(Me.txtLSQuote)
        Me.GroupBox4.Controls.Add(Me.lblNashville)
        Me.GroupBox4.Controls.Add(Me.rbPaymentCheck)
        Me.GroupBox4.Controls.Add(Me.txtETA)
        Me.GroupBox4.Controls.Add(Me.buttOther)
        Me.GroupBox4.Controls.Add(Me.rbPaymentCredit)
        Me.GroupBox4.Controls.Add(Me.cmbAdjPrice)
        Me.GroupBox4.Controls.Add(Me.lblOOA)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.pbCash)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.pbChecks)
        Me.GroupBox4.Controls.Add(Me.pbCredit)
        Me.GroupBox4.Controls.Add(Me.lblPriceQ)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.buttAddCall)
        Me.GroupBox4.Controls.Add(Me.buttChangeCall)
        Me.GroupBox4.Location = New System.Drawing.Point(332, 375)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(128, 208)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Finale"
        '
        'rbPaymentCash
        '
        Me.rbPaymentCash.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPaymentCash.Image = My.Resources.Resources.cashf
        Me.rbPaymentCash.Location = New System.Drawing.Point(83, 100)
        Me.rbPaymentCash.Name = "rbPaymentCash"
        Me.rbPaymentCash.Size = New System.Drawing.Size(40, 36)
        Me.rbPaymentCash.TabIndex = 23
        Me.rbPaymentCash.TabStop = True
        Me.rbPaymentCash.UseVisualStyleBackColor = True
        Me.rbPaymentCash.Visible = False
        '
        'txtLSQuote
        '
        Me.txtLSQuote.Location = New System.Drawing.Point(8, 57)
        Me.txtLSQuote.Name = "txtLSQuote"
        Me.txtLSQuote.Size = New System.Drawing.Size(112, 20)
        Me.txtLSQuote.TabIndex = 26
        Me.txtLSQuote.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLSQuote.Visible = False
        '
        'lblNashville
        '
        Me.lblNashville.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNashville.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblNashville.Location = New System.Drawing.Point(8, 57)
        Me.lblNashville.Name = "lblNashville"
        Me.lblNashville.Size = New System.Drawing.Size(112, 34)
        Me.lblNashville.TabIndex = 21
        Me.lblNashville.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNashville.Visible = False
        '
        'rbPaymentCheck
        '
        Me.rbPaymentCheck.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPaymentCheck.Image = My.Resources.Resources.check
        Me.rbPaymentCheck.Location = New System.Drawing.Point(44, 100)
        Me.rbPaymentCheck.Name = "rbPaymentCheck"
        Me.rbPaymentCheck.Size = New System.Drawing.Size(40, 36)
        Me.rbPaymentCheck.TabIndex = 25
        Me.rbPaymentCheck.TabStop = True
        Me.rbPaymentCheck.UseVisualStyleBackColor = True
        Me.rbPaymentCheck.Visible = False
        '
        'txtETA
        '
        Me.txtETA.BackColor = System.Drawing.SystemColors.Control
        Me.txtETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtETA.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtETA.Location = New System.Drawing.Point(8, 24)
        Me.txtETA.Name = "txtETA"
        Me.txtETA.Size = New System.Drawing.Size(112, 20)
        Me.txtETA.TabIndex = 22
        Me.txtETA.Text = "NO ETA"
        Me.txtETA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'buttOther
        '
        Me.buttOther.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttOther.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttOther.ForeColor = System.Drawing.Color.DarkOrange
        Me.buttOther.Location = New System.Drawing.Point(104, 184)
        Me.buttOther.Name = "buttOther"
        Me.buttOther.Size = New System.Drawing.Size(16, 16)
        Me.buttOther.TabIndex = 20
        Me.buttOther.Text = "$"
        Me.buttOther.UseCompatibleTextRendering = True
        Me.buttOther.Visible = False
        '
        'rbPaymentCredit
        '
        Me.rbPaymentCredit.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPaymentCredit.Image = My.Resources.Resources.credit
        Me.rbPaymentCredit.Location = New System.Drawing.Point(5, 100)
        Me.rbPaymentCredit.Name = "rbPaymentCredit"
        Me.rbPaymentCredit.Size = New System.Drawing.Size(40, 36)
        Me.rbPaymentCredit.TabIndex = 24
        Me.rbPaymentCredit.TabStop = True
        Me.rbPaymentCredit.UseVisualStyleBackColor = True
        Me.rbPaymentCredit.Visible = False
        '
        'cmbAdjPrice
        '
        Me.cmbAdjPrice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAdjPrice.Items.AddRange(New Object() {"25", "20", "15", "10", "5", "0", "-5", "-10", "-15", "-20", "-25"})
        Me.cmbAdjPrice.Location = New System.Drawing.Point(36, 70)
        Me.cmbAdjPrice.Name = "cmbAdjPrice"
        Me.cmbAdjPrice.Size = New System.Drawing.Size(48, 21)
        Me.cmbAdjPrice.TabIndex = 6
        '
        'lblOOA
        '
        Me.lblOOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOOA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblOOA.Location = New System.Drawing.Point(8, 186)
        Me.lblOOA.Name = "lblOOA"
        Me.lblOOA.Size = New System.Drawing.Size(112, 16)
        Me.lblOOA.TabIndex = 19
        Me.lblOOA.Text = "0.00"
        Me.lblOOA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 170)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(112, 16)
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "OOA Included"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbCash
        '
        Me.pbCash.BackColor = System.Drawing.Color.Transparent
        Me.pbCash.Image = CType(resources.GetObject("pbCash.Image"), System.Drawing.Image)
        Me.pbCash.Location = New System.Drawing.Point(80, 104)
        Me.pbCash.Name = "pbCash"
        Me.pbCash.Size = New System.Drawing.Size(40, 32)
        Me.pbCash.TabIndex = 16
        Me.pbCash.TabStop = False
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 87)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(112, 16)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Payments Accepted"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbChecks
        '
        Me.pbChecks.Image = CType(resources.GetObject("pbChecks.Image"), System.Drawing.Image)
        Me.pbChecks.Location = New System.Drawing.Point(48, 112)
        Me.pbChecks.Name = "pbChecks"
        Me.pbChecks.Size = New System.Drawing.Size(32, 24)
        Me.pbChecks.TabIndex = 14
        Me.pbChecks.TabStop = False
        '
        'pbCredit
        '
        Me.pbCredit.Image = CType(resources.GetObject("pbCredit.Image"), System.Drawing.Image)
        Me.pbCredit.Location = New System.Drawing.Point(8, 104)
        Me.pbCredit.Name = "pbCredit"
        Me.pbCredit.Size = New System.Drawing.Size(32, 32)
        Me.pbCredit.TabIndex = 13
        Me.pbCredit.TabStop = False
        '
        'lblPriceQ
        '
        Me.lblPriceQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriceQ.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblPriceQ.Location = New System.Drawing.Point(8, 57)
        Me.lblPriceQ.Name = "lblPriceQ"
        Me.lblPriceQ.Size = New System.Drawing.Size(112, 16)
        Me.lblPriceQ.TabIndex = 12
        Me.lblPriceQ.Text = "0.00"
        Me.lblPriceQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(112, 16)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "ETA for Customer"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 43)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(112, 16)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "Price to Quote"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttAddCall
        '
        Me.buttAddCall.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAddCall.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAddCall.ForeColor = System.Drawing.Color.Blue
        Me.buttAddCall.Location = New System.Drawing.Point(8, 136)
        Me.buttAddCall.Name = "buttAddCall"
        Me.buttAddCall.Size = New System.Drawing.Size(112, 32)
        Me.buttAddCall.TabIndex = 8
        Me.buttAddCall.Text = "Add Call"
        '
        'buttChangeCall
        '
        Me.buttChangeCall.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttChangeCall.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttChangeCall.ForeColor = System.Drawing.Color.Blue
        Me.buttChangeCall.Location = New System.Drawing.Point(8, 136)
        Me.buttChangeCall.Name = "buttChangeCall"
        Me.buttChangeCall.Size = New System.Drawing.Size(112, 32)
        Me.buttChangeCall.TabIndex = 17
        Me.buttChangeCall.Text = "Change Call"
        Me.buttChangeCall.Visible = False
        '
        'pNav
        '
        Me.pNav.Controls.Add(Me.buttEventLog2)
        Me.pNav.Controls.Add(Me.gxNav)
        Me.pNav.Controls.Add(Me.buttRefresh)
        Me.pNav.Controls.Add(Me.buttCloseNav)
        Me.pNav.Location = New System.Drawing.Point(187, 234)
        Me.pNav.Name = "pNav"
        Me.pNav.Size = New System.Drawing.Size(15, 20)
        Me.pNav.TabIndex = 54
        Me.pNav.Visible = False
        '
        'buttEventLog2
        '
        Me.buttEventLog2.Enabled = False
        Me.buttEventLog2.Location = New System.Drawing.Point(3, 526)
        Me.buttEventLog2.Name = "buttEventLog2"
        Me.buttEventLog2.Size = New System.Drawing.Size(87, 23)
        Me.buttEventLog2.TabIndex = 41
        Me.buttEventLog2.Text = "View EventLog"
        Me.buttEventLog2.UseVisualStyleBackColor = True
        '
        'gxNav
        '
        Me.gxNav.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxNav.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxNav.Enabled = False
        Me.gxNav.GroupByBoxVisible = False
        Me.gxNav.Location = New System.Drawing.Point(3, 6)
        Me.gxNav.Name = "gxNav"
        Me.gxNav.Size = New System.Drawing.Size(526, 519)
        Me.gxNav.TabIndex = 1
        '
        'buttRefresh
        '
        Me.buttRefresh.Location = New System.Drawing.Point(444, 526)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(75, 23)
        Me.buttRefresh.TabIndex = 11
        Me.buttRefresh.Text = "Refresh"
        Me.buttRefresh.UseVisualStyleBackColor = True
        '
        'buttCloseNav
        '
        Me.buttCloseNav.Enabled = False
        Me.buttCloseNav.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCloseNav.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCloseNav.ForeColor = System.Drawing.Color.Blue
        Me.buttCloseNav.Location = New System.Drawing.Point(127, 531)
        Me.buttCloseNav.Name = "buttCloseNav"
        Me.buttCloseNav.Size = New System.Drawing.Size(265, 32)
        Me.buttCloseNav.TabIndex = 10
        Me.buttCloseNav.Text = "Complete Navigate"
        '
        'gbCustomer_Info
        '
        Me.gbCustomer_Info.Controls.Add(Me.txtArea)
        Me.gbCustomer_Info.Controls.Add(Me.buttBusinessLookup)
        Me.gbCustomer_Info.Controls.Add(Me.buttPhoneLookupA)
        Me.gbCustomer_Info.Controls.Add(Me.buttVLoc)
        Me.gbCustomer_Info.Controls.Add(Me.lblRecZone)
        Me.gbCustomer_Info.Controls.Add(Me.lblRecZoneLabel)
        Me.gbCustomer_Info.Controls.Add(Me.buttClearArea)
        Me.gbCustomer_Info.Controls.Add(Me.buttCrossLookup)
        Me.gbCustomer_Info.Controls.Add(Me.txtCross1)
        Me.gbCustomer_Info.Controls.Add(Me.buttCornerLookup)
        Me.gbCustomer_Info.Controls.Add(Me.buttLookup)
        Me.gbCustomer_Info.Controls.Add(Me.txtCross2)
        Me.gbCustomer_Info.Controls.Add(Me.Label56)
        Me.gbCustomer_Info.Controls.Add(Me.buttGetGPS)
        Me.gbCustomer_Info.Controls.Add(Me.Label43)
        Me.gbCustomer_Info.Controls.Add(Me.txtPrefix)
        Me.gbCustomer_Info.Controls.Add(Me.lblZone)
        Me.gbCustomer_Info.Controls.Add(Me.cmbZone)
        Me.gbCustomer_Info.Controls.Add(Me.txtBusiness)
        Me.gbCustomer_Info.Controls.Add(Me.rbExtraCancel)
        Me.gbCustomer_Info.Controls.Add(Me.rbExtraNotes)
        Me.gbCustomer_Info.Controls.Add(Me.buttAreaLookup)
        Me.gbCustomer_Info.Controls.Add(Me.Label24)
        Me.gbCustomer_Info.Controls.Add(Me.txtCallID)
        Me.gbCustomer_Info.Controls.Add(Me.cmbRef)
        Me.gbCustomer_Info.Controls.Add(Me.Label7)
        Me.gbCustomer_Info.Controls.Add(Me.txtExtra)
        Me.gbCustomer_Info.Controls.Add(Me.Label6)
        Me.gbCustomer_Info.Controls.Add(Me.txtCallBack)
        Me.gbCustomer_Info.Controls.Add(Me.Label5)
        Me.gbCustomer_Info.Controls.Add(Me.Label4)
        Me.gbCustomer_Info.Controls.Add(Me.Label3)
        Me.gbCustomer_Info.Controls.Add(Me.Label2)
        Me.gbCustomer_Info.Controls.Add(Me.txtAddress)
        Me.gbCustomer_Info.Controls.Add(Me.Label1)
        Me.gbCustomer_Info.Controls.Add(Me.txtCusName)
        Me.gbCustomer_Info.Controls.Add(Me.lblArea)
        Me.gbCustomer_Info.Controls.Add(Me.Label10)
        Me.gbCustomer_Info.Controls.Add(Me.Label8)
        Me.gbCustomer_Info.Controls.Add(Me.txtZipCode)
        Me.gbCustomer_Info.Controls.Add(Me.cmbVehLoc)
        Me.gbCustomer_Info.Controls.Add(Me.txtMeetAt)
        Me.gbCustomer_Info.Location = New System.Drawing.Point(4, -1)
        Me.gbCustomer_Info.Name = "gbCustomer_Info"
        Me.gbCustomer_Info.Size = New System.Drawing.Size(456, 280)
        Me.gbCustomer_Info.TabIndex = 0
        Me.gbCustomer_Info.TabStop = False
        Me.gbCustomer_Info.Text = "Customer Information"
        '
        'txtArea
        '
        Me.txtArea.BackColor = System.Drawing.Color.Snow
        Me.txtArea.Location = New System.Drawing.Point(304, 86)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(128, 20)
        Me.txtArea.TabIndex = 0
        '
        'buttBusinessLookup
        '
        Me.buttBusinessLookup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttBusinessLookup.ForeColor = System.Drawing.Color.DarkGreen
        Me.buttBusinessLookup.Image = CType(resources.GetObject("buttBusinessLookup.Image"), System.Drawing.Image)
        Me.buttBusinessLookup.Location = New System.Drawing.Point(246, 87)
        Me.buttBusinessLookup.Name = "buttBusinessLookup"
        Me.buttBusinessLookup.Size = New System.Drawing.Size(18, 18)
        Me.buttBusinessLookup.TabIndex = 52
        Me.buttBusinessLookup.TabStop = False
        Me.buttBusinessLookup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttPhoneLookupA
        '
        Me.buttPhoneLookupA.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttPhoneLookupA.ForeColor = System.Drawing.Color.DarkGreen
        Me.buttPhoneLookupA.Image = CType(resources.GetObject("buttPhoneLookupA.Image"), System.Drawing.Image)
        Me.buttPhoneLookupA.Location = New System.Drawing.Point(241, 17)
        Me.buttPhoneLookupA.Name = "buttPhoneLookupA"
        Me.buttPhoneLookupA.Size = New System.Drawing.Size(18, 18)
        Me.buttPhoneLookupA.TabIndex = 51
        Me.buttPhoneLookupA.TabStop = False
        Me.buttPhoneLookupA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttVLoc
        '
        Me.buttVLoc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttVLoc.Location = New System.Drawing.Point(239, 134)
        Me.buttVLoc.Name = "buttVLoc"
        Me.buttVLoc.Size = New System.Drawing.Size(19, 20)
        Me.buttVLoc.TabIndex = 49
        Me.buttVLoc.TabStop = False
        Me.buttVLoc.Text = "L"
        Me.buttVLoc.UseVisualStyleBackColor = True
        '
        'lblRecZone
        '
        Me.lblRecZone.Location = New System.Drawing.Point(318, 185)
        Me.lblRecZone.Name = "lblRecZone"
        Me.lblRecZone.Size = New System.Drawing.Size(134, 16)
        Me.lblRecZone.TabIndex = 48
        Me.lblRecZone.Text = "Check Map"
        Me.lblRecZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRecZone.Visible = False
        '
        'lblRecZoneLabel
        '
        Me.lblRecZoneLabel.BackColor = System.Drawing.SystemColors.Control
        Me.lblRecZoneLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecZoneLabel.ForeColor = System.Drawing.Color.Brown
        Me.lblRecZoneLabel.Location = New System.Drawing.Point(248, 185)
        Me.lblRecZoneLabel.Name = "lblRecZoneLabel"
        Me.lblRecZoneLabel.Size = New System.Drawing.Size(64, 16)
        Me.lblRecZoneLabel.TabIndex = 47
        Me.lblRecZoneLabel.Text = "Rec Zone"
        Me.lblRecZoneLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRecZoneLabel.Visible = False
        '
        'buttClearArea
        '
        Me.buttClearArea.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttClearArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttClearArea.ForeColor = System.Drawing.Color.Black
        Me.buttClearArea.Location = New System.Drawing.Point(432, 108)
        Me.buttClearArea.Name = "buttClearArea"
        Me.buttClearArea.Size = New System.Drawing.Size(19, 18)
        Me.buttClearArea.TabIndex = 46
        Me.buttClearArea.TabStop = False
        Me.buttClearArea.Text = "<"
        Me.buttClearArea.UseCompatibleTextRendering = True
        '
        'buttCrossLookup
        '
        Me.buttCrossLookup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCrossLookup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCrossLookup.ForeColor = System.Drawing.Color.Black
        Me.buttCrossLookup.Location = New System.Drawing.Point(433, 88)
        Me.buttCrossLookup.Name = "buttCrossLookup"
        Me.buttCrossLookup.Size = New System.Drawing.Size(19, 18)
        Me.buttCrossLookup.TabIndex = 45
        Me.buttCrossLookup.TabStop = False
        Me.buttCrossLookup.Text = "x"
        Me.buttCrossLookup.UseCompatibleTextRendering = True
        '
        'txtCross1
        '
        Me.txtCross1.Location = New System.Drawing.Point(80, 110)
        Me.txtCross1.MaxLength = 49
        Me.txtCross1.Name = "txtCross1"
        Me.txtCross1.Size = New System.Drawing.Size(124, 20)
        Me.txtCross1.TabIndex = 6
        '
        'buttCornerLookup
        '
        Me.buttCornerLookup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCornerLookup.ForeColor = System.Drawing.Color.Red
        Me.buttCornerLookup.Image = CType(resources.GetObject("buttCornerLookup.Image"), System.Drawing.Image)
        Me.buttCornerLookup.Location = New System.Drawing.Point(356, 111)
        Me.buttCornerLookup.Name = "buttCornerLookup"
        Me.buttCornerLookup.Size = New System.Drawing.Size(18, 18)
        Me.buttCornerLookup.TabIndex = 35
        Me.buttCornerLookup.TabStop = False
        '
        'buttLookup
        '
        Me.buttLookup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttLookup.ForeColor = System.Drawing.Color.Red
        Me.buttLookup.Image = CType(resources.GetObject("buttLookup.Image"), System.Drawing.Image)
        Me.buttLookup.Location = New System.Drawing.Point(433, 133)
        Me.buttLookup.Name = "buttLookup"
        Me.buttLookup.Size = New System.Drawing.Size(18, 18)
        Me.buttLookup.TabIndex = 21
        Me.buttLookup.TabStop = False
        Me.buttLookup.Visible = False
        '
        'txtCross2
        '
        Me.txtCross2.Location = New System.Drawing.Point(229, 110)
        Me.txtCross2.MaxLength = 49
        Me.txtCross2.Name = "txtCross2"
        Me.txtCross2.Size = New System.Drawing.Size(124, 20)
        Me.txtCross2.TabIndex = 7
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Location = New System.Drawing.Point(204, 110)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(24, 20)
        Me.Label56.TabIndex = 44
        Me.Label56.Text = "&&"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttGetGPS
        '
        Me.buttGetGPS.BackColor = System.Drawing.Color.LightCoral
        Me.buttGetGPS.Location = New System.Drawing.Point(376, 257)
        Me.buttGetGPS.Name = "buttGetGPS"
        Me.buttGetGPS.Size = New System.Drawing.Size(75, 23)
        Me.buttGetGPS.TabIndex = 42
        Me.buttGetGPS.Text = "Get GPS"
        Me.buttGetGPS.UseVisualStyleBackColor = False
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.SystemColors.Control
        Me.Label43.Location = New System.Drawing.Point(264, 16)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(95, 19)
        Me.Label43.TabIndex = 41
        Me.Label43.Text = "Verify Call Back"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label43.UseCompatibleTextRendering = True
        Me.Label43.Visible = False
        '
        'txtPrefix
        '
        Me.txtPrefix.BackColor = System.Drawing.Color.LightGray
        Me.txtPrefix.Location = New System.Drawing.Point(398, 107)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(32, 20)
        Me.txtPrefix.TabIndex = 39
        Me.txtPrefix.TabStop = False
        Me.txtPrefix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblZone
        '
        Me.lblZone.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZone.ForeColor = System.Drawing.Color.Brown
        Me.lblZone.Location = New System.Drawing.Point(248, 158)
        Me.lblZone.Name = "lblZone"
        Me.lblZone.Size = New System.Drawing.Size(64, 16)
        Me.lblZone.TabIndex = 38
        Me.lblZone.Text = "Map Zone"
        Me.lblZone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblZone.Visible = False
        '
        'cmbZone
        '
        Me.cmbZone.BackColor = System.Drawing.Color.Gold
        Me.cmbZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZone.Items.AddRange(New Object() {"Select", "+0", "+5", "+10", "+15", "+20", "+25", "+30", "+35", "+40"})
        Me.cmbZone.Location = New System.Drawing.Point(312, 158)
        Me.cmbZone.MaxDropDownItems = 20
        Me.cmbZone.Name = "cmbZone"
        Me.cmbZone.Size = New System.Drawing.Size(140, 21)
        Me.cmbZone.TabIndex = 37
        Me.cmbZone.Visible = False
        '
        'txtBusiness
        '
        Me.txtBusiness.Location = New System.Drawing.Point(80, 86)
        Me.txtBusiness.MaxLength = 49
        Me.txtBusiness.Name = "txtBusiness"
        Me.txtBusiness.Size = New System.Drawing.Size(166, 20)
        Me.txtBusiness.TabIndex = 5
        '
        'rbExtraCancel
        '
        Me.rbExtraCancel.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbExtraCancel.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbExtraCancel.ForeColor = System.Drawing.Color.DarkOrange
        Me.rbExtraCancel.Location = New System.Drawing.Point(184, 256)
        Me.rbExtraCancel.Name = "rbExtraCancel"
        Me.rbExtraCancel.Size = New System.Drawing.Size(120, 16)
        Me.rbExtraCancel.TabIndex = 26
        Me.rbExtraCancel.Text = "Reason For Cancel"
        Me.rbExtraCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbExtraCancel.UseCompatibleTextRendering = True
        Me.rbExtraCancel.Visible = False
        '
        'rbExtraNotes
        '
        Me.rbExtraNotes.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbExtraNotes.Checked = True
        Me.rbExtraNotes.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbExtraNotes.ForeColor = System.Drawing.Color.DarkOrange
        Me.rbExtraNotes.Location = New System.Drawing.Point(64, 256)
        Me.rbExtraNotes.Name = "rbExtraNotes"
        Me.rbExtraNotes.Size = New System.Drawing.Size(120, 16)
        Me.rbExtraNotes.TabIndex = 25
        Me.rbExtraNotes.TabStop = True
        Me.rbExtraNotes.Text = "Additional Information"
        Me.rbExtraNotes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbExtraNotes.UseCompatibleTextRendering = True
        Me.rbExtraNotes.Visible = False
        '
        'buttAreaLookup
        '
        Me.buttAreaLookup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAreaLookup.ForeColor = System.Drawing.Color.Red
        Me.buttAreaLookup.Image = CType(resources.GetObject("buttAreaLookup.Image"), System.Drawing.Image)
        Me.buttAreaLookup.Location = New System.Drawing.Point(424, 63)
        Me.buttAreaLookup.Name = "buttAreaLookup"
        Me.buttAreaLookup.Size = New System.Drawing.Size(18, 18)
        Me.buttAreaLookup.TabIndex = 22
        Me.buttAreaLookup.TabStop = False
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 135)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 20)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "Veh Location"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.UseCompatibleTextRendering = True
        '
        'txtCallID
        '
        Me.txtCallID.Location = New System.Drawing.Point(80, 160)
        Me.txtCallID.MaxLength = 49
        Me.txtCallID.Name = "txtCallID"
        Me.txtCallID.Size = New System.Drawing.Size(160, 20)
        Me.txtCallID.TabIndex = 8
        '
        'cmbRef
        '
        Me.cmbRef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRef.Location = New System.Drawing.Point(80, 184)
        Me.cmbRef.MaxDropDownItems = 15
        Me.cmbRef.Name = "cmbRef"
        Me.cmbRef.Size = New System.Drawing.Size(160, 21)
        Me.cmbRef.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(32, 256)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 16)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Additional Information"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtExtra
        '
        Me.txtExtra.Location = New System.Drawing.Point(16, 208)
        Me.txtExtra.MaxLength = 500
        Me.txtExtra.Multiline = True
        Me.txtExtra.Name = "txtExtra"
        Me.txtExtra.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtExtra.Size = New System.Drawing.Size(436, 48)
        Me.txtExtra.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Caller ID"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtCallBack
        '
        Me.txtCallBack.Location = New System.Drawing.Point(80, 16)
        Me.txtCallBack.MaxLength = 49
        Me.txtCallBack.Name = "txtCallBack"
        Me.txtCallBack.Size = New System.Drawing.Size(160, 20)
        Me.txtCallBack.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Call Back"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 24)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Main Intersection"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label4.UseCompatibleTextRendering = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Business"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Address"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(80, 62)
        Me.txtAddress.MaxLength = 49
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(343, 20)
        Me.txtAddress.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtCusName
        '
        Me.txtCusName.Location = New System.Drawing.Point(80, 39)
        Me.txtCusName.MaxLength = 49
        Me.txtCusName.Name = "txtCusName"
        Me.txtCusName.Size = New System.Drawing.Size(344, 20)
        Me.txtCusName.TabIndex = 3
        '
        'lblArea
        '
        Me.lblArea.BackColor = System.Drawing.SystemColors.Control
        Me.lblArea.Location = New System.Drawing.Point(247, 87)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(59, 16)
        Me.lblArea.TabIndex = 17
        Me.lblArea.Text = "Area"
        Me.lblArea.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(8, 185)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Referral"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Location = New System.Drawing.Point(272, 133)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Zip Lookup"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(352, 133)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(80, 20)
        Me.txtZipCode.TabIndex = 32
        Me.txtZipCode.TabStop = False
        '
        'cmbVehLoc
        '
        Me.cmbVehLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVehLoc.FormattingEnabled = True
        Me.cmbVehLoc.Items.AddRange(New Object() {"Gas Pump", "Residential", "Trailer", "Apartment", "Mall", "Shopping Center", "Parking Lot", "Garage", "Walmart", "Roadside", "Airport", "Other"})
        Me.cmbVehLoc.Location = New System.Drawing.Point(80, 134)
        Me.cmbVehLoc.MaxDropDownItems = 20
        Me.cmbVehLoc.Name = "cmbVehLoc"
        Me.cmbVehLoc.Size = New System.Drawing.Size(160, 21)
        Me.cmbVehLoc.TabIndex = 8
        Me.cmbVehLoc.Visible = False
        '
        'txtMeetAt
        '
        Me.txtMeetAt.Location = New System.Drawing.Point(80, 134)
        Me.txtMeetAt.MaxLength = 49
        Me.txtMeetAt.Name = "txtMeetAt"
        Me.txtMeetAt.Size = New System.Drawing.Size(160, 20)
        Me.txtMeetAt.TabIndex = 8
        '
        'gbAccounts
        '
        Me.gbAccounts.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbAccounts.Controls.Add(Me.buttFetchDigitalPO)
        Me.gbAccounts.Controls.Add(Me.Label14)
        Me.gbAccounts.Controls.Add(Me.Label13)
        Me.gbAccounts.Controls.Add(Me.Label12)
        Me.gbAccounts.Controls.Add(Me.txtPO)
        Me.gbAccounts.Controls.Add(Me.txtMem)
        Me.gbAccounts.Controls.Add(Me.cmbAccount)
        Me.gbAccounts.Location = New System.Drawing.Point(4, 549)
        Me.gbAccounts.Name = "gbAccounts"
        Me.gbAccounts.Size = New System.Drawing.Size(320, 88)
        Me.gbAccounts.TabIndex = 6
        Me.gbAccounts.TabStop = False
        Me.gbAccounts.Text = "Road Clubs && Other Accounts"
        '
        'buttFetchDigitalPO
        '
        Me.buttFetchDigitalPO.BackColor = System.Drawing.Color.MistyRose
        Me.buttFetchDigitalPO.Location = New System.Drawing.Point(48, 64)
        Me.buttFetchDigitalPO.Name = "buttFetchDigitalPO"
        Me.buttFetchDigitalPO.Size = New System.Drawing.Size(264, 20)
        Me.buttFetchDigitalPO.TabIndex = 28
        Me.buttFetchDigitalPO.Text = "Get me my digital PO!"
        Me.buttFetchDigitalPO.UseVisualStyleBackColor = False
        Me.buttFetchDigitalPO.Visible = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 16)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "PO #"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 16)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Mem #"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(24, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 16)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Acc"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtPO
        '
        Me.txtPO.Location = New System.Drawing.Point(48, 64)
        Me.txtPO.Name = "txtPO"
        Me.txtPO.ReadOnly = True
        Me.txtPO.Size = New System.Drawing.Size(264, 20)
        Me.txtPO.TabIndex = 2
        '
        'txtMem
        '
        Me.txtMem.Location = New System.Drawing.Point(48, 40)
        Me.txtMem.Name = "txtMem"
        Me.txtMem.ReadOnly = True
        Me.txtMem.Size = New System.Drawing.Size(264, 20)
        Me.txtMem.TabIndex = 1
        '
        'cmbAccount
        '
        Me.cmbAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccount.Items.AddRange(New Object() {"", "DORDAVIO", "Torsarix", "American Motor Club", "American Traveler", "Asurion", "Coach Net", "Cross Country", "Enterprise", "GE Fin", "Obnolio", "Hertz Rental", "Road America", "Service Magic", "USAC"})
        Me.cmbAccount.Location = New System.Drawing.Point(48, 16)
        Me.cmbAccount.MaxDropDownItems = 20
        Me.cmbAccount.Name = "cmbAccount"
        Me.cmbAccount.Size = New System.Drawing.Size(264, 21)
        Me.cmbAccount.Sorted = True
        Me.cmbAccount.TabIndex = 0
        '
        'gbCarService
        '
        Me.gbCarService.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbCarService.Controls.Add(Me.pETA)
        Me.gbCarService.Controls.Add(Me.pGas)
        Me.gbCarService.Controls.Add(Me.pSearch)
        Me.gbCarService.Controls.Add(Me.buttServiceNote)
        Me.gbCarService.Controls.Add(Me.lblKeyLoc)
        Me.gbCarService.Controls.Add(Me.pNav)
        Me.gbCarService.Controls.Add(Me.pbCarTrunk)
        Me.gbCarService.Controls.Add(Me.pbCarCar)
        Me.gbCarService.Controls.Add(Me.pbCarInt)
        Me.gbCarService.Controls.Add(Me.lblKeyLocation)
        Me.gbCarService.Controls.Add(Me.Label15)
        Me.gbCarService.Controls.Add(Me.Label11)
        Me.gbCarService.Controls.Add(Me.cmbColor)
        Me.gbCarService.Controls.Add(Me.cmbModel)
        Me.gbCarService.Controls.Add(Me.cmbMake)
        Me.gbCarService.Controls.Add(Me.txtCarYear)
        Me.gbCarService.Controls.Add(Me.pbCar)
        Me.gbCarService.Controls.Add(Me.pExtraLocks)
        Me.gbCarService.Controls.Add(Me.lvServices)
        Me.gbCarService.Location = New System.Drawing.Point(4, 279)
        Me.gbCarService.Name = "gbCarService"
        Me.gbCarService.Size = New System.Drawing.Size(320, 270)
        Me.gbCarService.TabIndex = 1
        Me.gbCarService.TabStop = False
        Me.gbCarService.Text = "Car and Service"
        '
        'pGas
        '
        Me.pGas.Controls.Add(Me.lblgas3)
        Me.pGas.Controls.Add(Me.lblgas2)
        Me.pGas.Controls.Add(Me.txtGasDollars)
        Me.pGas.Controls.Add(Me.lblgas1)
        Me.pGas.Controls.Add(Me.txtGasGallons)
        Me.pGas.Controls.Add(Me.rbCustomerCovers)
        Me.pGas.Controls.Add(Me.rbRCCovers)
        Me.pGas.Controls.Add(Me.pbGasLoc)
        Me.pGas.Location = New System.Drawing.Point(174, 115)
        Me.pGas.Name = "pGas"
        Me.pGas.Size = New System.Drawing.Size(144, 98)
        Me.pGas.TabIndex = 37
        Me.pGas.Visible = False
        '
        'lblgas3
        '
        Me.lblgas3.BackColor = System.Drawing.Color.White
        Me.lblgas3.Location = New System.Drawing.Point(87, 71)
        Me.lblgas3.Name = "lblgas3"
        Me.lblgas3.Size = New System.Drawing.Size(46, 16)
        Me.lblgas3.TabIndex = 43
        Me.lblgas3.Text = "Dollars"
        Me.lblgas3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblgas2
        '
        Me.lblgas2.BackColor = System.Drawing.Color.White
        Me.lblgas2.Location = New System.Drawing.Point(87, 51)
        Me.lblgas2.Name = "lblgas2"
        Me.lblgas2.Size = New System.Drawing.Size(46, 16)
        Me.lblgas2.TabIndex = 42
        Me.lblgas2.Text = "Gallons"
        Me.lblgas2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtGasDollars
        '
        Me.txtGasDollars.Location = New System.Drawing.Point(48, 70)
        Me.txtGasDollars.Name = "txtGasDollars"
        Me.txtGasDollars.Size = New System.Drawing.Size(36, 20)
        Me.txtGasDollars.TabIndex = 41
        Me.txtGasDollars.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblgas1
        '
        Me.lblgas1.BackColor = System.Drawing.Color.White
        Me.lblgas1.Location = New System.Drawing.Point(7, 51)
        Me.lblgas1.Name = "lblgas1"
        Me.lblgas1.Size = New System.Drawing.Size(39, 16)
        Me.lblgas1.TabIndex = 40
        Me.lblgas1.Text = "up to"
        Me.lblgas1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtGasGallons
        '
        Me.txtGasGallons.Location = New System.Drawing.Point(48, 50)
        Me.txtGasGallons.Name = "txtGasGallons"
        Me.txtGasGallons.Size = New System.Drawing.Size(36, 20)
        Me.txtGasGallons.TabIndex = 39
        Me.txtGasGallons.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbCustomerCovers
        '
        Me.rbCustomerCovers.AutoSize = True
        Me.rbCustomerCovers.BackColor = System.Drawing.Color.White
        Me.rbCustomerCovers.Location = New System.Drawing.Point(42, 11)
        Me.rbCustomerCovers.Name = "rbCustomerCovers"
        Me.rbCustomerCovers.Size = New System.Drawing.Size(95, 17)
        Me.rbCustomerCovers.TabIndex = 38
    End Sub

End Class
