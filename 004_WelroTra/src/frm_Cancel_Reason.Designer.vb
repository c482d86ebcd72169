<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Cancel_Reason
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
        Me.lblCall = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbReason = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDetails = New System.Windows.Forms.TextBox()
        Me.cbCustomerContacted = New System.Windows.Forms.CheckBox()
        Me.cbTowRequired = New System.Windows.Forms.CheckBox()
        Me.buttSubmit = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblCall
        '
        Me.lblCall.ForeColor = System.Drawing.Color.DimGray
        Me.lblCall.Location = New System.Drawing.Point(12, 9)
        Me.lblCall.Name = "lblCall"
        Me.lblCall.Size = New System.Drawing.Size(360, 32)
        Me.lblCall.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Cancel Reason"
        '
        'cmbReason
        '
        Me.cmbReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReason.FormattingEnabled = True
        Me.cmbReason.Items.AddRange(New Object() {"Price", "ETA", "Customer Found Key", "Unable to Complete Due to Equipment or Training", "Entitlement", "OOA", "Key Not in Stock", "No Locksmith on Duty", "Cannot Reach Customer", "Unknown", "Not a Locksmith Call", "Storefront"})
        Me.cmbReason.MaxDropDownItems = 20
        Me.cmbReason.Location = New System.Drawing.Point(12, 65)
        Me.cmbReason.Name = "cmbReason"
        Me.cmbReason.Size = New System.Drawing.Size(360, 21)
        Me.cmbReason.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Details"
        '
        'txtDetails
        '
        Me.txtDetails.Multiline = True
        Me.txtDetails.Location = New System.Drawing.Point(12, 112)
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.Size = New System.Drawing.Size(360, 60)
        Me.txtDetails.TabIndex = 4
        '
        'cbCustomerContacted
        '
        Me.cbCustomerContacted.UseVisualStyleBackColor = True
        Me.cbCustomerContacted.Location = New System.Drawing.Point(12, 180)
        Me.cbCustomerContacted.Name = "cbCustomerContacted"
        Me.cbCustomerContacted.Size = New System.Drawing.Size(160, 17)
        Me.cbCustomerContacted.TabIndex = 5
        Me.cbCustomerContacted.Text = "Customer Contacted"
        '
        'cbTowRequired
        '
        Me.cbTowRequired.UseVisualStyleBackColor = True
        Me.cbTowRequired.Location = New System.Drawing.Point(190, 180)
        Me.cbTowRequired.Name = "cbTowRequired"
        Me.cbTowRequired.Size = New System.Drawing.Size(160, 17)
        Me.cbTowRequired.TabIndex = 6
        Me.cbTowRequired.Text = "Tow Required"
        '
        'buttSubmit
        '
        Me.buttSubmit.Enabled = False
        Me.buttSubmit.UseVisualStyleBackColor = True
        Me.buttSubmit.Location = New System.Drawing.Point(12, 207)
        Me.buttSubmit.Name = "buttSubmit"
        Me.buttSubmit.Size = New System.Drawing.Size(270, 30)
        Me.buttSubmit.TabIndex = 7
        Me.buttSubmit.Text = "Reason Required"
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.UseVisualStyleBackColor = True
        Me.buttCancel.Location = New System.Drawing.Point(288, 207)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(84, 30)
        Me.buttCancel.TabIndex = 8
        Me.buttCancel.Text = "Cancel"
        '
        'frm_Cancel_Reason
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(384, 249)
        Me.Controls.Add(Me.lblCall)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbReason)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDetails)
        Me.Controls.Add(Me.cbCustomerContacted)
        Me.Controls.Add(Me.cbTowRequired)
        Me.Controls.Add(Me.buttSubmit)
        Me.Controls.Add(Me.buttCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Name = "frm_Cancel_Reason"
        Me.Text = "Mark Cancelled"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblCall As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbReason As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDetails As System.Windows.Forms.TextBox
    Friend WithEvents cbCustomerContacted As System.Windows.Forms.CheckBox
    Friend WithEvents cbTowRequired As System.Windows.Forms.CheckBox
    Friend WithEvents buttSubmit As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
End Class
