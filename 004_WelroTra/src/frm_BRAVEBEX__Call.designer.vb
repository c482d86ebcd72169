Partial Class frm_BRAVEBEX__Call
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_BRAVEBEX__Call))
        Me.buttUpdateCall = New System.Windows.Forms.Button()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtCallNotes = New System.Windows.Forms.TextBox()
        Me.buttSecPro = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtSourceExtra = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtExtraInfo = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtQuote_PerKH = New System.Windows.Forms.TextBox()
        Me.txtQuote_Ser = New System.Windows.Forms.TextBox()
        Me.txtLS_PerKH = New System.Windows.Forms.TextBox()
        Me.txtLS_Ser = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCallBack = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dtpAnd = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbCallSource = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dtpScheduled = New System.Windows.Forms.DateTimePicker()
        Me.txtEMail = New System.Windows.Forms.TextBox()
        Me.cbSendEmail = New System.Windows.Forms.CheckBox()
        Me.cbSendVerbal = New System.Windows.Forms.CheckBox()
        Me.cbSendPulsar = New System.Windows.Forms.CheckBox()
        Me.cbSendFax = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.cmbAccount = New System.Windows.Forms.ComboBox()
        Me.cmbAccountID = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.buttAreaLookup = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbService = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtCusName = New System.Windows.Forms.TextBox()
        Me.txtCallBackAlt = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCusEmail = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshProvidersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReSendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByFaxIntroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByFaxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancellationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReSendEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CallDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReminderCloseOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancellationToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReSendPulsarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PulsarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpDetails = New System.Windows.Forms.TabPage()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtLS_OtherPercent = New System.Windows.Forms.TextBox()
        Me.tpQuoteDetail = New System.Windows.Forms.TabPage()
        Me.pQuoteDetail = New System.Windows.Forms.Panel()
        Me.buttApplyRates = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtCusQuote_Svr = New System.Windows.Forms.TextBox()
        Me.txtClose_Quote_Parts = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtClose_Quote_Service = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtClose_Quote_PerKeyhole = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtLSCut_Svr = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtClose_Quote_Other = New System.Windows.Forms.TextBox()
        Me.txtLSCut_PerKhl = New System.Windows.Forms.TextBox()
        Me.txtClose_Quote_Tax = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtCusQuote_PerKhl = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtKeyQua = New System.Windows.Forms.TextBox()
        Me.txtClose_Quote_Total = New System.Windows.Forms.TextBox()
        Me.txtLS_Percent2 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtClose_LSFee_Parts = New System.Windows.Forms.TextBox()
        Me.txtClose_LS_Service = New System.Windows.Forms.TextBox()
        Me.txtClose_LSFee_PKhl = New System.Windows.Forms.TextBox()
        Me.txtClose_LS_PerKeyhole = New System.Windows.Forms.TextBox()
        Me.txtClose_LSFee_Service = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtLS_Percent = New System.Windows.Forms.TextBox()
        Me.txtClose_LSFee_Total = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtClose_LSFee_Other = New System.Windows.Forms.TextBox()
        Me.tpEventLog = New System.Windows.Forms.TabPage()
        Me.txtEventLog = New System.Windows.Forms.TextBox()
        Me.tpOther = New System.Windows.Forms.TabPage()
        Me.fennoTec = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtCredit4Digit = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtShipto = New System.Windows.Forms.TextBox()
        Me.txtCreditApproval = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.dtp_Complete = New System.Windows.Forms.DateTimePicker()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtItemName = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtBought = New System.Windows.Forms.TextBox()
        Me.txtSold = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtProviderNotes = New System.Windows.Forms.TextBox()
        Me.buttAddNoSend = New System.Windows.Forms.Button()
        Me.pbClose = New System.Windows.Forms.PictureBox()
        Me.lblPNotes = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.cmbAccount_Call = New System.Windows.Forms.ComboBox()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpDetails.SuspendLayout()
        Me.tpQuoteDetail.SuspendLayout()
        Me.pQuoteDetail.SuspendLayout()
        Me.tpEventLog.SuspendLayout()
        Me.tpOther.SuspendLayout()
        Me.fennoTec.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.pbClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'buttUpdateCall
        '
        Me.buttUpdateCall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttUpdateCall.Location = New System.Drawing.Point(903, 211)
        Me.buttUpdateCall.Name = "buttUpdateCall"
        Me.buttUpdateCall.Size = New System.Drawing.Size(100, 42)
        Me.buttUpdateCall.TabIndex = 118
        Me.buttUpdateCall.TabStop = False
        Me.buttUpdateCall.Text = "Update Call"
        Me.buttUpdateCall.UseVisualStyleBackColor = True
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(464, 46)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(36, 20)
        Me.txtState.TabIndex = 10
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(304, 113)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(150, 13)
        Me.Label37.TabIndex = 113
        Me.Label37.Text = "Notes on call (not sent to field)"
        '
        'txtCallNotes
        '
        Me.txtCallNotes.Location = New System.Drawing.Point(296, 127)
        Me.txtCallNotes.MaxLength = 2000
        Me.txtCallNotes.Multiline = True
        Me.txtCallNotes.Name = "txtCallNotes"
        Me.txtCallNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCallNotes.Size = New System.Drawing.Size(279, 82)
        Me.txtCallNotes.TabIndex = 14
        '
        'buttSecPro
        '
        Me.buttSecPro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSecPro.Location = New System.Drawing.Point(671, 232)
        Me.buttSecPro.Name = "buttSecPro"
        Me.buttSecPro.Size = New System.Drawing.Size(111, 21)
        Me.buttSecPro.TabIndex = 97
        Me.buttSecPro.TabStop = False
        Me.buttSecPro.Text = "Add (Send)"
        Me.buttSecPro.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(290, 93)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(88, 13)
        Me.Label24.TabIndex = 109
        Me.Label24.Text = "Call Source Extra"
        '
        'txtSourceExtra
        '
        Me.txtSourceExtra.Location = New System.Drawing.Point(382, 88)
        Me.txtSourceExtra.Name = "txtSourceExtra"
        Me.txtSourceExtra.Size = New System.Drawing.Size(152, 20)
        Me.txtSourceExtra.TabIndex = 13
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(26, 203)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(218, 13)
        Me.Label23.TabIndex = 108
        Me.Label23.Text = "Extra Information for Locksmith  (sent to field)"
        '
        'txtExtraInfo
        '
        Me.txtExtraInfo.Location = New System.Drawing.Point(23, 217)
        Me.txtExtraInfo.MaxLength = 50
        Me.txtExtraInfo.Multiline = True
        Me.txtExtraInfo.Name = "txtExtraInfo"
        Me.txtExtraInfo.Size = New System.Drawing.Size(263, 33)
        Me.txtExtraInfo.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(290, 105)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 13)
        Me.Label21.TabIndex = 107
        Me.Label21.Text = "Per Keyhole"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(274, 86)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 13)
        Me.Label22.TabIndex = 106
        Me.Label22.Text = "Service Charge"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(290, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 13)
        Me.Label20.TabIndex = 105
        Me.Label20.Text = "Per Keyhole"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(274, 26)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 13)
        Me.Label19.TabIndex = 104
        Me.Label19.Text = "Service Charge"
        '
        'txtQuote_PerKH
        '
        Me.txtQuote_PerKH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtQuote_PerKH.Location = New System.Drawing.Point(358, 42)
        Me.txtQuote_PerKH.Name = "txtQuote_PerKH"
        Me.txtQuote_PerKH.ReadOnly = True
        Me.txtQuote_PerKH.Size = New System.Drawing.Size(53, 13)
        Me.txtQuote_PerKH.TabIndex = 91
        Me.txtQuote_PerKH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtQuote_Ser
        '
        Me.txtQuote_Ser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtQuote_Ser.Location = New System.Drawing.Point(358, 23)
        Me.txtQuote_Ser.Name = "txtQuote_Ser"
        Me.txtQuote_Ser.ReadOnly = True
        Me.txtQuote_Ser.Size = New System.Drawing.Size(53, 13)
        Me.txtQuote_Ser.TabIndex = 90
        Me.txtQuote_Ser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLS_PerKH
        '
        Me.txtLS_PerKH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLS_PerKH.Location = New System.Drawing.Point(358, 102)
        Me.txtLS_PerKH.Name = "txtLS_PerKH"
        Me.txtLS_PerKH.ReadOnly = True
        Me.txtLS_PerKH.Size = New System.Drawing.Size(53, 13)
        Me.txtLS_PerKH.TabIndex = 93
        Me.txtLS_PerKH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLS_Ser
        '
        Me.txtLS_Ser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLS_Ser.Location = New System.Drawing.Point(358, 83)
        Me.txtLS_Ser.Name = "txtLS_Ser"
        Me.txtLS_Ser.ReadOnly = True
        Me.txtLS_Ser.Size = New System.Drawing.Size(53, 13)
        Me.txtLS_Ser.TabIndex = 92
        Me.txtLS_Ser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(298, 68)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 13)
        Me.Label18.TabIndex = 103
        Me.Label18.Text = "Locksmith Cut"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(23, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 13)
        Me.Label17.TabIndex = 102
        Me.Label17.Text = "Call Back (alt)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(21, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 13)
        Me.Label16.TabIndex = 101
        Me.Label16.Text = "Call Back (best)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCallBack
        '
        Me.txtCallBack.Location = New System.Drawing.Point(104, 46)
        Me.txtCallBack.Name = "txtCallBack"
        Me.txtCallBack.Size = New System.Drawing.Size(183, 20)
        Me.txtCallBack.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(47, 163)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(25, 13)
        Me.Label15.TabIndex = 100
        Me.Label15.Text = "and"
        '
        'dtpAnd
        '
        Me.dtpAnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAnd.Location = New System.Drawing.Point(23, 176)
        Me.dtpAnd.Name = "dtpAnd"
        Me.dtpAnd.Size = New System.Drawing.Size(263, 20)
        Me.dtpAnd.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(314, 72)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 13)
        Me.Label14.TabIndex = 99
        Me.Label14.Text = "Call Source"
        '
        'cmbCallSource
        '
        Me.cmbCallSource.FormattingEnabled = True
        Me.cmbCallSource.Items.AddRange(New Object() {"AdPro", "AutoDial", "Burgdorff", "Exit", "First Service Financial (FFI)", "Internet", "Keller Williams", "Long & Foster", "Pillar to Post", "Prudential", "Realogy - Century 21", "Realogy - Coldwell Banker", "Realogy - ERA", "Weichert", "White Fence", "Williams", "None"})
        Me.cmbCallSource.Location = New System.Drawing.Point(382, 68)
        Me.cmbCallSource.Name = "cmbCallSource"
        Me.cmbCallSource.Size = New System.Drawing.Size(152, 21)
        Me.cmbCallSource.TabIndex = 12
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(26, 130)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 13)
        Me.Label13.TabIndex = 98
        Me.Label13.Text = "Scheduled Time"
        '
        'dtpScheduled
        '
        Me.dtpScheduled.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpScheduled.Location = New System.Drawing.Point(23, 143)
        Me.dtpScheduled.Name = "dtpScheduled"
        Me.dtpScheduled.Size = New System.Drawing.Size(263, 20)
        Me.dtpScheduled.TabIndex = 5
        '
        'txtEMail
        '
        Me.txtEMail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtEMail.Location = New System.Drawing.Point(71, 72)
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.ReadOnly = True
        Me.txtEMail.Size = New System.Drawing.Size(133, 20)
        Me.txtEMail.TabIndex = 62
        Me.txtEMail.TabStop = False
        Me.txtEMail.Visible = False
        '
        'cbSendEmail
        '
        Me.cbSendEmail.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbSendEmail.Enabled = False
        Me.cbSendEmail.Location = New System.Drawing.Point(151, 117)
        Me.cbSendEmail.Name = "cbSendEmail"
        Me.cbSendEmail.Size = New System.Drawing.Size(114, 20)
        Me.cbSendEmail.TabIndex = 58
        Me.cbSendEmail.TabStop = False
        Me.cbSendEmail.Text = "Send Email"
        Me.cbSendEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbSendEmail.UseVisualStyleBackColor = True
        '
        'cbSendVerbal
        '
        Me.cbSendVerbal.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbSendVerbal.Enabled = False
        Me.cbSendVerbal.Location = New System.Drawing.Point(151, 98)
        Me.cbSendVerbal.Name = "cbSendVerbal"
        Me.cbSendVerbal.Size = New System.Drawing.Size(114, 20)
        Me.cbSendVerbal.TabIndex = 61
        Me.cbSendVerbal.TabStop = False
        Me.cbSendVerbal.Text = "Send Verbal"
        Me.cbSendVerbal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbSendVerbal.UseVisualStyleBackColor = True
        '
        'cbSendPulsar
        '
        Me.cbSendPulsar.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbSendPulsar.Enabled = False
        Me.cbSendPulsar.Location = New System.Drawing.Point(24, 117)
        Me.cbSendPulsar.Name = "cbSendPulsar"
        Me.cbSendPulsar.Size = New System.Drawing.Size(114, 20)
        Me.cbSendPulsar.TabIndex = 60
        Me.cbSendPulsar.TabStop = False
        Me.cbSendPulsar.Text = "Send Pulsar"
        Me.cbSendPulsar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbSendPulsar.UseVisualStyleBackColor = True
        '
        'cbSendFax
        '
        Me.cbSendFax.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbSendFax.Enabled = False
        Me.cbSendFax.Location = New System.Drawing.Point(24, 98)
        Me.cbSendFax.Name = "cbSendFax"
        Me.cbSendFax.Size = New System.Drawing.Size(114, 20)
        Me.cbSendFax.TabIndex = 59
        Me.cbSendFax.TabStop = False
        Me.cbSendFax.Text = "Send Fax"
        Me.cbSendFax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbSendFax.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(152, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Fax Number"
        '
        'txtFax
        '
        Me.txtFax.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFax.Location = New System.Drawing.Point(141, 72)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.ReadOnly = True
        Me.txtFax.Size = New System.Drawing.Size(133, 20)
        Me.txtFax.TabIndex = 2
        Me.txtFax.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 59)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Contact Number"
        '
        'txtContact
        '
        Me.txtContact.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtContact.Location = New System.Drawing.Point(9, 72)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.ReadOnly = True
        Me.txtContact.Size = New System.Drawing.Size(133, 20)
        Me.txtContact.TabIndex = 0
        Me.txtContact.TabStop = False
        '
        'cmbAccount
        '
        Me.cmbAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccount.FormattingEnabled = True
        Me.cmbAccount.Location = New System.Drawing.Point(8, 6)
        Me.cmbAccount.MaxDropDownItems = 40
        Me.cmbAccount.Name = "cmbAccount"
        Me.cmbAccount.Size = New System.Drawing.Size(266, 24)
        Me.cmbAccount.TabIndex = 12
        Me.cmbAccount.TabStop = False
        '
        'cmbAccountID
        '
        Me.cmbAccountID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccountID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccountID.FormattingEnabled = True
        Me.cmbAccountID.Location = New System.Drawing.Point(8, 29)
        Me.cmbAccountID.MaxDropDownItems = 40
        Me.cmbAccountID.Name = "cmbAccountID"
        Me.cmbAccountID.Size = New System.Drawing.Size(266, 24)
        Me.cmbAccountID.TabIndex = 57
        Me.cmbAccountID.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(296, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 95
        Me.Label8.Text = "Provider Default"
        '
        'buttAreaLookup
        '
        Me.buttAreaLookup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAreaLookup.ForeColor = System.Drawing.Color.Black
        Me.buttAreaLookup.Image = CType(resources.GetObject("buttAreaLookup.Image"), System.Drawing.Image)
        Me.buttAreaLookup.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttAreaLookup.Location = New System.Drawing.Point(536, 68)
        Me.buttAreaLookup.Name = "buttAreaLookup"
        Me.buttAreaLookup.Size = New System.Drawing.Size(39, 40)
        Me.buttAreaLookup.TabIndex = 94
        Me.buttAreaLookup.TabStop = False
        Me.buttAreaLookup.Text = "Map"
        Me.buttAreaLookup.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(500, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 13)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "Zip"
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(522, 46)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(53, 20)
        Me.txtZipCode.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "Type of Service"
        '
        'cmbService
        '
        Me.cmbService.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbService.FormattingEnabled = True
        Me.cmbService.Items.AddRange(New Object() {"", "ReKey", "Change Locks", "Lockout", "Lock Pick"})
        Me.cmbService.Location = New System.Drawing.Point(104, 109)
        Me.cmbService.Name = "cmbService"
        Me.cmbService.Size = New System.Drawing.Size(183, 21)
        Me.cmbService.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(314, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(340, 46)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(96, 20)
        Me.txtCity.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(21, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "Customer Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(293, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "Address"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(340, 27)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(235, 20)
        Me.txtAddress.TabIndex = 8
        '
        'txtCusName
        '
        Me.txtCusName.Location = New System.Drawing.Point(104, 27)
        Me.txtCusName.Name = "txtCusName"
        Me.txtCusName.Size = New System.Drawing.Size(183, 20)
        Me.txtCusName.TabIndex = 0
        '
        'txtCallBackAlt
        '
        Me.txtCallBackAlt.Location = New System.Drawing.Point(104, 65)
        Me.txtCallBackAlt.Name = "txtCallBackAlt"
        Me.txtCallBackAlt.Size = New System.Drawing.Size(183, 20)
        Me.txtCallBackAlt.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(434, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 86
        Me.Label5.Text = "State"
        '
        'cmbStatus
        '
        Me.cmbStatus.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Items.AddRange(New Object() {"", "Live", "Completed", "Cancelled", "Quote", "Lead", "Junk", "No Pro", "Pro Found"})
        Me.cmbStatus.Location = New System.Drawing.Point(296, 229)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(158, 21)
        Me.cmbStatus.TabIndex = 119
        Me.cmbStatus.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(302, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 13)
        Me.Label7.TabIndex = 120
        Me.Label7.Text = "Call Status"
        '
        'txtCusEmail
        '
        Me.txtCusEmail.Location = New System.Drawing.Point(104, 84)
        Me.txtCusEmail.Name = "txtCusEmail"
        Me.txtCusEmail.Size = New System.Drawing.Size(183, 20)
        Me.txtCusEmail.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(22, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 13)
        Me.Label11.TabIndex = 122
        Me.Label11.Text = "Email Address"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CallToolStripMenuItem, Me.ReSendToolStripMenuItem, Me.ReSendEmailToolStripMenuItem, Me.ReSendPulsarToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1010, 24)
        Me.MenuStrip1.TabIndex = 123
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CallToolStripMenuItem
        '
        Me.CallToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearScreenToolStripMenuItem, Me.RefreshProvidersToolStripMenuItem})
        Me.CallToolStripMenuItem.Name = "CallToolStripMenuItem"
        Me.CallToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.CallToolStripMenuItem.Text = "Selected Call"
        Me.CallToolStripMenuItem.Visible = False
        '
        'ClearScreenToolStripMenuItem
        '
        Me.ClearScreenToolStripMenuItem.Name = "ClearScreenToolStripMenuItem"
        Me.ClearScreenToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ClearScreenToolStripMenuItem.Text = "Clear Screen"
        '
        'RefreshProvidersToolStripMenuItem
        '
        Me.RefreshProvidersToolStripMenuItem.Name = "RefreshProvidersToolStripMenuItem"
        Me.RefreshProvidersToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.RefreshProvidersToolStripMenuItem.Text = "Refresh Providers"
        '
        'ReSendToolStripMenuItem
        '
        Me.ReSendToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ByFaxIntroToolStripMenuItem, Me.ByFaxToolStripMenuItem, Me.ByEmailToolStripMenuItem, Me.CancellationToolStripMenuItem})
        Me.ReSendToolStripMenuItem.Name = "ReSendToolStripMenuItem"
        Me.ReSendToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.ReSendToolStripMenuItem.Text = "ReSend (Fax)"
        Me.ReSendToolStripMenuItem.Visible = False
        '
        'ByFaxIntroToolStripMenuItem
        '
        Me.ByFaxIntroToolStripMenuItem.Name = "ByFaxIntroToolStripMenuItem"
        Me.ByFaxIntroToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ByFaxIntroToolStripMenuItem.Text = "Call Detail"
        '
        'ByFaxToolStripMenuItem
        '
        Me.ByFaxToolStripMenuItem.Name = "ByFaxToolStripMenuItem"
        Me.ByFaxToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ByFaxToolStripMenuItem.Text = "Reminder / Close Out"
        '
        'ByEmailToolStripMenuItem
        '
        Me.ByEmailToolStripMenuItem.Name = "ByEmailToolStripMenuItem"
        Me.ByEmailToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ByEmailToolStripMenuItem.Text = "Payment Invoice"
        '
        'CancellationToolStripMenuItem
        '
        Me.CancellationToolStripMenuItem.Name = "CancellationToolStripMenuItem"
        Me.CancellationToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CancellationToolStripMenuItem.Text = "Cancellation"
        '
        'ReSendEmailToolStripMenuItem
        '
        Me.ReSendEmailToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CallDetailToolStripMenuItem, Me.ReminderCloseOutToolStripMenuItem, Me.PaymentInvoiceToolStripMenuItem, Me.CancellationToolStripMenuItem1})
        Me.ReSendEmailToolStripMenuItem.Name = "ReSendEmailToolStripMenuItem"
        Me.ReSendEmailToolStripMenuItem.Size = New System.Drawing.Size(98, 20)
        Me.ReSendEmailToolStripMenuItem.Text = "ReSend (Email)"
        Me.ReSendEmailToolStripMenuItem.Visible = False
        '
        'CallDetailToolStripMenuItem
        '
        Me.CallDetailToolStripMenuItem.Name = "CallDetailToolStripMenuItem"
        Me.CallDetailToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CallDetailToolStripMenuItem.Text = "Call Detail"
        '
        'ReminderCloseOutToolStripMenuItem
        '
        Me.ReminderCloseOutToolStripMenuItem.Name = "ReminderCloseOutToolStripMenuItem"
        Me.ReminderCloseOutToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ReminderCloseOutToolStripMenuItem.Text = "Reminder / Close Out"
        '
        'PaymentInvoiceToolStripMenuItem
        '
        Me.PaymentInvoiceToolStripMenuItem.Name = "PaymentInvoiceToolStripMenuItem"
        Me.PaymentInvoiceToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.PaymentInvoiceToolStripMenuItem.Text = "Payment Invoice"
        '
        'CancellationToolStripMenuItem1
        '
        Me.CancellationToolStripMenuItem1.Name = "CancellationToolStripMenuItem1"
        Me.CancellationToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.CancellationToolStripMenuItem1.Text = "Cancellation"
        '
        'ReSendPulsarToolStripMenuItem
        '
        Me.ReSendPulsarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PulsarToolStripMenuItem})
        Me.ReSendPulsarToolStripMenuItem.Name = "ReSendPulsarToolStripMenuItem"
        Me.ReSendPulsarToolStripMenuItem.Size = New System.Drawing.Size(99, 20)
        Me.ReSendPulsarToolStripMenuItem.Text = "ReSend (Other)"
        Me.ReSendPulsarToolStripMenuItem.Visible = False
        '
        'PulsarToolStripMenuItem
        '
        Me.PulsarToolStripMenuItem.Name = "PulsarToolStripMenuItem"
        Me.PulsarToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.PulsarToolStripMenuItem.Text = "Pulsar"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpDetails)
        Me.TabControl1.Controls.Add(Me.tpQuoteDetail)
        Me.TabControl1.Controls.Add(Me.tpEventLog)
        Me.TabControl1.Controls.Add(Me.tpOther)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(577, 26)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(429, 183)
        Me.TabControl1.TabIndex = 124
        '
        'tpDetails
        '
        Me.tpDetails.Controls.Add(Me.Label47)
        Me.tpDetails.Controls.Add(Me.txtLS_OtherPercent)
        Me.tpDetails.Controls.Add(Me.txtEMail)
        Me.tpDetails.Controls.Add(Me.cmbAccount)
        Me.tpDetails.Controls.Add(Me.cbSendEmail)
        Me.tpDetails.Controls.Add(Me.cbSendVerbal)
        Me.tpDetails.Controls.Add(Me.cmbAccountID)
        Me.tpDetails.Controls.Add(Me.cbSendPulsar)
        Me.tpDetails.Controls.Add(Me.txtContact)
        Me.tpDetails.Controls.Add(Me.cbSendFax)
        Me.tpDetails.Controls.Add(Me.Label9)
        Me.tpDetails.Controls.Add(Me.Label10)
        Me.tpDetails.Controls.Add(Me.txtFax)
        Me.tpDetails.Controls.Add(Me.txtQuote_Ser)
        Me.tpDetails.Controls.Add(Me.Label8)
        Me.tpDetails.Controls.Add(Me.Label21)
        Me.tpDetails.Controls.Add(Me.Label18)
        Me.tpDetails.Controls.Add(Me.Label22)
        Me.tpDetails.Controls.Add(Me.txtLS_Ser)
        Me.tpDetails.Controls.Add(Me.Label20)
        Me.tpDetails.Controls.Add(Me.txtLS_PerKH)
        Me.tpDetails.Controls.Add(Me.Label19)
        Me.tpDetails.Controls.Add(Me.txtQuote_PerKH)
        Me.tpDetails.Location = New System.Drawing.Point(4, 22)
        Me.tpDetails.Name = "tpDetails"
        Me.tpDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDetails.Size = New System.Drawing.Size(421, 157)
        Me.tpDetails.TabIndex = 0
        Me.tpDetails.Text = "Provider Details"
        Me.tpDetails.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(319, 124)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(33, 13)
        Me.Label47.TabIndex = 109
        Me.Label47.Text = "Other"
        '
        'txtLS_OtherPercent
        '
        Me.txtLS_OtherPercent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLS_OtherPercent.Location = New System.Drawing.Point(358, 121)
        Me.txtLS_OtherPercent.Name = "txtLS_OtherPercent"
        Me.txtLS_OtherPercent.ReadOnly = True
        Me.txtLS_OtherPercent.Size = New System.Drawing.Size(53, 13)
        Me.txtLS_OtherPercent.TabIndex = 108
        Me.txtLS_OtherPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tpQuoteDetail
        '
        Me.tpQuoteDetail.Controls.Add(Me.pQuoteDetail)
        Me.tpQuoteDetail.Location = New System.Drawing.Point(4, 22)
        Me.tpQuoteDetail.Name = "tpQuoteDetail"
        Me.tpQuoteDetail.Padding = New System.Windows.Forms.Padding(3)
        Me.tpQuoteDetail.Size = New System.Drawing.Size(421, 157)
        Me.tpQuoteDetail.TabIndex = 1
        Me.tpQuoteDetail.Text = "Quote Detail"
        Me.tpQuoteDetail.UseVisualStyleBackColor = True
        '
        'pQuoteDetail
        '
        Me.pQuoteDetail.Controls.Add(Me.buttApplyRates)
        Me.pQuoteDetail.Controls.Add(Me.Label32)
        Me.pQuoteDetail.Controls.Add(Me.txtCusQuote_Svr)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_Quote_Parts)
        Me.pQuoteDetail.Controls.Add(Me.Label34)
        Me.pQuoteDetail.Controls.Add(Me.Label33)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_Quote_Service)
        Me.pQuoteDetail.Controls.Add(Me.Label36)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_Quote_PerKeyhole)
        Me.pQuoteDetail.Controls.Add(Me.Label38)
        Me.pQuoteDetail.Controls.Add(Me.Label25)
        Me.pQuoteDetail.Controls.Add(Me.txtLSCut_Svr)
        Me.pQuoteDetail.Controls.Add(Me.Label26)
        Me.pQuoteDetail.Controls.Add(Me.Label39)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_Quote_Other)
        Me.pQuoteDetail.Controls.Add(Me.txtLSCut_PerKhl)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_Quote_Tax)
        Me.pQuoteDetail.Controls.Add(Me.Label40)
        Me.pQuoteDetail.Controls.Add(Me.Label28)
        Me.pQuoteDetail.Controls.Add(Me.txtCusQuote_PerKhl)
        Me.pQuoteDetail.Controls.Add(Me.Label27)
        Me.pQuoteDetail.Controls.Add(Me.Label12)
        Me.pQuoteDetail.Controls.Add(Me.Label29)
        Me.pQuoteDetail.Controls.Add(Me.txtKeyQua)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_Quote_Total)
        Me.pQuoteDetail.Controls.Add(Me.txtLS_Percent2)
        Me.pQuoteDetail.Controls.Add(Me.Label30)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_LSFee_Parts)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_LS_Service)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_LSFee_PKhl)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_LS_PerKeyhole)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_LSFee_Service)
        Me.pQuoteDetail.Controls.Add(Me.Label31)
        Me.pQuoteDetail.Controls.Add(Me.txtLS_Percent)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_LSFee_Total)
        Me.pQuoteDetail.Controls.Add(Me.Label35)
        Me.pQuoteDetail.Controls.Add(Me.txtClose_LSFee_Other)
        Me.pQuoteDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pQuoteDetail.Location = New System.Drawing.Point(3, 3)
        Me.pQuoteDetail.Name = "pQuoteDetail"
        Me.pQuoteDetail.Size = New System.Drawing.Size(415, 151)
        Me.pQuoteDetail.TabIndex = 119
        '
        'buttApplyRates
        '
        Me.buttApplyRates.BackColor = System.Drawing.Color.LightYellow
        Me.buttApplyRates.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttApplyRates.Location = New System.Drawing.Point(52, 135)
        Me.buttApplyRates.Name = "buttApplyRates"
        Me.buttApplyRates.Size = New System.Drawing.Size(75, 17)
        Me.buttApplyRates.TabIndex = 118
        Me.buttApplyRates.TabStop = False
        Me.buttApplyRates.Text = "apply rates"
        Me.buttApplyRates.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(25, 4)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(83, 13)
        Me.Label32.TabIndex = 112
        Me.Label32.Text = "Customer Quote"
        '
        'txtCusQuote_Svr
        '
        Me.txtCusQuote_Svr.BackColor = System.Drawing.Color.LightYellow
        Me.txtCusQuote_Svr.Location = New System.Drawing.Point(87, 19)
        Me.txtCusQuote_Svr.Name = "txtCusQuote_Svr"
        Me.txtCusQuote_Svr.Size = New System.Drawing.Size(53, 20)
        Me.txtCusQuote_Svr.TabIndex = 100
        Me.txtCusQuote_Svr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtClose_Quote_Parts
        '
        Me.txtClose_Quote_Parts.Location = New System.Drawing.Point(236, 85)
        Me.txtClose_Quote_Parts.Name = "txtClose_Quote_Parts"
        Me.txtClose_Quote_Parts.Size = New System.Drawing.Size(46, 20)
        Me.txtClose_Quote_Parts.TabIndex = 114
        Me.txtClose_Quote_Parts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(197, 88)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(31, 13)
        Me.Label34.TabIndex = 62
        Me.Label34.Text = "Parts"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(19, 97)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 13)
        Me.Label33.TabIndex = 117
        Me.Label33.Text = "Per Keyhole"
        '
        'txtClose_Quote_Service
        '
        Me.txtClose_Quote_Service.Location = New System.Drawing.Point(236, 28)
        Me.txtClose_Quote_Service.Name = "txtClose_Quote_Service"
        Me.txtClose_Quote_Service.Size = New System.Drawing.Size(46, 20)
        Me.txtClose_Quote_Service.TabIndex = 105
        Me.txtClose_Quote_Service.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(27, 60)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(74, 13)
        Me.Label36.TabIndex = 113
        Me.Label36.Text = "Locksmith Cut"
        '
        'txtClose_Quote_PerKeyhole
        '
        Me.txtClose_Quote_PerKeyhole.Location = New System.Drawing.Point(236, 47)
        Me.txtClose_Quote_PerKeyhole.Name = "txtClose_Quote_PerKeyhole"
        Me.txtClose_Quote_PerKeyhole.Size = New System.Drawing.Size(46, 20)
        Me.txtClose_Quote_PerKeyhole.TabIndex = 108
        Me.txtClose_Quote_PerKeyhole.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 78)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(80, 13)
        Me.Label38.TabIndex = 116
        Me.Label38.Text = "Service Charge"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(148, 31)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(80, 13)
        Me.Label25.TabIndex = 55
        Me.Label25.Text = "Service Charge"
        '
        'txtLSCut_Svr
        '
        Me.txtLSCut_Svr.BackColor = System.Drawing.Color.LightYellow
        Me.txtLSCut_Svr.Location = New System.Drawing.Point(87, 75)
        Me.txtLSCut_Svr.Name = "txtLSCut_Svr"
        Me.txtLSCut_Svr.Size = New System.Drawing.Size(53, 20)
        Me.txtLSCut_Svr.TabIndex = 102
        Me.txtLSCut_Svr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(164, 49)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 13)
        Me.Label26.TabIndex = 56
        Me.Label26.Text = "Per Keyhole"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(19, 41)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 13)
        Me.Label39.TabIndex = 115
        Me.Label39.Text = "Per Keyhole"
        '
        'txtClose_Quote_Other
        '
        Me.txtClose_Quote_Other.Location = New System.Drawing.Point(236, 66)
        Me.txtClose_Quote_Other.Name = "txtClose_Quote_Other"
        Me.txtClose_Quote_Other.Size = New System.Drawing.Size(46, 20)
        Me.txtClose_Quote_Other.TabIndex = 111
        Me.txtClose_Quote_Other.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLSCut_PerKhl
        '
        Me.txtLSCut_PerKhl.BackColor = System.Drawing.Color.LightYellow
        Me.txtLSCut_PerKhl.Location = New System.Drawing.Point(87, 94)
        Me.txtLSCut_PerKhl.Name = "txtLSCut_PerKhl"
        Me.txtLSCut_PerKhl.Size = New System.Drawing.Size(53, 20)
        Me.txtLSCut_PerKhl.TabIndex = 103
        Me.txtLSCut_PerKhl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtClose_Quote_Tax
        '
        Me.txtClose_Quote_Tax.Location = New System.Drawing.Point(236, 104)
        Me.txtClose_Quote_Tax.Name = "txtClose_Quote_Tax"
        Me.txtClose_Quote_Tax.Size = New System.Drawing.Size(46, 20)
        Me.txtClose_Quote_Tax.TabIndex = 116
        Me.txtClose_Quote_Tax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(3, 22)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(80, 13)
        Me.Label40.TabIndex = 114
        Me.Label40.Text = "Service Charge"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(195, 70)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(33, 13)
        Me.Label28.TabIndex = 57
        Me.Label28.Text = "Other"
        '
        'txtCusQuote_PerKhl
        '
        Me.txtCusQuote_PerKhl.BackColor = System.Drawing.Color.LightYellow
        Me.txtCusQuote_PerKhl.Location = New System.Drawing.Point(87, 38)
        Me.txtCusQuote_PerKhl.Name = "txtCusQuote_PerKhl"
        Me.txtCusQuote_PerKhl.Size = New System.Drawing.Size(53, 20)
        Me.txtCusQuote_PerKhl.TabIndex = 101
        Me.txtCusQuote_PerKhl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(203, 107)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(25, 13)
        Me.Label27.TabIndex = 58
        Me.Label27.Text = "Tax"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(0, 119)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 13)
        Me.Label12.TabIndex = 69
        Me.Label12.Text = "Keyhole Quantity"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(232, 2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 26)
        Me.Label29.TabIndex = 59
        Me.Label29.Text = "Customer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Charge"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtKeyQua
        '
        Me.txtKeyQua.BackColor = System.Drawing.Color.LightYellow
        Me.txtKeyQua.Location = New System.Drawing.Point(87, 115)
        Me.txtKeyQua.Name = "txtKeyQua"
        Me.txtKeyQua.Size = New System.Drawing.Size(53, 20)
        Me.txtKeyQua.TabIndex = 104
        Me.txtKeyQua.Text = "1"
        Me.txtKeyQua.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtClose_Quote_Total
        '
        Me.txtClose_Quote_Total.Location = New System.Drawing.Point(232, 128)
        Me.txtClose_Quote_Total.Name = "txtClose_Quote_Total"
        Me.txtClose_Quote_Total.ReadOnly = True
        Me.txtClose_Quote_Total.Size = New System.Drawing.Size(54, 20)
        Me.txtClose_Quote_Total.TabIndex = 50
        Me.txtClose_Quote_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLS_Percent2
        '
        Me.txtLS_Percent2.Location = New System.Drawing.Point(296, 85)
        Me.txtLS_Percent2.Name = "txtLS_Percent2"
        Me.txtLS_Percent2.ReadOnly = True
        Me.txtLS_Percent2.Size = New System.Drawing.Size(46, 20)
        Me.txtLS_Percent2.TabIndex = 68
        Me.txtLS_Percent2.TabStop = False
        Me.txtLS_Percent2.Text = "18%"
        Me.txtLS_Percent2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLS_Percent2.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(195, 131)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(31, 13)
        Me.Label30.TabIndex = 60
        Me.Label30.Text = "Total"
        '
        'txtClose_LSFee_Parts
        '
        Me.txtClose_LSFee_Parts.Location = New System.Drawing.Point(357, 85)
        Me.txtClose_LSFee_Parts.Name = "txtClose_LSFee_Parts"
        Me.txtClose_LSFee_Parts.Size = New System.Drawing.Size(46, 20)
        Me.txtClose_LSFee_Parts.TabIndex = 115
        Me.txtClose_LSFee_Parts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtClose_LS_Service
        '
        Me.txtClose_LS_Service.Location = New System.Drawing.Point(296, 28)
        Me.txtClose_LS_Service.Name = "txtClose_LS_Service"
        Me.txtClose_LS_Service.Size = New System.Drawing.Size(46, 20)
        Me.txtClose_LS_Service.TabIndex = 106
        Me.txtClose_LS_Service.TabStop = False
        Me.txtClose_LS_Service.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtClose_LSFee_PKhl
        '
        Me.txtClose_LSFee_PKhl.Location = New System.Drawing.Point(357, 47)
        Me.txtClose_LSFee_PKhl.Name = "txtClose_LSFee_PKhl"
        Me.txtClose_LSFee_PKhl.Size = New System.Drawing.Size(46, 20)
        Me.txtClose_LSFee_PKhl.TabIndex = 110
        Me.txtClose_LSFee_PKhl.TabStop = False
        Me.txtClose_LSFee_PKhl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtClose_LS_PerKeyhole
        '
        Me.txtClose_LS_PerKeyhole.Location = New System.Drawing.Point(296, 47)
        Me.txtClose_LS_PerKeyhole.Name = "txtClose_LS_PerKeyhole"
        Me.txtClose_LS_PerKeyhole.Size = New System.Drawing.Size(46, 20)
        Me.txtClose_LS_PerKeyhole.TabIndex = 109
        Me.txtClose_LS_PerKeyhole.TabStop = False
        Me.txtClose_LS_PerKeyhole.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtClose_LSFee_Service
        '
        Me.txtClose_LSFee_Service.Location = New System.Drawing.Point(357, 28)
        Me.txtClose_LSFee_Service.Name = "txtClose_LSFee_Service"
        Me.txtClose_LSFee_Service.Size = New System.Drawing.Size(46, 20)
        Me.txtClose_LSFee_Service.TabIndex = 107
        Me.txtClose_LSFee_Service.TabStop = False
        Me.txtClose_LSFee_Service.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(292, 9)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(53, 13)
        Me.Label31.TabIndex = 61
        Me.Label31.Text = "LS Keeps"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLS_Percent
        '
        Me.txtLS_Percent.Location = New System.Drawing.Point(296, 66)
        Me.txtLS_Percent.Name = "txtLS_Percent"
        Me.txtLS_Percent.Size = New System.Drawing.Size(46, 20)
        Me.txtLS_Percent.TabIndex = 112
        Me.txtLS_Percent.TabStop = False
        Me.txtLS_Percent.Text = "18%"
        Me.txtLS_Percent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtClose_LSFee_Total
        '
        Me.txtClose_LSFee_Total.Location = New System.Drawing.Point(352, 128)
        Me.txtClose_LSFee_Total.Name = "txtClose_LSFee_Total"
        Me.txtClose_LSFee_Total.ReadOnly = True
        Me.txtClose_LSFee_Total.Size = New System.Drawing.Size(54, 20)
        Me.txtClose_LSFee_Total.TabIndex = 54
        Me.txtClose_LSFee_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(360, 1)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(40, 26)
        Me.Label35.TabIndex = 63
        Me.Label35.Text = "Owed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to BRAVEBEX"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtClose_LSFee_Other
        '
        Me.txtClose_LSFee_Other.Location = New System.Drawing.Point(357, 66)
        Me.txtClose_LSFee_Other.Name = "txtClose_LSFee_Other"
        Me.txtClose_LSFee_Other.Size = New System.Drawing.Size(46, 20)
        Me.txtClose_LSFee_Other.TabIndex = 113
        Me.txtClose_LSFee_Other.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tpEventLog
        '
        Me.tpEventLog.Controls.Add(Me.txtEventLog)
        Me.tpEventLog.Location = New System.Drawing.Point(4, 22)
        Me.tpEventLog.Name = "tpEventLog"
        Me.tpEventLog.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEventLog.Size = New System.Drawing.Size(421, 157)
        Me.tpEventLog.TabIndex = 2
        Me.tpEventLog.Text = "EventLog"
        Me.tpEventLog.UseVisualStyleBackColor = True
        '
        'txtEventLog
        '
        Me.txtEventLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEventLog.Location = New System.Drawing.Point(3, 3)
        Me.txtEventLog.MaxLength = 2000
        Me.txtEventLog.Multiline = True
        Me.txtEventLog.Name = "txtEventLog"
        Me.txtEventLog.ReadOnly = True
        Me.txtEventLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEventLog.Size = New System.Drawing.Size(415, 151)
        Me.txtEventLog.TabIndex = 89
        '
        'tpOther
        '
        Me.tpOther.Controls.Add(Me.fennoTec)
        Me.tpOther.Location = New System.Drawing.Point(4, 22)
        Me.tpOther.Name = "tpOther"
        Me.tpOther.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOther.Size = New System.Drawing.Size(421, 157)
        Me.tpOther.TabIndex = 3
        Me.tpOther.Text = "Other"
        Me.tpOther.UseVisualStyleBackColor = True
        '
        'fennoTec
        '
        Me.fennoTec.Controls.Add(Me.Label49)
        Me.fennoTec.Controls.Add(Me.txtCredit4Digit)
        Me.fennoTec.Controls.Add(Me.Label46)
        Me.fennoTec.Controls.Add(Me.Label42)
        Me.fennoTec.Controls.Add(Me.txtShipto)
        Me.fennoTec.Controls.Add(Me.txtCreditApproval)
        Me.fennoTec.Controls.Add(Me.Label45)
        Me.fennoTec.Controls.Add(Me.dtp_Complete)
        Me.fennoTec.Controls.Add(Me.Label41)
        Me.fennoTec.Controls.Add(Me.Label44)
        Me.fennoTec.Controls.Add(Me.txtItemName)
        Me.fennoTec.Controls.Add(Me.Label43)
        Me.fennoTec.Controls.Add(Me.txtBought)
        Me.fennoTec.Controls.Add(Me.txtSold)
        Me.fennoTec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fennoTec.Location = New System.Drawing.Point(3, 3)
        Me.fennoTec.Name = "fennoTec"
        Me.fennoTec.Size = New System.Drawing.Size(415, 151)
        Me.fennoTec.TabIndex = 113
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(39, 125)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(85, 13)
        Me.Label49.TabIndex = 126
        Me.Label49.Text = "Completion Date"
        '
        'txtCredit4Digit
        '
        Me.txtCredit4Digit.Location = New System.Drawing.Point(130, 21)
        Me.txtCredit4Digit.Name = "txtCredit4Digit"
        Me.txtCredit4Digit.Size = New System.Drawing.Size(75, 20)
        Me.txtCredit4Digit.TabIndex = 201
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(206, -11)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(44, 13)
        Me.Label46.TabIndex = 112
        Me.Label46.Text = "Ship To"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(4, 24)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(120, 13)
        Me.Label42.TabIndex = 102
        Me.Label42.Text = "Credit Card Last 4 Digits"
        '
        'txtShipto
        '
        Me.txtShipto.Location = New System.Drawing.Point(211, 21)
        Me.txtShipto.MaxLength = 500
        Me.txtShipto.Multiline = True
        Me.txtShipto.Name = "txtShipto"
        Me.txtShipto.Size = New System.Drawing.Size(194, 96)
        Me.txtShipto.TabIndex = 207
        '
        'txtCreditApproval
        '
        Me.txtCreditApproval.Location = New System.Drawing.Point(130, 40)
        Me.txtCreditApproval.Name = "txtCreditApproval"
        Me.txtCreditApproval.Size = New System.Drawing.Size(75, 20)
        Me.txtCreditApproval.TabIndex = 202
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(86, 100)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(38, 13)
        Me.Label45.TabIndex = 110
        Me.Label45.Text = "Sold #"
        '
        'dtp_Complete
        '
        Me.dtp_Complete.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_Complete.Location = New System.Drawing.Point(130, 123)
        Me.dtp_Complete.Name = "dtp_Complete"
        Me.dtp_Complete.Size = New System.Drawing.Size(263, 20)
        Me.dtp_Complete.TabIndex = 206
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(20, 43)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(104, 13)
        Me.Label41.TabIndex = 104
        Me.Label41.Text = "Credit Card Approval"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(73, 82)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(51, 13)
        Me.Label44.TabIndex = 109
        Me.Label44.Text = "Bought #"
        '
        'txtItemName
        '
        Me.txtItemName.Location = New System.Drawing.Point(130, 59)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(75, 20)
        Me.txtItemName.TabIndex = 203
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(66, 62)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(58, 13)
        Me.Label43.TabIndex = 108
        Me.Label43.Text = "Item Name"
        '
        'txtBought
        '
        Me.txtBought.Location = New System.Drawing.Point(130, 78)
        Me.txtBought.Name = "txtBought"
        Me.txtBought.Size = New System.Drawing.Size(75, 20)
        Me.txtBought.TabIndex = 204
        '
        'txtSold
        '
        Me.txtSold.Location = New System.Drawing.Point(130, 97)
        Me.txtSold.Name = "txtSold"
        Me.txtSold.Size = New System.Drawing.Size(75, 20)
        Me.txtSold.TabIndex = 205
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtProviderNotes)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(421, 157)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Provider Notes"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtProviderNotes
        '
        Me.txtProviderNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProviderNotes.Location = New System.Drawing.Point(3, 3)
        Me.txtProviderNotes.Multiline = True
        Me.txtProviderNotes.Name = "txtProviderNotes"
        Me.txtProviderNotes.Size = New System.Drawing.Size(415, 151)
        Me.txtProviderNotes.TabIndex = 0
        '
        'buttAddNoSend
        '
        Me.buttAddNoSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAddNoSend.Location = New System.Drawing.Point(788, 232)
        Me.buttAddNoSend.Name = "buttAddNoSend"
        Me.buttAddNoSend.Size = New System.Drawing.Size(111, 21)
        Me.buttAddNoSend.TabIndex = 126
        Me.buttAddNoSend.TabStop = False
        Me.buttAddNoSend.Text = "Add (No Send)"
        Me.buttAddNoSend.UseVisualStyleBackColor = True
        '
        'pbClose
        '
        Me.pbClose.Image = My.Resources.Resources.x
        Me.pbClose.Location = New System.Drawing.Point(982, 26)
        Me.pbClose.Name = "pbClose"
        Me.pbClose.Size = New System.Drawing.Size(19, 19)
        Me.pbClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbClose.TabIndex = 127
        Me.pbClose.TabStop = False
        '
        'lblPNotes
        '
        Me.lblPNotes.AutoSize = True
        Me.lblPNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPNotes.ForeColor = System.Drawing.Color.Red
        Me.lblPNotes.Location = New System.Drawing.Point(664, 209)
        Me.lblPNotes.Name = "lblPNotes"
        Me.lblPNotes.Size = New System.Drawing.Size(237, 20)
        Me.lblPNotes.TabIndex = 128
        Me.lblPNotes.Text = "**Important Provider Notes**"
        Me.lblPNotes.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(466, 216)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(47, 13)
        Me.Label48.TabIndex = 130
        Me.Label48.Text = "Account"
        '
        'cmbAccount_Call
        '
        Me.cmbAccount_Call.BackColor = System.Drawing.Color.GhostWhite
        Me.cmbAccount_Call.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccount_Call.FormattingEnabled = True
        Me.cmbAccount_Call.Items.AddRange(New Object() {"", "Live", "Completed", "Cancelled", "Quote", "Lead", "Junk", "No Pro", "Pro Found"})
        Me.cmbAccount_Call.Location = New System.Drawing.Point(460, 229)
        Me.cmbAccount_Call.Name = "cmbAccount_Call"
        Me.cmbAccount_Call.Size = New System.Drawing.Size(205, 21)
        Me.cmbAccount_Call.TabIndex = 129
        Me.cmbAccount_Call.TabStop = False
        '
        'frm_BRAVEBEX__Call
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 257)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.cmbAccount_Call)
        Me.Controls.Add(Me.lblPNotes)
        Me.Controls.Add(Me.pbClose)
        Me.Controls.Add(Me.buttSecPro)
        Me.Controls.Add(Me.buttAddNoSend)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtCusEmail)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.buttUpdateCall)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.txtCallNotes)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtSourceExtra)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtExtraInfo)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtCallBack)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.dtpAnd)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmbCallSource)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.dtpScheduled)
        Me.Controls.Add(Me.buttAreaLookup)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtZipCode)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbService)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.txtCusName)
        Me.Controls.Add(Me.txtCallBackAlt)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_BRAVEBEX__Call"
        Me.Text = "New Call"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpDetails.ResumeLayout(False)
        Me.tpDetails.PerformLayout()
        Me.tpQuoteDetail.ResumeLayout(False)
        Me.pQuoteDetail.ResumeLayout(False)
        Me.pQuoteDetail.PerformLayout()
        Me.tpEventLog.ResumeLayout(False)
        Me.tpEventLog.PerformLayout()
        Me.tpOther.ResumeLayout(False)
        Me.fennoTec.ResumeLayout(False)
        Me.fennoTec.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.pbClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
