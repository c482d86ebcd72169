<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Skill_Set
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
        Me.UcMasterList1 = New WelroTra.ucMasterList()
        Me.SuspendLayout()
        '
        'UcMasterList1
        '
        Me.UcMasterList1.Location = New System.Drawing.Point(25, 12)
        Me.UcMasterList1.Name = "UcMasterList1"
        Me.UcMasterList1.Size = New System.Drawing.Size(723, 426)
        Me.UcMasterList1.TabIndex = 0
        '
        'frm_Skill_Set
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.UcMasterList1)
        Me.Name = "frm_Skill_Set"
        Me.Text = "frm_Skill_Set"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UcMasterList1 As ucMasterList
End Class
