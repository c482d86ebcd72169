<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Request_Additional_Service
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbCat = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbService = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtReason = New System.Windows.Forms.TextBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttSubmit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(30, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 405
        Me.Label3.Text = "Category"
        '
        'cmbCat
        '
        Me.cmbCat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCat.FormattingEnabled = True
        Me.cmbCat.Items.AddRange(New Object() {"Equipment", "Fees", "Labor", "Service"})
        Me.cmbCat.Location = New System.Drawing.Point(30, 34)
        Me.cmbCat.Name = "cmbCat"
        Me.cmbCat.Size = New System.Drawing.Size(195, 21)
        Me.cmbCat.Sorted = True
        Me.cmbCat.TabIndex = 404
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(30, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 407
        Me.Label1.Text = "Service"
        '
        'cmbService
        '
        Me.cmbService.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbService.Enabled = False
        Me.cmbService.FormattingEnabled = True
        Me.cmbService.Items.AddRange(New Object() {"Service", "Equipment", "Fees", "Labor"})
        Me.cmbService.Location = New System.Drawing.Point(30, 78)
        Me.cmbService.Name = "cmbService"
        Me.cmbService.Size = New System.Drawing.Size(195, 21)
        Me.cmbService.TabIndex = 406
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(30, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 408
        Me.Label2.Text = "Reason"
        '
        'txtReason
        '
        Me.txtReason.Location = New System.Drawing.Point(30, 126)
        Me.txtReason.MaxLength = 50
        Me.txtReason.Multiline = True
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(195, 85)
        Me.txtReason.TabIndex = 409
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(27, 222)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(202, 101)
        Me.lblStatus.TabIndex = 431
        Me.lblStatus.Text = "Status:  Ready"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(73, 396)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(108, 63)
        Me.buttCancel.TabIndex = 430
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttSubmit
        '
        Me.buttSubmit.Enabled = False
        Me.buttSubmit.Location = New System.Drawing.Point(73, 326)
        Me.buttSubmit.Name = "buttSubmit"
        Me.buttSubmit.Size = New System.Drawing.Size(108, 63)
        Me.buttSubmit.TabIndex = 429
        Me.buttSubmit.Text = "Submit"
        Me.buttSubmit.UseVisualStyleBackColor = True
        '
        'frm_Request_Additional_Service
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(261, 469)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttSubmit)
        Me.Controls.Add(Me.txtReason)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbService)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbCat)
        Me.Name = "frm_Request_Additional_Service"
        Me.Text = "Request Additional Service"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbCat As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbService As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttSubmit As System.Windows.Forms.Button

End Class
