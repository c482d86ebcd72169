<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Location_MA_Selection_Single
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
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttAccept = New System.Windows.Forms.Button()
        Me.Uc_Loc_Selection_Single1 = New uc_Loc_Selection_Single()
        Me.SuspendLayout()
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.Location = New System.Drawing.Point(313, 812)
        Me.buttCancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(177, 71)
        Me.buttCancel.TabIndex = 4
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttAccept
        '
        Me.buttAccept.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.buttAccept.Enabled = False
        Me.buttAccept.Location = New System.Drawing.Point(111, 812)
        Me.buttAccept.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(177, 71)
        Me.buttAccept.TabIndex = 3
        Me.buttAccept.Text = "Accept"
        Me.buttAccept.UseVisualStyleBackColor = True
        '
        'Uc_Loc_Selection_Single1
        '
        Me.Uc_Loc_Selection_Single1.isMASearch = True
        Me.Uc_Loc_Selection_Single1.Location = New System.Drawing.Point(4, 3)
        Me.Uc_Loc_Selection_Single1.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.Uc_Loc_Selection_Single1.Name = "Uc_Loc_Selection_Single1"
        Me.Uc_Loc_Selection_Single1.Size = New System.Drawing.Size(607, 796)
        Me.Uc_Loc_Selection_Single1.TabIndex = 0
        '
        'frm_Location_MA_Selection_Single
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(608, 892)
        Me.Controls.Add(Me.Uc_Loc_Selection_Single1)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttAccept)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_Location_MA_Selection_Single"
        Me.Text = "Select a Location"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttAccept As System.Windows.Forms.Button
    Friend WithEvents Uc_Loc_Selection_Single1 As uc_Loc_Selection_Single
End Class
