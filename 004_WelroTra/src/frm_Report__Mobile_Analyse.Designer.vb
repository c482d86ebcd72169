<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Mobile_Analyse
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttPull_GPS_Breakdown = New System.Windows.Forms.Button()
        Me.cbPPMode = New System.Windows.Forms.CheckBox()
        Me.buttPull_Response_Report = New System.Windows.Forms.Button()
        Me.UcReport_Feilds1 = New WelroTra.ucReport_Feilds()
        Me.tpResponsiveness = New System.Windows.Forms.TabPage()
        Me.gxResponsive = New Janus.Windows.GridEX.GridEX()
        Me.tpGPSBreakdown = New System.Windows.Forms.TabPage()
        Me.gxGPS = New Janus.Windows.GridEX.GridEX()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tpResponsiveness.SuspendLayout()
        CType(Me.gxResponsive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpGPSBreakdown.SuspendLayout()
        CType(Me.gxGPS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1044, 25)
        Me.ToolStrip1.TabIndex = 38
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.excel
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(61, 22)
        Me.ToolStripButton1.Text = "Export"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.tpResponsiveness)
        Me.TabControl1.Controls.Add(Me.tpGPSBreakdown)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1044, 788)
        Me.TabControl1.TabIndex = 39
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1036, 762)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report Criteria"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.Controls.Add(Me.buttPull_GPS_Breakdown)
        Me.Panel1.Controls.Add(Me.cbPPMode)
        Me.Panel1.Controls.Add(Me.buttPull_Response_Report)
        Me.Panel1.Controls.Add(Me.UcReport_Feilds1)
        Me.Panel1.Location = New System.Drawing.Point(224, 61)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(551, 647)
        Me.Panel1.TabIndex = 79
        '
        'buttPull_GPS_Breakdown
        '
        Me.buttPull_GPS_Breakdown.Location = New System.Drawing.Point(41, 366)
        Me.buttPull_GPS_Breakdown.Name = "buttPull_GPS_Breakdown"
        Me.buttPull_GPS_Breakdown.Size = New System.Drawing.Size(144, 41)
        Me.buttPull_GPS_Breakdown.TabIndex = 80
        Me.buttPull_GPS_Breakdown.Text = "Pull GPS Breakdown"
        Me.buttPull_GPS_Breakdown.UseVisualStyleBackColor = True
        '
        'cbPPMode
        '
        Me.cbPPMode.AutoSize = True
        Me.cbPPMode.BackColor = System.Drawing.Color.White
        Me.cbPPMode.Location = New System.Drawing.Point(41, 501)
        Me.cbPPMode.Name = "cbPPMode"
        Me.cbPPMode.Size = New System.Drawing.Size(190, 17)
        Me.cbPPMode.TabIndex = 79
        Me.cbPPMode.Text = "Selected Location(s) use PP Mode"
        Me.cbPPMode.UseVisualStyleBackColor = False
        '
        'buttPull_Response_Report
        '
        Me.buttPull_Response_Report.Location = New System.Drawing.Point(41, 444)
        Me.buttPull_Response_Report.Name = "buttPull_Response_Report"
        Me.buttPull_Response_Report.Size = New System.Drawing.Size(144, 41)
        Me.buttPull_Response_Report.TabIndex = 37
        Me.buttPull_Response_Report.Text = "Responsiveness Report"
        Me.buttPull_Response_Report.UseVisualStyleBackColor = True
        '
        'UcReport_Feilds1
        '
        Me.UcReport_Feilds1.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.UcReport_Feilds1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcReport_Feilds1.Location = New System.Drawing.Point(0, 0)
        Me.UcReport_Feilds1.Name = "UcReport_Feilds1"
        Me.UcReport_Feilds1.Size = New System.Drawing.Size(551, 647)
        Me.UcReport_Feilds1.TabIndex = 78
        '
        'tpResponsiveness
        '
        Me.tpResponsiveness.Controls.Add(Me.gxResponsive)
        Me.tpResponsiveness.Location = New System.Drawing.Point(4, 22)
        Me.tpResponsiveness.Name = "tpResponsiveness"
        Me.tpResponsiveness.Padding = New System.Windows.Forms.Padding(3)
        Me.tpResponsiveness.Size = New System.Drawing.Size(1036, 762)
        Me.tpResponsiveness.TabIndex = 0
        Me.tpResponsiveness.Text = "Response Breakdown"
        Me.tpResponsiveness.UseVisualStyleBackColor = True
        '
        'gxResponsive
        '
        Me.gxResponsive.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxResponsive.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxResponsive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxResponsive.Location = New System.Drawing.Point(3, 3)
        Me.gxResponsive.Name = "gxResponsive"
        Me.gxResponsive.Size = New System.Drawing.Size(1030, 756)
        Me.gxResponsive.TabIndex = 2
        '
        'tpGPSBreakdown
        '
        Me.tpGPSBreakdown.Controls.Add(Me.gxGPS)
        Me.tpGPSBreakdown.Location = New System.Drawing.Point(4, 22)
        Me.tpGPSBreakdown.Name = "tpGPSBreakdown"
        Me.tpGPSBreakdown.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGPSBreakdown.Size = New System.Drawing.Size(1036, 762)
        Me.tpGPSBreakdown.TabIndex = 2
        Me.tpGPSBreakdown.Text = "GPS Breakdown"
        Me.tpGPSBreakdown.UseVisualStyleBackColor = True
        '
        'gxGPS
        '
        Me.gxGPS.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxGPS.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxGPS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxGPS.Location = New System.Drawing.Point(3, 3)
        Me.gxGPS.Name = "gxGPS"
        Me.gxGPS.Size = New System.Drawing.Size(1030, 756)
        Me.gxGPS.TabIndex = 3
        '
        'frm_Report__Mobile_Analyse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1044, 813)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frm_Report__Mobile_Analyse"
        Me.Text = "Mobile Analysis"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tpResponsiveness.ResumeLayout(False)
        CType(Me.gxResponsive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpGPSBreakdown.ResumeLayout(False)
        CType(Me.gxGPS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents buttPull_Response_Report As System.Windows.Forms.Button
    Friend WithEvents UcReport_Feilds1 As WelroTra.ucReport_Feilds
    Friend WithEvents tpResponsiveness As System.Windows.Forms.TabPage
    Friend WithEvents gxResponsive As Janus.Windows.GridEX.GridEX
    Friend WithEvents cbPPMode As System.Windows.Forms.CheckBox
    Friend WithEvents buttPull_GPS_Breakdown As System.Windows.Forms.Button
    Friend WithEvents tpGPSBreakdown As System.Windows.Forms.TabPage
    Friend WithEvents gxGPS As Janus.Windows.GridEX.GridEX
End Class
