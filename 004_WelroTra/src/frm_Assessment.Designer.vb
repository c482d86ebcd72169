<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Assessment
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpSendoutTime = New System.Windows.Forms.DateTimePicker()
        Me.cmbCustomerTemplate = New System.Windows.Forms.ComboBox()
        Me.cbGenerate_Customer_page = New System.Windows.Forms.CheckBox()
        Me.buttAddQuestion = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.buttQuestionFailed = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbEnable = New System.Windows.Forms.CheckBox()
        Me.pbItemLock = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.pbItemLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.buttAddQuestion)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(800, 113)
        Me.Panel1.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(19, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "HTML Template"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(224, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Sendout Time (next day)"
        '
        'dtpSendoutTime
        '
        Me.dtpSendoutTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpSendoutTime.Location = New System.Drawing.Point(222, 77)
        Me.dtpSendoutTime.Name = "dtpSendoutTime"
        Me.dtpSendoutTime.Size = New System.Drawing.Size(145, 20)
        Me.dtpSendoutTime.TabIndex = 5
        '
        'cmbCustomerTemplate
        '
        Me.cmbCustomerTemplate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCustomerTemplate.FormattingEnabled = True
        Me.cmbCustomerTemplate.Items.AddRange(New Object() {"Assessment Template"})
        Me.cmbCustomerTemplate.Location = New System.Drawing.Point(17, 74)
        Me.cmbCustomerTemplate.Name = "cmbCustomerTemplate"
        Me.cmbCustomerTemplate.Size = New System.Drawing.Size(175, 21)
        Me.cmbCustomerTemplate.TabIndex = 4
        '
        'cbGenerate_Customer_page
        '
        Me.cbGenerate_Customer_page.AutoSize = True
        Me.cbGenerate_Customer_page.Location = New System.Drawing.Point(222, 43)
        Me.cbGenerate_Customer_page.Name = "cbGenerate_Customer_page"
        Me.cbGenerate_Customer_page.Size = New System.Drawing.Size(145, 17)
        Me.cbGenerate_Customer_page.TabIndex = 3
        Me.cbGenerate_Customer_page.Text = "Generate Customer Page"
        Me.cbGenerate_Customer_page.UseVisualStyleBackColor = True
        '
        'buttAddQuestion
        '
        Me.buttAddQuestion.Location = New System.Drawing.Point(636, 56)
        Me.buttAddQuestion.Name = "buttAddQuestion"
        Me.buttAddQuestion.Size = New System.Drawing.Size(134, 23)
        Me.buttAddQuestion.TabIndex = 2
        Me.buttAddQuestion.Text = "New Question"
        Me.buttAddQuestion.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(19, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Title"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(17, 25)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(175, 20)
        Me.txtTitle.TabIndex = 0
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 113)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(800, 337)
        Me.gx.TabIndex = 81
        '
        'buttQuestionFailed
        '
        Me.buttQuestionFailed.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.buttQuestionFailed.Location = New System.Drawing.Point(281, 188)
        Me.buttQuestionFailed.Name = "buttQuestionFailed"
        Me.buttQuestionFailed.Size = New System.Drawing.Size(196, 82)
        Me.buttQuestionFailed.TabIndex = 8
        Me.buttQuestionFailed.Text = "Question Failed to Save, Click Here to Try Again"
        Me.buttQuestionFailed.UseVisualStyleBackColor = True
        Me.buttQuestionFailed.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.pbItemLock)
        Me.Panel2.Controls.Add(Me.cbEnable)
        Me.Panel2.Controls.Add(Me.dtpSendoutTime)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.cbGenerate_Customer_page)
        Me.Panel2.Controls.Add(Me.txtTitle)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.cmbCustomerTemplate)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(574, 104)
        Me.Panel2.TabIndex = 8
        '
        'cbEnable
        '
        Me.cbEnable.AutoSize = True
        Me.cbEnable.Location = New System.Drawing.Point(222, 12)
        Me.cbEnable.Name = "cbEnable"
        Me.cbEnable.Size = New System.Drawing.Size(65, 17)
        Me.cbEnable.TabIndex = 8
        Me.cbEnable.Text = "Activate"
        Me.cbEnable.UseVisualStyleBackColor = True
        '
        'pbItemLock
        '
        Me.pbItemLock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbItemLock.Image = Global.WelroTra.My.Resources.Resources.pEdit
        Me.pbItemLock.Location = New System.Drawing.Point(539, 0)
        Me.pbItemLock.Name = "pbItemLock"
        Me.pbItemLock.Size = New System.Drawing.Size(32, 34)
        Me.pbItemLock.TabIndex = 51
        Me.pbItemLock.TabStop = False
        '
        'frm_Assessment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.buttQuestionFailed)
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_Assessment"
        Me.Text = "Assessment"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pbItemLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents buttAddQuestion As System.Windows.Forms.Button
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents cmbCustomerTemplate As System.Windows.Forms.ComboBox
    Friend WithEvents cbGenerate_Customer_page As System.Windows.Forms.CheckBox
    Friend WithEvents dtpSendoutTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents buttQuestionFailed As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cbEnable As System.Windows.Forms.CheckBox
    Friend WithEvents pbItemLock As PictureBox
End Class
