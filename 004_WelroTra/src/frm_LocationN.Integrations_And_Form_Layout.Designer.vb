Partial Class frm_LocationN
    Inherits System.Windows.Forms.Form
	
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frm_LocationN))
        Me.txtDisabledPrompt.MaxLength = 500
        Me.txtDisabledPrompt.Multiline = True
        Me.txtDisabledPrompt.Name = "txtDisabledPrompt"
        Me.txtDisabledPrompt.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDisabledPrompt.Size = New System.Drawing.Size(454, 229)
        Me.txtDisabledPrompt.TabIndex = 39
        Me.ttCallShow.SetToolTip(Me.txtDisabledPrompt, "People who can make location changes.  ie shutdown services, change eta, etc...")
        Me.txtDisabledPrompt.Visible = False
        '
        'lblDisabledPrompt
        '
        Me.lblDisabledPrompt.Location = New System.Drawing.Point(106, 195)
        Me.lblDisabledPrompt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDisabledPrompt.Name = "lblDisabledPrompt"
        Me.lblDisabledPrompt.Size = New System.Drawing.Size(250, 25)
        Me.lblDisabledPrompt.TabIndex = 40
        Me.lblDisabledPrompt.Text = "Disabled Prompt"
        '
        'buttShowMass
        '
        Me.buttShowMass.Location = New System.Drawing.Point(652, 100)
        Me.buttShowMass.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttShowMass.Name = "buttShowMass"
        Me.buttShowMass.Size = New System.Drawing.Size(112, 35)
        Me.buttShowMass.TabIndex = 84
        Me.buttShowMass.Text = "Mass Billing"
        Me.buttShowMass.UseVisualStyleBackColor = True
        Me.buttShowMass.Visible = False
        '
        'buttSD_Log
        '
        Me.buttSD_Log.Location = New System.Drawing.Point(99, 100)
        Me.buttSD_Log.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSD_Log.Name = "buttSD_Log"
        Me.buttSD_Log.Size = New System.Drawing.Size(456, 35)
        Me.buttSD_Log.TabIndex = 86
        Me.buttSD_Log.Text = "Disable Add Log"
        Me.buttSD_Log.UseVisualStyleBackColor = True
        Me.buttSD_Log.Visible = False
        '
        'cbShutDown
        '
        Me.cbShutDown.Enabled = False
        Me.cbShutDown.Location = New System.Drawing.Point(99, 145)
        Me.cbShutDown.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbShutDown.Name = "cbShutDown"
        Me.cbShutDown.Size = New System.Drawing.Size(224, 25)
        Me.cbShutDown.TabIndex = 50
        Me.cbShutDown.Text = "Disable Add Call Button"
        Me.cbShutDown.Visible = False
        '
        'buttNewTCs
        '
        Me.buttNewTCs.Location = New System.Drawing.Point(652, 195)
        Me.buttNewTCs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttNewTCs.Name = "buttNewTCs"
        Me.buttNewTCs.Size = New System.Drawing.Size(112, 35)
        Me.buttNewTCs.TabIndex = 42
        Me.buttNewTCs.Text = "New Codes"
        Me.buttNewTCs.UseVisualStyleBackColor = True
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(820, 194)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(250, 25)
        Me.Label95.TabIndex = 94
        Me.Label95.Text = "Location Status"
        '
        'tpIntegrations
        '
        Me.tpIntegrations.BackColor = System.Drawing.Color.Gainsboro
        Me.tpIntegrations.Controls.Add(Me.TabControl1)
        Me.tpIntegrations.Location = New System.Drawing.Point(4, 49)
        Me.tpIntegrations.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpIntegrations.Name = "tpIntegrations"
        Me.tpIntegrations.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpIntegrations.Size = New System.Drawing.Size(1498, 825)
        Me.tpIntegrations.TabIndex = 18
        Me.tpIntegrations.Text = "Digital Integrations"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpLanmenix)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList2
        Me.TabControl1.Location = New System.Drawing.Point(4, 5)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1490, 815)
        Me.TabControl1.TabIndex = 0
        '
        'tpLanmenix
        '
        Me.tpLanmenix.Controls.Add(Me.cbLanmenix__Reject_Messages_Only_Update)
        Me.tpLanmenix.Controls.Add(Me.buttLanmenix_Admin_Update)
        Me.tpLanmenix.Controls.Add(Me.lblLanmenixStatus)
        Me.tpLanmenix.Controls.Add(Me.Label93)
        Me.tpLanmenix.Controls.Add(Me.txtLanmenixID)
        Me.tpLanmenix.Controls.Add(Me.lblLanmenixID)
        Me.tpLanmenix.Controls.Add(Me.buttLanmenix_Setup)
        Me.tpLanmenix.ImageIndex = 0
        Me.tpLanmenix.Location = New System.Drawing.Point(4, 29)
        Me.tpLanmenix.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpLanmenix.Name = "tpLanmenix"
        Me.tpLanmenix.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpLanmenix.Size = New System.Drawing.Size(1482, 782)
        Me.tpLanmenix.TabIndex = 0
        Me.tpLanmenix.Text = "Lanmenix"
        Me.tpLanmenix.UseVisualStyleBackColor = True
        '
        'cbLanmenix__Reject_Messages_Only_Update
        '
        Me.cbLanmenix__Reject_Messages_Only_Update.AutoSize = True
        Me.cbLanmenix__Reject_Messages_Only_Update.Location = New System.Drawing.Point(34, 328)
        Me.cbLanmenix__Reject_Messages_Only_Update.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbLanmenix__Reject_Messages_Only_Update.Name = "cbLanmenix__Reject_Messages_Only_Update"
        Me.cbLanmenix__Reject_Messages_Only_Update.Size = New System.Drawing.Size(318, 24)
        Me.cbLanmenix__Reject_Messages_Only_Update.TabIndex = 6
        Me.cbLanmenix__Reject_Messages_Only_Update.Text = "Treat Cancellations like Status Updates."
        Me.cbLanmenix__Reject_Messages_Only_Update.UseVisualStyleBackColor = True
        '
        'buttLanmenix_Admin_Update
        '
        Me.buttLanmenix_Admin_Update.Location = New System.Drawing.Point(430, 628)
        Me.buttLanmenix_Admin_Update.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttLanmenix_Admin_Update.Name = "buttLanmenix_Admin_Update"
        Me.buttLanmenix_Admin_Update.Size = New System.Drawing.Size(92, 31)
        Me.buttLanmenix_Admin_Update.TabIndex = 5
        Me.buttLanmenix_Admin_Update.Text = "Update"
        Me.buttLanmenix_Admin_Update.UseVisualStyleBackColor = True
        Me.buttLanmenix_Admin_Update.Visible = False
        '
        'lblLanmenixStatus
        '
        Me.lblLanmenixStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLanmenixStatus.ForeColor = System.Drawing.Color.Black
        Me.lblLanmenixStatus.Location = New System.Drawing.Point(34, 71)
        Me.lblLanmenixStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLanmenixStatus.Name = "lblLanmenixStatus"
        Me.lblLanmenixStatus.Size = New System.Drawing.Size(470, 94)
        Me.lblLanmenixStatus.TabIndex = 4
        Me.lblLanmenixStatus.Text = "Status"
        Me.lblLanmenixStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.ForeColor = System.Drawing.Color.DimGray
        Me.Label93.Location = New System.Drawing.Point(36, 51)
        Me.Label93.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(56, 20)
        Me.Label93.TabIndex = 3
        Me.Label93.Text = "Status"
        '
        'txtLanmenixID
        '
        Me.txtLanmenixID.Location = New System.Drawing.Point(34, 628)
        Me.txtLanmenixID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLanmenixID.Name = "txtLanmenixID"
        Me.txtLanmenixID.Size = New System.Drawing.Size(385, 26)
        Me.txtLanmenixID.TabIndex = 1
        Me.txtLanmenixID.Visible = False
        '
        'lblLanmenixID
        '
        Me.lblLanmenixID.AutoSize = True
        Me.lblLanmenixID.ForeColor = System.Drawing.Color.DimGray
        Me.lblLanmenixID.Location = New System.Drawing.Point(28, 598)
        Me.lblLanmenixID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLanmenixID.Name = "lblLanmenixID"
        Me.lblLanmenixID.Size = New System.Drawing.Size(72, 20)
        Me.lblLanmenixID.TabIndex = 2
        Me.lblLanmenixID.Text = "Lanmenix ID"
        Me.lblLanmenixID.Visible = False
        '
        'buttLanmenix_Setup
        '
        Me.buttLanmenix_Setup.Location = New System.Drawing.Point(34, 214)
        Me.buttLanmenix_Setup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttLanmenix_Setup.Name = "buttLanmenix_Setup"
        Me.buttLanmenix_Setup.Size = New System.Drawing.Size(158, 52)
        Me.buttLanmenix_Setup.TabIndex = 0
        Me.buttLanmenix_Setup.Text = "Setup"
        Me.buttLanmenix_Setup.UseVisualStyleBackColor = True
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "joboxlogo32x.png")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "_new.gif")
        '
        'buttHelp
        '
        Me.buttHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttHelp.BackColor = System.Drawing.Color.White
        Me.buttHelp.ForeColor = System.Drawing.Color.DodgerBlue
        Me.buttHelp.Image = My.Resources.Resources.help2
        Me.buttHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttHelp.Location = New System.Drawing.Point(1254, 18)
        Me.buttHelp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttHelp.Name = "buttHelp"
        Me.buttHelp.Size = New System.Drawing.Size(171, 63)
        Me.buttHelp.TabIndex = 83
        Me.buttHelp.Text = "Need Help?"
        Me.buttHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttCallShow.SetToolTip(Me.buttHelp, "Left click full screen | Right click for strip")
        Me.buttHelp.UseVisualStyleBackColor = False
        '
        'buttSaveChanges
        '
        Me.buttSaveChanges.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttSaveChanges.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttSaveChanges.Enabled = False
        Me.buttSaveChanges.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttSaveChanges.ForeColor = System.Drawing.Color.ForestGreen
        Me.buttSaveChanges.Location = New System.Drawing.Point(18, 945)
        Me.buttSaveChanges.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSaveChanges.Name = "buttSaveChanges"
        Me.buttSaveChanges.Size = New System.Drawing.Size(1190, 49)
        Me.buttSaveChanges.TabIndex = 4
        Me.buttSaveChanges.Text = "Save All Location Changes"
        Me.buttSaveChanges.UseVisualStyleBackColor = False
        '
        'buttFocus
        '
        Me.buttFocus.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.buttFocus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttFocus.Location = New System.Drawing.Point(1526, 2)
        Me.buttFocus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttFocus.Name = "buttFocus"
        Me.buttFocus.Size = New System.Drawing.Size(12, 12)
        Me.buttFocus.TabIndex = 22
        '
        'ttCallShow
        '
        Me.ttCallShow.AutoPopDelay = 5000
        Me.ttCallShow.InitialDelay = 100
        Me.ttCallShow.IsBalloon = True
        Me.ttCallShow.ReshowDelay = 100
        Me.ttCallShow.UseAnimation = False
        Me.ttCallShow.UseFading = False
        '
        'buttExportLocs
        '
        Me.buttExportLocs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttExportLocs.Image = My.Resources.Resources.excel
        Me.buttExportLocs.Location = New System.Drawing.Point(1190, 18)
        Me.buttExportLocs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttExportLocs.Name = "buttExportLocs"
        Me.buttExportLocs.Size = New System.Drawing.Size(56, 63)
        Me.buttExportLocs.TabIndex = 41
        Me.buttExportLocs.UseVisualStyleBackColor = True
        '
        'buttOpenMaster
        '
        Me.buttOpenMaster.Location = New System.Drawing.Point(213, 18)
        Me.buttOpenMaster.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttOpenMaster.Name = "buttOpenMaster"
        Me.buttOpenMaster.Size = New System.Drawing.Size(130, 63)
        Me.buttOpenMaster.TabIndex = 84
        Me.buttOpenMaster.Text = "Open Master Account"
        Me.buttOpenMaster.UseVisualStyleBackColor = True
        '
        'buttLoc_Filter
        '
        Me.buttLoc_Filter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttLoc_Filter.Location = New System.Drawing.Point(1136, 17)
        Me.buttLoc_Filter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttLoc_Filter.Name = "buttLoc_Filter"
        Me.buttLoc_Filter.Size = New System.Drawing.Size(39, 66)
        Me.buttLoc_Filter.TabIndex = 85
        Me.buttLoc_Filter.Text = "..."
        Me.buttLoc_Filter.UseVisualStyleBackColor = True
        '
        'buttCancelChanges
        '
        Me.buttCancelChanges.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttCancelChanges.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttCancelChanges.Enabled = False
        Me.buttCancelChanges.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancelChanges.ForeColor = System.Drawing.Color.Red
        Me.buttCancelChanges.Location = New System.Drawing.Point(1216, 945)
        Me.buttCancelChanges.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCancelChanges.Name = "buttCancelChanges"
        Me.buttCancelChanges.Size = New System.Drawing.Size(302, 49)
        Me.buttCancelChanges.TabIndex = 86
        Me.buttCancelChanges.Text = "Cancel Changes"
        Me.buttCancelChanges.UseVisualStyleBackColor = False
        '
        'frm_LocationN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1542, 1002)
        Me.Controls.Add(Me.buttCancelChanges)
        Me.Controls.Add(Me.cmbLocations)
        Me.Controls.Add(Me.buttLoc_Filter)
        Me.Controls.Add(Me.buttOpenMaster)
        Me.Controls.Add(Me.buttExportLocs)
        Me.Controls.Add(Me.buttFocus)
        Me.Controls.Add(Me.buttSaveChanges)
        Me.Controls.Add(Me.tcLocation)
        Me.Controls.Add(Me.buttHelp)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_LocationN"
        Me.Text = "Location Settings"
        Me.tcLocation.ResumeLayout(False)
        Me.tpLocSearch.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.gxResults_Loc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        CType(Me.gxResults_Per, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxResults_SubArea, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.tpPricing.ResumeLayout(False)
        Me.pricing_tc.ResumeLayout(False)
        Me.tpServices.ResumeLayout(False)
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.ser_pChart.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        CType(Me.ser_tbTime_Start, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ser_tbTime_End, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ser_pServices.ResumeLayout(False)
        Me.ser_pServices.PerformLayout()
        Me.ser_pAddService.ResumeLayout(False)
        Me.ser_pAddService.PerformLayout()
        CType(Me.ser_pbClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPSS.ResumeLayout(False)
        Me.pricing_tpServices.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.pricing_TpHoliday.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        CType(Me.holiday__pEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.gxLSCenters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPricing__Digital_Dispatching.ResumeLayout(False)
        Me.tpPricing__Digital_Dispatching.PerformLayout()
        Me.tpSchduling.ResumeLayout(False)
        Me.tpSchduling.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.tpDigitalInvoice.ResumeLayout(False)
        Me.tpDigitalInvoice.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tpSettings.ResumeLayout(False)
        Me.pMisc.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.pLocColor.ResumeLayout(False)
        Me.tpMobile_Settings.ResumeLayout(False)
        Me.tpMobile_Settings.PerformLayout()
        Me.tpTaxes.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.tpSubAreas.ResumeLayout(False)
        Me.tpSubAreas.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.Sub_Area__gxAreas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.tpEmailAlerts.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.tpAccess.ResumeLayout(False)
        Me.tcAccess.ResumeLayout(False)
        Me.tpAccess_Profiles.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel48.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.tpAccess_Grant.ResumeLayout(False)
        Me.tpAccess_Grant.PerformLayout()
        CType(Me.gxGranted_Access, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxAccess_Digital, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxAccess_Dispatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpOverrides.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.tpOldOverride.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.pOverrides.ResumeLayout(False)
        Me.pOverrides.PerformLayout()
        Me.tpGPS.ResumeLayout(False)
        Me.tpGPS.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tpAdvertising.ResumeLayout(False)
        Me.tpAdvertising.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.pSSites.ResumeLayout(False)
        Me.pSSites.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tpZipCodes.ResumeLayout(False)
        Me.tpZipCodes.PerformLayout()
        Me.pZipSettings.ResumeLayout(False)
        Me.pZipSettings.PerformLayout()
        CType(Me.gxZips, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAdmin.ResumeLayout(False)
        Me.tpAdmin.PerformLayout()
        Me.tpIntegrations.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpLanmenix.ResumeLayout(False)
        Me.tpLanmenix.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
