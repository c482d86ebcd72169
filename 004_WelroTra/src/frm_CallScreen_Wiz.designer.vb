Partial Class frm_CallScreen_Wiz
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_CallScreen_Wiz))
        Me.intro_label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbIntro = New System.Windows.Forms.RadioButton()
        Me.rbLocation = New System.Windows.Forms.RadioButton()
        Me.rbQuote = New System.Windows.Forms.RadioButton()
        Me.gbService = New System.Windows.Forms.GroupBox()
        Me.buttNotServiceable_Locksmith = New System.Windows.Forms.Button()
        Me.buttNotServiceable_Pick = New System.Windows.Forms.Button()
        Me.buttNotServiceable_Bat = New System.Windows.Forms.Button()
        Me.buttNotServiceable_Air = New System.Windows.Forms.Button()
        Me.buttNotServiceable_Gas = New System.Windows.Forms.Button()
        Me.buttNotServiceable_Jump = New System.Windows.Forms.Button()
        Me.buttNotServiceable_Tire = New System.Windows.Forms.Button()
        Me.buttNotServiceable_CDU = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.line5 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.line2 = New System.Windows.Forms.Label()
        Me.line1 = New System.Windows.Forms.Label()
        Me.quote_cbCDU = New System.Windows.Forms.CheckBox()
        Me.quote_cbTire = New System.Windows.Forms.CheckBox()
        Me.quote_cbJump = New System.Windows.Forms.CheckBox()
        Me.quote_cbGas = New System.Windows.Forms.CheckBox()
        Me.quote_cbAir = New System.Windows.Forms.CheckBox()
        Me.quote_cbBat = New System.Windows.Forms.CheckBox()
        Me.quote_cbPick = New System.Windows.Forms.CheckBox()
        Me.quote_cbLocksmith = New System.Windows.Forms.CheckBox()
        Me.quote_label1 = New System.Windows.Forms.Label()
        Me.quote_label11 = New System.Windows.Forms.Label()
        Me.quote_label10 = New System.Windows.Forms.Label()
        Me.quote_label9 = New System.Windows.Forms.Label()
        Me.quote_label8 = New System.Windows.Forms.Label()
        Me.quote_label7 = New System.Windows.Forms.Label()
        Me.quote_label13 = New System.Windows.Forms.Label()
        Me.quote_label4 = New System.Windows.Forms.Label()
        Me.quote_label12 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cbDiscount_EHU = New System.Windows.Forms.CheckBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.cbDiscount_EDU = New System.Windows.Forms.CheckBox()
        Me.pQuote = New System.Windows.Forms.Panel()
        Me.gbVehicle_Information = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbCarColor = New System.Windows.Forms.ComboBox()
        Me.cmbAutoYear = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.quote_label6 = New System.Windows.Forms.Label()
        Me.quote_label5 = New System.Windows.Forms.Label()
        Me.txtCarYear = New System.Windows.Forms.TextBox()
        Me.quote_label3 = New System.Windows.Forms.Label()
        Me.cmbCarModel = New System.Windows.Forms.ComboBox()
        Me.cmbCarMake = New System.Windows.Forms.ComboBox()
        Me.gbPick = New System.Windows.Forms.GroupBox()
        Me.cmbPick_Locks = New System.Windows.Forms.ComboBox()
        Me.buttCloseQuote_Proof = New System.Windows.Forms.Button()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.rbPick_Lic_No = New System.Windows.Forms.RadioButton()
        Me.rbPick_Lic_Yes = New System.Windows.Forms.RadioButton()
        Me.lp_lbl1 = New System.Windows.Forms.Label()
        Me.lp_lbl2 = New System.Windows.Forms.Label()
        Me.gbCDU_Information = New System.Windows.Forms.GroupBox()
        Me.lblKeyLocation = New System.Windows.Forms.Label()
        Me.cdu_lbl2 = New System.Windows.Forms.Label()
        Me.pbCarTrunk = New System.Windows.Forms.PictureBox()
        Me.pbCar = New System.Windows.Forms.PictureBox()
        Me.pbCarInt = New System.Windows.Forms.PictureBox()
        Me.pbCarCar = New System.Windows.Forms.PictureBox()
        Me.gbJumpstart = New System.Windows.Forms.GroupBox()
        Me.buttCloseQuote_BrokeJS = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.rbJS_Lights_No = New System.Windows.Forms.RadioButton()
        Me.rbJS_Lights_Yes = New System.Windows.Forms.RadioButton()
        Me.js_lbl1 = New System.Windows.Forms.Label()
        Me.gbGas = New System.Windows.Forms.GroupBox()
        Me.gas_lbl2 = New System.Windows.Forms.Label()
        Me.lblgas3 = New System.Windows.Forms.Label()
        Me.lblgas2 = New System.Windows.Forms.Label()
        Me.txtGasDollars = New System.Windows.Forms.TextBox()
        Me.txtGasGallons = New System.Windows.Forms.TextBox()
        Me.gas_lbl1 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.gas_rbPay_Account = New System.Windows.Forms.RadioButton()
        Me.gas_rbPay_Customer = New System.Windows.Forms.RadioButton()
        Me.gbTireChange = New System.Windows.Forms.GroupBox()
        Me.buttCloseQuote_NoLugKey = New System.Windows.Forms.Button()
        Me.pTire_CusLugKey = New System.Windows.Forms.Panel()
        Me.rbTire_CusLugKey_No = New System.Windows.Forms.RadioButton()
        Me.rbTire_CusLugKey_Yes = New System.Windows.Forms.RadioButton()
        Me.tire_lbl3 = New System.Windows.Forms.Label()
        Me.buttCloseQuote_NoSpare = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rbTire_CusLug_No = New System.Windows.Forms.RadioButton()
        Me.rbTire_CusLug_Yes = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rbTire_GoodSpare_No = New System.Windows.Forms.RadioButton()
        Me.rbTire_GoodSpare_Yes = New System.Windows.Forms.RadioButton()
        Me.tire_lbl2 = New System.Windows.Forms.Label()
        Me.tire_lbl1 = New System.Windows.Forms.Label()
        Me.gbLS = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ls_txtExtra = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ls_txtCusName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ls_txtAddress = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSpokeTo = New System.Windows.Forms.TextBox()
        Me.lblSpecialETA = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPO = New System.Windows.Forms.TextBox()
        Me.txtMem = New System.Windows.Forms.TextBox()
        Me.cmbAccount = New System.Windows.Forms.ComboBox()
        Me.lvSubArea = New System.Windows.Forms.ListView()
        Me.chIndex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chArea = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chState = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtArea = New System.Windows.Forms.TextBox()
        Me.intro_Label2 = New System.Windows.Forms.Label()
        Me.pIntro = New System.Windows.Forms.Panel()
        Me.buttNoCoverage = New System.Windows.Forms.Button()
        Me.cbVerifiedCB = New System.Windows.Forms.CheckBox()
        Me.lblSayCB = New System.Windows.Forms.Label()
        Me.cbNoCB = New System.Windows.Forms.CheckBox()
        Me.txtCB = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.buttQuote__ETA = New System.Windows.Forms.Button()
        Me.buttQuote__Price = New System.Windows.Forms.Button()
        Me.buttNeedAddress = New System.Windows.Forms.Button()
        Me.buttQuote = New System.Windows.Forms.Button()
        Me.quote_label2 = New System.Windows.Forms.Label()
        Me.pLocation = New System.Windows.Forms.Panel()
        Me.buttXLookup = New System.Windows.Forms.Button()
        Me.buttGPS = New System.Windows.Forms.Button()
        Me.txtCusName = New System.Windows.Forms.TextBox()
        Me.info_lb0 = New System.Windows.Forms.Label()
        Me.pbStar1 = New System.Windows.Forms.PictureBox()
        Me.pbStar5 = New System.Windows.Forms.PictureBox()
        Me.buttSearchCorner = New System.Windows.Forms.Button()
        Me.pbStar4 = New System.Windows.Forms.PictureBox()
        Me.buttSearchBusiness = New System.Windows.Forms.Button()
        Me.pbStar3 = New System.Windows.Forms.PictureBox()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.pbStar2 = New System.Windows.Forms.PictureBox()
        Me.txtBusiness = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.info_lbl4 = New System.Windows.Forms.Label()
        Me.rbRes = New System.Windows.Forms.RadioButton()
        Me.txtExtra = New System.Windows.Forms.TextBox()
        Me.rbBus = New System.Windows.Forms.RadioButton()
        Me.info_lblVehLoc = New System.Windows.Forms.Label()
        Me.info_lbl3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCross2 = New System.Windows.Forms.TextBox()
        Me.info_lbl2 = New System.Windows.Forms.Label()
        Me.lblZone = New System.Windows.Forms.Label()
        Me.info_lbl1 = New System.Windows.Forms.Label()
        Me.cmbZone = New System.Windows.Forms.ComboBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtCross1 = New System.Windows.Forms.TextBox()
        Me.buttAreaLookup = New System.Windows.Forms.Button()
        Me.pMap = New System.Windows.Forms.Panel()
        Me.buttResults = New System.Windows.Forms.Button()
        Me.lbResults = New System.Windows.Forms.ListBox()
        Me.cmbVehLoc = New System.Windows.Forms.ComboBox()
        Me.txtMeetAt = New System.Windows.Forms.TextBox()
        Me.buttVLoc = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.buttAddCall = New System.Windows.Forms.Button()
        Me.lblOurTime = New System.Windows.Forms.Label()
        Me.lblLocTime = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.tmrClock = New System.Windows.Forms.Timer(Me.components)
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.cbDiscount_FreePet = New System.Windows.Forms.CheckBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.cbDiscount_Marked = New System.Windows.Forms.CheckBox()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.cbDiscount_PerPolice = New System.Windows.Forms.CheckBox()
        Me.quote_buttGen = New System.Windows.Forms.Button()
        Me.pGE = New System.Windows.Forms.Panel()
        Me.ge_buttAddInfo = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ge_txtAdditional = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ge_txtCross = New System.Windows.Forms.TextBox()
        Me.ge_txtAddress = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ge_cmbService = New System.Windows.Forms.ComboBox()
        Me.ge_txtPO4 = New System.Windows.Forms.TextBox()
        Me.ge_txtPO3 = New System.Windows.Forms.TextBox()
        Me.ge_txtPO2 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ge_lblETA = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ge_cmbCarColor = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ge_txtYear = New System.Windows.Forms.TextBox()
        Me.ge_cmbCarModel = New System.Windows.Forms.ComboBox()
        Me.ge_cmbCarMake = New System.Windows.Forms.ComboBox()
        Me.ge_txtPO1 = New System.Windows.Forms.TextBox()
        Me.ge_txtCallBack = New System.Windows.Forms.TextBox()
        Me.ge_txtArea = New System.Windows.Forms.TextBox()
        Me.ge_lvArea = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ge_txtMem = New System.Windows.Forms.TextBox()
        Me.ge_txtCusName = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.gbService.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.pQuote.SuspendLayout()
        Me.gbVehicle_Information.SuspendLayout()
        Me.gbPick.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.gbCDU_Information.SuspendLayout()
        CType(Me.pbCarTrunk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCarInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCarCar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbJumpstart.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.gbGas.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.gbTireChange.SuspendLayout()
        Me.pTire_CusLugKey.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.gbLS.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pIntro.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pLocation.SuspendLayout()
        CType(Me.pbStar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbStar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbStar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbStar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbStar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pMap.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.pGE.SuspendLayout()
        Me.SuspendLayout()
        '
        'intro_label1
        '
        Me.intro_label1.BackColor = System.Drawing.Color.Beige
        Me.intro_label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.intro_label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.intro_label1.Location = New System.Drawing.Point(3, 4)
        Me.intro_label1.Name = "intro_label1"
        Me.intro_label1.Size = New System.Drawing.Size(903, 26)
        Me.intro_label1.TabIndex = 0
        Me.intro_label1.Text = "Say: Thank you for selecting TalvaDex, this is xxx, May I have the number you a" & _
            "re calling from incase we get disconnected?"
        Me.intro_label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.rbIntro)
        Me.Panel1.Controls.Add(Me.rbLocation)
        Me.Panel1.Controls.Add(Me.rbQuote)
        Me.Panel1.Location = New System.Drawing.Point(1, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(111, 84)
        Me.Panel1.TabIndex = 1
        '
        'rbIntro
        '
        Me.rbIntro.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbIntro.BackColor = System.Drawing.Color.DodgerBlue
        Me.rbIntro.Checked = True
        Me.rbIntro.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rbIntro.Location = New System.Drawing.Point(3, 3)
        Me.rbIntro.Name = "rbIntro"
        Me.rbIntro.Size = New System.Drawing.Size(101, 24)
        Me.rbIntro.TabIndex = 0
        Me.rbIntro.TabStop = True
        Me.rbIntro.Text = "Intro"
        Me.rbIntro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbIntro.UseVisualStyleBackColor = False
        '
        'rbLocation
        '
        Me.rbLocation.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbLocation.BackColor = System.Drawing.Color.AliceBlue
        Me.rbLocation.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rbLocation.Location = New System.Drawing.Point(3, 55)
        Me.rbLocation.Name = "rbLocation"
        Me.rbLocation.Size = New System.Drawing.Size(101, 24)
        Me.rbLocation.TabIndex = 2
        Me.rbLocation.Text = "Location"
        Me.rbLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbLocation.UseVisualStyleBackColor = False
        '
        'rbQuote
        '
        Me.rbQuote.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbQuote.BackColor = System.Drawing.Color.AliceBlue
        Me.rbQuote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rbQuote.Location = New System.Drawing.Point(3, 29)
        Me.rbQuote.Name = "rbQuote"
        Me.rbQuote.Size = New System.Drawing.Size(101, 24)
        Me.rbQuote.TabIndex = 0
        Me.rbQuote.Text = "Quote"
        Me.rbQuote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbQuote.UseVisualStyleBackColor = False
        '
        'gbService
        '
        Me.gbService.Controls.Add(Me.buttNotServiceable_Locksmith)
        Me.gbService.Controls.Add(Me.buttNotServiceable_Pick)
        Me.gbService.Controls.Add(Me.buttNotServiceable_Bat)
        Me.gbService.Controls.Add(Me.buttNotServiceable_Air)
        Me.gbService.Controls.Add(Me.buttNotServiceable_Gas)
        Me.gbService.Controls.Add(Me.buttNotServiceable_Jump)
        Me.gbService.Controls.Add(Me.buttNotServiceable_Tire)
        Me.gbService.Controls.Add(Me.buttNotServiceable_CDU)
        Me.gbService.Controls.Add(Me.Panel2)
        Me.gbService.Controls.Add(Me.quote_label1)
        Me.gbService.Controls.Add(Me.quote_label11)
        Me.gbService.Controls.Add(Me.quote_label10)
        Me.gbService.Controls.Add(Me.quote_label9)
        Me.gbService.Controls.Add(Me.quote_label8)
        Me.gbService.Controls.Add(Me.quote_label7)
        Me.gbService.Controls.Add(Me.quote_label13)
        Me.gbService.Controls.Add(Me.quote_label4)
        Me.gbService.Controls.Add(Me.quote_label12)
        Me.gbService.Location = New System.Drawing.Point(9, -1)
        Me.gbService.Name = "gbService"
        Me.gbService.Size = New System.Drawing.Size(870, 243)
        Me.gbService.TabIndex = 2
        Me.gbService.TabStop = False
        Me.gbService.Text = "Service"
        '
        'buttNotServiceable_Locksmith
        '
        Me.buttNotServiceable_Locksmith.BackColor = System.Drawing.Color.Coral
        Me.buttNotServiceable_Locksmith.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNotServiceable_Locksmith.Location = New System.Drawing.Point(147, 211)
        Me.buttNotServiceable_Locksmith.Name = "buttNotServiceable_Locksmith"
        Me.buttNotServiceable_Locksmith.Size = New System.Drawing.Size(504, 25)
        Me.buttNotServiceable_Locksmith.TabIndex = 62
        Me.buttNotServiceable_Locksmith.Text = "We do not have anyone availble to service you at this time. (Click here to save a" & _
            "s Quote.)"
        Me.buttNotServiceable_Locksmith.UseVisualStyleBackColor = False
        Me.buttNotServiceable_Locksmith.Visible = False
        '
        'buttNotServiceable_Pick
        '
        Me.buttNotServiceable_Pick.BackColor = System.Drawing.Color.Coral
        Me.buttNotServiceable_Pick.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNotServiceable_Pick.Location = New System.Drawing.Point(147, 188)
        Me.buttNotServiceable_Pick.Name = "buttNotServiceable_Pick"
        Me.buttNotServiceable_Pick.Size = New System.Drawing.Size(504, 25)
        Me.buttNotServiceable_Pick.TabIndex = 61
        Me.buttNotServiceable_Pick.Text = "We do not have anyone availble to service you at this time. (Click here to save a" & _
            "s Quote.)"
        Me.buttNotServiceable_Pick.UseVisualStyleBackColor = False
        Me.buttNotServiceable_Pick.Visible = False
        '
        'buttNotServiceable_Bat
        '
        Me.buttNotServiceable_Bat.BackColor = System.Drawing.Color.Coral
        Me.buttNotServiceable_Bat.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNotServiceable_Bat.Location = New System.Drawing.Point(147, 164)
        Me.buttNotServiceable_Bat.Name = "buttNotServiceable_Bat"
        Me.buttNotServiceable_Bat.Size = New System.Drawing.Size(504, 25)
        Me.buttNotServiceable_Bat.TabIndex = 60
        Me.buttNotServiceable_Bat.Text = "We do not have anyone availble to service you at this time. (Click here to save a" & _
            "s Quote.)"
        Me.buttNotServiceable_Bat.UseVisualStyleBackColor = False
        Me.buttNotServiceable_Bat.Visible = False
        '
        'buttNotServiceable_Air
        '
        Me.buttNotServiceable_Air.BackColor = System.Drawing.Color.Coral
        Me.buttNotServiceable_Air.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNotServiceable_Air.Location = New System.Drawing.Point(147, 140)
        Me.buttNotServiceable_Air.Name = "buttNotServiceable_Air"
        Me.buttNotServiceable_Air.Size = New System.Drawing.Size(504, 25)
        Me.buttNotServiceable_Air.TabIndex = 59
        Me.buttNotServiceable_Air.Text = "We do not have anyone availble to service you at this time. (Click here to save a" & _
            "s Quote.)"
        Me.buttNotServiceable_Air.UseVisualStyleBackColor = False
        Me.buttNotServiceable_Air.Visible = False
        '
        'buttNotServiceable_Gas
        '
        Me.buttNotServiceable_Gas.BackColor = System.Drawing.Color.Coral
        Me.buttNotServiceable_Gas.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNotServiceable_Gas.Location = New System.Drawing.Point(147, 116)
        Me.buttNotServiceable_Gas.Name = "buttNotServiceable_Gas"
        Me.buttNotServiceable_Gas.Size = New System.Drawing.Size(504, 25)
        Me.buttNotServiceable_Gas.TabIndex = 58
        Me.buttNotServiceable_Gas.Text = "We do not have anyone availble to service you at this time. (Click here to save a" & _
            "s Quote.)"
        Me.buttNotServiceable_Gas.UseVisualStyleBackColor = False
        Me.buttNotServiceable_Gas.Visible = False
        '
        'buttNotServiceable_Jump
        '
        Me.buttNotServiceable_Jump.BackColor = System.Drawing.Color.Coral
        Me.buttNotServiceable_Jump.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNotServiceable_Jump.Location = New System.Drawing.Point(147, 93)
        Me.buttNotServiceable_Jump.Name = "buttNotServiceable_Jump"
        Me.buttNotServiceable_Jump.Size = New System.Drawing.Size(504, 25)
        Me.buttNotServiceable_Jump.TabIndex = 57
        Me.buttNotServiceable_Jump.Text = "We do not have anyone availble to service you at this time. (Click here to save a" & _
            "s Quote.)"
        Me.buttNotServiceable_Jump.UseVisualStyleBackColor = False
        Me.buttNotServiceable_Jump.Visible = False
        '
        'buttNotServiceable_Tire
        '
        Me.buttNotServiceable_Tire.BackColor = System.Drawing.Color.Coral
        Me.buttNotServiceable_Tire.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNotServiceable_Tire.Location = New System.Drawing.Point(147, 72)
        Me.buttNotServiceable_Tire.Name = "buttNotServiceable_Tire"
        Me.buttNotServiceable_Tire.Size = New System.Drawing.Size(504, 25)
        Me.buttNotServiceable_Tire.TabIndex = 56
        Me.buttNotServiceable_Tire.Text = "We do not have anyone availble to service you at this time. (Click here to save a" & _
            "s Quote.)"
        Me.buttNotServiceable_Tire.UseVisualStyleBackColor = False
        Me.buttNotServiceable_Tire.Visible = False
        '
        'buttNotServiceable_CDU
        '
        Me.buttNotServiceable_CDU.BackColor = System.Drawing.Color.Coral
        Me.buttNotServiceable_CDU.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNotServiceable_CDU.Location = New System.Drawing.Point(147, 49)
        Me.buttNotServiceable_CDU.Name = "buttNotServiceable_CDU"
        Me.buttNotServiceable_CDU.Size = New System.Drawing.Size(504, 25)
        Me.buttNotServiceable_CDU.TabIndex = 55
        Me.buttNotServiceable_CDU.Text = "We do not have anyone availble to service you at this time. (Click here to save a" & _
            "s Quote.)"
        Me.buttNotServiceable_CDU.UseVisualStyleBackColor = False
        Me.buttNotServiceable_CDU.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.line5)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.line2)
        Me.Panel2.Controls.Add(Me.line1)
        Me.Panel2.Controls.Add(Me.quote_cbCDU)
        Me.Panel2.Controls.Add(Me.quote_cbTire)
        Me.Panel2.Controls.Add(Me.quote_cbJump)
        Me.Panel2.Controls.Add(Me.quote_cbGas)
        Me.Panel2.Controls.Add(Me.quote_cbAir)
        Me.Panel2.Controls.Add(Me.quote_cbBat)
        Me.Panel2.Controls.Add(Me.quote_cbPick)
        Me.Panel2.Controls.Add(Me.quote_cbLocksmith)
        Me.Panel2.Location = New System.Drawing.Point(4, 49)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(140, 186)
        Me.Panel2.TabIndex = 18
        '
        'Label23
        '
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Location = New System.Drawing.Point(0, 160)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(139, 1)
        Me.Label23.TabIndex = 25
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(0, 139)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(139, 1)
        Me.Label22.TabIndex = 24
        '
        'line5
        '
        Me.line5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.line5.Location = New System.Drawing.Point(0, 115)
        Me.line5.Name = "line5"
        Me.line5.Size = New System.Drawing.Size(139, 1)
        Me.line5.TabIndex = 23
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(0, 93)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(139, 1)
        Me.Label20.TabIndex = 22
        '
        'Label19
        '
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(0, 69)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(139, 1)
        Me.Label19.TabIndex = 21
        '
        'line2
        '
        Me.line2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.line2.Location = New System.Drawing.Point(0, 46)
        Me.line2.Name = "line2"
        Me.line2.Size = New System.Drawing.Size(139, 1)
        Me.line2.TabIndex = 20
        '
        'line1
        '
        Me.line1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.line1.Location = New System.Drawing.Point(-1, 23)
        Me.line1.Name = "line1"
        Me.line1.Size = New System.Drawing.Size(139, 1)
        Me.line1.TabIndex = 19
        '
        'quote_cbCDU
        '
        Me.quote_cbCDU.BackColor = System.Drawing.Color.LightBlue
        Me.quote_cbCDU.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbCDU.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quote_cbCDU.Image = Global.WelroTra.My.Resources.Resources.car2
        Me.quote_cbCDU.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.quote_cbCDU.Location = New System.Drawing.Point(1, 0)
        Me.quote_cbCDU.Name = "quote_cbCDU"
        Me.quote_cbCDU.Size = New System.Drawing.Size(137, 24)
        Me.quote_cbCDU.TabIndex = 0
        Me.quote_cbCDU.Text = "Car Door Unlocking"
        Me.quote_cbCDU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbCDU.UseVisualStyleBackColor = False
        '
        'quote_cbTire
        '
        Me.quote_cbTire.BackColor = System.Drawing.Color.LightBlue
        Me.quote_cbTire.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbTire.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quote_cbTire.Image = Global.WelroTra.My.Resources.Resources.tirechange2
        Me.quote_cbTire.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.quote_cbTire.Location = New System.Drawing.Point(1, 23)
        Me.quote_cbTire.Name = "quote_cbTire"
        Me.quote_cbTire.Size = New System.Drawing.Size(137, 24)
        Me.quote_cbTire.TabIndex = 1
        Me.quote_cbTire.Text = "Tire Change"
        Me.quote_cbTire.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbTire.UseVisualStyleBackColor = False
        '
        'quote_cbJump
        '
        Me.quote_cbJump.BackColor = System.Drawing.Color.LightBlue
        Me.quote_cbJump.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbJump.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quote_cbJump.Image = Global.WelroTra.My.Resources.Resources.thunder2
        Me.quote_cbJump.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.quote_cbJump.Location = New System.Drawing.Point(1, 46)
        Me.quote_cbJump.Name = "quote_cbJump"
        Me.quote_cbJump.Size = New System.Drawing.Size(137, 24)
        Me.quote_cbJump.TabIndex = 2
        Me.quote_cbJump.Text = "Jumpstart"
        Me.quote_cbJump.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbJump.UseVisualStyleBackColor = False
        '
        'quote_cbGas
        '
        Me.quote_cbGas.BackColor = System.Drawing.Color.LightBlue
        Me.quote_cbGas.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbGas.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quote_cbGas.Image = Global.WelroTra.My.Resources.Resources.gas2
        Me.quote_cbGas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.quote_cbGas.Location = New System.Drawing.Point(1, 69)
        Me.quote_cbGas.Name = "quote_cbGas"
        Me.quote_cbGas.Size = New System.Drawing.Size(137, 24)
        Me.quote_cbGas.TabIndex = 3
        Me.quote_cbGas.Text = "Gas Delivery"
        Me.quote_cbGas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbGas.UseVisualStyleBackColor = False
        '
        'quote_cbAir
        '
        Me.quote_cbAir.BackColor = System.Drawing.Color.LightBlue
        Me.quote_cbAir.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbAir.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quote_cbAir.Image = Global.WelroTra.My.Resources.Resources.air2
        Me.quote_cbAir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.quote_cbAir.Location = New System.Drawing.Point(1, 92)
        Me.quote_cbAir.Name = "quote_cbAir"
        Me.quote_cbAir.Size = New System.Drawing.Size(137, 24)
        Me.quote_cbAir.TabIndex = 4
        Me.quote_cbAir.Text = "Air Delivery"
        Me.quote_cbAir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbAir.UseVisualStyleBackColor = False
        '
        'quote_cbBat
        '
        Me.quote_cbBat.BackColor = System.Drawing.Color.LightBlue
        Me.quote_cbBat.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbBat.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quote_cbBat.Image = Global.WelroTra.My.Resources.Resources.bat2
        Me.quote_cbBat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.quote_cbBat.Location = New System.Drawing.Point(1, 115)
        Me.quote_cbBat.Name = "quote_cbBat"
        Me.quote_cbBat.Size = New System.Drawing.Size(137, 24)
        Me.quote_cbBat.TabIndex = 5
        Me.quote_cbBat.Text = "Battery Assist"
        Me.quote_cbBat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbBat.UseVisualStyleBackColor = False
        '
        'quote_cbPick
        '
        Me.quote_cbPick.BackColor = System.Drawing.Color.LightBlue
        Me.quote_cbPick.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbPick.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quote_cbPick.Image = Global.WelroTra.My.Resources.Resources.house2
        Me.quote_cbPick.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.quote_cbPick.Location = New System.Drawing.Point(1, 138)
        Me.quote_cbPick.Name = "quote_cbPick"
        Me.quote_cbPick.Size = New System.Drawing.Size(137, 24)
        Me.quote_cbPick.TabIndex = 6
        Me.quote_cbPick.Text = "House Unlocking"
        Me.quote_cbPick.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbPick.UseVisualStyleBackColor = False
        '
        'quote_cbLocksmith
        '
        Me.quote_cbLocksmith.BackColor = System.Drawing.Color.LightBlue
        Me.quote_cbLocksmith.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbLocksmith.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quote_cbLocksmith.Image = Global.WelroTra.My.Resources.Resources.lock2
        Me.quote_cbLocksmith.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.quote_cbLocksmith.Location = New System.Drawing.Point(1, 161)
        Me.quote_cbLocksmith.Name = "quote_cbLocksmith"
        Me.quote_cbLocksmith.Size = New System.Drawing.Size(137, 24)
        Me.quote_cbLocksmith.TabIndex = 7
        Me.quote_cbLocksmith.Text = "Locksmith"
        Me.quote_cbLocksmith.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.quote_cbLocksmith.UseVisualStyleBackColor = False
        '
        'quote_label1
        '
        Me.quote_label1.BackColor = System.Drawing.Color.Beige
        Me.quote_label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.quote_label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quote_label1.Location = New System.Drawing.Point(6, 16)
        Me.quote_label1.Name = "quote_label1"
        Me.quote_label1.Size = New System.Drawing.Size(853, 26)
        Me.quote_label1.TabIndex = 17
        Me.quote_label1.Text = "Say: What can I help you with?"
        Me.quote_label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'quote_label11
        '
        Me.quote_label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.quote_label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.quote_label11.Location = New System.Drawing.Point(149, 215)
        Me.quote_label11.Name = "quote_label11"
        Me.quote_label11.Size = New System.Drawing.Size(596, 15)
        Me.quote_label11.TabIndex = 16
        Me.quote_label11.Text = "I need to change the locks; I need to ReKey; I need a new Key; I need a safe open" & _
            "ed; I need video cameras installed"
        Me.quote_label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'quote_label10
        '
        Me.quote_label10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.quote_label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.quote_label10.Location = New System.Drawing.Point(149, 192)
        Me.quote_label10.Name = "quote_label10"
        Me.quote_label10.Size = New System.Drawing.Size(192, 15)
        Me.quote_label10.TabIndex = 15
        Me.quote_label10.Text = "I am locked out of my house/apt/bus."
        Me.quote_label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'quote_label9
        '
        Me.quote_label9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.quote_label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.quote_label9.Location = New System.Drawing.Point(149, 169)
        Me.quote_label9.Name = "quote_label9"
        Me.quote_label9.Size = New System.Drawing.Size(207, 15)
        Me.quote_label9.TabIndex = 14
        Me.quote_label9.Text = "My battery is dead and I need a new one."
        Me.quote_label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'quote_label8
        '
        Me.quote_label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.quote_label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.quote_label8.Location = New System.Drawing.Point(149, 146)
        Me.quote_label8.Name = "quote_label8"
        Me.quote_label8.Size = New System.Drawing.Size(175, 15)
        Me.quote_label8.TabIndex = 13
        Me.quote_label8.Text = "My tire needs to be refilled with air."
        Me.quote_label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'quote_label7
        '
        Me.quote_label7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.quote_label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.quote_label7.Location = New System.Drawing.Point(149, 123)
        Me.quote_label7.Name = "quote_label7"
        Me.quote_label7.Size = New System.Drawing.Size(161, 15)
        Me.quote_label7.TabIndex = 12
        Me.quote_label7.Text = "My vehicle has ran out of gas."
        Me.quote_label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'quote_label13
        '
        Me.quote_label13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.quote_label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.quote_label13.Location = New System.Drawing.Point(149, 100)
        Me.quote_label13.Name = "quote_label13"
        Me.quote_label13.Size = New System.Drawing.Size(291, 15)
        Me.quote_label13.TabIndex = 11
        Me.quote_label13.Text = "My vehicle's battery is dead, I need someone to restart it."
        Me.quote_label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'quote_label4
        '
        Me.quote_label4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.quote_label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.quote_label4.Location = New System.Drawing.Point(149, 77)
        Me.quote_label4.Name = "quote_label4"
        Me.quote_label4.Size = New System.Drawing.Size(217, 15)
        Me.quote_label4.TabIndex = 10
        Me.quote_label4.Text = "I have a flat tire; a tire that needs changed."
        Me.quote_label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'quote_label12
        '
        Me.quote_label12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.quote_label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.quote_label12.Location = New System.Drawing.Point(149, 54)
        Me.quote_label12.Name = "quote_label12"
        Me.quote_label12.Size = New System.Drawing.Size(152, 15)
        Me.quote_label12.TabIndex = 9
        Me.quote_label12.Text = "I am locked out of my vehicle."
        Me.quote_label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.cbDiscount_EHU)
        Me.Panel6.Location = New System.Drawing.Point(13, 293)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(84, 71)
        Me.Panel6.TabIndex = 21
        '
        'cbDiscount_EHU
        '
        Me.cbDiscount_EHU.BackColor = System.Drawing.Color.LightBlue
        Me.cbDiscount_EHU.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbDiscount_EHU.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbDiscount_EHU.Image = Global.WelroTra.My.Resources.Resources.house2
        Me.cbDiscount_EHU.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbDiscount_EHU.Location = New System.Drawing.Point(0, 0)
        Me.cbDiscount_EHU.Name = "cbDiscount_EHU"
        Me.cbDiscount_EHU.Size = New System.Drawing.Size(82, 70)
        Me.cbDiscount_EHU.TabIndex = 19
        Me.cbDiscount_EHU.TabStop = False
        Me.cbDiscount_EHU.Text = "Emergency House Unlocking"
        Me.cbDiscount_EHU.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cbDiscount_EHU.UseVisualStyleBackColor = False
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.cbDiscount_EDU)
        Me.Panel9.Location = New System.Drawing.Point(13, 221)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(84, 71)
        Me.Panel9.TabIndex = 20
        '
        'cbDiscount_EDU
        '
        Me.cbDiscount_EDU.BackColor = System.Drawing.Color.LightBlue
        Me.cbDiscount_EDU.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbDiscount_EDU.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbDiscount_EDU.Image = Global.WelroTra.My.Resources.Resources.cardoor2
        Me.cbDiscount_EDU.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbDiscount_EDU.Location = New System.Drawing.Point(0, 0)
        Me.cbDiscount_EDU.Name = "cbDiscount_EDU"
        Me.cbDiscount_EDU.Size = New System.Drawing.Size(83, 70)
        Me.cbDiscount_EDU.TabIndex = 19
        Me.cbDiscount_EDU.TabStop = False
        Me.cbDiscount_EDU.Text = "Emergency Door Unlocking"
        Me.cbDiscount_EDU.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cbDiscount_EDU.UseVisualStyleBackColor = False
        '
        'pQuote
        '
        Me.pQuote.AutoScroll = True
        Me.pQuote.Controls.Add(Me.gbVehicle_Information)
        Me.pQuote.Controls.Add(Me.gbPick)
        Me.pQuote.Controls.Add(Me.gbCDU_Information)
        Me.pQuote.Controls.Add(Me.gbJumpstart)
        Me.pQuote.Controls.Add(Me.gbGas)
        Me.pQuote.Controls.Add(Me.gbService)
        Me.pQuote.Controls.Add(Me.gbTireChange)
        Me.pQuote.Controls.Add(Me.gbLS)
        Me.pQuote.Location = New System.Drawing.Point(116, 113)
        Me.pQuote.Name = "pQuote"
        Me.pQuote.Size = New System.Drawing.Size(912, 543)
        Me.pQuote.TabIndex = 3
        Me.pQuote.Visible = False
        '
        'gbVehicle_Information
        '
        Me.gbVehicle_Information.Controls.Add(Me.Label3)
        Me.gbVehicle_Information.Controls.Add(Me.cmbCarColor)
        Me.gbVehicle_Information.Controls.Add(Me.cmbAutoYear)
        Me.gbVehicle_Information.Controls.Add(Me.Label16)
        Me.gbVehicle_Information.Controls.Add(Me.quote_label6)
        Me.gbVehicle_Information.Controls.Add(Me.quote_label5)
        Me.gbVehicle_Information.Controls.Add(Me.txtCarYear)
        Me.gbVehicle_Information.Controls.Add(Me.quote_label3)
        Me.gbVehicle_Information.Controls.Add(Me.cmbCarModel)
        Me.gbVehicle_Information.Controls.Add(Me.cmbCarMake)
        Me.gbVehicle_Information.Location = New System.Drawing.Point(10, 392)
        Me.gbVehicle_Information.Name = "gbVehicle_Information"
        Me.gbVehicle_Information.Size = New System.Drawing.Size(870, 82)
        Me.gbVehicle_Information.TabIndex = 3
        Me.gbVehicle_Information.TabStop = False
        Me.gbVehicle_Information.Text = "Vehicle Information"
        Me.gbVehicle_Information.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(585, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Color"
        '
        'cmbCarColor
        '
        Me.cmbCarColor.FormattingEnabled = True
        Me.cmbCarColor.Location = New System.Drawing.Point(582, 58)
        Me.cmbCarColor.MaxDropDownItems = 20
        Me.cmbCarColor.Name = "cmbCarColor"
        Me.cmbCarColor.Size = New System.Drawing.Size(175, 21)
        Me.cmbCarColor.TabIndex = 4
        '
        'cmbAutoYear
        '
        Me.cmbAutoYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAutoYear.FormattingEnabled = True
        Me.cmbAutoYear.Items.AddRange(New Object() {"86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbAutoYear.Location = New System.Drawing.Point(107, 57)
        Me.cmbAutoYear.MaxDropDownItems = 20
        Me.cmbAutoYear.Name = "cmbAutoYear"
        Me.cmbAutoYear.Size = New System.Drawing.Size(54, 21)
        Me.cmbAutoYear.TabIndex = 1
        Me.cmbAutoYear.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(394, 44)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 13)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "Model"
        '
        'quote_label6
        '
        Me.quote_label6.AutoSize = True
        Me.quote_label6.Location = New System.Drawing.Point(200, 44)
        Me.quote_label6.Name = "quote_label6"
        Me.quote_label6.Size = New System.Drawing.Size(34, 13)
        Me.quote_label6.TabIndex = 21
        Me.quote_label6.Text = "Make"
        '
        'quote_label5
        '
        Me.quote_label5.AutoSize = True
        Me.quote_label5.Location = New System.Drawing.Point(9, 45)
        Me.quote_label5.Name = "quote_label5"
        Me.quote_label5.Size = New System.Drawing.Size(29, 13)
        Me.quote_label5.TabIndex = 20
        Me.quote_label5.Text = "Year"
        '
        'txtCarYear
        '
        Me.txtCarYear.Location = New System.Drawing.Point(6, 58)
        Me.txtCarYear.Name = "txtCarYear"
        Me.txtCarYear.Size = New System.Drawing.Size(100, 20)
        Me.txtCarYear.TabIndex = 0
        '
        'quote_label3
        '
        Me.quote_label3.BackColor = System.Drawing.Color.Beige
        Me.quote_label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.quote_label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quote_label3.Location = New System.Drawing.Point(6, 16)
        Me.quote_label3.Name = "quote_label3"
        Me.quote_label3.Size = New System.Drawing.Size(853, 26)
        Me.quote_label3.TabIndex = 18
        Me.quote_label3.Text = "Say: What is the Year, Make and Model of your vehicle?"
        Me.quote_label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbCarModel
        '
        Me.cmbCarModel.FormattingEnabled = True
        Me.cmbCarModel.Location = New System.Drawing.Point(391, 59)
        Me.cmbCarModel.MaxDropDownItems = 40
        Me.cmbCarModel.Name = "cmbCarModel"
        Me.cmbCarModel.Size = New System.Drawing.Size(175, 21)
        Me.cmbCarModel.TabIndex = 3
        '
        'cmbCarMake
        '
        Me.cmbCarMake.FormattingEnabled = True
        Me.cmbCarMake.Location = New System.Drawing.Point(197, 59)
        Me.cmbCarMake.MaxDropDownItems = 40
        Me.cmbCarMake.Name = "cmbCarMake"
        Me.cmbCarMake.Size = New System.Drawing.Size(175, 21)
        Me.cmbCarMake.TabIndex = 2
        '
        'gbPick
        '
        Me.gbPick.Controls.Add(Me.cmbPick_Locks)
        Me.gbPick.Controls.Add(Me.buttCloseQuote_Proof)
        Me.gbPick.Controls.Add(Me.Panel11)
        Me.gbPick.Controls.Add(Me.lp_lbl1)
        Me.gbPick.Controls.Add(Me.lp_lbl2)
        Me.gbPick.Location = New System.Drawing.Point(10, 327)
        Me.gbPick.Name = "gbPick"
        Me.gbPick.Size = New System.Drawing.Size(870, 120)
        Me.gbPick.TabIndex = 7
        Me.gbPick.TabStop = False
        Me.gbPick.Text = "House Unlock"
        Me.gbPick.Visible = False
        '
        'cmbPick_Locks
        '
        Me.cmbPick_Locks.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPick_Locks.FormattingEnabled = True
        Me.cmbPick_Locks.Items.AddRange(New Object() {"1 Lock", "2 Locks", "3 Locks", "4 Locks", "5 Locks", "6 Locks", "7 Locks", "8 Locks", "9 Locks", "10+ Locks"})
        Me.cmbPick_Locks.Location = New System.Drawing.Point(3, 94)
        Me.cmbPick_Locks.Name = "cmbPick_Locks"
        Me.cmbPick_Locks.Size = New System.Drawing.Size(87, 21)
        Me.cmbPick_Locks.TabIndex = 55
        '
        'buttCloseQuote_Proof
        '
        Me.buttCloseQuote_Proof.BackColor = System.Drawing.Color.Coral
        Me.buttCloseQuote_Proof.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCloseQuote_Proof.Location = New System.Drawing.Point(146, 40)
        Me.buttCloseQuote_Proof.Name = "buttCloseQuote_Proof"
        Me.buttCloseQuote_Proof.Size = New System.Drawing.Size(569, 23)
        Me.buttCloseQuote_Proof.TabIndex = 54
        Me.buttCloseQuote_Proof.Text = "We can not open a house/apt/bus without proof of ownership.  Click here to save " & _
            "as Quote."
        Me.buttCloseQuote_Proof.UseVisualStyleBackColor = False
        Me.buttCloseQuote_Proof.Visible = False
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.rbPick_Lic_No)
        Me.Panel11.Controls.Add(Me.rbPick_Lic_Yes)
        Me.Panel11.Location = New System.Drawing.Point(3, 42)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(137, 20)
        Me.Panel11.TabIndex = 53
        '
        'rbPick_Lic_No
        '
        Me.rbPick_Lic_No.AutoSize = True
        Me.rbPick_Lic_No.Location = New System.Drawing.Point(70, 1)
        Me.rbPick_Lic_No.Name = "rbPick_Lic_No"
        Me.rbPick_Lic_No.Size = New System.Drawing.Size(39, 17)
        Me.rbPick_Lic_No.TabIndex = 1
        Me.rbPick_Lic_No.TabStop = True
        Me.rbPick_Lic_No.Text = "No"
        Me.rbPick_Lic_No.UseVisualStyleBackColor = True
        '
        'rbPick_Lic_Yes
        '
        Me.rbPick_Lic_Yes.AutoSize = True
        Me.rbPick_Lic_Yes.Location = New System.Drawing.Point(8, 1)
        Me.rbPick_Lic_Yes.Name = "rbPick_Lic_Yes"
        Me.rbPick_Lic_Yes.Size = New System.Drawing.Size(43, 17)
        Me.rbPick_Lic_Yes.TabIndex = 0
        Me.rbPick_Lic_Yes.TabStop = True
        Me.rbPick_Lic_Yes.Text = "Yes"
        Me.rbPick_Lic_Yes.UseVisualStyleBackColor = True
        '
        'lp_lbl1
        '
        Me.lp_lbl1.BackColor = System.Drawing.Color.Beige
        Me.lp_lbl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lp_lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lp_lbl1.Location = New System.Drawing.Point(3, 13)
        Me.lp_lbl1.Name = "lp_lbl1"
        Me.lp_lbl1.Size = New System.Drawing.Size(853, 26)
        Me.lp_lbl1.TabIndex = 52
        Me.lp_lbl1.Text = "Say: Are you the owner or have proof of ownership?   -Driver's License or Mail wi" & _
            "th your name on it"
        Me.lp_lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lp_lbl2
        '
        Me.lp_lbl2.BackColor = System.Drawing.Color.Beige
        Me.lp_lbl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lp_lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lp_lbl2.Location = New System.Drawing.Point(3, 65)
        Me.lp_lbl2.Name = "lp_lbl2"
        Me.lp_lbl2.Size = New System.Drawing.Size(853, 26)
        Me.lp_lbl2.TabIndex = 23
        Me.lp_lbl2.Text = "Say: How many locks will need to be opened?"
        Me.lp_lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbCDU_Information
        '
        Me.gbCDU_Information.Controls.Add(Me.lblKeyLocation)
        Me.gbCDU_Information.Controls.Add(Me.cdu_lbl2)
        Me.gbCDU_Information.Controls.Add(Me.pbCarTrunk)
        Me.gbCDU_Information.Controls.Add(Me.pbCar)
        Me.gbCDU_Information.Controls.Add(Me.pbCarInt)
        Me.gbCDU_Information.Controls.Add(Me.pbCarCar)
        Me.gbCDU_Information.Location = New System.Drawing.Point(9, 333)
        Me.gbCDU_Information.Name = "gbCDU_Information"
        Me.gbCDU_Information.Size = New System.Drawing.Size(870, 141)
        Me.gbCDU_Information.TabIndex = 9
        Me.gbCDU_Information.TabStop = False
        Me.gbCDU_Information.Text = "CDU Information"
        Me.gbCDU_Information.Visible = False
        '
        'lblKeyLocation
        '
        Me.lblKeyLocation.BackColor = System.Drawing.Color.White
        Me.lblKeyLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKeyLocation.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKeyLocation.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblKeyLocation.Location = New System.Drawing.Point(72, 112)
        Me.lblKeyLocation.Name = "lblKeyLocation"
        Me.lblKeyLocation.Size = New System.Drawing.Size(88, 16)
        Me.lblKeyLocation.TabIndex = 35
        Me.lblKeyLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cdu_lbl2
        '
        Me.cdu_lbl2.BackColor = System.Drawing.Color.Beige
        Me.cdu_lbl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cdu_lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cdu_lbl2.Location = New System.Drawing.Point(9, 20)
        Me.cdu_lbl2.Name = "cdu_lbl2"
        Me.cdu_lbl2.Size = New System.Drawing.Size(853, 26)
        Me.cdu_lbl2.TabIndex = 23
        Me.cdu_lbl2.Text = "Say: Are the keys in the Interior of the vehicle or the Trunk?"
        Me.cdu_lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbCarTrunk
        '
        Me.pbCarTrunk.BackColor = System.Drawing.Color.White
        Me.pbCarTrunk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCarTrunk.Image = CType(resources.GetObject("pbCarTrunk.Image"), System.Drawing.Image)
        Me.pbCarTrunk.Location = New System.Drawing.Point(52, 82)
        Me.pbCarTrunk.Name = "pbCarTrunk"
        Me.pbCarTrunk.Size = New System.Drawing.Size(8, 8)
        Me.pbCarTrunk.TabIndex = 34
        Me.pbCarTrunk.TabStop = False
        Me.pbCarTrunk.Visible = False
        '
        'pbCar
        '
        Me.pbCar.BackColor = System.Drawing.Color.White
        Me.pbCar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCar.Image = CType(resources.GetObject("pbCar.Image"), System.Drawing.Image)
        Me.pbCar.Location = New System.Drawing.Point(65, 50)
        Me.pbCar.Name = "pbCar"
        Me.pbCar.Size = New System.Drawing.Size(104, 80)
        Me.pbCar.TabIndex = 28
        Me.pbCar.TabStop = False
        '
        'pbCarInt
        '
        Me.pbCarInt.BackColor = System.Drawing.Color.White
        Me.pbCarInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCarInt.Image = CType(resources.GetObject("pbCarInt.Image"), System.Drawing.Image)
        Me.pbCarInt.Location = New System.Drawing.Point(52, 68)
        Me.pbCarInt.Name = "pbCarInt"
        Me.pbCarInt.Size = New System.Drawing.Size(8, 8)
        Me.pbCarInt.TabIndex = 33
        Me.pbCarInt.TabStop = False
        Me.pbCarInt.Visible = False
        '
        'pbCarCar
        '
        Me.pbCarCar.BackColor = System.Drawing.Color.White
        Me.pbCarCar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCarCar.Image = CType(resources.GetObject("pbCarCar.Image"), System.Drawing.Image)
        Me.pbCarCar.Location = New System.Drawing.Point(52, 54)
        Me.pbCarCar.Name = "pbCarCar"
        Me.pbCarCar.Size = New System.Drawing.Size(8, 8)
        Me.pbCarCar.TabIndex = 32
        Me.pbCarCar.TabStop = False
        Me.pbCarCar.Visible = False
        '
        'gbJumpstart
        '
        Me.gbJumpstart.Controls.Add(Me.buttCloseQuote_BrokeJS)
        Me.gbJumpstart.Controls.Add(Me.Panel8)
        Me.gbJumpstart.Controls.Add(Me.js_lbl1)
        Me.gbJumpstart.Location = New System.Drawing.Point(10, 327)
        Me.gbJumpstart.Name = "gbJumpstart"
        Me.gbJumpstart.Size = New System.Drawing.Size(870, 70)
        Me.gbJumpstart.TabIndex = 6
        Me.gbJumpstart.TabStop = False
        Me.gbJumpstart.Text = "Jumpstart"
        Me.gbJumpstart.Visible = False
        '
        'buttCloseQuote_BrokeJS
        '
        Me.buttCloseQuote_BrokeJS.BackColor = System.Drawing.Color.Coral
        Me.buttCloseQuote_BrokeJS.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCloseQuote_BrokeJS.Location = New System.Drawing.Point(148, 41)
        Me.buttCloseQuote_BrokeJS.Name = "buttCloseQuote_BrokeJS"
        Me.buttCloseQuote_BrokeJS.Size = New System.Drawing.Size(569, 23)
        Me.buttCloseQuote_BrokeJS.TabIndex = 51
        Me.buttCloseQuote_BrokeJS.Text = "If the lights and radio work then the battery is fine, the vehicle is brokedown. " & _
            " Click here to save as Quote."
        Me.buttCloseQuote_BrokeJS.UseVisualStyleBackColor = False
        Me.buttCloseQuote_BrokeJS.Visible = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.rbJS_Lights_No)
        Me.Panel8.Controls.Add(Me.rbJS_Lights_Yes)
        Me.Panel8.Location = New System.Drawing.Point(5, 43)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(137, 20)
        Me.Panel8.TabIndex = 50
        '
        'rbJS_Lights_No
        '
        Me.rbJS_Lights_No.AutoSize = True
        Me.rbJS_Lights_No.Location = New System.Drawing.Point(70, 1)
        Me.rbJS_Lights_No.Name = "rbJS_Lights_No"
        Me.rbJS_Lights_No.Size = New System.Drawing.Size(39, 17)
        Me.rbJS_Lights_No.TabIndex = 1
        Me.rbJS_Lights_No.TabStop = True
        Me.rbJS_Lights_No.Text = "No"
        Me.rbJS_Lights_No.UseVisualStyleBackColor = True
        '
        'rbJS_Lights_Yes
        '
        Me.rbJS_Lights_Yes.AutoSize = True
        Me.rbJS_Lights_Yes.Location = New System.Drawing.Point(8, 1)
        Me.rbJS_Lights_Yes.Name = "rbJS_Lights_Yes"
        Me.rbJS_Lights_Yes.Size = New System.Drawing.Size(43, 17)
        Me.rbJS_Lights_Yes.TabIndex = 0
        Me.rbJS_Lights_Yes.TabStop = True
        Me.rbJS_Lights_Yes.Text = "Yes"
        Me.rbJS_Lights_Yes.UseVisualStyleBackColor = True
        '
        'js_lbl1
        '
        Me.js_lbl1.BackColor = System.Drawing.Color.Beige
        Me.js_lbl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.js_lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.js_lbl1.Location = New System.Drawing.Point(5, 14)
        Me.js_lbl1.Name = "js_lbl1"
        Me.js_lbl1.Size = New System.Drawing.Size(853, 26)
        Me.js_lbl1.TabIndex = 23
        Me.js_lbl1.Text = "Say: Do your lights or radio work?"
        Me.js_lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbGas
        '
        Me.gbGas.Controls.Add(Me.gas_lbl2)
        Me.gbGas.Controls.Add(Me.lblgas3)
        Me.gbGas.Controls.Add(Me.lblgas2)
        Me.gbGas.Controls.Add(Me.txtGasDollars)
        Me.gbGas.Controls.Add(Me.txtGasGallons)
        Me.gbGas.Controls.Add(Me.gas_lbl1)
        Me.gbGas.Controls.Add(Me.Panel7)
        Me.gbGas.Location = New System.Drawing.Point(9, 326)
        Me.gbGas.Name = "gbGas"
        Me.gbGas.Size = New System.Drawing.Size(870, 115)
        Me.gbGas.TabIndex = 5
        Me.gbGas.TabStop = False
        Me.gbGas.Text = "Gas Delivery"
        Me.gbGas.Visible = False
        '
        'gas_lbl2
        '
        Me.gas_lbl2.BackColor = System.Drawing.Color.Beige
        Me.gas_lbl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gas_lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gas_lbl2.Location = New System.Drawing.Point(5, 63)
        Me.gas_lbl2.Name = "gas_lbl2"
        Me.gas_lbl2.Size = New System.Drawing.Size(853, 26)
        Me.gas_lbl2.TabIndex = 49
        Me.gas_lbl2.Text = "Say: Covered up to?"
        Me.gas_lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblgas3
        '
        Me.lblgas3.Location = New System.Drawing.Point(164, 93)
        Me.lblgas3.Name = "lblgas3"
        Me.lblgas3.Size = New System.Drawing.Size(46, 16)
        Me.lblgas3.TabIndex = 48
        Me.lblgas3.Text = "Dollars"
        Me.lblgas3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblgas2
        '
        Me.lblgas2.Location = New System.Drawing.Point(52, 93)
        Me.lblgas2.Name = "lblgas2"
        Me.lblgas2.Size = New System.Drawing.Size(67, 16)
        Me.lblgas2.TabIndex = 47
        Me.lblgas2.Text = "Gallons  OR"
        Me.lblgas2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtGasDollars
        '
        Me.txtGasDollars.BackColor = System.Drawing.Color.MintCream
        Me.txtGasDollars.Location = New System.Drawing.Point(125, 92)
        Me.txtGasDollars.Name = "txtGasDollars"
        Me.txtGasDollars.Size = New System.Drawing.Size(36, 20)
        Me.txtGasDollars.TabIndex = 46
        Me.txtGasDollars.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGasGallons
        '
        Me.txtGasGallons.BackColor = System.Drawing.Color.MintCream
        Me.txtGasGallons.Location = New System.Drawing.Point(13, 92)
        Me.txtGasGallons.Name = "txtGasGallons"
        Me.txtGasGallons.Size = New System.Drawing.Size(36, 20)
        Me.txtGasGallons.TabIndex = 44
        Me.txtGasGallons.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gas_lbl1
        '
        Me.gas_lbl1.BackColor = System.Drawing.Color.Beige
        Me.gas_lbl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gas_lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gas_lbl1.Location = New System.Drawing.Point(5, 14)
        Me.gas_lbl1.Name = "gas_lbl1"
        Me.gas_lbl1.Size = New System.Drawing.Size(853, 26)
        Me.gas_lbl1.TabIndex = 23
        Me.gas_lbl1.Text = "Say: Customer or Account paying for gas?"
        Me.gas_lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.gas_rbPay_Account)
        Me.Panel7.Controls.Add(Me.gas_rbPay_Customer)
        Me.Panel7.Location = New System.Drawing.Point(6, 42)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(155, 20)
        Me.Panel7.TabIndex = 22
        '
        'gas_rbPay_Account
        '
        Me.gas_rbPay_Account.AutoSize = True
        Me.gas_rbPay_Account.Location = New System.Drawing.Point(83, 1)
        Me.gas_rbPay_Account.Name = "gas_rbPay_Account"
        Me.gas_rbPay_Account.Size = New System.Drawing.Size(65, 17)
        Me.gas_rbPay_Account.TabIndex = 1
        Me.gas_rbPay_Account.TabStop = True
        Me.gas_rbPay_Account.Text = "Account"
        Me.gas_rbPay_Account.UseVisualStyleBackColor = True
        '
        'gas_rbPay_Customer
        '
        Me.gas_rbPay_Customer.AutoSize = True
        Me.gas_rbPay_Customer.Location = New System.Drawing.Point(8, 1)
        Me.gas_rbPay_Customer.Name = "gas_rbPay_Customer"
        Me.gas_rbPay_Customer.Size = New System.Drawing.Size(69, 17)
        Me.gas_rbPay_Customer.TabIndex = 0
        Me.gas_rbPay_Customer.TabStop = True
        Me.gas_rbPay_Customer.Text = "Customer"
        Me.gas_rbPay_Customer.UseVisualStyleBackColor = True
        '
        'gbTireChange
        '
        Me.gbTireChange.Controls.Add(Me.buttCloseQuote_NoLugKey)
        Me.gbTireChange.Controls.Add(Me.pTire_CusLugKey)
        Me.gbTireChange.Controls.Add(Me.tire_lbl3)
        Me.gbTireChange.Controls.Add(Me.buttCloseQuote_NoSpare)
        Me.gbTireChange.Controls.Add(Me.Panel5)
        Me.gbTireChange.Controls.Add(Me.Panel4)
        Me.gbTireChange.Controls.Add(Me.tire_lbl2)
        Me.gbTireChange.Controls.Add(Me.tire_lbl1)
        Me.gbTireChange.Location = New System.Drawing.Point(9, 253)
        Me.gbTireChange.Name = "gbTireChange"
        Me.gbTireChange.Size = New System.Drawing.Size(870, 164)
        Me.gbTireChange.TabIndex = 4
        Me.gbTireChange.TabStop = False
        Me.gbTireChange.Text = "Tire Change"
        Me.gbTireChange.Visible = False
        '
        'buttCloseQuote_NoLugKey
        '
        Me.buttCloseQuote_NoLugKey.BackColor = System.Drawing.Color.Coral
        Me.buttCloseQuote_NoLugKey.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCloseQuote_NoLugKey.Location = New System.Drawing.Point(149, 137)
        Me.buttCloseQuote_NoLugKey.Name = "buttCloseQuote_NoLugKey"
        Me.buttCloseQuote_NoLugKey.Size = New System.Drawing.Size(569, 23)
        Me.buttCloseQuote_NoLugKey.TabIndex = 25
        Me.buttCloseQuote_NoLugKey.Text = "We can not change the customer's tire if they do not have the keys to the lug nut" & _
            "s.  Click here to save as Quote."
        Me.buttCloseQuote_NoLugKey.UseVisualStyleBackColor = False
        Me.buttCloseQuote_NoLugKey.Visible = False
        '
        'pTire_CusLugKey
        '
        Me.pTire_CusLugKey.Controls.Add(Me.rbTire_CusLugKey_No)
        Me.pTire_CusLugKey.Controls.Add(Me.rbTire_CusLugKey_Yes)
        Me.pTire_CusLugKey.Location = New System.Drawing.Point(6, 138)
        Me.pTire_CusLugKey.Name = "pTire_CusLugKey"
        Me.pTire_CusLugKey.Size = New System.Drawing.Size(137, 20)
        Me.pTire_CusLugKey.TabIndex = 24
        Me.pTire_CusLugKey.Visible = False
        '
        'rbTire_CusLugKey_No
        '
        Me.rbTire_CusLugKey_No.AutoSize = True
        Me.rbTire_CusLugKey_No.Location = New System.Drawing.Point(70, 1)
        Me.rbTire_CusLugKey_No.Name = "rbTire_CusLugKey_No"
        Me.rbTire_CusLugKey_No.Size = New System.Drawing.Size(39, 17)
        Me.rbTire_CusLugKey_No.TabIndex = 1
        Me.rbTire_CusLugKey_No.TabStop = True
        Me.rbTire_CusLugKey_No.Text = "No"
        Me.rbTire_CusLugKey_No.UseVisualStyleBackColor = True
        '
        'rbTire_CusLugKey_Yes
        '
        Me.rbTire_CusLugKey_Yes.AutoSize = True
        Me.rbTire_CusLugKey_Yes.Location = New System.Drawing.Point(8, 1)
        Me.rbTire_CusLugKey_Yes.Name = "rbTire_CusLugKey_Yes"
        Me.rbTire_CusLugKey_Yes.Size = New System.Drawing.Size(43, 17)
        Me.rbTire_CusLugKey_Yes.TabIndex = 0
        Me.rbTire_CusLugKey_Yes.TabStop = True
        Me.rbTire_CusLugKey_Yes.Text = "Yes"
        Me.rbTire_CusLugKey_Yes.UseVisualStyleBackColor = True
        '
        'tire_lbl3
        '
        Me.tire_lbl3.BackColor = System.Drawing.Color.Beige
        Me.tire_lbl3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tire_lbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tire_lbl3.Location = New System.Drawing.Point(6, 114)
        Me.tire_lbl3.Name = "tire_lbl3"
        Me.tire_lbl3.Size = New System.Drawing.Size(853, 26)
        Me.tire_lbl3.TabIndex = 23
        Me.tire_lbl3.Text = "Say: Do you have the key to your custom lugs?"
        Me.tire_lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tire_lbl3.Visible = False
        '
        'buttCloseQuote_NoSpare
        '
        Me.buttCloseQuote_NoSpare.BackColor = System.Drawing.Color.Coral
        Me.buttCloseQuote_NoSpare.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCloseQuote_NoSpare.Location = New System.Drawing.Point(149, 40)
        Me.buttCloseQuote_NoSpare.Name = "buttCloseQuote_NoSpare"
        Me.buttCloseQuote_NoSpare.Size = New System.Drawing.Size(490, 23)
        Me.buttCloseQuote_NoSpare.TabIndex = 22
        Me.buttCloseQuote_NoSpare.Text = "We can not change the customer's tire if they do not have a spare.  Click here to" & _
            " save as Quote."
        Me.buttCloseQuote_NoSpare.UseVisualStyleBackColor = False
        Me.buttCloseQuote_NoSpare.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rbTire_CusLug_No)
        Me.Panel5.Controls.Add(Me.rbTire_CusLug_Yes)
        Me.Panel5.Location = New System.Drawing.Point(6, 91)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(137, 20)
        Me.Panel5.TabIndex = 21
        '
        'rbTire_CusLug_No
        '
        Me.rbTire_CusLug_No.AutoSize = True
        Me.rbTire_CusLug_No.Location = New System.Drawing.Point(70, 1)
        Me.rbTire_CusLug_No.Name = "rbTire_CusLug_No"
        Me.rbTire_CusLug_No.Size = New System.Drawing.Size(39, 17)
        Me.rbTire_CusLug_No.TabIndex = 1
        Me.rbTire_CusLug_No.TabStop = True
        Me.rbTire_CusLug_No.Text = "No"
        Me.rbTire_CusLug_No.UseVisualStyleBackColor = True
        '
        'rbTire_CusLug_Yes
        '
        Me.rbTire_CusLug_Yes.AutoSize = True
        Me.rbTire_CusLug_Yes.Location = New System.Drawing.Point(8, 1)
        Me.rbTire_CusLug_Yes.Name = "rbTire_CusLug_Yes"
        Me.rbTire_CusLug_Yes.Size = New System.Drawing.Size(43, 17)
        Me.rbTire_CusLug_Yes.TabIndex = 0
        Me.rbTire_CusLug_Yes.TabStop = True
        Me.rbTire_CusLug_Yes.Text = "Yes"
        Me.rbTire_CusLug_Yes.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.rbTire_GoodSpare_No)
        Me.Panel4.Controls.Add(Me.rbTire_GoodSpare_Yes)
        Me.Panel4.Location = New System.Drawing.Point(6, 42)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(137, 20)
        Me.Panel4.TabIndex = 20
        '
        'rbTire_GoodSpare_No
        '
        Me.rbTire_GoodSpare_No.AutoSize = True
        Me.rbTire_GoodSpare_No.Location = New System.Drawing.Point(70, 1)
        Me.rbTire_GoodSpare_No.Name = "rbTire_GoodSpare_No"
        Me.rbTire_GoodSpare_No.Size = New System.Drawing.Size(39, 17)
        Me.rbTire_GoodSpare_No.TabIndex = 1
        Me.rbTire_GoodSpare_No.TabStop = True
        Me.rbTire_GoodSpare_No.Text = "No"
        Me.rbTire_GoodSpare_No.UseVisualStyleBackColor = True
        '
        'rbTire_GoodSpare_Yes
        '
        Me.rbTire_GoodSpare_Yes.AutoSize = True
        Me.rbTire_GoodSpare_Yes.Location = New System.Drawing.Point(8, 1)
        Me.rbTire_GoodSpare_Yes.Name = "rbTire_GoodSpare_Yes"
        Me.rbTire_GoodSpare_Yes.Size = New System.Drawing.Size(43, 17)
        Me.rbTire_GoodSpare_Yes.TabIndex = 0
        Me.rbTire_GoodSpare_Yes.TabStop = True
        Me.rbTire_GoodSpare_Yes.Text = "Yes"
        Me.rbTire_GoodSpare_Yes.UseVisualStyleBackColor = True
        '
        'tire_lbl2
        '
        Me.tire_lbl2.BackColor = System.Drawing.Color.Beige
        Me.tire_lbl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tire_lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tire_lbl2.Location = New System.Drawing.Point(6, 64)
        Me.tire_lbl2.Name = "tire_lbl2"
        Me.tire_lbl2.Size = New System.Drawing.Size(853, 26)
        Me.tire_lbl2.TabIndex = 19
        Me.tire_lbl2.Text = "Say: Do you have custom lug nuts on your tire?"
        Me.tire_lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tire_lbl1
        '
        Me.tire_lbl1.BackColor = System.Drawing.Color.Beige
        Me.tire_lbl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tire_lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tire_lbl1.Location = New System.Drawing.Point(6, 13)
        Me.tire_lbl1.Name = "tire_lbl1"
        Me.tire_lbl1.Size = New System.Drawing.Size(853, 26)
        Me.tire_lbl1.TabIndex = 18
        Me.tire_lbl1.Text = "Say: Is your spare tire in good working condition?"
        Me.tire_lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbLS
        '
        Me.gbLS.Controls.Add(Me.Label7)
        Me.gbLS.Controls.Add(Me.ls_txtExtra)
        Me.gbLS.Controls.Add(Me.Label5)
        Me.gbLS.Controls.Add(Me.ls_txtCusName)
        Me.gbLS.Controls.Add(Me.Label6)
        Me.gbLS.Controls.Add(Me.Label2)
        Me.gbLS.Controls.Add(Me.ls_txtAddress)
        Me.gbLS.Location = New System.Drawing.Point(9, 257)
        Me.gbLS.Name = "gbLS"
        Me.gbLS.Size = New System.Drawing.Size(870, 229)
        Me.gbLS.TabIndex = 8
        Me.gbLS.TabStop = False
        Me.gbLS.Text = "Locksmith"
        Me.gbLS.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(6, 180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 16)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "Additional Info"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ls_txtExtra
        '
        Me.ls_txtExtra.BackColor = System.Drawing.Color.White
        Me.ls_txtExtra.Location = New System.Drawing.Point(3, 196)
        Me.ls_txtExtra.Multiline = True
        Me.ls_txtExtra.Name = "ls_txtExtra"
        Me.ls_txtExtra.Size = New System.Drawing.Size(854, 27)
        Me.ls_txtExtra.TabIndex = 71
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Beige
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(854, 50)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "Say:  My locksmith will be calling you back shortly with a price and to set up an" & _
            " appointment for service.  Thank you for Selecting TalvaDex!  (click add job)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ls_txtCusName
        '
        Me.ls_txtCusName.BackColor = System.Drawing.Color.SeaShell
        Me.ls_txtCusName.Location = New System.Drawing.Point(4, 43)
        Me.ls_txtCusName.Name = "ls_txtCusName"
        Me.ls_txtCusName.Size = New System.Drawing.Size(269, 20)
        Me.ls_txtCusName.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Beige
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(855, 26)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Say: What is your name?"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Beige
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(854, 26)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Say: What is your address?"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ls_txtAddress
        '
        Me.ls_txtAddress.BackColor = System.Drawing.Color.SeaShell
        Me.ls_txtAddress.Location = New System.Drawing.Point(4, 101)
        Me.ls_txtAddress.Name = "ls_txtAddress"
        Me.ls_txtAddress.Size = New System.Drawing.Size(426, 20)
        Me.ls_txtAddress.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtSpokeTo)
        Me.GroupBox1.Controls.Add(Me.lblSpecialETA)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtPO)
        Me.GroupBox1.Controls.Add(Me.txtMem)
        Me.GroupBox1.Controls.Add(Me.cmbAccount)
        Me.GroupBox1.Location = New System.Drawing.Point(115, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(912, 65)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Account"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(495, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Rep"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtSpokeTo
        '
        Me.txtSpokeTo.BackColor = System.Drawing.Color.White
        Me.txtSpokeTo.Location = New System.Drawing.Point(527, 39)
        Me.txtSpokeTo.Name = "txtSpokeTo"
        Me.txtSpokeTo.Size = New System.Drawing.Size(180, 20)
        Me.txtSpokeTo.TabIndex = 103
        '
        'lblSpecialETA
        '
        Me.lblSpecialETA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpecialETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpecialETA.Location = New System.Drawing.Point(389, 16)
        Me.lblSpecialETA.Name = "lblSpecialETA"
        Me.lblSpecialETA.Size = New System.Drawing.Size(338, 16)
        Me.lblSpecialETA.TabIndex = 21
        Me.lblSpecialETA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(271, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 16)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "PO #"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(48, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 16)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Mem #"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(48, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 16)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Acc"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtPO
        '
        Me.txtPO.BackColor = System.Drawing.Color.White
        Me.txtPO.Location = New System.Drawing.Point(303, 39)
        Me.txtPO.Name = "txtPO"
        Me.txtPO.Size = New System.Drawing.Size(180, 20)
        Me.txtPO.TabIndex = 102
        '
        'txtMem
        '
        Me.txtMem.BackColor = System.Drawing.Color.White
        Me.txtMem.Location = New System.Drawing.Point(107, 39)
        Me.txtMem.Name = "txtMem"
        Me.txtMem.Size = New System.Drawing.Size(160, 20)
        Me.txtMem.TabIndex = 101
        '
        'cmbAccount
        '
        Me.cmbAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccount.Items.AddRange(New Object() {"", "DORDAVIO", "Torsarix", "American Motor Club", "American Traveler", "Asurion", "Coach Net", "Cross Country", "Enterprise", "GE Fin", "Obnolio", "Hertz Rental", "Road America", "Service Magic", "USAC"})
        Me.cmbAccount.Location = New System.Drawing.Point(107, 15)
        Me.cmbAccount.MaxDropDownItems = 20
        Me.cmbAccount.Name = "cmbAccount"
        Me.cmbAccount.Size = New System.Drawing.Size(264, 21)
        Me.cmbAccount.Sorted = True
        Me.cmbAccount.TabIndex = 100
        '
        'lvSubArea
        '
        Me.lvSubArea.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chIndex, Me.chArea, Me.chState})
        Me.lvSubArea.FullRowSelect = True
        Me.lvSubArea.GridLines = True
        Me.lvSubArea.Location = New System.Drawing.Point(497, 32)
        Me.lvSubArea.Name = "lvSubArea"
        Me.lvSubArea.Size = New System.Drawing.Size(268, 500)
        Me.lvSubArea.TabIndex = 3
        Me.lvSubArea.UseCompatibleStateImageBehavior = False
        Me.lvSubArea.View = System.Windows.Forms.View.Details
        '
        'chIndex
        '
        Me.chIndex.Text = ""
        Me.chIndex.Width = 0
        '
        'chArea
        '
        Me.chArea.Text = "City/Area"
        Me.chArea.Width = 190
        '
        'chState
        '
        Me.chState.Text = "State"
        Me.chState.Width = 42
        '
        'txtArea
        '
        Me.txtArea.BackColor = System.Drawing.Color.SeaShell
        Me.txtArea.Location = New System.Drawing.Point(316, 151)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(175, 20)
        Me.txtArea.TabIndex = 2
        '
        'intro_Label2
        '
        Me.intro_Label2.BackColor = System.Drawing.Color.Beige
        Me.intro_Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.intro_Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.intro_Label2.Location = New System.Drawing.Point(3, 118)
        Me.intro_Label2.Name = "intro_Label2"
        Me.intro_Label2.Size = New System.Drawing.Size(488, 25)
        Me.intro_Label2.TabIndex = 1
        Me.intro_Label2.Text = "Say: What city are you in?"
        Me.intro_Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pIntro
        '
        Me.pIntro.Controls.Add(Me.buttNoCoverage)
        Me.pIntro.Controls.Add(Me.lvSubArea)
        Me.pIntro.Controls.Add(Me.txtArea)
        Me.pIntro.Controls.Add(Me.cbVerifiedCB)
        Me.pIntro.Controls.Add(Me.intro_Label2)
        Me.pIntro.Controls.Add(Me.lblSayCB)
        Me.pIntro.Controls.Add(Me.cbNoCB)
        Me.pIntro.Controls.Add(Me.txtCB)
        Me.pIntro.Controls.Add(Me.intro_label1)
        Me.pIntro.Location = New System.Drawing.Point(116, 113)
        Me.pIntro.Name = "pIntro"
        Me.pIntro.Size = New System.Drawing.Size(912, 538)
        Me.pIntro.TabIndex = 5
        '
        'buttNoCoverage
        '
        Me.buttNoCoverage.BackColor = System.Drawing.Color.Coral
        Me.buttNoCoverage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNoCoverage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttNoCoverage.Location = New System.Drawing.Point(23, 195)
        Me.buttNoCoverage.Name = "buttNoCoverage"
        Me.buttNoCoverage.Size = New System.Drawing.Size(437, 272)
        Me.buttNoCoverage.TabIndex = 60
        Me.buttNoCoverage.TabStop = False
        Me.buttNoCoverage.Text = "We do not have anyone available to cover that area.  (Click Here to save as a quo" & _
            "te)"
        Me.buttNoCoverage.UseVisualStyleBackColor = False
        Me.buttNoCoverage.Visible = False
        '
        'cbVerifiedCB
        '
        Me.cbVerifiedCB.AutoSize = True
        Me.cbVerifiedCB.Location = New System.Drawing.Point(12, 89)
        Me.cbVerifiedCB.Name = "cbVerifiedCB"
        Me.cbVerifiedCB.Size = New System.Drawing.Size(349, 17)
        Me.cbVerifiedCB.TabIndex = 9
        Me.cbVerifiedCB.TabStop = False
        Me.cbVerifiedCB.Text = "I (dispatcher/operator) have read back the callback to the customer."
        Me.cbVerifiedCB.UseVisualStyleBackColor = True
        '
        'lblSayCB
        '
        Me.lblSayCB.BackColor = System.Drawing.Color.Beige
        Me.lblSayCB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSayCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSayCB.Location = New System.Drawing.Point(3, 56)
        Me.lblSayCB.Name = "lblSayCB"
        Me.lblSayCB.Size = New System.Drawing.Size(488, 26)
        Me.lblSayCB.TabIndex = 8
        Me.lblSayCB.Text = "Say: Your phone number is?"
        Me.lblSayCB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbNoCB
        '
        Me.cbNoCB.AutoSize = True
        Me.cbNoCB.Location = New System.Drawing.Point(175, 35)
        Me.cbNoCB.Name = "cbNoCB"
        Me.cbNoCB.Size = New System.Drawing.Size(187, 17)
        Me.cbNoCB.TabIndex = 7
        Me.cbNoCB.TabStop = False
        Me.cbNoCB.Text = "Customer did not have a callback."
        Me.cbNoCB.UseVisualStyleBackColor = True
        '
        'txtCB
        '
        Me.txtCB.BackColor = System.Drawing.Color.SeaShell
        Me.txtCB.Location = New System.Drawing.Point(2, 33)
        Me.txtCB.Name = "txtCB"
        Me.txtCB.Size = New System.Drawing.Size(167, 20)
        Me.txtCB.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.buttQuote__ETA)
        Me.Panel3.Controls.Add(Me.buttQuote__Price)
        Me.Panel3.Controls.Add(Me.buttNeedAddress)
        Me.Panel3.Controls.Add(Me.buttQuote)
        Me.Panel3.Controls.Add(Me.quote_label2)
        Me.Panel3.Location = New System.Drawing.Point(115, 654)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(912, 59)
        Me.Panel3.TabIndex = 6
        '
        'buttQuote__ETA
        '
        Me.buttQuote__ETA.BackColor = System.Drawing.Color.Coral
        Me.buttQuote__ETA.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuote__ETA.Location = New System.Drawing.Point(699, 3)
        Me.buttQuote__ETA.Name = "buttQuote__ETA"
        Me.buttQuote__ETA.Size = New System.Drawing.Size(206, 25)
        Me.buttQuote__ETA.TabIndex = 53
        Me.buttQuote__ETA.Text = "(Click Here if ETA to long)"
        Me.buttQuote__ETA.UseVisualStyleBackColor = False
        Me.buttQuote__ETA.Visible = False
        '
        'buttQuote__Price
        '
        Me.buttQuote__Price.BackColor = System.Drawing.Color.Coral
        Me.buttQuote__Price.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuote__Price.Location = New System.Drawing.Point(699, 27)
        Me.buttQuote__Price.Name = "buttQuote__Price"
        Me.buttQuote__Price.Size = New System.Drawing.Size(206, 25)
        Me.buttQuote__Price.TabIndex = 52
        Me.buttQuote__Price.Text = "(Click Here if Price is to High)"
        Me.buttQuote__Price.UseVisualStyleBackColor = False
        Me.buttQuote__Price.Visible = False
        '
        'buttNeedAddress
        '
        Me.buttNeedAddress.BackColor = System.Drawing.Color.Yellow
        Me.buttNeedAddress.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttNeedAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttNeedAddress.Location = New System.Drawing.Point(3, 3)
        Me.buttNeedAddress.Name = "buttNeedAddress"
        Me.buttNeedAddress.Size = New System.Drawing.Size(902, 49)
        Me.buttNeedAddress.TabIndex = 30
        Me.buttNeedAddress.Text = "Zone required for quote - Continue to Location  (Click Here)"
        Me.buttNeedAddress.UseVisualStyleBackColor = False
        Me.buttNeedAddress.Visible = False
        '
        'buttQuote
        '
        Me.buttQuote.BackColor = System.Drawing.Color.Honeydew
        Me.buttQuote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuote.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttQuote.Location = New System.Drawing.Point(3, 3)
        Me.buttQuote.Name = "buttQuote"
        Me.buttQuote.Size = New System.Drawing.Size(696, 49)
        Me.buttQuote.TabIndex = 31
        Me.buttQuote.Text = "The price will be $20.00 Dollars and will take 20 to 30 minutes for the tech to ar" & _
            "rival.  (Click Here if Customer interested)"
        Me.buttQuote.UseVisualStyleBackColor = False
        Me.buttQuote.Visible = False
        '
        'quote_label2
        '
        Me.quote_label2.BackColor = System.Drawing.Color.MistyRose
        Me.quote_label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quote_label2.Location = New System.Drawing.Point(3, 3)
        Me.quote_label2.Name = "quote_label2"
        Me.quote_label2.Size = New System.Drawing.Size(902, 52)
        Me.quote_label2.TabIndex = 3
        Me.quote_label2.Text = "Need More Information"
        '
        'pLocation
        '
        Me.pLocation.Controls.Add(Me.buttXLookup)
        Me.pLocation.Controls.Add(Me.buttGPS)
        Me.pLocation.Controls.Add(Me.txtCusName)
        Me.pLocation.Controls.Add(Me.info_lb0)
        Me.pLocation.Controls.Add(Me.pbStar1)
        Me.pLocation.Controls.Add(Me.pbStar5)
        Me.pLocation.Controls.Add(Me.buttSearchCorner)
        Me.pLocation.Controls.Add(Me.pbStar4)
        Me.pLocation.Controls.Add(Me.buttSearchBusiness)
        Me.pLocation.Controls.Add(Me.pbStar3)
        Me.pLocation.Controls.Add(Me.txtZipCode)
        Me.pLocation.Controls.Add(Me.pbStar2)
        Me.pLocation.Controls.Add(Me.txtBusiness)
        Me.pLocation.Controls.Add(Me.Label8)
        Me.pLocation.Controls.Add(Me.info_lbl4)
        Me.pLocation.Controls.Add(Me.rbRes)
        Me.pLocation.Controls.Add(Me.txtExtra)
        Me.pLocation.Controls.Add(Me.rbBus)
        Me.pLocation.Controls.Add(Me.info_lblVehLoc)
        Me.pLocation.Controls.Add(Me.info_lbl3)
        Me.pLocation.Controls.Add(Me.Label4)
        Me.pLocation.Controls.Add(Me.txtCross2)
        Me.pLocation.Controls.Add(Me.info_lbl2)
        Me.pLocation.Controls.Add(Me.lblZone)
        Me.pLocation.Controls.Add(Me.info_lbl1)
        Me.pLocation.Controls.Add(Me.cmbZone)
        Me.pLocation.Controls.Add(Me.txtAddress)
        Me.pLocation.Controls.Add(Me.txtCross1)
        Me.pLocation.Controls.Add(Me.buttAreaLookup)
        Me.pLocation.Controls.Add(Me.pMap)
        Me.pLocation.Controls.Add(Me.cmbVehLoc)
        Me.pLocation.Controls.Add(Me.txtMeetAt)
        Me.pLocation.Controls.Add(Me.buttVLoc)
        Me.pLocation.Location = New System.Drawing.Point(116, 113)
        Me.pLocation.Name = "pLocation"
        Me.pLocation.Size = New System.Drawing.Size(912, 543)
        Me.pLocation.TabIndex = 5
        '
        'buttXLookup
        '
        Me.buttXLookup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttXLookup.ForeColor = System.Drawing.Color.Red
        Me.buttXLookup.Image = CType(resources.GetObject("buttXLookup.Image"), System.Drawing.Image)
        Me.buttXLookup.Location = New System.Drawing.Point(5, 132)
        Me.buttXLookup.Name = "buttXLookup"
        Me.buttXLookup.Size = New System.Drawing.Size(18, 18)
        Me.buttXLookup.TabIndex = 101
        '
        'buttGPS
        '
        Me.buttGPS.BackColor = System.Drawing.Color.Salmon
        Me.buttGPS.Location = New System.Drawing.Point(5, 459)
        Me.buttGPS.Name = "buttGPS"
        Me.buttGPS.Size = New System.Drawing.Size(268, 33)
        Me.buttGPS.TabIndex = 9
        Me.buttGPS.Text = "Were you able to find the customer on the map?"
        Me.buttGPS.UseVisualStyleBackColor = False
        Me.buttGPS.Visible = False
        '
        'txtCusName
        '
        Me.txtCusName.BackColor = System.Drawing.Color.SeaShell
        Me.txtCusName.Location = New System.Drawing.Point(6, 32)
        Me.txtCusName.Name = "txtCusName"
        Me.txtCusName.Size = New System.Drawing.Size(269, 20)
        Me.txtCusName.TabIndex = 0
        '
        'info_lb0
        '
        Me.info_lb0.BackColor = System.Drawing.Color.Beige
        Me.info_lb0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.info_lb0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_lb0.Location = New System.Drawing.Point(6, 4)
        Me.info_lb0.Name = "info_lb0"
        Me.info_lb0.Size = New System.Drawing.Size(268, 26)
        Me.info_lb0.TabIndex = 55
        Me.info_lb0.Text = "Say: What is your name?"
        Me.info_lb0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbStar1
        '
        Me.pbStar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbStar1.Image = Global.WelroTra.My.Resources.Resources.star_gold_topscore
        Me.pbStar1.Location = New System.Drawing.Point(805, 513)
        Me.pbStar1.Name = "pbStar1"
        Me.pbStar1.Size = New System.Drawing.Size(21, 19)
        Me.pbStar1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbStar1.TabIndex = 29
        Me.pbStar1.TabStop = False
        Me.pbStar1.Visible = False
        '
        'pbStar5
        '
        Me.pbStar5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbStar5.Image = Global.WelroTra.My.Resources.Resources.star_gold_topscore
        Me.pbStar5.Location = New System.Drawing.Point(884, 513)
        Me.pbStar5.Name = "pbStar5"
        Me.pbStar5.Size = New System.Drawing.Size(21, 19)
        Me.pbStar5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbStar5.TabIndex = 28
        Me.pbStar5.TabStop = False
        Me.pbStar5.Visible = False
        '
        'buttSearchCorner
        '
        Me.buttSearchCorner.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttSearchCorner.ForeColor = System.Drawing.Color.Red
        Me.buttSearchCorner.Image = CType(resources.GetObject("buttSearchCorner.Image"), System.Drawing.Image)
        Me.buttSearchCorner.Location = New System.Drawing.Point(256, 223)
        Me.buttSearchCorner.Name = "buttSearchCorner"
        Me.buttSearchCorner.Size = New System.Drawing.Size(18, 18)
        Me.buttSearchCorner.TabIndex = 53
        '
        'pbStar4
        '
        Me.pbStar4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbStar4.Image = Global.WelroTra.My.Resources.Resources.star_gold_topscore
        Me.pbStar4.Location = New System.Drawing.Point(864, 513)
        Me.pbStar4.Name = "pbStar4"
        Me.pbStar4.Size = New System.Drawing.Size(21, 19)
        Me.pbStar4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbStar4.TabIndex = 27
        Me.pbStar4.TabStop = False
        Me.pbStar4.Visible = False
        '
        'buttSearchBusiness
        '
        Me.buttSearchBusiness.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttSearchBusiness.ForeColor = System.Drawing.Color.Red
        Me.buttSearchBusiness.Image = CType(resources.GetObject("buttSearchBusiness.Image"), System.Drawing.Image)
        Me.buttSearchBusiness.Location = New System.Drawing.Point(255, 369)
        Me.buttSearchBusiness.Name = "buttSearchBusiness"
        Me.buttSearchBusiness.Size = New System.Drawing.Size(18, 18)
        Me.buttSearchBusiness.TabIndex = 52
        '
        'pbStar3
        '
        Me.pbStar3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbStar3.Image = Global.WelroTra.My.Resources.Resources.star_gold_topscore
        Me.pbStar3.Location = New System.Drawing.Point(844, 513)
        Me.pbStar3.Name = "pbStar3"
        Me.pbStar3.Size = New System.Drawing.Size(21, 19)
        Me.pbStar3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbStar3.TabIndex = 26
        Me.pbStar3.TabStop = False
        Me.pbStar3.Visible = False
        '
        'txtZipCode
        '
        Me.txtZipCode.Location = New System.Drawing.Point(3, 466)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(246, 20)
        Me.txtZipCode.TabIndex = 8
        Me.txtZipCode.Visible = False
        '
        'pbStar2
        '
        Me.pbStar2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbStar2.Image = Global.WelroTra.My.Resources.Resources.star_gold_topscore
        Me.pbStar2.Location = New System.Drawing.Point(824, 513)
        Me.pbStar2.Name = "pbStar2"
        Me.pbStar2.Size = New System.Drawing.Size(21, 19)
        Me.pbStar2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbStar2.TabIndex = 25
        Me.pbStar2.TabStop = False
        Me.pbStar2.Visible = False
        '
        'txtBusiness
        '
        Me.txtBusiness.BackColor = System.Drawing.Color.SeaShell
        Me.txtBusiness.Location = New System.Drawing.Point(6, 368)
        Me.txtBusiness.Name = "txtBusiness"
        Me.txtBusiness.Size = New System.Drawing.Size(243, 20)
        Me.txtBusiness.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 496)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 13)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "Additional Information"
        '
        'info_lbl4
        '
        Me.info_lbl4.BackColor = System.Drawing.Color.Beige
        Me.info_lbl4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.info_lbl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_lbl4.Location = New System.Drawing.Point(6, 323)
        Me.info_lbl4.Name = "info_lbl4"
        Me.info_lbl4.Size = New System.Drawing.Size(268, 42)
        Me.info_lbl4.TabIndex = 36
        Me.info_lbl4.Text = "Say: What is the name of the business?"
        Me.info_lbl4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbRes
        '
        Me.rbRes.AutoSize = True
        Me.rbRes.Location = New System.Drawing.Point(140, 300)
        Me.rbRes.Name = "rbRes"
        Me.rbRes.Size = New System.Drawing.Size(76, 17)
        Me.rbRes.TabIndex = 6
        Me.rbRes.TabStop = True
        Me.rbRes.Text = "Residence"
        Me.rbRes.UseVisualStyleBackColor = True
        '
        'txtExtra
        '
        Me.txtExtra.Location = New System.Drawing.Point(2, 512)
        Me.txtExtra.Multiline = True
        Me.txtExtra.Name = "txtExtra"
        Me.txtExtra.Size = New System.Drawing.Size(800, 27)
        Me.txtExtra.TabIndex = 10
        '
        'rbBus
        '
        Me.rbBus.AutoSize = True
        Me.rbBus.Location = New System.Drawing.Point(11, 300)
        Me.rbBus.Name = "rbBus"
        Me.rbBus.Size = New System.Drawing.Size(67, 17)
        Me.rbBus.TabIndex = 5
        Me.rbBus.TabStop = True
        Me.rbBus.Text = "Business"
        Me.rbBus.UseVisualStyleBackColor = True
        '
        'info_lblVehLoc
        '
        Me.info_lblVehLoc.BackColor = System.Drawing.Color.Beige
        Me.info_lblVehLoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.info_lblVehLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_lblVehLoc.Location = New System.Drawing.Point(6, 403)
        Me.info_lblVehLoc.Name = "info_lblVehLoc"
        Me.info_lblVehLoc.Size = New System.Drawing.Size(268, 26)
        Me.info_lblVehLoc.TabIndex = 37
        Me.info_lblVehLoc.Text = "Say: Where is the Vehicle Located?"
        Me.info_lblVehLoc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'info_lbl3
        '
        Me.info_lbl3.BackColor = System.Drawing.Color.Beige
        Me.info_lbl3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.info_lbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_lbl3.Location = New System.Drawing.Point(5, 250)
        Me.info_lbl3.Name = "info_lbl3"
        Me.info_lbl3.Size = New System.Drawing.Size(268, 42)
        Me.info_lbl3.TabIndex = 35
        Me.info_lbl3.Text = "Say: Is this a Business or a Residence?"
        Me.info_lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(118, 226)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "&&"
        '
        'txtCross2
        '
        Me.txtCross2.BackColor = System.Drawing.Color.SeaShell
        Me.txtCross2.Location = New System.Drawing.Point(139, 223)
        Me.txtCross2.Name = "txtCross2"
        Me.txtCross2.Size = New System.Drawing.Size(110, 20)
        Me.txtCross2.TabIndex = 4
        '
        'info_lbl2
        '
        Me.info_lbl2.BackColor = System.Drawing.Color.Beige
        Me.info_lbl2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.info_lbl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_lbl2.Location = New System.Drawing.Point(6, 155)
        Me.info_lbl2.Name = "info_lbl2"
        Me.info_lbl2.Size = New System.Drawing.Size(268, 62)
        Me.info_lbl2.TabIndex = 31
        Me.info_lbl2.Text = "Say: What is a main Intersection nearby or a street that crosses your address?"
        Me.info_lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZone
        '
        Me.lblZone.AutoSize = True
        Me.lblZone.Location = New System.Drawing.Point(32, 132)
        Me.lblZone.Name = "lblZone"
        Me.lblZone.Size = New System.Drawing.Size(65, 13)
        Me.lblZone.TabIndex = 29
        Me.lblZone.Text = "Select Zone"
        '
        'info_lbl1
        '
        Me.info_lbl1.BackColor = System.Drawing.Color.Beige
        Me.info_lbl1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.info_lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.info_lbl1.Location = New System.Drawing.Point(6, 56)
        Me.info_lbl1.Name = "info_lbl1"
        Me.info_lbl1.Size = New System.Drawing.Size(268, 46)
        Me.info_lbl1.TabIndex = 28
        Me.info_lbl1.Text = "Say: What is the address to where the vehicle is located?"
        Me.info_lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbZone
        '
        Me.cmbZone.BackColor = System.Drawing.Color.SeaShell
        Me.cmbZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZone.FormattingEnabled = True
        Me.cmbZone.Location = New System.Drawing.Point(98, 129)
        Me.cmbZone.Name = "cmbZone"
        Me.cmbZone.Size = New System.Drawing.Size(177, 21)
        Me.cmbZone.TabIndex = 2
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.SeaShell
        Me.txtAddress.Location = New System.Drawing.Point(5, 105)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(246, 20)
        Me.txtAddress.TabIndex = 1
        '
        'txtCross1
        '
        Me.txtCross1.BackColor = System.Drawing.Color.SeaShell
        Me.txtCross1.Location = New System.Drawing.Point(3, 223)
        Me.txtCross1.Name = "txtCross1"
        Me.txtCross1.Size = New System.Drawing.Size(110, 20)
        Me.txtCross1.TabIndex = 3
        '
        'buttAreaLookup
        '
        Me.buttAreaLookup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAreaLookup.ForeColor = System.Drawing.Color.Red
        Me.buttAreaLookup.Image = CType(resources.GetObject("buttAreaLookup.Image"), System.Drawing.Image)
        Me.buttAreaLookup.Location = New System.Drawing.Point(256, 106)
        Me.buttAreaLookup.Name = "buttAreaLookup"
        Me.buttAreaLookup.Size = New System.Drawing.Size(18, 18)
        Me.buttAreaLookup.TabIndex = 23
        '
        'pMap
        '
        Me.pMap.Controls.Add(Me.buttResults)
        Me.pMap.Controls.Add(Me.lbResults)
        Me.pMap.Location = New System.Drawing.Point(280, 3)
        Me.pMap.Name = "pMap"
        Me.pMap.Size = New System.Drawing.Size(628, 507)
        Me.pMap.TabIndex = 100
        '
        'buttResults
        '
        Me.buttResults.BackColor = System.Drawing.Color.Cornsilk
        Me.buttResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttResults.Location = New System.Drawing.Point(610, 3)
        Me.buttResults.Name = "buttResults"
        Me.buttResults.Size = New System.Drawing.Size(25, 201)
        Me.buttResults.TabIndex = 25
        Me.buttResults.TabStop = False
        Me.buttResults.Text = "R E S U L T S"
        Me.buttResults.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttResults.UseVisualStyleBackColor = False
        Me.buttResults.Visible = False
        '
        'lbResults
        '
        Me.lbResults.FormattingEnabled = True
        Me.lbResults.Location = New System.Drawing.Point(384, 9)
        Me.lbResults.Name = "lbResults"
        Me.lbResults.Size = New System.Drawing.Size(236, 147)
        Me.lbResults.TabIndex = 24
        Me.lbResults.TabStop = False
        Me.lbResults.Visible = False
        '
        'cmbVehLoc
        '
        Me.cmbVehLoc.BackColor = System.Drawing.Color.SeaShell
        Me.cmbVehLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVehLoc.FormattingEnabled = True
        Me.cmbVehLoc.Items.AddRange(New Object() {"Gas Pump", "Residential", "Trailer", "Apartment", "Mall", "Shopping Center", "Parking Lot", "Garage", "Walmart", "Roadside", "Airport", "Other"})
        Me.cmbVehLoc.Location = New System.Drawing.Point(5, 432)
        Me.cmbVehLoc.MaxDropDownItems = 20
        Me.cmbVehLoc.Name = "cmbVehLoc"
        Me.cmbVehLoc.Size = New System.Drawing.Size(268, 21)
        Me.cmbVehLoc.TabIndex = 8
        '
        'txtMeetAt
        '
        Me.txtMeetAt.BackColor = System.Drawing.Color.MintCream
        Me.txtMeetAt.Location = New System.Drawing.Point(5, 433)
        Me.txtMeetAt.MaxLength = 49
        Me.txtMeetAt.Name = "txtMeetAt"
        Me.txtMeetAt.Size = New System.Drawing.Size(246, 20)
        Me.txtMeetAt.TabIndex = 40
        '
        'buttVLoc
        '
        Me.buttVLoc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttVLoc.Location = New System.Drawing.Point(254, 433)
        Me.buttVLoc.Name = "buttVLoc"
        Me.buttVLoc.Size = New System.Drawing.Size(19, 20)
        Me.buttVLoc.TabIndex = 50
        Me.buttVLoc.TabStop = False
        Me.buttVLoc.Text = "L"
        Me.buttVLoc.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(2, 1)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1026, 42)
        Me.lblTitle.TabIndex = 41
        Me.lblTitle.Text = "UNKNOWN"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttAddCall
        '
        Me.buttAddCall.BackColor = System.Drawing.Color.Lime
        Me.buttAddCall.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAddCall.Location = New System.Drawing.Point(6, 586)
        Me.buttAddCall.Name = "buttAddCall"
        Me.buttAddCall.Size = New System.Drawing.Size(101, 93)
        Me.buttAddCall.TabIndex = 54
        Me.buttAddCall.TabStop = False
        Me.buttAddCall.Text = "Add Job"
        Me.buttAddCall.UseVisualStyleBackColor = False
        '
        'lblOurTime
        '
        Me.lblOurTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOurTime.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOurTime.ForeColor = System.Drawing.Color.Navy
        Me.lblOurTime.Location = New System.Drawing.Point(25, 157)
        Me.lblOurTime.Name = "lblOurTime"
        Me.lblOurTime.Size = New System.Drawing.Size(64, 16)
        Me.lblOurTime.TabIndex = 31
        Me.lblOurTime.Text = "-"
        Me.lblOurTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLocTime
        '
        Me.lblLocTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLocTime.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocTime.ForeColor = System.Drawing.Color.Navy
        Me.lblLocTime.Location = New System.Drawing.Point(25, 174)
        Me.lblLocTime.Name = "lblLocTime"
        Me.lblLocTime.Size = New System.Drawing.Size(64, 16)
        Me.lblLocTime.TabIndex = 32
        Me.lblLocTime.Text = "-"
        Me.lblLocTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(34, 145)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 16)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "LOCAL"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(36, 188)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(54, 16)
        Me.Label35.TabIndex = 34
        Me.Label35.Text = "REMOTE"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrClock
        '
        Me.tmrClock.Interval = 1000
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.cbDiscount_FreePet)
        Me.Panel10.Location = New System.Drawing.Point(13, 365)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(84, 71)
        Me.Panel10.TabIndex = 56
        '
        'cbDiscount_FreePet
        '
        Me.cbDiscount_FreePet.BackColor = System.Drawing.Color.LightBlue
        Me.cbDiscount_FreePet.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbDiscount_FreePet.Enabled = False
        Me.cbDiscount_FreePet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbDiscount_FreePet.Image = Global.WelroTra.My.Resources.Resources.paw
        Me.cbDiscount_FreePet.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbDiscount_FreePet.Location = New System.Drawing.Point(0, 0)
        Me.cbDiscount_FreePet.Name = "cbDiscount_FreePet"
        Me.cbDiscount_FreePet.Size = New System.Drawing.Size(82, 70)
        Me.cbDiscount_FreePet.TabIndex = 19
        Me.cbDiscount_FreePet.TabStop = False
        Me.cbDiscount_FreePet.Text = "Pet Locked in Vehicle Discount"
        Me.cbDiscount_FreePet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cbDiscount_FreePet.UseVisualStyleBackColor = False
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.cbDiscount_Marked)
        Me.Panel12.Location = New System.Drawing.Point(13, 437)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(84, 71)
        Me.Panel12.TabIndex = 57
        '
        'cbDiscount_Marked
        '
        Me.cbDiscount_Marked.BackColor = System.Drawing.Color.LightBlue
        Me.cbDiscount_Marked.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbDiscount_Marked.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbDiscount_Marked.Image = Global.WelroTra.My.Resources.Resources.badge
        Me.cbDiscount_Marked.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbDiscount_Marked.Location = New System.Drawing.Point(0, 0)
        Me.cbDiscount_Marked.Name = "cbDiscount_Marked"
        Me.cbDiscount_Marked.Size = New System.Drawing.Size(82, 70)
        Me.cbDiscount_Marked.TabIndex = 19
        Me.cbDiscount_Marked.TabStop = False
        Me.cbDiscount_Marked.Text = "Marked Police Vehicle Discount"
        Me.cbDiscount_Marked.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cbDiscount_Marked.UseVisualStyleBackColor = False
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.cbDiscount_PerPolice)
        Me.Panel13.Location = New System.Drawing.Point(13, 509)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(84, 71)
        Me.Panel13.TabIndex = 58
        '
        'cbDiscount_PerPolice
        '
        Me.cbDiscount_PerPolice.BackColor = System.Drawing.Color.LightBlue
        Me.cbDiscount_PerPolice.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbDiscount_PerPolice.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbDiscount_PerPolice.Image = Global.WelroTra.My.Resources.Resources.badge
        Me.cbDiscount_PerPolice.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbDiscount_PerPolice.Location = New System.Drawing.Point(0, 0)
        Me.cbDiscount_PerPolice.Name = "cbDiscount_PerPolice"
        Me.cbDiscount_PerPolice.Size = New System.Drawing.Size(82, 70)
        Me.cbDiscount_PerPolice.TabIndex = 19
        Me.cbDiscount_PerPolice.TabStop = False
        Me.cbDiscount_PerPolice.Text = "Personal Police Vehicle Discount"
        Me.cbDiscount_PerPolice.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cbDiscount_PerPolice.UseVisualStyleBackColor = False
        '
        'quote_buttGen
        '
        Me.quote_buttGen.BackColor = System.Drawing.Color.Coral
        Me.quote_buttGen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quote_buttGen.Location = New System.Drawing.Point(6, 676)
        Me.quote_buttGen.Name = "quote_buttGen"
        Me.quote_buttGen.Size = New System.Drawing.Size(101, 37)
        Me.quote_buttGen.TabIndex = 59
        Me.quote_buttGen.TabStop = False
        Me.quote_buttGen.Text = "General Quote"
        Me.quote_buttGen.UseVisualStyleBackColor = False
        '
        'pGE
        '
        Me.pGE.Controls.Add(Me.ge_buttAddInfo)
        Me.pGE.Controls.Add(Me.Label30)
        Me.pGE.Controls.Add(Me.ge_txtAdditional)
        Me.pGE.Controls.Add(Me.Label28)
        Me.pGE.Controls.Add(Me.Label29)
        Me.pGE.Controls.Add(Me.ge_txtCross)
        Me.pGE.Controls.Add(Me.ge_txtAddress)
        Me.pGE.Controls.Add(Me.Label24)
        Me.pGE.Controls.Add(Me.ge_cmbService)
        Me.pGE.Controls.Add(Me.ge_txtPO4)
        Me.pGE.Controls.Add(Me.ge_txtPO3)
        Me.pGE.Controls.Add(Me.ge_txtPO2)
        Me.pGE.Controls.Add(Me.Label27)
        Me.pGE.Controls.Add(Me.Label26)
        Me.pGE.Controls.Add(Me.Label25)
        Me.pGE.Controls.Add(Me.ge_lblETA)
        Me.pGE.Controls.Add(Me.Label21)
        Me.pGE.Controls.Add(Me.Label11)
        Me.pGE.Controls.Add(Me.ge_cmbCarColor)
        Me.pGE.Controls.Add(Me.Label15)
        Me.pGE.Controls.Add(Me.Label17)
        Me.pGE.Controls.Add(Me.Label18)
        Me.pGE.Controls.Add(Me.ge_txtYear)
        Me.pGE.Controls.Add(Me.ge_cmbCarModel)
        Me.pGE.Controls.Add(Me.ge_cmbCarMake)
        Me.pGE.Controls.Add(Me.ge_txtPO1)
        Me.pGE.Controls.Add(Me.ge_txtCallBack)
        Me.pGE.Controls.Add(Me.ge_txtArea)
        Me.pGE.Controls.Add(Me.ge_lvArea)
        Me.pGE.Controls.Add(Me.Label10)
        Me.pGE.Controls.Add(Me.Label9)
        Me.pGE.Controls.Add(Me.ge_txtMem)
        Me.pGE.Controls.Add(Me.ge_txtCusName)
        Me.pGE.Location = New System.Drawing.Point(115, 113)
        Me.pGE.Name = "pGE"
        Me.pGE.Size = New System.Drawing.Size(912, 538)
        Me.pGE.TabIndex = 60
        Me.pGE.Visible = False
        '
        'ge_buttAddInfo
        '
        Me.ge_buttAddInfo.Location = New System.Drawing.Point(179, 492)
        Me.ge_buttAddInfo.Name = "ge_buttAddInfo"
        Me.ge_buttAddInfo.Size = New System.Drawing.Size(75, 23)
        Me.ge_buttAddInfo.TabIndex = 131
        Me.ge_buttAddInfo.Text = "Submit"
        Me.ge_buttAddInfo.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(47, 399)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(83, 16)
        Me.Label30.TabIndex = 130
        Me.Label30.Text = "Additional Info"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ge_txtAdditional
        '
        Me.ge_txtAdditional.Location = New System.Drawing.Point(135, 399)
        Me.ge_txtAdditional.Multiline = True
        Me.ge_txtAdditional.Name = "ge_txtAdditional"
        Me.ge_txtAdditional.Size = New System.Drawing.Size(177, 81)
        Me.ge_txtAdditional.TabIndex = 129
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(51, 119)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(83, 16)
        Me.Label28.TabIndex = 128
        Me.Label28.Text = "Address"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(73, 145)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 16)
        Me.Label29.TabIndex = 127
        Me.Label29.Text = "Cross"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ge_txtCross
        '
        Me.ge_txtCross.BackColor = System.Drawing.Color.White
        Me.ge_txtCross.Location = New System.Drawing.Point(135, 144)
        Me.ge_txtCross.Name = "ge_txtCross"
        Me.ge_txtCross.Size = New System.Drawing.Size(184, 20)
        Me.ge_txtCross.TabIndex = 4
        '
        'ge_txtAddress
        '
        Me.ge_txtAddress.Location = New System.Drawing.Point(135, 118)
        Me.ge_txtAddress.Name = "ge_txtAddress"
        Me.ge_txtAddress.Size = New System.Drawing.Size(184, 20)
        Me.ge_txtAddress.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(89, 175)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(43, 13)
        Me.Label24.TabIndex = 124
        Me.Label24.Text = "Service"
        '
        'ge_cmbService
        '
        Me.ge_cmbService.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ge_cmbService.FormattingEnabled = True
        Me.ge_cmbService.Items.AddRange(New Object() {"CDU", "JS", "Tire", "Gas", "Air", "Bat"})
        Me.ge_cmbService.Location = New System.Drawing.Point(135, 171)
        Me.ge_cmbService.MaxDropDownItems = 40
        Me.ge_cmbService.Name = "ge_cmbService"
        Me.ge_cmbService.Size = New System.Drawing.Size(185, 21)
        Me.ge_cmbService.TabIndex = 5
        '
        'ge_txtPO4
        '
        Me.ge_txtPO4.BackColor = System.Drawing.Color.White
        Me.ge_txtPO4.Location = New System.Drawing.Point(222, 356)
        Me.ge_txtPO4.MaxLength = 4
        Me.ge_txtPO4.Name = "ge_txtPO4"
        Me.ge_txtPO4.Size = New System.Drawing.Size(32, 20)
        Me.ge_txtPO4.TabIndex = 14
        '
        'ge_txtPO3
        '
        Me.ge_txtPO3.BackColor = System.Drawing.Color.White
        Me.ge_txtPO3.Location = New System.Drawing.Point(189, 356)
        Me.ge_txtPO3.MaxLength = 4
        Me.ge_txtPO3.Name = "ge_txtPO3"
        Me.ge_txtPO3.Size = New System.Drawing.Size(32, 20)
        Me.ge_txtPO3.TabIndex = 13
        '
        'ge_txtPO2
        '
        Me.ge_txtPO2.BackColor = System.Drawing.Color.White
        Me.ge_txtPO2.Location = New System.Drawing.Point(162, 356)
        Me.ge_txtPO2.MaxLength = 3
        Me.ge_txtPO2.Name = "ge_txtPO2"
        Me.ge_txtPO2.Size = New System.Drawing.Size(26, 20)
        Me.ge_txtPO2.TabIndex = 12
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(93, 359)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 13)
        Me.Label27.TabIndex = 122
        Me.Label27.Text = "PO #"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(77, 332)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 13)
        Me.Label26.TabIndex = 121
        Me.Label26.Text = "Call Back"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(71, 91)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 17)
        Me.Label25.TabIndex = 120
        Me.Label25.Text = "ETA"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ge_lblETA
        '
        Me.ge_lblETA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ge_lblETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ge_lblETA.Location = New System.Drawing.Point(135, 94)
        Me.ge_lblETA.Name = "ge_lblETA"
        Me.ge_lblETA.Size = New System.Drawing.Size(185, 16)
        Me.ge_lblETA.TabIndex = 119
        Me.ge_lblETA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(73, 67)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 16)
        Me.Label21.TabIndex = 118
        Me.Label21.Text = "Area"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(61, 301)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 13)
        Me.Label11.TabIndex = 117
        Me.Label11.Text = "Vehicle Color"
        '
        'ge_cmbCarColor
        '
        Me.ge_cmbCarColor.FormattingEnabled = True
        Me.ge_cmbCarColor.Location = New System.Drawing.Point(135, 297)
        Me.ge_cmbCarColor.MaxDropDownItems = 20
        Me.ge_cmbCarColor.Name = "ge_cmbCarColor"
        Me.ge_cmbCarColor.Size = New System.Drawing.Size(175, 21)
        Me.ge_cmbCarColor.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(56, 268)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 13)
        Me.Label15.TabIndex = 116
        Me.Label15.Text = "Vehicle Model"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(58, 234)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 13)
        Me.Label17.TabIndex = 115
        Me.Label17.Text = "Vehicle Make"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(65, 204)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 13)
        Me.Label18.TabIndex = 114
        Me.Label18.Text = "Vehicle Year"
        '
        'ge_txtYear
        '
        Me.ge_txtYear.Location = New System.Drawing.Point(135, 201)
        Me.ge_txtYear.Name = "ge_txtYear"
        Me.ge_txtYear.Size = New System.Drawing.Size(100, 20)
        Me.ge_txtYear.TabIndex = 6
        '
        'ge_cmbCarModel
        '
        Me.ge_cmbCarModel.FormattingEnabled = True
        Me.ge_cmbCarModel.Location = New System.Drawing.Point(135, 264)
        Me.ge_cmbCarModel.MaxDropDownItems = 40
        Me.ge_cmbCarModel.Name = "ge_cmbCarModel"
        Me.ge_cmbCarModel.Size = New System.Drawing.Size(175, 21)
        Me.ge_cmbCarModel.TabIndex = 8
        '
        'ge_cmbCarMake
        '
        Me.ge_cmbCarMake.FormattingEnabled = True
        Me.ge_cmbCarMake.Location = New System.Drawing.Point(135, 231)
        Me.ge_cmbCarMake.MaxDropDownItems = 40
        Me.ge_cmbCarMake.Name = "ge_cmbCarMake"
        Me.ge_cmbCarMake.Size = New System.Drawing.Size(175, 21)
        Me.ge_cmbCarMake.TabIndex = 7
        '
        'ge_txtPO1
        '
        Me.ge_txtPO1.BackColor = System.Drawing.Color.White
        Me.ge_txtPO1.Location = New System.Drawing.Point(135, 356)
        Me.ge_txtPO1.MaxLength = 3
        Me.ge_txtPO1.Name = "ge_txtPO1"
        Me.ge_txtPO1.Size = New System.Drawing.Size(26, 20)
        Me.ge_txtPO1.TabIndex = 11
        '
        'ge_txtCallBack
        '
        Me.ge_txtCallBack.BackColor = System.Drawing.Color.White
        Me.ge_txtCallBack.Location = New System.Drawing.Point(135, 327)
        Me.ge_txtCallBack.Name = "ge_txtCallBack"
        Me.ge_txtCallBack.Size = New System.Drawing.Size(184, 20)
        Me.ge_txtCallBack.TabIndex = 10
        '
        'ge_txtArea
        '
        Me.ge_txtArea.BackColor = System.Drawing.Color.SeaShell
        Me.ge_txtArea.Location = New System.Drawing.Point(135, 66)
        Me.ge_txtArea.Name = "ge_txtArea"
        Me.ge_txtArea.Size = New System.Drawing.Size(184, 20)
        Me.ge_txtArea.TabIndex = 2
        '
        'ge_lvArea
        '
        Me.ge_lvArea.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ge_lvArea.FullRowSelect = True
        Me.ge_lvArea.GridLines = True
        Me.ge_lvArea.Location = New System.Drawing.Point(326, 13)
        Me.ge_lvArea.Name = "ge_lvArea"
        Me.ge_lvArea.Size = New System.Drawing.Size(268, 519)
        Me.ge_lvArea.TabIndex = 105
        Me.ge_lvArea.TabStop = False
        Me.ge_lvArea.UseCompatibleStateImageBehavior = False
        Me.ge_lvArea.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "City/Area"
        Me.ColumnHeader2.Width = 190
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "State"
        Me.ColumnHeader3.Width = 42
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(14, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(118, 16)
        Me.Label10.TabIndex = 104
        Me.Label10.Text = "Customer Name"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(73, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 16)
        Me.Label9.TabIndex = 102
        Me.Label9.Text = "Mem #"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ge_txtMem
        '
        Me.ge_txtMem.BackColor = System.Drawing.Color.White
        Me.ge_txtMem.Location = New System.Drawing.Point(135, 39)
        Me.ge_txtMem.Name = "ge_txtMem"
        Me.ge_txtMem.Size = New System.Drawing.Size(184, 20)
        Me.ge_txtMem.TabIndex = 1
        '
        'ge_txtCusName
        '
        Me.ge_txtCusName.Location = New System.Drawing.Point(135, 13)
        Me.ge_txtCusName.Name = "ge_txtCusName"
        Me.ge_txtCusName.Size = New System.Drawing.Size(184, 20)
        Me.ge_txtCusName.TabIndex = 0
        '
        'frm_CallScreen_Wiz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1029, 716)
        Me.Controls.Add(Me.quote_buttGen)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.lblLocTime)
        Me.Controls.Add(Me.lblOurTime)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.buttAddCall)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.pGE)
        Me.Controls.Add(Me.pQuote)
        Me.Controls.Add(Me.pIntro)
        Me.Controls.Add(Me.pLocation)
        Me.Name = "frm_CallScreen_Wiz"
        Me.Text = "New Call"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.gbService.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.pQuote.ResumeLayout(False)
        Me.gbVehicle_Information.ResumeLayout(False)
        Me.gbVehicle_Information.PerformLayout()
        Me.gbPick.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.gbCDU_Information.ResumeLayout(False)
        CType(Me.pbCarTrunk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCarInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCarCar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbJumpstart.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.gbGas.ResumeLayout(False)
        Me.gbGas.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.gbTireChange.ResumeLayout(False)
        Me.pTire_CusLugKey.ResumeLayout(False)
        Me.pTire_CusLugKey.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.gbLS.ResumeLayout(False)
        Me.gbLS.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pIntro.ResumeLayout(False)
        Me.pIntro.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.pLocation.ResumeLayout(False)
        Me.pLocation.PerformLayout()
        CType(Me.pbStar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbStar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbStar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbStar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbStar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pMap.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.pGE.ResumeLayout(False)
        Me.pGE.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
