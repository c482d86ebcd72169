<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Password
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
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lblStr = New System.Windows.Forms.Label()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.lblPWLen = New System.Windows.Forms.Label()
        Me.cbHide = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(39, 49)
        Me.txtPassword.MaxLength = 32
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(236, 26)
        Me.txtPassword.TabIndex = 0
        '
        'lblStr
        '
        Me.lblStr.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStr.Location = New System.Drawing.Point(317, 23)
        Me.lblStr.Name = "lblStr"
        Me.lblStr.Size = New System.Drawing.Size(206, 23)
        Me.lblStr.TabIndex = 1
        Me.lblStr.Text = "Weak"
        Me.lblStr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttSave
        '
        Me.buttSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSave.Location = New System.Drawing.Point(39, 106)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(115, 42)
        Me.buttSave.TabIndex = 2
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCancel.Location = New System.Drawing.Point(160, 106)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(115, 42)
        Me.buttCancel.TabIndex = 3
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(42, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Password"
        '
        'lblTip
        '
        Me.lblTip.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTip.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTip.Location = New System.Drawing.Point(317, 47)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(206, 107)
        Me.lblTip.TabIndex = 5
        Me.lblTip.Text = "Password must be at least 8 characters long"
        Me.lblTip.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPWLen
        '
        Me.lblPWLen.AutoSize = True
        Me.lblPWLen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPWLen.ForeColor = System.Drawing.Color.DimGray
        Me.lblPWLen.Location = New System.Drawing.Point(234, 76)
        Me.lblPWLen.Name = "lblPWLen"
        Me.lblPWLen.Size = New System.Drawing.Size(36, 13)
        Me.lblPWLen.TabIndex = 6
        Me.lblPWLen.Text = "0 / 32"
        '
        'cbHide
        '
        Me.cbHide.AutoSize = True
        Me.cbHide.Location = New System.Drawing.Point(42, 81)
        Me.cbHide.Name = "cbHide"
        Me.cbHide.Size = New System.Drawing.Size(97, 17)
        Me.cbHide.TabIndex = 7
        Me.cbHide.Text = "Hide Password"
        Me.cbHide.UseVisualStyleBackColor = True
        '
        'frm_Password
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 176)
        Me.Controls.Add(Me.cbHide)
        Me.Controls.Add(Me.lblTip)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttSave)
        Me.Controls.Add(Me.lblStr)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblPWLen)
        Me.Name = "frm_Password"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtPassword As TextBox
    Friend WithEvents lblStr As Label
    Friend WithEvents buttSave As Button
    Friend WithEvents buttCancel As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents lblTip As Label
    Friend WithEvents lblPWLen As Label
    Friend WithEvents cbHide As CheckBox
End Class
