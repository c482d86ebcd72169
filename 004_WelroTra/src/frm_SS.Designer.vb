<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SS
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
        Me.buttGetSS = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'buttGetSS
        '
        Me.buttGetSS.Location = New System.Drawing.Point(158, 133)
        Me.buttGetSS.Name = "buttGetSS"
        Me.buttGetSS.Size = New System.Drawing.Size(130, 34)
        Me.buttGetSS.TabIndex = 0
        Me.buttGetSS.Text = "Get Screen Shot"
        Me.buttGetSS.UseVisualStyleBackColor = True
        '
        'frm_SS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 465)
        Me.Controls.Add(Me.buttGetSS)
        Me.Name = "frm_SS"
        Me.Text = "SS"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents buttGetSS As System.Windows.Forms.Button
End Class
