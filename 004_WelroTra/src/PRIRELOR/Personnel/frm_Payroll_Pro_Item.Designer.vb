Namespace PRIRELOR.Personnel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Payroll_Pro_Item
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
        Me.buttSave = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.Uc_Payroll_v21 = New WelroTra.uc_Payroll_v2()
        Me.SuspendLayout()
        '
        'buttSave
        '
        Me.buttSave.Location = New System.Drawing.Point(188, 359)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(75, 23)
        Me.buttSave.TabIndex = 1
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.Location = New System.Drawing.Point(314, 359)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(75, 23)
        Me.buttCancel.TabIndex = 2
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'Uc_Payroll_v21
        '
        Me.Uc_Payroll_v21.Location = New System.Drawing.Point(-4, 0)
        Me.Uc_Payroll_v21.Name = "Uc_Payroll_v21"
        Me.Uc_Payroll_v21.Size = New System.Drawing.Size(616, 350)
        Me.Uc_Payroll_v21.TabIndex = 0
        '
        'frm_Payroll_Pro_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 384)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttSave)
        Me.Controls.Add(Me.Uc_Payroll_v21)
        Me.Name = "frm_Payroll_Pro_Item"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Uc_Payroll_v21 As uc_Payroll_v2
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
End Class
End Namespace
