Partial Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ID"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Profile"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Profile Code"
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Your Access Level"
        Me.ColumnHeader5.Width = 120
        '
        'Label125
        '
        Me.Label125.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label125.Location = New System.Drawing.Point(0, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(489, 13)
        Me.Label125.TabIndex = 19
        Me.Label125.Text = "Access levels per location"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttAccess_Wizard
        '
        Me.buttAccess_Wizard.Enabled = False
        Me.buttAccess_Wizard.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttAccess_Wizard.Location = New System.Drawing.Point(286, 45)
        Me.buttAccess_Wizard.Name = "buttAccess_Wizard"
        Me.buttAccess_Wizard.Size = New System.Drawing.Size(217, 43)
        Me.buttAccess_Wizard.TabIndex = 38
        Me.buttAccess_Wizard.Text = "Access Levels Wizard"
        Me.buttAccess_Wizard.UseVisualStyleBackColor = True
        Me.buttAccess_Wizard.Visible = False
        '
        'cmbProfiles
        '
        Me.cmbProfiles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProfiles.FormattingEnabled = True
        Me.cmbProfiles.Items.AddRange(New Object() {"Select a Location from the list above"})
        Me.cmbProfiles.Location = New System.Drawing.Point(24, 22)
        Me.cmbProfiles.MaxDropDownItems = 20
        Me.cmbProfiles.Name = "cmbProfiles"
        Me.cmbProfiles.Size = New System.Drawing.Size(256, 21)
        Me.cmbProfiles.TabIndex = 17
        '
        'buttDisplay_Access
        '
        Me.buttDisplay_Access.Location = New System.Drawing.Point(189, 64)
        Me.buttDisplay_Access.Name = "buttDisplay_Access"
        Me.buttDisplay_Access.Size = New System.Drawing.Size(91, 19)
        Me.buttDisplay_Access.TabIndex = 24
        Me.buttDisplay_Access.Text = "Show Levels"
        Me.buttDisplay_Access.UseVisualStyleBackColor = True
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(40, 9)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(74, 13)
        Me.Label124.TabIndex = 18
        Me.Label124.Text = "Access Profile"
        '
        'buttApplytoall
        '
        Me.buttApplytoall.Location = New System.Drawing.Point(24, 64)
        Me.buttApplytoall.Name = "buttApplytoall"
        Me.buttApplytoall.Size = New System.Drawing.Size(165, 19)
        Me.buttApplytoall.TabIndex = 23
        Me.buttApplytoall.Text = "Apply to all Locations"
        Me.buttApplytoall.UseVisualStyleBackColor = True
        '
        'cmbProfile_NoAss
        '
        Me.cmbProfile_NoAss.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProfile_NoAss.FormattingEnabled = True
        Me.cmbProfile_NoAss.Location = New System.Drawing.Point(286, 22)
        Me.cmbProfile_NoAss.MaxDropDownItems = 20
        Me.cmbProfile_NoAss.Name = "cmbProfile_NoAss"
        Me.cmbProfile_NoAss.Size = New System.Drawing.Size(217, 21)
        Me.cmbProfile_NoAss.TabIndex = 21
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(64, 47)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(49, 13)
        Me.Label128.TabIndex = 26
        Me.Label128.Text = "Category"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(292, 9)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(161, 13)
        Me.Label127.TabIndex = 22
        Me.Label127.Text = "Profiles that can not be assigned"
        '
        'cmbAC_Cat
        '
        Me.cmbAC_Cat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAC_Cat.FormattingEnabled = True
        Me.cmbAC_Cat.Location = New System.Drawing.Point(119, 42)
        Me.cmbAC_Cat.MaxDropDownItems = 20
        Me.cmbAC_Cat.Name = "cmbAC_Cat"
        Me.cmbAC_Cat.Size = New System.Drawing.Size(161, 21)
        Me.cmbAC_Cat.TabIndex = 25
        '
        'gbLoginPW
        '
        Me.gbLoginPW.BackColor = System.Drawing.Color.White
        Me.gbLoginPW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gbLoginPW.Controls.Add(Me.Label11)
        Me.gbLoginPW.Controls.Add(Me.buttFetchUser)
        Me.gbLoginPW.Controls.Add(Me.Label98)
        Me.gbLoginPW.Controls.Add(Me.txtLoginName)
        Me.gbLoginPW.Controls.Add(Me.buttResetPassword)
        Me.gbLoginPW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbLoginPW.Location = New System.Drawing.Point(0, 0)
        Me.gbLoginPW.Name = "gbLoginPW"
        Me.gbLoginPW.Size = New System.Drawing.Size(493, 84)
        Me.gbLoginPW.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(153, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 16)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Login Name"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'buttFetchUser
        '
        Me.buttFetchUser.Location = New System.Drawing.Point(371, 3)
        Me.buttFetchUser.Name = "buttFetchUser"
        Me.buttFetchUser.Size = New System.Drawing.Size(104, 22)
        Me.buttFetchUser.TabIndex = 7
        Me.buttFetchUser.Text = "Login Actions"
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(49, 21)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(211, 60)
        Me.Label98.TabIndex = 6
        Me.Label98.Text = "Change Password (only can be done to someone already saved)"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLoginName
        '
        Me.txtLoginName.BackColor = System.Drawing.Color.AliceBlue
        Me.txtLoginName.Enabled = False
        Me.txtLoginName.Location = New System.Drawing.Point(261, 3)
        Me.txtLoginName.Name = "txtLoginName"
        Me.txtLoginName.Size = New System.Drawing.Size(104, 20)
        Me.txtLoginName.TabIndex = 0
        '
        'buttResetPassword
        '
        Me.buttResetPassword.Location = New System.Drawing.Point(261, 31)
        Me.buttResetPassword.Name = "buttResetPassword"
        Me.buttResetPassword.Size = New System.Drawing.Size(104, 41)
        Me.buttResetPassword.TabIndex = 5
        Me.buttResetPassword.Text = "Reset Password"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage4.Size = New System.Drawing.Size(537, 558)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "General Access"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.cbAccess__Change_Options)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(505, 58)
        Me.GroupBox9.TabIndex = 42
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Call Detail Screen"
        '
        'cbAccess__Change_Options
        '
        Me.cbAccess__Change_Options.AutoSize = True
        Me.cbAccess__Change_Options.Location = New System.Drawing.Point(16, 22)
        Me.cbAccess__Change_Options.Name = "cbAccess__Change_Options"
        Me.cbAccess__Change_Options.Size = New System.Drawing.Size(148, 17)
        Me.cbAccess__Change_Options.TabIndex = 39
        Me.cbAccess__Change_Options.Text = "Live Job: Change Options"
        Me.cbAccess__Change_Options.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.cbAccess__Loc_Overrides)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 77)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(505, 58)
        Me.GroupBox7.TabIndex = 41
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Contact && Messaging"
        '
        'cbAccess__Loc_Overrides
        '
        Me.cbAccess__Loc_Overrides.AutoSize = True
        Me.cbAccess__Loc_Overrides.Location = New System.Drawing.Point(16, 22)
        Me.cbAccess__Loc_Overrides.Name = "cbAccess__Loc_Overrides"
        Me.cbAccess__Loc_Overrides.Size = New System.Drawing.Size(115, 17)
        Me.cbAccess__Loc_Overrides.TabIndex = 39
        Me.cbAccess__Loc_Overrides.Text = "Location Overrides"
        Me.cbAccess__Loc_Overrides.UseVisualStyleBackColor = True
        '
        'tpAccessV2
        '
        Me.tpAccessV2.Location = New System.Drawing.Point(4, 58)
        Me.tpAccessV2.Name = "tpAccessV2"
        Me.tpAccessV2.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpAccessV2.Size = New System.Drawing.Size(507, 534)
        Me.tpAccessV2.TabIndex = 18
        Me.tpAccessV2.Text = "Access v2"
        Me.tpAccessV2.UseVisualStyleBackColor = True
        '
        'tpSkillSets
        '
        Me.tpSkillSets.Location = New System.Drawing.Point(4, 58)
        Me.tpSkillSets.Name = "tpSkillSets"
        Me.tpSkillSets.Size = New System.Drawing.Size(542, 550)
        Me.tpSkillSets.TabIndex = 6
        Me.tpSkillSets.Text = "Skill Sets"
        Me.tpSkillSets.UseVisualStyleBackColor = True
        '
        'tpHistory
        '
        Me.tpHistory.Controls.Add(Me.pHE)
        Me.tpHistory.Location = New System.Drawing.Point(4, 58)
        Me.tpHistory.Name = "tpHistory"
        Me.tpHistory.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpHistory.Size = New System.Drawing.Size(507, 534)
        Me.tpHistory.TabIndex = 8
        Me.tpHistory.Text = "History & Evaluation"
        Me.tpHistory.UseVisualStyleBackColor = True
        '
        'pHE
        '
        Me.pHE.Location = New System.Drawing.Point(3, 114)
        Me.pHE.Name = "pHE"
        Me.pHE.Size = New System.Drawing.Size(343, 434)
        Me.pHE.TabIndex = 0
        '
        'tpChanges
        '
        Me.tpChanges.Location = New System.Drawing.Point(4, 58)
        Me.tpChanges.Name = "tpChanges"
        Me.tpChanges.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpChanges.Size = New System.Drawing.Size(507, 534)
        Me.tpChanges.TabIndex = 9
        Me.tpChanges.Text = "Logged Changes"
        Me.tpChanges.UseVisualStyleBackColor = True
        '
        'tpLoggedCalls
        '
        Me.tpLoggedCalls.Controls.Add(Me.SplitContainer10)
        Me.tpLoggedCalls.Location = New System.Drawing.Point(4, 58)
        Me.tpLoggedCalls.Name = "tpLoggedCalls"
        Me.tpLoggedCalls.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpLoggedCalls.Size = New System.Drawing.Size(507, 534)
        Me.tpLoggedCalls.TabIndex = 10
        Me.tpLoggedCalls.Text = "Logged Activity"
        Me.tpLoggedCalls.UseVisualStyleBackColor = True
        '
        'SplitContainer10
        '
        Me.SplitContainer10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer10.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer10.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer10.Name = "SplitContainer10"
        Me.SplitContainer10.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer10.Panel1
        '
        Me.SplitContainer10.Panel1.Controls.Add(Me.lvLoggedAct)
        '
        'SplitContainer10.Panel2
        '
        Me.SplitContainer10.Panel2.Controls.Add(Me.act_buttRefreshAct)
        Me.SplitContainer10.Panel2.Controls.Add(Me.act_dtpEnd)
        Me.SplitContainer10.Size = New System.Drawing.Size(501, 528)
        Me.SplitContainer10.SplitterDistance = 470
        Me.SplitContainer10.TabIndex = 35
        '
        'lvLoggedAct
        '
        Me.lvLoggedAct.BackColor = System.Drawing.Color.AliceBlue
        Me.lvLoggedAct.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.act_chDateTime, Me.act_chAction, Me.act_chCallsEntered})
        Me.lvLoggedAct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvLoggedAct.FullRowSelect = True
        Me.lvLoggedAct.GridLines = True
        Me.lvLoggedAct.HideSelection = False
        Me.lvLoggedAct.Location = New System.Drawing.Point(0, 0)
        Me.lvLoggedAct.Name = "lvLoggedAct"
        Me.lvLoggedAct.Size = New System.Drawing.Size(501, 470)
        Me.lvLoggedAct.TabIndex = 9
        Me.lvLoggedAct.UseCompatibleStateImageBehavior = False
        Me.lvLoggedAct.View = System.Windows.Forms.View.Details
        '
        'act_chDateTime
        '
        Me.act_chDateTime.Text = "Date/Time"
        Me.act_chDateTime.Width = 148
        '
        'act_chAction
        '
        Me.act_chAction.Text = "Action"
        Me.act_chAction.Width = 98
        '
        'act_chCallsEntered
        '
        Me.act_chCallsEntered.Text = "Calls Entered"
        Me.act_chCallsEntered.Width = 146
        '
        'act_buttRefreshAct
        '
        Me.act_buttRefreshAct.BackColor = System.Drawing.Color.AliceBlue
        Me.act_buttRefreshAct.ForeColor = System.Drawing.Color.ForestGreen
        Me.act_buttRefreshAct.Location = New System.Drawing.Point(1, 26)
        Me.act_buttRefreshAct.Name = "act_buttRefreshAct"
        Me.act_buttRefreshAct.Size = New System.Drawing.Size(503, 24)
        Me.act_buttRefreshAct.TabIndex = 10
        Me.act_buttRefreshAct.Text = "Refresh Logs"
        Me.act_buttRefreshAct.UseVisualStyleBackColor = False
        '
        'act_dtpEnd
        '
        Me.act_dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.act_dtpEnd.Location = New System.Drawing.Point(211, 5)
        Me.act_dtpEnd.Name = "act_dtpEnd"
        Me.act_dtpEnd.Size = New System.Drawing.Size(100, 20)
        Me.act_dtpEnd.TabIndex = 12
        Me.act_dtpEnd.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'tpAdvanced
        '
        Me.tpAdvanced.Controls.Add(Me.buttLoadAdvanced)
        Me.tpAdvanced.Controls.Add(Me.com_pEdit)
        Me.tpAdvanced.Location = New System.Drawing.Point(4, 58)
        Me.tpAdvanced.Name = "tpAdvanced"
        Me.tpAdvanced.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpAdvanced.Size = New System.Drawing.Size(542, 550)
        Me.tpAdvanced.TabIndex = 7
        Me.tpAdvanced.Text = "Advanced"
        Me.tpAdvanced.UseVisualStyleBackColor = True
        '
        'buttLoadAdvanced
        '
        Me.buttLoadAdvanced.BackColor = System.Drawing.Color.Honeydew
        Me.buttLoadAdvanced.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttLoadAdvanced.ForeColor = System.Drawing.SystemColors.ControlText
        Me.buttLoadAdvanced.Location = New System.Drawing.Point(134, 132)
        Me.buttLoadAdvanced.Name = "buttLoadAdvanced"
        Me.buttLoadAdvanced.Size = New System.Drawing.Size(256, 74)
        Me.buttLoadAdvanced.TabIndex = 3
        Me.buttLoadAdvanced.Text = "Load Advanced Section"
        Me.buttLoadAdvanced.UseVisualStyleBackColor = False
        '
        'com_pEdit
        '
        Me.com_pEdit.Controls.Add(Me.wu_tpPrev_Write_Ups)
        Me.com_pEdit.Controls.Add(Me.wu_tpCall_Evaluation)
        Me.com_pEdit.Controls.Add(Me.per_tpExtra_Info)
        Me.com_pEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.com_pEdit.Location = New System.Drawing.Point(3, 3)
        Me.com_pEdit.Name = "com_pEdit"
        Me.com_pEdit.SelectedIndex = 0
        Me.com_pEdit.Size = New System.Drawing.Size(536, 544)
        Me.com_pEdit.TabIndex = 2
        Me.com_pEdit.Visible = False
        '
        'wu_tpPrev_Write_Ups
        '
        Me.wu_tpPrev_Write_Ups.BackColor = System.Drawing.Color.Gainsboro
        Me.wu_tpPrev_Write_Ups.Controls.Add(Me.Panel7)
        Me.wu_tpPrev_Write_Ups.Location = New System.Drawing.Point(4, 22)
        Me.wu_tpPrev_Write_Ups.Name = "wu_tpPrev_Write_Ups"
        Me.wu_tpPrev_Write_Ups.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.wu_tpPrev_Write_Ups.Size = New System.Drawing.Size(528, 518)
        Me.wu_tpPrev_Write_Ups.TabIndex = 0
        Me.wu_tpPrev_Write_Ups.Text = "Write-Ups"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.wu_buttNew_Write_Up)
        Me.Panel7.Controls.Add(Me.wu_pEdit)
        Me.Panel7.Controls.Add(Me.wu_lvWrite_Ups)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(522, 512)
        Me.Panel7.TabIndex = 1
        '
        'wu_buttNew_Write_Up
        '
        Me.wu_buttNew_Write_Up.BackColor = System.Drawing.Color.Honeydew
        Me.wu_buttNew_Write_Up.Enabled = False
        Me.wu_buttNew_Write_Up.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.wu_buttNew_Write_Up.FlatAppearance.MouseDownBackColor = System.Drawing.Color.PaleGreen
        Me.wu_buttNew_Write_Up.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.wu_buttNew_Write_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.wu_buttNew_Write_Up.ForeColor = System.Drawing.Color.ForestGreen
        Me.wu_buttNew_Write_Up.Location = New System.Drawing.Point(10, 10)
        Me.wu_buttNew_Write_Up.Name = "wu_buttNew_Write_Up"
        Me.wu_buttNew_Write_Up.Size = New System.Drawing.Size(107, 23)
        Me.wu_buttNew_Write_Up.TabIndex = 84
        Me.wu_buttNew_Write_Up.Text = "New Write Up"
        Me.wu_buttNew_Write_Up.UseVisualStyleBackColor = False
        '
        'wu_pEdit
        '
        Me.wu_pEdit.Location = New System.Drawing.Point(462, 0)
        Me.wu_pEdit.Name = "wu_pEdit"
        Me.wu_pEdit.Size = New System.Drawing.Size(31, 32)
        Me.wu_pEdit.TabIndex = 82
        Me.wu_pEdit.TabStop = False
        '
        'wu_lvWrite_Ups
        '
        Me.wu_lvWrite_Ups.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chWU_Vio_Loc, Me.chWU_Date, Me.chWU_Reason, Me.chWU_Prev_Warn, Me.chWU_Prev_Warn_1, Me.chWU_Act_Taken, Me.chWU_Act_Taken_1, Me.chWU_Act_Taken_2, Me.chWU_Act_Taken_3, Me.chWU_Act_Taken_4, Me.chWU_Man_Desc, Me.chWU_Wit_Desc, Me.chWU_Emp_Rem})
        Me.wu_lvWrite_Ups.Enabled = False
        Me.wu_lvWrite_Ups.FullRowSelect = True
        Me.wu_lvWrite_Ups.GridLines = True
        Me.wu_lvWrite_Ups.HideSelection = False
        Me.wu_lvWrite_Ups.Location = New System.Drawing.Point(10, 44)
        Me.wu_lvWrite_Ups.Name = "wu_lvWrite_Ups"
        Me.wu_lvWrite_Ups.Size = New System.Drawing.Size(473, 460)
        Me.wu_lvWrite_Ups.TabIndex = 0
        Me.wu_lvWrite_Ups.UseCompatibleStateImageBehavior = False
        Me.wu_lvWrite_Ups.View = System.Windows.Forms.View.Details
        '
        'chWU_Vio_Loc
        '
        Me.chWU_Vio_Loc.Width = 0
        '
        'chWU_Date
        '
        Me.chWU_Date.Text = "Date"
        Me.chWU_Date.Width = 105
        '
        'chWU_Reason
        '
        Me.chWU_Reason.Text = "Reason"
        Me.chWU_Reason.Width = 365
        '
        'chWU_Prev_Warn
        '
        Me.chWU_Prev_Warn.Width = 0
        '
        'chWU_Prev_Warn_1
        '
        Me.chWU_Prev_Warn_1.Width = 0
        '
        'chWU_Act_Taken
        '
        Me.chWU_Act_Taken.Width = 0
        '
        'chWU_Act_Taken_1
        '
        Me.chWU_Act_Taken_1.Width = 0
        '
        'chWU_Act_Taken_2
        '
        Me.chWU_Act_Taken_2.Width = 0
        '
        'chWU_Act_Taken_3
        '
        Me.chWU_Act_Taken_3.Width = 0
        '
        'chWU_Act_Taken_4
        '
        Me.chWU_Act_Taken_4.Width = 0
        '
        'chWU_Man_Desc
        '
        Me.chWU_Man_Desc.Width = 0
        '
        'chWU_Wit_Desc
        '
        Me.chWU_Wit_Desc.Width = 0
        '
        'chWU_Emp_Rem
        '
        Me.chWU_Emp_Rem.Width = 0
        '
        'wu_tpCall_Evaluation
        '
        Me.wu_tpCall_Evaluation.BackColor = System.Drawing.Color.Gainsboro
        Me.wu_tpCall_Evaluation.Controls.Add(Me.Panel8)
        Me.wu_tpCall_Evaluation.Location = New System.Drawing.Point(4, 22)
        Me.wu_tpCall_Evaluation.Name = "wu_tpCall_Evaluation"
        Me.wu_tpCall_Evaluation.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.wu_tpCall_Evaluation.Size = New System.Drawing.Size(531, 552)
        Me.wu_tpCall_Evaluation.TabIndex = 1
        Me.wu_tpCall_Evaluation.Text = "Call Evaluation"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.Label123)
        Me.Panel8.Controls.Add(Me.cmon__txtExceptional_Call_Info)
        Me.Panel8.Controls.Add(Me.Label122)
        Me.Panel8.Controls.Add(Me.cmon__txtEval_Req)
        Me.Panel8.Controls.Add(Me.cmon__buttNew_Evaluation)
        Me.Panel8.Controls.Add(Me.cmon_pEdit)
        Me.Panel8.Controls.Add(Me.cmon__lvEvaluations)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(3, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(525, 546)
        Me.Panel8.TabIndex = 2
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(5, 389)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(103, 13)
        Me.Label123.TabIndex = 87
        Me.Label123.Text = "Exceptional Call Info"
        '
        'cmon__txtExceptional_Call_Info
        '
        Me.cmon__txtExceptional_Call_Info.Location = New System.Drawing.Point(8, 405)
        Me.cmon__txtExceptional_Call_Info.Multiline = True
        Me.cmon__txtExceptional_Call_Info.Name = "cmon__txtExceptional_Call_Info"
        Me.cmon__txtExceptional_Call_Info.ReadOnly = True
        Me.cmon__txtExceptional_Call_Info.Size = New System.Drawing.Size(482, 98)
        Me.cmon__txtExceptional_Call_Info.TabIndex = 86
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(5, 259)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(125, 13)
        Me.Label122.TabIndex = 85
        Me.Label122.Text = "Evaluation Requirements"
        '
        'cmon__txtEval_Req
        '
        Me.cmon__txtEval_Req.Location = New System.Drawing.Point(8, 275)
        Me.cmon__txtEval_Req.Multiline = True
        Me.cmon__txtEval_Req.Name = "cmon__txtEval_Req"
        Me.cmon__txtEval_Req.ReadOnly = True
        Me.cmon__txtEval_Req.Size = New System.Drawing.Size(482, 98)
        Me.cmon__txtEval_Req.TabIndex = 84
        '
        'cmon__buttNew_Evaluation
        '
        Me.cmon__buttNew_Evaluation.BackColor = System.Drawing.Color.Honeydew
        Me.cmon__buttNew_Evaluation.Enabled = False
        Me.cmon__buttNew_Evaluation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmon__buttNew_Evaluation.ForeColor = System.Drawing.Color.Green
        Me.cmon__buttNew_Evaluation.Location = New System.Drawing.Point(8, 12)
        Me.cmon__buttNew_Evaluation.Name = "cmon__buttNew_Evaluation"
        Me.cmon__buttNew_Evaluation.Size = New System.Drawing.Size(119, 23)
        Me.cmon__buttNew_Evaluation.TabIndex = 83
        Me.cmon__buttNew_Evaluation.Text = "New Evaluation"
        Me.cmon__buttNew_Evaluation.UseVisualStyleBackColor = False
        '
        'cmon_pEdit
        '
        Me.cmon_pEdit.Location = New System.Drawing.Point(462, 0)
        Me.cmon_pEdit.Name = "cmon_pEdit"
        Me.cmon_pEdit.Size = New System.Drawing.Size(31, 32)
        Me.cmon_pEdit.TabIndex = 82
        Me.cmon_pEdit.TabStop = False
        '
        'cmon__lvEvaluations
        '
        Me.cmon__lvEvaluations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chEval_by, Me.chEval_Date, Me.chPer_ID, Me.chApp_Con, Me.chSpeach, Me.chCall_Open, Me.chCall_Close, Me.chListening, Me.chQuestions, Me.chAcc_Info, Me.chVerification, Me.chEscalation, Me.chRespect, Me.chProcedure, Me.chDisposition, Me.chCrit_Info, Me.chTotals, Me.chRequirements, Me.chCust_Name, Me.chExc_Job_cb, Me.chExc_Job_Info})
        Me.cmon__lvEvaluations.FullRowSelect = True
        Me.cmon__lvEvaluations.GridLines = True
        Me.cmon__lvEvaluations.HideSelection = False
        Me.cmon__lvEvaluations.Location = New System.Drawing.Point(8, 49)
        Me.cmon__lvEvaluations.Name = "cmon__lvEvaluations"
        Me.cmon__lvEvaluations.Size = New System.Drawing.Size(482, 194)
        Me.cmon__lvEvaluations.TabIndex = 0
        Me.cmon__lvEvaluations.UseCompatibleStateImageBehavior = False
        Me.cmon__lvEvaluations.View = System.Windows.Forms.View.Details
        '
        'chEval_by
        '
        Me.chEval_by.Text = "Eval. By"
        Me.chEval_by.Width = 144
        '
        'chEval_Date
        '
        Me.chEval_Date.Text = "Date"
        Me.chEval_Date.Width = 95
        '
        'chPer_ID
        '
        Me.chPer_ID.Text = "ID"
        Me.chPer_ID.Width = 0
        '
        'chApp_Con
        '
        Me.chApp_Con.Text = "Appropriate Conversation"
        Me.chApp_Con.Width = 0
        '
        'chSpeach
        '
        Me.chSpeach.Text = "Speach"
        Me.chSpeach.Width = 0
        '
        'chCall_Open
        '
        Me.chCall_Open.Text = "Open Call"
        Me.chCall_Open.Width = 0
        '
        'chCall_Close
        '
        Me.chCall_Close.Text = "Close Call"
        Me.chCall_Close.Width = 0
        '
        'chListening
        '
        Me.chListening.Text = "Active Listening"
        Me.chListening.Width = 0
        '
        'chQuestions
        '
        Me.chQuestions.Text = "Questions"
        Me.chQuestions.Width = 0
        '
        'chAcc_Info
        '
        Me.chAcc_Info.Text = "Accurate Info"
        Me.chAcc_Info.Width = 0
        '
        'chVerification
        '
        Me.chVerification.Text = "Verification"
        Me.chVerification.Width = 0
        '
        'chEscalation
        '
        Me.chEscalation.Text = "Escalation"
        Me.chEscalation.Width = 0
        '
        'chRespect
        '
        Me.chRespect.Text = "Respect"
        Me.chRespect.Width = 0
        '
        'chProcedure
        '
        Me.chProcedure.Text = "Procedure"
        Me.chProcedure.Width = 0
        '
        'chDisposition
        '
        Me.chDisposition.Text = "Disposition of Call"
        Me.chDisposition.Width = 0
        '
        'chCrit_Info
        '
        Me.chCrit_Info.Text = "Critical Info"
        Me.chCrit_Info.Width = 0
        '
        'chTotals
        '
        Me.chTotals.Text = "Total Score"
        Me.chTotals.Width = 100
        '
        'chRequirements
        '
        Me.chRequirements.Text = "Improvement Requirements"
        Me.chRequirements.Width = 0
        '
        'chCust_Name
        '
        Me.chCust_Name.Text = "Customer Name"
        Me.chCust_Name.Width = 138
        '
        'chExc_Job_cb
        '
        Me.chExc_Job_cb.Width = 0
        '
        'chExc_Job_Info
        '
        Me.chExc_Job_Info.Text = "Exceptional Job Info"
        Me.chExc_Job_Info.Width = 0
        '
        'per_tpExtra_Info
        '
        Me.per_tpExtra_Info.BackColor = System.Drawing.Color.Gainsboro
        Me.per_tpExtra_Info.Controls.Add(Me.Panel9)
        Me.per_tpExtra_Info.Location = New System.Drawing.Point(4, 22)
        Me.per_tpExtra_Info.Name = "per_tpExtra_Info"
        Me.per_tpExtra_Info.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.per_tpExtra_Info.Size = New System.Drawing.Size(531, 552)
        Me.per_tpExtra_Info.TabIndex = 2
        Me.per_tpExtra_Info.Text = "Extra Info"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.Controls.Add(Me.GroupBox8)
        Me.Panel9.Controls.Add(Me.extra_pEdit)
        Me.Panel9.Controls.Add(Me.Label114)
        Me.Panel9.Controls.Add(Me.per_txtEm_Con_Name)
        Me.Panel9.Controls.Add(Me.per_txtSS_Num)
        Me.Panel9.Controls.Add(Me.Label115)
        Me.Panel9.Controls.Add(Me.Label116)
        Me.Panel9.Controls.Add(Me.per_txtEm_Con_Number)
        Me.Panel9.Controls.Add(Me.per_txtDL_Num)
        Me.Panel9.Controls.Add(Me.Label117)
        Me.Panel9.Controls.Add(Me.Label118)
        Me.Panel9.Controls.Add(Me.per_txtPhone)
        Me.Panel9.Controls.Add(Me.per_txtAddress)
        Me.Panel9.Controls.Add(Me.Label119)
        Me.Panel9.Controls.Add(Me.Label120)
        Me.Panel9.Controls.Add(Me.per_txtState)
        Me.Panel9.Controls.Add(Me.per_txtCity)
        Me.Panel9.Controls.Add(Me.Label121)
        Me.Panel9.Location = New System.Drawing.Point(6, 6)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(335, 292)
        Me.Panel9.TabIndex = 68
        '
        'GroupBox8
        '
        Me.GroupBox8.Location = New System.Drawing.Point(21, 14)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(138, 15)
        Me.GroupBox8.TabIndex = 90
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Private Info"
        '
        'extra_pEdit
        '
        Me.extra_pEdit.Location = New System.Drawing.Point(303, 1)
        Me.extra_pEdit.Name = "extra_pEdit"
        Me.extra_pEdit.Size = New System.Drawing.Size(31, 32)
        Me.extra_pEdit.TabIndex = 81
        Me.extra_pEdit.TabStop = False
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(15, 57)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(101, 13)
        Me.Label114.TabIndex = 0
        Me.Label114.Text = "Social Sec. Number"
        '
        'per_txtEm_Con_Name
        '
        Me.per_txtEm_Con_Name.Location = New System.Drawing.Point(16, 256)
        Me.per_txtEm_Con_Name.Name = "per_txtEm_Con_Name"
        Me.per_txtEm_Con_Name.ReadOnly = True
        Me.per_txtEm_Con_Name.Size = New System.Drawing.Size(143, 20)
        Me.per_txtEm_Con_Name.TabIndex = 67
        '
        'per_txtSS_Num
        '
        Me.per_txtSS_Num.Location = New System.Drawing.Point(16, 73)
        Me.per_txtSS_Num.MaxLength = 13
        Me.per_txtSS_Num.Name = "per_txtSS_Num"
        Me.per_txtSS_Num.ReadOnly = True
        Me.per_txtSS_Num.Size = New System.Drawing.Size(143, 20)
        Me.per_txtSS_Num.TabIndex = 1
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(15, 240)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(131, 13)
        Me.Label115.TabIndex = 66
        Me.Label115.Text = "Emergency Contact Name"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(174, 57)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(122, 13)
        Me.Label116.TabIndex = 50
        Me.Label116.Text = "Driver's License Number"
        '
        'per_txtEm_Con_Number
        '
        Me.per_txtEm_Con_Number.Location = New System.Drawing.Point(175, 256)
        Me.per_txtEm_Con_Number.Name = "per_txtEm_Con_Number"
        Me.per_txtEm_Con_Number.ReadOnly = True
        Me.per_txtEm_Con_Number.Size = New System.Drawing.Size(143, 20)
        Me.per_txtEm_Con_Number.TabIndex = 65
        '
        'per_txtDL_Num
        '
        Me.per_txtDL_Num.Location = New System.Drawing.Point(175, 73)
        Me.per_txtDL_Num.MaxLength = 10
        Me.per_txtDL_Num.Name = "per_txtDL_Num"
        Me.per_txtDL_Num.ReadOnly = True
        Me.per_txtDL_Num.Size = New System.Drawing.Size(143, 20)
        Me.per_txtDL_Num.TabIndex = 2
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(174, 240)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(78, 13)
        Me.Label117.TabIndex = 64
        Me.Label117.Text = "Phone Number"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(15, 103)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(45, 13)
        Me.Label118.TabIndex = 60
        Me.Label118.Text = "Address"
        '
        'per_txtPhone
        '
        Me.per_txtPhone.Location = New System.Drawing.Point(16, 199)
        Me.per_txtPhone.MaxLength = 12
        Me.per_txtPhone.Name = "per_txtPhone"
        Me.per_txtPhone.ReadOnly = True
        Me.per_txtPhone.Size = New System.Drawing.Size(118, 20)
        Me.per_txtPhone.TabIndex = 6
        '
        'per_txtAddress
        '
        Me.per_txtAddress.Location = New System.Drawing.Point(16, 119)
        Me.per_txtAddress.MaxLength = 50
        Me.per_txtAddress.Name = "per_txtAddress"
        Me.per_txtAddress.ReadOnly = True
        Me.per_txtAddress.Size = New System.Drawing.Size(251, 20)
        Me.per_txtAddress.TabIndex = 3
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(15, 183)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(78, 13)
        Me.Label119.TabIndex = 63
        Me.Label119.Text = "Phone Number"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(15, 142)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(24, 13)
        Me.Label120.TabIndex = 61
        Me.Label120.Text = "City"
        '
        'per_txtState
        '
        Me.per_txtState.Location = New System.Drawing.Point(175, 158)
        Me.per_txtState.MaxLength = 2
        Me.per_txtState.Name = "per_txtState"
        Me.per_txtState.ReadOnly = True
        Me.per_txtState.Size = New System.Drawing.Size(31, 20)
        Me.per_txtState.TabIndex = 5
        '
        'per_txtCity
        '
        Me.per_txtCity.Location = New System.Drawing.Point(16, 158)
        Me.per_txtCity.MaxLength = 25
        Me.per_txtCity.Name = "per_txtCity"
        Me.per_txtCity.ReadOnly = True
        Me.per_txtCity.Size = New System.Drawing.Size(143, 20)
        Me.per_txtCity.TabIndex = 4
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(174, 142)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(32, 13)
        Me.Label121.TabIndex = 62
        Me.Label121.Text = "State"
        '
        'tpConnect
        '
        Me.tpConnect.Controls.Add(Me.buttEmail_LORRILIA)
        Me.tpConnect.Controls.Add(Me.buttFetchTNLInfo)
        Me.tpConnect.Controls.Add(Me.pCreateAccount)
        Me.tpConnect.Controls.Add(Me.pTNLDetails)
        Me.tpConnect.Controls.Add(Me.Label147)
        Me.tpConnect.Location = New System.Drawing.Point(4, 58)
        Me.tpConnect.Name = "tpConnect"
        Me.tpConnect.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpConnect.Size = New System.Drawing.Size(542, 550)
        Me.tpConnect.TabIndex = 11
        Me.tpConnect.Text = "Locksmith Connect"
        Me.tpConnect.UseVisualStyleBackColor = True
        '
        'buttEmail_LORRILIA
        '
        Me.buttEmail_LORRILIA.Location = New System.Drawing.Point(34, 269)
        Me.buttEmail_LORRILIA.Name = "buttEmail_LORRILIA"
        Me.buttEmail_LORRILIA.Size = New System.Drawing.Size(100, 41)
        Me.buttEmail_LORRILIA.TabIndex = 34
        Me.buttEmail_LORRILIA.Text = "Email Download Link"
        Me.buttEmail_LORRILIA.UseVisualStyleBackColor = True
        '
        'buttFetchTNLInfo
        '
        Me.buttFetchTNLInfo.Location = New System.Drawing.Point(34, 45)
        Me.buttFetchTNLInfo.Name = "buttFetchTNLInfo"
        Me.buttFetchTNLInfo.Size = New System.Drawing.Size(312, 85)
        Me.buttFetchTNLInfo.TabIndex = 5
        Me.buttFetchTNLInfo.Text = "Fetch Locksmith Connect Login Info"
        Me.buttFetchTNLInfo.UseVisualStyleBackColor = True
        '
        'pCreateAccount
        '
        Me.pCreateAccount.Controls.Add(Me.buttCreateTNLAccount)
        Me.pCreateAccount.Controls.Add(Me.Label149)
        Me.pCreateAccount.Location = New System.Drawing.Point(34, 136)
        Me.pCreateAccount.Name = "pCreateAccount"
        Me.pCreateAccount.Size = New System.Drawing.Size(312, 113)
        Me.pCreateAccount.TabIndex = 8
        Me.pCreateAccount.Visible = False
        '
        'buttCreateTNLAccount
        '
        Me.buttCreateTNLAccount.Location = New System.Drawing.Point(46, 41)
        Me.buttCreateTNLAccount.Name = "buttCreateTNLAccount"
        Me.buttCreateTNLAccount.Size = New System.Drawing.Size(215, 44)
        Me.buttCreateTNLAccount.TabIndex = 7
        Me.buttCreateTNLAccount.Text = "Yes, Create Account for Jordan"
        Me.buttCreateTNLAccount.UseVisualStyleBackColor = True
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(9, 9)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(285, 13)
        Me.Label149.TabIndex = 6
        Me.Label149.Text = "No account has been found, would you like to create one?"
        '
        'pTNLDetails
        '
        Me.pTNLDetails.Controls.Add(Me.buttIssueNewKey)
        Me.pTNLDetails.Controls.Add(Me.txtTNLAccount)
        Me.pTNLDetails.Controls.Add(Me.Label146)
        Me.pTNLDetails.Controls.Add(Me.Label148)
        Me.pTNLDetails.Controls.Add(Me.txtTNLActivation)
        Me.pTNLDetails.Location = New System.Drawing.Point(49, 48)
        Me.pTNLDetails.Name = "pTNLDetails"
        Me.pTNLDetails.Size = New System.Drawing.Size(246, 77)
        Me.pTNLDetails.TabIndex = 7
        Me.pTNLDetails.Visible = False
        '
        'buttIssueNewKey
        '
        Me.buttIssueNewKey.Location = New System.Drawing.Point(96, 53)
        Me.buttIssueNewKey.Name = "buttIssueNewKey"
        Me.buttIssueNewKey.Size = New System.Drawing.Size(135, 23)
        Me.buttIssueNewKey.TabIndex = 8
        Me.buttIssueNewKey.Text = "Issue new key"
        Me.buttIssueNewKey.UseVisualStyleBackColor = True
        '
        'txtTNLAccount
        '
        Me.txtTNLAccount.Location = New System.Drawing.Point(96, 3)
        Me.txtTNLAccount.Name = "txtTNLAccount"
        Me.txtTNLAccount.Size = New System.Drawing.Size(135, 20)
        Me.txtTNLAccount.TabIndex = 1
        Me.txtTNLAccount.Text = "0000-0000-0000-0000-00 "
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(15, 6)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(78, 13)
        Me.Label146.TabIndex = 0
        Me.Label146.Text = "Account Code:"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(8, 32)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(85, 13)
        Me.Label148.TabIndex = 3
        Me.Label148.Text = "Activation Code:"
        '
        'txtTNLActivation
        '
        Me.txtTNLActivation.Location = New System.Drawing.Point(96, 29)
        Me.txtTNLActivation.Name = "txtTNLActivation"
        Me.txtTNLActivation.Size = New System.Drawing.Size(135, 20)
        Me.txtTNLActivation.TabIndex = 4
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(60, 22)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(182, 13)
        Me.Label147.TabIndex = 2
        Me.Label147.Text = "Locksmith Connect Login Information"
        '
        'tpPics
        '
        Me.tpPics.Controls.Add(Me.buttDownload_Veh)
        Me.tpPics.Controls.Add(Me.buttDownloadHead)
        Me.tpPics.Controls.Add(Me.pbVeh)
        Me.tpPics.Controls.Add(Me.pbHead)
        Me.tpPics.Controls.Add(Me.buttOrderCard)
        Me.tpPics.Controls.Add(Me.buttNewVeh)
        Me.tpPics.Controls.Add(Me.buttNewHeadshot)
        Me.tpPics.Controls.Add(Me.Label154)
        Me.tpPics.Controls.Add(Me.Label153)
        Me.tpPics.Location = New System.Drawing.Point(4, 58)
        Me.tpPics.Name = "tpPics"
        Me.tpPics.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpPics.Size = New System.Drawing.Size(542, 550)
        Me.tpPics.TabIndex = 12
        Me.tpPics.Text = "Pictures"
        Me.tpPics.UseVisualStyleBackColor = True
        '
        'buttDownload_Veh
        '
        Me.buttDownload_Veh.Location = New System.Drawing.Point(105, 495)
        Me.buttDownload_Veh.Name = "buttDownload_Veh"
        Me.buttDownload_Veh.Size = New System.Drawing.Size(145, 23)
        Me.buttDownload_Veh.TabIndex = 14
        Me.buttDownload_Veh.Text = "download picture"
        Me.buttDownload_Veh.UseVisualStyleBackColor = True
        '
        'buttDownloadHead
        '
        Me.buttDownloadHead.Location = New System.Drawing.Point(247, 279)
        Me.buttDownloadHead.Name = "buttDownloadHead"
        Me.buttDownloadHead.Size = New System.Drawing.Size(145, 23)
        Me.buttDownloadHead.TabIndex = 13
        Me.buttDownloadHead.Text = "download picture"
        Me.buttDownloadHead.UseVisualStyleBackColor = True
        '
        'pbVeh
        '
        Me.pbVeh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbVeh.Location = New System.Drawing.Point(55, 340)
        Me.pbVeh.Name = "pbVeh"
        Me.pbVeh.Size = New System.Drawing.Size(243, 153)
        Me.pbVeh.TabIndex = 12
        Me.pbVeh.TabStop = False
        '
        'pbHead
        '
        Me.pbHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbHead.Location = New System.Drawing.Point(244, 35)
        Me.pbHead.Name = "pbHead"
        Me.pbHead.Size = New System.Drawing.Size(153, 243)
        Me.pbHead.TabIndex = 11
        Me.pbHead.TabStop = False
        '
        'buttOrderCard
        '
        Me.buttOrderCard.Enabled = False
        Me.buttOrderCard.Location = New System.Drawing.Point(89, 208)
        Me.buttOrderCard.Name = "buttOrderCard"
        Me.buttOrderCard.Size = New System.Drawing.Size(145, 48)
        Me.buttOrderCard.TabIndex = 10
        Me.buttOrderCard.Text = "Click here to order a ID Card, the cost is $10.00 plus shipping."
        Me.buttOrderCard.UseVisualStyleBackColor = True
        Me.buttOrderCard.Visible = False
        '
        'buttNewVeh
        '
        Me.buttNewVeh.Location = New System.Drawing.Point(304, 433)
        Me.buttNewVeh.Name = "buttNewVeh"
        Me.buttNewVeh.Size = New System.Drawing.Size(145, 23)
        Me.buttNewVeh.TabIndex = 5
        Me.buttNewVeh.Text = "Select New Picture"
        Me.buttNewVeh.UseVisualStyleBackColor = True
        '
        'buttNewHeadshot
        '
        Me.buttNewHeadshot.Location = New System.Drawing.Point(89, 159)
        Me.buttNewHeadshot.Name = "buttNewHeadshot"
        Me.buttNewHeadshot.Size = New System.Drawing.Size(145, 23)
        Me.buttNewHeadshot.TabIndex = 4
        Me.buttNewHeadshot.Text = "Select New Picture"
        Me.buttNewHeadshot.UseVisualStyleBackColor = True
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(301, 370)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(88, 39)
        Me.Label154.TabIndex = 3
        Me.Label154.Text = "Vehicle stored as" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.375"" / 2.125""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "243px / 153px"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(85, 96)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(99, 39)
        Me.Label153.TabIndex = 2
        Me.Label153.Text = "Headshot stored as" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2.125"" / 3.375""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "153px / 243px"
        '
        'tpMobileApp
        '
        Me.tpMobileApp.AutoScroll = True
        Me.tpMobileApp.Controls.Add(Me.Label193)
        Me.tpMobileApp.Controls.Add(Me.cmbSquareCC)
        Me.tpMobileApp.Controls.Add(Me.buttAdminSetting)
        Me.tpMobileApp.Controls.Add(Me.buttLogRequest)
        Me.tpMobileApp.Controls.Add(Me.Label190)
        Me.tpMobileApp.Controls.Add(Me.cbApp__AutoSendSurvey)
        Me.tpMobileApp.Controls.Add(Me.GroupBox6)
        Me.tpMobileApp.Controls.Add(Me.GroupBox5)
        Me.tpMobileApp.Controls.Add(Me.Label184)
        Me.tpMobileApp.Controls.Add(Me.cbApp__UberMode)
        Me.tpMobileApp.Controls.Add(Me.GroupBox4)
        Me.tpMobileApp.Controls.Add(Me.GroupBox3)
        Me.tpMobileApp.Controls.Add(Me.cbApp__Access_While_Scheduled)
        Me.tpMobileApp.Controls.Add(Me.buttAnalyse_Device)
        Me.tpMobileApp.Controls.Add(Me.GroupBox2)
        Me.tpMobileApp.Controls.Add(Me.GroupBox1)
        Me.tpMobileApp.Controls.Add(Me.Label170)
        Me.tpMobileApp.Controls.Add(Me.cbApp__Vehicle_Selection)
        Me.tpMobileApp.Controls.Add(Me.lblApp__Digital)
        Me.tpMobileApp.Controls.Add(Me.cmbApp__Invoicing_Book)
        Me.tpMobileApp.Controls.Add(Me.buttSendLink)
        Me.tpMobileApp.Controls.Add(Me.cmbApp__Vehicle_Group)
        Me.tpMobileApp.Controls.Add(Me.cmbApp__Pricing_Group)
        Me.tpMobileApp.Controls.Add(Me.Label168)
        Me.tpMobileApp.Controls.Add(Me.cbApp__Block_Picks)
        Me.tpMobileApp.Controls.Add(Me.Label167)
        Me.tpMobileApp.Controls.Add(Me.Label166)
        Me.tpMobileApp.Controls.Add(Me.cbApp__Block_LS)
        Me.tpMobileApp.Controls.Add(Me.cbApp__Block_Roadside)
        Me.tpMobileApp.Controls.Add(Me.Label165)
        Me.tpMobileApp.Controls.Add(Me.txtApp__Invoice_Group)
        Me.tpMobileApp.Controls.Add(Me.buttAllowedDevices)
        Me.tpMobileApp.Controls.Add(Me.txtApp__Vehicle_Group)
        Me.tpMobileApp.Controls.Add(Me.Label163)
        Me.tpMobileApp.Controls.Add(Me.Label162)
        Me.tpMobileApp.Controls.Add(Me.txtApp__Pricing_Group)
        Me.tpMobileApp.Controls.Add(Me.cbApp__AutoSend_Pal_Track)
        Me.tpMobileApp.Controls.Add(Me.Label157)
        Me.tpMobileApp.Controls.Add(Me.Label156)
        Me.tpMobileApp.Controls.Add(Me.cbApp__Drive_Lock)
        Me.tpMobileApp.Controls.Add(Me.cbApp__Enable)
        Me.tpMobileApp.Controls.Add(Me.Label164)
        Me.tpMobileApp.Controls.Add(Me.Label181)
        Me.tpMobileApp.Location = New System.Drawing.Point(4, 58)
        Me.tpMobileApp.Name = "tpMobileApp"
        Me.tpMobileApp.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpMobileApp.Size = New System.Drawing.Size(507, 534)
        Me.tpMobileApp.TabIndex = 13
        Me.tpMobileApp.Text = "Mobile App"
        Me.tpMobileApp.UseVisualStyleBackColor = True
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Location = New System.Drawing.Point(300, 604)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(58, 13)
        Me.Label193.TabIndex = 133
        Me.Label193.Text = "Square CC"
        '
        'cmbSquareCC
        '
        Me.cmbSquareCC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSquareCC.FormattingEnabled = True
        Me.cmbSquareCC.Items.AddRange(New Object() {"App Setting", "Enabled", "Disabled"})
        Me.cmbSquareCC.Location = New System.Drawing.Point(364, 601)
        Me.cmbSquareCC.Name = "cmbSquareCC"
        Me.cmbSquareCC.Size = New System.Drawing.Size(77, 21)
        Me.cmbSquareCC.TabIndex = 132
        '
        'buttAdminSetting
        '
        Me.buttAdminSetting.Location = New System.Drawing.Point(271, 104)
        Me.buttAdminSetting.Name = "buttAdminSetting"
        Me.buttAdminSetting.Size = New System.Drawing.Size(45, 41)
        Me.buttAdminSetting.TabIndex = 131
        Me.buttAdminSetting.Text = "Setting" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(admin)"
        Me.buttAdminSetting.UseVisualStyleBackColor = True
        Me.buttAdminSetting.Visible = False
        '
        'buttLogRequest
        '
        Me.buttLogRequest.Location = New System.Drawing.Point(211, 104)
        Me.buttLogRequest.Name = "buttLogRequest"
        Me.buttLogRequest.Size = New System.Drawing.Size(60, 41)
        Me.buttLogRequest.TabIndex = 130
        Me.buttLogRequest.Text = "Logs (admin)"
        Me.buttLogRequest.UseVisualStyleBackColor = True
        Me.buttLogRequest.Visible = False
        '
        'Label190
        '
        Me.Label190.ForeColor = System.Drawing.Color.DimGray
        Me.Label190.Location = New System.Drawing.Point(302, 533)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(184, 46)
        Me.Label190.TabIndex = 129
        Me.Label190.Text = "When a tech completes the job, his phone will text message the customer with a sur" & _
    "vey."
        '
        'cbApp__AutoSendSurvey
        '
        Me.cbApp__AutoSendSurvey.AutoSize = True
        Me.cbApp__AutoSendSurvey.Location = New System.Drawing.Point(303, 513)
        Me.cbApp__AutoSendSurvey.Name = "cbApp__AutoSendSurvey"
        Me.cbApp__AutoSendSurvey.Size = New System.Drawing.Size(198, 17)
        Me.cbApp__AutoSendSurvey.TabIndex = 128
        Me.cbApp__AutoSendSurvey.Text = "Auto Send Survey on job completion"
        Me.cbApp__AutoSendSurvey.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cbApp__Disable_ETA_Updates)
        Me.GroupBox6.Controls.Add(Me.cbApp__Disable_Add_New_Call)
        Me.GroupBox6.Controls.Add(Me.cbApp__Disable_EL_View)
        Me.GroupBox6.Controls.Add(Me.cbApp__Disable_Direct_Tech)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Crimson
        Me.GroupBox6.Location = New System.Drawing.Point(165, 157)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(147, 84)
        Me.GroupBox6.TabIndex = 127
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Disable Access"
        '
        'cbApp__Disable_ETA_Updates
        '
        Me.cbApp__Disable_ETA_Updates.AutoSize = True
        Me.cbApp__Disable_ETA_Updates.ForeColor = System.Drawing.Color.Black
        Me.cbApp__Disable_ETA_Updates.Location = New System.Drawing.Point(13, 17)
        Me.cbApp__Disable_ETA_Updates.Name = "cbApp__Disable_ETA_Updates"
        Me.cbApp__Disable_ETA_Updates.Size = New System.Drawing.Size(90, 17)
        Me.cbApp__Disable_ETA_Updates.TabIndex = 120
        Me.cbApp__Disable_ETA_Updates.Text = "ETA Updates"
        Me.cbApp__Disable_ETA_Updates.UseVisualStyleBackColor = True
        '
        'cbApp__Disable_Add_New_Call
        '
        Me.cbApp__Disable_Add_New_Call.AutoSize = True
        Me.cbApp__Disable_Add_New_Call.ForeColor = System.Drawing.Color.Black
        Me.cbApp__Disable_Add_New_Call.Location = New System.Drawing.Point(13, 49)
        Me.cbApp__Disable_Add_New_Call.Name = "cbApp__Disable_Add_New_Call"
        Me.cbApp__Disable_Add_New_Call.Size = New System.Drawing.Size(90, 17)
        Me.cbApp__Disable_Add_New_Call.TabIndex = 120
        Me.cbApp__Disable_Add_New_Call.Text = "Add New Call"
        Me.cbApp__Disable_Add_New_Call.UseVisualStyleBackColor = True
        '
        'cbApp__Disable_EL_View
        '
        Me.cbApp__Disable_EL_View.AutoSize = True
        Me.cbApp__Disable_EL_View.ForeColor = System.Drawing.Color.Black
        Me.cbApp__Disable_EL_View.Location = New System.Drawing.Point(13, 33)
        Me.cbApp__Disable_EL_View.Name = "cbApp__Disable_EL_View"
        Me.cbApp__Disable_EL_View.Size = New System.Drawing.Size(94, 17)
        Me.cbApp__Disable_EL_View.TabIndex = 125
        Me.cbApp__Disable_EL_View.Text = "View Eventlog"
        Me.cbApp__Disable_EL_View.UseVisualStyleBackColor = True
        '
        'cbApp__Disable_Direct_Tech
        '
        Me.cbApp__Disable_Direct_Tech.AutoSize = True
        Me.cbApp__Disable_Direct_Tech.ForeColor = System.Drawing.Color.Black
        Me.cbApp__Disable_Direct_Tech.Location = New System.Drawing.Point(13, 65)
        Me.cbApp__Disable_Direct_Tech.Name = "cbApp__Disable_Direct_Tech"
        Me.cbApp__Disable_Direct_Tech.Size = New System.Drawing.Size(82, 17)
        Me.cbApp__Disable_Direct_Tech.TabIndex = 120
        Me.cbApp__Disable_Direct_Tech.Text = "Direct Tech"
        Me.cbApp__Disable_Direct_Tech.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cbApp__Void)
        Me.GroupBox5.Controls.Add(Me.cbApp__Disable_Cancel)
        Me.GroupBox5.Controls.Add(Me.cbApp__Disable_Quote)
        Me.GroupBox5.Controls.Add(Me.cbApp__Disable_GOA)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Crimson
        Me.GroupBox5.Location = New System.Drawing.Point(10, 157)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(147, 84)
        Me.GroupBox5.TabIndex = 126
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Disable option to Close as"
        '
        'cbApp__Void
        '
        Me.cbApp__Void.AutoSize = True
        Me.cbApp__Void.ForeColor = System.Drawing.Color.Black
        Me.cbApp__Void.Location = New System.Drawing.Point(11, 64)
        Me.cbApp__Void.Name = "cbApp__Void"
        Me.cbApp__Void.Size = New System.Drawing.Size(47, 17)
        Me.cbApp__Void.TabIndex = 116
        Me.cbApp__Void.Text = "Void"
        Me.cbApp__Void.UseVisualStyleBackColor = True
        '
        'cbApp__Disable_Cancel
        '
        Me.cbApp__Disable_Cancel.AutoSize = True
        Me.cbApp__Disable_Cancel.ForeColor = System.Drawing.Color.Black
        Me.cbApp__Disable_Cancel.Location = New System.Drawing.Point(11, 16)
        Me.cbApp__Disable_Cancel.Name = "cbApp__Disable_Cancel"
        Me.cbApp__Disable_Cancel.Size = New System.Drawing.Size(59, 17)
        Me.cbApp__Disable_Cancel.TabIndex = 110
        Me.cbApp__Disable_Cancel.Text = "Cancel"
        Me.cbApp__Disable_Cancel.UseVisualStyleBackColor = True
        '
        'cbApp__Disable_Quote
        '
        Me.cbApp__Disable_Quote.AutoSize = True
        Me.cbApp__Disable_Quote.ForeColor = System.Drawing.Color.Black
        Me.cbApp__Disable_Quote.Location = New System.Drawing.Point(11, 32)
        Me.cbApp__Disable_Quote.Name = "cbApp__Disable_Quote"
        Me.cbApp__Disable_Quote.Size = New System.Drawing.Size(55, 17)
        Me.cbApp__Disable_Quote.TabIndex = 111
        Me.cbApp__Disable_Quote.Text = "Quote"
        Me.cbApp__Disable_Quote.UseVisualStyleBackColor = True
        '
        'cbApp__Disable_GOA
        '
        Me.cbApp__Disable_GOA.AutoSize = True
        Me.cbApp__Disable_GOA.ForeColor = System.Drawing.Color.Black
        Me.cbApp__Disable_GOA.Location = New System.Drawing.Point(11, 48)
        Me.cbApp__Disable_GOA.Name = "cbApp__Disable_GOA"
        Me.cbApp__Disable_GOA.Size = New System.Drawing.Size(49, 17)
        Me.cbApp__Disable_GOA.TabIndex = 115
        Me.cbApp__Disable_GOA.Text = "GOA"
        Me.cbApp__Disable_GOA.UseVisualStyleBackColor = True
        '
        'Label184
        '
        Me.Label184.ForeColor = System.Drawing.Color.DimGray
        Me.Label184.Location = New System.Drawing.Point(22, 528)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(290, 19)
        Me.Label184.TabIndex = 124
        Me.Label184.Text = "Tech will only see unaccepted and his own jobs."
        '
        'cbApp__UberMode
        '
        Me.cbApp__UberMode.AutoSize = True
        Me.cbApp__UberMode.Location = New System.Drawing.Point(23, 513)
        Me.cbApp__UberMode.Name = "cbApp__UberMode"
        Me.cbApp__UberMode.Size = New System.Drawing.Size(79, 17)
        Me.cbApp__UberMode.TabIndex = 123
        Me.cbApp__UberMode.Text = "Uber Mode"
        Me.cbApp__UberMode.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cbApp__Section_Digitals)
        Me.GroupBox4.Controls.Add(Me.cbApp__Section_Events_All)
        Me.GroupBox4.Controls.Add(Me.cbApp__Section_Events_My)
        Me.GroupBox4.Controls.Add(Me.cbApp__Section_Comms__T2T)
        Me.GroupBox4.Controls.Add(Me.cbApp__Section_Comms__LocChat)
        Me.GroupBox4.Controls.Add(Me.cbApp__Reports_Snaps)
        Me.GroupBox4.Controls.Add(Me.cbApp__Section_Reports)
        Me.GroupBox4.Controls.Add(Me.cbApp__Section_Map)
        Me.GroupBox4.Controls.Add(Me.cbApp__Section_Schedule)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 441)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(490, 68)
        Me.GroupBox4.TabIndex = 122
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "App Sections"
        '
        'cbApp__Section_Digitals
        '
        Me.cbApp__Section_Digitals.AutoSize = True
        Me.cbApp__Section_Digitals.Location = New System.Drawing.Point(121, 48)
        Me.cbApp__Section_Digitals.Name = "cbApp__Section_Digitals"
        Me.cbApp__Section_Digitals.Size = New System.Drawing.Size(60, 17)
        Me.cbApp__Section_Digitals.TabIndex = 128
        Me.cbApp__Section_Digitals.Text = "Digitals"
        Me.cbApp__Section_Digitals.UseVisualStyleBackColor = True
        '
        'cbApp__Section_Events_All
        '
        Me.cbApp__Section_Events_All.AutoSize = True
        Me.cbApp__Section_Events_All.Location = New System.Drawing.Point(274, 32)
        Me.cbApp__Section_Events_All.Name = "cbApp__Section_Events_All"
        Me.cbApp__Section_Events_All.Size = New System.Drawing.Size(73, 17)
        Me.cbApp__Section_Events_All.TabIndex = 127
        Me.cbApp__Section_Events_All.Text = "All Events"
        Me.cbApp__Section_Events_All.UseVisualStyleBackColor = True
        '
        'cbApp__Section_Events_My
        '
        Me.cbApp__Section_Events_My.AutoSize = True
        Me.cbApp__Section_Events_My.Location = New System.Drawing.Point(274, 16)
        Me.cbApp__Section_Events_My.Name = "cbApp__Section_Events_My"
        Me.cbApp__Section_Events_My.Size = New System.Drawing.Size(76, 17)
        Me.cbApp__Section_Events_My.TabIndex = 126
        Me.cbApp__Section_Events_My.Text = "My Events"
        Me.cbApp__Section_Events_My.UseVisualStyleBackColor = True
        '
        'cbApp__Section_Comms__T2T
        '
        Me.cbApp__Section_Comms__T2T.AutoSize = True
        Me.cbApp__Section_Comms__T2T.Enabled = False
        Me.cbApp__Section_Comms__T2T.Location = New System.Drawing.Point(121, 32)
        Me.cbApp__Section_Comms__T2T.Name = "cbApp__Section_Comms__T2T"
        Me.cbApp__Section_Comms__T2T.Size = New System.Drawing.Size(134, 17)
        Me.cbApp__Section_Comms__T2T.TabIndex = 125
        Me.cbApp__Section_Comms__T2T.Text = "Comms:  Tech to Tech"
        Me.cbApp__Section_Comms__T2T.UseVisualStyleBackColor = True
        '
        'cbApp__Section_Comms__LocChat
        '
        Me.cbApp__Section_Comms__LocChat.AutoSize = True
        Me.cbApp__Section_Comms__LocChat.Enabled = False
        Me.cbApp__Section_Comms__LocChat.Location = New System.Drawing.Point(121, 16)
        Me.cbApp__Section_Comms__LocChat.Name = "cbApp__Section_Comms__LocChat"
        Me.cbApp__Section_Comms__LocChat.Size = New System.Drawing.Size(135, 17)
        Me.cbApp__Section_Comms__LocChat.TabIndex = 124
        Me.cbApp__Section_Comms__LocChat.Text = "Comms:  Location Chat"
        Me.cbApp__Section_Comms__LocChat.UseVisualStyleBackColor = True
        '
        'cbApp__Reports_Snaps
        '
        Me.cbApp__Reports_Snaps.AutoSize = True
        Me.cbApp__Reports_Snaps.Enabled = False
        Me.cbApp__Reports_Snaps.Location = New System.Drawing.Point(364, 16)
        Me.cbApp__Reports_Snaps.Name = "cbApp__Reports_Snaps"
        Me.cbApp__Reports_Snaps.Size = New System.Drawing.Size(124, 17)
        Me.cbApp__Reports_Snaps.TabIndex = 123
        Me.cbApp__Reports_Snaps.Text = "Reports: Snap Shots"
        Me.cbApp__Reports_Snaps.UseVisualStyleBackColor = True
        '
        'cbApp__Section_Reports
        '
        Me.cbApp__Section_Reports.AutoSize = True
        Me.cbApp__Section_Reports.Enabled = False
        Me.cbApp__Section_Reports.Location = New System.Drawing.Point(7, 48)
        Me.cbApp__Section_Reports.Name = "cbApp__Section_Reports"
        Me.cbApp__Section_Reports.Size = New System.Drawing.Size(63, 17)
        Me.cbApp__Section_Reports.TabIndex = 123
        Me.cbApp__Section_Reports.Text = "Reports"
        Me.cbApp__Section_Reports.UseVisualStyleBackColor = True
        '
        'cbApp__Section_Map
        '
        Me.cbApp__Section_Map.AutoSize = True
        Me.cbApp__Section_Map.Location = New System.Drawing.Point(7, 32)
        Me.cbApp__Section_Map.Name = "cbApp__Section_Map"
        Me.cbApp__Section_Map.Size = New System.Drawing.Size(70, 17)
        Me.cbApp__Section_Map.TabIndex = 122
        Me.cbApp__Section_Map.Text = "Live Map"
        Me.cbApp__Section_Map.UseVisualStyleBackColor = True
        '
        'cbApp__Section_Schedule
        '
        Me.cbApp__Section_Schedule.AutoSize = True
        Me.cbApp__Section_Schedule.Enabled = False
        Me.cbApp__Section_Schedule.Location = New System.Drawing.Point(7, 16)
        Me.cbApp__Section_Schedule.Name = "cbApp__Section_Schedule"
        Me.cbApp__Section_Schedule.Size = New System.Drawing.Size(97, 17)
        Me.cbApp__Section_Schedule.TabIndex = 121
        Me.cbApp__Section_Schedule.Text = "Schedule View"
        Me.cbApp__Section_Schedule.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label192)
        Me.GroupBox3.Controls.Add(Me.cbApp__PPMobile)
        Me.GroupBox3.Controls.Add(Me.cmbApp__PPTCIgnore3)
        Me.GroupBox3.Controls.Add(Me.cmbApp__PPTCIgnore2)
        Me.GroupBox3.Controls.Add(Me.cmbApp__PPTCIgnore1)
        Me.GroupBox3.Controls.Add(Me.Label183)
        Me.GroupBox3.Controls.Add(Me.Label182)
        Me.GroupBox3.Controls.Add(Me.cbApp__Ignore_PP)
        Me.GroupBox3.Controls.Add(Me.Label177)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 255)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 179)
        Me.GroupBox3.TabIndex = 119
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PP Mode"
        '
        'Label192
        '
        Me.Label192.ForeColor = System.Drawing.Color.DimGray
        Me.Label192.Location = New System.Drawing.Point(7, 136)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(288, 43)
        Me.Label192.TabIndex = 120
        Me.Label192.Text = "When checked the tech will not receive any jobs unless directed.  This does not n" & _
    "eed to be checked if the location is flagged for PP."
        '
        'cbApp__PPMobile
        '
        Me.cbApp__PPMobile.AutoSize = True
        Me.cbApp__PPMobile.Location = New System.Drawing.Point(6, 120)
        Me.cbApp__PPMobile.Name = "cbApp__PPMobile"
        Me.cbApp__PPMobile.Size = New System.Drawing.Size(74, 17)
        Me.cbApp__PPMobile.TabIndex = 119
        Me.cbApp__PPMobile.Text = "PP Mobile"
        Me.cbApp__PPMobile.UseVisualStyleBackColor = True
        '
        'cmbApp__PPTCIgnore3
        '
        Me.cmbApp__PPTCIgnore3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApp__PPTCIgnore3.FormattingEnabled = True
        Me.cmbApp__PPTCIgnore3.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbApp__PPTCIgnore3.Location = New System.Drawing.Point(243, 61)
        Me.cmbApp__PPTCIgnore3.Name = "cmbApp__PPTCIgnore3"
        Me.cmbApp__PPTCIgnore3.Size = New System.Drawing.Size(42, 21)
        Me.cmbApp__PPTCIgnore3.TabIndex = 117
        '
        'cmbApp__PPTCIgnore2
        '
        Me.cmbApp__PPTCIgnore2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApp__PPTCIgnore2.FormattingEnabled = True
        Me.cmbApp__PPTCIgnore2.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbApp__PPTCIgnore2.Location = New System.Drawing.Point(195, 61)
        Me.cmbApp__PPTCIgnore2.Name = "cmbApp__PPTCIgnore2"
    End Sub
End Class
