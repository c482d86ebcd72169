Partial Class frm_LocationN
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code"

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.buttGrant_Owner.UseVisualStyleBackColor = True
        Me.gxAccess_Digital.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxAccess_Digital.GroupByBoxVisible = False
        Me.gxAccess_Digital.Location = New System.Drawing.Point(22, 429)
        Me.gxAccess_Digital.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxAccess_Digital.Name = "gxAccess_Digital"
        Me.gxAccess_Digital.Size = New System.Drawing.Size(387, 194)
        Me.gxAccess_Digital.TabIndex = 14
        Me.gxAccess_Dispatch.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxAccess_Dispatch.GroupByBoxVisible = False
        Me.gxAccess_Dispatch.Location = New System.Drawing.Point(22, 43)
        Me.gxAccess_Dispatch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxAccess_Dispatch.Name = "gxAccess_Dispatch"
        Me.gxAccess_Dispatch.Size = New System.Drawing.Size(387, 194)
        Me.gxAccess_Dispatch.TabIndex = 12
        Me.Label98.ForeColor = System.Drawing.Color.DimGray
        Me.Label98.Location = New System.Drawing.Point(454, 43)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(177, 45)
        Me.Label98.TabIndex = 17
        Me.Label98.Text = "Grant Access"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label97.ForeColor = System.Drawing.Color.DimGray
        Me.Label97.Location = New System.Drawing.Point(26, 394)
        Me.Label97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(141, 34)
        Me.Label97.TabIndex = 15
        Me.Label97.Text = "Digital Access"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label96.ForeColor = System.Drawing.Color.DimGray
        Me.Label96.Location = New System.Drawing.Point(26, 8)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(160, 34)
        Me.Label96.TabIndex = 13
        Me.Label96.Text = "Dispatch Access"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label91.ForeColor = System.Drawing.Color.DimGray
        Me.Label91.Location = New System.Drawing.Point(723, 8)
        Me.Label91.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(432, 35)
        Me.Label91.TabIndex = 26
        Me.Label91.Text = "Granted Access to Users not under your Location(s)"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label110.ForeColor = System.Drawing.Color.DimGray
        Me.Label110.Location = New System.Drawing.Point(454, 234)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(177, 45)
        Me.Label110.TabIndex = 29
        Me.Label110.Text = "Grant Access"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.tpLoggedChanges.BackColor = System.Drawing.Color.Gainsboro
        Me.tpLoggedChanges.Location = New System.Drawing.Point(4, 49)
        Me.tpLoggedChanges.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpLoggedChanges.Name = "tpLoggedChanges"
        Me.tpLoggedChanges.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpLoggedChanges.Size = New System.Drawing.Size(1498, 790)
        Me.tpLoggedChanges.TabIndex = 9
        Me.tpLoggedChanges.Text = "Logged Changes"
        Me.tpOverrides.Controls.Add(Me.TabControl2)
        Me.tpOverrides.Location = New System.Drawing.Point(4, 49)
        Me.tpOverrides.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpOverrides.Name = "tpOverrides"
        Me.tpOverrides.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpOverrides.Size = New System.Drawing.Size(1498, 790)
        Me.tpOverrides.TabIndex = 10
        Me.tpOverrides.Text = "Overrides"
        Me.tpOverrides.UseVisualStyleBackColor = True
        Me.TabControl2.Controls.Add(Me.tpOverridesv3)
        Me.TabControl2.Controls.Add(Me.tpOverrides_Holidays)
        Me.TabControl2.Controls.Add(Me.tpOldOverride)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(4, 5)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1490, 780)
        Me.TabControl2.TabIndex = 87
        Me.tpOverridesv3.Location = New System.Drawing.Point(4, 29)
        Me.tpOverridesv3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpOverridesv3.Name = "tpOverridesv3"
        Me.tpOverridesv3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpOverridesv3.Size = New System.Drawing.Size(1482, 747)
        Me.tpOverridesv3.TabIndex = 3
        Me.tpOverridesv3.Text = "Overrides"
        Me.tpOverridesv3.UseVisualStyleBackColor = True
        Me.tpOverrides_Holidays.Location = New System.Drawing.Point(4, 29)
        Me.tpOverrides_Holidays.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpOverrides_Holidays.Name = "tpOverrides_Holidays"
        Me.tpOverrides_Holidays.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpOverrides_Holidays.Size = New System.Drawing.Size(1482, 782)
        Me.tpOverrides_Holidays.TabIndex = 2
        Me.tpOverrides_Holidays.Text = "Holidays"
        Me.tpOverrides_Holidays.UseVisualStyleBackColor = True
        Me.tpOldOverride.Controls.Add(Me.Panel57)
        Me.tpOldOverride.Location = New System.Drawing.Point(4, 29)
        Me.tpOldOverride.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpOldOverride.Name = "tpOldOverride"
        Me.tpOldOverride.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpOldOverride.Size = New System.Drawing.Size(1482, 782)
        Me.tpOldOverride.TabIndex = 0
        Me.tpOldOverride.Text = "Old Overrides"
        Me.tpOldOverride.UseVisualStyleBackColor = True
        Me.Panel57.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel57.Controls.Add(Me.pOverrides)
        Me.Panel57.Controls.Add(Me.lblOverrides)
        Me.Panel57.Controls.Add(Me.Label284)
        Me.Panel57.Controls.Add(Me.o_dtpExpireTime)
        Me.Panel57.Location = New System.Drawing.Point(9, 9)
        Me.Panel57.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(604, 426)
        Me.Panel57.TabIndex = 86
        Me.pOverrides.Controls.Add(Me.Label282)
        Me.pOverrides.Controls.Add(Me.o_txtETA)
        Me.pOverrides.Controls.Add(Me.o_txtMsg)
        Me.pOverrides.Controls.Add(Me.o_txtPrice_New)
        Me.pOverrides.Controls.Add(Me.o_cbShutdown)
        Me.pOverrides.Controls.Add(Me.o_txtPrice_Add)
        Me.pOverrides.Controls.Add(Me.o_rbPrice_None)
        Me.pOverrides.Controls.Add(Me.Label283)
        Me.pOverrides.Controls.Add(Me.o_rbPrice_New)
        Me.pOverrides.Controls.Add(Me.o_rbPrice_Add)
        Me.pOverrides.Location = New System.Drawing.Point(4, 20)
        Me.pOverrides.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pOverrides.Name = "pOverrides"
        Me.pOverrides.Size = New System.Drawing.Size(573, 223)
        Me.pOverrides.TabIndex = 10
        Me.Label282.AutoSize = True
        Me.Label282.Location = New System.Drawing.Point(87, 46)
        Me.Label282.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(40, 20)
        Me.Label282.TabIndex = 1
        Me.Label282.Text = "ETA"
        Me.o_txtETA.Location = New System.Drawing.Point(138, 42)
        Me.o_txtETA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.o_txtETA.Name = "o_txtETA"
        Me.o_txtETA.Size = New System.Drawing.Size(148, 26)
        Me.o_txtETA.TabIndex = 0
        Me.o_txtMsg.Location = New System.Drawing.Point(297, 42)
        Me.o_txtMsg.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.o_txtMsg.MaxLength = 100
        Me.o_txtMsg.Multiline = True
        Me.o_txtMsg.Name = "o_txtMsg"
        Me.o_txtMsg.Size = New System.Drawing.Size(229, 147)
        Me.o_txtMsg.TabIndex = 0
        Me.o_txtPrice_New.Enabled = False
        Me.o_txtPrice_New.Location = New System.Drawing.Point(190, 158)
        Me.o_txtPrice_New.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.o_txtPrice_New.Name = "o_txtPrice_New"
        Me.o_txtPrice_New.Size = New System.Drawing.Size(96, 26)
        Me.o_txtPrice_New.TabIndex = 0
        Me.o_txtPrice_New.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.o_cbShutdown.AutoSize = True
        Me.o_cbShutdown.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.o_cbShutdown.Location = New System.Drawing.Point(70, 195)
        Me.o_cbShutdown.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.o_cbShutdown.Name = "o_cbShutdown"
        Me.o_cbShutdown.Size = New System.Drawing.Size(107, 24)
        Me.o_cbShutdown.TabIndex = 6
        Me.o_cbShutdown.Text = "Shutdown"
        Me.o_cbShutdown.UseVisualStyleBackColor = True
        Me.o_txtPrice_Add.Enabled = False
        Me.o_txtPrice_Add.Location = New System.Drawing.Point(190, 118)
        Me.o_txtPrice_Add.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.o_txtPrice_Add.Name = "o_txtPrice_Add"
        Me.o_txtPrice_Add.Size = New System.Drawing.Size(96, 26)
        Me.o_txtPrice_Add.TabIndex = 0
        Me.o_txtPrice_Add.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.o_rbPrice_None.AutoSize = True
        Me.o_rbPrice_None.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.o_rbPrice_None.Checked = True
        Me.o_rbPrice_None.Location = New System.Drawing.Point(22, 88)
        Me.o_rbPrice_None.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.o_rbPrice_None.Name = "o_rbPrice_None"
        Me.o_rbPrice_None.Size = New System.Drawing.Size(153, 24)
        Me.o_rbPrice_None.TabIndex = 5
        Me.o_rbPrice_None.TabStop = True
        Me.o_rbPrice_None.Text = "No Price Change"
        Me.o_rbPrice_None.UseVisualStyleBackColor = True
        Me.Label283.AutoSize = True
        Me.Label283.Location = New System.Drawing.Point(309, 22)
        Me.Label283.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(117, 20)
        Me.Label283.TabIndex = 2
        Me.Label283.Text = "Message to Op"
        Me.o_rbPrice_New.AutoSize = True
        Me.o_rbPrice_New.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.o_rbPrice_New.Location = New System.Drawing.Point(70, 160)
        Me.o_rbPrice_New.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.o_rbPrice_New.Name = "o_rbPrice_New"
        Me.o_rbPrice_New.Size = New System.Drawing.Size(104, 24)
        Me.o_rbPrice_New.TabIndex = 4
        Me.o_rbPrice_New.Text = "New Price"
        Me.o_rbPrice_New.UseVisualStyleBackColor = True
        Me.o_rbPrice_Add.AutoSize = True
        Me.o_rbPrice_Add.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.o_rbPrice_Add.Location = New System.Drawing.Point(44, 123)
        Me.o_rbPrice_Add.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.o_rbPrice_Add.Name = "o_rbPrice_Add"
        Me.o_rbPrice_Add.Size = New System.Drawing.Size(137, 24)
        Me.o_rbPrice_Add.TabIndex = 3
        Me.o_rbPrice_Add.Text = "Additional Amt"
        Me.o_rbPrice_Add.UseVisualStyleBackColor = True
        Me.lblOverrides.AutoSize = True
        Me.lblOverrides.Location = New System.Drawing.Point(52, 280)
        Me.lblOverrides.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOverrides.Name = "lblOverrides"
        Me.lblOverrides.Size = New System.Drawing.Size(14, 20)
        Me.lblOverrides.TabIndex = 9
        Me.lblOverrides.Text = "-"
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(72, 318)
        Me.Label284.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(240, 20)
        Me.Label284.TabIndex = 8
        Me.Label284.Text = "Expire (set to this location's time)"
        Me.o_dtpExpireTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.o_dtpExpireTime.Location = New System.Drawing.Point(57, 343)
        Me.o_dtpExpireTime.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.o_dtpExpireTime.Name = "o_dtpExpireTime"
        Me.o_dtpExpireTime.Size = New System.Drawing.Size(475, 26)
        Me.o_dtpExpireTime.TabIndex = 7
        Me.tpGPS.Controls.Add(Me.Panel3)
        Me.tpGPS.Controls.Add(Me.llPalt)
        Me.tpGPS.Controls.Add(Me.Label22)
        Me.tpGPS.Controls.Add(Me.cbPT_GPS)
        Me.tpGPS.Controls.Add(Me.Label21)
        Me.tpGPS.Controls.Add(Me.cbPT_Active)
        Me.tpGPS.Controls.Add(Me.Label15)
        Me.tpGPS.Controls.Add(Me.Label14)
        Me.tpGPS.Controls.Add(Me.rbGPS_PW)
        Me.tpGPS.Controls.Add(Me.rbGPS_All)
        Me.tpGPS.Controls.Add(Me.Label106)
        Me.tpGPS.Controls.Add(Me.Label105)
        Me.tpGPS.Location = New System.Drawing.Point(4, 49)
        Me.tpGPS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpGPS.Name = "tpGPS"
        Me.tpGPS.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpGPS.Size = New System.Drawing.Size(1498, 825)
        Me.tpGPS.TabIndex = 12
        Me.tpGPS.Text = "GPS/Customer Connect"
        Me.tpGPS.UseVisualStyleBackColor = True
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label107)
        Me.Panel3.Controls.Add(Me.cbActiveSMS__Receipts)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.cbSMSSendouts)
        Me.Panel3.Controls.Add(Me.Label108)
        Me.Panel3.Location = New System.Drawing.Point(399, 46)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(298, 501)
        Me.Panel3.TabIndex = 17
        Me.Panel3.Visible = False
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.Location = New System.Drawing.Point(14, 49)
        Me.Label107.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(260, 98)
        Me.Label107.TabIndex = 16
        Me.Label107.Text = "The options below will stop SMS from sending from the tech's mobile phone and star" &
    "t sending from a single cloud number."
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbActiveSMS__Receipts.Location = New System.Drawing.Point(22, 352)
        Me.cbActiveSMS__Receipts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbActiveSMS__Receipts.Name = "cbActiveSMS__Receipts"
        Me.cbActiveSMS__Receipts.Size = New System.Drawing.Size(208, 57)
        Me.cbActiveSMS__Receipts.TabIndex = 16
        Me.cbActiveSMS__Receipts.Text = "Activate Cloud SMS for Customer Recipts"
        Me.cbActiveSMS__Receipts.UseVisualStyleBackColor = True
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(14, 162)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(260, 68)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "You will be charged 1cent for every SMS lookup request is made."
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbSMSSendouts.Location = New System.Drawing.Point(22, 274)
        Me.cbSMSSendouts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbSMSSendouts.Name = "cbSMSSendouts"
        Me.cbSMSSendouts.Size = New System.Drawing.Size(208, 57)
        Me.cbSMSSendouts.TabIndex = 10
        Me.cbSMSSendouts.Text = "Activate Cloud SMS for Customer Surveys"
        Me.cbSMSSendouts.UseVisualStyleBackColor = True
        Me.Label108.AutoSize = True
        Me.Label108.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label108.Location = New System.Drawing.Point(18, 9)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(167, 20)
        Me.Label108.TabIndex = 15
        Me.Label108.Text = "SMS / Text Messaging"
        Me.llPalt.AutoSize = True
        Me.llPalt.Location = New System.Drawing.Point(74, 491)
        Me.llPalt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.llPalt.Name = "llPalt"
        Me.llPalt.Size = New System.Drawing.Size(200, 20)
        Me.llPalt.TabIndex = 9
        Me.llPalt.TabStop = True
        Me.llPalt.Text = "www.talvadextracking.example"
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.Location = New System.Drawing.Point(92, 398)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(144, 71)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "*if this is disabled only pictures will show"
        Me.cbPT_GPS.AutoCheck = False
        Me.cbPT_GPS.AutoSize = True
        Me.cbPT_GPS.Checked = True
        Me.cbPT_GPS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbPT_GPS.Enabled = False
        Me.cbPT_GPS.Location = New System.Drawing.Point(68, 374)
        Me.cbPT_GPS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbPT_GPS.Name = "cbPT_GPS"
        Me.cbPT_GPS.Size = New System.Drawing.Size(162, 24)
        Me.cbPT_GPS.TabIndex = 7
        Me.cbPT_GPS.Text = "Enable Tech GPS"
        Me.cbPT_GPS.UseVisualStyleBackColor = True
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(82, 300)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(142, 20)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Customer Connect"
        Me.cbPT_Active.AutoSize = True
        Me.cbPT_Active.Location = New System.Drawing.Point(68, 338)
        Me.cbPT_Active.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbPT_Active.Name = "cbPT_Active"
        Me.cbPT_Active.Size = New System.Drawing.Size(229, 24)
        Me.cbPT_Active.TabIndex = 5
        Me.cbPT_Active.Text = "Activate Customer Connect"
        Me.cbPT_Active.UseVisualStyleBackColor = True
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(76, 162)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(168, 86)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "*only people with the password will be able to see your tech on the map"
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(82, 57)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(99, 20)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "GPS Access"
        Me.rbGPS_PW.AutoCheck = False
        Me.rbGPS_PW.AutoSize = True
        Me.rbGPS_PW.Location = New System.Drawing.Point(69, 134)
        Me.rbGPS_PW.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbGPS_PW.Name = "rbGPS_PW"
        Me.rbGPS_PW.Size = New System.Drawing.Size(158, 24)
        Me.rbGPS_PW.TabIndex = 2
        Me.rbGPS_PW.Text = "Password Protect"
        Me.rbGPS_PW.UseVisualStyleBackColor = True
        Me.rbGPS_All.AutoCheck = False
        Me.rbGPS_All.AutoSize = True
        Me.rbGPS_All.Checked = True
        Me.rbGPS_All.Location = New System.Drawing.Point(69, 98)
        Me.rbGPS_All.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbGPS_All.Name = "rbGPS_All"
        Me.rbGPS_All.Size = New System.Drawing.Size(100, 24)
        Me.rbGPS_All.TabIndex = 1
        Me.rbGPS_All.TabStop = True
        Me.rbGPS_All.Text = "Everyone"
        Me.rbGPS_All.UseVisualStyleBackColor = True
        Me.Label106.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label106.Location = New System.Drawing.Point(32, 46)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(327, 215)
        Me.Label106.TabIndex = 13
        Me.Label105.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label105.Location = New System.Drawing.Point(32, 275)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(327, 274)
        Me.Label105.TabIndex = 12
        Me.tpAdvertising.Controls.Add(Me.Panel59)
        Me.tpAdvertising.Controls.Add(Me.Panel58)
        Me.tpAdvertising.Controls.Add(Me.pSSites)
        Me.tpAdvertising.Controls.Add(Me.Panel13)
        Me.tpAdvertising.Controls.Add(Me.MenuStrip1)
        Me.tpAdvertising.Location = New System.Drawing.Point(4, 49)
        Me.tpAdvertising.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAdvertising.Name = "tpAdvertising"
        Me.tpAdvertising.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAdvertising.Size = New System.Drawing.Size(1498, 825)
        Me.tpAdvertising.TabIndex = 15
        Me.tpAdvertising.Text = "Advertising"
        Me.tpAdvertising.UseVisualStyleBackColor = True
        Me.Panel59.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel59.Controls.Add(Me.txtAdv_Zipcode)
        Me.Panel59.Controls.Add(Me.txtAdv_City)
        Me.Panel59.Controls.Add(Me.Label41)
        Me.Panel59.Controls.Add(Me.Label40)
        Me.Panel59.Controls.Add(Me.txtAdv_Address)
        Me.Panel59.Controls.Add(Me.Label39)
        Me.Panel59.Controls.Add(Me.txtAdv_State)
        Me.Panel59.Controls.Add(Me.Label37)
        Me.Panel59.Controls.Add(Me.txtAdv_WebPage)
        Me.Panel59.Controls.Add(Me.Label38)
        Me.Panel59.Location = New System.Drawing.Point(330, 46)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(1153, 187)
        Me.Panel59.TabIndex = 92
        Me.txtAdv_Zipcode.Location = New System.Drawing.Point(80, 125)
        Me.txtAdv_Zipcode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAdv_Zipcode.Name = "txtAdv_Zipcode"
        Me.txtAdv_Zipcode.Size = New System.Drawing.Size(160, 26)
        Me.txtAdv_Zipcode.TabIndex = 94
        Me.txtAdv_City.Location = New System.Drawing.Point(80, 95)
        Me.txtAdv_City.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAdv_City.Name = "txtAdv_City"
        Me.txtAdv_City.Size = New System.Drawing.Size(210, 26)
        Me.txtAdv_City.TabIndex = 92
        Me.Label41.Location = New System.Drawing.Point(8, 126)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(74, 25)
        Me.Label41.TabIndex = 97
        Me.Label41.Text = "Zipcode"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label40.Location = New System.Drawing.Point(21, 98)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(60, 25)
        Me.Label40.TabIndex = 96
        Me.Label40.Text = "City"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtAdv_Address.Location = New System.Drawing.Point(80, 66)
        Me.txtAdv_Address.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAdv_Address.Name = "txtAdv_Address"
        Me.txtAdv_Address.Size = New System.Drawing.Size(386, 26)
        Me.txtAdv_Address.TabIndex = 90
        Me.Label39.Location = New System.Drawing.Point(298, 100)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(60, 25)
        Me.Label39.TabIndex = 95
        Me.Label39.Text = "State"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtAdv_State.Location = New System.Drawing.Point(368, 95)
        Me.txtAdv_State.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAdv_State.Name = "txtAdv_State"
        Me.txtAdv_State.Size = New System.Drawing.Size(98, 26)
        Me.txtAdv_State.TabIndex = 93
        Me.Label37.Location = New System.Drawing.Point(12, 68)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(69, 25)
        Me.Label37.TabIndex = 91
        Me.Label37.Text = "Address"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtAdv_WebPage.Location = New System.Drawing.Point(8, 29)
        Me.txtAdv_WebPage.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAdv_WebPage.Name = "txtAdv_WebPage"
        Me.txtAdv_WebPage.Size = New System.Drawing.Size(1135, 26)
        Me.txtAdv_WebPage.TabIndex = 88
        Me.Label38.Location = New System.Drawing.Point(12, 5)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(154, 25)
        Me.Label38.TabIndex = 89
        Me.Label38.Text = "Webpage"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Panel58.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel58.Controls.Add(Me.Label36)
        Me.Panel58.Controls.Add(Me.txtProperTitle)
        Me.Panel58.Controls.Add(Me.Label19)
        Me.Panel58.Location = New System.Drawing.Point(0, 46)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(319, 96)
        Me.Panel58.TabIndex = 91
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.DimGray
        Me.Label36.Location = New System.Drawing.Point(39, 57)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(187, 20)
        Me.Label36.TabIndex = 93
        Me.Label36.Text = """TalvaDex of Example"""
        Me.txtProperTitle.Location = New System.Drawing.Point(8, 25)
        Me.txtProperTitle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtProperTitle.Name = "txtProperTitle"
        Me.txtProperTitle.Size = New System.Drawing.Size(264, 26)
        Me.txtProperTitle.TabIndex = 88
        Me.txtProperTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label19.Location = New System.Drawing.Point(12, 5)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(154, 25)
        Me.Label19.TabIndex = 89
        Me.Label19.Text = "Advertised Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.pSSites.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pSSites.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pSSites.Controls.Add(Me.Label48)
        Me.pSSites.Controls.Add(Me.Label47)
        Me.pSSites.Controls.Add(Me.txtSSite_Review_US)
        Me.pSSites.Controls.Add(Me.Label46)
        Me.pSSites.Controls.Add(Me.txtSSite_Superpages)
        Me.pSSites.Controls.Add(Me.Label34)
        Me.pSSites.Controls.Add(Me.txtSSite_CitySearch)
        Me.pSSites.Controls.Add(Me.Label33)
        Me.pSSites.Controls.Add(Me.txtSSite_YellowPages)
        Me.pSSites.Controls.Add(Me.Label32)
        Me.pSSites.Controls.Add(Me.txtSSite_AngiesList)
        Me.pSSites.Controls.Add(Me.Label31)
        Me.pSSites.Controls.Add(Me.txtSSite_YouTube)
        Me.pSSites.Controls.Add(Me.Label30)
        Me.pSSites.Controls.Add(Me.txtSSite_Twitter)
        Me.pSSites.Controls.Add(Me.Label29)
        Me.pSSites.Controls.Add(Me.txtSSite_LinkedIn)
        Me.pSSites.Controls.Add(Me.Label28)
        Me.pSSites.Controls.Add(Me.txtSSite_Yelp)
        Me.pSSites.Controls.Add(Me.txtSSite_Google)
        Me.pSSites.Controls.Add(Me.Label27)
        Me.pSSites.Controls.Add(Me.Label26)
        Me.pSSites.Controls.Add(Me.Label25)
        Me.pSSites.Controls.Add(Me.txtSSite_Facebook)
        Me.pSSites.Controls.Add(Me.GroupBox19)
        Me.pSSites.Location = New System.Drawing.Point(334, 245)
        Me.pSSites.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pSSites.Name = "pSSites"
        Me.pSSites.Size = New System.Drawing.Size(1153, 538)
        Me.pSSites.TabIndex = 90
        Me.pSSites.Visible = False
        Me.Label48.Location = New System.Drawing.Point(24, 448)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(1124, 51)
        Me.Label48.TabIndex = 35
        Me.Label48.Text = "**Recommend converting your links into Google Shortner links at ""http://goo.gl/"". " &
    " Google Shortner adds tracking so you can tell how many times your links were cl" &
    "icked."
        Me.Label47.Location = New System.Drawing.Point(24, 398)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(1124, 51)
        Me.Label47.TabIndex = 34
        Me.Label47.Text = "*""Review Us"" will redirect the customer past the other social links and to the e" &
    "ntered url above.  If the customer hits back, they will go to the thanks page wi" &
    "th all the social links."
        Me.txtSSite_Review_US.Location = New System.Drawing.Point(122, 362)
        Me.txtSSite_Review_US.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSSite_Review_US.Name = "txtSSite_Review_US"
        Me.txtSSite_Review_US.Size = New System.Drawing.Size(1021, 26)
        Me.txtSSite_Review_US.TabIndex = 32
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(10, 366)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(90, 20)
        Me.Label46.TabIndex = 33
        Me.Label46.Text = "Review Us*"
        Me.txtSSite_Superpages.Location = New System.Drawing.Point(122, 191)
        Me.txtSSite_Superpages.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSSite_Superpages.Name = "txtSSite_Superpages"
        Me.txtSSite_Superpages.Size = New System.Drawing.Size(1021, 26)
        Me.txtSSite_Superpages.TabIndex = 17
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(10, 195)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(96, 20)
        Me.Label34.TabIndex = 31
        Me.Label34.Text = "Superpages"
        Me.txtSSite_CitySearch.Location = New System.Drawing.Point(122, 74)
        Me.txtSSite_CitySearch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSSite_CitySearch.Name = "txtSSite_CitySearch"
        Me.txtSSite_CitySearch.Size = New System.Drawing.Size(1021, 26)
        Me.txtSSite_CitySearch.TabIndex = 13
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(10, 78)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(90, 20)
        Me.Label33.TabIndex = 29
        Me.Label33.Text = "City Search"
        Me.txtSSite_YellowPages.Location = New System.Drawing.Point(122, 249)
        Me.txtSSite_YellowPages.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSSite_YellowPages.Name = "txtSSite_YellowPages"
        Me.txtSSite_YellowPages.Size = New System.Drawing.Size(1021, 26)
        Me.txtSSite_YellowPages.TabIndex = 19
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 254)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 20)
        Me.Label32.TabIndex = 27
        Me.Label32.Text = "YellowPages"
        Me.txtSSite_AngiesList.Location = New System.Drawing.Point(122, 45)
        Me.txtSSite_AngiesList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSSite_AngiesList.Name = "txtSSite_AngiesList"
        Me.txtSSite_AngiesList.Size = New System.Drawing.Size(1021, 26)
        Me.txtSSite_AngiesList.TabIndex = 12
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 49)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(87, 20)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "Angies List"
        Me.txtSSite_YouTube.Location = New System.Drawing.Point(122, 308)
        Me.txtSSite_YouTube.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSSite_YouTube.Name = "txtSSite_YouTube"
        Me.txtSSite_YouTube.Size = New System.Drawing.Size(1021, 26)
        Me.txtSSite_YouTube.TabIndex = 21
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 312)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(74, 20)
        Me.Label30.TabIndex = 23
        Me.Label30.Text = "YouTube"
        Me.txtSSite_Twitter.Location = New System.Drawing.Point(122, 220)
        Me.txtSSite_Twitter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSSite_Twitter.Name = "txtSSite_Twitter"
        Me.txtSSite_Twitter.Size = New System.Drawing.Size(1021, 26)
        Me.txtSSite_Twitter.TabIndex = 18
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 225)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 20)
        Me.Label29.TabIndex = 21
        Me.Label29.Text = "Twitter"
        Me.txtSSite_LinkedIn.Location = New System.Drawing.Point(122, 162)
        Me.txtSSite_LinkedIn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSSite_LinkedIn.Name = "txtSSite_LinkedIn"
        Me.txtSSite_LinkedIn.Size = New System.Drawing.Size(1021, 26)
        Me.txtSSite_LinkedIn.TabIndex = 16
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 166)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 20)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "LinkedIn"
        Me.txtSSite_Yelp.Location = New System.Drawing.Point(122, 278)
        Me.txtSSite_Yelp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSSite_Yelp.Name = "txtSSite_Yelp"
        Me.txtSSite_Yelp.Size = New System.Drawing.Size(1021, 26)
        Me.txtSSite_Yelp.TabIndex = 20
        Me.txtSSite_Google.Location = New System.Drawing.Point(122, 132)
        Me.txtSSite_Google.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSSite_Google.Name = "txtSSite_Google"
        Me.txtSSite_Google.Size = New System.Drawing.Size(1021, 26)
        Me.txtSSite_Google.TabIndex = 15
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(10, 283)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 20)
        Me.Label27.TabIndex = 16
        Me.Label27.Text = "Yelp"
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 137)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(70, 20)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "Google+"
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 108)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 20)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "Facebook"
        Me.txtSSite_Facebook.Location = New System.Drawing.Point(122, 103)
        Me.txtSSite_Facebook.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSSite_Facebook.Name = "txtSSite_Facebook"
        Me.txtSSite_Facebook.Size = New System.Drawing.Size(1021, 26)
        Me.txtSSite_Facebook.TabIndex = 14
        Me.GroupBox19.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox19.Size = New System.Drawing.Size(180, 23)
        Me.GroupBox19.TabIndex = 12
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Social Sites"
        Me.Panel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.Label35)
        Me.Panel13.Controls.Add(Me.buttDispatchingNumbers__Delete)
        Me.Panel13.Controls.Add(Me.buttDisaptchingNumbers__New)
        Me.Panel13.Controls.Add(Me.lvDispatchedNumbers)
        Me.Panel13.Controls.Add(Me.GroupBox18)
        Me.Panel13.Location = New System.Drawing.Point(2, 154)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(318, 629)
        Me.Panel13.TabIndex = 86
        Me.Label35.ForeColor = System.Drawing.Color.DimGray
        Me.Label35.Location = New System.Drawing.Point(10, 452)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(302, 172)
        Me.Label35.TabIndex = 94
        Me.Label35.Text = "These numbers will be displayed to Customers and Dispatch." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Examples" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Main                 xxx-xxx-xxxxx" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Town" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "City" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Part of Town" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "..."
        Me.buttDispatchingNumbers__Delete.Enabled = False
        Me.buttDispatchingNumbers__Delete.Location = New System.Drawing.Point(176, 417)
        Me.buttDispatchingNumbers__Delete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttDispatchingNumbers__Delete.Name = "buttDispatchingNumbers__Delete"
        Me.buttDispatchingNumbers__Delete.Size = New System.Drawing.Size(134, 31)
        Me.buttDispatchingNumbers__Delete.TabIndex = 43
        Me.buttDispatchingNumbers__Delete.Text = "Delete Selected"
        Me.buttDispatchingNumbers__Delete.UseVisualStyleBackColor = True
        Me.buttDisaptchingNumbers__New.Location = New System.Drawing.Point(15, 417)
        Me.buttDisaptchingNumbers__New.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttDisaptchingNumbers__New.Name = "buttDisaptchingNumbers__New"
        Me.buttDisaptchingNumbers__New.Size = New System.Drawing.Size(134, 31)
        Me.buttDisaptchingNumbers__New.TabIndex = 42
        Me.buttDisaptchingNumbers__New.Text = "New Number"
        Me.buttDisaptchingNumbers__New.UseVisualStyleBackColor = True
        Me.lvDispatchedNumbers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader41, Me.ColumnHeader42})
        Me.lvDispatchedNumbers.FullRowSelect = True
        Me.lvDispatchedNumbers.GridLines = True
        Me.lvDispatchedNumbers.HideSelection = False
        Me.lvDispatchedNumbers.LabelEdit = True
        Me.lvDispatchedNumbers.Location = New System.Drawing.Point(4, 35)
        Me.lvDispatchedNumbers.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvDispatchedNumbers.Name = "lvDispatchedNumbers"
        Me.lvDispatchedNumbers.Size = New System.Drawing.Size(302, 379)
        Me.lvDispatchedNumbers.TabIndex = 40
        Me.lvDispatchedNumbers.UseCompatibleStateImageBehavior = False
        Me.lvDispatchedNumbers.View = System.Windows.Forms.View.Details
        Me.ColumnHeader41.Text = "Title"
        Me.ColumnHeader41.Width = 84
        Me.ColumnHeader42.Text = "Number"
        Me.ColumnHeader42.Width = 102
        Me.GroupBox18.Location = New System.Drawing.Point(15, 12)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox18.Size = New System.Drawing.Size(180, 23)
        Me.GroupBox18.TabIndex = 12
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Advertised Numbers"
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VCardToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(4, 5)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1490, 33)
        Me.MenuStrip1.TabIndex = 93
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.VCardToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.CopyToClipboardToolStripMenuItem})
        Me.VCardToolStripMenuItem.Name = "VCardToolStripMenuItem"
        Me.VCardToolStripMenuItem.Size = New System.Drawing.Size(76, 29)
        Me.VCardToolStripMenuItem.Text = "VCard"
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(261, 34)
        Me.OpenToolStripMenuItem.Text = "Open"
        Me.CopyToClipboardToolStripMenuItem.Name = "CopyToClipboardToolStripMenuItem"
        Me.CopyToClipboardToolStripMenuItem.Size = New System.Drawing.Size(261, 34)
        Me.CopyToClipboardToolStripMenuItem.Text = "Copy to Clipboard"
        Me.tpZipCodes.Controls.Add(Me.buttCopyAll)
        Me.tpZipCodes.Controls.Add(Me.buttCopy)
        Me.tpZipCodes.Controls.Add(Me.lblZipCount)
        Me.tpZipCodes.Controls.Add(Me.pZipSettings)
        Me.tpZipCodes.Controls.Add(Me.gxZips)
        Me.tpZipCodes.Location = New System.Drawing.Point(4, 49)
        Me.tpZipCodes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpZipCodes.Name = "tpZipCodes"
        Me.tpZipCodes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpZipCodes.Size = New System.Drawing.Size(1498, 825)
        Me.tpZipCodes.TabIndex = 13
        Me.tpZipCodes.Text = "Owned Zipcodes"
        Me.tpZipCodes.UseVisualStyleBackColor = True
        Me.buttCopyAll.Location = New System.Drawing.Point(618, 106)
        Me.buttCopyAll.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCopyAll.Name = "buttCopyAll"
        Me.buttCopyAll.Size = New System.Drawing.Size(112, 60)
        Me.buttCopyAll.TabIndex = 9
        Me.buttCopyAll.Text = "All to clipboard"
        Me.buttCopyAll.UseVisualStyleBackColor = True
        Me.buttCopy.Location = New System.Drawing.Point(618, 46)
        Me.buttCopy.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCopy.Name = "buttCopy"
        Me.buttCopy.Size = New System.Drawing.Size(112, 60)
        Me.buttCopy.TabIndex = 8
        Me.buttCopy.Text = "Zipcodes to clipboard"
        Me.buttCopy.UseVisualStyleBackColor = True
        Me.lblZipCount.AutoSize = True
        Me.lblZipCount.Location = New System.Drawing.Point(620, 11)
        Me.lblZipCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZipCount.Name = "lblZipCount"
        Me.lblZipCount.Size = New System.Drawing.Size(0, 20)
        Me.lblZipCount.TabIndex = 2
        Me.pZipSettings.Controls.Add(Me.buttImportZipsOnly)
        Me.pZipSettings.Controls.Add(Me.buttZipCancel)
        Me.pZipSettings.Controls.Add(Me.buttZipSave)
        Me.pZipSettings.Controls.Add(Me.buttZipCreate)
        Me.pZipSettings.Controls.Add(Me.buttImportZips)
        Me.pZipSettings.Controls.Add(Me.Label18)
        Me.pZipSettings.Controls.Add(Me.Label17)
        Me.pZipSettings.Controls.Add(Me.Label16)
        Me.pZipSettings.Controls.Add(Me.buttZipDelete)
        Me.pZipSettings.Controls.Add(Me.buttZipUpdate)
        Me.pZipSettings.Controls.Add(Me.txtZipNotes)
        Me.pZipSettings.Controls.Add(Me.txtZipPop)
        Me.pZipSettings.Controls.Add(Me.txtZipCode)
        Me.pZipSettings.Location = New System.Drawing.Point(618, 172)
        Me.pZipSettings.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pZipSettings.Name = "pZipSettings"
        Me.pZipSettings.Size = New System.Drawing.Size(446, 603)
        Me.pZipSettings.TabIndex = 1
        Me.buttImportZipsOnly.Location = New System.Drawing.Point(21, 532)
        Me.buttImportZipsOnly.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttImportZipsOnly.Name = "buttImportZipsOnly"
        Me.buttImportZipsOnly.Size = New System.Drawing.Size(112, 60)
        Me.buttImportZipsOnly.TabIndex = 11
        Me.buttImportZipsOnly.Text = "Import Zips Only"
        Me.buttImportZipsOnly.UseVisualStyleBackColor = True
        Me.buttZipCancel.Location = New System.Drawing.Point(266, 329)
        Me.buttZipCancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttZipCancel.Name = "buttZipCancel"
        Me.buttZipCancel.Size = New System.Drawing.Size(112, 35)
        Me.buttZipCancel.TabIndex = 10
        Me.buttZipCancel.Text = "Cancel"
        Me.buttZipCancel.UseVisualStyleBackColor = True
        Me.buttZipCancel.Visible = False
        Me.buttZipSave.Location = New System.Drawing.Point(105, 329)
        Me.buttZipSave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttZipSave.Name = "buttZipSave"
        Me.buttZipSave.Size = New System.Drawing.Size(112, 35)
        Me.buttZipSave.TabIndex = 9
        Me.buttZipSave.Text = "Save"
        Me.buttZipSave.UseVisualStyleBackColor = True
        Me.buttZipSave.Visible = False
        Me.buttZipCreate.AutoSize = True
        Me.buttZipCreate.LinkColor = System.Drawing.Color.Black
        Me.buttZipCreate.Location = New System.Drawing.Point(140, 15)
        Me.buttZipCreate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.buttZipCreate.Name = "buttZipCreate"
        Me.buttZipCreate.Size = New System.Drawing.Size(153, 20)
        Me.buttZipCreate.TabIndex = 8
        Me.buttZipCreate.TabStop = True
        Me.buttZipCreate.Text = "Create New Zipcode"
        Me.buttImportZips.Location = New System.Drawing.Point(21, 463)
        Me.buttImportZips.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttImportZips.Name = "buttImportZips"
        Me.buttImportZips.Size = New System.Drawing.Size(112, 60)
        Me.buttImportZips.TabIndex = 7
        Me.buttImportZips.Text = "Import"
        Me.buttImportZips.UseVisualStyleBackColor = True
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(33, 174)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 20)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Notes"
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(0, 134)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 20)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Population"
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 94)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 20)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Zipcode"
        Me.buttZipDelete.Location = New System.Drawing.Point(21, 418)
        Me.buttZipDelete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttZipDelete.Name = "buttZipDelete"
        Me.buttZipDelete.Size = New System.Drawing.Size(112, 35)
        Me.buttZipDelete.TabIndex = 3
        Me.buttZipDelete.Text = "Delete"
        Me.buttZipDelete.UseVisualStyleBackColor = True
        Me.buttZipUpdate.Location = New System.Drawing.Point(21, 374)
        Me.buttZipUpdate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttZipUpdate.Name = "buttZipUpdate"
        Me.buttZipUpdate.Size = New System.Drawing.Size(112, 35)
        Me.buttZipUpdate.TabIndex = 2
        Me.buttZipUpdate.Text = "Update"
        Me.buttZipUpdate.UseVisualStyleBackColor = True
        Me.txtZipNotes.Location = New System.Drawing.Point(93, 169)
        Me.txtZipNotes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtZipNotes.MaxLength = 500
        Me.txtZipNotes.Multiline = True
        Me.txtZipNotes.Name = "txtZipNotes"
        Me.txtZipNotes.Size = New System.Drawing.Size(314, 146)
        Me.txtZipNotes.TabIndex = 0
        Me.txtZipPop.Location = New System.Drawing.Point(93, 129)
        Me.txtZipPop.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtZipPop.Name = "txtZipPop"
        Me.txtZipPop.Size = New System.Drawing.Size(148, 26)
        Me.txtZipPop.TabIndex = 0
        Me.txtZipCode.Location = New System.Drawing.Point(93, 89)
        Me.txtZipCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.ReadOnly = True
        Me.txtZipCode.Size = New System.Drawing.Size(148, 26)
        Me.txtZipCode.TabIndex = 0
        Me.gxZips.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxZips.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxZips.GroupByBoxVisible = False
        Me.gxZips.Location = New System.Drawing.Point(9, 9)
        Me.gxZips.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxZips.Name = "gxZips"
        Me.gxZips.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxZips.Size = New System.Drawing.Size(600, 780)
        Me.gxZips.TabIndex = 0
        Me.tpAdmin.Controls.Add(Me.buttServices__Paste)
        Me.tpAdmin.Controls.Add(Me.buttServices__Copy)
        Me.tpAdmin.Controls.Add(Me.cmbLocationStatus)
        Me.tpAdmin.Controls.Add(Me.cbDisableMapAccess)
        Me.tpAdmin.Controls.Add(Me.txtLocID_New)
        Me.tpAdmin.Controls.Add(Me.txtLocID)
        Me.tpAdmin.Controls.Add(Me.buttCanned4)
        Me.tpAdmin.Controls.Add(Me.buttCanned2)
        Me.tpAdmin.Controls.Add(Me.buttCanned1)
        Me.tpAdmin.Controls.Add(Me.txtDisabledPrompt)
        Me.tpAdmin.Controls.Add(Me.lblDisabledPrompt)
        Me.tpAdmin.Controls.Add(Me.buttShowMass)
        Me.tpAdmin.Controls.Add(Me.buttSD_Log)
        Me.tpAdmin.Controls.Add(Me.cbShutDown)
        Me.tpAdmin.Controls.Add(Me.buttNewTCs)
        Me.tpAdmin.Controls.Add(Me.Label95)
        Me.tpAdmin.Location = New System.Drawing.Point(4, 49)
        Me.tpAdmin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAdmin.Name = "tpAdmin"
        Me.tpAdmin.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAdmin.Size = New System.Drawing.Size(1498, 825)
        Me.tpAdmin.TabIndex = 11
        Me.tpAdmin.Text = "Admin"
        Me.tpAdmin.UseVisualStyleBackColor = True
        Me.buttServices__Paste.Enabled = False
        Me.buttServices__Paste.Location = New System.Drawing.Point(712, 626)
        Me.buttServices__Paste.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttServices__Paste.Name = "buttServices__Paste"
        Me.buttServices__Paste.Size = New System.Drawing.Size(378, 35)
        Me.buttServices__Paste.TabIndex = 96
        Me.buttServices__Paste.Text = "Paste"
        Me.buttServices__Paste.UseVisualStyleBackColor = True
        Me.buttServices__Copy.Location = New System.Drawing.Point(712, 582)
        Me.buttServices__Copy.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttServices__Copy.Name = "buttServices__Copy"
        Me.buttServices__Copy.Size = New System.Drawing.Size(378, 35)
        Me.buttServices__Copy.TabIndex = 95
        Me.buttServices__Copy.Text = "Copy"
        Me.buttServices__Copy.UseVisualStyleBackColor = True
        Me.cmbLocationStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocationStatus.FormattingEnabled = True
        Me.cmbLocationStatus.Items.AddRange(New Object() {"Doesn't Use Pulsar", "Shutdown", "Active", "Defaulted", "Test Location", "Setting Up"})
        Me.cmbLocationStatus.Location = New System.Drawing.Point(822, 215)
        Me.cmbLocationStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbLocationStatus.Name = "cmbLocationStatus"
        Me.cmbLocationStatus.Size = New System.Drawing.Size(212, 28)
        Me.cmbLocationStatus.TabIndex = 93
        Me.cbDisableMapAccess.Location = New System.Drawing.Point(99, 46)
        Me.cbDisableMapAccess.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbDisableMapAccess.Name = "cbDisableMapAccess"
        Me.cbDisableMapAccess.Size = New System.Drawing.Size(224, 25)
        Me.cbDisableMapAccess.TabIndex = 92
        Me.cbDisableMapAccess.Text = "Disable Map Edit Access"
        Me.txtLocID_New.Location = New System.Drawing.Point(686, 423)
        Me.txtLocID_New.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLocID_New.Name = "txtLocID_New"
        Me.txtLocID_New.Size = New System.Drawing.Size(426, 26)
        Me.txtLocID_New.TabIndex = 91
        Me.txtLocID.Location = New System.Drawing.Point(686, 383)
        Me.txtLocID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLocID.Name = "txtLocID"
        Me.txtLocID.Size = New System.Drawing.Size(426, 26)
        Me.txtLocID.TabIndex = 90
        Me.buttCanned4.Location = New System.Drawing.Point(99, 523)
        Me.buttCanned4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCanned4.Name = "buttCanned4"
        Me.buttCanned4.Size = New System.Drawing.Size(456, 35)
        Me.buttCanned4.TabIndex = 89
        Me.buttCanned4.Text = "No Contract Signed"
        Me.buttCanned4.UseVisualStyleBackColor = True
        Me.buttCanned2.Location = New System.Drawing.Point(99, 489)
        Me.buttCanned2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCanned2.Name = "buttCanned2"
        Me.buttCanned2.Size = New System.Drawing.Size(456, 35)
        Me.buttCanned2.TabIndex = 88
        Me.buttCanned2.Text = "For service in that city you hav..."
        Me.buttCanned2.UseVisualStyleBackColor = True
        Me.buttCanned1.Location = New System.Drawing.Point(99, 455)
        Me.buttCanned1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCanned1.Name = "buttCanned1"
        Me.buttCanned1.Size = New System.Drawing.Size(456, 35)
        Me.buttCanned1.TabIndex = 87
        Me.buttCanned1.Text = "I am sorry for any inconv..."
        Me.buttCanned1.UseVisualStyleBackColor = True
        Me.txtDisabledPrompt.Location = New System.Drawing.Point(99, 215)
        Me.txtDisabledPrompt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    End Sub

#End Region

End Class
