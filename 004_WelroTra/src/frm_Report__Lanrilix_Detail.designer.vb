<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Lanrilix_Detail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Report__Lanrilix_Detail))
        Me.buttExport = New System.Windows.Forms.Button()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.dtp_To = New System.Windows.Forms.DateTimePicker()
        Me.cmbPP = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtp_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvTotals = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbExportTotal = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbFilter = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbuttDup = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.gxDetail = New Janus.Windows.GridEX.GridEX()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.buttPullBCM = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.llToday = New System.Windows.Forms.LinkLabel()
        Me.llLastMonth = New System.Windows.Forms.LinkLabel()
        Me.llLast7 = New System.Windows.Forms.LinkLabel()
        Me.llSoFar = New System.Windows.Forms.LinkLabel()
        Me.buttPullReportDID = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.gxReport = New Janus.Windows.GridEX.GridEX()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.gxDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.gxReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttExport.Image = My.Resources.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.Location = New System.Drawing.Point(78, 477)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(144, 41)
        Me.buttExport.TabIndex = 39
        Me.buttExport.Text = "Export Results"
        Me.buttExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttExport.UseVisualStyleBackColor = False
        '
        'buttPullReport
        '
        Me.buttPullReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullReport.Location = New System.Drawing.Point(78, 383)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 37
        Me.buttPullReport.Text = "Pull Report"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'dtp_To
        '
        Me.dtp_To.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_To.Location = New System.Drawing.Point(78, 245)
        Me.dtp_To.Name = "dtp_To"
        Me.dtp_To.Size = New System.Drawing.Size(97, 20)
        Me.dtp_To.TabIndex = 5
        '
        'cmbPP
        '
        Me.cmbPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPP.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPP.Items.AddRange(New Object() {"Pay Period", "January", "January - 1st Half", "January - 2nd Half", "February", "February - 1st Half", "February - 2nd Half", "March", "March - 1st Half", "March - 2nd Half", "April", "April - 1st Half", "April - 2nd Half", "May", "May - 1st Half", "May - 2nd Half", "June", "June - 1st Half", "June - 2nd Half", "July", "July - 1st Half", "July - 2nd Half", "August", "August - 1st Half", "August - 2nd Half", "September", "September - 1st Half", "September - 2nd Half", "October", "October - 1st Half", "October - 2nd Half", "November", "November - 1st Half", "November - 2nd Half", "December", "December - 1st Half", "December - 2nd Half"})
        Me.cmbPP.Location = New System.Drawing.Point(78, 140)
        Me.cmbPP.MaxDropDownItems = 40
        Me.cmbPP.Name = "cmbPP"
        Me.cmbPP.Size = New System.Drawing.Size(175, 23)
        Me.cmbPP.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(93, 231)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "End Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(90, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "Pay Period"
        '
        'dtp_From
        '
        Me.dtp_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_From.Location = New System.Drawing.Point(78, 192)
        Me.dtp_From.Name = "dtp_From"
        Me.dtp_From.Size = New System.Drawing.Size(97, 20)
        Me.dtp_From.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(93, 178)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Start Date"
        '
        'lvTotals
        '
        Me.lvTotals.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvTotals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvTotals.FullRowSelect = True
        Me.lvTotals.GridLines = True
        Me.lvTotals.Location = New System.Drawing.Point(0, 0)
        Me.lvTotals.Name = "lvTotals"
        Me.lvTotals.Size = New System.Drawing.Size(709, 85)
        Me.lvTotals.TabIndex = 3
        Me.lvTotals.UseCompatibleStateImageBehavior = False
        Me.lvTotals.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Type"
        Me.ColumnHeader1.Width = 126
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Total"
        Me.ColumnHeader2.Width = 78
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Avg"
        Me.ColumnHeader3.Width = 160
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator2, Me.tsbExportTotal, Me.ToolStripSeparator1, Me.tsbFilter, Me.ToolStripSeparator3, Me.tsbuttDup, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(709, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.excel
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(87, 22)
        Me.ToolStripButton1.Text = "Export Data"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbExportTotal
        '
        Me.tsbExportTotal.Image = My.Resources.Resources.excel
        Me.tsbExportTotal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExportTotal.Name = "tsbExportTotal"
        Me.tsbExportTotal.Size = New System.Drawing.Size(95, 22)
        Me.tsbExportTotal.Text = "Export Totals"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbFilter
        '
        Me.tsbFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tsbFilter.Name = "tsbFilter"
        Me.tsbFilter.Size = New System.Drawing.Size(121, 25)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbuttDup
        '
        Me.tsbuttDup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbuttDup.Image = CType(resources.GetObject("tsbuttDup.Image"), System.Drawing.Image)
        Me.tsbuttDup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttDup.Name = "tsbuttDup"
        Me.tsbuttDup.Size = New System.Drawing.Size(94, 22)
        Me.tsbuttDup.Text = "Hide Duplicates"
        Me.tsbuttDup.Visible = False
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.excel
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(122, 22)
        Me.ToolStripButton2.Text = "Export Breakdown"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.gxDetail)
        Me.SplitContainer1.Size = New System.Drawing.Size(709, 443)
        Me.SplitContainer1.SplitterDistance = 114
        Me.SplitContainer1.TabIndex = 40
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.ToolStrip1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.lvTotals)
        Me.SplitContainer2.Size = New System.Drawing.Size(709, 114)
        Me.SplitContainer2.SplitterDistance = 25
        Me.SplitContainer2.TabIndex = 41
        '
        'gxDetail
        '
        Me.gxDetail.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxDetail.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxDetail.Location = New System.Drawing.Point(0, 0)
        Me.gxDetail.Name = "gxDetail"
        Me.gxDetail.Size = New System.Drawing.Size(709, 325)
        Me.gxDetail.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(723, 639)
        Me.TabControl1.TabIndex = 41
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cmbLocation)
        Me.TabPage1.Controls.Add(Me.buttPullBCM)
        Me.TabPage1.Controls.Add(Me.Panel9)
        Me.TabPage1.Controls.Add(Me.buttPullReportDID)
        Me.TabPage1.Controls.Add(Me.cmbPP)
        Me.TabPage1.Controls.Add(Me.buttExport)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.buttPullReport)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.dtp_To)
        Me.TabPage1.Controls.Add(Me.dtp_From)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(715, 613)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Report Criteria"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Items.AddRange(New Object() {"New Orleans (8)", "New Orleans 2 (18)", "Houston (14)", "Baton Rouge (7)", "Baton Rouge 2 (17)"})
        Me.cmbLocation.Location = New System.Drawing.Point(240, 430)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(144, 21)
        Me.cmbLocation.TabIndex = 52
        '
        'buttPullBCM
        '
        Me.buttPullBCM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullBCM.Location = New System.Drawing.Point(240, 383)
        Me.buttPullBCM.Name = "buttPullBCM"
        Me.buttPullBCM.Size = New System.Drawing.Size(144, 41)
        Me.buttPullBCM.TabIndex = 51
        Me.buttPullBCM.Text = "Pull BCM Report"
        Me.buttPullBCM.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.llToday)
        Me.Panel9.Controls.Add(Me.llLastMonth)
        Me.Panel9.Controls.Add(Me.llLast7)
        Me.Panel9.Controls.Add(Me.llSoFar)
        Me.Panel9.Location = New System.Drawing.Point(78, 283)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(114, 78)
        Me.Panel9.TabIndex = 50
        '
        'llToday
        '
        Me.llToday.AutoSize = True
        Me.llToday.Location = New System.Drawing.Point(8, 9)
        Me.llToday.Name = "llToday"
        Me.llToday.Size = New System.Drawing.Size(37, 13)
        Me.llToday.TabIndex = 43
        Me.llToday.TabStop = True
        Me.llToday.Text = "Today"
        '
        'llLastMonth
        '
        Me.llLastMonth.AutoSize = True
        Me.llLastMonth.Location = New System.Drawing.Point(8, 48)
        Me.llLastMonth.Name = "llLastMonth"
        Me.llLastMonth.Size = New System.Drawing.Size(60, 13)
        Me.llLastMonth.TabIndex = 46
        Me.llLastMonth.TabStop = True
        Me.llLastMonth.Text = "Last Month"
        '
        'llLast7
        '
        Me.llLast7.AutoSize = True
        Me.llLast7.Location = New System.Drawing.Point(8, 22)
        Me.llLast7.Name = "llLast7"
        Me.llLast7.Size = New System.Drawing.Size(63, 13)
        Me.llLast7.TabIndex = 44
        Me.llLast7.TabStop = True
        Me.llLast7.Text = "Last 7 Days"
        '
        'llSoFar
        '
        Me.llSoFar.AutoSize = True
        Me.llSoFar.Location = New System.Drawing.Point(8, 35)
        Me.llSoFar.Name = "llSoFar"
        Me.llSoFar.Size = New System.Drawing.Size(94, 13)
        Me.llSoFar.TabIndex = 45
        Me.llSoFar.TabStop = True
        Me.llSoFar.Text = "So Far This Month"
        '
        'buttPullReportDID
        '
        Me.buttPullReportDID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullReportDID.Location = New System.Drawing.Point(78, 430)
        Me.buttPullReportDID.Name = "buttPullReportDID"
        Me.buttPullReportDID.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReportDID.TabIndex = 40
        Me.buttPullReportDID.Text = "Pull 411 Report"
        Me.buttPullReportDID.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(715, 613)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Results"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.gxReport)
        Me.SplitContainer3.Size = New System.Drawing.Size(709, 607)
        Me.SplitContainer3.SplitterDistance = 443
        Me.SplitContainer3.TabIndex = 41
        '
        'gxReport
        '
        Me.gxReport.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxReport.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxReport.Location = New System.Drawing.Point(0, 0)
        Me.gxReport.Name = "gxReport"
        Me.gxReport.Size = New System.Drawing.Size(709, 160)
        Me.gxReport.TabIndex = 1
        '
        'frm_Report__Lanrilix_Detail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(723, 639)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frm_Report__Lanrilix_Detail"
        Me.Text = "Lanrilix Detail"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.gxDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.gxReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
    Friend WithEvents dtp_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbPP As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtp_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvTotals As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbFilter As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbExportTotal As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttPullReportDID As System.Windows.Forms.Button
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents llToday As System.Windows.Forms.LinkLabel
    Friend WithEvents llLastMonth As System.Windows.Forms.LinkLabel
    Friend WithEvents llLast7 As System.Windows.Forms.LinkLabel
    Friend WithEvents llSoFar As System.Windows.Forms.LinkLabel
    Friend WithEvents buttPullBCM As System.Windows.Forms.Button
    Friend WithEvents gxDetail As Janus.Windows.GridEX.GridEX
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbuttDup As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents gxReport As Janus.Windows.GridEX.GridEX
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
End Class
