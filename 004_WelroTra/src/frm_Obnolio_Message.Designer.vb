<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Obnolio_Message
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
        Me.cmbRequestType = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbServiceCategory = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbServiceName = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtReason = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttSubmit = New System.Windows.Forms.Button()
        Me.lblLen = New System.Windows.Forms.Label()
        Me.txtResponse = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttOpenCall = New System.Windows.Forms.Button()
        Me.lblLocTitle = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtExtraNotes = New System.Windows.Forms.TextBox()
        Me.lblTaskTitle = New System.Windows.Forms.Label()
        Me.lblTask = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbRequestType
        '
        Me.cmbRequestType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRequestType.FormattingEnabled = True
        Me.cmbRequestType.Items.AddRange(New Object() {"Info Request"})
        Me.cmbRequestType.Location = New System.Drawing.Point(29, 32)
        Me.cmbRequestType.Name = "cmbRequestType"
        Me.cmbRequestType.Size = New System.Drawing.Size(186, 21)
        Me.cmbRequestType.TabIndex = 1
        Me.cmbRequestType.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(28, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Request Type"
        Me.Label1.Visible = False
        '
        'cmbServiceCategory
        '
        Me.cmbServiceCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbServiceCategory.FormattingEnabled = True
        Me.cmbServiceCategory.Items.AddRange(New Object() {"Equipment"})
        Me.cmbServiceCategory.Location = New System.Drawing.Point(31, 89)
        Me.cmbServiceCategory.Name = "cmbServiceCategory"
        Me.cmbServiceCategory.Size = New System.Drawing.Size(186, 21)
        Me.cmbServiceCategory.TabIndex = 3
        Me.cmbServiceCategory.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(30, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Service Category"
        Me.Label2.Visible = False
        '
        'cmbServiceName
        '
        Me.cmbServiceName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbServiceName.FormattingEnabled = True
        Me.cmbServiceName.Items.AddRange(New Object() {"Winch"})
        Me.cmbServiceName.Location = New System.Drawing.Point(31, 144)
        Me.cmbServiceName.Name = "cmbServiceName"
        Me.cmbServiceName.Size = New System.Drawing.Size(186, 21)
        Me.cmbServiceName.TabIndex = 5
        Me.cmbServiceName.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(30, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Service Name"
        Me.Label3.Visible = False
        '
        'txtReason
        '
        Me.txtReason.Location = New System.Drawing.Point(27, 32)
        Me.txtReason.MaxLength = 100
        Me.txtReason.Multiline = True
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(188, 96)
        Me.txtReason.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(28, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Message"
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(64, 382)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(108, 63)
        Me.buttCancel.TabIndex = 434
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttSubmit
        '
        Me.buttSubmit.Enabled = False
        Me.buttSubmit.Location = New System.Drawing.Point(44, 165)
        Me.buttSubmit.Name = "buttSubmit"
        Me.buttSubmit.Size = New System.Drawing.Size(155, 42)
        Me.buttSubmit.TabIndex = 433
        Me.buttSubmit.Text = "Submit"
        Me.buttSubmit.UseVisualStyleBackColor = True
        '
        'lblLen
        '
        Me.lblLen.AutoSize = True
        Me.lblLen.ForeColor = System.Drawing.Color.DimGray
        Me.lblLen.Location = New System.Drawing.Point(173, 129)
        Me.lblLen.Name = "lblLen"
        Me.lblLen.Size = New System.Drawing.Size(42, 13)
        Me.lblLen.TabIndex = 435
        Me.lblLen.Text = "0 / 100"
        '
        'txtResponse
        '
        Me.txtResponse.Location = New System.Drawing.Point(27, 243)
        Me.txtResponse.MaxLength = 100
        Me.txtResponse.Multiline = True
        Me.txtResponse.Name = "txtResponse"
        Me.txtResponse.Size = New System.Drawing.Size(188, 96)
        Me.txtResponse.TabIndex = 436
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(28, 230)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 437
        Me.Label5.Text = "Response"
        '
        'buttOpenCall
        '
        Me.buttOpenCall.Location = New System.Drawing.Point(42, 398)
        Me.buttOpenCall.Name = "buttOpenCall"
        Me.buttOpenCall.Size = New System.Drawing.Size(99, 30)
        Me.buttOpenCall.TabIndex = 438
        Me.buttOpenCall.Text = "Open Call"
        Me.buttOpenCall.UseVisualStyleBackColor = True
        '
        'lblLocTitle
        '
        Me.lblLocTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLocTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLocTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblLocTitle.Name = "lblLocTitle"
        Me.lblLocTitle.Size = New System.Drawing.Size(184, 32)
        Me.lblLocTitle.TabIndex = 439
        Me.lblLocTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblTaskTitle)
        Me.Panel1.Controls.Add(Me.lblTask)
        Me.Panel1.Controls.Add(Me.buttOpenCall)
        Me.Panel1.Controls.Add(Me.txtExtraNotes)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lblAddress)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lblCustomer)
        Me.Panel1.Controls.Add(Me.lblLocTitle)
        Me.Panel1.Location = New System.Drawing.Point(249, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(188, 439)
        Me.Panel1.TabIndex = 440
        '
        'lblCustomer
        '
        Me.lblCustomer.BackColor = System.Drawing.Color.White
        Me.lblCustomer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCustomer.Location = New System.Drawing.Point(7, 51)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(170, 32)
        Me.lblCustomer.TabIndex = 440
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddress
        '
        Me.lblAddress.BackColor = System.Drawing.Color.White
        Me.lblAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAddress.Location = New System.Drawing.Point(7, 103)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(170, 32)
        Me.lblAddress.TabIndex = 441
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(9, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 441
        Me.Label6.Text = "Customer"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(8, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 442
        Me.Label7.Text = "Address"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(8, 186)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 443
        Me.Label8.Text = "Extra Notes"
        '
        'txtExtraNotes
        '
        Me.txtExtraNotes.BackColor = System.Drawing.Color.White
        Me.txtExtraNotes.Location = New System.Drawing.Point(7, 199)
        Me.txtExtraNotes.MaxLength = 100
        Me.txtExtraNotes.Multiline = True
        Me.txtExtraNotes.Name = "txtExtraNotes"
        Me.txtExtraNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtExtraNotes.Size = New System.Drawing.Size(170, 188)
        Me.txtExtraNotes.TabIndex = 444
        '
        'lblTaskTitle
        '
        Me.lblTaskTitle.AutoSize = True
        Me.lblTaskTitle.ForeColor = System.Drawing.Color.DimGray
        Me.lblTaskTitle.Location = New System.Drawing.Point(8, 141)
        Me.lblTaskTitle.Name = "lblTaskTitle"
        Me.lblTaskTitle.Size = New System.Drawing.Size(31, 13)
        Me.lblTaskTitle.TabIndex = 446
        Me.lblTaskTitle.Text = "Task"
        '
        'lblTask
        '
        Me.lblTask.BackColor = System.Drawing.Color.White
        Me.lblTask.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTask.Location = New System.Drawing.Point(7, 154)
        Me.lblTask.Name = "lblTask"
        Me.lblTask.Size = New System.Drawing.Size(170, 16)
        Me.lblTask.TabIndex = 445
        Me.lblTask.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Obnolio_Message
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 479)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.buttSubmit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtResponse)
        Me.Controls.Add(Me.lblLen)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtReason)
        Me.Controls.Add(Me.cmbServiceName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbServiceCategory)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbRequestType)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frm_Obnolio_Message"
        Me.Text = "Obnolio Message"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbRequestType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbServiceCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbServiceName As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttSubmit As System.Windows.Forms.Button
    Friend WithEvents lblLen As System.Windows.Forms.Label
    Friend WithEvents txtResponse As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents buttOpenCall As System.Windows.Forms.Button
    Friend WithEvents lblLocTitle As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents txtExtraNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTaskTitle As Label
    Friend WithEvents lblTask As Label
End Class
