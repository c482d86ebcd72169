Partial Class uc_Personnel
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'buttE1
        '
        Me.buttE1.TabIndex = 2
        Me.buttE1.Text = "1"
        Me.buttE1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttE1.UseVisualStyleBackColor = True
        Me.buttE1.Visible = False
        '
        'buttAlert_Outage
        '
        Me.buttAlert_Outage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttAlert_Outage.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.buttAlert_Outage.Location = New System.Drawing.Point(301, 37)
        Me.buttAlert_Outage.Name = "buttAlert_Outage"
        Me.buttAlert_Outage.Size = New System.Drawing.Size(92, 79)
        Me.buttAlert_Outage.TabIndex = 1
        Me.buttAlert_Outage.Text = "Outage" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Email"
        Me.buttAlert_Outage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttAlert_Outage.UseVisualStyleBackColor = True
        Me.buttAlert_Outage.Visible = False
        '
        'buttMassEmail
        '
        Me.buttMassEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttMassEmail.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.buttMassEmail.Location = New System.Drawing.Point(115, 37)
        Me.buttMassEmail.Name = "buttMassEmail"
        Me.buttMassEmail.Size = New System.Drawing.Size(92, 79)
        Me.buttMassEmail.TabIndex = 0
        Me.buttMassEmail.Text = "Update" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Email"
        Me.buttMassEmail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttMassEmail.UseVisualStyleBackColor = True
        Me.buttMassEmail.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Label113)
        Me.Panel6.Controls.Add(Me.Label111)
        Me.Panel6.Controls.Add(Me.Label110)
        Me.Panel6.Controls.Add(Me.Label109)
        Me.Panel6.Controls.Add(Me.Label108)
        Me.Panel6.Controls.Add(Me.Label107)
        Me.Panel6.Controls.Add(Me.Label106)
        Me.Panel6.Location = New System.Drawing.Point(1, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(511, 80)
        Me.Panel6.TabIndex = 54
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.LightYellow
        Me.Label113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label113.Location = New System.Drawing.Point(271, 45)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(160, 15)
        Me.Label113.TabIndex = 10
        Me.Label113.Text = "Owner"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.LightGreen
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.Location = New System.Drawing.Point(271, 31)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(160, 15)
        Me.Label111.TabIndex = 9
        Me.Label111.Text = "Has access to Pulsar"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.LightGray
        Me.Label110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label110.Location = New System.Drawing.Point(271, 17)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(160, 15)
        Me.Label110.TabIndex = 8
        Me.Label110.Text = "Inactive"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Lavender
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label109.Location = New System.Drawing.Point(112, 45)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(160, 15)
        Me.Label109.TabIndex = 7
        Me.Label109.Text = "Invisible"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Purple
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label108.ForeColor = System.Drawing.Color.White
        Me.Label108.Location = New System.Drawing.Point(112, 31)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(160, 15)
        Me.Label108.TabIndex = 6
        Me.Label108.Text = "No Dispatch Center Assigned"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.AliceBlue
        Me.Label107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label107.Location = New System.Drawing.Point(112, 17)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(160, 15)
        Me.Label107.TabIndex = 5
        Me.Label107.Text = "Standard"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(16, 7)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(59, 16)
        Me.Label106.TabIndex = 4
        Me.Label106.Text = "Key"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.cbCentex_Houston)
        Me.Panel2.Controls.Add(Me.Label191)
        Me.Panel2.Controls.Add(Me.Label155)
        Me.Panel2.Controls.Add(Me.cmbFilter_MasterLoc)
        Me.Panel2.Controls.Add(Me.cbMainCenters)
        Me.Panel2.Controls.Add(Me.Label139)
        Me.Panel2.Controls.Add(Me.Label129)
        Me.Panel2.Controls.Add(Me.txtFilterCenter)
        Me.Panel2.Controls.Add(Me.cmbHideFilter)
        Me.Panel2.Controls.Add(Me.Label112)
        Me.Panel2.Controls.Add(Me.cmbFilter_Title)
        Me.Panel2.Controls.Add(Me.Label93)
        Me.Panel2.Controls.Add(Me.txtIDFilter)
        Me.Panel2.Controls.Add(Me.Label90)
        Me.Panel2.Controls.Add(Me.txtFilterEmail)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label91)
        Me.Panel2.Controls.Add(Me.Label92)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.txtHouseFilter)
        Me.Panel2.Controls.Add(Me.txtEverythingSearch)
        Me.Panel2.Controls.Add(Me.txtFilter)
        Me.Panel2.Controls.Add(Me.buttRefresh)
        Me.Panel2.Controls.Add(Me.cbOnlyAccess)
        Me.Panel2.Controls.Add(Me.cbNoDispatchers)
        Me.Panel2.Controls.Add(Me.cmbFilter_Location)
        Me.Panel2.Controls.Add(Me.buttExportPer)
        Me.Panel2.Controls.Add(Me.buttEmailer)
        Me.Panel2.Controls.Add(Me.Label55)
        Me.Panel2.Controls.Add(Me.buttLoc_Filter)
        Me.Panel2.Controls.Add(Me.buttFlagged_Filter)
        Me.Panel2.Location = New System.Drawing.Point(1, 89)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(511, 264)
        Me.Panel2.TabIndex = 52
        '
        'cbCentex_Houston
        '
        Me.cbCentex_Houston.AutoSize = True
        Me.cbCentex_Houston.Location = New System.Drawing.Point(12, 143)
        Me.cbCentex_Houston.Name = "cbCentex_Houston"
        Me.cbCentex_Houston.Size = New System.Drawing.Size(104, 17)
        Me.cbCentex_Houston.TabIndex = 63
        Me.cbCentex_Houston.Text = "Centex/Houston"
        Me.cbCentex_Houston.UseVisualStyleBackColor = True
        '
        'Label191
        '
        Me.Label191.Location = New System.Drawing.Point(162, 16)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(102, 16)
        Me.Label191.TabIndex = 62
        Me.Label191.Text = "Everything"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label155
        '
        Me.Label155.Location = New System.Drawing.Point(184, 98)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(80, 16)
        Me.Label155.TabIndex = 58
        Me.Label155.Text = "Flagged for"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cmbFilter_MasterLoc
        '
        Me.cmbFilter_MasterLoc.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbFilter_MasterLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter_MasterLoc.Location = New System.Drawing.Point(264, 71)
        Me.cmbFilter_MasterLoc.Name = "cmbFilter_MasterLoc"
        Me.cmbFilter_MasterLoc.Size = New System.Drawing.Size(144, 21)
        Me.cmbFilter_MasterLoc.TabIndex = 59
        '
        'cbMainCenters
        '
        Me.cbMainCenters.AutoSize = True
        Me.cbMainCenters.Location = New System.Drawing.Point(12, 124)
        Me.cbMainCenters.Name = "cbMainCenters"
        Me.cbMainCenters.Size = New System.Drawing.Size(152, 17)
        Me.cbMainCenters.TabIndex = 57
        Me.cbMainCenters.Text = "Centex/Houston/Accurate"
        Me.cbMainCenters.UseVisualStyleBackColor = True
        '
        'Label139
        '
        Me.Label139.Location = New System.Drawing.Point(9, 196)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(108, 64)
        Me.Label139.TabIndex = 56
        '
        'Label129
        '
        Me.Label129.Location = New System.Drawing.Point(213, 183)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(51, 16)
        Me.Label129.TabIndex = 55
        Me.Label129.Text = "Center"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFilterCenter
        '
        Me.txtFilterCenter.BackColor = System.Drawing.Color.AliceBlue
        Me.txtFilterCenter.Location = New System.Drawing.Point(264, 180)
        Me.txtFilterCenter.Name = "txtFilterCenter"
        Me.txtFilterCenter.Size = New System.Drawing.Size(166, 20)
        Me.txtFilterCenter.TabIndex = 54
        '
        'cmbHideFilter
        '
        Me.cmbHideFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHideFilter.FormattingEnabled = True
        Me.cmbHideFilter.Items.AddRange(New Object() {"", "Hide Invisible & Inactive", "Hide Invisible", "Hide Inactive"})
        Me.cmbHideFilter.Location = New System.Drawing.Point(12, 73)
        Me.cmbHideFilter.Name = "cmbHideFilter"
        Me.cmbHideFilter.Size = New System.Drawing.Size(161, 21)
        Me.cmbHideFilter.TabIndex = 53
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(261, 224)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(166, 16)
        Me.Label112.TabIndex = 52
        Me.Label112.Text = "(press enter to search)"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmbFilter_Title
        '
        Me.cmbFilter_Title.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbFilter_Title.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter_Title.Location = New System.Drawing.Point(264, 48)
        Me.cmbFilter_Title.Name = "cmbFilter_Title"
        Me.cmbFilter_Title.Size = New System.Drawing.Size(166, 21)
        Me.cmbFilter_Title.TabIndex = 2
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(213, 204)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(51, 16)
        Me.Label93.TabIndex = 51
        Me.Label93.Text = "Email"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIDFilter
        '
        Me.txtIDFilter.BackColor = System.Drawing.Color.AliceBlue
        Me.txtIDFilter.Location = New System.Drawing.Point(264, 138)
        Me.txtIDFilter.Name = "txtIDFilter"
        Me.txtIDFilter.Size = New System.Drawing.Size(166, 20)
        Me.txtIDFilter.TabIndex = 40
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(216, 121)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(48, 16)
        Me.Label90.TabIndex = 41
        Me.Label90.Text = "Name"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtFilterEmail
        '
        Me.txtFilterEmail.BackColor = System.Drawing.Color.AliceBlue
        Me.txtFilterEmail.Location = New System.Drawing.Point(264, 201)
        Me.txtFilterEmail.Name = "txtFilterEmail"
        Me.txtFilterEmail.Size = New System.Drawing.Size(166, 20)
        Me.txtFilterEmail.TabIndex = 50
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(202, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Location"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(224, 142)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(40, 16)
        Me.Label91.TabIndex = 42
        Me.Label91.Text = "ID"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(213, 162)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(51, 16)
        Me.Label92.TabIndex = 49
        Me.Label92.Text = "House"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(223, 52)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Title"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtHouseFilter
        '
        Me.txtHouseFilter.BackColor = System.Drawing.Color.AliceBlue
        Me.txtHouseFilter.Location = New System.Drawing.Point(264, 159)
        Me.txtHouseFilter.Name = "txtHouseFilter"
        Me.txtHouseFilter.Size = New System.Drawing.Size(166, 20)
        Me.txtHouseFilter.TabIndex = 48
        '
        'txtEverythingSearch
        '
        Me.txtEverythingSearch.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEverythingSearch.Location = New System.Drawing.Point(264, 13)
        Me.txtEverythingSearch.Name = "txtEverythingSearch"
        Me.txtEverythingSearch.Size = New System.Drawing.Size(166, 20)
        Me.txtEverythingSearch.TabIndex = 0
        '
        'txtFilter
        '
        Me.txtFilter.BackColor = System.Drawing.Color.AliceBlue
        Me.txtFilter.Location = New System.Drawing.Point(264, 117)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(166, 20)
        Me.txtFilter.TabIndex = 0
        '
        'buttRefresh
        '
        Me.buttRefresh.Location = New System.Drawing.Point(451, 55)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(53, 20)
        Me.buttRefresh.TabIndex = 2
        Me.buttRefresh.Text = "Refresh"
        '
        'cbOnlyAccess
        '
        Me.cbOnlyAccess.AutoSize = True
        Me.cbOnlyAccess.Location = New System.Drawing.Point(12, 100)
        Me.cbOnlyAccess.Name = "cbOnlyAccess"
        Me.cbOnlyAccess.Size = New System.Drawing.Size(135, 17)
        Me.cbOnlyAccess.TabIndex = 47
        Me.cbOnlyAccess.Text = "Hide all with no access"
        Me.cbOnlyAccess.UseVisualStyleBackColor = True
        Me.cbOnlyAccess.Visible = False
        '
        'cbNoDispatchers
        '
        Me.cbNoDispatchers.Checked = True
        Me.cbNoDispatchers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbNoDispatchers.Location = New System.Drawing.Point(12, 34)
        Me.cbNoDispatchers.Name = "cbNoDispatchers"
        Me.cbNoDispatchers.Size = New System.Drawing.Size(178, 36)
        Me.cbNoDispatchers.TabIndex = 4
        Me.cbNoDispatchers.Text = "No Dispatchers, Navs, Supervisors or Admins"
        '
        'cmbFilter_Location
        '
        Me.cmbFilter_Location.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbFilter_Location.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter_Location.Location = New System.Drawing.Point(264, 94)
        Me.cmbFilter_Location.Name = "cmbFilter_Location"
        Me.cmbFilter_Location.Size = New System.Drawing.Size(144, 21)
        Me.cmbFilter_Location.TabIndex = 3
        '
        'buttExportPer
        '
        Me.buttExportPer.Location = New System.Drawing.Point(451, 85)
        Me.buttExportPer.Name = "buttExportPer"
        Me.buttExportPer.Size = New System.Drawing.Size(53, 35)
        Me.buttExportPer.TabIndex = 45
        Me.buttExportPer.UseVisualStyleBackColor = True
        '
        'buttEmailer
        '
        Me.buttEmailer.BackColor = System.Drawing.Color.White
        Me.buttEmailer.Location = New System.Drawing.Point(451, 124)
        Me.buttEmailer.Name = "buttEmailer"
        Me.buttEmailer.Size = New System.Drawing.Size(53, 35)
        Me.buttEmailer.TabIndex = 46
        Me.buttEmailer.UseVisualStyleBackColor = False
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(11, 11)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(59, 16)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = "Filters"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'buttLoc_Filter
        '
        Me.buttLoc_Filter.Location = New System.Drawing.Point(406, 69)
        Me.buttLoc_Filter.Name = "buttLoc_Filter"
        Me.buttLoc_Filter.Size = New System.Drawing.Size(25, 26)
        Me.buttLoc_Filter.TabIndex = 60
        Me.buttLoc_Filter.Text = "..."
        Me.buttLoc_Filter.UseVisualStyleBackColor = True
        '
        'buttFlagged_Filter
        '
        Me.buttFlagged_Filter.Location = New System.Drawing.Point(406, 91)
        Me.buttFlagged_Filter.Name = "buttFlagged_Filter"
        Me.buttFlagged_Filter.Size = New System.Drawing.Size(25, 27)
        Me.buttFlagged_Filter.TabIndex = 61
        Me.buttFlagged_Filter.Text = "..."
        Me.buttFlagged_Filter.UseVisualStyleBackColor = True
        '
        'tpDetail
        '
        Me.tpDetail.BackColor = System.Drawing.Color.Gainsboro
        Me.tpDetail.Controls.Add(Me.SplitContainer6)
        Me.tpDetail.Location = New System.Drawing.Point(4, 22)
        Me.tpDetail.Name = "tpDetail"
        Me.tpDetail.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpDetail.Size = New System.Drawing.Size(521, 639)
        Me.tpDetail.TabIndex = 1
        Me.tpDetail.Text = "Tech Detail"
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer6.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.tbPersonnel)
        Me.SplitContainer6.Panel1.Controls.Add(Me.pVis)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.buttAddNew)
        Me.SplitContainer6.Panel2.Controls.Add(Me.buttUpdate)
        Me.SplitContainer6.Size = New System.Drawing.Size(515, 633)
        Me.SplitContainer6.SplitterDistance = 596
        Me.SplitContainer6.TabIndex = 87
        '
        'tbPersonnel
        '
        Me.tbPersonnel.Controls.Add(Me.tpGeneral)
        Me.tbPersonnel.Controls.Add(Me.tpContact)
        Me.tbPersonnel.Controls.Add(Me.tpPayroll)
        Me.tbPersonnel.Controls.Add(Me.tpPayrollv2)
        Me.tbPersonnel.Controls.Add(Me.tpAccess)
        Me.tbPersonnel.Controls.Add(Me.tpAccessV2)
        Me.tbPersonnel.Controls.Add(Me.tpSkillSets)
        Me.tbPersonnel.Controls.Add(Me.tpHistory)
        Me.tbPersonnel.Controls.Add(Me.tpChanges)
        Me.tbPersonnel.Controls.Add(Me.tpLoggedCalls)
        Me.tbPersonnel.Controls.Add(Me.tpAdvanced)
        Me.tbPersonnel.Controls.Add(Me.tpConnect)
        Me.tbPersonnel.Controls.Add(Me.tpPics)
        Me.tbPersonnel.Controls.Add(Me.tpMobileApp)
        Me.tbPersonnel.Controls.Add(Me.TabPage2)
        Me.tbPersonnel.Controls.Add(Me.tpAdmin)
        Me.tbPersonnel.Controls.Add(Me.tpLanmenix)
        Me.tbPersonnel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPersonnel.Location = New System.Drawing.Point(0, 0)
        Me.tbPersonnel.Multiline = True
        Me.tbPersonnel.Name = "tbPersonnel"
        Me.tbPersonnel.SelectedIndex = 0
        Me.tbPersonnel.Size = New System.Drawing.Size(515, 596)
        Me.tbPersonnel.TabIndex = 17
        '
        'tpGeneral
        '
        Me.tpGeneral.BackColor = System.Drawing.Color.Gainsboro
        Me.tpGeneral.Controls.Add(Me.SplitContainer5)
        Me.tpGeneral.Location = New System.Drawing.Point(4, 58)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Size = New System.Drawing.Size(507, 534)
        Me.tpGeneral.TabIndex = 2
        Me.tpGeneral.Text = "General"
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        Me.SplitContainer5.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.Panel4)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.Panel5)
        Me.SplitContainer5.Size = New System.Drawing.Size(507, 534)
        Me.SplitContainer5.SplitterDistance = 239
        Me.SplitContainer5.TabIndex = 35
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.SplitContainer7)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(507, 239)
        Me.Panel4.TabIndex = 32
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer7.Name = "SplitContainer7"
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.buttPaste)
        Me.SplitContainer7.Panel1.Controls.Add(Me.buttCopy)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label187)
        Me.SplitContainer7.Panel1.Controls.Add(Me.txtTitle)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label186)
        Me.SplitContainer7.Panel1.Controls.Add(Me.txtNameLast)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label185)
        Me.SplitContainer7.Panel1.Controls.Add(Me.txtNameFirst)
        Me.SplitContainer7.Panel1.Controls.Add(Me.lblStoreUnder)
        Me.SplitContainer7.Panel1.Controls.Add(Me.cmbMasterLocation)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer7.Panel1.Controls.Add(Me.lblTitle)
        Me.SplitContainer7.Panel1.Controls.Add(Me.cmbTitle)
        Me.SplitContainer7.Panel1.Controls.Add(Me.Label100)
        Me.SplitContainer7.Panel1.Controls.Add(Me.txtDID)
        Me.SplitContainer7.Panel1.Controls.Add(Me.txtName)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.gxAssigned_Locations)
        Me.SplitContainer7.Panel2.Controls.Add(Me.buttLocationsAssigned_Options)
        Me.SplitContainer7.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer7.Size = New System.Drawing.Size(503, 235)
        Me.SplitContainer7.SplitterDistance = 301
        Me.SplitContainer7.TabIndex = 35
        '
        'buttPaste
        '
        Me.buttPaste.Location = New System.Drawing.Point(235, 201)
        Me.buttPaste.Name = "buttPaste"
        Me.buttPaste.Size = New System.Drawing.Size(40, 16)
        Me.buttPaste.TabIndex = 34
        Me.buttPaste.TabStop = False
        Me.buttPaste.Text = "paste"
        Me.buttPaste.UseCompatibleTextRendering = True
        Me.buttPaste.UseVisualStyleBackColor = True
        Me.buttPaste.Visible = False
        '
        'buttCopy
        '
        Me.buttCopy.Location = New System.Drawing.Point(247, 179)
        Me.buttCopy.Name = "buttCopy"
        Me.buttCopy.Size = New System.Drawing.Size(40, 16)
        Me.buttCopy.TabIndex = 33
        Me.buttCopy.TabStop = False
        Me.buttCopy.Text = "copy"
        Me.buttCopy.UseCompatibleTextRendering = True
        Me.buttCopy.UseVisualStyleBackColor = True
        Me.buttCopy.Visible = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(-4, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(300, 25)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "Name, ID, and Title"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label187
        '
        Me.Label187.Location = New System.Drawing.Point(-5, 211)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(87, 22)
        Me.Label187.TabIndex = 40
        Me.Label187.Text = "Title"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label187.Visible = False
        '
        'txtTitle
        '
        Me.txtTitle.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTitle.Location = New System.Drawing.Point(85, 214)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(125, 20)
        Me.txtTitle.TabIndex = 39
        Me.txtTitle.Visible = False
        '
        'Label186
        '
        Me.Label186.Location = New System.Drawing.Point(-3, 66)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(87, 22)
        Me.Label186.TabIndex = 38
        Me.Label186.Text = "Last Name"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNameLast
        '
        Me.txtNameLast.BackColor = System.Drawing.Color.AliceBlue
        Me.txtNameLast.Location = New System.Drawing.Point(85, 68)
        Me.txtNameLast.MaxLength = 50
        Me.txtNameLast.Name = "txtNameLast"
        Me.txtNameLast.Size = New System.Drawing.Size(202, 20)
        Me.txtNameLast.TabIndex = 20
        '
        'Label185
        '
        Me.Label185.Location = New System.Drawing.Point(-3, 38)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(87, 22)
        Me.Label185.TabIndex = 36
        Me.Label185.Text = "First Name"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNameFirst
        '
        Me.txtNameFirst.BackColor = System.Drawing.Color.AliceBlue
        Me.txtNameFirst.Location = New System.Drawing.Point(85, 40)
        Me.txtNameFirst.MaxLength = 50
        Me.txtNameFirst.Name = "txtNameFirst"
        Me.txtNameFirst.Size = New System.Drawing.Size(202, 20)
        Me.txtNameFirst.TabIndex = 10
        '
        'lblStoreUnder
        '
        Me.lblStoreUnder.Location = New System.Drawing.Point(3, 177)
        Me.lblStoreUnder.Name = "lblStoreUnder"
        Me.lblStoreUnder.Size = New System.Drawing.Size(82, 31)
        Me.lblStoreUnder.TabIndex = 34
        Me.lblStoreUnder.Text = "Store Under"
        Me.lblStoreUnder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbMasterLocation
        '
        Me.cmbMasterLocation.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbMasterLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMasterLocation.Location = New System.Drawing.Point(85, 182)
        Me.cmbMasterLocation.MaxDropDownItems = 20
        Me.cmbMasterLocation.Name = "cmbMasterLocation"
        Me.cmbMasterLocation.Size = New System.Drawing.Size(125, 21)
        Me.cmbMasterLocation.TabIndex = 60
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(-2, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 34)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Displayed Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(44, 153)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(40, 16)
        Me.lblTitle.TabIndex = 4
        Me.lblTitle.Text = "Title"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cmbTitle
        '
        Me.cmbTitle.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTitle.Location = New System.Drawing.Point(85, 152)
        Me.cmbTitle.MaxDropDownItems = 20
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Size = New System.Drawing.Size(125, 21)
        Me.cmbTitle.TabIndex = 50
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(57, 125)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(27, 16)
        Me.Label100.TabIndex = 31
        Me.Label100.Text = "ID"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtDID
        '
        Me.txtDID.BackColor = System.Drawing.Color.AliceBlue
        Me.txtDID.Location = New System.Drawing.Point(85, 124)
        Me.txtDID.Name = "txtDID"
        Me.txtDID.Size = New System.Drawing.Size(97, 20)
        Me.txtDID.TabIndex = 40
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.AliceBlue
        Me.txtName.Location = New System.Drawing.Point(85, 96)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(202, 20)
        Me.txtName.TabIndex = 30
        '
        'gxAssigned_Locations
        '
        Me.gxAssigned_Locations.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxAssigned_Locations.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxAssigned_Locations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxAssigned_Locations.GroupByBoxVisible = False
        Me.gxAssigned_Locations.Location = New System.Drawing.Point(0, 16)
        Me.gxAssigned_Locations.Name = "gxAssigned_Locations"
        Me.gxAssigned_Locations.Size = New System.Drawing.Size(198, 219)
        Me.gxAssigned_Locations.TabIndex = 72
        '
        'buttLocationsAssigned_Options
        '
        Me.buttLocationsAssigned_Options.Location = New System.Drawing.Point(0, 1)
        Me.buttLocationsAssigned_Options.Name = "buttLocationsAssigned_Options"
        Me.buttLocationsAssigned_Options.Size = New System.Drawing.Size(42, 16)
        Me.buttLocationsAssigned_Options.TabIndex = 71
        Me.buttLocationsAssigned_Options.TabStop = False
        Me.buttLocationsAssigned_Options.Text = "..."
        Me.buttLocationsAssigned_Options.UseCompatibleTextRendering = True
        Me.buttLocationsAssigned_Options.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(198, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Location(s) Assigned"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.cbDefaultInvis)
        Me.Panel5.Controls.Add(Me.cbLanmenixUser)
        Me.Panel5.Controls.Add(Me.cbOpt_Accounting)
        Me.Panel5.Controls.Add(Me.Label105)
        Me.Panel5.Controls.Add(Me.Label104)
        Me.Panel5.Controls.Add(Me.cbInvis)
        Me.Panel5.Controls.Add(Me.cbBlockView)
        Me.Panel5.Controls.Add(Me.cbOpt_Operations)
        Me.Panel5.Controls.Add(Me.Label126)
        Me.Panel5.Controls.Add(Me.buttTechColor)
        Me.Panel5.Controls.Add(Me.Label103)
        Me.Panel5.Controls.Add(Me.txtID)
        Me.Panel5.Controls.Add(Me.Label130)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.Label89)
        Me.Panel5.Controls.Add(Me.Label97)
        Me.Panel5.Controls.Add(Me.txtNickName)
        Me.Panel5.Controls.Add(Me.txtHouse)
        Me.Panel5.Controls.Add(Me.Label96)
        Me.Panel5.Controls.Add(Me.buttCenter)
        Me.Panel5.Controls.Add(Me.Label179)
        Me.Panel5.Controls.Add(Me.Label180)
        Me.Panel5.Controls.Add(Me.Label189)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(507, 291)
        Me.Panel5.TabIndex = 33
        '
        'cbDefaultInvis
        '
        Me.cbDefaultInvis.AutoCheck = False
        Me.cbDefaultInvis.Location = New System.Drawing.Point(281, 45)
        Me.cbDefaultInvis.Name = "cbDefaultInvis"
        Me.cbDefaultInvis.Size = New System.Drawing.Size(152, 22)
        Me.cbDefaultInvis.TabIndex = 40
        Me.cbDefaultInvis.Text = "User is Invisible"
        '
        'cbLanmenixUser
        '
        Me.cbLanmenixUser.AutoCheck = False
        Me.cbLanmenixUser.AutoSize = True
        Me.cbLanmenixUser.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbLanmenixUser.Location = New System.Drawing.Point(32, 202)
        Me.cbLanmenixUser.Name = "cbLanmenixUser"
        Me.cbLanmenixUser.Size = New System.Drawing.Size(79, 17)
        Me.cbLanmenixUser.TabIndex = 39
        Me.cbLanmenixUser.Text = "Lanmenix User"
        Me.cbLanmenixUser.UseVisualStyleBackColor = True
        '
        'cbOpt_Accounting
        '
        Me.cbOpt_Accounting.Location = New System.Drawing.Point(281, 198)
        Me.cbOpt_Accounting.Name = "cbOpt_Accounting"
        Me.cbOpt_Accounting.Size = New System.Drawing.Size(212, 22)
        Me.cbOpt_Accounting.TabIndex = 36
        Me.cbOpt_Accounting.Text = "Opt in Accounting/Reports"
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(456, 144)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(188, 44)
        Me.Label105.TabIndex = 32
        Me.Label105.Text = "Invisible personnel will not show on anything."
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label105.Visible = False
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(459, 45)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(172, 76)
        Me.Label104.TabIndex = 31
        Me.Label104.Text = "Inactive personnel will not appear anywhere but the payroll and reporting section" & _
    "s."
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label104.Visible = False
        '
        'cbInvis
        '
        Me.cbInvis.AutoSize = True
        Me.cbInvis.Location = New System.Drawing.Point(510, 128)
        Me.cbInvis.Name = "cbInvis"
        Me.cbInvis.Size = New System.Drawing.Size(64, 17)
        Me.cbInvis.TabIndex = 30
        Me.cbInvis.Text = "Invisible"
        Me.cbInvis.UseVisualStyleBackColor = True
        Me.cbInvis.Visible = False
        '
        'cbBlockView
        '
        Me.cbBlockView.Location = New System.Drawing.Point(493, 28)
        Me.cbBlockView.Name = "cbBlockView"
        Me.cbBlockView.Size = New System.Drawing.Size(91, 22)
        Me.cbBlockView.TabIndex = 28
        Me.cbBlockView.Text = "Inactive"
        Me.cbBlockView.Visible = False
        '
        'cbOpt_Operations
        '
        Me.cbOpt_Operations.Location = New System.Drawing.Point(281, 109)
        Me.cbOpt_Operations.Name = "cbOpt_Operations"
        Me.cbOpt_Operations.Size = New System.Drawing.Size(152, 22)
        Me.cbOpt_Operations.TabIndex = 35
        Me.cbOpt_Operations.Text = "Opt in Operations"
        '
        'Label126
        '
        Me.Label126.Location = New System.Drawing.Point(8, 158)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(93, 32)
        Me.Label126.TabIndex = 34
        Me.Label126.Text = "Emp's Map Color"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'buttTechColor
        '
        Me.buttTechColor.Location = New System.Drawing.Point(107, 161)
        Me.buttTechColor.Name = "buttTechColor"
        Me.buttTechColor.Size = New System.Drawing.Size(143, 23)
        Me.buttTechColor.TabIndex = 33
        Me.buttTechColor.UseVisualStyleBackColor = True
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(5, 6)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(475, 18)
        Me.Label103.TabIndex = 30
        Me.Label103.Text = "General Settings"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtID
        '
        Me.txtID.BackColor = System.Drawing.Color.AliceBlue
        Me.txtID.Location = New System.Drawing.Point(29, 250)
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(223, 20)
        Me.txtID.TabIndex = 2
        Me.txtID.TabStop = False
        '
        'Label130
        '
        Me.Label130.ForeColor = System.Drawing.Color.DimGray
        Me.Label130.Location = New System.Drawing.Point(29, 271)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(223, 16)
        Me.Label130.TabIndex = 3
        Me.Label130.Text = " (can not be changed)"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(37, 234)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "System ID"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(36, 99)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(63, 16)
        Me.Label89.TabIndex = 21
        Me.Label89.Text = "House"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(16, 42)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(85, 59)
        Me.Label97.TabIndex = 29
        Me.Label97.Text = "Nickname Handle CallSign"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNickName
        '
        Me.txtNickName.BackColor = System.Drawing.Color.AliceBlue
        Me.txtNickName.Location = New System.Drawing.Point(107, 63)
        Me.txtNickName.Name = "txtNickName"
        Me.txtNickName.Size = New System.Drawing.Size(143, 20)
        Me.txtNickName.TabIndex = 1
        '
        'txtHouse
        '
        Me.txtHouse.BackColor = System.Drawing.Color.AliceBlue
        Me.txtHouse.Location = New System.Drawing.Point(107, 99)
        Me.txtHouse.Name = "txtHouse"
        Me.txtHouse.Size = New System.Drawing.Size(91, 20)
        Me.txtHouse.TabIndex = 20
        '
        'Label96
        '
        Me.Label96.Location = New System.Drawing.Point(36, 134)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(63, 16)
        Me.Label96.TabIndex = 27
        Me.Label96.Text = "Center"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'buttCenter
        '
        Me.buttCenter.Location = New System.Drawing.Point(107, 130)
        Me.buttCenter.Name = "buttCenter"
        Me.buttCenter.Size = New System.Drawing.Size(143, 23)
        Me.buttCenter.TabIndex = 26
        Me.buttCenter.UseVisualStyleBackColor = True
        '
        'Label179
        '
        Me.Label179.ForeColor = System.Drawing.Color.DimGray
        Me.Label179.Location = New System.Drawing.Point(275, 118)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(166, 67)
        Me.Label179.TabIndex = 37
        Me.Label179.Text = "User will be included on all Operational/Field sections.  Direct Calls, Mapping, " & _
    "etc.."
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label180
        '
        Me.Label180.ForeColor = System.Drawing.Color.DimGray
        Me.Label180.Location = New System.Drawing.Point(284, 206)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(165, 44)
        Me.Label180.TabIndex = 38
        Me.Label180.Text = "User will appear on all Reports."
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label189
        '
        Me.Label189.ForeColor = System.Drawing.Color.DimGray
        Me.Label189.Location = New System.Drawing.Point(283, 58)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(138, 44)
        Me.Label189.TabIndex = 41
        Me.Label189.Text = "Opt in one of the options below."
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpContact
        '
        Me.tpContact.BackColor = System.Drawing.Color.Gainsboro
        Me.tpContact.Controls.Add(Me.Panel10)
        Me.tpContact.Location = New System.Drawing.Point(4, 58)
        Me.tpContact.Name = "tpContact"
        Me.tpContact.Size = New System.Drawing.Size(507, 534)
        Me.tpContact.TabIndex = 3
        Me.tpContact.Text = "Contact && Paging"
        Me.tpContact.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.gbContactInfo)
        Me.Panel10.Controls.Add(Me.gbPaging)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(507, 534)
        Me.Panel10.TabIndex = 24
        '
        'gbContactInfo
        '
        Me.gbContactInfo.BackColor = System.Drawing.Color.White
        Me.gbContactInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gbContactInfo.Controls.Add(Me.Label56)
        Me.gbContactInfo.Controls.Add(Me.Label7)
        Me.gbContactInfo.Controls.Add(Me.txtWorkNum)
        Me.gbContactInfo.Controls.Add(Me.txtPerNum)
        Me.gbContactInfo.Controls.Add(Me.Label8)
        Me.gbContactInfo.Controls.Add(Me.txtHomeNum)
        Me.gbContactInfo.Controls.Add(Me.Label9)
        Me.gbContactInfo.Location = New System.Drawing.Point(0, 3)
        Me.gbContactInfo.Name = "gbContactInfo"
        Me.gbContactInfo.Size = New System.Drawing.Size(520, 107)
        Me.gbContactInfo.TabIndex = 15
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(167, 8)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(190, 18)
        Me.Label56.TabIndex = 19
        Me.Label56.Text = "Contact Information"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(90, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 16)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Work Cell"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtWorkNum
        '
        Me.txtWorkNum.BackColor = System.Drawing.Color.AliceBlue
        Me.txtWorkNum.Location = New System.Drawing.Point(218, 30)
        Me.txtWorkNum.Name = "txtWorkNum"
        Me.txtWorkNum.Size = New System.Drawing.Size(128, 20)
        Me.txtWorkNum.TabIndex = 0
        '
        'txtPerNum
        '
        Me.txtPerNum.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPerNum.Location = New System.Drawing.Point(218, 72)
        Me.txtPerNum.Name = "txtPerNum"
        Me.txtPerNum.Size = New System.Drawing.Size(128, 20)
        Me.txtPerNum.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(76, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Home Phone"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtHomeNum
        '
        Me.txtHomeNum.BackColor = System.Drawing.Color.AliceBlue
        Me.txtHomeNum.Location = New System.Drawing.Point(218, 51)
        Me.txtHomeNum.Name = "txtHomeNum"
        Me.txtHomeNum.Size = New System.Drawing.Size(128, 20)
        Me.txtHomeNum.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(61, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 16)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Personal Cell"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'gbPaging
        '
        Me.gbPaging.BackColor = System.Drawing.Color.White
        Me.gbPaging.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gbPaging.Controls.Add(Me.Label152)
        Me.gbPaging.Controls.Add(Me.buttHelpPulsarMobile)
        Me.gbPaging.Controls.Add(Me.Label79)
        Me.gbPaging.Controls.Add(Me.txtEmail)
        Me.gbPaging.Controls.Add(Me.buttPPVID)
        Me.gbPaging.Controls.Add(Me.Label10)
        Me.gbPaging.Controls.Add(Me.buttGPSHelp)
        Me.gbPaging.Controls.Add(Me.Label150)
        Me.gbPaging.Controls.Add(Me.Label101)
        Me.gbPaging.Controls.Add(Me.cbAlert_Outage)
        Me.gbPaging.Controls.Add(Me.cbAlert_Pulsar)
        Me.gbPaging.Controls.Add(Me.buttRemoveDevice)
        Me.gbPaging.Controls.Add(Me.buttAddDevice)
        Me.gbPaging.Controls.Add(Me.Label94)
        Me.gbPaging.Controls.Add(Me.cbBlockMessages)
        Me.gbPaging.Controls.Add(Me.cbBlockLS)
        Me.gbPaging.Controls.Add(Me.Label58)
        Me.gbPaging.Controls.Add(Me.cbBlockLP)
        Me.gbPaging.Controls.Add(Me.Label57)
        Me.gbPaging.Controls.Add(Me.cbBlockTech)
        Me.gbPaging.Controls.Add(Me.Label54)
        Me.gbPaging.Controls.Add(Me.txtPaging1)
        Me.gbPaging.Controls.Add(Me.cbPageA1Type)
        Me.gbPaging.Controls.Add(Me.cbPageAUsed1)
        Me.gbPaging.Controls.Add(Me.cbPageA4Type)
        Me.gbPaging.Controls.Add(Me.txtPaging2)
        Me.gbPaging.Controls.Add(Me.cbPageA3Type)
        Me.gbPaging.Controls.Add(Me.cbPageAUsed2)
        Me.gbPaging.Controls.Add(Me.cbPageA2Type)
        Me.gbPaging.Controls.Add(Me.txtPaging3)
        Me.gbPaging.Controls.Add(Me.Label18)
        Me.gbPaging.Controls.Add(Me.cbPageAUsed3)
        Me.gbPaging.Controls.Add(Me.Label17)
        Me.gbPaging.Controls.Add(Me.txtPaging4)
        Me.gbPaging.Controls.Add(Me.Label16)
        Me.gbPaging.Controls.Add(Me.cbPageAUsed4)
        Me.gbPaging.Controls.Add(Me.Label15)
        Me.gbPaging.Controls.Add(Me.Label1)
        Me.gbPaging.Controls.Add(Me.Label2)
        Me.gbPaging.Controls.Add(Me.cbGPS_Enable)
        Me.gbPaging.Controls.Add(Me.lvDevices)
        Me.gbPaging.Location = New System.Drawing.Point(0, 116)
        Me.gbPaging.Name = "gbPaging"
        Me.gbPaging.Size = New System.Drawing.Size(520, 438)
        Me.gbPaging.TabIndex = 16
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(199, 294)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(132, 13)
        Me.Label152.TabIndex = 90
        Me.Label152.Text = "**Moved to mobile app tab"
        '
        'buttHelpPulsarMobile
        '
        Me.buttHelpPulsarMobile.BackColor = System.Drawing.Color.White
        Me.buttHelpPulsarMobile.ForeColor = System.Drawing.Color.DodgerBlue
        Me.buttHelpPulsarMobile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttHelpPulsarMobile.Location = New System.Drawing.Point(179, 411)
        Me.buttHelpPulsarMobile.Name = "buttHelpPulsarMobile"
        Me.buttHelpPulsarMobile.Size = New System.Drawing.Size(163, 25)
        Me.buttHelpPulsarMobile.TabIndex = 89
        Me.buttHelpPulsarMobile.Text = "Pulsar Mobile Setup Guide"
        Me.buttHelpPulsarMobile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttHelpPulsarMobile.UseVisualStyleBackColor = False
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(169, 393)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(190, 18)
        Me.Label79.TabIndex = 88
        Me.Label79.Text = "Pulsar Mobile (BETA)"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.AliceBlue
        Me.txtEmail.Location = New System.Drawing.Point(243, 172)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(176, 20)
        Me.txtEmail.TabIndex = 8
        '
        'buttPPVID
        '
        Me.buttPPVID.Location = New System.Drawing.Point(385, 332)
        Me.buttPPVID.Name = "buttPPVID"
        Me.buttPPVID.Size = New System.Drawing.Size(104, 32)
        Me.buttPPVID.TabIndex = 86
        Me.buttPPVID.Text = "Set Progressive Platforms Vehicle ID"
        Me.buttPPVID.UseVisualStyleBackColor = True
        Me.buttPPVID.Visible = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(82, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(155, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Email Address"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'buttGPSHelp
        '
        Me.buttGPSHelp.BackColor = System.Drawing.Color.White
        Me.buttGPSHelp.ForeColor = System.Drawing.Color.DodgerBlue
        Me.buttGPSHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttGPSHelp.Location = New System.Drawing.Point(183, 332)
        Me.buttGPSHelp.Name = "buttGPSHelp"
        Me.buttGPSHelp.Size = New System.Drawing.Size(151, 53)
        Me.buttGPSHelp.TabIndex = 84
        Me.buttGPSHelp.Text = "GPS Setup Guide"
        Me.buttGPSHelp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttGPSHelp.UseVisualStyleBackColor = False
        '
        'Label150
        '
        Me.Label150.Location = New System.Drawing.Point(165, 272)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(190, 18)
        Me.Label150.TabIndex = 30
        Me.Label150.Text = "GPS"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(178, 132)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(190, 18)
        Me.Label101.TabIndex = 29
        Me.Label101.Text = "Email Notifications"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbAlert_Outage
        '
        Me.cbAlert_Outage.Location = New System.Drawing.Point(270, 151)
        Me.cbAlert_Outage.Name = "cbAlert_Outage"
        Me.cbAlert_Outage.Size = New System.Drawing.Size(205, 22)
        Me.cbAlert_Outage.TabIndex = 27
        Me.cbAlert_Outage.Text = "Signup for Outage Information"
        '
        'cbAlert_Pulsar
        '
        Me.cbAlert_Pulsar.AutoSize = True
        Me.cbAlert_Pulsar.Location = New System.Drawing.Point(64, 152)
        Me.cbAlert_Pulsar.Name = "cbAlert_Pulsar"
        Me.cbAlert_Pulsar.Size = New System.Drawing.Size(149, 17)
        Me.cbAlert_Pulsar.TabIndex = 28
        Me.cbAlert_Pulsar.Text = "Signup for Pulsar Updates"
        Me.cbAlert_Pulsar.UseVisualStyleBackColor = True
        '
        'buttRemoveDevice
        '
        Me.buttRemoveDevice.Enabled = False
        Me.buttRemoveDevice.ForeColor = System.Drawing.Color.Red
        Me.buttRemoveDevice.Location = New System.Drawing.Point(396, 370)
        Me.buttRemoveDevice.Name = "buttRemoveDevice"
        Me.buttRemoveDevice.Size = New System.Drawing.Size(23, 23)
        Me.buttRemoveDevice.TabIndex = 26
        Me.buttRemoveDevice.Text = "-"
        Me.buttRemoveDevice.UseCompatibleTextRendering = True
        Me.buttRemoveDevice.UseVisualStyleBackColor = True
        Me.buttRemoveDevice.Visible = False
        '
        'buttAddDevice
        '
        Me.buttAddDevice.ForeColor = System.Drawing.Color.Green
        Me.buttAddDevice.Location = New System.Drawing.Point(396, 348)
        Me.buttAddDevice.Name = "buttAddDevice"
        Me.buttAddDevice.Size = New System.Drawing.Size(23, 23)
        Me.buttAddDevice.TabIndex = 25
        Me.buttAddDevice.Text = "+"
        Me.buttAddDevice.UseCompatibleTextRendering = True
        Me.buttAddDevice.UseVisualStyleBackColor = True
        Me.buttAddDevice.Visible = False
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(167, 271)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(190, 18)
        Me.Label94.TabIndex = 23
        Me.Label94.Text = "Devices"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label94.Visible = False
        '
        'cbBlockMessages
        '
        Me.cbBlockMessages.Location = New System.Drawing.Point(261, 242)
        Me.cbBlockMessages.Name = "cbBlockMessages"
        Me.cbBlockMessages.Size = New System.Drawing.Size(144, 20)
        Me.cbBlockMessages.TabIndex = 22
        Me.cbBlockMessages.Text = "Block Messages"
        '
        'cbBlockLS
        '
        Me.cbBlockLS.Location = New System.Drawing.Point(261, 220)
        Me.cbBlockLS.Name = "cbBlockLS"
        Me.cbBlockLS.Size = New System.Drawing.Size(144, 20)
        Me.cbBlockLS.TabIndex = 2
        Me.cbBlockLS.Text = "Block Locksmith Calls"
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(170, 198)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(190, 18)
        Me.Label58.TabIndex = 21
        Me.Label58.Text = "Paging Blocks"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbBlockLP
        '
        Me.cbBlockLP.Location = New System.Drawing.Point(125, 242)
        Me.cbBlockLP.Name = "cbBlockLP"
        Me.cbBlockLP.Size = New System.Drawing.Size(154, 20)
        Me.cbBlockLP.TabIndex = 1
        Me.cbBlockLP.Text = "Block Lock Picks"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(170, 3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(190, 18)
        Me.Label57.TabIndex = 20
        Me.Label57.Text = "Email Paging"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbBlockTech
        '
        Me.cbBlockTech.Location = New System.Drawing.Point(125, 220)
        Me.cbBlockTech.Name = "cbBlockTech"
        Me.cbBlockTech.Size = New System.Drawing.Size(130, 20)
        Me.cbBlockTech.TabIndex = 0
        Me.cbBlockTech.Text = "Block Tech Calls"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(414, 3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(89, 35)
        Me.Label54.TabIndex = 18
        Me.Label54.Text = "Compressed"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label54.Visible = False
        '
        'txtPaging1
        '
        Me.txtPaging1.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPaging1.Enabled = False
        Me.txtPaging1.Location = New System.Drawing.Point(146, 37)
        Me.txtPaging1.Name = "txtPaging1"
        Me.txtPaging1.Size = New System.Drawing.Size(200, 20)
        Me.txtPaging1.TabIndex = 0
        '
        'cbPageA1Type
        '
        Me.cbPageA1Type.Location = New System.Drawing.Point(403, 41)
        Me.cbPageA1Type.Name = "cbPageA1Type"
        Me.cbPageA1Type.Size = New System.Drawing.Size(16, 16)
        Me.cbPageA1Type.TabIndex = 17
        Me.cbPageA1Type.Visible = False
        '
        'cbPageAUsed1
        '
        Me.cbPageAUsed1.Location = New System.Drawing.Point(364, 41)
        Me.cbPageAUsed1.Name = "cbPageAUsed1"
        Me.cbPageAUsed1.Size = New System.Drawing.Size(16, 16)
        Me.cbPageAUsed1.TabIndex = 1
        '
        'cbPageA4Type
        '
        Me.cbPageA4Type.Location = New System.Drawing.Point(403, 111)
        Me.cbPageA4Type.Name = "cbPageA4Type"
        Me.cbPageA4Type.Size = New System.Drawing.Size(16, 16)
        Me.cbPageA4Type.TabIndex = 16
        Me.cbPageA4Type.Visible = False
        '
        'txtPaging2
        '
        Me.txtPaging2.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPaging2.Enabled = False
        Me.txtPaging2.Location = New System.Drawing.Point(146, 58)
        Me.txtPaging2.Name = "txtPaging2"
        Me.txtPaging2.Size = New System.Drawing.Size(200, 20)
        Me.txtPaging2.TabIndex = 2
        '
        'cbPageA3Type
        '
        Me.cbPageA3Type.Location = New System.Drawing.Point(403, 83)
        Me.cbPageA3Type.Name = "cbPageA3Type"
        Me.cbPageA3Type.Size = New System.Drawing.Size(16, 16)
        Me.cbPageA3Type.TabIndex = 15
        Me.cbPageA3Type.Visible = False
        '
        'cbPageAUsed2
        '
        Me.cbPageAUsed2.Location = New System.Drawing.Point(364, 62)
        Me.cbPageAUsed2.Name = "cbPageAUsed2"
        Me.cbPageAUsed2.Size = New System.Drawing.Size(16, 16)
        Me.cbPageAUsed2.TabIndex = 3
        '
        'cbPageA2Type
        '
        Me.cbPageA2Type.Location = New System.Drawing.Point(403, 62)
        Me.cbPageA2Type.Name = "cbPageA2Type"
        Me.cbPageA2Type.Size = New System.Drawing.Size(16, 16)
        Me.cbPageA2Type.TabIndex = 14
        Me.cbPageA2Type.Visible = False
        '
        'txtPaging3
        '
        Me.txtPaging3.BackColor = System.Drawing.Color.AliceBlue
        Me.txtPaging3.Enabled = False
        Me.txtPaging3.Location = New System.Drawing.Point(146, 79)
        Me.txtPaging3.Name = "txtPaging3"
        Me.txtPaging3.Size = New System.Drawing.Size(200, 20)
        Me.txtPaging3.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(44, 109)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "(backup) 4"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cbPageAUsed3
        '
        Me.cbPageAUsed3.Location = New System.Drawing.Point(364, 83)
        Me.cbPageAUsed3.Name = "cbPageAUsed3"
        Me.cbPageAUsed3.Size = New System.Drawing.Size(16, 16)
        Me.cbPageAUsed3.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(122, 83)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 16)
        Me.Label17.TabIndex = 12
        Me.Label17.Text = "3)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtPaging4
        '
        Me.txtPaging4.BackColor = System.Drawing.Color.Linen
        Me.txtPaging4.Enabled = False
        Me.txtPaging4.Location = New System.Drawing.Point(146, 107)
        Me.txtPaging4.Name = "txtPaging4"
        Me.txtPaging4.Size = New System.Drawing.Size(200, 20)
        Me.txtPaging4.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(122, 62)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 16)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "2)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cbPageAUsed4
        '
        Me.cbPageAUsed4.Location = New System.Drawing.Point(364, 111)
        Me.cbPageAUsed4.Name = "cbPageAUsed4"
        Me.cbPageAUsed4.Size = New System.Drawing.Size(16, 16)
        Me.cbPageAUsed4.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(122, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 16)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "1)"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(170, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Email Address"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(350, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "active"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbGPS_Enable
        '
        Me.cbGPS_Enable.AutoSize = True
        Me.cbGPS_Enable.Location = New System.Drawing.Point(370, 296)
        Me.cbGPS_Enable.Name = "cbGPS_Enable"
        Me.cbGPS_Enable.Size = New System.Drawing.Size(90, 17)
        Me.cbGPS_Enable.TabIndex = 87
        Me.cbGPS_Enable.Text = "Activate GPS"
        Me.cbGPS_Enable.UseVisualStyleBackColor = True

    End Sub

End Class
