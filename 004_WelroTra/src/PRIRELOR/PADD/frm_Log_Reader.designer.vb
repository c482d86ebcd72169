Namespace PRIRELOR.PADD
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Log_Reader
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
        Me.Uc_PADD_Log_Reader1 = New WelroTra.PRIRELOR.PADD.uc_PADD_Log_Reader()
        Me.SuspendLayout()
        '
        'Uc_PADD_Log_Reader1
        '
        Me.Uc_PADD_Log_Reader1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_PADD_Log_Reader1.Location = New System.Drawing.Point(0, 0)
        Me.Uc_PADD_Log_Reader1.Name = "Uc_PADD_Log_Reader1"
        Me.Uc_PADD_Log_Reader1.Size = New System.Drawing.Size(800, 450)
        Me.Uc_PADD_Log_Reader1.TabIndex = 0
        '
        'frm_Log_Reader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.Uc_PADD_Log_Reader1)
        Me.Name = "frm_Log_Reader"
        Me.Text = "PAD-D Logs"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Uc_PADD_Log_Reader1 As WelroTra.PRIRELOR.PADD.uc_PADD_Log_Reader
End Class
End Namespace
