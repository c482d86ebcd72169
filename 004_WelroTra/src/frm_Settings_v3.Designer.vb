<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Settings_v3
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.buttSound_Alert = New System.Windows.Forms.Button()
        Me.buttTTL = New System.Windows.Forms.Button()
        Me.buttSound_LS = New System.Windows.Forms.Button()
        Me.cbTTLMode = New System.Windows.Forms.CheckBox()
        Me.buttSound_Pick = New System.Windows.Forms.Button()
        Me.buttSound_CDU = New System.Windows.Forms.Button()
        Me.buttSound_Gas = New System.Windows.Forms.Button()
        Me.buttSound_JS = New System.Windows.Forms.Button()
        Me.buttSound_Tire = New System.Windows.Forms.Button()
        Me.gbLocalSettings = New System.Windows.Forms.GroupBox()
        Me.cbUseNewTJ = New System.Windows.Forms.CheckBox()
        Me.cbNewMap = New System.Windows.Forms.CheckBox()
        Me.cbFloatingMap = New System.Windows.Forms.CheckBox()
        Me.cbETAFullSend = New System.Windows.Forms.CheckBox()
        Me.cbWatchActive = New System.Windows.Forms.CheckBox()
        Me.cbNoMax = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbTechColors = New System.Windows.Forms.CheckBox()
        Me.buttBackColor = New System.Windows.Forms.Button()
        Me.buttResetCallList = New System.Windows.Forms.Button()
        Me.cbDisableChat = New System.Windows.Forms.CheckBox()
        Me.cbSeeNames = New System.Windows.Forms.CheckBox()
        Me.gbSupReq = New System.Windows.Forms.GroupBox()
        Me.cbShowFlaggedMessages = New System.Windows.Forms.CheckBox()
        Me.cbInclude_All_Messages = New System.Windows.Forms.CheckBox()
        Me.cbShowDisabledLocations = New System.Windows.Forms.CheckBox()
        Me.cbPromptAccount = New System.Windows.Forms.CheckBox()
        Me.cbNoZoneLines = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblAlt = New System.Windows.Forms.Label()
        Me.cbNewAudio = New System.Windows.Forms.CheckBox()
        Me.tbAlt = New System.Windows.Forms.TrackBar()
        Me.cbNoZones = New System.Windows.Forms.CheckBox()
        Me.cbExportCSV = New System.Windows.Forms.CheckBox()
        Me.cbSee_Assignments = New System.Windows.Forms.CheckBox()
        Me.cbDisableEncode = New System.Windows.Forms.CheckBox()
        Me.cmbBackground = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtStationID = New System.Windows.Forms.TextBox()
        Me.cbDisablePopup = New System.Windows.Forms.CheckBox()
        Me.cbWirelessMode = New System.Windows.Forms.CheckBox()
        Me.cbDisableReferral = New System.Windows.Forms.CheckBox()
        Me.cbDisableGPS = New System.Windows.Forms.CheckBox()
        Me.buttResetCS = New System.Windows.Forms.Button()
        Me.cbDisableSound = New System.Windows.Forms.CheckBox()
        Me.cbViewFullAreaNames = New System.Windows.Forms.CheckBox()
        Me.cbMapPoint = New System.Windows.Forms.CheckBox()
        Me.cbZoneView = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.buttChangeConnection = New System.Windows.Forms.Button()
        Me.buttSendLog = New System.Windows.Forms.Button()
        Me.buttResetPersonnel = New System.Windows.Forms.Button()
        Me.buttResetAccounts = New System.Windows.Forms.Button()
        Me.buttClearMapping = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gbPulsarScaling = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbSize = New System.Windows.Forms.ComboBox()
        Me.rbScreenScaling_No = New System.Windows.Forms.RadioButton()
        Me.rbScreenScaling_Yes = New System.Windows.Forms.RadioButton()
        Me.lblCurrentVersion = New System.Windows.Forms.Label()
        Me.buttResetAllFiles = New System.Windows.Forms.Button()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbLocalSettings.SuspendLayout()
        Me.gbSupReq.SuspendLayout()
        CType(Me.tbAlt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbPulsarScaling.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 38)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbLocalSettings)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Size = New System.Drawing.Size(583, 617)
        Me.SplitContainer1.SplitterDistance = 278
        Me.SplitContainer1.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.buttSound_Alert)
        Me.GroupBox3.Controls.Add(Me.buttTTL)
        Me.GroupBox3.Controls.Add(Me.buttSound_LS)
        Me.GroupBox3.Controls.Add(Me.cbTTLMode)
        Me.GroupBox3.Controls.Add(Me.buttSound_Pick)
        Me.GroupBox3.Controls.Add(Me.buttSound_CDU)
        Me.GroupBox3.Controls.Add(Me.buttSound_Gas)
        Me.GroupBox3.Controls.Add(Me.buttSound_JS)
        Me.GroupBox3.Controls.Add(Me.buttSound_Tire)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(0, 512)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(278, 95)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TTS && Sound Tests"
        '
        'buttSound_Alert
        '
        Me.buttSound_Alert.Location = New System.Drawing.Point(198, 48)
        Me.buttSound_Alert.Name = "buttSound_Alert"
        Me.buttSound_Alert.Size = New System.Drawing.Size(59, 22)
        Me.buttSound_Alert.TabIndex = 6
        Me.buttSound_Alert.Text = "Alert"
        Me.buttSound_Alert.UseCompatibleTextRendering = True
        Me.buttSound_Alert.UseVisualStyleBackColor = True
        '
        'buttTTL
        '
        Me.buttTTL.Location = New System.Drawing.Point(137, 18)
        Me.buttTTL.Name = "buttTTL"
        Me.buttTTL.Size = New System.Drawing.Size(75, 23)
        Me.buttTTL.TabIndex = 135
        Me.buttTTL.Text = "TTS Mode"
        Me.buttTTL.UseVisualStyleBackColor = True
        Me.buttTTL.Visible = False
        '
        'buttSound_LS
        '
        Me.buttSound_LS.Enabled = False
        Me.buttSound_LS.Location = New System.Drawing.Point(137, 71)
        Me.buttSound_LS.Name = "buttSound_LS"
        Me.buttSound_LS.Size = New System.Drawing.Size(59, 22)
        Me.buttSound_LS.TabIndex = 5
        Me.buttSound_LS.Text = "LS"
        Me.buttSound_LS.UseCompatibleTextRendering = True
        Me.buttSound_LS.UseVisualStyleBackColor = True
        '
        'cbTTLMode
        '
        Me.cbTTLMode.AutoSize = True
        Me.cbTTLMode.Location = New System.Drawing.Point(23, 22)
        Me.cbTTLMode.Name = "cbTTLMode"
        Me.cbTTLMode.Size = New System.Drawing.Size(77, 17)
        Me.cbTTLMode.TabIndex = 136
        Me.cbTTLMode.Text = "TTS Mode"
        Me.cbTTLMode.UseVisualStyleBackColor = True
        '
        'buttSound_Pick
        '
        Me.buttSound_Pick.Location = New System.Drawing.Point(76, 71)
        Me.buttSound_Pick.Name = "buttSound_Pick"
        Me.buttSound_Pick.Size = New System.Drawing.Size(59, 22)
        Me.buttSound_Pick.TabIndex = 4
        Me.buttSound_Pick.Text = "Pick"
        Me.buttSound_Pick.UseCompatibleTextRendering = True
        Me.buttSound_Pick.UseVisualStyleBackColor = True
        '
        'buttSound_CDU
        '
        Me.buttSound_CDU.Location = New System.Drawing.Point(15, 48)
        Me.buttSound_CDU.Name = "buttSound_CDU"
        Me.buttSound_CDU.Size = New System.Drawing.Size(59, 22)
        Me.buttSound_CDU.TabIndex = 0
        Me.buttSound_CDU.Text = "CDU"
        Me.buttSound_CDU.UseCompatibleTextRendering = True
        Me.buttSound_CDU.UseVisualStyleBackColor = True
        '
        'buttSound_Gas
        '
        Me.buttSound_Gas.Location = New System.Drawing.Point(15, 71)
        Me.buttSound_Gas.Name = "buttSound_Gas"
        Me.buttSound_Gas.Size = New System.Drawing.Size(59, 22)
        Me.buttSound_Gas.TabIndex = 3
        Me.buttSound_Gas.Text = "Gas"
        Me.buttSound_Gas.UseCompatibleTextRendering = True
        Me.buttSound_Gas.UseVisualStyleBackColor = True
        '
        'buttSound_JS
        '
        Me.buttSound_JS.Location = New System.Drawing.Point(76, 48)
        Me.buttSound_JS.Name = "buttSound_JS"
        Me.buttSound_JS.Size = New System.Drawing.Size(59, 22)
        Me.buttSound_JS.TabIndex = 1
        Me.buttSound_JS.Text = "JS"
        Me.buttSound_JS.UseCompatibleTextRendering = True
        Me.buttSound_JS.UseVisualStyleBackColor = True
        '
        'buttSound_Tire
        '
        Me.buttSound_Tire.Location = New System.Drawing.Point(137, 48)
        Me.buttSound_Tire.Name = "buttSound_Tire"
        Me.buttSound_Tire.Size = New System.Drawing.Size(59, 22)
        Me.buttSound_Tire.TabIndex = 2
        Me.buttSound_Tire.Text = "Tire"
        Me.buttSound_Tire.UseCompatibleTextRendering = True
        Me.buttSound_Tire.UseVisualStyleBackColor = True
        '
        'gbLocalSettings
        '
        Me.gbLocalSettings.Controls.Add(Me.cbUseNewTJ)
        Me.gbLocalSettings.Controls.Add(Me.cbNewMap)
        Me.gbLocalSettings.Controls.Add(Me.cbFloatingMap)
        Me.gbLocalSettings.Controls.Add(Me.cbETAFullSend)
        Me.gbLocalSettings.Controls.Add(Me.cbWatchActive)
        Me.gbLocalSettings.Controls.Add(Me.cbNoMax)
        Me.gbLocalSettings.Controls.Add(Me.Label1)
        Me.gbLocalSettings.Controls.Add(Me.cbTechColors)
        Me.gbLocalSettings.Controls.Add(Me.buttBackColor)
        Me.gbLocalSettings.Controls.Add(Me.buttResetCallList)
        Me.gbLocalSettings.Controls.Add(Me.cbDisableChat)
        Me.gbLocalSettings.Controls.Add(Me.cbSeeNames)
        Me.gbLocalSettings.Controls.Add(Me.gbSupReq)
        Me.gbLocalSettings.Controls.Add(Me.buttResetCS)
        Me.gbLocalSettings.Controls.Add(Me.cbDisableSound)
        Me.gbLocalSettings.Controls.Add(Me.cbViewFullAreaNames)
        Me.gbLocalSettings.Controls.Add(Me.cbMapPoint)
        Me.gbLocalSettings.Controls.Add(Me.cbZoneView)
        Me.gbLocalSettings.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbLocalSettings.Location = New System.Drawing.Point(0, 0)
        Me.gbLocalSettings.Name = "gbLocalSettings"
        Me.gbLocalSettings.Size = New System.Drawing.Size(278, 512)
        Me.gbLocalSettings.TabIndex = 6
        Me.gbLocalSettings.TabStop = False
        Me.gbLocalSettings.Text = "Local Settings"
        '
        'cbUseNewTJ
        '
        Me.cbUseNewTJ.AutoSize = True
        Me.cbUseNewTJ.Location = New System.Drawing.Point(12, 18)
        Me.cbUseNewTJ.Name = "cbUseNewTJ"
        Me.cbUseNewTJ.Size = New System.Drawing.Size(104, 17)
        Me.cbUseNewTJ.TabIndex = 144
        Me.cbUseNewTJ.Text = "Timezone Adjust"
        Me.cbUseNewTJ.UseVisualStyleBackColor = True
        Me.cbUseNewTJ.Visible = False
        '
        'cbNewMap
        '
        Me.cbNewMap.Location = New System.Drawing.Point(22, 408)
        Me.cbNewMap.Name = "cbNewMap"
        Me.cbNewMap.Size = New System.Drawing.Size(159, 16)
        Me.cbNewMap.TabIndex = 143
        Me.cbNewMap.Text = "New Map"
        '
        'cbFloatingMap
        '
        Me.cbFloatingMap.Location = New System.Drawing.Point(174, 128)
        Me.cbFloatingMap.Name = "cbFloatingMap"
        Me.cbFloatingMap.Size = New System.Drawing.Size(74, 50)
        Me.cbFloatingMap.TabIndex = 142
        Me.cbFloatingMap.Text = "Use browser for map"
        '
        'cbETAFullSend
        '
        Me.cbETAFullSend.Location = New System.Drawing.Point(13, 154)
        Me.cbETAFullSend.Name = "cbETAFullSend"
        Me.cbETAFullSend.Size = New System.Drawing.Size(161, 16)
        Me.cbETAFullSend.TabIndex = 141
        Me.cbETAFullSend.Text = "ETA Req, send call not msg"
        '
        'cbWatchActive
        '
        Me.cbWatchActive.Location = New System.Drawing.Point(13, 138)
        Me.cbWatchActive.Name = "cbWatchActive"
        Me.cbWatchActive.Size = New System.Drawing.Size(161, 16)
        Me.cbWatchActive.TabIndex = 140
        Me.cbWatchActive.Text = "Sync Active Techs/LS"
        '
        'cbNoMax
        '
        Me.cbNoMax.Location = New System.Drawing.Point(13, 122)
        Me.cbNoMax.Name = "cbNoMax"
        Me.cbNoMax.Size = New System.Drawing.Size(161, 16)
        Me.cbNoMax.TabIndex = 139
        Me.cbNoMax.Text = "Do not maximize call screen"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(157, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Call List Color"
        '
        'cbTechColors
        '
        Me.cbTechColors.AutoSize = True
        Me.cbTechColors.Location = New System.Drawing.Point(151, 50)
        Me.cbTechColors.Name = "cbTechColors"
        Me.cbTechColors.Size = New System.Drawing.Size(83, 17)
        Me.cbTechColors.TabIndex = 23
        Me.cbTechColors.Text = "Tech Colors"
        Me.cbTechColors.UseVisualStyleBackColor = True
        '
        'buttBackColor
        '
        Me.buttBackColor.BackColor = System.Drawing.Color.MidnightBlue
        Me.buttBackColor.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttBackColor.Location = New System.Drawing.Point(141, 78)
        Me.buttBackColor.Name = "buttBackColor"
        Me.buttBackColor.Size = New System.Drawing.Size(107, 21)
        Me.buttBackColor.TabIndex = 24
        Me.buttBackColor.UseVisualStyleBackColor = False
        '
        'buttResetCallList
        '
        Me.buttResetCallList.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttResetCallList.Location = New System.Drawing.Point(141, 99)
        Me.buttResetCallList.Name = "buttResetCallList"
        Me.buttResetCallList.Size = New System.Drawing.Size(108, 21)
        Me.buttResetCallList.TabIndex = 23
        Me.buttResetCallList.Text = "Reset Call List"
        Me.buttResetCallList.UseVisualStyleBackColor = True
        '
        'cbDisableChat
        '
        Me.cbDisableChat.AutoSize = True
        Me.cbDisableChat.Location = New System.Drawing.Point(151, 34)
        Me.cbDisableChat.Name = "cbDisableChat"
        Me.cbDisableChat.Size = New System.Drawing.Size(86, 17)
        Me.cbDisableChat.TabIndex = 22
        Me.cbDisableChat.Text = "Disable Chat"
        Me.cbDisableChat.UseVisualStyleBackColor = True
        '
        'cbSeeNames
        '
        Me.cbSeeNames.AutoSize = True
        Me.cbSeeNames.Location = New System.Drawing.Point(151, 18)
        Me.cbSeeNames.Name = "cbSeeNames"
        Me.cbSeeNames.Size = New System.Drawing.Size(87, 17)
        Me.cbSeeNames.TabIndex = 21
        Me.cbSeeNames.Text = "Tech Names"
        Me.cbSeeNames.UseVisualStyleBackColor = True
        '
        'gbSupReq
        '
        Me.gbSupReq.Controls.Add(Me.cbShowFlaggedMessages)
        Me.gbSupReq.Controls.Add(Me.cbInclude_All_Messages)
        Me.gbSupReq.Controls.Add(Me.cbShowDisabledLocations)
        Me.gbSupReq.Controls.Add(Me.cbPromptAccount)
        Me.gbSupReq.Controls.Add(Me.cbNoZoneLines)
        Me.gbSupReq.Controls.Add(Me.Label13)
        Me.gbSupReq.Controls.Add(Me.lblAlt)
        Me.gbSupReq.Controls.Add(Me.cbNewAudio)
        Me.gbSupReq.Controls.Add(Me.tbAlt)
        Me.gbSupReq.Controls.Add(Me.cbNoZones)
        Me.gbSupReq.Controls.Add(Me.cbExportCSV)
        Me.gbSupReq.Controls.Add(Me.cbSee_Assignments)
        Me.gbSupReq.Controls.Add(Me.cbDisableEncode)
        Me.gbSupReq.Controls.Add(Me.cmbBackground)
        Me.gbSupReq.Controls.Add(Me.Label2)
        Me.gbSupReq.Controls.Add(Me.Label3)
        Me.gbSupReq.Controls.Add(Me.txtStationID)
        Me.gbSupReq.Controls.Add(Me.cbDisablePopup)
        Me.gbSupReq.Controls.Add(Me.cbWirelessMode)
        Me.gbSupReq.Controls.Add(Me.cbDisableReferral)
        Me.gbSupReq.Controls.Add(Me.cbDisableGPS)
        Me.gbSupReq.Location = New System.Drawing.Point(11, 176)
        Me.gbSupReq.Name = "gbSupReq"
        Me.gbSupReq.Size = New System.Drawing.Size(228, 326)
        Me.gbSupReq.TabIndex = 19
        Me.gbSupReq.TabStop = False
        Me.gbSupReq.Text = "Supervisor Required"
        '
        'cbShowFlaggedMessages
        '
        Me.cbShowFlaggedMessages.Location = New System.Drawing.Point(11, 282)
        Me.cbShowFlaggedMessages.Name = "cbShowFlaggedMessages"
        Me.cbShowFlaggedMessages.Size = New System.Drawing.Size(212, 38)
        Me.cbShowFlaggedMessages.TabIndex = 146
        Me.cbShowFlaggedMessages.Text = "Show Messages only for Locations I have filtered on the dashboard"
        Me.cbShowFlaggedMessages.UseVisualStyleBackColor = True
        '
        'cbInclude_All_Messages
        '
        Me.cbInclude_All_Messages.AutoSize = True
        Me.cbInclude_All_Messages.Location = New System.Drawing.Point(11, 266)
        Me.cbInclude_All_Messages.Name = "cbInclude_All_Messages"
        Me.cbInclude_All_Messages.Size = New System.Drawing.Size(118, 17)
        Me.cbInclude_All_Messages.TabIndex = 145
        Me.cbInclude_All_Messages.Text = "Show All Messages"
        Me.cbInclude_All_Messages.UseVisualStyleBackColor = True
        '
        'cbShowDisabledLocations
        '
        Me.cbShowDisabledLocations.AutoSize = True
        Me.cbShowDisabledLocations.Location = New System.Drawing.Point(11, 249)
        Me.cbShowDisabledLocations.Name = "cbShowDisabledLocations"
        Me.cbShowDisabledLocations.Size = New System.Drawing.Size(146, 17)
        Me.cbShowDisabledLocations.TabIndex = 2
        Me.cbShowDisabledLocations.Text = "Show Disabled Locations"
        Me.cbShowDisabledLocations.UseVisualStyleBackColor = True
        '
        'cbPromptAccount
        '
        Me.cbPromptAccount.AutoSize = True
        Me.cbPromptAccount.Location = New System.Drawing.Point(120, 18)
        Me.cbPromptAccount.Name = "cbPromptAccount"
        Me.cbPromptAccount.Size = New System.Drawing.Size(102, 17)
        Me.cbPromptAccount.TabIndex = 22
        Me.cbPromptAccount.Text = "Prompt Account"
        Me.cbPromptAccount.UseVisualStyleBackColor = True
        '
        'cbNoZoneLines
        '
        Me.cbNoZoneLines.Location = New System.Drawing.Point(6, 17)
        Me.cbNoZoneLines.Name = "cbNoZoneLines"
        Me.cbNoZoneLines.Size = New System.Drawing.Size(159, 16)
        Me.cbNoZoneLines.TabIndex = 144
        Me.cbNoZoneLines.Text = "Disable Zone Lines"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 216)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 13)
        Me.Label13.TabIndex = 138
        Me.Label13.Text = "Map Altitude"
        '
        'lblAlt
        '
        Me.lblAlt.AutoSize = True
        Me.lblAlt.Location = New System.Drawing.Point(189, 214)
        Me.lblAlt.Name = "lblAlt"
        Me.lblAlt.Size = New System.Drawing.Size(10, 13)
        Me.lblAlt.TabIndex = 137
        Me.lblAlt.Text = "-"
        '
        'cbNewAudio
        '
        Me.cbNewAudio.Location = New System.Drawing.Point(6, 134)
        Me.cbNewAudio.Name = "cbNewAudio"
        Me.cbNewAudio.Size = New System.Drawing.Size(131, 16)
        Me.cbNewAudio.TabIndex = 25
        Me.cbNewAudio.Text = "Use New Sounds"
        '
        'tbAlt
        '
        Me.tbAlt.LargeChange = 1
        Me.tbAlt.Location = New System.Drawing.Point(69, 212)
        Me.tbAlt.Maximum = 21
        Me.tbAlt.Minimum = 1
        Me.tbAlt.Name = "tbAlt"
        Me.tbAlt.Size = New System.Drawing.Size(126, 45)
        Me.tbAlt.TabIndex = 136
        Me.tbAlt.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbAlt.Value = 1
        '
        'cbNoZones
        '
        Me.cbNoZones.Location = New System.Drawing.Point(11, 199)
        Me.cbNoZones.Name = "cbNoZones"
        Me.cbNoZones.Size = New System.Drawing.Size(123, 16)
        Me.cbNoZones.TabIndex = 135
        Me.cbNoZones.Text = "No Zones On Map"
        '
        'cbExportCSV
        '
        Me.cbExportCSV.AutoSize = True
        Me.cbExportCSV.Location = New System.Drawing.Point(6, 118)
        Me.cbExportCSV.Name = "cbExportCSV"
        Me.cbExportCSV.Size = New System.Drawing.Size(130, 17)
        Me.cbExportCSV.TabIndex = 21
        Me.cbExportCSV.Text = "Export Excel CSV files"
        Me.cbExportCSV.UseVisualStyleBackColor = True
        '
        'cbSee_Assignments
        '
        Me.cbSee_Assignments.AutoSize = True
        Me.cbSee_Assignments.Location = New System.Drawing.Point(6, 101)
        Me.cbSee_Assignments.Name = "cbSee_Assignments"
        Me.cbSee_Assignments.Size = New System.Drawing.Size(107, 17)
        Me.cbSee_Assignments.TabIndex = 20
        Me.cbSee_Assignments.Text = "See Assignments"
        Me.cbSee_Assignments.UseVisualStyleBackColor = True
        '
        'cbDisableEncode
        '
        Me.cbDisableEncode.Location = New System.Drawing.Point(6, 18)
        Me.cbDisableEncode.Name = "cbDisableEncode"
        Me.cbDisableEncode.Size = New System.Drawing.Size(176, 16)
        Me.cbDisableEncode.TabIndex = 5
        Me.cbDisableEncode.Text = "Disable Encoding"
        Me.cbDisableEncode.Visible = False
        '
        'cmbBackground
        '
        Me.cmbBackground.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBackground.FormattingEnabled = True
        Me.cmbBackground.Items.AddRange(New Object() {"Default", "Ocean Blue", "Notebook Yellow", "Lavender", "Lt. Green (Sage)", "Bright Green", "Rose"})
        Me.cmbBackground.Location = New System.Drawing.Point(5, 173)
        Me.cmbBackground.Name = "cmbBackground"
        Me.cmbBackground.Size = New System.Drawing.Size(144, 21)
        Me.cmbBackground.TabIndex = 17
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(127, 155)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Station ID"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(149, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Background"
        '
        'txtStationID
        '
        Me.txtStationID.Location = New System.Drawing.Point(5, 152)
        Me.txtStationID.Name = "txtStationID"
        Me.txtStationID.Size = New System.Drawing.Size(116, 20)
        Me.txtStationID.TabIndex = 13
        '
        'cbDisablePopup
        '
        Me.cbDisablePopup.Location = New System.Drawing.Point(6, 33)
        Me.cbDisablePopup.Name = "cbDisablePopup"
        Me.cbDisablePopup.Size = New System.Drawing.Size(176, 16)
        Me.cbDisablePopup.TabIndex = 8
        Me.cbDisablePopup.Text = "Disable Popup Board"
        '
        'cbWirelessMode
        '
        Me.cbWirelessMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbWirelessMode.Location = New System.Drawing.Point(6, 84)
        Me.cbWirelessMode.Name = "cbWirelessMode"
        Me.cbWirelessMode.Size = New System.Drawing.Size(176, 16)
        Me.cbWirelessMode.TabIndex = 12
        Me.cbWirelessMode.Text = "Wireless Mode"
        '
        'cbDisableReferral
        '
        Me.cbDisableReferral.Location = New System.Drawing.Point(6, 50)
        Me.cbDisableReferral.Name = "cbDisableReferral"
        Me.cbDisableReferral.Size = New System.Drawing.Size(176, 16)
        Me.cbDisableReferral.TabIndex = 11
        Me.cbDisableReferral.Text = "Disable Referral Req"
        '
        'cbDisableGPS
        '
        Me.cbDisableGPS.Location = New System.Drawing.Point(6, 67)
        Me.cbDisableGPS.Name = "cbDisableGPS"
        Me.cbDisableGPS.Size = New System.Drawing.Size(176, 16)
        Me.cbDisableGPS.TabIndex = 15
        Me.cbDisableGPS.Text = "Disable GPS Req"
        '
        'buttResetCS
        '
        Me.buttResetCS.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttResetCS.Location = New System.Drawing.Point(9, 99)
        Me.buttResetCS.Name = "buttResetCS"
        Me.buttResetCS.Size = New System.Drawing.Size(131, 21)
        Me.buttResetCS.TabIndex = 16
        Me.buttResetCS.Text = "Reset Search Order"
        Me.buttResetCS.UseVisualStyleBackColor = True
        '
        'cbDisableSound
        '
        Me.cbDisableSound.Location = New System.Drawing.Point(12, 83)
        Me.cbDisableSound.Name = "cbDisableSound"
        Me.cbDisableSound.Size = New System.Drawing.Size(112, 16)
        Me.cbDisableSound.TabIndex = 10
        Me.cbDisableSound.Text = "Disable Sound"
        '
        'cbViewFullAreaNames
        '
        Me.cbViewFullAreaNames.Location = New System.Drawing.Point(12, 35)
        Me.cbViewFullAreaNames.Name = "cbViewFullAreaNames"
        Me.cbViewFullAreaNames.Size = New System.Drawing.Size(133, 16)
        Me.cbViewFullAreaNames.TabIndex = 9
        Me.cbViewFullAreaNames.Text = "View Full Area Names"
        Me.cbViewFullAreaNames.Visible = False
        '
        'cbMapPoint
        '
        Me.cbMapPoint.Location = New System.Drawing.Point(12, 67)
        Me.cbMapPoint.Name = "cbMapPoint"
        Me.cbMapPoint.Size = New System.Drawing.Size(148, 16)
        Me.cbMapPoint.TabIndex = 2
        Me.cbMapPoint.Text = "Use Map Point Mapping"
        Me.cbMapPoint.Visible = False
        '
        'cbZoneView
        '
        Me.cbZoneView.AutoSize = True
        Me.cbZoneView.Location = New System.Drawing.Point(12, 51)
        Me.cbZoneView.Name = "cbZoneView"
        Me.cbZoneView.Size = New System.Drawing.Size(113, 17)
        Me.cbZoneView.TabIndex = 24
        Me.cbZoneView.Text = "View Zone Names"
        Me.cbZoneView.UseVisualStyleBackColor = True
        Me.cbZoneView.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.buttSave)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 412)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(301, 126)
        Me.Panel1.TabIndex = 11
        '
        'buttSave
        '
        Me.buttSave.BackColor = System.Drawing.Color.Honeydew
        Me.buttSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.buttSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSave.Location = New System.Drawing.Point(0, 0)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(255, 126)
        Me.buttSave.TabIndex = 10
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Location = New System.Drawing.Point(255, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 126)
        Me.Label5.TabIndex = 11
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.buttResetAllFiles)
        Me.GroupBox2.Controls.Add(Me.buttChangeConnection)
        Me.GroupBox2.Controls.Add(Me.buttSendLog)
        Me.GroupBox2.Controls.Add(Me.buttResetPersonnel)
        Me.GroupBox2.Controls.Add(Me.buttResetAccounts)
        Me.GroupBox2.Controls.Add(Me.buttClearMapping)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 138)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(301, 274)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Support Options"
        '
        'buttChangeConnection
        '
        Me.buttChangeConnection.Enabled = False
        Me.buttChangeConnection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttChangeConnection.Location = New System.Drawing.Point(28, 192)
        Me.buttChangeConnection.Name = "buttChangeConnection"
        Me.buttChangeConnection.Size = New System.Drawing.Size(196, 32)
        Me.buttChangeConnection.TabIndex = 148
        Me.buttChangeConnection.UseVisualStyleBackColor = True
        '
        'buttSendLog
        '
        Me.buttSendLog.Location = New System.Drawing.Point(28, 165)
        Me.buttSendLog.Name = "buttSendLog"
        Me.buttSendLog.Size = New System.Drawing.Size(196, 23)
        Me.buttSendLog.TabIndex = 147
        Me.buttSendLog.Text = "Send Error Log"
        Me.buttSendLog.UseVisualStyleBackColor = True
        '
        'buttResetPersonnel
        '
        Me.buttResetPersonnel.Location = New System.Drawing.Point(28, 96)
        Me.buttResetPersonnel.Name = "buttResetPersonnel"
        Me.buttResetPersonnel.Size = New System.Drawing.Size(196, 23)
        Me.buttResetPersonnel.TabIndex = 5
        Me.buttResetPersonnel.Text = "Reset Personnel"
        Me.buttResetPersonnel.UseVisualStyleBackColor = True
        '
        'buttResetAccounts
        '
        Me.buttResetAccounts.Location = New System.Drawing.Point(28, 67)
        Me.buttResetAccounts.Name = "buttResetAccounts"
        Me.buttResetAccounts.Size = New System.Drawing.Size(196, 23)
        Me.buttResetAccounts.TabIndex = 4
        Me.buttResetAccounts.Text = "Reset Accounts"
        Me.buttResetAccounts.UseVisualStyleBackColor = True
        '
        'buttClearMapping
        '
        Me.buttClearMapping.Location = New System.Drawing.Point(28, 38)
        Me.buttClearMapping.Name = "buttClearMapping"
        Me.buttClearMapping.Size = New System.Drawing.Size(196, 23)
        Me.buttClearMapping.TabIndex = 3
        Me.buttClearMapping.Text = "Reset Maps"
        Me.buttClearMapping.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.gbPulsarScaling)
        Me.GroupBox1.Controls.Add(Me.rbScreenScaling_No)
        Me.GroupBox1.Controls.Add(Me.rbScreenScaling_Yes)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(301, 138)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Scaling"
        '
        'gbPulsarScaling
        '
        Me.gbPulsarScaling.Controls.Add(Me.Label4)
        Me.gbPulsarScaling.Controls.Add(Me.cmbSize)
        Me.gbPulsarScaling.Enabled = False
        Me.gbPulsarScaling.Location = New System.Drawing.Point(15, 53)
        Me.gbPulsarScaling.Name = "gbPulsarScaling"
        Me.gbPulsarScaling.Size = New System.Drawing.Size(209, 67)
        Me.gbPulsarScaling.TabIndex = 153
        Me.gbPulsarScaling.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(106, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Font Size"
        '
        'cmbSize
        '
        Me.cmbSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSize.FormattingEnabled = True
        Me.cmbSize.Items.AddRange(New Object() {"Small", "Medium", "Large"})
        Me.cmbSize.Location = New System.Drawing.Point(7, 23)
        Me.cmbSize.Name = "cmbSize"
        Me.cmbSize.Size = New System.Drawing.Size(93, 21)
        Me.cmbSize.TabIndex = 0
        '
        'rbScreenScaling_No
        '
        Me.rbScreenScaling_No.AutoCheck = False
        Me.rbScreenScaling_No.AutoSize = True
        Me.rbScreenScaling_No.Location = New System.Drawing.Point(21, 37)
        Me.rbScreenScaling_No.Name = "rbScreenScaling_No"
        Me.rbScreenScaling_No.Size = New System.Drawing.Size(128, 17)
        Me.rbScreenScaling_No.TabIndex = 152
        Me.rbScreenScaling_No.TabStop = True
        Me.rbScreenScaling_No.Text = "Enable Pulsar Scaling"
        Me.rbScreenScaling_No.UseVisualStyleBackColor = True
        '
        'rbScreenScaling_Yes
        '
        Me.rbScreenScaling_Yes.AutoCheck = False
        Me.rbScreenScaling_Yes.AutoSize = True
        Me.rbScreenScaling_Yes.Location = New System.Drawing.Point(21, 19)
        Me.rbScreenScaling_Yes.Name = "rbScreenScaling_Yes"
        Me.rbScreenScaling_Yes.Size = New System.Drawing.Size(173, 17)
        Me.rbScreenScaling_Yes.TabIndex = 151
        Me.rbScreenScaling_Yes.TabStop = True
        Me.rbScreenScaling_Yes.Text = "Enable Screen Scaling Support"
        Me.rbScreenScaling_Yes.UseVisualStyleBackColor = True
        '
        'lblCurrentVersion
        '
        Me.lblCurrentVersion.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCurrentVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentVersion.Location = New System.Drawing.Point(0, 0)
        Me.lblCurrentVersion.Name = "lblCurrentVersion"
        Me.lblCurrentVersion.Size = New System.Drawing.Size(583, 38)
        Me.lblCurrentVersion.TabIndex = 24
        Me.lblCurrentVersion.Text = "Version"
        Me.lblCurrentVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttResetAllFiles
        '
        Me.buttResetAllFiles.Location = New System.Drawing.Point(28, 124)
        Me.buttResetAllFiles.Name = "buttResetAllFiles"
        Me.buttResetAllFiles.Size = New System.Drawing.Size(196, 23)
        Me.buttResetAllFiles.TabIndex = 149
        Me.buttResetAllFiles.Text = "Reset All Cache Files"
        Me.buttResetAllFiles.UseVisualStyleBackColor = True
        '
        'frm_Settings_v3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(583, 655)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.lblCurrentVersion)
        Me.Name = "frm_Settings_v3"
        Me.Text = "Pulsar Settings"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbLocalSettings.ResumeLayout(False)
        Me.gbLocalSettings.PerformLayout()
        Me.gbSupReq.ResumeLayout(False)
        Me.gbSupReq.PerformLayout()
        CType(Me.tbAlt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbPulsarScaling.ResumeLayout(False)
        Me.gbPulsarScaling.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lblCurrentVersion As System.Windows.Forms.Label
    Friend WithEvents gbLocalSettings As GroupBox
    Friend WithEvents cbUseNewTJ As CheckBox
    Friend WithEvents cbNewMap As CheckBox
    Friend WithEvents cbFloatingMap As CheckBox
    Friend WithEvents cbETAFullSend As CheckBox
    Friend WithEvents cbWatchActive As CheckBox
    Friend WithEvents cbNoMax As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cbTechColors As CheckBox
    Friend WithEvents buttBackColor As Button
    Friend WithEvents buttResetCallList As Button
    Friend WithEvents cbDisableChat As CheckBox
    Friend WithEvents cbSeeNames As CheckBox
    Friend WithEvents gbSupReq As GroupBox
    Friend WithEvents cbShowFlaggedMessages As CheckBox
    Friend WithEvents cbInclude_All_Messages As CheckBox
    Friend WithEvents cbShowDisabledLocations As CheckBox
    Friend WithEvents cbPromptAccount As CheckBox
    Friend WithEvents cbNoZoneLines As CheckBox
    Friend WithEvents Label13 As Label
    Friend WithEvents lblAlt As Label
    Friend WithEvents cbNewAudio As CheckBox
    Friend WithEvents tbAlt As TrackBar
    Friend WithEvents cbNoZones As CheckBox
    Friend WithEvents cbExportCSV As CheckBox
    Friend WithEvents cbSee_Assignments As CheckBox
    Friend WithEvents cbDisableEncode As CheckBox
    Friend WithEvents cmbBackground As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtStationID As TextBox
    Friend WithEvents cbDisablePopup As CheckBox
    Friend WithEvents cbWirelessMode As CheckBox
    Friend WithEvents cbDisableReferral As CheckBox
    Friend WithEvents cbDisableGPS As CheckBox
    Friend WithEvents buttResetCS As Button
    Friend WithEvents cbDisableSound As CheckBox
    Friend WithEvents cbViewFullAreaNames As CheckBox
    Friend WithEvents cbMapPoint As CheckBox
    Friend WithEvents cbZoneView As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents gbPulsarScaling As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbSize As ComboBox
    Friend WithEvents rbScreenScaling_No As RadioButton
    Friend WithEvents rbScreenScaling_Yes As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents buttResetPersonnel As Button
    Friend WithEvents buttResetAccounts As Button
    Friend WithEvents buttClearMapping As Button
    Friend WithEvents buttSave As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents buttTTL As Button
    Friend WithEvents cbTTLMode As CheckBox
    Friend WithEvents buttSendLog As Button
    Friend WithEvents buttSound_Alert As Button
    Friend WithEvents buttSound_LS As Button
    Friend WithEvents buttSound_Pick As Button
    Friend WithEvents buttSound_CDU As Button
    Friend WithEvents buttSound_Gas As Button
    Friend WithEvents buttSound_JS As Button
    Friend WithEvents buttSound_Tire As Button
    Friend WithEvents buttChangeConnection As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents buttResetAllFiles As Button
End Class
