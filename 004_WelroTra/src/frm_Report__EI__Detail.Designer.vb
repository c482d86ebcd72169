<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__EI__Detail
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
        Me.buttPullParts = New System.Windows.Forms.Button()
        Me.buttPullv7 = New System.Windows.Forms.Button()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.rf = New WelroTra.ucReport_Feilds()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.parts_labor_pTools = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtKeyWord = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbColor_PayScale = New System.Windows.Forms.RadioButton()
        Me.rbColor_Gray = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbHideInvoiceswithoutParts = New System.Windows.Forms.CheckBox()
        Me.rbGroup_Invoice = New System.Windows.Forms.RadioButton()
        Me.rbGroup_Tech = New System.Windows.Forms.RadioButton()
        Me.rbGroup_None = New System.Windows.Forms.RadioButton()
        Me.buttExport2 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbParts = New System.Windows.Forms.RadioButton()
        Me.rbLabor = New System.Windows.Forms.RadioButton()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.parts_labor_pTools.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        Me.TabControl1.Size = New System.Drawing.Size(929, 701)
        Me.TabControl1.TabIndex = 37
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(921, 675)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report Criteria"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.Controls.Add(Me.buttPullParts)
        Me.Panel1.Controls.Add(Me.buttPullv7)
        Me.Panel1.Controls.Add(Me.buttExport)
        Me.Panel1.Controls.Add(Me.rf)
        Me.Panel1.Location = New System.Drawing.Point(85, 21)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(547, 646)
        Me.Panel1.TabIndex = 83
        '
        'buttPullParts
        '
        Me.buttPullParts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullParts.Location = New System.Drawing.Point(40, 416)
        Me.buttPullParts.Name = "buttPullParts"
        Me.buttPullParts.Size = New System.Drawing.Size(144, 41)
        Me.buttPullParts.TabIndex = 83
        Me.buttPullParts.Text = "Parts && Labor"
        Me.buttPullParts.UseVisualStyleBackColor = True
        '
        'buttPullv7
        '
        Me.buttPullv7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullv7.Location = New System.Drawing.Point(40, 369)
        Me.buttPullv7.Name = "buttPullv7"
        Me.buttPullv7.Size = New System.Drawing.Size(144, 41)
        Me.buttPullv7.TabIndex = 82
        Me.buttPullv7.Text = "Detail"
        Me.buttPullv7.UseVisualStyleBackColor = True
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttExport.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.Location = New System.Drawing.Point(40, 479)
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
        Me.rf.Size = New System.Drawing.Size(547, 646)
        Me.rf.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gx)
        Me.TabPage1.Controls.Add(Me.parts_labor_pTools)
        Me.TabPage1.Controls.Add(Me.ProgressBar1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(921, 675)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Results"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.Location = New System.Drawing.Point(3, 111)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(915, 561)
        Me.gx.TabIndex = 0
        '
        'parts_labor_pTools
        '
        Me.parts_labor_pTools.Controls.Add(Me.GroupBox4)
        Me.parts_labor_pTools.Controls.Add(Me.GroupBox3)
        Me.parts_labor_pTools.Controls.Add(Me.GroupBox2)
        Me.parts_labor_pTools.Controls.Add(Me.buttExport2)
        Me.parts_labor_pTools.Controls.Add(Me.GroupBox1)
        Me.parts_labor_pTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.parts_labor_pTools.Location = New System.Drawing.Point(3, 26)
        Me.parts_labor_pTools.Name = "parts_labor_pTools"
        Me.parts_labor_pTools.Size = New System.Drawing.Size(915, 85)
        Me.parts_labor_pTools.TabIndex = 85
        Me.parts_labor_pTools.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtKeyWord)
        Me.GroupBox4.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox4.Location = New System.Drawing.Point(628, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(196, 68)
        Me.GroupBox4.TabIndex = 45
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Keyword Search"
        '
        'txtKeyWord
        '
        Me.txtKeyWord.Location = New System.Drawing.Point(15, 26)
        Me.txtKeyWord.Name = "txtKeyWord"
        Me.txtKeyWord.Size = New System.Drawing.Size(165, 20)
        Me.txtKeyWord.TabIndex = 44
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Controls.Add(Me.rbColor_PayScale)
        Me.GroupBox3.Controls.Add(Me.rbColor_Gray)
        Me.GroupBox3.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox3.Location = New System.Drawing.Point(426, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(196, 68)
        Me.GroupBox3.TabIndex = 43
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Color Code"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Location = New System.Drawing.Point(94, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(94, 21)
        Me.Panel2.TabIndex = 3
        '
        'rbColor_PayScale
        '
        Me.rbColor_PayScale.AutoSize = True
        Me.rbColor_PayScale.ForeColor = System.Drawing.Color.Black
        Me.rbColor_PayScale.Location = New System.Drawing.Point(17, 41)
        Me.rbColor_PayScale.Name = "rbColor_PayScale"
        Me.rbColor_PayScale.Size = New System.Drawing.Size(79, 17)
        Me.rbColor_PayScale.TabIndex = 2
        Me.rbColor_PayScale.Text = "Total Scale"
        Me.rbColor_PayScale.UseVisualStyleBackColor = True
        '
        'rbColor_Gray
        '
        Me.rbColor_Gray.AutoSize = True
        Me.rbColor_Gray.Checked = True
        Me.rbColor_Gray.ForeColor = System.Drawing.Color.Black
        Me.rbColor_Gray.Location = New System.Drawing.Point(17, 19)
        Me.rbColor_Gray.Name = "rbColor_Gray"
        Me.rbColor_Gray.Size = New System.Drawing.Size(80, 17)
        Me.rbColor_Gray.TabIndex = 1
        Me.rbColor_Gray.TabStop = True
        Me.rbColor_Gray.Text = "White/Gray"
        Me.rbColor_Gray.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbHideInvoiceswithoutParts)
        Me.GroupBox2.Controls.Add(Me.rbGroup_Invoice)
        Me.GroupBox2.Controls.Add(Me.rbGroup_Tech)
        Me.GroupBox2.Controls.Add(Me.rbGroup_None)
        Me.GroupBox2.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox2.Location = New System.Drawing.Point(103, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(272, 68)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Group By"
        '
        'cbHideInvoiceswithoutParts
        '
        Me.cbHideInvoiceswithoutParts.AutoSize = True
        Me.cbHideInvoiceswithoutParts.Enabled = False
        Me.cbHideInvoiceswithoutParts.ForeColor = System.Drawing.Color.Black
        Me.cbHideInvoiceswithoutParts.Location = New System.Drawing.Point(125, 40)
        Me.cbHideInvoiceswithoutParts.Name = "cbHideInvoiceswithoutParts"
        Me.cbHideInvoiceswithoutParts.Size = New System.Drawing.Size(124, 17)
        Me.cbHideInvoiceswithoutParts.TabIndex = 4
        Me.cbHideInvoiceswithoutParts.Text = "Show only with Parts"
        Me.cbHideInvoiceswithoutParts.UseVisualStyleBackColor = True
        '
        'rbGroup_Invoice
        '
        Me.rbGroup_Invoice.AutoSize = True
        Me.rbGroup_Invoice.ForeColor = System.Drawing.Color.Black
        Me.rbGroup_Invoice.Location = New System.Drawing.Point(121, 19)
        Me.rbGroup_Invoice.Name = "rbGroup_Invoice"
        Me.rbGroup_Invoice.Size = New System.Drawing.Size(60, 17)
        Me.rbGroup_Invoice.TabIndex = 3
        Me.rbGroup_Invoice.Text = "Invoice"
        Me.rbGroup_Invoice.UseVisualStyleBackColor = True
        '
        'rbGroup_Tech
        '
        Me.rbGroup_Tech.AutoSize = True
        Me.rbGroup_Tech.ForeColor = System.Drawing.Color.Black
        Me.rbGroup_Tech.Location = New System.Drawing.Point(17, 41)
        Me.rbGroup_Tech.Name = "rbGroup_Tech"
        Me.rbGroup_Tech.Size = New System.Drawing.Size(50, 17)
        Me.rbGroup_Tech.TabIndex = 2
        Me.rbGroup_Tech.Text = "Tech"
        Me.rbGroup_Tech.UseVisualStyleBackColor = True
        '
        'rbGroup_None
        '
        Me.rbGroup_None.AutoSize = True
        Me.rbGroup_None.Checked = True
        Me.rbGroup_None.ForeColor = System.Drawing.Color.Black
        Me.rbGroup_None.Location = New System.Drawing.Point(17, 19)
        Me.rbGroup_None.Name = "rbGroup_None"
        Me.rbGroup_None.Size = New System.Drawing.Size(85, 17)
        Me.rbGroup_None.TabIndex = 1
        Me.rbGroup_None.TabStop = True
        Me.rbGroup_None.Text = "No Grouping"
        Me.rbGroup_None.UseVisualStyleBackColor = True
        '
        'buttExport2
        '
        Me.buttExport2.BackColor = System.Drawing.Color.White
        Me.buttExport2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttExport2.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.buttExport2.Location = New System.Drawing.Point(381, 14)
        Me.buttExport2.Name = "buttExport2"
        Me.buttExport2.Size = New System.Drawing.Size(39, 65)
        Me.buttExport2.TabIndex = 40
        Me.buttExport2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttExport2.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbParts)
        Me.GroupBox1.Controls.Add(Me.rbLabor)
        Me.GroupBox1.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox1.Location = New System.Drawing.Point(5, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(92, 68)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Section"
        '
        'rbParts
        '
        Me.rbParts.AutoSize = True
        Me.rbParts.Checked = True
        Me.rbParts.ForeColor = System.Drawing.Color.Black
        Me.rbParts.Location = New System.Drawing.Point(18, 20)
        Me.rbParts.Name = "rbParts"
        Me.rbParts.Size = New System.Drawing.Size(49, 17)
        Me.rbParts.TabIndex = 0
        Me.rbParts.TabStop = True
        Me.rbParts.Text = "Parts"
        Me.rbParts.UseVisualStyleBackColor = True
        '
        'rbLabor
        '
        Me.rbLabor.AutoSize = True
        Me.rbLabor.ForeColor = System.Drawing.Color.Black
        Me.rbLabor.Location = New System.Drawing.Point(18, 42)
        Me.rbLabor.Name = "rbLabor"
        Me.rbLabor.Size = New System.Drawing.Size(52, 17)
        Me.rbLabor.TabIndex = 1
        Me.rbLabor.Text = "Labor"
        Me.rbLabor.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(915, 23)
        Me.ProgressBar1.TabIndex = 84
        Me.ProgressBar1.Visible = False
        '
        'frm_Report__EI__Detail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(929, 701)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frm_Report__EI__Detail"
        Me.Text = "Digital Invoice Detail"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.parts_labor_pTools.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents buttPullv7 As System.Windows.Forms.Button
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents rf As WelroTra.ucReport_Feilds
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents buttPullParts As System.Windows.Forms.Button
    Friend WithEvents parts_labor_pTools As System.Windows.Forms.Panel
    Friend WithEvents buttExport2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbParts As System.Windows.Forms.RadioButton
    Friend WithEvents rbLabor As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbGroup_Invoice As System.Windows.Forms.RadioButton
    Friend WithEvents rbGroup_Tech As System.Windows.Forms.RadioButton
    Friend WithEvents rbGroup_None As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbColor_PayScale As System.Windows.Forms.RadioButton
    Friend WithEvents rbColor_Gray As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cbHideInvoiceswithoutParts As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtKeyWord As System.Windows.Forms.TextBox
End Class
