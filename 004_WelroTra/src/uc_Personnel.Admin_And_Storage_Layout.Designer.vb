Partial Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.cmbApp__PPTCIgnore2.Size = New System.Drawing.Size(42, 21)
        Me.cmbApp__PPTCIgnore2.TabIndex = 116
        '
        'cmbApp__PPTCIgnore1
        '
        Me.cmbApp__PPTCIgnore1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApp__PPTCIgnore1.FormattingEnabled = True
        Me.cmbApp__PPTCIgnore1.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbApp__PPTCIgnore1.Location = New System.Drawing.Point(147, 61)
        Me.cmbApp__PPTCIgnore1.Name = "cmbApp__PPTCIgnore1"
        Me.cmbApp__PPTCIgnore1.Size = New System.Drawing.Size(42, 21)
        Me.cmbApp__PPTCIgnore1.TabIndex = 114
        '
        'Label183
        '
        Me.Label183.ForeColor = System.Drawing.Color.DimGray
        Me.Label183.Location = New System.Drawing.Point(6, 81)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(288, 27)
        Me.Label183.TabIndex = 118
        Me.Label183.Text = "3 TC Selection options that will treat calls as if PP is disabled for those TCs."
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(5, 66)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(142, 13)
        Me.Label182.TabIndex = 115
        Me.Label182.Text = "Ignore PP for Selected TC(s)"
        '
        'cbApp__Ignore_PP
        '
        Me.cbApp__Ignore_PP.AutoSize = True
        Me.cbApp__Ignore_PP.Location = New System.Drawing.Point(6, 16)
        Me.cbApp__Ignore_PP.Name = "cbApp__Ignore_PP"
        Me.cbApp__Ignore_PP.Size = New System.Drawing.Size(73, 17)
        Me.cbApp__Ignore_PP.TabIndex = 113
        Me.cbApp__Ignore_PP.Text = "Ignore PP"
        Me.cbApp__Ignore_PP.UseVisualStyleBackColor = True
        '
        'Label177
        '
        Me.Label177.ForeColor = System.Drawing.Color.DimGray
        Me.Label177.Location = New System.Drawing.Point(6, 31)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(288, 35)
        Me.Label177.TabIndex = 4
        Me.Label177.Text = "When a job is added this user's app will receive the call as if PP is disable."
        '
        'cbApp__Access_While_Scheduled
        '
        Me.cbApp__Access_While_Scheduled.AutoSize = True
        Me.cbApp__Access_While_Scheduled.Enabled = False
        Me.cbApp__Access_While_Scheduled.Location = New System.Drawing.Point(23, 666)
        Me.cbApp__Access_While_Scheduled.Name = "cbApp__Access_While_Scheduled"
        Me.cbApp__Access_While_Scheduled.Size = New System.Drawing.Size(231, 17)
        Me.cbApp__Access_While_Scheduled.TabIndex = 116
        Me.cbApp__Access_While_Scheduled.Text = "Can only see jobs if user is on the Schedule"
        Me.cbApp__Access_While_Scheduled.UseVisualStyleBackColor = True
        '
        'buttAnalyse_Device
        '
        Me.buttAnalyse_Device.Location = New System.Drawing.Point(111, 104)
        Me.buttAnalyse_Device.Name = "buttAnalyse_Device"
        Me.buttAnalyse_Device.Size = New System.Drawing.Size(100, 41)
        Me.buttAnalyse_Device.TabIndex = 114
        Me.buttAnalyse_Device.Text = "Analyse"
        Me.buttAnalyse_Device.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblApp__Status)
        Me.GroupBox2.Controls.Add(Me.Label175)
        Me.GroupBox2.Controls.Add(Me.Label174)
        Me.GroupBox2.Controls.Add(Me.Label151)
        Me.GroupBox2.Controls.Add(Me.lblApp__Last_Updated)
        Me.GroupBox2.Controls.Add(Me.lblApp__Version)
        Me.GroupBox2.Location = New System.Drawing.Point(112, 18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 86)
        Me.GroupBox2.TabIndex = 109
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "App Status"
        '
        'lblApp__Status
        '
        Me.lblApp__Status.AutoSize = True
        Me.lblApp__Status.Location = New System.Drawing.Point(82, 55)
        Me.lblApp__Status.Name = "lblApp__Status"
        Me.lblApp__Status.Size = New System.Drawing.Size(10, 13)
        Me.lblApp__Status.TabIndex = 112
        Me.lblApp__Status.Text = "-"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.ForeColor = System.Drawing.Color.DimGray
        Me.Label175.Location = New System.Drawing.Point(44, 55)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(40, 13)
        Me.Label175.TabIndex = 111
        Me.Label175.Text = "Status:"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.ForeColor = System.Drawing.Color.DimGray
        Me.Label174.Location = New System.Drawing.Point(7, 38)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(77, 13)
        Me.Label174.TabIndex = 110
        Me.Label174.Text = "Last Reported:"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.ForeColor = System.Drawing.Color.DimGray
        Me.Label151.Location = New System.Drawing.Point(39, 21)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(45, 13)
        Me.Label151.TabIndex = 109
        Me.Label151.Text = "Version:"
        '
        'lblApp__Last_Updated
        '
        Me.lblApp__Last_Updated.AutoSize = True
        Me.lblApp__Last_Updated.Location = New System.Drawing.Point(82, 38)
        Me.lblApp__Last_Updated.Name = "lblApp__Last_Updated"
        Me.lblApp__Last_Updated.Size = New System.Drawing.Size(10, 13)
        Me.lblApp__Last_Updated.TabIndex = 108
        Me.lblApp__Last_Updated.Text = "-"
        '
        'lblApp__Version
        '
        Me.lblApp__Version.AutoSize = True
        Me.lblApp__Version.Location = New System.Drawing.Point(82, 21)
        Me.lblApp__Version.Name = "lblApp__Version"
        Me.lblApp__Version.Size = New System.Drawing.Size(10, 13)
        Me.lblApp__Version.TabIndex = 107
        Me.lblApp__Version.Text = "-"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.buttShowDeviceID)
        Me.GroupBox1.Controls.Add(Me.Label161)
        Me.GroupBox1.Controls.Add(Me.Label160)
        Me.GroupBox1.Controls.Add(Me.cmbApp__GPS_Rate)
        Me.GroupBox1.Controls.Add(Me.Label159)
        Me.GroupBox1.Controls.Add(Me.cbActivate_GPS)
        Me.GroupBox1.Controls.Add(Me.txtGPS_Device)
        Me.GroupBox1.Controls.Add(Me.lblDevice_ID)
        Me.GroupBox1.Controls.Add(Me.cbApp__GPS_Killer)
        Me.GroupBox1.Controls.Add(Me.Label158)
        Me.GroupBox1.Location = New System.Drawing.Point(317, 18)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(185, 304)
        Me.GroupBox1.TabIndex = 106
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GPS"
        '
        'buttShowDeviceID
        '
        Me.buttShowDeviceID.Location = New System.Drawing.Point(8, 42)
        Me.buttShowDeviceID.Name = "buttShowDeviceID"
        Me.buttShowDeviceID.Size = New System.Drawing.Size(160, 23)
        Me.buttShowDeviceID.TabIndex = 106
        Me.buttShowDeviceID.Text = "Custom GPS Device ID"
        Me.buttShowDeviceID.UseVisualStyleBackColor = True
        '
        'Label161
        '
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label161.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label161.Location = New System.Drawing.Point(10, 251)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(166, 47)
        Me.Label161.TabIndex = 9
        Me.Label161.Text = "TIP:  30 Seconds is recommended if you use Drive Lock."
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(15, 145)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(98, 13)
        Me.Label160.TabIndex = 8
        Me.Label160.Text = "GPS Transmit Rate"
        '
        'cmbApp__GPS_Rate
        '
        Me.cmbApp__GPS_Rate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApp__GPS_Rate.FormattingEnabled = True
        Me.cmbApp__GPS_Rate.Items.AddRange(New Object() {"30 Seconds", "60 Seconds", "90 Seconds", "120 Seconds"})
        Me.cmbApp__GPS_Rate.Location = New System.Drawing.Point(14, 158)
        Me.cmbApp__GPS_Rate.Name = "cmbApp__GPS_Rate"
        Me.cmbApp__GPS_Rate.Size = New System.Drawing.Size(121, 21)
        Me.cmbApp__GPS_Rate.TabIndex = 6
        '
        'Label159
        '
        Me.Label159.ForeColor = System.Drawing.Color.DimGray
        Me.Label159.Location = New System.Drawing.Point(13, 180)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(158, 75)
        Me.Label159.TabIndex = 7
        Me.Label159.Text = "How often the phone will collect and send GPS.  The lower the rate the more batte" &
    "ry usage it will consume and the faster the tech will update on the map."
        '
        'cbActivate_GPS
        '
        Me.cbActivate_GPS.AutoSize = True
        Me.cbActivate_GPS.Location = New System.Drawing.Point(15, 19)
        Me.cbActivate_GPS.Name = "cbActivate_GPS"
        Me.cbActivate_GPS.Size = New System.Drawing.Size(90, 17)
        Me.cbActivate_GPS.TabIndex = 105
        Me.cbActivate_GPS.Text = "Activate GPS"
        Me.cbActivate_GPS.UseVisualStyleBackColor = True
        '
        'txtGPS_Device
        '
        Me.txtGPS_Device.BackColor = System.Drawing.Color.AliceBlue
        Me.txtGPS_Device.Location = New System.Drawing.Point(8, 54)
        Me.txtGPS_Device.Name = "txtGPS_Device"
        Me.txtGPS_Device.Size = New System.Drawing.Size(173, 20)
        Me.txtGPS_Device.TabIndex = 31
        Me.txtGPS_Device.Visible = False
        '
        'lblDevice_ID
        '
        Me.lblDevice_ID.Location = New System.Drawing.Point(9, 39)
        Me.lblDevice_ID.Name = "lblDevice_ID"
        Me.lblDevice_ID.Size = New System.Drawing.Size(120, 16)
        Me.lblDevice_ID.TabIndex = 32
        Me.lblDevice_ID.Text = "Device ID"
        Me.lblDevice_ID.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblDevice_ID.Visible = False
        '
        'cbApp__GPS_Killer
        '
        Me.cbApp__GPS_Killer.AutoSize = True
        Me.cbApp__GPS_Killer.Enabled = False
        Me.cbApp__GPS_Killer.Location = New System.Drawing.Point(15, 82)
        Me.cbApp__GPS_Killer.Name = "cbApp__GPS_Killer"
        Me.cbApp__GPS_Killer.Size = New System.Drawing.Size(89, 17)
        Me.cbApp__GPS_Killer.TabIndex = 2
        Me.cbApp__GPS_Killer.Text = "GPS Disabler"
        Me.cbApp__GPS_Killer.UseVisualStyleBackColor = True
        '
        'Label158
        '
        Me.Label158.ForeColor = System.Drawing.Color.DimGray
        Me.Label158.Location = New System.Drawing.Point(15, 97)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(164, 53)
        Me.Label158.TabIndex = 5
        Me.Label158.Text = "If the phone's GPS is disabled, the user will not be able to see/interact with jo" &
    "bs."
        '
        'Label170
        '
        Me.Label170.ForeColor = System.Drawing.Color.DimGray
        Me.Label170.Location = New System.Drawing.Point(23, 774)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(247, 47)
        Me.Label170.TabIndex = 104
        Me.Label170.Text = "When logging into the app, if this is checked the user can select a different veh" &
    "icle than the assigned."
        '
        'cbApp__Vehicle_Selection
        '
        Me.cbApp__Vehicle_Selection.AutoSize = True
        Me.cbApp__Vehicle_Selection.Location = New System.Drawing.Point(23, 759)
        Me.cbApp__Vehicle_Selection.Name = "cbApp__Vehicle_Selection"
        Me.cbApp__Vehicle_Selection.Size = New System.Drawing.Size(179, 17)
        Me.cbApp__Vehicle_Selection.TabIndex = 103
        Me.cbApp__Vehicle_Selection.Text = "Tech allowed to select a vehicle"
        Me.cbApp__Vehicle_Selection.UseVisualStyleBackColor = True
        '
        'lblApp__Digital
        '
        Me.lblApp__Digital.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblApp__Digital.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblApp__Digital.Location = New System.Drawing.Point(276, 677)
        Me.lblApp__Digital.Name = "lblApp__Digital"
        Me.lblApp__Digital.Size = New System.Drawing.Size(171, 102)
        Me.lblApp__Digital.TabIndex = 102
        Me.lblApp__Digital.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbApp__Invoicing_Book
        '
        Me.cmbApp__Invoicing_Book.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApp__Invoicing_Book.FormattingEnabled = True
        Me.cmbApp__Invoicing_Book.Location = New System.Drawing.Point(103, 732)
        Me.cmbApp__Invoicing_Book.Name = "cmbApp__Invoicing_Book"
        Me.cmbApp__Invoicing_Book.Size = New System.Drawing.Size(158, 21)
        Me.cmbApp__Invoicing_Book.TabIndex = 101
        '
        'buttSendLink
        '
        Me.buttSendLink.Location = New System.Drawing.Point(6, 104)
        Me.buttSendLink.Name = "buttSendLink"
        Me.buttSendLink.Size = New System.Drawing.Size(100, 41)
        Me.buttSendLink.TabIndex = 33
        Me.buttSendLink.Text = "Email Download Link"
        Me.buttSendLink.UseVisualStyleBackColor = True
        '
        'cmbApp__Vehicle_Group
        '
        Me.cmbApp__Vehicle_Group.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApp__Vehicle_Group.FormattingEnabled = True
        Me.cmbApp__Vehicle_Group.Location = New System.Drawing.Point(103, 712)
        Me.cmbApp__Vehicle_Group.Name = "cmbApp__Vehicle_Group"
        Me.cmbApp__Vehicle_Group.Size = New System.Drawing.Size(158, 21)
        Me.cmbApp__Vehicle_Group.TabIndex = 100
        '
        'cmbApp__Pricing_Group
        '
        Me.cmbApp__Pricing_Group.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApp__Pricing_Group.FormattingEnabled = True
        Me.cmbApp__Pricing_Group.Location = New System.Drawing.Point(103, 692)
        Me.cmbApp__Pricing_Group.Name = "cmbApp__Pricing_Group"
        Me.cmbApp__Pricing_Group.Size = New System.Drawing.Size(158, 21)
        Me.cmbApp__Pricing_Group.TabIndex = 99
        '
        'Label168
        '
        Me.Label168.ForeColor = System.Drawing.Color.DimGray
        Me.Label168.Location = New System.Drawing.Point(343, 295)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(165, 28)
        Me.Label168.TabIndex = 98
        Me.Label168.Text = "Commercial or Residential Lockpicks."
        Me.Label168.Visible = False
        '
        'cbApp__Block_Picks
        '
        Me.cbApp__Block_Picks.Location = New System.Drawing.Point(343, 278)
        Me.cbApp__Block_Picks.Name = "cbApp__Block_Picks"
        Me.cbApp__Block_Picks.Size = New System.Drawing.Size(144, 20)
        Me.cbApp__Block_Picks.TabIndex = 97
        Me.cbApp__Block_Picks.Text = "Block Lockpicks"
        Me.cbApp__Block_Picks.Visible = False
        '
        'Label167
        '
        Me.Label167.ForeColor = System.Drawing.Color.DimGray
        Me.Label167.Location = New System.Drawing.Point(343, 247)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(165, 28)
        Me.Label167.TabIndex = 96
        Me.Label167.Text = "Locksmith Automotive, Business, and Residential will be blocked."
        Me.Label167.Visible = False
        '
        'Label166
        '
        Me.Label166.ForeColor = System.Drawing.Color.DimGray
        Me.Label166.Location = New System.Drawing.Point(343, 200)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(165, 28)
        Me.Label166.TabIndex = 95
        Me.Label166.Text = "CDUs, Tire Changes, Jump Starts, etc.. will be blocked."
        Me.Label166.Visible = False
        '
        'cbApp__Block_LS
        '
        Me.cbApp__Block_LS.Location = New System.Drawing.Point(343, 230)
        Me.cbApp__Block_LS.Name = "cbApp__Block_LS"
        Me.cbApp__Block_LS.Size = New System.Drawing.Size(144, 20)
        Me.cbApp__Block_LS.TabIndex = 94
        Me.cbApp__Block_LS.Text = "Block Locksmith Calls"
        Me.cbApp__Block_LS.Visible = False
        '
        'cbApp__Block_Roadside
        '
        Me.cbApp__Block_Roadside.Location = New System.Drawing.Point(343, 183)
        Me.cbApp__Block_Roadside.Name = "cbApp__Block_Roadside"
        Me.cbApp__Block_Roadside.Size = New System.Drawing.Size(130, 20)
        Me.cbApp__Block_Roadside.TabIndex = 93
        Me.cbApp__Block_Roadside.Text = "Block Roadside"
        Me.cbApp__Block_Roadside.Visible = False
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(27, 736)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(70, 13)
        Me.Label165.TabIndex = 92
        Me.Label165.Text = "Invoice Book"
        '
        'txtApp__Invoice_Group
        '
        Me.txtApp__Invoice_Group.Location = New System.Drawing.Point(343, 759)
        Me.txtApp__Invoice_Group.Name = "txtApp__Invoice_Group"
        Me.txtApp__Invoice_Group.Size = New System.Drawing.Size(155, 20)
        Me.txtApp__Invoice_Group.TabIndex = 91
        Me.txtApp__Invoice_Group.Visible = False
        '
        'buttAllowedDevices
        '
        Me.buttAllowedDevices.Location = New System.Drawing.Point(6, 63)
        Me.buttAllowedDevices.Name = "buttAllowedDevices"
        Me.buttAllowedDevices.Size = New System.Drawing.Size(100, 41)
        Me.buttAllowedDevices.TabIndex = 90
        Me.buttAllowedDevices.Text = "Allowed Devices"
        Me.buttAllowedDevices.UseVisualStyleBackColor = True
        '
        'txtApp__Vehicle_Group
        '
        Me.txtApp__Vehicle_Group.Location = New System.Drawing.Point(343, 718)
        Me.txtApp__Vehicle_Group.Name = "txtApp__Vehicle_Group"
        Me.txtApp__Vehicle_Group.Size = New System.Drawing.Size(155, 20)
        Me.txtApp__Vehicle_Group.TabIndex = 14
        Me.txtApp__Vehicle_Group.Visible = False
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(8, 715)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(89, 13)
        Me.Label163.TabIndex = 13
        Me.Label163.Text = "Vehicle or Facility"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(26, 695)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(71, 13)
        Me.Label162.TabIndex = 12
        Me.Label162.Text = "Pricing Group"
        '
        'txtApp__Pricing_Group
        '
        Me.txtApp__Pricing_Group.Location = New System.Drawing.Point(343, 677)
        Me.txtApp__Pricing_Group.Name = "txtApp__Pricing_Group"
        Me.txtApp__Pricing_Group.Size = New System.Drawing.Size(155, 20)
        Me.txtApp__Pricing_Group.TabIndex = 11
        Me.txtApp__Pricing_Group.Visible = False
        '
        'cbApp__AutoSend_Pal_Track
        '
        Me.cbApp__AutoSend_Pal_Track.AutoSize = True
        Me.cbApp__AutoSend_Pal_Track.Location = New System.Drawing.Point(23, 604)
        Me.cbApp__AutoSend_Pal_Track.Name = "cbApp__AutoSend_Pal_Track"
        Me.cbApp__AutoSend_Pal_Track.Size = New System.Drawing.Size(212, 17)
        Me.cbApp__AutoSend_Pal_Track.TabIndex = 10
        Me.cbApp__AutoSend_Pal_Track.Text = "Auto Send PAL Tracking when enroute"
        Me.cbApp__AutoSend_Pal_Track.UseVisualStyleBackColor = True
        '
        'Label157
        '
        Me.Label157.ForeColor = System.Drawing.Color.DimGray
        Me.Label157.Location = New System.Drawing.Point(22, 568)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(245, 35)
        Me.Label157.TabIndex = 4
        Me.Label157.Text = "The Mobile App will lockdown when speeds of at least 15 miles per hour is detecte" &
    "d."
        '
        'Label156
        '
        Me.Label156.ForeColor = System.Drawing.Color.DimGray
        Me.Label156.Location = New System.Drawing.Point(10, 33)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(98, 27)
        Me.Label156.TabIndex = 3
        Me.Label156.Text = "Gives the tech access to the App"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cbApp__Drive_Lock
        '
        Me.cbApp__Drive_Lock.AutoSize = True
        Me.cbApp__Drive_Lock.Location = New System.Drawing.Point(23, 553)
        Me.cbApp__Drive_Lock.Name = "cbApp__Drive_Lock"
        Me.cbApp__Drive_Lock.Size = New System.Drawing.Size(78, 17)
        Me.cbApp__Drive_Lock.TabIndex = 1
        Me.cbApp__Drive_Lock.Text = "Drive Lock"
        Me.cbApp__Drive_Lock.UseVisualStyleBackColor = True
        '
        'cbApp__Enable
        '
        Me.cbApp__Enable.AutoSize = True
        Me.cbApp__Enable.Location = New System.Drawing.Point(11, 19)
        Me.cbApp__Enable.Name = "cbApp__Enable"
        Me.cbApp__Enable.Size = New System.Drawing.Size(97, 17)
        Me.cbApp__Enable.TabIndex = 0
        Me.cbApp__Enable.Text = "Enable Access"
        Me.cbApp__Enable.UseVisualStyleBackColor = True
        '
        'Label164
        '
        Me.Label164.ForeColor = System.Drawing.Color.DimGray
        Me.Label164.Location = New System.Drawing.Point(26, 619)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(247, 46)
        Me.Label164.TabIndex = 15
        Me.Label164.Text = "When a tech taps enroute on a job, his phone will text message a customer a link " &
    "to the tracking map."
        '
        'Label181
        '
        Me.Label181.ForeColor = System.Drawing.Color.DimGray
        Me.Label181.Location = New System.Drawing.Point(23, 293)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(290, 35)
        Me.Label181.TabIndex = 118
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cbHideFromSchedule)
        Me.TabPage2.Controls.Add(Me.Label188)
        Me.TabPage2.Controls.Add(Me.buttDisableTech)
        Me.TabPage2.Controls.Add(Me.buttStoreEmp)
        Me.TabPage2.Controls.Add(Me.Label131)
        Me.TabPage2.Controls.Add(Me.Label169)
        Me.TabPage2.Controls.Add(Me.buttDelete)
        Me.TabPage2.Location = New System.Drawing.Point(4, 58)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage2.Size = New System.Drawing.Size(507, 534)
        Me.TabPage2.TabIndex = 14
        Me.TabPage2.Text = "Options"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cbHideFromSchedule
        '
        Me.cbHideFromSchedule.AutoSize = True
        Me.cbHideFromSchedule.Location = New System.Drawing.Point(34, 366)
        Me.cbHideFromSchedule.Name = "cbHideFromSchedule"
        Me.cbHideFromSchedule.Size = New System.Drawing.Size(122, 17)
        Me.cbHideFromSchedule.TabIndex = 40
        Me.cbHideFromSchedule.Text = "Hide From Schedule"
        Me.cbHideFromSchedule.UseVisualStyleBackColor = True
        '
        'Label188
        '
        Me.Label188.Location = New System.Drawing.Point(38, 276)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(206, 55)
        Me.Label188.TabIndex = 37
        Me.Label188.Text = "Strips all access, disables email addresses, kicks user from app and opts them ou" &
    "t of Operations."
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttDisableTech
        '
        Me.buttDisableTech.Enabled = False
        Me.buttDisableTech.Location = New System.Drawing.Point(33, 244)
        Me.buttDisableTech.Name = "buttDisableTech"
        Me.buttDisableTech.Size = New System.Drawing.Size(211, 32)
        Me.buttDisableTech.TabIndex = 36
        Me.buttDisableTech.Text = "Disable User"
        Me.buttDisableTech.UseVisualStyleBackColor = True
        '
        'buttStoreEmp
        '
        Me.buttStoreEmp.Enabled = False
        Me.buttStoreEmp.Location = New System.Drawing.Point(33, 23)
        Me.buttStoreEmp.Name = "buttStoreEmp"
        Me.buttStoreEmp.Size = New System.Drawing.Size(211, 32)
        Me.buttStoreEmp.TabIndex = 34
        Me.buttStoreEmp.Text = "Put User in Storage"
        Me.buttStoreEmp.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.Location = New System.Drawing.Point(24, 55)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(220, 74)
        Me.Label131.TabIndex = 35
        Me.Label131.Text = "Stored personnel will be removed and you can pull them back out of storage at any" &
    "time."
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label169
        '
        Me.Label169.Location = New System.Drawing.Point(38, 164)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(206, 64)
        Me.Label169.TabIndex = 9
        Me.Label169.Text = "!! Delete button's main purpose is for mistakes, if this is a former employee the" &
    " Storage option is recommended."
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttDelete
        '
        Me.buttDelete.ForeColor = System.Drawing.Color.Red
        Me.buttDelete.Location = New System.Drawing.Point(34, 132)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(210, 32)
        Me.buttDelete.TabIndex = 8
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = True
        Me.buttDelete.Visible = False
        '
        'tpAdmin
        '
        Me.tpAdmin.Controls.Add(Me.pAdmin)
        Me.tpAdmin.Location = New System.Drawing.Point(4, 58)
        Me.tpAdmin.Name = "tpAdmin"
        Me.tpAdmin.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpAdmin.Size = New System.Drawing.Size(507, 534)
        Me.tpAdmin.TabIndex = 15
        Me.tpAdmin.Text = "Admin"
        Me.tpAdmin.UseVisualStyleBackColor = True
        '
        'pAdmin
        '
        Me.pAdmin.Controls.Add(Me.buttResetIndexes)
        Me.pAdmin.Controls.Add(Me.pAccessLvls)
        Me.pAdmin.Controls.Add(Me.buttOldAccess)
        Me.pAdmin.Controls.Add(Me.Label176)
        Me.pAdmin.Controls.Add(Me.buttApplyLocs)
        Me.pAdmin.Controls.Add(Me.buttFlagAccounted)
        Me.pAdmin.Controls.Add(Me.txtJOBOXID)
        Me.pAdmin.Controls.Add(Me.cbTrace_User)
        Me.pAdmin.Controls.Add(Me.cmbAccounts)
        Me.pAdmin.Controls.Add(Me.buttQueryPhone)
        Me.pAdmin.Controls.Add(Me.buttManageUnits)
        Me.pAdmin.Controls.Add(Me.txtEmpID)
        Me.pAdmin.Controls.Add(Me.Label173)
        Me.pAdmin.Controls.Add(Me.txtUID)
        Me.pAdmin.Controls.Add(Me.Label95)
        Me.pAdmin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pAdmin.Enabled = False
        Me.pAdmin.Location = New System.Drawing.Point(3, 3)
        Me.pAdmin.Name = "pAdmin"
        Me.pAdmin.Size = New System.Drawing.Size(501, 528)
        Me.pAdmin.TabIndex = 24
        '
        'buttResetIndexes
        '
        Me.buttResetIndexes.Location = New System.Drawing.Point(28, 362)
        Me.buttResetIndexes.Name = "buttResetIndexes"
        Me.buttResetIndexes.Size = New System.Drawing.Size(75, 40)
        Me.buttResetIndexes.TabIndex = 38
        Me.buttResetIndexes.Text = "Reset Sync Indexes"
        Me.buttResetIndexes.UseVisualStyleBackColor = True
        '
        'pAccessLvls
        '
        Me.pAccessLvls.BackColor = System.Drawing.Color.White
        Me.pAccessLvls.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pAccessLvls.Controls.Add(Me.pOldAccess)
        Me.pAccessLvls.Location = New System.Drawing.Point(442, 56)
        Me.pAccessLvls.Name = "pAccessLvls"
        Me.pAccessLvls.Size = New System.Drawing.Size(23, 16)
        Me.pAccessLvls.TabIndex = 18
        '
        'pOldAccess
        '
        Me.pOldAccess.Controls.Add(Me.cmbAccess)
        Me.pOldAccess.Controls.Add(Me.txtDescription)
        Me.pOldAccess.Controls.Add(Me.lvAccessLevels)
        Me.pOldAccess.Controls.Add(Me.Label99)
        Me.pOldAccess.Location = New System.Drawing.Point(3, 3)
        Me.pOldAccess.Name = "pOldAccess"
        Me.pOldAccess.Size = New System.Drawing.Size(233, 397)
        Me.pOldAccess.TabIndex = 20
        Me.pOldAccess.Visible = False
        '
        'cmbAccess
        '
        Me.cmbAccess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccess.FormattingEnabled = True
        Me.cmbAccess.Items.AddRange(New Object() {"Accounting", "Accounts", "Dispatch", "Location", "Misc", "Personnel", "Reports", "SVP"})
        Me.cmbAccess.Location = New System.Drawing.Point(13, 17)
        Me.cmbAccess.MaxDropDownItems = 20
        Me.cmbAccess.Name = "cmbAccess"
        Me.cmbAccess.Size = New System.Drawing.Size(210, 21)
        Me.cmbAccess.Sorted = True
        Me.cmbAccess.TabIndex = 14
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(13, 276)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(210, 116)
        Me.txtDescription.TabIndex = 12
        '
        'lvAccessLevels
        '
        Me.lvAccessLevels.BackColor = System.Drawing.Color.AliceBlue
        Me.lvAccessLevels.CheckBoxes = True
        Me.lvAccessLevels.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chSecTitle, Me.chID})
        Me.lvAccessLevels.GridLines = True
        Me.lvAccessLevels.HideSelection = False
        Me.lvAccessLevels.Location = New System.Drawing.Point(13, 43)
        Me.lvAccessLevels.Name = "lvAccessLevels"
        Me.lvAccessLevels.Size = New System.Drawing.Size(210, 227)
        Me.lvAccessLevels.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvAccessLevels.TabIndex = 13
        Me.lvAccessLevels.UseCompatibleStateImageBehavior = False
        Me.lvAccessLevels.View = System.Windows.Forms.View.Details
        '
        'chSecTitle
        '
        Me.chSecTitle.Text = "Access"
        Me.chSecTitle.Width = 175
        '
        'chID
        '
        Me.chID.Text = "ID"
        Me.chID.Width = 0
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(30, 4)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(81, 13)
        Me.Label99.TabIndex = 15
        Me.Label99.Text = "Access Section"
        '
        'buttOldAccess
        '
        Me.buttOldAccess.Location = New System.Drawing.Point(374, 21)
        Me.buttOldAccess.Name = "buttOldAccess"
        Me.buttOldAccess.Size = New System.Drawing.Size(125, 22)
        Me.buttOldAccess.TabIndex = 21
        Me.buttOldAccess.Text = "Flip Access Old && New"
        Me.buttOldAccess.UseVisualStyleBackColor = True
        Me.buttOldAccess.Visible = False
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(25, 177)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(56, 13)
        Me.Label176.TabIndex = 37
        Me.Label176.Text = "LANMENIX ID"
        '
        'buttApplyLocs
        '
        Me.buttApplyLocs.Location = New System.Drawing.Point(348, 431)
        Me.buttApplyLocs.Name = "buttApplyLocs"
        Me.buttApplyLocs.Size = New System.Drawing.Size(75, 23)
        Me.buttApplyLocs.TabIndex = 22
        Me.buttApplyLocs.Text = "Apply Locs"
        Me.buttApplyLocs.UseVisualStyleBackColor = True
        Me.buttApplyLocs.Visible = False
        '
        'buttFlagAccounted
        '
        Me.buttFlagAccounted.Location = New System.Drawing.Point(179, 450)
        Me.buttFlagAccounted.Name = "buttFlagAccounted"
        Me.buttFlagAccounted.Size = New System.Drawing.Size(143, 16)
        Me.buttFlagAccounted.TabIndex = 25
        Me.buttFlagAccounted.TabStop = False
        Me.buttFlagAccounted.Text = "check all with selected account"
        Me.buttFlagAccounted.UseCompatibleTextRendering = True
        Me.buttFlagAccounted.UseVisualStyleBackColor = True
        '
        'txtJOBOXID
        '
        Me.txtJOBOXID.Location = New System.Drawing.Point(21, 190)
        Me.txtJOBOXID.Name = "txtJOBOXID"
        Me.txtJOBOXID.Size = New System.Drawing.Size(231, 20)
        Me.txtJOBOXID.TabIndex = 36
        '
        'cbTrace_User
        '
        Me.cbTrace_User.AutoSize = True
        Me.cbTrace_User.Location = New System.Drawing.Point(21, 249)
        Me.cbTrace_User.Name = "cbTrace_User"
        Me.cbTrace_User.Size = New System.Drawing.Size(105, 17)
        Me.cbTrace_User.TabIndex = 27
        Me.cbTrace_User.Text = "Trace Error Logs"
        Me.cbTrace_User.UseVisualStyleBackColor = True
        '
        'cmbAccounts
        '
        Me.cmbAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccounts.FormattingEnabled = True
        Me.cmbAccounts.Location = New System.Drawing.Point(179, 466)
        Me.cmbAccounts.Name = "cmbAccounts"
        Me.cmbAccounts.Size = New System.Drawing.Size(143, 21)
        Me.cmbAccounts.TabIndex = 23
        '
        'buttQueryPhone
        '
        Me.buttQueryPhone.Location = New System.Drawing.Point(21, 292)
        Me.buttQueryPhone.Name = "buttQueryPhone"
        Me.buttQueryPhone.Size = New System.Drawing.Size(98, 23)
        Me.buttQueryPhone.TabIndex = 26
        Me.buttQueryPhone.Text = "Query Phone"
        Me.buttQueryPhone.UseVisualStyleBackColor = True
        '
        'buttManageUnits
        '
        Me.buttManageUnits.Location = New System.Drawing.Point(165, 320)
        Me.buttManageUnits.Name = "buttManageUnits"
        Me.buttManageUnits.Size = New System.Drawing.Size(289, 23)
        Me.buttManageUnits.TabIndex = 17
        Me.buttManageUnits.Text = "Manage Units (not ready yet)"
        Me.buttManageUnits.UseVisualStyleBackColor = True
        Me.buttManageUnits.Visible = False
        '
        'txtEmpID
        '
        Me.txtEmpID.BackColor = System.Drawing.Color.White
        Me.txtEmpID.Location = New System.Drawing.Point(21, 136)
        Me.txtEmpID.Name = "txtEmpID"
        Me.txtEmpID.ReadOnly = True
        Me.txtEmpID.Size = New System.Drawing.Size(325, 20)
        Me.txtEmpID.TabIndex = 24
        Me.txtEmpID.TabStop = False
        '
        'Label173
        '
        Me.Label173.Location = New System.Drawing.Point(30, 117)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(201, 19)
        Me.Label173.TabIndex = 25
        Me.Label173.Text = "Employee ID"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtUID
        '
        Me.txtUID.BackColor = System.Drawing.Color.White
        Me.txtUID.Location = New System.Drawing.Point(21, 75)
        Me.txtUID.Name = "txtUID"
        Me.txtUID.ReadOnly = True
        Me.txtUID.Size = New System.Drawing.Size(325, 20)
        Me.txtUID.TabIndex = 22
        Me.txtUID.TabStop = False
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(30, 56)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(201, 19)
        Me.Label95.TabIndex = 23
        Me.Label95.Text = "U ID"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tpLanmenix
        '
        Me.tpLanmenix.Controls.Add(Me.Label102)
        Me.tpLanmenix.Controls.Add(Me.lanmenix__txtFraction)
        Me.tpLanmenix.Controls.Add(Me.Label132)
        Me.tpLanmenix.Controls.Add(Me.lanmenix__txtFee)
        Me.tpLanmenix.Location = New System.Drawing.Point(4, 58)
        Me.tpLanmenix.Name = "tpLanmenix"
        Me.tpLanmenix.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpLanmenix.Size = New System.Drawing.Size(507, 534)
        Me.tpLanmenix.TabIndex = 17
        Me.tpLanmenix.Text = "Lanmenix"
        Me.tpLanmenix.UseVisualStyleBackColor = True
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(39, 41)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(63, 32)
        Me.Label102.TabIndex = 42
        Me.Label102.Text = "Percent To Tech"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lanmenix__txtFraction
        '
        Me.lanmenix__txtFraction.BackColor = System.Drawing.Color.AliceBlue
        Me.lanmenix__txtFraction.Location = New System.Drawing.Point(108, 79)
        Me.lanmenix__txtFraction.MaxLength = 50
        Me.lanmenix__txtFraction.Name = "lanmenix__txtFraction"
        Me.lanmenix__txtFraction.Size = New System.Drawing.Size(101, 20)
        Me.lanmenix__txtFraction.TabIndex = 40
        Me.lanmenix__txtFraction.Visible = False
        '
        'Label132
        '
        Me.Label132.Location = New System.Drawing.Point(215, 46)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(87, 22)
        Me.Label132.TabIndex = 41
        Me.Label132.Text = "Fee"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label132.Visible = False
        '
        'lanmenix__txtFee
        '
        Me.lanmenix__txtFee.BackColor = System.Drawing.Color.AliceBlue
        Me.lanmenix__txtFee.Location = New System.Drawing.Point(108, 46)
        Me.lanmenix__txtFee.MaxLength = 50
        Me.lanmenix__txtFee.Name = "lanmenix__txtFee"
        Me.lanmenix__txtFee.Size = New System.Drawing.Size(101, 20)
        Me.lanmenix__txtFee.TabIndex = 39
        '
        'pVis
        '
        Me.pVis.BackColor = System.Drawing.Color.White
        Me.pVis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pVis.Controls.Add(Me.Label59)
        Me.pVis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pVis.Location = New System.Drawing.Point(0, 0)
        Me.pVis.Name = "pVis"
        Me.pVis.Size = New System.Drawing.Size(515, 596)
        Me.pVis.TabIndex = 54
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(130, 210)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(259, 177)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "Select someone from the Personnel list."
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttAddNew
        '
        Me.buttAddNew.BackColor = System.Drawing.Color.AliceBlue
        Me.buttAddNew.Enabled = False
        Me.buttAddNew.ForeColor = System.Drawing.Color.ForestGreen
        Me.buttAddNew.Location = New System.Drawing.Point(-1, 1)
        Me.buttAddNew.Name = "buttAddNew"
        Me.buttAddNew.Size = New System.Drawing.Size(529, 27)
        Me.buttAddNew.TabIndex = 7
        Me.buttAddNew.Text = "Add New"
        Me.buttAddNew.UseVisualStyleBackColor = False
        Me.buttAddNew.Visible = False
        '
        'buttUpdate
        '
        Me.buttUpdate.BackColor = System.Drawing.Color.AliceBlue
        Me.buttUpdate.ForeColor = System.Drawing.Color.ForestGreen
        Me.buttUpdate.Location = New System.Drawing.Point(-1, 1)
        Me.buttUpdate.Name = "buttUpdate"
        Me.buttUpdate.Size = New System.Drawing.Size(529, 27)
        Me.buttUpdate.TabIndex = 6
        Me.buttUpdate.Text = "Save Changes"
        Me.buttUpdate.UseVisualStyleBackColor = False
        Me.buttUpdate.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage1.Size = New System.Drawing.Size(553, 639)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Storage"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label178)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttStorage_Search)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtStorage_Filter)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttUnStore)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbStorage_Loc)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label172)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbStorage_MA)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label171)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.gxStored)
        Me.SplitContainer1.Size = New System.Drawing.Size(547, 633)
        Me.SplitContainer1.SplitterDistance = 54
        Me.SplitContainer1.TabIndex = 2
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.ForeColor = System.Drawing.Color.DimGray
        Me.Label178.Location = New System.Drawing.Point(248, 34)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(60, 13)
        Me.Label178.TabIndex = 9
        Me.Label178.Text = "Name Filter"
        '
        'buttStorage_Search
        '
        Me.buttStorage_Search.Location = New System.Drawing.Point(440, 29)
        Me.buttStorage_Search.Name = "buttStorage_Search"
        Me.buttStorage_Search.Size = New System.Drawing.Size(75, 23)
        Me.buttStorage_Search.TabIndex = 8
        Me.buttStorage_Search.Text = "Search"
        Me.buttStorage_Search.UseVisualStyleBackColor = True
        '
        'txtStorage_Filter
        '
        Me.txtStorage_Filter.Location = New System.Drawing.Point(309, 30)
        Me.txtStorage_Filter.Name = "txtStorage_Filter"
        Me.txtStorage_Filter.Size = New System.Drawing.Size(125, 20)
        Me.txtStorage_Filter.TabIndex = 7
        '
        'buttUnStore
        '
        Me.buttUnStore.Enabled = False
        Me.buttUnStore.Location = New System.Drawing.Point(6, 28)
        Me.buttUnStore.Name = "buttUnStore"
        Me.buttUnStore.Size = New System.Drawing.Size(228, 23)
        Me.buttUnStore.TabIndex = 6
        Me.buttUnStore.Text = "Select someone from the list below"
        Me.buttUnStore.UseVisualStyleBackColor = True
        '
        'cmbStorage_Loc
        '
        Me.cmbStorage_Loc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStorage_Loc.FormattingEnabled = True
        Me.cmbStorage_Loc.Location = New System.Drawing.Point(328, 3)
        Me.cmbStorage_Loc.Name = "cmbStorage_Loc"
        Me.cmbStorage_Loc.Size = New System.Drawing.Size(187, 21)
        Me.cmbStorage_Loc.Sorted = True
        Me.cmbStorage_Loc.TabIndex = 4
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.ForeColor = System.Drawing.Color.DimGray
        Me.Label172.Location = New System.Drawing.Point(279, 7)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(48, 13)
        Me.Label172.TabIndex = 5
        Me.Label172.Text = "Location"
        '
        'cmbStorage_MA
        '
        Me.cmbStorage_MA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStorage_MA.FormattingEnabled = True
        Me.cmbStorage_MA.Location = New System.Drawing.Point(86, 3)
        Me.cmbStorage_MA.Name = "cmbStorage_MA"
        Me.cmbStorage_MA.Size = New System.Drawing.Size(187, 21)
        Me.cmbStorage_MA.Sorted = True
        Me.cmbStorage_MA.TabIndex = 2
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.ForeColor = System.Drawing.Color.DimGray
        Me.Label171.Location = New System.Drawing.Point(3, 7)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(82, 13)
        Me.Label171.TabIndex = 3
        Me.Label171.Text = "Master Account"
        '
        'gxStored
        '
        Me.gxStored.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxStored.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxStored.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxStored.GroupByBoxVisible = False
        Me.gxStored.Location = New System.Drawing.Point(0, 0)
        Me.gxStored.Name = "gxStored"
        Me.gxStored.Size = New System.Drawing.Size(547, 575)
        Me.gxStored.TabIndex = 0
        '
        'uc_Personnel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer2)
        Me.Name = FILE_TAG
        Me.Size = New System.Drawing.Size(1010, 665)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbPersonnel.ResumeLayout(False)
        Me.pAddNew.ResumeLayout(False)
        Me.pAddNew.PerformLayout()
        Me.tcMain.ResumeLayout(False)
        Me.tpSearch.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tpDetail.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        Me.tbPersonnel.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel1.PerformLayout()
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer7.ResumeLayout(False)
        CType(Me.gxAssigned_Locations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.tpContact.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.gbContactInfo.ResumeLayout(False)
        Me.gbContactInfo.PerformLayout()
        Me.gbPaging.ResumeLayout(False)
        Me.gbPaging.PerformLayout()
        Me.tpPayroll.ResumeLayout(False)
        Me.gbPayroll.ResumeLayout(False)
        Me.gbPayroll.PerformLayout()
        Me.tpPayrollv2.ResumeLayout(False)
        Me.tpPayrollv2.PerformLayout()
        CType(Me.gxPayroll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tpAccess.ResumeLayout(False)
        Me.tcAccess.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer11.Panel1.ResumeLayout(False)
        Me.SplitContainer11.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer11.ResumeLayout(False)
        Me.pNewAccess.ResumeLayout(False)
        Me.SplitContainer12.Panel1.ResumeLayout(False)
        Me.SplitContainer12.Panel2.ResumeLayout(False)
        Me.SplitContainer12.Panel2.PerformLayout()
        CType(Me.SplitContainer12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer12.ResumeLayout(False)
        Me.gbLoginPW.ResumeLayout(False)
        Me.gbLoginPW.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.tpHistory.ResumeLayout(False)
        Me.tpLoggedCalls.ResumeLayout(False)
        Me.SplitContainer10.Panel1.ResumeLayout(False)
        Me.SplitContainer10.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer10.ResumeLayout(False)
        Me.tpAdvanced.ResumeLayout(False)
        Me.com_pEdit.ResumeLayout(False)
        Me.wu_tpPrev_Write_Ups.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.wu_pEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.wu_tpCall_Evaluation.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.cmon_pEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.per_tpExtra_Info.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.extra_pEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpConnect.ResumeLayout(False)
        Me.tpConnect.PerformLayout()
        Me.pCreateAccount.ResumeLayout(False)
        Me.pCreateAccount.PerformLayout()
        Me.pTNLDetails.ResumeLayout(False)
        Me.pTNLDetails.PerformLayout()
        Me.tpPics.ResumeLayout(False)
        Me.tpPics.PerformLayout()
        CType(Me.pbVeh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpMobileApp.ResumeLayout(False)
        Me.tpMobileApp.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.tpAdmin.ResumeLayout(False)
        Me.pAdmin.ResumeLayout(False)
        Me.pAdmin.PerformLayout()
        Me.pAccessLvls.ResumeLayout(False)
        Me.pOldAccess.ResumeLayout(False)
        Me.pOldAccess.PerformLayout()
        Me.tpLanmenix.ResumeLayout(False)
        Me.tpLanmenix.PerformLayout()
        Me.pVis.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gxStored, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
