Partial Class frm_Live_Map
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.buttZoomOut = New System.Windows.Forms.Button()
        Me.buttZoomIn = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.pLocation = New System.Windows.Forms.Panel()
        Me.gxLocations = New Janus.Windows.GridEX.GridEX()
        Me.buttManage = New System.Windows.Forms.Button()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.buttLoc_Check_All = New System.Windows.Forms.Button()
        Me.buttLoc_Uncheck_All = New System.Windows.Forms.Button()
        Me.buttApplyLocations = New System.Windows.Forms.Button()
        Me.gxGroups = New Janus.Windows.GridEX.GridEX()
        Me.pSettings = New System.Windows.Forms.Panel()
        Me.cbShowZones = New System.Windows.Forms.CheckBox()
        Me.buttShutdown = New System.Windows.Forms.Button()
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.cbHide_Offline = New System.Windows.Forms.CheckBox()
        Me.buttMPred_help = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbFilter_Roadside_Jobs = New System.Windows.Forms.CheckBox()
        Me.cbFilter_Locksmith_Jobs = New System.Windows.Forms.CheckBox()
        Me.cbLS_Only_Today = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbFilter_Title_Other = New System.Windows.Forms.CheckBox()
        Me.cbFilter_Roadside_Techs = New System.Windows.Forms.CheckBox()
        Me.cbFilter_LS_Techs = New System.Windows.Forms.CheckBox()
        Me.cbLive_Movement = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtHideTech = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtInactivity = New System.Windows.Forms.TextBox()
        Me.pTechs = New System.Windows.Forms.Panel()
        Me.gxTechs = New Janus.Windows.GridEX.GridEX()
        Me.cmbTech_Loc_Filter = New System.Windows.Forms.ComboBox()
        Me.buttRefreshTechs = New System.Windows.Forms.Button()
        Me.buttTechs = New System.Windows.Forms.Button()
        Me.buttLocation = New System.Windows.Forms.Button()
        Me.buttZones = New System.Windows.Forms.Button()
        Me.buttMapMode = New System.Windows.Forms.Button()
        Me.pGPS_Data = New System.Windows.Forms.Panel()
        Me.buttGPS_DataReset = New System.Windows.Forms.Button()
        Me.gxGPS_Points = New Janus.Windows.GridEX.GridEX()
        Me.buttClose_GPSData = New System.Windows.Forms.Button()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.pTechETAs = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.gxClosest = New Janus.Windows.GridEX.GridEX()
        Me.buttTech_ETAs_X = New System.Windows.Forms.Button()
        Me.lblTech_ETA_Title = New System.Windows.Forms.Label()
        Me.buttCloseTechETA_Window = New System.Windows.Forms.Button()
        Me.pDirect_Tech = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.gxDirect = New Janus.Windows.GridEX.GridEX()
        Me.buttX_Direct_Tech = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.buttDirect_Tech_Close = New System.Windows.Forms.Button()
        Me.pCallDetails = New System.Windows.Forms.Panel()
        Me.buttMenuAction = New System.Windows.Forms.Button()
        Me.buttYouOnsite = New System.Windows.Forms.Button()
        Me.buttYouEnroute = New System.Windows.Forms.Button()
        Me.buttYouAccept = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.buttDirect_Tech = New System.Windows.Forms.Button()
        Me.buttRelease_Tech = New System.Windows.Forms.Button()
        Me.buttCall_Show_Closest = New System.Windows.Forms.Button()
        Me.lblCall_Tech = New System.Windows.Forms.Label()
        Me.lblCall_Zone = New System.Windows.Forms.Label()
        Me.lblCall_Task = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtCall_Notes = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.buttCall_Close = New System.Windows.Forms.Button()
        Me.buttCall_Open_job = New System.Windows.Forms.Button()
        Me.lblCall_Callback = New System.Windows.Forms.Label()
        Me.lblCall_Name = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblToast = New System.Windows.Forms.Label()
        Me.pTech = New System.Windows.Forms.Panel()
        Me.dtpHistory = New System.Windows.Forms.DateTimePicker()
        Me.buttTech_History_adv = New System.Windows.Forms.Button()
        Me.buttPersonnel = New System.Windows.Forms.Button()
        Me.buttTech__Logoff = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblTech__Comments = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblTech__AppVer = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblTech__Status = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.buttHide = New System.Windows.Forms.Button()
        Me.lblTech__Assigned = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.buttClear = New System.Windows.Forms.Button()
        Me.buttTech_History = New System.Windows.Forms.Button()
        Me.lblTech_Avg_Pings = New System.Windows.Forms.Label()
        Me.lblTech_Total_Pings = New System.Windows.Forms.Label()
        Me.lblTech_Last_Ping = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.buttZoom_To_Tech = New System.Windows.Forms.Button()
        Me.lblTech_GPS_Active = New System.Windows.Forms.Label()
        Me.lblTech_DID = New System.Windows.Forms.Label()
        Me.lblTech_Email = New System.Windows.Forms.Label()
        Me.lblTech_WorkCell = New System.Windows.Forms.Label()
        Me.lblTech_ID = New System.Windows.Forms.Label()
        Me.lblTech_Name = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pbVeh = New System.Windows.Forms.PictureBox()
        Me.pbHead = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblTechTitle = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.buttOptions = New System.Windows.Forms.Button()
        Me.ElementHost1 = New System.Windows.Forms.Integration.ElementHost()
        Me.MapUserControl1 = New WelroTra.BingMapsWinForm.MapUserControl()
        Me.cbAlwaysShowOnlineUsers = New System.Windows.Forms.CheckBox()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pLocation.SuspendLayout()
        CType(Me.gxLocations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.gxGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pSettings.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pTechs.SuspendLayout()
        CType(Me.gxTechs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pGPS_Data.SuspendLayout()
        CType(Me.gxGPS_Points, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTechETAs.SuspendLayout()
        CType(Me.gxClosest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDirect_Tech.SuspendLayout()
        CType(Me.gxDirect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pCallDetails.SuspendLayout()
        Me.pTech.SuspendLayout()
        CType(Me.pbVeh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbHead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'buttZoomOut
        '
        Me.buttZoomOut.Location = New System.Drawing.Point(3, 35)
        Me.buttZoomOut.Name = "buttZoomOut"
        Me.buttZoomOut.Size = New System.Drawing.Size(26, 26)
        Me.buttZoomOut.TabIndex = 6
        Me.buttZoomOut.Text = "-"
        Me.buttZoomOut.UseVisualStyleBackColor = True
        '
        'buttZoomIn
        '
        Me.buttZoomIn.Location = New System.Drawing.Point(3, 3)
        Me.buttZoomIn.Name = "buttZoomIn"
        Me.buttZoomIn.Size = New System.Drawing.Size(26, 26)
        Me.buttZoomIn.TabIndex = 5
        Me.buttZoomIn.Text = "+"
        Me.buttZoomIn.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.pLocation)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pSettings)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pTechs)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttTechs)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttLocation)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttZones)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttMapMode)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pGPS_Data)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pTechETAs)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pDirect_Tech)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pCallDetails)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblToast)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pTech)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttOptions)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttZoomOut)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttZoomIn)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ElementHost1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1246, 614)
        Me.SplitContainer1.SplitterDistance = 243
        Me.SplitContainer1.TabIndex = 7
        '
        'pLocation
        '
        Me.pLocation.Controls.Add(Me.gxLocations)
        Me.pLocation.Controls.Add(Me.buttManage)
        Me.pLocation.Controls.Add(Me.SplitContainer2)
        Me.pLocation.Controls.Add(Me.buttApplyLocations)
        Me.pLocation.Controls.Add(Me.gxGroups)
        Me.pLocation.Location = New System.Drawing.Point(61, 159)
        Me.pLocation.Name = "pLocation"
        Me.pLocation.Size = New System.Drawing.Size(200, 253)
        Me.pLocation.TabIndex = 7
        Me.pLocation.Visible = False
        '
        'gxLocations
        '
        Me.gxLocations.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxLocations.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxLocations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxLocations.GroupByBoxVisible = False
        Me.gxLocations.Location = New System.Drawing.Point(0, 164)
        Me.gxLocations.Name = "gxLocations"
        Me.gxLocations.Size = New System.Drawing.Size(200, 89)
        Me.gxLocations.TabIndex = 3
        '
        'buttManage
        '
        Me.buttManage.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttManage.Location = New System.Drawing.Point(0, 141)
        Me.buttManage.Name = "buttManage"
        Me.buttManage.Size = New System.Drawing.Size(200, 23)
        Me.buttManage.TabIndex = 8
        Me.buttManage.Text = "Set Locations"
        Me.buttManage.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 114)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.buttLoc_Check_All)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.buttLoc_Uncheck_All)
        Me.SplitContainer2.Size = New System.Drawing.Size(200, 27)
        Me.SplitContainer2.SplitterDistance = 98
        Me.SplitContainer2.TabIndex = 7
        '
        'buttLoc_Check_All
        '
        Me.buttLoc_Check_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.buttLoc_Check_All.Location = New System.Drawing.Point(0, 0)
        Me.buttLoc_Check_All.Name = "buttLoc_Check_All"
        Me.buttLoc_Check_All.Size = New System.Drawing.Size(98, 27)
        Me.buttLoc_Check_All.TabIndex = 6
        Me.buttLoc_Check_All.Text = "Check All"
        Me.buttLoc_Check_All.UseVisualStyleBackColor = True
        '
        'buttLoc_Uncheck_All
        '
        Me.buttLoc_Uncheck_All.Dock = System.Windows.Forms.DockStyle.Fill
        Me.buttLoc_Uncheck_All.Location = New System.Drawing.Point(0, 0)
        Me.buttLoc_Uncheck_All.Name = "buttLoc_Uncheck_All"
        Me.buttLoc_Uncheck_All.Size = New System.Drawing.Size(98, 27)
        Me.buttLoc_Uncheck_All.TabIndex = 7
        Me.buttLoc_Uncheck_All.Text = "Uncheck All"
        Me.buttLoc_Uncheck_All.UseVisualStyleBackColor = True
        '
        'buttApplyLocations
        '
        Me.buttApplyLocations.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttApplyLocations.Location = New System.Drawing.Point(0, 91)
        Me.buttApplyLocations.Name = "buttApplyLocations"
        Me.buttApplyLocations.Size = New System.Drawing.Size(200, 23)
        Me.buttApplyLocations.TabIndex = 1
        Me.buttApplyLocations.Text = "Save Checked into a Group"
        Me.buttApplyLocations.UseVisualStyleBackColor = True
        '
        'gxGroups
        '
        Me.gxGroups.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxGroups.Dock = System.Windows.Forms.DockStyle.Top
        Me.gxGroups.GroupByBoxVisible = False
        Me.gxGroups.Location = New System.Drawing.Point(0, 0)
        Me.gxGroups.Name = "gxGroups"
        Me.gxGroups.Size = New System.Drawing.Size(200, 91)
        Me.gxGroups.TabIndex = 4
        '
        'pSettings
        '
        Me.pSettings.Controls.Add(Me.cbAlwaysShowOnlineUsers)
        Me.pSettings.Controls.Add(Me.cbShowZones)
        Me.pSettings.Controls.Add(Me.buttShutdown)
        Me.pSettings.Controls.Add(Me.buttRefresh)
        Me.pSettings.Controls.Add(Me.cbHide_Offline)
        Me.pSettings.Controls.Add(Me.buttMPred_help)
        Me.pSettings.Controls.Add(Me.GroupBox2)
        Me.pSettings.Controls.Add(Me.GroupBox1)
        Me.pSettings.Controls.Add(Me.cbLive_Movement)
        Me.pSettings.Controls.Add(Me.Label4)
        Me.pSettings.Controls.Add(Me.Label5)
        Me.pSettings.Controls.Add(Me.Label6)
        Me.pSettings.Controls.Add(Me.txtHideTech)
        Me.pSettings.Controls.Add(Me.Label3)
        Me.pSettings.Controls.Add(Me.Label2)
        Me.pSettings.Controls.Add(Me.Label1)
        Me.pSettings.Controls.Add(Me.txtInactivity)
        Me.pSettings.Location = New System.Drawing.Point(0, -2)
        Me.pSettings.Name = "pSettings"
        Me.pSettings.Size = New System.Drawing.Size(173, 577)
        Me.pSettings.TabIndex = 5
        Me.pSettings.Visible = False
        '
        'cbShowZones
        '
        Me.cbShowZones.AutoCheck = False
        Me.cbShowZones.AutoSize = True
        Me.cbShowZones.Location = New System.Drawing.Point(15, 279)
        Me.cbShowZones.Name = "cbShowZones"
        Me.cbShowZones.Size = New System.Drawing.Size(86, 17)
        Me.cbShowZones.TabIndex = 20
        Me.cbShowZones.Text = "Show Zones"
        Me.cbShowZones.UseVisualStyleBackColor = True
        '
        'buttShutdown
        '
        Me.buttShutdown.Location = New System.Drawing.Point(37, 539)
        Me.buttShutdown.Name = "buttShutdown"
        Me.buttShutdown.Size = New System.Drawing.Size(100, 23)
        Me.buttShutdown.TabIndex = 19
        Me.buttShutdown.Text = "Shutdown Map"
        Me.buttShutdown.UseVisualStyleBackColor = True
        '
        'buttRefresh
        '
        Me.buttRefresh.Enabled = False
        Me.buttRefresh.Location = New System.Drawing.Point(37, 237)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(100, 23)
        Me.buttRefresh.TabIndex = 18
        Me.buttRefresh.Text = "Apply Changes"
        Me.buttRefresh.UseVisualStyleBackColor = True
        '
        'cbHide_Offline
        '
        Me.cbHide_Offline.AutoCheck = False
        Me.cbHide_Offline.AutoSize = True
        Me.cbHide_Offline.Location = New System.Drawing.Point(15, 312)
        Me.cbHide_Offline.Name = "cbHide_Offline"
        Me.cbHide_Offline.Size = New System.Drawing.Size(111, 17)
        Me.cbHide_Offline.TabIndex = 17
        Me.cbHide_Offline.Text = "Hide Offline Users"
        Me.cbHide_Offline.UseVisualStyleBackColor = True
        '
        'buttMPred_help
        '
        Me.buttMPred_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttMPred_help.Location = New System.Drawing.Point(141, 239)
        Me.buttMPred_help.Name = "buttMPred_help"
        Me.buttMPred_help.Size = New System.Drawing.Size(18, 19)
        Me.buttMPred_help.TabIndex = 16
        Me.buttMPred_help.Text = "?"
        Me.buttMPred_help.UseVisualStyleBackColor = True
        Me.buttMPred_help.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbFilter_Roadside_Jobs)
        Me.GroupBox2.Controls.Add(Me.cbFilter_Locksmith_Jobs)
        Me.GroupBox2.Controls.Add(Me.cbLS_Only_Today)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 438)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(165, 88)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Job Filters"
        '
        'cbFilter_Roadside_Jobs
        '
        Me.cbFilter_Roadside_Jobs.AutoCheck = False
        Me.cbFilter_Roadside_Jobs.Location = New System.Drawing.Point(8, 19)
        Me.cbFilter_Roadside_Jobs.Name = "cbFilter_Roadside_Jobs"
        Me.cbFilter_Roadside_Jobs.Size = New System.Drawing.Size(122, 17)
        Me.cbFilter_Roadside_Jobs.TabIndex = 12
        Me.cbFilter_Roadside_Jobs.Text = "Roadside Jobs"
        Me.cbFilter_Roadside_Jobs.UseVisualStyleBackColor = True
        '
        'cbFilter_Locksmith_Jobs
        '
        Me.cbFilter_Locksmith_Jobs.AutoCheck = False
        Me.cbFilter_Locksmith_Jobs.Location = New System.Drawing.Point(8, 42)
        Me.cbFilter_Locksmith_Jobs.Name = "cbFilter_Locksmith_Jobs"
        Me.cbFilter_Locksmith_Jobs.Size = New System.Drawing.Size(109, 17)
        Me.cbFilter_Locksmith_Jobs.TabIndex = 13
        Me.cbFilter_Locksmith_Jobs.Text = "Locksmith Jobs"
        Me.cbFilter_Locksmith_Jobs.UseVisualStyleBackColor = True
        '
        'cbLS_Only_Today
        '
        Me.cbLS_Only_Today.AutoCheck = False
        Me.cbLS_Only_Today.Enabled = False
        Me.cbLS_Only_Today.Location = New System.Drawing.Point(8, 64)
        Me.cbLS_Only_Today.Name = "cbLS_Only_Today"
        Me.cbLS_Only_Today.Size = New System.Drawing.Size(151, 17)
        Me.cbLS_Only_Today.TabIndex = 14
        Me.cbLS_Only_Today.Text = "LS Scheduled after Today"
        Me.cbLS_Only_Today.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbFilter_Title_Other)
        Me.GroupBox1.Controls.Add(Me.cbFilter_Roadside_Techs)
        Me.GroupBox1.Controls.Add(Me.cbFilter_LS_Techs)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 340)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(167, 94)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Title Filters"
        '
        'cbFilter_Title_Other
        '
        Me.cbFilter_Title_Other.AutoCheck = False
        Me.cbFilter_Title_Other.AutoSize = True
        Me.cbFilter_Title_Other.Location = New System.Drawing.Point(9, 65)
        Me.cbFilter_Title_Other.Name = "cbFilter_Title_Other"
        Me.cbFilter_Title_Other.Size = New System.Drawing.Size(52, 17)
        Me.cbFilter_Title_Other.TabIndex = 12
        Me.cbFilter_Title_Other.Text = "Other"
        Me.cbFilter_Title_Other.UseVisualStyleBackColor = True
        '
        'cbFilter_Roadside_Techs
        '
        Me.cbFilter_Roadside_Techs.AutoCheck = False
        Me.cbFilter_Roadside_Techs.Location = New System.Drawing.Point(9, 19)
        Me.cbFilter_Roadside_Techs.Name = "cbFilter_Roadside_Techs"
        Me.cbFilter_Roadside_Techs.Size = New System.Drawing.Size(144, 17)
        Me.cbFilter_Roadside_Techs.TabIndex = 10
        Me.cbFilter_Roadside_Techs.Text = "Techs"
        Me.cbFilter_Roadside_Techs.UseVisualStyleBackColor = True
        '
        'cbFilter_LS_Techs
        '
        Me.cbFilter_LS_Techs.AutoCheck = False
        Me.cbFilter_LS_Techs.AutoSize = True
        Me.cbFilter_LS_Techs.Location = New System.Drawing.Point(9, 42)
        Me.cbFilter_LS_Techs.Name = "cbFilter_LS_Techs"
        Me.cbFilter_LS_Techs.Size = New System.Drawing.Size(79, 17)
        Me.cbFilter_LS_Techs.TabIndex = 11
        Me.cbFilter_LS_Techs.Text = "Locksmiths"
        Me.cbFilter_LS_Techs.UseVisualStyleBackColor = True
        '
        'cbLive_Movement
        '
        Me.cbLive_Movement.AutoCheck = False
        Me.cbLive_Movement.AutoSize = True
        Me.cbLive_Movement.Location = New System.Drawing.Point(11, 242)
        Me.cbLive_Movement.Name = "cbLive_Movement"
        Me.cbLive_Movement.Size = New System.Drawing.Size(126, 17)
        Me.cbLive_Movement.TabIndex = 8
        Me.cbLive_Movement.Text = "Movement Prediction"
        Me.cbLive_Movement.UseVisualStyleBackColor = True
        Me.cbLive_Movement.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(138, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "hours"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Hide Tech After"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label6.Location = New System.Drawing.Point(12, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(154, 69)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "After no signal has been received for the amount entered above, the tech will be r" &
    "emoved from the screen."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtHideTech
        '
        Me.txtHideTech.Location = New System.Drawing.Point(94, 119)
        Me.txtHideTech.Name = "txtHideTech"
        Me.txtHideTech.Size = New System.Drawing.Size(43, 20)
        Me.txtHideTech.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(138, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "mins"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Inactivity Notice"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.Location = New System.Drawing.Point(12, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(154, 69)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "The inactivity icon will appear after no signal has been received for the amount e" &
    "ntered above."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtInactivity
        '
        Me.txtInactivity.Location = New System.Drawing.Point(94, 32)
        Me.txtInactivity.Name = "txtInactivity"
        Me.txtInactivity.Size = New System.Drawing.Size(43, 20)
        Me.txtInactivity.TabIndex = 0
        '
        'pTechs
        '
        Me.pTechs.Controls.Add(Me.gxTechs)
        Me.pTechs.Controls.Add(Me.cmbTech_Loc_Filter)
        Me.pTechs.Controls.Add(Me.buttRefreshTechs)
        Me.pTechs.Location = New System.Drawing.Point(61, 53)
        Me.pTechs.Name = "pTechs"
        Me.pTechs.Size = New System.Drawing.Size(200, 100)
        Me.pTechs.TabIndex = 6
        Me.pTechs.Visible = False
        '
        'gxTechs
        '
        Me.gxTechs.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxTechs.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxTechs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxTechs.GroupByBoxVisible = False
        Me.gxTechs.Location = New System.Drawing.Point(0, 44)
        Me.gxTechs.Name = "gxTechs"
        Me.gxTechs.Size = New System.Drawing.Size(200, 56)
        Me.gxTechs.TabIndex = 2
        '
        'cmbTech_Loc_Filter
        '
        Me.cmbTech_Loc_Filter.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbTech_Loc_Filter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTech_Loc_Filter.FormattingEnabled = True
        Me.cmbTech_Loc_Filter.Location = New System.Drawing.Point(0, 23)
        Me.cmbTech_Loc_Filter.Name = "cmbTech_Loc_Filter"
        Me.cmbTech_Loc_Filter.Size = New System.Drawing.Size(200, 21)
        Me.cmbTech_Loc_Filter.TabIndex = 3
        Me.cmbTech_Loc_Filter.Visible = False
        '
        'buttRefreshTechs
        '
        Me.buttRefreshTechs.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttRefreshTechs.Location = New System.Drawing.Point(0, 0)
        Me.buttRefreshTechs.Name = "buttRefreshTechs"
        Me.buttRefreshTechs.Size = New System.Drawing.Size(200, 23)
        Me.buttRefreshTechs.TabIndex = 0
        Me.buttRefreshTechs.Text = "Refresh Tech List"
        Me.buttRefreshTechs.UseVisualStyleBackColor = True
        Me.buttRefreshTechs.Visible = False
        '
        'buttTechs
        '
        Me.buttTechs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttTechs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttTechs.Location = New System.Drawing.Point(3, 194)
        Me.buttTechs.Name = "buttTechs"
        Me.buttTechs.Size = New System.Drawing.Size(26, 26)
        Me.buttTechs.TabIndex = 51
        Me.buttTechs.Text = "T"
        Me.buttTechs.UseVisualStyleBackColor = False
        '
        'buttLocation
        '
        Me.buttLocation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttLocation.Location = New System.Drawing.Point(3, 162)
        Me.buttLocation.Name = "buttLocation"
        Me.buttLocation.Size = New System.Drawing.Size(26, 26)
        Me.buttLocation.TabIndex = 16
        Me.buttLocation.Text = "L"
        Me.buttLocation.UseVisualStyleBackColor = False
        '
        'buttZones
        '
        Me.buttZones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttZones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttZones.Location = New System.Drawing.Point(3, 130)
        Me.buttZones.Name = "buttZones"
        Me.buttZones.Size = New System.Drawing.Size(26, 26)
        Me.buttZones.TabIndex = 15
        Me.buttZones.Text = "Z"
        Me.buttZones.UseVisualStyleBackColor = False
        '
        'buttMapMode
        '
        Me.buttMapMode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttMapMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttMapMode.Location = New System.Drawing.Point(3, 99)
        Me.buttMapMode.Name = "buttMapMode"
        Me.buttMapMode.Size = New System.Drawing.Size(26, 26)
        Me.buttMapMode.TabIndex = 14
        Me.buttMapMode.Text = "V"
        Me.buttMapMode.UseVisualStyleBackColor = False
        '
        'pGPS_Data
        '
        Me.pGPS_Data.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pGPS_Data.BackColor = System.Drawing.Color.White
        Me.pGPS_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pGPS_Data.Controls.Add(Me.buttGPS_DataReset)
        Me.pGPS_Data.Controls.Add(Me.gxGPS_Points)
        Me.pGPS_Data.Controls.Add(Me.buttClose_GPSData)
        Me.pGPS_Data.Controls.Add(Me.buttExport)
        Me.pGPS_Data.Controls.Add(Me.Label62)
        Me.pGPS_Data.Location = New System.Drawing.Point(772, 466)
        Me.pGPS_Data.Name = "pGPS_Data"
        Me.pGPS_Data.Size = New System.Drawing.Size(215, 141)
        Me.pGPS_Data.TabIndex = 13
        Me.pGPS_Data.Visible = False
        '
        'buttGPS_DataReset
        '
        Me.buttGPS_DataReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.buttGPS_DataReset.Enabled = False
        Me.buttGPS_DataReset.Location = New System.Drawing.Point(114, 116)
        Me.buttGPS_DataReset.Name = "buttGPS_DataReset"
        Me.buttGPS_DataReset.Size = New System.Drawing.Size(88, 19)
        Me.buttGPS_DataReset.TabIndex = 51
        Me.buttGPS_DataReset.Text = "Reset"
        Me.buttGPS_DataReset.UseVisualStyleBackColor = True
        '
        'gxGPS_Points
        '
        Me.gxGPS_Points.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxGPS_Points.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gxGPS_Points.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxGPS_Points.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gxGPS_Points.GroupByBoxVisible = False
        Me.gxGPS_Points.Location = New System.Drawing.Point(3, 21)
        Me.gxGPS_Points.Name = "gxGPS_Points"
        Me.gxGPS_Points.Size = New System.Drawing.Size(207, 89)
        Me.gxGPS_Points.TabIndex = 50
        '
        'buttClose_GPSData
        '
        Me.buttClose_GPSData.BackgroundImage = My.Resources.cancel_16
        Me.buttClose_GPSData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.buttClose_GPSData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttClose_GPSData.Location = New System.Drawing.Point(198, -1)
        Me.buttClose_GPSData.Name = "buttClose_GPSData"
        Me.buttClose_GPSData.Size = New System.Drawing.Size(16, 16)
        Me.buttClose_GPSData.TabIndex = 37
        Me.buttClose_GPSData.UseVisualStyleBackColor = True
        '
        'buttExport
        '
        Me.buttExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.buttExport.Location = New System.Drawing.Point(20, 116)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(88, 19)
        Me.buttExport.TabIndex = 32
        Me.buttExport.Text = "Export"
        Me.buttExport.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.AliceBlue
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.ForeColor = System.Drawing.Color.DimGray
        Me.Label62.Location = New System.Drawing.Point(-1, -1)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(215, 16)
        Me.Label62.TabIndex = 38
        Me.Label62.Text = "GPS Data"
        '
        'pTechETAs
        '
        Me.pTechETAs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pTechETAs.BackColor = System.Drawing.Color.White
        Me.pTechETAs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pTechETAs.Controls.Add(Me.Label21)
        Me.pTechETAs.Controls.Add(Me.gxClosest)
        Me.pTechETAs.Controls.Add(Me.buttTech_ETAs_X)
        Me.pTechETAs.Controls.Add(Me.lblTech_ETA_Title)
        Me.pTechETAs.Controls.Add(Me.buttCloseTechETA_Window)
        Me.pTechETAs.Location = New System.Drawing.Point(35, 12)
        Me.pTechETAs.Name = "pTechETAs"
        Me.pTechETAs.Size = New System.Drawing.Size(514, 335)
        Me.pTechETAs.TabIndex = 10
        Me.pTechETAs.Visible = False
        '
        'Label21
        '
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(67, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 38)
        Me.Label21.TabIndex = 50
        Me.Label21.Text = "Click/Tap item below to Direct the Tech"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gxClosest
        '
        Me.gxClosest.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxClosest.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxClosest.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gxClosest.GroupByBoxVisible = False
        Me.gxClosest.Location = New System.Drawing.Point(2, 61)
        Me.gxClosest.Name = "gxClosest"
        Me.gxClosest.Size = New System.Drawing.Size(507, 269)
        Me.gxClosest.TabIndex = 49
        '
        'buttTech_ETAs_X
        '
        Me.buttTech_ETAs_X.BackgroundImage = My.Resources.cancel_16
        Me.buttTech_ETAs_X.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.buttTech_ETAs_X.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttTech_ETAs_X.Location = New System.Drawing.Point(497, -1)
        Me.buttTech_ETAs_X.Name = "buttTech_ETAs_X"
        Me.buttTech_ETAs_X.Size = New System.Drawing.Size(16, 16)
        Me.buttTech_ETAs_X.TabIndex = 37
        Me.buttTech_ETAs_X.UseVisualStyleBackColor = True
        '
        'lblTech_ETA_Title
        '
        Me.lblTech_ETA_Title.BackColor = System.Drawing.Color.AliceBlue
        Me.lblTech_ETA_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTech_ETA_Title.ForeColor = System.Drawing.Color.DimGray
        Me.lblTech_ETA_Title.Location = New System.Drawing.Point(-1, -1)
        Me.lblTech_ETA_Title.Name = "lblTech_ETA_Title"
        Me.lblTech_ETA_Title.Size = New System.Drawing.Size(500, 16)
        Me.lblTech_ETA_Title.TabIndex = 38
        Me.lblTech_ETA_Title.Text = "Tech ETAs"
        '
        'buttCloseTechETA_Window
        '
        Me.buttCloseTechETA_Window.Location = New System.Drawing.Point(3, 18)
        Me.buttCloseTechETA_Window.Name = "buttCloseTechETA_Window"
        Me.buttCloseTechETA_Window.Size = New System.Drawing.Size(58, 38)
        Me.buttCloseTechETA_Window.TabIndex = 25
        Me.buttCloseTechETA_Window.Text = "Close Window"
        Me.buttCloseTechETA_Window.UseVisualStyleBackColor = True
        '
        'pDirect_Tech
        '
        Me.pDirect_Tech.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pDirect_Tech.BackColor = System.Drawing.Color.White
        Me.pDirect_Tech.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDirect_Tech.Controls.Add(Me.Label22)
        Me.pDirect_Tech.Controls.Add(Me.gxDirect)
        Me.pDirect_Tech.Controls.Add(Me.buttX_Direct_Tech)
        Me.pDirect_Tech.Controls.Add(Me.Label24)
        Me.pDirect_Tech.Controls.Add(Me.buttDirect_Tech_Close)
        Me.pDirect_Tech.Location = New System.Drawing.Point(35, 12)
        Me.pDirect_Tech.Name = "pDirect_Tech"
        Me.pDirect_Tech.Size = New System.Drawing.Size(514, 548)
        Me.pDirect_Tech.TabIndex = 12
        Me.pDirect_Tech.Visible = False
        '
        'Label22
        '
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(67, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(112, 38)
        Me.Label22.TabIndex = 50
        Me.Label22.Text = "Click/Tap item below to Direct the Tech"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gxDirect
        '
        Me.gxDirect.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxDirect.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxDirect.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gxDirect.GroupByBoxVisible = False
        Me.gxDirect.Location = New System.Drawing.Point(2, 61)
        Me.gxDirect.Name = "gxDirect"
        Me.gxDirect.Size = New System.Drawing.Size(507, 482)
        Me.gxDirect.TabIndex = 49
        '
        'buttX_Direct_Tech
        '
        Me.buttX_Direct_Tech.BackgroundImage = My.Resources.cancel_16
        Me.buttX_Direct_Tech.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.buttX_Direct_Tech.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttX_Direct_Tech.Location = New System.Drawing.Point(497, -1)
        Me.buttX_Direct_Tech.Name = "buttX_Direct_Tech"
        Me.buttX_Direct_Tech.Size = New System.Drawing.Size(16, 16)
        Me.buttX_Direct_Tech.TabIndex = 37
        Me.buttX_Direct_Tech.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.AliceBlue
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.ForeColor = System.Drawing.Color.DimGray
        Me.Label24.Location = New System.Drawing.Point(-1, -1)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(500, 16)
        Me.Label24.TabIndex = 38
        Me.Label24.Text = "Direct Tech"
        '
        'buttDirect_Tech_Close
        '
        Me.buttDirect_Tech_Close.Location = New System.Drawing.Point(3, 18)
        Me.buttDirect_Tech_Close.Name = "buttDirect_Tech_Close"
        Me.buttDirect_Tech_Close.Size = New System.Drawing.Size(58, 38)
        Me.buttDirect_Tech_Close.TabIndex = 25
        Me.buttDirect_Tech_Close.Text = "Close Window"
        Me.buttDirect_Tech_Close.UseVisualStyleBackColor = True
        '
        'pCallDetails
        '
        Me.pCallDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pCallDetails.BackColor = System.Drawing.Color.White
        Me.pCallDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pCallDetails.Controls.Add(Me.buttMenuAction)
        Me.pCallDetails.Controls.Add(Me.buttYouOnsite)
        Me.pCallDetails.Controls.Add(Me.buttYouEnroute)
        Me.pCallDetails.Controls.Add(Me.buttYouAccept)
        Me.pCallDetails.Controls.Add(Me.Label30)
        Me.pCallDetails.Controls.Add(Me.Label29)
        Me.pCallDetails.Controls.Add(Me.buttDirect_Tech)
        Me.pCallDetails.Controls.Add(Me.buttRelease_Tech)
        Me.pCallDetails.Controls.Add(Me.buttCall_Show_Closest)
        Me.pCallDetails.Controls.Add(Me.lblCall_Tech)
        Me.pCallDetails.Controls.Add(Me.lblCall_Zone)
        Me.pCallDetails.Controls.Add(Me.lblCall_Task)
        Me.pCallDetails.Controls.Add(Me.Label25)
        Me.pCallDetails.Controls.Add(Me.Label26)
        Me.pCallDetails.Controls.Add(Me.Label27)
        Me.pCallDetails.Controls.Add(Me.txtCall_Notes)
        Me.pCallDetails.Controls.Add(Me.Label19)
        Me.pCallDetails.Controls.Add(Me.buttCall_Close)
        Me.pCallDetails.Controls.Add(Me.buttCall_Open_job)
        Me.pCallDetails.Controls.Add(Me.lblCall_Callback)
        Me.pCallDetails.Controls.Add(Me.lblCall_Name)
        Me.pCallDetails.Controls.Add(Me.Label37)
        Me.pCallDetails.Controls.Add(Me.Label38)
        Me.pCallDetails.Controls.Add(Me.Label40)
        Me.pCallDetails.Location = New System.Drawing.Point(555, 12)
        Me.pCallDetails.Name = "pCallDetails"
        Me.pCallDetails.Size = New System.Drawing.Size(215, 441)
        Me.pCallDetails.TabIndex = 9
        Me.pCallDetails.Visible = False
        '
        'buttMenuAction
        '
        Me.buttMenuAction.Location = New System.Drawing.Point(71, 392)
        Me.buttMenuAction.Name = "buttMenuAction"
        Me.buttMenuAction.Size = New System.Drawing.Size(58, 38)
        Me.buttMenuAction.TabIndex = 56
        Me.buttMenuAction.Text = "Menu Options"
        Me.buttMenuAction.UseVisualStyleBackColor = True
        '
        'buttYouOnsite
        '
        Me.buttYouOnsite.Location = New System.Drawing.Point(135, 291)
        Me.buttYouOnsite.Name = "buttYouOnsite"
        Me.buttYouOnsite.Size = New System.Drawing.Size(58, 38)
        Me.buttYouOnsite.TabIndex = 55
        Me.buttYouOnsite.Text = "OnSite"
        Me.buttYouOnsite.UseVisualStyleBackColor = True
        '
        'buttYouEnroute
        '
        Me.buttYouEnroute.Location = New System.Drawing.Point(71, 291)
        Me.buttYouEnroute.Name = "buttYouEnroute"
        Me.buttYouEnroute.Size = New System.Drawing.Size(58, 38)
        Me.buttYouEnroute.TabIndex = 54
        Me.buttYouEnroute.Text = "Enroute"
        Me.buttYouEnroute.UseVisualStyleBackColor = True
        '
        'buttYouAccept
        '
        Me.buttYouAccept.Location = New System.Drawing.Point(7, 291)
        Me.buttYouAccept.Name = "buttYouAccept"
        Me.buttYouAccept.Size = New System.Drawing.Size(58, 38)
        Me.buttYouAccept.TabIndex = 53
        Me.buttYouAccept.Text = "Accept"
        Me.buttYouAccept.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.Location = New System.Drawing.Point(11, 278)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(73, 13)
        Me.Label30.TabIndex = 52
        Me.Label30.Text = "Your Actions"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.Location = New System.Drawing.Point(10, 336)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(82, 13)
        Me.Label29.TabIndex = 51
        Me.Label29.Text = "Navigation"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttDirect_Tech
        '
        Me.buttDirect_Tech.Location = New System.Drawing.Point(7, 349)
        Me.buttDirect_Tech.Name = "buttDirect_Tech"
        Me.buttDirect_Tech.Size = New System.Drawing.Size(58, 38)
        Me.buttDirect_Tech.TabIndex = 50
        Me.buttDirect_Tech.Text = "Direct Tech"
        Me.buttDirect_Tech.UseVisualStyleBackColor = True
        '
        'buttRelease_Tech
        '
        Me.buttRelease_Tech.Location = New System.Drawing.Point(7, 392)
        Me.buttRelease_Tech.Name = "buttRelease_Tech"
        Me.buttRelease_Tech.Size = New System.Drawing.Size(58, 38)
        Me.buttRelease_Tech.TabIndex = 49
        Me.buttRelease_Tech.Text = "Release Tech"
        Me.buttRelease_Tech.UseVisualStyleBackColor = True
        '
        'buttCall_Show_Closest
        '
        Me.buttCall_Show_Closest.Location = New System.Drawing.Point(71, 349)
        Me.buttCall_Show_Closest.Name = "buttCall_Show_Closest"
        Me.buttCall_Show_Closest.Size = New System.Drawing.Size(122, 38)
        Me.buttCall_Show_Closest.TabIndex = 48
        Me.buttCall_Show_Closest.Text = "Show Tech ETAs"
        Me.buttCall_Show_Closest.UseVisualStyleBackColor = True
        '
        'lblCall_Tech
        '
        Me.lblCall_Tech.ForeColor = System.Drawing.Color.Black
        Me.lblCall_Tech.Location = New System.Drawing.Point(100, 94)
        Me.lblCall_Tech.Name = "lblCall_Tech"
        Me.lblCall_Tech.Size = New System.Drawing.Size(108, 13)
        Me.lblCall_Tech.TabIndex = 47
        Me.lblCall_Tech.Text = "-"
        Me.lblCall_Tech.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCall_Zone
        '
        Me.lblCall_Zone.ForeColor = System.Drawing.Color.Black
        Me.lblCall_Zone.Location = New System.Drawing.Point(100, 77)
        Me.lblCall_Zone.Name = "lblCall_Zone"
        Me.lblCall_Zone.Size = New System.Drawing.Size(108, 13)
        Me.lblCall_Zone.TabIndex = 46
        Me.lblCall_Zone.Text = "-"
        Me.lblCall_Zone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCall_Zone.Visible = False
        '
        'lblCall_Task
        '
        Me.lblCall_Task.ForeColor = System.Drawing.Color.Black
        Me.lblCall_Task.Location = New System.Drawing.Point(100, 60)
        Me.lblCall_Task.Name = "lblCall_Task"
        Me.lblCall_Task.Size = New System.Drawing.Size(108, 13)
        Me.lblCall_Task.TabIndex = 45
        Me.lblCall_Task.Text = "-"
        Me.lblCall_Task.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.DimGray
        Me.Label25.Location = New System.Drawing.Point(2, 93)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(92, 14)
        Me.Label25.TabIndex = 43
        Me.Label25.Text = "Tech Assigned:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.Color.DimGray
        Me.Label26.Location = New System.Drawing.Point(21, 77)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(73, 13)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "Zone:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label26.Visible = False
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.Color.DimGray
        Me.Label27.Location = New System.Drawing.Point(21, 61)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(73, 13)
        Me.Label27.TabIndex = 41
        Me.Label27.Text = "Task:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCall_Notes
        '
        Me.txtCall_Notes.Location = New System.Drawing.Point(7, 133)
        Me.txtCall_Notes.Multiline = True
        Me.txtCall_Notes.Name = "txtCall_Notes"
        Me.txtCall_Notes.ReadOnly = True
        Me.txtCall_Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCall_Notes.Size = New System.Drawing.Size(200, 90)
        Me.txtCall_Notes.TabIndex = 39
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(9, 121)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 13)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "Notes"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttCall_Close
        '
        Me.buttCall_Close.BackgroundImage = My.Resources.cancel_16
        Me.buttCall_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.buttCall_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttCall_Close.Location = New System.Drawing.Point(198, -1)
        Me.buttCall_Close.Name = "buttCall_Close"
        Me.buttCall_Close.Size = New System.Drawing.Size(16, 16)
        Me.buttCall_Close.TabIndex = 37
        Me.buttCall_Close.UseVisualStyleBackColor = True
        '
        'buttCall_Open_job
        '
        Me.buttCall_Open_job.Location = New System.Drawing.Point(7, 232)
        Me.buttCall_Open_job.Name = "buttCall_Open_job"
        Me.buttCall_Open_job.Size = New System.Drawing.Size(58, 38)
        Me.buttCall_Open_job.TabIndex = 25
        Me.buttCall_Open_job.Text = "Open Job"
        Me.buttCall_Open_job.UseVisualStyleBackColor = True
        '
        'lblCall_Callback
        '
        Me.lblCall_Callback.ForeColor = System.Drawing.Color.Black
        Me.lblCall_Callback.Location = New System.Drawing.Point(100, 44)
        Me.lblCall_Callback.Name = "lblCall_Callback"
        Me.lblCall_Callback.Size = New System.Drawing.Size(108, 13)
        Me.lblCall_Callback.TabIndex = 20
        Me.lblCall_Callback.Text = "-"
        Me.lblCall_Callback.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCall_Name
        '
        Me.lblCall_Name.ForeColor = System.Drawing.Color.Black
        Me.lblCall_Name.Location = New System.Drawing.Point(100, 29)
        Me.lblCall_Name.Name = "lblCall_Name"
        Me.lblCall_Name.Size = New System.Drawing.Size(108, 13)
        Me.lblCall_Name.TabIndex = 19
        Me.lblCall_Name.Text = "-"
        Me.lblCall_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.Color.DimGray
        Me.Label37.Location = New System.Drawing.Point(21, 45)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(73, 13)
        Me.Label37.TabIndex = 14
        Me.Label37.Text = "Call Back:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(21, 29)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(73, 13)
        Me.Label38.TabIndex = 1
        Me.Label38.Text = "Name:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.AliceBlue
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.ForeColor = System.Drawing.Color.DimGray
        Me.Label40.Location = New System.Drawing.Point(-1, -1)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(215, 16)
        Me.Label40.TabIndex = 38
        Me.Label40.Text = "Call Details"
        '
        'lblToast
        '
        Me.lblToast.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblToast.BackColor = System.Drawing.Color.LightYellow
        Me.lblToast.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblToast.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToast.Location = New System.Drawing.Point(316, 310)
        Me.lblToast.Name = "lblToast"
        Me.lblToast.Size = New System.Drawing.Size(260, 87)
        Me.lblToast.TabIndex = 11
        Me.lblToast.Text = "Tech Directed"
        Me.lblToast.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblToast.Visible = False
        '
        'pTech
        '
        Me.pTech.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pTech.BackColor = System.Drawing.Color.White
        Me.pTech.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pTech.Controls.Add(Me.dtpHistory)
        Me.pTech.Controls.Add(Me.buttTech_History_adv)
        Me.pTech.Controls.Add(Me.buttPersonnel)
        Me.pTech.Controls.Add(Me.buttTech__Logoff)
        Me.pTech.Controls.Add(Me.Label7)
        Me.pTech.Controls.Add(Me.lblTech__Comments)
        Me.pTech.Controls.Add(Me.Label23)
        Me.pTech.Controls.Add(Me.lblTech__AppVer)
        Me.pTech.Controls.Add(Me.Label28)
        Me.pTech.Controls.Add(Me.lblTech__Status)
        Me.pTech.Controls.Add(Me.Label20)
        Me.pTech.Controls.Add(Me.buttHide)
        Me.pTech.Controls.Add(Me.lblTech__Assigned)
        Me.pTech.Controls.Add(Me.Label18)
        Me.pTech.Controls.Add(Me.buttClear)
        Me.pTech.Controls.Add(Me.buttTech_History)
        Me.pTech.Controls.Add(Me.lblTech_Avg_Pings)
        Me.pTech.Controls.Add(Me.lblTech_Total_Pings)
        Me.pTech.Controls.Add(Me.lblTech_Last_Ping)
        Me.pTech.Controls.Add(Me.Label16)
        Me.pTech.Controls.Add(Me.Label15)
        Me.pTech.Controls.Add(Me.Label14)
        Me.pTech.Controls.Add(Me.buttZoom_To_Tech)
        Me.pTech.Controls.Add(Me.lblTech_GPS_Active)
        Me.pTech.Controls.Add(Me.lblTech_DID)
        Me.pTech.Controls.Add(Me.lblTech_Email)
        Me.pTech.Controls.Add(Me.lblTech_WorkCell)
        Me.pTech.Controls.Add(Me.lblTech_ID)
        Me.pTech.Controls.Add(Me.lblTech_Name)
        Me.pTech.Controls.Add(Me.Label13)
        Me.pTech.Controls.Add(Me.Label12)
        Me.pTech.Controls.Add(Me.Label11)
        Me.pTech.Controls.Add(Me.Label10)
        Me.pTech.Controls.Add(Me.Label9)
        Me.pTech.Controls.Add(Me.pbVeh)
        Me.pTech.Controls.Add(Me.pbHead)
        Me.pTech.Controls.Add(Me.Label8)
        Me.pTech.Controls.Add(Me.lblTechTitle)
        Me.pTech.Controls.Add(Me.Label17)
        Me.pTech.Location = New System.Drawing.Point(772, 12)
        Me.pTech.Name = "pTech"
        Me.pTech.Size = New System.Drawing.Size(215, 448)
        Me.pTech.TabIndex = 8
        Me.pTech.Visible = False
        '
        'dtpHistory
        '
        Me.dtpHistory.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpHistory.Location = New System.Drawing.Point(75, 402)
        Me.dtpHistory.Name = "dtpHistory"
        Me.dtpHistory.Size = New System.Drawing.Size(86, 20)
        Me.dtpHistory.TabIndex = 33
        '
        'buttTech_History_adv
        '
        Me.buttTech_History_adv.Location = New System.Drawing.Point(144, 420)
        Me.buttTech_History_adv.Name = "buttTech_History_adv"
        Me.buttTech_History_adv.Size = New System.Drawing.Size(17, 20)
        Me.buttTech_History_adv.TabIndex = 48
        Me.buttTech_History_adv.Text = "."
        Me.buttTech_History_adv.UseVisualStyleBackColor = True
        '
        'buttPersonnel
        '
        Me.buttPersonnel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPersonnel.Location = New System.Drawing.Point(11, 378)
        Me.buttPersonnel.Name = "buttPersonnel"
        Me.buttPersonnel.Size = New System.Drawing.Size(58, 25)
        Me.buttPersonnel.TabIndex = 47
        Me.buttPersonnel.Text = "Personnel"
        Me.buttPersonnel.UseVisualStyleBackColor = True
        '
        'buttTech__Logoff
        '
        Me.buttTech__Logoff.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttTech__Logoff.Location = New System.Drawing.Point(162, 319)
        Me.buttTech__Logoff.Name = "buttTech__Logoff"
        Me.buttTech__Logoff.Size = New System.Drawing.Size(48, 19)
        Me.buttTech__Logoff.TabIndex = 45
        Me.buttTech__Logoff.Text = "Log off"
        Me.buttTech__Logoff.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(165, 335)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 15)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "~30 secs"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTech__Comments
        '
        Me.lblTech__Comments.ForeColor = System.Drawing.Color.Black
        Me.lblTech__Comments.Location = New System.Drawing.Point(101, 358)
        Me.lblTech__Comments.Name = "lblTech__Comments"
        Me.lblTech__Comments.Size = New System.Drawing.Size(108, 42)
        Me.lblTech__Comments.TabIndex = 44
        Me.lblTech__Comments.Text = "-"
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.DimGray
        Me.Label23.Location = New System.Drawing.Point(6, 357)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 15)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "Comment:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTech__AppVer
        '
        Me.lblTech__AppVer.ForeColor = System.Drawing.Color.Black
        Me.lblTech__AppVer.Location = New System.Drawing.Point(101, 341)
        Me.lblTech__AppVer.Name = "lblTech__AppVer"
        Me.lblTech__AppVer.Size = New System.Drawing.Size(108, 13)
        Me.lblTech__AppVer.TabIndex = 42
        Me.lblTech__AppVer.Text = "-"
        Me.lblTech__AppVer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.DimGray
        Me.Label28.Location = New System.Drawing.Point(6, 339)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(89, 15)
        Me.Label28.TabIndex = 41
        Me.Label28.Text = "App Version:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTech__Status
        '
        Me.lblTech__Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTech__Status.ForeColor = System.Drawing.Color.Black
        Me.lblTech__Status.Location = New System.Drawing.Point(101, 321)
        Me.lblTech__Status.Name = "lblTech__Status"
        Me.lblTech__Status.Size = New System.Drawing.Size(108, 13)
        Me.lblTech__Status.TabIndex = 40
        Me.lblTech__Status.Text = "-"
        Me.lblTech__Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(6, 321)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 15)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "Status:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttHide
        '
        Me.buttHide.BackgroundImage = My.Resources.cancel_16
        Me.buttHide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.buttHide.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttHide.Location = New System.Drawing.Point(198, -1)
        Me.buttHide.Name = "buttHide"
        Me.buttHide.Size = New System.Drawing.Size(16, 16)
        Me.buttHide.TabIndex = 37
        Me.buttHide.UseVisualStyleBackColor = True
        '
        'lblTech__Assigned
        '
        Me.lblTech__Assigned.ForeColor = System.Drawing.Color.Black
        Me.lblTech__Assigned.Location = New System.Drawing.Point(101, 303)
        Me.lblTech__Assigned.Name = "lblTech__Assigned"
        Me.lblTech__Assigned.Size = New System.Drawing.Size(108, 13)
        Me.lblTech__Assigned.TabIndex = 36
        Me.lblTech__Assigned.Text = "-"
        Me.lblTech__Assigned.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(6, 303)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 15)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "Jobs Assigned:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttClear
        '
        Me.buttClear.Location = New System.Drawing.Point(167, 402)
        Me.buttClear.Name = "buttClear"
        Me.buttClear.Size = New System.Drawing.Size(39, 38)
        Me.buttClear.TabIndex = 34
        Me.buttClear.Text = "Clear"
        Me.buttClear.UseVisualStyleBackColor = True
        '
        'buttTech_History
        '
        Me.buttTech_History.Location = New System.Drawing.Point(74, 421)
        Me.buttTech_History.Name = "buttTech_History"
        Me.buttTech_History.Size = New System.Drawing.Size(71, 19)
        Me.buttTech_History.TabIndex = 32
        Me.buttTech_History.Text = "Pull History"
        Me.buttTech_History.UseVisualStyleBackColor = True
        '
        'lblTech_Avg_Pings
        '
        Me.lblTech_Avg_Pings.ForeColor = System.Drawing.Color.Black
        Me.lblTech_Avg_Pings.Location = New System.Drawing.Point(101, 287)
        Me.lblTech_Avg_Pings.Name = "lblTech_Avg_Pings"
        Me.lblTech_Avg_Pings.Size = New System.Drawing.Size(108, 13)
        Me.lblTech_Avg_Pings.TabIndex = 31
        Me.lblTech_Avg_Pings.Text = "-"
        Me.lblTech_Avg_Pings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTech_Total_Pings
        '
        Me.lblTech_Total_Pings.ForeColor = System.Drawing.Color.Black
        Me.lblTech_Total_Pings.Location = New System.Drawing.Point(101, 269)
        Me.lblTech_Total_Pings.Name = "lblTech_Total_Pings"
        Me.lblTech_Total_Pings.Size = New System.Drawing.Size(108, 13)
        Me.lblTech_Total_Pings.TabIndex = 30
        Me.lblTech_Total_Pings.Text = "-"
        Me.lblTech_Total_Pings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTech_Last_Ping
        '
        Me.lblTech_Last_Ping.ForeColor = System.Drawing.Color.Black
        Me.lblTech_Last_Ping.Location = New System.Drawing.Point(101, 252)
        Me.lblTech_Last_Ping.Name = "lblTech_Last_Ping"
        Me.lblTech_Last_Ping.Size = New System.Drawing.Size(108, 13)
        Me.lblTech_Last_Ping.TabIndex = 29
        Me.lblTech_Last_Ping.Text = "-"
        Me.lblTech_Last_Ping.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(6, 285)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 15)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Avg Ping:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(6, 267)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(89, 15)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "Total Pings:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(6, 249)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 15)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Last Ping:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttZoom_To_Tech
        '
        Me.buttZoom_To_Tech.Location = New System.Drawing.Point(11, 402)
        Me.buttZoom_To_Tech.Name = "buttZoom_To_Tech"
        Me.buttZoom_To_Tech.Size = New System.Drawing.Size(58, 38)
        Me.buttZoom_To_Tech.TabIndex = 25
        Me.buttZoom_To_Tech.Text = "Center On Tech"
        Me.buttZoom_To_Tech.UseVisualStyleBackColor = True
        '
        'lblTech_GPS_Active
        '
        Me.lblTech_GPS_Active.ForeColor = System.Drawing.Color.Black
        Me.lblTech_GPS_Active.Location = New System.Drawing.Point(101, 227)
        Me.lblTech_GPS_Active.Name = "lblTech_GPS_Active"
        Me.lblTech_GPS_Active.Size = New System.Drawing.Size(108, 13)
        Me.lblTech_GPS_Active.TabIndex = 24
        Me.lblTech_GPS_Active.Text = "-"
        Me.lblTech_GPS_Active.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTech_DID
        '
        Me.lblTech_DID.ForeColor = System.Drawing.Color.Black
        Me.lblTech_DID.Location = New System.Drawing.Point(101, 210)
        Me.lblTech_DID.Name = "lblTech_DID"
        Me.lblTech_DID.Size = New System.Drawing.Size(108, 13)
        Me.lblTech_DID.TabIndex = 23
        Me.lblTech_DID.Text = "-"
        Me.lblTech_DID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTech_Email
        '
        Me.lblTech_Email.ForeColor = System.Drawing.Color.Black
        Me.lblTech_Email.Location = New System.Drawing.Point(101, 193)
        Me.lblTech_Email.Name = "lblTech_Email"
        Me.lblTech_Email.Size = New System.Drawing.Size(108, 13)
        Me.lblTech_Email.TabIndex = 22
        Me.lblTech_Email.Text = "-"
        Me.lblTech_Email.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTech_Email.Visible = False
        '
        'lblTech_WorkCell
        '
        Me.lblTech_WorkCell.ForeColor = System.Drawing.Color.Black
        Me.lblTech_WorkCell.Location = New System.Drawing.Point(101, 176)
        Me.lblTech_WorkCell.Name = "lblTech_WorkCell"
        Me.lblTech_WorkCell.Size = New System.Drawing.Size(108, 13)
        Me.lblTech_WorkCell.TabIndex = 21
        Me.lblTech_WorkCell.Text = "-"
        Me.lblTech_WorkCell.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTech_ID
        '
        Me.lblTech_ID.ForeColor = System.Drawing.Color.Black
        Me.lblTech_ID.Location = New System.Drawing.Point(101, 160)
        Me.lblTech_ID.Name = "lblTech_ID"
        Me.lblTech_ID.Size = New System.Drawing.Size(108, 13)
        Me.lblTech_ID.TabIndex = 20
        Me.lblTech_ID.Text = "-"
        Me.lblTech_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTech_Name
        '
        Me.lblTech_Name.ForeColor = System.Drawing.Color.Black
        Me.lblTech_Name.Location = New System.Drawing.Point(101, 145)
        Me.lblTech_Name.Name = "lblTech_Name"
        Me.lblTech_Name.Size = New System.Drawing.Size(108, 13)
        Me.lblTech_Name.TabIndex = 19
        Me.lblTech_Name.Text = "-"
        Me.lblTech_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(6, 226)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 15)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "GPS Activated:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(3, 209)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 14)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "GPS Device ID:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(22, 193)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Email:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(22, 177)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Work Cell:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(22, 161)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "ID:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pbVeh
        '
        Me.pbVeh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbVeh.Location = New System.Drawing.Point(85, 66)
        Me.pbVeh.Name = "pbVeh"
        Me.pbVeh.Size = New System.Drawing.Size(122, 76)
        Me.pbVeh.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbVeh.TabIndex = 13
        Me.pbVeh.TabStop = False
        '
        'pbHead
        '
        Me.pbHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbHead.Location = New System.Drawing.Point(6, 21)
        Me.pbHead.Name = "pbHead"
        Me.pbHead.Size = New System.Drawing.Size(76, 122)
        Me.pbHead.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbHead.TabIndex = 12
        Me.pbHead.TabStop = False
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(22, 145)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Name:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTechTitle
        '
        Me.lblTechTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTechTitle.Location = New System.Drawing.Point(85, 21)
        Me.lblTechTitle.Name = "lblTechTitle"
        Me.lblTechTitle.Size = New System.Drawing.Size(121, 43)
        Me.lblTechTitle.TabIndex = 0
        Me.lblTechTitle.Text = "Tech Name"
        Me.lblTechTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.AliceBlue
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(-1, -1)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(215, 16)
        Me.Label17.TabIndex = 38
        Me.Label17.Text = "Tech Details"
        '
        'buttOptions
        '
        Me.buttOptions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttOptions.Location = New System.Drawing.Point(3, 67)
        Me.buttOptions.Name = "buttOptions"
        Me.buttOptions.Size = New System.Drawing.Size(26, 26)
        Me.buttOptions.TabIndex = 7
        Me.buttOptions.Text = "O"
        Me.buttOptions.UseVisualStyleBackColor = False
        '
        'ElementHost1
        '
        Me.ElementHost1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ElementHost1.Location = New System.Drawing.Point(0, 0)
        Me.ElementHost1.Name = "ElementHost1"
        Me.ElementHost1.Size = New System.Drawing.Size(999, 614)
        Me.ElementHost1.TabIndex = 0
        Me.ElementHost1.Text = "ElementHost1"
        Me.ElementHost1.Child = Me.MapUserControl1
        '
        'cbAlwaysShowOnlineUsers
        '
        Me.cbAlwaysShowOnlineUsers.AutoCheck = False
        Me.cbAlwaysShowOnlineUsers.Location = New System.Drawing.Point(17, 193)
        Me.cbAlwaysShowOnlineUsers.Name = "cbAlwaysShowOnlineUsers"
        Me.cbAlwaysShowOnlineUsers.Size = New System.Drawing.Size(142, 40)
        Me.cbAlwaysShowOnlineUsers.TabIndex = 21
        Me.cbAlwaysShowOnlineUsers.Text = "Always keep online users displayed"
        Me.cbAlwaysShowOnlineUsers.UseVisualStyleBackColor = True
        '
        'frm_Live_Map
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1246, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = FILE_TAG
        Me.Text = "Live Map"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.pLocation.ResumeLayout(False)
        CType(Me.gxLocations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.gxGroups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pSettings.ResumeLayout(False)
        Me.pSettings.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pTechs.ResumeLayout(False)
        CType(Me.gxTechs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pGPS_Data.ResumeLayout(False)
        CType(Me.gxGPS_Points, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTechETAs.ResumeLayout(False)
        CType(Me.gxClosest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pDirect_Tech.ResumeLayout(False)
        CType(Me.gxDirect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pCallDetails.ResumeLayout(False)
        Me.pCallDetails.PerformLayout()
        Me.pTech.ResumeLayout(False)
        CType(Me.pbVeh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbHead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
