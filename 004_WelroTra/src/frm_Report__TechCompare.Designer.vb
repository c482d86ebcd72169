<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__TechCompare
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Report__TechCompare))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbBHours = New System.Windows.Forms.CheckBox()
        Me.cbGroupMulti = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.cmbH2 = New System.Windows.Forms.ComboBox()
        Me.buttTimeBreakdown = New System.Windows.Forms.Button()
        Me.cmbH1 = New System.Windows.Forms.ComboBox()
        Me.cbPublic = New System.Windows.Forms.CheckBox()
        Me.UcReport_Feilds1 = New WelroTra.ucReport_Feilds()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lvTechs = New System.Windows.Forms.ListView()
        Me.chTech = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAccept = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chEnroute = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTrip = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWork = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chOnSite = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAvgComplete = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCountComp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPerComp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCountCancel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPerCancel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCountGOA = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPerGOA = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCDU = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTire = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chJS = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chGas = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPick = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chOther = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQ1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQ2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQ3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQ4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQ5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQ6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTech2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.gxB = New Janus.Windows.GridEX.GridEX()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.buttQuestions = New System.Windows.Forms.ToolStripButton()
        Me.lblQuestions = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.gxB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1026, 688)
        Me.TabControl1.TabIndex = 36
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1018, 662)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report Criteria"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.Controls.Add(Me.cbBHours)
        Me.Panel1.Controls.Add(Me.cbGroupMulti)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.buttPullReport)
        Me.Panel1.Controls.Add(Me.cmbH2)
        Me.Panel1.Controls.Add(Me.buttTimeBreakdown)
        Me.Panel1.Controls.Add(Me.cmbH1)
        Me.Panel1.Controls.Add(Me.cbPublic)
        Me.Panel1.Controls.Add(Me.UcReport_Feilds1)
        Me.Panel1.Location = New System.Drawing.Point(215, 11)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(551, 647)
        Me.Panel1.TabIndex = 79
        '
        'cbBHours
        '
        Me.cbBHours.AutoSize = True
        Me.cbBHours.BackColor = System.Drawing.Color.White
        Me.cbBHours.Location = New System.Drawing.Point(41, 360)
        Me.cbBHours.Name = "cbBHours"
        Me.cbBHours.Size = New System.Drawing.Size(99, 17)
        Me.cbBHours.TabIndex = 56
        Me.cbBHours.Text = "Between Hours"
        Me.cbBHours.UseVisualStyleBackColor = False
        '
        'cbGroupMulti
        '
        Me.cbGroupMulti.AutoSize = True
        Me.cbGroupMulti.BackColor = System.Drawing.Color.White
        Me.cbGroupMulti.Checked = True
        Me.cbGroupMulti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbGroupMulti.Location = New System.Drawing.Point(41, 322)
        Me.cbGroupMulti.Name = "cbGroupMulti"
        Me.cbGroupMulti.Size = New System.Drawing.Size(161, 17)
        Me.cbGroupMulti.TabIndex = 40
        Me.cbGroupMulti.Text = "Combine Selected Locations"
        Me.cbGroupMulti.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(120, 387)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "&&"
        '
        'buttPullReport
        '
        Me.buttPullReport.Location = New System.Drawing.Point(41, 421)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 37
        Me.buttPullReport.Text = "Pull Standard"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'cmbH2
        '
        Me.cmbH2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbH2.FormattingEnabled = True
        Me.cmbH2.Items.AddRange(New Object() {"Midnight", "1 AM", "2 AM", "3 AM", "4 AM", "5 AM", "6 AM", "7 AM", "8 AM", "9 AM", "10 AM", "11 AM", "12 PM", "1 PM", "2 PM", "3 PM", "4 PM", "5 PM", "6 PM", "7 PM", "8 PM", "9 PM", "10 PM", "11 PM"})
        Me.cmbH2.Location = New System.Drawing.Point(137, 383)
        Me.cmbH2.Name = "cmbH2"
        Me.cmbH2.Size = New System.Drawing.Size(57, 21)
        Me.cmbH2.TabIndex = 53
        '
        'buttTimeBreakdown
        '
        Me.buttTimeBreakdown.Location = New System.Drawing.Point(41, 464)
        Me.buttTimeBreakdown.Name = "buttTimeBreakdown"
        Me.buttTimeBreakdown.Size = New System.Drawing.Size(144, 41)
        Me.buttTimeBreakdown.TabIndex = 51
        Me.buttTimeBreakdown.Text = "Pull Breakdown"
        Me.buttTimeBreakdown.UseVisualStyleBackColor = True
        '
        'cmbH1
        '
        Me.cmbH1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbH1.FormattingEnabled = True
        Me.cmbH1.Items.AddRange(New Object() {"Midnight", "1 AM", "2 AM", "3 AM", "4 AM", "5 AM", "6 AM", "7 AM", "8 AM", "9 AM", "10 AM", "11 AM", "12 PM", "1 PM", "2 PM", "3 PM", "4 PM", "5 PM", "6 PM", "7 PM", "8 PM", "9 PM", "10 PM", "11 PM"})
        Me.cmbH1.Location = New System.Drawing.Point(59, 383)
        Me.cmbH1.Name = "cmbH1"
        Me.cmbH1.Size = New System.Drawing.Size(57, 21)
        Me.cmbH1.TabIndex = 52
        '
        'cbPublic
        '
        Me.cbPublic.AutoSize = True
        Me.cbPublic.BackColor = System.Drawing.Color.White
        Me.cbPublic.Location = New System.Drawing.Point(41, 340)
        Me.cbPublic.Name = "cbPublic"
        Me.cbPublic.Size = New System.Drawing.Size(104, 17)
        Me.cbPublic.TabIndex = 57
        Me.cbPublic.Text = "Public Calls Only"
        Me.cbPublic.UseVisualStyleBackColor = False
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
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvTechs)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1018, 662)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Standard"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lvTechs
        '
        Me.lvTechs.BackColor = System.Drawing.SystemColors.Window
        Me.lvTechs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chTech, Me.chAccept, Me.chEnroute, Me.chTrip, Me.chWork, Me.chOnSite, Me.chAvgComplete, Me.chCountComp, Me.chPerComp, Me.chCountCancel, Me.chPerCancel, Me.chCountGOA, Me.chPerGOA, Me.chCDU, Me.chTire, Me.chJS, Me.chGas, Me.chPick, Me.chOther, Me.chQ1, Me.chQ2, Me.chQ3, Me.chQ4, Me.chQ5, Me.chQ6, Me.chTech2})
        Me.lvTechs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvTechs.FullRowSelect = True
        Me.lvTechs.GridLines = True
        Me.lvTechs.HideSelection = False
        Me.lvTechs.Location = New System.Drawing.Point(3, 3)
        Me.lvTechs.Name = "lvTechs"
        Me.lvTechs.Size = New System.Drawing.Size(1012, 656)
        Me.lvTechs.TabIndex = 1
        Me.lvTechs.UseCompatibleStateImageBehavior = False
        Me.lvTechs.View = System.Windows.Forms.View.Details
        '
        'chTech
        '
        Me.chTech.Text = "Tech"
        Me.chTech.Width = 135
        '
        'chAccept
        '
        Me.chAccept.Text = "Accept"
        Me.chAccept.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAccept.Width = 95
        '
        'chEnroute
        '
        Me.chEnroute.Text = "Acpt to Enroute"
        Me.chEnroute.Width = 95
        '
        'chTrip
        '
        Me.chTrip.Text = "Trip Time"
        Me.chTrip.Width = 95
        '
        'chWork
        '
        Me.chWork.Text = "OnSite Time"
        Me.chWork.Width = 95
        '
        'chOnSite
        '
        Me.chOnSite.Text = "ATA"
        Me.chOnSite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chOnSite.Width = 95
        '
        'chAvgComplete
        '
        Me.chAvgComplete.Text = "Avg Complete"
        Me.chAvgComplete.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAvgComplete.Width = 95
        '
        'chCountComp
        '
        Me.chCountComp.Text = "# Complete"
        Me.chCountComp.Width = 70
        '
        'chPerComp
        '
        Me.chPerComp.Text = "% Complete"
        Me.chPerComp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPerComp.Width = 70
        '
        'chCountCancel
        '
        Me.chCountCancel.Text = "# Cancel"
        Me.chCountCancel.Width = 70
        '
        'chPerCancel
        '
        Me.chPerCancel.Text = "% Cancel"
        Me.chPerCancel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPerCancel.Width = 70
        '
        'chCountGOA
        '
        Me.chCountGOA.Text = "# GOA"
        Me.chCountGOA.Width = 70
        '
        'chPerGOA
        '
        Me.chPerGOA.Text = "% GOA"
        Me.chPerGOA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPerGOA.Width = 70
        '
        'chCDU
        '
        Me.chCDU.Text = "# CDU"
        Me.chCDU.Width = 70
        '
        'chTire
        '
        Me.chTire.Text = "# Tire"
        Me.chTire.Width = 70
        '
        'chJS
        '
        Me.chJS.Text = "# JS"
        Me.chJS.Width = 70
        '
        'chGas
        '
        Me.chGas.Text = "# Gas"
        Me.chGas.Width = 70
        '
        'chPick
        '
        Me.chPick.Text = "Pick"
        Me.chPick.Width = 70
        '
        'chOther
        '
        Me.chOther.Text = "Other"
        '
        'chQ1
        '
        Me.chQ1.Text = "Q1"
        Me.chQ1.Width = 80
        '
        'chQ2
        '
        Me.chQ2.Text = "Q2"
        Me.chQ2.Width = 80
        '
        'chQ3
        '
        Me.chQ3.Text = "Q3"
        Me.chQ3.Width = 80
        '
        'chQ4
        '
        Me.chQ4.Text = "Q4"
        Me.chQ4.Width = 80
        '
        'chQ5
        '
        Me.chQ5.Text = "Q5"
        Me.chQ5.Width = 80
        '
        'chQ6
        '
        Me.chQ6.Text = "Q6"
        Me.chQ6.Width = 80
        '
        'chTech2
        '
        Me.chTech2.Text = "Tech"
        Me.chTech2.Width = 135
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gxB)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1018, 662)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Time Breakdown"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'gxB
        '
        Me.gxB.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxB.GroupByBoxVisible = False
        Me.gxB.Location = New System.Drawing.Point(3, 3)
        Me.gxB.Name = "gxB"
        Me.gxB.Size = New System.Drawing.Size(1012, 656)
        Me.gxB.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.buttQuestions})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1026, 25)
        Me.ToolStrip1.TabIndex = 37
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(61, 22)
        Me.ToolStripButton1.Text = "Export"
        '
        'buttQuestions
        '
        Me.buttQuestions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttQuestions.Image = CType(resources.GetObject("buttQuestions.Image"), System.Drawing.Image)
        Me.buttQuestions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttQuestions.Name = "buttQuestions"
        Me.buttQuestions.Size = New System.Drawing.Size(143, 22)
        Me.buttQuestions.Text = "Display Survey Questions"
        '
        'lblQuestions
        '
        Me.lblQuestions.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblQuestions.Location = New System.Drawing.Point(0, 713)
        Me.lblQuestions.Name = "lblQuestions"
        Me.lblQuestions.Size = New System.Drawing.Size(1026, 109)
        Me.lblQuestions.TabIndex = 2
        Me.lblQuestions.Text = resources.GetString("lblQuestions.Text")
        Me.lblQuestions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblQuestions.Visible = False
        '
        'frm_Report__TechCompare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1026, 822)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.lblQuestions)
        Me.DoubleBuffered = True
        Me.Name = "frm_Report__TechCompare"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tech Compare"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.gxB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lvTechs As System.Windows.Forms.ListView
    Friend WithEvents chTech As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAccept As System.Windows.Forms.ColumnHeader
    Friend WithEvents chEnroute As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTrip As System.Windows.Forms.ColumnHeader
    Friend WithEvents chWork As System.Windows.Forms.ColumnHeader
    Friend WithEvents chOnSite As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAvgComplete As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCountComp As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPerComp As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCountCancel As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPerCancel As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCountGOA As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPerGOA As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCDU As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTire As System.Windows.Forms.ColumnHeader
    Friend WithEvents chJS As System.Windows.Forms.ColumnHeader
    Friend WithEvents chGas As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPick As System.Windows.Forms.ColumnHeader
    Friend WithEvents chOther As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbGroupMulti As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents gxB As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttTimeBreakdown As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbBHours As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbH2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbH1 As System.Windows.Forms.ComboBox
    Friend WithEvents cbPublic As System.Windows.Forms.CheckBox
    Friend WithEvents chQ1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chQ2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chQ3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chQ4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chQ5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chQ6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTech2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttQuestions As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblQuestions As System.Windows.Forms.Label
    Friend WithEvents UcReport_Feilds1 As WelroTra.ucReport_Feilds
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
