Partial Class frm_LocationN
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Panel16.Controls.Add(Me.cbQuote_Sendout__Roadside)
        Panel16.Controls.Add(Me.cbQuote_Sendout__LS)
        Panel16.Controls.Add(Me.cbETA_Req__Reminder_Only)
        Panel16.Controls.Add(Me.cbForcePayments)
        Panel16.Controls.Add(Me.cbUseNewPricing)
        Panel16.Controls.Add(Me.GroupBox1)
        Panel16.Controls.Add(Me.cbPP)
        Panel16.Controls.Add(Me.cbLocksmith_Reminder)
        Panel16.Controls.Add(Me.buttBilling)
        Panel16.Controls.Add(Me.cbTechAssign)
        Panel16.Controls.Add(Me.cbNOEDUETA)
        Panel16.Controls.Add(Me.cbBlockAccepts)
        Panel16.Controls.Add(Me.cbUseNewCodes)
        Panel16.Controls.Add(Me.cbBlockETASendOuts)
        Panel16.Controls.Add(Me.cbTechCancel)
        Panel16.Controls.Add(Me.cbTechGOA)
        Panel16.Controls.Add(Me.txtFaxContacts)
        Panel16.Controls.Add(Me.cb10minReminder)
        Panel16.Controls.Add(Me.Label73)
        Panel16.Controls.Add(Me.cbETAReqNoTech)
        Panel16.Controls.Add(Me.cb5MinReminder)
        Panel16.Controls.Add(Me.cbTireInter)
        Panel16.Location = New System.Drawing.Point(3, 400)
        Panel16.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel16.Name = "Panel16"
        Panel16.Size = New System.Drawing.Size(1132, 239)
        Panel16.TabIndex = 90
        '
        'cbSend_On_Direct
        '
        Me.cbSend_On_Direct.Location = New System.Drawing.Point(978, 86)
        Me.cbSend_On_Direct.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbSend_On_Direct.Name = "cbSend_On_Direct"
        Me.cbSend_On_Direct.Size = New System.Drawing.Size(150, 46)
        Me.cbSend_On_Direct.TabIndex = 94
        Me.cbSend_On_Direct.Text = "Send call out when directed"
        Me.ttCallShow.SetToolTip(Me.cbSend_On_Direct, "Removes the the quoted ETA that is sent out on pages.")
        '
        'cbAuthAdjReq
        '
        Me.cbAuthAdjReq.Location = New System.Drawing.Point(978, 134)
        Me.cbAuthAdjReq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbAuthAdjReq.Name = "cbAuthAdjReq"
        Me.cbAuthAdjReq.Size = New System.Drawing.Size(146, 72)
        Me.cbAuthAdjReq.TabIndex = 93
        Me.cbAuthAdjReq.Text = "Auth Adj Req for LS calls on closeout"
        '
        'cbPartRequired
        '
        Me.cbPartRequired.Location = New System.Drawing.Point(657, 214)
        Me.cbPartRequired.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbPartRequired.Name = "cbPartRequired"
        Me.cbPartRequired.Size = New System.Drawing.Size(334, 25)
        Me.cbPartRequired.TabIndex = 91
        Me.cbPartRequired.Text = "Locksmith parts required to close a call"
        '
        'cbQuote_Sendout__Roadside
        '
        Me.cbQuote_Sendout__Roadside.Location = New System.Drawing.Point(657, 191)
        Me.cbQuote_Sendout__Roadside.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbQuote_Sendout__Roadside.Name = "cbQuote_Sendout__Roadside"
        Me.cbQuote_Sendout__Roadside.Size = New System.Drawing.Size(342, 25)
        Me.cbQuote_Sendout__Roadside.TabIndex = 90
        Me.cbQuote_Sendout__Roadside.Text = "Quote Sendout - Roadside"
        '
        'cbQuote_Sendout__LS
        '
        Me.cbQuote_Sendout__LS.Location = New System.Drawing.Point(657, 166)
        Me.cbQuote_Sendout__LS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbQuote_Sendout__LS.Name = "cbQuote_Sendout__LS"
        Me.cbQuote_Sendout__LS.Size = New System.Drawing.Size(342, 25)
        Me.cbQuote_Sendout__LS.TabIndex = 89
        Me.cbQuote_Sendout__LS.Text = "Quote Sendout - LS/Pick"
        '
        'cbETA_Req__Reminder_Only
        '
        Me.cbETA_Req__Reminder_Only.Location = New System.Drawing.Point(657, 142)
        Me.cbETA_Req__Reminder_Only.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbETA_Req__Reminder_Only.Name = "cbETA_Req__Reminder_Only"
        Me.cbETA_Req__Reminder_Only.Size = New System.Drawing.Size(342, 25)
        Me.cbETA_Req__Reminder_Only.TabIndex = 88
        Me.cbETA_Req__Reminder_Only.Text = "Account ETA Request, Reminder Only"
        '
        'cbForcePayments
        '
        Me.cbForcePayments.Location = New System.Drawing.Point(978, 29)
        Me.cbForcePayments.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbForcePayments.Name = "cbForcePayments"
        Me.cbForcePayments.Size = New System.Drawing.Size(150, 49)
        Me.cbForcePayments.TabIndex = 7
        Me.cbForcePayments.Text = "Tech/LS Activation"
        '
        'cbUseNewPricing
        '
        Me.cbUseNewPricing.Location = New System.Drawing.Point(657, 117)
        Me.cbUseNewPricing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbUseNewPricing.Name = "cbUseNewPricing"
        Me.cbUseNewPricing.Size = New System.Drawing.Size(342, 25)
        Me.cbUseNewPricing.TabIndex = 87
        Me.cbUseNewPricing.Text = "Disable TimeCodes (activates Services)"
        Me.ttCallShow.SetToolTip(Me.cbUseNewPricing, "Only check this if you have Services Setup.  These can be found under the Service" &
        "s Tab under Pricing & Service.")
        Me.cbUseNewPricing.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(38, 12)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(180, 23)
        Me.GroupBox1.TabIndex = 26
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "General"
        '
        'cbPP
        '
        Me.cbPP.Location = New System.Drawing.Point(21, 42)
        Me.cbPP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbPP.Name = "cbPP"
        Me.cbPP.Size = New System.Drawing.Size(120, 25)
        Me.cbPP.TabIndex = 7
        Me.cbPP.Text = "PP Enable"
        Me.ttCallShow.SetToolTip(Me.cbPP, "If PP is enabled dispatched calls are not sent out.  Only the tech that is assign" &
        "ed to the call will receive it on his/her pager.")
        '
        'cbLocksmith_Reminder
        '
        Me.cbLocksmith_Reminder.Location = New System.Drawing.Point(21, 92)
        Me.cbLocksmith_Reminder.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbLocksmith_Reminder.Name = "cbLocksmith_Reminder"
        Me.cbLocksmith_Reminder.Size = New System.Drawing.Size(240, 25)
        Me.cbLocksmith_Reminder.TabIndex = 18
        Me.cbLocksmith_Reminder.Text = "Locksmith 30min Reminder"
        Me.ttCallShow.SetToolTip(Me.cbLocksmith_Reminder, "The system resends calls 30 minutes prior to the scheduled time.  This only affect" &
        "s locksmith calls.")
        '
        'buttBilling
        '
        Me.buttBilling.Enabled = False
        Me.buttBilling.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttBilling.ForeColor = System.Drawing.Color.MediumBlue
        Me.buttBilling.Location = New System.Drawing.Point(1000, 206)
        Me.buttBilling.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttBilling.Name = "buttBilling"
        Me.buttBilling.Size = New System.Drawing.Size(123, 38)
        Me.buttBilling.TabIndex = 21
        Me.buttBilling.Text = "Billing"
        Me.buttBilling.Visible = False
        '
        'cbTechAssign
        '
        Me.cbTechAssign.Location = New System.Drawing.Point(21, 143)
        Me.cbTechAssign.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbTechAssign.Name = "cbTechAssign"
        Me.cbTechAssign.Size = New System.Drawing.Size(240, 25)
        Me.cbTechAssign.TabIndex = 19
        Me.cbTechAssign.Text = "Tech Assign Sendouts"
        Me.ttCallShow.SetToolTip(Me.cbTechAssign, "When a call is accepted the system sends a message out to everyone that he/she ha" &
        "s accepted that call.")
        '
        'cbNOEDUETA
        '
        Me.cbNOEDUETA.Location = New System.Drawing.Point(657, 92)
        Me.cbNOEDUETA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbNOEDUETA.Name = "cbNOEDUETA"
        Me.cbNOEDUETA.Size = New System.Drawing.Size(170, 25)
        Me.cbNOEDUETA.TabIndex = 85
        Me.cbNOEDUETA.Text = "No EDU ETA"
        '
        'cbBlockAccepts
        '
        Me.cbBlockAccepts.Location = New System.Drawing.Point(21, 118)
        Me.cbBlockAccepts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbBlockAccepts.Name = "cbBlockAccepts"
        Me.cbBlockAccepts.Size = New System.Drawing.Size(240, 25)
        Me.cbBlockAccepts.TabIndex = 23
        Me.cbBlockAccepts.Text = "Block Accepts"
        Me.ttCallShow.SetToolTip(Me.cbBlockAccepts, "Once a call has been accepted by a tech noone else can accept.  The call has to be" &
        " reassigned or released.")
        '
        'cbUseNewCodes
        '
        Me.cbUseNewCodes.Checked = True
        Me.cbUseNewCodes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbUseNewCodes.Location = New System.Drawing.Point(657, 66)
        Me.cbUseNewCodes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbUseNewCodes.Name = "cbUseNewCodes"
        Me.cbUseNewCodes.Size = New System.Drawing.Size(170, 25)
        Me.cbUseNewCodes.TabIndex = 52
        Me.cbUseNewCodes.Text = "Use New Codes"
        Me.cbUseNewCodes.Visible = False
        '
        'cbBlockETASendOuts
        '
        Me.cbBlockETASendOuts.Location = New System.Drawing.Point(21, 68)
        Me.cbBlockETASendOuts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbBlockETASendOuts.Name = "cbBlockETASendOuts"
        Me.cbBlockETASendOuts.Size = New System.Drawing.Size(168, 25)
        Me.cbBlockETASendOuts.TabIndex = 24
        Me.cbBlockETASendOuts.Text = "No ETA Sendouts"
        Me.ttCallShow.SetToolTip(Me.cbBlockETASendOuts, "Removes the the quoted ETA that is sent out on pages.")
        '
        'cbTechCancel
        '
        Me.cbTechCancel.Location = New System.Drawing.Point(294, 91)
        Me.cbTechCancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbTechCancel.Name = "cbTechCancel"
        Me.cbTechCancel.Size = New System.Drawing.Size(240, 25)
        Me.cbTechCancel.TabIndex = 32
        Me.cbTechCancel.Text = "Disable Techs can Cancel calls"
        Me.ttCallShow.SetToolTip(Me.cbTechCancel, "Techs have the ability to cancel calls via an email device.")
        '
        'cbTechGOA
        '
        Me.cbTechGOA.Location = New System.Drawing.Point(294, 66)
        Me.cbTechGOA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbTechGOA.Name = "cbTechGOA"
        Me.cbTechGOA.Size = New System.Drawing.Size(240, 25)
        Me.cbTechGOA.TabIndex = 33
        Me.cbTechGOA.Text = "Disable Techs can GOA calls"
        Me.ttCallShow.SetToolTip(Me.cbTechGOA, "Techs have the ability to GOA calls via an email device.")
        '
        'txtFaxContacts
        '
        Me.txtFaxContacts.BackColor = System.Drawing.Color.White
        Me.txtFaxContacts.Location = New System.Drawing.Point(18, 200)
        Me.txtFaxContacts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFaxContacts.Name = "txtFaxContacts"
        Me.txtFaxContacts.Size = New System.Drawing.Size(607, 26)
        Me.txtFaxContacts.TabIndex = 35
        Me.ttCallShow.SetToolTip(Me.txtFaxContacts, "Example office@company.example,pager@carrier.example,someone@mail.example")
        '
        'cb10minReminder
        '
        Me.cb10minReminder.Location = New System.Drawing.Point(657, 42)
        Me.cb10minReminder.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb10minReminder.Name = "cb10minReminder"
        Me.cb10minReminder.Size = New System.Drawing.Size(298, 25)
        Me.cb10minReminder.TabIndex = 48
        Me.cb10minReminder.Text = "10min Reminder instead of 5min"
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(27, 172)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(600, 25)
        Me.Label73.TabIndex = 36
        Me.Label73.Text = "Complaint Email Contacts (please use , (comma) between all email addresses"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbETAReqNoTech
        '
        Me.cbETAReqNoTech.Location = New System.Drawing.Point(294, 143)
        Me.cbETAReqNoTech.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbETAReqNoTech.Name = "cbETAReqNoTech"
        Me.cbETAReqNoTech.Size = New System.Drawing.Size(288, 25)
        Me.cbETAReqNoTech.TabIndex = 47
        Me.cbETAReqNoTech.Text = "Do Not Send ETA Req to Techs"
        Me.ttCallShow.SetToolTip(Me.cbETAReqNoTech, "ETA Requests will only go out to everyone if this is checked.")
        '
        'cb5MinReminder
        '
        Me.cb5MinReminder.Location = New System.Drawing.Point(294, 42)
        Me.cb5MinReminder.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cb5MinReminder.Name = "cb5MinReminder"
        Me.cb5MinReminder.Size = New System.Drawing.Size(288, 25)
        Me.cb5MinReminder.TabIndex = 45
        Me.cb5MinReminder.Text = "Disable Tech 5min Reminder"
        '
        'cbTireInter
        '
        Me.cbTireInter.Location = New System.Drawing.Point(294, 118)
        Me.cbTireInter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbTireInter.Name = "cbTireInter"
        Me.cbTireInter.Size = New System.Drawing.Size(288, 25)
        Me.cbTireInter.TabIndex = 46
        Me.cbTireInter.Text = "No Tire Changes on Interstate"
        Me.ttCallShow.SetToolTip(Me.cbTireInter, "Techs have the ability to GOA calls via an email device.")
        '
        'Panel15
        '
        Panel15.BackColor = System.Drawing.Color.WhiteSmoke
        Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel15.Controls.Add(Me.cbZonesReq)
        Panel15.Controls.Add(Me.GroupBox20)
        Panel15.Controls.Add(Me.cbZonesOptional)
        Panel15.Controls.Add(Me.gbPaymentTypes)
        Panel15.Controls.Add(Me.cbAcceptCredit)
        Panel15.Controls.Add(Me.cbAcceptChecks)
        Panel15.Controls.Add(Me.cbAcceptCash)
        Panel15.Location = New System.Drawing.Point(0, 649)
        Panel15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel15.Name = "Panel15"
        Panel15.Size = New System.Drawing.Size(355, 136)
        Panel15.TabIndex = 89
        '
        'cbZonesReq
        '
        Me.cbZonesReq.Location = New System.Drawing.Point(195, 78)
        Me.cbZonesReq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbZonesReq.Name = "cbZonesReq"
        Me.cbZonesReq.Size = New System.Drawing.Size(168, 25)
        Me.cbZonesReq.TabIndex = 17
        Me.cbZonesReq.Text = "Activate Zones"
        Me.ttCallShow.SetToolTip(Me.cbZonesReq, "This activates any zones that are setup on this location.")
        '
        'GroupBox20
        '
        Me.GroupBox20.Enabled = False
        Me.GroupBox20.Location = New System.Drawing.Point(200, 14)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox20.Size = New System.Drawing.Size(147, 23)
        Me.GroupBox20.TabIndex = 50
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Mapping"
        '
        'cbZonesOptional
        '
        Me.cbZonesOptional.Location = New System.Drawing.Point(195, 45)
        Me.cbZonesOptional.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbZonesOptional.Name = "cbZonesOptional"
        Me.cbZonesOptional.Size = New System.Drawing.Size(168, 25)
        Me.cbZonesOptional.TabIndex = 49
        Me.cbZonesOptional.Text = "Zones Optional"
        Me.ttCallShow.SetToolTip(Me.cbZonesOptional, "This flags all zones as not required.")
        '
        'gbPaymentTypes
        '
        Me.gbPaymentTypes.Location = New System.Drawing.Point(10, 14)
        Me.gbPaymentTypes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbPaymentTypes.Name = "gbPaymentTypes"
        Me.gbPaymentTypes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbPaymentTypes.Size = New System.Drawing.Size(159, 23)
        Me.gbPaymentTypes.TabIndex = 22
        Me.gbPaymentTypes.TabStop = False
        Me.gbPaymentTypes.Text = "Payment Types"
        '
        'cbAcceptCredit
        '
        Me.cbAcceptCredit.Location = New System.Drawing.Point(12, 89)
        Me.cbAcceptCredit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbAcceptCredit.Name = "cbAcceptCredit"
        Me.cbAcceptCredit.Size = New System.Drawing.Size(158, 25)
        Me.cbAcceptCredit.TabIndex = 6
        Me.cbAcceptCredit.Text = "Accept Credit"
        Me.ttCallShow.SetToolTip(Me.cbAcceptCredit, "This location accepts Credit")
        '
        'cbAcceptChecks
        '
        Me.cbAcceptChecks.Location = New System.Drawing.Point(12, 66)
        Me.cbAcceptChecks.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbAcceptChecks.Name = "cbAcceptChecks"
        Me.cbAcceptChecks.Size = New System.Drawing.Size(168, 25)
        Me.cbAcceptChecks.TabIndex = 5
        Me.cbAcceptChecks.Text = "Accept Checks"
        Me.ttCallShow.SetToolTip(Me.cbAcceptChecks, "This location accepts Checks")
        Me.cbAcceptChecks.UseCompatibleTextRendering = True
        '
        'cbAcceptCash
        '
        Me.cbAcceptCash.Location = New System.Drawing.Point(12, 42)
        Me.cbAcceptCash.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbAcceptCash.Name = "cbAcceptCash"
        Me.cbAcceptCash.Size = New System.Drawing.Size(144, 25)
        Me.cbAcceptCash.TabIndex = 4
        Me.cbAcceptCash.Text = "Accept Cash"
        Me.ttCallShow.SetToolTip(Me.cbAcceptCash, "This location accepts Cash")
        '
        'Panel19
        '
        Panel19.BackColor = System.Drawing.Color.WhiteSmoke
        Panel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel19.Controls.Add(Me.Label13)
        Panel19.Controls.Add(Me.cmbTimeZone)
        Panel19.Controls.Add(Me.txtStateInit)
        Panel19.Controls.Add(Me.cmbCountry)
        Panel19.Controls.Add(Me.Label11)
        Panel19.Controls.Add(Me.GroupBox2)
        Panel19.Controls.Add(Me.Label74)
        Panel19.Controls.Add(Me.Label52)
        Panel19.Controls.Add(Me.txtTimeAdj)
        Panel19.Controls.Add(Me.Label49)
        Panel19.Controls.Add(Me.Label50)
        Panel19.Controls.Add(Me.txtLocInit)
        Panel19.Controls.Add(Me.Label51)
        Panel19.Controls.Add(Me.Label55)
        Panel19.Controls.Add(Me.Label72)
        Panel19.Controls.Add(Me.txtAreaCodes)
        Panel19.Controls.Add(Me.txtOfficeNumber)
        Panel19.Controls.Add(Me.txtOfficeFax)
        Panel19.Controls.Add(Me.txtCanMakeChanges)
        Panel19.Location = New System.Drawing.Point(4, 5)
        Panel19.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel19.Name = "Panel19"
        Panel19.Size = New System.Drawing.Size(355, 384)
        Panel19.TabIndex = 93
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(266, 114)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 25)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = "Timezone"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbTimeZone
        '
        Me.cmbTimeZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTimeZone.FormattingEnabled = True
        Me.cmbTimeZone.Location = New System.Drawing.Point(20, 138)
        Me.cmbTimeZone.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbTimeZone.Name = "cmbTimeZone"
        Me.cmbTimeZone.Size = New System.Drawing.Size(325, 28)
        Me.cmbTimeZone.TabIndex = 54
        '
        'txtStateInit
        '
        Me.txtStateInit.Location = New System.Drawing.Point(20, 108)
        Me.txtStateInit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtStateInit.Name = "txtStateInit"
        Me.txtStateInit.Size = New System.Drawing.Size(70, 26)
        Me.txtStateInit.TabIndex = 53
        Me.txtStateInit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttCallShow.SetToolTip(Me.txtStateInit, "Location's Initials")
        '
        'cmbCountry
        '
        Me.cmbCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCountry.FormattingEnabled = True
        Me.cmbCountry.Items.AddRange(New Object() {"AU", "CA", "CH", "SP", "USA"})
        Me.cmbCountry.Location = New System.Drawing.Point(20, 172)
        Me.cmbCountry.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbCountry.Name = "cmbCountry"
        Me.cmbCountry.Size = New System.Drawing.Size(70, 28)
        Me.cmbCountry.TabIndex = 52
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(94, 174)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 25)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Country"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(36, 15)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(180, 23)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Regional Settings"
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(24, 325)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(250, 25)
        Me.Label74.TabIndex = 38
        Me.Label74.Text = "People who can make changes"
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(186, 180)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(99, 25)
        Me.Label52.TabIndex = 16
        Me.Label52.Text = "Area Codes"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTimeAdj
        '
        Me.txtTimeAdj.Location = New System.Drawing.Point(20, 49)
        Me.txtTimeAdj.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTimeAdj.Name = "txtTimeAdj"
        Me.txtTimeAdj.Size = New System.Drawing.Size(70, 26)
        Me.txtTimeAdj.TabIndex = 0
        Me.txtTimeAdj.Text = "0"
        Me.txtTimeAdj.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttCallShow.SetToolTip(Me.txtTimeAdj, "Adjustment is based on locations time vs central.  ie mountain standard time's ad" &
        "justment would be -1.")
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(93, 54)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(84, 25)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "Time Adj"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(94, 109)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(84, 25)
        Me.Label50.TabIndex = 3
        Me.Label50.Text = "State Init"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtLocInit
        '
        Me.txtLocInit.Location = New System.Drawing.Point(20, 78)
        Me.txtLocInit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLocInit.Name = "txtLocInit"
        Me.txtLocInit.Size = New System.Drawing.Size(70, 26)
        Me.txtLocInit.TabIndex = 13
        Me.txtLocInit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttCallShow.SetToolTip(Me.txtLocInit, "Location's Initials")
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(94, 82)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(84, 25)
        Me.Label51.TabIndex = 14
        Me.Label51.Text = "Loc Init"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(148, 237)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(136, 25)
        Me.Label55.TabIndex = 30
        Me.Label55.Text = "Office Number"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(148, 265)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(136, 25)
        Me.Label72.TabIndex = 31
        Me.Label72.Text = "Office Fax"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAreaCodes
        '
        Me.txtAreaCodes.Location = New System.Drawing.Point(20, 205)
        Me.txtAreaCodes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAreaCodes.Name = "txtAreaCodes"
        Me.txtAreaCodes.Size = New System.Drawing.Size(260, 26)
        Me.txtAreaCodes.TabIndex = 15
        Me.ttCallShow.SetToolTip(Me.txtAreaCodes, "Area codes for this location")
        '
        'txtOfficeNumber
        '
        Me.txtOfficeNumber.Location = New System.Drawing.Point(20, 234)
        Me.txtOfficeNumber.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOfficeNumber.Name = "txtOfficeNumber"
        Me.txtOfficeNumber.Size = New System.Drawing.Size(118, 26)
        Me.txtOfficeNumber.TabIndex = 28
        Me.ttCallShow.SetToolTip(Me.txtOfficeNumber, "Office Contact Number")
        '
        'txtOfficeFax
        '
        Me.txtOfficeFax.Location = New System.Drawing.Point(20, 263)
        Me.txtOfficeFax.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtOfficeFax.Name = "txtOfficeFax"
        Me.txtOfficeFax.Size = New System.Drawing.Size(118, 26)
        Me.txtOfficeFax.TabIndex = 29
        Me.ttCallShow.SetToolTip(Me.txtOfficeFax, "Office Fax Number")
        '
        'txtCanMakeChanges
        '
        Me.txtCanMakeChanges.Location = New System.Drawing.Point(20, 292)
        Me.txtCanMakeChanges.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCanMakeChanges.Name = "txtCanMakeChanges"
        Me.txtCanMakeChanges.Size = New System.Drawing.Size(260, 26)
        Me.txtCanMakeChanges.TabIndex = 37
        Me.ttCallShow.SetToolTip(Me.txtCanMakeChanges, "People who can make location changes.  ie shutdown services, change eta, etc...")
        '
        'Panel17
        '
        Panel17.BackColor = System.Drawing.Color.WhiteSmoke
        Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel17.Controls.Add(Me.gbETADelays)
        Panel17.Controls.Add(Me.Label56)
        Panel17.Controls.Add(Me.Label1)
        Panel17.Controls.Add(Me.CheckBox3)
        Panel17.Controls.Add(Me.Label67)
        Panel17.Controls.Add(Me.Label68)
        Panel17.Controls.Add(Me.Label69)
        Panel17.Controls.Add(Me.Label70)
        Panel17.Controls.Add(Me.Label71)
        Panel17.Controls.Add(Me.txtAddDelay3or4)
        Panel17.Controls.Add(Me.txtAddDelay5or6)
        Panel17.Controls.Add(Me.txtAddDelay7or8)
        Panel17.Controls.Add(Me.txtAddDelay9or10)
        Panel17.Controls.Add(Me.txtAddDelay11or12)
        Panel17.Controls.Add(Me.txtAddDelay13UP)
        Panel17.Location = New System.Drawing.Point(369, 140)
        Panel17.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Panel17.Name = "Panel17"
        Panel17.Size = New System.Drawing.Size(370, 249)
        Panel17.TabIndex = 91
        '
        'gbETADelays
        '
        Me.gbETADelays.Enabled = False
        Me.gbETADelays.Location = New System.Drawing.Point(80, 28)
        Me.gbETADelays.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbETADelays.Name = "gbETADelays"
        Me.gbETADelays.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbETADelays.Size = New System.Drawing.Size(180, 23)
        Me.gbETADelays.TabIndex = 12
        Me.gbETADelays.TabStop = False
        Me.gbETADelays.Text = "Added ETA Delays"
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(36, 62)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(120, 25)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "3 or 4 Calls"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(182, 220)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 20)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "*Not Active Yet*"
        Me.Label1.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(24, 212)
        Me.CheckBox3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(284, 25)
        Me.CheckBox3.TabIndex = 34
        Me.CheckBox3.Text = "Mileage required on closeouts"
        Me.ttCallShow.SetToolTip(Me.CheckBox3, "Mileage is required to be entered when a tech closes a call via an email device")
        Me.CheckBox3.Visible = False
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(36, 86)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(120, 25)
        Me.Label67.TabIndex = 1
        Me.Label67.Text = "5 or 6 Calls"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(36, 111)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(120, 25)
        Me.Label68.TabIndex = 2
        Me.Label68.Text = "7 or 8 Calls"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(36, 135)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(120, 25)
        Me.Label69.TabIndex = 3
        Me.Label69.Text = "9 or 10 Calls"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(36, 160)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(120, 25)
        Me.Label70.TabIndex = 4
        Me.Label70.Text = "11 or 12 Calls"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(36, 185)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(120, 25)
        Me.Label71.TabIndex = 5
        Me.Label71.Text = "13+ Calls"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtAddDelay3or4
        '
        Me.txtAddDelay3or4.Location = New System.Drawing.Point(168, 62)
        Me.txtAddDelay3or4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAddDelay3or4.Name = "txtAddDelay3or4"
        Me.txtAddDelay3or4.Size = New System.Drawing.Size(82, 26)
        Me.txtAddDelay3or4.TabIndex = 6
        Me.txtAddDelay3or4.Text = "0"
        Me.ttCallShow.SetToolTip(Me.txtAddDelay3or4, "Amount of minutes that are added to the general ETA with 3 or 4 already active cal" &
        "ls.")
        '
        'txtAddDelay5or6
        '
        Me.txtAddDelay5or6.Location = New System.Drawing.Point(168, 86)
        Me.txtAddDelay5or6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAddDelay5or6.Name = "txtAddDelay5or6"
        Me.txtAddDelay5or6.Size = New System.Drawing.Size(82, 26)
        Me.txtAddDelay5or6.TabIndex = 7
        Me.txtAddDelay5or6.Text = "0"
        Me.ttCallShow.SetToolTip(Me.txtAddDelay5or6, "Amount of minutes that are added to the general ETA with 5 or 6 already active cal" &
        "ls.")
        '
        'txtAddDelay7or8
        '
        Me.txtAddDelay7or8.Location = New System.Drawing.Point(168, 111)
        Me.txtAddDelay7or8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAddDelay7or8.Name = "txtAddDelay7or8"
        Me.txtAddDelay7or8.Size = New System.Drawing.Size(82, 26)
        Me.txtAddDelay7or8.TabIndex = 8
        Me.txtAddDelay7or8.Text = "0"
        Me.ttCallShow.SetToolTip(Me.txtAddDelay7or8, "Amount of minutes that are added to the general ETA with 7 or 8 already active cal" &
        "ls.")
        '
        'txtAddDelay9or10
        '
        Me.txtAddDelay9or10.Location = New System.Drawing.Point(168, 135)
        Me.txtAddDelay9or10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAddDelay9or10.Name = "txtAddDelay9or10"
        Me.txtAddDelay9or10.Size = New System.Drawing.Size(82, 26)
        Me.txtAddDelay9or10.TabIndex = 9
        Me.txtAddDelay9or10.Text = "0"
        Me.ttCallShow.SetToolTip(Me.txtAddDelay9or10, "Amount of minutes that are added to the general ETA with 9 or 10 already active c" &
        "alls.")
        '
        'txtAddDelay11or12
        '
        Me.txtAddDelay11or12.Location = New System.Drawing.Point(168, 160)
        Me.txtAddDelay11or12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAddDelay11or12.Name = "txtAddDelay11or12"
        Me.txtAddDelay11or12.Size = New System.Drawing.Size(82, 26)
        Me.txtAddDelay11or12.TabIndex = 10
        Me.txtAddDelay11or12.Text = "0"
        Me.ttCallShow.SetToolTip(Me.txtAddDelay11or12, "Amount of minutes that are added to the general ETA with 11 or 12 already active " &
        "calls.")
        '
        'txtAddDelay13UP
        '
        Me.txtAddDelay13UP.Location = New System.Drawing.Point(168, 185)
        Me.txtAddDelay13UP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAddDelay13UP.Name = "txtAddDelay13UP"
        Me.txtAddDelay13UP.Size = New System.Drawing.Size(82, 26)
        Me.txtAddDelay13UP.TabIndex = 11
        Me.txtAddDelay13UP.Text = "0"
        Me.ttCallShow.SetToolTip(Me.txtAddDelay13UP, "Amount of minutes that are added to the general ETA with 13 or more already activ" &
        "e calls.")
        '
        'pLocColor
        '
        pLocColor.BackColor = System.Drawing.Color.WhiteSmoke
        pLocColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        pLocColor.Controls.Add(Me.lblNewColor)
        pLocColor.Controls.Add(Me.Label4)
        pLocColor.Controls.Add(Me.gbLocationColor)
        pLocColor.Controls.Add(Me.lblID)
        pLocColor.Controls.Add(Me.Label54)
        pLocColor.Controls.Add(Me.Label5)
        pLocColor.Controls.Add(Me.Label7)
        pLocColor.Controls.Add(Me.Label6)
        pLocColor.Controls.Add(Me.Label3)
        pLocColor.Controls.Add(Me.Label8)
        pLocColor.Controls.Add(Me.Label2)
        pLocColor.Controls.Add(Me.hsbBackRed)
        pLocColor.Controls.Add(Me.Label53)
        pLocColor.Controls.Add(Me.hsbBackBlue)
        pLocColor.Controls.Add(Me.hsbBackGreen)
        pLocColor.Controls.Add(Me.hsbForeRed)
        pLocColor.Controls.Add(Me.hsbForeBlue)
        pLocColor.Controls.Add(Me.hsbForeGreen)
        pLocColor.Location = New System.Drawing.Point(1148, 463)
        pLocColor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        pLocColor.Name = "pLocColor"
        pLocColor.Size = New System.Drawing.Size(318, 322)
        pLocColor.TabIndex = 87
        '
        'lblNewColor
        '
        Me.lblNewColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNewColor.Location = New System.Drawing.Point(9, 220)
        Me.lblNewColor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNewColor.Name = "lblNewColor"
        Me.lblNewColor.Size = New System.Drawing.Size(300, 35)
        Me.lblNewColor.TabIndex = 87
        Me.lblNewColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNewColor.Visible = False
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(280, 106)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 22)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Green"
        '
        'gbLocationColor
        '
        Me.gbLocationColor.Location = New System.Drawing.Point(27, 23)
        Me.gbLocationColor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLocationColor.Name = "gbLocationColor"
        Me.gbLocationColor.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLocationColor.Size = New System.Drawing.Size(147, 22)
        Me.gbLocationColor.TabIndex = 15
        Me.gbLocationColor.TabStop = False
        Me.gbLocationColor.Text = "Location Color"
        '
        'lblID
        '
        Me.lblID.Location = New System.Drawing.Point(140, 283)
        Me.lblID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(170, 35)
        Me.lblID.TabIndex = 86
        Me.lblID.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(36, 180)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(236, 25)
        Me.Label54.TabIndex = 15
        Me.Label54.Text = "Please do not adjust"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(280, 94)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 22)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Blue"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(100, 57)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 25)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Back"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(280, 82)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 22)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Red"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(280, 168)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 22)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Green"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(100, 118)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 25)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Fore"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(280, 155)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 22)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Blue"
        '
        'hsbBackRed
        '
        Me.hsbBackRed.Location = New System.Drawing.Point(40, 82)
        Me.hsbBackRed.Maximum = 255
        Me.hsbBackRed.Name = "hsbBackRed"
        Me.hsbBackRed.Size = New System.Drawing.Size(240, 8)
        Me.hsbBackRed.TabIndex = 0
        '
        'Label53
        '
        Me.Label53.ForeColor = System.Drawing.Color.Red
        Me.Label53.Location = New System.Drawing.Point(280, 143)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(36, 22)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = "Red"
        '
        'hsbBackBlue
        '
        Me.hsbBackBlue.Location = New System.Drawing.Point(40, 94)
        Me.hsbBackBlue.Maximum = 255
        Me.hsbBackBlue.Name = "hsbBackBlue"
        Me.hsbBackBlue.Size = New System.Drawing.Size(240, 8)
        Me.hsbBackBlue.TabIndex = 1
        '
        'hsbBackGreen
        '
        Me.hsbBackGreen.Location = New System.Drawing.Point(40, 106)
        Me.hsbBackGreen.Maximum = 255
        Me.hsbBackGreen.Name = "hsbBackGreen"
        Me.hsbBackGreen.Size = New System.Drawing.Size(240, 8)
        Me.hsbBackGreen.TabIndex = 2
        '
        'hsbForeRed
        '
        Me.hsbForeRed.Location = New System.Drawing.Point(40, 143)
        Me.hsbForeRed.Maximum = 255
        Me.hsbForeRed.Name = "hsbForeRed"
        Me.hsbForeRed.Size = New System.Drawing.Size(240, 8)
        Me.hsbForeRed.TabIndex = 4
        '
        'hsbForeBlue
        '
        Me.hsbForeBlue.Location = New System.Drawing.Point(40, 155)
        Me.hsbForeBlue.Maximum = 255
        Me.hsbForeBlue.Name = "hsbForeBlue"
        Me.hsbForeBlue.Size = New System.Drawing.Size(240, 8)
        Me.hsbForeBlue.TabIndex = 5
        '
        'hsbForeGreen
        '
        Me.hsbForeGreen.Location = New System.Drawing.Point(40, 168)
        Me.hsbForeGreen.Maximum = 255
        Me.hsbForeGreen.Name = "hsbForeGreen"
        Me.hsbForeGreen.Size = New System.Drawing.Size(240, 8)
        Me.hsbForeGreen.TabIndex = 6
        '
        'tpMobile_Settings
        '
        Me.tpMobile_Settings.Controls.Add(Me.cbTech_Cancel__Include_Account)
        Me.tpMobile_Settings.Controls.Add(Me.Label66)
        Me.tpMobile_Settings.Controls.Add(Me.cbActivate_Tech_Cancel_Msg)
        Me.tpMobile_Settings.Controls.Add(Me.Label65)
        Me.tpMobile_Settings.Controls.Add(Me.txtTech_Cancel_Alert)
        Me.tpMobile_Settings.Controls.Add(Me.Label64)
        Me.tpMobile_Settings.Location = New System.Drawing.Point(4, 49)
        Me.tpMobile_Settings.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpMobile_Settings.Name = "tpMobile_Settings"
        Me.tpMobile_Settings.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpMobile_Settings.Size = New System.Drawing.Size(1498, 790)
        Me.tpMobile_Settings.TabIndex = 16
        Me.tpMobile_Settings.Text = "Mobile Settings"
        Me.tpMobile_Settings.UseVisualStyleBackColor = True
        '
        'cbTech_Cancel__Include_Account
        '
        Me.cbTech_Cancel__Include_Account.AutoSize = True
        Me.cbTech_Cancel__Include_Account.Location = New System.Drawing.Point(34, 340)
        Me.cbTech_Cancel__Include_Account.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbTech_Cancel__Include_Account.Name = "cbTech_Cancel__Include_Account"
        Me.cbTech_Cancel__Include_Account.Size = New System.Drawing.Size(188, 24)
        Me.cbTech_Cancel__Include_Account.TabIndex = 43
        Me.cbTech_Cancel__Include_Account.Text = "Include Account Jobs"
        Me.cbTech_Cancel__Include_Account.UseVisualStyleBackColor = True
        Me.cbTech_Cancel__Include_Account.Visible = False
        '
        'Label66
        '
        Me.Label66.ForeColor = System.Drawing.Color.DimGray
        Me.Label66.Location = New System.Drawing.Point(30, 277)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(158, 25)
        Me.Label66.TabIndex = 42
        Me.Label66.Text = "*255 Character Limit"
        '
        'cbActivate_Tech_Cancel_Msg
        '
        Me.cbActivate_Tech_Cancel_Msg.AutoSize = True
        Me.cbActivate_Tech_Cancel_Msg.Location = New System.Drawing.Point(34, 42)
        Me.cbActivate_Tech_Cancel_Msg.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbActivate_Tech_Cancel_Msg.Name = "cbActivate_Tech_Cancel_Msg"
        Me.cbActivate_Tech_Cancel_Msg.Size = New System.Drawing.Size(224, 24)
        Me.cbActivate_Tech_Cancel_Msg.TabIndex = 41
        Me.cbActivate_Tech_Cancel_Msg.Text = "Activate Cancel/GOA SMS"
        Me.cbActivate_Tech_Cancel_Msg.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(414, 42)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(296, 140)
        Me.Label65.TabIndex = 40
        Me.Label65.Text = "Cancel/GOA SMS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) &
    Global.Microsoft.VisualBasic.ChrW(10) & "When a tech Cancels or GOAs a call, the app will auto sms the customer the entered mess" &
    "age."
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtTech_Cancel_Alert
        '
        Me.txtTech_Cancel_Alert.Enabled = False
        Me.txtTech_Cancel_Alert.Location = New System.Drawing.Point(24, 109)
        Me.txtTech_Cancel_Alert.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTech_Cancel_Alert.MaxLength = 255
        Me.txtTech_Cancel_Alert.Multiline = True
        Me.txtTech_Cancel_Alert.Name = "txtTech_Cancel_Alert"
        Me.txtTech_Cancel_Alert.Size = New System.Drawing.Size(348, 166)
        Me.txtTech_Cancel_Alert.TabIndex = 29
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(30, 88)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(338, 25)
        Me.Label64.TabIndex = 39
        Me.Label64.Text = "Cancel/GOA SMS Message"
        '
        'tpTaxes
        '
        Me.tpTaxes.BackColor = System.Drawing.Color.Gainsboro
        Me.tpTaxes.Controls.Add(Me.Panel12)
        Me.tpTaxes.Location = New System.Drawing.Point(4, 49)
        Me.tpTaxes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpTaxes.Name = "tpTaxes"
        Me.tpTaxes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpTaxes.Size = New System.Drawing.Size(1498, 790)
        Me.tpTaxes.TabIndex = 2
        Me.tpTaxes.Text = "Taxes & Referrals"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.Panel2)
        Me.Panel12.Controls.Add(Me.cbFullDigitalInvoicing)
        Me.Panel12.Controls.Add(Me.Panel8)
        Me.Panel12.Controls.Add(Me.Panel44)
        Me.Panel12.Controls.Add(Me.Panel43)
        Me.Panel12.Location = New System.Drawing.Point(4, 5)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1478, 799)
        Me.Panel12.TabIndex = 86
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label101)
        Me.Panel2.Controls.Add(Me.GroupBox22)
        Me.Panel2.Controls.Add(Me.lvTax_Areas__v2)
        Me.Panel2.Location = New System.Drawing.Point(4, 15)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(460, 412)
        Me.Panel2.TabIndex = 42
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(30, 368)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(258, 20)
        Me.Label101.TabIndex = 17
        Me.Label101.Text = "*Tax Areas are setup on Sub Areas"
        '
        'GroupBox22
        '
        Me.GroupBox22.Location = New System.Drawing.Point(34, 23)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox22.Size = New System.Drawing.Size(216, 23)
        Me.GroupBox22.TabIndex = 16
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Taxable Areas"
        '
        'lvTax_Areas__v2
        '
        Me.lvTax_Areas__v2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvTax_Areas__v2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader40, Me.ColumnHeader43, Me.ColumnHeader44})
        Me.lvTax_Areas__v2.FullRowSelect = True
        Me.lvTax_Areas__v2.GridLines = True
        Me.lvTax_Areas__v2.HideSelection = False
        Me.lvTax_Areas__v2.Location = New System.Drawing.Point(12, 55)
        Me.lvTax_Areas__v2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvTax_Areas__v2.Name = "lvTax_Areas__v2"
        Me.lvTax_Areas__v2.Size = New System.Drawing.Size(430, 309)
        Me.lvTax_Areas__v2.TabIndex = 0
        Me.lvTax_Areas__v2.UseCompatibleStateImageBehavior = False
        Me.lvTax_Areas__v2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "Area Name"
        Me.ColumnHeader40.Width = 190
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "Tax"
        Me.ColumnHeader43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader43.Width = 72
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Width = 0
        '
        'cbFullDigitalInvoicing
        '
        Me.cbFullDigitalInvoicing.AutoSize = True
        Me.cbFullDigitalInvoicing.Location = New System.Drawing.Point(492, 383)
        Me.cbFullDigitalInvoicing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbFullDigitalInvoicing.Name = "cbFullDigitalInvoicing"
        Me.cbFullDigitalInvoicing.Size = New System.Drawing.Size(235, 24)
        Me.cbFullDigitalInvoicing.TabIndex = 41
        Me.cbFullDigitalInvoicing.Text = "Activate Full Digital Invoicing"
        Me.cbFullDigitalInvoicing.UseVisualStyleBackColor = True
        Me.cbFullDigitalInvoicing.Visible = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.gbReferrals)
        Me.Panel8.Controls.Add(Me.lvReferrals)
        Me.Panel8.Controls.Add(Me.Label285)
        Me.Panel8.Location = New System.Drawing.Point(801, 15)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(324, 452)
        Me.Panel8.TabIndex = 40
        '
        'gbReferrals
        '
        Me.gbReferrals.Enabled = False
        Me.gbReferrals.Location = New System.Drawing.Point(22, 5)
        Me.gbReferrals.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbReferrals.Name = "gbReferrals"
        Me.gbReferrals.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbReferrals.Size = New System.Drawing.Size(156, 22)
        Me.gbReferrals.TabIndex = 13
        Me.gbReferrals.TabStop = False
        Me.gbReferrals.Text = "Referrals"
        '
        'lvReferrals
        '
        Me.lvReferrals.Columns.Add("Referral", 280)
        Me.lvReferrals.FullRowSelect = True
        Me.lvReferrals.GridLines = True
        Me.lvReferrals.HideSelection = False
        Me.lvReferrals.LabelEdit = True
        Me.lvReferrals.Location = New System.Drawing.Point(9, 32)
        Me.lvReferrals.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvReferrals.Name = "lvReferrals"
        Me.lvReferrals.Size = New System.Drawing.Size(302, 392)
        Me.lvReferrals.TabIndex = 5
        Me.lvReferrals.UseCompatibleStateImageBehavior = False
        Me.lvReferrals.View = System.Windows.Forms.View.Details
        '
        'Label285
        '
        Me.Label285.Location = New System.Drawing.Point(9, 423)
        Me.Label285.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(312, 25)
        Me.Label285.TabIndex = 39
        Me.Label285.Text = "double click to change"
        Me.Label285.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel44.Controls.Add(Me.gbTaxOptions)
        Me.Panel44.Controls.Add(Me.rbTaxOption2)
        Me.Panel44.Controls.Add(Me.rbTaxOption3)
        Me.Panel44.Controls.Add(Me.rbTaxOption1)
        Me.Panel44.Location = New System.Drawing.Point(492, 15)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(272, 146)
        Me.Panel44.TabIndex = 19
        '
        'gbTaxOptions
        '
        Me.gbTaxOptions.Enabled = False
        Me.gbTaxOptions.Location = New System.Drawing.Point(40, 14)
        Me.gbTaxOptions.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbTaxOptions.Name = "gbTaxOptions"
        Me.gbTaxOptions.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbTaxOptions.Size = New System.Drawing.Size(216, 23)
        Me.gbTaxOptions.TabIndex = 17
        Me.gbTaxOptions.TabStop = False
        Me.gbTaxOptions.Text = "Tax Options"
        '
        'rbTaxOption2
        '
        Me.rbTaxOption2.AutoSize = True
        Me.rbTaxOption2.Location = New System.Drawing.Point(18, 71)
        Me.rbTaxOption2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbTaxOption2.Name = "rbTaxOption2"
        Me.rbTaxOption2.Size = New System.Drawing.Size(209, 24)
        Me.rbTaxOption2.TabIndex = 1
        Me.rbTaxOption2.TabStop = True
        Me.rbTaxOption2.Text = "Tax total if parts included"
        Me.rbTaxOption2.UseVisualStyleBackColor = True
        '
        'rbTaxOption3
        '
        Me.rbTaxOption3.AutoSize = True
        Me.rbTaxOption3.Location = New System.Drawing.Point(18, 95)
        Me.rbTaxOption3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbTaxOption3.Name = "rbTaxOption3"
        Me.rbTaxOption3.Size = New System.Drawing.Size(172, 24)
        Me.rbTaxOption3.TabIndex = 2
        Me.rbTaxOption3.TabStop = True
        Me.rbTaxOption3.Text = "Tax total regardless"
        Me.rbTaxOption3.UseVisualStyleBackColor = True
        '
        'rbTaxOption1
        '
        Me.rbTaxOption1.AutoSize = True
        Me.rbTaxOption1.Location = New System.Drawing.Point(18, 46)
        Me.rbTaxOption1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbTaxOption1.Name = "rbTaxOption1"
        Me.rbTaxOption1.Size = New System.Drawing.Size(131, 24)
        Me.rbTaxOption1.TabIndex = 0
        Me.rbTaxOption1.TabStop = True
        Me.rbTaxOption1.Text = "Tax parts only"
        Me.rbTaxOption1.UseVisualStyleBackColor = True
        '
        'Panel43
        '
        Me.Panel43.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel43.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel43.Controls.Add(Me.gbTaxAreas)
        Me.Panel43.Controls.Add(Me.lvTaxable)
        Me.Panel43.Location = New System.Drawing.Point(861, 489)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(460, 404)
        Me.Panel43.TabIndex = 18
        Me.Panel43.Visible = False
        '
        'gbTaxAreas
        '
        Me.gbTaxAreas.Enabled = False
        Me.gbTaxAreas.Location = New System.Drawing.Point(34, 23)
        Me.gbTaxAreas.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbTaxAreas.Name = "gbTaxAreas"
        Me.gbTaxAreas.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbTaxAreas.Size = New System.Drawing.Size(216, 23)
        Me.gbTaxAreas.TabIndex = 16
        Me.gbTaxAreas.TabStop = False
        Me.gbTaxAreas.Text = "Taxable Areas"
        '
        'lvTaxable
        '
        Me.lvTaxable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvTaxable.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chTaxArea, Me.chTaxAmount, Me.chTaxNum})
        Me.lvTaxable.FullRowSelect = True
        Me.lvTaxable.GridLines = True
        Me.lvTaxable.HideSelection = False
        Me.lvTaxable.Location = New System.Drawing.Point(12, 55)
        Me.lvTaxable.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvTaxable.Name = "lvTaxable"
        Me.lvTaxable.Size = New System.Drawing.Size(430, 338)
        Me.lvTaxable.TabIndex = 0
        Me.lvTaxable.UseCompatibleStateImageBehavior = False
        Me.lvTaxable.View = System.Windows.Forms.View.Details
        '
        'chTaxArea
        '
        Me.chTaxArea.Text = "Area Name"
        Me.chTaxArea.Width = 190
        '
        'chTaxAmount
        '
        Me.chTaxAmount.Text = "Tax"
        Me.chTaxAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTaxAmount.Width = 72
        '
        'chTaxNum
        '
        Me.chTaxNum.Width = 0
        '
        'tpSubAreas
        '
        Me.tpSubAreas.BackColor = System.Drawing.Color.Gainsboro
        Me.tpSubAreas.Controls.Add(Me.SplitContainer3)
        Me.tpSubAreas.Controls.Add(Me.Label76)
        Me.tpSubAreas.Controls.Add(Me.Sub_Area__txtZone)
        Me.tpSubAreas.Controls.Add(Me.Label80)
        Me.tpSubAreas.Controls.Add(Me.Sub_Area__txtNightC)
        Me.tpSubAreas.Location = New System.Drawing.Point(4, 49)
        Me.tpSubAreas.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpSubAreas.Name = "tpSubAreas"
        Me.tpSubAreas.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpSubAreas.Size = New System.Drawing.Size(1498, 825)
        Me.tpSubAreas.TabIndex = 3
        Me.tpSubAreas.Text = "Sub Areas"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Location = New System.Drawing.Point(4, 5)
        Me.SplitContainer3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer3.Name = "SplitContainer3"
    End Sub

End Class
