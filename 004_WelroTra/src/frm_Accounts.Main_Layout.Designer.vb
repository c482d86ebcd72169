Partial Class frm_Accounts
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Dim UiComboBoxItem1 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem2 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem3 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem4 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Dim UiComboBoxItem5 As Janus.Windows.EditControls.UIComboBoxItem = New Janus.Windows.EditControls.UIComboBoxItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtApproved = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtCreated = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMainInter = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbArea = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBusinessTitle = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtCharge_Air = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.cbIsRC = New System.Windows.Forms.CheckBox()
        Me.cbAcceptPick = New System.Windows.Forms.CheckBox()
        Me.cbAcceptLS = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtCharge_GOA = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtCharge_Pick = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCharge_Gas = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtCharge_JS = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCharge_MDuty = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtCharge_Tire = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtCharge_CDU = New System.Windows.Forms.TextBox()
        Me.cbShowPayment = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCallback = New System.Windows.Forms.TextBox()
        Me.cbCOD = New System.Windows.Forms.CheckBox()
        Me.txtInits = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.chSignedUp = New System.Windows.Forms.CheckBox()
        Me.cbAccActive = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtAName = New System.Windows.Forms.TextBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.pBRAVEBEX = New System.Windows.Forms.Panel()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtCusQuote_PerKhl = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtCusQuote_Svr = New System.Windows.Forms.TextBox()
        Me.txtLSCut_PerKhl = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtLSCut_Svr = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.cbSendPrice = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.rbGasCustomer = New System.Windows.Forms.RadioButton()
        Me.rbGasRC = New System.Windows.Forms.RadioButton()
        Me.txtAmtCovered = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rbOptional = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtETA5 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtETA3 = New System.Windows.Forms.TextBox()
        Me.txtETA4 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtETA2 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtETA1 = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtAFInter = New System.Windows.Forms.TextBox()
        Me.txtAFBus = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cmbAFArea = New System.Windows.Forms.ComboBox()
        Me.txtAFAddress = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtAFCusName = New System.Windows.Forms.TextBox()
        Me.txtAFCB = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtTechMessage = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtReq = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblSelectedAccount = New System.Windows.Forms.Label()
        Me.lblActionB = New System.Windows.Forms.Label()
        Me.pAccountSignups = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.lvNewAccounts = New System.Windows.Forms.ListView()
        Me.chAccount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAccountType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAccountID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAccountLink = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAccountIni = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAccountCat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.buttAddSingup = New Janus.Windows.EditControls.UIButton()
        Me.buttSpecialInfo = New Janus.Windows.EditControls.UIButton()
        Me.lblAccName = New System.Windows.Forms.Label()
        Me.cbDisabled_Accounts = New Janus.Windows.EditControls.UICheckBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer_AccountList = New System.Windows.Forms.SplitContainer()
        Me.gxAccounts = New Janus.Windows.GridEX.GridEX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbGroupByAccountType = New Janus.Windows.EditControls.UICheckBox()
        Me.buttNeedHelp = New Janus.Windows.EditControls.UIButton()
        Me.buttSignupAccount = New Janus.Windows.EditControls.UIButton()
        Me.buttNewAccount = New Janus.Windows.EditControls.UIButton()
        Me.pLocationSelection = New System.Windows.Forms.Panel()
        Me.cmbLocTo = New Janus.Windows.EditControls.UIComboBox()
        Me.buttLocLookup = New System.Windows.Forms.Button()
        Me.pMASearch = New System.Windows.Forms.Panel()
        Me.cmbMA = New Janus.Windows.EditControls.UIComboBox()
        Me.buttMALookup = New System.Windows.Forms.Button()
        Me.tcDetails = New Janus.Windows.UI.Tab.UITab()
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.cmbBillable = New Janus.Windows.EditControls.UIComboBox()
        Me.gxShared_Locations = New Janus.Windows.GridEX.GridEX()
        Me.txtAccount_Linked = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.cmbAccountType = New Janus.Windows.EditControls.UIComboBox()
        Me.txtCategory = New System.Windows.Forms.TextBox()
        Me.buttManage_Shared = New Janus.Windows.EditControls.UIButton()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage()
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox()
        Me.tpRules = New Janus.Windows.UI.Tab.UITabPage()
        Me.buttSet = New System.Windows.Forms.Button()
        Me.buttEcomm = New System.Windows.Forms.Button()
        Me.UiGroupBox5 = New Janus.Windows.EditControls.UIGroupBox()
        Me.UiGroupBox10 = New Janus.Windows.EditControls.UIGroupBox()
        Me.txtEcomm_Reason = New System.Windows.Forms.TextBox()
        Me.cbShopperCall = New System.Windows.Forms.CheckBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.lblEcommDollar = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.lblEcommPercent = New System.Windows.Forms.Label()
        Me.lblECommDesc = New System.Windows.Forms.Label()
        Me.cbEComm_PriceAdjustmentHidden = New System.Windows.Forms.CheckBox()
        Me.txtEcommDiscount = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.UiGroupBox8 = New Janus.Windows.EditControls.UIGroupBox()
        Me.cbAuth_Labor4 = New System.Windows.Forms.CheckBox()
        Me.txtAuth_Amt4 = New System.Windows.Forms.TextBox()
        Me.cbAuth_Labor3 = New System.Windows.Forms.CheckBox()
        Me.txtAuth_Amt3 = New System.Windows.Forms.TextBox()
        Me.txtAuth_Title4 = New System.Windows.Forms.TextBox()
        Me.txtAuth_Title3 = New System.Windows.Forms.TextBox()
        Me.cbAuth_Labor2 = New System.Windows.Forms.CheckBox()
        Me.txtAuth_Amt2 = New System.Windows.Forms.TextBox()
        Me.cbAuth_Labor1 = New System.Windows.Forms.CheckBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtAuth_Amt1 = New System.Windows.Forms.TextBox()
        Me.txtAuth_Title2 = New System.Windows.Forms.TextBox()
        Me.txtAuth_Title1 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.UiGroupBox7 = New Janus.Windows.EditControls.UIGroupBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.gnServicePricing = New Janus.Windows.EditControls.UIGroupBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.UiGroupBox4 = New Janus.Windows.EditControls.UIGroupBox()
        Me.tpDispReq = New Janus.Windows.UI.Tab.UITabPage()
        Me.UiGroupBox3 = New Janus.Windows.EditControls.UIGroupBox()
        Me.UiTabPage5 = New Janus.Windows.UI.Tab.UITabPage()
        Me.gbPay = New Janus.Windows.EditControls.UIGroupBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txtPaymentLineItem = New System.Windows.Forms.TextBox()
        Me.UiGroupBox6 = New Janus.Windows.EditControls.UIGroupBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.rbPay_Customer = New System.Windows.Forms.RadioButton()
        Me.txtPays_Notes = New System.Windows.Forms.TextBox()
        Me.rbPay_Ether = New System.Windows.Forms.RadioButton()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.rbPay_Account = New System.Windows.Forms.RadioButton()
        Me.cbPay_Tech_Check = New System.Windows.Forms.CheckBox()
        Me.cbPay_Enable = New System.Windows.Forms.CheckBox()
        Me.cbPay_DispatcherDecides = New System.Windows.Forms.CheckBox()
        Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage()
        Me.UiGroupBox9 = New Janus.Windows.EditControls.UIGroupBox()
        Me.rbDigital_Vis__Field_DispCDU = New System.Windows.Forms.RadioButton()
        Me.rbDigital_Vis__Both = New System.Windows.Forms.RadioButton()
        Me.rbDigital_Vis__Disaptch = New System.Windows.Forms.RadioButton()
        Me.rbDigital_Vis__Field = New System.Windows.Forms.RadioButton()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.tpOptions = New Janus.Windows.UI.Tab.UITabPage()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.UiButton1 = New Janus.Windows.EditControls.UIButton()
        Me.lblRename = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.buttRenameAcc = New Janus.Windows.EditControls.UIButton()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.buttDisableAcc = New Janus.Windows.EditControls.UIButton()
        Me.buttDelete = New Janus.Windows.EditControls.UIButton()
        Me.tpLocationsAssigned = New Janus.Windows.UI.Tab.UITabPage()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.buttUpdateAssigned = New Janus.Windows.EditControls.UIButton()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.buttAssignAccount = New Janus.Windows.EditControls.UIButton()
        Me.gxAssigned = New Janus.Windows.GridEX.GridEX()
        Me.tpAdvancedSettings = New Janus.Windows.UI.Tab.UITabPage()
        Me.cbAlert = New System.Windows.Forms.CheckBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.cbCompleteRestrition = New System.Windows.Forms.CheckBox()
        Me.txtSendOutTitle = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtContactNumber = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtContactName = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtSendOutInfo = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtWebpageLink = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.gxStates = New Janus.Windows.GridEX.GridEX()
        Me.tpAdmin = New Janus.Windows.UI.Tab.UITabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.buttAdmin_Create_Accounts = New System.Windows.Forms.Button()
        Me.txtGroupUID = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.buttForce_Has_Site_Update = New System.Windows.Forms.Button()
        Me.cbHasSites = New System.Windows.Forms.CheckBox()
        Me.txtUID = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtAccount_ID = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.tpField_Notes = New Janus.Windows.UI.Tab.UITabPage()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txtField_Notes = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtField_Notes__Static = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.tpSites = New Janus.Windows.UI.Tab.UITabPage()
        Me.cbSite_Dispatch_Allowed = New System.Windows.Forms.CheckBox()
        Me.gxSites = New Janus.Windows.GridEX.GridEX()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.NewSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage()
        Me.cbAutoPopulateEmail = New System.Windows.Forms.CheckBox()
        Me.txtBilling_EmailAddress = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.tpAccountLogin = New Janus.Windows.UI.Tab.UITabPage()
        Me.pLogin = New System.Windows.Forms.Panel()
        Me.buttLogin_AllLocations = New System.Windows.Forms.Button()
        Me.llLogin = New System.Windows.Forms.LinkLabel()
        Me.txtLogin_PW = New System.Windows.Forms.TextBox()
        Me.txtLogin_User = New System.Windows.Forms.TextBox()
        Me.cmbLogin_Sources = New System.Windows.Forms.ComboBox()
        Me.buttCancelLogin = New System.Windows.Forms.Button()
        Me.buttSaveLogin = New System.Windows.Forms.Button()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.buttNewLogin = New Janus.Windows.EditControls.UIButton()
        Me.gxLogins = New Janus.Windows.GridEX.GridEX()
        Me.UiTabPage6 = New Janus.Windows.UI.Tab.UITabPage()
        Me.gxImgs = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeforeServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfterServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageOfDocumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VINToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkCompleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExistingDamageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.buttSaveChanges = New Janus.Windows.EditControls.UIButton()
        Me.buttAddAccount = New Janus.Windows.EditControls.UIButton()
        Me.pBRAVEBEX.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pAccountSignups.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer_AccountList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer_AccountList.Panel1.SuspendLayout()
        Me.SplitContainer_AccountList.SuspendLayout()
        CType(Me.gxAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pLocationSelection.SuspendLayout()
        Me.pMASearch.SuspendLayout()
        CType(Me.tcDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcDetails.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        CType(Me.gxShared_Locations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage2.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        Me.tpRules.SuspendLayout()
        CType(Me.UiGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox5.SuspendLayout()
        CType(Me.UiGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox10.SuspendLayout()
        CType(Me.UiGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox8.SuspendLayout()
        CType(Me.UiGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox7.SuspendLayout()
        CType(Me.gnServicePricing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gnServicePricing.SuspendLayout()
        CType(Me.UiGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox4.SuspendLayout()
        Me.tpDispReq.SuspendLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage5.SuspendLayout()
        CType(Me.gbPay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPay.SuspendLayout()
        CType(Me.UiGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox6.SuspendLayout()
        Me.UiTabPage4.SuspendLayout()
        CType(Me.UiGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox9.SuspendLayout()
        Me.tpOptions.SuspendLayout()
        Me.tpLocationsAssigned.SuspendLayout()
        CType(Me.gxAssigned, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAdvancedSettings.SuspendLayout()
        CType(Me.gxStates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAdmin.SuspendLayout()
        Me.tpField_Notes.SuspendLayout()
        Me.tpSites.SuspendLayout()
        CType(Me.gxSites, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.UiTabPage3.SuspendLayout()
        Me.tpAccountLogin.SuspendLayout()
        Me.pLogin.SuspendLayout()
        CType(Me.gxLogins, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage6.SuspendLayout()
        CType(Me.gxImgs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(9, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Name Filter"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTitle
        '
        Me.txtTitle.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTitle.Location = New System.Drawing.Point(7, 19)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(190, 20)
        Me.txtTitle.TabIndex = 4
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(43, 169)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(94, 16)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "Approved By:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtApproved
        '
        Me.txtApproved.BackColor = System.Drawing.Color.AliceBlue
        Me.txtApproved.Location = New System.Drawing.Point(141, 166)
        Me.txtApproved.Name = "txtApproved"
        Me.txtApproved.Size = New System.Drawing.Size(216, 20)
        Me.txtApproved.TabIndex = 6
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(59, 148)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(78, 16)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Created By:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCreated
        '
        Me.txtCreated.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCreated.Location = New System.Drawing.Point(141, 145)
        Me.txtCreated.Name = "txtCreated"
        Me.txtCreated.Size = New System.Drawing.Size(216, 20)
        Me.txtCreated.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(23, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(114, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Main Intersection:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMainInter
        '
        Me.txtMainInter.BackColor = System.Drawing.Color.AliceBlue
        Me.txtMainInter.Location = New System.Drawing.Point(141, 101)
        Me.txtMainInter.Name = "txtMainInter"
        Me.txtMainInter.Size = New System.Drawing.Size(216, 20)
        Me.txtMainInter.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(88, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Area:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbArea
        '
        Me.cmbArea.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbArea.Location = New System.Drawing.Point(141, 122)
        Me.cmbArea.Name = "cmbArea"
        Me.cmbArea.Size = New System.Drawing.Size(216, 21)
        Me.cmbArea.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(65, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Address:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAddress.Location = New System.Drawing.Point(141, 80)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(216, 20)
        Me.txtAddress.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(33, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Business Title:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBusinessTitle
        '
        Me.txtBusinessTitle.BackColor = System.Drawing.Color.AliceBlue
        Me.txtBusinessTitle.Location = New System.Drawing.Point(141, 59)
        Me.txtBusinessTitle.Name = "txtBusinessTitle"
        Me.txtBusinessTitle.Size = New System.Drawing.Size(216, 20)
        Me.txtBusinessTitle.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(51, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Name:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.AliceBlue
        Me.txtName.Location = New System.Drawing.Point(141, 38)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(216, 20)
        Me.txtName.TabIndex = 0
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(12, 108)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 16)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "Air"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCharge_Air
        '
        Me.txtCharge_Air.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCharge_Air.Location = New System.Drawing.Point(81, 104)
        Me.txtCharge_Air.Name = "txtCharge_Air"
        Me.txtCharge_Air.Size = New System.Drawing.Size(88, 20)
        Me.txtCharge_Air.TabIndex = 7
        Me.txtCharge_Air.Text = "0.00"
        Me.txtCharge_Air.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(17, 55)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(130, 21)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "Pulsar Discount"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtDiscount
        '
        Me.txtDiscount.BackColor = System.Drawing.Color.AliceBlue
        Me.txtDiscount.Location = New System.Drawing.Point(17, 77)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(130, 20)
        Me.txtDiscount.TabIndex = 20
        Me.txtDiscount.Text = "0.00"
        Me.txtDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbIsRC
        '
        Me.cbIsRC.BackColor = System.Drawing.Color.Transparent
        Me.cbIsRC.Location = New System.Drawing.Point(175, -1)
        Me.cbIsRC.Name = "cbIsRC"
        Me.cbIsRC.Size = New System.Drawing.Size(110, 56)
        Me.cbIsRC.TabIndex = 15
        Me.cbIsRC.Text = "Disable closeout with price"
        Me.cbIsRC.UseVisualStyleBackColor = False
        '
        'cbAcceptPick
        '
        Me.cbAcceptPick.BackColor = System.Drawing.Color.Transparent
        Me.cbAcceptPick.Location = New System.Drawing.Point(20, 41)
        Me.cbAcceptPick.Name = "cbAcceptPick"
        Me.cbAcceptPick.Size = New System.Drawing.Size(157, 20)
        Me.cbAcceptPick.TabIndex = 13
        Me.cbAcceptPick.Text = "Accept Lock Picks"
        Me.cbAcceptPick.UseVisualStyleBackColor = False
        '
        'cbAcceptLS
        '
        Me.cbAcceptLS.BackColor = System.Drawing.Color.Transparent
        Me.cbAcceptLS.Location = New System.Drawing.Point(20, 18)
        Me.cbAcceptLS.Name = "cbAcceptLS"
        Me.cbAcceptLS.Size = New System.Drawing.Size(157, 20)
        Me.cbAcceptLS.TabIndex = 12
        Me.cbAcceptLS.Text = "Accept Locksmith"
        Me.cbAcceptLS.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(12, 150)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 16)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "GOA"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCharge_GOA
        '
        Me.txtCharge_GOA.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCharge_GOA.Location = New System.Drawing.Point(81, 146)
        Me.txtCharge_GOA.Name = "txtCharge_GOA"
        Me.txtCharge_GOA.Size = New System.Drawing.Size(88, 20)
        Me.txtCharge_GOA.TabIndex = 9
        Me.txtCharge_GOA.Text = "0.00"
        Me.txtCharge_GOA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(12, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 16)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Pick"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCharge_Pick
        '
        Me.txtCharge_Pick.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCharge_Pick.Location = New System.Drawing.Point(81, 83)
        Me.txtCharge_Pick.Name = "txtCharge_Pick"
        Me.txtCharge_Pick.Size = New System.Drawing.Size(88, 20)
        Me.txtCharge_Pick.TabIndex = 6
        Me.txtCharge_Pick.Text = "0.00"
        Me.txtCharge_Pick.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(12, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 16)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "Gas"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCharge_Gas
        '
        Me.txtCharge_Gas.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCharge_Gas.Location = New System.Drawing.Point(81, 41)
        Me.txtCharge_Gas.Name = "txtCharge_Gas"
        Me.txtCharge_Gas.Size = New System.Drawing.Size(88, 20)
        Me.txtCharge_Gas.TabIndex = 4
        Me.txtCharge_Gas.Text = "0.00"
        Me.txtCharge_Gas.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(12, 129)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 16)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "JS"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCharge_JS
        '
        Me.txtCharge_JS.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCharge_JS.Location = New System.Drawing.Point(81, 125)
        Me.txtCharge_JS.Name = "txtCharge_JS"
        Me.txtCharge_JS.Size = New System.Drawing.Size(88, 20)
        Me.txtCharge_JS.TabIndex = 8
        Me.txtCharge_JS.Text = "0.00"
        Me.txtCharge_JS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(12, 171)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 16)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Battery*"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCharge_MDuty
        '
        Me.txtCharge_MDuty.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCharge_MDuty.Location = New System.Drawing.Point(81, 167)
        Me.txtCharge_MDuty.Name = "txtCharge_MDuty"
        Me.txtCharge_MDuty.Size = New System.Drawing.Size(88, 20)
        Me.txtCharge_MDuty.TabIndex = 10
        Me.txtCharge_MDuty.Text = "0.00"
        Me.txtCharge_MDuty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(12, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 16)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Tire"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCharge_Tire
        '
        Me.txtCharge_Tire.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCharge_Tire.Location = New System.Drawing.Point(81, 62)
        Me.txtCharge_Tire.Name = "txtCharge_Tire"
        Me.txtCharge_Tire.Size = New System.Drawing.Size(88, 20)
        Me.txtCharge_Tire.TabIndex = 5
        Me.txtCharge_Tire.Text = "0.00"
        Me.txtCharge_Tire.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(12, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 16)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "CDU"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtCharge_CDU
        '
        Me.txtCharge_CDU.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCharge_CDU.Location = New System.Drawing.Point(81, 20)
        Me.txtCharge_CDU.Name = "txtCharge_CDU"
        Me.txtCharge_CDU.Size = New System.Drawing.Size(88, 20)
        Me.txtCharge_CDU.TabIndex = 3
        Me.txtCharge_CDU.Text = "0.00"
        Me.txtCharge_CDU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbShowPayment
        '
        Me.cbShowPayment.BackColor = System.Drawing.Color.Transparent
        Me.cbShowPayment.Location = New System.Drawing.Point(17, 8)
        Me.cbShowPayment.Name = "cbShowPayment"
        Me.cbShowPayment.Size = New System.Drawing.Size(140, 40)
        Me.cbShowPayment.TabIndex = 11
        Me.cbShowPayment.Text = "Charge Going Rate"
        Me.cbShowPayment.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(30, 96)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 16)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Contact Number"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCallback
        '
        Me.txtCallback.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCallback.Location = New System.Drawing.Point(150, 94)
        Me.txtCallback.Name = "txtCallback"
        Me.txtCallback.Size = New System.Drawing.Size(152, 20)
        Me.txtCallback.TabIndex = 41
        '
        'cbCOD
        '
        Me.cbCOD.BackColor = System.Drawing.Color.Transparent
        Me.cbCOD.Location = New System.Drawing.Point(20, 64)
        Me.cbCOD.Name = "cbCOD"
        Me.cbCOD.Size = New System.Drawing.Size(160, 20)
        Me.cbCOD.TabIndex = 14
        Me.cbCOD.Text = "&Cash &On &Delivery"
        Me.cbCOD.UseVisualStyleBackColor = False
        '
        'txtInits
        '
        Me.txtInits.BackColor = System.Drawing.Color.AliceBlue
        Me.txtInits.Location = New System.Drawing.Point(150, 60)
        Me.txtInits.Name = "txtInits"
        Me.txtInits.Size = New System.Drawing.Size(90, 20)
        Me.txtInits.TabIndex = 40
        Me.txtInits.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(29, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 18)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Account initials"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chSignedUp
        '
        Me.chSignedUp.AutoSize = True
        Me.chSignedUp.BackColor = System.Drawing.Color.Transparent
        Me.chSignedUp.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chSignedUp.Enabled = False
        Me.chSignedUp.Location = New System.Drawing.Point(28, 176)
        Me.chSignedUp.Name = "chSignedUp"
        Me.chSignedUp.Size = New System.Drawing.Size(119, 17)
        Me.chSignedUp.TabIndex = 43
        Me.chSignedUp.Text = "Account Signed Up"
        Me.chSignedUp.UseVisualStyleBackColor = False
        '
        'cbAccActive
        '
        Me.cbAccActive.AutoSize = True
        Me.cbAccActive.BackColor = System.Drawing.Color.Transparent
        Me.cbAccActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbAccActive.Location = New System.Drawing.Point(48, 153)
        Me.cbAccActive.Name = "cbAccActive"
        Me.cbAccActive.Size = New System.Drawing.Size(99, 17)
        Me.cbAccActive.TabIndex = 42
        Me.cbAccActive.Text = "Account Active"
        Me.cbAccActive.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(24, 27)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 16)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "Name"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Location = New System.Drawing.Point(50, 200)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(94, 16)
        Me.Label43.TabIndex = 41
        Me.Label43.Text = "Notes"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAName
        '
        Me.txtAName.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAName.Location = New System.Drawing.Point(97, 26)
        Me.txtAName.Name = "txtAName"
        Me.txtAName.Size = New System.Drawing.Size(232, 20)
        Me.txtAName.TabIndex = 39
        '
        'txtNotes
        '
        Me.txtNotes.BackColor = System.Drawing.Color.AliceBlue
        Me.txtNotes.Location = New System.Drawing.Point(150, 200)
        Me.txtNotes.MaxLength = 4000
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(333, 226)
        Me.txtNotes.TabIndex = 43
        '
        'pBRAVEBEX
        '
        Me.pBRAVEBEX.BackColor = System.Drawing.Color.Transparent
        Me.pBRAVEBEX.Controls.Add(Me.UiGroupBox1)
        Me.pBRAVEBEX.Location = New System.Drawing.Point(3, 272)
        Me.pBRAVEBEX.Name = "pBRAVEBEX"
        Me.pBRAVEBEX.Size = New System.Drawing.Size(506, 280)
        Me.pBRAVEBEX.TabIndex = 21
        Me.pBRAVEBEX.Visible = False
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Controls.Add(Me.Label53)
        Me.UiGroupBox1.Controls.Add(Me.txtCusQuote_PerKhl)
        Me.UiGroupBox1.Controls.Add(Me.Label47)
        Me.UiGroupBox1.Controls.Add(Me.Label52)
        Me.UiGroupBox1.Controls.Add(Me.txtCusQuote_Svr)
        Me.UiGroupBox1.Controls.Add(Me.txtLSCut_PerKhl)
        Me.UiGroupBox1.Controls.Add(Me.Label48)
        Me.UiGroupBox1.Controls.Add(Me.Label51)
        Me.UiGroupBox1.Controls.Add(Me.Label49)
        Me.UiGroupBox1.Controls.Add(Me.txtLSCut_Svr)
        Me.UiGroupBox1.Controls.Add(Me.Label50)
        Me.UiGroupBox1.Location = New System.Drawing.Point(28, 22)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.UiGroupBox1.Size = New System.Drawing.Size(417, 226)
        Me.UiGroupBox1.TabIndex = 129
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        Me.UiGroupBox1.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(139, 17)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(140, 13)
        Me.Label53.TabIndex = 128
        Me.Label53.Text = "****BRAVEBEX Accounts ONLY****"
        '
        'txtCusQuote_PerKhl
        '
        Me.txtCusQuote_PerKhl.BackColor = System.Drawing.Color.LightYellow
        Me.txtCusQuote_PerKhl.Location = New System.Drawing.Point(221, 88)
        Me.txtCusQuote_PerKhl.Name = "txtCusQuote_PerKhl"
        Me.txtCusQuote_PerKhl.Size = New System.Drawing.Size(53, 20)
        Me.txtCusQuote_PerKhl.TabIndex = 119
        Me.txtCusQuote_PerKhl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(159, 54)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(83, 13)
        Me.Label47.TabIndex = 122
        Me.Label47.Text = "Customer Quote"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(137, 72)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(80, 13)
        Me.Label52.TabIndex = 124
        Me.Label52.Text = "Service Charge"
        '
        'txtCusQuote_Svr
        '
        Me.txtCusQuote_Svr.BackColor = System.Drawing.Color.LightYellow
        Me.txtCusQuote_Svr.Location = New System.Drawing.Point(221, 69)
        Me.txtCusQuote_Svr.Name = "txtCusQuote_Svr"
        Me.txtCusQuote_Svr.Size = New System.Drawing.Size(53, 20)
        Me.txtCusQuote_Svr.TabIndex = 118
        Me.txtCusQuote_Svr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLSCut_PerKhl
        '
        Me.txtLSCut_PerKhl.BackColor = System.Drawing.Color.LightYellow
        Me.txtLSCut_PerKhl.Location = New System.Drawing.Point(221, 144)
        Me.txtLSCut_PerKhl.Name = "txtLSCut_PerKhl"
        Me.txtLSCut_PerKhl.Size = New System.Drawing.Size(53, 20)
        Me.txtLSCut_PerKhl.TabIndex = 121
        Me.txtLSCut_PerKhl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(153, 147)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(64, 13)
        Me.Label48.TabIndex = 127
        Me.Label48.Text = "Per Keyhole"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(153, 91)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(64, 13)
        Me.Label51.TabIndex = 125
        Me.Label51.Text = "Per Keyhole"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(161, 110)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(74, 13)
        Me.Label49.TabIndex = 123
        Me.Label49.Text = "Locksmith Cut"
        '
        'txtLSCut_Svr
        '
        Me.txtLSCut_Svr.BackColor = System.Drawing.Color.LightYellow
        Me.txtLSCut_Svr.Location = New System.Drawing.Point(221, 125)
        Me.txtLSCut_Svr.Name = "txtLSCut_Svr"
        Me.txtLSCut_Svr.Size = New System.Drawing.Size(53, 20)
        Me.txtLSCut_Svr.TabIndex = 120
        Me.txtLSCut_Svr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(137, 128)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(80, 13)
        Me.Label50.TabIndex = 126
        Me.Label50.Text = "Service Charge"
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007ColorScheme = Janus.Windows.Common.Office2007ColorScheme.[Default]
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'cbSendPrice
        '
        Me.cbSendPrice.BackColor = System.Drawing.Color.Transparent
        Me.cbSendPrice.Location = New System.Drawing.Point(175, 8)
        Me.cbSendPrice.Name = "cbSendPrice"
        Me.cbSendPrice.Size = New System.Drawing.Size(126, 44)
        Me.cbSendPrice.TabIndex = 52
        Me.cbSendPrice.Text = "Sendout Price"
        Me.cbSendPrice.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(308, 434)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(263, 16)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Service Prices"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Location = New System.Drawing.Point(359, 466)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(67, 13)
        Me.Label45.TabIndex = 62
        Me.Label45.Text = "Gas Delivery"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label45.Visible = False
        '
        'rbGasCustomer
        '
        Me.rbGasCustomer.AutoSize = True
        Me.rbGasCustomer.BackColor = System.Drawing.Color.Transparent
        Me.rbGasCustomer.Location = New System.Drawing.Point(32, 26)
        Me.rbGasCustomer.Name = "rbGasCustomer"
        Me.rbGasCustomer.Size = New System.Drawing.Size(95, 17)
        Me.rbGasCustomer.TabIndex = 0
        Me.rbGasCustomer.Text = "Customer Pays"
        Me.rbGasCustomer.UseVisualStyleBackColor = False
        '
        'rbGasRC
        '
        Me.rbGasRC.AutoSize = True
        Me.rbGasRC.BackColor = System.Drawing.Color.Transparent
        Me.rbGasRC.Location = New System.Drawing.Point(32, 45)
        Me.rbGasRC.Name = "rbGasRC"
        Me.rbGasRC.Size = New System.Drawing.Size(97, 17)
        Me.rbGasRC.TabIndex = 1
        Me.rbGasRC.Text = "Lannotia Pays"
        Me.rbGasRC.UseVisualStyleBackColor = False
        '
        'txtAmtCovered
        '
        Me.txtAmtCovered.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAmtCovered.Location = New System.Drawing.Point(59, 104)
        Me.txtAmtCovered.Name = "txtAmtCovered"
        Me.txtAmtCovered.Size = New System.Drawing.Size(62, 20)
        Me.txtAmtCovered.TabIndex = 2
        Me.txtAmtCovered.Text = "0.00"
        Me.txtAmtCovered.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(35, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 16)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Covered For"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'rbOptional
        '
        Me.rbOptional.AutoSize = True
        Me.rbOptional.BackColor = System.Drawing.Color.Transparent
        Me.rbOptional.Checked = True
        Me.rbOptional.Location = New System.Drawing.Point(32, 64)
        Me.rbOptional.Name = "rbOptional"
        Me.rbOptional.Size = New System.Drawing.Size(64, 17)
        Me.rbOptional.TabIndex = 32
        Me.rbOptional.TabStop = True
        Me.rbOptional.Text = "Optional"
        Me.rbOptional.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(20, 36)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(27, 13)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "TC1"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtETA5
        '
        Me.txtETA5.BackColor = System.Drawing.Color.AliceBlue
        Me.txtETA5.Location = New System.Drawing.Point(59, 117)
        Me.txtETA5.Name = "txtETA5"
        Me.txtETA5.Size = New System.Drawing.Size(88, 20)
        Me.txtETA5.TabIndex = 45
        Me.txtETA5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(20, 99)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(27, 13)
        Me.Label30.TabIndex = 50
        Me.Label30.Text = "TC4"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(20, 78)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(27, 13)
        Me.Label29.TabIndex = 47
        Me.Label29.Text = "TC3"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(20, 120)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(27, 13)
        Me.Label31.TabIndex = 48
        Me.Label31.Text = "TC5"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtETA3
        '
        Me.txtETA3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtETA3.Location = New System.Drawing.Point(59, 75)
        Me.txtETA3.Name = "txtETA3"
        Me.txtETA3.Size = New System.Drawing.Size(88, 20)
        Me.txtETA3.TabIndex = 43
        Me.txtETA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtETA4
        '
        Me.txtETA4.BackColor = System.Drawing.Color.AliceBlue
        Me.txtETA4.Location = New System.Drawing.Point(59, 96)
        Me.txtETA4.Name = "txtETA4"
        Me.txtETA4.Size = New System.Drawing.Size(88, 20)
        Me.txtETA4.TabIndex = 44
        Me.txtETA4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(20, 57)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(27, 13)
        Me.Label32.TabIndex = 49
        Me.Label32.Text = "TC2"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtETA2
        '
        Me.txtETA2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtETA2.Location = New System.Drawing.Point(59, 54)
        Me.txtETA2.Name = "txtETA2"
        Me.txtETA2.Size = New System.Drawing.Size(88, 20)
        Me.txtETA2.TabIndex = 42
        Me.txtETA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(354, 450)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(71, 13)
        Me.Label33.TabIndex = 51
        Me.Label33.Text = "Special ETAs"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label33.Visible = False
        '
        'txtETA1
        '
        Me.txtETA1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtETA1.Location = New System.Drawing.Point(59, 33)
        Me.txtETA1.Name = "txtETA1"
        Me.txtETA1.Size = New System.Drawing.Size(88, 20)
        Me.txtETA1.TabIndex = 41
        Me.txtETA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Label44)
        Me.Panel6.Controls.Add(Me.CheckBox1)
        Me.Panel6.Controls.Add(Me.CheckBox2)
        Me.Panel6.Controls.Add(Me.CheckBox3)
        Me.Panel6.Controls.Add(Me.CheckBox4)
        Me.Panel6.Controls.Add(Me.CheckBox5)
        Me.Panel6.Controls.Add(Me.Label46)
        Me.Panel6.Enabled = False
        Me.Panel6.Location = New System.Drawing.Point(353, 267)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(134, 183)
        Me.Panel6.TabIndex = 67
        Me.Panel6.Visible = False
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(19, 3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(105, 16)
        Me.Label44.TabIndex = 55
        Me.Label44.Text = "Disable Fields"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(6, 27)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(101, 17)
        Me.CheckBox1.TabIndex = 54
        Me.CheckBox1.Text = "Customer Name"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(6, 49)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox2.TabIndex = 56
        Me.CheckBox2.Text = "Business"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(6, 70)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(71, 17)
        Me.CheckBox3.TabIndex = 57
        Me.CheckBox3.Text = "Call Back"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(6, 91)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(64, 17)
        Me.CheckBox4.TabIndex = 58
        Me.CheckBox4.Text = "Address"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(6, 113)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox5.TabIndex = 59
        Me.CheckBox5.Text = "Intersection"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(2, 130)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(125, 48)
        Me.Label46.TabIndex = 61
        Me.Label46.Text = "(if a field is disabled the dispatcher will not ask for that information)"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Label36)
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.Label39)
        Me.Panel5.Controls.Add(Me.txtAFInter)
        Me.Panel5.Controls.Add(Me.txtAFBus)
        Me.Panel5.Controls.Add(Me.Label38)
        Me.Panel5.Controls.Add(Me.Label37)
        Me.Panel5.Controls.Add(Me.cmbAFArea)
        Me.Panel5.Controls.Add(Me.txtAFAddress)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.txtAFCusName)
        Me.Panel5.Controls.Add(Me.txtAFCB)
        Me.Panel5.Controls.Add(Me.Label41)
        Me.Panel5.Enabled = False
        Me.Panel5.Location = New System.Drawing.Point(34, 399)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(358, 153)
        Me.Panel5.TabIndex = 66
        Me.Panel5.Visible = False
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(0, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(110, 16)
        Me.Label36.TabIndex = 45
        Me.Label36.Text = "Customer Name"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(61, 2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(154, 16)
        Me.Label34.TabIndex = 39
        Me.Label34.Text = "Auto-Fill Fields"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(-2, 106)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(112, 16)
        Me.Label39.TabIndex = 49
        Me.Label39.Text = "Main Intersection"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAFInter
        '
        Me.txtAFInter.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAFInter.Location = New System.Drawing.Point(116, 102)
        Me.txtAFInter.Name = "txtAFInter"
        Me.txtAFInter.Size = New System.Drawing.Size(236, 20)
        Me.txtAFInter.TabIndex = 43
        '
        'txtAFBus
        '
        Me.txtAFBus.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAFBus.Location = New System.Drawing.Point(116, 39)
        Me.txtAFBus.Name = "txtAFBus"
        Me.txtAFBus.Size = New System.Drawing.Size(236, 20)
        Me.txtAFBus.TabIndex = 41
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(61, 127)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(49, 16)
        Me.Label38.TabIndex = 48
        Me.Label38.Text = "Area"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(38, 85)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(72, 16)
        Me.Label37.TabIndex = 47
        Me.Label37.Text = "Address"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbAFArea
        '
        Me.cmbAFArea.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbAFArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAFArea.Location = New System.Drawing.Point(116, 123)
        Me.cmbAFArea.Name = "cmbAFArea"
        Me.cmbAFArea.Size = New System.Drawing.Size(236, 21)
        Me.cmbAFArea.TabIndex = 44
        '
        'txtAFAddress
        '
        Me.txtAFAddress.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAFAddress.Location = New System.Drawing.Point(116, 81)
        Me.txtAFAddress.Name = "txtAFAddress"
        Me.txtAFAddress.Size = New System.Drawing.Size(236, 20)
        Me.txtAFAddress.TabIndex = 42
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(6, 43)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(104, 16)
        Me.Label35.TabIndex = 46
        Me.Label35.Text = "Business Title"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAFCusName
        '
        Me.txtAFCusName.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAFCusName.Location = New System.Drawing.Point(116, 18)
        Me.txtAFCusName.Name = "txtAFCusName"
        Me.txtAFCusName.Size = New System.Drawing.Size(236, 20)
        Me.txtAFCusName.TabIndex = 40
        '
        'txtAFCB
        '
        Me.txtAFCB.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAFCB.Location = New System.Drawing.Point(116, 60)
        Me.txtAFCB.Name = "txtAFCB"
        Me.txtAFCB.Size = New System.Drawing.Size(236, 20)
        Me.txtAFCB.TabIndex = 52
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(6, 64)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(104, 16)
        Me.Label41.TabIndex = 53
        Me.Label41.Text = "Call Back"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(376, 413)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(231, 16)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Miscellaneous"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label2.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.txtTechMessage)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Enabled = False
        Me.Panel3.Location = New System.Drawing.Point(26, 290)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(252, 103)
        Me.Panel3.TabIndex = 64
        Me.Panel3.Visible = False
        '
        'txtTechMessage
        '
        Me.txtTechMessage.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTechMessage.Location = New System.Drawing.Point(3, 20)
        Me.txtTechMessage.MaxLength = 4000
        Me.txtTechMessage.Multiline = True
        Me.txtTechMessage.Name = "txtTechMessage"
        Me.txtTechMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTechMessage.Size = New System.Drawing.Size(242, 76)
        Me.txtTechMessage.TabIndex = 50
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(3, 1)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(123, 16)
        Me.Label40.TabIndex = 51
        Me.Label40.Text = "Message to Tech"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtReq
        '
        Me.txtReq.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtReq.BackColor = System.Drawing.Color.AliceBlue
        Me.txtReq.Location = New System.Drawing.Point(4, 8)
        Me.txtReq.Multiline = True
        Me.txtReq.Name = "txtReq"
        Me.txtReq.Size = New System.Drawing.Size(614, 541)
        Me.txtReq.TabIndex = 17
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(308, 509)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(183, 16)
        Me.Label23.TabIndex = 38
        Me.Label23.Text = "Dispatch Requirements"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label23.Visible = False
        '
        'lblSelectedAccount
        '
        Me.lblSelectedAccount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSelectedAccount.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelectedAccount.Location = New System.Drawing.Point(0, 10)
        Me.lblSelectedAccount.Name = "lblSelectedAccount"
        Me.lblSelectedAccount.Size = New System.Drawing.Size(628, 26)
        Me.lblSelectedAccount.TabIndex = 6
        Me.lblSelectedAccount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblActionB
        '
        Me.lblActionB.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblActionB.Location = New System.Drawing.Point(0, 692)
        Me.lblActionB.Name = "lblActionB"
        Me.lblActionB.Size = New System.Drawing.Size(628, 26)
        Me.lblActionB.TabIndex = 35
        Me.lblActionB.Text = "**Note all account changes take up to 8 hours to propagate throughout the system"
        Me.lblActionB.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'pAccountSignups
        '
        Me.pAccountSignups.Controls.Add(Me.Panel11)
        Me.pAccountSignups.Controls.Add(Me.Panel12)
        Me.pAccountSignups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pAccountSignups.Location = New System.Drawing.Point(0, 36)
        Me.pAccountSignups.Name = "pAccountSignups"
        Me.pAccountSignups.Size = New System.Drawing.Size(628, 594)
        Me.pAccountSignups.TabIndex = 87
        Me.pAccountSignups.Visible = False
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.lvNewAccounts)
        Me.Panel11.Controls.Add(Me.Label42)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(471, 594)
        Me.Panel11.TabIndex = 21
        '
        'lvNewAccounts
        '
        Me.lvNewAccounts.BackColor = System.Drawing.Color.AliceBlue
        Me.lvNewAccounts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAccount, Me.chAccountType, Me.chAccountID, Me.chAccountLink, Me.chAccountIni, Me.chAccountCat})
        Me.lvNewAccounts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvNewAccounts.FullRowSelect = True
        Me.lvNewAccounts.HideSelection = False
        Me.lvNewAccounts.Location = New System.Drawing.Point(0, 16)
        Me.lvNewAccounts.Name = "lvNewAccounts"
        Me.lvNewAccounts.Size = New System.Drawing.Size(467, 574)
        Me.lvNewAccounts.TabIndex = 0
        Me.lvNewAccounts.UseCompatibleStateImageBehavior = False
        Me.lvNewAccounts.View = System.Windows.Forms.View.Details
        '
        'chAccount
        '
        Me.chAccount.Text = "Account"
        Me.chAccount.Width = 167
        '
        'chAccountType
        '
        Me.chAccountType.Text = "Type"
        Me.chAccountType.Width = 72
        '
        'chAccountID
        '
        Me.chAccountID.Text = "Account ID"
        Me.chAccountID.Width = 0
        '
        'chAccountLink
        '
        Me.chAccountLink.Text = "Account List"
        Me.chAccountLink.Width = 0
        '
        'chAccountIni
        '
        Me.chAccountIni.Text = "Account Initials"
        Me.chAccountIni.Width = 0
        '
        'chAccountCat
        '
        Me.chAccountCat.Text = "Category"
        '
        'Label42
        '
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label42.Location = New System.Drawing.Point(0, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(467, 16)
        Me.Label42.TabIndex = 18
        Me.Label42.Text = "Available Accounts"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.buttAddSingup)
        Me.Panel12.Controls.Add(Me.buttSpecialInfo)
        Me.Panel12.Controls.Add(Me.lblAccName)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel12.Location = New System.Drawing.Point(471, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(157, 594)
        Me.Panel12.TabIndex = 22
        '
        'buttAddSingup
        '
        Me.buttAddSingup.Enabled = False
        Me.buttAddSingup.HighlightActiveButton = False
        Me.buttAddSingup.Location = New System.Drawing.Point(8, 162)
        Me.buttAddSingup.Name = "buttAddSingup"
        Me.buttAddSingup.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.buttAddSingup.Size = New System.Drawing.Size(138, 67)
        Me.buttAddSingup.TabIndex = 89
        Me.buttAddSingup.Text = "Add this Account"
        Me.buttAddSingup.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttSpecialInfo
        '
        Me.buttSpecialInfo.Enabled = False
        Me.buttSpecialInfo.HighlightActiveButton = False
        Me.buttSpecialInfo.Location = New System.Drawing.Point(8, 95)
        Me.buttSpecialInfo.Name = "buttSpecialInfo"
        Me.buttSpecialInfo.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.buttSpecialInfo.Size = New System.Drawing.Size(138, 67)
        Me.buttSpecialInfo.TabIndex = 88
        Me.buttSpecialInfo.Text = "Special Account Information"
        Me.buttSpecialInfo.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblAccName
        '
        Me.lblAccName.Location = New System.Drawing.Point(4, 24)
        Me.lblAccName.Name = "lblAccName"
        Me.lblAccName.Size = New System.Drawing.Size(146, 26)
        Me.lblAccName.TabIndex = 20
        Me.lblAccName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbDisabled_Accounts
        '
        Me.cbDisabled_Accounts.Location = New System.Drawing.Point(212, 4)
        Me.cbDisabled_Accounts.Name = "cbDisabled_Accounts"
        Me.cbDisabled_Accounts.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.cbDisabled_Accounts.Size = New System.Drawing.Size(201, 23)
        Me.cbDisabled_Accounts.TabIndex = 88
        Me.cbDisabled_Accounts.Text = "Show Disabled Accounts"
        Me.cbDisabled_Accounts.VisualStyleManager = Me.VisualStyleManager1
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer_AccountList)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.tcDetails)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pAccountSignups)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblSelectedAccount)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttSaveChanges)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttAddAccount)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblActionB)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(0, 10, 10, 10)
        Me.SplitContainer1.Size = New System.Drawing.Size(1068, 728)
        Me.SplitContainer1.SplitterDistance = 426
        Me.SplitContainer1.TabIndex = 88
        '
        'SplitContainer_AccountList
        '
        Me.SplitContainer_AccountList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer_AccountList.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer_AccountList.Location = New System.Drawing.Point(10, 10)
        Me.SplitContainer_AccountList.Name = "SplitContainer_AccountList"
        Me.SplitContainer_AccountList.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer_AccountList.Panel1
        '
        Me.SplitContainer_AccountList.Panel1.Controls.Add(Me.gxAccounts)
        Me.SplitContainer_AccountList.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer_AccountList.Panel1.Controls.Add(Me.buttNeedHelp)
        Me.SplitContainer_AccountList.Panel1.Controls.Add(Me.buttSignupAccount)
        Me.SplitContainer_AccountList.Panel1.Controls.Add(Me.buttNewAccount)
        Me.SplitContainer_AccountList.Panel1.Controls.Add(Me.pLocationSelection)
        Me.SplitContainer_AccountList.Panel1.Controls.Add(Me.pMASearch)
        Me.SplitContainer_AccountList.Panel2Collapsed = True
        Me.SplitContainer_AccountList.Size = New System.Drawing.Size(416, 708)
        Me.SplitContainer_AccountList.SplitterDistance = 652
        Me.SplitContainer_AccountList.TabIndex = 89
        '
        'gxAccounts
        '
        Me.gxAccounts.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxAccounts.BackColor = System.Drawing.Color.AliceBlue
        Me.gxAccounts.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxAccounts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxAccounts.GroupByBoxVisible = False
        Me.gxAccounts.Location = New System.Drawing.Point(0, 204)
        Me.gxAccounts.Name = "gxAccounts"
        Me.gxAccounts.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.[Default]
        Me.gxAccounts.Size = New System.Drawing.Size(416, 504)
        Me.gxAccounts.TabIndex = 0
        Me.gxAccounts.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxAccounts.VisualStyleManager = Me.VisualStyleManager1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cbGroupByAccountType)
        Me.Panel1.Controls.Add(Me.txtTitle)
        Me.Panel1.Controls.Add(Me.cbDisabled_Accounts)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 151)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(416, 53)
        Me.Panel1.TabIndex = 91
        '
        'cbGroupByAccountType
        '
        Me.cbGroupByAccountType.AutoCheck = False
        Me.cbGroupByAccountType.Location = New System.Drawing.Point(212, 23)
        Me.cbGroupByAccountType.Name = "cbGroupByAccountType"
        Me.cbGroupByAccountType.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.cbGroupByAccountType.Size = New System.Drawing.Size(201, 23)
        Me.cbGroupByAccountType.TabIndex = 89
        Me.cbGroupByAccountType.Text = "Group by Account Type"
        Me.cbGroupByAccountType.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttNeedHelp
        '
        Me.buttNeedHelp.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttNeedHelp.HighlightActiveButton = False
        Me.buttNeedHelp.Location = New System.Drawing.Point(0, 120)
        Me.buttNeedHelp.Name = "buttNeedHelp"
        Me.buttNeedHelp.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.buttNeedHelp.Size = New System.Drawing.Size(416, 31)
        Me.buttNeedHelp.TabIndex = 90
        Me.buttNeedHelp.Text = "Need Help?"
        Me.buttNeedHelp.Visible = False
        Me.buttNeedHelp.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttSignupAccount
        '
        Me.buttSignupAccount.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttSignupAccount.HighlightActiveButton = False
        Me.buttSignupAccount.Location = New System.Drawing.Point(0, 85)
        Me.buttSignupAccount.Name = "buttSignupAccount"
        Me.buttSignupAccount.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.buttSignupAccount.Size = New System.Drawing.Size(416, 35)
        Me.buttSignupAccount.TabIndex = 89
        Me.buttSignupAccount.Text = "Account Signup"
        Me.buttSignupAccount.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttNewAccount
        '
        Me.buttNewAccount.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttNewAccount.HighlightActiveButton = False
        Me.buttNewAccount.Location = New System.Drawing.Point(0, 52)
        Me.buttNewAccount.Name = "buttNewAccount"
        Me.buttNewAccount.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.buttNewAccount.Size = New System.Drawing.Size(416, 33)
        Me.buttNewAccount.TabIndex = 87
        Me.buttNewAccount.Text = "Create a new Account"
        Me.buttNewAccount.VisualStyleManager = Me.VisualStyleManager1
        '
        'pLocationSelection
        '
        Me.pLocationSelection.Controls.Add(Me.cmbLocTo)
        Me.pLocationSelection.Controls.Add(Me.buttLocLookup)
        Me.pLocationSelection.Dock = System.Windows.Forms.DockStyle.Top
        Me.pLocationSelection.Location = New System.Drawing.Point(0, 26)
        Me.pLocationSelection.Name = "pLocationSelection"
        Me.pLocationSelection.Size = New System.Drawing.Size(416, 26)
        Me.pLocationSelection.TabIndex = 77
        '
        'cmbLocTo
        '
        Me.cmbLocTo.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbLocTo.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbLocTo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbLocTo.Location = New System.Drawing.Point(0, 0)
        Me.cmbLocTo.MaxDropDownItems = 40
        Me.cmbLocTo.Name = "cmbLocTo"
        Me.cmbLocTo.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.cmbLocTo.Size = New System.Drawing.Size(378, 26)
        Me.cmbLocTo.Sorted = True
        Me.cmbLocTo.TabIndex = 86
        Me.cmbLocTo.TextAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.cmbLocTo.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttLocLookup
        '
        Me.buttLocLookup.Dock = System.Windows.Forms.DockStyle.Right
        Me.buttLocLookup.Location = New System.Drawing.Point(378, 0)
        Me.buttLocLookup.Name = "buttLocLookup"
        Me.buttLocLookup.Size = New System.Drawing.Size(38, 26)
        Me.buttLocLookup.TabIndex = 78
        Me.buttLocLookup.Text = "..."
        Me.buttLocLookup.UseVisualStyleBackColor = True
        '
        'pMASearch
        '
        Me.pMASearch.Controls.Add(Me.cmbMA)
        Me.pMASearch.Controls.Add(Me.buttMALookup)
        Me.pMASearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pMASearch.Location = New System.Drawing.Point(0, 0)
        Me.pMASearch.Name = "pMASearch"
        Me.pMASearch.Size = New System.Drawing.Size(416, 26)
        Me.pMASearch.TabIndex = 78
        '
        'cmbMA
        '
        Me.cmbMA.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbMA.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbMA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbMA.Location = New System.Drawing.Point(0, 0)
        Me.cmbMA.MaxDropDownItems = 40
        Me.cmbMA.Name = "cmbMA"
        Me.cmbMA.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.cmbMA.Size = New System.Drawing.Size(378, 26)
        Me.cmbMA.Sorted = True
        Me.cmbMA.TabIndex = 91
        Me.cmbMA.TextAlignment = Janus.Windows.EditControls.TextAlignment.Near
        Me.cmbMA.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttMALookup
        '
        Me.buttMALookup.Dock = System.Windows.Forms.DockStyle.Right
        Me.buttMALookup.Location = New System.Drawing.Point(378, 0)
        Me.buttMALookup.Name = "buttMALookup"
        Me.buttMALookup.Size = New System.Drawing.Size(38, 26)
        Me.buttMALookup.TabIndex = 77
        Me.buttMALookup.Text = "..."
        Me.buttMALookup.UseVisualStyleBackColor = True
        '
        'tcDetails
        '
        Me.tcDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcDetails.Location = New System.Drawing.Point(0, 36)
        Me.tcDetails.MultiLine = True
        Me.tcDetails.Name = "tcDetails"
        Me.tcDetails.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.tcDetails.ShowFocusRectangle = False
        Me.tcDetails.Size = New System.Drawing.Size(628, 594)
        Me.tcDetails.TabIndex = 92
        Me.tcDetails.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.tpRules, Me.tpDispReq, Me.UiTabPage5, Me.UiTabPage4, Me.tpOptions, Me.tpLocationsAssigned, Me.tpAdvancedSettings, Me.tpAdmin, Me.tpField_Notes, Me.tpSites, Me.UiTabPage3, Me.tpAccountLogin, Me.UiTabPage6})
        Me.tcDetails.VisualStyleManager = Me.VisualStyleManager1
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.Label86)
        Me.UiTabPage1.Controls.Add(Me.cmbBillable)
        Me.UiTabPage1.Controls.Add(Me.gxShared_Locations)
        Me.UiTabPage1.Controls.Add(Me.txtAccount_Linked)
        Me.UiTabPage1.Controls.Add(Me.Label84)
        Me.UiTabPage1.Controls.Add(Me.Label64)
        Me.UiTabPage1.Controls.Add(Me.Label63)
        Me.UiTabPage1.Controls.Add(Me.cmbAccountType)
        Me.UiTabPage1.Controls.Add(Me.txtCategory)
        Me.UiTabPage1.Controls.Add(Me.Label22)
        Me.UiTabPage1.Controls.Add(Me.Label43)
        Me.UiTabPage1.Controls.Add(Me.txtInits)
        Me.UiTabPage1.Controls.Add(Me.txtNotes)
        Me.UiTabPage1.Controls.Add(Me.txtAName)
        Me.UiTabPage1.Controls.Add(Me.Label11)
        Me.UiTabPage1.Controls.Add(Me.chSignedUp)
        Me.UiTabPage1.Controls.Add(Me.cbAccActive)
        Me.UiTabPage1.Controls.Add(Me.txtCallback)
        Me.UiTabPage1.Controls.Add(Me.Label10)
        Me.UiTabPage1.Controls.Add(Me.buttManage_Shared)
        Me.UiTabPage1.Controls.Add(Me.Label76)
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(626, 554)
        Me.UiTabPage1.TabStop = True
        Me.UiTabPage1.Text = "General"
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Location = New System.Drawing.Point(44, 515)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(100, 16)
        Me.Label86.TabIndex = 49
        Me.Label86.Text = "Billable"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbBillable
        '
        Me.cmbBillable.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbBillable.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem1.FormatStyle.Alpha = 0
        UiComboBoxItem1.IsSeparator = False
        UiComboBoxItem1.Text = "Billable Account"
        UiComboBoxItem1.Value = CType(3, Byte)
        UiComboBoxItem2.FormatStyle.Alpha = 0
        UiComboBoxItem2.IsSeparator = False
        UiComboBoxItem2.Text = "Non-Billable Account"
        UiComboBoxItem2.Value = CType(4, Byte)
        Me.cmbBillable.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem1, UiComboBoxItem2})
        Me.cmbBillable.Location = New System.Drawing.Point(150, 515)
        Me.cmbBillable.Name = "cmbBillable"
        Me.cmbBillable.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.cmbBillable.Size = New System.Drawing.Size(245, 20)
        Me.cmbBillable.TabIndex = 48
        Me.cmbBillable.VisualStyleManager = Me.VisualStyleManager1
        '
        'gxShared_Locations
        '
        Me.gxShared_Locations.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxShared_Locations.BackColor = System.Drawing.Color.AliceBlue
        Me.gxShared_Locations.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxShared_Locations.GroupByBoxVisible = False
        Me.gxShared_Locations.Location = New System.Drawing.Point(354, 35)
        Me.gxShared_Locations.Name = "gxShared_Locations"
        Me.gxShared_Locations.Size = New System.Drawing.Size(207, 121)
        Me.gxShared_Locations.TabIndex = 2
        '
        'txtAccount_Linked
        '
        Me.txtAccount_Linked.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAccount_Linked.Location = New System.Drawing.Point(150, 482)
        Me.txtAccount_Linked.Name = "txtAccount_Linked"
        Me.txtAccount_Linked.ReadOnly = True
        Me.txtAccount_Linked.Size = New System.Drawing.Size(152, 20)
        Me.txtAccount_Linked.TabIndex = 47
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Location = New System.Drawing.Point(44, 483)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(100, 16)
        Me.Label84.TabIndex = 46
        Me.Label84.Text = "Account Lniked"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Location = New System.Drawing.Point(44, 446)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(100, 16)
        Me.Label64.TabIndex = 17
        Me.Label64.Text = "Account Type"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Location = New System.Drawing.Point(23, 123)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(123, 23)
        Me.Label63.TabIndex = 45
        Me.Label63.Text = "Category"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbAccountType
        '
        Me.cmbAccountType.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbAccountType.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        UiComboBoxItem3.FormatStyle.Alpha = 0
        UiComboBoxItem3.IsSeparator = False
        UiComboBoxItem3.Text = "Local Account"
        UiComboBoxItem3.Value = CType(2, Byte)
        UiComboBoxItem4.FormatStyle.Alpha = 0
        UiComboBoxItem4.IsSeparator = False
        UiComboBoxItem4.Text = "Motor Club"
        UiComboBoxItem4.Value = CType(3, Byte)
        UiComboBoxItem5.FormatStyle.Alpha = 0
        UiComboBoxItem5.IsSeparator = False
        UiComboBoxItem5.Text = "National Account"
        UiComboBoxItem5.Value = CType(4, Byte)
        Me.cmbAccountType.Items.AddRange(New Janus.Windows.EditControls.UIComboBoxItem() {UiComboBoxItem3, UiComboBoxItem4, UiComboBoxItem5})
        Me.cmbAccountType.Location = New System.Drawing.Point(150, 444)
        Me.cmbAccountType.Name = "cmbAccountType"
        Me.cmbAccountType.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.cmbAccountType.Size = New System.Drawing.Size(245, 20)
        Me.cmbAccountType.TabIndex = 16
        Me.cmbAccountType.VisualStyleManager = Me.VisualStyleManager1
        '
        'txtCategory
        '
        Me.txtCategory.BackColor = System.Drawing.Color.AliceBlue
        Me.txtCategory.Location = New System.Drawing.Point(150, 125)
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Size = New System.Drawing.Size(152, 20)
        Me.txtCategory.TabIndex = 42
        '
        'buttManage_Shared
        '
        Me.buttManage_Shared.HighlightActiveButton = False
        Me.buttManage_Shared.Location = New System.Drawing.Point(354, 155)
        Me.buttManage_Shared.Name = "buttManage_Shared"
        Me.buttManage_Shared.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.buttManage_Shared.Size = New System.Drawing.Size(207, 31)
        Me.buttManage_Shared.TabIndex = 96
        Me.buttManage_Shared.Text = "Manage List"
        Me.buttManage_Shared.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.buttManage_Shared.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Location = New System.Drawing.Point(355, 15)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(165, 21)
        Me.Label76.TabIndex = 46
        Me.Label76.Text = "Flagged Locations"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.UiGroupBox2)
        Me.UiTabPage2.Controls.Add(Me.pBRAVEBEX)
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(626, 554)
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "Contact Info"
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox2.Controls.Add(Me.txtName)
        Me.UiGroupBox2.Controls.Add(Me.txtApproved)
        Me.UiGroupBox2.Controls.Add(Me.Label4)
        Me.UiGroupBox2.Controls.Add(Me.txtCreated)
        Me.UiGroupBox2.Controls.Add(Me.Label26)
        Me.UiGroupBox2.Controls.Add(Me.Label6)
        Me.UiGroupBox2.Controls.Add(Me.Label25)
        Me.UiGroupBox2.Controls.Add(Me.cmbArea)
        Me.UiGroupBox2.Controls.Add(Me.Label8)
        Me.UiGroupBox2.Controls.Add(Me.Label9)
        Me.UiGroupBox2.Controls.Add(Me.txtAddress)
        Me.UiGroupBox2.Controls.Add(Me.Label5)
        Me.UiGroupBox2.Controls.Add(Me.txtBusinessTitle)
        Me.UiGroupBox2.Controls.Add(Me.txtMainInter)
        Me.UiGroupBox2.Location = New System.Drawing.Point(31, 16)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.UiGroupBox2.Size = New System.Drawing.Size(416, 234)
        Me.UiGroupBox2.TabIndex = 130
        Me.UiGroupBox2.VisualStyleManager = Me.VisualStyleManager1
        '
        'tpRules
        '
        Me.tpRules.Controls.Add(Me.buttSet)
        Me.tpRules.Controls.Add(Me.buttEcomm)
        Me.tpRules.Controls.Add(Me.UiGroupBox5)
        Me.tpRules.Controls.Add(Me.UiGroupBox10)
        Me.tpRules.Controls.Add(Me.UiGroupBox8)
        Me.tpRules.Controls.Add(Me.UiGroupBox7)
        Me.tpRules.Controls.Add(Me.gnServicePricing)
        Me.tpRules.Controls.Add(Me.UiGroupBox4)
        Me.tpRules.Controls.Add(Me.Label45)
        Me.tpRules.Controls.Add(Me.Label2)
        Me.tpRules.Controls.Add(Me.Label1)
        Me.tpRules.Controls.Add(Me.Label23)
        Me.tpRules.Controls.Add(Me.Label33)
        Me.tpRules.Location = New System.Drawing.Point(1, 39)
        Me.tpRules.Name = "tpRules"
        Me.tpRules.Size = New System.Drawing.Size(626, 554)
        Me.tpRules.TabStop = True
        Me.tpRules.Text = "Rules"
        '
        'buttSet
        '
        Me.buttSet.Location = New System.Drawing.Point(448, 482)
        Me.buttSet.Name = "buttSet"
        Me.buttSet.Size = New System.Drawing.Size(33, 23)
        Me.buttSet.TabIndex = 71
        Me.buttSet.Text = "Set"
        Me.buttSet.UseVisualStyleBackColor = True
        '
        'buttEcomm
        '
        Me.buttEcomm.Location = New System.Drawing.Point(330, 482)
        Me.buttEcomm.Name = "buttEcomm"
        Me.buttEcomm.Size = New System.Drawing.Size(120, 23)
        Me.buttEcomm.TabIndex = 70
        Me.buttEcomm.Text = "Get Ecom Link"
        Me.buttEcomm.UseVisualStyleBackColor = True
        '
        'UiGroupBox5
        '
        Me.UiGroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox5.Controls.Add(Me.txtETA1)
        Me.UiGroupBox5.Controls.Add(Me.txtETA2)
        Me.UiGroupBox5.Controls.Add(Me.Label32)
        Me.UiGroupBox5.Controls.Add(Me.txtETA4)
        Me.UiGroupBox5.Controls.Add(Me.txtETA3)
        Me.UiGroupBox5.Controls.Add(Me.Label31)
        Me.UiGroupBox5.Controls.Add(Me.Label29)
        Me.UiGroupBox5.Controls.Add(Me.Label30)
        Me.UiGroupBox5.Controls.Add(Me.txtETA5)
        Me.UiGroupBox5.Controls.Add(Me.Label21)
        Me.UiGroupBox5.Location = New System.Drawing.Point(4, 377)
        Me.UiGroupBox5.Name = "UiGroupBox5"
        Me.UiGroupBox5.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.UiGroupBox5.Size = New System.Drawing.Size(174, 156)
        Me.UiGroupBox5.TabIndex = 65
        Me.UiGroupBox5.Text = "Special ETAs"
        Me.UiGroupBox5.VisualStyleManager = Me.VisualStyleManager1
        '
        'UiGroupBox10
        '
        Me.UiGroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox10.Controls.Add(Me.txtEcomm_Reason)
        Me.UiGroupBox10.Controls.Add(Me.cbShopperCall)
        Me.UiGroupBox10.Controls.Add(Me.Label88)
        Me.UiGroupBox10.Controls.Add(Me.lblEcommDollar)
        Me.UiGroupBox10.Controls.Add(Me.Label89)
        Me.UiGroupBox10.Controls.Add(Me.lblEcommPercent)
        Me.UiGroupBox10.Controls.Add(Me.lblECommDesc)
        Me.UiGroupBox10.Controls.Add(Me.cbEComm_PriceAdjustmentHidden)
        Me.UiGroupBox10.Controls.Add(Me.txtEcommDiscount)
        Me.UiGroupBox10.Controls.Add(Me.txtDiscount)
        Me.UiGroupBox10.Controls.Add(Me.cbShowPayment)
        Me.UiGroupBox10.Controls.Add(Me.Label19)
        Me.UiGroupBox10.Controls.Add(Me.Label20)
        Me.UiGroupBox10.Controls.Add(Me.Label87)
        Me.UiGroupBox10.Location = New System.Drawing.Point(317, 161)
        Me.UiGroupBox10.Name = "UiGroupBox10"
        Me.UiGroupBox10.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.UiGroupBox10.Size = New System.Drawing.Size(174, 286)
        Me.UiGroupBox10.TabIndex = 69
        Me.UiGroupBox10.Text = "Public Pricing"
        Me.UiGroupBox10.VisualStyleManager = Me.VisualStyleManager1
        '
        'txtEcomm_Reason
        '
        Me.txtEcomm_Reason.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEcomm_Reason.Location = New System.Drawing.Point(17, 260)
        Me.txtEcomm_Reason.MaxLength = 200
        Me.txtEcomm_Reason.Name = "txtEcomm_Reason"
        Me.txtEcomm_Reason.Size = New System.Drawing.Size(143, 20)
        Me.txtEcomm_Reason.TabIndex = 59
        Me.txtEcomm_Reason.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbShopperCall
        '
        Me.cbShopperCall.BackColor = System.Drawing.Color.Transparent
        Me.cbShopperCall.Location = New System.Drawing.Point(17, 38)
        Me.cbShopperCall.Name = "cbShopperCall"
        Me.cbShopperCall.Size = New System.Drawing.Size(127, 20)
        Me.cbShopperCall.TabIndex = 18
        Me.cbShopperCall.Text = "Shopper Calls"
        Me.cbShopperCall.UseVisualStyleBackColor = False
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Location = New System.Drawing.Point(17, 221)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(151, 36)
        Me.Label88.TabIndex = 58
        Me.Label88.Text = "Price Adjustment Customer Lineitem"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblEcommDollar
        '
        Me.lblEcommDollar.BackColor = System.Drawing.Color.Transparent
        Me.lblEcommDollar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblEcommDollar.ForeColor = System.Drawing.Color.Black
        Me.lblEcommDollar.Location = New System.Drawing.Point(135, 139)
        Me.lblEcommDollar.Name = "lblEcommDollar"
        Me.lblEcommDollar.Size = New System.Drawing.Size(23, 21)
        Me.lblEcommDollar.TabIndex = 57
        Me.lblEcommDollar.Text = "$"
        Me.lblEcommDollar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(116, 139)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(23, 21)
        Me.Label89.TabIndex = 56
        Me.Label89.Text = "or"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEcommPercent
        '
        Me.lblEcommPercent.BackColor = System.Drawing.Color.Transparent
        Me.lblEcommPercent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblEcommPercent.ForeColor = System.Drawing.Color.Black
        Me.lblEcommPercent.Location = New System.Drawing.Point(98, 139)
        Me.lblEcommPercent.Name = "lblEcommPercent"
        Me.lblEcommPercent.Size = New System.Drawing.Size(23, 21)
        Me.lblEcommPercent.TabIndex = 55
        Me.lblEcommPercent.Text = "%"
        Me.lblEcommPercent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblECommDesc
        '
        Me.lblECommDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblECommDesc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblECommDesc.Location = New System.Drawing.Point(10, 184)
        Me.lblECommDesc.Name = "lblECommDesc"
        Me.lblECommDesc.Size = New System.Drawing.Size(158, 37)
        Me.lblECommDesc.TabIndex = 32
        Me.lblECommDesc.Text = "No Ecomm Prices Changes"
        Me.lblECommDesc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbEComm_PriceAdjustmentHidden
        '
        Me.cbEComm_PriceAdjustmentHidden.AutoCheck = False
        Me.cbEComm_PriceAdjustmentHidden.BackColor = System.Drawing.Color.Transparent
        Me.cbEComm_PriceAdjustmentHidden.Location = New System.Drawing.Point(20, 160)
        Me.cbEComm_PriceAdjustmentHidden.Name = "cbEComm_PriceAdjustmentHidden"
        Me.cbEComm_PriceAdjustmentHidden.Size = New System.Drawing.Size(140, 19)
        Me.cbEComm_PriceAdjustmentHidden.TabIndex = 29
        Me.cbEComm_PriceAdjustmentHidden.Text = "Price Adjust Hidden"
        Me.cbEComm_PriceAdjustmentHidden.UseVisualStyleBackColor = False
        '
        'txtEcommDiscount
        '
        Me.txtEcommDiscount.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEcommDiscount.Location = New System.Drawing.Point(17, 139)
        Me.txtEcommDiscount.Name = "txtEcommDiscount"
        Me.txtEcommDiscount.Size = New System.Drawing.Size(79, 20)
        Me.txtEcommDiscount.TabIndex = 27
        Me.txtEcommDiscount.Text = "0.00"
        Me.txtEcommDiscount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(17, 117)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(130, 21)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Ecomm Price Adjustment"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label87
        '
        Me.Label87.ForeColor = System.Drawing.Color.DimGray
        Me.Label87.Location = New System.Drawing.Point(17, 98)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(143, 23)
        Me.Label87.TabIndex = 54
        Me.Label87.Text = "*Does not affect Ecomm"
        '
        'UiGroupBox8
        '
        Me.UiGroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox8.Controls.Add(Me.cbAuth_Labor4)
        Me.UiGroupBox8.Controls.Add(Me.txtAuth_Amt4)
        Me.UiGroupBox8.Controls.Add(Me.cbAuth_Labor3)
        Me.UiGroupBox8.Controls.Add(Me.txtAuth_Amt3)
        Me.UiGroupBox8.Controls.Add(Me.txtAuth_Title4)
        Me.UiGroupBox8.Controls.Add(Me.txtAuth_Title3)
        Me.UiGroupBox8.Controls.Add(Me.cbAuth_Labor2)
        Me.UiGroupBox8.Controls.Add(Me.txtAuth_Amt2)
        Me.UiGroupBox8.Controls.Add(Me.cbAuth_Labor1)
        Me.UiGroupBox8.Controls.Add(Me.Label71)
        Me.UiGroupBox8.Controls.Add(Me.txtAuth_Amt1)
        Me.UiGroupBox8.Controls.Add(Me.txtAuth_Title2)
        Me.UiGroupBox8.Controls.Add(Me.txtAuth_Title1)
        Me.UiGroupBox8.Controls.Add(Me.Label68)
        Me.UiGroupBox8.Controls.Add(Me.Label70)
        Me.UiGroupBox8.Controls.Add(Me.Label66)
        Me.UiGroupBox8.Location = New System.Drawing.Point(4, 378)
        Me.UiGroupBox8.Name = "UiGroupBox8"
        Me.UiGroupBox8.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.UiGroupBox8.Size = New System.Drawing.Size(307, 141)
        Me.UiGroupBox8.TabIndex = 68
        Me.UiGroupBox8.Text = "Authorized Adjustments"
        Me.UiGroupBox8.Visible = False
        Me.UiGroupBox8.VisualStyleManager = Me.VisualStyleManager1
        '
        'cbAuth_Labor4
        '
        Me.cbAuth_Labor4.BackColor = System.Drawing.Color.Transparent
        Me.cbAuth_Labor4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbAuth_Labor4.Location = New System.Drawing.Point(249, 102)
        Me.cbAuth_Labor4.Name = "cbAuth_Labor4"
        Me.cbAuth_Labor4.Size = New System.Drawing.Size(20, 20)
        Me.cbAuth_Labor4.TabIndex = 112
        Me.cbAuth_Labor4.UseVisualStyleBackColor = False
        '
        'txtAuth_Amt4
        '
        Me.txtAuth_Amt4.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAuth_Amt4.Location = New System.Drawing.Point(130, 101)
        Me.txtAuth_Amt4.Name = "txtAuth_Amt4"
        Me.txtAuth_Amt4.Size = New System.Drawing.Size(88, 20)
        Me.txtAuth_Amt4.TabIndex = 111
        Me.txtAuth_Amt4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbAuth_Labor3
        '
        Me.cbAuth_Labor3.BackColor = System.Drawing.Color.Transparent
        Me.cbAuth_Labor3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbAuth_Labor3.Location = New System.Drawing.Point(249, 81)
        Me.cbAuth_Labor3.Name = "cbAuth_Labor3"
        Me.cbAuth_Labor3.Size = New System.Drawing.Size(20, 20)
        Me.cbAuth_Labor3.TabIndex = 109
        Me.cbAuth_Labor3.UseVisualStyleBackColor = False
        '
        'txtAuth_Amt3
        '
        Me.txtAuth_Amt3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAuth_Amt3.Location = New System.Drawing.Point(130, 80)
        Me.txtAuth_Amt3.Name = "txtAuth_Amt3"
        Me.txtAuth_Amt3.Size = New System.Drawing.Size(88, 20)
        Me.txtAuth_Amt3.TabIndex = 108
        Me.txtAuth_Amt3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAuth_Title4
        '
        Me.txtAuth_Title4.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAuth_Title4.Location = New System.Drawing.Point(9, 101)
        Me.txtAuth_Title4.Name = "txtAuth_Title4"
        Me.txtAuth_Title4.Size = New System.Drawing.Size(99, 20)
        Me.txtAuth_Title4.TabIndex = 110
        '
        'txtAuth_Title3
        '
        Me.txtAuth_Title3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAuth_Title3.Location = New System.Drawing.Point(9, 80)
        Me.txtAuth_Title3.Name = "txtAuth_Title3"
        Me.txtAuth_Title3.Size = New System.Drawing.Size(99, 20)
        Me.txtAuth_Title3.TabIndex = 107
        '
        'cbAuth_Labor2
        '
        Me.cbAuth_Labor2.BackColor = System.Drawing.Color.Transparent
        Me.cbAuth_Labor2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbAuth_Labor2.Location = New System.Drawing.Point(249, 60)
        Me.cbAuth_Labor2.Name = "cbAuth_Labor2"
        Me.cbAuth_Labor2.Size = New System.Drawing.Size(20, 20)
        Me.cbAuth_Labor2.TabIndex = 106
        Me.cbAuth_Labor2.UseVisualStyleBackColor = False
        '
        'txtAuth_Amt2
        '
        Me.txtAuth_Amt2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAuth_Amt2.Location = New System.Drawing.Point(130, 59)
        Me.txtAuth_Amt2.Name = "txtAuth_Amt2"
        Me.txtAuth_Amt2.Size = New System.Drawing.Size(88, 20)
        Me.txtAuth_Amt2.TabIndex = 105
        Me.txtAuth_Amt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbAuth_Labor1
        '
        Me.cbAuth_Labor1.BackColor = System.Drawing.Color.Transparent
        Me.cbAuth_Labor1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbAuth_Labor1.Location = New System.Drawing.Point(249, 39)
        Me.cbAuth_Labor1.Name = "cbAuth_Labor1"
        Me.cbAuth_Labor1.Size = New System.Drawing.Size(20, 20)
        Me.cbAuth_Labor1.TabIndex = 103
        Me.cbAuth_Labor1.UseVisualStyleBackColor = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Location = New System.Drawing.Point(225, 20)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(65, 13)
        Me.Label71.TabIndex = 51
        Me.Label71.Text = "Affect Gross"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtAuth_Amt1
        '
        Me.txtAuth_Amt1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAuth_Amt1.Location = New System.Drawing.Point(130, 38)
        Me.txtAuth_Amt1.Name = "txtAuth_Amt1"
        Me.txtAuth_Amt1.Size = New System.Drawing.Size(88, 20)
        Me.txtAuth_Amt1.TabIndex = 101
        Me.txtAuth_Amt1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAuth_Title2
        '
        Me.txtAuth_Title2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAuth_Title2.Location = New System.Drawing.Point(9, 59)
        Me.txtAuth_Title2.Name = "txtAuth_Title2"
        Me.txtAuth_Title2.Size = New System.Drawing.Size(99, 20)
        Me.txtAuth_Title2.TabIndex = 104
        '
        'txtAuth_Title1
        '
        Me.txtAuth_Title1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAuth_Title1.Location = New System.Drawing.Point(9, 38)
        Me.txtAuth_Title1.Name = "txtAuth_Title1"
        Me.txtAuth_Title1.Size = New System.Drawing.Size(99, 20)
        Me.txtAuth_Title1.TabIndex = 100
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Location = New System.Drawing.Point(142, 20)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(43, 13)
        Me.Label68.TabIndex = 47
        Me.Label68.Text = "Amount"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Location = New System.Drawing.Point(15, 20)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(27, 13)
        Me.Label70.TabIndex = 46
        Me.Label70.Text = "Title"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Location = New System.Drawing.Point(20, 126)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(184, 13)
        Me.Label66.TabIndex = 113
        Me.Label66.Text = "*Based on Amount Invoiced if % used"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'UiGroupBox7
        '
        Me.UiGroupBox7.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox7.Controls.Add(Me.Label97)
        Me.UiGroupBox7.Controls.Add(Me.Label67)
        Me.UiGroupBox7.Controls.Add(Me.cbCOD)
        Me.UiGroupBox7.Controls.Add(Me.cbIsRC)
        Me.UiGroupBox7.Controls.Add(Me.cbAcceptPick)
        Me.UiGroupBox7.Controls.Add(Me.cbAcceptLS)
        Me.UiGroupBox7.Location = New System.Drawing.Point(4, 12)
        Me.UiGroupBox7.Name = "UiGroupBox7"
        Me.UiGroupBox7.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.UiGroupBox7.Size = New System.Drawing.Size(307, 143)
        Me.UiGroupBox7.TabIndex = 67
        Me.UiGroupBox7.Text = "Miscellaneous"
        Me.UiGroupBox7.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label97
        '
        Me.Label97.ForeColor = System.Drawing.Color.DimGray
        Me.Label97.Location = New System.Drawing.Point(18, 103)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(157, 37)
        Me.Label97.TabIndex = 19
        Me.Label97.Text = "*This account will be reflected as not an account on reports."
        Me.Label97.Visible = False
        '
        'Label67
        '
        Me.Label67.ForeColor = System.Drawing.Color.DimGray
        Me.Label67.Location = New System.Drawing.Point(173, 45)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(129, 60)
        Me.Label67.TabIndex = 17
        Me.Label67.Text = "*Check this if the Bill-To will never be the customer serviced."
        '
        'gnServicePricing
        '
        Me.gnServicePricing.BackColor = System.Drawing.Color.Transparent
        Me.gnServicePricing.Controls.Add(Me.Label12)
        Me.gnServicePricing.Controls.Add(Me.Label24)
        Me.gnServicePricing.Controls.Add(Me.txtCharge_Air)
        Me.gnServicePricing.Controls.Add(Me.txtCharge_Gas)
        Me.gnServicePricing.Controls.Add(Me.Label15)
        Me.gnServicePricing.Controls.Add(Me.Label16)
        Me.gnServicePricing.Controls.Add(Me.txtCharge_JS)
        Me.gnServicePricing.Controls.Add(Me.Label18)
        Me.gnServicePricing.Controls.Add(Me.txtCharge_Pick)
        Me.gnServicePricing.Controls.Add(Me.txtCharge_Tire)
        Me.gnServicePricing.Controls.Add(Me.Label14)
        Me.gnServicePricing.Controls.Add(Me.txtCharge_CDU)
        Me.gnServicePricing.Controls.Add(Me.Label13)
        Me.gnServicePricing.Controls.Add(Me.Label17)
        Me.gnServicePricing.Controls.Add(Me.txtCharge_MDuty)
        Me.gnServicePricing.Controls.Add(Me.txtCharge_GOA)
        Me.gnServicePricing.Controls.Add(Me.Label81)
        Me.gnServicePricing.Controls.Add(Me.cbSendPrice)
        Me.gnServicePricing.Location = New System.Drawing.Point(4, 161)
        Me.gnServicePricing.Name = "gnServicePricing"
        Me.gnServicePricing.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.gnServicePricing.Size = New System.Drawing.Size(307, 216)
        Me.gnServicePricing.TabIndex = 66
        Me.gnServicePricing.Text = "Service Prices"
        Me.gnServicePricing.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.ForeColor = System.Drawing.Color.DimGray
        Me.Label81.Location = New System.Drawing.Point(17, 193)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(123, 16)
        Me.Label81.TabIndex = 53
        Me.Label81.Text = "*AP Pro Only"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'UiGroupBox4
        '
        Me.UiGroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox4.Controls.Add(Me.rbGasCustomer)
        Me.UiGroupBox4.Controls.Add(Me.rbOptional)
        Me.UiGroupBox4.Controls.Add(Me.Label7)
        Me.UiGroupBox4.Controls.Add(Me.txtAmtCovered)
        Me.UiGroupBox4.Controls.Add(Me.rbGasRC)
        Me.UiGroupBox4.Location = New System.Drawing.Point(317, 12)
        Me.UiGroupBox4.Name = "UiGroupBox4"
        Me.UiGroupBox4.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.UiGroupBox4.Size = New System.Drawing.Size(174, 143)
        Me.UiGroupBox4.TabIndex = 64
        Me.UiGroupBox4.Text = "Gas Delivery"
        Me.UiGroupBox4.VisualStyleManager = Me.VisualStyleManager1
        '
        'tpDispReq
        '
        Me.tpDispReq.Controls.Add(Me.txtReq)
        Me.tpDispReq.Controls.Add(Me.UiGroupBox3)
        Me.tpDispReq.Location = New System.Drawing.Point(1, 39)
        Me.tpDispReq.Name = "tpDispReq"
        Me.tpDispReq.Size = New System.Drawing.Size(626, 554)
        Me.tpDispReq.TabStop = True
        Me.tpDispReq.Text = "Rules: Message to Dispatch"
        '
        'UiGroupBox3
        '
        Me.UiGroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox3.Location = New System.Drawing.Point(16, 43)
        Me.UiGroupBox3.Name = "UiGroupBox3"
        Me.UiGroupBox3.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.UiGroupBox3.Size = New System.Drawing.Size(307, 127)
        Me.UiGroupBox3.TabIndex = 63
        Me.UiGroupBox3.Text = "Dispatch Requirements"
        Me.UiGroupBox3.Visible = False
        Me.UiGroupBox3.VisualStyleManager = Me.VisualStyleManager1
        '
        'UiTabPage5
        '
        Me.UiTabPage5.Controls.Add(Me.gbPay)
        Me.UiTabPage5.Controls.Add(Me.cbPay_Tech_Check)
        Me.UiTabPage5.Controls.Add(Me.cbPay_Enable)
        Me.UiTabPage5.Controls.Add(Me.cbPay_DispatcherDecides)
        Me.UiTabPage5.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage5.Name = "UiTabPage5"
        Me.UiTabPage5.Size = New System.Drawing.Size(626, 554)
        Me.UiTabPage5.TabStop = True
        Me.UiTabPage5.Text = "Rules: Collection"
        '
        'gbPay
        '
        Me.gbPay.BackColor = System.Drawing.Color.Transparent
        Me.gbPay.Controls.Add(Me.Label80)
        Me.gbPay.Controls.Add(Me.txtPaymentLineItem)
        Me.gbPay.Controls.Add(Me.UiGroupBox6)
        Me.gbPay.Controls.Add(Me.Label95)
        Me.gbPay.Controls.Add(Me.rbPay_Customer)
        Me.gbPay.Controls.Add(Me.txtPays_Notes)
        Me.gbPay.Controls.Add(Me.rbPay_Ether)
        Me.gbPay.Controls.Add(Me.Label96)
        Me.gbPay.Controls.Add(Me.Label75)
        Me.gbPay.Controls.Add(Me.rbPay_Account)
        Me.gbPay.Enabled = False
        Me.gbPay.Location = New System.Drawing.Point(14, 64)
        Me.gbPay.Name = "gbPay"
        Me.gbPay.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.gbPay.Size = New System.Drawing.Size(588, 327)
        Me.gbPay.TabIndex = 72
        Me.gbPay.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label80
        '
        Me.Label80.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label80.Location = New System.Drawing.Point(198, 115)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(82, 49)
        Me.Label80.TabIndex = 81
        Me.Label80.Text = "ex. Covered by Account"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtPaymentLineItem
        '
        Me.txtPaymentLineItem.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPaymentLineItem.Location = New System.Drawing.Point(48, 132)
        Me.txtPaymentLineItem.Name = "txtPaymentLineItem"
        Me.txtPaymentLineItem.Size = New System.Drawing.Size(143, 20)
        Me.txtPaymentLineItem.TabIndex = 79
        '
        'UiGroupBox6
        '
        Me.UiGroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox6.Controls.Add(Me.lblDescription)
        Me.UiGroupBox6.Location = New System.Drawing.Point(300, 15)
        Me.UiGroupBox6.Name = "UiGroupBox6"
        Me.UiGroupBox6.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.UiGroupBox6.Size = New System.Drawing.Size(255, 144)
        Me.UiGroupBox6.TabIndex = 78
        Me.UiGroupBox6.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblDescription
        '
        Me.lblDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.Color.Black
        Me.lblDescription.Location = New System.Drawing.Point(3, 8)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(249, 133)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Location = New System.Drawing.Point(29, 21)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(61, 13)
        Me.Label95.TabIndex = 52
        Me.Label95.Text = "Who pays?"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'rbPay_Customer
        '
        Me.rbPay_Customer.AutoSize = True
        Me.rbPay_Customer.BackColor = System.Drawing.Color.Transparent
        Me.rbPay_Customer.Location = New System.Drawing.Point(32, 42)
        Me.rbPay_Customer.Name = "rbPay_Customer"
        Me.rbPay_Customer.Size = New System.Drawing.Size(95, 17)
        Me.rbPay_Customer.TabIndex = 33
        Me.rbPay_Customer.Text = "Customer Pays"
        Me.rbPay_Customer.UseVisualStyleBackColor = False
        '
        'txtPays_Notes
        '
        Me.txtPays_Notes.Location = New System.Drawing.Point(15, 212)
        Me.txtPays_Notes.MaxLength = 500
        Me.txtPays_Notes.Multiline = True
        Me.txtPays_Notes.Name = "txtPays_Notes"
        Me.txtPays_Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPays_Notes.Size = New System.Drawing.Size(540, 109)
        Me.txtPays_Notes.TabIndex = 36
        '
        'rbPay_Ether
        '
        Me.rbPay_Ether.AutoSize = True
        Me.rbPay_Ether.BackColor = System.Drawing.Color.Transparent
        Me.rbPay_Ether.Enabled = False
        Me.rbPay_Ether.Location = New System.Drawing.Point(32, 170)
        Me.rbPay_Ether.Name = "rbPay_Ether"
        Me.rbPay_Ether.Size = New System.Drawing.Size(94, 17)
        Me.rbPay_Ether.TabIndex = 35
        Me.rbPay_Ether.Text = "Either can Pay"
        Me.rbPay_Ether.UseVisualStyleBackColor = False
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Location = New System.Drawing.Point(19, 190)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(76, 22)
        Me.Label96.TabIndex = 73
        Me.Label96.Text = "Notes"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Location = New System.Drawing.Point(51, 109)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(117, 23)
        Me.Label75.TabIndex = 80
        Me.Label75.Text = "Payment Lineitem"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'rbPay_Account
        '
        Me.rbPay_Account.BackColor = System.Drawing.Color.Transparent
        Me.rbPay_Account.Location = New System.Drawing.Point(32, 68)
        Me.rbPay_Account.Name = "rbPay_Account"
        Me.rbPay_Account.Size = New System.Drawing.Size(242, 44)
        Me.rbPay_Account.TabIndex = 34
        Me.rbPay_Account.Text = "Account will be billed / Customer is covered by Account"
        Me.rbPay_Account.UseVisualStyleBackColor = False
        '
        'cbPay_Tech_Check
        '
        Me.cbPay_Tech_Check.Enabled = False
        Me.cbPay_Tech_Check.Location = New System.Drawing.Point(72, 461)
        Me.cbPay_Tech_Check.Name = "cbPay_Tech_Check"
        Me.cbPay_Tech_Check.Size = New System.Drawing.Size(184, 46)
        Me.cbPay_Tech_Check.TabIndex = 77
        Me.cbPay_Tech_Check.Text = "Tech must confirm before accessing payment fields"
        Me.cbPay_Tech_Check.UseVisualStyleBackColor = True
        Me.cbPay_Tech_Check.Visible = False
        '
        'cbPay_Enable
        '
        Me.cbPay_Enable.AutoSize = True
        Me.cbPay_Enable.BackColor = System.Drawing.Color.Transparent
        Me.cbPay_Enable.Location = New System.Drawing.Point(14, 41)
        Me.cbPay_Enable.Name = "cbPay_Enable"
        Me.cbPay_Enable.Size = New System.Drawing.Size(158, 17)
        Me.cbPay_Enable.TabIndex = 76
        Me.cbPay_Enable.Text = "Activate Collection Features"
        Me.cbPay_Enable.UseVisualStyleBackColor = False
        '
        'cbPay_DispatcherDecides
        '
        Me.cbPay_DispatcherDecides.Enabled = False
        Me.cbPay_DispatcherDecides.Location = New System.Drawing.Point(72, 397)
        Me.cbPay_DispatcherDecides.Name = "cbPay_DispatcherDecides"
        Me.cbPay_DispatcherDecides.Size = New System.Drawing.Size(184, 57)
        Me.cbPay_DispatcherDecides.TabIndex = 74
        Me.cbPay_DispatcherDecides.Text = "Dispatcher Decides.  Dispatcher will also be able to add notes on selection."
        Me.cbPay_DispatcherDecides.UseVisualStyleBackColor = True
        Me.cbPay_DispatcherDecides.Visible = False
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.UiGroupBox9)
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(626, 554)
        Me.UiTabPage4.TabStop = True
        Me.UiTabPage4.Text = "Rules: Digitals"
        '
        'UiGroupBox9
        '
        Me.UiGroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox9.Controls.Add(Me.rbDigital_Vis__Field_DispCDU)
        Me.UiGroupBox9.Controls.Add(Me.rbDigital_Vis__Both)
        Me.UiGroupBox9.Controls.Add(Me.rbDigital_Vis__Disaptch)
        Me.UiGroupBox9.Controls.Add(Me.rbDigital_Vis__Field)
        Me.UiGroupBox9.Controls.Add(Me.Label85)
        Me.UiGroupBox9.Location = New System.Drawing.Point(7, 3)
        Me.UiGroupBox9.Name = "UiGroupBox9"
        Me.UiGroupBox9.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.UiGroupBox9.Size = New System.Drawing.Size(228, 218)
        Me.UiGroupBox9.TabIndex = 71
        Me.UiGroupBox9.Text = "Visibility"
        Me.UiGroupBox9.VisualStyleManager = Me.VisualStyleManager1
        '
        'rbDigital_Vis__Field_DispCDU
        '
        Me.rbDigital_Vis__Field_DispCDU.Checked = True
        Me.rbDigital_Vis__Field_DispCDU.Location = New System.Drawing.Point(10, 131)
        Me.rbDigital_Vis__Field_DispCDU.Name = "rbDigital_Vis__Field_DispCDU"
        Me.rbDigital_Vis__Field_DispCDU.Size = New System.Drawing.Size(211, 58)
        Me.rbDigital_Vis__Field_DispCDU.TabIndex = 55
        Me.rbDigital_Vis__Field_DispCDU.TabStop = True
        Me.rbDigital_Vis__Field_DispCDU.Text = "Field can only see Locksmith calls and Dispatch can only see CDU calls"
        Me.rbDigital_Vis__Field_DispCDU.UseVisualStyleBackColor = True
        '
        'rbDigital_Vis__Both
        '
        Me.rbDigital_Vis__Both.Location = New System.Drawing.Point(10, 96)
        Me.rbDigital_Vis__Both.Name = "rbDigital_Vis__Both"
        Me.rbDigital_Vis__Both.Size = New System.Drawing.Size(211, 40)
        Me.rbDigital_Vis__Both.TabIndex = 54
        Me.rbDigital_Vis__Both.Text = "Field and Dispatch can see all"
        Me.rbDigital_Vis__Both.UseVisualStyleBackColor = True
        '
        'rbDigital_Vis__Disaptch
        '
        Me.rbDigital_Vis__Disaptch.AutoSize = True
        Me.rbDigital_Vis__Disaptch.Location = New System.Drawing.Point(11, 79)
        Me.rbDigital_Vis__Disaptch.Name = "rbDigital_Vis__Disaptch"
        Me.rbDigital_Vis__Disaptch.Size = New System.Drawing.Size(91, 17)
        Me.rbDigital_Vis__Disaptch.TabIndex = 54
        Me.rbDigital_Vis__Disaptch.Text = "Only Dispatch"
        Me.rbDigital_Vis__Disaptch.UseVisualStyleBackColor = True
        '
        'rbDigital_Vis__Field
        '
        Me.rbDigital_Vis__Field.AutoSize = True
        Me.rbDigital_Vis__Field.Location = New System.Drawing.Point(11, 54)
        Me.rbDigital_Vis__Field.Name = "rbDigital_Vis__Field"
        Me.rbDigital_Vis__Field.Size = New System.Drawing.Size(89, 17)
        Me.rbDigital_Vis__Field.TabIndex = 53
        Me.rbDigital_Vis__Field.Text = "Only the Field"
        Me.rbDigital_Vis__Field.UseVisualStyleBackColor = True
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Location = New System.Drawing.Point(12, 28)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(122, 13)
        Me.Label85.TabIndex = 52
        Me.Label85.Text = "Who Can Accept These"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tpOptions
        '
        Me.tpOptions.Controls.Add(Me.Panel3)
        Me.tpOptions.Controls.Add(Me.Label54)
        Me.tpOptions.Controls.Add(Me.UiButton1)
        Me.tpOptions.Controls.Add(Me.lblRename)
        Me.tpOptions.Controls.Add(Me.Label28)
        Me.tpOptions.Controls.Add(Me.buttRenameAcc)
        Me.tpOptions.Controls.Add(Me.Panel5)
        Me.tpOptions.Controls.Add(Me.Panel6)
        Me.tpOptions.Controls.Add(Me.Label27)
        Me.tpOptions.Controls.Add(Me.buttDisableAcc)
        Me.tpOptions.Controls.Add(Me.buttDelete)
        Me.tpOptions.Location = New System.Drawing.Point(1, 39)
        Me.tpOptions.Name = "tpOptions"
        Me.tpOptions.Size = New System.Drawing.Size(626, 554)
        Me.tpOptions.TabStop = True
        Me.tpOptions.Text = "Options"
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Location = New System.Drawing.Point(176, 246)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(148, 74)
        Me.Label54.TabIndex = 101
        Me.Label54.Text = "Exports all accounts listed."
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label54.Visible = False
        '
        'UiButton1
        '
        Me.UiButton1.BackgroundImage = Global.WelroTra.My.Resources.Resources.excel
        Me.UiButton1.HighlightActiveButton = False
        Me.UiButton1.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.UiButton1.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.UiButton1.Location = New System.Drawing.Point(26, 245)
        Me.UiButton1.Name = "UiButton1"
        Me.UiButton1.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.UiButton1.Size = New System.Drawing.Size(144, 74)
        Me.UiButton1.TabIndex = 100
        Me.UiButton1.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.UiButton1.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblRename
        '
        Me.lblRename.BackColor = System.Drawing.Color.Transparent
        Me.lblRename.Location = New System.Drawing.Point(176, 172)
        Me.lblRename.Name = "lblRename"
        Me.lblRename.Size = New System.Drawing.Size(148, 74)
        Me.lblRename.TabIndex = 99
        Me.lblRename.Text = "Admin function only, make sure you write down the before and after name incase of" & _
    " an error."
        Me.lblRename.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRename.Visible = False
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(176, 98)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(148, 74)
        Me.Label28.TabIndex = 98
        Me.Label28.Text = "All information on the selected account will be lost."
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttRenameAcc
        '
        Me.buttRenameAcc.Enabled = False
        Me.buttRenameAcc.HighlightActiveButton = False
        Me.buttRenameAcc.Location = New System.Drawing.Point(26, 172)
        Me.buttRenameAcc.Name = "buttRenameAcc"
        Me.buttRenameAcc.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.buttRenameAcc.Size = New System.Drawing.Size(144, 74)
        Me.buttRenameAcc.TabIndex = 97
        Me.buttRenameAcc.Text = "Rename Account"
        Me.buttRenameAcc.Visible = False
        Me.buttRenameAcc.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.buttRenameAcc.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(176, 24)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(148, 74)
        Me.Label27.TabIndex = 96
        Me.Label27.Text = "Disabled accounts will not show in any menu.  These can be re-enabled at anytime."
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttDisableAcc
        '
        Me.buttDisableAcc.HighlightActiveButton = False
        Me.buttDisableAcc.Location = New System.Drawing.Point(26, 24)
        Me.buttDisableAcc.Name = "buttDisableAcc"
        Me.buttDisableAcc.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.buttDisableAcc.Size = New System.Drawing.Size(144, 74)
        Me.buttDisableAcc.TabIndex = 95
        Me.buttDisableAcc.Text = "Disable Account"
        Me.buttDisableAcc.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.buttDisableAcc.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttDelete
        '
        Me.buttDelete.HighlightActiveButton = False
        Me.buttDelete.Location = New System.Drawing.Point(26, 98)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.buttDelete.Office2007CustomColor = System.Drawing.Color.Red
        Me.buttDelete.Size = New System.Drawing.Size(144, 74)
        Me.buttDelete.TabIndex = 94
        Me.buttDelete.Text = "Delete Account"
        Me.buttDelete.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'tpLocationsAssigned
        '
        Me.tpLocationsAssigned.Controls.Add(Me.Label56)
        Me.tpLocationsAssigned.Controls.Add(Me.buttUpdateAssigned)
        Me.tpLocationsAssigned.Controls.Add(Me.Label55)
        Me.tpLocationsAssigned.Controls.Add(Me.buttAssignAccount)
        Me.tpLocationsAssigned.Controls.Add(Me.gxAssigned)
        Me.tpLocationsAssigned.Location = New System.Drawing.Point(1, 39)
        Me.tpLocationsAssigned.Name = "tpLocationsAssigned"
        Me.tpLocationsAssigned.Size = New System.Drawing.Size(626, 554)
        Me.tpLocationsAssigned.TabStop = True
        Me.tpLocationsAssigned.Text = "Assigned"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Location = New System.Drawing.Point(311, 241)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(148, 49)
        Me.Label56.TabIndex = 100
        Me.Label56.Text = "All locations with this account will be updated with the selected account informat" & _
    "ion."
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttUpdateAssigned
        '
        Me.buttUpdateAssigned.Enabled = False
        Me.buttUpdateAssigned.HighlightActiveButton = False
        Me.buttUpdateAssigned.Location = New System.Drawing.Point(314, 164)
        Me.buttUpdateAssigned.Name = "buttUpdateAssigned"
        Me.buttUpdateAssigned.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.buttUpdateAssigned.Size = New System.Drawing.Size(144, 74)
        Me.buttUpdateAssigned.TabIndex = 99
        Me.buttUpdateAssigned.Text = "Update Assigned"
        Me.buttUpdateAssigned.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.buttUpdateAssigned.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Location = New System.Drawing.Point(311, 95)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(148, 49)
        Me.Label55.TabIndex = 98
        Me.Label55.Text = "The selected account will be added to all locations that are Checked."
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttAssignAccount
        '
        Me.buttAssignAccount.HighlightActiveButton = False
        Me.buttAssignAccount.Location = New System.Drawing.Point(314, 18)
        Me.buttAssignAccount.Name = "buttAssignAccount"
        Me.buttAssignAccount.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.buttAssignAccount.Size = New System.Drawing.Size(144, 74)
        Me.buttAssignAccount.TabIndex = 97
        Me.buttAssignAccount.Text = "Assign Account"
        Me.buttAssignAccount.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.buttAssignAccount.VisualStyleManager = Me.VisualStyleManager1
        '
        'gxAssigned
        '
        Me.gxAssigned.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxAssigned.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxAssigned.Dock = System.Windows.Forms.DockStyle.Left
        Me.gxAssigned.Location = New System.Drawing.Point(0, 0)
        Me.gxAssigned.Name = "gxAssigned"
        Me.gxAssigned.Size = New System.Drawing.Size(269, 554)
        Me.gxAssigned.TabIndex = 0
        '
        'tpAdvancedSettings
        '
        Me.tpAdvancedSettings.Controls.Add(Me.cbAlert)
        Me.tpAdvancedSettings.Controls.Add(Me.Label65)
        Me.tpAdvancedSettings.Controls.Add(Me.cbCompleteRestrition)
        Me.tpAdvancedSettings.Controls.Add(Me.txtSendOutTitle)
        Me.tpAdvancedSettings.Controls.Add(Me.Label62)
        Me.tpAdvancedSettings.Controls.Add(Me.txtContactNumber)
        Me.tpAdvancedSettings.Controls.Add(Me.Label61)
        Me.tpAdvancedSettings.Controls.Add(Me.txtContactName)
        Me.tpAdvancedSettings.Controls.Add(Me.Label60)
        Me.tpAdvancedSettings.Controls.Add(Me.txtSendOutInfo)
        Me.tpAdvancedSettings.Controls.Add(Me.Label59)
        Me.tpAdvancedSettings.Controls.Add(Me.txtWebpageLink)
        Me.tpAdvancedSettings.Controls.Add(Me.Label58)
        Me.tpAdvancedSettings.Controls.Add(Me.Label57)
        Me.tpAdvancedSettings.Controls.Add(Me.gxStates)
        Me.tpAdvancedSettings.Location = New System.Drawing.Point(1, 39)
        Me.tpAdvancedSettings.Name = "tpAdvancedSettings"
        Me.tpAdvancedSettings.Size = New System.Drawing.Size(626, 554)
        Me.tpAdvancedSettings.TabStop = True
        Me.tpAdvancedSettings.Text = "Advanced Settings"
        '
        'cbAlert
        '
        Me.cbAlert.BackColor = System.Drawing.Color.Transparent
        Me.cbAlert.Location = New System.Drawing.Point(168, 417)
        Me.cbAlert.Name = "cbAlert"
        Me.cbAlert.Size = New System.Drawing.Size(196, 20)
        Me.cbAlert.TabIndex = 20
        Me.cbAlert.Text = "Alert on sendout"
        Me.cbAlert.UseVisualStyleBackColor = False
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Location = New System.Drawing.Point(174, 373)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(137, 30)
        Me.Label65.TabIndex = 19
        Me.Label65.Text = "**Only certain people will be able to close these calls"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbCompleteRestrition
        '
        Me.cbCompleteRestrition.BackColor = System.Drawing.Color.Transparent
        Me.cbCompleteRestrition.Location = New System.Drawing.Point(168, 355)
        Me.cbCompleteRestrition.Name = "cbCompleteRestrition"
        Me.cbCompleteRestrition.Size = New System.Drawing.Size(196, 20)
        Me.cbCompleteRestrition.TabIndex = 18
        Me.cbCompleteRestrition.Text = "Complete Restriction"
        Me.cbCompleteRestrition.UseVisualStyleBackColor = False
        '
        'txtSendOutTitle
        '
        Me.txtSendOutTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSendOutTitle.BackColor = System.Drawing.Color.AliceBlue
        Me.txtSendOutTitle.Location = New System.Drawing.Point(168, 140)
        Me.txtSendOutTitle.Name = "txtSendOutTitle"
        Me.txtSendOutTitle.Size = New System.Drawing.Size(450, 20)
        Me.txtSendOutTitle.TabIndex = 15
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Location = New System.Drawing.Point(169, 125)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(156, 16)
        Me.Label62.TabIndex = 14
        Me.Label62.Text = "Sendout Title"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContactNumber
        '
        Me.txtContactNumber.BackColor = System.Drawing.Color.AliceBlue
        Me.txtContactNumber.Location = New System.Drawing.Point(343, 49)
        Me.txtContactNumber.Name = "txtContactNumber"
        Me.txtContactNumber.Size = New System.Drawing.Size(143, 20)
        Me.txtContactNumber.TabIndex = 13
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Location = New System.Drawing.Point(357, 33)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(117, 16)
        Me.Label61.TabIndex = 12
        Me.Label61.Text = "Contact Number"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContactName
        '
        Me.txtContactName.BackColor = System.Drawing.Color.AliceBlue
        Me.txtContactName.Location = New System.Drawing.Point(168, 49)
        Me.txtContactName.Name = "txtContactName"
        Me.txtContactName.Size = New System.Drawing.Size(143, 20)
        Me.txtContactName.TabIndex = 11
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Location = New System.Drawing.Point(182, 33)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(100, 16)
        Me.Label60.TabIndex = 10
        Me.Label60.Text = "Contact Name"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSendOutInfo
        '
        Me.txtSendOutInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSendOutInfo.BackColor = System.Drawing.Color.AliceBlue
        Me.txtSendOutInfo.Location = New System.Drawing.Point(168, 181)
        Me.txtSendOutInfo.Multiline = True
        Me.txtSendOutInfo.Name = "txtSendOutInfo"
        Me.txtSendOutInfo.Size = New System.Drawing.Size(450, 119)
        Me.txtSendOutInfo.TabIndex = 9
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Location = New System.Drawing.Point(169, 165)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(156, 16)
        Me.Label59.TabIndex = 8
        Me.Label59.Text = "Sendout Information"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWebpageLink
        '
        Me.txtWebpageLink.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWebpageLink.BackColor = System.Drawing.Color.AliceBlue
        Me.txtWebpageLink.Location = New System.Drawing.Point(168, 90)
        Me.txtWebpageLink.Name = "txtWebpageLink"
        Me.txtWebpageLink.Size = New System.Drawing.Size(450, 20)
        Me.txtWebpageLink.TabIndex = 7
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Location = New System.Drawing.Point(182, 74)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(156, 16)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "Webpage Link"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Location = New System.Drawing.Point(16, 5)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(93, 16)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "States"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gxStates
        '
        Me.gxStates.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxStates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gxStates.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxStates.Location = New System.Drawing.Point(3, 21)
        Me.gxStates.Name = "gxStates"
        Me.gxStates.Size = New System.Drawing.Size(159, 529)
        Me.gxStates.TabIndex = 1
        '
        'tpAdmin
        '
        Me.tpAdmin.Controls.Add(Me.Button1)
        Me.tpAdmin.Controls.Add(Me.buttAdmin_Create_Accounts)
        Me.tpAdmin.Controls.Add(Me.txtGroupUID)
        Me.tpAdmin.Controls.Add(Me.Label82)
        Me.tpAdmin.Controls.Add(Me.buttForce_Has_Site_Update)
        Me.tpAdmin.Controls.Add(Me.cbHasSites)
        Me.tpAdmin.Controls.Add(Me.txtUID)
        Me.tpAdmin.Controls.Add(Me.Label72)
        Me.tpAdmin.Controls.Add(Me.txtAccount_ID)
        Me.tpAdmin.Controls.Add(Me.Label69)
        Me.tpAdmin.Location = New System.Drawing.Point(1, 39)
        Me.tpAdmin.Name = "tpAdmin"
        Me.tpAdmin.Size = New System.Drawing.Size(626, 554)
        Me.tpAdmin.TabStop = True
        Me.tpAdmin.Text = "Admin"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 422)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(124, 59)
        Me.Button1.TabIndex = 64
        Me.Button1.Text = "Don't Press"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'buttAdmin_Create_Accounts
        '
        Me.buttAdmin_Create_Accounts.Location = New System.Drawing.Point(16, 344)
        Me.buttAdmin_Create_Accounts.Name = "buttAdmin_Create_Accounts"
        Me.buttAdmin_Create_Accounts.Size = New System.Drawing.Size(124, 59)
        Me.buttAdmin_Create_Accounts.TabIndex = 63
        Me.buttAdmin_Create_Accounts.Text = "Create this Account for all locations"
        Me.buttAdmin_Create_Accounts.UseVisualStyleBackColor = True
        '
        'txtGroupUID
        '
        Me.txtGroupUID.BackColor = System.Drawing.Color.AliceBlue
        Me.txtGroupUID.Location = New System.Drawing.Point(16, 160)
        Me.txtGroupUID.Name = "txtGroupUID"
        Me.txtGroupUID.Size = New System.Drawing.Size(331, 20)
        Me.txtGroupUID.TabIndex = 61
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Location = New System.Drawing.Point(18, 144)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(158, 16)
        Me.Label82.TabIndex = 62
        Me.Label82.Text = "Group UID"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttForce_Has_Site_Update
        '
        Me.buttForce_Has_Site_Update.Location = New System.Drawing.Point(26, 261)
        Me.buttForce_Has_Site_Update.Name = "buttForce_Has_Site_Update"
        Me.buttForce_Has_Site_Update.Size = New System.Drawing.Size(119, 23)
        Me.buttForce_Has_Site_Update.TabIndex = 60
        Me.buttForce_Has_Site_Update.Text = "Force Update"
        Me.buttForce_Has_Site_Update.UseVisualStyleBackColor = True
        Me.buttForce_Has_Site_Update.Visible = False
        '
        'cbHasSites
        '
        Me.cbHasSites.AutoCheck = False
        Me.cbHasSites.AutoSize = True
        Me.cbHasSites.BackColor = System.Drawing.Color.Transparent
        Me.cbHasSites.Location = New System.Drawing.Point(21, 234)
        Me.cbHasSites.Name = "cbHasSites"
        Me.cbHasSites.Size = New System.Drawing.Size(71, 17)
        Me.cbHasSites.TabIndex = 59
        Me.cbHasSites.Text = "Has Sites"
        Me.cbHasSites.UseVisualStyleBackColor = False
        '
        'txtUID
        '
        Me.txtUID.BackColor = System.Drawing.Color.AliceBlue
        Me.txtUID.Location = New System.Drawing.Point(16, 103)
        Me.txtUID.Name = "txtUID"
        Me.txtUID.ReadOnly = True
        Me.txtUID.Size = New System.Drawing.Size(331, 20)
        Me.txtUID.TabIndex = 43
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Location = New System.Drawing.Point(18, 87)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(158, 16)
        Me.Label72.TabIndex = 44
        Me.Label72.Text = "UID"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtAccount_ID
        '
        Me.txtAccount_ID.BackColor = System.Drawing.Color.AliceBlue
        Me.txtAccount_ID.Location = New System.Drawing.Point(16, 48)
        Me.txtAccount_ID.Name = "txtAccount_ID"
        Me.txtAccount_ID.ReadOnly = True
        Me.txtAccount_ID.Size = New System.Drawing.Size(331, 20)
        Me.txtAccount_ID.TabIndex = 41
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Location = New System.Drawing.Point(18, 32)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(75, 16)
        Me.Label69.TabIndex = 42
        Me.Label69.Text = "Account ID"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tpField_Notes
        '
        Me.tpField_Notes.Controls.Add(Me.Label78)
        Me.tpField_Notes.Controls.Add(Me.Label77)
        Me.tpField_Notes.Controls.Add(Me.txtField_Notes)
        Me.tpField_Notes.Controls.Add(Me.Label74)
        Me.tpField_Notes.Controls.Add(Me.txtField_Notes__Static)
        Me.tpField_Notes.Controls.Add(Me.Label73)
        Me.tpField_Notes.Enabled = False
        Me.tpField_Notes.Location = New System.Drawing.Point(1, 39)
        Me.tpField_Notes.Name = "tpField_Notes"
        Me.tpField_Notes.Size = New System.Drawing.Size(626, 554)
        Me.tpField_Notes.TabStop = True
        Me.tpField_Notes.Text = "Field Notes"
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label78.Location = New System.Drawing.Point(394, 225)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(97, 178)
        Me.Label78.TabIndex = 49
        Me.Label78.Text = "Field Notes appear in the same manner as notes above but the Tech/LS will have the" & _
    " ability to change these."
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label77.Location = New System.Drawing.Point(394, 24)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(97, 172)
        Me.Label77.TabIndex = 48
        Me.Label77.Text = "These Notes will appear first when a Tech/LS views an account assigned job and und" & _
    "er a Digital Invoice."
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtField_Notes
        '
        Me.txtField_Notes.BackColor = System.Drawing.Color.Gainsboro
        Me.txtField_Notes.Enabled = False
        Me.txtField_Notes.Location = New System.Drawing.Point(8, 225)
        Me.txtField_Notes.MaxLength = 1000
        Me.txtField_Notes.Multiline = True
        Me.txtField_Notes.Name = "txtField_Notes"
        Me.txtField_Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtField_Notes.Size = New System.Drawing.Size(380, 279)
        Me.txtField_Notes.TabIndex = 47
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Location = New System.Drawing.Point(8, 199)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(205, 27)
        Me.Label74.TabIndex = 46
        Me.Label74.Text = "Field Notes"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtField_Notes__Static
        '
        Me.txtField_Notes__Static.BackColor = System.Drawing.Color.Gainsboro
        Me.txtField_Notes__Static.Enabled = False
        Me.txtField_Notes__Static.Location = New System.Drawing.Point(8, 24)
        Me.txtField_Notes__Static.MaxLength = 500
        Me.txtField_Notes__Static.Multiline = True
        Me.txtField_Notes__Static.Name = "txtField_Notes__Static"
        Me.txtField_Notes__Static.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtField_Notes__Static.Size = New System.Drawing.Size(380, 172)
        Me.txtField_Notes__Static.TabIndex = 45
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Location = New System.Drawing.Point(8, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(240, 25)
        Me.Label73.TabIndex = 44
        Me.Label73.Text = "Field Readonly Notes"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tpSites
        '
        Me.tpSites.Controls.Add(Me.cbSite_Dispatch_Allowed)
        Me.tpSites.Controls.Add(Me.gxSites)
        Me.tpSites.Controls.Add(Me.Label79)
        Me.tpSites.Controls.Add(Me.MenuStrip1)
        Me.tpSites.Enabled = False
        Me.tpSites.Location = New System.Drawing.Point(1, 39)
        Me.tpSites.Name = "tpSites"
        Me.tpSites.Size = New System.Drawing.Size(626, 554)
        Me.tpSites.TabStop = True
        Me.tpSites.Text = "Sites"
        '
        'cbSite_Dispatch_Allowed
        '
        Me.cbSite_Dispatch_Allowed.AutoSize = True
        Me.cbSite_Dispatch_Allowed.BackColor = System.Drawing.Color.Transparent
        Me.cbSite_Dispatch_Allowed.Location = New System.Drawing.Point(18, 36)
        Me.cbSite_Dispatch_Allowed.Name = "cbSite_Dispatch_Allowed"
        Me.cbSite_Dispatch_Allowed.Size = New System.Drawing.Size(190, 17)
        Me.cbSite_Dispatch_Allowed.TabIndex = 58
        Me.cbSite_Dispatch_Allowed.Text = "Dispatch Allowed to add new Sites"
        Me.cbSite_Dispatch_Allowed.UseVisualStyleBackColor = False
        '
        'gxSites
        '
        Me.gxSites.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxSites.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gxSites.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxSites.GroupByBoxVisible = False
        Me.gxSites.Location = New System.Drawing.Point(13, 95)
        Me.gxSites.Name = "gxSites"
        Me.gxSites.Size = New System.Drawing.Size(478, 454)
        Me.gxSites.TabIndex = 47
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Location = New System.Drawing.Point(15, 73)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(150, 24)
        Me.Label79.TabIndex = 48
        Me.Label79.Text = "Account Sites"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewSiteToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(626, 24)
        Me.MenuStrip1.TabIndex = 57
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'NewSiteToolStripMenuItem
        '
        Me.NewSiteToolStripMenuItem.Name = "NewSiteToolStripMenuItem"
        Me.NewSiteToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.NewSiteToolStripMenuItem.Text = "New Site"
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.cbAutoPopulateEmail)
        Me.UiTabPage3.Controls.Add(Me.txtBilling_EmailAddress)
        Me.UiTabPage3.Controls.Add(Me.Label83)
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(626, 554)
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "Billing"
        '
        'cbAutoPopulateEmail
        '
        Me.cbAutoPopulateEmail.BackColor = System.Drawing.Color.Transparent
        Me.cbAutoPopulateEmail.Location = New System.Drawing.Point(257, 28)
        Me.cbAutoPopulateEmail.Name = "cbAutoPopulateEmail"
        Me.cbAutoPopulateEmail.Size = New System.Drawing.Size(115, 60)
        Me.cbAutoPopulateEmail.TabIndex = 44
        Me.cbAutoPopulateEmail.Text = "Auto populate field on Digital Invoices"
        Me.cbAutoPopulateEmail.UseVisualStyleBackColor = False
        '
        'txtBilling_EmailAddress
        '
        Me.txtBilling_EmailAddress.BackColor = System.Drawing.Color.AliceBlue
        Me.txtBilling_EmailAddress.Location = New System.Drawing.Point(35, 47)
        Me.txtBilling_EmailAddress.Name = "txtBilling_EmailAddress"
        Me.txtBilling_EmailAddress.Size = New System.Drawing.Size(216, 20)
        Me.txtBilling_EmailAddress.TabIndex = 5
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Location = New System.Drawing.Point(37, 21)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(162, 27)
        Me.Label83.TabIndex = 43
        Me.Label83.Text = "Billing Email Address"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tpAccountLogin
        '
        Me.tpAccountLogin.Controls.Add(Me.pLogin)
        Me.tpAccountLogin.Controls.Add(Me.buttNewLogin)
        Me.tpAccountLogin.Controls.Add(Me.gxLogins)
        Me.tpAccountLogin.Location = New System.Drawing.Point(1, 39)
        Me.tpAccountLogin.Name = "tpAccountLogin"
        Me.tpAccountLogin.Size = New System.Drawing.Size(626, 554)
        Me.tpAccountLogin.TabStop = True
        Me.tpAccountLogin.Text = "Account Logins"
        '
        'pLogin
        '
        Me.pLogin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pLogin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pLogin.Controls.Add(Me.buttLogin_AllLocations)
        Me.pLogin.Controls.Add(Me.llLogin)
        Me.pLogin.Controls.Add(Me.txtLogin_PW)
        Me.pLogin.Controls.Add(Me.txtLogin_User)
        Me.pLogin.Controls.Add(Me.cmbLogin_Sources)
        Me.pLogin.Controls.Add(Me.buttCancelLogin)
        Me.pLogin.Controls.Add(Me.buttSaveLogin)
        Me.pLogin.Controls.Add(Me.Label90)
        Me.pLogin.Controls.Add(Me.Label91)
        Me.pLogin.Controls.Add(Me.Label92)
        Me.pLogin.Controls.Add(Me.Label93)
        Me.pLogin.Controls.Add(Me.Label94)
        Me.pLogin.Location = New System.Drawing.Point(134, 137)
        Me.pLogin.Name = "pLogin"
        Me.pLogin.Size = New System.Drawing.Size(259, 324)
        Me.pLogin.TabIndex = 98
        Me.pLogin.Visible = False
        '
        'buttLogin_AllLocations
        '
        Me.buttLogin_AllLocations.Location = New System.Drawing.Point(39, 216)
        Me.buttLogin_AllLocations.Name = "buttLogin_AllLocations"
        Me.buttLogin_AllLocations.Size = New System.Drawing.Size(187, 23)
        Me.buttLogin_AllLocations.TabIndex = 10
        Me.buttLogin_AllLocations.Text = "All Locations"
        Me.buttLogin_AllLocations.UseVisualStyleBackColor = True
        '
        'llLogin
        '
        Me.llLogin.AutoSize = True
        Me.llLogin.Location = New System.Drawing.Point(42, 179)
        Me.llLogin.Name = "llLogin"
        Me.llLogin.Size = New System.Drawing.Size(31, 13)
        Me.llLogin.TabIndex = 8
        Me.llLogin.TabStop = True
        Me.llLogin.Text = "www"
        '
        'txtLogin_PW
        '
        Me.txtLogin_PW.Location = New System.Drawing.Point(39, 131)
        Me.txtLogin_PW.Name = "txtLogin_PW"
        Me.txtLogin_PW.Size = New System.Drawing.Size(187, 20)
        Me.txtLogin_PW.TabIndex = 5
        '
        'txtLogin_User
        '
        Me.txtLogin_User.Location = New System.Drawing.Point(39, 88)
        Me.txtLogin_User.Name = "txtLogin_User"
        Me.txtLogin_User.Size = New System.Drawing.Size(187, 20)
        Me.txtLogin_User.TabIndex = 4
        '
        'cmbLogin_Sources
        '
        Me.cmbLogin_Sources.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLogin_Sources.FormattingEnabled = True
        Me.cmbLogin_Sources.Items.AddRange(New Object() {"", "Swoop"})
        Me.cmbLogin_Sources.Location = New System.Drawing.Point(39, 44)
        Me.cmbLogin_Sources.Name = "cmbLogin_Sources"
        Me.cmbLogin_Sources.Size = New System.Drawing.Size(187, 21)
        Me.cmbLogin_Sources.TabIndex = 2
        '
        'buttCancelLogin
        '
        Me.buttCancelLogin.Location = New System.Drawing.Point(153, 284)
        Me.buttCancelLogin.Name = "buttCancelLogin"
        Me.buttCancelLogin.Size = New System.Drawing.Size(75, 23)
        Me.buttCancelLogin.TabIndex = 1
        Me.buttCancelLogin.Text = "Cancel"
        Me.buttCancelLogin.UseVisualStyleBackColor = True
        '
        'buttSaveLogin
        '
        Me.buttSaveLogin.Location = New System.Drawing.Point(39, 284)
        Me.buttSaveLogin.Name = "buttSaveLogin"
        Me.buttSaveLogin.Size = New System.Drawing.Size(75, 23)
        Me.buttSaveLogin.TabIndex = 0
        Me.buttSaveLogin.Text = "Save"
        Me.buttSaveLogin.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.ForeColor = System.Drawing.Color.DimGray
        Me.Label90.Location = New System.Drawing.Point(42, 21)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(100, 23)
        Me.Label90.TabIndex = 3
        Me.Label90.Text = "Site"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label91
        '
        Me.Label91.ForeColor = System.Drawing.Color.DimGray
        Me.Label91.Location = New System.Drawing.Point(42, 65)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(100, 23)
        Me.Label91.TabIndex = 6
        Me.Label91.Text = "Username"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label92
        '
        Me.Label92.ForeColor = System.Drawing.Color.DimGray
        Me.Label92.Location = New System.Drawing.Point(42, 108)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(100, 23)
        Me.Label92.TabIndex = 7
        Me.Label92.Text = "Password"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(43, 163)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(190, 13)
        Me.Label93.TabIndex = 9
        Me.Label93.Text = "Please double check these are correct"
        '
        'Label94
        '
        Me.Label94.ForeColor = System.Drawing.Color.DimGray
        Me.Label94.Location = New System.Drawing.Point(42, 194)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(100, 23)
        Me.Label94.TabIndex = 11
        Me.Label94.Text = "Specific Locations"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttNewLogin
        '
        Me.buttNewLogin.HighlightActiveButton = False
        Me.buttNewLogin.Location = New System.Drawing.Point(20, 14)
        Me.buttNewLogin.Name = "buttNewLogin"
        Me.buttNewLogin.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.[Default]
        Me.buttNewLogin.Size = New System.Drawing.Size(144, 30)
        Me.buttNewLogin.TabIndex = 97
        Me.buttNewLogin.Text = "New Login"
        Me.buttNewLogin.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        Me.buttNewLogin.VisualStyleManager = Me.VisualStyleManager1
        '
        'gxLogins
        '
        Me.gxLogins.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxLogins.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gxLogins.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxLogins.GroupByBoxVisible = False
        Me.gxLogins.Location = New System.Drawing.Point(20, 50)
        Me.gxLogins.Name = "gxLogins"
        Me.gxLogins.Size = New System.Drawing.Size(478, 454)
        Me.gxLogins.TabIndex = 48
        '
        'UiTabPage6
        '
        Me.UiTabPage6.Controls.Add(Me.gxImgs)
        Me.UiTabPage6.Controls.Add(Me.MenuStrip2)
        Me.UiTabPage6.Location = New System.Drawing.Point(1, 39)
        Me.UiTabPage6.Name = "UiTabPage6"
        Me.UiTabPage6.Size = New System.Drawing.Size(626, 554)
        Me.UiTabPage6.TabStop = True
        Me.UiTabPage6.Text = "Rules: Image Requests"
        '
        'gxImgs
        '
        Me.gxImgs.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxImgs.BackColor = System.Drawing.Color.AliceBlue
        Me.gxImgs.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxImgs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxImgs.GroupByBoxVisible = False
        Me.gxImgs.Location = New System.Drawing.Point(0, 24)
        Me.gxImgs.Name = "gxImgs"
        Me.gxImgs.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.[Default]
        Me.gxImgs.Size = New System.Drawing.Size(626, 530)
        Me.gxImgs.TabIndex = 1
        Me.gxImgs.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxImgs.VisualStyleManager = Me.VisualStyleManager1
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(626, 24)
        Me.MenuStrip2.TabIndex = 58
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BeforeServiceToolStripMenuItem, Me.AfterServiceToolStripMenuItem, Me.ImageOfDocumentToolStripMenuItem, Me.LinkToolStripMenuItem, Me.IDToolStripMenuItem, Me.VINToolStripMenuItem, Me.WorkCompleteToolStripMenuItem, Me.ExistingDamageToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(124, 20)
        Me.ToolStripMenuItem1.Text = "New Image Request"
        '
        'BeforeServiceToolStripMenuItem
        '
        Me.BeforeServiceToolStripMenuItem.Name = "BeforeServiceToolStripMenuItem"
        Me.BeforeServiceToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.BeforeServiceToolStripMenuItem.Text = "Before Service"
        '
        'AfterServiceToolStripMenuItem
        '
        Me.AfterServiceToolStripMenuItem.Name = "AfterServiceToolStripMenuItem"
        Me.AfterServiceToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AfterServiceToolStripMenuItem.Text = "After Service"
        '
        'ImageOfDocumentToolStripMenuItem
        '
        Me.ImageOfDocumentToolStripMenuItem.Name = "ImageOfDocumentToolStripMenuItem"
        Me.ImageOfDocumentToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ImageOfDocumentToolStripMenuItem.Text = "Image of Document"
        '
        'LinkToolStripMenuItem
        '
        Me.LinkToolStripMenuItem.Name = "LinkToolStripMenuItem"
        Me.LinkToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LinkToolStripMenuItem.Text = "Link"
        Me.LinkToolStripMenuItem.Visible = False
        '
        'IDToolStripMenuItem
        '
        Me.IDToolStripMenuItem.Name = "IDToolStripMenuItem"
        Me.IDToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.IDToolStripMenuItem.Text = "ID"
        '
        'VINToolStripMenuItem
        '
        Me.VINToolStripMenuItem.Name = "VINToolStripMenuItem"
        Me.VINToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VINToolStripMenuItem.Text = "VIN"
        '
        'WorkCompleteToolStripMenuItem
        '
        Me.WorkCompleteToolStripMenuItem.Name = "WorkCompleteToolStripMenuItem"
        Me.WorkCompleteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.WorkCompleteToolStripMenuItem.Text = "Work Complete"
        '
        'ExistingDamageToolStripMenuItem
        '
        Me.ExistingDamageToolStripMenuItem.Name = "ExistingDamageToolStripMenuItem"
        Me.ExistingDamageToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExistingDamageToolStripMenuItem.Text = "Existing Damage"
        '
        'buttSaveChanges
        '
        Me.buttSaveChanges.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.buttSaveChanges.Enabled = False
        Me.buttSaveChanges.HighlightActiveButton = False
        Me.buttSaveChanges.Location = New System.Drawing.Point(0, 630)
        Me.buttSaveChanges.Name = "buttSaveChanges"
        Me.buttSaveChanges.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.buttSaveChanges.Office2007CustomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.buttSaveChanges.Size = New System.Drawing.Size(628, 31)
        Me.buttSaveChanges.TabIndex = 91
        Me.buttSaveChanges.Text = "Save Changes"
        Me.buttSaveChanges.Visible = False
        Me.buttSaveChanges.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'buttAddAccount
        '
        Me.buttAddAccount.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.buttAddAccount.Enabled = False
        Me.buttAddAccount.HighlightActiveButton = False
        Me.buttAddAccount.Location = New System.Drawing.Point(0, 661)
        Me.buttAddAccount.Name = "buttAddAccount"
        Me.buttAddAccount.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.buttAddAccount.Office2007CustomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.buttAddAccount.Size = New System.Drawing.Size(628, 31)
        Me.buttAddAccount.TabIndex = 93
        Me.buttAddAccount.Text = "Add Account"
        Me.buttAddAccount.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeXP
        '
        'frm_Accounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1068, 728)
        Me.Controls.Add(Me.SplitContainer1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = FILE_TAG
        Me.Text = "Account List"
        Me.pBRAVEBEX.ResumeLayout(False)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pAccountSignups.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer_AccountList.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer_AccountList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer_AccountList.ResumeLayout(False)
        CType(Me.gxAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pLocationSelection.ResumeLayout(False)
        Me.pMASearch.ResumeLayout(False)
        CType(Me.tcDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcDetails.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        CType(Me.gxShared_Locations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage2.ResumeLayout(False)
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        Me.tpRules.ResumeLayout(False)
        Me.tpRules.PerformLayout()
        CType(Me.UiGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox5.ResumeLayout(False)
        Me.UiGroupBox5.PerformLayout()
        CType(Me.UiGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox10.ResumeLayout(False)
        Me.UiGroupBox10.PerformLayout()
        CType(Me.UiGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox8.ResumeLayout(False)
        Me.UiGroupBox8.PerformLayout()
        CType(Me.UiGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox7.ResumeLayout(False)
        CType(Me.gnServicePricing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gnServicePricing.ResumeLayout(False)
        Me.gnServicePricing.PerformLayout()
        CType(Me.UiGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox4.ResumeLayout(False)
        Me.UiGroupBox4.PerformLayout()
        Me.tpDispReq.ResumeLayout(False)
        Me.tpDispReq.PerformLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage5.ResumeLayout(False)
        Me.UiTabPage5.PerformLayout()
        CType(Me.gbPay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPay.ResumeLayout(False)
        Me.gbPay.PerformLayout()
        CType(Me.UiGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox6.ResumeLayout(False)
        Me.UiTabPage4.ResumeLayout(False)
        CType(Me.UiGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox9.ResumeLayout(False)
        Me.UiGroupBox9.PerformLayout()
        Me.tpOptions.ResumeLayout(False)
        Me.tpLocationsAssigned.ResumeLayout(False)
        CType(Me.gxAssigned, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAdvancedSettings.ResumeLayout(False)
        Me.tpAdvancedSettings.PerformLayout()
        CType(Me.gxStates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAdmin.ResumeLayout(False)
        Me.tpAdmin.PerformLayout()
        Me.tpField_Notes.ResumeLayout(False)
        Me.tpField_Notes.PerformLayout()
        Me.tpSites.ResumeLayout(False)
        Me.tpSites.PerformLayout()
        CType(Me.gxSites, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.UiTabPage3.ResumeLayout(False)
        Me.UiTabPage3.PerformLayout()
        Me.tpAccountLogin.ResumeLayout(False)
        Me.pLogin.ResumeLayout(False)
        Me.pLogin.PerformLayout()
        CType(Me.gxLogins, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage6.ResumeLayout(False)
        Me.UiTabPage6.PerformLayout()
        CType(Me.gxImgs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
