<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Report__Lookup_Requests
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.rf = New WelroTra.ucReport_Feilds()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.cbGroupLatLon = New System.Windows.Forms.CheckBox()
        Me.cmbFilter = New System.Windows.Forms.ComboBox()
        Me.lblTopLabel = New System.Windows.Forms.Label()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1074, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ReportToolStripMenuItem
        '
        Me.ReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem})
        Me.ReportToolStripMenuItem.Name = "ReportToolStripMenuItem"
        Me.ReportToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.ReportToolStripMenuItem.Text = "Report"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(108, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1074, 725)
        Me.TabControl1.TabIndex = 37
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1066, 699)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report Criteria"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.buttPullReport)
        Me.Panel1.Controls.Add(Me.buttExport)
        Me.Panel1.Controls.Add(Me.rf)
        Me.Panel1.Location = New System.Drawing.Point(244, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(549, 632)
        Me.Panel1.TabIndex = 44
        '
        'buttPullReport
        '
        Me.buttPullReport.Location = New System.Drawing.Point(45, 375)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 37
        Me.buttPullReport.Text = "Pull Report"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Image = My.Resources.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.Location = New System.Drawing.Point(45, 431)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(144, 41)
        Me.buttExport.TabIndex = 39
        Me.buttExport.Text = "Export Results"
        Me.buttExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttExport.UseVisualStyleBackColor = False
        '
        'rf
        '
        Me.rf.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.rf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rf.Location = New System.Drawing.Point(0, 0)
        Me.rf.Name = "rf"
        Me.rf.Size = New System.Drawing.Size(549, 632)
        Me.rf.TabIndex = 43
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1066, 699)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Results"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbGroupLatLon)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbFilter)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblTopLabel)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.gx)
        Me.SplitContainer1.Size = New System.Drawing.Size(1060, 693)
        Me.SplitContainer1.SplitterDistance = 32
        Me.SplitContainer1.TabIndex = 2
        '
        'cbGroupLatLon
        '
        Me.cbGroupLatLon.AutoSize = True
        Me.cbGroupLatLon.Location = New System.Drawing.Point(466, 10)
        Me.cbGroupLatLon.Name = "cbGroupLatLon"
        Me.cbGroupLatLon.Size = New System.Drawing.Size(92, 17)
        Me.cbGroupLatLon.TabIndex = 2
        Me.cbGroupLatLon.Text = "Group Unique"
        Me.cbGroupLatLon.UseVisualStyleBackColor = True
        '
        'cmbFilter
        '
        Me.cmbFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter.FormattingEnabled = True
        Me.cmbFilter.Items.AddRange(New Object() {"All Entries", "Refused Entries", "Accepted Entries"})
        Me.cmbFilter.Location = New System.Drawing.Point(308, 7)
        Me.cmbFilter.Name = "cmbFilter"
        Me.cmbFilter.Size = New System.Drawing.Size(121, 21)
        Me.cmbFilter.TabIndex = 1
        '
        'lblTopLabel
        '
        Me.lblTopLabel.AutoSize = True
        Me.lblTopLabel.Location = New System.Drawing.Point(17, 10)
        Me.lblTopLabel.Name = "lblTopLabel"
        Me.lblTopLabel.Size = New System.Drawing.Size(38, 13)
        Me.lblTopLabel.TabIndex = 0
        Me.lblTopLabel.Text = "Ready"
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.Location = New System.Drawing.Point(0, 0)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(1060, 657)
        Me.gx.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(26, 597)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 44
        '
        'frm_Report__Lookup_Requests
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1074, 749)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_Report__Lookup_Requests"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Panel1 As Panel
    Friend WithEvents buttPullReport As Button
    Friend WithEvents buttExport As Button
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents ExportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents lblTopLabel As Label
    Friend WithEvents cmbFilter As ComboBox
    Friend WithEvents cbGroupLatLon As CheckBox
    Friend WithEvents rf As ucReport_Feilds
    Friend WithEvents Label1 As Label
End Class
