Partial Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Location = New System.Drawing.Point(84, 129)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(564, 29)
        Me.Label69.TabIndex = 50
        Me.Label69.Text = "Locksmith"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label69.UseCompatibleTextRendering = True
        '
        'lblTechSch
        '
        Me.lblTechSch.BackColor = System.Drawing.Color.Transparent
        Me.lblTechSch.Location = New System.Drawing.Point(84, 378)
        Me.lblTechSch.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTechSch.Name = "lblTechSch"
        Me.lblTechSch.Size = New System.Drawing.Size(564, 29)
        Me.lblTechSch.TabIndex = 51
        Me.lblTechSch.Text = "Roadside"
        Me.lblTechSch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTechSch.UseCompatibleTextRendering = True
        '
        'tpEventlog
        '
        Me.tpEventlog.Controls.Add(Me.gxEventLog)
        Me.tpEventlog.Controls.Add(Me.Panel2)
        Me.tpEventlog.Controls.Add(Me.txtEventLog)
        Me.tpEventlog.Controls.Add(Me.buttRefreshLog)
        Me.tpEventlog.Location = New System.Drawing.Point(4, 79)
        Me.tpEventlog.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpEventlog.Name = "tpEventlog"
        Me.tpEventlog.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpEventlog.Size = New System.Drawing.Size(736, 883)
        Me.tpEventlog.TabIndex = 3
        Me.tpEventlog.Text = "Eventlog"
        Me.tpEventlog.UseVisualStyleBackColor = True
        '
        'gxEventLog
        '
        Me.gxEventLog.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxEventLog.AutomaticSort = False
        Me.gxEventLog.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxEventLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxEventLog.GroupByBoxVisible = False
        Me.gxEventLog.Location = New System.Drawing.Point(4, 51)
        Me.gxEventLog.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxEventLog.Name = "gxEventLog"
        Me.gxEventLog.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxEventLog.Size = New System.Drawing.Size(728, 661)
        Me.gxEventLog.TabIndex = 30
        Me.gxEventLog.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.buttEvent_Log__Include_Sys)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(4, 5)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(728, 46)
        Me.Panel2.TabIndex = 32
        '
        'buttEvent_Log__Include_Sys
        '
        Me.buttEvent_Log__Include_Sys.Location = New System.Drawing.Point(50, 6)
        Me.buttEvent_Log__Include_Sys.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttEvent_Log__Include_Sys.Name = "buttEvent_Log__Include_Sys"
        Me.buttEvent_Log__Include_Sys.Size = New System.Drawing.Size(231, 35)
        Me.buttEvent_Log__Include_Sys.TabIndex = 1
        Me.buttEvent_Log__Include_Sys.Text = "Include System Logs"
        Me.buttEvent_Log__Include_Sys.UseVisualStyleBackColor = True
        '
        'txtEventLog
        '
        Me.txtEventLog.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtEventLog.Location = New System.Drawing.Point(4, 712)
        Me.txtEventLog.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtEventLog.Multiline = True
        Me.txtEventLog.Name = "txtEventLog"
        Me.txtEventLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEventLog.Size = New System.Drawing.Size(728, 166)
        Me.txtEventLog.TabIndex = 31
        Me.txtEventLog.Visible = False
        '
        'buttRefreshLog
        '
        Me.buttRefreshLog.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttRefreshLog.ForeColor = System.Drawing.Color.DarkOrange
        Me.buttRefreshLog.Location = New System.Drawing.Point(594, 911)
        Me.buttRefreshLog.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttRefreshLog.Name = "buttRefreshLog"
        Me.buttRefreshLog.Size = New System.Drawing.Size(204, 25)
        Me.buttRefreshLog.TabIndex = 29
        Me.buttRefreshLog.Text = "Refresh"
        Me.buttRefreshLog.UseCompatibleTextRendering = True
        Me.buttRefreshLog.Visible = False
        '
        'tpFaxes
        '
        Me.tpFaxes.AutoScroll = True
        Me.tpFaxes.Controls.Add(Me.buttGetFaxes)
        Me.tpFaxes.Controls.Add(Me.pFax_List)
        Me.tpFaxes.Controls.Add(Me.pbFaxes)
        Me.tpFaxes.Location = New System.Drawing.Point(4, 79)
        Me.tpFaxes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpFaxes.Name = "tpFaxes"
        Me.tpFaxes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpFaxes.Size = New System.Drawing.Size(736, 883)
        Me.tpFaxes.TabIndex = 5
        Me.tpFaxes.Text = "Faxes"
        Me.tpFaxes.UseVisualStyleBackColor = True
        '
        'buttGetFaxes
        '
        Me.buttGetFaxes.Location = New System.Drawing.Point(-3, 0)
        Me.buttGetFaxes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttGetFaxes.Name = "buttGetFaxes"
        Me.buttGetFaxes.Size = New System.Drawing.Size(114, 25)
        Me.buttGetFaxes.TabIndex = 6
        Me.buttGetFaxes.Text = "Show Faxes"
        Me.buttGetFaxes.UseCompatibleTextRendering = True
        Me.buttGetFaxes.UseVisualStyleBackColor = True
        '
        'pFax_List
        '
        Me.pFax_List.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pFax_List.Controls.Add(Me.buttConfirmFax)
        Me.pFax_List.Controls.Add(Me.buttAuto_Fill)
        Me.pFax_List.Controls.Add(Me.buttFax_Refresh)
        Me.pFax_List.Controls.Add(Me.buttFax_Hide)
        Me.pFax_List.Controls.Add(Me.lvFaxes)
        Me.pFax_List.Location = New System.Drawing.Point(9, 26)
        Me.pFax_List.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pFax_List.Name = "pFax_List"
        Me.pFax_List.Size = New System.Drawing.Size(580, 179)
        Me.pFax_List.TabIndex = 6
        '
        'buttConfirmFax
        '
        Me.buttConfirmFax.Location = New System.Drawing.Point(302, 140)
        Me.buttConfirmFax.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttConfirmFax.Name = "buttConfirmFax"
        Me.buttConfirmFax.Size = New System.Drawing.Size(258, 35)
        Me.buttConfirmFax.TabIndex = 4
        Me.buttConfirmFax.Text = "Confirm Selected Fax"
        Me.buttConfirmFax.UseVisualStyleBackColor = True
        Me.buttConfirmFax.Visible = False
        '
        'buttAuto_Fill
        '
        Me.buttAuto_Fill.Enabled = False
        Me.buttAuto_Fill.Location = New System.Drawing.Point(9, 140)
        Me.buttAuto_Fill.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttAuto_Fill.Name = "buttAuto_Fill"
        Me.buttAuto_Fill.Size = New System.Drawing.Size(57, 35)
        Me.buttAuto_Fill.TabIndex = 3
        Me.buttAuto_Fill.Text = "Fill"
        Me.buttAuto_Fill.UseVisualStyleBackColor = True
        '
        'buttFax_Refresh
        '
        Me.buttFax_Refresh.Location = New System.Drawing.Point(75, 140)
        Me.buttFax_Refresh.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttFax_Refresh.Name = "buttFax_Refresh"
        Me.buttFax_Refresh.Size = New System.Drawing.Size(152, 35)
        Me.buttFax_Refresh.TabIndex = 2
        Me.buttFax_Refresh.Text = "Refresh"
        Me.buttFax_Refresh.UseVisualStyleBackColor = True
        '
        'buttFax_Hide
        '
        Me.buttFax_Hide.Location = New System.Drawing.Point(236, 140)
        Me.buttFax_Hide.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttFax_Hide.Name = "buttFax_Hide"
        Me.buttFax_Hide.Size = New System.Drawing.Size(57, 35)
        Me.buttFax_Hide.TabIndex = 1
        Me.buttFax_Hide.Text = "Hide"
        Me.buttFax_Hide.UseVisualStyleBackColor = True
        '
        'lvFaxes
        '
        Me.lvFaxes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chFax_DateTime, Me.chName, Me.chFax_ID, Me.chFax_PO})
        Me.lvFaxes.FullRowSelect = True
        Me.lvFaxes.HideSelection = False
        Me.lvFaxes.Location = New System.Drawing.Point(4, 5)
        Me.lvFaxes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvFaxes.Name = "lvFaxes"
        Me.lvFaxes.Size = New System.Drawing.Size(566, 136)
        Me.lvFaxes.TabIndex = 0
        Me.lvFaxes.UseCompatibleStateImageBehavior = False
        Me.lvFaxes.View = System.Windows.Forms.View.Details
        '
        'chFax_DateTime
        '
        Me.chFax_DateTime.Text = "Date & Time"
        Me.chFax_DateTime.Width = 107
        '
        'chName
        '
        Me.chName.DisplayIndex = 2
        Me.chName.Text = "Name"
        Me.chName.Width = 78
        '
        'chFax_ID
        '
        Me.chFax_ID.DisplayIndex = 1
        Me.chFax_ID.Width = 0
        '
        'chFax_PO
        '
        Me.chFax_PO.Text = "Confirmed PO"
        Me.chFax_PO.Width = 160
        '
        'pbFaxes
        '
        Me.pbFaxes.Location = New System.Drawing.Point(4, 5)
        Me.pbFaxes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbFaxes.Name = "pbFaxes"
        Me.pbFaxes.Size = New System.Drawing.Size(1599, 1868)
        Me.pbFaxes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbFaxes.TabIndex = 5
        Me.pbFaxes.TabStop = False
        '
        'tpDetails
        '
        Me.tpDetails.Controls.Add(Me.lvTags)
        Me.tpDetails.Controls.Add(Me.GroupBox8)
        Me.tpDetails.Controls.Add(Me.pbClipboard_Calluid)
        Me.tpDetails.Controls.Add(Me.txtCallUID)
        Me.tpDetails.Controls.Add(Me.Label60)
        Me.tpDetails.Controls.Add(Me.txtVIN)
        Me.tpDetails.Controls.Add(Me.Label59)
        Me.tpDetails.Controls.Add(Me.txtDT_CompleteL)
        Me.tpDetails.Controls.Add(Me.txtDT_ArrivedL)
        Me.tpDetails.Controls.Add(Me.txtDT_EnrouteL)
        Me.tpDetails.Controls.Add(Me.txtDT_AcceptedL)
        Me.tpDetails.Controls.Add(Me.txtDT_DispatchL)
        Me.tpDetails.Controls.Add(Me.Label67)
        Me.tpDetails.Controls.Add(Me.lblCallType)
        Me.tpDetails.Controls.Add(Me.pChanges)
        Me.tpDetails.Controls.Add(Me.GroupBox5)
        Me.tpDetails.Controls.Add(Me.buttReSend)
        Me.tpDetails.Controls.Add(Me.pSigBilling)
        Me.tpDetails.Controls.Add(Me.GroupBox3)
        Me.tpDetails.Controls.Add(Me.lvQB)
        Me.tpDetails.Controls.Add(Me.Label28)
        Me.tpDetails.Controls.Add(Me.txtDispLen)
        Me.tpDetails.Controls.Add(Me.txtDT_Complete)
        Me.tpDetails.Controls.Add(Me.GroupBox1)
        Me.tpDetails.Controls.Add(Me.Label27)
        Me.tpDetails.Controls.Add(Me.lblInvoiceNum)
        Me.tpDetails.Controls.Add(Me.txtDT_Arrived)
        Me.tpDetails.Controls.Add(Me.Label26)
        Me.tpDetails.Controls.Add(Me.lblInvoiceNumber)
        Me.tpDetails.Controls.Add(Me.txtDT_Enroute)
        Me.tpDetails.Controls.Add(Me.gbTimes)
        Me.tpDetails.Controls.Add(Me.Label25)
        Me.tpDetails.Controls.Add(Me.Label31)
        Me.tpDetails.Controls.Add(Me.txtDT_Accepted)
        Me.tpDetails.Controls.Add(Me.gbEtc)
        Me.tpDetails.Controls.Add(Me.Label17)
        Me.tpDetails.Controls.Add(Me.Label30)
        Me.tpDetails.Controls.Add(Me.txtDT_Dispatch)
        Me.tpDetails.Controls.Add(Me.gbImportantInfo)
        Me.tpDetails.Controls.Add(Me.Label29)
        Me.tpDetails.Controls.Add(Me.lblStatus)
        Me.tpDetails.Controls.Add(Me.lblTech)
        Me.tpDetails.Controls.Add(Me.Label43)
        Me.tpDetails.Controls.Add(Me.Label52)
        Me.tpDetails.Location = New System.Drawing.Point(4, 79)
        Me.tpDetails.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpDetails.Name = "tpDetails"
        Me.tpDetails.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpDetails.Size = New System.Drawing.Size(736, 883)
        Me.tpDetails.TabIndex = 6
        Me.tpDetails.Text = "Details"
        Me.tpDetails.UseVisualStyleBackColor = True
        '
        'lvTags
        '
        Me.lvTags.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.lvTags.FullRowSelect = True
        Me.lvTags.GridLines = True
        Me.lvTags.HideSelection = False
        Me.lvTags.Location = New System.Drawing.Point(410, 229)
        Me.lvTags.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvTags.Name = "lvTags"
        Me.lvTags.Size = New System.Drawing.Size(283, 210)
        Me.lvTags.TabIndex = 41
        Me.lvTags.UseCompatibleStateImageBehavior = False
        Me.lvTags.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Tag"
        Me.ColumnHeader3.Width = 184
        '
        'GroupBox8
        '
        Me.GroupBox8.Location = New System.Drawing.Point(446, 200)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Size = New System.Drawing.Size(216, 23)
        Me.GroupBox8.TabIndex = 42
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Tags"
        '
        'pbClipboard_Calluid
        '
        Me.pbClipboard_Calluid.Image = My.Resources.Resources.clipboard2
        Me.pbClipboard_Calluid.Location = New System.Drawing.Point(374, 374)
        Me.pbClipboard_Calluid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbClipboard_Calluid.Name = "pbClipboard_Calluid"
        Me.pbClipboard_Calluid.Size = New System.Drawing.Size(27, 28)
        Me.pbClipboard_Calluid.TabIndex = 40
        Me.pbClipboard_Calluid.TabStop = False
        '
        'txtCallUID
        '
        Me.txtCallUID.Location = New System.Drawing.Point(180, 371)
        Me.txtCallUID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCallUID.Name = "txtCallUID"
        Me.txtCallUID.Size = New System.Drawing.Size(190, 26)
        Me.txtCallUID.TabIndex = 39
        Me.txtCallUID.TabStop = False
        Me.txtCallUID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(57, 402)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(123, 25)
        Me.Label60.TabIndex = 38
        Me.Label60.Text = "VIN"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label60.Visible = False
        '
        'txtVIN
        '
        Me.txtVIN.Location = New System.Drawing.Point(180, 400)
        Me.txtVIN.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtVIN.MaxLength = 49
        Me.txtVIN.Name = "txtVIN"
        Me.txtVIN.Size = New System.Drawing.Size(190, 26)
        Me.txtVIN.TabIndex = 37
        Me.txtVIN.Visible = False
        '
        'Label59
        '
        Me.Label59.ForeColor = System.Drawing.Color.DimGray
        Me.Label59.Location = New System.Drawing.Point(372, 35)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(213, 25)
        Me.Label59.TabIndex = 36
        Me.Label59.Text = "Your Time"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtDT_CompleteL
        '
        Me.txtDT_CompleteL.Location = New System.Drawing.Point(370, 165)
        Me.txtDT_CompleteL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDT_CompleteL.Name = "txtDT_CompleteL"
        Me.txtDT_CompleteL.Size = New System.Drawing.Size(190, 26)
        Me.txtDT_CompleteL.TabIndex = 35
        Me.txtDT_CompleteL.TabStop = False
        Me.txtDT_CompleteL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDT_ArrivedL
        '
        Me.txtDT_ArrivedL.Location = New System.Drawing.Point(370, 138)
        Me.txtDT_ArrivedL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDT_ArrivedL.Name = "txtDT_ArrivedL"
        Me.txtDT_ArrivedL.Size = New System.Drawing.Size(190, 26)
        Me.txtDT_ArrivedL.TabIndex = 34
        Me.txtDT_ArrivedL.TabStop = False
        Me.txtDT_ArrivedL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDT_EnrouteL
        '
        Me.txtDT_EnrouteL.Location = New System.Drawing.Point(370, 112)
        Me.txtDT_EnrouteL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDT_EnrouteL.Name = "txtDT_EnrouteL"
        Me.txtDT_EnrouteL.Size = New System.Drawing.Size(190, 26)
        Me.txtDT_EnrouteL.TabIndex = 33
        Me.txtDT_EnrouteL.TabStop = False
        Me.txtDT_EnrouteL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDT_AcceptedL
        '
        Me.txtDT_AcceptedL.Location = New System.Drawing.Point(370, 86)
        Me.txtDT_AcceptedL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDT_AcceptedL.Name = "txtDT_AcceptedL"
        Me.txtDT_AcceptedL.Size = New System.Drawing.Size(190, 26)
        Me.txtDT_AcceptedL.TabIndex = 32
        Me.txtDT_AcceptedL.TabStop = False
        Me.txtDT_AcceptedL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDT_DispatchL
        '
        Me.txtDT_DispatchL.Location = New System.Drawing.Point(370, 60)
        Me.txtDT_DispatchL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDT_DispatchL.Name = "txtDT_DispatchL"
        Me.txtDT_DispatchL.Size = New System.Drawing.Size(190, 26)
        Me.txtDT_DispatchL.TabIndex = 31
        Me.txtDT_DispatchL.TabStop = False
        Me.txtDT_DispatchL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(8, 345)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(164, 25)
        Me.Label67.TabIndex = 27
        Me.Label67.Text = "Call Type"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCallType
        '
        Me.lblCallType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCallType.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblCallType.Location = New System.Drawing.Point(180, 342)
        Me.lblCallType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCallType.Name = "lblCallType"
        Me.lblCallType.Size = New System.Drawing.Size(192, 25)
        Me.lblCallType.TabIndex = 26
        Me.lblCallType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pChanges
        '
        Me.pChanges.Controls.Add(Me.Label51)
        Me.pChanges.Controls.Add(Me.buttChangeReferral)
        Me.pChanges.Controls.Add(Me.buttAddEvent)
        Me.pChanges.Controls.Add(Me.buttChangeInvoice)
        Me.pChanges.Controls.Add(Me.buttChangeTech)
        Me.pChanges.Controls.Add(Me.buttChangePO)
        Me.pChanges.Controls.Add(Me.buttChangeStatus)
        Me.pChanges.Controls.Add(Me.buttChangeMem)
        Me.pChanges.Location = New System.Drawing.Point(382, 480)
        Me.pChanges.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pChanges.Name = "pChanges"
        Me.pChanges.Size = New System.Drawing.Size(300, 392)
        Me.pChanges.TabIndex = 25
        '
        'Label51
        '
        Me.Label51.ForeColor = System.Drawing.Color.DimGray
        Me.Label51.Location = New System.Drawing.Point(58, 288)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(240, 91)
        Me.Label51.TabIndex = 13
        Me.Label51.Text = "*Note changes above will not reflect on your searched results.  To see the update" &
    "d change you will have to rerun your search."
        '
        'buttChangeReferral
        '
        Me.buttChangeReferral.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttChangeReferral.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.buttChangeReferral.Location = New System.Drawing.Point(81, 243)
        Me.buttChangeReferral.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttChangeReferral.Name = "buttChangeReferral"
        Me.buttChangeReferral.Size = New System.Drawing.Size(180, 37)
        Me.buttChangeReferral.TabIndex = 12
        Me.buttChangeReferral.Text = "Change Referral"
        Me.buttChangeReferral.UseCompatibleTextRendering = True
        '
        'buttAddEvent
        '
        Me.buttAddEvent.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAddEvent.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.buttAddEvent.Location = New System.Drawing.Point(81, 205)
        Me.buttAddEvent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttAddEvent.Name = "buttAddEvent"
        Me.buttAddEvent.Size = New System.Drawing.Size(180, 37)
        Me.buttAddEvent.TabIndex = 11
        Me.buttAddEvent.Text = "Log Note"
        Me.buttAddEvent.UseCompatibleTextRendering = True
        '
        'buttChangeInvoice
        '
        Me.buttChangeInvoice.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttChangeInvoice.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.buttChangeInvoice.Location = New System.Drawing.Point(81, 12)
        Me.buttChangeInvoice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttChangeInvoice.Name = "buttChangeInvoice"
        Me.buttChangeInvoice.Size = New System.Drawing.Size(180, 37)
        Me.buttChangeInvoice.TabIndex = 1
        Me.buttChangeInvoice.Text = "Invoice Number"
        Me.buttChangeInvoice.UseCompatibleTextRendering = True
        '
        'buttChangeTech
        '
        Me.buttChangeTech.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttChangeTech.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.buttChangeTech.Location = New System.Drawing.Point(81, 128)
        Me.buttChangeTech.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttChangeTech.Name = "buttChangeTech"
        Me.buttChangeTech.Size = New System.Drawing.Size(180, 37)
        Me.buttChangeTech.TabIndex = 4
        Me.buttChangeTech.Text = "Tech ID"
        Me.buttChangeTech.UseCompatibleTextRendering = True
        '
        'buttChangePO
        '
        Me.buttChangePO.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttChangePO.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.buttChangePO.Location = New System.Drawing.Point(81, 51)
        Me.buttChangePO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttChangePO.Name = "buttChangePO"
        Me.buttChangePO.Size = New System.Drawing.Size(180, 37)
        Me.buttChangePO.TabIndex = 2
        Me.buttChangePO.Text = "PO Number"
        Me.buttChangePO.UseCompatibleTextRendering = True
        '
        'buttChangeStatus
        '
        Me.buttChangeStatus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttChangeStatus.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.buttChangeStatus.Location = New System.Drawing.Point(81, 166)
        Me.buttChangeStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttChangeStatus.Name = "buttChangeStatus"
        Me.buttChangeStatus.Size = New System.Drawing.Size(180, 37)
        Me.buttChangeStatus.TabIndex = 10
        Me.buttChangeStatus.Text = "Change Status"
        Me.buttChangeStatus.UseCompatibleTextRendering = True
        '
        'buttChangeMem
        '
        Me.buttChangeMem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttChangeMem.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.buttChangeMem.Location = New System.Drawing.Point(81, 89)
        Me.buttChangeMem.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttChangeMem.Name = "buttChangeMem"
        Me.buttChangeMem.Size = New System.Drawing.Size(180, 37)
        Me.buttChangeMem.TabIndex = 3
        Me.buttChangeMem.Text = "Member Number"
        Me.buttChangeMem.UseCompatibleTextRendering = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(464, 451)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox5.Size = New System.Drawing.Size(204, 25)
        Me.GroupBox5.TabIndex = 24
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Change Options"
        '
        'buttReSend
        '
        Me.buttReSend.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttReSend.ForeColor = System.Drawing.Color.Firebrick
        Me.buttReSend.Location = New System.Drawing.Point(12, 577)
        Me.buttReSend.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttReSend.Name = "buttReSend"
        Me.buttReSend.Size = New System.Drawing.Size(285, 118)
        Me.buttReSend.TabIndex = 9
        Me.buttReSend.Text = "Resend call out as a New Call" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'pSigBilling
        '
        Me.pSigBilling.Controls.Add(Me.lblBillingType)
        Me.pSigBilling.Controls.Add(Me.Label66)
        Me.pSigBilling.Controls.Add(Me.lblBillingStatus)
        Me.pSigBilling.Controls.Add(Me.buttBillingRequest)
        Me.pSigBilling.Controls.Add(Me.Label63)
        Me.pSigBilling.Controls.Add(Me.buttChangeBilling)
        Me.pSigBilling.Location = New System.Drawing.Point(396, 43)
        Me.pSigBilling.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pSigBilling.Name = "pSigBilling"
        Me.pSigBilling.Size = New System.Drawing.Size(411, 214)
        Me.pSigBilling.TabIndex = 23
        Me.pSigBilling.Visible = False
        '
        'lblBillingType
        '
        Me.lblBillingType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBillingType.ForeColor = System.Drawing.Color.Blue
        Me.lblBillingType.Location = New System.Drawing.Point(177, 32)
        Me.lblBillingType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBillingType.Name = "lblBillingType"
        Me.lblBillingType.Size = New System.Drawing.Size(228, 34)
        Me.lblBillingType.TabIndex = 18
        Me.lblBillingType.Text = "-"
        Me.lblBillingType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(0, 3)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(172, 25)
        Me.Label66.TabIndex = 14
        Me.Label66.Text = "Call Billing Status"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBillingStatus
        '
        Me.lblBillingStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBillingStatus.ForeColor = System.Drawing.Color.Blue
        Me.lblBillingStatus.Location = New System.Drawing.Point(177, 0)
        Me.lblBillingStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBillingStatus.Name = "lblBillingStatus"
        Me.lblBillingStatus.Size = New System.Drawing.Size(228, 34)
        Me.lblBillingStatus.TabIndex = 12
        Me.lblBillingStatus.Text = "-"
        Me.lblBillingStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttBillingRequest
        '
        Me.buttBillingRequest.BackColor = System.Drawing.Color.Cornsilk
        Me.buttBillingRequest.Location = New System.Drawing.Point(50, 142)
        Me.buttBillingRequest.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttBillingRequest.Name = "buttBillingRequest"
        Me.buttBillingRequest.Size = New System.Drawing.Size(360, 45)
        Me.buttBillingRequest.TabIndex = 15
        Me.buttBillingRequest.Text = "Request Change"
        Me.buttBillingRequest.UseVisualStyleBackColor = False
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(45, 69)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(354, 63)
        Me.Label63.TabIndex = 16
        Me.Label63.Text = "If you feel this call's billing status is in error you can click the button below" &
    " and request it to be changed."
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttChangeBilling
        '
        Me.buttChangeBilling.BackColor = System.Drawing.Color.MistyRose
        Me.buttChangeBilling.Location = New System.Drawing.Point(50, 185)
        Me.buttChangeBilling.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttChangeBilling.Name = "buttChangeBilling"
        Me.buttChangeBilling.Size = New System.Drawing.Size(360, 29)
        Me.buttChangeBilling.TabIndex = 17
        Me.buttChangeBilling.Text = "Change Billing"
        Me.buttChangeBilling.UseCompatibleTextRendering = True
        Me.buttChangeBilling.UseVisualStyleBackColor = False
        Me.buttChangeBilling.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(436, 12)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox3.Size = New System.Drawing.Size(246, 25)
        Me.GroupBox3.TabIndex = 22
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Signal Communications Billing"
        Me.GroupBox3.Visible = False
        '
        'lvQB
        '
        Me.lvQB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chBreakdown})
        Me.lvQB.FullRowSelect = True
        Me.lvQB.GridLines = True
        Me.lvQB.HideSelection = False
        Me.lvQB.Location = New System.Drawing.Point(87, 483)
        Me.lvQB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvQB.Name = "lvQB"
        Me.lvQB.Size = New System.Drawing.Size(283, 333)
        Me.lvQB.TabIndex = 0
        Me.lvQB.UseCompatibleStateImageBehavior = False
        Me.lvQB.View = System.Windows.Forms.View.Details
        '
        'chBreakdown
        '
        Me.chBreakdown.Text = "Breakdown"
        Me.chBreakdown.Width = 184
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(45, 165)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(123, 25)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "Completed"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtDispLen
        '
        Me.txtDispLen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtDispLen.ForeColor = System.Drawing.Color.OrangeRed
        Me.txtDispLen.Location = New System.Drawing.Point(180, 292)
        Me.txtDispLen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtDispLen.Name = "txtDispLen"
        Me.txtDispLen.Size = New System.Drawing.Size(192, 25)
        Me.txtDispLen.TabIndex = 17
        Me.txtDispLen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDT_Complete
        '
        Me.txtDT_Complete.Location = New System.Drawing.Point(180, 165)
        Me.txtDT_Complete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDT_Complete.Name = "txtDT_Complete"
        Me.txtDT_Complete.Size = New System.Drawing.Size(190, 26)
        Me.txtDT_Complete.TabIndex = 8
        Me.txtDT_Complete.TabStop = False
        Me.txtDT_Complete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(129, 451)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(216, 23)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Quote Breakdown"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(45, 138)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(123, 25)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "Arrived"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblInvoiceNum
        '
        Me.lblInvoiceNum.Location = New System.Drawing.Point(8, 320)
        Me.lblInvoiceNum.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInvoiceNum.Name = "lblInvoiceNum"
        Me.lblInvoiceNum.Size = New System.Drawing.Size(164, 25)
        Me.lblInvoiceNum.TabIndex = 16
        Me.lblInvoiceNum.Text = "Invoice Number"
        Me.lblInvoiceNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDT_Arrived
        '
        Me.txtDT_Arrived.Location = New System.Drawing.Point(180, 138)
        Me.txtDT_Arrived.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDT_Arrived.Name = "txtDT_Arrived"
        Me.txtDT_Arrived.Size = New System.Drawing.Size(190, 26)
        Me.txtDT_Arrived.TabIndex = 6
        Me.txtDT_Arrived.TabStop = False
        Me.txtDT_Arrived.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(45, 112)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(123, 25)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "Enroute"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblInvoiceNumber
        '
        Me.lblInvoiceNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInvoiceNumber.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(180, 317)
        Me.lblInvoiceNumber.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInvoiceNumber.Name = "lblInvoiceNumber"
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(192, 25)
        Me.lblInvoiceNumber.TabIndex = 15
        Me.lblInvoiceNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDT_Enroute
        '
        Me.txtDT_Enroute.Location = New System.Drawing.Point(180, 112)
        Me.txtDT_Enroute.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDT_Enroute.Name = "txtDT_Enroute"
        Me.txtDT_Enroute.Size = New System.Drawing.Size(190, 26)
        Me.txtDT_Enroute.TabIndex = 4
        Me.txtDT_Enroute.TabStop = False
        Me.txtDT_Enroute.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbTimes
        '
        Me.gbTimes.Location = New System.Drawing.Point(66, 14)
        Me.gbTimes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbTimes.Name = "gbTimes"
        Me.gbTimes.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbTimes.Size = New System.Drawing.Size(216, 25)
        Me.gbTimes.TabIndex = 15
        Me.gbTimes.TabStop = False
        Me.gbTimes.Text = "Dates && Times"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(45, 86)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(123, 25)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Accepted"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 240)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(164, 25)
        Me.Label31.TabIndex = 14
        Me.Label31.Text = "Tech On Call"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDT_Accepted
        '
        Me.txtDT_Accepted.Location = New System.Drawing.Point(180, 86)
        Me.txtDT_Accepted.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDT_Accepted.Name = "txtDT_Accepted"
        Me.txtDT_Accepted.Size = New System.Drawing.Size(190, 26)
        Me.txtDT_Accepted.TabIndex = 2
        Me.txtDT_Accepted.TabStop = False
        Me.txtDT_Accepted.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbEtc
        '
        Me.gbEtc.Location = New System.Drawing.Point(66, 208)
        Me.gbEtc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbEtc.Name = "gbEtc"
        Me.gbEtc.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbEtc.Size = New System.Drawing.Size(216, 22)
        Me.gbEtc.TabIndex = 19
        Me.gbEtc.TabStop = False
        Me.gbEtc.Text = "Other"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(45, 60)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(123, 25)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Dispatched"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 266)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(164, 25)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "Call Status"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDT_Dispatch
        '
        Me.txtDT_Dispatch.Location = New System.Drawing.Point(180, 60)
        Me.txtDT_Dispatch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDT_Dispatch.Name = "txtDT_Dispatch"
        Me.txtDT_Dispatch.Size = New System.Drawing.Size(190, 26)
        Me.txtDT_Dispatch.TabIndex = 0
        Me.txtDT_Dispatch.TabStop = False
        Me.txtDT_Dispatch.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'gbImportantInfo
        '
        Me.gbImportantInfo.Controls.Add(Me.txtRequirements)
        Me.gbImportantInfo.Controls.Add(Me.txtImportantInfo)
        Me.gbImportantInfo.Location = New System.Drawing.Point(573, 845)
        Me.gbImportantInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbImportantInfo.Name = "gbImportantInfo"
        Me.gbImportantInfo.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbImportantInfo.Size = New System.Drawing.Size(148, 38)
        Me.gbImportantInfo.TabIndex = 20
        Me.gbImportantInfo.TabStop = False
        Me.gbImportantInfo.Text = "Important Information && Requirements"
        Me.gbImportantInfo.Visible = False
        '
        'txtRequirements
        '
        Me.txtRequirements.BackColor = System.Drawing.Color.MistyRose
        Me.txtRequirements.ForeColor = System.Drawing.Color.DarkRed
        Me.txtRequirements.Location = New System.Drawing.Point(12, 20)
        Me.txtRequirements.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRequirements.Multiline = True
        Me.txtRequirements.Name = "txtRequirements"
        Me.txtRequirements.ReadOnly = True
        Me.txtRequirements.Size = New System.Drawing.Size(814, 29)
        Me.txtRequirements.TabIndex = 1
        Me.txtRequirements.Text = "*Requirements Have Not Been Met*"
        Me.txtRequirements.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImportantInfo
        '
        Me.txtImportantInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtImportantInfo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtImportantInfo.ForeColor = System.Drawing.Color.Red
        Me.txtImportantInfo.Location = New System.Drawing.Point(12, 49)
        Me.txtImportantInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtImportantInfo.Multiline = True
        Me.txtImportantInfo.Name = "txtImportantInfo"
        Me.txtImportantInfo.ReadOnly = True
        Me.txtImportantInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtImportantInfo.Size = New System.Drawing.Size(814, 232)
        Me.txtImportantInfo.TabIndex = 0
        Me.txtImportantInfo.TabStop = False
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 291)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(164, 25)
        Me.Label29.TabIndex = 11
        Me.Label29.Text = "Input Length"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblStatus.Location = New System.Drawing.Point(180, 268)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(192, 25)
        Me.lblStatus.TabIndex = 6
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTech
        '
        Me.lblTech.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTech.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblTech.Location = New System.Drawing.Point(180, 243)
        Me.lblTech.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTech.Name = "lblTech"
        Me.lblTech.Size = New System.Drawing.Size(192, 25)
        Me.lblTech.TabIndex = 12
        Me.lblTech.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(8, 374)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(164, 25)
        Me.Label43.TabIndex = 29
        Me.Label43.Text = "Call ID"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.ForeColor = System.Drawing.Color.DimGray
        Me.Label52.Location = New System.Drawing.Point(183, 35)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(147, 25)
        Me.Label52.TabIndex = 30
        Me.Label52.Text = "Local Time"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tpBrowser
        '
        Me.tpBrowser.Controls.Add(Me.WebBrowser1)
        Me.tpBrowser.Location = New System.Drawing.Point(4, 79)
        Me.tpBrowser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpBrowser.Name = "tpBrowser"
        Me.tpBrowser.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpBrowser.Size = New System.Drawing.Size(736, 883)
        Me.tpBrowser.TabIndex = 7
        Me.tpBrowser.Text = "Web"
        Me.tpBrowser.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(4, 5)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(30, 31)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(728, 873)
        Me.WebBrowser1.TabIndex = 0
        '
        'tpSaveQuote
        '
        Me.tpSaveQuote.Controls.Add(Me.pQuote)
        Me.tpSaveQuote.Location = New System.Drawing.Point(4, 79)
        Me.tpSaveQuote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpSaveQuote.Name = "tpSaveQuote"
        Me.tpSaveQuote.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpSaveQuote.Size = New System.Drawing.Size(736, 883)
        Me.tpSaveQuote.TabIndex = 8
        Me.tpSaveQuote.Text = "Quote Call"
        Me.tpSaveQuote.UseVisualStyleBackColor = True
        '
        'pQuote
        '
        Me.pQuote.Controls.Add(Me.buttQuoteRequestPhone)
        Me.pQuote.Controls.Add(Me.buttQuote_NoArea)
        Me.pQuote.Controls.Add(Me.buttQuoteOther)
        Me.pQuote.Controls.Add(Me.buttQuoteDisconnected)
        Me.pQuote.Controls.Add(Me.buttQuoteETAPrice)
        Me.pQuote.Controls.Add(Me.Label61)
        Me.pQuote.Controls.Add(Me.buttQuotePr)
        Me.pQuote.Controls.Add(Me.buttQuoteCoverage)
        Me.pQuote.Controls.Add(Me.Label65)
        Me.pQuote.Controls.Add(Me.buttQuoteNoTech)
        Me.pQuote.Controls.Add(Me.buttQuote)
        Me.pQuote.Controls.Add(Me.buttCloseQuote)
        Me.pQuote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pQuote.Enabled = False
        Me.pQuote.Location = New System.Drawing.Point(4, 5)
        Me.pQuote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pQuote.Name = "pQuote"
        Me.pQuote.Size = New System.Drawing.Size(728, 873)
        Me.pQuote.TabIndex = 14
        '
        'buttQuoteRequestPhone
        '
        Me.buttQuoteRequestPhone.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuoteRequestPhone.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuoteRequestPhone.ForeColor = System.Drawing.Color.Blue
        Me.buttQuoteRequestPhone.Location = New System.Drawing.Point(27, 618)
        Me.buttQuoteRequestPhone.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttQuoteRequestPhone.Name = "buttQuoteRequestPhone"
        Me.buttQuoteRequestPhone.Size = New System.Drawing.Size(728, 68)
        Me.buttQuoteRequestPhone.TabIndex = 18
        Me.buttQuoteRequestPhone.Text = "Digital - Request Phone Call"
        Me.buttQuoteRequestPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuoteRequestPhone.UseCompatibleTextRendering = True
        '
        'buttQuote_NoArea
        '
        Me.buttQuote_NoArea.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuote_NoArea.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuote_NoArea.ForeColor = System.Drawing.Color.Blue
        Me.buttQuote_NoArea.Location = New System.Drawing.Point(27, 751)
        Me.buttQuote_NoArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttQuote_NoArea.Name = "buttQuote_NoArea"
        Me.buttQuote_NoArea.Size = New System.Drawing.Size(728, 68)
        Me.buttQuote_NoArea.TabIndex = 17
        Me.buttQuote_NoArea.Text = "Unknown Area - Could not locate area on list."
        Me.buttQuote_NoArea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuote_NoArea.UseCompatibleTextRendering = True
        '
        'buttQuoteOther
        '
        Me.buttQuoteOther.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuoteOther.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuoteOther.ForeColor = System.Drawing.Color.Blue
        Me.buttQuoteOther.Location = New System.Drawing.Point(27, 685)
        Me.buttQuoteOther.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttQuoteOther.Name = "buttQuoteOther"
        Me.buttQuoteOther.Size = New System.Drawing.Size(728, 68)
        Me.buttQuoteOther.TabIndex = 16
        Me.buttQuoteOther.Text = "Other - Unknown"
        Me.buttQuoteOther.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuoteOther.UseCompatibleTextRendering = True
        '
        'buttQuoteDisconnected
        '
        Me.buttQuoteDisconnected.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuoteDisconnected.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuoteDisconnected.ForeColor = System.Drawing.Color.Blue
        Me.buttQuoteDisconnected.Location = New System.Drawing.Point(27, 552)
        Me.buttQuoteDisconnected.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttQuoteDisconnected.Name = "buttQuoteDisconnected"
        Me.buttQuoteDisconnected.Size = New System.Drawing.Size(728, 68)
        Me.buttQuoteDisconnected.TabIndex = 15
        Me.buttQuoteDisconnected.Text = "Disconnected - Customer disconnected before given an ETA and Price."
        Me.buttQuoteDisconnected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuoteDisconnected.UseCompatibleTextRendering = True
        '
        'buttQuoteETAPrice
        '
        Me.buttQuoteETAPrice.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuoteETAPrice.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuoteETAPrice.ForeColor = System.Drawing.Color.Blue
        Me.buttQuoteETAPrice.Location = New System.Drawing.Point(27, 486)
        Me.buttQuoteETAPrice.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttQuoteETAPrice.Name = "buttQuoteETAPrice"
        Me.buttQuoteETAPrice.Size = New System.Drawing.Size(728, 68)
        Me.buttQuoteETAPrice.TabIndex = 14
        Me.buttQuoteETAPrice.Text = "ETA or Price - Not sure if customer did not want service because of price or eta."
        Me.buttQuoteETAPrice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuoteETAPrice.UseCompatibleTextRendering = True
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(2, 28)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(798, 48)
        Me.Label61.TabIndex = 12
        Me.Label61.Text = "Close call as a Quote"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttQuotePr
        '
        Me.buttQuotePr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuotePr.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuotePr.ForeColor = System.Drawing.Color.Blue
        Me.buttQuotePr.Location = New System.Drawing.Point(27, 222)
        Me.buttQuotePr.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttQuotePr.Name = "buttQuotePr"
        Me.buttQuotePr.Size = New System.Drawing.Size(728, 68)
        Me.buttQuotePr.TabIndex = 6
        Me.buttQuotePr.Text = "Price - Customer did not want to pay that much."
        Me.buttQuotePr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuotePr.UseCompatibleTextRendering = True
        '
        'buttQuoteCoverage
        '
        Me.buttQuoteCoverage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuoteCoverage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuoteCoverage.ForeColor = System.Drawing.Color.Blue
        Me.buttQuoteCoverage.Location = New System.Drawing.Point(27, 420)
        Me.buttQuoteCoverage.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttQuoteCoverage.Name = "buttQuoteCoverage"
        Me.buttQuoteCoverage.Size = New System.Drawing.Size(728, 68)
        Me.buttQuoteCoverage.TabIndex = 11
        Me.buttQuoteCoverage.Text = "No Coverage - We do not go to the customers location."
        Me.buttQuoteCoverage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuoteCoverage.UseCompatibleTextRendering = True
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(6, 92)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(336, 48)
        Me.Label65.TabIndex = 13
        Me.Label65.Text = "Select type of Quote below"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttQuoteNoTech
        '
        Me.buttQuoteNoTech.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuoteNoTech.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuoteNoTech.ForeColor = System.Drawing.Color.Blue
        Me.buttQuoteNoTech.Location = New System.Drawing.Point(27, 288)
        Me.buttQuoteNoTech.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttQuoteNoTech.Name = "buttQuoteNoTech"
        Me.buttQuoteNoTech.Size = New System.Drawing.Size(728, 68)
        Me.buttQuoteNoTech.TabIndex = 10
        Me.buttQuoteNoTech.Text = "No Tech/LS Avail - There is noone to service this call."
        Me.buttQuoteNoTech.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuoteNoTech.UseCompatibleTextRendering = True
        '
        'buttQuote
        '
        Me.buttQuote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttQuote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttQuote.ForeColor = System.Drawing.Color.Blue
        Me.buttQuote.Location = New System.Drawing.Point(27, 155)
        Me.buttQuote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttQuote.Name = "buttQuote"
        Me.buttQuote.Size = New System.Drawing.Size(728, 68)
        Me.buttQuote.TabIndex = 1
        Me.buttQuote.Text = "ETA - Customer did not want to wait that long."
        Me.buttQuote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttQuote.UseCompatibleTextRendering = True
        '
        'buttCloseQuote
        '
        Me.buttCloseQuote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttCloseQuote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCloseQuote.ForeColor = System.Drawing.Color.Blue
        Me.buttCloseQuote.Location = New System.Drawing.Point(27, 354)
        Me.buttCloseQuote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCloseQuote.Name = "buttCloseQuote"
        Me.buttCloseQuote.Size = New System.Drawing.Size(728, 68)
        Me.buttCloseQuote.TabIndex = 7
        Me.buttCloseQuote.Text = "Not Serviceable - We do not perform that type of service."
        Me.buttCloseQuote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttCloseQuote.UseCompatibleTextRendering = True
        '
        'tpDiscounts
        '
        Me.tpDiscounts.Controls.Add(Me.GroupBox7)
        Me.tpDiscounts.Controls.Add(Me.GroupBox6)
        Me.tpDiscounts.Location = New System.Drawing.Point(4, 79)
        Me.tpDiscounts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpDiscounts.Name = "tpDiscounts"
        Me.tpDiscounts.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpDiscounts.Size = New System.Drawing.Size(736, 883)
        Me.tpDiscounts.TabIndex = 9
        Me.tpDiscounts.Text = "Discounts & Coupons"
        Me.tpDiscounts.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label49)
        Me.GroupBox7.Controls.Add(Me.txtDiscountInfo)
        Me.GroupBox7.Controls.Add(Me.txtDiscountCode)
        Me.GroupBox7.Controls.Add(Me.buttApplyDiscount)
        Me.GroupBox7.Controls.Add(Me.buttCheckDiscount)
        Me.GroupBox7.Location = New System.Drawing.Point(236, 58)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox7.Size = New System.Drawing.Size(417, 402)
        Me.GroupBox7.TabIndex = 21
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Special Discounts"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label49.Location = New System.Drawing.Point(9, 58)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(172, 20)
        Me.Label49.TabIndex = 22
        Me.Label49.Text = "*Ask for phone number"
        '
        'txtDiscountInfo
        '
        Me.txtDiscountInfo.Location = New System.Drawing.Point(9, 86)
        Me.txtDiscountInfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDiscountInfo.MaxLength = 49
        Me.txtDiscountInfo.Multiline = True
        Me.txtDiscountInfo.Name = "txtDiscountInfo"
        Me.txtDiscountInfo.Size = New System.Drawing.Size(396, 258)
        Me.txtDiscountInfo.TabIndex = 4
        '
        'txtDiscountCode
        '
        Me.txtDiscountCode.Location = New System.Drawing.Point(9, 25)
        Me.txtDiscountCode.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDiscountCode.MaxLength = 49
        Me.txtDiscountCode.Name = "txtDiscountCode"
        Me.txtDiscountCode.Size = New System.Drawing.Size(238, 26)
        Me.txtDiscountCode.TabIndex = 3
        '
        'buttApplyDiscount
        '
        Me.buttApplyDiscount.Enabled = False
        Me.buttApplyDiscount.Location = New System.Drawing.Point(9, 355)
        Me.buttApplyDiscount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttApplyDiscount.Name = "buttApplyDiscount"
        Me.buttApplyDiscount.Size = New System.Drawing.Size(398, 35)
        Me.buttApplyDiscount.TabIndex = 0
        Me.buttApplyDiscount.Text = "Apply Discount"
        Me.buttApplyDiscount.UseVisualStyleBackColor = True
        '
        'buttCheckDiscount
        '
        Me.buttCheckDiscount.Location = New System.Drawing.Point(258, 25)
        Me.buttCheckDiscount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCheckDiscount.Name = "buttCheckDiscount"
        Me.buttCheckDiscount.Size = New System.Drawing.Size(148, 31)
        Me.buttCheckDiscount.TabIndex = 0
        Me.buttCheckDiscount.Text = "Lookup Discount"
        Me.buttCheckDiscount.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lvDiscounts)
        Me.GroupBox6.Location = New System.Drawing.Point(14, 58)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox6.Size = New System.Drawing.Size(213, 402)
        Me.GroupBox6.TabIndex = 20
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "General Discounts"
        '
        'lvDiscounts
        '
        Me.lvDiscounts.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvDiscounts.BackColor = System.Drawing.Color.White
        Me.lvDiscounts.CheckBoxes = True
        Me.lvDiscounts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvDiscounts.FullRowSelect = True
        Me.lvDiscounts.HideSelection = False
        Me.lvDiscounts.LabelWrap = False
        Me.lvDiscounts.Location = New System.Drawing.Point(4, 24)
        Me.lvDiscounts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvDiscounts.MultiSelect = False
        Me.lvDiscounts.Name = "lvDiscounts"
        Me.lvDiscounts.Size = New System.Drawing.Size(205, 373)
        Me.lvDiscounts.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvDiscounts.TabIndex = 10
        Me.lvDiscounts.UseCompatibleStateImageBehavior = False
        Me.lvDiscounts.View = System.Windows.Forms.View.List
        '
        'tpAccountInformation
        '
        Me.tpAccountInformation.Controls.Add(Me.pETA)
        Me.tpAccountInformation.Controls.Add(Me.pSearch)
        Me.tpAccountInformation.Controls.Add(Me.pNav)
        Me.tpAccountInformation.Controls.Add(Me.txtAccountRequirements)
        Me.tpAccountInformation.Controls.Add(Me.buttTowPaste)
        Me.tpAccountInformation.Controls.Add(Me.cbDalradex)
        Me.tpAccountInformation.Location = New System.Drawing.Point(4, 79)
        Me.tpAccountInformation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAccountInformation.Name = "tpAccountInformation"
        Me.tpAccountInformation.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAccountInformation.Size = New System.Drawing.Size(736, 883)
        Me.tpAccountInformation.TabIndex = 10
        Me.tpAccountInformation.Text = "Account Information"
        Me.tpAccountInformation.UseVisualStyleBackColor = True
        '
        'pNav
        '
        Me.pNav.Controls.Add(Me.buttEventLog2)
        Me.pNav.Controls.Add(Me.gxNav)
        Me.pNav.Controls.Add(Me.buttRefresh)
    End Sub

End Class
