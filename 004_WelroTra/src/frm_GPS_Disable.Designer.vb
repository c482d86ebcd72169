<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_GPS_Disable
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.buttChangeDevice = New System.Windows.Forms.Button()
        Me.buttDisableDevice = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(253, 81)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "You currently have a active subscription on this device." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Select an option below"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttChangeDevice
        '
        Me.buttChangeDevice.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttChangeDevice.Location = New System.Drawing.Point(51, 115)
        Me.buttChangeDevice.Name = "buttChangeDevice"
        Me.buttChangeDevice.Size = New System.Drawing.Size(176, 51)
        Me.buttChangeDevice.TabIndex = 1
        Me.buttChangeDevice.Text = "Change the Device ID to a new one"
        Me.buttChangeDevice.UseVisualStyleBackColor = True
        '
        'buttDisableDevice
        '
        Me.buttDisableDevice.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttDisableDevice.Location = New System.Drawing.Point(51, 172)
        Me.buttDisableDevice.Name = "buttDisableDevice"
        Me.buttDisableDevice.Size = New System.Drawing.Size(176, 51)
        Me.buttDisableDevice.TabIndex = 2
        Me.buttDisableDevice.Text = "Disable Device/End Subscription"
        Me.buttDisableDevice.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.Location = New System.Drawing.Point(95, 255)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(82, 37)
        Me.buttCancel.TabIndex = 4
        Me.buttCancel.Text = "cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'frm_GPS_Disable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(277, 296)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttDisableDevice)
        Me.Controls.Add(Me.buttChangeDevice)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "frm_GPS_Disable"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Disable GPS"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents buttChangeDevice As Button
    Friend WithEvents buttDisableDevice As Button
    Friend WithEvents buttCancel As Button
End Class
