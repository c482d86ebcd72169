<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Swoop_Control
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.buttCreateSite = New System.Windows.Forms.Button()
        Me.txtSite_Address = New System.Windows.Forms.TextBox()
        Me.txtSite_GoogleID = New System.Windows.Forms.TextBox()
        Me.txtSite_Title = New System.Windows.Forms.TextBox()
        Me.txtSite_lat = New System.Windows.Forms.TextBox()
        Me.txtSite_Lon = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttGooglePlaceIDLookup = New System.Windows.Forms.Button()
        Me.buttCreateVehicle = New System.Windows.Forms.Button()
        Me.buttCreateDriver = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtUser_Contact = New System.Windows.Forms.TextBox()
        Me.txtUser_Email = New System.Windows.Forms.TextBox()
        Me.txtUser_Name = New System.Windows.Forms.TextBox()
        Me.cmbUser_Role = New System.Windows.Forms.ComboBox()
        Me.buttAssignVehicle = New System.Windows.Forms.Button()
        Me.buttRemoveVehicle = New System.Windows.Forms.Button()
        Me.buttSendPing = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtVehicleID = New System.Windows.Forms.TextBox()
        Me.txtVehName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtVeh_DriverID = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.buttGetUsers = New System.Windows.Forms.Button()
        Me.buttGetVeh = New System.Windows.Forms.Button()
        Me.buttTest = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'buttCreateSite
        '
        Me.buttCreateSite.Location = New System.Drawing.Point(45, 160)
        Me.buttCreateSite.Name = "buttCreateSite"
        Me.buttCreateSite.Size = New System.Drawing.Size(90, 33)
        Me.buttCreateSite.TabIndex = 0
        Me.buttCreateSite.Text = "Create Site"
        Me.buttCreateSite.UseVisualStyleBackColor = True
        '
        'txtSite_Address
        '
        Me.txtSite_Address.Location = New System.Drawing.Point(24, 30)
        Me.txtSite_Address.Name = "txtSite_Address"
        Me.txtSite_Address.Size = New System.Drawing.Size(179, 20)
        Me.txtSite_Address.TabIndex = 1
        Me.txtSite_Address.Text = "100 Sample Rd, Springfield, ST 00000"
        '
        'txtSite_GoogleID
        '
        Me.txtSite_GoogleID.Location = New System.Drawing.Point(24, 56)
        Me.txtSite_GoogleID.Name = "txtSite_GoogleID"
        Me.txtSite_GoogleID.Size = New System.Drawing.Size(179, 20)
        Me.txtSite_GoogleID.TabIndex = 1
        Me.txtSite_GoogleID.Text = "ChIJH-ff02qeJIYRGN-TMPibfLE"
        '
        'txtSite_Title
        '
        Me.txtSite_Title.Location = New System.Drawing.Point(24, 82)
        Me.txtSite_Title.Name = "txtSite_Title"
        Me.txtSite_Title.Size = New System.Drawing.Size(179, 20)
        Me.txtSite_Title.TabIndex = 1
        Me.txtSite_Title.Text = "Walgreens"
        '
        'txtSite_lat
        '
        Me.txtSite_lat.Location = New System.Drawing.Point(24, 108)
        Me.txtSite_lat.Name = "txtSite_lat"
        Me.txtSite_lat.Size = New System.Drawing.Size(179, 20)
        Me.txtSite_lat.TabIndex = 2
        Me.txtSite_lat.Text = "30.1652824"
        '
        'txtSite_Lon
        '
        Me.txtSite_Lon.Location = New System.Drawing.Point(24, 134)
        Me.txtSite_Lon.Name = "txtSite_Lon"
        Me.txtSite_Lon.Size = New System.Drawing.Size(179, 20)
        Me.txtSite_Lon.TabIndex = 3
        Me.txtSite_Lon.Text = "-92.0871887"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(209, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Address"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(209, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Google Place ID"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(209, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Tite"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(209, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Lat"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(209, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Lon"
        '
        'buttGooglePlaceIDLookup
        '
        Me.buttGooglePlaceIDLookup.Location = New System.Drawing.Point(301, 52)
        Me.buttGooglePlaceIDLookup.Name = "buttGooglePlaceIDLookup"
        Me.buttGooglePlaceIDLookup.Size = New System.Drawing.Size(75, 23)
        Me.buttGooglePlaceIDLookup.TabIndex = 5
        Me.buttGooglePlaceIDLookup.Text = "lookup"
        Me.buttGooglePlaceIDLookup.UseVisualStyleBackColor = True
        '
        'buttCreateVehicle
        '
        Me.buttCreateVehicle.Location = New System.Drawing.Point(45, 325)
        Me.buttCreateVehicle.Name = "buttCreateVehicle"
        Me.buttCreateVehicle.Size = New System.Drawing.Size(90, 33)
        Me.buttCreateVehicle.TabIndex = 6
        Me.buttCreateVehicle.Text = "Create Vehicle"
        Me.buttCreateVehicle.UseVisualStyleBackColor = True
        '
        'buttCreateDriver
        '
        Me.buttCreateDriver.Location = New System.Drawing.Point(473, 138)
        Me.buttCreateDriver.Name = "buttCreateDriver"
        Me.buttCreateDriver.Size = New System.Drawing.Size(90, 33)
        Me.buttCreateDriver.TabIndex = 7
        Me.buttCreateDriver.Text = "Create User"
        Me.buttCreateDriver.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(627, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Tite"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(627, 62)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Email Address"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(627, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Name"
        '
        'txtUser_Contact
        '
        Me.txtUser_Contact.Location = New System.Drawing.Point(442, 85)
        Me.txtUser_Contact.Name = "txtUser_Contact"
        Me.txtUser_Contact.Size = New System.Drawing.Size(179, 20)
        Me.txtUser_Contact.TabIndex = 8
        Me.txtUser_Contact.Text = "000-555-0100"
        '
        'txtUser_Email
        '
        Me.txtUser_Email.Location = New System.Drawing.Point(442, 59)
        Me.txtUser_Email.Name = "txtUser_Email"
        Me.txtUser_Email.Size = New System.Drawing.Size(179, 20)
        Me.txtUser_Email.TabIndex = 9
        Me.txtUser_Email.Text = "tech2@company.example"
        '
        'txtUser_Name
        '
        Me.txtUser_Name.Location = New System.Drawing.Point(442, 33)
        Me.txtUser_Name.Name = "txtUser_Name"
        Me.txtUser_Name.Size = New System.Drawing.Size(179, 20)
        Me.txtUser_Name.TabIndex = 10
        Me.txtUser_Name.Text = "Tech 1"
        '
        'cmbUser_Role
        '
        Me.cmbUser_Role.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUser_Role.FormattingEnabled = True
        Me.cmbUser_Role.Items.AddRange(New Object() {"driver", "dispatcher", "admin"})
        Me.cmbUser_Role.Location = New System.Drawing.Point(442, 111)
        Me.cmbUser_Role.Name = "cmbUser_Role"
        Me.cmbUser_Role.Size = New System.Drawing.Size(121, 21)
        Me.cmbUser_Role.TabIndex = 14
        '
        'buttAssignVehicle
        '
        Me.buttAssignVehicle.Location = New System.Drawing.Point(45, 364)
        Me.buttAssignVehicle.Name = "buttAssignVehicle"
        Me.buttAssignVehicle.Size = New System.Drawing.Size(90, 33)
        Me.buttAssignVehicle.TabIndex = 6
        Me.buttAssignVehicle.Text = "Assign Vehicle"
        Me.buttAssignVehicle.UseVisualStyleBackColor = True
        '
        'buttRemoveVehicle
        '
        Me.buttRemoveVehicle.Location = New System.Drawing.Point(45, 403)
        Me.buttRemoveVehicle.Name = "buttRemoveVehicle"
        Me.buttRemoveVehicle.Size = New System.Drawing.Size(90, 33)
        Me.buttRemoveVehicle.TabIndex = 6
        Me.buttRemoveVehicle.Text = "Remove Veh"
        Me.buttRemoveVehicle.UseVisualStyleBackColor = True
        '
        'buttSendPing
        '
        Me.buttSendPing.Location = New System.Drawing.Point(144, 325)
        Me.buttSendPing.Name = "buttSendPing"
        Me.buttSendPing.Size = New System.Drawing.Size(90, 33)
        Me.buttSendPing.TabIndex = 6
        Me.buttSendPing.Text = "Ping"
        Me.buttSendPing.UseVisualStyleBackColor = True
        '
        'txtVehicleID
        '
        Me.txtVehicleID.Location = New System.Drawing.Point(45, 289)
        Me.txtVehicleID.Name = "txtVehicleID"
        Me.txtVehicleID.Size = New System.Drawing.Size(122, 20)
        Me.txtVehicleID.TabIndex = 15
        '
        'txtVehName
        '
        Me.txtVehName.Location = New System.Drawing.Point(172, 289)
        Me.txtVehName.Name = "txtVehName"
        Me.txtVehName.Size = New System.Drawing.Size(122, 20)
        Me.txtVehName.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(178, 273)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Tite"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(54, 273)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Veh ID"
        '
        'txtVeh_DriverID
        '
        Me.txtVeh_DriverID.Location = New System.Drawing.Point(144, 371)
        Me.txtVeh_DriverID.Name = "txtVeh_DriverID"
        Me.txtVeh_DriverID.Size = New System.Drawing.Size(122, 20)
        Me.txtVeh_DriverID.TabIndex = 19
        Me.txtVeh_DriverID.Text = "15QiUwGSaWE8kM9dvQWgXn"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(269, 374)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(49, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Driver ID"
        '
        'buttGetUsers
        '
        Me.buttGetUsers.Location = New System.Drawing.Point(473, 177)
        Me.buttGetUsers.Name = "buttGetUsers"
        Me.buttGetUsers.Size = New System.Drawing.Size(90, 33)
        Me.buttGetUsers.TabIndex = 21
        Me.buttGetUsers.Text = "Get Users"
        Me.buttGetUsers.UseVisualStyleBackColor = True
        '
        'buttGetVeh
        '
        Me.buttGetVeh.Location = New System.Drawing.Point(286, 325)
        Me.buttGetVeh.Name = "buttGetVeh"
        Me.buttGetVeh.Size = New System.Drawing.Size(90, 33)
        Me.buttGetVeh.TabIndex = 22
        Me.buttGetVeh.Text = "Get Vehicles"
        Me.buttGetVeh.UseVisualStyleBackColor = True
        '
        'buttTest
        '
        Me.buttTest.Location = New System.Drawing.Point(605, 325)
        Me.buttTest.Name = "buttTest"
        Me.buttTest.Size = New System.Drawing.Size(75, 23)
        Me.buttTest.TabIndex = 23
        Me.buttTest.Text = "Test Loops"
        Me.buttTest.UseVisualStyleBackColor = True
        '
        'frm_Swoop_Control
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.buttTest)
        Me.Controls.Add(Me.buttGetVeh)
        Me.Controls.Add(Me.buttGetUsers)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtVeh_DriverID)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtVehName)
        Me.Controls.Add(Me.txtVehicleID)
        Me.Controls.Add(Me.cmbUser_Role)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtUser_Contact)
        Me.Controls.Add(Me.txtUser_Email)
        Me.Controls.Add(Me.txtUser_Name)
        Me.Controls.Add(Me.buttCreateDriver)
        Me.Controls.Add(Me.buttRemoveVehicle)
        Me.Controls.Add(Me.buttAssignVehicle)
        Me.Controls.Add(Me.buttSendPing)
        Me.Controls.Add(Me.buttCreateVehicle)
        Me.Controls.Add(Me.buttGooglePlaceIDLookup)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSite_Lon)
        Me.Controls.Add(Me.txtSite_lat)
        Me.Controls.Add(Me.txtSite_Title)
        Me.Controls.Add(Me.txtSite_GoogleID)
        Me.Controls.Add(Me.txtSite_Address)
        Me.Controls.Add(Me.buttCreateSite)
        Me.Name = "frm_Swoop_Control"
        Me.Text = "Swoop Control"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents buttCreateSite As Button
    Friend WithEvents txtSite_Address As TextBox
    Friend WithEvents txtSite_GoogleID As TextBox
    Friend WithEvents txtSite_Title As TextBox
    Friend WithEvents txtSite_lat As TextBox
    Friend WithEvents txtSite_Lon As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents buttGooglePlaceIDLookup As Button
    Friend WithEvents buttCreateVehicle As Button
    Friend WithEvents buttCreateDriver As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtUser_Contact As TextBox
    Friend WithEvents txtUser_Email As TextBox
    Friend WithEvents txtUser_Name As TextBox
    Friend WithEvents cmbUser_Role As ComboBox
    Friend WithEvents buttAssignVehicle As Button
    Friend WithEvents buttRemoveVehicle As Button
    Friend WithEvents buttSendPing As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents txtVehicleID As TextBox
    Friend WithEvents txtVehName As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtVeh_DriverID As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents buttGetUsers As Button
    Friend WithEvents buttGetVeh As Button
    Friend WithEvents buttTest As Button
End Class
