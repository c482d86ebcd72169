Partial Class frm_Mass_Billing_3
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Mass_Billing_3))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gxNotes = New Janus.Windows.GridEX.GridEX
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.AddNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.gxSimple = New Janus.Windows.GridEX.GridEX
        Me.tpAccountSettings = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.cmbAccount = New Janus.Windows.EditControls.UIComboBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblAccountName = New System.Windows.Forms.Label
        Me.lblLocation = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.txtBillingPref = New System.Windows.Forms.TextBox
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer
        Me.txtAccNotes = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbSetting_SelfDispatch = New System.Windows.Forms.ComboBox
        Me.buttClear = New Janus.Windows.EditControls.UIButton
        Me.buttRemove = New Janus.Windows.EditControls.UIButton
        Me.buttUpdate = New Janus.Windows.EditControls.UIButton
        Me.buttAdd = New Janus.Windows.EditControls.UIButton
        Me.buttComplete = New System.Windows.Forms.Button
        Me.buttCheckLocs = New System.Windows.Forms.Button
        Me.lvKeys = New System.Windows.Forms.ListView
        Me.chLocation = New System.Windows.Forms.ColumnHeader
        Me.chID = New System.Windows.Forms.ColumnHeader
        Me.chProfiles = New System.Windows.Forms.ColumnHeader
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.lvNoLocs = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.tpProfiles = New System.Windows.Forms.TabPage
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer
        Me.gxProfiles = New Janus.Windows.GridEX.GridEX
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer
        Me.buttP_Clear = New Janus.Windows.EditControls.UIButton
        Me.buttP_Remove = New Janus.Windows.EditControls.UIButton
        Me.buttP_Update = New Janus.Windows.EditControls.UIButton
        Me.buttP_Add = New Janus.Windows.EditControls.UIButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtRate = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtTitle = New Janus.Windows.GridEX.EditControls.EditBox
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer
        Me.Label5 = New System.Windows.Forms.Label
        Me.gxCats_Avail = New Janus.Windows.GridEX.GridEX
        Me.gxCats_Selected = New Janus.Windows.GridEX.GridEX
        Me.tpAssignments = New System.Windows.Forms.TabPage
        Me.gxSProfiles = New Janus.Windows.GridEX.GridEX
        Me.buttSaveProAss = New Janus.Windows.EditControls.UIButton
        Me.UiCommandBar1 = New Janus.Windows.UI.CommandBars.UICommandBar
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ExportTotalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.cmbMonth = New System.Windows.Forms.ToolStripComboBox
        Me.cmbYear = New System.Windows.Forms.ToolStripComboBox
        Me.buttPullReport = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.lblNewPeriod = New System.Windows.Forms.ToolStripLabel
        Me.tsbuttView_Junk = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.pbProgress = New System.Windows.Forms.ToolStripProgressBar
        Me.PullYearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.gxNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.gxSimple, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAccountSettings.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.tpProfiles.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.gxProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        CType(Me.gxCats_Avail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxCats_Selected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAssignments.SuspendLayout()
        CType(Me.gxSProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.tpAccountSettings)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.tpProfiles)
        Me.TabControl1.Controls.Add(Me.tpAssignments)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Enabled = False
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(876, 584)
        Me.TabControl1.TabIndex = 44
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gxNotes)
        Me.TabPage1.Controls.Add(Me.MenuStrip1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(868, 558)
        Me.TabPage1.TabIndex = 6
        Me.TabPage1.Text = "Notes"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gxNotes
        '
        Me.gxNotes.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxNotes.AlternatingColors = True
        Me.gxNotes.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxNotes.GroupByBoxVisible = False
        Me.gxNotes.Location = New System.Drawing.Point(3, 27)
        Me.gxNotes.Name = "gxNotes"
        Me.gxNotes.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Black
        Me.gxNotes.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxNotes.Size = New System.Drawing.Size(862, 528)
        Me.gxNotes.TabIndex = 46
        Me.gxNotes.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxNotes.VisualStyleManager = Me.VisualStyleManager1
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007ColorScheme = Janus.Windows.Common.Office2007ColorScheme.Black
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2007
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNoteToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(862, 24)
        Me.MenuStrip1.TabIndex = 47
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AddNoteToolStripMenuItem
        '
        Me.AddNoteToolStripMenuItem.Name = "AddNoteToolStripMenuItem"
        Me.AddNoteToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.AddNoteToolStripMenuItem.Text = "Add Note"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.gxSimple)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(868, 558)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Report"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'gxSimple
        '
        Me.gxSimple.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxSimple.AlternatingColors = True
        Me.gxSimple.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxSimple.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxSimple.Location = New System.Drawing.Point(3, 3)
        Me.gxSimple.Name = "gxSimple"
        Me.gxSimple.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Black
        Me.gxSimple.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxSimple.Size = New System.Drawing.Size(862, 552)
        Me.gxSimple.TabIndex = 45
        Me.gxSimple.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxSimple.VisualStyleManager = Me.VisualStyleManager1
        '
        'tpAccountSettings
        '
        Me.tpAccountSettings.Controls.Add(Me.SplitContainer1)
        Me.tpAccountSettings.Location = New System.Drawing.Point(4, 22)
        Me.tpAccountSettings.Name = "tpAccountSettings"
        Me.tpAccountSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAccountSettings.Size = New System.Drawing.Size(868, 558)
        Me.tpAccountSettings.TabIndex = 0
        Me.tpAccountSettings.Text = "Account Settings"
        Me.tpAccountSettings.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Size = New System.Drawing.Size(862, 552)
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
        Me.SplitContainer2.Size = New System.Drawing.Size(255, 552)
        Me.SplitContainer2.SplitterDistance = 214
        Me.SplitContainer2.TabIndex = 46
        '
        'cmbAccount
        '
        Me.cmbAccount.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbAccount.Location = New System.Drawing.Point(3, 6)
        Me.cmbAccount.MaxDropDownItems = 40
        Me.cmbAccount.Name = "cmbAccount"
        Me.cmbAccount.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.cmbAccount.Size = New System.Drawing.Size(235, 20)
        Me.cmbAccount.Sorted = True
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
        Me.lblAccountName.AutoSize = True
        Me.lblAccountName.Location = New System.Drawing.Point(10, 34)
        Me.lblAccountName.Name = "lblAccountName"
        Me.lblAccountName.Size = New System.Drawing.Size(78, 13)
        Me.lblAccountName.TabIndex = 6
        Me.lblAccountName.Text = "Account Name"
        Me.lblAccountName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Location = New System.Drawing.Point(10, 70)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(45, 13)
        Me.lblLocation.TabIndex = 8
        Me.lblLocation.Text = "Address"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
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
        Me.txtAddress1.Multiline = True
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
        Me.SplitContainer3.Size = New System.Drawing.Size(255, 334)
        Me.SplitContainer3.SplitterDistance = 155
        Me.SplitContainer3.TabIndex = 47
        '
        'txtAccNotes
        '
        Me.txtAccNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAccNotes.Location = New System.Drawing.Point(0, 13)
        Me.txtAccNotes.Multiline = True
        Me.txtAccNotes.Name = "txtAccNotes"
        Me.txtAccNotes.Size = New System.Drawing.Size(155, 321)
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
        Me.cmbSetting_SelfDispatch.FormattingEnabled = True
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
        Me.buttClear.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.buttClear.Size = New System.Drawing.Size(65, 23)
        Me.buttClear.TabIndex = 43
        Me.buttClear.Text = "Clear"
        Me.buttClear.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'buttRemove
        '
        Me.buttRemove.Location = New System.Drawing.Point(14, 79)
        Me.buttRemove.Name = "buttRemove"
        Me.buttRemove.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.buttRemove.Size = New System.Drawing.Size(65, 23)
        Me.buttRemove.TabIndex = 43
        Me.buttRemove.Text = "Remove"
        Me.buttRemove.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'buttUpdate
        '
        Me.buttUpdate.Location = New System.Drawing.Point(14, 57)
        Me.buttUpdate.Name = "buttUpdate"
        Me.buttUpdate.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.buttUpdate.Size = New System.Drawing.Size(65, 23)
        Me.buttUpdate.TabIndex = 43
        Me.buttUpdate.Text = "Update"
        Me.buttUpdate.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'buttAdd
        '
        Me.buttAdd.Location = New System.Drawing.Point(14, 35)
        Me.buttAdd.Name = "buttAdd"
        Me.buttAdd.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.buttAdd.Size = New System.Drawing.Size(65, 23)
        Me.buttAdd.TabIndex = 43
        Me.buttAdd.Text = "Add"
        Me.buttAdd.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.buttAdd.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttComplete
        '
        Me.buttComplete.Location = New System.Drawing.Point(14, 144)
        Me.buttComplete.Name = "buttComplete"
        Me.buttComplete.Size = New System.Drawing.Size(65, 35)
        Me.buttComplete.TabIndex = 29
        Me.buttComplete.Text = "Billing Complete"
        Me.buttComplete.UseVisualStyleBackColor = True
        Me.buttComplete.Visible = False
        '
        'buttCheckLocs
        '
        Me.buttCheckLocs.Location = New System.Drawing.Point(164, 361)
        Me.buttCheckLocs.Name = "buttCheckLocs"
        Me.buttCheckLocs.Size = New System.Drawing.Size(65, 41)
        Me.buttCheckLocs.TabIndex = 43
        Me.buttCheckLocs.Text = "Check Locs"
        Me.buttCheckLocs.UseVisualStyleBackColor = True
        Me.buttCheckLocs.Visible = False
        '
        'lvKeys
        '
        Me.lvKeys.CheckBoxes = True
        Me.lvKeys.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chLocation, Me.chID, Me.chProfiles})
        Me.lvKeys.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvKeys.FullRowSelect = True
        Me.lvKeys.GridLines = True
        Me.lvKeys.HideSelection = False
        Me.lvKeys.Location = New System.Drawing.Point(0, 0)
        Me.lvKeys.Name = "lvKeys"
        Me.lvKeys.Size = New System.Drawing.Size(603, 552)
        Me.lvKeys.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvKeys.TabIndex = 26
        Me.lvKeys.TabStop = False
        Me.lvKeys.UseCompatibleStateImageBehavior = False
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
        Me.TabPage3.Controls.Add(Me.lvNoLocs)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(868, 558)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Flagged Incorrectly Locations"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lvNoLocs
        '
        Me.lvNoLocs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader1})
        Me.lvNoLocs.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvNoLocs.FullRowSelect = True
        Me.lvNoLocs.GridLines = True
        Me.lvNoLocs.HideSelection = False
        Me.lvNoLocs.Location = New System.Drawing.Point(3, 3)
        Me.lvNoLocs.Name = "lvNoLocs"
        Me.lvNoLocs.Size = New System.Drawing.Size(319, 552)
        Me.lvNoLocs.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvNoLocs.TabIndex = 1
        Me.lvNoLocs.TabStop = False
        Me.lvNoLocs.UseCompatibleStateImageBehavior = False
        Me.lvNoLocs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Location"
        Me.ColumnHeader6.Width = 100
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Master Account"
        Me.ColumnHeader1.Width = 144
        '
        'tpProfiles
        '
        Me.tpProfiles.Controls.Add(Me.SplitContainer4)
        Me.tpProfiles.Location = New System.Drawing.Point(4, 22)
        Me.tpProfiles.Name = "tpProfiles"
        Me.tpProfiles.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProfiles.Size = New System.Drawing.Size(868, 558)
        Me.tpProfiles.TabIndex = 3
        Me.tpProfiles.Text = "Profiles"
        Me.tpProfiles.UseVisualStyleBackColor = True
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
        Me.SplitContainer4.Size = New System.Drawing.Size(862, 552)
        Me.SplitContainer4.SplitterDistance = 219
        Me.SplitContainer4.TabIndex = 3
        '
        'gxProfiles
        '
        Me.gxProfiles.AllowColumnDrag = False
        Me.gxProfiles.AllowDrop = True
        Me.gxProfiles.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxProfiles.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxProfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxProfiles.GroupByBoxVisible = False
        Me.gxProfiles.Location = New System.Drawing.Point(0, 0)
        Me.gxProfiles.Name = "gxProfiles"
        Me.gxProfiles.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Black
        Me.gxProfiles.Size = New System.Drawing.Size(219, 552)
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
        Me.SplitContainer5.Size = New System.Drawing.Size(639, 552)
        Me.SplitContainer5.SplitterDistance = 47
        Me.SplitContainer5.TabIndex = 0
        '
        'buttP_Clear
        '
        Me.buttP_Clear.HighlightActiveButton = False
        Me.buttP_Clear.Location = New System.Drawing.Point(324, 23)
        Me.buttP_Clear.Name = "buttP_Clear"
        Me.buttP_Clear.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.buttP_Clear.Size = New System.Drawing.Size(65, 23)
        Me.buttP_Clear.TabIndex = 47
        Me.buttP_Clear.Text = "Clear"
        Me.buttP_Clear.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.buttP_Clear.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttP_Remove
        '
        Me.buttP_Remove.HighlightActiveButton = False
        Me.buttP_Remove.Location = New System.Drawing.Point(324, 1)
        Me.buttP_Remove.Name = "buttP_Remove"
        Me.buttP_Remove.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.buttP_Remove.Size = New System.Drawing.Size(65, 23)
        Me.buttP_Remove.TabIndex = 46
        Me.buttP_Remove.Text = "Remove"
        Me.buttP_Remove.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.buttP_Remove.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttP_Update
        '
        Me.buttP_Update.HighlightActiveButton = False
        Me.buttP_Update.Location = New System.Drawing.Point(260, 23)
        Me.buttP_Update.Name = "buttP_Update"
        Me.buttP_Update.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.buttP_Update.Size = New System.Drawing.Size(65, 23)
        Me.buttP_Update.TabIndex = 45
        Me.buttP_Update.Text = "Update"
        Me.buttP_Update.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.buttP_Update.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttP_Add
        '
        Me.buttP_Add.HighlightActiveButton = False
        Me.buttP_Add.Location = New System.Drawing.Point(260, 1)
        Me.buttP_Add.Name = "buttP_Add"
        Me.buttP_Add.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.buttP_Add.Size = New System.Drawing.Size(65, 23)
        Me.buttP_Add.TabIndex = 44
        Me.buttP_Add.Text = "Add"
        Me.buttP_Add.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        Me.buttP_Add.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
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
        Me.Label2.AutoSize = True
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
        Me.SplitContainer6.Size = New System.Drawing.Size(639, 501)
        Me.SplitContainer6.SplitterDistance = 321
        Me.SplitContainer6.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Selected Items"
        '
        'gxCats_Avail
        '
        Me.gxCats_Avail.AllowColumnDrag = False
        Me.gxCats_Avail.AllowDrop = True
        Me.gxCats_Avail.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxCats_Avail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gxCats_Avail.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxCats_Avail.CellSelectionMode = Janus.Windows.GridEX.CellSelectionMode.CurrentRow
        Me.gxCats_Avail.GroupByBoxVisible = False
        Me.gxCats_Avail.Location = New System.Drawing.Point(162, 23)
        Me.gxCats_Avail.Name = "gxCats_Avail"
        Me.gxCats_Avail.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Black
        Me.gxCats_Avail.Size = New System.Drawing.Size(159, 478)
        Me.gxCats_Avail.TabIndex = 2
        Me.gxCats_Avail.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxCats_Avail.VisualStyleManager = Me.VisualStyleManager1
        '
        'gxCats_Selected
        '
        Me.gxCats_Selected.AllowColumnDrag = False
        Me.gxCats_Selected.AllowDrop = True
        Me.gxCats_Selected.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxCats_Selected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gxCats_Selected.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxCats_Selected.GroupByBoxVisible = False
        Me.gxCats_Selected.Location = New System.Drawing.Point(0, 23)
        Me.gxCats_Selected.Name = "gxCats_Selected"
        Me.gxCats_Selected.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Black
        Me.gxCats_Selected.Size = New System.Drawing.Size(159, 478)
        Me.gxCats_Selected.TabIndex = 1
        Me.gxCats_Selected.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxCats_Selected.VisualStyleManager = Me.VisualStyleManager1
        '
        'tpAssignments
        '
        Me.tpAssignments.Controls.Add(Me.gxSProfiles)
        Me.tpAssignments.Controls.Add(Me.buttSaveProAss)
        Me.tpAssignments.Location = New System.Drawing.Point(4, 22)
        Me.tpAssignments.Name = "tpAssignments"
        Me.tpAssignments.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAssignments.Size = New System.Drawing.Size(868, 558)
        Me.tpAssignments.TabIndex = 5
        Me.tpAssignments.Text = "Profile Assignment"
        Me.tpAssignments.UseVisualStyleBackColor = True
        '
        'gxSProfiles
        '
        Me.gxSProfiles.AllowColumnDrag = False
        Me.gxSProfiles.AllowDrop = True
        Me.gxSProfiles.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxSProfiles.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxSProfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxSProfiles.GroupByBoxVisible = False
        Me.gxSProfiles.HideSelection = Janus.Windows.GridEX.HideSelection.Empty
        Me.gxSProfiles.Location = New System.Drawing.Point(3, 26)
        Me.gxSProfiles.Name = "gxSProfiles"
        Me.gxSProfiles.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Black
        Me.gxSProfiles.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxSProfiles.Size = New System.Drawing.Size(862, 529)
        Me.gxSProfiles.TabIndex = 28
        Me.gxSProfiles.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        Me.gxSProfiles.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttSaveProAss
        '
        Me.buttSaveProAss.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttSaveProAss.Location = New System.Drawing.Point(3, 3)
        Me.buttSaveProAss.Name = "buttSaveProAss"
        Me.buttSaveProAss.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.buttSaveProAss.Size = New System.Drawing.Size(862, 23)
        Me.buttSaveProAss.TabIndex = 29
        Me.buttSaveProAss.Text = "Save Profile Changes"
        Me.buttSaveProAss.VisualStyleManager = Me.VisualStyleManager1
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
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.cmbMonth, Me.cmbYear, Me.buttPullReport, Me.ToolStripSeparator2, Me.lblNewPeriod, Me.tsbuttView_Junk})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(876, 25)
        Me.ToolStrip1.TabIndex = 45
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportTotalsToolStripMenuItem, Me.ToolStripSeparator3, Me.ToolStripSeparator4, Me.CloseToolStripMenuItem, Me.PullYearToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripDropDownButton1.Text = "Menu"
        '
        'ExportTotalsToolStripMenuItem
        '
        Me.ExportTotalsToolStripMenuItem.Name = "ExportTotalsToolStripMenuItem"
        Me.ExportTotalsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExportTotalsToolStripMenuItem.Text = "Export Totals Report"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(177, 6)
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
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.buttPullReport.Enabled = False
        Me.buttPullReport.Image = CType(resources.GetObject("buttPullReport.Image"), System.Drawing.Image)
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
        'tsbuttView_Junk
        '
        Me.tsbuttView_Junk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbuttView_Junk.Image = CType(resources.GetObject("tsbuttView_Junk.Image"), System.Drawing.Image)
        Me.tsbuttView_Junk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttView_Junk.Name = "tsbuttView_Junk"
        Me.tsbuttView_Junk.Size = New System.Drawing.Size(113, 22)
        Me.tsbuttView_Junk.Text = "View:  All Locations"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.pbProgress})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 609)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(876, 22)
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
        'PullYearToolStripMenuItem
        '
        Me.PullYearToolStripMenuItem.Name = "PullYearToolStripMenuItem"
        Me.PullYearToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PullYearToolStripMenuItem.Text = "Pull Year"
        '
        'frm_Mass_Billing_3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(876, 631)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = FILE_TAG
        Me.Text = "IDSS Billing"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.gxNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.gxSimple, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAccountSettings.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.tpProfiles.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.gxProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.PerformLayout()
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel1.PerformLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.gxCats_Avail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxCats_Selected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAssignments.ResumeLayout(False)
        CType(Me.gxSProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiCommandBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
