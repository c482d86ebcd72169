<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Sub_Volume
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.cbShowRevenue = New System.Windows.Forms.CheckBox()
        Me.lvStatus = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.buttPullZip = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.butt_Pull_Stat = New System.Windows.Forms.Button()
        Me.rf = New WelroTra.ucReport_Feilds()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbuttExport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbuttPrint = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1052, 677)
        Me.TabControl1.TabIndex = 37
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1044, 651)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report Criteria"
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.Controls.Add(Me.buttPullReport)
        Me.Panel2.Controls.Add(Me.cbShowRevenue)
        Me.Panel2.Controls.Add(Me.lvStatus)
        Me.Panel2.Controls.Add(Me.buttPullZip)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.butt_Pull_Stat)
        Me.Panel2.Controls.Add(Me.rf)
        Me.Panel2.Location = New System.Drawing.Point(244, 7)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(550, 635)
        Me.Panel2.TabIndex = 52
        '
        'buttPullReport
        '
        Me.buttPullReport.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttPullReport.Location = New System.Drawing.Point(41, 485)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(167, 41)
        Me.buttPullReport.TabIndex = 42
        Me.buttPullReport.Text = "Report by Service"
        Me.buttPullReport.UseVisualStyleBackColor = False
        '
        'cbShowRevenue
        '
        Me.cbShowRevenue.AutoSize = True
        Me.cbShowRevenue.BackColor = System.Drawing.Color.White
        Me.cbShowRevenue.Location = New System.Drawing.Point(166, 270)
        Me.cbShowRevenue.Name = "cbShowRevenue"
        Me.cbShowRevenue.Size = New System.Drawing.Size(100, 17)
        Me.cbShowRevenue.TabIndex = 46
        Me.cbShowRevenue.Text = "Show Revenue"
        Me.cbShowRevenue.UseVisualStyleBackColor = False
        Me.cbShowRevenue.Visible = False
        '
        'lvStatus
        '
        Me.lvStatus.CheckBoxes = True
        Me.lvStatus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3})
        Me.lvStatus.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvStatus.HideSelection = False
        Me.lvStatus.Location = New System.Drawing.Point(41, 331)
        Me.lvStatus.Name = "lvStatus"
        Me.lvStatus.Size = New System.Drawing.Size(194, 129)
        Me.lvStatus.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvStatus.TabIndex = 43
        Me.lvStatus.UseCompatibleStateImageBehavior = False
        Me.lvStatus.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 0
        '
        'buttPullZip
        '
        Me.buttPullZip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttPullZip.Location = New System.Drawing.Point(41, 564)
        Me.buttPullZip.Name = "buttPullZip"
        Me.buttPullZip.Size = New System.Drawing.Size(167, 41)
        Me.buttPullZip.TabIndex = 45
        Me.buttPullZip.Text = "Report by ZipCode"
        Me.buttPullZip.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(60, 317)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Call Status"
        '
        'butt_Pull_Stat
        '
        Me.butt_Pull_Stat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.butt_Pull_Stat.Location = New System.Drawing.Point(41, 524)
        Me.butt_Pull_Stat.Name = "butt_Pull_Stat"
        Me.butt_Pull_Stat.Size = New System.Drawing.Size(167, 41)
        Me.butt_Pull_Stat.TabIndex = 42
        Me.butt_Pull_Stat.Text = "Report by Status"
        Me.butt_Pull_Stat.UseVisualStyleBackColor = False
        '
        'rf
        '
        Me.rf.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.rf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rf.Location = New System.Drawing.Point(0, 0)
        Me.rf.Name = "rf"
        Me.rf.Size = New System.Drawing.Size(550, 635)
        Me.rf.TabIndex = 51
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gx)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1044, 651)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Results"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.AlternatingColors = True
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.FrozenColumns = 2
        Me.gx.Location = New System.Drawing.Point(3, 3)
        Me.gx.Name = "gx"
        Me.gx.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gx.Size = New System.Drawing.Size(1038, 645)
        Me.gx.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbuttExport, Me.ToolStripSeparator1, Me.tsbuttPrint})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1052, 25)
        Me.ToolStrip1.TabIndex = 38
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbuttExport
        '
        Me.tsbuttExport.Image = My.Resources.Resources.excel
        Me.tsbuttExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttExport.Name = "tsbuttExport"
        Me.tsbuttExport.Size = New System.Drawing.Size(94, 22)
        Me.tsbuttExport.Text = "Export Excel"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbuttPrint
        '
        Me.tsbuttPrint.Image = My.Resources.Resources.Print
        Me.tsbuttPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttPrint.Name = "tsbuttPrint"
        Me.tsbuttPrint.Size = New System.Drawing.Size(52, 22)
        Me.tsbuttPrint.Text = "Print"
        Me.tsbuttPrint.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1052, 677)
        Me.Panel1.TabIndex = 39
        '
        'frm_Report__Sub_Volume
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1052, 702)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frm_Report__Sub_Volume"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sub Area Volume"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tsbuttExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbuttPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lvStatus As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents butt_Pull_Stat As System.Windows.Forms.Button
    Friend WithEvents buttPullZip As System.Windows.Forms.Button
    Friend WithEvents cbShowRevenue As System.Windows.Forms.CheckBox
    Friend WithEvents rf As WelroTra.ucReport_Feilds
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
End Class
