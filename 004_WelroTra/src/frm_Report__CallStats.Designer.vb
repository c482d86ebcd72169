Partial Class frm_Report__CallStats
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpCriteria = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmbDaily = New System.Windows.Forms.ComboBox()
        Me.cbTrends = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.buttExportAB = New System.Windows.Forms.Button()
        Me.buttExportPB = New System.Windows.Forms.Button()
        Me.buttExportAP = New System.Windows.Forms.Button()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.tpAccVsPublic = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.buttJobs = New System.Windows.Forms.Button()
        Me.buttTotals = New System.Windows.Forms.Button()
        Me.buttStatus = New System.Windows.Forms.Button()
        Me.lvReply = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.lblCA_S7 = New System.Windows.Forms.Label()
        Me.lblCA_S6 = New System.Windows.Forms.Label()
        Me.lblCA_S5 = New System.Windows.Forms.Label()
        Me.lblCA_S4 = New System.Windows.Forms.Label()
        Me.lblCA_S3 = New System.Windows.Forms.Label()
        Me.lblCA_S2 = New System.Windows.Forms.Label()
        Me.lblCA_S1 = New System.Windows.Forms.Label()
        Me.rbLSBreakdown = New System.Windows.Forms.RadioButton()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.rbBreakdown = New System.Windows.Forms.RadioButton()
        Me.rbTotal = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ccPublic = New LiveCharts.WinForms.CartesianChart()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ccAccounts = New LiveCharts.WinForms.CartesianChart()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.lvQB = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.rbPPer = New System.Windows.Forms.RadioButton()
        Me.rbPRoadside = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ccPB_Totals = New LiveCharts.WinForms.CartesianChart()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ccPB_Percents = New LiveCharts.WinForms.CartesianChart()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.lvAcQB = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.rbAPer = New System.Windows.Forms.RadioButton()
        Me.rbA_RoadSide = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ccAB_Totals = New LiveCharts.WinForms.CartesianChart()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ccAB_Percents = New LiveCharts.WinForms.CartesianChart()
        Me.tpTrends = New System.Windows.Forms.TabPage()
        Me.pPTrends3 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ccTP3 = New LiveCharts.WinForms.CartesianChart()
        Me.pPTrends2 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ccTP2 = New LiveCharts.WinForms.CartesianChart()
        Me.pPTrends1 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ccTP1 = New LiveCharts.WinForms.CartesianChart()
        Me.tpATrends = New System.Windows.Forms.TabPage()
        Me.pPATrend3 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.ccTA3 = New LiveCharts.WinForms.CartesianChart()
        Me.pPATrend2 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ccTA2 = New LiveCharts.WinForms.CartesianChart()
        Me.pPATrend1 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.ccTA1 = New LiveCharts.WinForms.CartesianChart()
        Me.tpRaw = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.gxData_Total = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip4 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.gxData_Core = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.gxData_RC = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip3 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.rf = New WelroTra.ucReport_Feilds()
        Me.TabControl1.SuspendLayout()
        Me.tpCriteria.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.tpAccVsPublic.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.tpTrends.SuspendLayout()
        Me.pPTrends3.SuspendLayout()
        Me.pPTrends2.SuspendLayout()
        Me.pPTrends1.SuspendLayout()
        Me.tpATrends.SuspendLayout()
        Me.pPATrend3.SuspendLayout()
        Me.pPATrend2.SuspendLayout()
        Me.pPATrend1.SuspendLayout()
        Me.tpRaw.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.gxData_Total, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.gxData_Core, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.gxData_RC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpCriteria)
        Me.TabControl1.Controls.Add(Me.tpAccVsPublic)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.tpTrends)
        Me.TabControl1.Controls.Add(Me.tpATrends)
        Me.TabControl1.Controls.Add(Me.tpRaw)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1018, 764)
        Me.TabControl1.TabIndex = 36
        '
        'tpCriteria
        '
        Me.tpCriteria.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tpCriteria.Controls.Add(Me.Panel2)
        Me.tpCriteria.Location = New System.Drawing.Point(4, 22)
        Me.tpCriteria.Name = "tpCriteria"
        Me.tpCriteria.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCriteria.Size = New System.Drawing.Size(1010, 738)
        Me.tpCriteria.TabIndex = 1
        Me.tpCriteria.Text = "Report Criteria"
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.Panel2.Controls.Add(Me.cmbDaily)
        Me.Panel2.Controls.Add(Me.cbTrends)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.buttPullReport)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.rf)
        Me.Panel2.Location = New System.Drawing.Point(147, 50)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(757, 652)
        Me.Panel2.TabIndex = 53
        '
        'cmbDaily
        '
        Me.cmbDaily.BackColor = System.Drawing.Color.White
        Me.cmbDaily.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDaily.Items.AddRange(New Object() {"Daily", "Weekly", "Monthly"})
        Me.cmbDaily.Location = New System.Drawing.Point(139, 436)
        Me.cmbDaily.MaxDropDownItems = 40
        Me.cmbDaily.Name = "cmbDaily"
        Me.cmbDaily.Size = New System.Drawing.Size(175, 21)
        Me.cmbDaily.TabIndex = 43
        '
        'cbTrends
        '
        Me.cbTrends.BackColor = System.Drawing.Color.White
        Me.cbTrends.Location = New System.Drawing.Point(143, 459)
        Me.cbTrends.Name = "cbTrends"
        Me.cbTrends.Size = New System.Drawing.Size(82, 35)
        Me.cbTrends.TabIndex = 51
        Me.cbTrends.Text = "Include Prior Years"
        Me.cbTrends.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.buttExportAB)
        Me.GroupBox2.Controls.Add(Me.buttExportPB)
        Me.GroupBox2.Controls.Add(Me.buttExportAP)
        Me.GroupBox2.Location = New System.Drawing.Point(138, 492)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(215, 105)
        Me.GroupBox2.TabIndex = 46
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Excel Exports"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = My.Resources.Resources.excel
        Me.PictureBox1.Location = New System.Drawing.Point(6, 42)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 27)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'buttExportAB
        '
        Me.buttExportAB.BackColor = System.Drawing.Color.White
        Me.buttExportAB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExportAB.Location = New System.Drawing.Point(6, 68)
        Me.buttExportAB.Name = "buttExportAB"
        Me.buttExportAB.Size = New System.Drawing.Size(187, 27)
        Me.buttExportAB.TabIndex = 41
        Me.buttExportAB.Text = "Account Breakdown"
        Me.buttExportAB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExportAB.UseVisualStyleBackColor = False
        '
        'buttExportPB
        '
        Me.buttExportPB.BackColor = System.Drawing.Color.White
        Me.buttExportPB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExportPB.Location = New System.Drawing.Point(6, 42)
        Me.buttExportPB.Name = "buttExportPB"
        Me.buttExportPB.Size = New System.Drawing.Size(187, 27)
        Me.buttExportPB.TabIndex = 40
        Me.buttExportPB.Text = "Public Breakdown"
        Me.buttExportPB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExportPB.UseVisualStyleBackColor = False
        '
        'buttExportAP
        '
        Me.buttExportAP.BackColor = System.Drawing.Color.White
        Me.buttExportAP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExportAP.Location = New System.Drawing.Point(6, 16)
        Me.buttExportAP.Name = "buttExportAP"
        Me.buttExportAP.Size = New System.Drawing.Size(187, 27)
        Me.buttExportAP.TabIndex = 39
        Me.buttExportAP.Text = "Accounts vs Public"
        Me.buttExportAP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExportAP.UseVisualStyleBackColor = False
        '
        'buttPullReport
        '
        Me.buttPullReport.Location = New System.Drawing.Point(139, 374)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 37
        Me.buttPullReport.Text = "Pull Report"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Location = New System.Drawing.Point(428, 465)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(329, 129)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Chart Key"
        Me.GroupBox1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = My.Resources.Resources.reports
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(6, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(47, 98)
        Me.Panel1.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.AliceBlue
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label31.Location = New System.Drawing.Point(59, 71)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(262, 49)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Blue charts are based on calls from accounts" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "."
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Honeydew
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label30.Location = New System.Drawing.Point(59, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(262, 49)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Green charts are based on general public calls."
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.White
        Me.Label29.ForeColor = System.Drawing.Color.DimGray
        Me.Label29.Location = New System.Drawing.Point(142, 422)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(51, 13)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "Group By"
        '
        'tpAccVsPublic
        '
        Me.tpAccVsPublic.Controls.Add(Me.SplitContainer1)
        Me.tpAccVsPublic.Location = New System.Drawing.Point(4, 22)
        Me.tpAccVsPublic.Name = "tpAccVsPublic"
        Me.tpAccVsPublic.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAccVsPublic.Size = New System.Drawing.Size(1010, 738)
        Me.tpAccVsPublic.TabIndex = 0
        Me.tpAccVsPublic.Text = "Accounts vs Public"
        Me.tpAccVsPublic.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttJobs)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttTotals)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttStatus)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lvReply)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1004, 732)
        Me.SplitContainer1.SplitterDistance = 211
        Me.SplitContainer1.TabIndex = 49
        '
        'buttJobs
        '
        Me.buttJobs.ForeColor = System.Drawing.Color.Brown
        Me.buttJobs.Location = New System.Drawing.Point(51, 80)
        Me.buttJobs.Name = "buttJobs"
        Me.buttJobs.Size = New System.Drawing.Size(104, 16)
        Me.buttJobs.TabIndex = 45
        Me.buttJobs.Text = "Show By Jobs"
        Me.buttJobs.UseCompatibleTextRendering = True
        Me.buttJobs.Visible = False
        '
        'buttTotals
        '
        Me.buttTotals.ForeColor = System.Drawing.Color.Brown
        Me.buttTotals.Location = New System.Drawing.Point(78, 183)
        Me.buttTotals.Name = "buttTotals"
        Me.buttTotals.Size = New System.Drawing.Size(104, 16)
        Me.buttTotals.TabIndex = 48
        Me.buttTotals.Text = "Show By Totals"
        Me.buttTotals.UseCompatibleTextRendering = True
        Me.buttTotals.Visible = False
        '
        'buttStatus
        '
        Me.buttStatus.ForeColor = System.Drawing.Color.Brown
        Me.buttStatus.Location = New System.Drawing.Point(31, 136)
        Me.buttStatus.Name = "buttStatus"
        Me.buttStatus.Size = New System.Drawing.Size(104, 16)
        Me.buttStatus.TabIndex = 46
        Me.buttStatus.Text = "Show By Status"
        Me.buttStatus.UseCompatibleTextRendering = True
        Me.buttStatus.Visible = False
        '
        'lvReply
        '
        Me.lvReply.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvReply.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvReply.FullRowSelect = True
        Me.lvReply.GridLines = True
        Me.lvReply.HideSelection = False
        Me.lvReply.Location = New System.Drawing.Point(0, 0)
        Me.lvReply.Name = "lvReply"
        Me.lvReply.Size = New System.Drawing.Size(211, 732)
        Me.lvReply.TabIndex = 43
        Me.lvReply.UseCompatibleStateImageBehavior = False
        Me.lvReply.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Task"
        Me.ColumnHeader1.Width = 74
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Count"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Percent"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.Honeydew
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblCA_S7)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblCA_S6)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblCA_S5)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblCA_S4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblCA_S3)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblCA_S2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblCA_S1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.rbLSBreakdown)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label21)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label19)
        Me.SplitContainer2.Panel1.Controls.Add(Me.rbBreakdown)
        Me.SplitContainer2.Panel1.Controls.Add(Me.rbTotal)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer2.Panel1.Controls.Add(Me.ccPublic)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.AliceBlue
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label22)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel2.Controls.Add(Me.ccAccounts)
        Me.SplitContainer2.Size = New System.Drawing.Size(789, 732)
        Me.SplitContainer2.SplitterDistance = 364
        Me.SplitContainer2.TabIndex = 50
        '
        'lblCA_S7
        '
        Me.lblCA_S7.AutoSize = True
        Me.lblCA_S7.Location = New System.Drawing.Point(74, 141)
        Me.lblCA_S7.Name = "lblCA_S7"
        Me.lblCA_S7.Size = New System.Drawing.Size(30, 13)
        Me.lblCA_S7.TabIndex = 69
        Me.lblCA_S7.Text = "CDU"
        '
        'lblCA_S6
        '
        Me.lblCA_S6.AutoSize = True
        Me.lblCA_S6.Location = New System.Drawing.Point(74, 122)
        Me.lblCA_S6.Name = "lblCA_S6"
        Me.lblCA_S6.Size = New System.Drawing.Size(30, 13)
        Me.lblCA_S6.TabIndex = 68
        Me.lblCA_S6.Text = "CDU"
        '
        'lblCA_S5
        '
        Me.lblCA_S5.AutoSize = True
        Me.lblCA_S5.Location = New System.Drawing.Point(74, 103)
        Me.lblCA_S5.Name = "lblCA_S5"
        Me.lblCA_S5.Size = New System.Drawing.Size(30, 13)
        Me.lblCA_S5.TabIndex = 67
        Me.lblCA_S5.Text = "CDU"
        '
        'lblCA_S4
        '
        Me.lblCA_S4.AutoSize = True
        Me.lblCA_S4.Location = New System.Drawing.Point(74, 84)
        Me.lblCA_S4.Name = "lblCA_S4"
        Me.lblCA_S4.Size = New System.Drawing.Size(30, 13)
        Me.lblCA_S4.TabIndex = 66
        Me.lblCA_S4.Text = "CDU"
        '
        'lblCA_S3
        '
        Me.lblCA_S3.AutoSize = True
        Me.lblCA_S3.Location = New System.Drawing.Point(74, 65)
        Me.lblCA_S3.Name = "lblCA_S3"
        Me.lblCA_S3.Size = New System.Drawing.Size(30, 13)
        Me.lblCA_S3.TabIndex = 65
        Me.lblCA_S3.Text = "CDU"
        '
        'lblCA_S2
        '
        Me.lblCA_S2.AutoSize = True
        Me.lblCA_S2.Location = New System.Drawing.Point(74, 46)
        Me.lblCA_S2.Name = "lblCA_S2"
        Me.lblCA_S2.Size = New System.Drawing.Size(30, 13)
        Me.lblCA_S2.TabIndex = 64
        Me.lblCA_S2.Text = "CDU"
        '
        'lblCA_S1
        '
        Me.lblCA_S1.AutoSize = True
        Me.lblCA_S1.Location = New System.Drawing.Point(74, 27)
        Me.lblCA_S1.Name = "lblCA_S1"
        Me.lblCA_S1.Size = New System.Drawing.Size(30, 13)
        Me.lblCA_S1.TabIndex = 63
        Me.lblCA_S1.Text = "CDU"
        '
        'rbLSBreakdown
        '
        Me.rbLSBreakdown.AutoSize = True
        Me.rbLSBreakdown.ForeColor = System.Drawing.Color.Maroon
        Me.rbLSBreakdown.Location = New System.Drawing.Point(450, -3)
        Me.rbLSBreakdown.Name = "rbLSBreakdown"
        Me.rbLSBreakdown.Size = New System.Drawing.Size(73, 17)
        Me.rbLSBreakdown.TabIndex = 61
        Me.rbLSBreakdown.Text = "Locksmith"
        Me.rbLSBreakdown.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label21.Location = New System.Drawing.Point(2, 362)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(787, 2)
        Me.Label21.TabIndex = 57
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(2, 364)
        Me.Label19.TabIndex = 56
        '
        'rbBreakdown
        '
        Me.rbBreakdown.AutoSize = True
        Me.rbBreakdown.ForeColor = System.Drawing.Color.Maroon
        Me.rbBreakdown.Location = New System.Drawing.Point(329, -3)
        Me.rbBreakdown.Name = "rbBreakdown"
        Me.rbBreakdown.Size = New System.Drawing.Size(76, 17)
        Me.rbBreakdown.TabIndex = 54
        Me.rbBreakdown.Text = "By Service"
        Me.rbBreakdown.UseVisualStyleBackColor = True
        '
        'rbTotal
        '
        Me.rbTotal.AutoSize = True
        Me.rbTotal.Checked = True
        Me.rbTotal.ForeColor = System.Drawing.Color.Maroon
        Me.rbTotal.Location = New System.Drawing.Point(241, -3)
        Me.rbTotal.Name = "rbTotal"
        Me.rbTotal.Size = New System.Drawing.Size(59, 17)
        Me.rbTotal.TabIndex = 53
        Me.rbTotal.TabStop = True
        Me.rbTotal.Text = "Groups"
        Me.rbTotal.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Honeydew
        Me.Label6.Location = New System.Drawing.Point(77, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Public"
        '
        'ccPublic
        '
        Me.ccPublic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccPublic.Location = New System.Drawing.Point(0, 0)
        Me.ccPublic.Name = "ccPublic"
        Me.ccPublic.Size = New System.Drawing.Size(789, 364)
        Me.ccPublic.TabIndex = 62
        Me.ccPublic.Text = "CartesianChart1"
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label22.Location = New System.Drawing.Point(2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(787, 2)
        Me.Label22.TabIndex = 57
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.Location = New System.Drawing.Point(0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(2, 364)
        Me.Label20.TabIndex = 56
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.AliceBlue
        Me.Label5.Location = New System.Drawing.Point(75, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "Accounts"
        '
        'ccAccounts
        '
        Me.ccAccounts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccAccounts.Location = New System.Drawing.Point(0, 0)
        Me.ccAccounts.Name = "ccAccounts"
        Me.ccAccounts.Size = New System.Drawing.Size(789, 364)
        Me.ccAccounts.TabIndex = 63
        Me.ccAccounts.Text = "CartesianChart2"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1010, 738)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Public Breakdown"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.lvQB)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer3.Size = New System.Drawing.Size(1004, 732)
        Me.SplitContainer3.SplitterDistance = 156
        Me.SplitContainer3.TabIndex = 50
        '
        'lvQB
        '
        Me.lvQB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lvQB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvQB.FullRowSelect = True
        Me.lvQB.GridLines = True
        Me.lvQB.HideSelection = False
        Me.lvQB.Location = New System.Drawing.Point(0, 0)
        Me.lvQB.Name = "lvQB"
        Me.lvQB.Size = New System.Drawing.Size(156, 732)
        Me.lvQB.TabIndex = 43
        Me.lvQB.UseCompatibleStateImageBehavior = False
        Me.lvQB.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Task"
        Me.ColumnHeader4.Width = 83
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Count"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.BackColor = System.Drawing.Color.Honeydew
        Me.SplitContainer4.Panel1.Controls.Add(Me.rbPPer)
        Me.SplitContainer4.Panel1.Controls.Add(Me.rbPRoadside)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label17)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer4.Panel1.Controls.Add(Me.ccPB_Totals)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.Color.Honeydew
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label18)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer4.Panel2.Controls.Add(Me.ccPB_Percents)
        Me.SplitContainer4.Size = New System.Drawing.Size(844, 732)
        Me.SplitContainer4.SplitterDistance = 364
        Me.SplitContainer4.TabIndex = 50
        '
        'rbPPer
        '
        Me.rbPPer.AutoSize = True
        Me.rbPPer.ForeColor = System.Drawing.Color.Maroon
        Me.rbPPer.Location = New System.Drawing.Point(378, -3)
        Me.rbPPer.Name = "rbPPer"
        Me.rbPPer.Size = New System.Drawing.Size(73, 17)
        Me.rbPPer.TabIndex = 58
        Me.rbPPer.Text = "Locksmith"
        Me.rbPPer.UseVisualStyleBackColor = True
        '
        'rbPRoadside
        '
        Me.rbPRoadside.AutoSize = True
        Me.rbPRoadside.Checked = True
        Me.rbPRoadside.ForeColor = System.Drawing.Color.Maroon
        Me.rbPRoadside.Location = New System.Drawing.Point(286, -3)
        Me.rbPRoadside.Name = "rbPRoadside"
        Me.rbPRoadside.Size = New System.Drawing.Size(70, 17)
        Me.rbPRoadside.TabIndex = 57
        Me.rbPRoadside.TabStop = True
        Me.rbPRoadside.Text = "Roadside"
        Me.rbPRoadside.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(2, 362)
        Me.Label17.TabIndex = 56
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label11.Location = New System.Drawing.Point(0, 362)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(844, 2)
        Me.Label11.TabIndex = 53
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Honeydew
        Me.Label7.Location = New System.Drawing.Point(77, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 13)
        Me.Label7.TabIndex = 52
        Me.Label7.Text = "Public Totals"
        '
        'ccPB_Totals
        '
        Me.ccPB_Totals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccPB_Totals.Location = New System.Drawing.Point(0, 0)
        Me.ccPB_Totals.Name = "ccPB_Totals"
        Me.ccPB_Totals.Size = New System.Drawing.Size(844, 364)
        Me.ccPB_Totals.TabIndex = 63
        Me.ccPB_Totals.Text = "CartesianChart1"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Location = New System.Drawing.Point(0, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(2, 362)
        Me.Label18.TabIndex = 56
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(844, 2)
        Me.Label12.TabIndex = 54
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Honeydew
        Me.Label8.Location = New System.Drawing.Point(75, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "Public Percents"
        '
        'ccPB_Percents
        '
        Me.ccPB_Percents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccPB_Percents.Location = New System.Drawing.Point(0, 0)
        Me.ccPB_Percents.Name = "ccPB_Percents"
        Me.ccPB_Percents.Size = New System.Drawing.Size(844, 364)
        Me.ccPB_Percents.TabIndex = 63
        Me.ccPB_Percents.Text = "CartesianChart1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SplitContainer5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1010, 738)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "Account Breakdown"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer5.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.lvAcQB)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer5.Size = New System.Drawing.Size(1004, 732)
        Me.SplitContainer5.SplitterDistance = 156
        Me.SplitContainer5.TabIndex = 51
        '
        'lvAcQB
        '
        Me.lvAcQB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9})
        Me.lvAcQB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAcQB.FullRowSelect = True
        Me.lvAcQB.GridLines = True
        Me.lvAcQB.HideSelection = False
        Me.lvAcQB.Location = New System.Drawing.Point(0, 0)
        Me.lvAcQB.Name = "lvAcQB"
        Me.lvAcQB.Size = New System.Drawing.Size(156, 732)
        Me.lvAcQB.TabIndex = 43
        Me.lvAcQB.UseCompatibleStateImageBehavior = False
        Me.lvAcQB.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Task"
        Me.ColumnHeader8.Width = 83
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Count"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.BackColor = System.Drawing.Color.AliceBlue
        Me.SplitContainer6.Panel1.Controls.Add(Me.rbAPer)
        Me.SplitContainer6.Panel1.Controls.Add(Me.rbA_RoadSide)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer6.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer6.Panel1.Controls.Add(Me.ccAB_Totals)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.BackColor = System.Drawing.Color.AliceBlue
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label16)
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer6.Panel2.Controls.Add(Me.Label10)
        Me.SplitContainer6.Panel2.Controls.Add(Me.ccAB_Percents)
        Me.SplitContainer6.Size = New System.Drawing.Size(844, 732)
        Me.SplitContainer6.SplitterDistance = 364
        Me.SplitContainer6.TabIndex = 50
        '
        'rbAPer
        '
        Me.rbAPer.AutoSize = True
        Me.rbAPer.ForeColor = System.Drawing.Color.Maroon
        Me.rbAPer.Location = New System.Drawing.Point(378, -3)
        Me.rbAPer.Name = "rbAPer"
        Me.rbAPer.Size = New System.Drawing.Size(73, 17)
        Me.rbAPer.TabIndex = 60
        Me.rbAPer.Text = "Locksmith"
        Me.rbAPer.UseVisualStyleBackColor = True
        '
        'rbA_RoadSide
        '
        Me.rbA_RoadSide.AutoSize = True
        Me.rbA_RoadSide.Checked = True
        Me.rbA_RoadSide.ForeColor = System.Drawing.Color.Maroon
        Me.rbA_RoadSide.Location = New System.Drawing.Point(286, -3)
        Me.rbA_RoadSide.Name = "rbA_RoadSide"
        Me.rbA_RoadSide.Size = New System.Drawing.Size(70, 17)
        Me.rbA_RoadSide.TabIndex = 59
        Me.rbA_RoadSide.TabStop = True
        Me.rbA_RoadSide.Text = "Roadside"
        Me.rbA_RoadSide.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(2, 362)
        Me.Label15.TabIndex = 55
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label13.Location = New System.Drawing.Point(0, 362)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(844, 2)
        Me.Label13.TabIndex = 54
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.AliceBlue
        Me.Label9.Location = New System.Drawing.Point(81, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "Account Totals"
        '
        'ccAB_Totals
        '
        Me.ccAB_Totals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccAB_Totals.Location = New System.Drawing.Point(0, 0)
        Me.ccAB_Totals.Name = "ccAB_Totals"
        Me.ccAB_Totals.Size = New System.Drawing.Size(844, 364)
        Me.ccAB_Totals.TabIndex = 63
        Me.ccAB_Totals.Text = "CartesianChart1"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.Location = New System.Drawing.Point(0, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(2, 362)
        Me.Label16.TabIndex = 55
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(844, 2)
        Me.Label14.TabIndex = 54
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.AliceBlue
        Me.Label10.Location = New System.Drawing.Point(79, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 13)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "Account Percents"
        '
        'ccAB_Percents
        '
        Me.ccAB_Percents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccAB_Percents.Location = New System.Drawing.Point(0, 0)
        Me.ccAB_Percents.Name = "ccAB_Percents"
        Me.ccAB_Percents.Size = New System.Drawing.Size(844, 364)
        Me.ccAB_Percents.TabIndex = 63
        Me.ccAB_Percents.Text = "CartesianChart1"
        '
        'tpTrends
        '
        Me.tpTrends.Controls.Add(Me.pPTrends3)
        Me.tpTrends.Controls.Add(Me.pPTrends2)
        Me.tpTrends.Controls.Add(Me.pPTrends1)
        Me.tpTrends.Location = New System.Drawing.Point(4, 22)
        Me.tpTrends.Name = "tpTrends"
        Me.tpTrends.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTrends.Size = New System.Drawing.Size(1010, 738)
        Me.tpTrends.TabIndex = 4
        Me.tpTrends.Text = "Last Year vs Now Public Trends"
        Me.tpTrends.UseVisualStyleBackColor = True
        '
        'pPTrends3
        '
        Me.pPTrends3.BackColor = System.Drawing.Color.Honeydew
        Me.pPTrends3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pPTrends3.Controls.Add(Me.Label25)
        Me.pPTrends3.Controls.Add(Me.ccTP3)
        Me.pPTrends3.Dock = System.Windows.Forms.DockStyle.Top
        Me.pPTrends3.Location = New System.Drawing.Point(3, 369)
        Me.pPTrends3.Name = "pPTrends3"
        Me.pPTrends3.Size = New System.Drawing.Size(1004, 184)
        Me.pPTrends3.TabIndex = 2
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(49, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(91, 13)
        Me.Label25.TabIndex = 52
        Me.Label25.Text = "Tire / Jump / Gas"
        '
        'ccTP3
        '
        Me.ccTP3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccTP3.Location = New System.Drawing.Point(0, 0)
        Me.ccTP3.Name = "ccTP3"
        Me.ccTP3.Size = New System.Drawing.Size(1002, 182)
        Me.ccTP3.TabIndex = 63
        Me.ccTP3.Text = "CartesianChart1"
        '
        'pPTrends2
        '
        Me.pPTrends2.BackColor = System.Drawing.Color.Honeydew
        Me.pPTrends2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pPTrends2.Controls.Add(Me.Label32)
        Me.pPTrends2.Controls.Add(Me.ccTP2)
        Me.pPTrends2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pPTrends2.Location = New System.Drawing.Point(3, 187)
        Me.pPTrends2.Name = "pPTrends2"
        Me.pPTrends2.Size = New System.Drawing.Size(1004, 182)
        Me.pPTrends2.TabIndex = 3
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(50, 5)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(121, 13)
        Me.Label32.TabIndex = 52
        Me.Label32.Text = "CDU / Locksmith / Pick"
        '
        'ccTP2
        '
        Me.ccTP2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccTP2.Location = New System.Drawing.Point(0, 0)
        Me.ccTP2.Name = "ccTP2"
        Me.ccTP2.Size = New System.Drawing.Size(1002, 180)
        Me.ccTP2.TabIndex = 63
        Me.ccTP2.Text = "CartesianChart1"
        '
        'pPTrends1
        '
        Me.pPTrends1.BackColor = System.Drawing.Color.Honeydew
        Me.pPTrends1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pPTrends1.Controls.Add(Me.Label23)
        Me.pPTrends1.Controls.Add(Me.ccTP1)
        Me.pPTrends1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pPTrends1.Location = New System.Drawing.Point(3, 3)
        Me.pPTrends1.Name = "pPTrends1"
        Me.pPTrends1.Size = New System.Drawing.Size(1004, 184)
        Me.pPTrends1.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(49, 5)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(135, 13)
        Me.Label23.TabIndex = 51
        Me.Label23.Text = "Complete / Cancel / Quote"
        '
        'ccTP1
        '
        Me.ccTP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccTP1.Location = New System.Drawing.Point(0, 0)
        Me.ccTP1.Name = "ccTP1"
        Me.ccTP1.Size = New System.Drawing.Size(1002, 182)
        Me.ccTP1.TabIndex = 63
        Me.ccTP1.Text = "CartesianChart1"
        '
        'tpATrends
        '
        Me.tpATrends.Controls.Add(Me.pPATrend3)
        Me.tpATrends.Controls.Add(Me.pPATrend2)
        Me.tpATrends.Controls.Add(Me.pPATrend1)
        Me.tpATrends.Location = New System.Drawing.Point(4, 22)
        Me.tpATrends.Name = "tpATrends"
        Me.tpATrends.Padding = New System.Windows.Forms.Padding(3)
        Me.tpATrends.Size = New System.Drawing.Size(1010, 738)
        Me.tpATrends.TabIndex = 5
        Me.tpATrends.Text = "Last Year vs Now Account Trends"
        Me.tpATrends.UseVisualStyleBackColor = True
        '
        'pPATrend3
        '
        Me.pPATrend3.BackColor = System.Drawing.Color.AliceBlue
        Me.pPATrend3.Controls.Add(Me.Label26)
        Me.pPATrend3.Controls.Add(Me.ccTA3)
        Me.pPATrend3.Dock = System.Windows.Forms.DockStyle.Top
        Me.pPATrend3.Location = New System.Drawing.Point(3, 203)
        Me.pPATrend3.Name = "pPATrend3"
        Me.pPATrend3.Size = New System.Drawing.Size(1004, 100)
        Me.pPATrend3.TabIndex = 63
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(60, 20)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(91, 13)
        Me.Label26.TabIndex = 57
        Me.Label26.Text = "Tire / Jump / Gas"
        '
        'ccTA3
        '
        Me.ccTA3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccTA3.Location = New System.Drawing.Point(0, 0)
        Me.ccTA3.Name = "ccTA3"
        Me.ccTA3.Size = New System.Drawing.Size(1004, 100)
        Me.ccTA3.TabIndex = 64
        Me.ccTA3.Text = "CartesianChart1"
        '
        'pPATrend2
        '
        Me.pPATrend2.BackColor = System.Drawing.Color.AliceBlue
        Me.pPATrend2.Controls.Add(Me.Label27)
        Me.pPATrend2.Controls.Add(Me.ccTA2)
        Me.pPATrend2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pPATrend2.Location = New System.Drawing.Point(3, 103)
        Me.pPATrend2.Name = "pPATrend2"
        Me.pPATrend2.Size = New System.Drawing.Size(1004, 100)
        Me.pPATrend2.TabIndex = 63
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(60, 20)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(121, 13)
        Me.Label27.TabIndex = 58
        Me.Label27.Text = "CDU / Locksmith / Pick"
        '
        'ccTA2
        '
        Me.ccTA2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccTA2.Location = New System.Drawing.Point(0, 0)
        Me.ccTA2.Name = "ccTA2"
        Me.ccTA2.Size = New System.Drawing.Size(1004, 100)
        Me.ccTA2.TabIndex = 64
        Me.ccTA2.Text = "CartesianChart1"
        '
        'pPATrend1
        '
        Me.pPATrend1.BackColor = System.Drawing.Color.AliceBlue
        Me.pPATrend1.Controls.Add(Me.Label28)
        Me.pPATrend1.Controls.Add(Me.ccTA1)
        Me.pPATrend1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pPATrend1.Location = New System.Drawing.Point(3, 3)
        Me.pPATrend1.Name = "pPATrend1"
        Me.pPATrend1.Size = New System.Drawing.Size(1004, 100)
        Me.pPATrend1.TabIndex = 63
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(60, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(135, 13)
        Me.Label28.TabIndex = 56
        Me.Label28.Text = "Complete / Cancel / Quote"
        '
        'ccTA1
        '
        Me.ccTA1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ccTA1.Location = New System.Drawing.Point(0, 0)
        Me.ccTA1.Name = "ccTA1"
        Me.ccTA1.Size = New System.Drawing.Size(1004, 100)
        Me.ccTA1.TabIndex = 64
        Me.ccTA1.Text = "CartesianChart1"
        '
        'tpRaw
        '
        Me.tpRaw.Controls.Add(Me.TabControl2)
        Me.tpRaw.Location = New System.Drawing.Point(4, 22)
        Me.tpRaw.Name = "tpRaw"
        Me.tpRaw.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRaw.Size = New System.Drawing.Size(1010, 738)
        Me.tpRaw.TabIndex = 6
        Me.tpRaw.Text = "Data"
        Me.tpRaw.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 3)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1004, 732)
        Me.TabControl2.TabIndex = 8
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.gxData_Total)
        Me.TabPage5.Controls.Add(Me.MenuStrip4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(996, 706)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Total"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'gxData_Total
        '
        Me.gxData_Total.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxData_Total.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxData_Total.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxData_Total.GroupByBoxVisible = False
        Me.gxData_Total.Location = New System.Drawing.Point(3, 27)
        Me.gxData_Total.Name = "gxData_Total"
        Me.gxData_Total.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxData_Total.Size = New System.Drawing.Size(990, 676)
        Me.gxData_Total.TabIndex = 8
        '
        'MenuStrip4
        '
        Me.MenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3})
        Me.MenuStrip4.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip4.Name = "MenuStrip4"
        Me.MenuStrip4.Size = New System.Drawing.Size(990, 24)
        Me.MenuStrip4.TabIndex = 2
        Me.MenuStrip4.Text = "MenuStrip4"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(53, 20)
        Me.ToolStripMenuItem3.Text = "Export"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gxData_Core)
        Me.TabPage3.Controls.Add(Me.MenuStrip1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(996, 706)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Core"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'gxData_Core
        '
        Me.gxData_Core.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxData_Core.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxData_Core.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxData_Core.GroupByBoxVisible = False
        Me.gxData_Core.Location = New System.Drawing.Point(3, 27)
        Me.gxData_Core.Name = "gxData_Core"
        Me.gxData_Core.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxData_Core.Size = New System.Drawing.Size(990, 676)
        Me.gxData_Core.TabIndex = 7
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(990, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.gxData_RC)
        Me.TabPage4.Controls.Add(Me.MenuStrip3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(996, 706)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "RC"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'gxData_RC
        '
        Me.gxData_RC.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxData_RC.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxData_RC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxData_RC.GroupByBoxVisible = False
        Me.gxData_RC.Location = New System.Drawing.Point(3, 27)
        Me.gxData_RC.Name = "gxData_RC"
        Me.gxData_RC.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxData_RC.Size = New System.Drawing.Size(990, 676)
        Me.gxData_RC.TabIndex = 8
        '
        'MenuStrip3
        '
        Me.MenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.MenuStrip3.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip3.Name = "MenuStrip3"
        Me.MenuStrip3.Size = New System.Drawing.Size(990, 24)
        Me.MenuStrip3.TabIndex = 1
        Me.MenuStrip3.Text = "MenuStrip3"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(53, 20)
        Me.ToolStripMenuItem2.Text = "Export"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(49, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(165, 16)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "CDU / Locksmith / Pick"
        '
        'rf
        '
        Me.rf.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.rf.Location = New System.Drawing.Point(100, 56)
        Me.rf.Name = "rf"
        Me.rf.Size = New System.Drawing.Size(543, 547)
        Me.rf.TabIndex = 52
        '
        'frm_Report__CallStats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 764)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = FILE_TAG
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Call Statistics"
        Me.TabControl1.ResumeLayout(False)
        Me.tpCriteria.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.tpAccVsPublic.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel1.PerformLayout()
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        Me.SplitContainer6.Panel2.PerformLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        Me.tpTrends.ResumeLayout(False)
        Me.pPTrends3.ResumeLayout(False)
        Me.pPTrends3.PerformLayout()
        Me.pPTrends2.ResumeLayout(False)
        Me.pPTrends2.PerformLayout()
        Me.pPTrends1.ResumeLayout(False)
        Me.pPTrends1.PerformLayout()
        Me.tpATrends.ResumeLayout(False)
        Me.pPATrend3.ResumeLayout(False)
        Me.pPATrend3.PerformLayout()
        Me.pPATrend2.ResumeLayout(False)
        Me.pPATrend2.PerformLayout()
        Me.pPATrend1.ResumeLayout(False)
        Me.pPATrend1.PerformLayout()
        Me.tpRaw.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.gxData_Total, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip4.ResumeLayout(False)
        Me.MenuStrip4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.gxData_Core, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.gxData_RC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip3.ResumeLayout(False)
        Me.MenuStrip3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
