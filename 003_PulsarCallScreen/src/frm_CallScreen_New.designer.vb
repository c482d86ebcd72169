Partial Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtClosePassword = New System.Windows.Forms.TextBox
        Me.lblPhoneCitys = New System.Windows.Forms.Label
        Me.buttComplaint = New System.Windows.Forms.Button
        Me.buttWaitforEmail = New System.Windows.Forms.Button
        Me.pETA = New System.Windows.Forms.Panel
        Me.buttEventLog = New System.Windows.Forms.Button
        Me.lblETAReq = New System.Windows.Forms.Label
        Me.buttFill = New System.Windows.Forms.Button
        Me.rbETAReq = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.gxETACalls = New Janus.Windows.GridEX.GridEX
        Me.cmbSwitchLock = New System.Windows.Forms.ComboBox
        Me.rbUpdateInformation = New System.Windows.Forms.RadioButton
        Me.buttSubmit_Misc = New System.Windows.Forms.Button
        Me.Label72 = New System.Windows.Forms.Label
        Me.rbCancellation = New System.Windows.Forms.RadioButton
        Me.pSearch = New System.Windows.Forms.Panel
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.gxSearch = New Janus.Windows.GridEX.GridEX
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.tcView = New System.Windows.Forms.TabControl
        Me.tpSubAreas = New System.Windows.Forms.TabPage
        Me.lvAreas = New System.Windows.Forms.ListView
        Me.chAreas = New System.Windows.Forms.ColumnHeader
        Me.chLocations = New System.Windows.Forms.ColumnHeader
        Me.chCoverage = New System.Windows.Forms.ColumnHeader
        Me.chState = New System.Windows.Forms.ColumnHeader
        Me.chCode = New System.Windows.Forms.ColumnHeader
        Me.LocID = New System.Windows.Forms.ColumnHeader
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmbFilter_SubArea = New System.Windows.Forms.ComboBox
        Me.cmbFilter_State = New System.Windows.Forms.ComboBox
        Me.cmbFilter_Location = New System.Windows.Forms.ComboBox
        Me.cmbFilter_AreaType = New System.Windows.Forms.ComboBox
        Me.tpCommonLocations = New System.Windows.Forms.TabPage
        Me.lvCommonLocList = New System.Windows.Forms.ListView
        Me.chAccountName = New System.Windows.Forms.ColumnHeader
        Me.chAddress = New System.Windows.Forms.ColumnHeader
        Me.chLocation = New System.Windows.Forms.ColumnHeader
        Me.lvAID = New System.Windows.Forms.ColumnHeader
        Me.tpSchedule = New System.Windows.Forms.TabPage
        Me.lblTechSch = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.pScheduleRoadSide = New System.Windows.Forms.Panel
        Me.buttChangeTime = New System.Windows.Forms.Button
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.dtpSchTech_Local = New System.Windows.Forms.DateTimePicker
        Me.buttCancelSch = New System.Windows.Forms.Button
        Me.Label68 = New System.Windows.Forms.Label
        Me.buttScheduleRoadSide = New System.Windows.Forms.Button
        Me.dtpSchTech = New System.Windows.Forms.DateTimePicker
        Me.pSchedule = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.buttSch_CallReq = New System.Windows.Forms.Button
        Me.buttSch_UnSch = New System.Windows.Forms.Button
        Me.buttSch_Cancel = New System.Windows.Forms.Button
        Me.buttSch_Accept = New System.Windows.Forms.Button
        Me.dtpSch = New System.Windows.Forms.DateTimePicker
        Me.tpEventlog = New System.Windows.Forms.TabPage
        Me.buttRefreshLog = New System.Windows.Forms.Button
        Me.gxEventLog = New Janus.Windows.GridEX.GridEX
        Me.txtEventLog = New System.Windows.Forms.TextBox
        Me.txtEdit = New System.Windows.Forms.TextBox
        Me.tpFaxes = New System.Windows.Forms.TabPage
        Me.buttGetFaxes = New System.Windows.Forms.Button
        Me.pFax_List = New System.Windows.Forms.Panel
        Me.buttConfirmFax = New System.Windows.Forms.Button
        Me.buttAuto_Fill = New System.Windows.Forms.Button
        Me.buttFax_Refresh = New System.Windows.Forms.Button
        Me.buttFax_Hide = New System.Windows.Forms.Button
        Me.lvFaxes = New System.Windows.Forms.ListView
        Me.chFax_DateTime = New System.Windows.Forms.ColumnHeader
        Me.chName = New System.Windows.Forms.ColumnHeader
        Me.chFax_ID = New System.Windows.Forms.ColumnHeader
        Me.chFax_PO = New System.Windows.Forms.ColumnHeader
        Me.pbFaxes = New System.Windows.Forms.PictureBox
        Me.tpDetails = New System.Windows.Forms.TabPage
        Me.gbImportantInfo = New System.Windows.Forms.GroupBox
        Me.txtRequirements = New System.Windows.Forms.TextBox
        Me.txtImportantInfo = New System.Windows.Forms.TextBox
        Me.tpBrowser = New System.Windows.Forms.TabPage
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.tpSaveQuote = New System.Windows.Forms.TabPage
        Me.pQuote = New System.Windows.Forms.Panel
        Me.buttQuoteRequestPhone = New System.Windows.Forms.Button
        Me.buttQuote_NoArea = New System.Windows.Forms.Button
        Me.buttQuoteOther = New System.Windows.Forms.Button
        Me.buttQuoteDisconnected = New System.Windows.Forms.Button
        Me.buttQuoteETAPrice = New System.Windows.Forms.Button
        Me.Label61 = New System.Windows.Forms.Label
        Me.buttQuotePr = New System.Windows.Forms.Button
        Me.buttQuoteCoverage = New System.Windows.Forms.Button
        Me.Label65 = New System.Windows.Forms.Label
        Me.buttQuoteNoTech = New System.Windows.Forms.Button
        Me.buttQuote = New System.Windows.Forms.Button
        Me.buttCloseQuote = New System.Windows.Forms.Button
        Me.tpDiscounts = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtDiscountInfo = New System.Windows.Forms.TextBox
        Me.txtDiscountCode = New System.Windows.Forms.TextBox
        Me.buttApplyDiscount = New System.Windows.Forms.Button
        Me.buttCheckDiscount = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.lvDiscounts = New System.Windows.Forms.ListView
        Me.tpAccountInformation = New System.Windows.Forms.TabPage
        Me.txtAccountRequirements = New System.Windows.Forms.TextBox
        Me.buttTowPaste = New System.Windows.Forms.Button
        Me.cbVerizon = New System.Windows.Forms.CheckBox
        Me.tpEmails = New System.Windows.Forms.TabPage
        Me.gxRCEmails = New Janus.Windows.GridEX.GridEX
        Me.buttRefresh_Emails = New System.Windows.Forms.Button
        Me.tpAutoLS = New System.Windows.Forms.TabPage
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtBreakdown = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.buttApplyPrice = New System.Windows.Forms.Button
        Me.txtLSPrice = New System.Windows.Forms.TextBox
        Me.buttCheckPrice = New System.Windows.Forms.Button
        Me.tpRes = New System.Windows.Forms.TabPage
        Me.pLS_Res = New System.Windows.Forms.Panel
        Me.gbLSRes_Final = New System.Windows.Forms.GroupBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.txtLSMsg = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.txtLSETA = New System.Windows.Forms.TextBox
        Me.ls_rbSched = New System.Windows.Forms.RadioButton
        Me.ls_rbCallReq = New System.Windows.Forms.RadioButton
        Me.buttSubmit = New System.Windows.Forms.Button
        Me.ls_dtp = New System.Windows.Forms.DateTimePicker
        Me.cmbLocksmith = New System.Windows.Forms.ComboBox
        Me.gbLS_5 = New System.Windows.Forms.GroupBox
        Me.txtLSExtraCount = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.lblLSExtraCount = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.lblLSExtraPer = New System.Windows.Forms.Label
        Me.gbPriceQuoteD = New System.Windows.Forms.GroupBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.lblLS_Res_Tax = New System.Windows.Forms.Label
        Me.lblLS_Res_Service = New System.Windows.Forms.Label
        Me.lblKeyHoles = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtLSKeyHole = New System.Windows.Forms.TextBox
        Me.lblLS_Res_Total = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.gbLS_1 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.rbLS_Res_ChangeLocks = New System.Windows.Forms.RadioButton
        Me.rbLS_Res_KeepLocks = New System.Windows.Forms.RadioButton
        Me.gbLS_2 = New System.Windows.Forms.GroupBox
        Me.lblLS4 = New System.Windows.Forms.Label
        Me.rbLS_Res_Q1_Yes = New System.Windows.Forms.RadioButton
        Me.rbLS_Res_Q1_No = New System.Windows.Forms.RadioButton
        Me.gbLS_4 = New System.Windows.Forms.GroupBox
        Me.rbLS_Res_Q3_No = New System.Windows.Forms.RadioButton
        Me.rbLS_Res_Q3_Yes = New System.Windows.Forms.RadioButton
        Me.lblLS6 = New System.Windows.Forms.Label
        Me.gbLS_3 = New System.Windows.Forms.GroupBox
        Me.rbLS_Res_Q2_No = New System.Windows.Forms.RadioButton
        Me.rbLS_Res_Q2_Yes = New System.Windows.Forms.RadioButton
        Me.lblLS5 = New System.Windows.Forms.Label
        Me.gbPriceQuoteC = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblLSKeyHole = New System.Windows.Forms.Label
        Me.lblLSService = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.lblResponce = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbPaymentCash = New System.Windows.Forms.RadioButton
        Me.txtLSQuote = New System.Windows.Forms.TextBox
        Me.lblNashville = New System.Windows.Forms.Label
        Me.rbPaymentCheck = New System.Windows.Forms.RadioButton
        Me.txtETA = New System.Windows.Forms.TextBox
        Me.buttOther = New System.Windows.Forms.Button
        Me.rbPaymentCredit = New System.Windows.Forms.RadioButton
        Me.cmbAdjPrice = New System.Windows.Forms.ComboBox
        Me.lblOOA = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.pbCash = New System.Windows.Forms.PictureBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.pbChecks = New System.Windows.Forms.PictureBox
        Me.pbCredit = New System.Windows.Forms.PictureBox
        Me.lblPriceQ = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.buttAddCall = New System.Windows.Forms.Button
        Me.buttChangeCall = New System.Windows.Forms.Button
        Me.pNav = New System.Windows.Forms.Panel
        Me.buttEventLog2 = New System.Windows.Forms.Button
        Me.gxNav = New Janus.Windows.GridEX.GridEX
        Me.buttRefresh = New System.Windows.Forms.Button
        Me.buttCloseNav = New System.Windows.Forms.Button
        Me.gbCustomer_Info = New System.Windows.Forms.GroupBox
        Me.txtArea = New System.Windows.Forms.TextBox
        Me.buttBusinessLookup = New System.Windows.Forms.Button
        Me.buttPhoneLookupA = New System.Windows.Forms.Button
        Me.buttVLoc = New System.Windows.Forms.Button
        Me.lblRecZone = New System.Windows.Forms.Label
        Me.lblRecZoneLabel = New System.Windows.Forms.Label
        Me.buttClearArea = New System.Windows.Forms.Button
        Me.buttCrossLookup = New System.Windows.Forms.Button
        Me.txtCross1 = New System.Windows.Forms.TextBox
        Me.buttCornerLookup = New System.Windows.Forms.Button
        Me.buttLookup = New System.Windows.Forms.Button
        Me.txtCross2 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.buttGetGPS = New System.Windows.Forms.Button
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtPrefix = New System.Windows.Forms.TextBox
        Me.lblZone = New System.Windows.Forms.Label
        Me.cmbZone = New System.Windows.Forms.ComboBox
        Me.txtBusiness = New System.Windows.Forms.TextBox
        Me.rbExtraCancel = New System.Windows.Forms.RadioButton
        Me.rbExtraNotes = New System.Windows.Forms.RadioButton
        Me.buttAreaLookup = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtCallID = New System.Windows.Forms.TextBox
        Me.cmbRef = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtExtra = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtCallBack = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtCusName = New System.Windows.Forms.TextBox
        Me.lblArea = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtZipCode = New System.Windows.Forms.TextBox
        Me.cmbVehLoc = New System.Windows.Forms.ComboBox
        Me.txtMeetAt = New System.Windows.Forms.TextBox
        Me.gbAccounts = New System.Windows.Forms.GroupBox
        Me.buttFetchDigitalPO = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtPO = New System.Windows.Forms.TextBox
        Me.txtMem = New System.Windows.Forms.TextBox
        Me.cmbAccount = New System.Windows.Forms.ComboBox
        Me.gbCarService = New System.Windows.Forms.GroupBox
        Me.pGas = New System.Windows.Forms.Panel
        Me.lblgas3 = New System.Windows.Forms.Label
        Me.lblgas2 = New System.Windows.Forms.Label
        Me.txtGasDollars = New System.Windows.Forms.TextBox
        Me.lblgas1 = New System.Windows.Forms.Label
        Me.txtGasGallons = New System.Windows.Forms.TextBox
        Me.rbCustomerCovers = New System.Windows.Forms.RadioButton
        Me.rbRCCovers = New System.Windows.Forms.RadioButton
        Me.pbGasLoc = New System.Windows.Forms.PictureBox
        Me.buttServiceNote = New System.Windows.Forms.Button
        Me.lblKeyLoc = New System.Windows.Forms.Label
        Me.pbCarTrunk = New System.Windows.Forms.PictureBox
        Me.pbCarCar = New System.Windows.Forms.PictureBox
        Me.pbCarInt = New System.Windows.Forms.PictureBox
        Me.lblKeyLocation = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbColor = New System.Windows.Forms.ComboBox
        Me.cmbModel = New System.Windows.Forms.ComboBox
        Me.cmbMake = New System.Windows.Forms.ComboBox
        Me.txtCarYear = New System.Windows.Forms.TextBox
        Me.pbCar = New System.Windows.Forms.PictureBox
        Me.pExtraLocks = New System.Windows.Forms.Panel
        Me.Label64 = New System.Windows.Forms.Label
        Me.txtLockCount = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lvServices = New System.Windows.Forms.ListView
        Me.ImageListSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.gbOther = New System.Windows.Forms.GroupBox
        Me.buttClose = New System.Windows.Forms.Button
        Me.txtCClosed = New System.Windows.Forms.TextBox
        Me.lblClosed = New System.Windows.Forms.Label
        Me.txtCTook = New System.Windows.Forms.TextBox
        Me.lblTook = New System.Windows.Forms.Label
        Me.buttCloseCallAsQuote = New System.Windows.Forms.Button
        Me.buttLive = New System.Windows.Forms.Button
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.lblLocTime = New System.Windows.Forms.Label
        Me.lblOurTime = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.menu_buttMenu = New System.Windows.Forms.Button
        Me.tmrUpdateClocks = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.buttScheduleCall = New System.Windows.Forms.Button
        Me.buttCallRequired = New System.Windows.Forms.Button
        Me.pAccountPrompt = New System.Windows.Forms.Panel
        Me.Label58 = New System.Windows.Forms.Label
        Me.cmbAccPrompt = New System.Windows.Forms.ComboBox
        Me.buttContactTech = New System.Windows.Forms.Button
        Me.buttContactLocksmith = New System.Windows.Forms.Button
        Me.cb411 = New System.Windows.Forms.CheckBox
        Me.tmrTransfer = New System.Windows.Forms.Timer(Me.components)
        Me.tmrWaitForEmail = New System.Windows.Forms.Timer(Me.components)
        Me.pHeader = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.pETA.SuspendLayout()
        CType(Me.gxETACalls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pSearch.SuspendLayout()
        CType(Me.gxSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.tcView.SuspendLayout()
        Me.tpSubAreas.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tpCommonLocations.SuspendLayout()
        Me.tpSchedule.SuspendLayout()
        Me.pScheduleRoadSide.SuspendLayout()
        Me.pSchedule.SuspendLayout()
        Me.tpEventlog.SuspendLayout()
        CType(Me.gxEventLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpFaxes.SuspendLayout()
        Me.pFax_List.SuspendLayout()
        CType(Me.pbFaxes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDetails.SuspendLayout()
        Me.gbImportantInfo.SuspendLayout()
        Me.tpBrowser.SuspendLayout()
        Me.tpSaveQuote.SuspendLayout()
        Me.pQuote.SuspendLayout()
        Me.tpDiscounts.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.tpAccountInformation.SuspendLayout()
        Me.tpEmails.SuspendLayout()
        CType(Me.gxRCEmails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAutoLS.SuspendLayout()
        Me.tpRes.SuspendLayout()
        Me.pLS_Res.SuspendLayout()
        Me.gbLSRes_Final.SuspendLayout()
        Me.gbLS_5.SuspendLayout()
        Me.gbPriceQuoteD.SuspendLayout()
        Me.gbLS_1.SuspendLayout()
        Me.gbLS_2.SuspendLayout()
        Me.gbLS_4.SuspendLayout()
        Me.gbLS_3.SuspendLayout()
        Me.gbPriceQuoteC.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.pbCash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbChecks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCredit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pNav.SuspendLayout()
        CType(Me.gxNav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCustomer_Info.SuspendLayout()
        Me.gbAccounts.SuspendLayout()
        Me.gbCarService.SuspendLayout()
        Me.pGas.SuspendLayout()
        CType(Me.pbGasLoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCarTrunk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCarCar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCarInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pExtraLocks.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOther.SuspendLayout()
        Me.pAccountPrompt.SuspendLayout()
        Me.pHeader.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtClosePassword
        '
        Me.txtClosePassword.Location = New System.Drawing.Point(927, -1)
        Me.txtClosePassword.Name = "txtClosePassword"
        Me.txtClosePassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClosePassword.Size = New System.Drawing.Size(100, 20)
        Me.txtClosePassword.TabIndex = 46
        Me.txtClosePassword.Visible = False
        '
        'lblPhoneCitys
        '
        Me.lblPhoneCitys.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhoneCitys.Location = New System.Drawing.Point(176, 46)
        Me.lblPhoneCitys.Name = "lblPhoneCitys"
        Me.lblPhoneCitys.Size = New System.Drawing.Size(649, 23)
        Me.lblPhoneCitys.TabIndex = 45
        Me.lblPhoneCitys.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttComplaint
        '
        Me.buttComplaint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttComplaint.BackColor = System.Drawing.Color.GhostWhite
        Me.buttComplaint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttComplaint.Location = New System.Drawing.Point(824, 46)
        Me.buttComplaint.Name = "buttComplaint"
        Me.buttComplaint.Size = New System.Drawing.Size(124, 21)
        Me.buttComplaint.TabIndex = 44
        Me.buttComplaint.TabStop = False
        Me.buttComplaint.Text = "Complaint"
        Me.buttComplaint.UseCompatibleTextRendering = True
        Me.buttComplaint.UseVisualStyleBackColor = False
        '
        'buttWaitforEmail
        '
        Me.buttWaitforEmail.Enabled = False
        Me.buttWaitforEmail.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttWaitforEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttWaitforEmail.Location = New System.Drawing.Point(332, 585)
        Me.buttWaitforEmail.Name = "buttWaitforEmail"
        Me.buttWaitforEmail.Size = New System.Drawing.Size(128, 52)
        Me.buttWaitforEmail.TabIndex = 57
        Me.buttWaitforEmail.Text = "Wait for Email"
        Me.buttWaitforEmail.UseVisualStyleBackColor = True
        Me.buttWaitforEmail.Visible = False
        '
        'pETA
        '
        Me.pETA.Controls.Add(Me.buttEventLog)
        Me.pETA.Controls.Add(Me.lblETAReq)
        Me.pETA.Controls.Add(Me.buttFill)
        Me.pETA.Controls.Add(Me.rbETAReq)
        Me.pETA.Controls.Add(Me.RadioButton3)
        Me.pETA.Controls.Add(Me.gxETACalls)
        Me.pETA.Controls.Add(Me.cmbSwitchLock)
        Me.pETA.Controls.Add(Me.rbUpdateInformation)
        Me.pETA.Controls.Add(Me.buttSubmit_Misc)
        Me.pETA.Controls.Add(Me.Label72)
        Me.pETA.Controls.Add(Me.rbCancellation)
        Me.pETA.Location = New System.Drawing.Point(263, 234)
        Me.pETA.Name = "pETA"
        Me.pETA.Size = New System.Drawing.Size(25, 20)
        Me.pETA.TabIndex = 55
        Me.pETA.Visible = False
        '
        'buttEventLog
        '
        Me.buttEventLog.Enabled = False
        Me.buttEventLog.Location = New System.Drawing.Point(4, 107)
        Me.buttEventLog.Name = "buttEventLog"
        Me.buttEventLog.Size = New System.Drawing.Size(87, 23)
        Me.buttEventLog.TabIndex = 41
        Me.buttEventLog.Text = "View EventLog"
        Me.buttEventLog.UseVisualStyleBackColor = True
        '
        'lblETAReq
        '
        Me.lblETAReq.AutoSize = True
        Me.lblETAReq.Location = New System.Drawing.Point(94, 3)
        Me.lblETAReq.Name = "lblETAReq"
        Me.lblETAReq.Size = New System.Drawing.Size(333, 13)
        Me.lblETAReq.TabIndex = 1
        Me.lblETAReq.Text = "You must locate the customer's Area and confirm it before continuing."
        '
        'buttFill
        '
        Me.buttFill.Enabled = False
        Me.buttFill.Location = New System.Drawing.Point(4, 80)
        Me.buttFill.Name = "buttFill"
        Me.buttFill.Size = New System.Drawing.Size(87, 23)
        Me.buttFill.TabIndex = 40
        Me.buttFill.Text = "Fill Screen"
        Me.buttFill.UseVisualStyleBackColor = True
        '
        'rbETAReq
        '
        Me.rbETAReq.AutoSize = True
        Me.rbETAReq.Enabled = False
        Me.rbETAReq.Location = New System.Drawing.Point(168, 42)
        Me.rbETAReq.Name = "rbETAReq"
        Me.rbETAReq.Size = New System.Drawing.Size(89, 17)
        Me.rbETAReq.TabIndex = 2
        Me.rbETAReq.Text = "ETA Request"
        Me.rbETAReq.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(214, 22)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(51, 17)
        Me.RadioButton3.TabIndex = 39
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "None"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'gxETACalls
        '
        Me.gxETACalls.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxETACalls.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxETACalls.Enabled = False
        Me.gxETACalls.GroupByBoxVisible = False
        Me.gxETACalls.Location = New System.Drawing.Point(4, 135)
        Me.gxETACalls.Name = "gxETACalls"
        Me.gxETACalls.Size = New System.Drawing.Size(526, 296)
        Me.gxETACalls.TabIndex = 0
        '
        'cmbSwitchLock
        '
        Me.cmbSwitchLock.BackColor = System.Drawing.Color.Gold
        Me.cmbSwitchLock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSwitchLock.Enabled = False
        Me.cmbSwitchLock.Location = New System.Drawing.Point(390, 109)
        Me.cmbSwitchLock.MaxDropDownItems = 20
        Me.cmbSwitchLock.Name = "cmbSwitchLock"
        Me.cmbSwitchLock.Size = New System.Drawing.Size(140, 21)
        Me.cmbSwitchLock.Sorted = True
        Me.cmbSwitchLock.TabIndex = 38
        '
        'rbUpdateInformation
        '
        Me.rbUpdateInformation.AutoSize = True
        Me.rbUpdateInformation.Enabled = False
        Me.rbUpdateInformation.Location = New System.Drawing.Point(194, 64)
        Me.rbUpdateInformation.Name = "rbUpdateInformation"
        Me.rbUpdateInformation.Size = New System.Drawing.Size(115, 17)
        Me.rbUpdateInformation.TabIndex = 3
        Me.rbUpdateInformation.Text = "Update Information"
        Me.rbUpdateInformation.UseVisualStyleBackColor = True
        '
        'buttSubmit_Misc
        '
        Me.buttSubmit_Misc.Enabled = False
        Me.buttSubmit_Misc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttSubmit_Misc.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSubmit_Misc.ForeColor = System.Drawing.Color.Blue
        Me.buttSubmit_Misc.Location = New System.Drawing.Point(128, 482)
        Me.buttSubmit_Misc.Name = "buttSubmit_Misc"
        Me.buttSubmit_Misc.Size = New System.Drawing.Size(265, 32)
        Me.buttSubmit_Misc.TabIndex = 9
        Me.buttSubmit_Misc.Text = "Submit"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(146, 117)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(195, 13)
        Me.Label72.TabIndex = 5
        Me.Label72.Text = "Briefly attempt to find the customer's call"
        '
        'rbCancellation
        '
        Me.rbCancellation.AutoSize = True
        Me.rbCancellation.Enabled = False
        Me.rbCancellation.Location = New System.Drawing.Point(258, 42)
        Me.rbCancellation.Name = "rbCancellation"
        Me.rbCancellation.Size = New System.Drawing.Size(83, 17)
        Me.rbCancellation.TabIndex = 4
        Me.rbCancellation.Text = "Cancellation"
        Me.rbCancellation.UseVisualStyleBackColor = True
        '
        'pSearch
        '
        Me.pSearch.Controls.Add(Me.txtSearch)
        Me.pSearch.Controls.Add(Me.Label9)
        Me.pSearch.Controls.Add(Me.gxSearch)
        Me.pSearch.Location = New System.Drawing.Point(218, 240)
        Me.pSearch.Name = "pSearch"
        Me.pSearch.Size = New System.Drawing.Size(22, 24)
        Me.pSearch.TabIndex = 56
        Me.pSearch.Visible = False
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(100, 14)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(216, 20)
        Me.txtSearch.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(53, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Search"
        '
        'gxSearch
        '
        Me.gxSearch.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxSearch.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxSearch.GroupByBoxVisible = False
        Me.gxSearch.Location = New System.Drawing.Point(11, 39)
        Me.gxSearch.Name = "gxSearch"
        Me.gxSearch.Size = New System.Drawing.Size(526, 537)
        Me.gxSearch.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tcView)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(563, 646)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        '
        'tcView
        '
        Me.tcView.Controls.Add(Me.tpSubAreas)
        Me.tcView.Controls.Add(Me.tpCommonLocations)
        Me.tcView.Controls.Add(Me.tpSchedule)
        Me.tcView.Controls.Add(Me.tpEventlog)
        Me.tcView.Controls.Add(Me.tpFaxes)
        Me.tcView.Controls.Add(Me.tpDetails)
        Me.tcView.Controls.Add(Me.tpBrowser)
        Me.tcView.Controls.Add(Me.tpSaveQuote)
        Me.tcView.Controls.Add(Me.tpDiscounts)
        Me.tcView.Controls.Add(Me.tpAccountInformation)
        Me.tcView.Controls.Add(Me.tpEmails)
        Me.tcView.Controls.Add(Me.tpAutoLS)
        Me.tcView.Controls.Add(Me.tpRes)
        Me.tcView.Controls.Add(Me.TabPage3)
        Me.tcView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcView.ImageList = Me.ImageList1
        Me.tcView.Location = New System.Drawing.Point(3, 16)
        Me.tcView.Multiline = True
        Me.tcView.Name = "tcView"
        Me.tcView.SelectedIndex = 0
        Me.tcView.Size = New System.Drawing.Size(557, 627)
        Me.tcView.TabIndex = 0
        '
        'tpSubAreas
        '
        Me.tpSubAreas.Controls.Add(Me.lvAreas)
        Me.tpSubAreas.Controls.Add(Me.Panel1)
        Me.tpSubAreas.Location = New System.Drawing.Point(4, 73)
        Me.tpSubAreas.Name = "tpSubAreas"
        Me.tpSubAreas.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSubAreas.Size = New System.Drawing.Size(549, 550)
        Me.tpSubAreas.TabIndex = 0
        Me.tpSubAreas.Text = "Sub Areas"
        Me.tpSubAreas.UseVisualStyleBackColor = True
        '
        'lvAreas
        '
        Me.lvAreas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAreas, Me.chLocations, Me.chCoverage, Me.chState, Me.chCode, Me.LocID})
        Me.lvAreas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAreas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvAreas.FullRowSelect = True
        Me.lvAreas.GridLines = True
        Me.lvAreas.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvAreas.Location = New System.Drawing.Point(3, 24)
        Me.lvAreas.MultiSelect = False
        Me.lvAreas.Name = "lvAreas"
        Me.lvAreas.Size = New System.Drawing.Size(543, 523)
        Me.lvAreas.TabIndex = 32
        Me.lvAreas.TabStop = False
        Me.lvAreas.UseCompatibleStateImageBehavior = False
        Me.lvAreas.View = System.Windows.Forms.View.Details
        '
        'chAreas
        '
        Me.chAreas.Text = "Areas"
        Me.chAreas.Width = 160
        '
        'chLocations
        '
        Me.chLocations.DisplayIndex = 2
        Me.chLocations.Text = "Location"
        Me.chLocations.Width = 180
        '
        'chCoverage
        '
        Me.chCoverage.DisplayIndex = 3
        Me.chCoverage.Text = "Type"
        Me.chCoverage.Width = 123
        '
        'chState
        '
        Me.chState.DisplayIndex = 1
        Me.chState.Text = "St"
        Me.chState.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chState.Width = 140
        '
        'chCode
        '
        Me.chCode.Text = "Code"
        Me.chCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chCode.Width = 305
        '
        'LocID
        '
        Me.LocID.Text = "Loc ID"
        Me.LocID.Width = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmbFilter_SubArea)
        Me.Panel1.Controls.Add(Me.cmbFilter_State)
        Me.Panel1.Controls.Add(Me.cmbFilter_Location)
        Me.Panel1.Controls.Add(Me.cmbFilter_AreaType)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(543, 21)
        Me.Panel1.TabIndex = 54
        '
        'cmbFilter_SubArea
        '
        Me.cmbFilter_SubArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter_SubArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFilter_SubArea.FormattingEnabled = True
        Me.cmbFilter_SubArea.Location = New System.Drawing.Point(1, 2)
        Me.cmbFilter_SubArea.MaxDropDownItems = 40
        Me.cmbFilter_SubArea.Name = "cmbFilter_SubArea"
        Me.cmbFilter_SubArea.Size = New System.Drawing.Size(164, 21)
        Me.cmbFilter_SubArea.TabIndex = 51
        Me.cmbFilter_SubArea.TabStop = False
        '
        'cmbFilter_State
        '
        Me.cmbFilter_State.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter_State.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFilter_State.FormattingEnabled = True
        Me.cmbFilter_State.Location = New System.Drawing.Point(447, 2)
        Me.cmbFilter_State.MaxDropDownItems = 40
        Me.cmbFilter_State.Name = "cmbFilter_State"
        Me.cmbFilter_State.Size = New System.Drawing.Size(98, 21)
        Me.cmbFilter_State.TabIndex = 53
        Me.cmbFilter_State.TabStop = False
        '
        'cmbFilter_Location
        '
        Me.cmbFilter_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter_Location.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFilter_Location.FormattingEnabled = True
        Me.cmbFilter_Location.Location = New System.Drawing.Point(164, 2)
        Me.cmbFilter_Location.MaxDropDownItems = 40
        Me.cmbFilter_Location.Name = "cmbFilter_Location"
        Me.cmbFilter_Location.Size = New System.Drawing.Size(160, 21)
        Me.cmbFilter_Location.TabIndex = 34
        Me.cmbFilter_Location.TabStop = False
        '
        'cmbFilter_AreaType
        '
        Me.cmbFilter_AreaType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter_AreaType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFilter_AreaType.FormattingEnabled = True
        Me.cmbFilter_AreaType.Location = New System.Drawing.Point(323, 2)
        Me.cmbFilter_AreaType.MaxDropDownItems = 40
        Me.cmbFilter_AreaType.Name = "cmbFilter_AreaType"
        Me.cmbFilter_AreaType.Size = New System.Drawing.Size(125, 21)
        Me.cmbFilter_AreaType.TabIndex = 52
        Me.cmbFilter_AreaType.TabStop = False
        '
        'tpCommonLocations
        '
        Me.tpCommonLocations.Controls.Add(Me.lvCommonLocList)
        Me.tpCommonLocations.Location = New System.Drawing.Point(4, 27)
        Me.tpCommonLocations.Name = "tpCommonLocations"
        Me.tpCommonLocations.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCommonLocations.Size = New System.Drawing.Size(549, 596)
        Me.tpCommonLocations.TabIndex = 1
        Me.tpCommonLocations.Text = "Common Locations"
        Me.tpCommonLocations.UseVisualStyleBackColor = True
        '
        'lvCommonLocList
        '
        Me.lvCommonLocList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAccountName, Me.chAddress, Me.chLocation, Me.lvAID})
        Me.lvCommonLocList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvCommonLocList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvCommonLocList.FullRowSelect = True
        Me.lvCommonLocList.GridLines = True
        Me.lvCommonLocList.Location = New System.Drawing.Point(3, 3)
        Me.lvCommonLocList.MultiSelect = False
        Me.lvCommonLocList.Name = "lvCommonLocList"
        Me.lvCommonLocList.Size = New System.Drawing.Size(543, 590)
        Me.lvCommonLocList.TabIndex = 33
        Me.lvCommonLocList.UseCompatibleStateImageBehavior = False
        Me.lvCommonLocList.View = System.Windows.Forms.View.Details
        '
        'chAccountName
        '
        Me.chAccountName.Text = "Account Name"
        Me.chAccountName.Width = 200
        '
        'chAddress
        '
        Me.chAddress.Text = "Address"
        Me.chAddress.Width = 200
        '
        'chLocation
        '
        Me.chLocation.Text = "Location"
        Me.chLocation.Width = 120
        '
        'lvAID
        '
        Me.lvAID.Width = 0
        '
        'tpSchedule
        '
        Me.tpSchedule.Controls.Add(Me.lblTechSch)
        Me.tpSchedule.Controls.Add(Me.Label69)
        Me.tpSchedule.Controls.Add(Me.pScheduleRoadSide)
        Me.tpSchedule.Controls.Add(Me.pSchedule)
        Me.tpSchedule.Location = New System.Drawing.Point(4, 27)
        Me.tpSchedule.Name = "tpSchedule"
        Me.tpSchedule.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSchedule.Size = New System.Drawing.Size(549, 596)
        Me.tpSchedule.TabIndex = 4
        Me.tpSchedule.Text = "Schedule Call"
        Me.tpSchedule.UseVisualStyleBackColor = True
        '
        'lblTechSch
        '
        Me.lblTechSch.BackColor = System.Drawing.Color.Transparent
        Me.lblTechSch.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTechSch.Location = New System.Drawing.Point(56, 246)
        Me.lblTechSch.Name = "lblTechSch"
        Me.lblTechSch.Size = New System.Drawing.Size(376, 19)
        Me.lblTechSch.TabIndex = 51
        Me.lblTechSch.Text = "Roadside"
        Me.lblTechSch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTechSch.UseCompatibleTextRendering = True
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(56, 84)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(376, 19)
        Me.Label69.TabIndex = 50
        Me.Label69.Text = "Locksmith"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label69.UseCompatibleTextRendering = True
        '
        'pScheduleRoadSide
        '
        Me.pScheduleRoadSide.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pScheduleRoadSide.Controls.Add(Me.buttChangeTime)
        Me.pScheduleRoadSide.Controls.Add(Me.Label71)
        Me.pScheduleRoadSide.Controls.Add(Me.Label70)
        Me.pScheduleRoadSide.Controls.Add(Me.dtpSchTech_Local)
        Me.pScheduleRoadSide.Controls.Add(Me.buttCancelSch)
        Me.pScheduleRoadSide.Controls.Add(Me.Label68)
        Me.pScheduleRoadSide.Controls.Add(Me.buttScheduleRoadSide)
        Me.pScheduleRoadSide.Controls.Add(Me.dtpSchTech)
        Me.pScheduleRoadSide.Enabled = False
        Me.pScheduleRoadSide.Location = New System.Drawing.Point(56, 265)
        Me.pScheduleRoadSide.Name = "pScheduleRoadSide"
        Me.pScheduleRoadSide.Size = New System.Drawing.Size(376, 127)
        Me.pScheduleRoadSide.TabIndex = 49
        '
        'buttChangeTime
        '
        Me.buttChangeTime.Enabled = False
        Me.buttChangeTime.Location = New System.Drawing.Point(34, 94)
        Me.buttChangeTime.Name = "buttChangeTime"
        Me.buttChangeTime.Size = New System.Drawing.Size(150, 23)
        Me.buttChangeTime.TabIndex = 13
        Me.buttChangeTime.Text = "Use Current Time"
        Me.buttChangeTime.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(5, 28)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(51, 13)
        Me.Label71.TabIndex = 12
        Me.Label71.Text = "Customer"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(1, 47)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(55, 13)
        Me.Label70.TabIndex = 11
        Me.Label70.Text = "Your Time"
        '
        'dtpSchTech_Local
        '
        Me.dtpSchTech_Local.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSchTech_Local.Location = New System.Drawing.Point(56, 43)
        Me.dtpSchTech_Local.Name = "dtpSchTech_Local"
        Me.dtpSchTech_Local.Size = New System.Drawing.Size(270, 20)
        Me.dtpSchTech_Local.TabIndex = 10
        Me.dtpSchTech_Local.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'buttCancelSch
        '
        Me.buttCancelSch.BackColor = System.Drawing.Color.SeaShell
        Me.buttCancelSch.Location = New System.Drawing.Point(190, 70)
        Me.buttCancelSch.Name = "buttCancelSch"
        Me.buttCancelSch.Size = New System.Drawing.Size(150, 23)
        Me.buttCancelSch.TabIndex = 9
        Me.buttCancelSch.Text = "Cancel"
        Me.buttCancelSch.UseVisualStyleBackColor = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(62, 11)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(105, 13)
        Me.Label68.TabIndex = 8
        Me.Label68.Text = "Schedule this call for"
        '
        'buttScheduleRoadSide
        '
        Me.buttScheduleRoadSide.BackColor = System.Drawing.Color.Honeydew
        Me.buttScheduleRoadSide.Location = New System.Drawing.Point(34, 70)
        Me.buttScheduleRoadSide.Name = "buttScheduleRoadSide"
        Me.buttScheduleRoadSide.Size = New System.Drawing.Size(150, 23)
        Me.buttScheduleRoadSide.TabIndex = 4
        Me.buttScheduleRoadSide.Text = "Lock Schedule"
        Me.buttScheduleRoadSide.UseVisualStyleBackColor = False
        '
        'dtpSchTech
        '
        Me.dtpSchTech.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSchTech.Location = New System.Drawing.Point(56, 24)
        Me.dtpSchTech.Name = "dtpSchTech"
        Me.dtpSchTech.Size = New System.Drawing.Size(270, 20)
        Me.dtpSchTech.TabIndex = 0
        Me.dtpSchTech.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'pSchedule
        '
        Me.pSchedule.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pSchedule.Controls.Add(Me.Label44)
        Me.pSchedule.Controls.Add(Me.buttSch_CallReq)
        Me.pSchedule.Controls.Add(Me.buttSch_UnSch)
        Me.pSchedule.Controls.Add(Me.buttSch_Cancel)
        Me.pSchedule.Controls.Add(Me.buttSch_Accept)
        Me.pSchedule.Controls.Add(Me.dtpSch)
        Me.pSchedule.Enabled = False
        Me.pSchedule.Location = New System.Drawing.Point(56, 103)
        Me.pSchedule.Name = "pSchedule"
        Me.pSchedule.Size = New System.Drawing.Size(376, 81)
        Me.pSchedule.TabIndex = 48
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(62, 11)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(105, 13)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = "Schedule this call for"
        '
        'buttSch_CallReq
        '
        Me.buttSch_CallReq.BackColor = System.Drawing.Color.Honeydew
        Me.buttSch_CallReq.Location = New System.Drawing.Point(192, 50)
        Me.buttSch_CallReq.Name = "buttSch_CallReq"
        Me.buttSch_CallReq.Size = New System.Drawing.Size(75, 23)
        Me.buttSch_CallReq.TabIndex = 7
        Me.buttSch_CallReq.Text = "Call Req"
        Me.buttSch_CallReq.UseVisualStyleBackColor = False
        '
        'buttSch_UnSch
        '
        Me.buttSch_UnSch.BackColor = System.Drawing.Color.Honeydew
        Me.buttSch_UnSch.Location = New System.Drawing.Point(109, 50)
        Me.buttSch_UnSch.Name = "buttSch_UnSch"
        Me.buttSch_UnSch.Size = New System.Drawing.Size(75, 23)
        Me.buttSch_UnSch.TabIndex = 6
        Me.buttSch_UnSch.Text = "Unschedule"
        Me.buttSch_UnSch.UseVisualStyleBackColor = False
        '
        'buttSch_Cancel
        '
        Me.buttSch_Cancel.BackColor = System.Drawing.Color.SeaShell
        Me.buttSch_Cancel.Location = New System.Drawing.Point(273, 50)
        Me.buttSch_Cancel.Name = "buttSch_Cancel"
        Me.buttSch_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.buttSch_Cancel.TabIndex = 5
        Me.buttSch_Cancel.Text = "Cancel"
        Me.buttSch_Cancel.UseVisualStyleBackColor = False
        '
        'buttSch_Accept
        '
        Me.buttSch_Accept.BackColor = System.Drawing.Color.Honeydew
        Me.buttSch_Accept.Location = New System.Drawing.Point(28, 50)
        Me.buttSch_Accept.Name = "buttSch_Accept"
        Me.buttSch_Accept.Size = New System.Drawing.Size(75, 23)
        Me.buttSch_Accept.TabIndex = 4
        Me.buttSch_Accept.Text = "Accept"
        Me.buttSch_Accept.UseVisualStyleBackColor = False
        '
        'dtpSch
        '
        Me.dtpSch.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSch.Location = New System.Drawing.Point(56, 24)
        Me.dtpSch.Name = "dtpSch"
        Me.dtpSch.Size = New System.Drawing.Size(270, 20)
        Me.dtpSch.TabIndex = 0
        Me.dtpSch.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'tpEventlog
        '
        Me.tpEventlog.Controls.Add(Me.buttRefreshLog)
        Me.tpEventlog.Controls.Add(Me.gxEventLog)
        Me.tpEventlog.Controls.Add(Me.txtEventLog)
        Me.tpEventlog.Controls.Add(Me.txtEdit)
        Me.tpEventlog.Location = New System.Drawing.Point(4, 27)
        Me.tpEventlog.Name = "tpEventlog"
        Me.tpEventlog.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEventlog.Size = New System.Drawing.Size(549, 596)
        Me.tpEventlog.TabIndex = 3
        Me.tpEventlog.Text = "Eventlog"
        Me.tpEventlog.UseVisualStyleBackColor = True
        '
        'buttRefreshLog
        '
        Me.buttRefreshLog.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttRefreshLog.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttRefreshLog.ForeColor = System.Drawing.Color.DarkOrange
        Me.buttRefreshLog.Location = New System.Drawing.Point(396, 592)
        Me.buttRefreshLog.Name = "buttRefreshLog"
        Me.buttRefreshLog.Size = New System.Drawing.Size(136, 16)
        Me.buttRefreshLog.TabIndex = 29
        Me.buttRefreshLog.Text = "Refresh"
        Me.buttRefreshLog.UseCompatibleTextRendering = True
        Me.buttRefreshLog.Visible = False
        '
        'gxEventLog
        '
        Me.gxEventLog.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxEventLog.AutomaticSort = False
        Me.gxEventLog.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxEventLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxEventLog.GroupByBoxVisible = False
        Me.gxEventLog.Location = New System.Drawing.Point(3, 3)
        Me.gxEventLog.Name = "gxEventLog"
        Me.gxEventLog.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxEventLog.Size = New System.Drawing.Size(543, 590)
        Me.gxEventLog.TabIndex = 30
        Me.gxEventLog.Visible = False
        Me.gxEventLog.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtEventLog
        '
        Me.txtEventLog.Location = New System.Drawing.Point(0, 1)
        Me.txtEventLog.Multiline = True
        Me.txtEventLog.Name = "txtEventLog"
        Me.txtEventLog.Size = New System.Drawing.Size(535, 585)
        Me.txtEventLog.TabIndex = 6
        '
        'txtEdit
        '
        Me.txtEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEdit.Location = New System.Drawing.Point(3, 3)
        Me.txtEdit.Multiline = True
        Me.txtEdit.Name = "txtEdit"
        Me.txtEdit.Size = New System.Drawing.Size(543, 590)
        Me.txtEdit.TabIndex = 31
        Me.txtEdit.Visible = False
        '
        'tpFaxes
        '
        Me.tpFaxes.AutoScroll = True
        Me.tpFaxes.Controls.Add(Me.buttGetFaxes)
        Me.tpFaxes.Controls.Add(Me.pFax_List)
        Me.tpFaxes.Controls.Add(Me.pbFaxes)
        Me.tpFaxes.Location = New System.Drawing.Point(4, 27)
        Me.tpFaxes.Name = "tpFaxes"
        Me.tpFaxes.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFaxes.Size = New System.Drawing.Size(549, 596)
        Me.tpFaxes.TabIndex = 5
        Me.tpFaxes.Text = "Faxes"
        Me.tpFaxes.UseVisualStyleBackColor = True
        '
        'buttGetFaxes
        '
        Me.buttGetFaxes.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttGetFaxes.Location = New System.Drawing.Point(-2, 0)
        Me.buttGetFaxes.Name = "buttGetFaxes"
        Me.buttGetFaxes.Size = New System.Drawing.Size(76, 16)
        Me.buttGetFaxes.TabIndex = 6
        Me.buttGetFaxes.Text = "Show Faxes"
        Me.buttGetFaxes.UseCompatibleTextRendering = True
        Me.buttGetFaxes.UseVisualStyleBackColor = True
        '
        'pFax_List
        '
        Me.pFax_List.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pFax_List.Controls.Add(Me.buttConfirmFax)
        Me.pFax_List.Controls.Add(Me.buttAuto_Fill)
        Me.pFax_List.Controls.Add(Me.buttFax_Refresh)
        Me.pFax_List.Controls.Add(Me.buttFax_Hide)
        Me.pFax_List.Controls.Add(Me.lvFaxes)
        Me.pFax_List.Location = New System.Drawing.Point(6, 17)
        Me.pFax_List.Name = "pFax_List"
        Me.pFax_List.Size = New System.Drawing.Size(387, 117)
        Me.pFax_List.TabIndex = 6
        '
        'buttConfirmFax
        '
        Me.buttConfirmFax.Location = New System.Drawing.Point(201, 91)
        Me.buttConfirmFax.Name = "buttConfirmFax"
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub
End Class
