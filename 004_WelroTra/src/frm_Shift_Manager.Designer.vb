<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Shift_Manager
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
        Me.Uc_Shift_Setup1 = New WelroTra.uc_Shift_Setup()
        Me.SuspendLayout()
        '
        'Uc_Shift_Setup1
        '
        Me.Uc_Shift_Setup1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_Shift_Setup1.Location = New System.Drawing.Point(0, 0)
        Me.Uc_Shift_Setup1.Name = "Uc_Shift_Setup1"
        Me.Uc_Shift_Setup1.Size = New System.Drawing.Size(889, 532)
        Me.Uc_Shift_Setup1.TabIndex = 0
        '
        'frm_Shift_Manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(889, 532)
        Me.Controls.Add(Me.Uc_Shift_Setup1)
        Me.Name = "frm_Shift_Manager"
        Me.Text = "Schedule Manager"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Uc_Shift_Setup1 As uc_Shift_Setup
End Class
