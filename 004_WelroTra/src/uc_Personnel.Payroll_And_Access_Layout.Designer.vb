Partial Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.cbGPS_Enable.Visible = False
        Me.lvDevices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.device_chID, Me.device_chTitle, Me.device_chNumber, Me.device_chEmail})
        Me.lvDevices.FullRowSelect = True
        Me.lvDevices.HideSelection = False
        Me.lvDevices.Location = New System.Drawing.Point(130, 324)
        Me.lvDevices.Name = "lvDevices"
        Me.lvDevices.Size = New System.Drawing.Size(260, 90)
        Me.lvDevices.TabIndex = 24
        Me.lvDevices.TabStop = False
        Me.lvDevices.UseCompatibleStateImageBehavior = False
        Me.lvDevices.View = System.Windows.Forms.View.Details
        Me.lvDevices.Visible = False
        '
        'device_chID
        '
        Me.device_chID.Text = "ID"
        Me.device_chID.Width = 0
        '
        'device_chTitle
        '
        Me.device_chTitle.Text = "Model"
        Me.device_chTitle.Width = 49
        '
        'device_chNumber
        '
        Me.device_chNumber.Text = "Number"
        Me.device_chNumber.Width = 82
        '
        'device_chEmail
        '
        Me.device_chEmail.Text = "Email"
        Me.device_chEmail.Width = 107
        '
        'tpPayroll
        '
        Me.tpPayroll.Controls.Add(Me.gbPayroll)
        Me.tpPayroll.Location = New System.Drawing.Point(4, 58)
        Me.tpPayroll.Name = "tpPayroll"
        Me.tpPayroll.Size = New System.Drawing.Size(542, 550)
        Me.tpPayroll.TabIndex = 4
        Me.tpPayroll.Text = "Payroll"
        Me.tpPayroll.UseVisualStyleBackColor = True
        '
        'gbPayroll
        '
        Me.gbPayroll.Controls.Add(Me.Label138)
        Me.gbPayroll.Controls.Add(Me.Label140)
        Me.gbPayroll.Controls.Add(Me.Label141)
        Me.gbPayroll.Controls.Add(Me.Label142)
        Me.gbPayroll.Controls.Add(Me.Label143)
        Me.gbPayroll.Controls.Add(Me.Label144)
        Me.gbPayroll.Controls.Add(Me.txtLaborTC2)
        Me.gbPayroll.Controls.Add(Me.txtLaborTC5)
        Me.gbPayroll.Controls.Add(Me.txtLaborTC4)
        Me.gbPayroll.Controls.Add(Me.txtLaborTC3)
        Me.gbPayroll.Controls.Add(Me.Label145)
        Me.gbPayroll.Controls.Add(Me.txtLaborTC1)
        Me.gbPayroll.Controls.Add(Me.Label133)
        Me.gbPayroll.Controls.Add(Me.Label134)
        Me.gbPayroll.Controls.Add(Me.Label135)
        Me.gbPayroll.Controls.Add(Me.Label136)
        Me.gbPayroll.Controls.Add(Me.Label137)
        Me.gbPayroll.Controls.Add(Me.txtPickTC2)
        Me.gbPayroll.Controls.Add(Me.txtPickTC5)
        Me.gbPayroll.Controls.Add(Me.txtPickTC4)
        Me.gbPayroll.Controls.Add(Me.txtPickTC3)
        Me.gbPayroll.Controls.Add(Me.txtPickTC1)
        Me.gbPayroll.Controls.Add(Me.lvTC)
        Me.gbPayroll.Controls.Add(Me.buttExportPayroll)
        Me.gbPayroll.Controls.Add(Me.cbIncludePer)
        Me.gbPayroll.Controls.Add(Me.cbexcludeAccounts)
        Me.gbPayroll.Controls.Add(Me.Label88)
        Me.gbPayroll.Controls.Add(Me.txtIncreaseAmt)
        Me.gbPayroll.Controls.Add(Me.buttDecreasePay)
        Me.gbPayroll.Controls.Add(Me.buttIncreasePay)
        Me.gbPayroll.Controls.Add(Me.Label86)
        Me.gbPayroll.Controls.Add(Me.txtTaxable)
        Me.gbPayroll.Controls.Add(Me.Label87)
        Me.gbPayroll.Controls.Add(Me.txtNonTaxable)
        Me.gbPayroll.Controls.Add(Me.txtEDUPickTC1)
        Me.gbPayroll.Controls.Add(Me.Label73)
        Me.gbPayroll.Controls.Add(Me.txtEDUPickTC3)
        Me.gbPayroll.Controls.Add(Me.txtEDUPickTC4)
        Me.gbPayroll.Controls.Add(Me.txtEDUPickTC5)
        Me.gbPayroll.Controls.Add(Me.txtEDUPickTC2)
        Me.gbPayroll.Controls.Add(Me.Label74)
        Me.gbPayroll.Controls.Add(Me.Label75)
        Me.gbPayroll.Controls.Add(Me.Label76)
        Me.gbPayroll.Controls.Add(Me.Label77)
        Me.gbPayroll.Controls.Add(Me.Label78)
        Me.gbPayroll.Controls.Add(Me.txtEDUCDUTC1)
        Me.gbPayroll.Controls.Add(Me.Label67)
        Me.gbPayroll.Controls.Add(Me.txtEDUCDUTC3)
        Me.gbPayroll.Controls.Add(Me.txtEDUCDUTC4)
        Me.gbPayroll.Controls.Add(Me.txtEDUCDUTC5)
        Me.gbPayroll.Controls.Add(Me.txtEDUCDUTC2)
        Me.gbPayroll.Controls.Add(Me.Label68)
        Me.gbPayroll.Controls.Add(Me.Label69)
        Me.gbPayroll.Controls.Add(Me.Label70)
        Me.gbPayroll.Controls.Add(Me.Label71)
        Me.gbPayroll.Controls.Add(Me.Label72)
        Me.gbPayroll.Controls.Add(Me.txtATireTC1)
        Me.gbPayroll.Controls.Add(Me.Label60)
        Me.gbPayroll.Controls.Add(Me.txtATireTC3)
        Me.gbPayroll.Controls.Add(Me.txtATireTC4)
        Me.gbPayroll.Controls.Add(Me.txtATireTC5)
        Me.gbPayroll.Controls.Add(Me.txtATireTC2)
        Me.gbPayroll.Controls.Add(Me.Label61)
        Me.gbPayroll.Controls.Add(Me.Label62)
        Me.gbPayroll.Controls.Add(Me.Label63)
        Me.gbPayroll.Controls.Add(Me.Label64)
        Me.gbPayroll.Controls.Add(Me.Label66)
        Me.gbPayroll.Controls.Add(Me.cmbDayOfWeek)
        Me.gbPayroll.Controls.Add(Me.cmbTCLocs)
        Me.gbPayroll.Controls.Add(Me.Label65)
        Me.gbPayroll.Controls.Add(Me.Label53)
        Me.gbPayroll.Controls.Add(Me.Label19)
        Me.gbPayroll.Controls.Add(Me.txtLabor)
        Me.gbPayroll.Controls.Add(Me.txtCoreTC1)
        Me.gbPayroll.Controls.Add(Me.Label52)
        Me.gbPayroll.Controls.Add(Me.txtCoreTC3)
        Me.gbPayroll.Controls.Add(Me.txtParts)
        Me.gbPayroll.Controls.Add(Me.txtCoreTC4)
        Me.gbPayroll.Controls.Add(Me.Label51)
        Me.gbPayroll.Controls.Add(Me.txtCoreTC5)
        Me.gbPayroll.Controls.Add(Me.txtLS)
        Me.gbPayroll.Controls.Add(Me.txtCoreTC2)
        Me.gbPayroll.Controls.Add(Me.Label50)
        Me.gbPayroll.Controls.Add(Me.Label20)
        Me.gbPayroll.Controls.Add(Me.buttCDUEDU)
        Me.gbPayroll.Controls.Add(Me.Label21)
        Me.gbPayroll.Controls.Add(Me.buttPickEDU)
        Me.gbPayroll.Controls.Add(Me.Label22)
        Me.gbPayroll.Controls.Add(Me.Label49)
        Me.gbPayroll.Controls.Add(Me.Label23)
        Me.gbPayroll.Controls.Add(Me.txtPickEDU)
        Me.gbPayroll.Controls.Add(Me.Label24)
        Me.gbPayroll.Controls.Add(Me.Label48)
        Me.gbPayroll.Controls.Add(Me.txtTireTC1)
        Me.gbPayroll.Controls.Add(Me.txtCDUEDU)
        Me.gbPayroll.Controls.Add(Me.Label30)
        Me.gbPayroll.Controls.Add(Me.Label47)
        Me.gbPayroll.Controls.Add(Me.txtTireTC3)
        Me.gbPayroll.Controls.Add(Me.txtPick)
        Me.gbPayroll.Controls.Add(Me.txtTireTC4)
        Me.gbPayroll.Controls.Add(Me.Label46)
        Me.gbPayroll.Controls.Add(Me.txtTireTC5)
        Me.gbPayroll.Controls.Add(Me.txtOOA)
        Me.gbPayroll.Controls.Add(Me.txtTireTC2)
        Me.gbPayroll.Controls.Add(Me.Label45)
        Me.gbPayroll.Controls.Add(Me.Label29)
        Me.gbPayroll.Controls.Add(Me.txtHolHaz)
        Me.gbPayroll.Controls.Add(Me.Label28)
        Me.gbPayroll.Controls.Add(Me.Label44)
        Me.gbPayroll.Controls.Add(Me.Label27)
        Me.gbPayroll.Controls.Add(Me.txtDead)
        Me.gbPayroll.Controls.Add(Me.Label26)
        Me.gbPayroll.Controls.Add(Me.Label43)
        Me.gbPayroll.Controls.Add(Me.Label25)
        Me.gbPayroll.Controls.Add(Me.txtGOA)
        Me.gbPayroll.Controls.Add(Me.txtAccountTC1)
        Me.gbPayroll.Controls.Add(Me.Label37)
        Me.gbPayroll.Controls.Add(Me.Label36)
        Me.gbPayroll.Controls.Add(Me.Label38)
        Me.gbPayroll.Controls.Add(Me.txtAccountTC3)
        Me.gbPayroll.Controls.Add(Me.Label39)
        Me.gbPayroll.Controls.Add(Me.txtAccountTC4)
        Me.gbPayroll.Controls.Add(Me.Label40)
        Me.gbPayroll.Controls.Add(Me.txtAccountTC5)
        Me.gbPayroll.Controls.Add(Me.Label41)
        Me.gbPayroll.Controls.Add(Me.txtAccountTC2)
        Me.gbPayroll.Controls.Add(Me.txtMedDutyTC2)
        Me.gbPayroll.Controls.Add(Me.Label35)
        Me.gbPayroll.Controls.Add(Me.txtMedDutyTC5)
        Me.gbPayroll.Controls.Add(Me.Label34)
        Me.gbPayroll.Controls.Add(Me.txtMedDutyTC4)
        Me.gbPayroll.Controls.Add(Me.Label33)
        Me.gbPayroll.Controls.Add(Me.txtMedDutyTC3)
        Me.gbPayroll.Controls.Add(Me.Label32)
        Me.gbPayroll.Controls.Add(Me.Label42)
        Me.gbPayroll.Controls.Add(Me.Label31)
        Me.gbPayroll.Controls.Add(Me.txtMedDutyTC1)
        Me.gbPayroll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbPayroll.Location = New System.Drawing.Point(0, 0)
        Me.gbPayroll.Name = "gbPayroll"
        Me.gbPayroll.Size = New System.Drawing.Size(542, 550)
        Me.gbPayroll.TabIndex = 14
        '
        'Label138
        '
        Me.Label138.Location = New System.Drawing.Point(208, 176)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(157, 24)
        Me.Label138.TabIndex = 125
        Me.Label138.Text = "Lock Pick && Trunk"
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(351, 298)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(32, 16)
        Me.Label140.TabIndex = 141
        Me.Label140.Text = "TC5"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label140.Visible = False
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(351, 274)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(32, 16)
        Me.Label141.TabIndex = 140
        Me.Label141.Text = "TC4"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label141.Visible = False
        '
        'Label142
        '
        Me.Label142.Location = New System.Drawing.Point(351, 250)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(32, 16)
        Me.Label142.TabIndex = 139
        Me.Label142.Text = "TC3"
        Me.Label142.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label142.Visible = False
        '
        'Label143
        '
        Me.Label143.Location = New System.Drawing.Point(351, 224)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(32, 16)
        Me.Label143.TabIndex = 138
        Me.Label143.Text = "TC2"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label143.Visible = False
        '
        'Label144
        '
        Me.Label144.Location = New System.Drawing.Point(351, 200)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(32, 16)
        Me.Label144.TabIndex = 137
        Me.Label144.Text = "TC1"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label144.Visible = False
        '
        'txtLaborTC2
        '
        Me.txtLaborTC2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtLaborTC2.Location = New System.Drawing.Point(383, 224)
        Me.txtLaborTC2.Name = "txtLaborTC2"
        Me.txtLaborTC2.Size = New System.Drawing.Size(40, 20)
        Me.txtLaborTC2.TabIndex = 132
        Me.txtLaborTC2.Visible = False
        '
        'txtLaborTC5
        '
        Me.txtLaborTC5.BackColor = System.Drawing.Color.AliceBlue
        Me.txtLaborTC5.Location = New System.Drawing.Point(383, 298)
        Me.txtLaborTC5.Name = "txtLaborTC5"
        Me.txtLaborTC5.Size = New System.Drawing.Size(40, 20)
        Me.txtLaborTC5.TabIndex = 135
        Me.txtLaborTC5.Visible = False
        '
        'txtLaborTC4
        '
        Me.txtLaborTC4.BackColor = System.Drawing.Color.AliceBlue
        Me.txtLaborTC4.Location = New System.Drawing.Point(383, 274)
        Me.txtLaborTC4.Name = "txtLaborTC4"
        Me.txtLaborTC4.Size = New System.Drawing.Size(40, 20)
        Me.txtLaborTC4.TabIndex = 134
        Me.txtLaborTC4.Visible = False
        '
        'txtLaborTC3
        '
        Me.txtLaborTC3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtLaborTC3.Location = New System.Drawing.Point(383, 250)
        Me.txtLaborTC3.Name = "txtLaborTC3"
        Me.txtLaborTC3.Size = New System.Drawing.Size(40, 20)
        Me.txtLaborTC3.TabIndex = 133
        Me.txtLaborTC3.Visible = False
        '
        'Label145
        '
        Me.Label145.Location = New System.Drawing.Point(346, 176)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(90, 24)
        Me.Label145.TabIndex = 136
        Me.Label145.Text = "LS Labor"
        Me.Label145.Visible = False
        '
        'txtLaborTC1
        '
        Me.txtLaborTC1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtLaborTC1.Location = New System.Drawing.Point(383, 200)
        Me.txtLaborTC1.Name = "txtLaborTC1"
        Me.txtLaborTC1.Size = New System.Drawing.Size(40, 20)
        Me.txtLaborTC1.TabIndex = 131
        Me.txtLaborTC1.Visible = False
        '
        'Label133
        '
        Me.Label133.Location = New System.Drawing.Point(235, 298)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(32, 16)
        Me.Label133.TabIndex = 130
        Me.Label133.Text = "TC5"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label134
        '
        Me.Label134.Location = New System.Drawing.Point(235, 274)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(32, 16)
        Me.Label134.TabIndex = 129
        Me.Label134.Text = "TC4"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label135
        '
        Me.Label135.Location = New System.Drawing.Point(235, 250)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(32, 16)
        Me.Label135.TabIndex = 128
        Me.Label135.Text = "TC3"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label136
        '
        Me.Label136.Location = New System.Drawing.Point(235, 224)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(32, 16)
        Me.Label136.TabIndex = 127
        Me.Label136.Text = "TC2"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(235, 200)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(32, 16)
        Me.Label137.TabIndex = 126
        Me.Label137.Text = "TC1"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtPickTC2
        '
        Me.txtPickTC2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPickTC2.Location = New System.Drawing.Point(267, 224)
        Me.txtPickTC2.Name = "txtPickTC2"
        Me.txtPickTC2.Size = New System.Drawing.Size(40, 20)
        Me.txtPickTC2.TabIndex = 21
        '
        'txtPickTC5
        '
        Me.txtPickTC5.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPickTC5.Location = New System.Drawing.Point(267, 298)
        Me.txtPickTC5.Name = "txtPickTC5"
        Me.txtPickTC5.Size = New System.Drawing.Size(40, 20)
        Me.txtPickTC5.TabIndex = 24
        '
        'txtPickTC4
        '
        Me.txtPickTC4.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPickTC4.Location = New System.Drawing.Point(267, 274)
        Me.txtPickTC4.Name = "txtPickTC4"
        Me.txtPickTC4.Size = New System.Drawing.Size(40, 20)
        Me.txtPickTC4.TabIndex = 23
        '
        'txtPickTC3
        '
        Me.txtPickTC3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPickTC3.Location = New System.Drawing.Point(267, 250)
        Me.txtPickTC3.Name = "txtPickTC3"
        Me.txtPickTC3.Size = New System.Drawing.Size(40, 20)
        Me.txtPickTC3.TabIndex = 22
        '
        'txtPickTC1
        '
        Me.txtPickTC1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPickTC1.Location = New System.Drawing.Point(267, 200)
        Me.txtPickTC1.Name = "txtPickTC1"
        Me.txtPickTC1.Size = New System.Drawing.Size(40, 20)
        Me.txtPickTC1.TabIndex = 20
        '
        'lvTC
        '
        Me.lvTC.BackColor = System.Drawing.Color.Moccasin
        Me.lvTC.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chTitle, Me.chTimeCode, Me.chRange})
        Me.lvTC.HideSelection = False
        Me.lvTC.Location = New System.Drawing.Point(221, 28)
        Me.lvTC.Name = "lvTC"
        Me.lvTC.Size = New System.Drawing.Size(241, 106)
        Me.lvTC.TabIndex = 119
        Me.lvTC.UseCompatibleStateImageBehavior = False
        Me.lvTC.View = System.Windows.Forms.View.Details
        Me.lvTC.Visible = False
        '
        'chTitle
        '
        Me.chTitle.Text = "Title"
        Me.chTitle.Width = 71
        '
        'chTimeCode
        '
        Me.chTimeCode.Text = "TC"
        Me.chTimeCode.Width = 28
        '
        'chRange
        '
        Me.chRange.Text = "Range"
        Me.chRange.Width = 126
        '
        'buttExportPayroll
        '
        Me.buttExportPayroll.Enabled = False
        Me.buttExportPayroll.Location = New System.Drawing.Point(451, 495)
        Me.buttExportPayroll.Name = "buttExportPayroll"
        Me.buttExportPayroll.Size = New System.Drawing.Size(39, 41)
        Me.buttExportPayroll.TabIndex = 118
        Me.buttExportPayroll.UseVisualStyleBackColor = True
        '
        'cbIncludePer
        '
        Me.cbIncludePer.AutoSize = True
        Me.cbIncludePer.Location = New System.Drawing.Point(299, 531)
        Me.cbIncludePer.Name = "cbIncludePer"
        Me.cbIncludePer.Size = New System.Drawing.Size(124, 17)
        Me.cbIncludePer.TabIndex = 117
        Me.cbIncludePer.Text = "Include Percentages"
        Me.cbIncludePer.UseVisualStyleBackColor = True
        '
        'cbexcludeAccounts
        '
        Me.cbexcludeAccounts.AutoSize = True
        Me.cbexcludeAccounts.Location = New System.Drawing.Point(299, 508)
        Me.cbexcludeAccounts.Name = "cbexcludeAccounts"
        Me.cbexcludeAccounts.Size = New System.Drawing.Size(112, 17)
        Me.cbexcludeAccounts.TabIndex = 116
        Me.cbexcludeAccounts.Text = "Exclude Accounts"
        Me.cbexcludeAccounts.UseVisualStyleBackColor = True
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(310, 468)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(87, 16)
        Me.Label88.TabIndex = 115
        Me.Label88.Text = "Change All Pay"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIncreaseAmt
        '
        Me.txtIncreaseAmt.Location = New System.Drawing.Point(333, 484)
        Me.txtIncreaseAmt.Name = "txtIncreaseAmt"
        Me.txtIncreaseAmt.Size = New System.Drawing.Size(40, 20)
        Me.txtIncreaseAmt.TabIndex = 114
        Me.txtIncreaseAmt.Text = "0"
        Me.txtIncreaseAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'buttDecreasePay
        '
        Me.buttDecreasePay.BackColor = System.Drawing.Color.MistyRose
        Me.buttDecreasePay.Location = New System.Drawing.Point(309, 484)
        Me.buttDecreasePay.Name = "buttDecreasePay"
        Me.buttDecreasePay.Size = New System.Drawing.Size(24, 20)
        Me.buttDecreasePay.TabIndex = 113
        Me.buttDecreasePay.Text = "-"
        Me.buttDecreasePay.UseVisualStyleBackColor = False
        '
        'buttIncreasePay
        '
        Me.buttIncreasePay.BackColor = System.Drawing.Color.Honeydew
        Me.buttIncreasePay.Location = New System.Drawing.Point(373, 484)
        Me.buttIncreasePay.Name = "buttIncreasePay"
        Me.buttIncreasePay.Size = New System.Drawing.Size(24, 20)
        Me.buttIncreasePay.TabIndex = 112
        Me.buttIncreasePay.Text = "+"
        Me.buttIncreasePay.UseVisualStyleBackColor = False
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(131, 495)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(89, 16)
        Me.Label86.TabIndex = 111
        Me.Label86.Text = "Taxable Income"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtTaxable
        '
        Me.txtTaxable.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTaxable.Location = New System.Drawing.Point(220, 495)
        Me.txtTaxable.Name = "txtTaxable"
        Me.txtTaxable.Size = New System.Drawing.Size(40, 20)
        Me.txtTaxable.TabIndex = 60
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(90, 519)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(130, 16)
        Me.Label87.TabIndex = 110
        Me.Label87.Text = "Non-Taxable Income"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtNonTaxable
        '
        Me.txtNonTaxable.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNonTaxable.Location = New System.Drawing.Point(220, 519)
        Me.txtNonTaxable.Name = "txtNonTaxable"
        Me.txtNonTaxable.ReadOnly = True
        Me.txtNonTaxable.Size = New System.Drawing.Size(40, 20)
        Me.txtNonTaxable.TabIndex = 61
        '
        'txtEDUPickTC1
        '
        Me.txtEDUPickTC1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEDUPickTC1.Location = New System.Drawing.Point(267, 349)
        Me.txtEDUPickTC1.Name = "txtEDUPickTC1"
        Me.txtEDUPickTC1.Size = New System.Drawing.Size(40, 20)
        Me.txtEDUPickTC1.TabIndex = 50
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(227, 325)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(115, 24)
        Me.Label73.TabIndex = 102
        Me.Label73.Text = "EDU Pick"
        '
        'txtEDUPickTC3
        '
        Me.txtEDUPickTC3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEDUPickTC3.Location = New System.Drawing.Point(267, 398)
        Me.txtEDUPickTC3.Name = "txtEDUPickTC3"
        Me.txtEDUPickTC3.Size = New System.Drawing.Size(40, 20)
        Me.txtEDUPickTC3.TabIndex = 52
        '
        'txtEDUPickTC4
        '
        Me.txtEDUPickTC4.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEDUPickTC4.Location = New System.Drawing.Point(267, 422)
        Me.txtEDUPickTC4.Name = "txtEDUPickTC4"
        Me.txtEDUPickTC4.Size = New System.Drawing.Size(40, 20)
        Me.txtEDUPickTC4.TabIndex = 53
        '
        'txtEDUPickTC5
        '
        Me.txtEDUPickTC5.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEDUPickTC5.Location = New System.Drawing.Point(267, 446)
        Me.txtEDUPickTC5.Name = "txtEDUPickTC5"
        Me.txtEDUPickTC5.Size = New System.Drawing.Size(40, 20)
        Me.txtEDUPickTC5.TabIndex = 54
        '
        'txtEDUPickTC2
        '
        Me.txtEDUPickTC2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEDUPickTC2.Location = New System.Drawing.Point(267, 373)
        Me.txtEDUPickTC2.Name = "txtEDUPickTC2"
        Me.txtEDUPickTC2.Size = New System.Drawing.Size(40, 20)
        Me.txtEDUPickTC2.TabIndex = 51
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(235, 349)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(32, 16)
        Me.Label74.TabIndex = 103
        Me.Label74.Text = "TC1"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(235, 373)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(32, 16)
        Me.Label75.TabIndex = 104
        Me.Label75.Text = "TC2"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(235, 398)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(32, 16)
        Me.Label76.TabIndex = 105
        Me.Label76.Text = "TC3"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(235, 422)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(32, 16)
        Me.Label77.TabIndex = 106
        Me.Label77.Text = "TC4"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(235, 446)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(32, 16)
        Me.Label78.TabIndex = 107
        Me.Label78.Text = "TC5"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtEDUCDUTC1
        '
        Me.txtEDUCDUTC1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEDUCDUTC1.Location = New System.Drawing.Point(146, 349)
        Me.txtEDUCDUTC1.Name = "txtEDUCDUTC1"
        Me.txtEDUCDUTC1.Size = New System.Drawing.Size(40, 20)
        Me.txtEDUCDUTC1.TabIndex = 43
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(106, 325)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(96, 24)
        Me.Label67.TabIndex = 91
        Me.Label67.Text = "EDU CDU"
        '
        'txtEDUCDUTC3
        '
        Me.txtEDUCDUTC3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEDUCDUTC3.Location = New System.Drawing.Point(146, 398)
        Me.txtEDUCDUTC3.Name = "txtEDUCDUTC3"
        Me.txtEDUCDUTC3.Size = New System.Drawing.Size(40, 20)
        Me.txtEDUCDUTC3.TabIndex = 45
        '
        'txtEDUCDUTC4
        '
        Me.txtEDUCDUTC4.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEDUCDUTC4.Location = New System.Drawing.Point(146, 422)
        Me.txtEDUCDUTC4.Name = "txtEDUCDUTC4"
        Me.txtEDUCDUTC4.Size = New System.Drawing.Size(40, 20)
        Me.txtEDUCDUTC4.TabIndex = 46
        '
        'txtEDUCDUTC5
        '
        Me.txtEDUCDUTC5.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEDUCDUTC5.Location = New System.Drawing.Point(146, 446)
        Me.txtEDUCDUTC5.Name = "txtEDUCDUTC5"
        Me.txtEDUCDUTC5.Size = New System.Drawing.Size(40, 20)
        Me.txtEDUCDUTC5.TabIndex = 47
        '
        'txtEDUCDUTC2
        '
        Me.txtEDUCDUTC2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEDUCDUTC2.Location = New System.Drawing.Point(146, 373)
        Me.txtEDUCDUTC2.Name = "txtEDUCDUTC2"
        Me.txtEDUCDUTC2.Size = New System.Drawing.Size(40, 20)
        Me.txtEDUCDUTC2.TabIndex = 44
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(114, 349)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(32, 16)
        Me.Label68.TabIndex = 92
        Me.Label68.Text = "TC1"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(114, 373)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(32, 16)
        Me.Label69.TabIndex = 93
        Me.Label69.Text = "TC2"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(114, 398)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(32, 16)
        Me.Label70.TabIndex = 94
        Me.Label70.Text = "TC3"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(114, 422)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(32, 16)
        Me.Label71.TabIndex = 95
        Me.Label71.Text = "TC4"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(114, 446)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(32, 16)
        Me.Label72.TabIndex = 96
        Me.Label72.Text = "TC5"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtATireTC1
        '
        Me.txtATireTC1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtATireTC1.Location = New System.Drawing.Point(44, 200)
        Me.txtATireTC1.Name = "txtATireTC1"
        Me.txtATireTC1.Size = New System.Drawing.Size(40, 20)
        Me.txtATireTC1.TabIndex = 10
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(4, 176)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(115, 24)
        Me.Label60.TabIndex = 80
        Me.Label60.Text = "Account Tire"
        '
        'txtATireTC3
        '
        Me.txtATireTC3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtATireTC3.Location = New System.Drawing.Point(44, 249)
        Me.txtATireTC3.Name = "txtATireTC3"
        Me.txtATireTC3.Size = New System.Drawing.Size(40, 20)
        Me.txtATireTC3.TabIndex = 12
        '
        'txtATireTC4
        '
        Me.txtATireTC4.BackColor = System.Drawing.Color.AliceBlue
        Me.txtATireTC4.Location = New System.Drawing.Point(44, 273)
        Me.txtATireTC4.Name = "txtATireTC4"
        Me.txtATireTC4.Size = New System.Drawing.Size(40, 20)
        Me.txtATireTC4.TabIndex = 13
        '
        'txtATireTC5
        '
        Me.txtATireTC5.BackColor = System.Drawing.Color.AliceBlue
        Me.txtATireTC5.Location = New System.Drawing.Point(44, 297)
        Me.txtATireTC5.Name = "txtATireTC5"
        Me.txtATireTC5.Size = New System.Drawing.Size(40, 20)
        Me.txtATireTC5.TabIndex = 14
        '
        'txtATireTC2
        '
        Me.txtATireTC2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtATireTC2.Location = New System.Drawing.Point(44, 224)
        Me.txtATireTC2.Name = "txtATireTC2"
        Me.txtATireTC2.Size = New System.Drawing.Size(40, 20)
        Me.txtATireTC2.TabIndex = 11
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(12, 200)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(32, 16)
        Me.Label61.TabIndex = 81
        Me.Label61.Text = "TC1"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(12, 224)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(32, 16)
        Me.Label62.TabIndex = 82
        Me.Label62.Text = "TC2"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(12, 249)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(32, 16)
        Me.Label63.TabIndex = 83
        Me.Label63.Text = "TC3"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(12, 273)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(32, 16)
        Me.Label64.TabIndex = 84
        Me.Label64.Text = "TC4"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(12, 297)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(32, 16)
        Me.Label66.TabIndex = 85
        Me.Label66.Text = "TC5"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cmbDayOfWeek
        '
        Me.cmbDayOfWeek.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbDayOfWeek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDayOfWeek.FormattingEnabled = True
        Me.cmbDayOfWeek.Items.AddRange(New Object() {"1) Sunday", "2) Monday", "3) Tuesday", "4) Wednesday", "5) Thursday", "6) Friday", "7) Saturday"})
        Me.cmbDayOfWeek.Location = New System.Drawing.Point(221, 153)
        Me.cmbDayOfWeek.Name = "cmbDayOfWeek"
        Me.cmbDayOfWeek.Size = New System.Drawing.Size(241, 21)
        Me.cmbDayOfWeek.TabIndex = 74
        Me.cmbDayOfWeek.Visible = False
        '
        'cmbTCLocs
        '
        Me.cmbTCLocs.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbTCLocs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTCLocs.FormattingEnabled = True
        Me.cmbTCLocs.Location = New System.Drawing.Point(221, 133)
        Me.cmbTCLocs.Name = "cmbTCLocs"
        Me.cmbTCLocs.Size = New System.Drawing.Size(241, 21)
        Me.cmbTCLocs.TabIndex = 73
        Me.cmbTCLocs.Visible = False
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(221, 4)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(241, 24)
        Me.Label65.TabIndex = 72
        Me.Label65.Text = "Time Codes"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label65.Visible = False
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(4, 493)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(40, 16)
        Me.Label53.TabIndex = 66
        Me.Label53.Text = "Labor"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(28, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 24)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Core"
        '
        'txtLabor
        '
        Me.txtLabor.BackColor = System.Drawing.Color.AliceBlue
        Me.txtLabor.Location = New System.Drawing.Point(44, 493)
        Me.txtLabor.Name = "txtLabor"
        Me.txtLabor.Size = New System.Drawing.Size(40, 20)
        Me.txtLabor.TabIndex = 42
        '
        'txtCoreTC1
        '
        Me.txtCoreTC1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCoreTC1.Location = New System.Drawing.Point(44, 32)
        Me.txtCoreTC1.Name = "txtCoreTC1"
        Me.txtCoreTC1.Size = New System.Drawing.Size(40, 20)
        Me.txtCoreTC1.TabIndex = 0
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(12, 469)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(32, 16)
        Me.Label52.TabIndex = 64
        Me.Label52.Text = "Parts"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtCoreTC3
        '
        Me.txtCoreTC3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCoreTC3.Location = New System.Drawing.Point(44, 82)
        Me.txtCoreTC3.Name = "txtCoreTC3"
        Me.txtCoreTC3.Size = New System.Drawing.Size(40, 20)
        Me.txtCoreTC3.TabIndex = 2
        '
        'txtParts
        '
        Me.txtParts.BackColor = System.Drawing.Color.AliceBlue
        Me.txtParts.Location = New System.Drawing.Point(44, 469)
        Me.txtParts.Name = "txtParts"
        Me.txtParts.Size = New System.Drawing.Size(40, 20)
        Me.txtParts.TabIndex = 41
        '
        'txtCoreTC4
        '
        Me.txtCoreTC4.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCoreTC4.Location = New System.Drawing.Point(44, 106)
        Me.txtCoreTC4.Name = "txtCoreTC4"
        Me.txtCoreTC4.Size = New System.Drawing.Size(40, 20)
        Me.txtCoreTC4.TabIndex = 3
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(12, 397)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(32, 16)
        Me.Label51.TabIndex = 62
        Me.Label51.Text = "LS"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label51.Visible = False
        '
        'txtCoreTC5
        '
        Me.txtCoreTC5.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCoreTC5.Location = New System.Drawing.Point(44, 130)
        Me.txtCoreTC5.Name = "txtCoreTC5"
        Me.txtCoreTC5.Size = New System.Drawing.Size(40, 20)
        Me.txtCoreTC5.TabIndex = 4
        '
        'txtLS
        '
        Me.txtLS.BackColor = System.Drawing.Color.AliceBlue
        Me.txtLS.Location = New System.Drawing.Point(44, 397)
        Me.txtLS.Name = "txtLS"
        Me.txtLS.Size = New System.Drawing.Size(40, 20)
        Me.txtLS.TabIndex = 37
        Me.txtLS.Visible = False
        '
        'txtCoreTC2
        '
        Me.txtCoreTC2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCoreTC2.Location = New System.Drawing.Point(44, 56)
        Me.txtCoreTC2.Name = "txtCoreTC2"
        Me.txtCoreTC2.Size = New System.Drawing.Size(40, 20)
        Me.txtCoreTC2.TabIndex = 1
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(4, 325)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(80, 24)
        Me.Label50.TabIndex = 60
        Me.Label50.Text = "Misc"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(12, 32)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(32, 16)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "TC1"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'buttCDUEDU
        '
        Me.buttCDUEDU.Location = New System.Drawing.Point(186, 503)
        Me.buttCDUEDU.Name = "buttCDUEDU"
        Me.buttCDUEDU.Size = New System.Drawing.Size(16, 16)
        Me.buttCDUEDU.TabIndex = 59
        Me.buttCDUEDU.Text = "?"
        Me.buttCDUEDU.Visible = False
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(12, 56)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 16)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "TC2"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'buttPickEDU
        '
        Me.buttPickEDU.Location = New System.Drawing.Point(186, 479)
        Me.buttPickEDU.Name = "buttPickEDU"
        Me.buttPickEDU.Size = New System.Drawing.Size(16, 16)
        Me.buttPickEDU.TabIndex = 58
        Me.buttPickEDU.Text = "?"
        Me.buttPickEDU.Visible = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(12, 82)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 16)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "TC3"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(90, 476)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(56, 16)
        Me.Label49.TabIndex = 57
        Me.Label49.Text = "Pick EDU"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label49.Visible = False
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(12, 106)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(32, 16)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "TC4"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtPickEDU
        '
        Me.txtPickEDU.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPickEDU.Location = New System.Drawing.Point(146, 476)
        Me.txtPickEDU.Name = "txtPickEDU"
        Me.txtPickEDU.Size = New System.Drawing.Size(40, 20)
        Me.txtPickEDU.TabIndex = 48
        Me.txtPickEDU.Visible = False
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(12, 130)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 16)
        Me.Label24.TabIndex = 10
        Me.Label24.Text = "TC5"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(90, 500)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(56, 16)
        Me.Label48.TabIndex = 55
        Me.Label48.Text = "CDU EDU"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label48.Visible = False
        '
        'txtTireTC1
        '
        Me.txtTireTC1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTireTC1.Location = New System.Drawing.Point(151, 32)
        Me.txtTireTC1.Name = "txtTireTC1"
        Me.txtTireTC1.Size = New System.Drawing.Size(40, 20)
        Me.txtTireTC1.TabIndex = 5
        '
        'txtCDUEDU
        '
        Me.txtCDUEDU.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCDUEDU.Location = New System.Drawing.Point(146, 500)
        Me.txtCDUEDU.Name = "txtCDUEDU"
        Me.txtCDUEDU.Size = New System.Drawing.Size(40, 20)
        Me.txtCDUEDU.TabIndex = 49
        Me.txtCDUEDU.Visible = False
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(111, 8)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(88, 24)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = "Core Tire"
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(45, 154)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(74, 16)
        Me.Label47.TabIndex = 53
        Me.Label47.Text = "Old Pick Amt:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label47.Visible = False
        '
        'txtTireTC3
        '
        Me.txtTireTC3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTireTC3.Location = New System.Drawing.Point(151, 81)
        Me.txtTireTC3.Name = "txtTireTC3"
        Me.txtTireTC3.Size = New System.Drawing.Size(40, 20)
        Me.txtTireTC3.TabIndex = 7
        '
        'txtPick
        '
        Me.txtPick.BackColor = System.Drawing.Color.White
        Me.txtPick.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPick.Location = New System.Drawing.Point(119, 157)
        Me.txtPick.Name = "txtPick"
        Me.txtPick.ReadOnly = True
        Me.txtPick.Size = New System.Drawing.Size(40, 13)
        Me.txtPick.TabIndex = 38
        Me.txtPick.Visible = False
        '
        'txtTireTC4
        '
        Me.txtTireTC4.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTireTC4.Location = New System.Drawing.Point(151, 105)
        Me.txtTireTC4.Name = "txtTireTC4"
        Me.txtTireTC4.Size = New System.Drawing.Size(40, 20)
        Me.txtTireTC4.TabIndex = 8
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(12, 421)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(32, 16)
        Me.Label46.TabIndex = 51
        Me.Label46.Text = "OOA"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtTireTC5
        '
        Me.txtTireTC5.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTireTC5.Location = New System.Drawing.Point(151, 129)
        Me.txtTireTC5.Name = "txtTireTC5"
        Me.txtTireTC5.Size = New System.Drawing.Size(40, 20)
        Me.txtTireTC5.TabIndex = 9
        '
        'txtOOA
        '
        Me.txtOOA.BackColor = System.Drawing.Color.AliceBlue
        Me.txtOOA.Location = New System.Drawing.Point(44, 421)
        Me.txtOOA.Name = "txtOOA"
        Me.txtOOA.Size = New System.Drawing.Size(40, 20)
        Me.txtOOA.TabIndex = 39
        '
        'txtTireTC2
        '
        Me.txtTireTC2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTireTC2.Location = New System.Drawing.Point(151, 56)
        Me.txtTireTC2.Name = "txtTireTC2"
        Me.txtTireTC2.Size = New System.Drawing.Size(40, 20)
        Me.txtTireTC2.TabIndex = 6
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(3, 441)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(41, 26)
        Me.Label45.TabIndex = 49
        Me.Label45.Text = "Holi Haz"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(119, 32)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 16)
        Me.Label29.TabIndex = 17
        Me.Label29.Text = "TC1"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtHolHaz
        '
        Me.txtHolHaz.BackColor = System.Drawing.Color.AliceBlue
        Me.txtHolHaz.Location = New System.Drawing.Point(44, 445)
        Me.txtHolHaz.Name = "txtHolHaz"
        Me.txtHolHaz.Size = New System.Drawing.Size(40, 20)
        Me.txtHolHaz.TabIndex = 40
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(119, 56)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 16)
        Me.Label28.TabIndex = 18
        Me.Label28.Text = "TC2"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(0, 373)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(44, 16)
        Me.Label44.TabIndex = 47
        Me.Label44.Text = "Dead"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(119, 81)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 16)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "TC3"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtDead
        '
        Me.txtDead.BackColor = System.Drawing.Color.AliceBlue
        Me.txtDead.Location = New System.Drawing.Point(44, 373)
        Me.txtDead.Name = "txtDead"
        Me.txtDead.Size = New System.Drawing.Size(40, 20)
        Me.txtDead.TabIndex = 36
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(119, 105)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(32, 16)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "TC4"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(12, 349)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(32, 16)
        Me.Label43.TabIndex = 45
        Me.Label43.Text = "GOA"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(119, 129)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 16)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "TC5"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtGOA
        '
        Me.txtGOA.BackColor = System.Drawing.Color.AliceBlue
        Me.txtGOA.Location = New System.Drawing.Point(44, 349)
        Me.txtGOA.Name = "txtGOA"
        Me.txtGOA.Size = New System.Drawing.Size(40, 20)
        Me.txtGOA.TabIndex = 35
        '
        'txtAccountTC1
        '
        Me.txtAccountTC1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAccountTC1.Location = New System.Drawing.Point(151, 200)
        Me.txtAccountTC1.Name = "txtAccountTC1"
        Me.txtAccountTC1.Size = New System.Drawing.Size(40, 20)
        Me.txtAccountTC1.TabIndex = 15
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(351, 448)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(32, 16)
        Me.Label37.TabIndex = 43
        Me.Label37.Text = "TC5"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label37.Visible = False
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(130, 176)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(80, 24)
        Me.Label36.TabIndex = 23
        Me.Label36.Text = "Accounts"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(351, 424)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(32, 16)
        Me.Label38.TabIndex = 42
        Me.Label38.Text = "TC4"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label38.Visible = False
        '
        'txtAccountTC3
        '
        Me.txtAccountTC3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAccountTC3.Location = New System.Drawing.Point(151, 250)
        Me.txtAccountTC3.Name = "txtAccountTC3"
        Me.txtAccountTC3.Size = New System.Drawing.Size(40, 20)
        Me.txtAccountTC3.TabIndex = 17
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(351, 400)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(32, 16)
        Me.Label39.TabIndex = 41
        Me.Label39.Text = "TC3"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label39.Visible = False
        '
        'txtAccountTC4
        '
        Me.txtAccountTC4.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAccountTC4.Location = New System.Drawing.Point(151, 274)
        Me.txtAccountTC4.Name = "txtAccountTC4"
        Me.txtAccountTC4.Size = New System.Drawing.Size(40, 20)
        Me.txtAccountTC4.TabIndex = 18
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(351, 374)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 16)
        Me.Label40.TabIndex = 40
        Me.Label40.Text = "TC2"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label40.Visible = False
        '
        'txtAccountTC5
        '
        Me.txtAccountTC5.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAccountTC5.Location = New System.Drawing.Point(151, 298)
        Me.txtAccountTC5.Name = "txtAccountTC5"
        Me.txtAccountTC5.Size = New System.Drawing.Size(40, 20)
        Me.txtAccountTC5.TabIndex = 19
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(351, 350)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(32, 16)
        Me.Label41.TabIndex = 39
        Me.Label41.Text = "TC1"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label41.Visible = False
        '
        'txtAccountTC2
        '
        Me.txtAccountTC2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAccountTC2.Location = New System.Drawing.Point(151, 224)
        Me.txtAccountTC2.Name = "txtAccountTC2"
        Me.txtAccountTC2.Size = New System.Drawing.Size(40, 20)
        Me.txtAccountTC2.TabIndex = 16
        '
        'txtMedDutyTC2
        '
        Me.txtMedDutyTC2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtMedDutyTC2.Location = New System.Drawing.Point(383, 374)
        Me.txtMedDutyTC2.Name = "txtMedDutyTC2"
        Me.txtMedDutyTC2.Size = New System.Drawing.Size(40, 20)
        Me.txtMedDutyTC2.TabIndex = 56
        Me.txtMedDutyTC2.Visible = False
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(119, 200)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(32, 16)
        Me.Label35.TabIndex = 28
        Me.Label35.Text = "TC1"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtMedDutyTC5
        '
        Me.txtMedDutyTC5.BackColor = System.Drawing.Color.AliceBlue
        Me.txtMedDutyTC5.Location = New System.Drawing.Point(383, 448)
        Me.txtMedDutyTC5.Name = "txtMedDutyTC5"
        Me.txtMedDutyTC5.Size = New System.Drawing.Size(40, 20)
        Me.txtMedDutyTC5.TabIndex = 59
        Me.txtMedDutyTC5.Visible = False
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(119, 224)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(32, 16)
        Me.Label34.TabIndex = 29
        Me.Label34.Text = "TC2"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtMedDutyTC4
        '
        Me.txtMedDutyTC4.BackColor = System.Drawing.Color.AliceBlue
        Me.txtMedDutyTC4.Location = New System.Drawing.Point(383, 424)
        Me.txtMedDutyTC4.Name = "txtMedDutyTC4"
        Me.txtMedDutyTC4.Size = New System.Drawing.Size(40, 20)
        Me.txtMedDutyTC4.TabIndex = 58
        Me.txtMedDutyTC4.Visible = False
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(119, 250)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(32, 16)
        Me.Label33.TabIndex = 30
        Me.Label33.Text = "TC3"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtMedDutyTC3
        '
        Me.txtMedDutyTC3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtMedDutyTC3.Location = New System.Drawing.Point(383, 400)
        Me.txtMedDutyTC3.Name = "txtMedDutyTC3"
        Me.txtMedDutyTC3.Size = New System.Drawing.Size(40, 20)
        Me.txtMedDutyTC3.TabIndex = 57
        Me.txtMedDutyTC3.Visible = False
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(119, 274)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(32, 16)
        Me.Label32.TabIndex = 31
        Me.Label32.Text = "TC4"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(343, 326)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(90, 24)
        Me.Label42.TabIndex = 34
        Me.Label42.Text = "Med Duty"
        Me.Label42.Visible = False
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(119, 298)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 16)
        Me.Label31.TabIndex = 32
        Me.Label31.Text = "TC5"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtMedDutyTC1
        '
        Me.txtMedDutyTC1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtMedDutyTC1.Location = New System.Drawing.Point(383, 350)
        Me.txtMedDutyTC1.Name = "txtMedDutyTC1"
        Me.txtMedDutyTC1.Size = New System.Drawing.Size(40, 20)
        Me.txtMedDutyTC1.TabIndex = 55
        Me.txtMedDutyTC1.Visible = False
        '
        'tpPayrollv2
        '
        Me.tpPayrollv2.Controls.Add(Me.gxPayroll)
        Me.tpPayrollv2.Controls.Add(Me.MenuStrip1)
        Me.tpPayrollv2.Location = New System.Drawing.Point(4, 58)
        Me.tpPayrollv2.Name = "tpPayrollv2"
        Me.tpPayrollv2.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpPayrollv2.Size = New System.Drawing.Size(507, 534)
        Me.tpPayrollv2.TabIndex = 16
        Me.tpPayrollv2.Text = "Payroll Pro"
        Me.tpPayrollv2.UseVisualStyleBackColor = True
        '
        'gxPayroll
        '
        Me.gxPayroll.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxPayroll.BackColor = System.Drawing.Color.White
        Me.gxPayroll.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxPayroll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxPayroll.GroupByBoxVisible = False
        Me.gxPayroll.Location = New System.Drawing.Point(3, 27)
        Me.gxPayroll.Name = "gxPayroll"
        Me.gxPayroll.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxPayroll.Size = New System.Drawing.Size(501, 504)
        Me.gxPayroll.TabIndex = 86
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewEntryToolStripMenuItem, Me.ImportToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 1, 0, 1)
        Me.MenuStrip1.Size = New System.Drawing.Size(501, 24)
        Me.MenuStrip1.TabIndex = 88
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'NewEntryToolStripMenuItem
        '
        Me.NewEntryToolStripMenuItem.Name = "NewEntryToolStripMenuItem"
        Me.NewEntryToolStripMenuItem.Size = New System.Drawing.Size(73, 22)
        Me.NewEntryToolStripMenuItem.Text = "New Entry"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReplaceExisitingWithCurrentPayrollToolStripMenuItem, Me.ToolStripMenuItem1, Me.AllFromATechToolStripMenuItem, Me.PasteCopiedEntriesToolStripMenuItem})
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(55, 22)
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'ReplaceExisitingWithCurrentPayrollToolStripMenuItem
        '
        Me.ReplaceExisitingWithCurrentPayrollToolStripMenuItem.Name = "ReplaceExisitingWithCurrentPayrollToolStripMenuItem"
        Me.ReplaceExisitingWithCurrentPayrollToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.ReplaceExisitingWithCurrentPayrollToolStripMenuItem.Text = "Replace exisiting with amounts from Payroll tab"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(323, 6)
        '
        'AllFromATechToolStripMenuItem
        '
        Me.AllFromATechToolStripMenuItem.Name = "AllFromATechToolStripMenuItem"
        Me.AllFromATechToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.AllFromATechToolStripMenuItem.Text = "Replace exisiting with other tech's"
        '
        'PasteCopiedEntriesToolStripMenuItem
        '
        Me.PasteCopiedEntriesToolStripMenuItem.Name = "PasteCopiedEntriesToolStripMenuItem"
        Me.PasteCopiedEntriesToolStripMenuItem.Size = New System.Drawing.Size(326, 22)
        Me.PasteCopiedEntriesToolStripMenuItem.Text = "Paste Copied Entries"
        '
        'tpAccess
        '
        Me.tpAccess.BackColor = System.Drawing.Color.Gainsboro
        Me.tpAccess.Controls.Add(Me.tcAccess)
        Me.tpAccess.Location = New System.Drawing.Point(4, 58)
        Me.tpAccess.Name = "tpAccess"
        Me.tpAccess.Size = New System.Drawing.Size(507, 534)
        Me.tpAccess.TabIndex = 5
        Me.tpAccess.Text = "Access"
        Me.tpAccess.UseVisualStyleBackColor = True
        '
        'tcAccess
        '
        Me.tcAccess.Controls.Add(Me.TabPage3)
        Me.tcAccess.Controls.Add(Me.TabPage4)
        Me.tcAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcAccess.Location = New System.Drawing.Point(0, 0)
        Me.tcAccess.Name = "tcAccess"
        Me.tcAccess.SelectedIndex = 0
        Me.tcAccess.Size = New System.Drawing.Size(507, 534)
        Me.tcAccess.TabIndex = 20
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.SplitContainer11)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage3.Size = New System.Drawing.Size(499, 508)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Access Profiles"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'SplitContainer11
        '
        Me.SplitContainer11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer11.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer11.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer11.Name = "SplitContainer11"
        Me.SplitContainer11.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer11.Panel1
        '
        Me.SplitContainer11.Panel1.Controls.Add(Me.pNewAccess)
        '
        'SplitContainer11.Panel2
        '
        Me.SplitContainer11.Panel2.Controls.Add(Me.gbLoginPW)
        Me.SplitContainer11.Size = New System.Drawing.Size(493, 502)
        Me.SplitContainer11.SplitterDistance = 414
        Me.SplitContainer11.TabIndex = 35
        '
        'pNewAccess
        '
        Me.pNewAccess.BackColor = System.Drawing.Color.White
        Me.pNewAccess.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pNewAccess.Controls.Add(Me.SplitContainer12)
        Me.pNewAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pNewAccess.Location = New System.Drawing.Point(0, 0)
        Me.pNewAccess.Name = "pNewAccess"
        Me.pNewAccess.Size = New System.Drawing.Size(493, 414)
        Me.pNewAccess.TabIndex = 23
        '
        'SplitContainer12
        '
        Me.SplitContainer12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer12.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer12.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer12.Name = "SplitContainer12"
        Me.SplitContainer12.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer12.Panel1
        '
        Me.SplitContainer12.Panel1.Controls.Add(Me.lvProfiles)
        Me.SplitContainer12.Panel1.Controls.Add(Me.Label125)
        '
        'SplitContainer12.Panel2
        '
        Me.SplitContainer12.Panel2.Controls.Add(Me.buttAccess_Wizard)
        Me.SplitContainer12.Panel2.Controls.Add(Me.cmbProfiles)
        Me.SplitContainer12.Panel2.Controls.Add(Me.buttDisplay_Access)
        Me.SplitContainer12.Panel2.Controls.Add(Me.Label124)
        Me.SplitContainer12.Panel2.Controls.Add(Me.buttApplytoall)
        Me.SplitContainer12.Panel2.Controls.Add(Me.cmbProfile_NoAss)
        Me.SplitContainer12.Panel2.Controls.Add(Me.Label128)
        Me.SplitContainer12.Panel2.Controls.Add(Me.Label127)
        Me.SplitContainer12.Panel2.Controls.Add(Me.cmbAC_Cat)
        Me.SplitContainer12.Size = New System.Drawing.Size(489, 410)
        Me.SplitContainer12.SplitterDistance = 301
        Me.SplitContainer12.TabIndex = 35
        '
        'lvProfiles
        '
        Me.lvProfiles.BackColor = System.Drawing.Color.AliceBlue
        Me.lvProfiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lvProfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvProfiles.FullRowSelect = True
        Me.lvProfiles.GridLines = True
        Me.lvProfiles.HideSelection = False
        Me.lvProfiles.Location = New System.Drawing.Point(0, 13)
        Me.lvProfiles.Name = "lvProfiles"
        Me.lvProfiles.Size = New System.Drawing.Size(489, 288)
        Me.lvProfiles.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvProfiles.TabIndex = 16
        Me.lvProfiles.UseCompatibleStateImageBehavior = False
        Me.lvProfiles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Location"
        Me.ColumnHeader1.Width = 142
    End Sub

End Class
