Partial Class frm_Mass_Billing_2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Mass_Billing_2))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.gxSimple = New Janus.Windows.GridEX.GridEX()
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.gxAccounts = New Janus.Windows.GridEX.GridEX()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.cmbAccount = New Janus.Windows.EditControls.UIComboBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblAccountName = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.txtBillingPref = New System.Windows.Forms.TextBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.txtAccNotes = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSetting_SelfDispatch = New System.Windows.Forms.ComboBox()
        Me.buttClear = New Janus.Windows.EditControls.UIButton()
        Me.buttRemove = New Janus.Windows.EditControls.UIButton()
        Me.buttUpdate = New Janus.Windows.EditControls.UIButton()
        Me.buttAdd = New Janus.Windows.EditControls.UIButton()
        Me.buttComplete = New System.Windows.Forms.Button()
        Me.buttCheckLocs = New System.Windows.Forms.Button()
        Me.lvKeys = New System.Windows.Forms.ListView()
        Me.chLocation = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chID = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.chProfiles = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cbWeb = New System.Windows.Forms.CheckBox()
        Me.lvNoLocs = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.lvExtra = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.gxProfiles = New Janus.Windows.GridEX.GridEX()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.buttP_Clear = New Janus.Windows.EditControls.UIButton()
        Me.buttP_Remove = New Janus.Windows.EditControls.UIButton()
        Me.buttP_Update = New Janus.Windows.EditControls.UIButton()
        Me.buttP_Add = New Janus.Windows.EditControls.UIButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtRate = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTitle = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.gxCats_Avail = New Janus.Windows.GridEX.GridEX()
        Me.gxCats_Selected = New Janus.Windows.GridEX.GridEX()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.gxSProfiles = New Janus.Windows.GridEX.GridEX()
        Me.buttSaveProAss = New Janus.Windows.EditControls.UIButton()
        Me.tpDisputes = New System.Windows.Forms.TabPage()
        Me.gxDisputes = New Janus.Windows.GridEX.GridEX()
        Me.lblDispute_Month = New System.Windows.Forms.Label()
        Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ExportTotalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportEverythingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportTotalsOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportDisputesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PullLONOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PullAdfundOnlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbMonth = New System.Windows.Forms.ToolStripComboBox()
        Me.cmbYear = New System.Windows.Forms.ToolStripComboBox()
        Me.buttPullReport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblNewPeriod = New System.Windows.Forms.ToolStripLabel()
        Me.buttPullReportP = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pbProgress = New System.Windows.Forms.ToolStripProgressBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.gxSimple,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage2.SuspendLayout()
        CType(Me.gxAccounts,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer1.Panel1.SuspendLayout
        Me.SplitContainer1.Panel2.SuspendLayout
        Me.SplitContainer1.SuspendLayout
        CType(Me.SplitContainer2,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer2.Panel1.SuspendLayout
        Me.SplitContainer2.Panel2.SuspendLayout
        Me.SplitContainer2.SuspendLayout
        CType(Me.SplitContainer3,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer3.Panel1.SuspendLayout
        Me.SplitContainer3.Panel2.SuspendLayout
        Me.SplitContainer3.SuspendLayout
        Me.TabPage3.SuspendLayout
        Me.TabPage4.SuspendLayout
        CType(Me.SplitContainer4,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer4.Panel1.SuspendLayout
        Me.SplitContainer4.Panel2.SuspendLayout
        Me.SplitContainer4.SuspendLayout
        CType(Me.gxProfiles,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SplitContainer5,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer5.Panel1.SuspendLayout
        Me.SplitContainer5.Panel2.SuspendLayout
        Me.SplitContainer5.SuspendLayout
        CType(Me.SplitContainer6,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SplitContainer6.Panel1.SuspendLayout
        Me.SplitContainer6.SuspendLayout
        CType(Me.gxCats_Avail,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.gxCats_Selected,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage6.SuspendLayout
        CType(Me.gxSProfiles,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tpDisputes.SuspendLayout
        CType(Me.gxDisputes,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.UiCommandBar1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.ToolStrip1.SuspendLayout
        Me.StatusStrip1.SuspendLayout
        Me.SuspendLayout
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.tpDisputes)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Enabled = false
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(671, 486)
        Me.TabControl1.TabIndex = 44
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.gxSimple)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(663, 460)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Report (Totals)"
        Me.TabPage5.UseVisualStyleBackColor = true
        '
        'gxSimple
        '
        Me.gxSimple.AllowChildTableGroups = true
        Me.gxSimple.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxSimple.AlternatingColors = true
        Me.gxSimple.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxSimple.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxSimple.Location = New System.Drawing.Point(3, 3)
        Me.gxSimple.Name = "gxSimple"
        Me.gxSimple.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Managed
        Me.gxSimple.Size = New System.Drawing.Size(657, 454)
        Me.gxSimple.TabIndex = 45
        Me.gxSimple.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxSimple.VisualStyleManager = Me.VisualStyleManager1
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007ColorScheme = Janus.Windows.Common.Office2007ColorScheme.Managed
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gxAccounts)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(663, 460)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report (Breakdown)"
        Me.TabPage2.UseVisualStyleBackColor = true
        '
        'gxAccounts
        '
        Me.gxAccounts.AllowChildTableGroups = true
        Me.gxAccounts.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxAccounts.AlternatingColors = true
        Me.gxAccounts.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxAccounts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxAccounts.Location = New System.Drawing.Point(3, 3)
        Me.gxAccounts.Name = "gxAccounts"
        Me.gxAccounts.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Managed
        Me.gxAccounts.Size = New System.Drawing.Size(657, 454)
        Me.gxAccounts.TabIndex = 44
        Me.gxAccounts.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxAccounts.VisualStyleManager = Me.VisualStyleManager1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(663, 460)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Account Settings"
        Me.TabPage1.UseVisualStyleBackColor = true
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttCheckLocs)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lvKeys)
        Me.SplitContainer1.Size = New System.Drawing.Size(657, 454)
        Me.SplitContainer1.SplitterDistance = 255
        Me.SplitContainer1.TabIndex = 46
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.cmbAccount)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtName)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblAccountName)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblLocation)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtAddress1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtBillingPref)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(255, 454)
        Me.SplitContainer2.SplitterDistance = 214
        Me.SplitContainer2.TabIndex = 46
        '
        'cmbAccount
        '
        Me.cmbAccount.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbAccount.Location = New System.Drawing.Point(3, 6)
        Me.cmbAccount.MaxDropDownItems = 40
        Me.cmbAccount.Name = "cmbAccount"
        Me.cmbAccount.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Managed
        Me.cmbAccount.Size = New System.Drawing.Size(235, 20)
        Me.cmbAccount.Sorted = true
        Me.cmbAccount.TabIndex = 46
        Me.cmbAccount.VisualStyleManager = Me.VisualStyleManager1
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(3, 47)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(235, 20)
        Me.txtName.TabIndex = 1
        '
        'lblAccountName
        '
        Me.lblAccountName.AutoSize = true
        Me.lblAccountName.Location = New System.Drawing.Point(10, 34)
        Me.lblAccountName.Name = "lblAccountName"
        Me.lblAccountName.Size = New System.Drawing.Size(78, 13)
        Me.lblAccountName.TabIndex = 6
        Me.lblAccountName.Text = "Account Name"
        Me.lblAccountName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = true
        Me.lblLocation.Location = New System.Drawing.Point(10, 70)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(45, 13)
        Me.lblLocation.TabIndex = 8
        Me.lblLocation.Text = "Address"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(9, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Billing Preference"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(3, 83)
        Me.txtAddress1.Multiline = true
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(235, 79)
        Me.txtAddress1.TabIndex = 2
        '
        'txtBillingPref
        '
        Me.txtBillingPref.Location = New System.Drawing.Point(3, 186)
        Me.txtBillingPref.Name = "txtBillingPref"
        Me.txtBillingPref.Size = New System.Drawing.Size(235, 20)
        Me.txtBillingPref.TabIndex = 7
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.txtAccNotes)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.cmbSetting_SelfDispatch)
        Me.SplitContainer3.Panel2.Controls.Add(Me.buttClear)
        Me.SplitContainer3.Panel2.Controls.Add(Me.buttRemove)
        Me.SplitContainer3.Panel2.Controls.Add(Me.buttUpdate)
        Me.SplitContainer3.Panel2.Controls.Add(Me.buttAdd)
        Me.SplitContainer3.Panel2.Controls.Add(Me.buttComplete)
        Me.SplitContainer3.Size = New System.Drawing.Size(255, 236)
        Me.SplitContainer3.SplitterDistance = 155
        Me.SplitContainer3.TabIndex = 47
        '
        'txtAccNotes
        '
        Me.txtAccNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAccNotes.Location = New System.Drawing.Point(0, 13)
        Me.txtAccNotes.Multiline = true
        Me.txtAccNotes.Name = "txtAccNotes"
        Me.txtAccNotes.Size = New System.Drawing.Size(155, 223)
        Me.txtAccNotes.TabIndex = 27
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "    Account Notes"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbSetting_SelfDispatch
        '
        Me.cmbSetting_SelfDispatch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSetting_SelfDispatch.FormattingEnabled = true
        Me.cmbSetting_SelfDispatch.Items.AddRange(New Object() {"none", "Only Self Dispatch", "Block Self Dispatch"})
        Me.cmbSetting_SelfDispatch.Location = New System.Drawing.Point(5, 190)
        Me.cmbSetting_SelfDispatch.Name = "cmbSetting_SelfDispatch"
        Me.cmbSetting_SelfDispatch.Size = New System.Drawing.Size(88, 21)
        Me.cmbSetting_SelfDispatch.TabIndex = 44
        '
        'buttClear
        '
        Me.buttClear.Location = New System.Drawing.Point(14, 101)
        Me.buttClear.Name = "buttClear"
        Me.buttClear.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Managed
        Me.buttClear.Size = New System.Drawing.Size(65, 23)
        Me.buttClear.TabIndex = 43
        Me.buttClear.Text = "Clear"
        Me.buttClear.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeBlack2007
        '
        'buttRemove
        '
        Me.buttRemove.Location = New System.Drawing.Point(14, 79)
        Me.buttRemove.Name = "buttRemove"
        Me.buttRemove.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Managed
        Me.buttRemove.Size = New System.Drawing.Size(65, 23)
        Me.buttRemove.TabIndex = 43
        Me.buttRemove.Text = "Remove"
        Me.buttRemove.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeBlack2007
        '
        'buttUpdate
        '
        Me.buttUpdate.Location = New System.Drawing.Point(14, 57)
        Me.buttUpdate.Name = "buttUpdate"
        Me.buttUpdate.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Managed
        Me.buttUpdate.Size = New System.Drawing.Size(65, 23)
        Me.buttUpdate.TabIndex = 43
        Me.buttUpdate.Text = "Update"
        Me.buttUpdate.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeBlack2007
        '
        'buttAdd
        '
        Me.buttAdd.Location = New System.Drawing.Point(14, 35)
        Me.buttAdd.Name = "buttAdd"
        Me.buttAdd.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Managed
        Me.buttAdd.Size = New System.Drawing.Size(65, 23)
        Me.buttAdd.TabIndex = 43
        Me.buttAdd.Text = "Add"
        Me.buttAdd.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeBlack2007
        Me.buttAdd.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttComplete
        '
        Me.buttComplete.Location = New System.Drawing.Point(14, 144)
        Me.buttComplete.Name = "buttComplete"
        Me.buttComplete.Size = New System.Drawing.Size(65, 35)
        Me.buttComplete.TabIndex = 29
        Me.buttComplete.Text = "Billing Complete"
        Me.buttComplete.UseVisualStyleBackColor = true
        Me.buttComplete.Visible = false
        '
        'buttCheckLocs
        '
        Me.buttCheckLocs.Location = New System.Drawing.Point(164, 361)
        Me.buttCheckLocs.Name = "buttCheckLocs"
        Me.buttCheckLocs.Size = New System.Drawing.Size(65, 41)
        Me.buttCheckLocs.TabIndex = 43
        Me.buttCheckLocs.Text = "Check Locs"
        Me.buttCheckLocs.UseVisualStyleBackColor = true
        Me.buttCheckLocs.Visible = false
        '
        'lvKeys
        '
        Me.lvKeys.CheckBoxes = true
        Me.lvKeys.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chLocation, Me.chID, Me.chProfiles})
        Me.lvKeys.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvKeys.FullRowSelect = true
        Me.lvKeys.GridLines = true
        Me.lvKeys.Location = New System.Drawing.Point(0, 0)
        Me.lvKeys.Name = "lvKeys"
        Me.lvKeys.Size = New System.Drawing.Size(398, 454)
        Me.lvKeys.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvKeys.TabIndex = 26
        Me.lvKeys.TabStop = false
        Me.lvKeys.UseCompatibleStateImageBehavior = false
        Me.lvKeys.View = System.Windows.Forms.View.Details
        '
        'chLocation
        '
        Me.chLocation.DisplayIndex = 1
        Me.chLocation.Text = "Locations"
        Me.chLocation.Width = 315
        '
        'chID
        '
        Me.chID.DisplayIndex = 0
        Me.chID.Text = "ID"
        Me.chID.Width = 0
        '
        'chProfiles
        '
        Me.chProfiles.Text = "Profiles"
        Me.chProfiles.Width = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.cbWeb)
        Me.TabPage3.Controls.Add(Me.lvNoLocs)
        Me.TabPage3.Controls.Add(Me.lvExtra)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(663, 460)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Locations Not Set"
        Me.TabPage3.UseVisualStyleBackColor = true
        '
        'cbWeb
        '
        Me.cbWeb.AutoSize = true
        Me.cbWeb.Location = New System.Drawing.Point(302, 305)
        Me.cbWeb.Name = "cbWeb"
        Me.cbWeb.Size = New System.Drawing.Size(49, 17)
        Me.cbWeb.TabIndex = 3
        Me.cbWeb.Text = "Web"
        Me.cbWeb.UseVisualStyleBackColor = true
        '
        'lvNoLocs
        '
        Me.lvNoLocs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6})
        Me.lvNoLocs.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvNoLocs.FullRowSelect = true
        Me.lvNoLocs.GridLines = true
        Me.lvNoLocs.Location = New System.Drawing.Point(3, 3)
        Me.lvNoLocs.Name = "lvNoLocs"
        Me.lvNoLocs.Size = New System.Drawing.Size(150, 454)
        Me.lvNoLocs.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvNoLocs.TabIndex = 1
        Me.lvNoLocs.TabStop = false
        Me.lvNoLocs.UseCompatibleStateImageBehavior = false
        Me.lvNoLocs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Location"
        Me.ColumnHeader6.Width = 100
        '
        'lvExtra
        '
        Me.lvExtra.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lvExtra.FullRowSelect = true
        Me.lvExtra.GridLines = true
        Me.lvExtra.Location = New System.Drawing.Point(201, 6)
        Me.lvExtra.Name = "lvExtra"
        Me.lvExtra.Size = New System.Drawing.Size(282, 237)
        Me.lvExtra.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvExtra.TabIndex = 2
        Me.lvExtra.TabStop = false
        Me.lvExtra.UseCompatibleStateImageBehavior = false
        Me.lvExtra.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Location"
        Me.ColumnHeader7.Width = 100
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Calls"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.SplitContainer4)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(663, 460)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Profiles"
        Me.TabPage4.UseVisualStyleBackColor = true
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.gxProfiles)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainer4.Size = New System.Drawing.Size(657, 454)
        Me.SplitContainer4.SplitterDistance = 219
        Me.SplitContainer4.TabIndex = 3
        '
        'gxProfiles
        '
        Me.gxProfiles.AllowColumnDrag = false
        Me.gxProfiles.AllowDrop = true
        Me.gxProfiles.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxProfiles.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxProfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxProfiles.GroupByBoxVisible = false
        Me.gxProfiles.Location = New System.Drawing.Point(0, 0)
        Me.gxProfiles.Name = "gxProfiles"
        Me.gxProfiles.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Managed
        Me.gxProfiles.Size = New System.Drawing.Size(219, 454)
        Me.gxProfiles.TabIndex = 3
        Me.gxProfiles.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxProfiles.VisualStyleManager = Me.VisualStyleManager1
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.buttP_Clear)
        Me.SplitContainer5.Panel1.Controls.Add(Me.buttP_Remove)
        Me.SplitContainer5.Panel1.Controls.Add(Me.buttP_Update)
        Me.SplitContainer5.Panel1.Controls.Add(Me.buttP_Add)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer5.Panel1.Controls.Add(Me.txtRate)
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer5.Panel1.Controls.Add(Me.txtTitle)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(434, 454)
        Me.SplitContainer5.SplitterDistance = 47
        Me.SplitContainer5.TabIndex = 0
        '
        'buttP_Clear
        '
        Me.buttP_Clear.HighlightActiveButton = false
        Me.buttP_Clear.Location = New System.Drawing.Point(324, 23)
        Me.buttP_Clear.Name = "buttP_Clear"
        Me.buttP_Clear.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Managed
        Me.buttP_Clear.Size = New System.Drawing.Size(65, 23)
        Me.buttP_Clear.TabIndex = 47
        Me.buttP_Clear.Text = "Clear"
        Me.buttP_Clear.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeBlack2007
        Me.buttP_Clear.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttP_Remove
        '
        Me.buttP_Remove.HighlightActiveButton = false
        Me.buttP_Remove.Location = New System.Drawing.Point(324, 1)
        Me.buttP_Remove.Name = "buttP_Remove"
        Me.buttP_Remove.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Managed
        Me.buttP_Remove.Size = New System.Drawing.Size(65, 23)
        Me.buttP_Remove.TabIndex = 46
        Me.buttP_Remove.Text = "Remove"
        Me.buttP_Remove.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeBlack2007
        Me.buttP_Remove.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttP_Update
        '
        Me.buttP_Update.HighlightActiveButton = false
        Me.buttP_Update.Location = New System.Drawing.Point(260, 23)
        Me.buttP_Update.Name = "buttP_Update"
        Me.buttP_Update.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Managed
        Me.buttP_Update.Size = New System.Drawing.Size(65, 23)
        Me.buttP_Update.TabIndex = 45
        Me.buttP_Update.Text = "Update"
        Me.buttP_Update.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeBlack2007
        Me.buttP_Update.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttP_Add
        '
        Me.buttP_Add.HighlightActiveButton = false
        Me.buttP_Add.Location = New System.Drawing.Point(260, 1)
        Me.buttP_Add.Name = "buttP_Add"
        Me.buttP_Add.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Managed
        Me.buttP_Add.Size = New System.Drawing.Size(65, 23)
        Me.buttP_Add.TabIndex = 44
        Me.buttP_Add.Text = "Add"
        Me.buttP_Add.VisualStyle = Janus.Windows.UI.VisualStyle.OfficeBlack2007
        Me.buttP_Add.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(181, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Rate"
        '
        'txtRate
        '
        Me.txtRate.Location = New System.Drawing.Point(178, 20)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(52, 20)
        Me.txtRate.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(14, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Title"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(13, 20)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(159, 20)
        Me.txtTitle.TabIndex = 0
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer6.Panel1.Controls.Add(Me.gxCats_Avail)
        Me.SplitContainer6.Panel1.Controls.Add(Me.gxCats_Selected)
        Me.SplitContainer6.Size = New System.Drawing.Size(434, 403)
        Me.SplitContainer6.SplitterDistance = 321
        Me.SplitContainer6.TabIndex = 3
        '
        'gxCats_Avail
        '
        Me.gxCats_Avail.AllowColumnDrag = false
        Me.gxCats_Avail.AllowDrop = true
        Me.gxCats_Avail.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxCats_Avail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.gxCats_Avail.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxCats_Avail.CellSelectionMode = Janus.Windows.GridEX.CellSelectionMode.EntireRow
        Me.gxCats_Avail.GroupByBoxVisible = false
        Me.gxCats_Avail.Location = New System.Drawing.Point(162, 23)
        Me.gxCats_Avail.Name = "gxCats_Avail"
        Me.gxCats_Avail.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Managed
        Me.gxCats_Avail.Size = New System.Drawing.Size(159, 380)
        Me.gxCats_Avail.TabIndex = 2
        Me.gxCats_Avail.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxCats_Avail.VisualStyleManager = Me.VisualStyleManager1
        '
        'gxCats_Selected
        '
        Me.gxCats_Selected.AllowColumnDrag = false
        Me.gxCats_Selected.AllowDrop = true
        Me.gxCats_Selected.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxCats_Selected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.gxCats_Selected.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxCats_Selected.GroupByBoxVisible = false
        Me.gxCats_Selected.Location = New System.Drawing.Point(0, 23)
        Me.gxCats_Selected.Name = "gxCats_Selected"
        Me.gxCats_Selected.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Managed
        Me.gxCats_Selected.Size = New System.Drawing.Size(159, 380)
        Me.gxCats_Selected.TabIndex = 1
        Me.gxCats_Selected.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxCats_Selected.VisualStyleManager = Me.VisualStyleManager1
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.gxSProfiles)
        Me.TabPage6.Controls.Add(Me.buttSaveProAss)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(663, 460)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Profile Assignment"
        Me.TabPage6.UseVisualStyleBackColor = true
        '
        'gxSProfiles
        '
        Me.gxSProfiles.AllowColumnDrag = false
        Me.gxSProfiles.AllowDrop = true
        Me.gxSProfiles.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxSProfiles.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxSProfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxSProfiles.GroupByBoxVisible = false
        Me.gxSProfiles.HideSelection = Janus.Windows.GridEX.HideSelection.WithoutFocus
        Me.gxSProfiles.Location = New System.Drawing.Point(3, 26)
        Me.gxSProfiles.Name = "gxSProfiles"
        Me.gxSProfiles.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Managed
        Me.gxSProfiles.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxSProfiles.Size = New System.Drawing.Size(657, 431)
        Me.gxSProfiles.TabIndex = 28
        Me.gxSProfiles.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxSProfiles.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttSaveProAss
        '
        Me.buttSaveProAss.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttSaveProAss.Location = New System.Drawing.Point(3, 3)
        Me.buttSaveProAss.Name = "buttSaveProAss"
        Me.buttSaveProAss.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Managed
        Me.buttSaveProAss.Size = New System.Drawing.Size(657, 23)
        Me.buttSaveProAss.TabIndex = 29
        Me.buttSaveProAss.Text = "Save Profile Changes"
        Me.buttSaveProAss.VisualStyleManager = Me.VisualStyleManager1
        '
        'tpDisputes
        '
        Me.tpDisputes.Controls.Add(Me.gxDisputes)
        Me.tpDisputes.Controls.Add(Me.lblDispute_Month)
        Me.tpDisputes.Location = New System.Drawing.Point(4, 22)
        Me.tpDisputes.Name = "tpDisputes"
        Me.tpDisputes.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDisputes.Size = New System.Drawing.Size(663, 460)
        Me.tpDisputes.TabIndex = 6
        Me.tpDisputes.Text = "Disputes"
        Me.tpDisputes.UseVisualStyleBackColor = true
        '
        'gxDisputes
        '
        Me.gxDisputes.AllowColumnDrag = false
        Me.gxDisputes.AllowDrop = true
        Me.gxDisputes.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxDisputes.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxDisputes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxDisputes.GroupByBoxVisible = false
        Me.gxDisputes.HideSelection = Janus.Windows.GridEX.HideSelection.WithoutFocus
        Me.gxDisputes.Location = New System.Drawing.Point(3, 26)
        Me.gxDisputes.Name = "gxDisputes"
        Me.gxDisputes.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Managed
        Me.gxDisputes.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxDisputes.Size = New System.Drawing.Size(657, 431)
        Me.gxDisputes.TabIndex = 29
        Me.gxDisputes.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxDisputes.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblDispute_Month
        '
        Me.lblDispute_Month.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDispute_Month.Location = New System.Drawing.Point(3, 3)
        Me.lblDispute_Month.Name = "lblDispute_Month"
        Me.lblDispute_Month.Size = New System.Drawing.Size(657, 23)
        Me.lblDispute_Month.TabIndex = 30
        Me.lblDispute_Month.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UiCommandBar1
        '
        Me.UiCommandBar1.CommandManager = Nothing
        Me.UiCommandBar1.Key = "CommandBar1"
        Me.UiCommandBar1.Location = New System.Drawing.Point(0, 0)
        Me.UiCommandBar1.Name = "UiCommandBar1"
        Me.UiCommandBar1.Size = New System.Drawing.Size(49, 26)
        Me.UiCommandBar1.Text = "CommandBar1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.cmbMonth, Me.cmbYear, Me.buttPullReport, Me.ToolStripSeparator2, Me.lblNewPeriod, Me.buttPullReportP})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(671, 25)
        Me.ToolStrip1.TabIndex = 45
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportTotalsToolStripMenuItem, Me.ExportDisputesToolStripMenuItem, Me.ToolStripSeparator3, Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.PullLONOnlyToolStripMenuItem, Me.PullAdfundOnlyToolStripMenuItem, Me.ToolStripSeparator4, Me.CloseToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"),System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripDropDownButton1.Text = "Menu"
        '
        'ExportTotalsToolStripMenuItem
        '
        Me.ExportTotalsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportEverythingToolStripMenuItem, Me.ExportTotalsOnlyToolStripMenuItem})
        Me.ExportTotalsToolStripMenuItem.Name = "ExportTotalsToolStripMenuItem"
        Me.ExportTotalsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExportTotalsToolStripMenuItem.Text = "Export Totals Report"
        '
        'ExportEverythingToolStripMenuItem
        '
        Me.ExportEverythingToolStripMenuItem.Name = "ExportEverythingToolStripMenuItem"
        Me.ExportEverythingToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ExportEverythingToolStripMenuItem.Text = "Export Everything"
        '
        'ExportTotalsOnlyToolStripMenuItem
        '
        Me.ExportTotalsOnlyToolStripMenuItem.Name = "ExportTotalsOnlyToolStripMenuItem"
        Me.ExportTotalsOnlyToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ExportTotalsOnlyToolStripMenuItem.Text = "Export Totals Only"
        '
        'ExportDisputesToolStripMenuItem
        '
        Me.ExportDisputesToolStripMenuItem.Name = "ExportDisputesToolStripMenuItem"
        Me.ExportDisputesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExportDisputesToolStripMenuItem.Text = "Export Disputes"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(177, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem1.Text = "Pull Cash Only"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem2.Text = "Pull RC Only"
        '
        'PullLONOnlyToolStripMenuItem
        '
        Me.PullLONOnlyToolStripMenuItem.Name = "PullLONOnlyToolStripMenuItem"
        Me.PullLONOnlyToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PullLONOnlyToolStripMenuItem.Text = "Pull LON Only"
        '
        'PullAdfundOnlyToolStripMenuItem
        '
        Me.PullAdfundOnlyToolStripMenuItem.Name = "PullAdfundOnlyToolStripMenuItem"
        Me.PullAdfundOnlyToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PullAdfundOnlyToolStripMenuItem.Text = "Pull Adfund Only"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(177, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripLabel1.Text = "Month/Year"
        '
        'cmbMonth
        '
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(101, 25)
        '
        'cmbYear
        '
        Me.cmbYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYear.DropDownWidth = 75
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Size = New System.Drawing.Size(75, 25)
        '
        'buttPullReport
        '
        Me.buttPullReport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttPullReport.Enabled = false
        Me.buttPullReport.Image = CType(resources.GetObject("buttPullReport.Image"),System.Drawing.Image)
        Me.buttPullReport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(69, 22)
        Me.buttPullReport.Text = "Pull Report"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'lblNewPeriod
        '
        Me.lblNewPeriod.ForeColor = System.Drawing.Color.DimGray
        Me.lblNewPeriod.Name = "lblNewPeriod"
        Me.lblNewPeriod.Size = New System.Drawing.Size(12, 22)
        Me.lblNewPeriod.Text = "-"
        '
        'buttPullReportP
        '
        Me.buttPullReportP.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttPullReportP.Enabled = false
        Me.buttPullReportP.Image = CType(resources.GetObject("buttPullReportP.Image"),System.Drawing.Image)
        Me.buttPullReportP.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttPullReportP.Name = "buttPullReportP"
        Me.buttPullReportP.Size = New System.Drawing.Size(112, 22)
        Me.buttPullReportP.Text = "Pull Ranged Report"
        Me.buttPullReportP.Visible = false
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.pbProgress})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 511)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(671, 22)
        Me.StatusStrip1.TabIndex = 46
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(65, 17)
        Me.lblStatus.Text = "Loading. . ."
        '
        'pbProgress
        '
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.Size = New System.Drawing.Size(200, 16)
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(1, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Selected Items"
        '
        'frm_Mass_Billing_2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(671, 533)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = FILE_TAG
        Me.Text = "Billing Control Panel"
        Me.TabControl1.ResumeLayout(false)
        Me.TabPage5.ResumeLayout(false)
        CType(Me.gxSimple,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabPage2.ResumeLayout(false)
        CType(Me.gxAccounts,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabPage1.ResumeLayout(false)
        Me.SplitContainer1.Panel1.ResumeLayout(false)
        Me.SplitContainer1.Panel2.ResumeLayout(false)
        CType(Me.SplitContainer1,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer1.ResumeLayout(false)
        Me.SplitContainer2.Panel1.ResumeLayout(false)
        Me.SplitContainer2.Panel1.PerformLayout
        Me.SplitContainer2.Panel2.ResumeLayout(false)
        CType(Me.SplitContainer2,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer2.ResumeLayout(false)
        Me.SplitContainer3.Panel1.ResumeLayout(false)
        Me.SplitContainer3.Panel1.PerformLayout
        Me.SplitContainer3.Panel2.ResumeLayout(false)
        CType(Me.SplitContainer3,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer3.ResumeLayout(false)
        Me.TabPage3.ResumeLayout(false)
        Me.TabPage3.PerformLayout
        Me.TabPage4.ResumeLayout(false)
        Me.SplitContainer4.Panel1.ResumeLayout(false)
        Me.SplitContainer4.Panel2.ResumeLayout(false)
        CType(Me.SplitContainer4,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer4.ResumeLayout(false)
        CType(Me.gxProfiles,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer5.Panel1.ResumeLayout(false)
        Me.SplitContainer5.Panel1.PerformLayout
        Me.SplitContainer5.Panel2.ResumeLayout(false)
        CType(Me.SplitContainer5,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer5.ResumeLayout(false)
        Me.SplitContainer6.Panel1.ResumeLayout(false)
        Me.SplitContainer6.Panel1.PerformLayout
        CType(Me.SplitContainer6,System.ComponentModel.ISupportInitialize).EndInit
        Me.SplitContainer6.ResumeLayout(false)
        CType(Me.gxCats_Avail,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.gxCats_Selected,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabPage6.ResumeLayout(false)
        CType(Me.gxSProfiles,System.ComponentModel.ISupportInitialize).EndInit
        Me.tpDisputes.ResumeLayout(false)
        CType(Me.gxDisputes,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UiCommandBar1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ToolStrip1.ResumeLayout(false)
        Me.ToolStrip1.PerformLayout
        Me.StatusStrip1.ResumeLayout(false)
        Me.StatusStrip1.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
