Partial Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtClosePassword = New System.Windows.Forms.TextBox()
        Me.lblPhoneCitys = New System.Windows.Forms.Label()
        Me.buttComplaint = New System.Windows.Forms.Button()
        Me.pETA = New System.Windows.Forms.Panel()
        Me.buttEventLog = New System.Windows.Forms.Button()
        Me.lblETAReq = New System.Windows.Forms.Label()
        Me.buttFill = New System.Windows.Forms.Button()
        Me.rbETAReq = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.gxETACalls = New Janus.Windows.GridEX.GridEX()
        Me.cmbSwitchLock = New System.Windows.Forms.ComboBox()
        Me.rbUpdateInformation = New System.Windows.Forms.RadioButton()
        Me.buttSubmit_Misc = New System.Windows.Forms.Button()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.rbCancellation = New System.Windows.Forms.RadioButton()
        Me.pSearch = New System.Windows.Forms.Panel()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.gxSearch = New Janus.Windows.GridEX.GridEX()
        Me.gbRightSide = New System.Windows.Forms.GroupBox()
        Me.tcView = New System.Windows.Forms.TabControl()
        Me.tpSubAreas = New System.Windows.Forms.TabPage()
        Me.lvAreas = New System.Windows.Forms.ListView()
        Me.chAreas = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLocations = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCoverage = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chState = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCode = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chIndex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbFilter_SubArea = New System.Windows.Forms.ComboBox()
        Me.cmbFilter_State = New System.Windows.Forms.ComboBox()
        Me.cmbFilter_Location = New System.Windows.Forms.ComboBox()
        Me.cmbFilter_AreaType = New System.Windows.Forms.ComboBox()
        Me.tpCommonLocations = New System.Windows.Forms.TabPage()
        Me.lvCommonLocList = New System.Windows.Forms.ListView()
        Me.chAccountName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAddress = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLocation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvAID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tpMapping = New System.Windows.Forms.TabPage()
        Me.gbMap = New System.Windows.Forms.GroupBox()
        Me.cmbUseMap = New System.Windows.Forms.ComboBox()
        Me.buttReloadMap = New System.Windows.Forms.Button()
        Me.buttHand = New System.Windows.Forms.Button()
        Me.lbResults = New System.Windows.Forms.ListBox()
        Me.buttZoomout = New System.Windows.Forms.Button()
        Me.buttZoomIn = New System.Windows.Forms.Button()
        Me.tpSchedule = New System.Windows.Forms.TabPage()
        Me.lblScheduledJobAlert = New System.Windows.Forms.Label()
        Me.pScheduleRoadSide = New System.Windows.Forms.Panel()
        Me.dtpSchTech = New System.Windows.Forms.DateTimePicker()
        Me.buttChangeTime = New System.Windows.Forms.Button()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.buttCancelSch = New System.Windows.Forms.Button()
        Me.buttScheduleRoadSide = New System.Windows.Forms.Button()
        Me.lblRS_Schedule_Title = New System.Windows.Forms.Label()
        Me.pSchedule = New System.Windows.Forms.Panel()
        Me.buttSch_CallReq = New System.Windows.Forms.Button()
        Me.buttSch_UnSch = New System.Windows.Forms.Button()
        Me.buttSch_Cancel = New System.Windows.Forms.Button()
        Me.buttSch_Accept = New System.Windows.Forms.Button()
        Me.dtpSch = New System.Windows.Forms.DateTimePicker()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.lblTechSch = New System.Windows.Forms.Label()
        Me.tpEventlog = New System.Windows.Forms.TabPage()
        Me.gxEventLog = New Janus.Windows.GridEX.GridEX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.buttEvent_Log__Include_Sys = New System.Windows.Forms.Button()
        Me.txtEventLog = New System.Windows.Forms.TextBox()
        Me.buttRefreshLog = New System.Windows.Forms.Button()
        Me.tpFaxes = New System.Windows.Forms.TabPage()
        Me.buttGetFaxes = New System.Windows.Forms.Button()
        Me.pFax_List = New System.Windows.Forms.Panel()
        Me.buttConfirmFax = New System.Windows.Forms.Button()
        Me.buttAuto_Fill = New System.Windows.Forms.Button()
        Me.buttFax_Refresh = New System.Windows.Forms.Button()
        Me.buttFax_Hide = New System.Windows.Forms.Button()
        Me.lvFaxes = New System.Windows.Forms.ListView()
        Me.chFax_DateTime = New System.Windows.Forms.ColumnHeader()
        Me.chName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chFax_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chFax_PO = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pbFaxes = New System.Windows.Forms.PictureBox()
        Me.tpDetails = New System.Windows.Forms.TabPage()
        Me.lvTags = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.pbClipboard_Calluid = New System.Windows.Forms.PictureBox()
        Me.txtCallUID = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtVIN = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtDT_CompleteL = New System.Windows.Forms.TextBox()
        Me.txtDT_ArrivedL = New System.Windows.Forms.TextBox()
        Me.txtDT_EnrouteL = New System.Windows.Forms.TextBox()
        Me.txtDT_AcceptedL = New System.Windows.Forms.TextBox()
        Me.txtDT_DispatchL = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.lblCallType = New System.Windows.Forms.Label()
        Me.pChanges = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.buttChangeReferral = New System.Windows.Forms.Button()
        Me.buttAddEvent = New System.Windows.Forms.Button()
        Me.buttChangeInvoice = New System.Windows.Forms.Button()
        Me.buttChangeTech = New System.Windows.Forms.Button()
        Me.buttChangePO = New System.Windows.Forms.Button()
        Me.buttChangeStatus = New System.Windows.Forms.Button()
        Me.buttChangeMem = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.buttReSend = New System.Windows.Forms.Button()
        Me.pSigBilling = New System.Windows.Forms.Panel()
        Me.lblBillingType = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.lblBillingStatus = New System.Windows.Forms.Label()
        Me.buttBillingRequest = New System.Windows.Forms.Button()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.buttChangeBilling = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lvQB = New System.Windows.Forms.ListView()
        Me.chBreakdown = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtDispLen = New System.Windows.Forms.Label()
        Me.txtDT_Complete = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblInvoiceNum = New System.Windows.Forms.Label()
        Me.txtDT_Arrived = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblInvoiceNumber = New System.Windows.Forms.Label()
        Me.txtDT_Enroute = New System.Windows.Forms.TextBox()
        Me.gbTimes = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtDT_Accepted = New System.Windows.Forms.TextBox()
        Me.gbEtc = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtDT_Dispatch = New System.Windows.Forms.TextBox()
        Me.gbImportantInfo = New System.Windows.Forms.GroupBox()
        Me.txtRequirements = New System.Windows.Forms.TextBox()
        Me.txtImportantInfo = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblTech = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.tpBrowser = New System.Windows.Forms.TabPage()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.tpSaveQuote = New System.Windows.Forms.TabPage()
        Me.pQuote = New System.Windows.Forms.Panel()
        Me.buttQuoteRequestPhone = New System.Windows.Forms.Button()
        Me.buttQuote_NoArea = New System.Windows.Forms.Button()
        Me.buttQuoteOther = New System.Windows.Forms.Button()
        Me.buttQuoteDisconnected = New System.Windows.Forms.Button()
        Me.buttQuoteETAPrice = New System.Windows.Forms.Button()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.buttQuotePr = New System.Windows.Forms.Button()
        Me.buttQuoteCoverage = New System.Windows.Forms.Button()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.buttQuoteNoTech = New System.Windows.Forms.Button()
        Me.buttQuote = New System.Windows.Forms.Button()
        Me.buttCloseQuote = New System.Windows.Forms.Button()
        Me.tpDiscounts = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtDiscountInfo = New System.Windows.Forms.TextBox()
        Me.txtDiscountCode = New System.Windows.Forms.TextBox()
        Me.buttApplyDiscount = New System.Windows.Forms.Button()
        Me.buttCheckDiscount = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lvDiscounts = New System.Windows.Forms.ListView()
        Me.tpAccountInformation = New System.Windows.Forms.TabPage()
        Me.pNav = New System.Windows.Forms.Panel()
        Me.buttEventLog2 = New System.Windows.Forms.Button()
        Me.gxNav = New Janus.Windows.GridEX.GridEX()
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.buttCloseNav = New System.Windows.Forms.Button()
        Me.txtAccountRequirements = New System.Windows.Forms.TextBox()
        Me.buttTowPaste = New System.Windows.Forms.Button()
        Me.cbVerizon = New System.Windows.Forms.CheckBox()
        Me.tpAutoLS = New System.Windows.Forms.TabPage()
        Me.buttReactivateQuoter = New System.Windows.Forms.Button()
        Me.lblLS_Pricing__Notsetup = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtBreakdown = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.buttApplyPrice = New System.Windows.Forms.Button()
        Me.txtLSPrice = New System.Windows.Forms.TextBox()
        Me.buttCheckPrice = New System.Windows.Forms.Button()
        Me.buttLS_Auto__Copy = New System.Windows.Forms.Button()
        Me.tpRes = New System.Windows.Forms.TabPage()
        Me.pLS_Res = New System.Windows.Forms.Panel()
        Me.gbLSRes_Final = New System.Windows.Forms.GroupBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtLSMsg = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtLSETA = New System.Windows.Forms.TextBox()
        Me.ls_rbSched = New System.Windows.Forms.RadioButton()
        Me.ls_rbCallReq = New System.Windows.Forms.RadioButton()
        Me.buttSubmit = New System.Windows.Forms.Button()
        Me.ls_dtp = New System.Windows.Forms.DateTimePicker()
        Me.cmbLocksmith = New System.Windows.Forms.ComboBox()
        Me.gbLS_5 = New System.Windows.Forms.GroupBox()
        Me.txtLSExtraCount = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lblLSExtraCount = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblLSExtraPer = New System.Windows.Forms.Label()
        Me.gbPriceQuoteD = New System.Windows.Forms.GroupBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lblLS_Res_Tax = New System.Windows.Forms.Label()
        Me.lblLS_Res_Service = New System.Windows.Forms.Label()
        Me.lblKeyHoles = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtLSKeyHole = New System.Windows.Forms.TextBox()
        Me.lblLS_Res_Total = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.gbLS_1 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rbLS_Res_ChangeLocks = New System.Windows.Forms.RadioButton()
        Me.rbLS_Res_KeepLocks = New System.Windows.Forms.RadioButton()
        Me.gbLS_2 = New System.Windows.Forms.GroupBox()
        Me.lblLS4 = New System.Windows.Forms.Label()
        Me.rbLS_Res_Q1_Yes = New System.Windows.Forms.RadioButton()
        Me.rbLS_Res_Q1_No = New System.Windows.Forms.RadioButton()
        Me.gbLS_4 = New System.Windows.Forms.GroupBox()
        Me.rbLS_Res_Q3_No = New System.Windows.Forms.RadioButton()
        Me.rbLS_Res_Q3_Yes = New System.Windows.Forms.RadioButton()
        Me.lblLS6 = New System.Windows.Forms.Label()
        Me.gbLS_3 = New System.Windows.Forms.GroupBox()
        Me.rbLS_Res_Q2_No = New System.Windows.Forms.RadioButton()
        Me.rbLS_Res_Q2_Yes = New System.Windows.Forms.RadioButton()
        Me.lblLS5 = New System.Windows.Forms.Label()
        Me.gbPriceQuoteC = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblLSKeyHole = New System.Windows.Forms.Label()
        Me.lblLSService = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lblResponce = New System.Windows.Forms.Label()
        Me.tpNewMap = New System.Windows.Forms.TabPage()
        Me.tpScheduler = New System.Windows.Forms.TabPage()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtLSQuote = New System.Windows.Forms.TextBox()
        Me.rbPaymentCheck = New System.Windows.Forms.RadioButton()
        Me.rbPaymentCash = New System.Windows.Forms.RadioButton()
        Me.rbPaymentCredit = New System.Windows.Forms.RadioButton()
        Me.lblTaxesIncluded = New System.Windows.Forms.Label()
        Me.txtETA = New System.Windows.Forms.TextBox()
        Me.buttOther = New System.Windows.Forms.Button()
        Me.cmbAdjPrice = New System.Windows.Forms.ComboBox()
        Me.lblOOA = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblPriceQ = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.buttSVPDisabled = New System.Windows.Forms.Button()
        Me.buttIsShutdown = New System.Windows.Forms.Button()
        Me.buttAddCall = New System.Windows.Forms.Button()
        Me.buttChangeCall = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.pbCash = New System.Windows.Forms.PictureBox()
        Me.pbCredit = New System.Windows.Forms.PictureBox()
        Me.pbChecks = New System.Windows.Forms.PictureBox()
        Me.gbCustomer_Info = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.buttTxt_Customer = New System.Windows.Forms.Button()
        Me.buttEmail_Customer = New System.Windows.Forms.Button()
        Me.cbSMS_Enable = New System.Windows.Forms.CheckBox()
        Me.lblCustomerConnect = New System.Windows.Forms.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.txtArea = New System.Windows.Forms.TextBox()
        Me.buttBusinessLookup = New System.Windows.Forms.Button()
        Me.buttPhoneLookupA = New System.Windows.Forms.Button()
        Me.buttVLoc = New System.Windows.Forms.Button()
        Me.buttClearArea = New System.Windows.Forms.Button()
        Me.buttCrossLookup = New System.Windows.Forms.Button()
        Me.txtCross1 = New System.Windows.Forms.TextBox()
        Me.buttCornerLookup = New System.Windows.Forms.Button()
        Me.buttLookup = New System.Windows.Forms.Button()
        Me.txtCross2 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.buttGetGPS = New System.Windows.Forms.Button()
        Me.txtPrefix = New System.Windows.Forms.TextBox()
        Me.lblZone = New System.Windows.Forms.Label()
        Me.cmbZone = New System.Windows.Forms.ComboBox()
        Me.txtBusiness = New System.Windows.Forms.TextBox()
        Me.rbExtraCancel = New System.Windows.Forms.RadioButton()
        Me.rbExtraNotes = New System.Windows.Forms.RadioButton()
        Me.buttAreaLookup = New System.Windows.Forms.Button()
        Me.txtCallID = New System.Windows.Forms.TextBox()
        Me.cmbRef = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtExtra = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCallBack = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCusName = New System.Windows.Forms.TextBox()
        Me.lblArea = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.cmbVehLoc = New System.Windows.Forms.ComboBox()
        Me.txtMeetAt = New System.Windows.Forms.TextBox()
        Me.buttFoundOnAnother = New System.Windows.Forms.Button()
        Me.buttFoundOnOldCall = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.gbAccounts = New System.Windows.Forms.GroupBox()
        Me.buttAccount_Rules = New System.Windows.Forms.Button()
        Me.buttAccount_Site = New System.Windows.Forms.Button()
        Me.buttGet_Transcript = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPO = New System.Windows.Forms.TextBox()
        Me.txtMem = New System.Windows.Forms.TextBox()
        Me.cmbAccount = New System.Windows.Forms.ComboBox()
        Me.gbCarService = New System.Windows.Forms.GroupBox()
        Me.lblKeyLocation = New System.Windows.Forms.Label()
        Me.pbCar = New System.Windows.Forms.PictureBox()
        Me.pGas = New System.Windows.Forms.Panel()
        Me.lblgas3 = New System.Windows.Forms.Label()
        Me.lblgas2 = New System.Windows.Forms.Label()
        Me.txtGasDollars = New System.Windows.Forms.TextBox()
        Me.lblgas1 = New System.Windows.Forms.Label()
        Me.txtGasGallons = New System.Windows.Forms.TextBox()
        Me.rbCustomerCovers = New System.Windows.Forms.RadioButton()
        Me.rbRCCovers = New System.Windows.Forms.RadioButton()
        Me.pbGasLoc = New System.Windows.Forms.PictureBox()
        Me.buttServiceNote = New System.Windows.Forms.Button()
        Me.lblKeyLoc = New System.Windows.Forms.Label()
        Me.pbCarTrunk = New System.Windows.Forms.PictureBox()
        Me.pbCarCar = New System.Windows.Forms.PictureBox()
        Me.pbCarInt = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbColor = New System.Windows.Forms.ComboBox()
        Me.cmbModel = New System.Windows.Forms.ComboBox()
        Me.cmbMake = New System.Windows.Forms.ComboBox()
        Me.txtCarYear = New System.Windows.Forms.TextBox()
        Me.pExtraLocks = New System.Windows.Forms.Panel()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtLockCount = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lvServices = New System.Windows.Forms.ListView()
        Me.ImageListSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.gbOther = New System.Windows.Forms.GroupBox()
        Me.buttClose = New System.Windows.Forms.Button()
        Me.txtCClosed = New System.Windows.Forms.TextBox()
        Me.lblClosed = New System.Windows.Forms.Label()
        Me.txtCTook = New System.Windows.Forms.TextBox()
        Me.lblTook = New System.Windows.Forms.Label()
        Me.buttResubmit = New System.Windows.Forms.Button()
        Me.buttCloseCallAsQuote = New System.Windows.Forms.Button()
        Me.buttLive = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblLocTime = New System.Windows.Forms.Label()
        Me.lblOurTime = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.menu_buttMenu = New System.Windows.Forms.Button()
        Me.tmrShowBack = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUpdateClocks = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.buttScheduleCall = New System.Windows.Forms.Button()
        Me.buttCallRequired = New System.Windows.Forms.Button()
        Me.pAccountPrompt = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.cmbAccPrompt = New System.Windows.Forms.ComboBox()
        Me.buttContactTech = New System.Windows.Forms.Button()
        Me.buttContactLocksmith = New System.Windows.Forms.Button()
        Me.cb411 = New System.Windows.Forms.CheckBox()
        Me.tmrTransfer = New System.Windows.Forms.Timer(Me.components)
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.pClosePW = New System.Windows.Forms.Panel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.pNotifications = New System.Windows.Forms.Panel()
        Me.pbPaymentArrived = New System.Windows.Forms.PictureBox()
        Me.lblECommerce = New System.Windows.Forms.Label()
        Me.lblTimeCode = New System.Windows.Forms.Label()
        Me.pDigital = New System.Windows.Forms.Panel()
        Me.lblBoost = New System.Windows.Forms.Label()
        Me.buttReqCallDigital = New System.Windows.Forms.Button()
        Me.buttRejectDigital = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.buttAcceptDigital = New System.Windows.Forms.Button()
        Me.lblDigitalCount = New System.Windows.Forms.Label()
        Me.lblDigital_JobID = New System.Windows.Forms.Label()
        Me.cmbAuthAdj = New System.Windows.Forms.ComboBox()
        Me.pLeftSide = New System.Windows.Forms.Panel()
        Me.pRightSide = New System.Windows.Forms.Panel()
        Me.pETA.SuspendLayout()
        CType(Me.gxETACalls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pSearch.SuspendLayout()
        CType(Me.gxSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRightSide.SuspendLayout()
        Me.tcView.SuspendLayout()
        Me.tpSubAreas.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tpCommonLocations.SuspendLayout()
        Me.tpMapping.SuspendLayout()
        Me.gbMap.SuspendLayout()
        Me.tpSchedule.SuspendLayout()
        Me.pScheduleRoadSide.SuspendLayout()
        Me.pSchedule.SuspendLayout()
        Me.tpEventlog.SuspendLayout()
        CType(Me.gxEventLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.tpFaxes.SuspendLayout()
        Me.pFax_List.SuspendLayout()
        CType(Me.pbFaxes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDetails.SuspendLayout()
        CType(Me.pbClipboard_Calluid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pChanges.SuspendLayout()
        Me.pSigBilling.SuspendLayout()
        Me.gbImportantInfo.SuspendLayout()
        Me.tpBrowser.SuspendLayout()
        Me.tpSaveQuote.SuspendLayout()
        Me.pQuote.SuspendLayout()
        Me.tpDiscounts.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.tpAccountInformation.SuspendLayout()
        Me.pNav.SuspendLayout()
        CType(Me.gxNav, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.pbCredit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbChecks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCustomer_Info.SuspendLayout()
        Me.gbAccounts.SuspendLayout()
        Me.gbCarService.SuspendLayout()
        CType(Me.pbCar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pGas.SuspendLayout()
        CType(Me.pbGasLoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCarTrunk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCarCar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCarInt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pExtraLocks.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOther.SuspendLayout()
        Me.pAccountPrompt.SuspendLayout()
        Me.pHeader.SuspendLayout()
        Me.pClosePW.SuspendLayout()
        Me.pNotifications.SuspendLayout()
        CType(Me.pbPaymentArrived, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDigital.SuspendLayout()
        Me.pLeftSide.SuspendLayout()
        Me.pRightSide.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtClosePassword
        '
        Me.txtClosePassword.Location = New System.Drawing.Point(9, 24)
        Me.txtClosePassword.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtClosePassword.Name = "txtClosePassword"
        Me.txtClosePassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClosePassword.Size = New System.Drawing.Size(183, 26)
        Me.txtClosePassword.TabIndex = 46
        '
        'lblPhoneCitys
        '
        Me.lblPhoneCitys.Location = New System.Drawing.Point(264, 71)
        Me.lblPhoneCitys.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPhoneCitys.Name = "lblPhoneCitys"
        Me.lblPhoneCitys.Size = New System.Drawing.Size(974, 35)
        Me.lblPhoneCitys.TabIndex = 45
        Me.lblPhoneCitys.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPhoneCitys.Visible = False
        '
        'buttComplaint
        '
        Me.buttComplaint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttComplaint.BackColor = System.Drawing.Color.GhostWhite
        Me.buttComplaint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttComplaint.Location = New System.Drawing.Point(1138, 71)
        Me.buttComplaint.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttComplaint.Name = "buttComplaint"
        Me.buttComplaint.Size = New System.Drawing.Size(186, 32)
        Me.buttComplaint.TabIndex = 44
        Me.buttComplaint.TabStop = False
        Me.buttComplaint.Text = "Complaint"
        Me.buttComplaint.UseCompatibleTextRendering = True
        Me.buttComplaint.UseVisualStyleBackColor = False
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
        Me.pETA.Location = New System.Drawing.Point(592, 554)
        Me.pETA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pETA.Name = "pETA"
        Me.pETA.Size = New System.Drawing.Size(42, 34)
        Me.pETA.TabIndex = 55
        Me.pETA.Visible = False
        '
        'buttEventLog
        '
        Me.buttEventLog.Enabled = False
        Me.buttEventLog.Location = New System.Drawing.Point(6, 165)
        Me.buttEventLog.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttEventLog.Name = "buttEventLog"
        Me.buttEventLog.Size = New System.Drawing.Size(130, 35)
        Me.buttEventLog.TabIndex = 41
        Me.buttEventLog.Text = "View EventLog"
        Me.buttEventLog.UseVisualStyleBackColor = True
        '
        'lblETAReq
        '
        Me.lblETAReq.AutoSize = True
        Me.lblETAReq.Location = New System.Drawing.Point(141, 5)
        Me.lblETAReq.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblETAReq.Name = "lblETAReq"
        Me.lblETAReq.Size = New System.Drawing.Size(500, 20)
        Me.lblETAReq.TabIndex = 1
        Me.lblETAReq.Text = "You must locate the customer's Area and confirm it before continuing."
        '
        'buttFill
        '
        Me.buttFill.Enabled = False
        Me.buttFill.Location = New System.Drawing.Point(6, 123)
        Me.buttFill.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttFill.Name = "buttFill"
        Me.buttFill.Size = New System.Drawing.Size(130, 35)
        Me.buttFill.TabIndex = 40
        Me.buttFill.Text = "Fill Screen"
        Me.buttFill.UseVisualStyleBackColor = True
        '
        'rbETAReq
        '
        Me.rbETAReq.AutoSize = True
        Me.rbETAReq.Enabled = False
        Me.rbETAReq.Location = New System.Drawing.Point(252, 65)
        Me.rbETAReq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbETAReq.Name = "rbETAReq"
        Me.rbETAReq.Size = New System.Drawing.Size(130, 24)
        Me.rbETAReq.TabIndex = 2
        Me.rbETAReq.Text = "ETA Request"
        Me.rbETAReq.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(321, 34)
        Me.RadioButton3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(72, 24)
        Me.RadioButton3.TabIndex = 39
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "None"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'gxETACalls
        '
        Me.gxETACalls.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxETACalls.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxETACalls.Enabled = False
        Me.gxETACalls.GroupByBoxVisible = False
        Me.gxETACalls.Location = New System.Drawing.Point(6, 208)
        Me.gxETACalls.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxETACalls.Name = "gxETACalls"
        Me.gxETACalls.Size = New System.Drawing.Size(789, 455)
        Me.gxETACalls.TabIndex = 0
        '
        'cmbSwitchLock
        '
        Me.cmbSwitchLock.BackColor = System.Drawing.Color.Gold
        Me.cmbSwitchLock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSwitchLock.Enabled = False
        Me.cmbSwitchLock.Location = New System.Drawing.Point(585, 168)
        Me.cmbSwitchLock.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbSwitchLock.MaxDropDownItems = 20
        Me.cmbSwitchLock.Name = "cmbSwitchLock"
        Me.cmbSwitchLock.Size = New System.Drawing.Size(208, 28)
        Me.cmbSwitchLock.Sorted = True
        Me.cmbSwitchLock.TabIndex = 38
        '
        'rbUpdateInformation
        '
        Me.rbUpdateInformation.AutoSize = True
        Me.rbUpdateInformation.Enabled = False
        Me.rbUpdateInformation.Location = New System.Drawing.Point(291, 98)
        Me.rbUpdateInformation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbUpdateInformation.Name = "rbUpdateInformation"
        Me.rbUpdateInformation.Size = New System.Drawing.Size(172, 24)
        Me.rbUpdateInformation.TabIndex = 3
        Me.rbUpdateInformation.Text = "Update Information"
        Me.rbUpdateInformation.UseVisualStyleBackColor = True
        '
        'buttSubmit_Misc
        '
        Me.buttSubmit_Misc.Enabled = False
        Me.buttSubmit_Misc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttSubmit_Misc.ForeColor = System.Drawing.Color.Blue
        Me.buttSubmit_Misc.Location = New System.Drawing.Point(192, 742)
        Me.buttSubmit_Misc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSubmit_Misc.Name = "buttSubmit_Misc"
        Me.buttSubmit_Misc.Size = New System.Drawing.Size(398, 49)
        Me.buttSubmit_Misc.TabIndex = 9
        Me.buttSubmit_Misc.Text = "Submit"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(219, 180)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(294, 20)
        Me.Label72.TabIndex = 5
        Me.Label72.Text = "Briefly attempt to find the customer's call"
        '
        'rbCancellation
        '
        Me.rbCancellation.AutoSize = True
        Me.rbCancellation.Enabled = False
        Me.rbCancellation.Location = New System.Drawing.Point(387, 65)
        Me.rbCancellation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbCancellation.Name = "rbCancellation"
        Me.rbCancellation.Size = New System.Drawing.Size(121, 24)
        Me.rbCancellation.TabIndex = 4
        Me.rbCancellation.Text = "Cancellation"
        Me.rbCancellation.UseVisualStyleBackColor = True
        '
        'pSearch
        '
        Me.pSearch.Controls.Add(Me.txtSearch)
        Me.pSearch.Controls.Add(Me.Label9)
        Me.pSearch.Controls.Add(Me.gxSearch)
        Me.pSearch.Location = New System.Drawing.Point(470, 551)
        Me.pSearch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pSearch.Name = "pSearch"
        Me.pSearch.Size = New System.Drawing.Size(33, 46)
        Me.pSearch.TabIndex = 56
        Me.pSearch.Visible = False
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(150, 22)
        Me.txtSearch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(322, 26)
        Me.txtSearch.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(80, 26)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 20)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Search"
        '
        'gxSearch
        '
        Me.gxSearch.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxSearch.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxSearch.GroupByBoxVisible = False
        Me.gxSearch.Location = New System.Drawing.Point(16, 60)
        Me.gxSearch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxSearch.Name = "gxSearch"
        Me.gxSearch.Size = New System.Drawing.Size(789, 826)
        Me.gxSearch.TabIndex = 2
        '
        'gbRightSide
        '
        Me.gbRightSide.Controls.Add(Me.tcView)
        Me.gbRightSide.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbRightSide.Location = New System.Drawing.Point(0, 0)
        Me.gbRightSide.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbRightSide.Name = "gbRightSide"
        Me.gbRightSide.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbRightSide.Size = New System.Drawing.Size(752, 995)
        Me.gbRightSide.TabIndex = 22
        Me.gbRightSide.TabStop = False
        '
        'tcView
        '
        Me.tcView.Controls.Add(Me.tpSubAreas)
        Me.tcView.Controls.Add(Me.tpCommonLocations)
        Me.tcView.Controls.Add(Me.tpMapping)
        Me.tcView.Controls.Add(Me.tpSchedule)
        Me.tcView.Controls.Add(Me.tpEventlog)
        Me.tcView.Controls.Add(Me.tpFaxes)
        Me.tcView.Controls.Add(Me.tpDetails)
        Me.tcView.Controls.Add(Me.tpBrowser)
        Me.tcView.Controls.Add(Me.tpSaveQuote)
        Me.tcView.Controls.Add(Me.tpDiscounts)
        Me.tcView.Controls.Add(Me.tpAccountInformation)
        Me.tcView.Controls.Add(Me.tpAutoLS)
        Me.tcView.Controls.Add(Me.tpRes)
        Me.tcView.Controls.Add(Me.TabPage3)
        Me.tcView.Controls.Add(Me.tpNewMap)
        Me.tcView.Controls.Add(Me.tpScheduler)
        Me.tcView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcView.ImageList = Me.ImageList1
        Me.tcView.Location = New System.Drawing.Point(4, 24)
        Me.tcView.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tcView.Multiline = True
        Me.tcView.Name = "tcView"
        Me.tcView.SelectedIndex = 0
        Me.tcView.Size = New System.Drawing.Size(744, 966)
        Me.tcView.TabIndex = 0
        '
        'tpSubAreas
        '
        Me.tpSubAreas.Controls.Add(Me.lvAreas)
        Me.tpSubAreas.Controls.Add(Me.Panel1)
        Me.tpSubAreas.Location = New System.Drawing.Point(4, 79)
        Me.tpSubAreas.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpSubAreas.Name = "tpSubAreas"
        Me.tpSubAreas.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpSubAreas.Size = New System.Drawing.Size(736, 883)
        Me.tpSubAreas.TabIndex = 0
        Me.tpSubAreas.Text = "Sub Areas"
        Me.tpSubAreas.UseVisualStyleBackColor = True
        '
        'lvAreas
        '
        Me.lvAreas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAreas, Me.chLocations, Me.chCoverage, Me.chState, Me.chCode, Me.chIndex, Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvAreas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAreas.FullRowSelect = True
        Me.lvAreas.GridLines = True
        Me.lvAreas.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvAreas.HideSelection = False
        Me.lvAreas.Location = New System.Drawing.Point(4, 37)
        Me.lvAreas.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvAreas.MultiSelect = False
        Me.lvAreas.Name = "lvAreas"
        Me.lvAreas.Size = New System.Drawing.Size(728, 841)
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
        'chIndex
        '
        Me.chIndex.Text = ""
        Me.chIndex.Width = 0
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmbFilter_SubArea)
        Me.Panel1.Controls.Add(Me.cmbFilter_State)
        Me.Panel1.Controls.Add(Me.cmbFilter_Location)
        Me.Panel1.Controls.Add(Me.cmbFilter_AreaType)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(4, 5)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(728, 32)
        Me.Panel1.TabIndex = 54
        '
        'cmbFilter_SubArea
        '
        Me.cmbFilter_SubArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter_SubArea.FormattingEnabled = True
        Me.cmbFilter_SubArea.Location = New System.Drawing.Point(2, 3)
        Me.cmbFilter_SubArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbFilter_SubArea.MaxDropDownItems = 40
        Me.cmbFilter_SubArea.Name = "cmbFilter_SubArea"
        Me.cmbFilter_SubArea.Size = New System.Drawing.Size(244, 28)
        Me.cmbFilter_SubArea.TabIndex = 51
        Me.cmbFilter_SubArea.TabStop = False
        '
        'cmbFilter_State
        '
        Me.cmbFilter_State.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter_State.FormattingEnabled = True
        Me.cmbFilter_State.Location = New System.Drawing.Point(670, 3)
        Me.cmbFilter_State.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbFilter_State.MaxDropDownItems = 40
        Me.cmbFilter_State.Name = "cmbFilter_State"
        Me.cmbFilter_State.Size = New System.Drawing.Size(145, 28)
        Me.cmbFilter_State.TabIndex = 53
        Me.cmbFilter_State.TabStop = False
        '
        'cmbFilter_Location
        '
        Me.cmbFilter_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter_Location.FormattingEnabled = True
        Me.cmbFilter_Location.Location = New System.Drawing.Point(246, 3)
        Me.cmbFilter_Location.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbFilter_Location.MaxDropDownItems = 40
        Me.cmbFilter_Location.Name = "cmbFilter_Location"
        Me.cmbFilter_Location.Size = New System.Drawing.Size(238, 28)
        Me.cmbFilter_Location.TabIndex = 34
        Me.cmbFilter_Location.TabStop = False
        '
        'cmbFilter_AreaType
        '
        Me.cmbFilter_AreaType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter_AreaType.FormattingEnabled = True
        Me.cmbFilter_AreaType.Location = New System.Drawing.Point(484, 3)
        Me.cmbFilter_AreaType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbFilter_AreaType.MaxDropDownItems = 40
        Me.cmbFilter_AreaType.Name = "cmbFilter_AreaType"
        Me.cmbFilter_AreaType.Size = New System.Drawing.Size(186, 28)
        Me.cmbFilter_AreaType.TabIndex = 52
        Me.cmbFilter_AreaType.TabStop = False
        '
        'tpCommonLocations
        '
        Me.tpCommonLocations.Controls.Add(Me.lvCommonLocList)
        Me.tpCommonLocations.Location = New System.Drawing.Point(4, 79)
        Me.tpCommonLocations.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpCommonLocations.Name = "tpCommonLocations"
        Me.tpCommonLocations.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpCommonLocations.Size = New System.Drawing.Size(736, 883)
        Me.tpCommonLocations.TabIndex = 1
        Me.tpCommonLocations.Text = "Common Locations"
        Me.tpCommonLocations.UseVisualStyleBackColor = True
        '
        'lvCommonLocList
        '
        Me.lvCommonLocList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAccountName, Me.chAddress, Me.chLocation, Me.lvAID})
        Me.lvCommonLocList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvCommonLocList.FullRowSelect = True
        Me.lvCommonLocList.GridLines = True
        Me.lvCommonLocList.HideSelection = False
        Me.lvCommonLocList.Location = New System.Drawing.Point(4, 5)
        Me.lvCommonLocList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvCommonLocList.MultiSelect = False
        Me.lvCommonLocList.Name = "lvCommonLocList"
        Me.lvCommonLocList.Size = New System.Drawing.Size(728, 873)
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
        'tpMapping
        '
        Me.tpMapping.Controls.Add(Me.gbMap)
        Me.tpMapping.Location = New System.Drawing.Point(4, 79)
        Me.tpMapping.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpMapping.Name = "tpMapping"
        Me.tpMapping.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpMapping.Size = New System.Drawing.Size(736, 883)
        Me.tpMapping.TabIndex = 2
        Me.tpMapping.Text = "Mapping"
        Me.tpMapping.UseVisualStyleBackColor = True
        '
        'gbMap
        '
        Me.gbMap.Controls.Add(Me.cmbUseMap)
        Me.gbMap.Controls.Add(Me.buttReloadMap)
        Me.gbMap.Controls.Add(Me.buttHand)
        Me.gbMap.Controls.Add(Me.lbResults)
        Me.gbMap.Controls.Add(Me.buttZoomout)
        Me.gbMap.Controls.Add(Me.buttZoomIn)
        Me.gbMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbMap.Location = New System.Drawing.Point(4, 5)
        Me.gbMap.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbMap.Name = "gbMap"
        Me.gbMap.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbMap.Size = New System.Drawing.Size(728, 873)
        Me.gbMap.TabIndex = 18
        Me.gbMap.TabStop = False
        '
        'cmbUseMap
        '
        Me.cmbUseMap.BackColor = System.Drawing.Color.Gold
        Me.cmbUseMap.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUseMap.Items.AddRange(New Object() {"Select", "+0", "+5", "+10", "+15", "+20", "+25", "+30", "+35", "+40"})
        Me.cmbUseMap.Location = New System.Drawing.Point(524, 872)
        Me.cmbUseMap.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbUseMap.MaxDropDownItems = 20
        Me.cmbUseMap.Name = "cmbUseMap"
        Me.cmbUseMap.Size = New System.Drawing.Size(208, 28)
        Me.cmbUseMap.TabIndex = 53
        '
        'buttReloadMap
        '
        Me.buttReloadMap.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttReloadMap.ForeColor = System.Drawing.Color.Blue
        Me.buttReloadMap.Location = New System.Drawing.Point(765, 865)
        Me.buttReloadMap.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttReloadMap.Name = "buttReloadMap"
        Me.buttReloadMap.Size = New System.Drawing.Size(28, 31)
        Me.buttReloadMap.TabIndex = 38
        Me.buttReloadMap.Text = "r"
        Me.ToolTip1.SetToolTip(Me.buttReloadMap, "Reload Map")
        Me.buttReloadMap.UseCompatibleTextRendering = True
        '
        'buttHand
        '
        Me.buttHand.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttHand.ForeColor = System.Drawing.Color.ForestGreen
        Me.buttHand.Location = New System.Drawing.Point(765, 835)
        Me.buttHand.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttHand.Name = "buttHand"
        Me.buttHand.Size = New System.Drawing.Size(28, 31)
        Me.buttHand.TabIndex = 34
        Me.buttHand.Text = "o"
        Me.ToolTip1.SetToolTip(Me.buttHand, "cursor hand/select")
        Me.buttHand.UseCompatibleTextRendering = True
        '
        'lbResults
        '
        Me.lbResults.ItemHeight = 20
        Me.lbResults.Location = New System.Drawing.Point(519, 29)
        Me.lbResults.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lbResults.Name = "lbResults"
        Me.lbResults.Size = New System.Drawing.Size(250, 164)
        Me.lbResults.TabIndex = 1
        Me.lbResults.Visible = False
        '
        'buttZoomout
        '
        Me.buttZoomout.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttZoomout.ForeColor = System.Drawing.Color.Crimson
        Me.buttZoomout.Location = New System.Drawing.Point(765, 798)
        Me.buttZoomout.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttZoomout.Name = "buttZoomout"
        Me.buttZoomout.Size = New System.Drawing.Size(28, 31)
        Me.buttZoomout.TabIndex = 30
        Me.buttZoomout.Text = "-"
        Me.ToolTip1.SetToolTip(Me.buttZoomout, "Zoom Out")
        Me.buttZoomout.UseCompatibleTextRendering = True
        '
        'buttZoomIn
        '
        Me.buttZoomIn.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttZoomIn.ForeColor = System.Drawing.Color.ForestGreen
        Me.buttZoomIn.Location = New System.Drawing.Point(765, 769)
        Me.buttZoomIn.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttZoomIn.Name = "buttZoomIn"
        Me.buttZoomIn.Size = New System.Drawing.Size(28, 31)
        Me.buttZoomIn.TabIndex = 29
        Me.buttZoomIn.Text = "+"
        Me.ToolTip1.SetToolTip(Me.buttZoomIn, "Zoom In")
        Me.buttZoomIn.UseCompatibleTextRendering = True
        '
        'tpSchedule
        '
        Me.tpSchedule.Controls.Add(Me.lblScheduledJobAlert)
        Me.tpSchedule.Controls.Add(Me.pScheduleRoadSide)
        Me.tpSchedule.Controls.Add(Me.pSchedule)
        Me.tpSchedule.Controls.Add(Me.Label69)
        Me.tpSchedule.Controls.Add(Me.lblTechSch)
        Me.tpSchedule.Location = New System.Drawing.Point(4, 79)
        Me.tpSchedule.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpSchedule.Name = "tpSchedule"
        Me.tpSchedule.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpSchedule.Size = New System.Drawing.Size(736, 883)
        Me.tpSchedule.TabIndex = 4
        Me.tpSchedule.Text = "Schedule Call"
        Me.tpSchedule.UseVisualStyleBackColor = True
        '
        'lblScheduledJobAlert
        '
        Me.lblScheduledJobAlert.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblScheduledJobAlert.Location = New System.Drawing.Point(88, 300)
        Me.lblScheduledJobAlert.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblScheduledJobAlert.Name = "lblScheduledJobAlert"
        Me.lblScheduledJobAlert.Size = New System.Drawing.Size(560, 72)
        Me.lblScheduledJobAlert.TabIndex = 52
        Me.lblScheduledJobAlert.Text = "Scheduled Job"
        Me.lblScheduledJobAlert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblScheduledJobAlert.Visible = False
        '
        'pScheduleRoadSide
        '
        Me.pScheduleRoadSide.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pScheduleRoadSide.Controls.Add(Me.dtpSchTech)
        Me.pScheduleRoadSide.Controls.Add(Me.buttChangeTime)
        Me.pScheduleRoadSide.Controls.Add(Me.Label71)
        Me.pScheduleRoadSide.Controls.Add(Me.Label70)
        Me.pScheduleRoadSide.Controls.Add(Me.buttCancelSch)
        Me.pScheduleRoadSide.Controls.Add(Me.buttScheduleRoadSide)
        Me.pScheduleRoadSide.Controls.Add(Me.lblRS_Schedule_Title)
        Me.pScheduleRoadSide.Enabled = False
        Me.pScheduleRoadSide.Location = New System.Drawing.Point(84, 408)
        Me.pScheduleRoadSide.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pScheduleRoadSide.Name = "pScheduleRoadSide"
        Me.pScheduleRoadSide.Size = New System.Drawing.Size(562, 193)
        Me.pScheduleRoadSide.TabIndex = 49
        '
        'dtpSchTech
        '
        Me.dtpSchTech.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSchTech.Location = New System.Drawing.Point(84, 52)
        Me.dtpSchTech.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpSchTech.Name = "dtpSchTech"
        Me.dtpSchTech.Size = New System.Drawing.Size(403, 26)
        Me.dtpSchTech.TabIndex = 0
        Me.dtpSchTech.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'buttChangeTime
        '
        Me.buttChangeTime.Location = New System.Drawing.Point(51, 145)
        Me.buttChangeTime.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttChangeTime.Name = "buttChangeTime"
        Me.buttChangeTime.Size = New System.Drawing.Size(225, 35)
        Me.buttChangeTime.TabIndex = 13
        Me.buttChangeTime.Text = "Use Current Time"
        Me.buttChangeTime.UseVisualStyleBackColor = True
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(8, 43)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(76, 49)
        Me.Label71.TabIndex = 12
        Me.Label71.Text = "Customer Time"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(2, 72)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(81, 20)
        Me.Label70.TabIndex = 11
        Me.Label70.Text = "Your Time"
        Me.Label70.Visible = False
        '
        'buttCancelSch
        '
        Me.buttCancelSch.BackColor = System.Drawing.Color.SeaShell
        Me.buttCancelSch.Location = New System.Drawing.Point(285, 108)
        Me.buttCancelSch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCancelSch.Name = "buttCancelSch"
        Me.buttCancelSch.Size = New System.Drawing.Size(225, 35)
        Me.buttCancelSch.TabIndex = 9
        Me.buttCancelSch.Text = "Cancel"
        Me.buttCancelSch.UseVisualStyleBackColor = False
        '
        'buttScheduleRoadSide
        '
        Me.buttScheduleRoadSide.BackColor = System.Drawing.Color.Honeydew
        Me.buttScheduleRoadSide.Location = New System.Drawing.Point(51, 108)
        Me.buttScheduleRoadSide.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttScheduleRoadSide.Name = "buttScheduleRoadSide"
        Me.buttScheduleRoadSide.Size = New System.Drawing.Size(225, 35)
        Me.buttScheduleRoadSide.TabIndex = 4
        Me.buttScheduleRoadSide.Text = "Lock Schedule"
        Me.buttScheduleRoadSide.UseVisualStyleBackColor = False
        '
        'lblRS_Schedule_Title
        '
        Me.lblRS_Schedule_Title.Location = New System.Drawing.Point(93, 25)
        Me.lblRS_Schedule_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRS_Schedule_Title.Name = "lblRS_Schedule_Title"
        Me.lblRS_Schedule_Title.Size = New System.Drawing.Size(308, 28)
        Me.lblRS_Schedule_Title.TabIndex = 8
        Me.lblRS_Schedule_Title.Text = "Schedule this call for"
        Me.lblRS_Schedule_Title.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pSchedule
        '
        Me.pSchedule.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pSchedule.Controls.Add(Me.buttSch_CallReq)
        Me.pSchedule.Controls.Add(Me.buttSch_UnSch)
        Me.pSchedule.Controls.Add(Me.buttSch_Cancel)
        Me.pSchedule.Controls.Add(Me.buttSch_Accept)
        Me.pSchedule.Controls.Add(Me.dtpSch)
        Me.pSchedule.Controls.Add(Me.Label44)
        Me.pSchedule.Enabled = False
        Me.pSchedule.Location = New System.Drawing.Point(84, 158)
        Me.pSchedule.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pSchedule.Name = "pSchedule"
        Me.pSchedule.Size = New System.Drawing.Size(562, 122)
        Me.pSchedule.TabIndex = 48
        '
        'buttSch_CallReq
        '
        Me.buttSch_CallReq.BackColor = System.Drawing.Color.Honeydew
        Me.buttSch_CallReq.Location = New System.Drawing.Point(288, 77)
        Me.buttSch_CallReq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSch_CallReq.Name = "buttSch_CallReq"
        Me.buttSch_CallReq.Size = New System.Drawing.Size(112, 35)
        Me.buttSch_CallReq.TabIndex = 7
        Me.buttSch_CallReq.Text = "Call Req"
        Me.buttSch_CallReq.UseVisualStyleBackColor = False
        '
        'buttSch_UnSch
        '
        Me.buttSch_UnSch.BackColor = System.Drawing.Color.Honeydew
        Me.buttSch_UnSch.Location = New System.Drawing.Point(164, 77)
        Me.buttSch_UnSch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSch_UnSch.Name = "buttSch_UnSch"
        Me.buttSch_UnSch.Size = New System.Drawing.Size(112, 35)
        Me.buttSch_UnSch.TabIndex = 6
        Me.buttSch_UnSch.Text = "Unschedule"
        Me.buttSch_UnSch.UseVisualStyleBackColor = False
        '
        'buttSch_Cancel
        '
        Me.buttSch_Cancel.BackColor = System.Drawing.Color.SeaShell
        Me.buttSch_Cancel.Location = New System.Drawing.Point(410, 77)
        Me.buttSch_Cancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSch_Cancel.Name = "buttSch_Cancel"
        Me.buttSch_Cancel.Size = New System.Drawing.Size(112, 35)
        Me.buttSch_Cancel.TabIndex = 5
        Me.buttSch_Cancel.Text = "Cancel"
        Me.buttSch_Cancel.UseVisualStyleBackColor = False
        '
        'buttSch_Accept
        '
        Me.buttSch_Accept.BackColor = System.Drawing.Color.Honeydew
        Me.buttSch_Accept.Location = New System.Drawing.Point(42, 77)
        Me.buttSch_Accept.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSch_Accept.Name = "buttSch_Accept"
        Me.buttSch_Accept.Size = New System.Drawing.Size(112, 35)
        Me.buttSch_Accept.TabIndex = 4
        Me.buttSch_Accept.Text = "Accept"
        Me.buttSch_Accept.UseVisualStyleBackColor = False
        '
        'dtpSch
        '
        Me.dtpSch.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSch.Location = New System.Drawing.Point(84, 37)
        Me.dtpSch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpSch.Name = "dtpSch"
        Me.dtpSch.Size = New System.Drawing.Size(403, 26)
        Me.dtpSch.TabIndex = 0
        Me.dtpSch.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(93, 11)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(250, 26)
        Me.Label44.TabIndex = 8
        Me.Label44.Text = "Schedule this call for"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents gbAccounts As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents gbCarService As System.Windows.Forms.GroupBox
    Friend WithEvents pExtraLocks As System.Windows.Forms.Panel
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtLockCount As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblgas3 As System.Windows.Forms.Label
    Friend WithEvents lblgas2 As System.Windows.Forms.Label
    Friend WithEvents txtGasDollars As System.Windows.Forms.TextBox
    Friend WithEvents lblgas1 As System.Windows.Forms.Label
    Friend WithEvents txtGasGallons As System.Windows.Forms.TextBox
    Friend WithEvents rbCustomerCovers As System.Windows.Forms.RadioButton
    Friend WithEvents rbRCCovers As System.Windows.Forms.RadioButton
    Friend WithEvents pbGasLoc As System.Windows.Forms.PictureBox
    Friend WithEvents buttServiceNote As System.Windows.Forms.Button
    Friend WithEvents pbCarTrunk As System.Windows.Forms.PictureBox
    Friend WithEvents pbCarCar As System.Windows.Forms.PictureBox
    Friend WithEvents pbCarInt As System.Windows.Forms.PictureBox
    Friend WithEvents lvServices As System.Windows.Forms.ListView
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbDalradex As System.Windows.Forms.CheckBox
End Class
