<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Location_Inventory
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
        Me.cmbInv = New System.Windows.Forms.ComboBox()
        Me.device_txtCellNumber = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.device_cmbProvider = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.device_txtDC = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.device_txtPin = New System.Windows.Forms.TextBox()
        Me.device_txtMonthly = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.device_cmbFunction = New System.Windows.Forms.ComboBox()
        Me.device_cbActive = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.device_txtEmail = New System.Windows.Forms.TextBox()
        Me.device_lvEmployees = New System.Windows.Forms.ListView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.device_cmbStatus = New System.Windows.Forms.ComboBox()
        Me.device_txtNotes = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.device_lvDevices = New System.Windows.Forms.ListView()
        Me.device_chID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.device_chTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.device_chNumber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.device_chEmail = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.device_txtSimCard = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.device_txtUsername = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.device_txtPassword = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.device_txtIMEI = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.device_txtModel = New System.Windows.Forms.TextBox()
        Me.device_dtpEntered = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.device_buttAddNew = New System.Windows.Forms.Button()
        Me.device_buttUpdate = New System.Windows.Forms.Button()
        Me.device_buttDelete = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.device_txtID = New System.Windows.Forms.TextBox()
        Me.device_buttClearScreen = New System.Windows.Forms.Button()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmbInv
        '
        Me.cmbInv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInv.FormattingEnabled = True
        Me.cmbInv.Items.AddRange(New Object() {"Cell Phones & Pagers"})
        Me.cmbInv.Location = New System.Drawing.Point(1, 3)
        Me.cmbInv.Name = "cmbInv"
        Me.cmbInv.Size = New System.Drawing.Size(218, 28)
        Me.cmbInv.TabIndex = 0
        Me.cmbInv.TabStop = False
        '
        'device_txtCellNumber
        '
        Me.device_txtCellNumber.Location = New System.Drawing.Point(12, 86)
        Me.device_txtCellNumber.Name = "device_txtCellNumber"
        Me.device_txtCellNumber.Size = New System.Drawing.Size(78, 20)
        Me.device_txtCellNumber.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(91, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Cell Number"
        '
        'device_cmbProvider
        '
        Me.device_cmbProvider.FormattingEnabled = True
        Me.device_cmbProvider.Items.AddRange(New Object() {"Alltel", "Cingular", "Nextel", "Sprint", "T-Mobile", "Verizon"})
        Me.device_cmbProvider.Location = New System.Drawing.Point(12, 164)
        Me.device_cmbProvider.Name = "device_cmbProvider"
        Me.device_cmbProvider.Size = New System.Drawing.Size(190, 21)
        Me.device_cmbProvider.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(204, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Provider"
        '
        'device_txtDC
        '
        Me.device_txtDC.Location = New System.Drawing.Point(12, 184)
        Me.device_txtDC.Name = "device_txtDC"
        Me.device_txtDC.Size = New System.Drawing.Size(107, 20)
        Me.device_txtDC.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(120, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "DirectConnect #"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(203, 206)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Pin"
        '
        'device_txtPin
        '
        Me.device_txtPin.Location = New System.Drawing.Point(12, 203)
        Me.device_txtPin.Name = "device_txtPin"
        Me.device_txtPin.Size = New System.Drawing.Size(190, 20)
        Me.device_txtPin.TabIndex = 8
        '
        'device_txtMonthly
        '
        Me.device_txtMonthly.Location = New System.Drawing.Point(12, 298)
        Me.device_txtMonthly.Name = "device_txtMonthly"
        Me.device_txtMonthly.Size = New System.Drawing.Size(89, 20)
        Me.device_txtMonthly.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(102, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Device Function"
        '
        'device_cmbFunction
        '
        Me.device_cmbFunction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.device_cmbFunction.FormattingEnabled = True
        Me.device_cmbFunction.Items.AddRange(New Object() {"Primary", "Backup"})
        Me.device_cmbFunction.Location = New System.Drawing.Point(12, 124)
        Me.device_cmbFunction.Name = "device_cmbFunction"
        Me.device_cmbFunction.Size = New System.Drawing.Size(89, 21)
        Me.device_cmbFunction.TabIndex = 4
        '
        'device_cbActive
        '
        Me.device_cbActive.AutoSize = True
        Me.device_cbActive.Location = New System.Drawing.Point(20, 47)
        Me.device_cbActive.Name = "device_cbActive"
        Me.device_cbActive.Size = New System.Drawing.Size(93, 17)
        Me.device_cbActive.TabIndex = 0
        Me.device_cbActive.Text = "Device Active"
        Me.device_cbActive.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(203, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Device Email"
        '
        'device_txtEmail
        '
        Me.device_txtEmail.Location = New System.Drawing.Point(12, 105)
        Me.device_txtEmail.Name = "device_txtEmail"
        Me.device_txtEmail.Size = New System.Drawing.Size(190, 20)
        Me.device_txtEmail.TabIndex = 3
        '
        'device_lvEmployees
        '
        Me.device_lvEmployees.Location = New System.Drawing.Point(283, 373)
        Me.device_lvEmployees.Name = "device_lvEmployees"
        Me.device_lvEmployees.Size = New System.Drawing.Size(260, 68)
        Me.device_lvEmployees.TabIndex = 15
        Me.device_lvEmployees.TabStop = False
        Me.device_lvEmployees.UseCompatibleStateImageBehavior = False
        Me.device_lvEmployees.View = System.Windows.Forms.View.List
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(290, 360)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Employees With Device"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(102, 301)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Monthly Cost"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(203, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Device Status"
        '
        'device_cmbStatus
        '
        Me.device_cmbStatus.FormattingEnabled = True
        Me.device_cmbStatus.Items.AddRange(New Object() {"Working Condition", "Broken, waiting on replacement"})
        Me.device_cmbStatus.Location = New System.Drawing.Point(12, 144)
        Me.device_cmbStatus.Name = "device_cmbStatus"
        Me.device_cmbStatus.Size = New System.Drawing.Size(190, 21)
        Me.device_cmbStatus.TabIndex = 5
        '
        'device_txtNotes
        '
        Me.device_txtNotes.Location = New System.Drawing.Point(12, 373)
        Me.device_txtNotes.Multiline = True
        Me.device_txtNotes.Name = "device_txtNotes"
        Me.device_txtNotes.Size = New System.Drawing.Size(260, 68)
        Me.device_txtNotes.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 360)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Notes about this device"
        '
        'device_lvDevices
        '
        Me.device_lvDevices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.device_chID, Me.device_chTitle, Me.device_chNumber, Me.device_chEmail})
        Me.device_lvDevices.FullRowSelect = True
        Me.device_lvDevices.Location = New System.Drawing.Point(283, 70)
        Me.device_lvDevices.Name = "device_lvDevices"
        Me.device_lvDevices.Size = New System.Drawing.Size(260, 248)
        Me.device_lvDevices.TabIndex = 22
        Me.device_lvDevices.TabStop = False
        Me.device_lvDevices.UseCompatibleStateImageBehavior = False
        Me.device_lvDevices.View = System.Windows.Forms.View.Details
        '
        'device_chID
        '
        Me.device_chID.Text = "ID"
        Me.device_chID.Width = 0
        '
        'device_chTitle
        '
        Me.device_chTitle.Text = "Model"
        Me.device_chTitle.Width = 49
        '
        'device_chNumber
        '
        Me.device_chNumber.Text = "Number"
        Me.device_chNumber.Width = 82
        '
        'device_chEmail
        '
        Me.device_chEmail.Text = "Email"
        Me.device_chEmail.Width = 107
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(296, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Devices"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(203, 244)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Sim Card ID"
        '
        'device_txtSimCard
        '
        Me.device_txtSimCard.Location = New System.Drawing.Point(12, 241)
        Me.device_txtSimCard.Name = "device_txtSimCard"
        Me.device_txtSimCard.Size = New System.Drawing.Size(190, 20)
        Me.device_txtSimCard.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(145, 263)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 13)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Username"
        '
        'device_txtUsername
        '
        Me.device_txtUsername.Location = New System.Drawing.Point(12, 260)
        Me.device_txtUsername.Name = "device_txtUsername"
        Me.device_txtUsername.Size = New System.Drawing.Size(131, 20)
        Me.device_txtUsername.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(145, 282)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Password"
        '
        'device_txtPassword
        '
        Me.device_txtPassword.Location = New System.Drawing.Point(12, 279)
        Me.device_txtPassword.Name = "device_txtPassword"
        Me.device_txtPassword.Size = New System.Drawing.Size(131, 20)
        Me.device_txtPassword.TabIndex = 12
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(203, 225)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "IMEI"
        '
        'device_txtIMEI
        '
        Me.device_txtIMEI.Location = New System.Drawing.Point(12, 222)
        Me.device_txtIMEI.Name = "device_txtIMEI"
        Me.device_txtIMEI.Size = New System.Drawing.Size(190, 20)
        Me.device_txtIMEI.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(114, 70)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 13)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Device Model"
        '
        'device_txtModel
        '
        Me.device_txtModel.Location = New System.Drawing.Point(12, 67)
        Me.device_txtModel.Name = "device_txtModel"
        Me.device_txtModel.Size = New System.Drawing.Size(101, 20)
        Me.device_txtModel.TabIndex = 1
        '
        'device_dtpEntered
        '
        Me.device_dtpEntered.Location = New System.Drawing.Point(12, 317)
        Me.device_dtpEntered.Name = "device_dtpEntered"
        Me.device_dtpEntered.Size = New System.Drawing.Size(193, 20)
        Me.device_dtpEntered.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(205, 321)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 13)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "Bought Date"
        '
        'device_buttAddNew
        '
        Me.device_buttAddNew.BackColor = System.Drawing.Color.Honeydew
        Me.device_buttAddNew.Location = New System.Drawing.Point(117, 32)
        Me.device_buttAddNew.Name = "device_buttAddNew"
        Me.device_buttAddNew.Size = New System.Drawing.Size(100, 23)
        Me.device_buttAddNew.TabIndex = 17
        Me.device_buttAddNew.Text = "Add New"
        Me.device_buttAddNew.UseVisualStyleBackColor = False
        '
        'device_buttUpdate
        '
        Me.device_buttUpdate.BackColor = System.Drawing.Color.Honeydew
        Me.device_buttUpdate.Enabled = False
        Me.device_buttUpdate.Location = New System.Drawing.Point(216, 32)
        Me.device_buttUpdate.Name = "device_buttUpdate"
        Me.device_buttUpdate.Size = New System.Drawing.Size(100, 23)
        Me.device_buttUpdate.TabIndex = 18
        Me.device_buttUpdate.Text = "Update"
        Me.device_buttUpdate.UseVisualStyleBackColor = False
        '
        'device_buttDelete
        '
        Me.device_buttDelete.BackColor = System.Drawing.Color.MistyRose
        Me.device_buttDelete.Enabled = False
        Me.device_buttDelete.Location = New System.Drawing.Point(315, 32)
        Me.device_buttDelete.Name = "device_buttDelete"
        Me.device_buttDelete.Size = New System.Drawing.Size(100, 23)
        Me.device_buttDelete.TabIndex = 19
        Me.device_buttDelete.Text = "Delete"
        Me.device_buttDelete.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(114, 339)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Device ID"
        '
        'device_txtID
        '
        Me.device_txtID.BackColor = System.Drawing.Color.AliceBlue
        Me.device_txtID.Location = New System.Drawing.Point(12, 336)
        Me.device_txtID.Name = "device_txtID"
        Me.device_txtID.ReadOnly = True
        Me.device_txtID.Size = New System.Drawing.Size(101, 20)
        Me.device_txtID.TabIndex = 15
        '
        'device_buttClearScreen
        '
        Me.device_buttClearScreen.BackColor = System.Drawing.Color.Azure
        Me.device_buttClearScreen.Location = New System.Drawing.Point(414, 32)
        Me.device_buttClearScreen.Name = "device_buttClearScreen"
        Me.device_buttClearScreen.Size = New System.Drawing.Size(100, 23)
        Me.device_buttClearScreen.TabIndex = 41
        Me.device_buttClearScreen.Text = "Clear Screen"
        Me.device_buttClearScreen.UseVisualStyleBackColor = False
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(325, 3)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(218, 28)
        Me.cmbLocation.TabIndex = 42
        Me.cmbLocation.TabStop = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Lavender
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(414, 317)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(129, 16)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "Backup - Active"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Honeydew
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(283, 317)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(132, 16)
        Me.Label20.TabIndex = 44
        Me.Label20.Text = "Primary - Active"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Location = New System.Drawing.Point(283, 332)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(132, 16)
        Me.Label21.TabIndex = 45
        Me.Label21.Text = "Primary - Off"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.CornflowerBlue
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Location = New System.Drawing.Point(414, 332)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(129, 16)
        Me.Label22.TabIndex = 46
        Me.Label22.Text = "Backup - Off"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Location_Inventory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 451)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cmbLocation)
        Me.Controls.Add(Me.device_buttClearScreen)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.device_txtID)
        Me.Controls.Add(Me.device_buttDelete)
        Me.Controls.Add(Me.device_buttUpdate)
        Me.Controls.Add(Me.device_buttAddNew)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.device_dtpEntered)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.device_txtModel)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.device_txtIMEI)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.device_txtPassword)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.device_txtUsername)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.device_txtSimCard)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.device_lvDevices)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.device_txtNotes)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.device_cmbStatus)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.device_lvEmployees)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.device_txtEmail)
        Me.Controls.Add(Me.device_cbActive)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.device_cmbFunction)
        Me.Controls.Add(Me.device_txtMonthly)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.device_txtPin)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.device_txtDC)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.device_cmbProvider)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.device_txtCellNumber)
        Me.Controls.Add(Me.cmbInv)
        Me.Name = "frm_Location_Inventory"
        Me.Text = "Inventory Control"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbInv As ComboBox
    Friend WithEvents device_txtCellNumber As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents device_cmbProvider As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents device_txtDC As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents device_txtPin As TextBox
    Friend WithEvents device_txtMonthly As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents device_cmbFunction As ComboBox
    Friend WithEvents device_cbActive As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents device_txtEmail As TextBox
    Friend WithEvents device_lvEmployees As ListView
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents device_cmbStatus As ComboBox
    Friend WithEvents device_txtNotes As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents device_lvDevices As ListView
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents device_txtSimCard As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents device_txtUsername As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents device_txtPassword As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents device_txtIMEI As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents device_txtModel As TextBox
    Friend WithEvents device_dtpEntered As DateTimePicker
    Friend WithEvents Label17 As Label
    Friend WithEvents device_buttAddNew As Button
    Friend WithEvents device_buttUpdate As Button
    Friend WithEvents device_buttDelete As Button
    Friend WithEvents Label18 As Label
    Friend WithEvents device_txtID As TextBox
    Friend WithEvents device_buttClearScreen As Button
    Friend WithEvents cmbLocation As ComboBox
    Friend WithEvents device_chID As ColumnHeader
    Friend WithEvents device_chTitle As ColumnHeader
    Friend WithEvents device_chNumber As ColumnHeader
    Friend WithEvents device_chEmail As ColumnHeader
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
End Class
