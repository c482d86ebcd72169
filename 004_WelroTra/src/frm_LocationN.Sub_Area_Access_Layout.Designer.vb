Partial Class frm_LocationN
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.SplitContainer3.Panel1.Controls.Add(Me.Sub_Area__gxAreas)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label286)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Panel5)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Panel6)
        Me.SplitContainer3.Size = New System.Drawing.Size(1490, 815)
        Me.SplitContainer3.SplitterDistance = 1006
        Me.SplitContainer3.SplitterWidth = 6
        Me.SplitContainer3.TabIndex = 87
        '
        'Sub_Area__gxAreas
        '
        Me.Sub_Area__gxAreas.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.Sub_Area__gxAreas.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.Sub_Area__gxAreas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Sub_Area__gxAreas.Location = New System.Drawing.Point(0, 20)
        Me.Sub_Area__gxAreas.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__gxAreas.Name = "Sub_Area__gxAreas"
        Me.Sub_Area__gxAreas.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.Sub_Area__gxAreas.Size = New System.Drawing.Size(1006, 795)
        Me.Sub_Area__gxAreas.TabIndex = 42
        '
        'Label286
        '
        Me.Label286.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label286.Location = New System.Drawing.Point(0, 0)
        Me.Label286.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(1006, 20)
        Me.Label286.TabIndex = 41
        Me.Label286.Text = "   Areas"
        Me.Label286.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Sub_Area__cbQuickAdd)
        Me.Panel5.Controls.Add(Me.gbAreaDetails)
        Me.Panel5.Controls.Add(Me.Sub_Area__txtAreaName)
        Me.Panel5.Controls.Add(Me.buttHelpSubAreas)
        Me.Panel5.Controls.Add(Me.Sub_Area__buttExport_Excel)
        Me.Panel5.Controls.Add(Me.Label82)
        Me.Panel5.Controls.Add(Me.Sub_Area__txtStateI)
        Me.Panel5.Controls.Add(Me.Label77)
        Me.Panel5.Controls.Add(Me.Label79)
        Me.Panel5.Controls.Add(Me.Sub_Area__txtMessage)
        Me.Panel5.Controls.Add(Me.Sub_Area__buttDeleteArea)
        Me.Panel5.Controls.Add(Me.Sub_Area__buttAddNewArea)
        Me.Panel5.Controls.Add(Me.Sub_Area__buttSaveArea)
        Me.Panel5.Location = New System.Drawing.Point(4, 8)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(697, 235)
        Me.Panel5.TabIndex = 86
        '
        'Sub_Area__cbQuickAdd
        '
        Me.Sub_Area__cbQuickAdd.AutoSize = True
        Me.Sub_Area__cbQuickAdd.Location = New System.Drawing.Point(552, 9)
        Me.Sub_Area__cbQuickAdd.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__cbQuickAdd.Name = "Sub_Area__cbQuickAdd"
        Me.Sub_Area__cbQuickAdd.Size = New System.Drawing.Size(108, 24)
        Me.Sub_Area__cbQuickAdd.TabIndex = 85
        Me.Sub_Area__cbQuickAdd.Text = "Quick Add"
        Me.Sub_Area__cbQuickAdd.UseVisualStyleBackColor = True
        '
        'gbAreaDetails
        '
        Me.gbAreaDetails.Enabled = False
        Me.gbAreaDetails.Location = New System.Drawing.Point(51, 8)
        Me.gbAreaDetails.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbAreaDetails.Name = "gbAreaDetails"
        Me.gbAreaDetails.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbAreaDetails.Size = New System.Drawing.Size(216, 23)
        Me.gbAreaDetails.TabIndex = 44
        Me.gbAreaDetails.TabStop = False
        Me.gbAreaDetails.Text = "Area Details"
        '
        'Sub_Area__txtAreaName
        '
        Me.Sub_Area__txtAreaName.Location = New System.Drawing.Point(4, 60)
        Me.Sub_Area__txtAreaName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__txtAreaName.Name = "Sub_Area__txtAreaName"
        Me.Sub_Area__txtAreaName.Size = New System.Drawing.Size(392, 26)
        Me.Sub_Area__txtAreaName.TabIndex = 0
        '
        'buttHelpSubAreas
        '
        Me.buttHelpSubAreas.BackColor = System.Drawing.Color.White
        Me.buttHelpSubAreas.ForeColor = System.Drawing.Color.DodgerBlue
        Me.buttHelpSubAreas.Image = My.Resources.Resources.help2
        Me.buttHelpSubAreas.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttHelpSubAreas.Location = New System.Drawing.Point(609, 63)
        Me.buttHelpSubAreas.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttHelpSubAreas.Name = "buttHelpSubAreas"
        Me.buttHelpSubAreas.Size = New System.Drawing.Size(80, 97)
        Me.buttHelpSubAreas.TabIndex = 84
        Me.buttHelpSubAreas.Text = "Need Help?"
        Me.buttHelpSubAreas.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ttCallShow.SetToolTip(Me.buttHelpSubAreas, "Left click full screen | Right click for strip")
        Me.buttHelpSubAreas.UseVisualStyleBackColor = False
        '
        'Sub_Area__buttExport_Excel
        '
        Me.Sub_Area__buttExport_Excel.Image = My.Resources.Resources.excel
        Me.Sub_Area__buttExport_Excel.Location = New System.Drawing.Point(626, 169)
        Me.Sub_Area__buttExport_Excel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__buttExport_Excel.Name = "Sub_Area__buttExport_Excel"
        Me.Sub_Area__buttExport_Excel.Size = New System.Drawing.Size(63, 54)
        Me.Sub_Area__buttExport_Excel.TabIndex = 65
        Me.Sub_Area__buttExport_Excel.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(16, 35)
        Me.Label82.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(108, 25)
        Me.Label82.TabIndex = 52
        Me.Label82.Text = "Area Name"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Sub_Area__txtStateI
        '
        Me.Sub_Area__txtStateI.Location = New System.Drawing.Point(424, 60)
        Me.Sub_Area__txtStateI.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__txtStateI.MaxLength = 10
        Me.Sub_Area__txtStateI.Name = "Sub_Area__txtStateI"
        Me.Sub_Area__txtStateI.Size = New System.Drawing.Size(96, 26)
        Me.Sub_Area__txtStateI.TabIndex = 2
        Me.Sub_Area__txtStateI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(429, 35)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(96, 25)
        Me.Label77.TabIndex = 62
        Me.Label77.Text = "State Initials"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(9, 95)
        Me.Label79.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(158, 25)
        Me.Label79.TabIndex = 58
        Me.Label79.Text = "Note to dispatch"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Sub_Area__txtMessage
        '
        Me.Sub_Area__txtMessage.Location = New System.Drawing.Point(4, 123)
        Me.Sub_Area__txtMessage.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__txtMessage.Multiline = True
        Me.Sub_Area__txtMessage.Name = "Sub_Area__txtMessage"
        Me.Sub_Area__txtMessage.Size = New System.Drawing.Size(392, 96)
        Me.Sub_Area__txtMessage.TabIndex = 3
        '
        'Sub_Area__buttDeleteArea
        '
        Me.Sub_Area__buttDeleteArea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sub_Area__buttDeleteArea.ForeColor = System.Drawing.Color.Red
        Me.Sub_Area__buttDeleteArea.Location = New System.Drawing.Point(450, 186)
        Me.Sub_Area__buttDeleteArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__buttDeleteArea.Name = "Sub_Area__buttDeleteArea"
        Me.Sub_Area__buttDeleteArea.Size = New System.Drawing.Size(132, 32)
        Me.Sub_Area__buttDeleteArea.TabIndex = 50
        Me.Sub_Area__buttDeleteArea.TabStop = False
        Me.Sub_Area__buttDeleteArea.Text = "Delete Area"
        Me.Sub_Area__buttDeleteArea.UseCompatibleTextRendering = True
        '
        'Sub_Area__buttAddNewArea
        '
        Me.Sub_Area__buttAddNewArea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sub_Area__buttAddNewArea.ForeColor = System.Drawing.Color.Green
        Me.Sub_Area__buttAddNewArea.Location = New System.Drawing.Point(450, 106)
        Me.Sub_Area__buttAddNewArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__buttAddNewArea.Name = "Sub_Area__buttAddNewArea"
        Me.Sub_Area__buttAddNewArea.Size = New System.Drawing.Size(132, 32)
        Me.Sub_Area__buttAddNewArea.TabIndex = 6
        Me.Sub_Area__buttAddNewArea.Text = "Add New Area"
        Me.Sub_Area__buttAddNewArea.UseCompatibleTextRendering = True
        '
        'Sub_Area__buttSaveArea
        '
        Me.Sub_Area__buttSaveArea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sub_Area__buttSaveArea.ForeColor = System.Drawing.Color.ForestGreen
        Me.Sub_Area__buttSaveArea.Location = New System.Drawing.Point(450, 146)
        Me.Sub_Area__buttSaveArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__buttSaveArea.Name = "Sub_Area__buttSaveArea"
        Me.Sub_Area__buttSaveArea.Size = New System.Drawing.Size(132, 32)
        Me.Sub_Area__buttSaveArea.TabIndex = 7
        Me.Sub_Area__buttSaveArea.Text = "Update Area"
        Me.Sub_Area__buttSaveArea.UseCompatibleTextRendering = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Label45)
        Me.Panel6.Controls.Add(Me.Label43)
        Me.Panel6.Controls.Add(Me.Label42)
        Me.Panel6.Controls.Add(Me.Sub_Area__txtTax_Rate)
        Me.Panel6.Controls.Add(Me.Sub_Area__txtTaxArea)
        Me.Panel6.Controls.Add(Me.buttImport)
        Me.Panel6.Controls.Add(Me.TextBox6)
        Me.Panel6.Controls.Add(Me.TextBox7)
        Me.Panel6.Controls.Add(Me.TextBox8)
        Me.Panel6.Controls.Add(Me.TextBox9)
        Me.Panel6.Controls.Add(Me.TextBox10)
        Me.Panel6.Controls.Add(Me.Label159)
        Me.Panel6.Controls.Add(Me.Label75)
        Me.Panel6.Controls.Add(Me.Label158)
        Me.Panel6.Controls.Add(Me.cbNOEDU)
        Me.Panel6.Controls.Add(Me.ListView1)
        Me.Panel6.Controls.Add(Me.txtNoCoverMsg)
        Me.Panel6.Controls.Add(Me.Label157)
        Me.Panel6.Controls.Add(Me.Label156)
        Me.Panel6.Controls.Add(Me.Label155)
        Me.Panel6.Controls.Add(Me.Label154)
        Me.Panel6.Controls.Add(Me.Label153)
        Me.Panel6.Controls.Add(Me.Label152)
        Me.Panel6.Controls.Add(Me.TextBox4)
        Me.Panel6.Controls.Add(Me.TextBox5)
        Me.Panel6.Controls.Add(Me.TextBox3)
        Me.Panel6.Controls.Add(Me.TextBox2)
        Me.Panel6.Controls.Add(Me.TextBox1)
        Me.Panel6.Controls.Add(Me.Label151)
        Me.Panel6.Controls.Add(Me.GroupBox11)
        Me.Panel6.Controls.Add(Me.Sub_Area__txtDayC)
        Me.Panel6.Controls.Add(Me.Label81)
        Me.Panel6.Controls.Add(Me.Sub_Area__cbCoverage)
        Me.Panel6.Controls.Add(Me.Label78)
        Me.Panel6.Controls.Add(Me.Label44)
        Me.Panel6.Location = New System.Drawing.Point(4, 254)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(697, 549)
        Me.Panel6.TabIndex = 87
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(70, 300)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(225, 52)
        Me.Label45.TabIndex = 90
        Me.Label45.Text = "Tax TIP:  Select mulitpule areas and right click."
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(50, 218)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(96, 25)
        Me.Label43.TabIndex = 88
        Me.Label43.Text = "Tax Rate"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(50, 166)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(96, 25)
        Me.Label42.TabIndex = 87
        Me.Label42.Text = "Tax Area"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sub_Area__txtTax_Rate
        '
        Me.Sub_Area__txtTax_Rate.Location = New System.Drawing.Point(159, 217)
        Me.Sub_Area__txtTax_Rate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__txtTax_Rate.Name = "Sub_Area__txtTax_Rate"
        Me.Sub_Area__txtTax_Rate.Size = New System.Drawing.Size(67, 26)
        Me.Sub_Area__txtTax_Rate.TabIndex = 86
        '
        'Sub_Area__txtTaxArea
        '
        Me.Sub_Area__txtTaxArea.Location = New System.Drawing.Point(159, 163)
        Me.Sub_Area__txtTaxArea.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__txtTaxArea.MaxLength = 40
        Me.Sub_Area__txtTaxArea.Name = "Sub_Area__txtTaxArea"
        Me.Sub_Area__txtTaxArea.Size = New System.Drawing.Size(148, 26)
        Me.Sub_Area__txtTaxArea.TabIndex = 85
        '
        'buttImport
        '
        Me.buttImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttImport.Location = New System.Drawing.Point(450, 9)
        Me.buttImport.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttImport.Name = "buttImport"
        Me.buttImport.Size = New System.Drawing.Size(132, 32)
        Me.buttImport.TabIndex = 84
        Me.buttImport.Text = "Import"
        Me.buttImport.UseCompatibleTextRendering = True
        Me.buttImport.Visible = False
        '
        'TextBox6
        '
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(552, 168)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(85, 26)
        Me.TextBox6.TabIndex = 83
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox6.Visible = False
        '
        'TextBox7
        '
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New System.Drawing.Point(552, 138)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(85, 26)
        Me.TextBox7.TabIndex = 82
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox7.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.Enabled = False
        Me.TextBox8.Location = New System.Drawing.Point(552, 109)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(85, 26)
        Me.TextBox8.TabIndex = 81
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox8.Visible = False
        '
        'TextBox9
        '
        Me.TextBox9.Enabled = False
        Me.TextBox9.Location = New System.Drawing.Point(552, 80)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(85, 26)
        Me.TextBox9.TabIndex = 80
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox9.Visible = False
        '
        'TextBox10
        '
        Me.TextBox10.Enabled = False
        Me.TextBox10.Location = New System.Drawing.Point(552, 51)
        Me.TextBox10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(85, 26)
        Me.TextBox10.TabIndex = 78
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox10.Visible = False
        '
        'Label159
        '
        Me.Label159.Enabled = False
        Me.Label159.Location = New System.Drawing.Point(554, 8)
        Me.Label159.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(86, 43)
        Me.Label159.TabIndex = 79
        Me.Label159.Text = "Additional ETA"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label159.Visible = False
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(368, 252)
        Me.Label75.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(321, 283)
        Me.Label75.TabIndex = 45
        Me.Label75.Text = "If an area is listed and not covered in your coverage please do not Delete that ar" & _
    "ea.  Mark it as ""Do Not Cover"""
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label158
        '
        Me.Label158.Enabled = False
        Me.Label158.Location = New System.Drawing.Point(76, 385)
        Me.Label158.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(98, 54)
        Me.Label158.TabIndex = 77
        Me.Label158.Text = "Services Provided"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label158.Visible = False
        '
        'cbNOEDU
        '
        Me.cbNOEDU.AutoSize = True
        Me.cbNOEDU.Enabled = False
        Me.cbNOEDU.Location = New System.Drawing.Point(405, 222)
        Me.cbNOEDU.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbNOEDU.Name = "cbNOEDU"
        Me.cbNOEDU.Size = New System.Drawing.Size(201, 24)
        Me.cbNOEDU.TabIndex = 76
        Me.cbNOEDU.Text = "Can NOT Accept EDUs"
        Me.cbNOEDU.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.Enabled = False
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(184, 380)
        Me.ListView1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(192, 272)
        Me.ListView1.TabIndex = 75
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        Me.ListView1.Visible = False
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Service"
        Me.ColumnHeader1.Width = 124
        '
        'txtNoCoverMsg
        '
        Me.txtNoCoverMsg.Enabled = False
        Me.txtNoCoverMsg.Location = New System.Drawing.Point(152, 471)
        Me.txtNoCoverMsg.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNoCoverMsg.Name = "txtNoCoverMsg"
        Me.txtNoCoverMsg.ReadOnly = True
        Me.txtNoCoverMsg.Size = New System.Drawing.Size(205, 26)
        Me.txtNoCoverMsg.TabIndex = 73
        Me.txtNoCoverMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtNoCoverMsg.Visible = False
        '
        'Label157
        '
        Me.Label157.Enabled = False
        Me.Label157.Location = New System.Drawing.Point(-2, 458)
        Me.Label157.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(142, 54)
        Me.Label157.TabIndex = 74
        Me.Label157.Text = "Do Not Cover Message"
        Me.Label157.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label157.Visible = False
        '
        'Label156
        '
        Me.Label156.Enabled = False
        Me.Label156.Location = New System.Drawing.Point(412, 169)
        Me.Label156.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(50, 25)
        Me.Label156.TabIndex = 72
        Me.Label156.Text = "TC 5"
        Me.Label156.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label156.Visible = False
        '
        'Label155
        '
        Me.Label155.Enabled = False
        Me.Label155.Location = New System.Drawing.Point(412, 140)
        Me.Label155.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(50, 25)
        Me.Label155.TabIndex = 71
        Me.Label155.Text = "TC 4"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label155.Visible = False
        '
        'Label154
        '
        Me.Label154.Enabled = False
        Me.Label154.Location = New System.Drawing.Point(412, 111)
        Me.Label154.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(50, 25)
        Me.Label154.TabIndex = 70
        Me.Label154.Text = "TC 3"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label154.Visible = False
        '
        'Label153
        '
        Me.Label153.Enabled = False
        Me.Label153.Location = New System.Drawing.Point(412, 82)
        Me.Label153.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(50, 25)
        Me.Label153.TabIndex = 69
        Me.Label153.Text = "TC 2"
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label153.Visible = False
        '
        'Label152
        '
        Me.Label152.Enabled = False
        Me.Label152.Location = New System.Drawing.Point(412, 52)
        Me.Label152.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(50, 25)
        Me.Label152.TabIndex = 68
        Me.Label152.Text = "TC 1"
        Me.Label152.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label152.Visible = False
        '
        'TextBox4
        '
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(466, 168)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(85, 26)
        Me.TextBox4.TabIndex = 67
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox4.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Enabled = False
        Me.TextBox5.Location = New System.Drawing.Point(466, 138)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(85, 26)
        Me.TextBox5.TabIndex = 66
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox5.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(466, 109)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(85, 26)
        Me.TextBox3.TabIndex = 65
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox3.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(466, 80)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(85, 26)
        Me.TextBox2.TabIndex = 64
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(466, 51)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(85, 26)
        Me.TextBox1.TabIndex = 62
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1.Visible = False
        '
        'Label151
        '
        Me.Label151.Enabled = False
        Me.Label151.Location = New System.Drawing.Point(452, 2)
        Me.Label151.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(110, 49)
        Me.Label151.TabIndex = 63
        Me.Label151.Text = "Additional Charge"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label151.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Enabled = False
        Me.GroupBox11.Location = New System.Drawing.Point(51, 8)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox11.Size = New System.Drawing.Size(216, 23)
        Me.GroupBox11.TabIndex = 61
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Pricing && Coverage"
        '
        'Sub_Area__txtDayC
        '
        Me.Sub_Area__txtDayC.Location = New System.Drawing.Point(159, 49)
        Me.Sub_Area__txtDayC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__txtDayC.Name = "Sub_Area__txtDayC"
        Me.Sub_Area__txtDayC.Size = New System.Drawing.Size(85, 26)
        Me.Sub_Area__txtDayC.TabIndex = 4
        Me.Sub_Area__txtDayC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(6, 51)
        Me.Label81.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(142, 25)
        Me.Label81.TabIndex = 54
        Me.Label81.Text = "Additional Charge"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Sub_Area__cbCoverage
        '
        Me.Sub_Area__cbCoverage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sub_Area__cbCoverage.Items.AddRange(New Object() {"Cover", "Day Only", "Night Only", "Do Not Cover", "Ask If Able", "NO RC / Cash Only", "Message", "No Cover Message"})
        Me.Sub_Area__cbCoverage.Location = New System.Drawing.Point(159, 103)
        Me.Sub_Area__cbCoverage.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__cbCoverage.Name = "Sub_Area__cbCoverage"
        Me.Sub_Area__cbCoverage.Size = New System.Drawing.Size(192, 28)
        Me.Sub_Area__cbCoverage.TabIndex = 5
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(50, 105)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(96, 25)
        Me.Label78.TabIndex = 60
        Me.Label78.Text = "Coverage"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.ForeColor = System.Drawing.Color.DimGray
        Me.Label44.Location = New System.Drawing.Point(154, 245)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(141, 46)
        Me.Label44.TabIndex = 89
        Me.Label44.Text = "*Only the amount, ex. 6.859"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(1300, 582)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(106, 25)
        Me.Label76.TabIndex = 64
        Me.Label76.Text = "Select Zone"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label76.Visible = False
        '
        'Sub_Area__txtZone
        '
        Me.Sub_Area__txtZone.Enabled = False
        Me.Sub_Area__txtZone.Location = New System.Drawing.Point(1299, 606)
        Me.Sub_Area__txtZone.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__txtZone.Name = "Sub_Area__txtZone"
        Me.Sub_Area__txtZone.Size = New System.Drawing.Size(106, 26)
        Me.Sub_Area__txtZone.TabIndex = 63
        Me.Sub_Area__txtZone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Sub_Area__txtZone.Visible = False
        '
        'Label80
        '
        Me.Label80.Enabled = False
        Me.Label80.Location = New System.Drawing.Point(1311, 642)
        Me.Label80.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(96, 25)
        Me.Label80.TabIndex = 56
        Me.Label80.Text = "Night Price"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label80.Visible = False
        '
        'Sub_Area__txtNightC
        '
        Me.Sub_Area__txtNightC.Enabled = False
        Me.Sub_Area__txtNightC.Location = New System.Drawing.Point(1299, 666)
        Me.Sub_Area__txtNightC.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Sub_Area__txtNightC.Name = "Sub_Area__txtNightC"
        Me.Sub_Area__txtNightC.Size = New System.Drawing.Size(106, 26)
        Me.Sub_Area__txtNightC.TabIndex = 55
        Me.Sub_Area__txtNightC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Sub_Area__txtNightC.Visible = False
        '
        'tpEmailAlerts
        '
        Me.tpEmailAlerts.BackColor = System.Drawing.Color.Gainsboro
        Me.tpEmailAlerts.Controls.Add(Me.Panel11)
        Me.tpEmailAlerts.Controls.Add(Me.Panel10)
        Me.tpEmailAlerts.Controls.Add(Me.Panel9)
        Me.tpEmailAlerts.Location = New System.Drawing.Point(4, 49)
        Me.tpEmailAlerts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpEmailAlerts.Name = "tpEmailAlerts"
        Me.tpEmailAlerts.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpEmailAlerts.Size = New System.Drawing.Size(1498, 790)
        Me.tpEmailAlerts.TabIndex = 5
        Me.tpEmailAlerts.Text = "Email Alerts"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.buttSubmitAlert)
        Me.Panel11.Controls.Add(Me.txtAlertNote)
        Me.Panel11.Location = New System.Drawing.Point(378, 358)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1105, 441)
        Me.Panel11.TabIndex = 88
        '
        'buttSubmitAlert
        '
        Me.buttSubmitAlert.Location = New System.Drawing.Point(140, 48)
        Me.buttSubmitAlert.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSubmitAlert.Name = "buttSubmitAlert"
        Me.buttSubmitAlert.Size = New System.Drawing.Size(334, 126)
        Me.buttSubmitAlert.TabIndex = 52
        Me.buttSubmitAlert.Text = "Is there an Alert you would like to have?  Click here and submit it for review."
        Me.buttSubmitAlert.UseVisualStyleBackColor = True
        '
        'txtAlertNote
        '
        Me.txtAlertNote.Location = New System.Drawing.Point(483, 48)
        Me.txtAlertNote.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAlertNote.Multiline = True
        Me.txtAlertNote.Name = "txtAlertNote"
        Me.txtAlertNote.Size = New System.Drawing.Size(516, 333)
        Me.txtAlertNote.TabIndex = 53
        Me.txtAlertNote.Visible = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.GroupBox10)
        Me.Panel10.Controls.Add(Me.CheckBox1)
        Me.Panel10.Controls.Add(Me.CheckBox2)
        Me.Panel10.Controls.Add(Me.CheckBox4)
        Me.Panel10.Location = New System.Drawing.Point(378, 5)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1105, 342)
        Me.Panel10.TabIndex = 87
        '
        'GroupBox10
        '
        Me.GroupBox10.Location = New System.Drawing.Point(33, 32)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox10.Size = New System.Drawing.Size(200, 23)
        Me.GroupBox10.TabIndex = 48
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Email Notifications"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Location = New System.Drawing.Point(46, 118)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(299, 24)
        Me.CheckBox1.TabIndex = 49
        Me.CheckBox1.Text = "Alert me when...  My goose is cooked."
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Location = New System.Drawing.Point(46, 146)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(219, 24)
        Me.CheckBox2.TabIndex = 50
        Me.CheckBox2.Text = "Alert me when...  ???????"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Enabled = False
        Me.CheckBox4.Location = New System.Drawing.Point(46, 60)
        Me.CheckBox4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(242, 24)
        Me.CheckBox4.TabIndex = 51
        Me.CheckBox4.Text = "I want to see...  New Updates"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.GroupBox9)
        Me.Panel9.Controls.Add(Me.lvEmailAlerts)
        Me.Panel9.Controls.Add(Me.Label148)
        Me.Panel9.Location = New System.Drawing.Point(4, 5)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(362, 795)
        Me.Panel9.TabIndex = 86
        '
        'GroupBox9
        '
        Me.GroupBox9.Location = New System.Drawing.Point(30, 32)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox9.Size = New System.Drawing.Size(200, 23)
        Me.GroupBox9.TabIndex = 14
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Emails"
        '
        'lvEmailAlerts
        '
        Me.lvEmailAlerts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chEmailAlerts})
        Me.lvEmailAlerts.FullRowSelect = True
        Me.lvEmailAlerts.GridLines = True
        Me.lvEmailAlerts.HideSelection = False
        Me.lvEmailAlerts.LabelEdit = True
        Me.lvEmailAlerts.Location = New System.Drawing.Point(18, 60)
        Me.lvEmailAlerts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvEmailAlerts.Name = "lvEmailAlerts"
        Me.lvEmailAlerts.Size = New System.Drawing.Size(310, 392)
        Me.lvEmailAlerts.TabIndex = 5
        Me.lvEmailAlerts.UseCompatibleStateImageBehavior = False
        Me.lvEmailAlerts.View = System.Windows.Forms.View.Details
        '
        'chEmailAlerts
        '
        Me.chEmailAlerts.Text = "Email Address"
        Me.chEmailAlerts.Width = 173
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(44, 455)
        Me.Label148.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(243, 20)
        Me.Label148.TabIndex = 47
        Me.Label148.Text = "***Right click to make changes***"
        '
        'tpAccess
        '
        Me.tpAccess.Controls.Add(Me.tcAccess)
        Me.tpAccess.Location = New System.Drawing.Point(4, 49)
        Me.tpAccess.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAccess.Name = "tpAccess"
        Me.tpAccess.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAccess.Size = New System.Drawing.Size(1498, 790)
        Me.tpAccess.TabIndex = 17
        Me.tpAccess.Text = "Access"
        Me.tpAccess.UseVisualStyleBackColor = True
        '
        'tcAccess
        '
        Me.tcAccess.Controls.Add(Me.tpAccess_Profiles)
        Me.tcAccess.Controls.Add(Me.tpAccess_Grant)
        Me.tcAccess.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcAccess.Location = New System.Drawing.Point(4, 5)
        Me.tcAccess.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tcAccess.Name = "tcAccess"
        Me.tcAccess.SelectedIndex = 0
        Me.tcAccess.Size = New System.Drawing.Size(1490, 780)
        Me.tcAccess.TabIndex = 0
        '
        'tpAccess_Profiles
        '
        Me.tpAccess_Profiles.Controls.Add(Me.SplitContainer2)
        Me.tpAccess_Profiles.Location = New System.Drawing.Point(4, 29)
        Me.tpAccess_Profiles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAccess_Profiles.Name = "tpAccess_Profiles"
        Me.tpAccess_Profiles.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAccess_Profiles.Size = New System.Drawing.Size(1482, 747)
        Me.tpAccess_Profiles.TabIndex = 0
        Me.tpAccess_Profiles.Text = "Profiles"
        Me.tpAccess_Profiles.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(4, 5)
        Me.SplitContainer2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel48)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel49)
        Me.SplitContainer2.Size = New System.Drawing.Size(1474, 737)
        Me.SplitContainer2.SplitterDistance = 967
        Me.SplitContainer2.SplitterWidth = 6
        Me.SplitContainer2.TabIndex = 87
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel48.Controls.Add(Me.ap_lvProfiles)
        Me.Panel48.Controls.Add(Me.Label173)
        Me.Panel48.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel48.Location = New System.Drawing.Point(0, 0)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(967, 737)
        Me.Panel48.TabIndex = 83
        '
        'ap_lvProfiles
        '
        Me.ap_lvProfiles.BackColor = System.Drawing.SystemColors.Window
        Me.ap_lvProfiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader13, Me.ColumnHeader12, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18})
        Me.ap_lvProfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ap_lvProfiles.FullRowSelect = True
        Me.ap_lvProfiles.GridLines = True
        Me.ap_lvProfiles.HideSelection = False
        Me.ap_lvProfiles.Location = New System.Drawing.Point(0, 20)
        Me.ap_lvProfiles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ap_lvProfiles.Name = "ap_lvProfiles"
        Me.ap_lvProfiles.Size = New System.Drawing.Size(963, 713)
        Me.ap_lvProfiles.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ap_lvProfiles.TabIndex = 39
        Me.ap_lvProfiles.UseCompatibleStateImageBehavior = False
        Me.ap_lvProfiles.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Title"
        Me.ColumnHeader11.Width = 138
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "ID"
        Me.ColumnHeader13.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Accounting"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 72
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Payroll"
        Me.ColumnHeader16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader16.Width = 72
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "Personnel"
        Me.ColumnHeader17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader17.Width = 72
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Location"
        Me.ColumnHeader18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader18.Width = 72
        '
        'Label173
        '
        Me.Label173.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label173.Location = New System.Drawing.Point(0, 0)
        Me.Label173.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(963, 20)
        Me.Label173.TabIndex = 40
        Me.Label173.Text = "   Profiles"
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel49.Controls.Add(Me.ap_cmbOwnedLocation)
        Me.Panel49.Controls.Add(Me.Label198)
        Me.Panel49.Controls.Add(Me.ap_txtTitle)
        Me.Panel49.Controls.Add(Me.ap_buttClearNew)
        Me.Panel49.Controls.Add(Me.ap_buttUpdateProfile)
        Me.Panel49.Controls.Add(Me.ap_buttDelete)
        Me.Panel49.Controls.Add(Me.ap_buttInsertNewProfile)
        Me.Panel49.Controls.Add(Me.ap_lvLocs)
        Me.Panel49.Controls.Add(Me.ap_lvAccessLevels)
        Me.Panel49.Controls.Add(Me.ap_txtDescription)
        Me.Panel49.Controls.Add(Me.Label193)
        Me.Panel49.Controls.Add(Me.Label203)
        Me.Panel49.Controls.Add(Me.Label196)
        Me.Panel49.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel49.Location = New System.Drawing.Point(0, 0)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(501, 737)
        Me.Panel49.TabIndex = 84
        '
        'ap_cmbOwnedLocation
        '
        Me.ap_cmbOwnedLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ap_cmbOwnedLocation.FormattingEnabled = True
        Me.ap_cmbOwnedLocation.Location = New System.Drawing.Point(4, 86)
        Me.ap_cmbOwnedLocation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ap_cmbOwnedLocation.Name = "ap_cmbOwnedLocation"
        Me.ap_cmbOwnedLocation.Size = New System.Drawing.Size(240, 28)
        Me.ap_cmbOwnedLocation.TabIndex = 48
        '
        'Label198
        '
        Me.Label198.Location = New System.Drawing.Point(8, 0)
        Me.Label198.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(69, 31)
        Me.Label198.TabIndex = 46
        Me.Label198.Text = "Title"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ap_txtTitle
        '
        Me.ap_txtTitle.Location = New System.Drawing.Point(4, 31)
        Me.ap_txtTitle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ap_txtTitle.Name = "ap_txtTitle"
        Me.ap_txtTitle.Size = New System.Drawing.Size(240, 26)
        Me.ap_txtTitle.TabIndex = 45
        '
        'ap_buttClearNew
        '
        Me.ap_buttClearNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ap_buttClearNew.BackColor = System.Drawing.Color.Lavender
        Me.ap_buttClearNew.Enabled = False
        Me.ap_buttClearNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ap_buttClearNew.ForeColor = System.Drawing.Color.MidnightBlue
        Me.ap_buttClearNew.Location = New System.Drawing.Point(526, 641)
        Me.ap_buttClearNew.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ap_buttClearNew.Name = "ap_buttClearNew"
        Me.ap_buttClearNew.Size = New System.Drawing.Size(201, 35)
        Me.ap_buttClearNew.TabIndex = 44
        Me.ap_buttClearNew.Text = "Clear for New"
        Me.ap_buttClearNew.UseVisualStyleBackColor = False
        '
        'ap_buttUpdateProfile
        '
        Me.ap_buttUpdateProfile.BackColor = System.Drawing.Color.MintCream
        Me.ap_buttUpdateProfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ap_buttUpdateProfile.ForeColor = System.Drawing.Color.Green
        Me.ap_buttUpdateProfile.Location = New System.Drawing.Point(255, 583)
        Me.ap_buttUpdateProfile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ap_buttUpdateProfile.Name = "ap_buttUpdateProfile"
        Me.ap_buttUpdateProfile.Size = New System.Drawing.Size(201, 35)
        Me.ap_buttUpdateProfile.TabIndex = 41
        Me.ap_buttUpdateProfile.Text = "Update Selected"
        Me.ap_buttUpdateProfile.UseVisualStyleBackColor = False
        '
        'ap_buttDelete
        '
        Me.ap_buttDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ap_buttDelete.BackColor = System.Drawing.Color.MistyRose
        Me.ap_buttDelete.Enabled = False
        Me.ap_buttDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ap_buttDelete.ForeColor = System.Drawing.Color.Crimson
        Me.ap_buttDelete.Location = New System.Drawing.Point(526, 693)
        Me.ap_buttDelete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ap_buttDelete.Name = "ap_buttDelete"
        Me.ap_buttDelete.Size = New System.Drawing.Size(201, 35)
        Me.ap_buttDelete.TabIndex = 42
        Me.ap_buttDelete.TabStop = False
        Me.ap_buttDelete.Text = "Delete Selected"
        Me.ap_buttDelete.UseVisualStyleBackColor = False
        '
        'ap_buttInsertNewProfile
        '
        Me.ap_buttInsertNewProfile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ap_buttInsertNewProfile.BackColor = System.Drawing.Color.Honeydew
        Me.ap_buttInsertNewProfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ap_buttInsertNewProfile.ForeColor = System.Drawing.Color.Green
        Me.ap_buttInsertNewProfile.Location = New System.Drawing.Point(526, 607)
        Me.ap_buttInsertNewProfile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ap_buttInsertNewProfile.Name = "ap_buttInsertNewProfile"
        Me.ap_buttInsertNewProfile.Size = New System.Drawing.Size(201, 35)
        Me.ap_buttInsertNewProfile.TabIndex = 40
        Me.ap_buttInsertNewProfile.Text = "Insert as new"
        Me.ap_buttInsertNewProfile.UseVisualStyleBackColor = False
        '
        'ap_lvLocs
        '
        Me.ap_lvLocs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ap_lvLocs.BackColor = System.Drawing.SystemColors.Window
        Me.ap_lvLocs.CheckBoxes = True
        Me.ap_lvLocs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader19, Me.ColumnHeader20})
        Me.ap_lvLocs.GridLines = True
        Me.ap_lvLocs.HideSelection = False
        Me.ap_lvLocs.Location = New System.Drawing.Point(4, 142)
        Me.ap_lvLocs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ap_lvLocs.Name = "ap_lvLocs"
        Me.ap_lvLocs.Size = New System.Drawing.Size(240, 588)
        Me.ap_lvLocs.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ap_lvLocs.TabIndex = 39
        Me.ap_lvLocs.UseCompatibleStateImageBehavior = False
        Me.ap_lvLocs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "Location"
        Me.ColumnHeader19.Width = 131
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "ID"
        Me.ColumnHeader20.Width = 0
        '
        'ap_lvAccessLevels
        '
        Me.ap_lvAccessLevels.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ap_lvAccessLevels.BackColor = System.Drawing.SystemColors.Window
        Me.ap_lvAccessLevels.CheckBoxes = True
        Me.ap_lvAccessLevels.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader22, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.ap_lvAccessLevels.GridLines = True
        Me.ap_lvAccessLevels.HideSelection = False
        Me.ap_lvAccessLevels.Location = New System.Drawing.Point(255, 31)
        Me.ap_lvAccessLevels.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ap_lvAccessLevels.Name = "ap_lvAccessLevels"
        Me.ap_lvAccessLevels.Size = New System.Drawing.Size(470, 531)
        Me.ap_lvAccessLevels.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ap_lvAccessLevels.TabIndex = 34
        Me.ap_lvAccessLevels.UseCompatibleStateImageBehavior = False
        Me.ap_lvAccessLevels.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.DisplayIndex = 1
        Me.ColumnHeader22.Text = "Section"
        Me.ColumnHeader22.Width = 84
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.DisplayIndex = 0
        Me.ColumnHeader14.Text = "Access"
        Me.ColumnHeader14.Width = 205
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "ID"
        Me.ColumnHeader15.Width = 0
        '
        'ap_txtDescription
        '
        Me.ap_txtDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ap_txtDescription.Location = New System.Drawing.Point(255, 573)
        Me.ap_txtDescription.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ap_txtDescription.Multiline = True
        Me.ap_txtDescription.Name = "ap_txtDescription"
        Me.ap_txtDescription.ReadOnly = True
        Me.ap_txtDescription.Size = New System.Drawing.Size(262, 155)
        Me.ap_txtDescription.TabIndex = 33
        '
        'Label193
        '
        Me.Label193.Location = New System.Drawing.Point(4, 117)
        Me.Label193.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(222, 25)
        Me.Label193.TabIndex = 38
        Me.Label193.Text = "Applicable Locations"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label203
        '
        Me.Label203.Location = New System.Drawing.Point(3, 62)
        Me.Label203.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(165, 25)
        Me.Label203.TabIndex = 49
        Me.Label203.Text = "Store Under"
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label196
        '
        Me.Label196.Location = New System.Drawing.Point(260, 0)
        Me.Label196.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(88, 31)
        Me.Label196.TabIndex = 47
        Me.Label196.Text = "Access"
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tpAccess_Grant
        '
        Me.tpAccess_Grant.Controls.Add(Me.cbGranted_Access__Hide_Local)
        Me.tpAccess_Grant.Controls.Add(Me.cmbAccess_User_Filter)
        Me.tpAccess_Grant.Controls.Add(Me.gxGranted_Access)
        Me.tpAccess_Grant.Controls.Add(Me.Label9)
        Me.tpAccess_Grant.Controls.Add(Me.buttAccess_Digital_Add)
        Me.tpAccess_Grant.Controls.Add(Me.buttAccess_Dispatch__Add)
        Me.tpAccess_Grant.Controls.Add(Me.Label100)
        Me.tpAccess_Grant.Controls.Add(Me.buttGrant_Location_Admin)
        Me.tpAccess_Grant.Controls.Add(Me.Label99)
        Me.tpAccess_Grant.Controls.Add(Me.buttGrant_Owner)
        Me.tpAccess_Grant.Controls.Add(Me.gxAccess_Digital)
        Me.tpAccess_Grant.Controls.Add(Me.gxAccess_Dispatch)
        Me.tpAccess_Grant.Controls.Add(Me.Label98)
        Me.tpAccess_Grant.Controls.Add(Me.Label97)
        Me.tpAccess_Grant.Controls.Add(Me.Label96)
        Me.tpAccess_Grant.Controls.Add(Me.Label91)
        Me.tpAccess_Grant.Controls.Add(Me.Label110)
        Me.tpAccess_Grant.Location = New System.Drawing.Point(4, 29)
        Me.tpAccess_Grant.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAccess_Grant.Name = "tpAccess_Grant"
        Me.tpAccess_Grant.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpAccess_Grant.Size = New System.Drawing.Size(1482, 782)
        Me.tpAccess_Grant.TabIndex = 1
        Me.tpAccess_Grant.Text = "Access Grants"
        Me.tpAccess_Grant.UseVisualStyleBackColor = True
        '
        'cbGranted_Access__Hide_Local
        '
        Me.cbGranted_Access__Hide_Local.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cbGranted_Access__Hide_Local.AutoSize = True
        Me.cbGranted_Access__Hide_Local.Checked = True
        Me.cbGranted_Access__Hide_Local.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbGranted_Access__Hide_Local.Location = New System.Drawing.Point(1066, 728)
        Me.cbGranted_Access__Hide_Local.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbGranted_Access__Hide_Local.Name = "cbGranted_Access__Hide_Local"
        Me.cbGranted_Access__Hide_Local.Size = New System.Drawing.Size(345, 24)
        Me.cbGranted_Access__Hide_Local.TabIndex = 28
        Me.cbGranted_Access__Hide_Local.Text = "Hide Users assigned to this Master Account"
        Me.cbGranted_Access__Hide_Local.UseVisualStyleBackColor = True
        '
        'cmbAccess_User_Filter
        '
        Me.cmbAccess_User_Filter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbAccess_User_Filter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccess_User_Filter.FormattingEnabled = True
        Me.cmbAccess_User_Filter.Items.AddRange(New Object() {"All Users", "Users not Assigned to Dispatch"})
        Me.cmbAccess_User_Filter.Location = New System.Drawing.Point(746, 723)
        Me.cmbAccess_User_Filter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbAccess_User_Filter.Name = "cmbAccess_User_Filter"
        Me.cmbAccess_User_Filter.Size = New System.Drawing.Size(266, 28)
        Me.cmbAccess_User_Filter.TabIndex = 27
        '
        'gxGranted_Access
        '
        Me.gxGranted_Access.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxGranted_Access.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gxGranted_Access.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxGranted_Access.GroupByBoxVisible = False
        Me.gxGranted_Access.Location = New System.Drawing.Point(720, 43)
        Me.gxGranted_Access.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxGranted_Access.Name = "gxGranted_Access"
        Me.gxGranted_Access.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxGranted_Access.Size = New System.Drawing.Size(749, 671)
        Me.gxGranted_Access.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(144, 625)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(266, 69)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Primary will receive first chance at digitals."
        '
        'buttAccess_Digital_Add
        '
        Me.buttAccess_Digital_Add.Location = New System.Drawing.Point(22, 625)
        Me.buttAccess_Digital_Add.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttAccess_Digital_Add.Name = "buttAccess_Digital_Add"
        Me.buttAccess_Digital_Add.Size = New System.Drawing.Size(112, 35)
        Me.buttAccess_Digital_Add.TabIndex = 22
        Me.buttAccess_Digital_Add.Text = "Add Access"
        Me.buttAccess_Digital_Add.UseVisualStyleBackColor = True
        '
        'buttAccess_Dispatch__Add
        '
        Me.buttAccess_Dispatch__Add.Location = New System.Drawing.Point(22, 238)
        Me.buttAccess_Dispatch__Add.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttAccess_Dispatch__Add.Name = "buttAccess_Dispatch__Add"
        Me.buttAccess_Dispatch__Add.Size = New System.Drawing.Size(112, 35)
        Me.buttAccess_Dispatch__Add.TabIndex = 21
        Me.buttAccess_Dispatch__Add.Text = "Add Access"
        Me.buttAccess_Dispatch__Add.UseVisualStyleBackColor = True
        '
        'Label100
        '
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(418, 312)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(292, 211)
        Me.Label100.TabIndex = 20
        Me.Label100.Text = "Location Admin gives only Location Management." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Location Settings" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Overrides" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Personnel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Di" & _
    "spatch/Call Board"
        '
        'buttGrant_Location_Admin
        '
        Me.buttGrant_Location_Admin.Location = New System.Drawing.Point(448, 277)
        Me.buttGrant_Location_Admin.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttGrant_Location_Admin.Name = "buttGrant_Location_Admin"
        Me.buttGrant_Location_Admin.Size = New System.Drawing.Size(226, 35)
        Me.buttGrant_Location_Admin.TabIndex = 19
        Me.buttGrant_Location_Admin.Text = "Grant Location Admin Access"
        Me.buttGrant_Location_Admin.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(424, 122)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(286, 138)
        Me.Label99.TabIndex = 18
        Me.Label99.Text = "Owner Access gives full access including Location Management, Accounting, and Rep" & _
    "orts."
        '
        'buttGrant_Owner
        '
        Me.buttGrant_Owner.Location = New System.Drawing.Point(448, 86)
        Me.buttGrant_Owner.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttGrant_Owner.Name = "buttGrant_Owner"
        Me.buttGrant_Owner.Size = New System.Drawing.Size(226, 35)
        Me.buttGrant_Owner.TabIndex = 16
        Me.buttGrant_Owner.Text = "Grant Owner Access"
    End Sub

End Class
