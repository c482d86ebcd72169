Partial Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.buttHelp = New System.Windows.Forms.Button()
        Me.rbChangeCurrent = New System.Windows.Forms.RadioButton()
        Me.buttSchedule = New System.Windows.Forms.Button()
        Me.rbAddNew = New System.Windows.Forms.RadioButton()
        Me.gbPersonnel = New System.Windows.Forms.Panel()
        Me.lvPersonnel = New System.Windows.Forms.ListView()
        Me.chPerName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblHelp1 = New System.Windows.Forms.Label()
        Me.pAddNew = New System.Windows.Forms.Panel()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.tpSearch = New System.Windows.Forms.TabPage()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.buttStripNew = New System.Windows.Forms.Button()
        Me.buttE8 = New System.Windows.Forms.Button()
        Me.buttE7 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.buttStrip = New System.Windows.Forms.Button()
        Me.buttLocs = New System.Windows.Forms.Button()
        Me.buttAssign = New System.Windows.Forms.Button()
        Me.buttE6 = New System.Windows.Forms.Button()
        Me.buttE5 = New System.Windows.Forms.Button()
        Me.buttE4 = New System.Windows.Forms.Button()
        Me.buttE3 = New System.Windows.Forms.Button()
        Me.buttE2 = New System.Windows.Forms.Button()
        Me.buttE1 = New System.Windows.Forms.Button()
        Me.buttAlert_Outage = New System.Windows.Forms.Button()
        Me.buttMassEmail = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbCentex_Houston = New System.Windows.Forms.CheckBox()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.cmbFilter_MasterLoc = New System.Windows.Forms.ComboBox()
        Me.cbMainCenters = New System.Windows.Forms.CheckBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.txtFilterCenter = New System.Windows.Forms.TextBox()
        Me.cmbHideFilter = New System.Windows.Forms.ComboBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.cmbFilter_Title = New System.Windows.Forms.ComboBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.txtIDFilter = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.txtFilterEmail = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtHouseFilter = New System.Windows.Forms.TextBox()
        Me.txtEverythingSearch = New System.Windows.Forms.TextBox()
        Me.txtFilter = New System.Windows.Forms.TextBox()
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.cbOnlyAccess = New System.Windows.Forms.CheckBox()
        Me.cbNoDispatchers = New System.Windows.Forms.CheckBox()
        Me.cmbFilter_Location = New System.Windows.Forms.ComboBox()
        Me.buttExportPer = New System.Windows.Forms.Button()
        Me.buttEmailer = New System.Windows.Forms.Button()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.buttLoc_Filter = New System.Windows.Forms.Button()
        Me.buttFlagged_Filter = New System.Windows.Forms.Button()
        Me.tpDetail = New System.Windows.Forms.TabPage()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.tbPersonnel = New System.Windows.Forms.TabControl()
        Me.tpGeneral = New System.Windows.Forms.TabPage()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer()
        Me.buttPaste = New System.Windows.Forms.Button()
        Me.buttCopy = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.txtNameLast = New System.Windows.Forms.TextBox()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.txtNameFirst = New System.Windows.Forms.TextBox()
        Me.lblStoreUnder = New System.Windows.Forms.Label()
        Me.cmbMasterLocation = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.cmbTitle = New System.Windows.Forms.ComboBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.txtDID = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.gxAssigned_Locations = New Janus.Windows.GridEX.GridEX()
        Me.buttLocationsAssigned_Options = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cbDefaultInvis = New System.Windows.Forms.CheckBox()
        Me.cbLanmenixUser = New System.Windows.Forms.CheckBox()
        Me.cbOpt_Accounting = New System.Windows.Forms.CheckBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.cbInvis = New System.Windows.Forms.CheckBox()
        Me.cbBlockView = New System.Windows.Forms.CheckBox()
        Me.cbOpt_Operations = New System.Windows.Forms.CheckBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.buttTechColor = New System.Windows.Forms.Button()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.txtNickName = New System.Windows.Forms.TextBox()
        Me.txtHouse = New System.Windows.Forms.TextBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.buttCenter = New System.Windows.Forms.Button()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.tpContact = New System.Windows.Forms.TabPage()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.gbContactInfo = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtWorkNum = New System.Windows.Forms.TextBox()
        Me.txtPerNum = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtHomeNum = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.gbPaging = New System.Windows.Forms.Panel()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.buttHelpPulsarMobile = New System.Windows.Forms.Button()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.buttPPVID = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.buttGPSHelp = New System.Windows.Forms.Button()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.cbAlert_Outage = New System.Windows.Forms.CheckBox()
        Me.cbAlert_Pulsar = New System.Windows.Forms.CheckBox()
        Me.buttRemoveDevice = New System.Windows.Forms.Button()
        Me.buttAddDevice = New System.Windows.Forms.Button()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.cbBlockMessages = New System.Windows.Forms.CheckBox()
        Me.cbBlockLS = New System.Windows.Forms.CheckBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.cbBlockLP = New System.Windows.Forms.CheckBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.cbBlockTech = New System.Windows.Forms.CheckBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtPaging1 = New System.Windows.Forms.TextBox()
        Me.cbPageA1Type = New System.Windows.Forms.CheckBox()
        Me.cbPageAUsed1 = New System.Windows.Forms.CheckBox()
        Me.cbPageA4Type = New System.Windows.Forms.CheckBox()
        Me.txtPaging2 = New System.Windows.Forms.TextBox()
        Me.cbPageA3Type = New System.Windows.Forms.CheckBox()
        Me.cbPageAUsed2 = New System.Windows.Forms.CheckBox()
        Me.cbPageA2Type = New System.Windows.Forms.CheckBox()
        Me.txtPaging3 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cbPageAUsed3 = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPaging4 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbPageAUsed4 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbGPS_Enable = New System.Windows.Forms.CheckBox()
        Me.lvDevices = New System.Windows.Forms.ListView()
        Me.device_chID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.device_chTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.device_chNumber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.device_chEmail = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tpPayroll = New System.Windows.Forms.TabPage()
        Me.gbPayroll = New System.Windows.Forms.Panel()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.txtLaborTC2 = New System.Windows.Forms.TextBox()
        Me.txtLaborTC5 = New System.Windows.Forms.TextBox()
        Me.txtLaborTC4 = New System.Windows.Forms.TextBox()
        Me.txtLaborTC3 = New System.Windows.Forms.TextBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.txtLaborTC1 = New System.Windows.Forms.TextBox()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.txtPickTC2 = New System.Windows.Forms.TextBox()
        Me.txtPickTC5 = New System.Windows.Forms.TextBox()
        Me.txtPickTC4 = New System.Windows.Forms.TextBox()
        Me.txtPickTC3 = New System.Windows.Forms.TextBox()
        Me.txtPickTC1 = New System.Windows.Forms.TextBox()
        Me.lvTC = New System.Windows.Forms.ListView()
        Me.chTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTimeCode = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRange = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.buttExportPayroll = New System.Windows.Forms.Button()
        Me.cbIncludePer = New System.Windows.Forms.CheckBox()
        Me.cbexcludeAccounts = New System.Windows.Forms.CheckBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.txtIncreaseAmt = New System.Windows.Forms.TextBox()
        Me.buttDecreasePay = New System.Windows.Forms.Button()
        Me.buttIncreasePay = New System.Windows.Forms.Button()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.txtTaxable = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.txtNonTaxable = New System.Windows.Forms.TextBox()
        Me.txtEDUPickTC1 = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txtEDUPickTC3 = New System.Windows.Forms.TextBox()
        Me.txtEDUPickTC4 = New System.Windows.Forms.TextBox()
        Me.txtEDUPickTC5 = New System.Windows.Forms.TextBox()
        Me.txtEDUPickTC2 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txtEDUCDUTC1 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txtEDUCDUTC3 = New System.Windows.Forms.TextBox()
        Me.txtEDUCDUTC4 = New System.Windows.Forms.TextBox()
        Me.txtEDUCDUTC5 = New System.Windows.Forms.TextBox()
        Me.txtEDUCDUTC2 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtATireTC1 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtATireTC3 = New System.Windows.Forms.TextBox()
        Me.txtATireTC4 = New System.Windows.Forms.TextBox()
        Me.txtATireTC5 = New System.Windows.Forms.TextBox()
        Me.txtATireTC2 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.cmbDayOfWeek = New System.Windows.Forms.ComboBox()
        Me.cmbTCLocs = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtLabor = New System.Windows.Forms.TextBox()
        Me.txtCoreTC1 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtCoreTC3 = New System.Windows.Forms.TextBox()
        Me.txtParts = New System.Windows.Forms.TextBox()
        Me.txtCoreTC4 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtCoreTC5 = New System.Windows.Forms.TextBox()
        Me.txtLS = New System.Windows.Forms.TextBox()
        Me.txtCoreTC2 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.buttCDUEDU = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.buttPickEDU = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtPickEDU = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtTireTC1 = New System.Windows.Forms.TextBox()
        Me.txtCDUEDU = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtTireTC3 = New System.Windows.Forms.TextBox()
        Me.txtPick = New System.Windows.Forms.TextBox()
        Me.txtTireTC4 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtTireTC5 = New System.Windows.Forms.TextBox()
        Me.txtOOA = New System.Windows.Forms.TextBox()
        Me.txtTireTC2 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtHolHaz = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtDead = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtGOA = New System.Windows.Forms.TextBox()
        Me.txtAccountTC1 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtAccountTC3 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtAccountTC4 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtAccountTC5 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtAccountTC2 = New System.Windows.Forms.TextBox()
        Me.txtMedDutyTC2 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtMedDutyTC5 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtMedDutyTC4 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtMedDutyTC3 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtMedDutyTC1 = New System.Windows.Forms.TextBox()
        Me.tpPayrollv2 = New System.Windows.Forms.TabPage()
        Me.gxPayroll = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.NewEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplaceExisitingWithCurrentPayrollToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AllFromATechToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteCopiedEntriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tpAccess = New System.Windows.Forms.TabPage()
        Me.tcAccess = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.SplitContainer11 = New System.Windows.Forms.SplitContainer()
        Me.pNewAccess = New System.Windows.Forms.Panel()
        Me.SplitContainer12 = New System.Windows.Forms.SplitContainer()
        Me.lvProfiles = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.buttAccess_Wizard = New System.Windows.Forms.Button()
        Me.cmbProfiles = New System.Windows.Forms.ComboBox()
        Me.buttDisplay_Access = New System.Windows.Forms.Button()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.buttApplytoall = New System.Windows.Forms.Button()
        Me.cmbProfile_NoAss = New System.Windows.Forms.ComboBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.cmbAC_Cat = New System.Windows.Forms.ComboBox()
        Me.gbLoginPW = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.buttFetchUser = New System.Windows.Forms.Button()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.txtLoginName = New System.Windows.Forms.TextBox()
        Me.buttResetPassword = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.cbAccess__Change_Options = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.cbAccess__Loc_Overrides = New System.Windows.Forms.CheckBox()
        Me.tpAccessV2 = New System.Windows.Forms.TabPage()
        Me.tpSkillSets = New System.Windows.Forms.TabPage()
        Me.tpHistory = New System.Windows.Forms.TabPage()
        Me.pHE = New System.Windows.Forms.Panel()
        Me.tpChanges = New System.Windows.Forms.TabPage()
        Me.tpLoggedCalls = New System.Windows.Forms.TabPage()
        Me.SplitContainer10 = New System.Windows.Forms.SplitContainer()
        Me.lvLoggedAct = New System.Windows.Forms.ListView()
        Me.act_chDateTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.act_chAction = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.act_chCallsEntered = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.act_buttRefreshAct = New System.Windows.Forms.Button()
        Me.act_dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.tpAdvanced = New System.Windows.Forms.TabPage()
        Me.buttLoadAdvanced = New System.Windows.Forms.Button()
        Me.com_pEdit = New System.Windows.Forms.TabControl()
        Me.wu_tpPrev_Write_Ups = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.wu_buttNew_Write_Up = New System.Windows.Forms.Button()
        Me.wu_pEdit = New System.Windows.Forms.PictureBox()
        Me.wu_lvWrite_Ups = New System.Windows.Forms.ListView()
        Me.chWU_Vio_Loc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWU_Date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWU_Reason = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWU_Prev_Warn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWU_Prev_Warn_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWU_Act_Taken = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWU_Act_Taken_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWU_Act_Taken_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWU_Act_Taken_3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWU_Act_Taken_4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWU_Man_Desc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWU_Wit_Desc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWU_Emp_Rem = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.wu_tpCall_Evaluation = New System.Windows.Forms.TabPage()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.cmon__txtExceptional_Call_Info = New System.Windows.Forms.TextBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.cmon__txtEval_Req = New System.Windows.Forms.TextBox()
        Me.cmon__buttNew_Evaluation = New System.Windows.Forms.Button()
        Me.cmon_pEdit = New System.Windows.Forms.PictureBox()
        Me.cmon__lvEvaluations = New System.Windows.Forms.ListView()
        Me.chEval_by = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chEval_Date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPer_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chApp_Con = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSpeach = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCall_Open = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCall_Close = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chListening = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQuestions = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAcc_Info = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chVerification = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chEscalation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRespect = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chProcedure = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chDisposition = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCrit_Info = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTotals = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRequirements = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCust_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chExc_Job_cb = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chExc_Job_Info = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.per_tpExtra_Info = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.extra_pEdit = New System.Windows.Forms.PictureBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.per_txtEm_Con_Name = New System.Windows.Forms.TextBox()
        Me.per_txtSS_Num = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.per_txtEm_Con_Number = New System.Windows.Forms.TextBox()
        Me.per_txtDL_Num = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.per_txtPhone = New System.Windows.Forms.TextBox()
        Me.per_txtAddress = New System.Windows.Forms.TextBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.per_txtState = New System.Windows.Forms.TextBox()
        Me.per_txtCity = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.tpConnect = New System.Windows.Forms.TabPage()
        Me.buttEmail_LORRILIA = New System.Windows.Forms.Button()
        Me.buttFetchTNLInfo = New System.Windows.Forms.Button()
        Me.pCreateAccount = New System.Windows.Forms.Panel()
        Me.buttCreateTNLAccount = New System.Windows.Forms.Button()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.pTNLDetails = New System.Windows.Forms.Panel()
        Me.buttIssueNewKey = New System.Windows.Forms.Button()
        Me.txtTNLAccount = New System.Windows.Forms.TextBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.txtTNLActivation = New System.Windows.Forms.TextBox()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.tpPics = New System.Windows.Forms.TabPage()
        Me.buttDownload_Veh = New System.Windows.Forms.Button()
        Me.buttDownloadHead = New System.Windows.Forms.Button()
        Me.pbVeh = New System.Windows.Forms.PictureBox()
        Me.pbHead = New System.Windows.Forms.PictureBox()
        Me.buttOrderCard = New System.Windows.Forms.Button()
        Me.buttNewVeh = New System.Windows.Forms.Button()
        Me.buttNewHeadshot = New System.Windows.Forms.Button()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.tpMobileApp = New System.Windows.Forms.TabPage()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.cmbSquareCC = New System.Windows.Forms.ComboBox()
        Me.buttAdminSetting = New System.Windows.Forms.Button()
        Me.buttLogRequest = New System.Windows.Forms.Button()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.cbApp__AutoSendSurvey = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.cbApp__Disable_ETA_Updates = New System.Windows.Forms.CheckBox()
        Me.cbApp__Disable_Add_New_Call = New System.Windows.Forms.CheckBox()
        Me.cbApp__Disable_EL_View = New System.Windows.Forms.CheckBox()
        Me.cbApp__Disable_Direct_Tech = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cbApp__Void = New System.Windows.Forms.CheckBox()
        Me.cbApp__Disable_Cancel = New System.Windows.Forms.CheckBox()
        Me.cbApp__Disable_Quote = New System.Windows.Forms.CheckBox()
        Me.cbApp__Disable_GOA = New System.Windows.Forms.CheckBox()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.cbApp__UberMode = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbApp__Section_Digitals = New System.Windows.Forms.CheckBox()
        Me.cbApp__Section_Events_All = New System.Windows.Forms.CheckBox()
        Me.cbApp__Section_Events_My = New System.Windows.Forms.CheckBox()
        Me.cbApp__Section_Comms__T2T = New System.Windows.Forms.CheckBox()
        Me.cbApp__Section_Comms__LocChat = New System.Windows.Forms.CheckBox()
        Me.cbApp__Reports_Snaps = New System.Windows.Forms.CheckBox()
        Me.cbApp__Section_Reports = New System.Windows.Forms.CheckBox()
        Me.cbApp__Section_Map = New System.Windows.Forms.CheckBox()
        Me.cbApp__Section_Schedule = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.cbApp__PPMobile = New System.Windows.Forms.CheckBox()
        Me.cmbApp__PPTCIgnore3 = New System.Windows.Forms.ComboBox()
        Me.cmbApp__PPTCIgnore2 = New System.Windows.Forms.ComboBox()
        Me.cmbApp__PPTCIgnore1 = New System.Windows.Forms.ComboBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.cbApp__Ignore_PP = New System.Windows.Forms.CheckBox()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.cbApp__Access_While_Scheduled = New System.Windows.Forms.CheckBox()
        Me.buttAnalyse_Device = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblApp__Status = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.lblApp__Last_Updated = New System.Windows.Forms.Label()
        Me.lblApp__Version = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.buttShowDeviceID = New System.Windows.Forms.Button()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.cmbApp__GPS_Rate = New System.Windows.Forms.ComboBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.cbActivate_GPS = New System.Windows.Forms.CheckBox()
        Me.txtGPS_Device = New System.Windows.Forms.TextBox()
        Me.lblDevice_ID = New System.Windows.Forms.Label()
        Me.cbApp__GPS_Killer = New System.Windows.Forms.CheckBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.cbApp__Vehicle_Selection = New System.Windows.Forms.CheckBox()
        Me.lblApp__Digital = New System.Windows.Forms.Label()
        Me.cmbApp__Invoicing_Book = New System.Windows.Forms.ComboBox()
        Me.buttSendLink = New System.Windows.Forms.Button()
        Me.cmbApp__Vehicle_Group = New System.Windows.Forms.ComboBox()
        Me.cmbApp__Pricing_Group = New System.Windows.Forms.ComboBox()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.cbApp__Block_Picks = New System.Windows.Forms.CheckBox()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.cbApp__Block_LS = New System.Windows.Forms.CheckBox()
        Me.cbApp__Block_Roadside = New System.Windows.Forms.CheckBox()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.txtApp__Invoice_Group = New System.Windows.Forms.TextBox()
        Me.buttAllowedDevices = New System.Windows.Forms.Button()
        Me.txtApp__Vehicle_Group = New System.Windows.Forms.TextBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.txtApp__Pricing_Group = New System.Windows.Forms.TextBox()
        Me.cbApp__AutoSend_Pal_Track = New System.Windows.Forms.CheckBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.cbApp__Drive_Lock = New System.Windows.Forms.CheckBox()
        Me.cbApp__Enable = New System.Windows.Forms.CheckBox()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cbHideFromSchedule = New System.Windows.Forms.CheckBox()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.buttDisableTech = New System.Windows.Forms.Button()
        Me.buttStoreEmp = New System.Windows.Forms.Button()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.tpAdmin = New System.Windows.Forms.TabPage()
        Me.pAdmin = New System.Windows.Forms.Panel()
        Me.buttResetIndexes = New System.Windows.Forms.Button()
        Me.pAccessLvls = New System.Windows.Forms.Panel()
        Me.pOldAccess = New System.Windows.Forms.Panel()
        Me.cmbAccess = New System.Windows.Forms.ComboBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lvAccessLevels = New System.Windows.Forms.ListView()
        Me.chSecTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label99 = New System.Windows.Forms.Label()
        Me.buttOldAccess = New System.Windows.Forms.Button()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.buttApplyLocs = New System.Windows.Forms.Button()
        Me.buttFlagAccounted = New System.Windows.Forms.Button()
        Me.txtJOBOXID = New System.Windows.Forms.TextBox()
        Me.cbTrace_User = New System.Windows.Forms.CheckBox()
        Me.cmbAccounts = New System.Windows.Forms.ComboBox()
        Me.buttQueryPhone = New System.Windows.Forms.Button()
        Me.buttManageUnits = New System.Windows.Forms.Button()
        Me.txtEmpID = New System.Windows.Forms.TextBox()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.txtUID = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.tpLanmenix = New System.Windows.Forms.TabPage()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.lanmenix__txtFraction = New System.Windows.Forms.TextBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.lanmenix__txtFee = New System.Windows.Forms.TextBox()
        Me.pVis = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.buttAddNew = New System.Windows.Forms.Button()
        Me.buttUpdate = New System.Windows.Forms.Button()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.buttStorage_Search = New System.Windows.Forms.Button()
        Me.txtStorage_Filter = New System.Windows.Forms.TextBox()
        Me.buttUnStore = New System.Windows.Forms.Button()
        Me.cmbStorage_Loc = New System.Windows.Forms.ComboBox()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.cmbStorage_MA = New System.Windows.Forms.ComboBox()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.gxStored = New Janus.Windows.GridEX.GridEX()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbPersonnel.SuspendLayout()
        Me.pAddNew.SuspendLayout()
        Me.tcMain.SuspendLayout()
        Me.tpSearch.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tpDetail.SuspendLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.tbPersonnel.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.SplitContainer7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        CType(Me.gxAssigned_Locations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.tpContact.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.gbContactInfo.SuspendLayout()
        Me.gbPaging.SuspendLayout()
        Me.tpPayroll.SuspendLayout()
        Me.gbPayroll.SuspendLayout()
        Me.tpPayrollv2.SuspendLayout()
        CType(Me.gxPayroll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.tpAccess.SuspendLayout()
        Me.tcAccess.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.SplitContainer11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer11.Panel1.SuspendLayout()
        Me.SplitContainer11.Panel2.SuspendLayout()
        Me.SplitContainer11.SuspendLayout()
        Me.pNewAccess.SuspendLayout()
        CType(Me.SplitContainer12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer12.Panel1.SuspendLayout()
        Me.SplitContainer12.Panel2.SuspendLayout()
        Me.SplitContainer12.SuspendLayout()
        Me.gbLoginPW.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.tpHistory.SuspendLayout()
        Me.tpLoggedCalls.SuspendLayout()
        CType(Me.SplitContainer10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer10.Panel1.SuspendLayout()
        Me.SplitContainer10.Panel2.SuspendLayout()
        Me.SplitContainer10.SuspendLayout()
        Me.tpAdvanced.SuspendLayout()
        Me.com_pEdit.SuspendLayout()
        Me.wu_tpPrev_Write_Ups.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.wu_pEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.wu_tpCall_Evaluation.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.cmon_pEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.per_tpExtra_Info.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.extra_pEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpConnect.SuspendLayout()
        Me.pCreateAccount.SuspendLayout()
        Me.pTNLDetails.SuspendLayout()
        Me.tpPics.SuspendLayout()
        CType(Me.pbVeh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpMobileApp.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tpAdmin.SuspendLayout()
        Me.pAdmin.SuspendLayout()
        Me.pAccessLvls.SuspendLayout()
        Me.pOldAccess.SuspendLayout()
        Me.tpLanmenix.SuspendLayout()
        Me.pVis.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gxStored, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.tcMain)
        Me.SplitContainer2.Panel2MinSize = 528
        Me.SplitContainer2.Size = New System.Drawing.Size(1010, 665)
        Me.SplitContainer2.SplitterDistance = 477
        Me.SplitContainer2.TabIndex = 88
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.gbPersonnel)
        Me.SplitContainer3.Panel2.Controls.Add(Me.pAddNew)
        Me.SplitContainer3.Size = New System.Drawing.Size(477, 665)
        Me.SplitContainer3.SplitterDistance = 107
        Me.SplitContainer3.TabIndex = 86
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.buttHelp)
        Me.Panel1.Controls.Add(Me.rbChangeCurrent)
        Me.Panel1.Controls.Add(Me.buttSchedule)
        Me.Panel1.Controls.Add(Me.rbAddNew)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(477, 107)
        Me.Panel1.TabIndex = 85
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "I want to?"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttHelp
        '
        Me.buttHelp.BackColor = System.Drawing.Color.White
        Me.buttHelp.ForeColor = System.Drawing.Color.DodgerBlue
        Me.buttHelp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttHelp.Location = New System.Drawing.Point(311, 23)
        Me.buttHelp.Name = "buttHelp"
        Me.buttHelp.Size = New System.Drawing.Size(82, 49)
        Me.buttHelp.TabIndex = 84
        Me.buttHelp.Text = "Need Help?"
        Me.buttHelp.UseVisualStyleBackColor = False
        Me.buttHelp.Visible = False
        '
        'rbChangeCurrent
        '
        Me.rbChangeCurrent.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbChangeCurrent.Checked = True
        Me.rbChangeCurrent.Location = New System.Drawing.Point(41, 20)
        Me.rbChangeCurrent.Name = "rbChangeCurrent"
        Me.rbChangeCurrent.Size = New System.Drawing.Size(264, 27)
        Me.rbChangeCurrent.TabIndex = 17
        Me.rbChangeCurrent.TabStop = True
        Me.rbChangeCurrent.Text = "Change someone who is already in the system."
        Me.rbChangeCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbChangeCurrent.UseVisualStyleBackColor = True
        '
        'buttSchedule
        '
        Me.buttSchedule.Location = New System.Drawing.Point(41, 72)
        Me.buttSchedule.Name = "buttSchedule"
        Me.buttSchedule.Size = New System.Drawing.Size(264, 23)
        Me.buttSchedule.TabIndex = 16
        Me.buttSchedule.Text = "Manage Schedules (Not Ready Yet)"
        Me.buttSchedule.UseVisualStyleBackColor = True
        Me.buttSchedule.Visible = False
        '
        'rbAddNew
        '
        Me.rbAddNew.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAddNew.Location = New System.Drawing.Point(41, 46)
        Me.rbAddNew.Name = "rbAddNew"
        Me.rbAddNew.Size = New System.Drawing.Size(264, 27)
        Me.rbAddNew.TabIndex = 18
        Me.rbAddNew.Text = "Add someone new into the system."
        Me.rbAddNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbAddNew.UseVisualStyleBackColor = True
        '
        'gbPersonnel
        '
        Me.gbPersonnel.BackColor = System.Drawing.Color.White
        Me.gbPersonnel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gbPersonnel.Controls.Add(Me.lvPersonnel)
        Me.gbPersonnel.Controls.Add(Me.lblHelp1)
        Me.gbPersonnel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbPersonnel.Location = New System.Drawing.Point(0, 0)
        Me.gbPersonnel.Name = "gbPersonnel"
        Me.gbPersonnel.Size = New System.Drawing.Size(477, 554)
        Me.gbPersonnel.TabIndex = 9
        '
        'lvPersonnel
        '
        Me.lvPersonnel.BackColor = System.Drawing.Color.AliceBlue
        Me.lvPersonnel.CheckBoxes = True
        Me.lvPersonnel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chPerName, Me.ColumnHeader6, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader7})
        Me.lvPersonnel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPersonnel.FullRowSelect = True
        Me.lvPersonnel.GridLines = True
        Me.lvPersonnel.HideSelection = False
        Me.lvPersonnel.Location = New System.Drawing.Point(0, 16)
        Me.lvPersonnel.Name = "lvPersonnel"
        Me.lvPersonnel.Size = New System.Drawing.Size(473, 534)
        Me.lvPersonnel.TabIndex = 0
        Me.lvPersonnel.UseCompatibleStateImageBehavior = False
        Me.lvPersonnel.View = System.Windows.Forms.View.Details
        '
        'chPerName
        '
        Me.chPerName.Text = "Name"
        Me.chPerName.Width = 130
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.DisplayIndex = 2
        Me.ColumnHeader6.Text = "ID (real)"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.DisplayIndex = 3
        Me.ColumnHeader8.Text = "Location"
        Me.ColumnHeader8.Width = 160
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.DisplayIndex = 4
        Me.ColumnHeader9.Text = "UID"
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.DisplayIndex = 5
        Me.ColumnHeader10.Text = "Access"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.DisplayIndex = 1
        Me.ColumnHeader7.Text = "ID"
        '
        'lblHelp1
        '
        Me.lblHelp1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHelp1.Location = New System.Drawing.Point(0, 0)
        Me.lblHelp1.Name = "lblHelp1"
        Me.lblHelp1.Size = New System.Drawing.Size(473, 16)
        Me.lblHelp1.TabIndex = 38
        Me.lblHelp1.Text = "Double click on the person you want to change."
        Me.lblHelp1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pAddNew
        '
        Me.pAddNew.BackColor = System.Drawing.Color.White
        Me.pAddNew.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pAddNew.Controls.Add(Me.Label85)
        Me.pAddNew.Controls.Add(Me.Label84)
        Me.pAddNew.Controls.Add(Me.Label83)
        Me.pAddNew.Controls.Add(Me.Label82)
        Me.pAddNew.Controls.Add(Me.Label81)
        Me.pAddNew.Controls.Add(Me.Label80)
        Me.pAddNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pAddNew.Location = New System.Drawing.Point(0, 0)
        Me.pAddNew.Name = "pAddNew"
        Me.pAddNew.Size = New System.Drawing.Size(477, 554)
        Me.pAddNew.TabIndex = 38
        Me.pAddNew.Visible = False
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(10, 48)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(376, 55)
        Me.Label85.TabIndex = 22
        Me.Label85.Text = "Fill out employee information under any of the tabs.  When you are done typing in " &
    "this employee press the ""Add New"" button located at the bottom of the screen."
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label84
        '
        Me.Label84.ForeColor = System.Drawing.Color.DarkRed
        Me.Label84.Location = New System.Drawing.Point(48, 281)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(241, 32)
        Me.Label84.TabIndex = 21
        Me.Label84.Text = "*Assigned Location (must atleast have 1 location checked)"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.ForeColor = System.Drawing.Color.DarkRed
        Me.Label83.Location = New System.Drawing.Point(48, 251)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(80, 13)
        Me.Label83.TabIndex = 20
        Me.Label83.Text = "*Employee Title"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.DarkRed
        Me.Label82.Location = New System.Drawing.Point(48, 221)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(152, 13)
        Me.Label82.TabIndex = 19
        Me.Label82.Text = "*Employee ID (must be unique)"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.Color.DarkRed
        Me.Label81.Location = New System.Drawing.Point(48, 192)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(88, 13)
        Me.Label81.TabIndex = 18
        Me.Label81.Text = "*Employee Name"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label80
        '
        Me.Label80.ForeColor = System.Drawing.Color.DarkRed
        Me.Label80.Location = New System.Drawing.Point(28, 130)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(308, 53)
        Me.Label80.TabIndex = 17
        Me.Label80.Text = "Requirements for adding a new employee.  All of the following can be found under " &
    "General tab."
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpSearch)
        Me.tcMain.Controls.Add(Me.tpDetail)
        Me.tcMain.Controls.Add(Me.TabPage1)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.Location = New System.Drawing.Point(0, 0)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(529, 665)
        Me.tcMain.TabIndex = 86
        '
        'tpSearch
        '
        Me.tpSearch.BackColor = System.Drawing.Color.Gainsboro
        Me.tpSearch.Controls.Add(Me.SplitContainer4)
        Me.tpSearch.Location = New System.Drawing.Point(4, 22)
        Me.tpSearch.Name = "tpSearch"
        Me.tpSearch.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpSearch.Size = New System.Drawing.Size(521, 639)
        Me.tpSearch.TabIndex = 0
        Me.tpSearch.Text = "Search"
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.Panel3)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.Panel6)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer4.Size = New System.Drawing.Size(515, 633)
        Me.SplitContainer4.SplitterDistance = 269
        Me.SplitContainer4.TabIndex = 34
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.buttStripNew)
        Me.Panel3.Controls.Add(Me.buttE8)
        Me.Panel3.Controls.Add(Me.buttE7)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.buttStrip)
        Me.Panel3.Controls.Add(Me.buttLocs)
        Me.Panel3.Controls.Add(Me.buttAssign)
        Me.Panel3.Controls.Add(Me.buttE6)
        Me.Panel3.Controls.Add(Me.buttE5)
        Me.Panel3.Controls.Add(Me.buttE4)
        Me.Panel3.Controls.Add(Me.buttE3)
        Me.Panel3.Controls.Add(Me.buttE2)
        Me.Panel3.Controls.Add(Me.buttE1)
        Me.Panel3.Controls.Add(Me.buttAlert_Outage)
        Me.Panel3.Controls.Add(Me.buttMassEmail)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(515, 269)
        Me.Panel3.TabIndex = 53
        '
        'buttStripNew
        '
        Me.buttStripNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttStripNew.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.buttStripNew.Location = New System.Drawing.Point(120, 134)
        Me.buttStripNew.Name = "buttStripNew"
        Me.buttStripNew.Size = New System.Drawing.Size(94, 59)
        Me.buttStripNew.TabIndex = 15
        Me.buttStripNew.Text = "StripNew"
        Me.buttStripNew.UseVisualStyleBackColor = True
        Me.buttStripNew.Visible = False
        '
        'buttE8
        '
        Me.buttE8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttE8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttE8.Location = New System.Drawing.Point(207, 205)
        Me.buttE8.Name = "buttE8"
        Me.buttE8.Size = New System.Drawing.Size(92, 25)
        Me.buttE8.TabIndex = 14
        Me.buttE8.Text = "8"
        Me.buttE8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttE8.UseVisualStyleBackColor = True
        Me.buttE8.Visible = False
        '
        'buttE7
        '
        Me.buttE7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttE7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttE7.Location = New System.Drawing.Point(208, 181)
        Me.buttE7.Name = "buttE7"
        Me.buttE7.Size = New System.Drawing.Size(92, 25)
        Me.buttE7.TabIndex = 13
        Me.buttE7.Text = "7"
        Me.buttE7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttE7.UseVisualStyleBackColor = True
        Me.buttE7.Visible = False
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.Location = New System.Drawing.Point(379, 199)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 59)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Strip"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'buttStrip
        '
        Me.buttStrip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttStrip.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.buttStrip.Location = New System.Drawing.Point(20, 61)
        Me.buttStrip.Name = "buttStrip"
        Me.buttStrip.Size = New System.Drawing.Size(94, 59)
        Me.buttStrip.TabIndex = 11
        Me.buttStrip.Text = "Strip"
        Me.buttStrip.UseVisualStyleBackColor = True
        Me.buttStrip.Visible = False
        '
        'buttLocs
        '
        Me.buttLocs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttLocs.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.buttLocs.Location = New System.Drawing.Point(20, 199)
        Me.buttLocs.Name = "buttLocs"
        Me.buttLocs.Size = New System.Drawing.Size(94, 59)
        Me.buttLocs.TabIndex = 10
        Me.buttLocs.Text = "Locs to Clipboard"
        Me.buttLocs.UseVisualStyleBackColor = True
        Me.buttLocs.Visible = False
        '
        'buttAssign
        '
        Me.buttAssign.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttAssign.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.buttAssign.Location = New System.Drawing.Point(20, 134)
        Me.buttAssign.Name = "buttAssign"
        Me.buttAssign.Size = New System.Drawing.Size(94, 59)
        Me.buttAssign.TabIndex = 9
        Me.buttAssign.Text = "Assign"
        Me.buttAssign.UseVisualStyleBackColor = True
        Me.buttAssign.Visible = False
        '
        'buttE6
        '
        Me.buttE6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttE6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttE6.Location = New System.Drawing.Point(208, 157)
        Me.buttE6.Name = "buttE6"
        Me.buttE6.Size = New System.Drawing.Size(92, 25)
        Me.buttE6.TabIndex = 7
        Me.buttE6.Text = "6"
        Me.buttE6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttE6.UseVisualStyleBackColor = True
        Me.buttE6.Visible = False
        '
        'buttE5
        '
        Me.buttE5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttE5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttE5.Location = New System.Drawing.Point(208, 133)
        Me.buttE5.Name = "buttE5"
        Me.buttE5.Size = New System.Drawing.Size(92, 25)
        Me.buttE5.TabIndex = 6
        Me.buttE5.Text = "5"
        Me.buttE5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttE5.UseVisualStyleBackColor = True
        Me.buttE5.Visible = False
        '
        'buttE4
        '
        Me.buttE4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttE4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttE4.Location = New System.Drawing.Point(208, 109)
        Me.buttE4.Name = "buttE4"
        Me.buttE4.Size = New System.Drawing.Size(92, 25)
        Me.buttE4.TabIndex = 5
        Me.buttE4.Text = "4"
        Me.buttE4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttE4.UseVisualStyleBackColor = True
        Me.buttE4.Visible = False
        '
        'buttE3
        '
        Me.buttE3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttE3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttE3.Location = New System.Drawing.Point(208, 85)
        Me.buttE3.Name = "buttE3"
        Me.buttE3.Size = New System.Drawing.Size(92, 25)
        Me.buttE3.TabIndex = 4
        Me.buttE3.Text = "3"
        Me.buttE3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttE3.UseVisualStyleBackColor = True
        Me.buttE3.Visible = False
        '
        'buttE2
        '
        Me.buttE2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttE2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttE2.Location = New System.Drawing.Point(208, 61)
        Me.buttE2.Name = "buttE2"
        Me.buttE2.Size = New System.Drawing.Size(92, 25)
        Me.buttE2.TabIndex = 3
        Me.buttE2.Text = "2"
        Me.buttE2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttE2.UseVisualStyleBackColor = True
        Me.buttE2.Visible = False
        '
        'buttE1
        '
        Me.buttE1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttE1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttE1.Location = New System.Drawing.Point(208, 37)
        Me.buttE1.Name = "buttE1"
        Me.buttE1.Size = New System.Drawing.Size(92, 25)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
