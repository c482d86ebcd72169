<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CallScreen_LocInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbVehLoc = New System.Windows.Forms.ComboBox
        Me.buttCancel = New System.Windows.Forms.Button
        Me.buttAccept = New System.Windows.Forms.Button
        Me.p_Other = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.o_txtLocation = New System.Windows.Forms.TextBox
        Me.p_Garage = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.g_txtName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.g_txtSection = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.g_txtRow = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.g_txtFloor = New System.Windows.Forms.TextBox
        Me.p_PayParkingLot = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.p_txtSection = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.p_txtRow = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.p_txtName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.p_txtParkedNear = New System.Windows.Forms.TextBox
        Me.p_Gas = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.gas_txtPump = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.gas_txtName = New System.Windows.Forms.TextBox
        Me.p_Mall = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.mall_txtName = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.mall_txtEntrence = New System.Windows.Forms.TextBox
        Me.p_Shopping = New System.Windows.Forms.Panel
        Me.Label22 = New System.Windows.Forms.Label
        Me.shopping_txtInfront = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.shopping_txtName = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.shopping_txtRow = New System.Windows.Forms.TextBox
        Me.txtExtra = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.p_Apt = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.apt_txtBld = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.apt_txtGate = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.apt_txtName = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.apt_txtApt = New System.Windows.Forms.TextBox
        Me.p_Walmart = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.wal_txtLot = New System.Windows.Forms.TextBox
        Me.wal_cmbNear = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.wal_txtBus = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.wal_txtRow = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.p_house = New System.Windows.Forms.Panel
        Me.res_cmbLocation = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.res_txtSub = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.p_RoadSide = New System.Windows.Forms.Panel
        Me.rs_cmbDirection = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.rs_txtApproaching = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.rs_txtJustPasted = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.rs_cmbShoulder = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.rs_txtBus = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.p_Airport = New System.Windows.Forms.Panel
        Me.air_cmbTermial = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.air_txtSection = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.air_txtRow = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.air_txtFloor = New System.Windows.Forms.TextBox
        Me.air_cmbGarage = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.air_txtBus = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.p_Other.SuspendLayout()
        Me.p_Garage.SuspendLayout()
        Me.p_PayParkingLot.SuspendLayout()
        Me.p_Gas.SuspendLayout()
        Me.p_Mall.SuspendLayout()
        Me.p_Shopping.SuspendLayout()
        Me.p_Apt.SuspendLayout()
        Me.p_Walmart.SuspendLayout()
        Me.p_house.SuspendLayout()
        Me.p_RoadSide.SuspendLayout()
        Me.p_Airport.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbVehLoc
        '
        Me.cmbVehLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVehLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVehLoc.FormattingEnabled = True
        Me.cmbVehLoc.Items.AddRange(New Object() {"Gas Pump", "Residential", "Trailer", "Apartment", "Mall", "Shopping Center", "Parking Lot", "Garage", "Other", "Walmart", "Roadside", "Airport"})
        Me.cmbVehLoc.Location = New System.Drawing.Point(81, 12)
        Me.cmbVehLoc.MaxDropDownItems = 20
        Me.cmbVehLoc.Name = "cmbVehLoc"
        Me.cmbVehLoc.Size = New System.Drawing.Size(193, 24)
        Me.cmbVehLoc.TabIndex = 0
        Me.cmbVehLoc.TabStop = False
        '
        'buttCancel
        '
        Me.buttCancel.BackColor = System.Drawing.Color.MistyRose
        Me.buttCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCancel.Location = New System.Drawing.Point(203, 244)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(108, 42)
        Me.buttCancel.TabIndex = 2001
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = False
        '
        'buttAccept
        '
        Me.buttAccept.BackColor = System.Drawing.Color.Honeydew
        Me.buttAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAccept.Location = New System.Drawing.Point(24, 244)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(108, 42)
        Me.buttAccept.TabIndex = 200
        Me.buttAccept.Text = "Accept"
        Me.buttAccept.UseVisualStyleBackColor = False
        '
        'p_Other
        '
        Me.p_Other.Controls.Add(Me.Label1)
        Me.p_Other.Controls.Add(Me.o_txtLocation)
        Me.p_Other.Location = New System.Drawing.Point(3, 42)
        Me.p_Other.Name = "p_Other"
        Me.p_Other.Size = New System.Drawing.Size(345, 114)
        Me.p_Other.TabIndex = 3
        Me.p_Other.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Location of Vehicle"
        '
        'o_txtLocation
        '
        Me.o_txtLocation.Location = New System.Drawing.Point(19, 27)
        Me.o_txtLocation.Name = "o_txtLocation"
        Me.o_txtLocation.Size = New System.Drawing.Size(311, 20)
        Me.o_txtLocation.TabIndex = 0
        '
        'p_Garage
        '
        Me.p_Garage.Controls.Add(Me.Label6)
        Me.p_Garage.Controls.Add(Me.Label5)
        Me.p_Garage.Controls.Add(Me.g_txtName)
        Me.p_Garage.Controls.Add(Me.Label4)
        Me.p_Garage.Controls.Add(Me.g_txtSection)
        Me.p_Garage.Controls.Add(Me.Label3)
        Me.p_Garage.Controls.Add(Me.g_txtRow)
        Me.p_Garage.Controls.Add(Me.Label2)
        Me.p_Garage.Controls.Add(Me.g_txtFloor)
        Me.p_Garage.Location = New System.Drawing.Point(466, 12)
        Me.p_Garage.Name = "p_Garage"
        Me.p_Garage.Size = New System.Drawing.Size(345, 114)
        Me.p_Garage.TabIndex = 4
        Me.p_Garage.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(202, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Name of Garage"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(202, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 26)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = """Is this the only Garage in the complex?"""
        '
        'g_txtName
        '
        Me.g_txtName.Location = New System.Drawing.Point(192, 23)
        Me.g_txtName.Name = "g_txtName"
        Me.g_txtName.Size = New System.Drawing.Size(147, 20)
        Me.g_txtName.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Section"
        '
        'g_txtSection
        '
        Me.g_txtSection.Location = New System.Drawing.Point(69, 47)
        Me.g_txtSection.Name = "g_txtSection"
        Me.g_txtSection.Size = New System.Drawing.Size(120, 20)
        Me.g_txtSection.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(37, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Row"
        '
        'g_txtRow
        '
        Me.g_txtRow.Location = New System.Drawing.Point(69, 70)
        Me.g_txtRow.Name = "g_txtRow"
        Me.g_txtRow.Size = New System.Drawing.Size(120, 20)
        Me.g_txtRow.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Floor/Level"
        '
        'g_txtFloor
        '
        Me.g_txtFloor.Location = New System.Drawing.Point(69, 23)
        Me.g_txtFloor.Name = "g_txtFloor"
        Me.g_txtFloor.Size = New System.Drawing.Size(120, 20)
        Me.g_txtFloor.TabIndex = 0
        '
        'p_PayParkingLot
        '
        Me.p_PayParkingLot.Controls.Add(Me.Label9)
        Me.p_PayParkingLot.Controls.Add(Me.p_txtSection)
        Me.p_PayParkingLot.Controls.Add(Me.Label10)
        Me.p_PayParkingLot.Controls.Add(Me.p_txtRow)
        Me.p_PayParkingLot.Controls.Add(Me.Label8)
        Me.p_PayParkingLot.Controls.Add(Me.p_txtName)
        Me.p_PayParkingLot.Controls.Add(Me.Label7)
        Me.p_PayParkingLot.Controls.Add(Me.p_txtParkedNear)
        Me.p_PayParkingLot.Location = New System.Drawing.Point(466, 145)
        Me.p_PayParkingLot.Name = "p_PayParkingLot"
        Me.p_PayParkingLot.Size = New System.Drawing.Size(345, 114)
        Me.p_PayParkingLot.TabIndex = 5
        Me.p_PayParkingLot.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(127, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Section"
        '
        'p_txtSection
        '
        Me.p_txtSection.Location = New System.Drawing.Point(179, 61)
        Me.p_txtSection.Name = "p_txtSection"
        Me.p_txtSection.Size = New System.Drawing.Size(120, 20)
        Me.p_txtSection.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(140, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Row"
        '
        'p_txtRow
        '
        Me.p_txtRow.Location = New System.Drawing.Point(179, 84)
        Me.p_txtRow.Name = "p_txtRow"
        Me.p_txtRow.Size = New System.Drawing.Size(120, 20)
        Me.p_txtRow.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(60, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Name of Parking lot is"
        '
        'p_txtName
        '
        Me.p_txtName.Location = New System.Drawing.Point(179, 10)
        Me.p_txtName.Name = "p_txtName"
        Me.p_txtName.Size = New System.Drawing.Size(153, 20)
        Me.p_txtName.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "The vehicle is parked closest to "
        '
        'p_txtParkedNear
        '
        Me.p_txtParkedNear.Location = New System.Drawing.Point(179, 36)
        Me.p_txtParkedNear.Name = "p_txtParkedNear"
        Me.p_txtParkedNear.Size = New System.Drawing.Size(153, 20)
        Me.p_txtParkedNear.TabIndex = 1
        '
        'p_Gas
        '
        Me.p_Gas.Controls.Add(Me.Label12)
        Me.p_Gas.Controls.Add(Me.gas_txtPump)
        Me.p_Gas.Controls.Add(Me.Label11)
        Me.p_Gas.Controls.Add(Me.gas_txtName)
        Me.p_Gas.Location = New System.Drawing.Point(466, 274)
        Me.p_Gas.Name = "p_Gas"
        Me.p_Gas.Size = New System.Drawing.Size(345, 114)
        Me.p_Gas.TabIndex = 6
        Me.p_Gas.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(231, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Pump #"
        '
        'gas_txtPump
        '
        Me.gas_txtPump.Location = New System.Drawing.Point(217, 45)
        Me.gas_txtPump.Name = "gas_txtPump"
        Me.gas_txtPump.Size = New System.Drawing.Size(89, 20)
        Me.gas_txtPump.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(55, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Name of Gas Station"
        '
        'gas_txtName
        '
        Me.gas_txtName.Location = New System.Drawing.Point(33, 45)
        Me.gas_txtName.Name = "gas_txtName"
        Me.gas_txtName.Size = New System.Drawing.Size(170, 20)
        Me.gas_txtName.TabIndex = 0
        '
        'p_Mall
        '
        Me.p_Mall.Controls.Add(Me.Label13)
        Me.p_Mall.Controls.Add(Me.mall_txtName)
        Me.p_Mall.Controls.Add(Me.Label14)
        Me.p_Mall.Controls.Add(Me.mall_txtEntrence)
        Me.p_Mall.Location = New System.Drawing.Point(466, 394)
        Me.p_Mall.Name = "p_Mall"
        Me.p_Mall.Size = New System.Drawing.Size(345, 114)
        Me.p_Mall.TabIndex = 7
        Me.p_Mall.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(124, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Name of Mall"
        '
        'mall_txtName
        '
        Me.mall_txtName.Location = New System.Drawing.Point(84, 30)
        Me.mall_txtName.Name = "mall_txtName"
        Me.mall_txtName.Size = New System.Drawing.Size(170, 20)
        Me.mall_txtName.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(106, 65)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Infront of Store/Entrance"
        '
        'mall_txtEntrence
        '
        Me.mall_txtEntrence.Location = New System.Drawing.Point(84, 79)
        Me.mall_txtEntrence.Name = "mall_txtEntrence"
        Me.mall_txtEntrence.Size = New System.Drawing.Size(170, 20)
        Me.mall_txtEntrence.TabIndex = 1
        '
        'p_Shopping
        '
        Me.p_Shopping.Controls.Add(Me.Label22)
        Me.p_Shopping.Controls.Add(Me.shopping_txtInfront)
        Me.p_Shopping.Controls.Add(Me.Label15)
        Me.p_Shopping.Controls.Add(Me.shopping_txtName)
        Me.p_Shopping.Controls.Add(Me.Label16)
        Me.p_Shopping.Controls.Add(Me.shopping_txtRow)
        Me.p_Shopping.Location = New System.Drawing.Point(466, 514)
        Me.p_Shopping.Name = "p_Shopping"
        Me.p_Shopping.Size = New System.Drawing.Size(345, 114)
        Me.p_Shopping.TabIndex = 8
        Me.p_Shopping.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(85, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 13)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Infront of "
        '
        'shopping_txtInfront
        '
        Me.shopping_txtInfront.Location = New System.Drawing.Point(143, 47)
        Me.shopping_txtInfront.Name = "shopping_txtInfront"
        Me.shopping_txtInfront.Size = New System.Drawing.Size(170, 20)
        Me.shopping_txtInfront.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(129, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Name of Shopping Center"
        '
        'shopping_txtName
        '
        Me.shopping_txtName.Location = New System.Drawing.Point(143, 21)
        Me.shopping_txtName.Name = "shopping_txtName"
        Me.shopping_txtName.Size = New System.Drawing.Size(170, 20)
        Me.shopping_txtName.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(106, 76)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Row"
        '
        'shopping_txtRow
        '
        Me.shopping_txtRow.Location = New System.Drawing.Point(143, 73)
        Me.shopping_txtRow.Name = "shopping_txtRow"
        Me.shopping_txtRow.Size = New System.Drawing.Size(76, 20)
        Me.shopping_txtRow.TabIndex = 2
        '
        'txtExtra
        '
        Me.txtExtra.Location = New System.Drawing.Point(3, 177)
        Me.txtExtra.Multiline = True
        Me.txtExtra.Name = "txtExtra"
        Me.txtExtra.Size = New System.Drawing.Size(345, 61)
        Me.txtExtra.TabIndex = 199
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(13, 164)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(86, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "Extra Information"
        '
        'p_Apt
        '
        Me.p_Apt.Controls.Add(Me.Label21)
        Me.p_Apt.Controls.Add(Me.apt_txtBld)
        Me.p_Apt.Controls.Add(Me.Label20)
        Me.p_Apt.Controls.Add(Me.apt_txtGate)
        Me.p_Apt.Controls.Add(Me.Label18)
        Me.p_Apt.Controls.Add(Me.apt_txtName)
        Me.p_Apt.Controls.Add(Me.Label19)
        Me.p_Apt.Controls.Add(Me.apt_txtApt)
        Me.p_Apt.Location = New System.Drawing.Point(62, 394)
        Me.p_Apt.Name = "p_Apt"
        Me.p_Apt.Size = New System.Drawing.Size(345, 114)
        Me.p_Apt.TabIndex = 11
        Me.p_Apt.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(103, 63)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 13)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "Bld #"
        '
        'apt_txtBld
        '
        Me.apt_txtBld.Location = New System.Drawing.Point(141, 59)
        Me.apt_txtBld.Name = "apt_txtBld"
        Me.apt_txtBld.Size = New System.Drawing.Size(76, 20)
        Me.apt_txtBld.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(78, 87)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 13)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "Gate Code"
        '
        'apt_txtGate
        '
        Me.apt_txtGate.Location = New System.Drawing.Point(141, 84)
        Me.apt_txtGate.Name = "apt_txtGate"
        Me.apt_txtGate.Size = New System.Drawing.Size(76, 20)
        Me.apt_txtGate.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(32, 11)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 13)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "Name of Apartments"
        '
        'apt_txtName
        '
        Me.apt_txtName.Location = New System.Drawing.Point(141, 8)
        Me.apt_txtName.Name = "apt_txtName"
        Me.apt_txtName.Size = New System.Drawing.Size(170, 20)
        Me.apt_txtName.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(103, 37)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Apt #"
        '
        'apt_txtApt
        '
        Me.apt_txtApt.Location = New System.Drawing.Point(141, 33)
        Me.apt_txtApt.Name = "apt_txtApt"
        Me.apt_txtApt.Size = New System.Drawing.Size(76, 20)
        Me.apt_txtApt.TabIndex = 1
        '
        'p_Walmart
        '
        Me.p_Walmart.Controls.Add(Me.Label26)
        Me.p_Walmart.Controls.Add(Me.wal_txtLot)
        Me.p_Walmart.Controls.Add(Me.wal_cmbNear)
        Me.p_Walmart.Controls.Add(Me.Label23)
        Me.p_Walmart.Controls.Add(Me.Label24)
        Me.p_Walmart.Controls.Add(Me.wal_txtBus)
        Me.p_Walmart.Controls.Add(Me.Label25)
        Me.p_Walmart.Controls.Add(Me.wal_txtRow)
        Me.p_Walmart.Location = New System.Drawing.Point(62, 535)
        Me.p_Walmart.Name = "p_Walmart"
        Me.p_Walmart.Size = New System.Drawing.Size(345, 114)
        Me.p_Walmart.TabIndex = 2002
        Me.p_Walmart.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(65, 90)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 13)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Where in Lot"
        '
        'wal_txtLot
        '
        Me.wal_txtLot.Location = New System.Drawing.Point(141, 87)
        Me.wal_txtLot.Name = "wal_txtLot"
        Me.wal_txtLot.Size = New System.Drawing.Size(170, 20)
        Me.wal_txtLot.TabIndex = 3
        '
        'wal_cmbNear
        '
        Me.wal_cmbNear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.wal_cmbNear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.wal_cmbNear.FormattingEnabled = True
        Me.wal_cmbNear.Items.AddRange(New Object() {"Automotive", "Garden Center", "Food Entrance", "Gen Goods/Retail"})
        Me.wal_cmbNear.Location = New System.Drawing.Point(141, 35)
        Me.wal_cmbNear.Name = "wal_cmbNear"
        Me.wal_cmbNear.Size = New System.Drawing.Size(145, 21)
        Me.wal_cmbNear.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(103, 38)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Near"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(86, 12)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 13)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "Business"
        '
        'wal_txtBus
        '
        Me.wal_txtBus.Location = New System.Drawing.Point(141, 9)
        Me.wal_txtBus.Name = "wal_txtBus"
        Me.wal_txtBus.Size = New System.Drawing.Size(170, 20)
        Me.wal_txtBus.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(104, 64)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 13)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Row"
        '
        'wal_txtRow
        '
        Me.wal_txtRow.Location = New System.Drawing.Point(141, 61)
        Me.wal_txtRow.Name = "wal_txtRow"
        Me.wal_txtRow.Size = New System.Drawing.Size(76, 20)
        Me.wal_txtRow.TabIndex = 2
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(0, 289)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(286, 13)
        Me.Label27.TabIndex = 2003
        Me.Label27.Text = "***Leave any field blank if you do not get an response for it."
        '
        'p_house
        '
        Me.p_house.Controls.Add(Me.res_cmbLocation)
        Me.p_house.Controls.Add(Me.Label28)
        Me.p_house.Controls.Add(Me.res_txtSub)
        Me.p_house.Controls.Add(Me.Label29)
        Me.p_house.Location = New System.Drawing.Point(817, 12)
        Me.p_house.Name = "p_house"
        Me.p_house.Size = New System.Drawing.Size(345, 114)
        Me.p_house.TabIndex = 2004
        Me.p_house.Visible = False
        '
        'res_cmbLocation
        '
        Me.res_cmbLocation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.res_cmbLocation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.res_cmbLocation.FormattingEnabled = True
        Me.res_cmbLocation.Items.AddRange(New Object() {"On street infront house", "In driveway", "Parked in garage", "Right side of house", "Left side of house"})
        Me.res_cmbLocation.Location = New System.Drawing.Point(84, 79)
        Me.res_cmbLocation.Name = "res_cmbLocation"
        Me.res_cmbLocation.Size = New System.Drawing.Size(170, 21)
        Me.res_cmbLocation.TabIndex = 4
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(111, 14)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(104, 13)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Name of Subdivision"
        '
        'res_txtSub
        '
        Me.res_txtSub.Location = New System.Drawing.Point(84, 30)
        Me.res_txtSub.Name = "res_txtSub"
        Me.res_txtSub.Size = New System.Drawing.Size(170, 20)
        Me.res_txtSub.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(106, 65)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(48, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Location"
        '
        'p_RoadSide
        '
        Me.p_RoadSide.Controls.Add(Me.rs_cmbDirection)
        Me.p_RoadSide.Controls.Add(Me.Label36)
        Me.p_RoadSide.Controls.Add(Me.rs_txtApproaching)
        Me.p_RoadSide.Controls.Add(Me.Label35)
        Me.p_RoadSide.Controls.Add(Me.rs_txtJustPasted)
        Me.p_RoadSide.Controls.Add(Me.Label34)
        Me.p_RoadSide.Controls.Add(Me.rs_cmbShoulder)
        Me.p_RoadSide.Controls.Add(Me.Label30)
        Me.p_RoadSide.Controls.Add(Me.rs_txtBus)
        Me.p_RoadSide.Controls.Add(Me.Label31)
        Me.p_RoadSide.Location = New System.Drawing.Point(817, 274)
        Me.p_RoadSide.Name = "p_RoadSide"
        Me.p_RoadSide.Size = New System.Drawing.Size(345, 114)
        Me.p_RoadSide.TabIndex = 2005
        Me.p_RoadSide.Visible = False
        '
        'rs_cmbDirection
        '
        Me.rs_cmbDirection.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.rs_cmbDirection.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.rs_cmbDirection.FormattingEnabled = True
        Me.rs_cmbDirection.Items.AddRange(New Object() {"Northbound", "Eastbound", "Southbound", "Westbound"})
        Me.rs_cmbDirection.Location = New System.Drawing.Point(199, 29)
        Me.rs_cmbDirection.Name = "rs_cmbDirection"
        Me.rs_cmbDirection.Size = New System.Drawing.Size(117, 21)
        Me.rs_cmbDirection.TabIndex = 10
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(221, 15)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(49, 13)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "Direction"
        '
        'rs_txtApproaching
        '
        Me.rs_txtApproaching.Location = New System.Drawing.Point(237, 70)
        Me.rs_txtApproaching.Name = "rs_txtApproaching"
        Me.rs_txtApproaching.Size = New System.Drawing.Size(96, 20)
        Me.rs_txtApproaching.TabIndex = 8
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(253, 56)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(67, 13)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "Approaching"
        '
        'rs_txtJustPasted
        '
        Me.rs_txtJustPasted.Location = New System.Drawing.Point(132, 70)
        Me.rs_txtJustPasted.Name = "rs_txtJustPasted"
        Me.rs_txtJustPasted.Size = New System.Drawing.Size(96, 20)
        Me.rs_txtJustPasted.TabIndex = 6
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(146, 56)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(61, 13)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Just pasted"
        '
        'rs_cmbShoulder
        '
        Me.rs_cmbShoulder.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.rs_cmbShoulder.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.rs_cmbShoulder.FormattingEnabled = True
        Me.rs_cmbShoulder.Items.AddRange(New Object() {"Right Shoulder", "Left Shoulder"})
        Me.rs_cmbShoulder.Location = New System.Drawing.Point(6, 70)
        Me.rs_cmbShoulder.Name = "rs_cmbShoulder"
        Me.rs_cmbShoulder.Size = New System.Drawing.Size(117, 21)
        Me.rs_cmbShoulder.TabIndex = 4
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(27, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(134, 13)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "Business field (not needed)"
        '
        'rs_txtBus
        '
        Me.rs_txtBus.Location = New System.Drawing.Point(15, 30)
        Me.rs_txtBus.Name = "rs_txtBus"
        Me.rs_txtBus.Size = New System.Drawing.Size(154, 20)
        Me.rs_txtBus.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(28, 56)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(49, 13)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Shoulder"
        '
        'p_Airport
        '
        Me.p_Airport.Controls.Add(Me.air_cmbTermial)
        Me.p_Airport.Controls.Add(Me.Label40)
        Me.p_Airport.Controls.Add(Me.Label37)
        Me.p_Airport.Controls.Add(Me.air_txtSection)
        Me.p_Airport.Controls.Add(Me.Label38)
        Me.p_Airport.Controls.Add(Me.air_txtRow)
        Me.p_Airport.Controls.Add(Me.Label39)
        Me.p_Airport.Controls.Add(Me.air_txtFloor)
        Me.p_Airport.Controls.Add(Me.air_cmbGarage)
        Me.p_Airport.Controls.Add(Me.Label32)
        Me.p_Airport.Controls.Add(Me.air_txtBus)
        Me.p_Airport.Controls.Add(Me.Label33)
        Me.p_Airport.Location = New System.Drawing.Point(817, 394)
        Me.p_Airport.Name = "p_Airport"
        Me.p_Airport.Size = New System.Drawing.Size(345, 114)
        Me.p_Airport.TabIndex = 2006
        Me.p_Airport.Visible = False
        '
        'air_cmbTermial
        '
        Me.air_cmbTermial.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.air_cmbTermial.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.air_cmbTermial.FormattingEnabled = True
        Me.air_cmbTermial.Items.AddRange(New Object() {"American", "Continental", "Delta", "Jet Blue", "Southwest", "Northwest", "United", "USAir"})
        Me.air_cmbTermial.Location = New System.Drawing.Point(18, 66)
        Me.air_cmbTermial.Name = "air_cmbTermial"
        Me.air_cmbTermial.Size = New System.Drawing.Size(115, 21)
        Me.air_cmbTermial.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(24, 52)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(73, 13)
        Me.Label40.TabIndex = 12
        Me.Label40.Text = "Near Terminal"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(182, 71)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(43, 13)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "Section"
        '
        'air_txtSection
        '
        Me.air_txtSection.Location = New System.Drawing.Point(228, 68)
        Me.air_txtSection.Name = "air_txtSection"
        Me.air_txtSection.Size = New System.Drawing.Size(96, 20)
        Me.air_txtSection.TabIndex = 4
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(196, 94)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(29, 13)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "Row"
        '
        'air_txtRow
        '
        Me.air_txtRow.Location = New System.Drawing.Point(228, 91)
        Me.air_txtRow.Name = "air_txtRow"
        Me.air_txtRow.Size = New System.Drawing.Size(96, 20)
        Me.air_txtRow.TabIndex = 5
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(165, 47)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(61, 13)
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "Floor/Level"
        '
        'air_txtFloor
        '
        Me.air_txtFloor.Location = New System.Drawing.Point(228, 44)
        Me.air_txtFloor.Name = "air_txtFloor"
        Me.air_txtFloor.Size = New System.Drawing.Size(96, 20)
        Me.air_txtFloor.TabIndex = 3
        '
        'air_cmbGarage
        '
        Me.air_cmbGarage.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.air_cmbGarage.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.air_cmbGarage.FormattingEnabled = True
        Me.air_cmbGarage.Items.AddRange(New Object() {"Long-term/Daily Parking", "Short-term/Hourly Parking", "Drop off", "Pickup"})
        Me.air_cmbGarage.Location = New System.Drawing.Point(155, 20)
        Me.air_cmbGarage.Name = "air_cmbGarage"
        Me.air_cmbGarage.Size = New System.Drawing.Size(170, 21)
        Me.air_cmbGarage.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(26, 7)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(68, 13)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Airport Name"
        '
        'air_txtBus
        '
        Me.air_txtBus.Location = New System.Drawing.Point(6, 21)
        Me.air_txtBus.Name = "air_txtBus"
        Me.air_txtBus.Size = New System.Drawing.Size(139, 20)
        Me.air_txtBus.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(177, 6)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(101, 13)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "Garage/Parking Lot"
        '
        'frm_CallScreen_LocInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(353, 310)
        Me.Controls.Add(Me.p_Airport)
        Me.Controls.Add(Me.p_RoadSide)
        Me.Controls.Add(Me.p_house)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.p_Walmart)
        Me.Controls.Add(Me.p_Apt)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtExtra)
        Me.Controls.Add(Me.p_Shopping)
        Me.Controls.Add(Me.p_Mall)
        Me.Controls.Add(Me.p_Gas)
        Me.Controls.Add(Me.p_PayParkingLot)
        Me.Controls.Add(Me.p_Garage)
        Me.Controls.Add(Me.p_Other)
        Me.Controls.Add(Me.buttAccept)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.cmbVehLoc)
        Me.Name = "frm_CallScreen_LocInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vehicle Location Information"
        Me.p_Other.ResumeLayout(False)
        Me.p_Other.PerformLayout()
        Me.p_Garage.ResumeLayout(False)
        Me.p_Garage.PerformLayout()
        Me.p_PayParkingLot.ResumeLayout(False)
        Me.p_PayParkingLot.PerformLayout()
        Me.p_Gas.ResumeLayout(False)
        Me.p_Gas.PerformLayout()
        Me.p_Mall.ResumeLayout(False)
        Me.p_Mall.PerformLayout()
        Me.p_Shopping.ResumeLayout(False)
        Me.p_Shopping.PerformLayout()
        Me.p_Apt.ResumeLayout(False)
        Me.p_Apt.PerformLayout()
        Me.p_Walmart.ResumeLayout(False)
        Me.p_Walmart.PerformLayout()
        Me.p_house.ResumeLayout(False)
        Me.p_house.PerformLayout()
        Me.p_RoadSide.ResumeLayout(False)
        Me.p_RoadSide.PerformLayout()
        Me.p_Airport.ResumeLayout(False)
        Me.p_Airport.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbVehLoc As System.Windows.Forms.ComboBox
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttAccept As System.Windows.Forms.Button
    Friend WithEvents p_Other As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents o_txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents p_Garage As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents g_txtFloor As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents g_txtSection As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents g_txtRow As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents g_txtName As System.Windows.Forms.TextBox
    Friend WithEvents p_PayParkingLot As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents p_txtParkedNear As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents p_txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents p_txtSection As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents p_txtRow As System.Windows.Forms.TextBox
    Friend WithEvents p_Gas As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents gas_txtPump As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents gas_txtName As System.Windows.Forms.TextBox
    Friend WithEvents p_Mall As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents mall_txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents mall_txtEntrence As System.Windows.Forms.TextBox
    Friend WithEvents p_Shopping As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents shopping_txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents shopping_txtRow As System.Windows.Forms.TextBox
    Friend WithEvents txtExtra As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents p_Apt As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents apt_txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents apt_txtApt As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents apt_txtGate As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents apt_txtBld As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents shopping_txtInfront As System.Windows.Forms.TextBox
    Friend WithEvents p_Walmart As System.Windows.Forms.Panel
    Friend WithEvents wal_cmbNear As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents wal_txtBus As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents wal_txtRow As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents wal_txtLot As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents p_house As System.Windows.Forms.Panel
    Friend WithEvents res_cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents res_txtSub As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents p_RoadSide As System.Windows.Forms.Panel
    Friend WithEvents rs_cmbShoulder As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents rs_txtBus As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents p_Airport As System.Windows.Forms.Panel
    Friend WithEvents air_cmbGarage As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents air_txtBus As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents rs_txtApproaching As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents rs_txtJustPasted As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents rs_cmbDirection As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents air_txtSection As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents air_txtRow As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents air_txtFloor As System.Windows.Forms.TextBox
    Friend WithEvents air_cmbTermial As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
End Class
