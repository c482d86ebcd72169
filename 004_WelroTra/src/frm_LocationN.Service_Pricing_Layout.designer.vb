Partial Class frm_LocationN
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'Panel55
        '
        Panel55.Controls.Add(Label271)
        Panel55.Controls.Add(Me.ser_txtETA_EDU)
        Panel55.Controls.Add(Label272)
        Panel55.Controls.Add(Me.ser_cbDoW_5)
        Panel55.Controls.Add(Me.ser_cbDoW_6)
        Panel55.Controls.Add(Me.ser_cbDoW_0)
        Panel55.Controls.Add(Label268)
        Panel55.Controls.Add(Me.ser_cbDoW_1)
        Panel55.Controls.Add(Me.ser_cbDoW_2)
        Panel55.Controls.Add(Me.ser_cbDoW_3)
        Panel55.Controls.Add(Me.ser_cbDoW_4)
        Panel55.Controls.Add(Label58)
        Panel55.Location = New System.Drawing.Point(627, 277)
        Panel55.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel55.Name = "Panel55"
        Panel55.Size = New System.Drawing.Size(523, 446)
        Panel55.TabIndex = 39
        '
        'Label276
        '
        Label276.Location = New System.Drawing.Point(134, 228)
        Label276.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label276.Name = "Label276"
        Label276.Size = New System.Drawing.Size(141, 25)
        Label276.TabIndex = 170
        Label276.Text = "Additional Charge"
        Label276.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ser_txtCharge_Additional
        '
        Me.ser_txtCharge_Additional.BackColor = System.Drawing.Color.White
        Me.ser_txtCharge_Additional.Location = New System.Drawing.Point(60, 226)
        Me.ser_txtCharge_Additional.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_txtCharge_Additional.Name = "ser_txtCharge_Additional"
        Me.ser_txtCharge_Additional.Size = New System.Drawing.Size(70, 26)
        Me.ser_txtCharge_Additional.TabIndex = 4
        Me.ser_txtCharge_Additional.Text = "0.00"
        Me.ser_txtCharge_Additional.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ser_cmbSch_Slots
        '
        Me.ser_cmbSch_Slots.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ser_cmbSch_Slots.FormattingEnabled = True
        Me.ser_cmbSch_Slots.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ser_cmbSch_Slots.Location = New System.Drawing.Point(144, 115)
        Me.ser_cmbSch_Slots.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_cmbSch_Slots.Name = "ser_cmbSch_Slots"
        Me.ser_cmbSch_Slots.Size = New System.Drawing.Size(98, 28)
        Me.ser_cmbSch_Slots.TabIndex = 181
        '
        'Label281
        '
        Label281.Location = New System.Drawing.Point(284, 288)
        Label281.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label281.Name = "Label281"
        Label281.Size = New System.Drawing.Size(224, 40)
        Label281.TabIndex = 179
        Label281.Text = "*This will show to Customers and Dispatchers."
        Label281.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label280
        '
        Label280.Location = New System.Drawing.Point(298, 155)
        Label280.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label280.Name = "Label280"
        Label280.Size = New System.Drawing.Size(178, 25)
        Label280.TabIndex = 178
        Label280.Text = "Shutdown Message"
        Label280.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ser_txtShutDownMessage
        '
        Me.ser_txtShutDownMessage.BackColor = System.Drawing.Color.White
        Me.ser_txtShutDownMessage.Location = New System.Drawing.Point(284, 183)
        Me.ser_txtShutDownMessage.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_txtShutDownMessage.Multiline = True
        Me.ser_txtShutDownMessage.Name = "ser_txtShutDownMessage"
        Me.ser_txtShutDownMessage.Size = New System.Drawing.Size(222, 102)
        Me.ser_txtShutDownMessage.TabIndex = 15
        Me.ser_txtShutDownMessage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ser_buttDelete
        '
        Me.ser_buttDelete.BackColor = System.Drawing.Color.MistyRose
        Me.ser_buttDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ser_buttDelete.ForeColor = System.Drawing.Color.Crimson
        Me.ser_buttDelete.Location = New System.Drawing.Point(298, 389)
        Me.ser_buttDelete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_buttDelete.Name = "ser_buttDelete"
        Me.ser_buttDelete.Size = New System.Drawing.Size(178, 35)
        Me.ser_buttDelete.TabIndex = 176
        Me.ser_buttDelete.TabStop = False
        Me.ser_buttDelete.Text = "Delete Selected"
        Me.ser_buttDelete.UseVisualStyleBackColor = False
        '
        'ser_buttInsert
        '
        Me.ser_buttInsert.BackColor = System.Drawing.Color.Honeydew
        Me.ser_buttInsert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ser_buttInsert.ForeColor = System.Drawing.Color.Green
        Me.ser_buttInsert.Location = New System.Drawing.Point(298, 355)
        Me.ser_buttInsert.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_buttInsert.Name = "ser_buttInsert"
        Me.ser_buttInsert.Size = New System.Drawing.Size(178, 35)
        Me.ser_buttInsert.TabIndex = 16
        Me.ser_buttInsert.Text = "Insert as new"
        Me.ser_buttInsert.UseVisualStyleBackColor = False
        '
        'Label278
        '
        Label278.Location = New System.Drawing.Point(26, 91)
        Label278.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label278.Name = "Label278"
        Label278.Size = New System.Drawing.Size(84, 25)
        Label278.TabIndex = 173
        Label278.Text = "Code ID"
        Label278.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ser_cmbCodeID
        '
        Me.ser_cmbCodeID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ser_cmbCodeID.FormattingEnabled = True
        Me.ser_cmbCodeID.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.ser_cmbCodeID.Location = New System.Drawing.Point(28, 115)
        Me.ser_cmbCodeID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_cmbCodeID.Name = "ser_cmbCodeID"
        Me.ser_cmbCodeID.Size = New System.Drawing.Size(82, 28)
        Me.ser_cmbCodeID.TabIndex = 1
        '
        'Label274
        '
        Label274.Location = New System.Drawing.Point(60, 154)
        Label274.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label274.Name = "Label274"
        Label274.Size = New System.Drawing.Size(171, 25)
        Label274.TabIndex = 171
        Label274.Text = "Pricing"
        Label274.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label275
        '
        Label275.Location = New System.Drawing.Point(134, 212)
        Label275.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label275.Name = "Label275"
        Label275.Size = New System.Drawing.Size(141, 25)
        Label275.TabIndex = 169
        Label275.Text = "Service Charge"
        Label275.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Label275.Visible = False
        '
        'Label277
        '
        Label277.Location = New System.Drawing.Point(134, 183)
        Label277.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label277.Name = "Label277"
        Label277.Size = New System.Drawing.Size(98, 25)
        Label277.TabIndex = 168
        Label277.Text = "Full Charge"
        Label277.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ser_txtCharge_Full
        '
        Me.ser_txtCharge_Full.BackColor = System.Drawing.Color.White
        Me.ser_txtCharge_Full.Location = New System.Drawing.Point(60, 182)
        Me.ser_txtCharge_Full.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_txtCharge_Full.Name = "ser_txtCharge_Full"
        Me.ser_txtCharge_Full.Size = New System.Drawing.Size(70, 26)
        Me.ser_txtCharge_Full.TabIndex = 2
        Me.ser_txtCharge_Full.Text = "0.00"
        Me.ser_txtCharge_Full.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ser_txtCharge_Service
        '
        Me.ser_txtCharge_Service.BackColor = System.Drawing.Color.White
        Me.ser_txtCharge_Service.Location = New System.Drawing.Point(60, 211)
        Me.ser_txtCharge_Service.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_txtCharge_Service.Name = "ser_txtCharge_Service"
        Me.ser_txtCharge_Service.Size = New System.Drawing.Size(70, 26)
        Me.ser_txtCharge_Service.TabIndex = 3
        Me.ser_txtCharge_Service.Text = "0.00"
        Me.ser_txtCharge_Service.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ser_txtCharge_Service.Visible = False
        '
        'ser_txtTitle
        '
        Me.ser_txtTitle.BackColor = System.Drawing.Color.White
        Me.ser_txtTitle.Location = New System.Drawing.Point(28, 42)
        Me.ser_txtTitle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_txtTitle.Name = "ser_txtTitle"
        Me.ser_txtTitle.Size = New System.Drawing.Size(211, 26)
        Me.ser_txtTitle.TabIndex = 0
        Me.ser_txtTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label273
        '
        Label273.Location = New System.Drawing.Point(32, 15)
        Label273.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label273.Name = "Label273"
        Label273.Size = New System.Drawing.Size(183, 29)
        Label273.TabIndex = 164
        Label273.Text = "Title of TimeCode"
        Label273.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label266
        '
        Label266.Location = New System.Drawing.Point(76, 275)
        Label266.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label266.Name = "Label266"
        Label266.Size = New System.Drawing.Size(144, 25)
        Label266.TabIndex = 158
        Label266.Text = "ETAs"
        Label266.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ser_txtETA_Accounts
        '
        Me.ser_txtETA_Accounts.BackColor = System.Drawing.Color.White
        Me.ser_txtETA_Accounts.Location = New System.Drawing.Point(80, 332)
        Me.ser_txtETA_Accounts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_txtETA_Accounts.Name = "ser_txtETA_Accounts"
        Me.ser_txtETA_Accounts.Size = New System.Drawing.Size(142, 26)
        Me.ser_txtETA_Accounts.TabIndex = 6
        Me.ser_txtETA_Accounts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ser_txtETA_Public
        '
        Me.ser_txtETA_Public.BackColor = System.Drawing.Color.White
        Me.ser_txtETA_Public.Location = New System.Drawing.Point(80, 303)
        Me.ser_txtETA_Public.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_txtETA_Public.Name = "ser_txtETA_Public"
        Me.ser_txtETA_Public.Size = New System.Drawing.Size(142, 26)
        Me.ser_txtETA_Public.TabIndex = 5
        Me.ser_txtETA_Public.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label267
        '
        Label267.Location = New System.Drawing.Point(18, 308)
        Label267.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label267.Name = "Label267"
        Label267.Size = New System.Drawing.Size(58, 25)
        Label267.TabIndex = 159
        Label267.Text = "Public"
        Label267.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label270
        '
        Label270.Location = New System.Drawing.Point(18, 366)
        Label270.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label270.Name = "Label270"
        Label270.Size = New System.Drawing.Size(58, 25)
        Label270.TabIndex = 162
        Label270.Text = "EDU"
        Label270.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label271
        '
        Label271.Location = New System.Drawing.Point(9, 337)
        Label271.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label271.Name = "Label271"
        Label271.Size = New System.Drawing.Size(68, 25)
        Label271.TabIndex = 160
        Label271.Text = "Accounts"
        Label271.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ser_txtETA_EDU
        '
        Me.ser_txtETA_EDU.BackColor = System.Drawing.Color.White
        Me.ser_txtETA_EDU.Location = New System.Drawing.Point(80, 362)
        Me.ser_txtETA_EDU.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_txtETA_EDU.Name = "ser_txtETA_EDU"
        Me.ser_txtETA_EDU.Size = New System.Drawing.Size(142, 26)
        Me.ser_txtETA_EDU.TabIndex = 7
        Me.ser_txtETA_EDU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label272
        '
        Label272.Location = New System.Drawing.Point(58, 391)
        Label272.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label272.Name = "Label272"
        Label272.Size = New System.Drawing.Size(190, 40)
        Label272.TabIndex = 161
        Label272.Text = "*for advanced ETA options like ""%"" see help"
        Label272.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ser_cbDoW_5
        '
        Me.ser_cbDoW_5.AutoSize = True
        Me.ser_cbDoW_5.Location = New System.Drawing.Point(396, 37)
        Me.ser_cbDoW_5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_cbDoW_5.Name = "ser_cbDoW_5"
        Me.ser_cbDoW_5.Size = New System.Drawing.Size(78, 24)
        Me.ser_cbDoW_5.TabIndex = 12
        Me.ser_cbDoW_5.Text = "Friday"
        Me.ser_cbDoW_5.UseVisualStyleBackColor = True
        '
        'ser_cbDoW_6
        '
        Me.ser_cbDoW_6.AutoSize = True
        Me.ser_cbDoW_6.Location = New System.Drawing.Point(396, 62)
        Me.ser_cbDoW_6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_cbDoW_6.Name = "ser_cbDoW_6"
        Me.ser_cbDoW_6.Size = New System.Drawing.Size(99, 24)
        Me.ser_cbDoW_6.TabIndex = 13
        Me.ser_cbDoW_6.Text = "Saturday"
        Me.ser_cbDoW_6.UseVisualStyleBackColor = True
        '
        'ser_cbDoW_0
        '
        Me.ser_cbDoW_0.AutoSize = True
        Me.ser_cbDoW_0.Location = New System.Drawing.Point(396, 86)
        Me.ser_cbDoW_0.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_cbDoW_0.Name = "ser_cbDoW_0"
        Me.ser_cbDoW_0.Size = New System.Drawing.Size(89, 24)
        Me.ser_cbDoW_0.TabIndex = 14
        Me.ser_cbDoW_0.Text = "Sunday"
        Me.ser_cbDoW_0.UseVisualStyleBackColor = True
        '
        'Label268
        '
        Label268.Location = New System.Drawing.Point(315, 6)
        Label268.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label268.Name = "Label268"
        Label268.Size = New System.Drawing.Size(132, 25)
        Label268.TabIndex = 132
        Label268.Text = "Service Days"
        Label268.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label268.UseCompatibleTextRendering = True
        '
        'ser_cbDoW_1
        '
        Me.ser_cbDoW_1.AutoSize = True
        Me.ser_cbDoW_1.Location = New System.Drawing.Point(302, 37)
        Me.ser_cbDoW_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_cbDoW_1.Name = "ser_cbDoW_1"
        Me.ser_cbDoW_1.Size = New System.Drawing.Size(91, 24)
        Me.ser_cbDoW_1.TabIndex = 8
        Me.ser_cbDoW_1.Text = "Monday"
        Me.ser_cbDoW_1.UseVisualStyleBackColor = True
        '
        'ser_cbDoW_2
        '
        Me.ser_cbDoW_2.AutoSize = True
        Me.ser_cbDoW_2.Location = New System.Drawing.Point(302, 62)
        Me.ser_cbDoW_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_cbDoW_2.Name = "ser_cbDoW_2"
        Me.ser_cbDoW_2.Size = New System.Drawing.Size(95, 24)
        Me.ser_cbDoW_2.TabIndex = 9
        Me.ser_cbDoW_2.Text = "Tuesday"
        Me.ser_cbDoW_2.UseVisualStyleBackColor = True
        '
        'ser_cbDoW_3
        '
        Me.ser_cbDoW_3.AutoSize = True
        Me.ser_cbDoW_3.Location = New System.Drawing.Point(302, 86)
        Me.ser_cbDoW_3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_cbDoW_3.Name = "ser_cbDoW_3"
        Me.ser_cbDoW_3.Size = New System.Drawing.Size(68, 24)
        Me.ser_cbDoW_3.TabIndex = 10
        Me.ser_cbDoW_3.Text = "Wed"
        Me.ser_cbDoW_3.UseVisualStyleBackColor = True
        '
        'ser_cbDoW_4
        '
        Me.ser_cbDoW_4.AutoSize = True
        Me.ser_cbDoW_4.Location = New System.Drawing.Point(302, 111)
        Me.ser_cbDoW_4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_cbDoW_4.Name = "ser_cbDoW_4"
        Me.ser_cbDoW_4.Size = New System.Drawing.Size(67, 24)
        Me.ser_cbDoW_4.TabIndex = 11
        Me.ser_cbDoW_4.Text = "Thur"
        Me.ser_cbDoW_4.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Label58.Location = New System.Drawing.Point(152, 69)
        Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label58.Name = "Label58"
        Label58.Size = New System.Drawing.Size(84, 46)
        Label58.TabIndex = 182
        Label58.Text = "Schedule Slots"
        Label58.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel53
        '
        Panel53.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel53.BackColor = System.Drawing.Color.WhiteSmoke
        Panel53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel53.Controls.Add(Label279)
        Panel53.Controls.Add(Me.ser_lblMissing)
        Panel53.Controls.Add(Me.ser_lblDifference)
        Panel53.Location = New System.Drawing.Point(1157, 9)
        Panel53.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel53.Name = "Panel53"
        Panel53.Size = New System.Drawing.Size(306, 79)
        Panel53.TabIndex = 37
        '
        'Label279
        '
        Label279.AutoSize = True
        Label279.Location = New System.Drawing.Point(20, 49)
        Label279.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label279.Name = "Label279"
        Label279.Size = New System.Drawing.Size(63, 20)
        Label279.TabIndex = 34
        Label279.Text = "Length:"
        '
        'ser_lblMissing
        '
        Me.ser_lblMissing.Location = New System.Drawing.Point(24, 9)
        Me.ser_lblMissing.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ser_lblMissing.Name = "ser_lblMissing"
        Me.ser_lblMissing.Size = New System.Drawing.Size(273, 35)
        Me.ser_lblMissing.TabIndex = 33
        Me.ser_lblMissing.Text = "-"
        Me.ser_lblMissing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ser_lblDifference
        '
        Me.ser_lblDifference.AutoSize = True
        Me.ser_lblDifference.Location = New System.Drawing.Point(93, 49)
        Me.ser_lblDifference.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ser_lblDifference.Name = "ser_lblDifference"
        Me.ser_lblDifference.Size = New System.Drawing.Size(14, 20)
        Me.ser_lblDifference.TabIndex = 33
        Me.ser_lblDifference.Text = "-"
        '
        'Panel52
        '
        Panel52.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel52.BackColor = System.Drawing.Color.WhiteSmoke
        Panel52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel52.Controls.Add(Me.ser_lvServiceDetail)
        Panel52.Controls.Add(Me.ser_lblService)
        Panel52.Location = New System.Drawing.Point(198, 9)
        Panel52.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel52.Name = "Panel52"
        Panel52.Size = New System.Drawing.Size(953, 261)
        Panel52.TabIndex = 36
        '
        'ser_lvServiceDetail
        '
        Me.ser_lvServiceDetail.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader35, Me.ColumnHeader21, Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader31, Me.ColumnHeader36, Me.ColumnHeader37, Me.ColumnHeader38})
        Me.ser_lvServiceDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ser_lvServiceDetail.FullRowSelect = True
        Me.ser_lvServiceDetail.GridLines = True
        Me.ser_lvServiceDetail.HideSelection = False
        Me.ser_lvServiceDetail.Location = New System.Drawing.Point(0, 20)
        Me.ser_lvServiceDetail.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_lvServiceDetail.Name = "ser_lvServiceDetail"
        Me.ser_lvServiceDetail.Size = New System.Drawing.Size(949, 237)
        Me.ser_lvServiceDetail.TabIndex = 35
        Me.ser_lvServiceDetail.UseCompatibleStateImageBehavior = False
        Me.ser_lvServiceDetail.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader35
        '
        Me.ColumnHeader35.Text = "ID"
        Me.ColumnHeader35.Width = 0
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Title"
        Me.ColumnHeader21.Width = 71
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Start Time"
        Me.ColumnHeader23.Width = 87
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "End Time"
        Me.ColumnHeader24.Width = 80
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Full Charge"
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Service Charge"
        Me.ColumnHeader26.Width = 0
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "Additional Charge"
        Me.ColumnHeader27.Width = 64
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Core ETA"
        Me.ColumnHeader28.Width = 62
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Acc ETA"
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "EDU ETA"
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Days of the Week"
        '
        'ColumnHeader36
        '
        Me.ColumnHeader36.Text = "Code ID"
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Shutdown Message"
        Me.ColumnHeader37.Width = 200
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Scheduled Slots"
        '
        'ser_lblService
        '
        Me.ser_lblService.Dock = System.Windows.Forms.DockStyle.Top
        Me.ser_lblService.Location = New System.Drawing.Point(0, 0)
        Me.ser_lblService.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ser_lblService.Name = "ser_lblService"
        Me.ser_lblService.Size = New System.Drawing.Size(949, 20)
        Me.ser_lblService.TabIndex = 35
        Me.ser_lblService.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel51
        '
        Panel51.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Panel51.BackColor = System.Drawing.Color.WhiteSmoke
        Panel51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel51.Controls.Add(Me.ser_lvServices)
        Panel51.Controls.Add(Me.ser_buttAddService)
        Panel51.Controls.Add(Me.ser_buttDeleteService)
        Panel51.Location = New System.Drawing.Point(8, 9)
        Panel51.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel51.Name = "Panel51"
        Panel51.Size = New System.Drawing.Size(184, 261)
        Panel51.TabIndex = 35
        '
        'ser_lvServices
        '
        Me.ser_lvServices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ser_chServiceID, Me.ser_chService})
        Me.ser_lvServices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ser_lvServices.FullRowSelect = True
        Me.ser_lvServices.GridLines = True
        Me.ser_lvServices.HideSelection = False
        Me.ser_lvServices.Location = New System.Drawing.Point(0, 0)
        Me.ser_lvServices.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_lvServices.Name = "ser_lvServices"
        Me.ser_lvServices.Size = New System.Drawing.Size(180, 187)
        Me.ser_lvServices.TabIndex = 34
        Me.ser_lvServices.UseCompatibleStateImageBehavior = False
        Me.ser_lvServices.View = System.Windows.Forms.View.Details
        '
        'ser_chServiceID
        '
        Me.ser_chServiceID.Text = "Service ID"
        Me.ser_chServiceID.Width = 0
        '
        'ser_chService
        '
        Me.ser_chService.Text = "Service"
        Me.ser_chService.Width = 84
        '
        'ser_buttAddService
        '
        Me.ser_buttAddService.BackColor = System.Drawing.Color.Honeydew
        Me.ser_buttAddService.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ser_buttAddService.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ser_buttAddService.ForeColor = System.Drawing.Color.Green
        Me.ser_buttAddService.Location = New System.Drawing.Point(0, 187)
        Me.ser_buttAddService.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_buttAddService.Name = "ser_buttAddService"
        Me.ser_buttAddService.Size = New System.Drawing.Size(180, 35)
        Me.ser_buttAddService.TabIndex = 177
        Me.ser_buttAddService.Text = "Add Service"
        Me.ser_buttAddService.UseVisualStyleBackColor = False
        '
        'ser_buttDeleteService
        '
        Me.ser_buttDeleteService.BackColor = System.Drawing.Color.MistyRose
        Me.ser_buttDeleteService.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ser_buttDeleteService.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ser_buttDeleteService.ForeColor = System.Drawing.Color.Crimson
        Me.ser_buttDeleteService.Location = New System.Drawing.Point(0, 222)
        Me.ser_buttDeleteService.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_buttDeleteService.Name = "ser_buttDeleteService"
        Me.ser_buttDeleteService.Size = New System.Drawing.Size(180, 35)
        Me.ser_buttDeleteService.TabIndex = 178
        Me.ser_buttDeleteService.TabStop = False
        Me.ser_buttDeleteService.Text = "Delete Service"
        Me.ser_buttDeleteService.UseVisualStyleBackColor = False
        '
        'ser_pChart
        '
        Me.ser_pChart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ser_pChart.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ser_pChart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ser_pChart.Controls.Add(Panel23)
        Me.ser_pChart.Location = New System.Drawing.Point(8, 277)
        Me.ser_pChart.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_pChart.Name = "ser_pChart"
        Me.ser_pChart.Size = New System.Drawing.Size(329, 446)
        Me.ser_pChart.TabIndex = 31
        '
        'Panel23
        '
        Panel23.Controls.Add(Me.ser_txtMessageToCustomer)
        Panel23.Controls.Add(Label111)
        Panel23.Dock = System.Windows.Forms.DockStyle.Fill
        Panel23.Location = New System.Drawing.Point(0, 0)
        Panel23.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel23.Name = "Panel23"
        Panel23.Size = New System.Drawing.Size(325, 442)
        Panel23.TabIndex = 181
        '
        'ser_txtMessageToCustomer
        '
        Me.ser_txtMessageToCustomer.BackColor = System.Drawing.Color.White
        Me.ser_txtMessageToCustomer.Location = New System.Drawing.Point(33, 54)
        Me.ser_txtMessageToCustomer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_txtMessageToCustomer.Multiline = True
        Me.ser_txtMessageToCustomer.Name = "ser_txtMessageToCustomer"
        Me.ser_txtMessageToCustomer.Size = New System.Drawing.Size(222, 102)
        Me.ser_txtMessageToCustomer.TabIndex = 179
        Me.ser_txtMessageToCustomer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label111
        '
        Label111.Location = New System.Drawing.Point(48, 26)
        Label111.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label111.Name = "Label111"
        Label111.Size = New System.Drawing.Size(178, 25)
        Label111.TabIndex = 180
        Label111.Text = "Message to Customer"
        Label111.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Panel50
        '
        Panel50.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Panel50.BackColor = System.Drawing.Color.WhiteSmoke
        Panel50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel50.Controls.Add(Me.ser_dtp_Start)
        Panel50.Controls.Add(Me.ser_dtp_End)
        Panel50.Controls.Add(Me.ser_tbTime_Start)
        Panel50.Controls.Add(Me.ser_tbTime_End)
        Panel50.Controls.Add(Label233)
        Panel50.Controls.Add(Label269)
        Panel50.Controls.Add(Label241)
        Panel50.Controls.Add(Label242)
        Panel50.Controls.Add(Label243)
        Panel50.Controls.Add(Label244)
        Panel50.Controls.Add(Label245)
        Panel50.Controls.Add(Label246)
        Panel50.Controls.Add(Label247)
        Panel50.Controls.Add(Label248)
        Panel50.Controls.Add(Label249)
        Panel50.Controls.Add(Label250)
        Panel50.Controls.Add(Label251)
        Panel50.Controls.Add(Label252)
        Panel50.Controls.Add(Label253)
        Panel50.Controls.Add(Label254)
        Panel50.Controls.Add(Label255)
        Panel50.Controls.Add(Label256)
        Panel50.Controls.Add(Label257)
        Panel50.Controls.Add(Label258)
        Panel50.Controls.Add(Label259)
        Panel50.Controls.Add(Label260)
        Panel50.Controls.Add(Label261)
        Panel50.Controls.Add(Label262)
        Panel50.Controls.Add(Label263)
        Panel50.Controls.Add(Label264)
        Panel50.Controls.Add(Label265)
        Panel50.Location = New System.Drawing.Point(1157, 94)
        Panel50.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel50.Name = "Panel50"
        Panel50.Size = New System.Drawing.Size(307, 629)
        Panel50.TabIndex = 30
        '
        'ser_dtp_Start
        '
        Me.ser_dtp_Start.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.ser_dtp_Start.Location = New System.Drawing.Point(4, 46)
        Me.ser_dtp_Start.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_dtp_Start.Name = "ser_dtp_Start"
        Me.ser_dtp_Start.Size = New System.Drawing.Size(138, 26)
        Me.ser_dtp_Start.TabIndex = 31
        Me.ser_dtp_Start.Value = New Date(2008, 9, 17, 6, 0, 0, 0)
        '
        'ser_dtp_End
        '
        Me.ser_dtp_End.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.ser_dtp_End.Location = New System.Drawing.Point(162, 46)
        Me.ser_dtp_End.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_dtp_End.Name = "ser_dtp_End"
        Me.ser_dtp_End.Size = New System.Drawing.Size(138, 26)
        Me.ser_dtp_End.TabIndex = 30
        Me.ser_dtp_End.Value = New Date(2008, 9, 17, 19, 0, 0, 0)
        '
        'ser_tbTime_Start
        '
        Me.ser_tbTime_Start.LargeChange = 1
        Me.ser_tbTime_Start.Location = New System.Drawing.Point(36, 75)
        Me.ser_tbTime_Start.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_tbTime_Start.Maximum = 47
        Me.ser_tbTime_Start.Name = "ser_tbTime_Start"
        Me.ser_tbTime_Start.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.ser_tbTime_Start.Size = New System.Drawing.Size(69, 585)
        Me.ser_tbTime_Start.TabIndex = 3
        Me.ser_tbTime_Start.TickFrequency = 2
        Me.ser_tbTime_Start.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.ser_tbTime_Start.Value = 35
        '
        'ser_tbTime_End
        '
        Me.ser_tbTime_End.LargeChange = 1
        Me.ser_tbTime_End.Location = New System.Drawing.Point(196, 75)
        Me.ser_tbTime_End.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_tbTime_End.Maximum = 47
        Me.ser_tbTime_End.Name = "ser_tbTime_End"
        Me.ser_tbTime_End.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.ser_tbTime_End.Size = New System.Drawing.Size(69, 585)
        Me.ser_tbTime_End.TabIndex = 28
        Me.ser_tbTime_End.TickFrequency = 2
        Me.ser_tbTime_End.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.ser_tbTime_End.Value = 9
        '
        'Label233
        '
        Label233.Location = New System.Drawing.Point(186, 25)
        Label233.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label233.Name = "Label233"
        Label233.Size = New System.Drawing.Size(88, 23)
        Label233.TabIndex = 4
        Label233.Text = "End Time"
        Label233.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label269
        '
        Label269.Location = New System.Drawing.Point(84, 0)
        Label269.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label269.Name = "Label269"
        Label269.Size = New System.Drawing.Size(144, 25)
        Label269.TabIndex = 131
        Label269.Text = "Service Times"
        Label269.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Label269.UseCompatibleTextRendering = True
        '
        'Label241
        '
        Label241.Location = New System.Drawing.Point(20, 25)
        Label241.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label241.Name = "Label241"
        Label241.Size = New System.Drawing.Size(88, 23)
        Label241.TabIndex = 4
        Label241.Text = "Start Time"
        Label241.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label242
        '
        Label242.Location = New System.Drawing.Point(105, 85)
        Label242.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label242.Name = "Label242"
        Label242.Size = New System.Drawing.Size(88, 23)
        Label242.TabIndex = 4
        Label242.Text = "Midnight"
        Label242.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label243
        '
        Label243.Location = New System.Drawing.Point(105, 615)
        Label243.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label243.Name = "Label243"
        Label243.Size = New System.Drawing.Size(88, 23)
        Label243.TabIndex = 27
        Label243.Text = "11:00 pm"
        Label243.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label244
        '
        Label244.Location = New System.Drawing.Point(105, 108)
        Label244.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label244.Name = "Label244"
        Label244.Size = New System.Drawing.Size(88, 23)
        Label244.TabIndex = 5
        Label244.Text = "1:00 am"
        Label244.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label245
        '
        Label245.Location = New System.Drawing.Point(105, 592)
        Label245.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label245.Name = "Label245"
        Label245.Size = New System.Drawing.Size(88, 23)
        Label245.TabIndex = 26
        Label245.Text = "10:00 pm"
        Label245.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label246
        '
        Label246.Location = New System.Drawing.Point(105, 131)
        Label246.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label246.Name = "Label246"
        Label246.Size = New System.Drawing.Size(88, 23)
        Label246.TabIndex = 6
        Label246.Text = "2:00 am"
        Label246.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label247
        '
        Label247.Location = New System.Drawing.Point(105, 569)
        Label247.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label247.Name = "Label247"
        Label247.Size = New System.Drawing.Size(88, 23)
        Label247.TabIndex = 25
        Label247.Text = "9:00 pm"
        Label247.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label248
        '
        Label248.Location = New System.Drawing.Point(105, 154)
        Label248.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label248.Name = "Label248"
        Label248.Size = New System.Drawing.Size(88, 23)
        Label248.TabIndex = 7
        Label248.Text = "3:00 am"
        Label248.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label249
        '
        Label249.Location = New System.Drawing.Point(105, 546)
        Label249.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label249.Name = "Label249"
        Label249.Size = New System.Drawing.Size(88, 23)
        Label249.TabIndex = 24
        Label249.Text = "8:00 pm"
        Label249.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label250
        '
        Label250.Location = New System.Drawing.Point(105, 177)
        Label250.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label250.Name = "Label250"
        Label250.Size = New System.Drawing.Size(88, 23)
        Label250.TabIndex = 8
        Label250.Text = "4:00 am"
        Label250.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label251
        '
        Label251.Location = New System.Drawing.Point(105, 523)
        Label251.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label251.Name = "Label251"
        Label251.Size = New System.Drawing.Size(88, 23)
        Label251.TabIndex = 23
        Label251.Text = "7:00 pm"
        Label251.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label252
        '
        Label252.Location = New System.Drawing.Point(105, 200)
        Label252.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label252.Name = "Label252"
        Label252.Size = New System.Drawing.Size(88, 23)
        Label252.TabIndex = 9
        Label252.Text = "5:00 am"
        Label252.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label253
        '
        Label253.Location = New System.Drawing.Point(105, 500)
        Label253.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label253.Name = "Label253"
        Label253.Size = New System.Drawing.Size(88, 23)
        Label253.TabIndex = 22
        Label253.Text = "6:00 pm"
        Label253.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label254
        '
        Label254.Location = New System.Drawing.Point(105, 223)
        Label254.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label254.Name = "Label254"
        Label254.Size = New System.Drawing.Size(88, 23)
        Label254.TabIndex = 10
        Label254.Text = "6:00 am"
        Label254.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label255
        '
        Label255.Location = New System.Drawing.Point(105, 477)
        Label255.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label255.Name = "Label255"
        Label255.Size = New System.Drawing.Size(88, 23)
        Label255.TabIndex = 21
        Label255.Text = "5:00 pm"
        Label255.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label256
        '
        Label256.Location = New System.Drawing.Point(105, 246)
        Label256.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label256.Name = "Label256"
        Label256.Size = New System.Drawing.Size(88, 23)
        Label256.TabIndex = 11
        Label256.Text = "7:00 am"
        Label256.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label257
        '
        Label257.Location = New System.Drawing.Point(105, 454)
        Label257.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label257.Name = "Label257"
        Label257.Size = New System.Drawing.Size(88, 23)
        Label257.TabIndex = 20
        Label257.Text = "4:00 pm"
        Label257.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label258
        '
        Label258.Location = New System.Drawing.Point(105, 269)
        Label258.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label258.Name = "Label258"
        Label258.Size = New System.Drawing.Size(88, 23)
        Label258.TabIndex = 12
        Label258.Text = "8:00 am"
        Label258.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label259
        '
        Label259.Location = New System.Drawing.Point(105, 431)
        Label259.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label259.Name = "Label259"
        Label259.Size = New System.Drawing.Size(88, 23)
        Label259.TabIndex = 19
        Label259.Text = "3:00 pm"
        Label259.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label260
        '
        Label260.Location = New System.Drawing.Point(105, 292)
        Label260.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label260.Name = "Label260"
        Label260.Size = New System.Drawing.Size(88, 23)
        Label260.TabIndex = 13
        Label260.Text = "9:00 am"
        Label260.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label261
        '
        Label261.Location = New System.Drawing.Point(105, 408)
        Label261.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label261.Name = "Label261"
        Label261.Size = New System.Drawing.Size(88, 23)
        Label261.TabIndex = 18
        Label261.Text = "2:00 pm"
        Label261.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label262
        '
        Label262.Location = New System.Drawing.Point(105, 315)
        Label262.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label262.Name = "Label262"
        Label262.Size = New System.Drawing.Size(88, 23)
        Label262.TabIndex = 14
        Label262.Text = "10:00 am"
        Label262.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label263
        '
        Label263.Location = New System.Drawing.Point(105, 385)
        Label263.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label263.Name = "Label263"
        Label263.Size = New System.Drawing.Size(88, 23)
        Label263.TabIndex = 17
        Label263.Text = "1:00 pm"
        Label263.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label264
        '
        Label264.Location = New System.Drawing.Point(105, 338)
        Label264.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label264.Name = "Label264"
        Label264.Size = New System.Drawing.Size(88, 23)
        Label264.TabIndex = 15
        Label264.Text = "11:00 am"
        Label264.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label265
        '
        Label265.Location = New System.Drawing.Point(105, 362)
        Label265.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label265.Name = "Label265"
        Label265.Size = New System.Drawing.Size(88, 23)
        Label265.TabIndex = 16
        Label265.Text = "Noon"
        Label265.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ser_pServices
        '
        Me.ser_pServices.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ser_pServices.AutoScroll = True
        Me.ser_pServices.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ser_pServices.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ser_pServices.Controls.Add(Label103)
        Me.ser_pServices.Controls.Add(Me.ser_txtLanmenix_AutoAssign)
        Me.ser_pServices.Controls.Add(Me.ser_cbLanmenix_AutoAssign)
        Me.ser_pServices.Controls.Add(Label102)
        Me.ser_pServices.Controls.Add(Me.ser_rbTax_NeverTax)
        Me.ser_pServices.Controls.Add(Me.ser_rbTax_Always)
        Me.ser_pServices.Controls.Add(Me.ser_rbTax_Standard)
        Me.ser_pServices.Controls.Add(Label90)
        Me.ser_pServices.Controls.Add(Me.ser_pPie)
        Me.ser_pServices.Location = New System.Drawing.Point(344, 277)
        Me.ser_pServices.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_pServices.Name = "ser_pServices"
        Me.ser_pServices.Size = New System.Drawing.Size(277, 335)
        Me.ser_pServices.TabIndex = 40
        '
        'Label103
        '
        Label103.AutoSize = True
        Label103.Location = New System.Drawing.Point(86, 200)
        Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label103.Name = "Label103"
        Label103.Size = New System.Drawing.Size(42, 20)
        Label103.TabIndex = 192
        Label103.Text = "mins"
        '
        'ser_txtLanmenix_AutoAssign
        '
        Me.ser_txtLanmenix_AutoAssign.Enabled = False
        Me.ser_txtLanmenix_AutoAssign.Location = New System.Drawing.Point(26, 195)
        Me.ser_txtLanmenix_AutoAssign.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_txtLanmenix_AutoAssign.Name = "ser_txtLanmenix_AutoAssign"
        Me.ser_txtLanmenix_AutoAssign.Size = New System.Drawing.Size(58, 26)
        Me.ser_txtLanmenix_AutoAssign.TabIndex = 191
        '
        'ser_cbLanmenix_AutoAssign
        '
        Me.ser_cbLanmenix_AutoAssign.AutoCheck = False
        Me.ser_cbLanmenix_AutoAssign.AutoSize = True
        Me.ser_cbLanmenix_AutoAssign.Location = New System.Drawing.Point(26, 169)
        Me.ser_cbLanmenix_AutoAssign.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_cbLanmenix_AutoAssign.Name = "ser_cbLanmenix_AutoAssign"
        Me.ser_cbLanmenix_AutoAssign.Size = New System.Drawing.Size(156, 24)
        Me.ser_cbLanmenix_AutoAssign.TabIndex = 190
        Me.ser_cbLanmenix_AutoAssign.Text = "Auto assign after"
        Me.ser_cbLanmenix_AutoAssign.UseVisualStyleBackColor = True
        '
        'Label102
        '
        Label102.Location = New System.Drawing.Point(18, 143)
        Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label102.Name = "Label102"
        Label102.Size = New System.Drawing.Size(141, 25)
        Label102.TabIndex = 189
        Label102.Text = "Lanmenix"
        Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ser_rbTax_NeverTax
        '
        Me.ser_rbTax_NeverTax.AutoSize = True
        Me.ser_rbTax_NeverTax.Location = New System.Drawing.Point(26, 105)
        Me.ser_rbTax_NeverTax.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_rbTax_NeverTax.Name = "ser_rbTax_NeverTax"
        Me.ser_rbTax_NeverTax.Size = New System.Drawing.Size(104, 24)
        Me.ser_rbTax_NeverTax.TabIndex = 188
        Me.ser_rbTax_NeverTax.TabStop = True
        Me.ser_rbTax_NeverTax.Text = "Never Tax"
        Me.ser_rbTax_NeverTax.UseVisualStyleBackColor = True
        '
        'ser_rbTax_Always
        '
        Me.ser_rbTax_Always.AutoSize = True
        Me.ser_rbTax_Always.Location = New System.Drawing.Point(26, 77)
        Me.ser_rbTax_Always.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_rbTax_Always.Name = "ser_rbTax_Always"
        Me.ser_rbTax_Always.Size = New System.Drawing.Size(112, 24)
        Me.ser_rbTax_Always.TabIndex = 187
        Me.ser_rbTax_Always.TabStop = True
        Me.ser_rbTax_Always.Text = "Always Tax"
        Me.ser_rbTax_Always.UseVisualStyleBackColor = True
        '
        'ser_rbTax_Standard
        '
        Me.ser_rbTax_Standard.AutoSize = True
        Me.ser_rbTax_Standard.Location = New System.Drawing.Point(26, 49)
        Me.ser_rbTax_Standard.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_rbTax_Standard.Name = "ser_rbTax_Standard"
        Me.ser_rbTax_Standard.Size = New System.Drawing.Size(180, 24)
        Me.ser_rbTax_Standard.TabIndex = 186
        Me.ser_rbTax_Standard.TabStop = True
        Me.ser_rbTax_Standard.Text = "Location's Tax Rules"
        Me.ser_rbTax_Standard.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Label90.Location = New System.Drawing.Point(20, 20)
        Label90.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(141, 25)
        Label90.TabIndex = 184
        Label90.Text = "Payroll"
        Label90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ser_pPie
        '
        Me.ser_pPie.Location = New System.Drawing.Point(22, 245)
        Me.ser_pPie.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_pPie.Name = "ser_pPie"
        Me.ser_pPie.Size = New System.Drawing.Size(183, 85)
        Me.ser_pPie.TabIndex = 2
        '
        'ser_pAddService
        '
        Me.ser_pAddService.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ser_pAddService.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ser_pAddService.Controls.Add(Me.ser_buttAddNewService_WTC)
        Me.ser_pAddService.Controls.Add(Me.ser_buttCancelService)
        Me.ser_pAddService.Controls.Add(Me.ser_buttAddNewService)
        Me.ser_pAddService.Controls.Add(Me.ser_lvNewService)
        Me.ser_pAddService.Controls.Add(Me.ser_pbClose)
        Me.ser_pAddService.Controls.Add(Me.ser_lblNewService)
        Me.ser_pAddService.Location = New System.Drawing.Point(460, 115)
        Me.ser_pAddService.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_pAddService.Name = "ser_pAddService"
        Me.ser_pAddService.Size = New System.Drawing.Size(299, 434)
        Me.ser_pAddService.TabIndex = 36
        Me.ser_pAddService.Visible = False
        '
        'ser_buttAddNewService_WTC
        '
        Me.ser_buttAddNewService_WTC.BackColor = System.Drawing.Color.Honeydew
        Me.ser_buttAddNewService_WTC.Enabled = False
        Me.ser_buttAddNewService_WTC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ser_buttAddNewService_WTC.ForeColor = System.Drawing.Color.Green
        Me.ser_buttAddNewService_WTC.Location = New System.Drawing.Point(16, 392)
        Me.ser_buttAddNewService_WTC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_buttAddNewService_WTC.Name = "ser_buttAddNewService_WTC"
        Me.ser_buttAddNewService_WTC.Size = New System.Drawing.Size(258, 35)
        Me.ser_buttAddNewService_WTC.TabIndex = 181
        Me.ser_buttAddNewService_WTC.Text = "Add with selected timecodes"
        Me.ser_buttAddNewService_WTC.UseVisualStyleBackColor = False
        '
        'ser_buttCancelService
        '
        Me.ser_buttCancelService.BackColor = System.Drawing.Color.LightYellow
        Me.ser_buttCancelService.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ser_buttCancelService.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.ser_buttCancelService.Location = New System.Drawing.Point(165, 358)
        Me.ser_buttCancelService.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_buttCancelService.Name = "ser_buttCancelService"
        Me.ser_buttCancelService.Size = New System.Drawing.Size(110, 35)
        Me.ser_buttCancelService.TabIndex = 180
        Me.ser_buttCancelService.TabStop = False
        Me.ser_buttCancelService.Text = "Cancel"
        Me.ser_buttCancelService.UseVisualStyleBackColor = False
        '
        'ser_buttAddNewService
        '
        Me.ser_buttAddNewService.BackColor = System.Drawing.Color.Honeydew
        Me.ser_buttAddNewService.Enabled = False
        Me.ser_buttAddNewService.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ser_buttAddNewService.ForeColor = System.Drawing.Color.Green
        Me.ser_buttAddNewService.Location = New System.Drawing.Point(16, 358)
        Me.ser_buttAddNewService.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_buttAddNewService.Name = "ser_buttAddNewService"
        Me.ser_buttAddNewService.Size = New System.Drawing.Size(110, 35)
        Me.ser_buttAddNewService.TabIndex = 179
        Me.ser_buttAddNewService.Text = "Add"
        Me.ser_buttAddNewService.UseVisualStyleBackColor = False
        '
        'ser_lvNewService
        '
        Me.ser_lvNewService.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader32, Me.ColumnHeader33, Me.ColumnHeader34, Me.ColumnHeader39})
        Me.ser_lvNewService.FullRowSelect = True
        Me.ser_lvNewService.GridLines = True
        Me.ser_lvNewService.HideSelection = False
        Me.ser_lvNewService.Location = New System.Drawing.Point(2, 35)
        Me.ser_lvNewService.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_lvNewService.Name = "ser_lvNewService"
        Me.ser_lvNewService.Size = New System.Drawing.Size(292, 307)
        Me.ser_lvNewService.TabIndex = 35
        Me.ser_lvNewService.UseCompatibleStateImageBehavior = False
        Me.ser_lvNewService.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Service ID"
        Me.ColumnHeader32.Width = 0
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Service"
        Me.ColumnHeader33.Width = 157
        '
        'ColumnHeader34
        '
        Me.ColumnHeader34.Text = "Description"
        Me.ColumnHeader34.Width = 0
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "UID"
        Me.ColumnHeader39.Width = 0
        '
        'ser_pbClose
        '
        Me.ser_pbClose.Image = My.Resources.Resources.x
        Me.ser_pbClose.Location = New System.Drawing.Point(267, 2)
        Me.ser_pbClose.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_pbClose.Name = "ser_pbClose"
        Me.ser_pbClose.Size = New System.Drawing.Size(19, 19)
        Me.ser_pbClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ser_pbClose.TabIndex = 1
        Me.ser_pbClose.TabStop = False
        '
        'ser_lblNewService
        '
        Me.ser_lblNewService.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ser_lblNewService.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ser_lblNewService.Location = New System.Drawing.Point(-2, -2)
        Me.ser_lblNewService.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ser_lblNewService.Name = "ser_lblNewService"
        Me.ser_lblNewService.Size = New System.Drawing.Size(299, 34)
        Me.ser_lblNewService.TabIndex = 0
        Me.ser_lblNewService.Text = "Add New Service"
        Me.ser_lblNewService.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpEComm
        '
        Me.tpEComm.Location = New System.Drawing.Point(4, 29)
        Me.tpEComm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpEComm.Name = "tpEComm"
        Me.tpEComm.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpEComm.Size = New System.Drawing.Size(1482, 782)
        Me.tpEComm.TabIndex = 12
        Me.tpEComm.Text = "Ecommerce"
        Me.tpEComm.UseVisualStyleBackColor = True
        '
        'tpEcomm2
        '
        Me.tpEcomm2.Location = New System.Drawing.Point(4, 29)
        Me.tpEcomm2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpEcomm2.Name = "tpEcomm2"
        Me.tpEcomm2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpEcomm2.Size = New System.Drawing.Size(1482, 782)
        Me.tpEcomm2.TabIndex = 13
        Me.tpEcomm2.Text = "Ecommerce (B)"
        Me.tpEcomm2.UseVisualStyleBackColor = True
        '
        'tpPSS
        '
        Me.tpPSS.Controls.Add(Me.lvSnapShot)
        Me.tpPSS.Controls.Add(Me.buttLocPricing)
        Me.tpPSS.Location = New System.Drawing.Point(4, 29)
        Me.tpPSS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpPSS.Name = "tpPSS"
        Me.tpPSS.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpPSS.Size = New System.Drawing.Size(1482, 782)
        Me.tpPSS.TabIndex = 5
        Me.tpPSS.Text = "Pricing Snapshot"
        Me.tpPSS.UseVisualStyleBackColor = True
        '
        'lvSnapShot
        '
        Me.lvSnapShot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvSnapShot.FullRowSelect = True
        Me.lvSnapShot.GridLines = True
        Me.lvSnapShot.HideSelection = False
        Me.lvSnapShot.Location = New System.Drawing.Point(4, 5)
        Me.lvSnapShot.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvSnapShot.Name = "lvSnapShot"
        Me.lvSnapShot.Size = New System.Drawing.Size(1416, 772)
        Me.lvSnapShot.TabIndex = 87
        Me.lvSnapShot.UseCompatibleStateImageBehavior = False
        Me.lvSnapShot.View = System.Windows.Forms.View.Details
        '
        'buttLocPricing
        '
        Me.buttLocPricing.BackColor = System.Drawing.Color.MintCream
        Me.buttLocPricing.Dock = System.Windows.Forms.DockStyle.Right
        Me.buttLocPricing.Image = My.Resources.Resources.excel
        Me.buttLocPricing.Location = New System.Drawing.Point(1420, 5)
        Me.buttLocPricing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttLocPricing.Name = "buttLocPricing"
        Me.buttLocPricing.Size = New System.Drawing.Size(58, 772)
        Me.buttLocPricing.TabIndex = 86
        Me.buttLocPricing.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttLocPricing.UseVisualStyleBackColor = False
        Me.buttLocPricing.Visible = False
        '
        'pricing_tpServices
        '
        Me.pricing_tpServices.BackColor = System.Drawing.Color.Gainsboro
        Me.pricing_tpServices.Controls.Add(Panel42)
        Me.pricing_tpServices.Controls.Add(Panel41)
        Me.pricing_tpServices.Location = New System.Drawing.Point(4, 29)
        Me.pricing_tpServices.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pricing_tpServices.Name = "pricing_tpServices"
        Me.pricing_tpServices.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pricing_tpServices.Size = New System.Drawing.Size(1482, 782)
        Me.pricing_tpServices.TabIndex = 1
        Me.pricing_tpServices.Text = "Misc"
        Me.pricing_tpServices.UseVisualStyleBackColor = True
        '
        'Panel42
        '
        Panel42.BackColor = System.Drawing.Color.WhiteSmoke
        Panel42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel42.Controls.Add(Me.gbDiscounts)
        Panel42.Controls.Add(Me.cbPerPoliceDiscount)
        Panel42.Controls.Add(Me.cbFreePet)
        Panel42.Location = New System.Drawing.Point(273, 12)
        Panel42.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel42.Name = "Panel42"
        Panel42.Size = New System.Drawing.Size(298, 110)
        Panel42.TabIndex = 90
        '
        'gbDiscounts
        '
        Me.gbDiscounts.Enabled = False
        Me.gbDiscounts.Location = New System.Drawing.Point(50, 18)
        Me.gbDiscounts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbDiscounts.Name = "gbDiscounts"
        Me.gbDiscounts.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbDiscounts.Size = New System.Drawing.Size(180, 23)
        Me.gbDiscounts.TabIndex = 8
        Me.gbDiscounts.TabStop = False
        Me.gbDiscounts.Text = "Discounts"
        '
        'cbPerPoliceDiscount
        '
        Me.cbPerPoliceDiscount.Location = New System.Drawing.Point(22, 43)
        Me.cbPerPoliceDiscount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbPerPoliceDiscount.Name = "cbPerPoliceDiscount"
        Me.cbPerPoliceDiscount.Size = New System.Drawing.Size(261, 25)
        Me.cbPerPoliceDiscount.TabIndex = 87
        Me.cbPerPoliceDiscount.Text = "Per Police Veh $10 off not 50%"
        '
        'cbFreePet
        '
        Me.cbFreePet.Location = New System.Drawing.Point(22, 68)
        Me.cbFreePet.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbFreePet.Name = "cbFreePet"
        Me.cbFreePet.Size = New System.Drawing.Size(261, 25)
        Me.cbFreePet.TabIndex = 88
        Me.cbFreePet.Text = "Free Pet Unlocking"
        '
        'Panel41
        '
        Panel41.BackColor = System.Drawing.Color.WhiteSmoke
        Panel41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel41.Controls.Add(GroupBox7)
        Panel41.Controls.Add(Me.pricing_cbChargeService)
        Panel41.Controls.Add(Me.pricing_cbTechsCanOpenTrunks)
        Panel41.Location = New System.Drawing.Point(9, 12)
        Panel41.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel41.Name = "Panel41"
        Panel41.Size = New System.Drawing.Size(246, 278)
        Panel41.TabIndex = 89
        '
        'GroupBox7
        '
        GroupBox7.Location = New System.Drawing.Point(42, 23)
        GroupBox7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        GroupBox7.Name = "GroupBox7"
        GroupBox7.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        GroupBox7.Size = New System.Drawing.Size(180, 23)
        GroupBox7.TabIndex = 9
        GroupBox7.TabStop = False
        GroupBox7.Text = "Tech / Roadside"
        '
        'pricing_cbChargeService
        '
        Me.pricing_cbChargeService.Location = New System.Drawing.Point(32, 60)
        Me.pricing_cbChargeService.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pricing_cbChargeService.Name = "pricing_cbChargeService"
        Me.pricing_cbChargeService.Size = New System.Drawing.Size(200, 75)
        Me.pricing_cbChargeService.TabIndex = 82
        Me.pricing_cbChargeService.Text = "Charge service charge with additional services"
        '
        'pricing_cbTechsCanOpenTrunks
        '
        Me.pricing_cbTechsCanOpenTrunks.Location = New System.Drawing.Point(32, 137)
        Me.pricing_cbTechsCanOpenTrunks.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pricing_cbTechsCanOpenTrunks.Name = "pricing_cbTechsCanOpenTrunks"
        Me.pricing_cbTechsCanOpenTrunks.Size = New System.Drawing.Size(238, 25)
        Me.pricing_cbTechsCanOpenTrunks.TabIndex = 83
        Me.pricing_cbTechsCanOpenTrunks.Text = "Techs can open trunks"
        '
    End Sub
End Class
