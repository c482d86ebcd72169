<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_DispatchCenter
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
        Me.cmbCenter = New System.Windows.Forms.ComboBox()
        Me.digital_lvLocs = New System.Windows.Forms.ListView()
        Me.chLocation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLocID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.digital__pEdit = New System.Windows.Forms.PictureBox()
        Me.lblDigital = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.settings__pEdit = New System.Windows.Forms.PictureBox()
        Me.pSettings = New System.Windows.Forms.Panel()
        Me.cbETA_Requests = New System.Windows.Forms.CheckBox()
        Me.cbActivate_Flagged = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbFlag_Nav = New Janus.Windows.EditControls.UIComboBox()
        Me.cmbFlag_Sup = New Janus.Windows.EditControls.UIComboBox()
        Me.cmbFlag_Dispatcher = New Janus.Windows.EditControls.UIComboBox()
        Me.buttApplyCenter = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.locs_lblFlagged = New System.Windows.Forms.Label()
        Me.locs__pEdit = New System.Windows.Forms.PictureBox()
        Me.locs_lvList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tmrCenter = New System.Windows.Forms.Timer(Me.components)
        Me.UiTab1 = New Janus.Windows.UI.Tab.UITab()
        Me.tpDigital = New Janus.Windows.UI.Tab.UITabPage()
        Me.tpSettings = New Janus.Windows.UI.Tab.UITabPage()
        Me.tpFlagging = New Janus.Windows.UI.Tab.UITabPage()
        Me.cbCheck_Five9 = New System.Windows.Forms.CheckBox()
        Me.Panel3.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.digital__pEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.settings__pEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pSettings.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.locs__pEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab1.SuspendLayout()
        Me.tpDigital.SuspendLayout()
        Me.tpSettings.SuspendLayout()
        Me.tpFlagging.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbCenter
        '
        Me.cmbCenter.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCenter.Enabled = False
        Me.cmbCenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCenter.Location = New System.Drawing.Point(0, 0)
        Me.cmbCenter.Name = "cmbCenter"
        Me.cmbCenter.Size = New System.Drawing.Size(497, 32)
        Me.cmbCenter.TabIndex = 1
        '
        'digital_lvLocs
        '
        Me.digital_lvLocs.CheckBoxes = True
        Me.digital_lvLocs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chLocation, Me.chLocID})
        Me.digital_lvLocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.digital_lvLocs.FullRowSelect = True
        Me.digital_lvLocs.GridLines = True
        Me.digital_lvLocs.HideSelection = False
        Me.digital_lvLocs.Location = New System.Drawing.Point(0, 0)
        Me.digital_lvLocs.Name = "digital_lvLocs"
        Me.digital_lvLocs.Size = New System.Drawing.Size(489, 382)
        Me.digital_lvLocs.TabIndex = 0
        Me.digital_lvLocs.UseCompatibleStateImageBehavior = False
        Me.digital_lvLocs.View = System.Windows.Forms.View.Details
        '
        'chLocation
        '
        Me.chLocation.Text = "Location"
        Me.chLocation.Width = 165
        '
        'chLocID
        '
        Me.chLocID.Text = "ID"
        Me.chLocID.Width = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.SplitContainer3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(493, 426)
        Me.Panel3.TabIndex = 1
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.digital__pEdit)
        Me.SplitContainer3.Panel1.Controls.Add(Me.lblDigital)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.digital_lvLocs)
        Me.SplitContainer3.Size = New System.Drawing.Size(489, 422)
        Me.SplitContainer3.SplitterDistance = 36
        Me.SplitContainer3.TabIndex = 156
        '
        'digital__pEdit
        '
        Me.digital__pEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.digital__pEdit.Image = My.Resources.Resources.pLoad
        Me.digital__pEdit.Location = New System.Drawing.Point(458, 0)
        Me.digital__pEdit.Name = "digital__pEdit"
        Me.digital__pEdit.Size = New System.Drawing.Size(31, 36)
        Me.digital__pEdit.TabIndex = 155
        Me.digital__pEdit.TabStop = False
        '
        'lblDigital
        '
        Me.lblDigital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDigital.Enabled = False
        Me.lblDigital.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDigital.Location = New System.Drawing.Point(0, 0)
        Me.lblDigital.Name = "lblDigital"
        Me.lblDigital.Size = New System.Drawing.Size(489, 36)
        Me.lblDigital.TabIndex = 2
        Me.lblDigital.Text = "Digital"
        Me.lblDigital.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.SplitContainer5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(493, 426)
        Me.Panel1.TabIndex = 2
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
        Me.SplitContainer5.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer5.Panel1.Controls.Add(Me.settings__pEdit)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.pSettings)
        Me.SplitContainer5.Size = New System.Drawing.Size(489, 422)
        Me.SplitContainer5.SplitterDistance = 34
        Me.SplitContainer5.TabIndex = 158
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(458, 34)
        Me.Label2.TabIndex = 158
        Me.Label2.Text = "Settings"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'settings__pEdit
        '
        Me.settings__pEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.settings__pEdit.Enabled = False
        Me.settings__pEdit.Image = My.Resources.Resources.pLoad
        Me.settings__pEdit.Location = New System.Drawing.Point(458, 0)
        Me.settings__pEdit.Name = "settings__pEdit"
        Me.settings__pEdit.Size = New System.Drawing.Size(31, 34)
        Me.settings__pEdit.TabIndex = 155
        Me.settings__pEdit.TabStop = False
        '
        'pSettings
        '
        Me.pSettings.Controls.Add(Me.cbCheck_Five9)
        Me.pSettings.Controls.Add(Me.cbETA_Requests)
        Me.pSettings.Controls.Add(Me.cbActivate_Flagged)
        Me.pSettings.Controls.Add(Me.Label4)
        Me.pSettings.Controls.Add(Me.Label5)
        Me.pSettings.Controls.Add(Me.Label1)
        Me.pSettings.Controls.Add(Me.Label3)
        Me.pSettings.Controls.Add(Me.cmbFlag_Nav)
        Me.pSettings.Controls.Add(Me.cmbFlag_Sup)
        Me.pSettings.Controls.Add(Me.cmbFlag_Dispatcher)
        Me.pSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pSettings.Enabled = False
        Me.pSettings.Location = New System.Drawing.Point(0, 0)
        Me.pSettings.Name = "pSettings"
        Me.pSettings.Size = New System.Drawing.Size(489, 384)
        Me.pSettings.TabIndex = 157
        '
        'cbETA_Requests
        '
        Me.cbETA_Requests.AutoSize = True
        Me.cbETA_Requests.Location = New System.Drawing.Point(15, 19)
        Me.cbETA_Requests.Name = "cbETA_Requests"
        Me.cbETA_Requests.Size = New System.Drawing.Size(205, 17)
        Me.cbETA_Requests.TabIndex = 156
        Me.cbETA_Requests.Text = "Send ETA Requests out as New Calls"
        Me.cbETA_Requests.UseVisualStyleBackColor = True
        '
        'cbActivate_Flagged
        '
        Me.cbActivate_Flagged.AutoSize = True
        Me.cbActivate_Flagged.BackColor = System.Drawing.Color.Transparent
        Me.cbActivate_Flagged.Location = New System.Drawing.Point(15, 42)
        Me.cbActivate_Flagged.Name = "cbActivate_Flagged"
        Me.cbActivate_Flagged.Size = New System.Drawing.Size(155, 17)
        Me.cbActivate_Flagged.TabIndex = 157
        Me.cbActivate_Flagged.Text = "Activate Flagged Locations"
        Me.cbActivate_Flagged.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(16, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 161
        Me.Label4.Text = "Supervisor"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(59, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 13)
        Me.Label5.TabIndex = 162
        Me.Label5.Text = "Flagged Access Profiles"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(15, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 161
        Me.Label1.Text = "Dispatcher"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(20, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 161
        Me.Label3.Text = "Navigator"
        '
        'cmbFlag_Nav
        '
        Me.cmbFlag_Nav.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbFlag_Nav.Location = New System.Drawing.Point(79, 102)
        Me.cmbFlag_Nav.Name = "cmbFlag_Nav"
        Me.cmbFlag_Nav.Size = New System.Drawing.Size(141, 20)
        Me.cmbFlag_Nav.TabIndex = 159
        '
        'cmbFlag_Sup
        '
        Me.cmbFlag_Sup.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbFlag_Sup.Location = New System.Drawing.Point(79, 121)
        Me.cmbFlag_Sup.Name = "cmbFlag_Sup"
        Me.cmbFlag_Sup.Size = New System.Drawing.Size(141, 20)
        Me.cmbFlag_Sup.TabIndex = 160
        '
        'cmbFlag_Dispatcher
        '
        Me.cmbFlag_Dispatcher.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cmbFlag_Dispatcher.Location = New System.Drawing.Point(79, 83)
        Me.cmbFlag_Dispatcher.Name = "cmbFlag_Dispatcher"
        Me.cmbFlag_Dispatcher.Size = New System.Drawing.Size(141, 20)
        Me.cmbFlag_Dispatcher.TabIndex = 158
        '
        'buttApplyCenter
        '
        Me.buttApplyCenter.Enabled = False
        Me.buttApplyCenter.Location = New System.Drawing.Point(279, 17)
        Me.buttApplyCenter.Name = "buttApplyCenter"
        Me.buttApplyCenter.Size = New System.Drawing.Size(205, 84)
        Me.buttApplyCenter.TabIndex = 163
        Me.buttApplyCenter.Text = "Apply Center"
        Me.buttApplyCenter.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.SplitContainer4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(265, 426)
        Me.Panel2.TabIndex = 3
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.locs_lblFlagged)
        Me.SplitContainer4.Panel1.Controls.Add(Me.locs__pEdit)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.locs_lvList)
        Me.SplitContainer4.Size = New System.Drawing.Size(261, 422)
        Me.SplitContainer4.SplitterDistance = 36
        Me.SplitContainer4.TabIndex = 157
        '
        'locs_lblFlagged
        '
        Me.locs_lblFlagged.Dock = System.Windows.Forms.DockStyle.Fill
        Me.locs_lblFlagged.Enabled = False
        Me.locs_lblFlagged.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.locs_lblFlagged.Location = New System.Drawing.Point(0, 0)
        Me.locs_lblFlagged.Name = "locs_lblFlagged"
        Me.locs_lblFlagged.Size = New System.Drawing.Size(230, 36)
        Me.locs_lblFlagged.TabIndex = 2
        Me.locs_lblFlagged.Text = "Flagged Locations"
        Me.locs_lblFlagged.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'locs__pEdit
        '
        Me.locs__pEdit.Dock = System.Windows.Forms.DockStyle.Right
        Me.locs__pEdit.Enabled = False
        Me.locs__pEdit.Image = My.Resources.Resources.pLoad
        Me.locs__pEdit.Location = New System.Drawing.Point(230, 0)
        Me.locs__pEdit.Name = "locs__pEdit"
        Me.locs__pEdit.Size = New System.Drawing.Size(31, 36)
        Me.locs__pEdit.TabIndex = 155
        Me.locs__pEdit.TabStop = False
        '
        'locs_lvList
        '
        Me.locs_lvList.CheckBoxes = True
        Me.locs_lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.locs_lvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.locs_lvList.FullRowSelect = True
        Me.locs_lvList.GridLines = True
        Me.locs_lvList.HideSelection = False
        Me.locs_lvList.Location = New System.Drawing.Point(0, 0)
        Me.locs_lvList.Name = "locs_lvList"
        Me.locs_lvList.Size = New System.Drawing.Size(261, 382)
        Me.locs_lvList.TabIndex = 0
        Me.locs_lvList.UseCompatibleStateImageBehavior = False
        Me.locs_lvList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Location"
        Me.ColumnHeader1.Width = 120
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ID"
        Me.ColumnHeader2.Width = 0
        '
        'tmrCenter
        '
        '
        'UiTab1
        '
        Me.UiTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab1.Location = New System.Drawing.Point(0, 32)
        Me.UiTab1.Name = "UiTab1"
        Me.UiTab1.Size = New System.Drawing.Size(497, 450)
        Me.UiTab1.TabIndex = 5
        Me.UiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.tpDigital, Me.tpSettings, Me.tpFlagging})
        '
        'tpDigital
        '
        Me.tpDigital.Controls.Add(Me.Panel3)
        Me.tpDigital.Location = New System.Drawing.Point(1, 21)
        Me.tpDigital.Name = "tpDigital"
        Me.tpDigital.Size = New System.Drawing.Size(493, 426)
        Me.tpDigital.TabStop = True
        Me.tpDigital.Text = "Digital"
        '
        'tpSettings
        '
        Me.tpSettings.Controls.Add(Me.Panel1)
        Me.tpSettings.Location = New System.Drawing.Point(1, 21)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.Size = New System.Drawing.Size(493, 426)
        Me.tpSettings.TabStop = True
        Me.tpSettings.Text = "Settings"
        '
        'tpFlagging
        '
        Me.tpFlagging.Controls.Add(Me.buttApplyCenter)
        Me.tpFlagging.Controls.Add(Me.Panel2)
        Me.tpFlagging.Location = New System.Drawing.Point(1, 21)
        Me.tpFlagging.Name = "tpFlagging"
        Me.tpFlagging.Size = New System.Drawing.Size(493, 426)
        Me.tpFlagging.TabStop = True
        Me.tpFlagging.Text = "Flagging"
        '
        'cbCheck_Five9
        '
        Me.cbCheck_Five9.AutoSize = True
        Me.cbCheck_Five9.Location = New System.Drawing.Point(15, 157)
        Me.cbCheck_Five9.Name = "cbCheck_Five9"
        Me.cbCheck_Five9.Size = New System.Drawing.Size(180, 17)
        Me.cbCheck_Five9.TabIndex = 163
        Me.cbCheck_Five9.Text = "Check Five9 on Phone Numbers"
        Me.cbCheck_Five9.UseVisualStyleBackColor = True
        '
        'frm_DispatchCenter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(497, 482)
        Me.Controls.Add(Me.UiTab1)
        Me.Controls.Add(Me.cmbCenter)
        Me.Name = "frm_DispatchCenter"
        Me.Text = "Dispatch Center Settings"
        Me.Panel3.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.digital__pEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.settings__pEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pSettings.ResumeLayout(False)
        Me.pSettings.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.locs__pEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab1.ResumeLayout(False)
        Me.tpDigital.ResumeLayout(False)
        Me.tpSettings.ResumeLayout(False)
        Me.tpFlagging.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbCenter As System.Windows.Forms.ComboBox
    Friend WithEvents digital_lvLocs As System.Windows.Forms.ListView
    Friend WithEvents chLocation As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLocID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblDigital As System.Windows.Forms.Label
    Friend WithEvents digital__pEdit As System.Windows.Forms.PictureBox
    Friend WithEvents settings__pEdit As System.Windows.Forms.PictureBox
    Friend WithEvents cbETA_Requests As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pSettings As System.Windows.Forms.Panel
    Friend WithEvents locs__pEdit As System.Windows.Forms.PictureBox
    Friend WithEvents locs_lblFlagged As System.Windows.Forms.Label
    Friend WithEvents locs_lvList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents cbActivate_Flagged As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbFlag_Sup As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents cmbFlag_Nav As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents cmbFlag_Dispatcher As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents buttApplyCenter As System.Windows.Forms.Button
    Friend WithEvents tmrCenter As System.Windows.Forms.Timer
    Friend WithEvents UiTab1 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents tpDigital As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents tpSettings As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents tpFlagging As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cbCheck_Five9 As System.Windows.Forms.CheckBox
End Class
