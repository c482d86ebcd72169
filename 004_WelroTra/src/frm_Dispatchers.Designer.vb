<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Dispatchers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvDispatchers = New System.Windows.Forms.ListView()
        Me.chDispatcher = New System.Windows.Forms.ColumnHeader()
        Me.chCore = New System.Windows.Forms.ColumnHeader()
        Me.chLocksmith = New System.Windows.Forms.ColumnHeader()
        Me.chQuotes = New System.Windows.Forms.ColumnHeader()
        Me.chTotal = New System.Windows.Forms.ColumnHeader()
        Me.chCompletes = New System.Windows.Forms.ColumnHeader()
        Me.chComplete = New System.Windows.Forms.ColumnHeader()
        Me.chAvgCore = New System.Windows.Forms.ColumnHeader()
        Me.chAvgLS = New System.Windows.Forms.ColumnHeader()
        Me.chAvgQuote = New System.Windows.Forms.ColumnHeader()
        Me.chPublicLen = New System.Windows.Forms.ColumnHeader()
        Me.chAccLen = New System.Windows.Forms.ColumnHeader()
        Me.chTotalAvg = New System.Windows.Forms.ColumnHeader()
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.dtpWhen = New System.Windows.Forms.DateTimePicker()
        Me.buttConnections = New System.Windows.Forms.Button()
        Me.buttRefreshNew = New System.Windows.Forms.Button()
        Me.tcDispatchers = New System.Windows.Forms.TabControl()
        Me.tpDV = New System.Windows.Forms.TabPage()
        Me.tpHourly = New System.Windows.Forms.TabPage()
        Me.lvHourly = New System.Windows.Forms.ListView()
        Me.buttExport_Excel = New System.Windows.Forms.Button()
        Me.cmbCenterFilter = New System.Windows.Forms.ComboBox()
        Me.cmbDispCenter = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.buttTest = New System.Windows.Forms.Button()
        Me.buttTestA = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.tcDispatchers.SuspendLayout()
        Me.tpDV.SuspendLayout()
        Me.tpHourly.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvDispatchers
        '
        Me.lvDispatchers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chDispatcher, Me.chCore, Me.chLocksmith, Me.chQuotes, Me.chTotal, Me.chCompletes, Me.chComplete, Me.chAvgCore, Me.chAvgLS, Me.chAvgQuote, Me.chPublicLen, Me.chAccLen, Me.chTotalAvg})
        Me.lvDispatchers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvDispatchers.FullRowSelect = True
        Me.lvDispatchers.GridLines = True
        Me.lvDispatchers.Location = New System.Drawing.Point(3, 3)
        Me.lvDispatchers.Name = "lvDispatchers"
        Me.lvDispatchers.Size = New System.Drawing.Size(939, 326)
        Me.lvDispatchers.TabIndex = 0
        Me.lvDispatchers.UseCompatibleStateImageBehavior = False
        Me.lvDispatchers.View = System.Windows.Forms.View.Details
        '
        'chDispatcher
        '
        Me.chDispatcher.Text = "Dispatcher"
        Me.chDispatcher.Width = 90
        '
        'chCore
        '
        Me.chCore.Text = "Tech"
        Me.chCore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chCore.Width = 50
        '
        'chLocksmith
        '
        Me.chLocksmith.Text = "LS"
        Me.chLocksmith.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chLocksmith.Width = 50
        '
        'chQuotes
        '
        Me.chQuotes.Text = "Quotes"
        Me.chQuotes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chTotal
        '
        Me.chTotal.Text = "Total"
        Me.chTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTotal.Width = 67
        '
        'chCompletes
        '
        Me.chCompletes.Text = "Completes"
        Me.chCompletes.Width = 68
        '
        'chComplete
        '
        Me.chComplete.Text = "Complete"
        '
        'chAvgCore
        '
        Me.chAvgCore.Text = "Tech Length"
        Me.chAvgCore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAvgCore.Width = 78
        '
        'chAvgLS
        '
        Me.chAvgLS.Text = "LS Length"
        Me.chAvgLS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAvgLS.Width = 70
        '
        'chAvgQuote
        '
        Me.chAvgQuote.Text = "Quote Length"
        Me.chAvgQuote.Width = 81
        '
        'chPublicLen
        '
        Me.chPublicLen.Text = "Public Length"
        Me.chPublicLen.Width = 82
        '
        'chAccLen
        '
        Me.chAccLen.Text = "Account Length"
        Me.chAccLen.Width = 93
        '
        'chTotalAvg
        '
        Me.chTotalAvg.Text = "Total Avg"
        Me.chTotalAvg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTotalAvg.Width = 111
        '
        'buttRefresh
        '
        Me.buttRefresh.Location = New System.Drawing.Point(236, 7)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(72, 35)
        Me.buttRefresh.TabIndex = 1
        Me.buttRefresh.Text = "Refresh Totals"
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.lblStatus.Location = New System.Drawing.Point(9, 49)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(328, 24)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpWhen
        '
        Me.dtpWhen.Location = New System.Drawing.Point(28, 14)
        Me.dtpWhen.Name = "dtpWhen"
        Me.dtpWhen.Size = New System.Drawing.Size(192, 20)
        Me.dtpWhen.TabIndex = 3
        '
        'buttConnections
        '
        Me.buttConnections.Location = New System.Drawing.Point(392, 14)
        Me.buttConnections.Name = "buttConnections"
        Me.buttConnections.Size = New System.Drawing.Size(128, 24)
        Me.buttConnections.TabIndex = 5
        Me.buttConnections.Text = "Connection Log"
        Me.buttConnections.UseVisualStyleBackColor = True
        Me.buttConnections.Visible = False
        '
        'buttRefreshNew
        '
        Me.buttRefreshNew.Location = New System.Drawing.Point(314, 7)
        Me.buttRefreshNew.Name = "buttRefreshNew"
        Me.buttRefreshNew.Size = New System.Drawing.Size(72, 35)
        Me.buttRefreshNew.TabIndex = 6
        Me.buttRefreshNew.Text = "Refresh Hourly"
        '
        'tcDispatchers
        '
        Me.tcDispatchers.Controls.Add(Me.tpDV)
        Me.tcDispatchers.Controls.Add(Me.tpHourly)
        Me.tcDispatchers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcDispatchers.Location = New System.Drawing.Point(0, 0)
        Me.tcDispatchers.Name = "tcDispatchers"
        Me.tcDispatchers.SelectedIndex = 0
        Me.tcDispatchers.Size = New System.Drawing.Size(953, 358)
        Me.tcDispatchers.TabIndex = 7
        '
        'tpDV
        '
        Me.tpDV.Controls.Add(Me.lvDispatchers)
        Me.tpDV.Location = New System.Drawing.Point(4, 22)
        Me.tpDV.Name = "tpDV"
        Me.tpDV.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDV.Size = New System.Drawing.Size(945, 332)
        Me.tpDV.TabIndex = 0
        Me.tpDV.Text = "Totals"
        Me.tpDV.UseVisualStyleBackColor = True
        '
        'tpHourly
        '
        Me.tpHourly.Controls.Add(Me.lvHourly)
        Me.tpHourly.Location = New System.Drawing.Point(4, 22)
        Me.tpHourly.Name = "tpHourly"
        Me.tpHourly.Padding = New System.Windows.Forms.Padding(3)
        Me.tpHourly.Size = New System.Drawing.Size(945, 332)
        Me.tpHourly.TabIndex = 1
        Me.tpHourly.Text = "Hourly"
        Me.tpHourly.UseVisualStyleBackColor = True
        '
        'lvHourly
        '
        Me.lvHourly.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvHourly.FullRowSelect = True
        Me.lvHourly.GridLines = True
        Me.lvHourly.Location = New System.Drawing.Point(3, 3)
        Me.lvHourly.Name = "lvHourly"
        Me.lvHourly.Size = New System.Drawing.Size(939, 326)
        Me.lvHourly.TabIndex = 1
        Me.lvHourly.UseCompatibleStateImageBehavior = False
        Me.lvHourly.View = System.Windows.Forms.View.Details
        '
        'buttExport_Excel
        '
        Me.buttExport_Excel.Image = My.Resources.Resources.excel
        Me.buttExport_Excel.Location = New System.Drawing.Point(526, 10)
        Me.buttExport_Excel.Name = "buttExport_Excel"
        Me.buttExport_Excel.Size = New System.Drawing.Size(42, 32)
        Me.buttExport_Excel.TabIndex = 40
        Me.buttExport_Excel.UseVisualStyleBackColor = True
        '
        'cmbCenterFilter
        '
        Me.cmbCenterFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCenterFilter.FormattingEnabled = True
        Me.cmbCenterFilter.Items.AddRange(New Object() {"ALL", "Signal", "Lanrilix", "Centex", "Continental", "Palm Beach"})
        Me.cmbCenterFilter.Location = New System.Drawing.Point(574, 15)
        Me.cmbCenterFilter.Name = "cmbCenterFilter"
        Me.cmbCenterFilter.Size = New System.Drawing.Size(121, 21)
        Me.cmbCenterFilter.TabIndex = 41
        Me.cmbCenterFilter.Visible = False
        '
        'cmbDispCenter
        '
        Me.cmbDispCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDispCenter.FormattingEnabled = True
        Me.cmbDispCenter.Location = New System.Drawing.Point(701, 15)
        Me.cmbDispCenter.Name = "cmbDispCenter"
        Me.cmbDispCenter.Size = New System.Drawing.Size(121, 21)
        Me.cmbDispCenter.TabIndex = 42
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(613, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Dispatch Center"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttTest
        '
        Me.buttTest.Location = New System.Drawing.Point(849, 10)
        Me.buttTest.Name = "buttTest"
        Me.buttTest.Size = New System.Drawing.Size(96, 21)
        Me.buttTest.TabIndex = 44
        Me.buttTest.Text = "Test Report P"
        '
        'buttTestA
        '
        Me.buttTestA.Location = New System.Drawing.Point(849, 32)
        Me.buttTestA.Name = "buttTestA"
        Me.buttTestA.Size = New System.Drawing.Size(96, 21)
        Me.buttTestA.TabIndex = 45
        Me.buttTestA.Text = "Test Report A"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(326, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 9)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "(ctrl add total)"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tcDispatchers)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dtpWhen)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttRefresh)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttTestA)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblStatus)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttTest)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttConnections)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttRefreshNew)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbDispCenter)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttExport_Excel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbCenterFilter)
        Me.SplitContainer1.Size = New System.Drawing.Size(953, 426)
        Me.SplitContainer1.SplitterDistance = 358
        Me.SplitContainer1.TabIndex = 47
        '
        'frm_Dispatchers
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(953, 426)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Dispatchers"
        Me.Text = "Dispatchers"
        Me.tcDispatchers.ResumeLayout(False)
        Me.tpDV.ResumeLayout(False)
        Me.tpHourly.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents dtpWhen As System.Windows.Forms.DateTimePicker
    Friend WithEvents chDispatcher As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCore As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLocksmith As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAvgCore As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAvgLS As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTotalAvg As System.Windows.Forms.ColumnHeader
    Friend WithEvents chQuotes As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttConnections As System.Windows.Forms.Button
    Friend WithEvents buttRefreshNew As System.Windows.Forms.Button
    Friend WithEvents tcDispatchers As System.Windows.Forms.TabControl
    Friend WithEvents tpDV As System.Windows.Forms.TabPage
    Friend WithEvents tpHourly As System.Windows.Forms.TabPage
    Friend WithEvents lvHourly As System.Windows.Forms.ListView
    Friend WithEvents buttExport_Excel As System.Windows.Forms.Button
    Friend WithEvents cmbCenterFilter As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDispCenter As System.Windows.Forms.ComboBox
    Friend WithEvents chComplete As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPublicLen As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAccLen As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chAvgQuote As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCompletes As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttTest As System.Windows.Forms.Button
    Friend WithEvents buttTestA As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lvDispatchers As System.Windows.Forms.ListView
End Class
