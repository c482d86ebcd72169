Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Me.buttConfirmFax.Size = New System.Drawing.Size(172, 23)
        Me.buttConfirmFax.TabIndex = 4
        Me.buttConfirmFax.Text = "Confirm Selected Fax"
        Me.buttConfirmFax.UseVisualStyleBackColor = True
        Me.buttConfirmFax.Visible = False
        '
        'buttAuto_Fill
        '
        Me.buttAuto_Fill.Enabled = False
        Me.buttAuto_Fill.Location = New System.Drawing.Point(6, 91)
        Me.buttAuto_Fill.Name = "buttAuto_Fill"
        Me.buttAuto_Fill.Size = New System.Drawing.Size(38, 23)
        Me.buttAuto_Fill.TabIndex = 3
        Me.buttAuto_Fill.Text = "Fill"
        Me.buttAuto_Fill.UseVisualStyleBackColor = True
        '
        'buttFax_Refresh
        '
        Me.buttFax_Refresh.Location = New System.Drawing.Point(50, 91)
        Me.buttFax_Refresh.Name = "buttFax_Refresh"
        Me.buttFax_Refresh.Size = New System.Drawing.Size(101, 23)
        Me.buttFax_Refresh.TabIndex = 2
        Me.buttFax_Refresh.Text = "Refresh"
        Me.buttFax_Refresh.UseVisualStyleBackColor = True
        '
        'buttFax_Hide
        '
        Me.buttFax_Hide.Location = New System.Drawing.Point(157, 91)
        Me.buttFax_Hide.Name = "buttFax_Hide"
        Me.buttFax_Hide.Size = New System.Drawing.Size(38, 23)
        Me.buttFax_Hide.TabIndex = 1
        Me.buttFax_Hide.Text = "Hide"
        Me.buttFax_Hide.UseVisualStyleBackColor = True
        '
        'lvFaxes
        '
        Me.lvFaxes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chFax_DateTime, Me.chName, Me.chFax_ID, Me.chFax_PO})
        Me.lvFaxes.FullRowSelect = True
        Me.lvFaxes.Location = New System.Drawing.Point(3, 3)
        Me.lvFaxes.Name = "lvFaxes"
        Me.lvFaxes.Size = New System.Drawing.Size(379, 90)
        Me.lvFaxes.TabIndex = 0
        Me.lvFaxes.UseCompatibleStateImageBehavior = False
        Me.lvFaxes.View = System.Windows.Forms.View.Details
        '
        'chFax_DateTime
        '
        Me.chFax_DateTime.Text = "Date & Time"
        Me.chFax_DateTime.Width = 107
        '
        'chName
        '
        Me.chName.DisplayIndex = 2
        Me.chName.Text = "Name"
        Me.chName.Width = 78
        '
        'chFax_ID
        '
        Me.chFax_ID.DisplayIndex = 1
        Me.chFax_ID.Width = 0
        '
        'chFax_PO
        '
        Me.chFax_PO.Text = "Confirmed PO"
        Me.chFax_PO.Width = 160
        '
        'pbFaxes
        '
        Me.pbFaxes.Location = New System.Drawing.Point(3, 3)
        Me.pbFaxes.Name = "pbFaxes"
        Me.pbFaxes.Size = New System.Drawing.Size(1066, 1214)
        Me.pbFaxes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbFaxes.TabIndex = 5
        Me.pbFaxes.TabStop = False
        '
        'tpDetails
        '
        Me.tpDetails.Controls.Add(Me.gbImportantInfo)
        Me.tpDetails.Location = New System.Drawing.Point(4, 27)
        Me.tpDetails.Name = "tpDetails"
        Me.tpDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDetails.Size = New System.Drawing.Size(549, 596)
        Me.tpDetails.TabIndex = 6
        Me.tpDetails.Text = "Details"
        Me.tpDetails.UseVisualStyleBackColor = True
        '
        'gbImportantInfo
        '
        Me.gbImportantInfo.Controls.Add(Me.txtRequirements)
        Me.gbImportantInfo.Controls.Add(Me.txtImportantInfo)
        Me.gbImportantInfo.Location = New System.Drawing.Point(382, 549)
        Me.gbImportantInfo.Name = "gbImportantInfo"
        Me.gbImportantInfo.Size = New System.Drawing.Size(99, 25)
        Me.gbImportantInfo.TabIndex = 20
        Me.gbImportantInfo.TabStop = False
        Me.gbImportantInfo.Text = "Important Information && Requirements"
        Me.gbImportantInfo.Visible = False
        '
        'txtRequirements
        '
        Me.txtRequirements.BackColor = System.Drawing.Color.MistyRose
        Me.txtRequirements.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRequirements.ForeColor = System.Drawing.Color.DarkRed
        Me.txtRequirements.Location = New System.Drawing.Point(8, 13)
        Me.txtRequirements.Multiline = True
        Me.txtRequirements.Name = "txtRequirements"
        Me.txtRequirements.ReadOnly = True
        Me.txtRequirements.Size = New System.Drawing.Size(544, 20)
        Me.txtRequirements.TabIndex = 1
        Me.txtRequirements.Text = "*Requirements Have Not Been Met*"
        Me.txtRequirements.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImportantInfo
        '
        Me.txtImportantInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtImportantInfo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtImportantInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportantInfo.ForeColor = System.Drawing.Color.Red
        Me.txtImportantInfo.Location = New System.Drawing.Point(8, 32)
        Me.txtImportantInfo.Multiline = True
        Me.txtImportantInfo.Name = "txtImportantInfo"
        Me.txtImportantInfo.ReadOnly = True
        Me.txtImportantInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtImportantInfo.Size = New System.Drawing.Size(544, 152)
        Me.txtImportantInfo.TabIndex = 0
        Me.txtImportantInfo.TabStop = False
        '
        'tpBrowser
        '
        Me.tpBrowser.Controls.Add(Me.WebBrowser1)
        Me.tpBrowser.Location = New System.Drawing.Point(4, 27)
        Me.tpBrowser.Name = "tpBrowser"
        Me.tpBrowser.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBrowser.Size = New System.Drawing.Size(549, 596)
        Me.tpBrowser.TabIndex = 7
        Me.tpBrowser.Text = "Web"
        Me.tpBrowser.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 3)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(543, 590)
        Me.WebBrowser1.TabIndex = 0
        '
        'tpSaveQuote
        '
        Me.tpSaveQuote.Controls.Add(Me.pQuote)
        Me.tpSaveQuote.Location = New System.Drawing.Point(4, 73)
        Me.tpSaveQuote.Name = "tpSaveQuote"
        Me.tpSaveQuote.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSaveQuote.Size = New System.Drawing.Size(549, 550)
        Me.tpSaveQuote.TabIndex = 8
        Me.tpSaveQuote.Text = "Quote Call"
        Me.tpSaveQuote.UseVisualStyleBackColor = True
        '
        'pQuote
        '
        Me.pQuote.Controls.Add(Me.buttQuoteRequestPhone)
        Me.pQuote.Controls.Add(Me.buttQuote_NoArea)
        Me.pQuote.Controls.Add(Me.buttQuoteOther)
        Me.pQuote.Controls.Add(Me.buttQuoteDisconnected)
        Me.pQuote.Controls.Add(Me.buttQuoteETAPrice)
        Me.pQuote.Controls.Add(Me.Label61)
        Me.pQuote.Controls.Add(Me.buttQuotePr)
        Me.pQuote.Controls.Add(Me.buttQuoteCoverage)
        Me.pQuote.Controls.Add(Me.Label65)
        Me.pQuote.Controls.Add(Me.buttQuoteNoTech)
        Me.pQuote.Controls.Add(Me.buttQuote)
        Me.pQuote.Controls.Add(Me.buttCloseQuote)
        Me.pQuote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pQuote.Enabled = False
        Me.pQuote.Location = New System.Drawing.Point(3, 3)
        Me.pQuote.Name = "pQuote"
        Me.pQuote.Size = New System.Drawing.Size(543, 544)
        Me.pQuote.TabIndex = 14
        '
        'buttQuoteRequestPhone
        '
        Me.buttQuoteRequestPhone.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuoteRequestPhone.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuoteRequestPhone.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttQuoteRequestPhone.ForeColor = System.Drawing.Color.Blue
        Me.buttQuoteRequestPhone.Location = New System.Drawing.Point(18, 402)
        Me.buttQuoteRequestPhone.Name = "buttQuoteRequestPhone"
        Me.buttQuoteRequestPhone.Size = New System.Drawing.Size(485, 44)
        Me.buttQuoteRequestPhone.TabIndex = 18
        Me.buttQuoteRequestPhone.Text = "Digital - Request Phone Call"
        Me.buttQuoteRequestPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuoteRequestPhone.UseCompatibleTextRendering = True
        '
        'buttQuote_NoArea
        '
        Me.buttQuote_NoArea.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuote_NoArea.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuote_NoArea.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttQuote_NoArea.ForeColor = System.Drawing.Color.Blue
        Me.buttQuote_NoArea.Location = New System.Drawing.Point(18, 488)
        Me.buttQuote_NoArea.Name = "buttQuote_NoArea"
        Me.buttQuote_NoArea.Size = New System.Drawing.Size(485, 44)
        Me.buttQuote_NoArea.TabIndex = 17
        Me.buttQuote_NoArea.Text = "Unknown Area - Could not locate area on list."
        Me.buttQuote_NoArea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuote_NoArea.UseCompatibleTextRendering = True
        '
        'buttQuoteOther
        '
        Me.buttQuoteOther.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuoteOther.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuoteOther.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttQuoteOther.ForeColor = System.Drawing.Color.Blue
        Me.buttQuoteOther.Location = New System.Drawing.Point(18, 445)
        Me.buttQuoteOther.Name = "buttQuoteOther"
        Me.buttQuoteOther.Size = New System.Drawing.Size(485, 44)
        Me.buttQuoteOther.TabIndex = 16
        Me.buttQuoteOther.Text = "Other - Unknown"
        Me.buttQuoteOther.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuoteOther.UseCompatibleTextRendering = True
        '
        'buttQuoteDisconnected
        '
        Me.buttQuoteDisconnected.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuoteDisconnected.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuoteDisconnected.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttQuoteDisconnected.ForeColor = System.Drawing.Color.Blue
        Me.buttQuoteDisconnected.Location = New System.Drawing.Point(18, 359)
        Me.buttQuoteDisconnected.Name = "buttQuoteDisconnected"
        Me.buttQuoteDisconnected.Size = New System.Drawing.Size(485, 44)
        Me.buttQuoteDisconnected.TabIndex = 15
        Me.buttQuoteDisconnected.Text = "Disconnected - Customer disconnected before given an ETA and Price."
        Me.buttQuoteDisconnected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuoteDisconnected.UseCompatibleTextRendering = True
        '
        'buttQuoteETAPrice
        '
        Me.buttQuoteETAPrice.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuoteETAPrice.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuoteETAPrice.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttQuoteETAPrice.ForeColor = System.Drawing.Color.Blue
        Me.buttQuoteETAPrice.Location = New System.Drawing.Point(18, 316)
        Me.buttQuoteETAPrice.Name = "buttQuoteETAPrice"
        Me.buttQuoteETAPrice.Size = New System.Drawing.Size(485, 44)
        Me.buttQuoteETAPrice.TabIndex = 14
        Me.buttQuoteETAPrice.Text = "ETA or Price - Not sure if customer did not want service because of price or eta." & _
    ""
        Me.buttQuoteETAPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuoteETAPrice.UseCompatibleTextRendering = True
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(1, 18)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(532, 31)
        Me.Label61.TabIndex = 12
        Me.Label61.Text = "Close call as a Quote"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttQuotePr
        '
        Me.buttQuotePr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuotePr.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuotePr.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttQuotePr.ForeColor = System.Drawing.Color.Blue
        Me.buttQuotePr.Location = New System.Drawing.Point(18, 144)
        Me.buttQuotePr.Name = "buttQuotePr"
        Me.buttQuotePr.Size = New System.Drawing.Size(485, 44)
        Me.buttQuotePr.TabIndex = 6
        Me.buttQuotePr.Text = "Price - Customer did not want to pay that much."
        Me.buttQuotePr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuotePr.UseCompatibleTextRendering = True
        '
        'buttQuoteCoverage
        '
        Me.buttQuoteCoverage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuoteCoverage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuoteCoverage.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttQuoteCoverage.ForeColor = System.Drawing.Color.Blue
        Me.buttQuoteCoverage.Location = New System.Drawing.Point(18, 273)
        Me.buttQuoteCoverage.Name = "buttQuoteCoverage"
        Me.buttQuoteCoverage.Size = New System.Drawing.Size(485, 44)
        Me.buttQuoteCoverage.TabIndex = 11
        Me.buttQuoteCoverage.Text = "No Coverage - We do not go to the customers location."
        Me.buttQuoteCoverage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuoteCoverage.UseCompatibleTextRendering = True
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(4, 60)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(224, 31)
        Me.Label65.TabIndex = 13
        Me.Label65.Text = "Select type of Quote below"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttQuoteNoTech
        '
        Me.buttQuoteNoTech.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuoteNoTech.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuoteNoTech.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttQuoteNoTech.ForeColor = System.Drawing.Color.Blue
        Me.buttQuoteNoTech.Location = New System.Drawing.Point(18, 187)
        Me.buttQuoteNoTech.Name = "buttQuoteNoTech"
        Me.buttQuoteNoTech.Size = New System.Drawing.Size(485, 44)
        Me.buttQuoteNoTech.TabIndex = 10
        Me.buttQuoteNoTech.Text = "No Tech/LS Avail - There is noone to service this call."
        Me.buttQuoteNoTech.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuoteNoTech.UseCompatibleTextRendering = True
        '
        'buttQuote
        '
        Me.buttQuote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuote.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttQuote.ForeColor = System.Drawing.Color.Blue
        Me.buttQuote.Location = New System.Drawing.Point(18, 101)
        Me.buttQuote.Name = "buttQuote"
        Me.buttQuote.Size = New System.Drawing.Size(485, 44)
        Me.buttQuote.TabIndex = 1
        Me.buttQuote.Text = "ETA - Customer did not want to wait that long."
        Me.buttQuote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuote.UseCompatibleTextRendering = True
        '
        'buttCloseQuote
        '
        Me.buttCloseQuote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttCloseQuote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCloseQuote.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCloseQuote.ForeColor = System.Drawing.Color.Blue
        Me.buttCloseQuote.Location = New System.Drawing.Point(18, 230)
        Me.buttCloseQuote.Name = "buttCloseQuote"
        Me.buttCloseQuote.Size = New System.Drawing.Size(485, 44)
        Me.buttCloseQuote.TabIndex = 7
        Me.buttCloseQuote.Text = "Not Serviceable - We do not perform that type of service."
        Me.buttCloseQuote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttCloseQuote.UseCompatibleTextRendering = True
        '
        'tpDiscounts
        '
        Me.tpDiscounts.Controls.Add(Me.GroupBox7)
        Me.tpDiscounts.Controls.Add(Me.GroupBox6)
        Me.tpDiscounts.ImageIndex = 0
        Me.tpDiscounts.Location = New System.Drawing.Point(4, 50)
        Me.tpDiscounts.Name = "tpDiscounts"
        Me.tpDiscounts.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDiscounts.Size = New System.Drawing.Size(549, 573)
        Me.tpDiscounts.TabIndex = 9
        Me.tpDiscounts.Text = "Discounts & Coupons"
        Me.tpDiscounts.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label49)
        Me.GroupBox7.Controls.Add(Me.txtDiscountInfo)
        Me.GroupBox7.Controls.Add(Me.txtDiscountCode)
        Me.GroupBox7.Controls.Add(Me.buttApplyDiscount)
        Me.GroupBox7.Controls.Add(Me.buttCheckDiscount)
        Me.GroupBox7.Location = New System.Drawing.Point(157, 38)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(278, 261)
        Me.GroupBox7.TabIndex = 21
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Special Discounts"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label49.Location = New System.Drawing.Point(6, 38)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(115, 13)
        Me.Label49.TabIndex = 22
        Me.Label49.Text = "*Ask for phone number"
        '
        'txtDiscountInfo
        '
        Me.txtDiscountInfo.Location = New System.Drawing.Point(6, 56)
        Me.txtDiscountInfo.MaxLength = 49
        Me.txtDiscountInfo.Multiline = True
        Me.txtDiscountInfo.Name = "txtDiscountInfo"
        Me.txtDiscountInfo.Size = New System.Drawing.Size(265, 169)
        Me.txtDiscountInfo.TabIndex = 4
        '
        'txtDiscountCode
        '
        Me.txtDiscountCode.Location = New System.Drawing.Point(6, 16)
        Me.txtDiscountCode.MaxLength = 49
        Me.txtDiscountCode.Name = "txtDiscountCode"
        Me.txtDiscountCode.Size = New System.Drawing.Size(160, 20)
        Me.txtDiscountCode.TabIndex = 3
        '
        'buttApplyDiscount
        '
        Me.buttApplyDiscount.Enabled = False
        Me.buttApplyDiscount.Location = New System.Drawing.Point(6, 231)
        Me.buttApplyDiscount.Name = "buttApplyDiscount"
        Me.buttApplyDiscount.Size = New System.Drawing.Size(265, 23)
        Me.buttApplyDiscount.TabIndex = 0
        Me.buttApplyDiscount.Text = "Apply Discount"
        Me.buttApplyDiscount.UseVisualStyleBackColor = True
        '
        'buttCheckDiscount
        '
        Me.buttCheckDiscount.Location = New System.Drawing.Point(172, 16)
        Me.buttCheckDiscount.Name = "buttCheckDiscount"
        Me.buttCheckDiscount.Size = New System.Drawing.Size(99, 20)
        Me.buttCheckDiscount.TabIndex = 0
        Me.buttCheckDiscount.Text = "Lookup Discount"
        Me.buttCheckDiscount.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lvDiscounts)
        Me.GroupBox6.Location = New System.Drawing.Point(9, 38)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(142, 261)
        Me.GroupBox6.TabIndex = 20
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "General Discounts"
        '
        'lvDiscounts
        '
        Me.lvDiscounts.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvDiscounts.BackColor = System.Drawing.Color.White
        Me.lvDiscounts.CheckBoxes = True
        Me.lvDiscounts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvDiscounts.FullRowSelect = True
        Me.lvDiscounts.LabelWrap = False
        Me.lvDiscounts.Location = New System.Drawing.Point(3, 16)
        Me.lvDiscounts.MultiSelect = False
        Me.lvDiscounts.Name = "lvDiscounts"
        Me.lvDiscounts.Size = New System.Drawing.Size(136, 242)
        Me.lvDiscounts.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvDiscounts.TabIndex = 10
        Me.lvDiscounts.UseCompatibleStateImageBehavior = False
        Me.lvDiscounts.View = System.Windows.Forms.View.List
        '
        'tpAccountInformation
        '
        Me.tpAccountInformation.Controls.Add(Me.txtAccountRequirements)
        Me.tpAccountInformation.Controls.Add(Me.buttTowPaste)
        Me.tpAccountInformation.Controls.Add(Me.cbVerizon)
        Me.tpAccountInformation.Location = New System.Drawing.Point(4, 50)
        Me.tpAccountInformation.Name = "tpAccountInformation"
        Me.tpAccountInformation.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAccountInformation.Size = New System.Drawing.Size(549, 573)
        Me.tpAccountInformation.TabIndex = 10
        Me.tpAccountInformation.Text = "Account Information"
        Me.tpAccountInformation.UseVisualStyleBackColor = True
        '
        'txtAccountRequirements
        '
        Me.txtAccountRequirements.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountRequirements.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtAccountRequirements.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAccountRequirements.ForeColor = System.Drawing.Color.Red
        Me.txtAccountRequirements.Location = New System.Drawing.Point(3, 3)
        Me.txtAccountRequirements.Multiline = True
        Me.txtAccountRequirements.Name = "txtAccountRequirements"
        Me.txtAccountRequirements.ReadOnly = True
        Me.txtAccountRequirements.Size = New System.Drawing.Size(543, 567)
        Me.txtAccountRequirements.TabIndex = 15
        '
        'buttTowPaste
        '
        Me.buttTowPaste.BackColor = System.Drawing.Color.MistyRose
        Me.buttTowPaste.Location = New System.Drawing.Point(149, 410)
        Me.buttTowPaste.Name = "buttTowPaste"
        Me.buttTowPaste.Size = New System.Drawing.Size(75, 23)
        Me.buttTowPaste.TabIndex = 27
        Me.buttTowPaste.Text = "Paste"
        Me.buttTowPaste.UseVisualStyleBackColor = False
        Me.buttTowPaste.Visible = False
        '
        'cbVerizon
        '
        Me.cbVerizon.AutoSize = True
        Me.cbVerizon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVerizon.ForeColor = System.Drawing.Color.Red
        Me.cbVerizon.Location = New System.Drawing.Point(49, 353)
        Me.cbVerizon.Name = "cbVerizon"
        Me.cbVerizon.Size = New System.Drawing.Size(121, 24)
        Me.cbVerizon.TabIndex = 26
        Me.cbVerizon.Text = "Verizon call"
        Me.cbVerizon.UseVisualStyleBackColor = True
        Me.cbVerizon.Visible = False
        '
        'tpEmails
        '
        Me.tpEmails.Controls.Add(Me.gxRCEmails)
        Me.tpEmails.Controls.Add(Me.buttRefresh_Emails)
        Me.tpEmails.Location = New System.Drawing.Point(4, 50)
        Me.tpEmails.Name = "tpEmails"
        Me.tpEmails.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEmails.Size = New System.Drawing.Size(549, 573)
        Me.tpEmails.TabIndex = 11
        Me.tpEmails.Text = "RC Emails"
        Me.tpEmails.UseVisualStyleBackColor = True
        '
        'gxRCEmails
        '
        Me.gxRCEmails.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxRCEmails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxRCEmails.Location = New System.Drawing.Point(3, 3)
        Me.gxRCEmails.Name = "gxRCEmails"
        Me.gxRCEmails.Size = New System.Drawing.Size(543, 544)
        Me.gxRCEmails.TabIndex = 0
        '
        'buttRefresh_Emails
        '
        Me.buttRefresh_Emails.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.buttRefresh_Emails.Location = New System.Drawing.Point(3, 547)
        Me.buttRefresh_Emails.Name = "buttRefresh_Emails"
        Me.buttRefresh_Emails.Size = New System.Drawing.Size(543, 23)
        Me.buttRefresh_Emails.TabIndex = 1
        Me.buttRefresh_Emails.Text = "Refresh"
        Me.buttRefresh_Emails.UseVisualStyleBackColor = True
        '
        'tpAutoLS
        '
        Me.tpAutoLS.Controls.Add(Me.Label46)
        Me.tpAutoLS.Controls.Add(Me.txtBreakdown)
        Me.tpAutoLS.Controls.Add(Me.Label45)
        Me.tpAutoLS.Controls.Add(Me.Label20)
        Me.tpAutoLS.Controls.Add(Me.buttApplyPrice)
        Me.tpAutoLS.Controls.Add(Me.txtLSPrice)
        Me.tpAutoLS.Controls.Add(Me.buttCheckPrice)
        Me.tpAutoLS.Location = New System.Drawing.Point(4, 50)
        Me.tpAutoLS.Name = "tpAutoLS"
        Me.tpAutoLS.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAutoLS.Size = New System.Drawing.Size(549, 573)
        Me.tpAutoLS.TabIndex = 12
        Me.tpAutoLS.Text = "LS - Automotive"
        Me.tpAutoLS.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(18, 18)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(161, 20)
        Me.Label46.TabIndex = 55
        Me.Label46.Text = "Key Make/ReKey only"
        '
        'txtBreakdown
        '
        Me.txtBreakdown.AcceptsReturn = True
        Me.txtBreakdown.Location = New System.Drawing.Point(15, 223)
        Me.txtBreakdown.Multiline = True
        Me.txtBreakdown.Name = "txtBreakdown"
        Me.txtBreakdown.Size = New System.Drawing.Size(136, 205)
        Me.txtBreakdown.TabIndex = 54
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(19, 131)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(36, 13)
        Me.Label45.TabIndex = 53
        Me.Label45.Text = "Quote"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(19, 210)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 13)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "Breakdown"
        '
        'buttApplyPrice
        '
        Me.buttApplyPrice.Enabled = False
        Me.buttApplyPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttApplyPrice.Location = New System.Drawing.Point(15, 88)
        Me.buttApplyPrice.Name = "buttApplyPrice"
        Me.buttApplyPrice.Size = New System.Drawing.Size(121, 28)
        Me.buttApplyPrice.TabIndex = 51
        Me.buttApplyPrice.Text = "Lock In Price"
        Me.buttApplyPrice.UseVisualStyleBackColor = False
        '
        'txtLSPrice
        '
        Me.txtLSPrice.AcceptsReturn = True
        Me.txtLSPrice.Location = New System.Drawing.Point(15, 144)
        Me.txtLSPrice.Multiline = True
        Me.txtLSPrice.Name = "txtLSPrice"
        Me.txtLSPrice.Size = New System.Drawing.Size(514, 55)
        Me.txtLSPrice.TabIndex = 20
        '
        'buttCheckPrice
        '
        Me.buttCheckPrice.Enabled = False
        Me.buttCheckPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCheckPrice.Location = New System.Drawing.Point(15, 54)
        Me.buttCheckPrice.Name = "buttCheckPrice"
        Me.buttCheckPrice.Size = New System.Drawing.Size(121, 28)
        Me.buttCheckPrice.TabIndex = 19
        Me.buttCheckPrice.Text = "Check Price"
        Me.buttCheckPrice.UseVisualStyleBackColor = False
        '
        'tpRes
        '
        Me.tpRes.Controls.Add(Me.pLS_Res)
        Me.tpRes.Location = New System.Drawing.Point(4, 50)
        Me.tpRes.Name = "tpRes"
        Me.tpRes.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRes.Size = New System.Drawing.Size(549, 573)
        Me.tpRes.TabIndex = 13
        Me.tpRes.Text = "LS - Residential"
        Me.tpRes.UseVisualStyleBackColor = True
        '
        'pLS_Res
        '
        Me.pLS_Res.Controls.Add(Me.gbLSRes_Final)
        Me.pLS_Res.Controls.Add(Me.gbLS_5)
        Me.pLS_Res.Controls.Add(Me.gbPriceQuoteD)
        Me.pLS_Res.Controls.Add(Me.gbLS_1)
        Me.pLS_Res.Controls.Add(Me.gbLS_2)
        Me.pLS_Res.Controls.Add(Me.gbLS_4)
        Me.pLS_Res.Controls.Add(Me.gbLS_3)
        Me.pLS_Res.Controls.Add(Me.gbPriceQuoteC)
        Me.pLS_Res.Location = New System.Drawing.Point(20, 26)
        Me.pLS_Res.Name = "pLS_Res"
        Me.pLS_Res.Size = New System.Drawing.Size(580, 509)
        Me.pLS_Res.TabIndex = 33
        Me.pLS_Res.Visible = False
        '
        'gbLSRes_Final
        '
        Me.gbLSRes_Final.Controls.Add(Me.Label55)
        Me.gbLSRes_Final.Controls.Add(Me.txtLSMsg)
        Me.gbLSRes_Final.Controls.Add(Me.Label54)
        Me.gbLSRes_Final.Controls.Add(Me.txtLSETA)
        Me.gbLSRes_Final.Controls.Add(Me.ls_rbSched)
        Me.gbLSRes_Final.Controls.Add(Me.ls_rbCallReq)
        Me.gbLSRes_Final.Controls.Add(Me.buttSubmit)
        Me.gbLSRes_Final.Controls.Add(Me.ls_dtp)
        Me.gbLSRes_Final.Controls.Add(Me.cmbLocksmith)
        Me.gbLSRes_Final.Location = New System.Drawing.Point(24, 399)
        Me.gbLSRes_Final.Name = "gbLSRes_Final"
        Me.gbLSRes_Final.Size = New System.Drawing.Size(534, 110)
        Me.gbLSRes_Final.TabIndex = 40
        Me.gbLSRes_Final.TabStop = False
        Me.gbLSRes_Final.Text = "Final"
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(6, 38)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(29, 24)
        Me.Label55.TabIndex = 37
        Me.Label55.Text = "LS"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtLSMsg
        '
        Me.txtLSMsg.Location = New System.Drawing.Point(11, 88)
        Me.txtLSMsg.Name = "txtLSMsg"
        Me.txtLSMsg.Size = New System.Drawing.Size(513, 20)
        Me.txtLSMsg.TabIndex = 36
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(369, 15)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(58, 24)
        Me.Label54.TabIndex = 35
        Me.Label54.Text = "LS ETA"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLSETA
        '
        Me.txtLSETA.Location = New System.Drawing.Point(428, 18)
        Me.txtLSETA.Name = "txtLSETA"
        Me.txtLSETA.Size = New System.Drawing.Size(100, 20)
        Me.txtLSETA.TabIndex = 34
        '
        'ls_rbSched
        '
        Me.ls_rbSched.AutoSize = True
        Me.ls_rbSched.Location = New System.Drawing.Point(55, 19)
        Me.ls_rbSched.Name = "ls_rbSched"
        Me.ls_rbSched.Size = New System.Drawing.Size(90, 17)
        Me.ls_rbSched.TabIndex = 33
        Me.ls_rbSched.Text = "Schedule Call"
        Me.ls_rbSched.UseVisualStyleBackColor = True
        '
        'ls_rbCallReq
        '
        Me.ls_rbCallReq.AutoSize = True
        Me.ls_rbCallReq.Location = New System.Drawing.Point(55, 43)
        Me.ls_rbCallReq.Name = "ls_rbCallReq"
        Me.ls_rbCallReq.Size = New System.Drawing.Size(88, 17)
        Me.ls_rbCallReq.TabIndex = 32
        Me.ls_rbCallReq.Text = "Call Required"
        Me.ls_rbCallReq.UseVisualStyleBackColor = True
        '
        'buttSubmit
        '
        Me.buttSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSubmit.ForeColor = System.Drawing.Color.Green
        Me.buttSubmit.Location = New System.Drawing.Point(289, 51)
        Me.buttSubmit.Name = "buttSubmit"
        Me.buttSubmit.Size = New System.Drawing.Size(235, 37)
        Me.buttSubmit.TabIndex = 30
        Me.buttSubmit.Text = "Submit"
        Me.buttSubmit.UseVisualStyleBackColor = True
        '
        'ls_dtp
        '
        Me.ls_dtp.Enabled = False
        Me.ls_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ls_dtp.Location = New System.Drawing.Point(154, 19)
        Me.ls_dtp.Name = "ls_dtp"
        Me.ls_dtp.Size = New System.Drawing.Size(190, 20)
        Me.ls_dtp.TabIndex = 31
        Me.ls_dtp.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'cmbLocksmith
        '
        Me.cmbLocksmith.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocksmith.FormattingEnabled = True
        Me.cmbLocksmith.Location = New System.Drawing.Point(11, 64)
        Me.cmbLocksmith.Name = "cmbLocksmith"
        Me.cmbLocksmith.Size = New System.Drawing.Size(265, 21)
        Me.cmbLocksmith.TabIndex = 29
        '
        'gbLS_5
        '
        Me.gbLS_5.Controls.Add(Me.txtLSExtraCount)
        Me.gbLS_5.Controls.Add(Me.Label53)
        Me.gbLS_5.Controls.Add(Me.Label40)
        Me.gbLS_5.Controls.Add(Me.Label42)
        Me.gbLS_5.Controls.Add(Me.Label41)
        Me.gbLS_5.Controls.Add(Me.lblLSExtraCount)
        Me.gbLS_5.Controls.Add(Me.Label39)
        Me.gbLS_5.Controls.Add(Me.lblLSExtraPer)
        Me.gbLS_5.Location = New System.Drawing.Point(24, 200)
        Me.gbLS_5.Name = "gbLS_5"
        Me.gbLS_5.Size = New System.Drawing.Size(534, 48)
        Me.gbLS_5.TabIndex = 28
        Me.gbLS_5.TabStop = False
        '
        'txtLSExtraCount
        '
        Me.txtLSExtraCount.BackColor = System.Drawing.SystemColors.Control
        Me.txtLSExtraCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSExtraCount.ForeColor = System.Drawing.Color.Blue
        Me.txtLSExtraCount.Location = New System.Drawing.Point(461, 17)
        Me.txtLSExtraCount.Name = "txtLSExtraCount"
        Me.txtLSExtraCount.Size = New System.Drawing.Size(32, 22)
        Me.txtLSExtraCount.TabIndex = 11
        Me.txtLSExtraCount.Text = "0"
        Me.txtLSExtraCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(493, 16)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(38, 24)
        Me.Label53.TabIndex = 20
        Me.Label53.Text = "Extra"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(417, 16)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(39, 24)
        Me.Label40.TabIndex = 19
        Me.Label40.Text = "each."
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(240, 16)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(127, 24)
        Me.Label42.TabIndex = 17
        Me.Label42.Text = "Any additional will be"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(193, 16)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(47, 24)
        Me.Label41.TabIndex = 16
        Me.Label41.Text = "keys."
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLSExtraCount
        '
        Me.lblLSExtraCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSExtraCount.ForeColor = System.Drawing.Color.Blue
        Me.lblLSExtraCount.Location = New System.Drawing.Point(163, 17)
        Me.lblLSExtraCount.Name = "lblLSExtraCount"
        Me.lblLSExtraCount.Size = New System.Drawing.Size(32, 24)
        Me.lblLSExtraCount.TabIndex = 15
        Me.lblLSExtraCount.Text = "?"
        Me.lblLSExtraCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(10, 17)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(153, 24)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "You get a free set of"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLSExtraPer
        '
        Me.lblLSExtraPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSExtraPer.ForeColor = System.Drawing.Color.Brown
        Me.lblLSExtraPer.Location = New System.Drawing.Point(357, 16)
        Me.lblLSExtraPer.Name = "lblLSExtraPer"
        Me.lblLSExtraPer.Size = New System.Drawing.Size(56, 24)
        Me.lblLSExtraPer.TabIndex = 18
        Me.lblLSExtraPer.Text = "$2.00"
        Me.lblLSExtraPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbPriceQuoteD
        '
        Me.gbPriceQuoteD.Controls.Add(Me.Label48)
        Me.gbPriceQuoteD.Controls.Add(Me.Label47)
        Me.gbPriceQuoteD.Controls.Add(Me.lblLS_Res_Tax)
        Me.gbPriceQuoteD.Controls.Add(Me.lblLS_Res_Service)
        Me.gbPriceQuoteD.Controls.Add(Me.lblKeyHoles)
        Me.gbPriceQuoteD.Controls.Add(Me.Label38)
        Me.gbPriceQuoteD.Controls.Add(Me.Label32)
        Me.gbPriceQuoteD.Controls.Add(Me.Label37)
        Me.gbPriceQuoteD.Controls.Add(Me.txtLSKeyHole)
        Me.gbPriceQuoteD.Controls.Add(Me.lblLS_Res_Total)
        Me.gbPriceQuoteD.Controls.Add(Me.Label36)
        Me.gbPriceQuoteD.Location = New System.Drawing.Point(24, 288)
        Me.gbPriceQuoteD.Name = "gbPriceQuoteD"
        Me.gbPriceQuoteD.Size = New System.Drawing.Size(534, 105)
        Me.gbPriceQuoteD.TabIndex = 27
        Me.gbPriceQuoteD.TabStop = False
        Me.gbPriceQuoteD.Text = "If Total is Requested"
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(8, 81)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(104, 16)
        Me.Label48.TabIndex = 18
        Me.Label48.Text = "Tax"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(8, 66)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(104, 16)
        Me.Label47.TabIndex = 17
        Me.Label47.Text = "Service"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLS_Res_Tax
        '
        Me.lblLS_Res_Tax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLS_Res_Tax.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLS_Res_Tax.Location = New System.Drawing.Point(118, 81)
        Me.lblLS_Res_Tax.Name = "lblLS_Res_Tax"
        Me.lblLS_Res_Tax.Size = New System.Drawing.Size(64, 17)
        Me.lblLS_Res_Tax.TabIndex = 16
        Me.lblLS_Res_Tax.Text = "$0.00"
        Me.lblLS_Res_Tax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLS_Res_Service
        '
        Me.lblLS_Res_Service.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLS_Res_Service.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLS_Res_Service.Location = New System.Drawing.Point(118, 65)
        Me.lblLS_Res_Service.Name = "lblLS_Res_Service"
        Me.lblLS_Res_Service.Size = New System.Drawing.Size(64, 17)
        Me.lblLS_Res_Service.TabIndex = 15
        Me.lblLS_Res_Service.Text = "$0.00"
        Me.lblLS_Res_Service.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKeyHoles
        '
        Me.lblKeyHoles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKeyHoles.ForeColor = System.Drawing.Color.Blue
        Me.lblKeyHoles.Location = New System.Drawing.Point(267, 40)
        Me.lblKeyHoles.Name = "lblKeyHoles"
        Me.lblKeyHoles.Size = New System.Drawing.Size(32, 16)
        Me.lblKeyHoles.TabIndex = 14
        Me.lblKeyHoles.Text = "1"
        Me.lblKeyHoles.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(176, 40)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(98, 16)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "with tax for"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(8, 40)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(104, 16)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Your total is"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(8, 16)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(376, 24)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "How many Key Holes?"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLSKeyHole
        '
        Me.txtLSKeyHole.BackColor = System.Drawing.SystemColors.Control
        Me.txtLSKeyHole.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSKeyHole.ForeColor = System.Drawing.Color.Blue
        Me.txtLSKeyHole.Location = New System.Drawing.Point(399, 16)
        Me.txtLSKeyHole.Name = "txtLSKeyHole"
        Me.txtLSKeyHole.Size = New System.Drawing.Size(32, 22)
        Me.txtLSKeyHole.TabIndex = 3
        Me.txtLSKeyHole.Text = "1"
        Me.txtLSKeyHole.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLS_Res_Total
        '
        Me.lblLS_Res_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLS_Res_Total.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLS_Res_Total.Location = New System.Drawing.Point(112, 40)
        Me.lblLS_Res_Total.Name = "lblLS_Res_Total"
        Me.lblLS_Res_Total.Size = New System.Drawing.Size(64, 16)
        Me.lblLS_Res_Total.TabIndex = 6
        Me.lblLS_Res_Total.Text = "$50.00"
        Me.lblLS_Res_Total.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(305, 40)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(225, 32)
        Me.Label36.TabIndex = 7
        Me.Label36.Text = "Key Hole(s) in good working condition."
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbLS_1
        '
        Me.gbLS_1.Controls.Add(Me.Label21)
        Me.gbLS_1.Controls.Add(Me.rbLS_Res_ChangeLocks)
        Me.gbLS_1.Controls.Add(Me.rbLS_Res_KeepLocks)
        Me.gbLS_1.Location = New System.Drawing.Point(24, 8)
        Me.gbLS_1.Name = "gbLS_1"
        Me.gbLS_1.Size = New System.Drawing.Size(534, 48)
        Me.gbLS_1.TabIndex = 23
        Me.gbLS_1.TabStop = False
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(24, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(360, 31)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Do you want to keep your existing locks or do you want to change your locks?"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbLS_Res_ChangeLocks
        '
        Me.rbLS_Res_ChangeLocks.Location = New System.Drawing.Point(399, 27)
        Me.rbLS_Res_ChangeLocks.Name = "rbLS_Res_ChangeLocks"
        Me.rbLS_Res_ChangeLocks.Size = New System.Drawing.Size(104, 17)
        Me.rbLS_Res_ChangeLocks.TabIndex = 16
        Me.rbLS_Res_ChangeLocks.Text = "Change Locks"
        '
        'rbLS_Res_KeepLocks
        '
        Me.rbLS_Res_KeepLocks.Location = New System.Drawing.Point(399, 10)
        Me.rbLS_Res_KeepLocks.Name = "rbLS_Res_KeepLocks"
        Me.rbLS_Res_KeepLocks.Size = New System.Drawing.Size(104, 19)
        Me.rbLS_Res_KeepLocks.TabIndex = 15
        Me.rbLS_Res_KeepLocks.Text = "Keep Locks"
        '
        'gbLS_2
        '
        Me.gbLS_2.Controls.Add(Me.lblLS4)
        Me.gbLS_2.Controls.Add(Me.rbLS_Res_Q1_Yes)
        Me.gbLS_2.Controls.Add(Me.rbLS_Res_Q1_No)
        Me.gbLS_2.Location = New System.Drawing.Point(24, 56)
        Me.gbLS_2.Name = "gbLS_2"
        Me.gbLS_2.Size = New System.Drawing.Size(534, 48)
        Me.gbLS_2.TabIndex = 24
        Me.gbLS_2.TabStop = False
        '
        'lblLS4
        '
        Me.lblLS4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLS4.Location = New System.Drawing.Point(8, 16)
        Me.lblLS4.Name = "lblLS4"
        Me.lblLS4.Size = New System.Drawing.Size(376, 24)
        Me.lblLS4.TabIndex = 2
        Me.lblLS4.Text = "Do you have proof of ownership and picture ID?"
        Me.lblLS4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbLS_Res_Q1_Yes
        '
        Me.rbLS_Res_Q1_Yes.Location = New System.Drawing.Point(399, 12)
        Me.rbLS_Res_Q1_Yes.Name = "rbLS_Res_Q1_Yes"
        Me.rbLS_Res_Q1_Yes.Size = New System.Drawing.Size(48, 16)
        Me.rbLS_Res_Q1_Yes.TabIndex = 17
        Me.rbLS_Res_Q1_Yes.Text = "Yes"
        '
        'rbLS_Res_Q1_No
        '
        Me.rbLS_Res_Q1_No.Location = New System.Drawing.Point(399, 28)
        Me.rbLS_Res_Q1_No.Name = "rbLS_Res_Q1_No"
        Me.rbLS_Res_Q1_No.Size = New System.Drawing.Size(48, 16)
        Me.rbLS_Res_Q1_No.TabIndex = 18
        Me.rbLS_Res_Q1_No.Text = "No"
        '
        'gbLS_4
        '
        Me.gbLS_4.Controls.Add(Me.rbLS_Res_Q3_No)
        Me.gbLS_4.Controls.Add(Me.rbLS_Res_Q3_Yes)
        Me.gbLS_4.Controls.Add(Me.lblLS6)
        Me.gbLS_4.Location = New System.Drawing.Point(24, 152)
        Me.gbLS_4.Name = "gbLS_4"
        Me.gbLS_4.Size = New System.Drawing.Size(534, 48)
        Me.gbLS_4.TabIndex = 26
    End Sub

End Class
