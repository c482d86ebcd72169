<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Map_Editor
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
        Me.gxZones = New Janus.Windows.GridEX.GridEX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.buttAddNewZone = New System.Windows.Forms.Button()
        Me.buttSaveChanges = New System.Windows.Forms.Button()
        Me.cbSnap = New System.Windows.Forms.CheckBox()
        Me.buttMap__Update_Center = New System.Windows.Forms.Button()
        Me.buttMap__GotoCenter = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbMap__Place_Titles = New System.Windows.Forms.RadioButton()
        Me.rbMap_EditPins = New System.Windows.Forms.RadioButton()
        Me.rbMap_Pan = New System.Windows.Forms.RadioButton()
        Me.lblSelected_Zone = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpZone_List = New System.Windows.Forms.TabPage()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblSendNow = New System.Windows.Forms.Label()
        Me.buttImportMap = New System.Windows.Forms.Button()
        Me.buttExportMap = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.buttCopyMap = New System.Windows.Forms.Button()
        Me.buttDeleteZone = New System.Windows.Forms.Button()
        Me.pSettings = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.buttZoneColor = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMessage_To_Dispatch = New System.Windows.Forms.TextBox()
        Me.txtAddedPrice = New System.Windows.Forms.TextBox()
        Me.txtAddedETA = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbNoAccount = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtpLS_End = New System.Windows.Forms.DateTimePicker()
        Me.dtpLS_Start = New System.Windows.Forms.DateTimePicker()
        Me.cbNoCore = New System.Windows.Forms.CheckBox()
        Me.cbNoLocksmith = New System.Windows.Forms.CheckBox()
        Me.cbNoPick = New System.Windows.Forms.CheckBox()
        Me.dtpCore_Start = New System.Windows.Forms.DateTimePicker()
        Me.dtpCore_End = New System.Windows.Forms.DateTimePicker()
        Me.cbTimeRange1 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbTimeRange2 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.buttRename_Zone = New System.Windows.Forms.Button()
        Me.ucMap = New WelroTra.ucMap_Edit()
        Me.buttHideMap = New System.Windows.Forms.Button()
        CType(Me.gxZones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpZone_List.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pSettings.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gxZones
        '
        Me.gxZones.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxZones.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxZones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxZones.FrozenColumns = 1
        Me.gxZones.GroupByBoxVisible = False
        Me.gxZones.Location = New System.Drawing.Point(3, 3)
        Me.gxZones.Name = "gxZones"
        Me.gxZones.Size = New System.Drawing.Size(176, 567)
        Me.gxZones.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.buttHideMap)
        Me.Panel2.Controls.Add(Me.buttAddNewZone)
        Me.Panel2.Controls.Add(Me.buttSaveChanges)
        Me.Panel2.Controls.Add(Me.cbSnap)
        Me.Panel2.Controls.Add(Me.buttMap__Update_Center)
        Me.Panel2.Controls.Add(Me.buttMap__GotoCenter)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.rbMap__Place_Titles)
        Me.Panel2.Controls.Add(Me.rbMap_EditPins)
        Me.Panel2.Controls.Add(Me.rbMap_Pan)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(993, 71)
        Me.Panel2.TabIndex = 1
        '
        'buttAddNewZone
        '
        Me.buttAddNewZone.Location = New System.Drawing.Point(623, 16)
        Me.buttAddNewZone.Name = "buttAddNewZone"
        Me.buttAddNewZone.Size = New System.Drawing.Size(132, 44)
        Me.buttAddNewZone.TabIndex = 10
        Me.buttAddNewZone.Text = "Add New Zone"
        Me.buttAddNewZone.UseVisualStyleBackColor = False
        '
        'buttSaveChanges
        '
        Me.buttSaveChanges.BackColor = System.Drawing.Color.MintCream
        Me.buttSaveChanges.Enabled = False
        Me.buttSaveChanges.Location = New System.Drawing.Point(485, 16)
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
        Me.cbSnap.Location = New System.Drawing.Point(178, 16)
        Me.cbSnap.Name = "cbSnap"
        Me.cbSnap.Size = New System.Drawing.Size(51, 17)
        Me.cbSnap.TabIndex = 8
        Me.cbSnap.Text = "Snap"
        Me.cbSnap.UseVisualStyleBackColor = True
        '
        'buttMap__Update_Center
        '
        Me.buttMap__Update_Center.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttMap__Update_Center.Location = New System.Drawing.Point(805, 16)
        Me.buttMap__Update_Center.Name = "buttMap__Update_Center"
        Me.buttMap__Update_Center.Size = New System.Drawing.Size(101, 44)
        Me.buttMap__Update_Center.TabIndex = 7
        Me.buttMap__Update_Center.Text = "Update Center and Zoom Level"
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(243, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(231, 54)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Mouse Left: Pan Screen and Select Zone" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mouse Right: Create Pin and Place Zone Titles" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hold Control and Mouse Right: Move Pin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hold Shift and Mouse Right: Delete Pin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        'lblSelected_Zone
        '
        Me.lblSelected_Zone.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSelected_Zone.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelected_Zone.Location = New System.Drawing.Point(0, 0)
        Me.lblSelected_Zone.Name = "lblSelected_Zone"
        Me.lblSelected_Zone.Size = New System.Drawing.Size(157, 34)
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
        Me.SplitContainer1.Size = New System.Drawing.Size(993, 599)
        Me.SplitContainer1.SplitterDistance = 642
        Me.SplitContainer1.TabIndex = 3
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpZone_List)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(157, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(190, 599)
        Me.TabControl1.TabIndex = 0
        '
        'tpZone_List
        '
        Me.tpZone_List.Controls.Add(Me.gxZones)
        Me.tpZone_List.Location = New System.Drawing.Point(4, 22)
        Me.tpZone_List.Name = "tpZone_List"
        Me.tpZone_List.Padding = New System.Windows.Forms.Padding(3)
        Me.tpZone_List.Size = New System.Drawing.Size(182, 573)
        Me.tpZone_List.TabIndex = 0
        Me.tpZone_List.Text = "Zone List"
        Me.tpZone_List.UseVisualStyleBackColor = True
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.lblSendNow)
        Me.TabPage1.Controls.Add(Me.buttImportMap)
        Me.TabPage1.Controls.Add(Me.buttExportMap)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.buttCopyMap)
        Me.TabPage1.Controls.Add(Me.buttDeleteZone)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(182, 573)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Advanced Options"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(3, 402)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(170, 31)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "*Zones can not have less than 3 points"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(4, 377)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(170, 22)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "*Never overlap zones"
        '
        'lblSendNow
        '
        Me.lblSendNow.Location = New System.Drawing.Point(4, 338)
        Me.lblSendNow.Name = "lblSendNow"
        Me.lblSendNow.Size = New System.Drawing.Size(170, 28)
        Me.lblSendNow.TabIndex = 51
        Me.lblSendNow.Text = "*New changes take up to 8 hours before everyone sees them."
        '
        'buttImportMap
        '
        Me.buttImportMap.Location = New System.Drawing.Point(6, 180)
        Me.buttImportMap.Name = "buttImportMap"
        Me.buttImportMap.Size = New System.Drawing.Size(168, 43)
        Me.buttImportMap.TabIndex = 57
        Me.buttImportMap.Text = "Import Map"
        Me.buttImportMap.UseVisualStyleBackColor = True
        '
        'buttExportMap
        '
        Me.buttExportMap.Location = New System.Drawing.Point(6, 131)
        Me.buttExportMap.Name = "buttExportMap"
        Me.buttExportMap.Size = New System.Drawing.Size(168, 43)
        Me.buttExportMap.TabIndex = 56
        Me.buttExportMap.Text = "Export Map"
        Me.buttExportMap.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 312)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(170, 23)
        Me.Label8.TabIndex = 53
        Me.Label8.Text = "FAQ/Recommendations"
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
        'pSettings
        '
        Me.pSettings.Controls.Add(Me.buttRename_Zone)
        Me.pSettings.Controls.Add(Me.Button1)
        Me.pSettings.Controls.Add(Me.buttZoneColor)
        Me.pSettings.Controls.Add(Me.Label3)
        Me.pSettings.Controls.Add(Me.txtMessage_To_Dispatch)
        Me.pSettings.Controls.Add(Me.lblSelected_Zone)
        Me.pSettings.Controls.Add(Me.txtAddedPrice)
        Me.pSettings.Controls.Add(Me.txtAddedETA)
        Me.pSettings.Controls.Add(Me.Label9)
        Me.pSettings.Controls.Add(Me.Panel1)
        Me.pSettings.Controls.Add(Me.Label2)
        Me.pSettings.Controls.Add(Me.Label11)
        Me.pSettings.Dock = System.Windows.Forms.DockStyle.Left
        Me.pSettings.Location = New System.Drawing.Point(0, 0)
        Me.pSettings.Name = "pSettings"
        Me.pSettings.Size = New System.Drawing.Size(157, 599)
        Me.pSettings.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(7, 467)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 23)
        Me.Button1.TabIndex = 50
        Me.Button1.Text = "Add Poly"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'buttZoneColor
        '
        Me.buttZoneColor.Location = New System.Drawing.Point(19, 106)
        Me.buttZoneColor.Name = "buttZoneColor"
        Me.buttZoneColor.Size = New System.Drawing.Size(113, 23)
        Me.buttZoneColor.TabIndex = 49
        Me.buttZoneColor.Text = "Zone Color"
        Me.buttZoneColor.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 172)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 13)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "Message to Dispatch"
        '
        'txtMessage_To_Dispatch
        '
        Me.txtMessage_To_Dispatch.Location = New System.Drawing.Point(7, 185)
        Me.txtMessage_To_Dispatch.MaxLength = 500
        Me.txtMessage_To_Dispatch.Multiline = True
        Me.txtMessage_To_Dispatch.Name = "txtMessage_To_Dispatch"
        Me.txtMessage_To_Dispatch.Size = New System.Drawing.Size(145, 82)
        Me.txtMessage_To_Dispatch.TabIndex = 47
        '
        'txtAddedPrice
        '
        Me.txtAddedPrice.Location = New System.Drawing.Point(18, 77)
        Me.txtAddedPrice.Name = "txtAddedPrice"
        Me.txtAddedPrice.Size = New System.Drawing.Size(49, 20)
        Me.txtAddedPrice.TabIndex = 45
        Me.txtAddedPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAddedETA
        '
        Me.txtAddedETA.Location = New System.Drawing.Point(19, 48)
        Me.txtAddedETA.Name = "txtAddedETA"
        Me.txtAddedETA.Size = New System.Drawing.Size(49, 20)
        Me.txtAddedETA.TabIndex = 43
        Me.txtAddedETA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(70, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "Added ETA"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cbNoAccount)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.dtpLS_End)
        Me.Panel1.Controls.Add(Me.dtpLS_Start)
        Me.Panel1.Controls.Add(Me.cbNoCore)
        Me.Panel1.Controls.Add(Me.cbNoLocksmith)
        Me.Panel1.Controls.Add(Me.cbNoPick)
        Me.Panel1.Controls.Add(Me.dtpCore_Start)
        Me.Panel1.Controls.Add(Me.dtpCore_End)
        Me.Panel1.Controls.Add(Me.cbTimeRange1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.cbTimeRange2)
        Me.Panel1.Location = New System.Drawing.Point(7, 295)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(145, 80)
        Me.Panel1.TabIndex = 42
        '
        'cbNoAccount
        '
        Me.cbNoAccount.AutoSize = True
        Me.cbNoAccount.Location = New System.Drawing.Point(7, 7)
        Me.cbNoAccount.Name = "cbNoAccount"
        Me.cbNoAccount.Size = New System.Drawing.Size(71, 17)
        Me.cbNoAccount.TabIndex = 27
        Me.cbNoAccount.Text = "Accounts"
        Me.cbNoAccount.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(60, 211)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "&&"
        Me.Label5.Visible = False
        '
        'dtpLS_End
        '
        Me.dtpLS_End.CustomFormat = "hh:mm tt"
        Me.dtpLS_End.Enabled = False
        Me.dtpLS_End.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLS_End.Location = New System.Drawing.Point(32, 224)
        Me.dtpLS_End.Name = "dtpLS_End"
        Me.dtpLS_End.ShowUpDown = True
        Me.dtpLS_End.Size = New System.Drawing.Size(76, 20)
        Me.dtpLS_End.TabIndex = 38
        Me.dtpLS_End.Value = New Date(2000, 1, 1, 11, 0, 0, 0)
        Me.dtpLS_End.Visible = False
        '
        'dtpLS_Start
        '
        Me.dtpLS_Start.CustomFormat = "hh:mm tt"
        Me.dtpLS_Start.Enabled = False
        Me.dtpLS_Start.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLS_Start.Location = New System.Drawing.Point(32, 191)
        Me.dtpLS_Start.Name = "dtpLS_Start"
        Me.dtpLS_Start.ShowUpDown = True
        Me.dtpLS_Start.Size = New System.Drawing.Size(76, 20)
        Me.dtpLS_Start.TabIndex = 37
        Me.dtpLS_Start.Value = New Date(2000, 1, 1, 11, 0, 0, 0)
        Me.dtpLS_Start.Visible = False
        '
        'cbNoCore
        '
        Me.cbNoCore.AutoSize = True
        Me.cbNoCore.Location = New System.Drawing.Point(7, 23)
        Me.cbNoCore.Name = "cbNoCore"
        Me.cbNoCore.Size = New System.Drawing.Size(55, 17)
        Me.cbNoCore.TabIndex = 28
        Me.cbNoCore.Text = "Public"
        Me.cbNoCore.UseVisualStyleBackColor = True
        '
        'cbNoLocksmith
        '
        Me.cbNoLocksmith.AutoSize = True
        Me.cbNoLocksmith.Location = New System.Drawing.Point(7, 39)
        Me.cbNoLocksmith.Name = "cbNoLocksmith"
        Me.cbNoLocksmith.Size = New System.Drawing.Size(74, 17)
        Me.cbNoLocksmith.TabIndex = 29
        Me.cbNoLocksmith.Text = "Locksmith"
        Me.cbNoLocksmith.UseVisualStyleBackColor = True
        '
        'cbNoPick
        '
        Me.cbNoPick.AutoSize = True
        Me.cbNoPick.Location = New System.Drawing.Point(7, 55)
        Me.cbNoPick.Name = "cbNoPick"
        Me.cbNoPick.Size = New System.Drawing.Size(52, 17)
        Me.cbNoPick.TabIndex = 30
        Me.cbNoPick.Text = "Picks"
        Me.cbNoPick.UseVisualStyleBackColor = True
        '
        'dtpCore_Start
        '
        Me.dtpCore_Start.CustomFormat = "hh:mm tt"
        Me.dtpCore_Start.Enabled = False
        Me.dtpCore_Start.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCore_Start.Location = New System.Drawing.Point(32, 109)
        Me.dtpCore_Start.Name = "dtpCore_Start"
        Me.dtpCore_Start.ShowUpDown = True
        Me.dtpCore_Start.Size = New System.Drawing.Size(76, 20)
        Me.dtpCore_Start.TabIndex = 32
        Me.dtpCore_Start.Value = New Date(2000, 1, 1, 11, 0, 0, 0)
        Me.dtpCore_Start.Visible = False
        '
        'dtpCore_End
        '
        Me.dtpCore_End.CustomFormat = "hh:mm tt"
        Me.dtpCore_End.Enabled = False
        Me.dtpCore_End.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCore_End.Location = New System.Drawing.Point(32, 143)
        Me.dtpCore_End.Name = "dtpCore_End"
        Me.dtpCore_End.ShowUpDown = True
        Me.dtpCore_End.Size = New System.Drawing.Size(76, 20)
        Me.dtpCore_End.TabIndex = 33
        Me.dtpCore_End.Value = New Date(2000, 1, 1, 11, 0, 0, 0)
        Me.dtpCore_End.Visible = False
        '
        'cbTimeRange1
        '
        Me.cbTimeRange1.AutoSize = True
        Me.cbTimeRange1.Location = New System.Drawing.Point(7, 92)
        Me.cbTimeRange1.Name = "cbTimeRange1"
        Me.cbTimeRange1.Size = New System.Drawing.Size(123, 17)
        Me.cbTimeRange1.TabIndex = 36
        Me.cbTimeRange1.Text = "Public calls between"
        Me.cbTimeRange1.UseVisualStyleBackColor = True
        Me.cbTimeRange1.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(60, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "&&"
        Me.Label4.Visible = False
        '
        'cbTimeRange2
        '
        Me.cbTimeRange2.AutoSize = True
        Me.cbTimeRange2.Location = New System.Drawing.Point(7, 174)
        Me.cbTimeRange2.Name = "cbTimeRange2"
        Me.cbTimeRange2.Size = New System.Drawing.Size(142, 17)
        Me.cbTimeRange2.TabIndex = 41
        Me.cbTimeRange2.Text = "Locksmith calls between"
        Me.cbTimeRange2.UseVisualStyleBackColor = True
        Me.cbTimeRange2.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 276)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 20)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Do Not Accept"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(69, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Added Price"
        '
        'buttRename_Zone
        '
        Me.buttRename_Zone.Location = New System.Drawing.Point(19, 135)
        Me.buttRename_Zone.Name = "buttRename_Zone"
        Me.buttRename_Zone.Size = New System.Drawing.Size(113, 23)
        Me.buttRename_Zone.TabIndex = 51
        Me.buttRename_Zone.Text = "Rename Zone"
        Me.buttRename_Zone.UseVisualStyleBackColor = True
        '
        'ucMap
        '
        Me.ucMap.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ucMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucMap.Location = New System.Drawing.Point(0, 0)
        Me.ucMap.Name = "ucMap"
        Me.ucMap.Size = New System.Drawing.Size(642, 599)
        Me.ucMap.TabIndex = 2
        '
        'buttHideMap
        '
        Me.buttHideMap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttHideMap.Location = New System.Drawing.Point(760, 16)
        Me.buttHideMap.Name = "buttHideMap"
        Me.buttHideMap.Size = New System.Drawing.Size(42, 44)
        Me.buttHideMap.TabIndex = 11
        Me.buttHideMap.Text = "Hide Map"
        Me.buttHideMap.UseVisualStyleBackColor = True
        '
        'frm_Map_Editor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 670)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frm_Map_Editor"
        Me.Text = "Zone Editor"
        CType(Me.gxZones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpZone_List.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.pSettings.ResumeLayout(False)
        Me.pSettings.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ucMap As WelroTra.ucMap_Edit
    Friend WithEvents lblSelected_Zone As System.Windows.Forms.Label
    Friend WithEvents rbMap_EditPins As System.Windows.Forms.RadioButton
    Friend WithEvents rbMap_Pan As System.Windows.Forms.RadioButton
    Friend WithEvents rbMap__Place_Titles As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttMap__GotoCenter As System.Windows.Forms.Button
    Friend WithEvents buttMap__Update_Center As System.Windows.Forms.Button
    Friend WithEvents cbSnap As System.Windows.Forms.CheckBox
    Friend WithEvents gxZones As Janus.Windows.GridEX.GridEX
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpZone_List As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbNoPick As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoLocksmith As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoCore As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoAccount As System.Windows.Forms.CheckBox
    Friend WithEvents cbTimeRange1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpCore_End As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpCore_Start As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbTimeRange2 As System.Windows.Forms.CheckBox
    Friend WithEvents dtpLS_End As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpLS_Start As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAddedPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtAddedETA As System.Windows.Forms.TextBox
    Friend WithEvents buttSaveChanges As System.Windows.Forms.Button
    Friend WithEvents pSettings As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMessage_To_Dispatch As System.Windows.Forms.TextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents buttDeleteZone As System.Windows.Forms.Button
    Friend WithEvents buttAddNewZone As System.Windows.Forms.Button
    Friend WithEvents buttCopyMap As System.Windows.Forms.Button
    Friend WithEvents lblSendNow As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents buttZoneColor As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents buttImportMap As System.Windows.Forms.Button
    Friend WithEvents buttExportMap As System.Windows.Forms.Button
    Friend WithEvents buttRename_Zone As System.Windows.Forms.Button
    Friend WithEvents buttHideMap As Button
End Class
