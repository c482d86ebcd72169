<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Overrides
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
        Me.Uc_Overrides1 = New WelroTra.uc_Overridesv3(False, True)
        Me.SuspendLayout()
        '
        'Uc_Overrides1
        '
        Me.Uc_Overrides1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_Overrides1.Location = New System.Drawing.Point(0, 0)
        Me.Uc_Overrides1.Name = "Uc_Overrides1"
        Me.Uc_Overrides1.Size = New System.Drawing.Size(931, 306)
        Me.Uc_Overrides1.TabIndex = 0
        '
        'frm_Overrides
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(931, 306)
        Me.Controls.Add(Me.Uc_Overrides1)
        Me.Name = "frm_Overrides"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Uc_Overrides1 As uc_Overridesv3
End Class
