<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Sign_In
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.cbRemember = New System.Windows.Forms.CheckBox()
        Me.lblRemembered = New System.Windows.Forms.Label()
        Me.buttSignIn = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttConnect = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Location = New System.Drawing.Point(12, 15)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Text = "User Name"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(100, 12)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(220, 20)
        Me.txtUser.TabIndex = 0
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(12, 44)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(100, 41)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(220, 20)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'cbRemember
        '
        Me.cbRemember.AutoSize = True
        Me.cbRemember.Location = New System.Drawing.Point(100, 68)
        Me.cbRemember.Name = "cbRemember"
        Me.cbRemember.TabIndex = 2
        Me.cbRemember.Text = "Remember me"
        '
        'lblRemembered
        '
        Me.lblRemembered.AutoSize = True
        Me.lblRemembered.Location = New System.Drawing.Point(100, 90)
        Me.lblRemembered.Name = "lblRemembered"
        Me.lblRemembered.Text = ""
        '
        'buttSignIn
        '
        Me.buttSignIn.Enabled = False
        Me.buttSignIn.Location = New System.Drawing.Point(100, 112)
        Me.buttSignIn.Name = "buttSignIn"
        Me.buttSignIn.Size = New System.Drawing.Size(105, 26)
        Me.buttSignIn.TabIndex = 3
        Me.buttSignIn.Text = "Sign In"
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(215, 112)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(105, 26)
        Me.buttCancel.TabIndex = 4
        Me.buttCancel.Text = "Cancel"
        '
        'buttConnect
        '
        Me.buttConnect.Location = New System.Drawing.Point(215, 144)
        Me.buttConnect.Name = "buttConnect"
        Me.buttConnect.Size = New System.Drawing.Size(105, 26)
        Me.buttConnect.TabIndex = 5
        Me.buttConnect.Text = "Retry"
        Me.buttConnect.Visible = False
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(12, 176)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(308, 36)
        Me.lblStatus.Text = ""
        '
        'frm_Sign_In
        '
        Me.AcceptButton = Me.buttSignIn
        Me.CancelButton = Me.buttCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 220)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.cbRemember)
        Me.Controls.Add(Me.lblRemembered)
        Me.Controls.Add(Me.buttSignIn)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttConnect)
        Me.Controls.Add(Me.lblStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Sign_In"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pulsar"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents cbRemember As System.Windows.Forms.CheckBox
    Friend WithEvents lblRemembered As System.Windows.Forms.Label
    Friend WithEvents buttSignIn As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttConnect As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
