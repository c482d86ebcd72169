<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Prompt_Value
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
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.lblValueTitle = New System.Windows.Forms.Label()
        Me.cbValue = New System.Windows.Forms.CheckBox()
        Me.pBottom = New System.Windows.Forms.Panel()
        Me.pBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.Location = New System.Drawing.Point(287, 68)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(148, 46)
        Me.buttCancel.TabIndex = 87
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttAccept
        '
        Me.buttAccept.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.buttAccept.Location = New System.Drawing.Point(34, 68)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(148, 46)
        Me.buttAccept.TabIndex = 86
        Me.buttAccept.Text = "Accept"
        Me.buttAccept.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(41, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(401, 55)
        Me.lblTitle.TabIndex = 88
        Me.lblTitle.Text = "Label1"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtValue
        '
        Me.txtValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValue.Location = New System.Drawing.Point(38, 13)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(397, 26)
        Me.txtValue.TabIndex = 0
        '
        'lblValueTitle
        '
        Me.lblValueTitle.AutoSize = True
        Me.lblValueTitle.ForeColor = System.Drawing.Color.DimGray
        Me.lblValueTitle.Location = New System.Drawing.Point(40, 0)
        Me.lblValueTitle.Name = "lblValueTitle"
        Me.lblValueTitle.Size = New System.Drawing.Size(34, 13)
        Me.lblValueTitle.TabIndex = 90
        Me.lblValueTitle.Text = "Value"
        '
        'cbValue
        '
        Me.cbValue.AutoSize = True
        Me.cbValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbValue.Location = New System.Drawing.Point(43, 45)
        Me.cbValue.Name = "cbValue"
        Me.cbValue.Size = New System.Drawing.Size(109, 24)
        Me.cbValue.TabIndex = 91
        Me.cbValue.Text = "CheckBox1"
        Me.cbValue.UseVisualStyleBackColor = True
        Me.cbValue.Visible = False
        '
        'pBottom
        '
        Me.pBottom.Controls.Add(Me.cbValue)
        Me.pBottom.Controls.Add(Me.lblValueTitle)
        Me.pBottom.Controls.Add(Me.buttAccept)
        Me.pBottom.Controls.Add(Me.txtValue)
        Me.pBottom.Controls.Add(Me.buttCancel)
        Me.pBottom.Location = New System.Drawing.Point(2, 64)
        Me.pBottom.Name = "pBottom"
        Me.pBottom.Size = New System.Drawing.Size(498, 132)
        Me.pBottom.TabIndex = 92
        '
        'frm_Prompt_Value
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(498, 194)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.pBottom)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Prompt_Value"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pBottom.ResumeLayout(False)
        Me.pBottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents buttCancel As Button
    Friend WithEvents buttAccept As Button
    Friend WithEvents lblTitle As Label
    Friend WithEvents txtValue As TextBox
    Friend WithEvents lblValueTitle As Label
    Friend WithEvents cbValue As CheckBox
    Friend WithEvents pBottom As Panel
End Class
