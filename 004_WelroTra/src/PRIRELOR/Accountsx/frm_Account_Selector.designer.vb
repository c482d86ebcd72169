Namespace PRIRELOR.Accountsx
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Account_Selector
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
        Me.buttSelect = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.cmbAccount = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'buttSelect
        '
        Me.buttSelect.Enabled = False
        Me.buttSelect.Location = New System.Drawing.Point(20, 58)
        Me.buttSelect.Name = "buttSelect"
        Me.buttSelect.Size = New System.Drawing.Size(75, 23)
        Me.buttSelect.TabIndex = 0
        Me.buttSelect.Text = "Select"
        Me.buttSelect.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(232, 58)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(75, 23)
        Me.buttCancel.TabIndex = 1
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'cmbAccount
        '
        Me.cmbAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccount.FormattingEnabled = True
        Me.cmbAccount.Location = New System.Drawing.Point(20, 24)
        Me.cmbAccount.Name = "cmbAccount"
        Me.cmbAccount.Size = New System.Drawing.Size(287, 28)
        Me.cmbAccount.TabIndex = 2
        '
        'frm_Account_Selector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 102)
        Me.Controls.Add(Me.cmbAccount)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttSelect)
        Me.Name = "frm_Account_Selector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Account Select"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents buttSelect As Button
    Friend WithEvents buttCancel As Button
    Friend WithEvents cmbAccount As ComboBox
End Class
End Namespace
