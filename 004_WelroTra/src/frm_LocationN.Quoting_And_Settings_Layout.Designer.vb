Partial Class frm_LocationN
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Easter Weekend(Sat)", "", "", ""}, -1)
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Easter Day", "", "", ""}, -1)
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"4th July", "", "", ""}, -1)
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Thanksgiving", "", "", ""}, -1)
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Christmas Eve", "", "", ""}, -1)
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Christmas Day", "", "", ""}, -1)
        Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"New Years Eve", "", "", ""}, -1)
        Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"New Years", "", "", ""}, -1)
        Dim ListViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Mardi Gras", "", "", ""}, -1)
        Dim ListViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Labor Day", "", "", ""}, -1)
        Dim ListViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Martin Luther King Day", "", "", ""}, -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_LocationN))
        Me.pricing_TpHoliday.BackColor = System.Drawing.Color.Gainsboro
        Me.pricing_TpHoliday.Controls.Add(Me.Label109)
        Me.pricing_TpHoliday.Controls.Add(Me.Panel40)
        Me.pricing_TpHoliday.Controls.Add(Me.buttAutoPricing)
        Me.pricing_TpHoliday.Controls.Add(Me.lvDiscounts)
        Me.pricing_TpHoliday.Location = New System.Drawing.Point(4, 29)
        Me.pricing_TpHoliday.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pricing_TpHoliday.Name = "pricing_TpHoliday"
        Me.pricing_TpHoliday.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pricing_TpHoliday.Size = New System.Drawing.Size(1482, 782)
        Me.pricing_TpHoliday.TabIndex = 2
        Me.pricing_TpHoliday.Text = "Holiday"
        Me.pricing_TpHoliday.UseVisualStyleBackColor = True
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.White
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Location = New System.Drawing.Point(444, 192)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(498, 299)
        Me.Label109.TabIndex = 48
        Me.Label109.Text = "This section has been moved to the Overrides Tab -> Holidays sub Tab"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel40.Controls.Add(Me.holiday__pEdit)
        Me.Panel40.Controls.Add(Me.gpHolidayPricing)
        Me.Panel40.Controls.Add(Me.Label88)
        Me.Panel40.Controls.Add(Me.lvHolidayPricing)
        Me.Panel40.Enabled = False
        Me.Panel40.Location = New System.Drawing.Point(18, 12)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(726, 378)
        Me.Panel40.TabIndex = 47
        '
        'holiday__pEdit
        '
        Me.holiday__pEdit.Enabled = False
        Me.holiday__pEdit.Image = Global.WelroTra.My.Resources.Resources.pEdit
        Me.holiday__pEdit.Location = New System.Drawing.Point(675, 0)
        Me.holiday__pEdit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.holiday__pEdit.Name = "holiday__pEdit"
        Me.holiday__pEdit.Size = New System.Drawing.Size(46, 49)
        Me.holiday__pEdit.TabIndex = 155
        Me.holiday__pEdit.TabStop = False
        Me.holiday__pEdit.Visible = False
        '
        'gpHolidayPricing
        '
        Me.gpHolidayPricing.Location = New System.Drawing.Point(42, 28)
        Me.gpHolidayPricing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gpHolidayPricing.Name = "gpHolidayPricing"
        Me.gpHolidayPricing.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gpHolidayPricing.Size = New System.Drawing.Size(180, 23)
        Me.gpHolidayPricing.TabIndex = 45
        Me.gpHolidayPricing.TabStop = False
        Me.gpHolidayPricing.Text = "Holiday Pricing"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(202, 337)
        Me.Label88.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(243, 20)
        Me.Label88.TabIndex = 46
        Me.Label88.Text = "***Right click to make changes***"
        '
        'lvHolidayPricing
        '
        Me.lvHolidayPricing.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chDayTitle, Me.chStartDate, Me.chEndDate, Me.chAddPrice})
        Me.lvHolidayPricing.FullRowSelect = True
        Me.lvHolidayPricing.GridLines = True
        Me.lvHolidayPricing.HideSelection = False
        ListViewItem19.StateImageIndex = 0
        ListViewItem20.StateImageIndex = 0
        ListViewItem21.StateImageIndex = 0
        ListViewItem22.StateImageIndex = 0
        ListViewItem23.StateImageIndex = 0
        ListViewItem24.StateImageIndex = 0
        ListViewItem25.StateImageIndex = 0
        ListViewItem26.StateImageIndex = 0
        ListViewItem27.StateImageIndex = 0
        Me.lvHolidayPricing.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24, ListViewItem25, ListViewItem26, ListViewItem27, ListViewItem28, ListViewItem29})
        Me.lvHolidayPricing.LabelEdit = True
        Me.lvHolidayPricing.Location = New System.Drawing.Point(16, 60)
        Me.lvHolidayPricing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvHolidayPricing.Name = "lvHolidayPricing"
        Me.lvHolidayPricing.Size = New System.Drawing.Size(644, 272)
        Me.lvHolidayPricing.TabIndex = 44
        Me.lvHolidayPricing.UseCompatibleStateImageBehavior = False
        Me.lvHolidayPricing.View = System.Windows.Forms.View.Details
        '
        'chDayTitle
        '
        Me.chDayTitle.Text = "Day"
        Me.chDayTitle.Width = 136
        '
        'chStartDate
        '
        Me.chStartDate.Text = "Start"
        Me.chStartDate.Width = 100
        '
        'chEndDate
        '
        Me.chEndDate.Text = "End"
        Me.chEndDate.Width = 100
        '
        'chAddPrice
        '
        Me.chAddPrice.Text = "Extra Charge"
        Me.chAddPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAddPrice.Width = 70
        '
        'buttAutoPricing
        '
        Me.buttAutoPricing.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAutoPricing.ForeColor = System.Drawing.Color.OrangeRed
        Me.buttAutoPricing.Location = New System.Drawing.Point(348, 412)
        Me.buttAutoPricing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttAutoPricing.Name = "buttAutoPricing"
        Me.buttAutoPricing.Size = New System.Drawing.Size(398, 72)
        Me.buttAutoPricing.TabIndex = 23
        Me.buttAutoPricing.Text = "Locksmith Automotive Inputting"
        Me.buttAutoPricing.UseCompatibleTextRendering = True
        Me.buttAutoPricing.Visible = False
        '
        'lvDiscounts
        '
        Me.lvDiscounts.CheckBoxes = True
        Me.lvDiscounts.Columns.Add("Discount", 200)
        Me.lvDiscounts.Columns.Add("Amount", 90)
        Me.lvDiscounts.FullRowSelect = True
        Me.lvDiscounts.GridLines = True
        Me.lvDiscounts.HideSelection = False
        Me.lvDiscounts.LabelEdit = True
        Me.lvDiscounts.Location = New System.Drawing.Point(1148, 17)
        Me.lvDiscounts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvDiscounts.Name = "lvDiscounts"
        Me.lvDiscounts.Size = New System.Drawing.Size(310, 170)
        Me.lvDiscounts.TabIndex = 5
        Me.lvDiscounts.UseCompatibleStateImageBehavior = False
        Me.lvDiscounts.View = System.Windows.Forms.View.Details
        Me.lvDiscounts.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel22)
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Size = New System.Drawing.Size(1482, 747)
        Me.TabPage2.TabIndex = 6
        Me.TabPage2.Text = "Locksmith Quoting"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel22
        '
        Me.Panel22.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel22.Controls.Add(Me.rbQ__Use_Mixed)
        Me.Panel22.Controls.Add(Me.GroupBox6)
        Me.Panel22.Controls.Add(Me.rbQ__Use_LSQuoter)
        Me.Panel22.Controls.Add(Me.rbQ__Use_LSConnect)
        Me.Panel22.Location = New System.Drawing.Point(15, 9)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(223, 714)
        Me.Panel22.TabIndex = 94
        '
        'rbQ__Use_Mixed
        '
        Me.rbQ__Use_Mixed.AutoSize = True
        Me.rbQ__Use_Mixed.Location = New System.Drawing.Point(21, 138)
        Me.rbQ__Use_Mixed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbQ__Use_Mixed.Name = "rbQ__Use_Mixed"
        Me.rbQ__Use_Mixed.Size = New System.Drawing.Size(68, 24)
        Me.rbQ__Use_Mixed.TabIndex = 94
        Me.rbQ__Use_Mixed.TabStop = True
        Me.rbQ__Use_Mixed.Text = "Both"
        Me.rbQ__Use_Mixed.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(16, 18)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox6.Size = New System.Drawing.Size(180, 23)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Setup"
        '
        'rbQ__Use_LSQuoter
        '
        Me.rbQ__Use_LSQuoter.AutoSize = True
        Me.rbQ__Use_LSQuoter.Location = New System.Drawing.Point(21, 103)
        Me.rbQ__Use_LSQuoter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbQ__Use_LSQuoter.Name = "rbQ__Use_LSQuoter"
        Me.rbQ__Use_LSQuoter.Size = New System.Drawing.Size(158, 24)
        Me.rbQ__Use_LSQuoter.TabIndex = 93
        Me.rbQ__Use_LSQuoter.TabStop = True
        Me.rbQ__Use_LSQuoter.Text = "LS Pricing Quoter"
        Me.rbQ__Use_LSQuoter.UseVisualStyleBackColor = True
        '
        'rbQ__Use_LSConnect
        '
        Me.rbQ__Use_LSConnect.AutoSize = True
        Me.rbQ__Use_LSConnect.Location = New System.Drawing.Point(21, 68)
        Me.rbQ__Use_LSConnect.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbQ__Use_LSConnect.Name = "rbQ__Use_LSConnect"
        Me.rbQ__Use_LSConnect.Size = New System.Drawing.Size(118, 24)
        Me.rbQ__Use_LSConnect.TabIndex = 92
        Me.rbQ__Use_LSConnect.TabStop = True
        Me.rbQ__Use_LSConnect.Text = "LS Connect"
        Me.rbQ__Use_LSConnect.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label89)
        Me.Panel4.Controls.Add(Me.cbLORRILIA_Use_Pulsar_Tcs)
        Me.Panel4.Controls.Add(Me.buttEdit)
        Me.Panel4.Controls.Add(Me.gxLSCenters)
        Me.Panel4.Controls.Add(Me.txtPricingCode)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.GroupBox17)
        Me.Panel4.Location = New System.Drawing.Point(244, 9)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(819, 714)
        Me.Panel4.TabIndex = 91
        '
        'Label89
        '
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(482, 140)
        Me.Label89.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(250, 66)
        Me.Label89.TabIndex = 84
        Me.Label89.Text = "-Full Charge box under Auto Locksmith Service will be used as the base charge."
        '
        'cbLORRILIA_Use_Pulsar_Tcs
        '
        Me.cbLORRILIA_Use_Pulsar_Tcs.Location = New System.Drawing.Point(471, 60)
        Me.cbLORRILIA_Use_Pulsar_Tcs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbLORRILIA_Use_Pulsar_Tcs.Name = "cbLORRILIA_Use_Pulsar_Tcs"
        Me.cbLORRILIA_Use_Pulsar_Tcs.Size = New System.Drawing.Size(327, 75)
        Me.cbLORRILIA_Use_Pulsar_Tcs.TabIndex = 83
        Me.cbLORRILIA_Use_Pulsar_Tcs.Text = "Use Pulsar's Service Timecodes instead of the Profile Bulti-in Timecodes"
        '
        'buttEdit
        '
        Me.buttEdit.Location = New System.Drawing.Point(279, 60)
        Me.buttEdit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttEdit.Name = "buttEdit"
        Me.buttEdit.Size = New System.Drawing.Size(135, 35)
        Me.buttEdit.TabIndex = 12
        Me.buttEdit.Text = "Open Profile"
        Me.buttEdit.UseVisualStyleBackColor = True
        '
        'gxLSCenters
        '
        Me.gxLSCenters.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gxLSCenters.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxLSCenters.GroupByBoxVisible = False
        Me.gxLSCenters.Location = New System.Drawing.Point(27, 137)
        Me.gxLSCenters.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxLSCenters.Name = "gxLSCenters"
        Me.gxLSCenters.Size = New System.Drawing.Size(387, 568)
        Me.gxLSCenters.TabIndex = 11
        '
        'txtPricingCode
        '
        Me.txtPricingCode.Location = New System.Drawing.Point(27, 97)
        Me.txtPricingCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPricingCode.Name = "txtPricingCode"
        Me.txtPricingCode.Size = New System.Drawing.Size(385, 26)
        Me.txtPricingCode.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(28, 75)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 20)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "Pricing Code"
        '
        'GroupBox17
        '
        Me.GroupBox17.Location = New System.Drawing.Point(50, 18)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox17.Size = New System.Drawing.Size(180, 23)
        Me.GroupBox17.TabIndex = 8
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Locksmith Connect"
        '
        'tpPricing__Digital_Dispatching
        '
        Me.tpPricing__Digital_Dispatching.Controls.Add(Me.txtDigital_Contact_Number)
        Me.tpPricing__Digital_Dispatching.Controls.Add(Me.cbDigital__Transmit_GOA)
        Me.tpPricing__Digital_Dispatching.Controls.Add(Me.cbDigital_Location_Loc)
        Me.tpPricing__Digital_Dispatching.Controls.Add(Me.cbTorsarixGPS)
        Me.tpPricing__Digital_Dispatching.Controls.Add(Me.Label94)
        Me.tpPricing__Digital_Dispatching.Location = New System.Drawing.Point(4, 29)
        Me.tpPricing__Digital_Dispatching.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpPricing__Digital_Dispatching.Name = "tpPricing__Digital_Dispatching"
        Me.tpPricing__Digital_Dispatching.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpPricing__Digital_Dispatching.Size = New System.Drawing.Size(1482, 782)
        Me.tpPricing__Digital_Dispatching.TabIndex = 7
        Me.tpPricing__Digital_Dispatching.Text = "Digital Dispatching"
        Me.tpPricing__Digital_Dispatching.UseVisualStyleBackColor = True
        '
        'txtDigital_Contact_Number
        '
        Me.txtDigital_Contact_Number.Location = New System.Drawing.Point(1060, 272)
        Me.txtDigital_Contact_Number.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDigital_Contact_Number.Name = "txtDigital_Contact_Number"
        Me.txtDigital_Contact_Number.Size = New System.Drawing.Size(284, 26)
        Me.txtDigital_Contact_Number.TabIndex = 95
        '
        'cbDigital__Transmit_GOA
        '
        Me.cbDigital__Transmit_GOA.Location = New System.Drawing.Point(1065, 198)
        Me.cbDigital__Transmit_GOA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbDigital__Transmit_GOA.Name = "cbDigital__Transmit_GOA"
        Me.cbDigital__Transmit_GOA.Size = New System.Drawing.Size(326, 42)
        Me.cbDigital__Transmit_GOA.TabIndex = 94
        Me.cbDigital__Transmit_GOA.Text = "Transmit Information on GOAs to Clubs"
        '
        'cbDigital_Location_Loc
        '
        Me.cbDigital_Location_Loc.Location = New System.Drawing.Point(1065, 97)
        Me.cbDigital_Location_Loc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbDigital_Location_Loc.Name = "cbDigital_Location_Loc"
        Me.cbDigital_Location_Loc.Size = New System.Drawing.Size(255, 92)
        Me.cbDigital_Location_Loc.TabIndex = 93
        Me.cbDigital_Location_Loc.Text = "Location Lock:  When taking a digital, the digital can ONLY be sent to this location."
        '
        'cbTorsarixGPS
        '
        Me.cbTorsarixGPS.Location = New System.Drawing.Point(1065, 9)
        Me.cbTorsarixGPS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbTorsarixGPS.Name = "cbTorsarixGPS"
        Me.cbTorsarixGPS.Size = New System.Drawing.Size(237, 92)
        Me.cbTorsarixGPS.TabIndex = 92
        Me.cbTorsarixGPS.Text = "Enable GPS Tracking for digital accounts" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(1060, 245)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(302, 28)
        Me.Label94.TabIndex = 96
        Me.Label94.Text = "Contact Number for Digital Accounts"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tpSchduling
        '
        Me.tpSchduling.Controls.Add(Me.Label57)
        Me.tpSchduling.Controls.Add(Me.cmbSchedule_System)
        Me.tpSchduling.Location = New System.Drawing.Point(4, 29)
        Me.tpSchduling.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpSchduling.Name = "tpSchduling"
        Me.tpSchduling.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpSchduling.Size = New System.Drawing.Size(1482, 782)
        Me.tpSchduling.TabIndex = 8
        Me.tpSchduling.Text = "Scheduling"
        Me.tpSchduling.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ForeColor = System.Drawing.Color.DimGray
        Me.Label57.Location = New System.Drawing.Point(51, 60)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(133, 20)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "Schedule System"
        '
        'cmbSchedule_System
        '
        Me.cmbSchedule_System.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSchedule_System.Enabled = False
        Me.cmbSchedule_System.FormattingEnabled = True
        Me.cmbSchedule_System.Items.AddRange(New Object() {"Disabled", "Slots", "Individual"})
        Me.cmbSchedule_System.Location = New System.Drawing.Point(44, 80)
        Me.cmbSchedule_System.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbSchedule_System.Name = "cmbSchedule_System"
        Me.cmbSchedule_System.Size = New System.Drawing.Size(264, 28)
        Me.cmbSchedule_System.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.shopper_cbLocksmithOnly)
        Me.TabPage3.Controls.Add(Me.Label84)
        Me.TabPage3.Controls.Add(Me.Label83)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.shopper_cbActivate)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Size = New System.Drawing.Size(1482, 782)
        Me.TabPage3.TabIndex = 9
        Me.TabPage3.Text = "Shopper Calls"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'shopper_cbLocksmithOnly
        '
        Me.shopper_cbLocksmithOnly.AutoSize = True
        Me.shopper_cbLocksmithOnly.Location = New System.Drawing.Point(110, 285)
        Me.shopper_cbLocksmithOnly.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.shopper_cbLocksmithOnly.Name = "shopper_cbLocksmithOnly"
        Me.shopper_cbLocksmithOnly.Size = New System.Drawing.Size(180, 24)
        Me.shopper_cbLocksmithOnly.TabIndex = 4
        Me.shopper_cbLocksmithOnly.Text = "Locksmith Calls Only"
        Me.shopper_cbLocksmithOnly.UseVisualStyleBackColor = True
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(105, 260)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(235, 20)
        Me.Label84.TabIndex = 3
        Me.Label84.Text = "-Must have not have an account"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(105, 237)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(354, 20)
        Me.Label83.TabIndex = 2
        Me.Label83.Text = "-Must have a phone number Callback or Caller ID"
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label59.Location = New System.Drawing.Point(58, 42)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(279, 129)
        Me.Label59.TabIndex = 1
        Me.Label59.Text = "When a call is closed as a Quote, Pulsar will automatically dispatch out a Shopper version of that call."
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'shopper_cbActivate
        '
        Me.shopper_cbActivate.AutoSize = True
        Me.shopper_cbActivate.Location = New System.Drawing.Point(80, 206)
        Me.shopper_cbActivate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.shopper_cbActivate.Name = "shopper_cbActivate"
        Me.shopper_cbActivate.Size = New System.Drawing.Size(195, 24)
        Me.shopper_cbActivate.TabIndex = 0
        Me.shopper_cbActivate.Text = "Activate Shopper Calls"
        Me.shopper_cbActivate.UseVisualStyleBackColor = True
        '
        'tpDigitalInvoice
        '
        Me.tpDigitalInvoice.Controls.Add(Me.Label87)
        Me.tpDigitalInvoice.Controls.Add(Me.Label86)
        Me.tpDigitalInvoice.Controls.Add(Me.PictureBox1)
        Me.tpDigitalInvoice.Controls.Add(Me.Label85)
        Me.tpDigitalInvoice.Controls.Add(Me.Panel60)
        Me.tpDigitalInvoice.Location = New System.Drawing.Point(4, 29)
        Me.tpDigitalInvoice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpDigitalInvoice.Name = "tpDigitalInvoice"
        Me.tpDigitalInvoice.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpDigitalInvoice.Size = New System.Drawing.Size(1482, 782)
        Me.tpDigitalInvoice.TabIndex = 10
        Me.tpDigitalInvoice.Text = "Digital Invoice Header"
        Me.tpDigitalInvoice.UseVisualStyleBackColor = True
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(66, 18)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(1324, 82)
        Me.Label87.TabIndex = 4
        Me.Label87.Text = "Fill in the boxes below to customize your header.  The example below is only meant as a reference, you can populate the boxes in any way that suits your needs. "
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ForeColor = System.Drawing.Color.DimGray
        Me.Label86.Location = New System.Drawing.Point(21, 440)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(127, 20)
        Me.Label86.TabIndex = 3
        Me.Label86.Text = "Example Header"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(18, 460)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1422, 209)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.ForeColor = System.Drawing.Color.DimGray
        Me.Label85.Location = New System.Drawing.Point(21, 117)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(175, 20)
        Me.Label85.TabIndex = 1
        Me.Label85.Text = "Receipt/Invoice Header"
        '
        'Panel60
        '
        Me.Panel60.BackgroundImage = CType(resources.GetObject("Panel60.BackgroundImage"), System.Drawing.Image)
        Me.Panel60.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel60.Controls.Add(Me.txtDI_Box6)
        Me.Panel60.Controls.Add(Me.txtDI_Box5)
        Me.Panel60.Controls.Add(Me.txtDI_Box4)
        Me.Panel60.Controls.Add(Me.txtDI_Box3)
        Me.Panel60.Controls.Add(Me.txtDI_Box2)
        Me.Panel60.Controls.Add(Me.txtDI_Box1)
        Me.Panel60.Controls.Add(Me.txtDI_Title)
        Me.Panel60.Location = New System.Drawing.Point(18, 137)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(1422, 262)
        Me.Panel60.TabIndex = 0
        '
        'txtDI_Box6
        '
        Me.txtDI_Box6.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.txtDI_Box6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Box6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Box6.Location = New System.Drawing.Point(1008, 222)
        Me.txtDI_Box6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Box6.MaxLength = 100
        Me.txtDI_Box6.Name = "txtDI_Box6"
        Me.txtDI_Box6.Size = New System.Drawing.Size(338, 26)
        Me.txtDI_Box6.TabIndex = 6
        '
        'txtDI_Box5
        '
        Me.txtDI_Box5.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.txtDI_Box5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Box5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Box5.Location = New System.Drawing.Point(1008, 188)
        Me.txtDI_Box5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Box5.MaxLength = 100
        Me.txtDI_Box5.Name = "txtDI_Box5"
        Me.txtDI_Box5.Size = New System.Drawing.Size(338, 26)
        Me.txtDI_Box5.TabIndex = 5
        '
        'txtDI_Box4
        '
        Me.txtDI_Box4.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.txtDI_Box4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Box4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Box4.Location = New System.Drawing.Point(522, 222)
        Me.txtDI_Box4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Box4.MaxLength = 100
        Me.txtDI_Box4.Name = "txtDI_Box4"
        Me.txtDI_Box4.Size = New System.Drawing.Size(338, 26)
        Me.txtDI_Box4.TabIndex = 4
        '
        'txtDI_Box3
        '
        Me.txtDI_Box3.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.txtDI_Box3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Box3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Box3.Location = New System.Drawing.Point(522, 188)
        Me.txtDI_Box3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Box3.MaxLength = 100
        Me.txtDI_Box3.Name = "txtDI_Box3"
        Me.txtDI_Box3.Size = New System.Drawing.Size(338, 26)
        Me.txtDI_Box3.TabIndex = 3
        '
        'txtDI_Box2
        '
        Me.txtDI_Box2.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.txtDI_Box2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Box2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Box2.Location = New System.Drawing.Point(22, 222)
        Me.txtDI_Box2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Box2.MaxLength = 100
        Me.txtDI_Box2.Name = "txtDI_Box2"
        Me.txtDI_Box2.Size = New System.Drawing.Size(338, 26)
        Me.txtDI_Box2.TabIndex = 2
        '
        'txtDI_Box1
        '
        Me.txtDI_Box1.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.txtDI_Box1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Box1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Box1.Location = New System.Drawing.Point(22, 188)
        Me.txtDI_Box1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Box1.MaxLength = 100
        Me.txtDI_Box1.Name = "txtDI_Box1"
        Me.txtDI_Box1.Size = New System.Drawing.Size(338, 26)
        Me.txtDI_Box1.TabIndex = 1
        '
        'txtDI_Title
        '
        Me.txtDI_Title.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.txtDI_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDI_Title.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Title.Location = New System.Drawing.Point(22, 105)
        Me.txtDI_Title.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Title.MaxLength = 50
        Me.txtDI_Title.Name = "txtDI_Title"
        Me.txtDI_Title.Size = New System.Drawing.Size(838, 40)
        Me.txtDI_Title.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel7)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Size = New System.Drawing.Size(1482, 782)
        Me.TabPage1.TabIndex = 11
        Me.TabPage1.Text = "Digital Invoicing"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.cbIncludeTaxes_When_Quoted)
        Me.Panel7.Controls.Add(Me.GroupBox8)
        Me.Panel7.Location = New System.Drawing.Point(290, 9)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(246, 744)
        Me.Panel7.TabIndex = 91
        '
        'cbIncludeTaxes_When_Quoted
        '
        Me.cbIncludeTaxes_When_Quoted.Location = New System.Drawing.Point(27, 58)
        Me.cbIncludeTaxes_When_Quoted.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbIncludeTaxes_When_Quoted.Name = "cbIncludeTaxes_When_Quoted"
        Me.cbIncludeTaxes_When_Quoted.Size = New System.Drawing.Size(190, 66)
        Me.cbIncludeTaxes_When_Quoted.TabIndex = 84
        Me.cbIncludeTaxes_When_Quoted.Text = "Include Taxes on Quoted Amount"
        '
        'GroupBox8
        '
        Me.GroupBox8.Location = New System.Drawing.Point(42, 23)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Size = New System.Drawing.Size(180, 23)
        Me.GroupBox8.TabIndex = 9
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "New Call Screen"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.buttShowExample_ConvFee_Cash)
        Me.Panel1.Controls.Add(Me.buttShowExample_ConvFee_CC)
        Me.Panel1.Controls.Add(Me.txtConvenienceFee)
        Me.Panel1.Controls.Add(Me.Label115)
        Me.Panel1.Controls.Add(Me.Label113)
        Me.Panel1.Controls.Add(Me.Label112)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.cbServicesRendered)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.Label114)
        Me.Panel1.Controls.Add(Me.Label116)
        Me.Panel1.Controls.Add(Me.Label104)
        Me.Panel1.Controls.Add(Me.cbTreat_Roadside_As_Locksmith)
        Me.Panel1.Location = New System.Drawing.Point(9, 9)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(246, 744)
        Me.Panel1.TabIndex = 90
        '
        'buttShowExample_ConvFee_Cash
        '
        Me.buttShowExample_ConvFee_Cash.Location = New System.Drawing.Point(92, 472)
        Me.buttShowExample_ConvFee_Cash.Name = "buttShowExample_ConvFee_Cash"
        Me.buttShowExample_ConvFee_Cash.Size = New System.Drawing.Size(116, 34)
        Me.buttShowExample_ConvFee_Cash.TabIndex = 97
        Me.buttShowExample_ConvFee_Cash.Text = "Show me"
        Me.buttShowExample_ConvFee_Cash.UseVisualStyleBackColor = True
        '
        'buttShowExample_ConvFee_CC
        '
        Me.buttShowExample_ConvFee_CC.Location = New System.Drawing.Point(92, 303)
        Me.buttShowExample_ConvFee_CC.Name = "buttShowExample_ConvFee_CC"
        Me.buttShowExample_ConvFee_CC.Size = New System.Drawing.Size(116, 34)
        Me.buttShowExample_ConvFee_CC.TabIndex = 96
        Me.buttShowExample_ConvFee_CC.Text = "Show me"
        Me.buttShowExample_ConvFee_CC.UseVisualStyleBackColor = True
        '
        'txtConvenienceFee
        '
        Me.txtConvenienceFee.Location = New System.Drawing.Point(14, 207)
        Me.txtConvenienceFee.Name = "txtConvenienceFee"
        Me.txtConvenienceFee.Size = New System.Drawing.Size(73, 26)
        Me.txtConvenienceFee.TabIndex = 91
        Me.txtConvenienceFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label115
        '
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(13, 350)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(210, 131)
        Me.Label115.TabIndex = 94
        Me.Label115.Text = "When a tech selects Cash or Check, the bump described above is included as well as a new lineitem ""Cash Discount"" with the ""Convenience Fee"" amount"
        '
        'Label113
        '
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(13, 167)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(175, 43)
        Me.Label113.TabIndex = 92
        Me.Label113.Text = "Convenience" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fee"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label112
        '
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(12, 235)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(210, 91)
        Me.Label112.TabIndex = 90
        Me.Label112.Text = "When a tech selects CC, the total (parts + labor + tax) will increase by the percentage set above."
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(26, 560)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox5.Size = New System.Drawing.Size(180, 23)
        Me.GroupBox5.TabIndex = 88
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Digital Receipts"
        '
        'cbServicesRendered
        '
        Me.cbServicesRendered.Location = New System.Drawing.Point(10, 590)
        Me.cbServicesRendered.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbServicesRendered.Name = "cbServicesRendered"
        Me.cbServicesRendered.Size = New System.Drawing.Size(230, 140)
        Me.cbServicesRendered.TabIndex = 86
        Me.cbServicesRendered.Text = "Replace all labor line items with a single 'Services Rendered' line item totally all removed labor line items."
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(28, 23)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox3.Size = New System.Drawing.Size(180, 23)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Digital Invoices"
        '
        'Label114
        '
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(88, 194)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(45, 36)
        Me.Label114.TabIndex = 93
        Me.Label114.Text = "%"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label116
        '
        Me.Label116.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(10, 161)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(216, 358)
        Me.Label116.TabIndex = 95
        '
        'Label104
        '
        Me.Label104.ForeColor = System.Drawing.Color.DimGray
        Me.Label104.Location = New System.Drawing.Point(12, 98)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(210, 75)
        Me.Label104.TabIndex = 85
        Me.Label104.Text = "*Digital Invoices will show services as labor line items."
        '
        'cbTreat_Roadside_As_Locksmith
        '
        Me.cbTreat_Roadside_As_Locksmith.Location = New System.Drawing.Point(16, 54)
        Me.cbTreat_Roadside_As_Locksmith.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbTreat_Roadside_As_Locksmith.Name = "cbTreat_Roadside_As_Locksmith"
        Me.cbTreat_Roadside_As_Locksmith.Size = New System.Drawing.Size(190, 66)
        Me.cbTreat_Roadside_As_Locksmith.TabIndex = 84
        Me.cbTreat_Roadside_As_Locksmith.Text = "Itemize Roadside"
        '
        'tpSettings
        '
        Me.tpSettings.AutoScroll = True
        Me.tpSettings.BackColor = System.Drawing.Color.Gainsboro
        Me.tpSettings.Controls.Add(Me.Panel54)
        Me.tpSettings.Controls.Add(Me.pMisc)
        Me.tpSettings.Controls.Add(Me.pLocColor)
        Me.tpSettings.Location = New System.Drawing.Point(4, 49)
        Me.tpSettings.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpSettings.Size = New System.Drawing.Size(1498, 790)
        Me.tpSettings.TabIndex = 1
        Me.tpSettings.Text = "Settings"
        '
        'Panel54
        '
        Me.Panel54.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel54.Location = New System.Drawing.Point(1148, 3)
        Me.Panel54.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(318, 452)
        Me.Panel54.TabIndex = 89
        '
        'pMisc
        '
        Me.pMisc.Controls.Add(Me.buttAltMap)
        Me.pMisc.Controls.Add(Me.Panel14)
        Me.pMisc.Controls.Add(Me.Panel20)
        Me.pMisc.Controls.Add(Me.Panel21)
        Me.pMisc.Controls.Add(Me.Panel18)
        Me.pMisc.Controls.Add(Me.Panel16)
        Me.pMisc.Controls.Add(Me.Panel15)
        Me.pMisc.Controls.Add(Me.Panel19)
        Me.pMisc.Controls.Add(Me.Panel17)
        Me.pMisc.Location = New System.Drawing.Point(0, 0)
        Me.pMisc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pMisc.Name = "pMisc"
        Me.pMisc.Size = New System.Drawing.Size(1146, 795)
        Me.pMisc.TabIndex = 88
        '
        'buttAltMap
        '
        Me.buttAltMap.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttAltMap.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAltMap.ForeColor = System.Drawing.Color.MediumBlue
        Me.buttAltMap.Location = New System.Drawing.Point(387, 734)
        Me.buttAltMap.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttAltMap.Name = "buttAltMap"
        Me.buttAltMap.Size = New System.Drawing.Size(244, 46)
        Me.buttAltMap.TabIndex = 45
        Me.buttAltMap.Text = "Alt Zones"
        Me.buttAltMap.UseCompatibleTextRendering = True
        Me.buttAltMap.UseVisualStyleBackColor = False
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.buttViewOnly)
        Me.Panel14.Controls.Add(Me.buttChangeMessages)
        Me.Panel14.Controls.Add(Me.buttZones)
        Me.Panel14.Controls.Add(Me.buttZonesv2)
        Me.Panel14.Controls.Add(Me.cbTreat_All_jobs_as_LS)
        Me.Panel14.Controls.Add(Me.buttHelpSettings)
        Me.Panel14.Controls.Add(Me.buttRedownloadMap)
        Me.Panel14.Location = New System.Drawing.Point(366, 649)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(774, 136)
        Me.Panel14.TabIndex = 88
        '
        'buttViewOnly
        '
        Me.buttViewOnly.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttViewOnly.ForeColor = System.Drawing.Color.MediumBlue
        Me.buttViewOnly.Location = New System.Drawing.Point(261, 9)
        Me.buttViewOnly.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttViewOnly.Name = "buttViewOnly"
        Me.buttViewOnly.Size = New System.Drawing.Size(57, 118)
        Me.buttViewOnly.TabIndex = 45
        Me.buttViewOnly.Text = "View Only"
        Me.buttViewOnly.UseCompatibleTextRendering = True
        '
        'buttChangeMessages
        '
        Me.buttChangeMessages.Enabled = False
        Me.buttChangeMessages.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttChangeMessages.ForeColor = System.Drawing.Color.MediumBlue
        Me.buttChangeMessages.Location = New System.Drawing.Point(316, 9)
        Me.buttChangeMessages.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttChangeMessages.Name = "buttChangeMessages"
        Me.buttChangeMessages.Size = New System.Drawing.Size(244, 118)
        Me.buttChangeMessages.TabIndex = 19
        Me.buttChangeMessages.Text = "Service Notes && Messages"
        Me.buttChangeMessages.UseCompatibleTextRendering = True
        '
        'buttZones
        '
        Me.buttZones.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttZones.ForeColor = System.Drawing.Color.MediumBlue
        Me.buttZones.Location = New System.Drawing.Point(18, 9)
        Me.buttZones.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttZones.Name = "buttZones"
        Me.buttZones.Size = New System.Drawing.Size(244, 74)
        Me.buttZones.TabIndex = 20
        Me.buttZones.Text = "Zones"
        Me.buttZones.UseCompatibleTextRendering = True
        '
        'buttZonesv2
        '
        Me.buttZonesv2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttZonesv2.ForeColor = System.Drawing.Color.MediumBlue
        Me.buttZonesv2.Location = New System.Drawing.Point(560, 9)
        Me.buttZonesv2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttZonesv2.Name = "buttZonesv2"
        Me.buttZonesv2.Size = New System.Drawing.Size(206, 118)
        Me.buttZonesv2.TabIndex = 92
        Me.buttZonesv2.Text = "Convert Map to v2"
        Me.buttZonesv2.UseCompatibleTextRendering = True
        '
        'cbTreat_All_jobs_as_LS
        '
        Me.cbTreat_All_jobs_as_LS.Location = New System.Drawing.Point(564, 66)
        Me.cbTreat_All_jobs_as_LS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbTreat_All_jobs_as_LS.Name = "cbTreat_All_jobs_as_LS"
        Me.cbTreat_All_jobs_as_LS.Size = New System.Drawing.Size(150, 49)
        Me.cbTreat_All_jobs_as_LS.TabIndex = 91
        Me.cbTreat_All_jobs_as_LS.Text = "Treat ALL jobs as Locksmith"
        Me.cbTreat_All_jobs_as_LS.Visible = False
        '
        'buttHelpSettings
        '
        Me.buttHelpSettings.BackColor = System.Drawing.Color.White
        Me.buttHelpSettings.ForeColor = System.Drawing.Color.DodgerBlue
        Me.buttHelpSettings.Image = Global.WelroTra.My.Resources.Resources.help2
        Me.buttHelpSettings.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttHelpSettings.Location = New System.Drawing.Point(680, 8)
        Me.buttHelpSettings.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttHelpSettings.Name = "buttHelpSettings"
        Me.buttHelpSettings.Size = New System.Drawing.Size(88, 98)
        Me.buttHelpSettings.TabIndex = 84
        Me.buttHelpSettings.Text = "Need Help?"
        Me.buttHelpSettings.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ttCallShow.SetToolTip(Me.buttHelpSettings, "Left click full screen | Right click for strip")
        Me.buttHelpSettings.UseVisualStyleBackColor = False
        '
        'buttRedownloadMap
        '
        Me.buttRedownloadMap.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttRedownloadMap.ForeColor = System.Drawing.Color.MediumBlue
        Me.buttRedownloadMap.Location = New System.Drawing.Point(560, 9)
        Me.buttRedownloadMap.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttRedownloadMap.Name = "buttRedownloadMap"
        Me.buttRedownloadMap.Size = New System.Drawing.Size(206, 118)
        Me.buttRedownloadMap.TabIndex = 93
        Me.buttRedownloadMap.Text = "Redownload Map"
        Me.buttRedownloadMap.UseCompatibleTextRendering = True
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel20.Controls.Add(Me.Label63)
        Me.Panel20.Controls.Add(Me.Label62)
        Me.Panel20.Controls.Add(Me.GroupBox21)
        Me.Panel20.Controls.Add(Me.Label61)
        Me.Panel20.Controls.Add(Me.cmbAutoCloseHours)
        Me.Panel20.Controls.Add(Me.Label60)
        Me.Panel20.Location = New System.Drawing.Point(752, 5)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(384, 126)
        Me.Panel20.TabIndex = 94
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(183, 71)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(192, 57)
        Me.Label63.TabIndex = 53
        Me.Label63.Text = "Scheduled: 1 Month of scheduled date"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(174, 45)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(195, 25)
        Me.Label62.TabIndex = 52
        Me.Label62.Text = "Call Required: 1 Week"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox21
        '
        Me.GroupBox21.Location = New System.Drawing.Point(27, 15)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox21.Size = New System.Drawing.Size(224, 23)
        Me.GroupBox21.TabIndex = 51
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Auto Server Close Delays"
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(114, 69)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(84, 25)
        Me.Label61.TabIndex = 26
        Me.Label61.Text = "hr(s)"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbAutoCloseHours
        '
        Me.cmbAutoCloseHours.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAutoCloseHours.FormattingEnabled = True
        Me.cmbAutoCloseHours.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.cmbAutoCloseHours.Location = New System.Drawing.Point(27, 66)
        Me.cmbAutoCloseHours.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbAutoCloseHours.Name = "cmbAutoCloseHours"
        Me.cmbAutoCloseHours.Size = New System.Drawing.Size(84, 28)
        Me.cmbAutoCloseHours.TabIndex = 25
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(24, 42)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(132, 25)
        Me.Label60.TabIndex = 24
        Me.Label60.Text = "Roadside"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel21.Controls.Add(Me.txtPalCheck)
        Me.Panel21.Controls.Add(Me.txtSFAFranID)
        Me.Panel21.Controls.Add(Me.Label10)
        Me.Panel21.Controls.Add(Me.Label20)
        Me.Panel21.Controls.Add(Me.txtFOOAdjust)
        Me.Panel21.Controls.Add(Me.cmbCenter)
        Me.Panel21.Controls.Add(Me.txtPopulation)
        Me.Panel21.Controls.Add(Me.GroupBox4)
        Me.Panel21.Controls.Add(Me.txtLocationPointer)
        Me.Panel21.Controls.Add(Me.Label92)
        Me.Panel21.Controls.Add(Me.Label149)
        Me.Panel21.Controls.Add(Me.Label147)
        Me.Panel21.Location = New System.Drawing.Point(752, 140)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(384, 249)
        Me.Panel21.TabIndex = 95
        '
        'txtPalCheck
        '
        Me.txtPalCheck.Location = New System.Drawing.Point(16, 209)
        Me.txtPalCheck.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPalCheck.Name = "txtPalCheck"
        Me.txtPalCheck.Size = New System.Drawing.Size(260, 26)
        Me.txtPalCheck.TabIndex = 39
        '
        'txtSFAFranID
        '
        Me.txtSFAFranID.Location = New System.Drawing.Point(230, 169)
        Me.txtSFAFranID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSFAFranID.Name = "txtSFAFranID"
        Me.txtSFAFranID.Size = New System.Drawing.Size(97, 26)
        Me.txtSFAFranID.TabIndex = 87
        Me.txtSFAFranID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(20, 188)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(250, 25)
        Me.Label10.TabIndex = 91
        Me.Label10.Text = "TalvaDex Webpage Title"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(232, 146)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(154, 25)
        Me.Label20.TabIndex = 90
        Me.Label20.Text = "SFA Fran ID"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtFOOAdjust
        '
        Me.txtFOOAdjust.Location = New System.Drawing.Point(16, 118)
        Me.txtFOOAdjust.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFOOAdjust.Name = "txtFOOAdjust"
        Me.txtFOOAdjust.Size = New System.Drawing.Size(97, 26)
        Me.txtFOOAdjust.TabIndex = 86
        Me.txtFOOAdjust.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbCenter
        '
        Me.cmbCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCenter.FormattingEnabled = True
        Me.cmbCenter.Location = New System.Drawing.Point(16, 88)
        Me.cmbCenter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbCenter.Name = "cmbCenter"
        Me.cmbCenter.Size = New System.Drawing.Size(204, 28)
        Me.cmbCenter.TabIndex = 51
        '
        'txtPopulation
        '
        Me.txtPopulation.Location = New System.Drawing.Point(16, 58)
        Me.txtPopulation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPopulation.Name = "txtPopulation"
        Me.txtPopulation.Size = New System.Drawing.Size(204, 26)
        Me.txtPopulation.TabIndex = 42
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(42, 26)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox4.Size = New System.Drawing.Size(180, 23)
        Me.GroupBox4.TabIndex = 40
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Other Settings"
        '
        'txtLocationPointer
        '
        Me.txtLocationPointer.Location = New System.Drawing.Point(16, 148)
        Me.txtLocationPointer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLocationPointer.Name = "txtLocationPointer"
        Me.txtLocationPointer.Size = New System.Drawing.Size(79, 26)
        Me.txtLocationPointer.TabIndex = 39
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(225, 60)
        Me.Label92.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(154, 25)
        Me.Label92.TabIndex = 43
        Me.Label92.Text = "Location Population"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label149
        '
        Me.Label149.Location = New System.Drawing.Point(225, 91)
        Me.Label149.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(154, 25)
        Me.Label149.TabIndex = 90
        Me.Label149.Text = "Dispatch Center"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label147
        '
        Me.Label147.Location = New System.Drawing.Point(116, 120)
        Me.Label147.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(154, 25)
        Me.Label147.TabIndex = 87
        Me.Label147.Text = "411 Charge"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.txtShare_Loc_ID)
        Me.Panel18.Controls.Add(Me.cbAllowTeamwork)
        Me.Panel18.Controls.Add(Me.Label287)
        Me.Panel18.Controls.Add(Me.Label288)
        Me.Panel18.Location = New System.Drawing.Point(369, 5)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(370, 124)
        Me.Panel18.TabIndex = 92
        '
        'txtShare_Loc_ID
        '
        Me.txtShare_Loc_ID.Location = New System.Drawing.Point(126, 82)
        Me.txtShare_Loc_ID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtShare_Loc_ID.Name = "txtShare_Loc_ID"
        Me.txtShare_Loc_ID.ReadOnly = True
        Me.txtShare_Loc_ID.Size = New System.Drawing.Size(218, 26)
        Me.txtShare_Loc_ID.TabIndex = 52
        Me.ttCallShow.SetToolTip(Me.txtShare_Loc_ID, "Location's Initials")
        '
        'cbAllowTeamwork
        '
        Me.cbAllowTeamwork.Location = New System.Drawing.Point(40, 49)
        Me.cbAllowTeamwork.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbAllowTeamwork.Name = "cbAllowTeamwork"
        Me.cbAllowTeamwork.Size = New System.Drawing.Size(168, 25)
        Me.cbAllowTeamwork.TabIndex = 50
        Me.cbAllowTeamwork.Text = "Allow Access"
        '
        'Label287
        '
        Me.Label287.Location = New System.Drawing.Point(15, 17)
        Me.Label287.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(346, 28)
        Me.Label287.TabIndex = 51
        Me.Label287.Text = "Allow Team Work access to this location's data"
        '
        'Label288
        '
        Me.Label288.Location = New System.Drawing.Point(36, 85)
        Me.Label288.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(93, 25)
        Me.Label288.TabIndex = 53
        Me.Label288.Text = "Location ID"
        Me.Label288.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.cbSend_On_Direct)
        Me.Panel16.Controls.Add(Me.cbAuthAdjReq)
        Me.Panel16.Controls.Add(Me.cbPartRequired)
    End Sub
End Class
