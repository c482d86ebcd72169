<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_DateSelector
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttConfirm = New System.Windows.Forms.Button()
        Me.Calendar1 = New Janus.Windows.Schedule.Calendar()
        CType(Me.Calendar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.Location = New System.Drawing.Point(12, 154)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(75, 23)
        Me.buttCancel.TabIndex = 1
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttConfirm
        '
        Me.buttConfirm.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.buttConfirm.Location = New System.Drawing.Point(88, 154)
        Me.buttConfirm.Name = "buttConfirm"
        Me.buttConfirm.Size = New System.Drawing.Size(75, 23)
        Me.buttConfirm.TabIndex = 2
        Me.buttConfirm.Text = "Confirm"
        Me.buttConfirm.UseVisualStyleBackColor = True
        '
        'Calendar1
        '
        Me.Calendar1.Location = New System.Drawing.Point(13, 12)
        Me.Calendar1.Name = "Calendar1"
        Me.Calendar1.Size = New System.Drawing.Size(148, 136)
        Me.Calendar1.TabIndex = 0
        '
        'frm_DateSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(174, 185)
        Me.Controls.Add(Me.Calendar1)
        Me.Controls.Add(Me.buttConfirm)
        Me.Controls.Add(Me.buttCancel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_DateSelector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Date"
        Me.TopMost = True
        CType(Me.Calendar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttConfirm As System.Windows.Forms.Button
    Friend WithEvents Calendar1 As Janus.Windows.Schedule.Calendar
End Class
