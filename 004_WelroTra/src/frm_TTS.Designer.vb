<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_TTS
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
        Me.cboVoxOptions = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.buttTest = New System.Windows.Forms.Button
        Me.buttRestart = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cboVoxOptions
        '
        Me.cboVoxOptions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVoxOptions.FormattingEnabled = True
        Me.cboVoxOptions.Location = New System.Drawing.Point(22, 30)
        Me.cboVoxOptions.Name = "cboVoxOptions"
        Me.cboVoxOptions.Size = New System.Drawing.Size(215, 21)
        Me.cboVoxOptions.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Voice"
        '
        'buttTest
        '
        Me.buttTest.Location = New System.Drawing.Point(22, 70)
        Me.buttTest.Name = "buttTest"
        Me.buttTest.Size = New System.Drawing.Size(108, 23)
        Me.buttTest.TabIndex = 5
        Me.buttTest.Text = "Test Voice"
        Me.buttTest.UseVisualStyleBackColor = True
        '
        'buttRestart
        '
        Me.buttRestart.Location = New System.Drawing.Point(22, 109)
        Me.buttRestart.Name = "buttRestart"
        Me.buttRestart.Size = New System.Drawing.Size(108, 23)
        Me.buttRestart.TabIndex = 6
        Me.buttRestart.Text = "Restart TTL"
        Me.buttRestart.UseVisualStyleBackColor = True
        '
        'frm_TTS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 155)
        Me.Controls.Add(Me.buttRestart)
        Me.Controls.Add(Me.buttTest)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboVoxOptions)
        Me.Name = "frm_TTS"
        Me.Opacity = 0
        Me.Text = "TTS Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboVoxOptions As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttTest As System.Windows.Forms.Button
    Friend WithEvents buttRestart As System.Windows.Forms.Button
End Class
