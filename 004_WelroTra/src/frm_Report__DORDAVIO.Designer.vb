<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__DORDAVIO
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttAddTerms = New System.Windows.Forms.Button()
        Me.gxTerms = New Janus.Windows.GridEX.GridEX()
        Me.buttReset = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbAccounts = New System.Windows.Forms.RadioButton()
        Me.rbCallType = New System.Windows.Forms.RadioButton()
        Me.rbAccount = New System.Windows.Forms.RadioButton()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.cmbAccount = New System.Windows.Forms.ComboBox()
        Me.buttPullProjected = New System.Windows.Forms.Button()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.pb = New System.Windows.Forms.ProgressBar()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lvOutput = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.rf = New WelroTra.ucReport_Feilds()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.gxTerms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1190, 1152)
        Me.TabControl1.TabIndex = 36
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Size = New System.Drawing.Size(1182, 1119)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report Criteria"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.buttAddTerms)
        Me.Panel1.Controls.Add(Me.cmbAccount)
        Me.Panel1.Controls.Add(Me.pb)
        Me.Panel1.Controls.Add(Me.gxTerms)
        Me.Panel1.Controls.Add(Me.buttReset)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.rbAccounts)
        Me.Panel1.Controls.Add(Me.rbCallType)
        Me.Panel1.Controls.Add(Me.rbAccount)
        Me.Panel1.Controls.Add(Me.lblTip)
        Me.Panel1.Controls.Add(Me.buttPullProjected)
        Me.Panel1.Controls.Add(Me.buttExport)
        Me.Panel1.Controls.Add(Me.rf)
        Me.Panel1.Location = New System.Drawing.Point(195, 58)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(826, 989)
        Me.Panel1.TabIndex = 80
        '
        'buttAddTerms
        '
        Me.buttAddTerms.Location = New System.Drawing.Point(60, 617)
        Me.buttAddTerms.Name = "buttAddTerms"
        Me.buttAddTerms.Size = New System.Drawing.Size(214, 29)
        Me.buttAddTerms.TabIndex = 87
        Me.buttAddTerms.Text = "Add Term"
        Me.buttAddTerms.UseVisualStyleBackColor = True
        Me.buttAddTerms.Visible = False
        '
        'gxTerms
        '
        Me.gxTerms.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxTerms.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxTerms.GroupByBoxVisible = False
        Me.gxTerms.Location = New System.Drawing.Point(426, 183)
        Me.gxTerms.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxTerms.Name = "gxTerms"
        Me.gxTerms.Size = New System.Drawing.Size(366, 776)
        Me.gxTerms.TabIndex = 84
        '
        'buttReset
        '
        Me.buttReset.Location = New System.Drawing.Point(710, 160)
        Me.buttReset.Name = "buttReset"
        Me.buttReset.Size = New System.Drawing.Size(80, 29)
        Me.buttReset.TabIndex = 88
        Me.buttReset.Text = "Clear"
        Me.buttReset.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(432, 157)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 28)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "Terms"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'rbAccounts
        '
        Me.rbAccounts.AutoSize = True
        Me.rbAccounts.BackColor = System.Drawing.Color.White
        Me.rbAccounts.Location = New System.Drawing.Point(113, 592)
        Me.rbAccounts.Name = "rbAccounts"
        Me.rbAccounts.Size = New System.Drawing.Size(101, 24)
        Me.rbAccounts.TabIndex = 85
        Me.rbAccounts.Text = "Accounts"
        Me.rbAccounts.UseVisualStyleBackColor = False
        '
        'rbCallType
        '
        Me.rbCallType.AutoSize = True
        Me.rbCallType.BackColor = System.Drawing.Color.White
        Me.rbCallType.Location = New System.Drawing.Point(168, 563)
        Me.rbCallType.Name = "rbCallType"
        Me.rbCallType.Size = New System.Drawing.Size(98, 24)
        Me.rbCallType.TabIndex = 83
        Me.rbCallType.Text = "Call Type"
        Me.rbCallType.UseVisualStyleBackColor = False
        '
        'rbAccount
        '
        Me.rbAccount.AutoSize = True
        Me.rbAccount.BackColor = System.Drawing.Color.White
        Me.rbAccount.Checked = True
        Me.rbAccount.Location = New System.Drawing.Point(60, 563)
        Me.rbAccount.Name = "rbAccount"
        Me.rbAccount.Size = New System.Drawing.Size(93, 24)
        Me.rbAccount.TabIndex = 81
        Me.rbAccount.TabStop = True
        Me.rbAccount.Text = "Account"
        Me.rbAccount.UseVisualStyleBackColor = False
        '
        'lblTip
        '
        Me.lblTip.BackColor = System.Drawing.Color.White
        Me.lblTip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTip.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.Location = New System.Drawing.Point(60, 732)
        Me.lblTip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(242, 200)
        Me.lblTip.TabIndex = 82
        Me.lblTip.Text = "Ready"
        Me.lblTip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbAccount
        '
        Me.cmbAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccount.FormattingEnabled = True
        Me.cmbAccount.Items.AddRange(New Object() {"DORDAVIO", "LanneRo only", "LanneRo", "LanneRo-Booked", "LanneRo-Leads", "GardeTix"})
        Me.cmbAccount.Location = New System.Drawing.Point(60, 617)
        Me.cmbAccount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbAccount.Name = "cmbAccount"
        Me.cmbAccount.Size = New System.Drawing.Size(214, 28)
        Me.cmbAccount.TabIndex = 80
        '
        'buttPullProjected
        '
        Me.buttPullProjected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullProjected.Location = New System.Drawing.Point(60, 490)
        Me.buttPullProjected.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttPullProjected.Name = "buttPullProjected"
        Me.buttPullProjected.Size = New System.Drawing.Size(216, 63)
        Me.buttPullProjected.TabIndex = 40
        Me.buttPullProjected.Text = "Pull All Calls"
        Me.buttPullProjected.UseVisualStyleBackColor = True
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttExport.Image = My.Resources.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.Location = New System.Drawing.Point(60, 654)
        Me.buttExport.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(216, 63)
        Me.buttExport.TabIndex = 39
        Me.buttExport.Text = "Export Results"
        Me.buttExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttExport.UseVisualStyleBackColor = False
        '
        'pb
        '
        Me.pb.Location = New System.Drawing.Point(60, 489)
        Me.pb.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(216, 63)
        Me.pb.TabIndex = 81
        Me.pb.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvOutput)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Size = New System.Drawing.Size(1182, 1119)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Results"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lvOutput
        '
        Me.lvOutput.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lvOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvOutput.GridLines = True
        Me.lvOutput.HideSelection = False
        Me.lvOutput.Location = New System.Drawing.Point(4, 5)
        Me.lvOutput.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvOutput.Name = "lvOutput"
        Me.lvOutput.Size = New System.Drawing.Size(1174, 1109)
        Me.lvOutput.TabIndex = 4
        Me.lvOutput.UseCompatibleStateImageBehavior = False
        Me.lvOutput.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Location"
        Me.ColumnHeader1.Width = 160
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Count"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Total"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Taxes"
        Me.ColumnHeader4.Width = 101
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Complete"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Cancel"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "GOA"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Quote"
        '
        'rf
        '
        Me.rf.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.rf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rf.Location = New System.Drawing.Point(0, 0)
        Me.rf.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.rf.Name = "rf"
        Me.rf.Size = New System.Drawing.Size(826, 989)
        Me.rf.TabIndex = 79
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(56, 281)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(197, 28)
        Me.Label2.TabIndex = 89
        Me.Label2.Text = "*Dispatched Date"
        '
        'frm_Report__DORDAVIO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1190, 1152)
        Me.Controls.Add(Me.TabControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_Report__DORDAVIO"
        Me.Text = "DORDAVIO"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.gxTerms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents buttPullProjected As System.Windows.Forms.Button
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents rf As WelroTra.ucReport_Feilds
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lvOutput As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmbAccount As System.Windows.Forms.ComboBox
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
    Friend WithEvents lblTip As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents rbCallType As System.Windows.Forms.RadioButton
    Friend WithEvents rbAccount As System.Windows.Forms.RadioButton
    Friend WithEvents gxTerms As Janus.Windows.GridEX.GridEX
    Friend WithEvents rbAccounts As System.Windows.Forms.RadioButton
    Friend WithEvents buttAddTerms As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttReset As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
