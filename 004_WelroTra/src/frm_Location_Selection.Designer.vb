<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Location_Selection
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
        Me.Uc_Loc_Selection1 = New WelroTra.uc_Loc_Selection()
        Me.buttAccept = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Uc_Loc_Selection1
        '
        Me.Uc_Loc_Selection1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Uc_Loc_Selection1.Location = New System.Drawing.Point(0, 0)
        Me.Uc_Loc_Selection1.Name = "Uc_Loc_Selection1"
        Me.Uc_Loc_Selection1.Size = New System.Drawing.Size(524, 586)
        Me.Uc_Loc_Selection1.TabIndex = 0
        '
        'buttAccept
        '
        Me.buttAccept.Location = New System.Drawing.Point(57, 532)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(148, 46)
        Me.buttAccept.TabIndex = 1
        Me.buttAccept.Text = "Accept"
        Me.buttAccept.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(310, 532)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(148, 46)
        Me.buttCancel.TabIndex = 2
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'frm_Location_Selection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 586)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttAccept)
        Me.Controls.Add(Me.Uc_Loc_Selection1)
        Me.Name = "frm_Location_Selection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Location Selection"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Uc_Loc_Selection1 As uc_Loc_Selection
    Friend WithEvents buttAccept As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button

End Class
