<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_Digital_Settings
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        lvDigitals = New ListView()
        ColumnHeader38 = New ColumnHeader()
        ColumnHeader39 = New ColumnHeader()
        ColumnHeader40 = New ColumnHeader()
        ColumnHeader43 = New ColumnHeader()
        ColumnHeader1 = New ColumnHeader()
        ColumnHeader2 = New ColumnHeader()
        ColumnHeader3 = New ColumnHeader()
        ColumnHeader4 = New ColumnHeader()
        ColumnHeader5 = New ColumnHeader()
        ColumnHeader6 = New ColumnHeader()
        ColumnHeader7 = New ColumnHeader()
        ColumnHeader8 = New ColumnHeader()
        ColumnHeader9 = New ColumnHeader()
        buttRegister = New Button()
        buttRemoveDigital = New Button()
        buttAddDigital = New Button()
        pNewDigital = New Panel()
        Label7 = New Label()
        cmbClub = New ComboBox()
        pBusiness_Address = New Panel()
        txtBA_Zip = New TextBox()
        Label11 = New Label()
        txtBA_State = New TextBox()
        Label10 = New Label()
        txtBA_City = New TextBox()
        Label9 = New Label()
        txtBA_Address = New TextBox()
        Label8 = New Label()
        Label2 = New Label()
        txtPassword = New TextBox()
        Label3 = New Label()
        txtUsername = New TextBox()
        lblExample_ClubLoc = New Label()
        Label6 = New Label()
        lblContactDesc = New Label()
        Label4 = New Label()
        txtProvider_Phone = New TextBox()
        Label1 = New Label()
        txtProvider_Name = New TextBox()
        lblContactPhone = New Label()
        txtContact_Phone = New TextBox()
        lblContactName = New Label()
        txtContact_Name = New TextBox()
        txtClubLocID = New TextBox()
        Label24 = New Label()
        txtVendorID = New TextBox()
        buttDigital__Cancel = New Button()
        buttDigital__Accept = New Button()
        Label23 = New Label()
        Label37 = New Label()
        txtTaxID = New TextBox()
        Label38 = New Label()
        Label12 = New Label()
        pSwoop = New Panel()
        txtSwoopContact = New TextBox()
        Label14 = New Label()
        buttSwoop_Cancel = New Button()
        llSwoop = New LinkLabel()
        buttSwoopNext = New Button()
        lblSwoop = New Label()
        Label13 = New Label()
        txtSwoop_EmailAddress = New TextBox()
        buttRefresh = New Button()
        buttConnect_Obnolio = New Button()
        buttUnregister = New Button()
        buttDisConnect_Obnolio = New Button()
        buttRegisterTest = New Button()
        pObnolioAdmin = New Panel()
        buttDisconnectTest = New Button()
        buttConnectTest = New Button()
        buttDisconnect_v6 = New Button()
        buttConnectNew = New Button()
        Label5 = New Label()
        buttRegisterNew = New Button()
        buttLogoffTest = New Button()
        buttLoginTest = New Button()
        pNewDigital.SuspendLayout()
        pBusiness_Address.SuspendLayout()
        pSwoop.SuspendLayout()
        pObnolioAdmin.SuspendLayout()
        SuspendLayout()
        ' 
        ' lvDigitals
        ' 
        lvDigitals.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        lvDigitals.Columns.AddRange(New ColumnHeader() {ColumnHeader38, ColumnHeader39, ColumnHeader40, ColumnHeader43, ColumnHeader1, ColumnHeader2, ColumnHeader3, ColumnHeader4, ColumnHeader5, ColumnHeader6, ColumnHeader7, ColumnHeader8, ColumnHeader9})
        lvDigitals.FullRowSelect = True
        lvDigitals.GridLines = True
        lvDigitals.HideSelection = False
        lvDigitals.Location = New Point(3, 3)
        lvDigitals.Name = "lvDigitals"
        lvDigitals.Size = New Size(562, 468)
        lvDigitals.TabIndex = 1
        lvDigitals.UseCompatibleStateImageBehavior = False
        lvDigitals.View = View.Details
        ' 
        ' ColumnHeader38
        ' 
        ColumnHeader38.Text = "Roadclub"
        ColumnHeader38.Width = 104
        ' 
        ' ColumnHeader39
        ' 
        ColumnHeader39.Text = "Vendor ID"
        ColumnHeader39.Width = 106
        ' 
        ' ColumnHeader40
        ' 
        ColumnHeader40.Text = "Date Added"
        ColumnHeader40.Width = 140
        ' 
        ' ColumnHeader43
        ' 
        ColumnHeader43.Text = "Status"
        ' 
        ' ColumnHeader1
        ' 
        ColumnHeader1.Text = "Tax ID"
        ' 
        ' ColumnHeader2
        ' 
        ColumnHeader2.Text = "Club Loc ID"
        ColumnHeader2.Width = 80
        ' 
        ' ColumnHeader3
        ' 
        ColumnHeader3.Text = "Token"
        ColumnHeader3.Width = 0
        ' 
        ' ColumnHeader4
        ' 
        ColumnHeader4.Text = "Client ID"
        ColumnHeader4.Width = 0
        ' 
        ' ColumnHeader5
        ' 
        ColumnHeader5.Text = "Contact Name"
        ColumnHeader5.Width = 120
        ' 
        ' ColumnHeader6
        ' 
        ColumnHeader6.Text = "Contact Phone"
        ColumnHeader6.Width = 120
        ' 
        ' ColumnHeader7
        ' 
        ColumnHeader7.Text = "Provider Name"
        ColumnHeader7.Width = 120
        ' 
        ' ColumnHeader8
        ' 
        ColumnHeader8.Text = "Provider Phone"
        ColumnHeader8.Width = 120
        ' 
        ' ColumnHeader9
        ' 
        ColumnHeader9.Text = "Account ID"
        ColumnHeader9.Width = 0
        ' 
        ' buttRegister
        ' 
        buttRegister.Location = New Point(571, 89)
        buttRegister.Name = "buttRegister"
        buttRegister.Size = New Size(118, 37)
        buttRegister.TabIndex = 7
        buttRegister.Text = "Register"
        buttRegister.UseVisualStyleBackColor = True
        ' 
        ' buttRemoveDigital
        ' 
        buttRemoveDigital.Location = New Point(571, 46)
        buttRemoveDigital.Name = "buttRemoveDigital"
        buttRemoveDigital.Size = New Size(118, 37)
        buttRemoveDigital.TabIndex = 6
        buttRemoveDigital.Text = "Delete Selected"
        buttRemoveDigital.UseVisualStyleBackColor = True
        ' 
        ' buttAddDigital
        ' 
        buttAddDigital.Location = New Point(571, 3)
        buttAddDigital.Name = "buttAddDigital"
        buttAddDigital.Size = New Size(118, 37)
        buttAddDigital.TabIndex = 5
        buttAddDigital.Text = "Add New"
        buttAddDigital.UseVisualStyleBackColor = True
        ' 
        ' pNewDigital
        ' 
        pNewDigital.BackColor = Color.White
        pNewDigital.BorderStyle = BorderStyle.FixedSingle
        pNewDigital.Controls.Add(cmbClub)
        pNewDigital.Controls.Add(Label7)
        pNewDigital.Controls.Add(pBusiness_Address)
        pNewDigital.Controls.Add(Label2)
        pNewDigital.Controls.Add(txtPassword)
        pNewDigital.Controls.Add(Label3)
        pNewDigital.Controls.Add(txtUsername)
        pNewDigital.Controls.Add(lblExample_ClubLoc)
        pNewDigital.Controls.Add(Label6)
        pNewDigital.Controls.Add(lblContactDesc)
        pNewDigital.Controls.Add(Label4)
        pNewDigital.Controls.Add(txtProvider_Phone)
        pNewDigital.Controls.Add(Label1)
        pNewDigital.Controls.Add(txtProvider_Name)
        pNewDigital.Controls.Add(lblContactPhone)
        pNewDigital.Controls.Add(txtContact_Phone)
        pNewDigital.Controls.Add(lblContactName)
        pNewDigital.Controls.Add(txtContact_Name)
        pNewDigital.Controls.Add(txtClubLocID)
        pNewDigital.Controls.Add(Label24)
        pNewDigital.Controls.Add(txtVendorID)
        pNewDigital.Controls.Add(buttDigital__Cancel)
        pNewDigital.Controls.Add(buttDigital__Accept)
        pNewDigital.Controls.Add(Label23)
        pNewDigital.Controls.Add(Label37)
        pNewDigital.Controls.Add(txtTaxID)
        pNewDigital.Controls.Add(Label38)
        pNewDigital.Controls.Add(Label12)
        pNewDigital.Controls.Add(pSwoop)
        pNewDigital.Location = New Point(347, 102)
        pNewDigital.Name = "pNewDigital"
        pNewDigital.Size = New Size(329, 360)
        pNewDigital.TabIndex = 8
        pNewDigital.Visible = False
        ' 
        ' Label7
        ' 
        Label7.ForeColor = Color.Black
        Label7.Location = New Point(12, 20)
        Label7.Name = "Label7"
        Label7.Size = New Size(92, 16)
        Label7.TabIndex = 1908
        Label7.Text = "Account"
        Label7.TextAlign = ContentAlignment.BottomLeft
        ' 
        ' cmbClub
        ' 
        cmbClub.DropDownStyle = ComboBoxStyle.DropDownList
        cmbClub.FormattingEnabled = True
        cmbClub.Items.AddRange(New Object() {"", "Sybevia", "Allied", "Torsarix", "Obnolio", "Road America", "Roadside Protect", "Quest", "Nation Safe Drivers", "USAC", "Sybevia-Swoop", "Tow Magic"})
        cmbClub.Location = New Point(10, 36)
        cmbClub.Name = "cmbClub"
        cmbClub.Size = New Size(130, 21)
        cmbClub.TabIndex = 1907
        ' 
        ' pBusiness_Address
        ' 
        pBusiness_Address.BorderStyle = BorderStyle.FixedSingle
        pBusiness_Address.Controls.Add(txtBA_Zip)
        pBusiness_Address.Controls.Add(Label11)
        pBusiness_Address.Controls.Add(txtBA_State)
        pBusiness_Address.Controls.Add(Label10)
        pBusiness_Address.Controls.Add(txtBA_City)
        pBusiness_Address.Controls.Add(Label9)
        pBusiness_Address.Controls.Add(txtBA_Address)
        pBusiness_Address.Controls.Add(Label8)
        pBusiness_Address.Location = New Point(10, 205)
        pBusiness_Address.Name = "pBusiness_Address"
        pBusiness_Address.Size = New Size(146, 112)
        pBusiness_Address.TabIndex = 1911
        ' 
        ' txtBA_Zip
        ' 
        txtBA_Zip.Location = New Point(61, 87)
        txtBA_Zip.Name = "txtBA_Zip"
        txtBA_Zip.Size = New Size(75, 20)
        txtBA_Zip.TabIndex = 1916
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.ForeColor = Color.Black
        Label11.Location = New Point(64, 74)
        Label11.Name = "Label11"
        Label11.Size = New Size(46, 13)
        Label11.TabIndex = 1915
        Label11.Text = "Zipcode"
        ' 
        ' txtBA_State
        ' 
        txtBA_State.Location = New Point(6, 87)
        txtBA_State.Name = "txtBA_State"
        txtBA_State.Size = New Size(38, 20)
        txtBA_State.TabIndex = 1914
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.ForeColor = Color.Black
        Label10.Location = New Point(9, 74)
        Label10.Name = "Label10"
        Label10.Size = New Size(32, 13)
        Label10.TabIndex = 1913
        Label10.Text = "State"
        ' 
        ' txtBA_City
        ' 
        txtBA_City.Location = New Point(6, 51)
        txtBA_City.Name = "txtBA_City"
        txtBA_City.Size = New Size(130, 20)
        txtBA_City.TabIndex = 1912
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.ForeColor = Color.Black
        Label9.Location = New Point(9, 38)
        Label9.Name = "Label9"
        Label9.Size = New Size(24, 13)
        Label9.TabIndex = 1911
        Label9.Text = "City"
        ' 
        ' txtBA_Address
        ' 
        txtBA_Address.Location = New Point(6, 17)
        txtBA_Address.Name = "txtBA_Address"
        txtBA_Address.Size = New Size(130, 20)
        txtBA_Address.TabIndex = 1910
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.ForeColor = Color.Black
        Label8.Location = New Point(9, 4)
        Label8.Name = "Label8"
        Label8.Size = New Size(45, 13)
        Label8.TabIndex = 1909
        Label8.Text = "Address"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.ForeColor = Color.Black
        Label2.Location = New Point(162, 268)
        Label2.Name = "Label2"
        Label2.Size = New Size(53, 13)
        Label2.TabIndex = 1903
        Label2.Text = "Password"
        ' 
        ' txtPassword
        ' 
        txtPassword.Enabled = False
        txtPassword.Location = New Point(159, 281)
        txtPassword.Name = "txtPassword"
        txtPassword.Size = New Size(130, 20)
        txtPassword.TabIndex = 1905
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.ForeColor = Color.Black
        Label3.Location = New Point(162, 232)
        Label3.Name = "Label3"
        Label3.Size = New Size(55, 13)
        Label3.TabIndex = 1902
        Label3.Text = "Username"
        ' 
        ' txtUsername
        ' 
        txtUsername.Enabled = False
        txtUsername.Location = New Point(159, 245)
        txtUsername.Name = "txtUsername"
        txtUsername.Size = New Size(130, 20)
        txtUsername.TabIndex = 1904
        ' 
        ' lblExample_ClubLoc
        ' 
        lblExample_ClubLoc.AutoSize = True
        lblExample_ClubLoc.ForeColor = Color.DimGray
        lblExample_ClubLoc.Location = New Point(17, 176)
        lblExample_ClubLoc.Name = "lblExample_ClubLoc"
        lblExample_ClubLoc.Size = New Size(0, 13)
        lblExample_ClubLoc.TabIndex = 1901
        ' 
        ' Label6
        ' 
        Label6.ForeColor = Color.DimGray
        Label6.Location = New Point(159, 200)
        Label6.Name = "Label6"
        Label6.Size = New Size(130, 29)
        Label6.TabIndex = 22
        Label6.Text = "*Name and Number presented to the customer"
        ' 
        ' lblContactDesc
        ' 
        lblContactDesc.ForeColor = Color.DimGray
        lblContactDesc.Location = New Point(159, 92)
        lblContactDesc.Name = "lblContactDesc"
        lblContactDesc.Size = New Size(130, 27)
        lblContactDesc.TabIndex = 21
        lblContactDesc.Text = "*Name and Number of who will be taking digitals"
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.ForeColor = Color.Black
        Label4.Location = New Point(162, 167)
        Label4.Name = "Label4"
        Label4.Size = New Size(80, 13)
        Label4.TabIndex = 20
        Label4.Text = "Provider Phone"
        ' 
        ' txtProvider_Phone
        ' 
        txtProvider_Phone.Enabled = False
        txtProvider_Phone.Location = New Point(159, 180)
        txtProvider_Phone.Name = "txtProvider_Phone"
        txtProvider_Phone.Size = New Size(130, 20)
        txtProvider_Phone.TabIndex = 1900
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.ForeColor = Color.Black
        Label1.Location = New Point(162, 131)
        Label1.Name = "Label1"
        Label1.Size = New Size(77, 13)
        Label1.TabIndex = 18
        Label1.Text = "Provider Name"
        ' 
        ' txtProvider_Name
        ' 
        txtProvider_Name.Enabled = False
        txtProvider_Name.Location = New Point(159, 144)
        txtProvider_Name.Name = "txtProvider_Name"
        txtProvider_Name.Size = New Size(130, 20)
        txtProvider_Name.TabIndex = 1700
        ' 
        ' lblContactPhone
        ' 
        lblContactPhone.AutoSize = True
        lblContactPhone.ForeColor = Color.Black
        lblContactPhone.Location = New Point(162, 56)
        lblContactPhone.Name = "lblContactPhone"
        lblContactPhone.Size = New Size(78, 13)
        lblContactPhone.TabIndex = 16
        lblContactPhone.Text = "Contact Phone"
        ' 
        ' txtContact_Phone
        ' 
        txtContact_Phone.Enabled = False
        txtContact_Phone.Location = New Point(159, 69)
        txtContact_Phone.Name = "txtContact_Phone"
        txtContact_Phone.Size = New Size(130, 20)
        txtContact_Phone.TabIndex = 1500
        ' 
        ' lblContactName
        ' 
        lblContactName.AutoSize = True
        lblContactName.ForeColor = Color.Black
        lblContactName.Location = New Point(162, 20)
        lblContactName.Name = "lblContactName"
        lblContactName.Size = New Size(75, 13)
        lblContactName.TabIndex = 14
        lblContactName.Text = "Contact Name"
        ' 
        ' txtContact_Name
        ' 
        txtContact_Name.Enabled = False
        txtContact_Name.Location = New Point(159, 33)
        txtContact_Name.Name = "txtContact_Name"
        txtContact_Name.Size = New Size(130, 20)
        txtContact_Name.TabIndex = 1400
        ' 
        ' txtClubLocID
        ' 
        txtClubLocID.Enabled = False
        txtClubLocID.Location = New Point(15, 153)
        txtClubLocID.Name = "txtClubLocID"
        txtClubLocID.Size = New Size(130, 20)
        txtClubLocID.TabIndex = 1300
        ' 
        ' Label24
        ' 
        Label24.AutoSize = True
        Label24.ForeColor = Color.Black
        Label24.Location = New Point(18, 68)
        Label24.Name = "Label24"
        Label24.Size = New Size(109, 13)
        Label24.TabIndex = 6
        Label24.Text = "Vendor/Contractor ID"
        ' 
        ' txtVendorID
        ' 
        txtVendorID.Enabled = False
        txtVendorID.Location = New Point(15, 81)
        txtVendorID.Name = "txtVendorID"
        txtVendorID.Size = New Size(130, 20)
        txtVendorID.TabIndex = 1100
        ' 
        ' buttDigital__Cancel
        ' 
        buttDigital__Cancel.Location = New Point(178, 327)
        buttDigital__Cancel.Name = "buttDigital__Cancel"
        buttDigital__Cancel.Size = New Size(75, 23)
        buttDigital__Cancel.TabIndex = 2
        buttDigital__Cancel.Text = "Cancel"
        buttDigital__Cancel.UseVisualStyleBackColor = True
        ' 
        ' buttDigital__Accept
        ' 
        buttDigital__Accept.Location = New Point(76, 327)
        buttDigital__Accept.Name = "buttDigital__Accept"
        buttDigital__Accept.Size = New Size(75, 23)
        buttDigital__Accept.TabIndex = 1
        buttDigital__Accept.Text = "Accept"
        buttDigital__Accept.UseVisualStyleBackColor = True
        ' 
        ' Label23
        ' 
        Label23.BackColor = Color.Lavender
        Label23.BorderStyle = BorderStyle.FixedSingle
        Label23.Dock = DockStyle.Top
        Label23.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label23.Location = New Point(0, 0)
        Label23.Name = "Label23"
        Label23.Size = New Size(327, 14)
        Label23.TabIndex = 0
        Label23.Text = "New Digital"
        ' 
        ' Label37
        ' 
        Label37.AutoSize = True
        Label37.ForeColor = Color.Black
        Label37.Location = New Point(18, 104)
        Label37.Name = "Label37"
        Label37.Size = New Size(39, 13)
        Label37.TabIndex = 9
        Label37.Text = "Tax ID"
        ' 
        ' txtTaxID
        ' 
        txtTaxID.Enabled = False
        txtTaxID.Location = New Point(15, 117)
        txtTaxID.Name = "txtTaxID"
        txtTaxID.Size = New Size(130, 20)
        txtTaxID.TabIndex = 1200
        ' 
        ' Label38
        ' 
        Label38.AutoSize = True
        Label38.ForeColor = Color.Black
        Label38.Location = New Point(18, 140)
        Label38.Name = "Label38"
        Label38.Size = New Size(86, 13)
        Label38.TabIndex = 11
        Label38.Text = "Club Location ID"
        ' 
        ' Label12
        ' 
        Label12.ForeColor = Color.DimGray
        Label12.Location = New Point(10, 192)
        Label12.Name = "Label12"
        Label12.Size = New Size(130, 15)
        Label12.TabIndex = 1912
        Label12.Text = "Business Address"
        ' 
        ' pSwoop
        ' 
        pSwoop.Controls.Add(txtSwoopContact)
        pSwoop.Controls.Add(Label14)
        pSwoop.Controls.Add(buttSwoop_Cancel)
        pSwoop.Controls.Add(llSwoop)
        pSwoop.Controls.Add(buttSwoopNext)
        pSwoop.Controls.Add(lblSwoop)
        pSwoop.Controls.Add(Label13)
        pSwoop.Controls.Add(txtSwoop_EmailAddress)
        pSwoop.Location = New Point(0, 17)
        pSwoop.Name = "pSwoop"
        pSwoop.Size = New Size(324, 338)
        pSwoop.TabIndex = 1915
        pSwoop.Visible = False
        ' 
        ' txtSwoopContact
        ' 
        txtSwoopContact.Enabled = False
        txtSwoopContact.Location = New Point(13, 114)
        txtSwoopContact.Name = "txtSwoopContact"
        txtSwoopContact.Size = New Size(202, 20)
        txtSwoopContact.TabIndex = 1920
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.ForeColor = Color.Black
        Label14.Location = New Point(17, 101)
        Label14.Name = "Label14"
        Label14.Size = New Size(144, 13)
        Label14.TabIndex = 1919
        Label14.Text = "Contact Number for Dispatch"
        ' 
        ' buttSwoop_Cancel
        ' 
        buttSwoop_Cancel.Location = New Point(162, 290)
        buttSwoop_Cancel.Name = "buttSwoop_Cancel"
        buttSwoop_Cancel.Size = New Size(86, 44)
        buttSwoop_Cancel.TabIndex = 1950
        buttSwoop_Cancel.Text = "Cancel"
        buttSwoop_Cancel.UseVisualStyleBackColor = True
        ' 
        ' llSwoop
        ' 
        llSwoop.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        llSwoop.Location = New Point(13, 246)
        llSwoop.Name = "llSwoop"
        llSwoop.Size = New Size(297, 23)
        llSwoop.TabIndex = 1917
        llSwoop.TabStop = True
        llSwoop.Tag = "https://joinswoop.com"
        llSwoop.Text = "Swoop Webpage"
        llSwoop.TextAlign = ContentAlignment.MiddleCenter
        llSwoop.Visible = False
        ' 
        ' buttSwoopNext
        ' 
        buttSwoopNext.Enabled = False
        buttSwoopNext.Location = New Point(70, 290)
        buttSwoopNext.Name = "buttSwoopNext"
        buttSwoopNext.Size = New Size(86, 44)
        buttSwoopNext.TabIndex = 1940
        buttSwoopNext.Text = "Next"
        buttSwoopNext.UseVisualStyleBackColor = True
        ' 
        ' lblSwoop
        ' 
        lblSwoop.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        lblSwoop.ForeColor = Color.Black
        lblSwoop.Location = New Point(23, 134)
        lblSwoop.Name = "lblSwoop"
        lblSwoop.Size = New Size(266, 112)
        lblSwoop.TabIndex = 1915
        lblSwoop.Text = "Please enter the email address associated with your Swoop account."
        lblSwoop.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.ForeColor = Color.Black
        Label13.Location = New Point(16, 62)
        Label13.Name = "Label13"
        Label13.Size = New Size(133, 13)
        Label13.TabIndex = 1914
        Label13.Text = "Email Address for Dispatch"
        ' 
        ' txtSwoop_EmailAddress
        ' 
        txtSwoop_EmailAddress.Enabled = False
        txtSwoop_EmailAddress.Location = New Point(13, 75)
        txtSwoop_EmailAddress.Name = "txtSwoop_EmailAddress"
        txtSwoop_EmailAddress.Size = New Size(202, 20)
        txtSwoop_EmailAddress.TabIndex = 1913
        ' 
        ' buttRefresh
        ' 
        buttRefresh.Enabled = False
        buttRefresh.Location = New Point(571, 132)
        buttRefresh.Name = "buttRefresh"
        buttRefresh.Size = New Size(118, 37)
        buttRefresh.TabIndex = 9
        buttRefresh.Text = "Refresh"
        buttRefresh.UseVisualStyleBackColor = True
        ' 
        ' buttConnect_Obnolio
        ' 
        buttConnect_Obnolio.Location = New Point(96, 18)
        buttConnect_Obnolio.Name = "buttConnect_Obnolio"
        buttConnect_Obnolio.Size = New Size(67, 37)
        buttConnect_Obnolio.TabIndex = 10
        buttConnect_Obnolio.Text = "Connect Backup"
        buttConnect_Obnolio.UseVisualStyleBackColor = True
        ' 
        ' buttUnregister
        ' 
        buttUnregister.Enabled = False
        buttUnregister.Location = New Point(1, 101)
        buttUnregister.Name = "buttUnregister"
        buttUnregister.Size = New Size(69, 37)
        buttUnregister.TabIndex = 11
        buttUnregister.Text = "Unregister"
        buttUnregister.UseVisualStyleBackColor = True
        ' 
        ' buttDisConnect_Obnolio
        ' 
        buttDisConnect_Obnolio.Location = New Point(96, 58)
        buttDisConnect_Obnolio.Name = "buttDisConnect_Obnolio"
        buttDisConnect_Obnolio.Size = New Size(69, 37)
        buttDisConnect_Obnolio.TabIndex = 12
        buttDisConnect_Obnolio.Text = "Disconnect Backup"
        buttDisConnect_Obnolio.UseVisualStyleBackColor = True
        ' 
        ' buttRegisterTest
        ' 
        buttRegisterTest.Location = New Point(76, 101)
        buttRegisterTest.Name = "buttRegisterTest"
        buttRegisterTest.Size = New Size(69, 37)
        buttRegisterTest.TabIndex = 13
        buttRegisterTest.Text = "Register Test"
        buttRegisterTest.UseVisualStyleBackColor = True
        ' 
        ' pObnolioAdmin
        ' 
        pObnolioAdmin.Controls.Add(buttDisconnectTest)
        pObnolioAdmin.Controls.Add(buttConnectTest)
        pObnolioAdmin.Controls.Add(buttDisconnect_v6)
        pObnolioAdmin.Controls.Add(buttConnectNew)
        pObnolioAdmin.Controls.Add(Label5)
        pObnolioAdmin.Controls.Add(buttRegisterNew)
        pObnolioAdmin.Controls.Add(buttLogoffTest)
        pObnolioAdmin.Controls.Add(buttLoginTest)
        pObnolioAdmin.Controls.Add(buttConnect_Obnolio)
        pObnolioAdmin.Controls.Add(buttRegisterTest)
        pObnolioAdmin.Controls.Add(buttUnregister)
        pObnolioAdmin.Controls.Add(buttDisConnect_Obnolio)
        pObnolioAdmin.Location = New Point(700, 212)
        pObnolioAdmin.Name = "pObnolioAdmin"
        pObnolioAdmin.Size = New Size(234, 226)
        pObnolioAdmin.TabIndex = 14
        ' 
        ' buttDisconnectTest
        ' 
        buttDisconnectTest.Location = New Point(152, 140)
        buttDisconnectTest.Name = "buttDisconnectTest"
        buttDisconnectTest.Size = New Size(69, 37)
        buttDisconnectTest.TabIndex = 20
        buttDisconnectTest.Text = "Disconnect TEST"
        buttDisconnectTest.UseVisualStyleBackColor = True
        ' 
        ' buttConnectTest
        ' 
        buttConnectTest.Location = New Point(151, 101)
        buttConnectTest.Name = "buttConnectTest"
        buttConnectTest.Size = New Size(70, 37)
        buttConnectTest.TabIndex = 19
        buttConnectTest.Text = "Connect TEST"
        buttConnectTest.UseVisualStyleBackColor = True
        ' 
        ' buttDisconnect_v6
        ' 
        buttDisconnect_v6.Location = New Point(4, 58)
        buttDisconnect_v6.Name = "buttDisconnect_v6"
        buttDisconnect_v6.Size = New Size(86, 37)
        buttDisconnect_v6.TabIndex = 18
        buttDisconnect_v6.Text = "Disconnect Primary"
        buttDisconnect_v6.UseVisualStyleBackColor = True
        ' 
        ' buttConnectNew
        ' 
        buttConnectNew.Location = New Point(3, 19)
        buttConnectNew.Name = "buttConnectNew"
        buttConnectNew.Size = New Size(87, 37)
        buttConnectNew.TabIndex = 17
        buttConnectNew.Text = "Connect Primary"
        buttConnectNew.UseVisualStyleBackColor = True
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(5, 6)
        Label5.Name = "Label5"
        Label5.Size = New Size(102, 13)
        Label5.TabIndex = 16
        Label5.Text = "SELVATIA Admin Options"
        ' 
        ' buttRegisterNew
        ' 
        buttRegisterNew.Location = New Point(3, 184)
        buttRegisterNew.Name = "buttRegisterNew"
        buttRegisterNew.Size = New Size(142, 34)
        buttRegisterNew.TabIndex = 15
        buttRegisterNew.Text = "Register"
        buttRegisterNew.UseVisualStyleBackColor = True
        buttRegisterNew.Visible = False
        ' 
        ' buttLogoffTest
        ' 
        buttLogoffTest.Location = New Point(76, 144)
        buttLogoffTest.Name = "buttLogoffTest"
        buttLogoffTest.Size = New Size(69, 37)
        buttLogoffTest.TabIndex = 15
        buttLogoffTest.Text = "Logoff Test"
        buttLogoffTest.UseVisualStyleBackColor = True
        ' 
        ' buttLoginTest
        ' 
        buttLoginTest.Location = New Point(1, 144)
        buttLoginTest.Name = "buttLoginTest"
        buttLoginTest.Size = New Size(69, 37)
        buttLoginTest.TabIndex = 14
        buttLoginTest.Text = "Login Test"
        buttLoginTest.UseVisualStyleBackColor = True
        ' 
        ' uc_Digital_Settings
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        Controls.Add(pNewDigital)
        Controls.Add(pObnolioAdmin)
        Controls.Add(buttRefresh)
        Controls.Add(buttRegister)
        Controls.Add(buttRemoveDigital)
        Controls.Add(buttAddDigital)
        Controls.Add(lvDigitals)
        Name = "uc_Digital_Settings"
        Size = New Size(937, 474)
        pNewDigital.ResumeLayout(False)
        pNewDigital.PerformLayout()
        pBusiness_Address.ResumeLayout(False)
        pBusiness_Address.PerformLayout()
        pSwoop.ResumeLayout(False)
        pSwoop.PerformLayout()
        pObnolioAdmin.ResumeLayout(False)
        pObnolioAdmin.PerformLayout()
        ResumeLayout(False)
    End Sub
    Friend WithEvents lvDigitals As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader38 As ColumnHeader
    Friend WithEvents ColumnHeader39 As ColumnHeader
    Friend WithEvents ColumnHeader40 As ColumnHeader
    Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttRegister As System.Windows.Forms.Button
    Friend WithEvents buttRemoveDigital As System.Windows.Forms.Button
    Friend WithEvents buttAddDigital As System.Windows.Forms.Button
    Friend WithEvents pNewDigital As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtClubLocID As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtTaxID As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtVendorID As System.Windows.Forms.TextBox
    Friend WithEvents buttDigital__Cancel As System.Windows.Forms.Button
    Friend WithEvents buttDigital__Accept As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents buttConnect_Obnolio As System.Windows.Forms.Button
    Friend WithEvents buttUnregister As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttDisConnect_Obnolio As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtProvider_Phone As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtProvider_Name As System.Windows.Forms.TextBox
    Friend WithEvents lblContactPhone As System.Windows.Forms.Label
    Friend WithEvents txtContact_Phone As System.Windows.Forms.TextBox
    Friend WithEvents lblContactName As System.Windows.Forms.Label
    Friend WithEvents txtContact_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents lblContactDesc As Label
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader7 As ColumnHeader
    Friend WithEvents ColumnHeader8 As ColumnHeader
    Friend WithEvents buttRegisterTest As Button
    Friend WithEvents pObnolioAdmin As Panel
    Friend WithEvents buttLoginTest As Button
    Friend WithEvents buttLogoffTest As Button
    Friend WithEvents buttRegisterNew As Button
    Friend WithEvents lblExample_ClubLoc As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtUsername As TextBox
    Friend WithEvents cmbClub As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents pBusiness_Address As Panel
    Friend WithEvents txtBA_Zip As TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBA_State As TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBA_City As TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBA_Address As TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttConnectNew As System.Windows.Forms.Button
    Friend WithEvents buttDisconnect_v6 As System.Windows.Forms.Button
    Friend WithEvents buttDisconnectTest As System.Windows.Forms.Button
    Friend WithEvents buttConnectTest As System.Windows.Forms.Button
    Friend WithEvents txtSwoop_EmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents pSwoop As System.Windows.Forms.Panel
    Friend WithEvents lblSwoop As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents buttSwoopNext As System.Windows.Forms.Button
    Friend WithEvents llSwoop As System.Windows.Forms.LinkLabel
    Friend WithEvents buttSwoop_Cancel As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtSwoopContact As System.Windows.Forms.TextBox

End Class
