Partial Class frm_Map_Editor_v2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.gxZones = New Janus.Windows.GridEX.GridEX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbMap__Place_Centers = New System.Windows.Forms.RadioButton()
        Me.buttSet_Loc_Help = New System.Windows.Forms.Button()
        Me.buttHideMap = New System.Windows.Forms.Button()
        Me.buttAddNewZone = New System.Windows.Forms.Button()
        Me.buttSaveChanges = New System.Windows.Forms.Button()
        Me.cbSnap = New System.Windows.Forms.CheckBox()
        Me.buttMap__Update_Center = New System.Windows.Forms.Button()
        Me.buttMap__GotoCenter = New System.Windows.Forms.Button()
        Me.rbMap__Place_Titles = New System.Windows.Forms.RadioButton()
        Me.rbMap_EditPins = New System.Windows.Forms.RadioButton()
        Me.rbMap_Pan = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSelected_Zone = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ucMap = New WelroTra.ucMap_Edit()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpZone_List = New System.Windows.Forms.TabPage()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.buttPublishMap = New System.Windows.Forms.Button()
        Me.buttReplacePoly = New System.Windows.Forms.Button()
        Me.buttPasteZone = New System.Windows.Forms.Button()
        Me.buttCopyZone = New System.Windows.Forms.Button()
        Me.buttImportMap = New System.Windows.Forms.Button()
        Me.buttExportMap = New System.Windows.Forms.Button()
        Me.buttCopyMap = New System.Windows.Forms.Button()
        Me.buttDeleteZone = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblSendNow = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pSettings = New System.Windows.Forms.Panel()
        Me.cbInformational = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtOOAPayroll = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.txtLanmenix_AutoAssign = New System.Windows.Forms.TextBox()
        Me.cbLanmenix_AutoAssign = New System.Windows.Forms.CheckBox()
        Me.buttSubAreaOverride = New System.Windows.Forms.Button()
        Me.lvAccount_Rules = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cbNo_Coverage = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtETA_Override_Max = New System.Windows.Forms.TextBox()
        Me.buttAccount_Rules = New System.Windows.Forms.Button()
        Me.buttServices_Excluded = New System.Windows.Forms.Button()
        Me.lblServices_Excluded_Values = New System.Windows.Forms.Label()
        Me.buttDeletePoly = New System.Windows.Forms.Button()
        Me.cmbAutoChangeToLoc = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbLocksmith_Only = New System.Windows.Forms.CheckBox()
        Me.txtETA_Override_Min = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblAccount_Details = New System.Windows.Forms.Label()
        Me.cbSubArea_Pricing = New System.Windows.Forms.CheckBox()
        Me.buttRename_Zone = New System.Windows.Forms.Button()
        Me.buttZoneColor = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMessage_To_Dispatch = New System.Windows.Forms.TextBox()
        Me.txtAddedPrice = New System.Windows.Forms.TextBox()
        Me.txtAddedETA = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.buttAddPoly = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.buttExport_Json = New System.Windows.Forms.Button()
        Me.buttImport_Json = New System.Windows.Forms.Button()
        CType(Me.gxZones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpZone_List.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'gxZones
        '
        Me.gxZones.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxZones.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxZones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxZones.FrozenColumns = 1
        Me.gxZones.GroupByBoxVisible = False
        Me.gxZones.Location = New System.Drawing.Point(3, 3)
        Me.gxZones.Name = "gxZones"
        Me.gxZones.Size = New System.Drawing.Size(187, 585)
        Me.gxZones.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbMap__Place_Centers)
        Me.Panel2.Controls.Add(Me.buttSet_Loc_Help)
        Me.Panel2.Controls.Add(Me.buttHideMap)
        Me.Panel2.Controls.Add(Me.buttAddNewZone)
        Me.Panel2.Controls.Add(Me.buttSaveChanges)
        Me.Panel2.Controls.Add(Me.cbSnap)
        Me.Panel2.Controls.Add(Me.buttMap__Update_Center)
        Me.Panel2.Controls.Add(Me.buttMap__GotoCenter)
        Me.Panel2.Controls.Add(Me.rbMap__Place_Titles)
        Me.Panel2.Controls.Add(Me.rbMap_EditPins)
        Me.Panel2.Controls.Add(Me.rbMap_Pan)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(993, 71)
        Me.Panel2.TabIndex = 1
        '
        'rbMap__Place_Centers
        '
        Me.rbMap__Place_Centers.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbMap__Place_Centers.Location = New System.Drawing.Point(171, 16)
        Me.rbMap__Place_Centers.Name = "rbMap__Place_Centers"
        Me.rbMap__Place_Centers.Size = New System.Drawing.Size(88, 44)
        Me.rbMap__Place_Centers.TabIndex = 15
        Me.rbMap__Place_Centers.Text = "Place Center Points"
        Me.rbMap__Place_Centers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbMap__Place_Centers.UseVisualStyleBackColor = True
        '
        'buttSet_Loc_Help
        '
        Me.buttSet_Loc_Help.Location = New System.Drawing.Point(258, 16)
        Me.buttSet_Loc_Help.Name = "buttSet_Loc_Help"
        Me.buttSet_Loc_Help.Size = New System.Drawing.Size(18, 44)
        Me.buttSet_Loc_Help.TabIndex = 14
        Me.buttSet_Loc_Help.Text = "?"
        Me.buttSet_Loc_Help.UseVisualStyleBackColor = False
        '
        'buttHideMap
        '
        Me.buttHideMap.Location = New System.Drawing.Point(512, 16)
        Me.buttHideMap.Name = "buttHideMap"
        Me.buttHideMap.Size = New System.Drawing.Size(68, 44)
        Me.buttHideMap.TabIndex = 12
        Me.buttHideMap.Text = "Hide Map"
        Me.buttHideMap.UseVisualStyleBackColor = False
        '
        'buttAddNewZone
        '
        Me.buttAddNewZone.Location = New System.Drawing.Point(586, 16)
        Me.buttAddNewZone.Name = "buttAddNewZone"
        Me.buttAddNewZone.Size = New System.Drawing.Size(68, 44)
        Me.buttAddNewZone.TabIndex = 10
        Me.buttAddNewZone.Text = "Add New Zone"
        Me.buttAddNewZone.UseVisualStyleBackColor = False
        '
        'buttSaveChanges
        '
        Me.buttSaveChanges.BackColor = System.Drawing.Color.MintCream
        Me.buttSaveChanges.Enabled = False
        Me.buttSaveChanges.Location = New System.Drawing.Point(660, 16)
        Me.buttSaveChanges.Name = "buttSaveChanges"
        Me.buttSaveChanges.Size = New System.Drawing.Size(132, 44)
        Me.buttSaveChanges.TabIndex = 9
        Me.buttSaveChanges.Text = "Save Changes"
        Me.buttSaveChanges.UseVisualStyleBackColor = False
        '
        'cbSnap
        '
        Me.cbSnap.AutoSize = True
        Me.cbSnap.Checked = True
        Me.cbSnap.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSnap.Location = New System.Drawing.Point(278, 43)
        Me.cbSnap.Name = "cbSnap"
        Me.cbSnap.Size = New System.Drawing.Size(51, 17)
        Me.cbSnap.TabIndex = 8
        Me.cbSnap.Text = "Snap"
        Me.cbSnap.UseVisualStyleBackColor = True
        '
        'buttMap__Update_Center
        '
        Me.buttMap__Update_Center.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttMap__Update_Center.Location = New System.Drawing.Point(797, 16)
        Me.buttMap__Update_Center.Name = "buttMap__Update_Center"
        Me.buttMap__Update_Center.Size = New System.Drawing.Size(109, 44)
        Me.buttMap__Update_Center.TabIndex = 7
        Me.buttMap__Update_Center.Text = "Update Map Center and Zoom Level"
        Me.buttMap__Update_Center.UseVisualStyleBackColor = True
        '
        'buttMap__GotoCenter
        '
        Me.buttMap__GotoCenter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttMap__GotoCenter.Location = New System.Drawing.Point(912, 16)
        Me.buttMap__GotoCenter.Name = "buttMap__GotoCenter"
        Me.buttMap__GotoCenter.Size = New System.Drawing.Size(75, 44)
        Me.buttMap__GotoCenter.TabIndex = 6
        Me.buttMap__GotoCenter.Text = "Goto Center"
        Me.buttMap__GotoCenter.UseVisualStyleBackColor = True
        '
        'rbMap__Place_Titles
        '
        Me.rbMap__Place_Titles.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbMap__Place_Titles.Location = New System.Drawing.Point(118, 16)
        Me.rbMap__Place_Titles.Name = "rbMap__Place_Titles"
        Me.rbMap__Place_Titles.Size = New System.Drawing.Size(54, 44)
        Me.rbMap__Place_Titles.TabIndex = 3
        Me.rbMap__Place_Titles.Text = "Place Title(s)"
        Me.rbMap__Place_Titles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbMap__Place_Titles.UseVisualStyleBackColor = True
        '
        'rbMap_EditPins
        '
        Me.rbMap_EditPins.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbMap_EditPins.Location = New System.Drawing.Point(65, 16)
        Me.rbMap_EditPins.Name = "rbMap_EditPins"
        Me.rbMap_EditPins.Size = New System.Drawing.Size(54, 44)
        Me.rbMap_EditPins.TabIndex = 2
        Me.rbMap_EditPins.Text = "Edit Pins"
        Me.rbMap_EditPins.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbMap_EditPins.UseVisualStyleBackColor = True
        '
        'rbMap_Pan
        '
        Me.rbMap_Pan.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbMap_Pan.Checked = True
        Me.rbMap_Pan.Location = New System.Drawing.Point(12, 16)
        Me.rbMap_Pan.Name = "rbMap_Pan"
        Me.rbMap_Pan.Size = New System.Drawing.Size(54, 44)
        Me.rbMap_Pan.TabIndex = 1
        Me.rbMap_Pan.TabStop = True
        Me.rbMap_Pan.Text = "Pan"
        Me.rbMap_Pan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbMap_Pan.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.WelroTra.My.Resources.Resources.mapedit_mouse
        Me.PictureBox1.Location = New System.Drawing.Point(294, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(107, 68)
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.WelroTra.My.Resources.Resources.mapeditkeys
        Me.PictureBox2.Location = New System.Drawing.Point(394, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(112, 68)
        Me.PictureBox2.TabIndex = 17
        Me.PictureBox2.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(7, 296)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 222)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Mouse Left: Pan Screen and Select Zone" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mouse Right: Create Pin and Place Zon" &
    "e Titles" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hold Control and Mouse Right: Move Pin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hold Shift and Mouse Right: Delete Pin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblSelected_Zone
        '
        Me.lblSelected_Zone.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSelected_Zone.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelected_Zone.Location = New System.Drawing.Point(0, 0)
        Me.lblSelected_Zone.Name = "lblSelected_Zone"
        Me.lblSelected_Zone.Size = New System.Drawing.Size(296, 34)
        Me.lblSelected_Zone.TabIndex = 0
        Me.lblSelected_Zone.Text = "Select a Zone"
        Me.lblSelected_Zone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 71)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ucMap)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pSettings)
        Me.SplitContainer1.Size = New System.Drawing.Size(993, 635)
        Me.SplitContainer1.SplitterDistance = 492
        Me.SplitContainer1.TabIndex = 3
        '
        'ucMap
        '
        Me.ucMap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ucMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucMap.Location = New System.Drawing.Point(0, 0)
        Me.ucMap.Name = "ucMap"
        Me.ucMap.Size = New System.Drawing.Size(492, 635)
        Me.ucMap.TabIndex = 2
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpZone_List)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(296, 0)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(201, 635)
        Me.TabControl1.TabIndex = 0
        '
        'tpZone_List
        '
        Me.tpZone_List.Controls.Add(Me.gxZones)
        Me.tpZone_List.Location = New System.Drawing.Point(4, 40)
        Me.tpZone_List.Name = "tpZone_List"
        Me.tpZone_List.Padding = New System.Windows.Forms.Padding(3)
        Me.tpZone_List.Size = New System.Drawing.Size(193, 591)
        Me.tpZone_List.TabIndex = 0
        Me.tpZone_List.Text = "Zone List"
        Me.tpZone_List.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.buttImport_Json)
        Me.TabPage1.Controls.Add(Me.buttExport_Json)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.buttPublishMap)
        Me.TabPage1.Controls.Add(Me.buttReplacePoly)
        Me.TabPage1.Controls.Add(Me.buttPasteZone)
        Me.TabPage1.Controls.Add(Me.buttCopyZone)
        Me.TabPage1.Controls.Add(Me.buttImportMap)
        Me.TabPage1.Controls.Add(Me.buttExportMap)
        Me.TabPage1.Controls.Add(Me.buttCopyMap)
        Me.TabPage1.Controls.Add(Me.buttDeleteZone)
        Me.TabPage1.Location = New System.Drawing.Point(4, 40)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(193, 591)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Advanced Options"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.Location = New System.Drawing.Point(6, 483)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(168, 90)
        Me.Label21.TabIndex = 62
        Me.Label21.Text = "This will force all dispatchers to update this maps instantly.  You can only run " &
    "this once every 30 mins.  Otherwise it will take up to 8 hours before propagating" &
    " to all dispatchers."
        '
        'buttPublishMap
        '
        Me.buttPublishMap.Location = New System.Drawing.Point(6, 437)
        Me.buttPublishMap.Name = "buttPublishMap"
        Me.buttPublishMap.Size = New System.Drawing.Size(168, 43)
        Me.buttPublishMap.TabIndex = 61
        Me.buttPublishMap.Text = "Publish Map"
        Me.buttPublishMap.UseVisualStyleBackColor = True
        '
        'buttReplacePoly
        '
        Me.buttReplacePoly.Location = New System.Drawing.Point(6, 359)
        Me.buttReplacePoly.Name = "buttReplacePoly"
        Me.buttReplacePoly.Size = New System.Drawing.Size(168, 43)
        Me.buttReplacePoly.TabIndex = 60
        Me.buttReplacePoly.Text = "Replace Selected with Copied"
        Me.buttReplacePoly.UseVisualStyleBackColor = True
        '
        'buttPasteZone
        '
        Me.buttPasteZone.Location = New System.Drawing.Point(6, 314)
        Me.buttPasteZone.Name = "buttPasteZone"
        Me.buttPasteZone.Size = New System.Drawing.Size(168, 43)
        Me.buttPasteZone.TabIndex = 59
        Me.buttPasteZone.Text = "Insert Copied Poly"
        Me.buttPasteZone.UseVisualStyleBackColor = True
        '
        'buttCopyZone
        '
        Me.buttCopyZone.Location = New System.Drawing.Point(6, 265)
        Me.buttCopyZone.Name = "buttCopyZone"
        Me.buttCopyZone.Size = New System.Drawing.Size(168, 43)
        Me.buttCopyZone.TabIndex = 58
        Me.buttCopyZone.Text = "Copy Selected Poly"
        Me.buttCopyZone.UseVisualStyleBackColor = True
        '
        'buttImportMap
        '
        Me.buttImportMap.Location = New System.Drawing.Point(6, 180)
        Me.buttImportMap.Name = "buttImportMap"
        Me.buttImportMap.Size = New System.Drawing.Size(148, 43)
        Me.buttImportMap.TabIndex = 57
        Me.buttImportMap.Text = "Import Map"
        Me.buttImportMap.UseVisualStyleBackColor = True
        '
        'buttExportMap
        '
        Me.buttExportMap.Location = New System.Drawing.Point(6, 131)
        Me.buttExportMap.Name = "buttExportMap"
        Me.buttExportMap.Size = New System.Drawing.Size(148, 43)
        Me.buttExportMap.TabIndex = 56
        Me.buttExportMap.Text = "Export Map"
        Me.buttExportMap.UseVisualStyleBackColor = True
        '
        'buttCopyMap
        '
        Me.buttCopyMap.Location = New System.Drawing.Point(6, 79)
        Me.buttCopyMap.Name = "buttCopyMap"
        Me.buttCopyMap.Size = New System.Drawing.Size(168, 43)
        Me.buttCopyMap.TabIndex = 50
        Me.buttCopyMap.Text = "Copy Map"
        Me.buttCopyMap.UseVisualStyleBackColor = True
        '
        'buttDeleteZone
        '
        Me.buttDeleteZone.BackColor = System.Drawing.Color.Snow
        Me.buttDeleteZone.Enabled = False
        Me.buttDeleteZone.Location = New System.Drawing.Point(6, 26)
        Me.buttDeleteZone.Name = "buttDeleteZone"
        Me.buttDeleteZone.Size = New System.Drawing.Size(168, 43)
        Me.buttDeleteZone.TabIndex = 49
        Me.buttDeleteZone.Text = "Delete Zone"
        Me.buttDeleteZone.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.lblSendNow)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 40)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(193, 591)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Help/Tips"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(9, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(133, 23)
        Me.Label14.TabIndex = 56
        Me.Label14.Text = "Instructions"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 168)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(170, 85)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = "*Sub Area Override: Your Zone Price Adjustment becomes the minimum.  If your Sub " &
    "Area pricing is equal or higher than your Zone Price, the Sub Area price will be " &
    "used instead."
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(6, 117)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(170, 31)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "*Zones can not have less than 3 points"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(9, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(170, 23)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "FAQ/Recommendations"
        '
        'lblSendNow
        '
        Me.lblSendNow.Location = New System.Drawing.Point(7, 53)
        Me.lblSendNow.Name = "lblSendNow"
        Me.lblSendNow.Size = New System.Drawing.Size(170, 28)
        Me.lblSendNow.TabIndex = 51
        Me.lblSendNow.Text = "*New changes take up to 8 hours before everyone sees them."
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(7, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(170, 22)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "*Never overlap zones"
        '
        'pSettings
        '
        Me.pSettings.Controls.Add(Me.cbInformational)
        Me.pSettings.Controls.Add(Me.Label20)
        Me.pSettings.Controls.Add(Me.txtOOAPayroll)
        Me.pSettings.Controls.Add(Me.Label18)
        Me.pSettings.Controls.Add(Me.Label19)
        Me.pSettings.Controls.Add(Me.Label16)
        Me.pSettings.Controls.Add(Me.Label103)
        Me.pSettings.Controls.Add(Me.txtLanmenix_AutoAssign)
        Me.pSettings.Controls.Add(Me.cbLanmenix_AutoAssign)
        Me.pSettings.Controls.Add(Me.buttSubAreaOverride)
        Me.pSettings.Controls.Add(Me.lvAccount_Rules)
        Me.pSettings.Controls.Add(Me.cbNo_Coverage)
        Me.pSettings.Controls.Add(Me.Label6)
        Me.pSettings.Controls.Add(Me.Label2)
        Me.pSettings.Controls.Add(Me.txtETA_Override_Max)
        Me.pSettings.Controls.Add(Me.buttAccount_Rules)
        Me.pSettings.Controls.Add(Me.buttServices_Excluded)
        Me.pSettings.Controls.Add(Me.lblServices_Excluded_Values)
        Me.pSettings.Controls.Add(Me.buttDeletePoly)
        Me.pSettings.Controls.Add(Me.cmbAutoChangeToLoc)
        Me.pSettings.Controls.Add(Me.Label4)
        Me.pSettings.Controls.Add(Me.cbLocksmith_Only)
        Me.pSettings.Controls.Add(Me.txtETA_Override_Min)
        Me.pSettings.Controls.Add(Me.Label12)
        Me.pSettings.Controls.Add(Me.lblAccount_Details)
        Me.pSettings.Controls.Add(Me.cbSubArea_Pricing)
        Me.pSettings.Controls.Add(Me.buttRename_Zone)
        Me.pSettings.Controls.Add(Me.buttZoneColor)
        Me.pSettings.Controls.Add(Me.Label3)
        Me.pSettings.Controls.Add(Me.txtMessage_To_Dispatch)
        Me.pSettings.Controls.Add(Me.lblSelected_Zone)
        Me.pSettings.Controls.Add(Me.txtAddedPrice)
        Me.pSettings.Controls.Add(Me.txtAddedETA)
        Me.pSettings.Controls.Add(Me.Label9)
        Me.pSettings.Controls.Add(Me.Label11)
        Me.pSettings.Controls.Add(Me.buttAddPoly)
        Me.pSettings.Controls.Add(Me.Label5)
        Me.pSettings.Controls.Add(Me.Label15)
        Me.pSettings.Controls.Add(Me.Label17)
        Me.pSettings.Dock = System.Windows.Forms.DockStyle.Left
        Me.pSettings.Location = New System.Drawing.Point(0, 0)
        Me.pSettings.Name = "pSettings"
        Me.pSettings.Size = New System.Drawing.Size(296, 635)
        Me.pSettings.TabIndex = 1
        '
        'cbInformational
        '
        Me.cbInformational.AutoSize = True
        Me.cbInformational.Location = New System.Drawing.Point(190, 339)
        Me.cbInformational.Name = "cbInformational"
        Me.cbInformational.Size = New System.Drawing.Size(86, 43)
        Me.cbInformational.TabIndex = 202
        Me.cbInformational.Text = "Zone is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Informational" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Only"
        Me.cbInformational.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(150, 208)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(134, 40)
        Me.Label20.TabIndex = 201
        Me.Label20.Text = "*Not included in Quote, only passes to payroll"
        '
        'txtOOAPayroll
        '
        Me.txtOOAPayroll.Location = New System.Drawing.Point(153, 185)
        Me.txtOOAPayroll.Name = "txtOOAPayroll"
        Me.txtOOAPayroll.Size = New System.Drawing.Size(61, 20)
        Me.txtOOAPayroll.TabIndex = 198
        Me.txtOOAPayroll.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(150, 172)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 13)
        Me.Label18.TabIndex = 199
        Me.Label18.Text = "Payroll OOA"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(216, 188)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 13)
        Me.Label19.TabIndex = 200
        Me.Label19.Text = "currency"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(14, 172)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 196
        Me.Label16.Text = "Lanmenix"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.ForeColor = System.Drawing.Color.DimGray
        Me.Label103.Location = New System.Drawing.Point(55, 205)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(28, 13)
        Me.Label103.TabIndex = 195
        Me.Label103.Text = "mins"
        '
        'txtLanmenix_AutoAssign
        '
        Me.txtLanmenix_AutoAssign.Enabled = False
        Me.txtLanmenix_AutoAssign.Location = New System.Drawing.Point(15, 202)
        Me.txtLanmenix_AutoAssign.Name = "txtLanmenix_AutoAssign"
        Me.txtLanmenix_AutoAssign.Size = New System.Drawing.Size(40, 20)
        Me.txtLanmenix_AutoAssign.TabIndex = 194
        '
        'cbLanmenix_AutoAssign
        '
        Me.cbLanmenix_AutoAssign.AutoCheck = False
        Me.cbLanmenix_AutoAssign.AutoSize = True
        Me.cbLanmenix_AutoAssign.Location = New System.Drawing.Point(15, 185)
        Me.cbLanmenix_AutoAssign.Name = "cbLanmenix_AutoAssign"
        Me.cbLanmenix_AutoAssign.Size = New System.Drawing.Size(105, 17)
        Me.cbLanmenix_AutoAssign.TabIndex = 193
        Me.cbLanmenix_AutoAssign.Text = "Auto assign after"
        Me.cbLanmenix_AutoAssign.UseVisualStyleBackColor = True
        '
        'buttSubAreaOverride
        '
        Me.buttSubAreaOverride.Location = New System.Drawing.Point(142, 339)
        Me.buttSubAreaOverride.Name = "buttSubAreaOverride"
        Me.buttSubAreaOverride.Size = New System.Drawing.Size(17, 23)
        Me.buttSubAreaOverride.TabIndex = 73
        Me.buttSubAreaOverride.Text = "?"
        Me.buttSubAreaOverride.UseVisualStyleBackColor = True
        '
        'lvAccount_Rules
        '
        Me.lvAccount_Rules.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvAccount_Rules.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvAccount_Rules.GridLines = True
        Me.lvAccount_Rules.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvAccount_Rules.HideSelection = False
        Me.lvAccount_Rules.Location = New System.Drawing.Point(8, 563)
        Me.lvAccount_Rules.Name = "lvAccount_Rules"
        Me.lvAccount_Rules.Size = New System.Drawing.Size(282, 68)
        Me.lvAccount_Rules.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvAccount_Rules.TabIndex = 72
        Me.lvAccount_Rules.UseCompatibleStateImageBehavior = False
        Me.lvAccount_Rules.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Account"
        Me.ColumnHeader1.Width = 116
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Rule"
        Me.ColumnHeader2.Width = 120
        '
        'cbNo_Coverage
        '
        Me.cbNo_Coverage.AutoSize = True
        Me.cbNo_Coverage.Location = New System.Drawing.Point(22, 366)
        Me.cbNo_Coverage.Name = "cbNo_Coverage"
        Me.cbNo_Coverage.Size = New System.Drawing.Size(116, 17)
        Me.cbNo_Coverage.TabIndex = 71
        Me.cbNo_Coverage.Text = "No Coverage/Calls"
        Me.cbNo_Coverage.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(150, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 40)
        Me.Label6.TabIndex = 70
        Me.Label6.Text = "*Only use 1 box if you only need to show a single number"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(211, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 13)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "to"
        '
        'txtETA_Override_Max
        '
        Me.txtETA_Override_Max.Location = New System.Drawing.Point(235, 105)
        Me.txtETA_Override_Max.Name = "txtETA_Override_Max"
        Me.txtETA_Override_Max.Size = New System.Drawing.Size(49, 20)
        Me.txtETA_Override_Max.TabIndex = 68
        Me.txtETA_Override_Max.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'buttAccount_Rules
        '
        Me.buttAccount_Rules.Location = New System.Drawing.Point(8, 523)
        Me.buttAccount_Rules.Name = "buttAccount_Rules"
        Me.buttAccount_Rules.Size = New System.Drawing.Size(206, 23)
        Me.buttAccount_Rules.TabIndex = 67
        Me.buttAccount_Rules.Text = "Modify Account Rules"
        Me.buttAccount_Rules.UseVisualStyleBackColor = True
        '
        'buttServices_Excluded
        '
        Me.buttServices_Excluded.Location = New System.Drawing.Point(7, 411)
        Me.buttServices_Excluded.Name = "buttServices_Excluded"
        Me.buttServices_Excluded.Size = New System.Drawing.Size(184, 23)
        Me.buttServices_Excluded.TabIndex = 66
        Me.buttServices_Excluded.Text = "Services Excluded"
        Me.buttServices_Excluded.UseVisualStyleBackColor = True
        '
        'lblServices_Excluded_Values
        '
        Me.lblServices_Excluded_Values.Location = New System.Drawing.Point(14, 437)
        Me.lblServices_Excluded_Values.Name = "lblServices_Excluded_Values"
        Me.lblServices_Excluded_Values.Size = New System.Drawing.Size(276, 40)
        Me.lblServices_Excluded_Values.TabIndex = 65
        Me.lblServices_Excluded_Values.Text = "Select a Zone"
        '
        'buttDeletePoly
        '
        Me.buttDeletePoly.Enabled = False
        Me.buttDeletePoly.Location = New System.Drawing.Point(98, 60)
        Me.buttDeletePoly.Name = "buttDeletePoly"
        Me.buttDeletePoly.Size = New System.Drawing.Size(93, 23)
        Me.buttDeletePoly.TabIndex = 62
        Me.buttDeletePoly.Text = "Delete Poly"
        Me.buttDeletePoly.UseVisualStyleBackColor = True
        '
        'cmbAutoChangeToLoc
        '
        Me.cmbAutoChangeToLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAutoChangeToLoc.FormattingEnabled = True
        Me.cmbAutoChangeToLoc.Location = New System.Drawing.Point(7, 496)
        Me.cmbAutoChangeToLoc.Name = "cmbAutoChangeToLoc"
        Me.cmbAutoChangeToLoc.Size = New System.Drawing.Size(283, 21)
        Me.cmbAutoChangeToLoc.Sorted = True
        Me.cmbAutoChangeToLoc.TabIndex = 61
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 483)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 13)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "Auto Change to Location"
        '
        'cbLocksmith_Only
        '
        Me.cbLocksmith_Only.AutoSize = True
        Me.cbLocksmith_Only.Location = New System.Drawing.Point(22, 390)
        Me.cbLocksmith_Only.Name = "cbLocksmith_Only"
        Me.cbLocksmith_Only.Size = New System.Drawing.Size(123, 17)
        Me.cbLocksmith_Only.TabIndex = 58
        Me.cbLocksmith_Only.Text = "Locksmith Calls Only"
        Me.cbLocksmith_Only.UseVisualStyleBackColor = True
        '
        'txtETA_Override_Min
        '
        Me.txtETA_Override_Min.Location = New System.Drawing.Point(151, 105)
        Me.txtETA_Override_Min.Name = "txtETA_Override_Min"
        Me.txtETA_Override_Min.Size = New System.Drawing.Size(49, 20)
        Me.txtETA_Override_Min.TabIndex = 54
        Me.txtETA_Override_Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(188, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 13)
        Me.Label12.TabIndex = 55
        Me.Label12.Text = "ETA Override"
        '
        'lblAccount_Details
        '
        Me.lblAccount_Details.Location = New System.Drawing.Point(14, 547)
        Me.lblAccount_Details.Name = "lblAccount_Details"
        Me.lblAccount_Details.Size = New System.Drawing.Size(169, 14)
        Me.lblAccount_Details.TabIndex = 53
        Me.lblAccount_Details.Text = "Account Rules"
        '
        'cbSubArea_Pricing
        '
        Me.cbSubArea_Pricing.Location = New System.Drawing.Point(22, 334)
        Me.cbSubArea_Pricing.Name = "cbSubArea_Pricing"
        Me.cbSubArea_Pricing.Size = New System.Drawing.Size(162, 30)
        Me.cbSubArea_Pricing.TabIndex = 52
        Me.cbSubArea_Pricing.Text = "Sub Area Override**"
        Me.cbSubArea_Pricing.UseVisualStyleBackColor = True
        '
        'buttRename_Zone
        '
        Me.buttRename_Zone.Location = New System.Drawing.Point(190, 38)
        Me.buttRename_Zone.Name = "buttRename_Zone"
        Me.buttRename_Zone.Size = New System.Drawing.Size(93, 23)
        Me.buttRename_Zone.TabIndex = 51
        Me.buttRename_Zone.Text = "Rename Zone"
        Me.buttRename_Zone.UseVisualStyleBackColor = True
        '
        'buttZoneColor
        '
        Me.buttZoneColor.Location = New System.Drawing.Point(6, 38)
        Me.buttZoneColor.Name = "buttZoneColor"
        Me.buttZoneColor.Size = New System.Drawing.Size(93, 23)
        Me.buttZoneColor.TabIndex = 49
        Me.buttZoneColor.Text = "Zone Color"
        Me.buttZoneColor.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 244)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 13)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Message to Dispatch"
        '
        'txtMessage_To_Dispatch
        '
        Me.txtMessage_To_Dispatch.Location = New System.Drawing.Point(7, 257)
        Me.txtMessage_To_Dispatch.MaxLength = 500
        Me.txtMessage_To_Dispatch.Multiline = True
        Me.txtMessage_To_Dispatch.Name = "txtMessage_To_Dispatch"
        Me.txtMessage_To_Dispatch.Size = New System.Drawing.Size(283, 71)
        Me.txtMessage_To_Dispatch.TabIndex = 47
        '
        'txtAddedPrice
        '
        Me.txtAddedPrice.Location = New System.Drawing.Point(15, 147)
        Me.txtAddedPrice.Name = "txtAddedPrice"
        Me.txtAddedPrice.Size = New System.Drawing.Size(61, 20)
        Me.txtAddedPrice.TabIndex = 45
        Me.txtAddedPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAddedETA
        '
        Me.txtAddedETA.Location = New System.Drawing.Point(17, 106)
        Me.txtAddedETA.Name = "txtAddedETA"
        Me.txtAddedETA.Size = New System.Drawing.Size(49, 20)
        Me.txtAddedETA.TabIndex = 43
        Me.txtAddedETA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 92)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 13)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "ETA Adjustment"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 134)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 13)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Price Adjustment"
        '
        'buttAddPoly
        '
        Me.buttAddPoly.Location = New System.Drawing.Point(98, 38)
        Me.buttAddPoly.Name = "buttAddPoly"
        Me.buttAddPoly.Size = New System.Drawing.Size(93, 23)
        Me.buttAddPoly.TabIndex = 50
        Me.buttAddPoly.Text = "Add Poly"
        Me.buttAddPoly.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(68, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 63
        Me.Label5.Text = "mins"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(78, 150)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 13)
        Me.Label15.TabIndex = 64
        Me.Label15.Text = "currency"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(14, 222)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 13)
        Me.Label17.TabIndex = 197
        Me.Label17.Text = "30 min limit"
        '
        'buttExport_Json
        '
        Me.buttExport_Json.Location = New System.Drawing.Point(152, 132)
        Me.buttExport_Json.Name = "buttExport_Json"
        Me.buttExport_Json.Size = New System.Drawing.Size(22, 43)
        Me.buttExport_Json.TabIndex = 63
        Me.buttExport_Json.Text = "J"
        Me.buttExport_Json.UseVisualStyleBackColor = True
        '
        'buttImport_Json
        '
        Me.buttImport_Json.Location = New System.Drawing.Point(152, 180)
        Me.buttImport_Json.Name = "buttImport_Json"
        Me.buttImport_Json.Size = New System.Drawing.Size(22, 43)
        Me.buttImport_Json.TabIndex = 64
        Me.buttImport_Json.Text = "J"
        Me.buttImport_Json.UseVisualStyleBackColor = True
        '
        'frm_Map_Editor_v2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 706)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = FILE_TAG
        Me.Text = "Zone Editor"
        CType(Me.gxZones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpZone_List.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pSettings.ResumeLayout(False)
        Me.pSettings.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
