Partial Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_CallScreen_New))
        Me.buttClearArea.Name = "buttClearArea"
        Me.buttClearArea.Size = New System.Drawing.Size(28, 28)
        Me.buttClearArea.TabIndex = 46
        Me.buttClearArea.TabStop = False
        Me.buttClearArea.Text = "<"
        Me.buttClearArea.UseCompatibleTextRendering = True
        '
        'buttCrossLookup
        '
        Me.buttCrossLookup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCrossLookup.ForeColor = System.Drawing.Color.Black
        Me.buttCrossLookup.Location = New System.Drawing.Point(650, 135)
        Me.buttCrossLookup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCrossLookup.Name = "buttCrossLookup"
        Me.buttCrossLookup.Size = New System.Drawing.Size(28, 28)
        Me.buttCrossLookup.TabIndex = 45
        Me.buttCrossLookup.TabStop = False
        Me.buttCrossLookup.Text = "x"
        Me.buttCrossLookup.UseCompatibleTextRendering = True
        '
        'txtCross1
        '
        Me.txtCross1.Location = New System.Drawing.Point(120, 169)
        Me.txtCross1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCross1.MaxLength = 49
        Me.txtCross1.Name = "txtCross1"
        Me.txtCross1.Size = New System.Drawing.Size(184, 26)
        Me.txtCross1.TabIndex = 6
        '
        'buttCornerLookup
        '
        Me.buttCornerLookup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCornerLookup.ForeColor = System.Drawing.Color.Red
        Me.buttCornerLookup.Image = CType(resources.GetObject("buttCornerLookup.Image"), System.Drawing.Image)
        Me.buttCornerLookup.Location = New System.Drawing.Point(534, 171)
        Me.buttCornerLookup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCornerLookup.Name = "buttCornerLookup"
        Me.buttCornerLookup.Size = New System.Drawing.Size(27, 28)
        Me.buttCornerLookup.TabIndex = 35
        Me.buttCornerLookup.TabStop = False
        '
        'buttLookup
        '
        Me.buttLookup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttLookup.ForeColor = System.Drawing.Color.Red
        Me.buttLookup.Image = CType(resources.GetObject("buttLookup.Image"), System.Drawing.Image)
        Me.buttLookup.Location = New System.Drawing.Point(650, 205)
        Me.buttLookup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttLookup.Name = "buttLookup"
        Me.buttLookup.Size = New System.Drawing.Size(27, 28)
        Me.buttLookup.TabIndex = 21
        Me.buttLookup.TabStop = False
        Me.buttLookup.Visible = False
        '
        'txtCross2
        '
        Me.txtCross2.Location = New System.Drawing.Point(344, 169)
        Me.txtCross2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCross2.MaxLength = 49
        Me.txtCross2.Name = "txtCross2"
        Me.txtCross2.Size = New System.Drawing.Size(184, 26)
        Me.txtCross2.TabIndex = 7
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Location = New System.Drawing.Point(306, 169)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(36, 31)
        Me.Label56.TabIndex = 44
        Me.Label56.Text = "&&"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttGetGPS
        '
        Me.buttGetGPS.BackColor = System.Drawing.Color.LightCoral
        Me.buttGetGPS.Location = New System.Drawing.Point(564, 434)
        Me.buttGetGPS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttGetGPS.Name = "buttGetGPS"
        Me.buttGetGPS.Size = New System.Drawing.Size(112, 35)
        Me.buttGetGPS.TabIndex = 42
        Me.buttGetGPS.Text = "Get GPS"
        Me.buttGetGPS.UseVisualStyleBackColor = False
        '
        'txtPrefix
        '
        Me.txtPrefix.BackColor = System.Drawing.Color.LightGray
        Me.txtPrefix.Location = New System.Drawing.Point(597, 165)
        Me.txtPrefix.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(46, 26)
        Me.txtPrefix.TabIndex = 39
        Me.txtPrefix.TabStop = False
        Me.txtPrefix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblZone
        '
        Me.lblZone.BackColor = System.Drawing.SystemColors.Control
        Me.lblZone.ForeColor = System.Drawing.Color.Brown
        Me.lblZone.Location = New System.Drawing.Point(372, 243)
        Me.lblZone.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblZone.Name = "lblZone"
        Me.lblZone.Size = New System.Drawing.Size(96, 25)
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
        Me.cmbZone.Location = New System.Drawing.Point(468, 243)
        Me.cmbZone.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbZone.MaxDropDownItems = 20
        Me.cmbZone.Name = "cmbZone"
        Me.cmbZone.Size = New System.Drawing.Size(208, 28)
        Me.cmbZone.TabIndex = 37
        Me.cmbZone.Visible = False
        '
        'txtBusiness
        '
        Me.txtBusiness.Location = New System.Drawing.Point(120, 132)
        Me.txtBusiness.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtBusiness.MaxLength = 49
        Me.txtBusiness.Name = "txtBusiness"
        Me.txtBusiness.Size = New System.Drawing.Size(247, 26)
        Me.txtBusiness.TabIndex = 5
        '
        'rbExtraCancel
        '
        Me.rbExtraCancel.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbExtraCancel.ForeColor = System.Drawing.Color.DarkOrange
        Me.rbExtraCancel.Location = New System.Drawing.Point(276, 432)
        Me.rbExtraCancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbExtraCancel.Name = "rbExtraCancel"
        Me.rbExtraCancel.Size = New System.Drawing.Size(180, 25)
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
        Me.rbExtraNotes.ForeColor = System.Drawing.Color.DarkOrange
        Me.rbExtraNotes.Location = New System.Drawing.Point(96, 432)
        Me.rbExtraNotes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbExtraNotes.Name = "rbExtraNotes"
        Me.rbExtraNotes.Size = New System.Drawing.Size(180, 25)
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
        Me.buttAreaLookup.Location = New System.Drawing.Point(636, 97)
        Me.buttAreaLookup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttAreaLookup.Name = "buttAreaLookup"
        Me.buttAreaLookup.Size = New System.Drawing.Size(27, 28)
        Me.buttAreaLookup.TabIndex = 22
        Me.buttAreaLookup.TabStop = False
        '
        'txtCallID
        '
        Me.txtCallID.Location = New System.Drawing.Point(120, 246)
        Me.txtCallID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCallID.MaxLength = 49
        Me.txtCallID.Name = "txtCallID"
        Me.txtCallID.Size = New System.Drawing.Size(238, 26)
        Me.txtCallID.TabIndex = 8
        '
        'cmbRef
        '
        Me.cmbRef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRef.Location = New System.Drawing.Point(120, 283)
        Me.cmbRef.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbRef.MaxDropDownItems = 15
        Me.cmbRef.Name = "cmbRef"
        Me.cmbRef.Size = New System.Drawing.Size(238, 28)
        Me.cmbRef.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(48, 432)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(216, 25)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Additional Information"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtExtra
        '
        Me.txtExtra.Location = New System.Drawing.Point(24, 358)
        Me.txtExtra.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtExtra.MaxLength = 500
        Me.txtExtra.Multiline = True
        Me.txtExtra.Name = "txtExtra"
        Me.txtExtra.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtExtra.Size = New System.Drawing.Size(652, 72)
        Me.txtExtra.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 246)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 25)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Caller ID"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtCallBack
        '
        Me.txtCallBack.Location = New System.Drawing.Point(120, 25)
        Me.txtCallBack.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCallBack.MaxLength = 49
        Me.txtCallBack.Name = "txtCallBack"
        Me.txtCallBack.Size = New System.Drawing.Size(238, 26)
        Me.txtCallBack.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 25)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 25)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Call Back"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 166)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 37)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Main Intersection"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label4.UseCompatibleTextRendering = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 132)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 25)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Business"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 95)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 25)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Address"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(120, 95)
        Me.txtAddress.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAddress.MaxLength = 49
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(512, 26)
        Me.txtAddress.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(48, 60)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtCusName
        '
        Me.txtCusName.Location = New System.Drawing.Point(120, 60)
        Me.txtCusName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCusName.MaxLength = 49
        Me.txtCusName.Name = "txtCusName"
        Me.txtCusName.Size = New System.Drawing.Size(514, 26)
        Me.txtCusName.TabIndex = 3
        '
        'lblArea
        '
        Me.lblArea.BackColor = System.Drawing.SystemColors.Control
        Me.lblArea.Location = New System.Drawing.Point(370, 134)
        Me.lblArea.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(88, 25)
        Me.lblArea.TabIndex = 17
        Me.lblArea.Text = "Area"
        Me.lblArea.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(12, 283)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 25)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Referral"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(528, 205)
        Me.txtZipCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(118, 26)
        Me.txtZipCode.TabIndex = 32
        '
        'cmbVehLoc
        '
        Me.cmbVehLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVehLoc.FormattingEnabled = True
        Me.cmbVehLoc.Items.AddRange(New Object() {"Gas Pump", "Residential", "Trailer", "Apartment", "Mall", "Shopping Center", "Parking Lot", "Garage", "Walmart", "Roadside", "Airport", "Other"})
        Me.cmbVehLoc.Location = New System.Drawing.Point(120, 206)
        Me.cmbVehLoc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbVehLoc.MaxDropDownItems = 20
        Me.cmbVehLoc.Name = "cmbVehLoc"
        Me.cmbVehLoc.Size = New System.Drawing.Size(238, 28)
        Me.cmbVehLoc.TabIndex = 8
        Me.cmbVehLoc.Visible = False
        '
        'txtMeetAt
        '
        Me.txtMeetAt.Location = New System.Drawing.Point(120, 206)
        Me.txtMeetAt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMeetAt.MaxLength = 49
        Me.txtMeetAt.Name = "txtMeetAt"
        Me.txtMeetAt.Size = New System.Drawing.Size(238, 26)
        Me.txtMeetAt.TabIndex = 8
        '
        'buttFoundOnAnother
        '
        Me.buttFoundOnAnother.ForeColor = System.Drawing.Color.Red
        Me.buttFoundOnAnother.Location = New System.Drawing.Point(418, 18)
        Me.buttFoundOnAnother.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttFoundOnAnother.Name = "buttFoundOnAnother"
        Me.buttFoundOnAnother.Size = New System.Drawing.Size(213, 35)
        Me.buttFoundOnAnother.TabIndex = 63
        Me.buttFoundOnAnother.Text = "Found on another Call"
        Me.buttFoundOnAnother.UseVisualStyleBackColor = True
        Me.buttFoundOnAnother.Visible = False
        '
        'buttFoundOnOldCall
        '
        Me.buttFoundOnOldCall.ForeColor = System.Drawing.Color.Red
        Me.buttFoundOnOldCall.Location = New System.Drawing.Point(418, 18)
        Me.buttFoundOnOldCall.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttFoundOnOldCall.Name = "buttFoundOnOldCall"
        Me.buttFoundOnOldCall.Size = New System.Drawing.Size(213, 35)
        Me.buttFoundOnOldCall.TabIndex = 62
        Me.buttFoundOnOldCall.Text = "Found on a old Call"
        Me.buttFoundOnOldCall.UseVisualStyleBackColor = True
        Me.buttFoundOnOldCall.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Location = New System.Drawing.Point(408, 205)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 25)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Zip Lookup"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbAccounts
        '
        Me.gbAccounts.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbAccounts.Controls.Add(Me.buttAccount_Rules)
        Me.gbAccounts.Controls.Add(Me.buttAccount_Site)
        Me.gbAccounts.Controls.Add(Me.buttGet_Transcript)
        Me.gbAccounts.Controls.Add(Me.Label14)
        Me.gbAccounts.Controls.Add(Me.Label13)
        Me.gbAccounts.Controls.Add(Me.Label12)
        Me.gbAccounts.Controls.Add(Me.txtPO)
        Me.gbAccounts.Controls.Add(Me.txtMem)
        Me.gbAccounts.Controls.Add(Me.cmbAccount)
        Me.gbAccounts.Location = New System.Drawing.Point(4, 856)
        Me.gbAccounts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbAccounts.Name = "gbAccounts"
        Me.gbAccounts.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbAccounts.Size = New System.Drawing.Size(480, 135)
        Me.gbAccounts.TabIndex = 6
        Me.gbAccounts.TabStop = False
        Me.gbAccounts.Text = "Road Clubs && Other Accounts"
        '
        'buttAccount_Rules
        '
        Me.buttAccount_Rules.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttAccount_Rules.Enabled = False
        Me.buttAccount_Rules.Location = New System.Drawing.Point(333, 62)
        Me.buttAccount_Rules.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttAccount_Rules.Name = "buttAccount_Rules"
        Me.buttAccount_Rules.Size = New System.Drawing.Size(63, 31)
        Me.buttAccount_Rules.TabIndex = 60
        Me.buttAccount_Rules.Text = "Rules"
        Me.buttAccount_Rules.UseVisualStyleBackColor = False
        '
        'buttAccount_Site
        '
        Me.buttAccount_Site.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttAccount_Site.Enabled = False
        Me.buttAccount_Site.Location = New System.Drawing.Point(399, 25)
        Me.buttAccount_Site.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttAccount_Site.Name = "buttAccount_Site"
        Me.buttAccount_Site.Size = New System.Drawing.Size(75, 68)
        Me.buttAccount_Site.TabIndex = 59
        Me.buttAccount_Site.Text = "Site(s)"
        Me.buttAccount_Site.UseVisualStyleBackColor = False
        '
        'buttGet_Transcript
        '
        Me.buttGet_Transcript.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttGet_Transcript.Location = New System.Drawing.Point(399, 98)
        Me.buttGet_Transcript.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttGet_Transcript.Name = "buttGet_Transcript"
        Me.buttGet_Transcript.Size = New System.Drawing.Size(78, 31)
        Me.buttGet_Transcript.TabIndex = 58
        Me.buttGet_Transcript.Text = "Transcript"
        Me.ToolTip1.SetToolTip(Me.buttGet_Transcript, "Get Transcript")
        Me.buttGet_Transcript.UseVisualStyleBackColor = True
        Me.buttGet_Transcript.Visible = False
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(24, 98)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 25)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "PO #"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(12, 62)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 25)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Mem #"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(9, 25)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 25)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Acc"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtPO
        '
        Me.txtPO.Location = New System.Drawing.Point(72, 98)
        Me.txtPO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPO.Name = "txtPO"
        Me.txtPO.ReadOnly = True
        Me.txtPO.Size = New System.Drawing.Size(322, 26)
        Me.txtPO.TabIndex = 2
        '
        'txtMem
        '
        Me.txtMem.Location = New System.Drawing.Point(72, 62)
        Me.txtMem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMem.Name = "txtMem"
        Me.txtMem.ReadOnly = True
        Me.txtMem.Size = New System.Drawing.Size(256, 26)
        Me.txtMem.TabIndex = 1
        '
        'cmbAccount
        '
        Me.cmbAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccount.Items.AddRange(New Object() {"", "DORDAVIO", "Sybevia", "Sybevia-Swoop", "Allied Dispatch", "Torsarix", "American Motor Club", "American Traveler", "Asurion", "Coach Net", "Cross Country", "Enterprise", "GE Fin", "Obnolio", "Hertz Rental", "Road America", "Service Magic", "USAC"})
        Me.cmbAccount.Location = New System.Drawing.Point(72, 25)
        Me.cmbAccount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbAccount.MaxDropDownItems = 20
        Me.cmbAccount.Name = "cmbAccount"
        Me.cmbAccount.Size = New System.Drawing.Size(322, 28)
        Me.cmbAccount.Sorted = True
        Me.cmbAccount.TabIndex = 0
        '
        'gbCarService
        '
        Me.gbCarService.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbCarService.Controls.Add(Me.lblKeyLocation)
        Me.gbCarService.Controls.Add(Me.pbCar)
        Me.gbCarService.Controls.Add(Me.pGas)
        Me.gbCarService.Controls.Add(Me.buttServiceNote)
        Me.gbCarService.Controls.Add(Me.lblKeyLoc)
        Me.gbCarService.Controls.Add(Me.pbCarTrunk)
        Me.gbCarService.Controls.Add(Me.pbCarCar)
        Me.gbCarService.Controls.Add(Me.pbCarInt)
        Me.gbCarService.Controls.Add(Me.Label15)
        Me.gbCarService.Controls.Add(Me.Label11)
        Me.gbCarService.Controls.Add(Me.cmbColor)
        Me.gbCarService.Controls.Add(Me.cmbModel)
        Me.gbCarService.Controls.Add(Me.cmbMake)
        Me.gbCarService.Controls.Add(Me.txtCarYear)
        Me.gbCarService.Controls.Add(Me.pExtraLocks)
        Me.gbCarService.Controls.Add(Me.lvServices)
        Me.gbCarService.Location = New System.Drawing.Point(4, 478)
        Me.gbCarService.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbCarService.Name = "gbCarService"
        Me.gbCarService.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbCarService.Size = New System.Drawing.Size(480, 375)
        Me.gbCarService.TabIndex = 1
        Me.gbCarService.TabStop = False
        Me.gbCarService.Text = "Car and Service"
        '
        'lblKeyLocation
        '
        Me.lblKeyLocation.BackColor = System.Drawing.Color.White
        Me.lblKeyLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKeyLocation.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblKeyLocation.Location = New System.Drawing.Point(300, 297)
        Me.lblKeyLocation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblKeyLocation.Name = "lblKeyLocation"
        Me.lblKeyLocation.Size = New System.Drawing.Size(131, 24)
        Me.lblKeyLocation.TabIndex = 28
        Me.lblKeyLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblKeyLocation.Visible = False
        '
        'pbCar
        '
        Me.pbCar.BackColor = System.Drawing.Color.White
        Me.pbCar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCar.Image = CType(resources.GetObject("pbCar.Image"), System.Drawing.Image)
        Me.pbCar.Location = New System.Drawing.Point(288, 206)
        Me.pbCar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbCar.Name = "pbCar"
        Me.pbCar.Size = New System.Drawing.Size(155, 122)
        Me.pbCar.TabIndex = 27
        Me.pbCar.TabStop = False
        Me.pbCar.Visible = False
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
        Me.pGas.Location = New System.Drawing.Point(261, 178)
        Me.pGas.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pGas.Name = "pGas"
        Me.pGas.Size = New System.Drawing.Size(216, 151)
        Me.pGas.TabIndex = 37
        Me.pGas.Visible = False
        '
        'lblgas3
        '
        Me.lblgas3.BackColor = System.Drawing.Color.White
        Me.lblgas3.Location = New System.Drawing.Point(130, 109)
        Me.lblgas3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblgas3.Name = "lblgas3"
        Me.lblgas3.Size = New System.Drawing.Size(69, 25)
        Me.lblgas3.TabIndex = 43
        Me.lblgas3.Text = "Dollars"
        Me.lblgas3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblgas2
        '
        Me.lblgas2.BackColor = System.Drawing.Color.White
        Me.lblgas2.Location = New System.Drawing.Point(130, 78)
        Me.lblgas2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblgas2.Name = "lblgas2"
        Me.lblgas2.Size = New System.Drawing.Size(69, 25)
        Me.lblgas2.TabIndex = 42
        Me.lblgas2.Text = "Gallons"
        Me.lblgas2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtGasDollars
        '
        Me.txtGasDollars.Location = New System.Drawing.Point(72, 108)
        Me.txtGasDollars.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtGasDollars.Name = "txtGasDollars"
        Me.txtGasDollars.Size = New System.Drawing.Size(52, 26)
        Me.txtGasDollars.TabIndex = 41
        Me.txtGasDollars.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblgas1
        '
        Me.lblgas1.BackColor = System.Drawing.Color.White
        Me.lblgas1.Location = New System.Drawing.Point(10, 78)
        Me.lblgas1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblgas1.Name = "lblgas1"
        Me.lblgas1.Size = New System.Drawing.Size(58, 25)
        Me.lblgas1.TabIndex = 40
        Me.lblgas1.Text = "up to"
        Me.lblgas1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtGasGallons
        '
        Me.txtGasGallons.Location = New System.Drawing.Point(72, 77)
        Me.txtGasGallons.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtGasGallons.Name = "txtGasGallons"
        Me.txtGasGallons.Size = New System.Drawing.Size(52, 26)
        Me.txtGasGallons.TabIndex = 39
        Me.txtGasGallons.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbCustomerCovers
        '
        Me.rbCustomerCovers.AutoSize = True
        Me.rbCustomerCovers.BackColor = System.Drawing.Color.White
        Me.rbCustomerCovers.Location = New System.Drawing.Point(63, 17)
        Me.rbCustomerCovers.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbCustomerCovers.Name = "rbCustomerCovers"
        Me.rbCustomerCovers.Size = New System.Drawing.Size(141, 24)
        Me.rbCustomerCovers.TabIndex = 38
        Me.rbCustomerCovers.TabStop = True
        Me.rbCustomerCovers.Text = "Customer Pays"
        Me.rbCustomerCovers.UseVisualStyleBackColor = False
        '
        'rbRCCovers
        '
        Me.rbRCCovers.AutoSize = True
        Me.rbRCCovers.BackColor = System.Drawing.Color.White
        Me.rbRCCovers.Location = New System.Drawing.Point(63, 45)
        Me.rbRCCovers.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbRCCovers.Name = "rbRCCovers"
        Me.rbRCCovers.Size = New System.Drawing.Size(110, 24)
        Me.rbRCCovers.TabIndex = 37
        Me.rbRCCovers.TabStop = True
        Me.rbRCCovers.Text = "RC Covers"
        Me.rbRCCovers.UseVisualStyleBackColor = False
        '
        'pbGasLoc
        '
        Me.pbGasLoc.BackColor = System.Drawing.Color.White
        Me.pbGasLoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGasLoc.Image = My.Resources.Resources.gas_can
        Me.pbGasLoc.Location = New System.Drawing.Point(4, 5)
        Me.pbGasLoc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbGasLoc.Name = "pbGasLoc"
        Me.pbGasLoc.Size = New System.Drawing.Size(209, 140)
        Me.pbGasLoc.TabIndex = 36
        Me.pbGasLoc.TabStop = False
        '
        'buttServiceNote
        '
        Me.buttServiceNote.BackColor = System.Drawing.Color.White
        Me.buttServiceNote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttServiceNote.ForeColor = System.Drawing.Color.CadetBlue
        Me.buttServiceNote.Location = New System.Drawing.Point(444, 26)
        Me.buttServiceNote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttServiceNote.Name = "buttServiceNote"
        Me.buttServiceNote.Size = New System.Drawing.Size(24, 25)
        Me.buttServiceNote.TabIndex = 35
        Me.buttServiceNote.Text = "S"
        Me.buttServiceNote.UseCompatibleTextRendering = True
        Me.buttServiceNote.UseVisualStyleBackColor = False
        '
        'lblKeyLoc
        '
        Me.lblKeyLoc.Location = New System.Drawing.Point(300, 180)
        Me.lblKeyLoc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblKeyLoc.Name = "lblKeyLoc"
        Me.lblKeyLoc.Size = New System.Drawing.Size(132, 25)
        Me.lblKeyLoc.TabIndex = 32
        Me.lblKeyLoc.Text = "Key Location"
        Me.lblKeyLoc.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblKeyLoc.Visible = False
        '
        'pbCarTrunk
        '
        Me.pbCarTrunk.BackColor = System.Drawing.Color.White
        Me.pbCarTrunk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCarTrunk.Image = CType(resources.GetObject("pbCarTrunk.Image"), System.Drawing.Image)
        Me.pbCarTrunk.Location = New System.Drawing.Point(264, 258)
        Me.pbCarTrunk.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbCarTrunk.Name = "pbCarTrunk"
        Me.pbCarTrunk.Size = New System.Drawing.Size(11, 11)
        Me.pbCarTrunk.TabIndex = 31
        Me.pbCarTrunk.TabStop = False
        Me.pbCarTrunk.Visible = False
        '
        'pbCarCar
        '
        Me.pbCarCar.BackColor = System.Drawing.Color.White
        Me.pbCarCar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCarCar.Image = CType(resources.GetObject("pbCarCar.Image"), System.Drawing.Image)
        Me.pbCarCar.Location = New System.Drawing.Point(264, 283)
        Me.pbCarCar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbCarCar.Name = "pbCarCar"
        Me.pbCarCar.Size = New System.Drawing.Size(11, 11)
        Me.pbCarCar.TabIndex = 30
        Me.pbCarCar.TabStop = False
        Me.pbCarCar.Visible = False
        '
        'pbCarInt
        '
        Me.pbCarInt.BackColor = System.Drawing.Color.White
        Me.pbCarInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCarInt.Image = CType(resources.GetObject("pbCarInt.Image"), System.Drawing.Image)
        Me.pbCarInt.Location = New System.Drawing.Point(264, 308)
        Me.pbCarInt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbCarInt.Name = "pbCarInt"
        Me.pbCarInt.Size = New System.Drawing.Size(11, 11)
        Me.pbCarInt.TabIndex = 29
        Me.pbCarInt.TabStop = False
        Me.pbCarInt.Visible = False
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(348, 26)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 25)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Car Year"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(348, 174)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(96, 25)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Adj Price"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label11.Visible = False
        '
        'cmbColor
        '
        Me.cmbColor.BackColor = System.Drawing.SystemColors.Window
        Me.cmbColor.Location = New System.Drawing.Point(264, 137)
        Me.cmbColor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbColor.MaxDropDownItems = 20
        Me.cmbColor.Name = "cmbColor"
        Me.cmbColor.Size = New System.Drawing.Size(202, 28)
        Me.cmbColor.TabIndex = 14
        '
        'cmbModel
        '
        Me.cmbModel.Location = New System.Drawing.Point(264, 100)
        Me.cmbModel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbModel.MaxDropDownItems = 20
        Me.cmbModel.Name = "cmbModel"
        Me.cmbModel.Size = New System.Drawing.Size(202, 28)
        Me.cmbModel.TabIndex = 13
        '
        'cmbMake
        '
        Me.cmbMake.Location = New System.Drawing.Point(264, 63)
        Me.cmbMake.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbMake.MaxDropDownItems = 20
        Me.cmbMake.Name = "cmbMake"
        Me.cmbMake.Size = New System.Drawing.Size(202, 28)
        Me.cmbMake.Sorted = True
        Me.cmbMake.TabIndex = 12
        '
        'txtCarYear
        '
        Me.txtCarYear.Location = New System.Drawing.Point(276, 26)
        Me.txtCarYear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCarYear.Name = "txtCarYear"
        Me.txtCarYear.Size = New System.Drawing.Size(58, 26)
        Me.txtCarYear.TabIndex = 11
        '
        'pExtraLocks
        '
        Me.pExtraLocks.Controls.Add(Me.Label64)
        Me.pExtraLocks.Controls.Add(Me.txtLockCount)
        Me.pExtraLocks.Controls.Add(Me.PictureBox2)
        Me.pExtraLocks.Controls.Add(Me.PictureBox1)
        Me.pExtraLocks.Location = New System.Drawing.Point(261, 177)
        Me.pExtraLocks.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pExtraLocks.Name = "pExtraLocks"
        Me.pExtraLocks.Size = New System.Drawing.Size(216, 152)
        Me.pExtraLocks.TabIndex = 38
        Me.pExtraLocks.Visible = False
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(88, 32)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(93, 48)
        Me.Label64.TabIndex = 40
        Me.Label64.Text = "How many locks?"
        '
        'txtLockCount
        '
        Me.txtLockCount.Location = New System.Drawing.Point(105, 85)
        Me.txtLockCount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLockCount.Name = "txtLockCount"
        Me.txtLockCount.Size = New System.Drawing.Size(74, 26)
        Me.txtLockCount.TabIndex = 39
        Me.txtLockCount.Text = "1"
        Me.txtLockCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = My.Resources.Resources.locks
        Me.PictureBox2.Location = New System.Drawing.Point(9, 28)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(66, 77)
        Me.PictureBox2.TabIndex = 38
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(3, 5)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(209, 140)
        Me.PictureBox1.TabIndex = 37
        Me.PictureBox1.TabStop = False
        '
        'lvServices
        '
        Me.lvServices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvServices.BackColor = System.Drawing.Color.White
        Me.lvServices.CheckBoxes = True
        Me.lvServices.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvServices.HideSelection = False
        Me.lvServices.LabelWrap = False
        Me.lvServices.Location = New System.Drawing.Point(8, 25)
        Me.lvServices.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvServices.MultiSelect = False
        Me.lvServices.Name = "lvServices"
        Me.lvServices.Size = New System.Drawing.Size(250, 339)
        Me.lvServices.SmallImageList = Me.ImageListSmall
        Me.lvServices.TabIndex = 15
        Me.lvServices.UseCompatibleStateImageBehavior = False
        Me.lvServices.View = System.Windows.Forms.View.Details
        '
        'ImageListSmall
        '
        Me.ImageListSmall.ImageStream = CType(resources.GetObject("ImageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListSmall.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListSmall.Images.SetKeyName(0, "")
        Me.ImageListSmall.Images.SetKeyName(1, "")
        Me.ImageListSmall.Images.SetKeyName(2, "")
        Me.ImageListSmall.Images.SetKeyName(3, "")
        Me.ImageListSmall.Images.SetKeyName(4, "")
        Me.ImageListSmall.Images.SetKeyName(5, "")
        Me.ImageListSmall.Images.SetKeyName(6, "")
        Me.ImageListSmall.Images.SetKeyName(7, "")
        Me.ImageListSmall.Images.SetKeyName(8, "")
        Me.ImageListSmall.Images.SetKeyName(9, "")
        Me.ImageListSmall.Images.SetKeyName(10, "Battery.bmp")
        Me.ImageListSmall.Images.SetKeyName(11, "thunder1.bmp")
        Me.ImageListSmall.Images.SetKeyName(12, "house1.bmp")
        Me.ImageListSmall.Images.SetKeyName(13, "tirechange2.bmp")
        Me.ImageListSmall.Images.SetKeyName(14, "tmsg.gif")
        Me.ImageListSmall.Images.SetKeyName(15, "lookup.gif")
        Me.ImageListSmall.Images.SetKeyName(16, "camwgear.png")
        Me.ImageListSmall.Images.SetKeyName(17, "camwcheckd.png")
        Me.ImageListSmall.Images.SetKeyName(18, "tirereplacec.png")
        Me.ImageListSmall.Images.SetKeyName(19, "padlockremove.png")
        Me.ImageListSmall.Images.SetKeyName(20, "pickbus.png")
        Me.ImageListSmall.Images.SetKeyName(21, "pickres.png")
        Me.ImageListSmall.Images.SetKeyName(22, "busy.png")
        '
        'gbOther
        '
        Me.gbOther.Controls.Add(Me.buttClose)
        Me.gbOther.Controls.Add(Me.txtCClosed)
        Me.gbOther.Controls.Add(Me.lblClosed)
        Me.gbOther.Controls.Add(Me.txtCTook)
        Me.gbOther.Controls.Add(Me.lblTook)
        Me.gbOther.Controls.Add(Me.buttResubmit)
        Me.gbOther.Controls.Add(Me.buttCloseCallAsQuote)
        Me.gbOther.Location = New System.Drawing.Point(496, 478)
        Me.gbOther.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbOther.Name = "gbOther"
        Me.gbOther.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbOther.Size = New System.Drawing.Size(192, 148)
        Me.gbOther.TabIndex = 14
        Me.gbOther.TabStop = False
        '
        'buttClose
        '
        Me.buttClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttClose.ForeColor = System.Drawing.Color.Red
        Me.buttClose.Location = New System.Drawing.Point(12, 105)
        Me.buttClose.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttClose.Name = "buttClose"
        Me.buttClose.Size = New System.Drawing.Size(168, 37)
        Me.buttClose.TabIndex = 0
        Me.buttClose.Text = "Close Screen"
        '
        'txtCClosed
        '
        Me.txtCClosed.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCClosed.Enabled = False
        Me.txtCClosed.Location = New System.Drawing.Point(72, 74)
        Me.txtCClosed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCClosed.Name = "txtCClosed"
        Me.txtCClosed.Size = New System.Drawing.Size(106, 26)
        Me.txtCClosed.TabIndex = 5
        Me.txtCClosed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCClosed.Visible = False
        '
        'lblClosed
        '
        Me.lblClosed.Location = New System.Drawing.Point(12, 74)
        Me.lblClosed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblClosed.Name = "lblClosed"
        Me.lblClosed.Size = New System.Drawing.Size(60, 25)
        Me.lblClosed.TabIndex = 4
        Me.lblClosed.Text = "Closed"
        Me.lblClosed.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblClosed.Visible = False
        '
        'txtCTook
        '
        Me.txtCTook.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCTook.Enabled = False
        Me.txtCTook.Location = New System.Drawing.Point(72, 37)
        Me.txtCTook.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCTook.Name = "txtCTook"
        Me.txtCTook.Size = New System.Drawing.Size(106, 26)
        Me.txtCTook.TabIndex = 3
        Me.txtCTook.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCTook.Visible = False
        '
        'lblTook
        '
        Me.lblTook.Location = New System.Drawing.Point(12, 37)
        Me.lblTook.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTook.Name = "lblTook"
        Me.lblTook.Size = New System.Drawing.Size(48, 25)
        Me.lblTook.TabIndex = 2
        Me.lblTook.Text = "Took"
        Me.lblTook.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblTook.Visible = False
        '
        'buttResubmit
        '
        Me.buttResubmit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttResubmit.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.buttResubmit.Location = New System.Drawing.Point(12, 37)
        Me.buttResubmit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttResubmit.Name = "buttResubmit"
        Me.buttResubmit.Size = New System.Drawing.Size(168, 49)
        Me.buttResubmit.TabIndex = 9
        Me.buttResubmit.Text = "Resubmit"
        Me.buttResubmit.Visible = False
        '
        'buttCloseCallAsQuote
        '
        Me.buttCloseCallAsQuote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttCloseCallAsQuote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCloseCallAsQuote.ForeColor = System.Drawing.Color.Blue
        Me.buttCloseCallAsQuote.Location = New System.Drawing.Point(6, 18)
        Me.buttCloseCallAsQuote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCloseCallAsQuote.Name = "buttCloseCallAsQuote"
        Me.buttCloseCallAsQuote.Size = New System.Drawing.Size(180, 86)
        Me.buttCloseCallAsQuote.TabIndex = 14
        Me.buttCloseCallAsQuote.Text = "Close Quote"
        Me.buttCloseCallAsQuote.UseCompatibleTextRendering = True
        Me.buttCloseCallAsQuote.Visible = False
        '
        'buttLive
        '
        Me.buttLive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttLive.BackColor = System.Drawing.Color.White
        Me.buttLive.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttLive.ForeColor = System.Drawing.Color.CadetBlue
        Me.buttLive.Location = New System.Drawing.Point(622, 71)
        Me.buttLive.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttLive.Name = "buttLive"
        Me.buttLive.Size = New System.Drawing.Size(140, 32)
        Me.buttLive.TabIndex = 34
        Me.buttLive.TabStop = False
        Me.buttLive.Text = "Bulletin Board"
        Me.buttLive.UseCompatibleTextRendering = True
        Me.buttLive.UseVisualStyleBackColor = False
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(522, 74)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(116, 25)
        Me.Label35.TabIndex = 30
        Me.Label35.Text = "Customer Time"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(224, 74)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(88, 25)
        Me.Label33.TabIndex = 29
        Me.Label33.Text = "Customer"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label33.Visible = False
        '
        'lblLocTime
        '
        Me.lblLocTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLocTime.ForeColor = System.Drawing.Color.Navy
        Me.lblLocTime.Location = New System.Drawing.Point(423, 74)
        Me.lblLocTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLocTime.Name = "lblLocTime"
        Me.lblLocTime.Size = New System.Drawing.Size(96, 25)
        Me.lblLocTime.TabIndex = 28
        Me.lblLocTime.Text = "-"
        Me.lblLocTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOurTime
        '
        Me.lblOurTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOurTime.ForeColor = System.Drawing.Color.Navy
        Me.lblOurTime.Location = New System.Drawing.Point(315, 74)
        Me.lblOurTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOurTime.Name = "lblOurTime"
        Me.lblOurTime.Size = New System.Drawing.Size(96, 25)
        Me.lblOurTime.TabIndex = 27
        Me.lblOurTime.Text = "-"
        Me.lblOurTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblOurTime.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1446, 65)
        Me.lblTitle.TabIndex = 40
        Me.lblTitle.Text = "UNKNOWN"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'menu_buttMenu
        '
        Me.menu_buttMenu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.menu_buttMenu.BackColor = System.Drawing.Color.White
        Me.menu_buttMenu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.menu_buttMenu.ForeColor = System.Drawing.Color.Black
        Me.menu_buttMenu.Location = New System.Drawing.Point(1329, 71)
        Me.menu_buttMenu.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.menu_buttMenu.Name = "menu_buttMenu"
        Me.menu_buttMenu.Size = New System.Drawing.Size(102, 32)
        Me.menu_buttMenu.TabIndex = 42
        Me.menu_buttMenu.TabStop = False
        Me.menu_buttMenu.Text = "Options"
        Me.menu_buttMenu.UseVisualStyleBackColor = False
        '
        'tmrUpdateClocks
        '
        Me.tmrUpdateClocks.Enabled = True
        Me.tmrUpdateClocks.Interval = 60000
        '
        'buttScheduleCall
        '
        Me.buttScheduleCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttScheduleCall.BackColor = System.Drawing.Color.LightYellow
        Me.buttScheduleCall.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttScheduleCall.Location = New System.Drawing.Point(778, 71)
        Me.buttScheduleCall.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttScheduleCall.Name = "buttScheduleCall"
        Me.buttScheduleCall.Size = New System.Drawing.Size(180, 32)
        Me.buttScheduleCall.TabIndex = 47
        Me.buttScheduleCall.TabStop = False
        Me.buttScheduleCall.Text = "Schedule Call"
        Me.buttScheduleCall.UseCompatibleTextRendering = True
        Me.buttScheduleCall.UseVisualStyleBackColor = False
        '
        'buttCallRequired
        '
        Me.buttCallRequired.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttCallRequired.BackColor = System.Drawing.Color.LightYellow
        Me.buttCallRequired.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCallRequired.Location = New System.Drawing.Point(957, 71)
        Me.buttCallRequired.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCallRequired.Name = "buttCallRequired"
        Me.buttCallRequired.Size = New System.Drawing.Size(180, 32)
        Me.buttCallRequired.TabIndex = 49
        Me.buttCallRequired.TabStop = False
        Me.buttCallRequired.Text = "Call Required"
        Me.buttCallRequired.UseCompatibleTextRendering = True
        Me.buttCallRequired.UseVisualStyleBackColor = False
        '
        'pAccountPrompt
        '
        Me.pAccountPrompt.Controls.Add(Me.Label58)
        Me.pAccountPrompt.Controls.Add(Me.cmbAccPrompt)
        Me.pAccountPrompt.Location = New System.Drawing.Point(18, 169)
        Me.pAccountPrompt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pAccountPrompt.Name = "pAccountPrompt"
        Me.pAccountPrompt.Size = New System.Drawing.Size(40, 31)
        Me.pAccountPrompt.TabIndex = 50
        Me.pAccountPrompt.Visible = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(104, 52)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(117, 20)
        Me.Label58.TabIndex = 1
        Me.Label58.Text = "Select Account"
        '
        'cmbAccPrompt
        '
        Me.cmbAccPrompt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccPrompt.FormattingEnabled = True
        Me.cmbAccPrompt.Location = New System.Drawing.Point(92, 83)
        Me.cmbAccPrompt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbAccPrompt.MaxDropDownItems = 40
        Me.cmbAccPrompt.Name = "cmbAccPrompt"
        Me.cmbAccPrompt.Size = New System.Drawing.Size(378, 28)
        Me.cmbAccPrompt.Sorted = True
        Me.cmbAccPrompt.TabIndex = 0
        '
        'buttContactTech
        '
        Me.buttContactTech.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttContactTech.BackColor = System.Drawing.Color.Gold
        Me.buttContactTech.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttContactTech.Location = New System.Drawing.Point(1148, 0)
        Me.buttContactTech.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttContactTech.Name = "buttContactTech"
        Me.buttContactTech.Size = New System.Drawing.Size(148, 65)
        Me.buttContactTech.TabIndex = 51
        Me.buttContactTech.Text = "Contact Tech"
        Me.buttContactTech.UseVisualStyleBackColor = False
        '
        'buttContactLocksmith
        '
        Me.buttContactLocksmith.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttContactLocksmith.BackColor = System.Drawing.Color.Gold
        Me.buttContactLocksmith.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttContactLocksmith.Location = New System.Drawing.Point(1294, 0)
        Me.buttContactLocksmith.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttContactLocksmith.Name = "buttContactLocksmith"
        Me.buttContactLocksmith.Size = New System.Drawing.Size(148, 65)
        Me.buttContactLocksmith.TabIndex = 52
        Me.buttContactLocksmith.Text = "Contact Locksmith"
        Me.buttContactLocksmith.UseVisualStyleBackColor = False
        '
        'cb411
        '
        Me.cb411.AutoSize = True
        Me.cb411.Location = New System.Drawing.Point(39, 17)
        Me.cb411.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb411.Name = "cb411"
        Me.cb411.Size = New System.Drawing.Size(92, 24)
        Me.cb411.TabIndex = 53
        Me.cb411.Text = "411 Call"
        Me.cb411.UseVisualStyleBackColor = True
        Me.cb411.Visible = False
        '
        'pHeader
        '
        Me.pHeader.Controls.Add(Me.pClosePW)
        Me.pHeader.Controls.Add(Me.pNotifications)
        Me.pHeader.Controls.Add(Me.lblECommerce)
        Me.pHeader.Controls.Add(Me.lblTimeCode)
        Me.pHeader.Controls.Add(Me.pDigital)
        Me.pHeader.Controls.Add(Me.buttContactLocksmith)
        Me.pHeader.Controls.Add(Me.buttContactTech)
        Me.pHeader.Controls.Add(Me.buttLive)
        Me.pHeader.Controls.Add(Me.lblTitle)
        Me.pHeader.Controls.Add(Me.cb411)
        Me.pHeader.Controls.Add(Me.menu_buttMenu)
        Me.pHeader.Controls.Add(Me.buttComplaint)
    End Sub
End Class
