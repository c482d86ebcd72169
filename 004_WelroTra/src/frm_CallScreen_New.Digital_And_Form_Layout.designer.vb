Partial Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        pHeader.Controls.Add(Label35)
        pHeader.Controls.Add(buttCallRequired)
        pHeader.Controls.Add(Label33)
        pHeader.Controls.Add(buttScheduleCall)
        pHeader.Controls.Add(lblLocTime)
        pHeader.Controls.Add(lblOurTime)
        pHeader.Controls.Add(lblPhoneCitys)
        pHeader.Dock = System.Windows.Forms.DockStyle.Top
        pHeader.Location = New System.Drawing.Point(0, 0)
        pHeader.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        pHeader.Name = "pHeader"
        pHeader.Size = New System.Drawing.Size(1446, 108)
        pHeader.TabIndex = 54
        '
        'pClosePW
        '
        pClosePW.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        pClosePW.BackColor = System.Drawing.SystemColors.Control
        pClosePW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        pClosePW.Controls.Add(txtClosePassword)
        pClosePW.Controls.Add(Label62)
        pClosePW.Location = New System.Drawing.Point(869, 4)
        pClosePW.Name = "pClosePW"
        pClosePW.Size = New System.Drawing.Size(200, 60)
        pClosePW.TabIndex = 59
        pClosePW.Visible = False
        '
        'Label62
        '
        Label62.ForeColor = System.Drawing.Color.DimGray
        Label62.Location = New System.Drawing.Point(5, 3)
        Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label62.Name = "Label62"
        Label62.Size = New System.Drawing.Size(187, 24)
        Label62.TabIndex = 58
        Label62.Text = "Close Screen Password"
        Label62.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pNotifications
        '
        pNotifications.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        pNotifications.BackColor = System.Drawing.Color.Ivory
        pNotifications.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        pNotifications.Controls.Add(pbPaymentArrived)
        pNotifications.Location = New System.Drawing.Point(1088, 25)
        pNotifications.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        pNotifications.MaximumSize = New System.Drawing.Size(48, 36)
        pNotifications.Name = "pNotifications"
        pNotifications.Size = New System.Drawing.Size(48, 36)
        pNotifications.TabIndex = 57
        pNotifications.Visible = False
        '
        'pbPaymentArrived
        '
        pbPaymentArrived.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        pbPaymentArrived.BackgroundImage = Global.WelroTra.My.Resources.Resources.dollar_paid_16x
        pbPaymentArrived.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        pbPaymentArrived.Location = New System.Drawing.Point(6, 2)
        pbPaymentArrived.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        pbPaymentArrived.Name = "pbPaymentArrived"
        pbPaymentArrived.Size = New System.Drawing.Size(30, 31)
        pbPaymentArrived.TabIndex = 56
        pbPaymentArrived.TabStop = False
        pbPaymentArrived.Visible = False
        '
        'lblECommerce
        '
        lblECommerce.BackColor = System.Drawing.Color.White
        lblECommerce.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        lblECommerce.Location = New System.Drawing.Point(106, 0)
        lblECommerce.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblECommerce.Name = "lblECommerce"
        lblECommerce.Size = New System.Drawing.Size(210, 62)
        lblECommerce.TabIndex = 55
        lblECommerce.Text = "Ecommerce"
        lblECommerce.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        lblECommerce.Visible = False
        '
        'lblTimeCode
        '
        lblTimeCode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblTimeCode.ForeColor = System.Drawing.Color.Navy
        lblTimeCode.Location = New System.Drawing.Point(22, 71)
        lblTimeCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblTimeCode.Name = "lblTimeCode"
        lblTimeCode.Size = New System.Drawing.Size(243, 25)
        lblTimeCode.TabIndex = 55
        lblTimeCode.Text = "-"
        lblTimeCode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pDigital
        '
        pDigital.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        pDigital.Controls.Add(lblBoost)
        pDigital.Controls.Add(buttReqCallDigital)
        pDigital.Controls.Add(buttRejectDigital)
        pDigital.Controls.Add(Label57)
        pDigital.Controls.Add(buttAcceptDigital)
        pDigital.Controls.Add(lblDigitalCount)
        pDigital.Location = New System.Drawing.Point(0, 0)
        pDigital.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        pDigital.Name = "pDigital"
        pDigital.Size = New System.Drawing.Size(534, 64)
        pDigital.TabIndex = 54
        pDigital.Visible = False
        '
        'lblBoost
        '
        lblBoost.Location = New System.Drawing.Point(372, 6)
        lblBoost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblBoost.Name = "lblBoost"
        lblBoost.Size = New System.Drawing.Size(150, 54)
        lblBoost.TabIndex = 5
        lblBoost.Text = "Boost: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Rate: "
        lblBoost.Visible = False
        '
        'buttReqCallDigital
        '
        buttReqCallDigital.Location = New System.Drawing.Point(364, 6)
        buttReqCallDigital.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        buttReqCallDigital.Name = "buttReqCallDigital"
        buttReqCallDigital.Size = New System.Drawing.Size(82, 54)
        buttReqCallDigital.TabIndex = 4
        buttReqCallDigital.Text = "Req Call"
        buttReqCallDigital.UseVisualStyleBackColor = True
        '
        'buttRejectDigital
        '
        buttRejectDigital.Location = New System.Drawing.Point(284, 6)
        buttRejectDigital.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        buttRejectDigital.Name = "buttRejectDigital"
        buttRejectDigital.Size = New System.Drawing.Size(82, 54)
        buttRejectDigital.TabIndex = 3
        buttRejectDigital.Text = "Reject"
        buttRejectDigital.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Label57.AutoSize = True
        Label57.ForeColor = System.Drawing.Color.DimGray
        Label57.Location = New System.Drawing.Point(4, 14)
        Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label57.Name = "Label57"
        Label57.Size = New System.Drawing.Size(72, 40)
        Label57.TabIndex = 2
        Label57.Text = "Digital" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dispatch"
        '
        'buttAcceptDigital
        '
        buttAcceptDigital.Location = New System.Drawing.Point(202, 6)
        buttAcceptDigital.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        buttAcceptDigital.Name = "buttAcceptDigital"
        buttAcceptDigital.Size = New System.Drawing.Size(82, 54)
        buttAcceptDigital.TabIndex = 0
        buttAcceptDigital.Text = "Accept"
        buttAcceptDigital.UseVisualStyleBackColor = True
        '
        'lblDigitalCount
        '
        lblDigitalCount.Location = New System.Drawing.Point(69, 2)
        lblDigitalCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblDigitalCount.Name = "lblDigitalCount"
        lblDigitalCount.Size = New System.Drawing.Size(136, 65)
        lblDigitalCount.TabIndex = 1
        lblDigitalCount.Text = "-"
        lblDigitalCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDigital_JobID
        '
        lblDigital_JobID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblDigital_JobID.ForeColor = System.Drawing.Color.Black
        lblDigital_JobID.Location = New System.Drawing.Point(496, 996)
        lblDigital_JobID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblDigital_JobID.Name = "lblDigital_JobID"
        lblDigital_JobID.Size = New System.Drawing.Size(190, 68)
        lblDigital_JobID.TabIndex = 5
        lblDigital_JobID.Text = "-"
        lblDigital_JobID.Visible = False
        '
        'cmbAuthAdj
        '
        cmbAuthAdj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbAuthAdj.Enabled = False
        cmbAuthAdj.FormattingEnabled = True
        cmbAuthAdj.Location = New System.Drawing.Point(503, 958)
        cmbAuthAdj.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        cmbAuthAdj.Name = "cmbAuthAdj"
        cmbAuthAdj.Size = New System.Drawing.Size(180, 28)
        cmbAuthAdj.TabIndex = 15
        '
        'pLeftSide
        '
        pLeftSide.Controls.Add(cmbAuthAdj)
        pLeftSide.Controls.Add(lblDigital_JobID)
        pLeftSide.Controls.Add(gbAccounts)
        pLeftSide.Controls.Add(gbCustomer_Info)
        pLeftSide.Controls.Add(gbCarService)
        pLeftSide.Controls.Add(gbOther)
        pLeftSide.Controls.Add(GroupBox4)
        pLeftSide.Dock = System.Windows.Forms.DockStyle.Left
        pLeftSide.Location = New System.Drawing.Point(0, 108)
        pLeftSide.Name = "pLeftSide"
        pLeftSide.Size = New System.Drawing.Size(694, 995)
        pLeftSide.TabIndex = 56
        '
        'pRightSide
        '
        pRightSide.Controls.Add(gbRightSide)
        pRightSide.Dock = System.Windows.Forms.DockStyle.Fill
        pRightSide.Location = New System.Drawing.Point(694, 108)
        pRightSide.Name = "pRightSide"
        pRightSide.Size = New System.Drawing.Size(752, 995)
        pRightSide.TabIndex = 57
        '
        'frm_CallScreen_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1446, 1103)
        Me.Controls.Add(pRightSide)
        Me.Controls.Add(pLeftSide)
        Me.Controls.Add(pAccountPrompt)
        Me.Controls.Add(pHeader)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_CallScreen_New"
        pETA.ResumeLayout(False)
        pETA.PerformLayout()
        CType(gxETACalls, System.ComponentModel.ISupportInitialize).EndInit()
        pSearch.ResumeLayout(False)
        pSearch.PerformLayout()
        CType(gxSearch, System.ComponentModel.ISupportInitialize).EndInit()
        gbRightSide.ResumeLayout(False)
        tcView.ResumeLayout(False)
        tpSubAreas.ResumeLayout(False)
        Panel1.ResumeLayout(False)
        tpCommonLocations.ResumeLayout(False)
        tpMapping.ResumeLayout(False)
        gbMap.ResumeLayout(False)
        tpSchedule.ResumeLayout(False)
        pScheduleRoadSide.ResumeLayout(False)
        pScheduleRoadSide.PerformLayout()
        pSchedule.ResumeLayout(False)
        tpEventlog.ResumeLayout(False)
        tpEventlog.PerformLayout()
        CType(gxEventLog, System.ComponentModel.ISupportInitialize).EndInit()
        Panel2.ResumeLayout(False)
        tpFaxes.ResumeLayout(False)
        pFax_List.ResumeLayout(False)
        CType(pbFaxes, System.ComponentModel.ISupportInitialize).EndInit()
        tpDetails.ResumeLayout(False)
        tpDetails.PerformLayout()
        CType(pbClipboard_Calluid, System.ComponentModel.ISupportInitialize).EndInit()
        pChanges.ResumeLayout(False)
        pSigBilling.ResumeLayout(False)
        gbImportantInfo.ResumeLayout(False)
        gbImportantInfo.PerformLayout()
        tpBrowser.ResumeLayout(False)
        tpSaveQuote.ResumeLayout(False)
        pQuote.ResumeLayout(False)
        tpDiscounts.ResumeLayout(False)
        GroupBox7.ResumeLayout(False)
        GroupBox7.PerformLayout()
        GroupBox6.ResumeLayout(False)
        tpAccountInformation.ResumeLayout(False)
        tpAccountInformation.PerformLayout()
        pNav.ResumeLayout(False)
        CType(gxNav, System.ComponentModel.ISupportInitialize).EndInit()
        tpAutoLS.ResumeLayout(False)
        tpAutoLS.PerformLayout()
        tpRes.ResumeLayout(False)
        pLS_Res.ResumeLayout(False)
        gbLSRes_Final.ResumeLayout(False)
        gbLSRes_Final.PerformLayout()
        gbLS_5.ResumeLayout(False)
        gbLS_5.PerformLayout()
        gbPriceQuoteD.ResumeLayout(False)
        gbPriceQuoteD.PerformLayout()
        gbLS_1.ResumeLayout(False)
        gbLS_2.ResumeLayout(False)
        gbLS_4.ResumeLayout(False)
        gbLS_3.ResumeLayout(False)
        gbPriceQuoteC.ResumeLayout(False)
        TabPage3.ResumeLayout(False)
        TabPage3.PerformLayout()
        GroupBox4.ResumeLayout(False)
        GroupBox4.PerformLayout()
        CType(pbCash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pbCredit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pbChecks, System.ComponentModel.ISupportInitialize).EndInit()
        gbCustomer_Info.ResumeLayout(False)
        gbCustomer_Info.PerformLayout()
        gbAccounts.ResumeLayout(False)
        gbAccounts.PerformLayout()
        gbCarService.ResumeLayout(False)
        gbCarService.PerformLayout()
        CType(pbCar, System.ComponentModel.ISupportInitialize).EndInit()
        pGas.ResumeLayout(False)
        pGas.PerformLayout()
        CType(pbGasLoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pbCarTrunk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pbCarCar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(pbCarInt, System.ComponentModel.ISupportInitialize).EndInit()
        pExtraLocks.ResumeLayout(False)
        pExtraLocks.PerformLayout()
        CType(PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        gbOther.ResumeLayout(False)
        gbOther.PerformLayout()
        pAccountPrompt.ResumeLayout(False)
        pAccountPrompt.PerformLayout()
        pHeader.ResumeLayout(False)
        pHeader.PerformLayout()
        pClosePW.ResumeLayout(False)
        pClosePW.PerformLayout()
        pNotifications.ResumeLayout(False)
        CType(pbPaymentArrived, System.ComponentModel.ISupportInitialize).EndInit()
        pDigital.ResumeLayout(False)
        pDigital.PerformLayout()
        pLeftSide.ResumeLayout(False)
        pRightSide.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
