<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Request_GOA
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
        Me.cmbGOA_Reason = New System.Windows.Forms.ComboBox()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttSubmit = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbCustomerContacted = New System.Windows.Forms.CheckBox()
        Me.cbTowRequired = New System.Windows.Forms.CheckBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmbGOA_Reason
        '
        Me.cmbGOA_Reason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGOA_Reason.FormattingEnabled = True
        Me.cmbGOA_Reason.Items.AddRange(New Object() {"Customer not at disablement location", "Customer cancelled", "Customer refuses to pay over-cost", "Customer refuses to sign damage waiver", "Cannot contact customer", "Another provider already on scene", "Service performed by owner/good Samaritan", "Cancelled by ARS"})
        Me.cmbGOA_Reason.Location = New System.Drawing.Point(12, 30)
        Me.cmbGOA_Reason.Name = "cmbGOA_Reason"
        Me.cmbGOA_Reason.Size = New System.Drawing.Size(195, 21)
        Me.cmbGOA_Reason.TabIndex = 0
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(58, 305)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(108, 63)
        Me.buttCancel.TabIndex = 402
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttSubmit
        '
        Me.buttSubmit.Enabled = False
        Me.buttSubmit.Location = New System.Drawing.Point(58, 235)
        Me.buttSubmit.Name = "buttSubmit"
        Me.buttSubmit.Size = New System.Drawing.Size(108, 63)
        Me.buttSubmit.TabIndex = 401
        Me.buttSubmit.Text = "Submit"
        Me.buttSubmit.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(12, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 403
        Me.Label3.Text = "Reason"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(16, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 427
        Me.Label1.Text = "Other"
        '
        'cbCustomerContacted
        '
        Me.cbCustomerContacted.AutoSize = True
        Me.cbCustomerContacted.Location = New System.Drawing.Point(12, 106)
        Me.cbCustomerContacted.Name = "cbCustomerContacted"
        Me.cbCustomerContacted.Size = New System.Drawing.Size(144, 17)
        Me.cbCustomerContacted.TabIndex = 426
        Me.cbCustomerContacted.Text = "Customer was Contacted"
        Me.cbCustomerContacted.UseVisualStyleBackColor = True
        '
        'cbTowRequired
        '
        Me.cbTowRequired.AutoSize = True
        Me.cbTowRequired.Location = New System.Drawing.Point(12, 83)
        Me.cbTowRequired.Name = "cbTowRequired"
        Me.cbTowRequired.Size = New System.Drawing.Size(93, 17)
        Me.cbTowRequired.TabIndex = 425
        Me.cbTowRequired.Text = "Tow Required"
        Me.cbTowRequired.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(12, 131)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(202, 101)
        Me.lblStatus.TabIndex = 428
        Me.lblStatus.Text = "Status:  Ready"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Request_GOA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(226, 375)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbCustomerContacted)
        Me.Controls.Add(Me.cbTowRequired)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttSubmit)
        Me.Controls.Add(Me.cmbGOA_Reason)
        Me.Name = "frm_Request_GOA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Request GOA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbGOA_Reason As ComboBox
    Friend WithEvents buttCancel As Button
    Friend WithEvents buttSubmit As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cbCustomerContacted As CheckBox
    Friend WithEvents cbTowRequired As CheckBox
    Friend WithEvents lblStatus As Label
End Class
