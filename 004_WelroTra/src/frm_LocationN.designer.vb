Partial Class frm_LocationN
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cmbLocations = New System.Windows.Forms.ComboBox
        Me.tcLocation = New System.Windows.Forms.TabControl
        Me.tpLocSearch = New System.Windows.Forms.TabPage
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.gxResults_Loc = New Janus.Windows.GridEX.GridEX
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.gxResults_Per = New Janus.Windows.GridEX.GridEX
        Me.gxResults_SubArea = New Janus.Windows.GridEX.GridEX
        Me.Panel56 = New System.Windows.Forms.Panel
        Me.txtSearchLoc = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.tpPricing = New System.Windows.Forms.TabPage
        Me.pricing_tc = New System.Windows.Forms.TabControl
        Me.tpServices = New System.Windows.Forms.TabPage
        Me.ser_buttPasteEntry = New System.Windows.Forms.Button
        Me.ser_buttCopyEntry = New System.Windows.Forms.Button
        Me.ser_buttAddToAll = New System.Windows.Forms.Button
        Me.ser_buttApplyTitles = New System.Windows.Forms.Button
        Me.Panel55 = New System.Windows.Forms.Panel
        Me.Label276 = New System.Windows.Forms.Label
        Me.ser_txtCharge_Additional = New System.Windows.Forms.TextBox
        Me.ser_cmbSch_Slots = New System.Windows.Forms.ComboBox
        Me.Label281 = New System.Windows.Forms.Label
        Me.Label280 = New System.Windows.Forms.Label
        Me.ser_txtShutDownMessage = New System.Windows.Forms.TextBox
        Me.ser_buttDelete = New System.Windows.Forms.Button
        Me.ser_buttInsert = New System.Windows.Forms.Button
        Me.Label278 = New System.Windows.Forms.Label
        Me.ser_cmbCodeID = New System.Windows.Forms.ComboBox
        Me.Label274 = New System.Windows.Forms.Label
        Me.Label275 = New System.Windows.Forms.Label
        Me.Label277 = New System.Windows.Forms.Label
        Me.ser_txtCharge_Full = New System.Windows.Forms.TextBox
        Me.ser_txtCharge_Service = New System.Windows.Forms.TextBox
        Me.ser_txtTitle = New System.Windows.Forms.TextBox
        Me.Label273 = New System.Windows.Forms.Label
        Me.Label266 = New System.Windows.Forms.Label
        Me.ser_txtETA_Accounts = New System.Windows.Forms.TextBox
        Me.ser_txtETA_Public = New System.Windows.Forms.TextBox
        Me.Label267 = New System.Windows.Forms.Label
        Me.Label270 = New System.Windows.Forms.Label
        Me.Label271 = New System.Windows.Forms.Label
        Me.ser_txtETA_EDU = New System.Windows.Forms.TextBox
        Me.Label272 = New System.Windows.Forms.Label
        Me.ser_cbDoW_5 = New System.Windows.Forms.CheckBox
        Me.ser_cbDoW_6 = New System.Windows.Forms.CheckBox
        Me.ser_cbDoW_0 = New System.Windows.Forms.CheckBox
        Me.Label268 = New System.Windows.Forms.Label
        Me.ser_cbDoW_1 = New System.Windows.Forms.CheckBox
        Me.ser_cbDoW_2 = New System.Windows.Forms.CheckBox
        Me.ser_cbDoW_3 = New System.Windows.Forms.CheckBox
        Me.ser_cbDoW_4 = New System.Windows.Forms.CheckBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.Panel53 = New System.Windows.Forms.Panel
        Me.Label279 = New System.Windows.Forms.Label
        Me.ser_lblMissing = New System.Windows.Forms.Label
        Me.ser_lblDifference = New System.Windows.Forms.Label
        Me.Panel52 = New System.Windows.Forms.Panel
        Me.ser_lvServiceDetail = New System.Windows.Forms.ListView
        Me.ColumnHeader35 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader36 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader37 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader38 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ser_lblService = New System.Windows.Forms.Label
        Me.Panel51 = New System.Windows.Forms.Panel
        Me.ser_lvServices = New System.Windows.Forms.ListView
        Me.ser_chServiceID = New System.Windows.Forms.ColumnHeader
        Me.ser_chService = New System.Windows.Forms.ColumnHeader
        Me.ser_buttAddService = New System.Windows.Forms.Button
        Me.ser_buttDeleteService = New System.Windows.Forms.Button
        Me.ser_pChart = New System.Windows.Forms.Panel
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.ser_txtMessageToCustomer = New System.Windows.Forms.TextBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.Panel50 = New System.Windows.Forms.Panel
        Me.ser_dtp_Start = New System.Windows.Forms.DateTimePicker
        Me.ser_dtp_End = New System.Windows.Forms.DateTimePicker
        Me.ser_tbTime_Start = New System.Windows.Forms.TrackBar
        Me.ser_tbTime_End = New System.Windows.Forms.TrackBar
        Me.Label233 = New System.Windows.Forms.Label
        Me.Label269 = New System.Windows.Forms.Label
        Me.Label241 = New System.Windows.Forms.Label
        Me.Label242 = New System.Windows.Forms.Label
        Me.Label243 = New System.Windows.Forms.Label
        Me.Label244 = New System.Windows.Forms.Label
        Me.Label245 = New System.Windows.Forms.Label
        Me.Label246 = New System.Windows.Forms.Label
        Me.Label247 = New System.Windows.Forms.Label
        Me.Label248 = New System.Windows.Forms.Label
        Me.Label249 = New System.Windows.Forms.Label
        Me.Label250 = New System.Windows.Forms.Label
        Me.Label251 = New System.Windows.Forms.Label
        Me.Label252 = New System.Windows.Forms.Label
        Me.Label253 = New System.Windows.Forms.Label
        Me.Label254 = New System.Windows.Forms.Label
        Me.Label255 = New System.Windows.Forms.Label
        Me.Label256 = New System.Windows.Forms.Label
        Me.Label257 = New System.Windows.Forms.Label
        Me.Label258 = New System.Windows.Forms.Label
        Me.Label259 = New System.Windows.Forms.Label
        Me.Label260 = New System.Windows.Forms.Label
        Me.Label261 = New System.Windows.Forms.Label
        Me.Label262 = New System.Windows.Forms.Label
        Me.Label263 = New System.Windows.Forms.Label
        Me.Label264 = New System.Windows.Forms.Label
        Me.Label265 = New System.Windows.Forms.Label
        Me.ser_pServices = New System.Windows.Forms.Panel
        Me.Label103 = New System.Windows.Forms.Label
        Me.ser_txtLanmenix_AutoAssign = New System.Windows.Forms.TextBox
        Me.ser_cbLanmenix_AutoAssign = New System.Windows.Forms.CheckBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.ser_rbTax_NeverTax = New System.Windows.Forms.RadioButton
        Me.ser_rbTax_Always = New System.Windows.Forms.RadioButton
        Me.ser_rbTax_Standard = New System.Windows.Forms.RadioButton
        Me.Label90 = New System.Windows.Forms.Label
        Me.ser_pPie = New System.Windows.Forms.Panel
        Me.ser_pAddService = New System.Windows.Forms.Panel
        Me.ser_buttAddNewService_WTC = New System.Windows.Forms.Button
        Me.ser_buttCancelService = New System.Windows.Forms.Button
        Me.ser_buttAddNewService = New System.Windows.Forms.Button
        Me.ser_lvNewService = New System.Windows.Forms.ListView
        Me.ColumnHeader32 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader33 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader34 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader39 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ser_pbClose = New System.Windows.Forms.PictureBox
        Me.ser_lblNewService = New System.Windows.Forms.Label
        Me.tpEComm = New System.Windows.Forms.TabPage
        Me.tpEcomm2 = New System.Windows.Forms.TabPage
        Me.tpPSS = New System.Windows.Forms.TabPage
        Me.lvSnapShot = New System.Windows.Forms.ListView
        Me.buttLocPricing = New System.Windows.Forms.Button
        Me.pricing_tpServices = New System.Windows.Forms.TabPage
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.gbDiscounts = New System.Windows.Forms.GroupBox
        Me.cbPerPoliceDiscount = New System.Windows.Forms.CheckBox
        Me.cbFreePet = New System.Windows.Forms.CheckBox
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.pricing_cbChargeService = New System.Windows.Forms.CheckBox
        Me.pricing_cbTechsCanOpenTrunks = New System.Windows.Forms.CheckBox
        Me.pricing_TpHoliday = New System.Windows.Forms.TabPage
        Me.Label109 = New System.Windows.Forms.Label
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.holiday__pEdit = New System.Windows.Forms.PictureBox
        Me.gpHolidayPricing = New System.Windows.Forms.GroupBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.lvHolidayPricing = New System.Windows.Forms.ListView
        Me.chDayTitle = New System.Windows.Forms.ColumnHeader
        Me.chStartDate = New System.Windows.Forms.ColumnHeader
        Me.chEndDate = New System.Windows.Forms.ColumnHeader
        Me.chAddPrice = New System.Windows.Forms.ColumnHeader
        Me.buttAutoPricing = New System.Windows.Forms.Button
        Me.lvDiscounts = New System.Windows.Forms.ListView
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.rbQ__Use_Mixed = New System.Windows.Forms.RadioButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.rbQ__Use_LSQuoter = New System.Windows.Forms.RadioButton
        Me.rbQ__Use_LSConnect = New System.Windows.Forms.RadioButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label89 = New System.Windows.Forms.Label
        Me.cbLORRILIA_Use_Pulsar_Tcs = New System.Windows.Forms.CheckBox
        Me.buttEdit = New System.Windows.Forms.Button
        Me.gxLSCenters = New Janus.Windows.GridEX.GridEX
        Me.txtPricingCode = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.tpPricing__Digital_Dispatching = New System.Windows.Forms.TabPage
        Me.txtDigital_Contact_Number = New System.Windows.Forms.TextBox
        Me.cbDigital__Transmit_GOA = New System.Windows.Forms.CheckBox
        Me.cbDigital_Location_Loc = New System.Windows.Forms.CheckBox
        Me.cbTorsarixGPS = New System.Windows.Forms.CheckBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.tpSchduling = New System.Windows.Forms.TabPage
        Me.Label57 = New System.Windows.Forms.Label
        Me.cmbSchedule_System = New System.Windows.Forms.ComboBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.shopper_cbLocksmithOnly = New System.Windows.Forms.CheckBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.shopper_cbActivate = New System.Windows.Forms.CheckBox
        Me.tpDigitalInvoice = New System.Windows.Forms.TabPage
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Panel60 = New System.Windows.Forms.Panel
        Me.txtDI_Box6 = New System.Windows.Forms.TextBox
        Me.txtDI_Box5 = New System.Windows.Forms.TextBox
        Me.txtDI_Box4 = New System.Windows.Forms.TextBox
        Me.txtDI_Box3 = New System.Windows.Forms.TextBox
        Me.txtDI_Box2 = New System.Windows.Forms.TextBox
        Me.txtDI_Box1 = New System.Windows.Forms.TextBox
        Me.txtDI_Title = New System.Windows.Forms.TextBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.cbIncludeTaxes_When_Quoted = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.buttShowExample_ConvFee_Cash = New System.Windows.Forms.Button
        Me.buttShowExample_ConvFee_CC = New System.Windows.Forms.Button
        Me.txtConvenienceFee = New System.Windows.Forms.TextBox
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cbServicesRendered = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label114 = New System.Windows.Forms.Label
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.cbTreat_Roadside_As_Locksmith = New System.Windows.Forms.CheckBox
        Me.tpSettings = New System.Windows.Forms.TabPage
        Me.Panel54 = New System.Windows.Forms.Panel
        Me.pMisc = New System.Windows.Forms.Panel
        Me.buttAltMap = New System.Windows.Forms.Button
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.buttViewOnly = New System.Windows.Forms.Button
        Me.buttChangeMessages = New System.Windows.Forms.Button
        Me.buttZones = New System.Windows.Forms.Button
        Me.buttZonesv2 = New System.Windows.Forms.Button
        Me.cbTreat_All_jobs_as_LS = New System.Windows.Forms.CheckBox
        Me.buttHelpSettings = New System.Windows.Forms.Button
        Me.buttRedownloadMap = New System.Windows.Forms.Button
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.cmbAutoCloseHours = New System.Windows.Forms.ComboBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.txtPalCheck = New System.Windows.Forms.TextBox
        Me.txtSFAFranID = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtFOOAdjust = New System.Windows.Forms.TextBox
        Me.cmbCenter = New System.Windows.Forms.ComboBox
        Me.txtPopulation = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtLocationPointer = New System.Windows.Forms.TextBox
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label149 = New System.Windows.Forms.Label
        Me.Label147 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.txtShare_Loc_ID = New System.Windows.Forms.TextBox
        Me.cbAllowTeamwork = New System.Windows.Forms.CheckBox
        Me.Label287 = New System.Windows.Forms.Label
        Me.Label288 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.cbSend_On_Direct = New System.Windows.Forms.CheckBox
        Me.cbAuthAdjReq = New System.Windows.Forms.CheckBox
        Me.cbPartRequired = New System.Windows.Forms.CheckBox
        Me.cbQuote_Sendout__Roadside = New System.Windows.Forms.CheckBox
        Me.cbQuote_Sendout__LS = New System.Windows.Forms.CheckBox
        Me.cbETA_Req__Reminder_Only = New System.Windows.Forms.CheckBox
        Me.cbForcePayments = New System.Windows.Forms.CheckBox
        Me.cbUseNewPricing = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cbPP = New System.Windows.Forms.CheckBox
        Me.cbLocksmith_Reminder = New System.Windows.Forms.CheckBox
        Me.buttBilling = New System.Windows.Forms.Button
        Me.cbTechAssign = New System.Windows.Forms.CheckBox
        Me.cbNOEDUETA = New System.Windows.Forms.CheckBox
        Me.cbBlockAccepts = New System.Windows.Forms.CheckBox
        Me.cbUseNewCodes = New System.Windows.Forms.CheckBox
        Me.cbBlockETASendOuts = New System.Windows.Forms.CheckBox
        Me.cbTechCancel = New System.Windows.Forms.CheckBox
        Me.cbTechGOA = New System.Windows.Forms.CheckBox
        Me.txtFaxContacts = New System.Windows.Forms.TextBox
        Me.cb10minReminder = New System.Windows.Forms.CheckBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.cbETAReqNoTech = New System.Windows.Forms.CheckBox
        Me.cb5MinReminder = New System.Windows.Forms.CheckBox
        Me.cbTireInter = New System.Windows.Forms.CheckBox
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.cbZonesReq = New System.Windows.Forms.CheckBox
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.cbZonesOptional = New System.Windows.Forms.CheckBox
        Me.gbPaymentTypes = New System.Windows.Forms.GroupBox
        Me.cbAcceptCredit = New System.Windows.Forms.CheckBox
        Me.cbAcceptChecks = New System.Windows.Forms.CheckBox
        Me.cbAcceptCash = New System.Windows.Forms.CheckBox
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbTimeZone = New System.Windows.Forms.ComboBox
        Me.txtStateInit = New System.Windows.Forms.TextBox
        Me.cmbCountry = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtTimeAdj = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtLocInit = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.txtAreaCodes = New System.Windows.Forms.TextBox
        Me.txtOfficeNumber = New System.Windows.Forms.TextBox
        Me.txtOfficeFax = New System.Windows.Forms.TextBox
        Me.txtCanMakeChanges = New System.Windows.Forms.TextBox
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.gbETADelays = New System.Windows.Forms.GroupBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.txtAddDelay3or4 = New System.Windows.Forms.TextBox
        Me.txtAddDelay5or6 = New System.Windows.Forms.TextBox
        Me.txtAddDelay7or8 = New System.Windows.Forms.TextBox
        Me.txtAddDelay9or10 = New System.Windows.Forms.TextBox
        Me.txtAddDelay11or12 = New System.Windows.Forms.TextBox
        Me.txtAddDelay13UP = New System.Windows.Forms.TextBox
        Me.pLocColor = New System.Windows.Forms.Panel
        Me.lblNewColor = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.gbLocationColor = New System.Windows.Forms.GroupBox
        Me.lblID = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.hsbBackRed = New System.Windows.Forms.HScrollBar
        Me.Label53 = New System.Windows.Forms.Label
        Me.hsbBackBlue = New System.Windows.Forms.HScrollBar
        Me.hsbBackGreen = New System.Windows.Forms.HScrollBar
        Me.hsbForeRed = New System.Windows.Forms.HScrollBar
        Me.hsbForeBlue = New System.Windows.Forms.HScrollBar
        Me.hsbForeGreen = New System.Windows.Forms.HScrollBar
        Me.tpMobile_Settings = New System.Windows.Forms.TabPage
        Me.cbTech_Cancel__Include_Account = New System.Windows.Forms.CheckBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.cbActivate_Tech_Cancel_Msg = New System.Windows.Forms.CheckBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.txtTech_Cancel_Alert = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.tpTaxes = New System.Windows.Forms.TabPage
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label101 = New System.Windows.Forms.Label
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.lvTax_Areas__v2 = New System.Windows.Forms.ListView
        Me.ColumnHeader40 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader43 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader44 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cbFullDigitalInvoicing = New System.Windows.Forms.CheckBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.gbReferrals = New System.Windows.Forms.GroupBox
        Me.lvReferrals = New System.Windows.Forms.ListView
        Me.Label285 = New System.Windows.Forms.Label
        Me.Panel44 = New System.Windows.Forms.Panel
        Me.gbTaxOptions = New System.Windows.Forms.GroupBox
        Me.rbTaxOption2 = New System.Windows.Forms.RadioButton
        Me.rbTaxOption3 = New System.Windows.Forms.RadioButton
        Me.rbTaxOption1 = New System.Windows.Forms.RadioButton
        Me.Panel43 = New System.Windows.Forms.Panel
        Me.gbTaxAreas = New System.Windows.Forms.GroupBox
        Me.lvTaxable = New System.Windows.Forms.ListView
        Me.chTaxArea = New System.Windows.Forms.ColumnHeader
        Me.chTaxAmount = New System.Windows.Forms.ColumnHeader
        Me.chTaxNum = New System.Windows.Forms.ColumnHeader
        Me.tpSubAreas = New System.Windows.Forms.TabPage
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.Sub_Area__gxAreas = New Janus.Windows.GridEX.GridEX
        Me.Label286 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Sub_Area__cbQuickAdd = New System.Windows.Forms.CheckBox
        Me.gbAreaDetails = New System.Windows.Forms.GroupBox
        Me.Sub_Area__txtAreaName = New System.Windows.Forms.TextBox
        Me.buttHelpSubAreas = New System.Windows.Forms.Button
        Me.Sub_Area__buttExport_Excel = New System.Windows.Forms.Button
        Me.Label82 = New System.Windows.Forms.Label
        Me.Sub_Area__txtStateI = New System.Windows.Forms.TextBox
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Sub_Area__txtMessage = New System.Windows.Forms.TextBox
        Me.Sub_Area__buttDeleteArea = New System.Windows.Forms.Button
        Me.Sub_Area__buttAddNewArea = New System.Windows.Forms.Button
        Me.Sub_Area__buttSaveArea = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Sub_Area__txtTax_Rate = New System.Windows.Forms.TextBox
        Me.Sub_Area__txtTaxArea = New System.Windows.Forms.TextBox
        Me.buttImport = New System.Windows.Forms.Button
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label159 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label158 = New System.Windows.Forms.Label
        Me.cbNOEDU = New System.Windows.Forms.CheckBox
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.txtNoCoverMsg = New System.Windows.Forms.TextBox
        Me.Label157 = New System.Windows.Forms.Label
        Me.Label156 = New System.Windows.Forms.Label
        Me.Label155 = New System.Windows.Forms.Label
        Me.Label154 = New System.Windows.Forms.Label
        Me.Label153 = New System.Windows.Forms.Label
        Me.Label152 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label151 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Sub_Area__txtDayC = New System.Windows.Forms.TextBox
        Me.Label81 = New System.Windows.Forms.Label
        Me.Sub_Area__cbCoverage = New System.Windows.Forms.ComboBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.Sub_Area__txtZone = New System.Windows.Forms.TextBox
        Me.Label80 = New System.Windows.Forms.Label
        Me.Sub_Area__txtNightC = New System.Windows.Forms.TextBox
        Me.tpEmailAlerts = New System.Windows.Forms.TabPage
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.buttSubmitAlert = New System.Windows.Forms.Button
        Me.txtAlertNote = New System.Windows.Forms.TextBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.lvEmailAlerts = New System.Windows.Forms.ListView
        Me.chEmailAlerts = New System.Windows.Forms.ColumnHeader
        Me.Label148 = New System.Windows.Forms.Label
        Me.tpAccess = New System.Windows.Forms.TabPage
        Me.tcAccess = New System.Windows.Forms.TabControl
        Me.tpAccess_Profiles = New System.Windows.Forms.TabPage
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Panel48 = New System.Windows.Forms.Panel
        Me.ap_lvProfiles = New System.Windows.Forms.ListView
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label173 = New System.Windows.Forms.Label
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.ap_cmbOwnedLocation = New System.Windows.Forms.ComboBox
        Me.Label198 = New System.Windows.Forms.Label
        Me.ap_txtTitle = New System.Windows.Forms.TextBox
        Me.ap_buttClearNew = New System.Windows.Forms.Button
        Me.ap_buttUpdateProfile = New System.Windows.Forms.Button
        Me.ap_buttDelete = New System.Windows.Forms.Button
        Me.ap_buttInsertNewProfile = New System.Windows.Forms.Button
        Me.ap_lvLocs = New System.Windows.Forms.ListView
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ap_lvAccessLevels = New System.Windows.Forms.ListView
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ap_txtDescription = New System.Windows.Forms.TextBox
        Me.Label193 = New System.Windows.Forms.Label
        Me.Label203 = New System.Windows.Forms.Label
        Me.Label196 = New System.Windows.Forms.Label
        Me.tpAccess_Grant = New System.Windows.Forms.TabPage
        Me.cbGranted_Access__Hide_Local = New System.Windows.Forms.CheckBox
        Me.cmbAccess_User_Filter = New System.Windows.Forms.ComboBox
        Me.gxGranted_Access = New Janus.Windows.GridEX.GridEX
        Me.Label9 = New System.Windows.Forms.Label
        Me.buttAccess_Digital_Add = New System.Windows.Forms.Button
        Me.buttAccess_Dispatch__Add = New System.Windows.Forms.Button
        Me.Label100 = New System.Windows.Forms.Label
        Me.buttGrant_Location_Admin = New System.Windows.Forms.Button
        Me.Label99 = New System.Windows.Forms.Label
        Me.buttGrant_Owner = New System.Windows.Forms.Button
        Me.gxAccess_Digital = New Janus.Windows.GridEX.GridEX
        Me.gxAccess_Dispatch = New Janus.Windows.GridEX.GridEX
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label110 = New System.Windows.Forms.Label
        Me.tpLoggedChanges = New System.Windows.Forms.TabPage
        Me.tpOverrides = New System.Windows.Forms.TabPage
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.tpOverridesv3 = New System.Windows.Forms.TabPage
        Me.tpOverrides_Holidays = New System.Windows.Forms.TabPage
        Me.tpOldOverride = New System.Windows.Forms.TabPage
        Me.Panel57 = New System.Windows.Forms.Panel
        Me.pOverrides = New System.Windows.Forms.Panel
        Me.Label282 = New System.Windows.Forms.Label
        Me.o_txtETA = New System.Windows.Forms.TextBox
        Me.o_txtMsg = New System.Windows.Forms.TextBox
        Me.o_txtPrice_New = New System.Windows.Forms.TextBox
        Me.o_cbShutdown = New System.Windows.Forms.CheckBox
        Me.o_txtPrice_Add = New System.Windows.Forms.TextBox
        Me.o_rbPrice_None = New System.Windows.Forms.RadioButton
        Me.Label283 = New System.Windows.Forms.Label
        Me.o_rbPrice_New = New System.Windows.Forms.RadioButton
        Me.o_rbPrice_Add = New System.Windows.Forms.RadioButton
        Me.lblOverrides = New System.Windows.Forms.Label
        Me.Label284 = New System.Windows.Forms.Label
        Me.o_dtpExpireTime = New System.Windows.Forms.DateTimePicker
        Me.tpGPS = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label107 = New System.Windows.Forms.Label
        Me.cbActiveSMS__Receipts = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cbSMSSendouts = New System.Windows.Forms.CheckBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.llPalt = New System.Windows.Forms.LinkLabel
        Me.Label22 = New System.Windows.Forms.Label
        Me.cbPT_GPS = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cbPT_Active = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.rbGPS_PW = New System.Windows.Forms.RadioButton
        Me.rbGPS_All = New System.Windows.Forms.RadioButton
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.tpAdvertising = New System.Windows.Forms.TabPage
        Me.Panel59 = New System.Windows.Forms.Panel
        Me.txtAdv_Zipcode = New System.Windows.Forms.TextBox
        Me.txtAdv_City = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtAdv_Address = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtAdv_State = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtAdv_WebPage = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Panel58 = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtProperTitle = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.pSSites = New System.Windows.Forms.Panel
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtSSite_Review_US = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtSSite_Superpages = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtSSite_CitySearch = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtSSite_YellowPages = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtSSite_AngiesList = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtSSite_YouTube = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtSSite_Twitter = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtSSite_LinkedIn = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtSSite_Yelp = New System.Windows.Forms.TextBox
        Me.txtSSite_Google = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtSSite_Facebook = New System.Windows.Forms.TextBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.buttDispatchingNumbers__Delete = New System.Windows.Forms.Button
        Me.buttDisaptchingNumbers__New = New System.Windows.Forms.Button
        Me.lvDispatchedNumbers = New System.Windows.Forms.ListView
        Me.ColumnHeader41 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader42 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.VCardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tpZipCodes = New System.Windows.Forms.TabPage
        Me.buttCopyAll = New System.Windows.Forms.Button
        Me.buttCopy = New System.Windows.Forms.Button
        Me.lblZipCount = New System.Windows.Forms.Label
        Me.pZipSettings = New System.Windows.Forms.Panel
        Me.buttImportZipsOnly = New System.Windows.Forms.Button
        Me.buttZipCancel = New System.Windows.Forms.Button
        Me.buttZipSave = New System.Windows.Forms.Button
        Me.buttZipCreate = New System.Windows.Forms.LinkLabel
        Me.buttImportZips = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.buttZipDelete = New System.Windows.Forms.Button
        Me.buttZipUpdate = New System.Windows.Forms.Button
        Me.txtZipNotes = New System.Windows.Forms.TextBox
        Me.txtZipPop = New System.Windows.Forms.TextBox
        Me.txtZipCode = New System.Windows.Forms.TextBox
        Me.gxZips = New Janus.Windows.GridEX.GridEX
        Me.tpAdmin = New System.Windows.Forms.TabPage
        Me.buttServices__Paste = New System.Windows.Forms.Button
        Me.buttServices__Copy = New System.Windows.Forms.Button
        Me.cmbLocationStatus = New System.Windows.Forms.ComboBox
        Me.cbDisableMapAccess = New System.Windows.Forms.CheckBox
        Me.txtLocID_New = New System.Windows.Forms.TextBox
        Me.txtLocID = New System.Windows.Forms.TextBox
        Me.buttCanned4 = New System.Windows.Forms.Button
        Me.buttCanned2 = New System.Windows.Forms.Button
        Me.buttCanned1 = New System.Windows.Forms.Button
        Me.txtDisabledPrompt = New System.Windows.Forms.TextBox
        Me.lblDisabledPrompt = New System.Windows.Forms.Label
        Me.buttShowMass = New System.Windows.Forms.Button
        Me.buttSD_Log = New System.Windows.Forms.Button
        Me.cbShutDown = New System.Windows.Forms.CheckBox
        Me.buttNewTCs = New System.Windows.Forms.Button
        Me.Label95 = New System.Windows.Forms.Label
        Me.tpIntegrations = New System.Windows.Forms.TabPage
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpLanmenix = New System.Windows.Forms.TabPage
        Me.cbLanmenix__Reject_Messages_Only_Update = New System.Windows.Forms.CheckBox
        Me.buttLanmenix_Admin_Update = New System.Windows.Forms.Button
        Me.lblLanmenixStatus = New System.Windows.Forms.Label
        Me.Label93 = New System.Windows.Forms.Label
        Me.txtLanmenixID = New System.Windows.Forms.TextBox
        Me.lblLanmenixID = New System.Windows.Forms.Label
        Me.buttLanmenix_Setup = New System.Windows.Forms.Button
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.buttHelp = New System.Windows.Forms.Button
        Me.buttSaveChanges = New System.Windows.Forms.Button
        Me.buttFocus = New System.Windows.Forms.Button
        Me.ttCallShow = New System.Windows.Forms.ToolTip(Me.components)
        Me.buttExportLocs = New System.Windows.Forms.Button
        Me.buttOpenMaster = New System.Windows.Forms.Button
        Me.buttLoc_Filter = New System.Windows.Forms.Button
        Me.buttCancelChanges = New System.Windows.Forms.Button
        Me.tcLocation.SuspendLayout()
        Me.tpLocSearch.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.gxResults_Loc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.gxResults_Per, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxResults_SubArea, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel56.SuspendLayout()
        Me.tpPricing.SuspendLayout()
        Me.pricing_tc.SuspendLayout()
        Me.tpServices.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.ser_pChart.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel50.SuspendLayout()
        CType(Me.ser_tbTime_Start, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ser_tbTime_End, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ser_pServices.SuspendLayout()
        Me.ser_pAddService.SuspendLayout()
        CType(Me.ser_pbClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPSS.SuspendLayout()
        Me.pricing_tpServices.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.pricing_TpHoliday.SuspendLayout()
        Me.Panel40.SuspendLayout()
        CType(Me.holiday__pEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.gxLSCenters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPricing__Digital_Dispatching.SuspendLayout()
        Me.tpSchduling.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.tpDigitalInvoice.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel60.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tpSettings.SuspendLayout()
        Me.pMisc.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.pLocColor.SuspendLayout()
        Me.tpMobile_Settings.SuspendLayout()
        Me.tpTaxes.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.tpSubAreas.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.Sub_Area__gxAreas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.tpEmailAlerts.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.tpAccess.SuspendLayout()
        Me.tcAccess.SuspendLayout()
        Me.tpAccess_Profiles.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.tpAccess_Grant.SuspendLayout()
        CType(Me.gxGranted_Access, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxAccess_Digital, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxAccess_Dispatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpOverrides.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tpOldOverride.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.pOverrides.SuspendLayout()
        Me.tpGPS.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tpAdvertising.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.pSSites.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.tpZipCodes.SuspendLayout()
        Me.pZipSettings.SuspendLayout()
        CType(Me.gxZips, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAdmin.SuspendLayout()
        Me.tpIntegrations.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpLanmenix.SuspendLayout()
        Me.SuspendLayout()
        'cmbLocations
        Me.cmbLocations.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbLocations.BackColor = System.Drawing.SystemColors.Control
        Me.cmbLocations.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocations.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLocations.Location = New System.Drawing.Point(354, 18)
        Me.cmbLocations.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbLocations.MaxDropDownItems = 12
        Me.cmbLocations.Name = "cmbLocations"
        Me.cmbLocations.Size = New System.Drawing.Size(782, 60)
        Me.cmbLocations.Sorted = True
        Me.cmbLocations.TabIndex = 1
        'tcLocation
        Me.tcLocation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcLocation.Controls.Add(Me.tpLocSearch)
        Me.tcLocation.Controls.Add(Me.tpPricing)
        Me.tcLocation.Controls.Add(Me.tpSettings)
        Me.tcLocation.Controls.Add(Me.tpMobile_Settings)
        Me.tcLocation.Controls.Add(Me.tpTaxes)
        Me.tcLocation.Controls.Add(Me.tpSubAreas)
        Me.tcLocation.Controls.Add(Me.tpEmailAlerts)
        Me.tcLocation.Controls.Add(Me.tpAccess)
        Me.tcLocation.Controls.Add(Me.tpLoggedChanges)
        Me.tcLocation.Controls.Add(Me.tpOverrides)
        Me.tcLocation.Controls.Add(Me.tpGPS)
        Me.tcLocation.Controls.Add(Me.tpAdvertising)
        Me.tcLocation.Controls.Add(Me.tpZipCodes)
        Me.tcLocation.Controls.Add(Me.tpAdmin)
        Me.tcLocation.Controls.Add(Me.tpIntegrations)
        Me.tcLocation.Location = New System.Drawing.Point(18, 91)
        Me.tcLocation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tcLocation.Name = "tcLocation"
        Me.tcLocation.Padding = New System.Drawing.Point(6, 13)
        Me.tcLocation.SelectedIndex = 0
        Me.tcLocation.Size = New System.Drawing.Size(1506, 843)
        Me.tcLocation.TabIndex = 2
        'tpLocSearch
        Me.tpLocSearch.Controls.Add(Me.SplitContainer5)
        Me.tpLocSearch.Controls.Add(Me.Panel56)
        Me.tpLocSearch.Location = New System.Drawing.Point(4, 49)
        Me.tpLocSearch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpLocSearch.Name = "tpLocSearch"
        Me.tpLocSearch.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpLocSearch.Size = New System.Drawing.Size(1498, 790)
        Me.tpLocSearch.TabIndex = 14
        Me.tpLocSearch.Text = "Master Search"
        Me.tpLocSearch.UseVisualStyleBackColor = True
        'SplitContainer5
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(4, 67)
        Me.SplitContainer5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer5.Name = "SplitContainer5"
        'SplitContainer5.Panel1
        Me.SplitContainer5.Panel1.Controls.Add(Me.gxResults_Loc)
        'SplitContainer5.Panel2
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(1490, 718)
        Me.SplitContainer5.SplitterDistance = 258
        Me.SplitContainer5.SplitterWidth = 6
        Me.SplitContainer5.TabIndex = 4
        'gxResults_Loc
        Me.gxResults_Loc.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxResults_Loc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxResults_Loc.GroupByBoxVisible = False
        Me.gxResults_Loc.Location = New System.Drawing.Point(0, 0)
        Me.gxResults_Loc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxResults_Loc.Name = "gxResults_Loc"
        Me.gxResults_Loc.Size = New System.Drawing.Size(258, 718)
        Me.gxResults_Loc.TabIndex = 1
        'SplitContainer6
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer6.Name = "SplitContainer6"
        'SplitContainer6.Panel1
        Me.SplitContainer6.Panel1.Controls.Add(Me.gxResults_Per)
        'SplitContainer6.Panel2
        Me.SplitContainer6.Panel2.Controls.Add(Me.gxResults_SubArea)
        Me.SplitContainer6.Size = New System.Drawing.Size(1226, 718)
        Me.SplitContainer6.SplitterDistance = 909
        Me.SplitContainer6.SplitterWidth = 6
        Me.SplitContainer6.TabIndex = 0
        'gxResults_Per
        Me.gxResults_Per.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxResults_Per.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxResults_Per.GroupByBoxVisible = False
        Me.gxResults_Per.Location = New System.Drawing.Point(0, 0)
        Me.gxResults_Per.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxResults_Per.Name = "gxResults_Per"
        Me.gxResults_Per.Size = New System.Drawing.Size(909, 718)
        Me.gxResults_Per.TabIndex = 2
        'gxResults_SubArea
        Me.gxResults_SubArea.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxResults_SubArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxResults_SubArea.GroupByBoxVisible = False
        Me.gxResults_SubArea.Location = New System.Drawing.Point(0, 0)
        Me.gxResults_SubArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxResults_SubArea.Name = "gxResults_SubArea"
        Me.gxResults_SubArea.Size = New System.Drawing.Size(311, 718)
        Me.gxResults_SubArea.TabIndex = 3
        'Panel56
        Me.Panel56.Controls.Add(Me.txtSearchLoc)
        Me.Panel56.Controls.Add(Me.Label23)
        Me.Panel56.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel56.Location = New System.Drawing.Point(4, 5)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(1490, 62)
        Me.Panel56.TabIndex = 5
        'txtSearchLoc
        Me.txtSearchLoc.Location = New System.Drawing.Point(30, 26)
        Me.txtSearchLoc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSearchLoc.Name = "txtSearchLoc"
        Me.txtSearchLoc.Size = New System.Drawing.Size(283, 26)
        Me.txtSearchLoc.TabIndex = 0
        'Label23
        Me.Label23.ForeColor = System.Drawing.Color.DimGray
        Me.Label23.Location = New System.Drawing.Point(36, 0)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(128, 26)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Search"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'tpPricing
        Me.tpPricing.BackColor = System.Drawing.Color.Gainsboro
        Me.tpPricing.Controls.Add(Me.pricing_tc)
        Me.tpPricing.Location = New System.Drawing.Point(4, 49)
        Me.tpPricing.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpPricing.Name = "tpPricing"
        Me.tpPricing.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpPricing.Size = New System.Drawing.Size(1498, 790)
        Me.tpPricing.TabIndex = 0
        Me.tpPricing.Text = "Pricing & Service"
        'pricing_tc
        Me.pricing_tc.Controls.Add(Me.tpServices)
        Me.pricing_tc.Controls.Add(Me.tpEComm)
        Me.pricing_tc.Controls.Add(Me.tpEcomm2)
        Me.pricing_tc.Controls.Add(Me.tpPSS)
        Me.pricing_tc.Controls.Add(Me.pricing_tpServices)
        Me.pricing_tc.Controls.Add(Me.pricing_TpHoliday)
        Me.pricing_tc.Controls.Add(Me.TabPage2)
        Me.pricing_tc.Controls.Add(Me.tpPricing__Digital_Dispatching)
        Me.pricing_tc.Controls.Add(Me.tpSchduling)
        Me.pricing_tc.Controls.Add(Me.TabPage3)
        Me.pricing_tc.Controls.Add(Me.tpDigitalInvoice)
        Me.pricing_tc.Controls.Add(Me.TabPage1)
        Me.pricing_tc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pricing_tc.Location = New System.Drawing.Point(4, 5)
        Me.pricing_tc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pricing_tc.Name = "pricing_tc"
        Me.pricing_tc.SelectedIndex = 0
        Me.pricing_tc.Size = New System.Drawing.Size(1490, 780)
        Me.pricing_tc.TabIndex = 42
        Me.pricing_tc.Visible = False
        'tpServices
        Me.tpServices.BackColor = System.Drawing.Color.Gainsboro
        Me.tpServices.Controls.Add(Me.ser_buttPasteEntry)
        Me.tpServices.Controls.Add(Me.ser_buttCopyEntry)
        Me.tpServices.Controls.Add(Me.ser_buttAddToAll)
        Me.tpServices.Controls.Add(Me.ser_buttApplyTitles)
        Me.tpServices.Controls.Add(Me.Panel55)
        Me.tpServices.Controls.Add(Me.Panel53)
        Me.tpServices.Controls.Add(Me.Panel52)
        Me.tpServices.Controls.Add(Me.Panel51)
        Me.tpServices.Controls.Add(Me.ser_pChart)
        Me.tpServices.Controls.Add(Me.Panel50)
        Me.tpServices.Controls.Add(Me.ser_pServices)
        Me.tpServices.Controls.Add(Me.ser_pAddService)
        Me.tpServices.Location = New System.Drawing.Point(4, 29)
        Me.tpServices.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpServices.Name = "tpServices"
        Me.tpServices.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpServices.Size = New System.Drawing.Size(1482, 747)
        Me.tpServices.TabIndex = 4
        Me.tpServices.Text = "Services"
        Me.tpServices.UseVisualStyleBackColor = True
        'ser_buttPasteEntry
        Me.ser_buttPasteEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ser_buttPasteEntry.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ser_buttPasteEntry.Location = New System.Drawing.Point(465, 679)
        Me.ser_buttPasteEntry.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_buttPasteEntry.Name = "ser_buttPasteEntry"
        Me.ser_buttPasteEntry.Size = New System.Drawing.Size(114, 46)
        Me.ser_buttPasteEntry.TabIndex = 43
        Me.ser_buttPasteEntry.Text = "Paste Entry"
        Me.ser_buttPasteEntry.UseVisualStyleBackColor = True
        'ser_buttCopyEntry
        Me.ser_buttCopyEntry.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ser_buttCopyEntry.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ser_buttCopyEntry.Location = New System.Drawing.Point(344, 679)
        Me.ser_buttCopyEntry.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_buttCopyEntry.Name = "ser_buttCopyEntry"
        Me.ser_buttCopyEntry.Size = New System.Drawing.Size(114, 46)
        Me.ser_buttCopyEntry.TabIndex = 42
        Me.ser_buttCopyEntry.Text = "Copy Entry"
        Me.ser_buttCopyEntry.UseVisualStyleBackColor = True
        'ser_buttAddToAll
        Me.ser_buttAddToAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ser_buttAddToAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ser_buttAddToAll.Location = New System.Drawing.Point(525, 614)
        Me.ser_buttAddToAll.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_buttAddToAll.Name = "ser_buttAddToAll"
        Me.ser_buttAddToAll.Size = New System.Drawing.Size(98, 62)
        Me.ser_buttAddToAll.TabIndex = 41
        Me.ser_buttAddToAll.Text = "Add to all Services"
        Me.ser_buttAddToAll.UseVisualStyleBackColor = True
        'ser_buttApplyTitles
        Me.ser_buttApplyTitles.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ser_buttApplyTitles.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ser_buttApplyTitles.Location = New System.Drawing.Point(344, 614)
        Me.ser_buttApplyTitles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ser_buttApplyTitles.Name = "ser_buttApplyTitles"
        Me.ser_buttApplyTitles.Size = New System.Drawing.Size(180, 62)
        Me.ser_buttApplyTitles.TabIndex = 0
        Me.ser_buttApplyTitles.Text = "Update listed times to all matching titles"
        Me.ser_buttApplyTitles.UseVisualStyleBackColor = True
        'Panel55
        Me.Panel55.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel55.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel55.Controls.Add(Me.Label276)
        Me.Panel55.Controls.Add(Me.ser_txtCharge_Additional)
        Me.Panel55.Controls.Add(Me.ser_cmbSch_Slots)
        Me.Panel55.Controls.Add(Me.Label281)
        Me.Panel55.Controls.Add(Me.Label280)
        Me.Panel55.Controls.Add(Me.ser_txtShutDownMessage)
        Me.Panel55.Controls.Add(Me.ser_buttDelete)
        Me.Panel55.Controls.Add(Me.ser_buttInsert)
        Me.Panel55.Controls.Add(Me.Label278)
        Me.Panel55.Controls.Add(Me.ser_cmbCodeID)
        Me.Panel55.Controls.Add(Me.Label274)
        Me.Panel55.Controls.Add(Me.Label275)
        Me.Panel55.Controls.Add(Me.Label277)
        Me.Panel55.Controls.Add(Me.ser_txtCharge_Full)
        Me.Panel55.Controls.Add(Me.ser_txtCharge_Service)
        Me.Panel55.Controls.Add(Me.ser_txtTitle)
        Me.Panel55.Controls.Add(Me.Label273)
        Me.Panel55.Controls.Add(Me.Label266)
        Me.Panel55.Controls.Add(Me.ser_txtETA_Accounts)
        Me.Panel55.Controls.Add(Me.ser_txtETA_Public)
        Me.Panel55.Controls.Add(Me.Label267)
        Me.Panel55.Controls.Add(Me.Label270)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub
End Class
