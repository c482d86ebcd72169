Partial Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_CallScreen_New))
        Me.pNav.Controls.Add(Me.buttCloseNav)
        Me.pNav.Location = New System.Drawing.Point(279, 528)
        Me.pNav.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pNav.Name = "pNav"
        Me.pNav.Size = New System.Drawing.Size(56, 108)
        Me.pNav.TabIndex = 54
        Me.pNav.Visible = False
        '
        'buttEventLog2
        '
        Me.buttEventLog2.Enabled = False
        Me.buttEventLog2.Location = New System.Drawing.Point(4, 809)
        Me.buttEventLog2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttEventLog2.Name = "buttEventLog2"
        Me.buttEventLog2.Size = New System.Drawing.Size(130, 35)
        Me.buttEventLog2.TabIndex = 41
        Me.buttEventLog2.Text = "View EventLog"
        Me.buttEventLog2.UseVisualStyleBackColor = True
        '
        'gxNav
        '
        Me.gxNav.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxNav.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxNav.Enabled = False
        Me.gxNav.GroupByBoxVisible = False
        Me.gxNav.Location = New System.Drawing.Point(4, 9)
        Me.gxNav.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxNav.Name = "gxNav"
        Me.gxNav.Size = New System.Drawing.Size(789, 798)
        Me.gxNav.TabIndex = 1
        '
        'buttRefresh
        '
        Me.buttRefresh.Location = New System.Drawing.Point(666, 809)
        Me.buttRefresh.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(112, 35)
        Me.buttRefresh.TabIndex = 11
        Me.buttRefresh.Text = "Refresh"
        Me.buttRefresh.UseVisualStyleBackColor = True
        '
        'buttCloseNav
        '
        Me.buttCloseNav.Enabled = False
        Me.buttCloseNav.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCloseNav.ForeColor = System.Drawing.Color.Blue
        Me.buttCloseNav.Location = New System.Drawing.Point(190, 817)
        Me.buttCloseNav.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCloseNav.Name = "buttCloseNav"
        Me.buttCloseNav.Size = New System.Drawing.Size(398, 49)
        Me.buttCloseNav.TabIndex = 10
        Me.buttCloseNav.Text = "Complete Navigate"
        '
        'txtAccountRequirements
        '
        Me.txtAccountRequirements.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountRequirements.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtAccountRequirements.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAccountRequirements.ForeColor = System.Drawing.Color.Red
        Me.txtAccountRequirements.Location = New System.Drawing.Point(4, 5)
        Me.txtAccountRequirements.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAccountRequirements.Multiline = True
        Me.txtAccountRequirements.Name = "txtAccountRequirements"
        Me.txtAccountRequirements.ReadOnly = True
        Me.txtAccountRequirements.Size = New System.Drawing.Size(728, 873)
        Me.txtAccountRequirements.TabIndex = 15
        '
        'buttTowPaste
        '
        Me.buttTowPaste.BackColor = System.Drawing.Color.MistyRose
        Me.buttTowPaste.Location = New System.Drawing.Point(224, 631)
        Me.buttTowPaste.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttTowPaste.Name = "buttTowPaste"
        Me.buttTowPaste.Size = New System.Drawing.Size(112, 35)
        Me.buttTowPaste.TabIndex = 27
        Me.buttTowPaste.Text = "Paste"
        Me.buttTowPaste.UseVisualStyleBackColor = False
        Me.buttTowPaste.Visible = False
        '
        'cbVerizon
        '
        Me.cbVerizon.AutoSize = True
        Me.cbVerizon.ForeColor = System.Drawing.Color.Red
        Me.cbVerizon.Location = New System.Drawing.Point(74, 543)
        Me.cbVerizon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbVerizon.Name = "cbVerizon"
        Me.cbVerizon.Size = New System.Drawing.Size(116, 24)
        Me.cbVerizon.TabIndex = 26
        Me.cbVerizon.Text = "Verizon call"
        Me.cbVerizon.UseVisualStyleBackColor = True
        Me.cbVerizon.Visible = False
        '
        'tpAutoLS
        '
        Me.tpAutoLS.Controls.Add(Me.buttReactivateQuoter)
        Me.tpAutoLS.Controls.Add(Me.lblLS_Pricing__Notsetup)
        Me.tpAutoLS.Controls.Add(Me.Label46)
        Me.tpAutoLS.Controls.Add(Me.txtBreakdown)
        Me.tpAutoLS.Controls.Add(Me.Label45)
        Me.tpAutoLS.Controls.Add(Me.Label20)
        Me.tpAutoLS.Controls.Add(Me.buttApplyPrice)
        Me.tpAutoLS.Controls.Add(Me.txtLSPrice)
        Me.tpAutoLS.Controls.Add(Me.buttCheckPrice)
        Me.tpAutoLS.Controls.Add(Me.buttLS_Auto__Copy)
        Me.tpAutoLS.Location = New System.Drawing.Point(4, 79)
        Me.tpAutoLS.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAutoLS.Name = "tpAutoLS"
        Me.tpAutoLS.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAutoLS.Size = New System.Drawing.Size(736, 883)
        Me.tpAutoLS.TabIndex = 12
        Me.tpAutoLS.Text = "LS - Automotive"
        Me.tpAutoLS.UseVisualStyleBackColor = True
        '
        'buttReactivateQuoter
        '
        Me.buttReactivateQuoter.Location = New System.Drawing.Point(267, 17)
        Me.buttReactivateQuoter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttReactivateQuoter.Name = "buttReactivateQuoter"
        Me.buttReactivateQuoter.Size = New System.Drawing.Size(182, 43)
        Me.buttReactivateQuoter.TabIndex = 58
        Me.buttReactivateQuoter.Text = "Activate Quoter"
        Me.buttReactivateQuoter.UseVisualStyleBackColor = False
        Me.buttReactivateQuoter.Visible = False
        '
        'lblLS_Pricing__Notsetup
        '
        Me.lblLS_Pricing__Notsetup.ForeColor = System.Drawing.Color.Red
        Me.lblLS_Pricing__Notsetup.Location = New System.Drawing.Point(326, 51)
        Me.lblLS_Pricing__Notsetup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLS_Pricing__Notsetup.Name = "lblLS_Pricing__Notsetup"
        Me.lblLS_Pricing__Notsetup.Size = New System.Drawing.Size(326, 103)
        Me.lblLS_Pricing__Notsetup.TabIndex = 56
        Me.lblLS_Pricing__Notsetup.Text = "This location is not setup for Locksmith Pricing"
        Me.lblLS_Pricing__Notsetup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(27, 28)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(161, 20)
        Me.Label46.TabIndex = 55
        Me.Label46.Text = "Key Make/ReKey only"
        '
        'txtBreakdown
        '
        Me.txtBreakdown.AcceptsReturn = True
        Me.txtBreakdown.Location = New System.Drawing.Point(22, 517)
        Me.txtBreakdown.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtBreakdown.Multiline = True
        Me.txtBreakdown.Name = "txtBreakdown"
        Me.txtBreakdown.Size = New System.Drawing.Size(304, 313)
        Me.txtBreakdown.TabIndex = 54
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(28, 202)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(53, 20)
        Me.Label45.TabIndex = 53
        Me.Label45.Text = "Quote"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(28, 497)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 20)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "Breakdown"
        '
        'buttApplyPrice
        '
        Me.buttApplyPrice.Enabled = False
        Me.buttApplyPrice.Location = New System.Drawing.Point(22, 135)
        Me.buttApplyPrice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttApplyPrice.Name = "buttApplyPrice"
        Me.buttApplyPrice.Size = New System.Drawing.Size(182, 43)
        Me.buttApplyPrice.TabIndex = 51
        Me.buttApplyPrice.Text = "Lock In Price"
        Me.buttApplyPrice.UseVisualStyleBackColor = False
        '
        'txtLSPrice
        '
        Me.txtLSPrice.AcceptsReturn = True
        Me.txtLSPrice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtLSPrice.Location = New System.Drawing.Point(22, 222)
        Me.txtLSPrice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLSPrice.Multiline = True
        Me.txtLSPrice.Name = "txtLSPrice"
        Me.txtLSPrice.Size = New System.Drawing.Size(459, 463)
        Me.txtLSPrice.TabIndex = 20
        '
        'buttCheckPrice
        '
        Me.buttCheckPrice.Enabled = False
        Me.buttCheckPrice.Location = New System.Drawing.Point(22, 83)
        Me.buttCheckPrice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCheckPrice.Name = "buttCheckPrice"
        Me.buttCheckPrice.Size = New System.Drawing.Size(182, 43)
        Me.buttCheckPrice.TabIndex = 19
        Me.buttCheckPrice.Text = "Check Price"
        Me.buttCheckPrice.UseVisualStyleBackColor = False
        '
        'buttLS_Auto__Copy
        '
        Me.buttLS_Auto__Copy.Location = New System.Drawing.Point(-2, 222)
        Me.buttLS_Auto__Copy.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttLS_Auto__Copy.Name = "buttLS_Auto__Copy"
        Me.buttLS_Auto__Copy.Size = New System.Drawing.Size(26, 85)
        Me.buttLS_Auto__Copy.TabIndex = 57
        Me.buttLS_Auto__Copy.Text = "<" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<"
        Me.buttLS_Auto__Copy.UseVisualStyleBackColor = False
        Me.buttLS_Auto__Copy.Visible = False
        '
        'tpRes
        '
        Me.tpRes.Controls.Add(Me.pLS_Res)
        Me.tpRes.Location = New System.Drawing.Point(4, 79)
        Me.tpRes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpRes.Name = "tpRes"
        Me.tpRes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpRes.Size = New System.Drawing.Size(736, 883)
        Me.tpRes.TabIndex = 13
        Me.tpRes.Text = "LS - Residential"
        Me.tpRes.UseVisualStyleBackColor = True
        '
        'pLS_Res
        '
        Me.pLS_Res.Controls.Add(Me.gbLSRes_Final)
        Me.pLS_Res.Controls.Add(Me.gbLS_5)
        Me.pLS_Res.Controls.Add(Me.gbPriceQuoteD)
        Me.pLS_Res.Controls.Add(Me.gbLS_1)
        Me.pLS_Res.Controls.Add(Me.gbLS_2)
        Me.pLS_Res.Controls.Add(Me.gbLS_4)
        Me.pLS_Res.Controls.Add(Me.gbLS_3)
        Me.pLS_Res.Controls.Add(Me.gbPriceQuoteC)
        Me.pLS_Res.Location = New System.Drawing.Point(30, 40)
        Me.pLS_Res.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pLS_Res.Name = "pLS_Res"
        Me.pLS_Res.Size = New System.Drawing.Size(870, 783)
        Me.pLS_Res.TabIndex = 33
        Me.pLS_Res.Visible = False
        '
        'gbLSRes_Final
        '
        Me.gbLSRes_Final.Controls.Add(Me.Label55)
        Me.gbLSRes_Final.Controls.Add(Me.txtLSMsg)
        Me.gbLSRes_Final.Controls.Add(Me.Label54)
        Me.gbLSRes_Final.Controls.Add(Me.txtLSETA)
        Me.gbLSRes_Final.Controls.Add(Me.ls_rbSched)
        Me.gbLSRes_Final.Controls.Add(Me.ls_rbCallReq)
        Me.gbLSRes_Final.Controls.Add(Me.buttSubmit)
        Me.gbLSRes_Final.Controls.Add(Me.ls_dtp)
        Me.gbLSRes_Final.Controls.Add(Me.cmbLocksmith)
        Me.gbLSRes_Final.Location = New System.Drawing.Point(36, 614)
        Me.gbLSRes_Final.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLSRes_Final.Name = "gbLSRes_Final"
        Me.gbLSRes_Final.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLSRes_Final.Size = New System.Drawing.Size(801, 169)
        Me.gbLSRes_Final.TabIndex = 40
        Me.gbLSRes_Final.TabStop = False
        Me.gbLSRes_Final.Text = "Final"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(9, 58)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(44, 37)
        Me.Label55.TabIndex = 37
        Me.Label55.Text = "LS"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtLSMsg
        '
        Me.txtLSMsg.Location = New System.Drawing.Point(16, 135)
        Me.txtLSMsg.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLSMsg.Name = "txtLSMsg"
        Me.txtLSMsg.Size = New System.Drawing.Size(768, 26)
        Me.txtLSMsg.TabIndex = 36
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(554, 23)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(87, 37)
        Me.Label54.TabIndex = 35
        Me.Label54.Text = "LS ETA"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLSETA
        '
        Me.txtLSETA.Location = New System.Drawing.Point(642, 28)
        Me.txtLSETA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLSETA.Name = "txtLSETA"
        Me.txtLSETA.Size = New System.Drawing.Size(148, 26)
        Me.txtLSETA.TabIndex = 34
        '
        'ls_rbSched
        '
        Me.ls_rbSched.AutoSize = True
        Me.ls_rbSched.Location = New System.Drawing.Point(82, 29)
        Me.ls_rbSched.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ls_rbSched.Name = "ls_rbSched"
        Me.ls_rbSched.Size = New System.Drawing.Size(131, 24)
        Me.ls_rbSched.TabIndex = 33
        Me.ls_rbSched.Text = "Schedule Call"
        Me.ls_rbSched.UseVisualStyleBackColor = True
        '
        'ls_rbCallReq
        '
        Me.ls_rbCallReq.AutoSize = True
        Me.ls_rbCallReq.Location = New System.Drawing.Point(82, 66)
        Me.ls_rbCallReq.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ls_rbCallReq.Name = "ls_rbCallReq"
        Me.ls_rbCallReq.Size = New System.Drawing.Size(129, 24)
        Me.ls_rbCallReq.TabIndex = 32
        Me.ls_rbCallReq.Text = "Call Required"
        Me.ls_rbCallReq.UseVisualStyleBackColor = True
        '
        'buttSubmit
        '
        Me.buttSubmit.ForeColor = System.Drawing.Color.Green
        Me.buttSubmit.Location = New System.Drawing.Point(434, 78)
        Me.buttSubmit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSubmit.Name = "buttSubmit"
        Me.buttSubmit.Size = New System.Drawing.Size(352, 57)
        Me.buttSubmit.TabIndex = 30
        Me.buttSubmit.Text = "Submit"
        Me.buttSubmit.UseVisualStyleBackColor = True
        '
        'ls_dtp
        '
        Me.ls_dtp.Enabled = False
        Me.ls_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ls_dtp.Location = New System.Drawing.Point(231, 29)
        Me.ls_dtp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ls_dtp.Name = "ls_dtp"
        Me.ls_dtp.Size = New System.Drawing.Size(283, 26)
        Me.ls_dtp.TabIndex = 31
        Me.ls_dtp.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'cmbLocksmith
        '
        Me.cmbLocksmith.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocksmith.FormattingEnabled = True
        Me.cmbLocksmith.Location = New System.Drawing.Point(16, 98)
        Me.cmbLocksmith.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbLocksmith.Name = "cmbLocksmith"
        Me.cmbLocksmith.Size = New System.Drawing.Size(396, 28)
        Me.cmbLocksmith.TabIndex = 29
        '
        'gbLS_5
        '
        Me.gbLS_5.Controls.Add(Me.txtLSExtraCount)
        Me.gbLS_5.Controls.Add(Me.Label53)
        Me.gbLS_5.Controls.Add(Me.Label40)
        Me.gbLS_5.Controls.Add(Me.Label42)
        Me.gbLS_5.Controls.Add(Me.Label41)
        Me.gbLS_5.Controls.Add(Me.lblLSExtraCount)
        Me.gbLS_5.Controls.Add(Me.Label39)
        Me.gbLS_5.Controls.Add(Me.lblLSExtraPer)
        Me.gbLS_5.Location = New System.Drawing.Point(36, 308)
        Me.gbLS_5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLS_5.Name = "gbLS_5"
        Me.gbLS_5.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLS_5.Size = New System.Drawing.Size(801, 74)
        Me.gbLS_5.TabIndex = 28
        Me.gbLS_5.TabStop = False
        '
        'txtLSExtraCount
        '
        Me.txtLSExtraCount.BackColor = System.Drawing.SystemColors.Control
        Me.txtLSExtraCount.ForeColor = System.Drawing.Color.Blue
        Me.txtLSExtraCount.Location = New System.Drawing.Point(692, 26)
        Me.txtLSExtraCount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLSExtraCount.Name = "txtLSExtraCount"
        Me.txtLSExtraCount.Size = New System.Drawing.Size(46, 26)
        Me.txtLSExtraCount.TabIndex = 11
        Me.txtLSExtraCount.Text = "0"
        Me.txtLSExtraCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(740, 25)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(57, 37)
        Me.Label53.TabIndex = 20
        Me.Label53.Text = "Extra"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(626, 25)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(58, 37)
        Me.Label40.TabIndex = 19
        Me.Label40.Text = "each."
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(360, 25)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(190, 37)
        Me.Label42.TabIndex = 17
        Me.Label42.Text = "Any additional will be"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(290, 25)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(70, 37)
        Me.Label41.TabIndex = 16
        Me.Label41.Text = "keys."
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLSExtraCount
        '
        Me.lblLSExtraCount.ForeColor = System.Drawing.Color.Blue
        Me.lblLSExtraCount.Location = New System.Drawing.Point(244, 26)
        Me.lblLSExtraCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLSExtraCount.Name = "lblLSExtraCount"
        Me.lblLSExtraCount.Size = New System.Drawing.Size(48, 37)
        Me.lblLSExtraCount.TabIndex = 15
        Me.lblLSExtraCount.Text = "?"
        Me.lblLSExtraCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(15, 26)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(230, 37)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "You get a free set of"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLSExtraPer
        '
        Me.lblLSExtraPer.ForeColor = System.Drawing.Color.Brown
        Me.lblLSExtraPer.Location = New System.Drawing.Point(536, 25)
        Me.lblLSExtraPer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLSExtraPer.Name = "lblLSExtraPer"
        Me.lblLSExtraPer.Size = New System.Drawing.Size(84, 37)
        Me.lblLSExtraPer.TabIndex = 18
        Me.lblLSExtraPer.Text = "$2.00"
        Me.lblLSExtraPer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbPriceQuoteD
        '
        Me.gbPriceQuoteD.Controls.Add(Me.Label48)
        Me.gbPriceQuoteD.Controls.Add(Me.Label47)
        Me.gbPriceQuoteD.Controls.Add(Me.lblLS_Res_Tax)
        Me.gbPriceQuoteD.Controls.Add(Me.lblLS_Res_Service)
        Me.gbPriceQuoteD.Controls.Add(Me.lblKeyHoles)
        Me.gbPriceQuoteD.Controls.Add(Me.Label38)
        Me.gbPriceQuoteD.Controls.Add(Me.Label32)
        Me.gbPriceQuoteD.Controls.Add(Me.Label37)
        Me.gbPriceQuoteD.Controls.Add(Me.txtLSKeyHole)
        Me.gbPriceQuoteD.Controls.Add(Me.lblLS_Res_Total)
        Me.gbPriceQuoteD.Controls.Add(Me.Label36)
        Me.gbPriceQuoteD.Location = New System.Drawing.Point(36, 443)
        Me.gbPriceQuoteD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbPriceQuoteD.Name = "gbPriceQuoteD"
        Me.gbPriceQuoteD.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbPriceQuoteD.Size = New System.Drawing.Size(801, 162)
        Me.gbPriceQuoteD.TabIndex = 27
        Me.gbPriceQuoteD.TabStop = False
        Me.gbPriceQuoteD.Text = "If Total is Requested"
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(12, 125)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(156, 25)
        Me.Label48.TabIndex = 18
        Me.Label48.Text = "Tax"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(12, 102)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(156, 25)
        Me.Label47.TabIndex = 17
        Me.Label47.Text = "Service"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLS_Res_Tax
        '
        Me.lblLS_Res_Tax.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLS_Res_Tax.Location = New System.Drawing.Point(177, 125)
        Me.lblLS_Res_Tax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLS_Res_Tax.Name = "lblLS_Res_Tax"
        Me.lblLS_Res_Tax.Size = New System.Drawing.Size(96, 26)
        Me.lblLS_Res_Tax.TabIndex = 16
        Me.lblLS_Res_Tax.Text = "$0.00"
        Me.lblLS_Res_Tax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLS_Res_Service
        '
        Me.lblLS_Res_Service.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLS_Res_Service.Location = New System.Drawing.Point(177, 100)
        Me.lblLS_Res_Service.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLS_Res_Service.Name = "lblLS_Res_Service"
        Me.lblLS_Res_Service.Size = New System.Drawing.Size(96, 26)
        Me.lblLS_Res_Service.TabIndex = 15
        Me.lblLS_Res_Service.Text = "$0.00"
        Me.lblLS_Res_Service.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblKeyHoles
        '
        Me.lblKeyHoles.ForeColor = System.Drawing.Color.Blue
        Me.lblKeyHoles.Location = New System.Drawing.Point(400, 62)
        Me.lblKeyHoles.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblKeyHoles.Name = "lblKeyHoles"
        Me.lblKeyHoles.Size = New System.Drawing.Size(48, 25)
        Me.lblKeyHoles.TabIndex = 14
        Me.lblKeyHoles.Text = "1"
        Me.lblKeyHoles.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(264, 62)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(147, 25)
        Me.Label38.TabIndex = 13
        Me.Label38.Text = "with tax for"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(12, 62)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(156, 25)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Your total is"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(12, 25)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(564, 37)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "How many Key Holes?"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtLSKeyHole
        '
        Me.txtLSKeyHole.BackColor = System.Drawing.SystemColors.Control
        Me.txtLSKeyHole.ForeColor = System.Drawing.Color.Blue
        Me.txtLSKeyHole.Location = New System.Drawing.Point(598, 25)
        Me.txtLSKeyHole.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLSKeyHole.Name = "txtLSKeyHole"
        Me.txtLSKeyHole.Size = New System.Drawing.Size(46, 26)
        Me.txtLSKeyHole.TabIndex = 3
        Me.txtLSKeyHole.Text = "1"
        Me.txtLSKeyHole.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLS_Res_Total
        '
        Me.lblLS_Res_Total.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblLS_Res_Total.Location = New System.Drawing.Point(168, 62)
        Me.lblLS_Res_Total.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLS_Res_Total.Name = "lblLS_Res_Total"
        Me.lblLS_Res_Total.Size = New System.Drawing.Size(96, 25)
        Me.lblLS_Res_Total.TabIndex = 6
        Me.lblLS_Res_Total.Text = "$50.00"
        Me.lblLS_Res_Total.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(458, 62)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(338, 49)
        Me.Label36.TabIndex = 7
        Me.Label36.Text = "Key Hole(s) in good working condition."
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbLS_1
        '
        Me.gbLS_1.Controls.Add(Me.Label21)
        Me.gbLS_1.Controls.Add(Me.rbLS_Res_ChangeLocks)
        Me.gbLS_1.Controls.Add(Me.rbLS_Res_KeepLocks)
        Me.gbLS_1.Location = New System.Drawing.Point(36, 12)
        Me.gbLS_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLS_1.Name = "gbLS_1"
        Me.gbLS_1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLS_1.Size = New System.Drawing.Size(801, 74)
        Me.gbLS_1.TabIndex = 23
        Me.gbLS_1.TabStop = False
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(36, 20)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(540, 48)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Do you want to keep your existing locks or do you want to change your locks?"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbLS_Res_ChangeLocks
        '
        Me.rbLS_Res_ChangeLocks.Location = New System.Drawing.Point(598, 42)
        Me.rbLS_Res_ChangeLocks.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbLS_Res_ChangeLocks.Name = "rbLS_Res_ChangeLocks"
        Me.rbLS_Res_ChangeLocks.Size = New System.Drawing.Size(156, 26)
        Me.rbLS_Res_ChangeLocks.TabIndex = 16
        Me.rbLS_Res_ChangeLocks.Text = "Change Locks"
        '
        'rbLS_Res_KeepLocks
        '
        Me.rbLS_Res_KeepLocks.Location = New System.Drawing.Point(598, 15)
        Me.rbLS_Res_KeepLocks.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbLS_Res_KeepLocks.Name = "rbLS_Res_KeepLocks"
        Me.rbLS_Res_KeepLocks.Size = New System.Drawing.Size(156, 29)
        Me.rbLS_Res_KeepLocks.TabIndex = 15
        Me.rbLS_Res_KeepLocks.Text = "Keep Locks"
        '
        'gbLS_2
        '
        Me.gbLS_2.Controls.Add(Me.lblLS4)
        Me.gbLS_2.Controls.Add(Me.rbLS_Res_Q1_Yes)
        Me.gbLS_2.Controls.Add(Me.rbLS_Res_Q1_No)
        Me.gbLS_2.Location = New System.Drawing.Point(36, 86)
        Me.gbLS_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLS_2.Name = "gbLS_2"
        Me.gbLS_2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLS_2.Size = New System.Drawing.Size(801, 74)
        Me.gbLS_2.TabIndex = 24
        Me.gbLS_2.TabStop = False
        '
        'lblLS4
        '
        Me.lblLS4.Location = New System.Drawing.Point(12, 25)
        Me.lblLS4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLS4.Name = "lblLS4"
        Me.lblLS4.Size = New System.Drawing.Size(564, 37)
        Me.lblLS4.TabIndex = 2
        Me.lblLS4.Text = "Do you have proof of ownership and picture ID?"
        Me.lblLS4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbLS_Res_Q1_Yes
        '
        Me.rbLS_Res_Q1_Yes.Location = New System.Drawing.Point(598, 18)
        Me.rbLS_Res_Q1_Yes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbLS_Res_Q1_Yes.Name = "rbLS_Res_Q1_Yes"
        Me.rbLS_Res_Q1_Yes.Size = New System.Drawing.Size(72, 25)
        Me.rbLS_Res_Q1_Yes.TabIndex = 17
        Me.rbLS_Res_Q1_Yes.Text = "Yes"
        '
        'rbLS_Res_Q1_No
        '
        Me.rbLS_Res_Q1_No.Location = New System.Drawing.Point(598, 43)
        Me.rbLS_Res_Q1_No.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbLS_Res_Q1_No.Name = "rbLS_Res_Q1_No"
        Me.rbLS_Res_Q1_No.Size = New System.Drawing.Size(72, 25)
        Me.rbLS_Res_Q1_No.TabIndex = 18
        Me.rbLS_Res_Q1_No.Text = "No"
        '
        'gbLS_4
        '
        Me.gbLS_4.Controls.Add(Me.rbLS_Res_Q3_No)
        Me.gbLS_4.Controls.Add(Me.rbLS_Res_Q3_Yes)
        Me.gbLS_4.Controls.Add(Me.lblLS6)
        Me.gbLS_4.Location = New System.Drawing.Point(36, 234)
        Me.gbLS_4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLS_4.Name = "gbLS_4"
        Me.gbLS_4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLS_4.Size = New System.Drawing.Size(801, 74)
        Me.gbLS_4.TabIndex = 26
        Me.gbLS_4.TabStop = False
        '
        'rbLS_Res_Q3_No
        '
        Me.rbLS_Res_Q3_No.Location = New System.Drawing.Point(598, 42)
        Me.rbLS_Res_Q3_No.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbLS_Res_Q3_No.Name = "rbLS_Res_Q3_No"
        Me.rbLS_Res_Q3_No.Size = New System.Drawing.Size(72, 25)
        Me.rbLS_Res_Q3_No.TabIndex = 18
        Me.rbLS_Res_Q3_No.Text = "No"
        '
        'rbLS_Res_Q3_Yes
        '
        Me.rbLS_Res_Q3_Yes.Location = New System.Drawing.Point(598, 17)
        Me.rbLS_Res_Q3_Yes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbLS_Res_Q3_Yes.Name = "rbLS_Res_Q3_Yes"
        Me.rbLS_Res_Q3_Yes.Size = New System.Drawing.Size(72, 25)
        Me.rbLS_Res_Q3_Yes.TabIndex = 17
        Me.rbLS_Res_Q3_Yes.Text = "Yes"
        '
        'lblLS6
        '
        Me.lblLS6.Location = New System.Drawing.Point(12, 25)
        Me.lblLS6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLS6.Name = "lblLS6"
        Me.lblLS6.Size = New System.Drawing.Size(564, 37)
        Me.lblLS6.TabIndex = 10
        Me.lblLS6.Text = "Are you locked out?"
        Me.lblLS6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbLS_3
        '
        Me.gbLS_3.Controls.Add(Me.rbLS_Res_Q2_No)
        Me.gbLS_3.Controls.Add(Me.rbLS_Res_Q2_Yes)
        Me.gbLS_3.Controls.Add(Me.lblLS5)
        Me.gbLS_3.Location = New System.Drawing.Point(36, 160)
        Me.gbLS_3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLS_3.Name = "gbLS_3"
        Me.gbLS_3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLS_3.Size = New System.Drawing.Size(801, 74)
        Me.gbLS_3.TabIndex = 25
        Me.gbLS_3.TabStop = False
        '
        'rbLS_Res_Q2_No
        '
        Me.rbLS_Res_Q2_No.Location = New System.Drawing.Point(598, 42)
        Me.rbLS_Res_Q2_No.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbLS_Res_Q2_No.Name = "rbLS_Res_Q2_No"
        Me.rbLS_Res_Q2_No.Size = New System.Drawing.Size(72, 25)
        Me.rbLS_Res_Q2_No.TabIndex = 18
        Me.rbLS_Res_Q2_No.Text = "No"
        '
        'rbLS_Res_Q2_Yes
        '
        Me.rbLS_Res_Q2_Yes.Location = New System.Drawing.Point(598, 17)
        Me.rbLS_Res_Q2_Yes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbLS_Res_Q2_Yes.Name = "rbLS_Res_Q2_Yes"
        Me.rbLS_Res_Q2_Yes.Size = New System.Drawing.Size(72, 25)
        Me.rbLS_Res_Q2_Yes.TabIndex = 17
        Me.rbLS_Res_Q2_Yes.Text = "Yes"
        '
        'lblLS5
        '
        Me.lblLS5.Location = New System.Drawing.Point(12, 25)
        Me.lblLS5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLS5.Name = "lblLS5"
        Me.lblLS5.Size = New System.Drawing.Size(564, 37)
        Me.lblLS5.TabIndex = 6
        Me.lblLS5.Text = "Do you have a working key for all of your locks?"
        Me.lblLS5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbPriceQuoteC
        '
        Me.gbPriceQuoteC.Controls.Add(Me.Label23)
        Me.gbPriceQuoteC.Controls.Add(Me.lblLSKeyHole)
        Me.gbPriceQuoteC.Controls.Add(Me.lblLSService)
        Me.gbPriceQuoteC.Controls.Add(Me.Label22)
        Me.gbPriceQuoteC.Location = New System.Drawing.Point(36, 382)
        Me.gbPriceQuoteC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbPriceQuoteC.Name = "gbPriceQuoteC"
        Me.gbPriceQuoteC.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbPriceQuoteC.Size = New System.Drawing.Size(801, 62)
        Me.gbPriceQuoteC.TabIndex = 14
        Me.gbPriceQuoteC.TabStop = False
        Me.gbPriceQuoteC.Text = "Price To Quote"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(528, 25)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(168, 25)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Per Key Hole"
        '
        'lblLSKeyHole
        '
        Me.lblLSKeyHole.ForeColor = System.Drawing.Color.Brown
        Me.lblLSKeyHole.Location = New System.Drawing.Point(429, 25)
        Me.lblLSKeyHole.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLSKeyHole.Name = "lblLSKeyHole"
        Me.lblLSKeyHole.Size = New System.Drawing.Size(87, 25)
        Me.lblLSKeyHole.TabIndex = 2
        Me.lblLSKeyHole.Text = "$10.00"
        Me.lblLSKeyHole.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLSService
        '
        Me.lblLSService.ForeColor = System.Drawing.Color.Brown
        Me.lblLSService.Location = New System.Drawing.Point(48, 25)
        Me.lblLSService.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLSService.Name = "lblLSService"
        Me.lblLSService.Size = New System.Drawing.Size(96, 25)
        Me.lblLSService.TabIndex = 1
        Me.lblLSService.Text = "$35.00"
        Me.lblLSService.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(156, 25)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(156, 25)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Service Charge"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lblResponce)
        Me.TabPage3.Location = New System.Drawing.Point(4, 79)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage3.Size = New System.Drawing.Size(736, 883)
        Me.TabPage3.TabIndex = 14
        Me.TabPage3.Text = "LS - Commerical"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lblResponce
        '
        Me.lblResponce.AutoSize = True
        Me.lblResponce.Location = New System.Drawing.Point(316, 254)
        Me.lblResponce.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblResponce.Name = "lblResponce"
        Me.lblResponce.Size = New System.Drawing.Size(66, 20)
        Me.lblResponce.TabIndex = 0
        Me.lblResponce.Text = "Label20"
        Me.lblResponce.Visible = False
        '
        'tpNewMap
        '
        Me.tpNewMap.Location = New System.Drawing.Point(4, 79)
        Me.tpNewMap.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpNewMap.Name = "tpNewMap"
        Me.tpNewMap.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpNewMap.Size = New System.Drawing.Size(736, 883)
        Me.tpNewMap.TabIndex = 15
        Me.tpNewMap.Text = "Mapping v2"
        Me.tpNewMap.UseVisualStyleBackColor = True
        '
        'tpScheduler
        '
        Me.tpScheduler.Location = New System.Drawing.Point(4, 79)
        Me.tpScheduler.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpScheduler.Name = "tpScheduler"
        Me.tpScheduler.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpScheduler.Size = New System.Drawing.Size(736, 883)
        Me.tpScheduler.TabIndex = 16
        Me.tpScheduler.Text = "Scheduler"
        Me.tpScheduler.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "new.gif")
        Me.ImageList1.Images.SetKeyName(1, "greencheck_24_20.png")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtLSQuote)
        Me.GroupBox4.Controls.Add(Me.rbPaymentCheck)
        Me.GroupBox4.Controls.Add(Me.rbPaymentCash)
        Me.GroupBox4.Controls.Add(Me.rbPaymentCredit)
        Me.GroupBox4.Controls.Add(Me.lblTaxesIncluded)
        Me.GroupBox4.Controls.Add(Me.txtETA)
        Me.GroupBox4.Controls.Add(Me.buttOther)
        Me.GroupBox4.Controls.Add(Me.cmbAdjPrice)
        Me.GroupBox4.Controls.Add(Me.lblOOA)
        Me.GroupBox4.Controls.Add(Me.Label34)
        Me.GroupBox4.Controls.Add(Me.lblPriceQ)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.buttSVPDisabled)
        Me.GroupBox4.Controls.Add(Me.buttIsShutdown)
        Me.GroupBox4.Controls.Add(Me.buttAddCall)
        Me.GroupBox4.Controls.Add(Me.buttChangeCall)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.pbCash)
        Me.GroupBox4.Controls.Add(Me.pbCredit)
        Me.GroupBox4.Controls.Add(Me.pbChecks)
        Me.GroupBox4.Location = New System.Drawing.Point(496, 626)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox4.Size = New System.Drawing.Size(192, 365)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        '
        'txtLSQuote
        '
        Me.txtLSQuote.Location = New System.Drawing.Point(12, 88)
        Me.txtLSQuote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLSQuote.Name = "txtLSQuote"
        Me.txtLSQuote.Size = New System.Drawing.Size(166, 26)
        Me.txtLSQuote.TabIndex = 26
        Me.txtLSQuote.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLSQuote.Visible = False
        '
        'rbPaymentCheck
        '
        Me.rbPaymentCheck.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPaymentCheck.Image = My.Resources.Resources.check
        Me.rbPaymentCheck.Location = New System.Drawing.Point(66, 171)
        Me.rbPaymentCheck.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbPaymentCheck.Name = "rbPaymentCheck"
        Me.rbPaymentCheck.Size = New System.Drawing.Size(60, 55)
        Me.rbPaymentCheck.TabIndex = 25
        Me.rbPaymentCheck.TabStop = True
        Me.rbPaymentCheck.UseVisualStyleBackColor = True
        Me.rbPaymentCheck.Visible = False
        '
        'rbPaymentCash
        '
        Me.rbPaymentCash.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPaymentCash.Image = My.Resources.Resources.cashf
        Me.rbPaymentCash.Location = New System.Drawing.Point(124, 171)
        Me.rbPaymentCash.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbPaymentCash.Name = "rbPaymentCash"
        Me.rbPaymentCash.Size = New System.Drawing.Size(60, 55)
        Me.rbPaymentCash.TabIndex = 23
        Me.rbPaymentCash.TabStop = True
        Me.rbPaymentCash.UseVisualStyleBackColor = True
        Me.rbPaymentCash.Visible = False
        '
        'rbPaymentCredit
        '
        Me.rbPaymentCredit.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPaymentCredit.Image = My.Resources.Resources.credit
        Me.rbPaymentCredit.Location = New System.Drawing.Point(8, 171)
        Me.rbPaymentCredit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rbPaymentCredit.Name = "rbPaymentCredit"
        Me.rbPaymentCredit.Size = New System.Drawing.Size(60, 55)
        Me.rbPaymentCredit.TabIndex = 24
        Me.rbPaymentCredit.TabStop = True
        Me.rbPaymentCredit.UseVisualStyleBackColor = True
        Me.rbPaymentCredit.Visible = False
        '
        'lblTaxesIncluded
        '
        Me.lblTaxesIncluded.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblTaxesIncluded.Location = New System.Drawing.Point(92, 112)
        Me.lblTaxesIncluded.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTaxesIncluded.Name = "lblTaxesIncluded"
        Me.lblTaxesIncluded.Size = New System.Drawing.Size(88, 40)
        Me.lblTaxesIncluded.TabIndex = 29
        Me.lblTaxesIncluded.Text = "*Taxes Included"
        Me.lblTaxesIncluded.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTaxesIncluded.Visible = False
        '
        'txtETA
        '
        Me.txtETA.BackColor = System.Drawing.SystemColors.Control
        Me.txtETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtETA.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtETA.Location = New System.Drawing.Point(12, 37)
        Me.txtETA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtETA.Name = "txtETA"
        Me.txtETA.Size = New System.Drawing.Size(166, 26)
        Me.txtETA.TabIndex = 22
        Me.txtETA.Text = "NO ETA"
        Me.txtETA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'buttOther
        '
        Me.buttOther.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttOther.ForeColor = System.Drawing.Color.DarkOrange
        Me.buttOther.Location = New System.Drawing.Point(156, 300)
        Me.buttOther.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttOther.Name = "buttOther"
        Me.buttOther.Size = New System.Drawing.Size(24, 25)
        Me.buttOther.TabIndex = 20
        Me.buttOther.Text = "$"
        Me.buttOther.UseCompatibleTextRendering = True
        Me.buttOther.Visible = False
        '
        'cmbAdjPrice
        '
        Me.cmbAdjPrice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAdjPrice.Items.AddRange(New Object() {"25", "20", "15", "10", "5", "0", "-5", "-10", "-15", "-20", "-25"})
        Me.cmbAdjPrice.Location = New System.Drawing.Point(14, 118)
        Me.cmbAdjPrice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbAdjPrice.Name = "cmbAdjPrice"
        Me.cmbAdjPrice.Size = New System.Drawing.Size(70, 28)
        Me.cmbAdjPrice.TabIndex = 6
        '
        'lblOOA
        '
        Me.lblOOA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblOOA.Location = New System.Drawing.Point(12, 303)
        Me.lblOOA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOOA.Name = "lblOOA"
        Me.lblOOA.Size = New System.Drawing.Size(168, 25)
        Me.lblOOA.TabIndex = 19
        Me.lblOOA.Text = "0.00"
        Me.lblOOA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(12, 278)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(168, 25)
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "OOA Included"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPriceQ
        '
        Me.lblPriceQ.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblPriceQ.Location = New System.Drawing.Point(12, 88)
        Me.lblPriceQ.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPriceQ.Name = "lblPriceQ"
        Me.lblPriceQ.Size = New System.Drawing.Size(168, 25)
        Me.lblPriceQ.TabIndex = 12
        Me.lblPriceQ.Text = "0.00"
        Me.lblPriceQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(12, 17)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(168, 25)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "ETA for Customer"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(12, 66)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(168, 25)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "Price to Quote"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttSVPDisabled
        '
        Me.buttSVPDisabled.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttSVPDisabled.ForeColor = System.Drawing.Color.Blue
        Me.buttSVPDisabled.Location = New System.Drawing.Point(12, 226)
        Me.buttSVPDisabled.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSVPDisabled.Name = "buttSVPDisabled"
        Me.buttSVPDisabled.Size = New System.Drawing.Size(168, 49)
        Me.buttSVPDisabled.TabIndex = 28
        Me.buttSVPDisabled.Text = "Disabled"
        Me.buttSVPDisabled.Visible = False
        '
        'buttIsShutdown
        '
        Me.buttIsShutdown.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttIsShutdown.ForeColor = System.Drawing.Color.Blue
        Me.buttIsShutdown.Location = New System.Drawing.Point(12, 209)
        Me.buttIsShutdown.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttIsShutdown.Name = "buttIsShutdown"
        Me.buttIsShutdown.Size = New System.Drawing.Size(168, 49)
        Me.buttIsShutdown.TabIndex = 27
        Me.buttIsShutdown.Text = "Disabled"
        Me.buttIsShutdown.Visible = False
        '
        'buttAddCall
        '
        Me.buttAddCall.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAddCall.ForeColor = System.Drawing.Color.Blue
        Me.buttAddCall.Location = New System.Drawing.Point(12, 226)
        Me.buttAddCall.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttAddCall.Name = "buttAddCall"
        Me.buttAddCall.Size = New System.Drawing.Size(168, 49)
        Me.buttAddCall.TabIndex = 8
        Me.buttAddCall.Text = "Add Call"
        '
        'buttChangeCall
        '
        Me.buttChangeCall.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttChangeCall.ForeColor = System.Drawing.Color.Blue
        Me.buttChangeCall.Location = New System.Drawing.Point(12, 209)
        Me.buttChangeCall.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttChangeCall.Name = "buttChangeCall"
        Me.buttChangeCall.Size = New System.Drawing.Size(168, 49)
        Me.buttChangeCall.TabIndex = 17
        Me.buttChangeCall.Text = "Change Call"
        Me.buttChangeCall.Visible = False
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(12, 148)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(168, 25)
        Me.Label18.TabIndex = 15
        Me.Label18.Text = "Payments Accepted"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbCash
        '
        Me.pbCash.BackColor = System.Drawing.Color.Transparent
        Me.pbCash.Image = CType(resources.GetObject("pbCash.Image"), System.Drawing.Image)
        Me.pbCash.Location = New System.Drawing.Point(120, 169)
        Me.pbCash.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbCash.Name = "pbCash"
        Me.pbCash.Size = New System.Drawing.Size(60, 49)
        Me.pbCash.TabIndex = 16
        Me.pbCash.TabStop = False
        '
        'pbCredit
        '
        Me.pbCredit.Image = CType(resources.GetObject("pbCredit.Image"), System.Drawing.Image)
        Me.pbCredit.Location = New System.Drawing.Point(12, 169)
        Me.pbCredit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbCredit.Name = "pbCredit"
        Me.pbCredit.Size = New System.Drawing.Size(48, 49)
        Me.pbCredit.TabIndex = 13
        Me.pbCredit.TabStop = False
        '
        'pbChecks
        '
        Me.pbChecks.Image = CType(resources.GetObject("pbChecks.Image"), System.Drawing.Image)
        Me.pbChecks.Location = New System.Drawing.Point(72, 182)
        Me.pbChecks.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbChecks.Name = "pbChecks"
        Me.pbChecks.Size = New System.Drawing.Size(48, 37)
        Me.pbChecks.TabIndex = 14
        Me.pbChecks.TabStop = False
        '
        'gbCustomer_Info
        '
        Me.gbCustomer_Info.Controls.Add(Me.Label24)
        Me.gbCustomer_Info.Controls.Add(Me.Label50)
        Me.gbCustomer_Info.Controls.Add(Me.buttTxt_Customer)
        Me.gbCustomer_Info.Controls.Add(Me.buttEmail_Customer)
        Me.gbCustomer_Info.Controls.Add(Me.cbSMS_Enable)
        Me.gbCustomer_Info.Controls.Add(Me.lblCustomerConnect)
        Me.gbCustomer_Info.Controls.Add(Me.txtEmailAddress)
        Me.gbCustomer_Info.Controls.Add(Me.txtArea)
        Me.gbCustomer_Info.Controls.Add(Me.buttBusinessLookup)
        Me.gbCustomer_Info.Controls.Add(Me.buttPhoneLookupA)
        Me.gbCustomer_Info.Controls.Add(Me.buttVLoc)
        Me.gbCustomer_Info.Controls.Add(Me.buttClearArea)
        Me.gbCustomer_Info.Controls.Add(Me.buttCrossLookup)
        Me.gbCustomer_Info.Controls.Add(Me.txtCross1)
        Me.gbCustomer_Info.Controls.Add(Me.buttCornerLookup)
        Me.gbCustomer_Info.Controls.Add(Me.buttLookup)
        Me.gbCustomer_Info.Controls.Add(Me.txtCross2)
        Me.gbCustomer_Info.Controls.Add(Me.Label56)
        Me.gbCustomer_Info.Controls.Add(Me.buttGetGPS)
        Me.gbCustomer_Info.Controls.Add(Me.txtPrefix)
        Me.gbCustomer_Info.Controls.Add(Me.lblZone)
        Me.gbCustomer_Info.Controls.Add(Me.cmbZone)
        Me.gbCustomer_Info.Controls.Add(Me.txtBusiness)
        Me.gbCustomer_Info.Controls.Add(Me.rbExtraCancel)
        Me.gbCustomer_Info.Controls.Add(Me.rbExtraNotes)
        Me.gbCustomer_Info.Controls.Add(Me.buttAreaLookup)
        Me.gbCustomer_Info.Controls.Add(Me.txtCallID)
        Me.gbCustomer_Info.Controls.Add(Me.cmbRef)
        Me.gbCustomer_Info.Controls.Add(Me.Label7)
        Me.gbCustomer_Info.Controls.Add(Me.txtExtra)
        Me.gbCustomer_Info.Controls.Add(Me.Label6)
        Me.gbCustomer_Info.Controls.Add(Me.txtCallBack)
        Me.gbCustomer_Info.Controls.Add(Me.Label5)
        Me.gbCustomer_Info.Controls.Add(Me.Label4)
        Me.gbCustomer_Info.Controls.Add(Me.Label3)
        Me.gbCustomer_Info.Controls.Add(Me.Label2)
        Me.gbCustomer_Info.Controls.Add(Me.txtAddress)
        Me.gbCustomer_Info.Controls.Add(Me.Label1)
        Me.gbCustomer_Info.Controls.Add(Me.txtCusName)
        Me.gbCustomer_Info.Controls.Add(Me.lblArea)
        Me.gbCustomer_Info.Controls.Add(Me.Label10)
        Me.gbCustomer_Info.Controls.Add(Me.txtZipCode)
        Me.gbCustomer_Info.Controls.Add(Me.cmbVehLoc)
        Me.gbCustomer_Info.Controls.Add(Me.txtMeetAt)
        Me.gbCustomer_Info.Controls.Add(Me.buttFoundOnAnother)
        Me.gbCustomer_Info.Controls.Add(Me.buttFoundOnOldCall)
        Me.gbCustomer_Info.Controls.Add(Me.Label8)
        Me.gbCustomer_Info.Location = New System.Drawing.Point(5, 0)
        Me.gbCustomer_Info.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbCustomer_Info.Name = "gbCustomer_Info"
        Me.gbCustomer_Info.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbCustomer_Info.Size = New System.Drawing.Size(684, 474)
        Me.gbCustomer_Info.TabIndex = 0
        Me.gbCustomer_Info.TabStop = False
        Me.gbCustomer_Info.Text = "Customer Information"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(12, 208)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 31)
        Me.Label24.TabIndex = 20
        Me.Label24.Text = "Veh Location"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.UseCompatibleTextRendering = True
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(12, 317)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(96, 37)
        Me.Label50.TabIndex = 55
        Me.Label50.Text = "Email Address"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label50.UseCompatibleTextRendering = True
        '
        'buttTxt_Customer
        '
        Me.buttTxt_Customer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttTxt_Customer.Location = New System.Drawing.Point(519, 289)
        Me.buttTxt_Customer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttTxt_Customer.Name = "buttTxt_Customer"
        Me.buttTxt_Customer.Size = New System.Drawing.Size(153, 65)
        Me.buttTxt_Customer.TabIndex = 59
        Me.buttTxt_Customer.Text = "Txt Msg Customer Tracking"
        Me.ToolTip1.SetToolTip(Me.buttTxt_Customer, "Ask permission to send txt messages, normal messaging fees will apply.")
        Me.buttTxt_Customer.UseVisualStyleBackColor = False
        Me.buttTxt_Customer.Visible = False
        '
        'buttEmail_Customer
        '
        Me.buttEmail_Customer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttEmail_Customer.Location = New System.Drawing.Point(374, 289)
        Me.buttEmail_Customer.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttEmail_Customer.Name = "buttEmail_Customer"
        Me.buttEmail_Customer.Size = New System.Drawing.Size(146, 65)
        Me.buttEmail_Customer.TabIndex = 58
        Me.buttEmail_Customer.Text = "Email Customer Tracking"
        Me.buttEmail_Customer.UseVisualStyleBackColor = False
        Me.buttEmail_Customer.Visible = False
        '
        'cbSMS_Enable
        '
        Me.cbSMS_Enable.AutoSize = True
        Me.cbSMS_Enable.Location = New System.Drawing.Point(411, 332)
        Me.cbSMS_Enable.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbSMS_Enable.Name = "cbSMS_Enable"
        Me.cbSMS_Enable.Size = New System.Drawing.Size(218, 24)
        Me.cbSMS_Enable.TabIndex = 57
        Me.cbSMS_Enable.Text = "Text customer information"
        Me.cbSMS_Enable.UseVisualStyleBackColor = True
        Me.cbSMS_Enable.Visible = False
        '
        'lblCustomerConnect
        '
        Me.lblCustomerConnect.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblCustomerConnect.Location = New System.Drawing.Point(369, 285)
        Me.lblCustomerConnect.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCustomerConnect.Name = "lblCustomerConnect"
        Me.lblCustomerConnect.Size = New System.Drawing.Size(303, 45)
        Me.lblCustomerConnect.TabIndex = 56
        Me.lblCustomerConnect.Text = "This location is enabled for customertracking.example"
        Me.lblCustomerConnect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCustomerConnect.Visible = False
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(122, 323)
        Me.txtEmailAddress.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtEmailAddress.MaxLength = 49
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(236, 26)
        Me.txtEmailAddress.TabIndex = 10
        '
        'txtArea
        '
        Me.txtArea.BackColor = System.Drawing.Color.Snow
        Me.txtArea.Location = New System.Drawing.Point(456, 132)
        Me.txtArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(190, 26)
        Me.txtArea.TabIndex = 0
        '
        'buttBusinessLookup
        '
        Me.buttBusinessLookup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttBusinessLookup.ForeColor = System.Drawing.Color.DarkGreen
        Me.buttBusinessLookup.Image = CType(resources.GetObject("buttBusinessLookup.Image"), System.Drawing.Image)
        Me.buttBusinessLookup.Location = New System.Drawing.Point(369, 134)
        Me.buttBusinessLookup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttBusinessLookup.Name = "buttBusinessLookup"
        Me.buttBusinessLookup.Size = New System.Drawing.Size(27, 28)
        Me.buttBusinessLookup.TabIndex = 52
        Me.buttBusinessLookup.TabStop = False
        Me.buttBusinessLookup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttPhoneLookupA
        '
        Me.buttPhoneLookupA.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttPhoneLookupA.ForeColor = System.Drawing.Color.DarkGreen
        Me.buttPhoneLookupA.Image = CType(resources.GetObject("buttPhoneLookupA.Image"), System.Drawing.Image)
        Me.buttPhoneLookupA.Location = New System.Drawing.Point(362, 26)
        Me.buttPhoneLookupA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttPhoneLookupA.Name = "buttPhoneLookupA"
        Me.buttPhoneLookupA.Size = New System.Drawing.Size(27, 28)
        Me.buttPhoneLookupA.TabIndex = 51
        Me.buttPhoneLookupA.TabStop = False
        Me.buttPhoneLookupA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttVLoc
        '
        Me.buttVLoc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttVLoc.Location = New System.Drawing.Point(358, 206)
        Me.buttVLoc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttVLoc.Name = "buttVLoc"
        Me.buttVLoc.Size = New System.Drawing.Size(28, 31)
        Me.buttVLoc.TabIndex = 49
        Me.buttVLoc.TabStop = False
        Me.buttVLoc.Text = "L"
        Me.buttVLoc.UseVisualStyleBackColor = True
        '
        'buttClearArea
        '
        Me.buttClearArea.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttClearArea.ForeColor = System.Drawing.Color.Black
        Me.buttClearArea.Location = New System.Drawing.Point(648, 166)
        Me.buttClearArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
    End Sub
End Class
