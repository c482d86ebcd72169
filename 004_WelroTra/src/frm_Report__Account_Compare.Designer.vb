<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Account_Compare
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
    Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
    Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
    Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.cmbDaily = New System.Windows.Forms.ComboBox()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.buttPullConfirmed = New System.Windows.Forms.Button()
        Me.rf = New WelroTra.ucReport_Feilds()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lvList = New System.Windows.Forms.ListView()
        Me.chAccount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRange = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPercent = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPaid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chATC = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chATA = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAcceptance = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chComplete = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCancel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chGOA = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQuote = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCDU = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cdTire = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chGas = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chJump = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chBat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPick = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLS = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbP1 = New System.Windows.Forms.ComboBox()
        Me.cmbP6 = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmbP4 = New System.Windows.Forms.ComboBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmbP5 = New System.Windows.Forms.ComboBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmbP3 = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.cmbP2 = New System.Windows.Forms.ComboBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cmbAccounts = New System.Windows.Forms.ComboBox()
        Me.buttGOA_3d = New System.Windows.Forms.Button()
        Me.buttGOA_2d = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.buttQu_3d = New System.Windows.Forms.Button()
        Me.buttQu_2d = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.buttTotal_3d = New System.Windows.Forms.Button()
        Me.buttTotal_2d = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttAccountNames = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumbersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TotalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BreakdownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowOnlyTotalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByTotalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByQuotePercentageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ByCancelGOATotalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalZoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cbExclude_CC_Cash_Check = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(983, 701)
        Me.TabControl1.TabIndex = 37
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(975, 675)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report Criteria"
        '
        'Panel7
        '
        Me.Panel7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel7.Controls.Add(Me.cbExclude_CC_Cash_Check)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Controls.Add(Me.buttPullReport)
        Me.Panel7.Controls.Add(Me.cmbDaily)
        Me.Panel7.Controls.Add(Me.buttExport)
        Me.Panel7.Controls.Add(Me.buttPullConfirmed)
        Me.Panel7.Controls.Add(Me.rf)
        Me.Panel7.Location = New System.Drawing.Point(214, 15)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(553, 652)
        Me.Panel7.TabIndex = 44
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(45, 501)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Group By"
        '
        'buttPullReport
        '
        Me.buttPullReport.Location = New System.Drawing.Point(41, 340)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 37
        Me.buttPullReport.Text = "Pull Report Projected"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'cmbDaily
        '
        Me.cmbDaily.BackColor = System.Drawing.Color.White
        Me.cmbDaily.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDaily.Items.AddRange(New Object() {"Daily", "Weekly", "Monthly"})
        Me.cmbDaily.Location = New System.Drawing.Point(41, 515)
        Me.cmbDaily.MaxDropDownItems = 40
        Me.cmbDaily.Name = "cmbDaily"
        Me.cmbDaily.Size = New System.Drawing.Size(175, 21)
        Me.cmbDaily.TabIndex = 41
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Image = My.Resources.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.Location = New System.Drawing.Point(41, 424)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(144, 41)
        Me.buttExport.TabIndex = 39
        Me.buttExport.Text = "Export Results"
        Me.buttExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttExport.UseVisualStyleBackColor = False
        '
        'buttPullConfirmed
        '
        Me.buttPullConfirmed.Location = New System.Drawing.Point(41, 380)
        Me.buttPullConfirmed.Name = "buttPullConfirmed"
        Me.buttPullConfirmed.Size = New System.Drawing.Size(144, 41)
        Me.buttPullConfirmed.TabIndex = 40
        Me.buttPullConfirmed.Text = "Pull Report Confirmed"
        Me.buttPullConfirmed.UseVisualStyleBackColor = True
        '
        'rf
        '
        Me.rf.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.rf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rf.Location = New System.Drawing.Point(0, 0)
        Me.rf.Name = "rf"
        Me.rf.Size = New System.Drawing.Size(553, 652)
        Me.rf.TabIndex = 43
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(975, 675)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Results"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lvList)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbP1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbP6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbP4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbP5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbP3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbP2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel6)
        Me.SplitContainer1.Size = New System.Drawing.Size(969, 669)
        Me.SplitContainer1.SplitterDistance = 456
        Me.SplitContainer1.TabIndex = 0
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAccount, Me.chRange, Me.chCount, Me.chPercent, Me.chPaid, Me.chATC, Me.chATA, Me.chAcceptance, Me.chComplete, Me.chCancel, Me.chGOA, Me.chQuote, Me.chCDU, Me.cdTire, Me.chGas, Me.chJump, Me.chBat, Me.chPick, Me.chLS})
        Me.lvList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvList.FullRowSelect = True
        Me.lvList.GridLines = True
        Me.lvList.HideSelection = False
        Me.lvList.Location = New System.Drawing.Point(0, 0)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(456, 669)
        Me.lvList.TabIndex = 1
        Me.lvList.UseCompatibleStateImageBehavior = False
        Me.lvList.View = System.Windows.Forms.View.Details
        '
        'chAccount
        '
        Me.chAccount.Text = "Account"
        Me.chAccount.Width = 100
        '
        'chRange
        '
        Me.chRange.Text = "Range"
        Me.chRange.Width = 62
        '
        'chCount
        '
        Me.chCount.Text = "Total"
        Me.chCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chCount.Width = 70
        '
        'chPercent
        '
        Me.chPercent.Text = "Percent of"
        Me.chPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPercent.Width = 70
        '
        'chPaid
        '
        Me.chPaid.Text = "Rev"
        Me.chPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPaid.Width = 70
        '
        'chATC
        '
        Me.chATC.Text = "Avg Complete"
        Me.chATC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chATC.Width = 100
        '
        'chATA
        '
        Me.chATA.Text = "Avg ATA"
        Me.chATA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chATA.Width = 100
        '
        'chAcceptance
        '
        Me.chAcceptance.Text = "Accept"
        '
        'chComplete
        '
        Me.chComplete.Text = "Complete"
        '
        'chCancel
        '
        Me.chCancel.Text = "Cancel"
        '
        'chGOA
        '
        Me.chGOA.Text = "GOA"
        '
        'chQuote
        '
        Me.chQuote.Text = "Quote"
        '
        'chCDU
        '
        Me.chCDU.Text = "CDU"
        '
        'cdTire
        '
        Me.cdTire.Text = "Tire"
        '
        'chGas
        '
        Me.chGas.Text = "Gas"
        '
        'chJump
        '
        Me.chJump.Text = "Jump"
        '
        'chBat
        '
        Me.chBat.Text = "Bat"
        '
        'chPick
        '
        Me.chPick.Text = "Pick"
        '
        'chLS
        '
        Me.chLS.Text = "Locksmith"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(2, 669)
        Me.Label9.TabIndex = 20
        '
        'cmbP1
        '
        Me.cmbP1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbP1.FormattingEnabled = True
        Me.cmbP1.Location = New System.Drawing.Point(5, 4)
        Me.cmbP1.Name = "cmbP1"
        Me.cmbP1.Size = New System.Drawing.Size(139, 21)
        Me.cmbP1.TabIndex = 8
        '
        'cmbP6
        '
        Me.cmbP6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbP6.FormattingEnabled = True
        Me.cmbP6.Location = New System.Drawing.Point(360, 323)
        Me.cmbP6.Name = "cmbP6"
        Me.cmbP6.Size = New System.Drawing.Size(139, 21)
        Me.cmbP6.TabIndex = 13
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(5, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(139, 286)
        Me.Panel1.TabIndex = 14
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(181, 31)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(139, 286)
        Me.Panel2.TabIndex = 15
        '
        'cmbP4
        '
        Me.cmbP4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbP4.FormattingEnabled = True
        Me.cmbP4.Location = New System.Drawing.Point(5, 323)
        Me.cmbP4.Name = "cmbP4"
        Me.cmbP4.Size = New System.Drawing.Size(139, 21)
        Me.cmbP4.TabIndex = 9
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(360, 31)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(139, 286)
        Me.Panel3.TabIndex = 16
        '
        'cmbP5
        '
        Me.cmbP5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbP5.FormattingEnabled = True
        Me.cmbP5.Location = New System.Drawing.Point(181, 323)
        Me.cmbP5.Name = "cmbP5"
        Me.cmbP5.Size = New System.Drawing.Size(139, 21)
        Me.cmbP5.TabIndex = 11
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(5, 350)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(139, 302)
        Me.Panel4.TabIndex = 17
        '
        'cmbP3
        '
        Me.cmbP3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbP3.FormattingEnabled = True
        Me.cmbP3.Location = New System.Drawing.Point(360, 4)
        Me.cmbP3.Name = "cmbP3"
        Me.cmbP3.Size = New System.Drawing.Size(139, 21)
        Me.cmbP3.TabIndex = 12
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(181, 350)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(139, 302)
        Me.Panel5.TabIndex = 18
        '
        'cmbP2
        '
        Me.cmbP2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbP2.FormattingEnabled = True
        Me.cmbP2.Location = New System.Drawing.Point(181, 4)
        Me.cmbP2.Name = "cmbP2"
        Me.cmbP2.Size = New System.Drawing.Size(139, 21)
        Me.cmbP2.TabIndex = 10
        '
        'Panel6
        '
        Me.Panel6.Location = New System.Drawing.Point(360, 350)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(139, 302)
        Me.Panel6.TabIndex = 19
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.cmbAccounts)
        Me.TabPage3.Controls.Add(Me.buttGOA_3d)
        Me.TabPage3.Controls.Add(Me.buttGOA_2d)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.buttQu_3d)
        Me.TabPage3.Controls.Add(Me.buttQu_2d)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.buttTotal_3d)
        Me.TabPage3.Controls.Add(Me.buttTotal_2d)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.buttAccountNames)
        Me.TabPage3.Controls.Add(Me.Chart1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(975, 675)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Breakdown"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cmbAccounts
        '
        Me.cmbAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccounts.FormattingEnabled = True
        Me.cmbAccounts.Location = New System.Drawing.Point(591, 4)
        Me.cmbAccounts.Name = "cmbAccounts"
        Me.cmbAccounts.Size = New System.Drawing.Size(121, 21)
        Me.cmbAccounts.TabIndex = 63
        '
        'buttGOA_3d
        '
        Me.buttGOA_3d.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttGOA_3d.ForeColor = System.Drawing.Color.Brown
        Me.buttGOA_3d.Location = New System.Drawing.Point(357, 4)
        Me.buttGOA_3d.Name = "buttGOA_3d"
        Me.buttGOA_3d.Size = New System.Drawing.Size(26, 16)
        Me.buttGOA_3d.TabIndex = 60
        Me.buttGOA_3d.Text = "3d"
        Me.buttGOA_3d.UseCompatibleTextRendering = True
        '
        'buttGOA_2d
        '
        Me.buttGOA_2d.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttGOA_2d.ForeColor = System.Drawing.Color.Brown
        Me.buttGOA_2d.Location = New System.Drawing.Point(332, 4)
        Me.buttGOA_2d.Name = "buttGOA_2d"
        Me.buttGOA_2d.Size = New System.Drawing.Size(26, 16)
        Me.buttGOA_2d.TabIndex = 59
        Me.buttGOA_2d.Text = "2d"
        Me.buttGOA_2d.UseCompatibleTextRendering = True
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Brown
        Me.Label7.Location = New System.Drawing.Point(257, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 18)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "Can/GOA"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttQu_3d
        '
        Me.buttQu_3d.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttQu_3d.ForeColor = System.Drawing.Color.Brown
        Me.buttQu_3d.Location = New System.Drawing.Point(230, 4)
        Me.buttQu_3d.Name = "buttQu_3d"
        Me.buttQu_3d.Size = New System.Drawing.Size(26, 16)
        Me.buttQu_3d.TabIndex = 57
        Me.buttQu_3d.Text = "3d"
        Me.buttQu_3d.UseCompatibleTextRendering = True
        '
        'buttQu_2d
        '
        Me.buttQu_2d.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttQu_2d.ForeColor = System.Drawing.Color.Brown
        Me.buttQu_2d.Location = New System.Drawing.Point(205, 4)
        Me.buttQu_2d.Name = "buttQu_2d"
        Me.buttQu_2d.Size = New System.Drawing.Size(26, 16)
        Me.buttQu_2d.TabIndex = 56
        Me.buttQu_2d.Text = "2d"
        Me.buttQu_2d.UseCompatibleTextRendering = True
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Brown
        Me.Label6.Location = New System.Drawing.Point(130, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 18)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "Quote %"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttTotal_3d
        '
        Me.buttTotal_3d.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttTotal_3d.ForeColor = System.Drawing.Color.Brown
        Me.buttTotal_3d.Location = New System.Drawing.Point(103, 4)
        Me.buttTotal_3d.Name = "buttTotal_3d"
        Me.buttTotal_3d.Size = New System.Drawing.Size(26, 16)
        Me.buttTotal_3d.TabIndex = 47
        Me.buttTotal_3d.Text = "3d"
        Me.buttTotal_3d.UseCompatibleTextRendering = True
        '
        'buttTotal_2d
        '
        Me.buttTotal_2d.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttTotal_2d.ForeColor = System.Drawing.Color.Brown
        Me.buttTotal_2d.Location = New System.Drawing.Point(78, 4)
        Me.buttTotal_2d.Name = "buttTotal_2d"
        Me.buttTotal_2d.Size = New System.Drawing.Size(26, 16)
        Me.buttTotal_2d.TabIndex = 46
        Me.buttTotal_2d.Text = "2d"
        Me.buttTotal_2d.UseCompatibleTextRendering = True
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Brown
        Me.Label5.Location = New System.Drawing.Point(3, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 18)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "Totals"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttAccountNames
        '
        Me.buttAccountNames.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAccountNames.ForeColor = System.Drawing.Color.Brown
        Me.buttAccountNames.Location = New System.Drawing.Point(455, 5)
        Me.buttAccountNames.Name = "buttAccountNames"
        Me.buttAccountNames.Size = New System.Drawing.Size(104, 16)
        Me.buttAccountNames.TabIndex = 54
        Me.buttAccountNames.Text = "Account Names"
        Me.buttAccountNames.UseCompatibleTextRendering = True
        Me.buttAccountNames.Visible = False
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(3, 3)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(969, 669)
        Me.Chart1.TabIndex = 62
        Me.Chart1.Text = "Chart1"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'ExportToExcelToolStripMenuItem
        '
        Me.ExportToExcelToolStripMenuItem.Name = "ExportToExcelToolStripMenuItem"
        Me.ExportToExcelToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ExportToExcelToolStripMenuItem.Text = "&Export to excel"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.CloseToolStripMenuItem.Text = "&Close"
        '
        'ChangesToolStripMenuItem
        '
        Me.ChangesToolStripMenuItem.Name = "ChangesToolStripMenuItem"
        Me.ChangesToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ChangesToolStripMenuItem.Text = "C&hanges"
        '
        'NumbersToolStripMenuItem
        '
        Me.NumbersToolStripMenuItem.Name = "NumbersToolStripMenuItem"
        Me.NumbersToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.NumbersToolStripMenuItem.Text = "&Numbers"
        '
        'TotalsToolStripMenuItem
        '
        Me.TotalsToolStripMenuItem.Checked = True
        Me.TotalsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TotalsToolStripMenuItem.Name = "TotalsToolStripMenuItem"
        Me.TotalsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.TotalsToolStripMenuItem.Text = "&Totals"
        '
        'BreakdownToolStripMenuItem
        '
        Me.BreakdownToolStripMenuItem.Name = "BreakdownToolStripMenuItem"
        Me.BreakdownToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.BreakdownToolStripMenuItem.Text = "&Breakdown"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(165, 6)
        '
        'ShowOnlyTotalsToolStripMenuItem
        '
        Me.ShowOnlyTotalsToolStripMenuItem.Name = "ShowOnlyTotalsToolStripMenuItem"
        Me.ShowOnlyTotalsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ShowOnlyTotalsToolStripMenuItem.Text = "Show Only Totals"
        '
        'ByTotalsToolStripMenuItem
        '
        Me.ByTotalsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DToolStripMenuItem, Me.DToolStripMenuItem1})
        Me.ByTotalsToolStripMenuItem.Name = "ByTotalsToolStripMenuItem"
        Me.ByTotalsToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ByTotalsToolStripMenuItem.Text = "By Totals"
        '
        'DToolStripMenuItem
        '
        Me.DToolStripMenuItem.Name = "DToolStripMenuItem"
        Me.DToolStripMenuItem.Size = New System.Drawing.Size(87, 22)
        Me.DToolStripMenuItem.Text = "2d"
        '
        'DToolStripMenuItem1
        '
        Me.DToolStripMenuItem1.Name = "DToolStripMenuItem1"
        Me.DToolStripMenuItem1.Size = New System.Drawing.Size(87, 22)
        Me.DToolStripMenuItem1.Text = "3d"
        '
        'ByQuotePercentageToolStripMenuItem
        '
        Me.ByQuotePercentageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DToolStripMenuItem2, Me.DToolStripMenuItem3})
        Me.ByQuotePercentageToolStripMenuItem.Name = "ByQuotePercentageToolStripMenuItem"
        Me.ByQuotePercentageToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ByQuotePercentageToolStripMenuItem.Text = "By Quote Percentage"
        '
        'DToolStripMenuItem2
        '
        Me.DToolStripMenuItem2.Name = "DToolStripMenuItem2"
        Me.DToolStripMenuItem2.Size = New System.Drawing.Size(87, 22)
        Me.DToolStripMenuItem2.Text = "2d"
        '
        'DToolStripMenuItem3
        '
        Me.DToolStripMenuItem3.Name = "DToolStripMenuItem3"
        Me.DToolStripMenuItem3.Size = New System.Drawing.Size(87, 22)
        Me.DToolStripMenuItem3.Text = "3d"
        '
        'ByCancelGOATotalsToolStripMenuItem
        '
        Me.ByCancelGOATotalsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DToolStripMenuItem4, Me.DToolStripMenuItem5})
        Me.ByCancelGOATotalsToolStripMenuItem.Name = "ByCancelGOATotalsToolStripMenuItem"
        Me.ByCancelGOATotalsToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ByCancelGOATotalsToolStripMenuItem.Text = "By Cancel/GOA Totals"
        '
        'DToolStripMenuItem4
        '
        Me.DToolStripMenuItem4.Name = "DToolStripMenuItem4"
        Me.DToolStripMenuItem4.Size = New System.Drawing.Size(87, 22)
        Me.DToolStripMenuItem4.Text = "2d"
        '
        'DToolStripMenuItem5
        '
        Me.DToolStripMenuItem5.Name = "DToolStripMenuItem5"
        Me.DToolStripMenuItem5.Size = New System.Drawing.Size(87, 22)
        Me.DToolStripMenuItem5.Text = "3d"
        '
        'ZoomToolStripMenuItem
        '
        Me.ZoomToolStripMenuItem.Name = "ZoomToolStripMenuItem"
        Me.ZoomToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ZoomToolStripMenuItem.Text = "Zoom In"
        '
        'NormalZoomToolStripMenuItem
        '
        Me.NormalZoomToolStripMenuItem.Name = "NormalZoomToolStripMenuItem"
        Me.NormalZoomToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.NormalZoomToolStripMenuItem.Text = "Normal Zoom"
        '
        'cbExclude_CC_Cash_Check
        '
        Me.cbExclude_CC_Cash_Check.BackColor = System.Drawing.Color.White
        Me.cbExclude_CC_Cash_Check.Location = New System.Drawing.Point(41, 559)
        Me.cbExclude_CC_Cash_Check.Name = "cbExclude_CC_Cash_Check"
        Me.cbExclude_CC_Cash_Check.Size = New System.Drawing.Size(180, 38)
        Me.cbExclude_CC_Cash_Check.TabIndex = 44
        Me.cbExclude_CC_Cash_Check.Text = "Only show Account Collected, Exclude CC, Cash, Check"
        Me.cbExclude_CC_Cash_Check.UseVisualStyleBackColor = False
        '
        'frm_Report__Account_Compare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(983, 701)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frm_Report__Account_Compare"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Account Compare"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumbersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TotalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BreakdownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowOnlyTotalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByTotalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByQuotePercentageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ByCancelGOATotalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalZoomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents cmbP1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbP6 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmbP4 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmbP5 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cmbP3 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents cmbP2 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lvList As System.Windows.Forms.ListView
    Friend WithEvents chAccount As System.Windows.Forms.ColumnHeader
    Friend WithEvents chRange As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPercent As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPaid As System.Windows.Forms.ColumnHeader
    Friend WithEvents chATC As System.Windows.Forms.ColumnHeader
    Friend WithEvents chATA As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAcceptance As System.Windows.Forms.ColumnHeader
    Friend WithEvents chComplete As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCancel As System.Windows.Forms.ColumnHeader
    Friend WithEvents chGOA As System.Windows.Forms.ColumnHeader
    Friend WithEvents chQuote As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCDU As System.Windows.Forms.ColumnHeader
    Friend WithEvents cdTire As System.Windows.Forms.ColumnHeader
    Friend WithEvents chGas As System.Windows.Forms.ColumnHeader
    Friend WithEvents chJump As System.Windows.Forms.ColumnHeader
    Friend WithEvents chBat As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPick As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLS As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttTotal_2d As System.Windows.Forms.Button
    Friend WithEvents buttAccountNames As System.Windows.Forms.Button
    Friend WithEvents buttTotal_3d As System.Windows.Forms.Button
    Friend WithEvents buttGOA_3d As System.Windows.Forms.Button
    Friend WithEvents buttGOA_2d As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents buttQu_3d As System.Windows.Forms.Button
    Friend WithEvents buttQu_2d As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents buttPullConfirmed As System.Windows.Forms.Button
    Friend WithEvents cmbDaily As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents cmbAccounts As System.Windows.Forms.ComboBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents rf As ucReport_Feilds
    Friend WithEvents cbExclude_CC_Cash_Check As System.Windows.Forms.CheckBox
End Class
