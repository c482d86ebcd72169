<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_ScanPay
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.buttCreateAccount = New System.Windows.Forms.Button()
        Me.gxTechs = New Janus.Windows.GridEX.GridEX()
        Me.lblTeamAssignments = New System.Windows.Forms.Label()
        Me.gxAccounts = New Janus.Windows.GridEX.GridEX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbShowAssigned = New System.Windows.Forms.CheckBox()
        Me.cbPrePay_Dispatch = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.buttDefaultAccount = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gbAccountSettings = New System.Windows.Forms.GroupBox()
        Me.lblServiceRestrictions = New System.Windows.Forms.Label()
        Me.buttServiceRestriction = New System.Windows.Forms.Button()
        Me.lblSelected_Team = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.gxTechs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxAccounts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.gbAccountSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'buttCreateAccount
        '
        Me.buttCreateAccount.Location = New System.Drawing.Point(24, 26)
        Me.buttCreateAccount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCreateAccount.Name = "buttCreateAccount"
        Me.buttCreateAccount.Size = New System.Drawing.Size(213, 35)
        Me.buttCreateAccount.TabIndex = 2
        Me.buttCreateAccount.Text = "Create Account"
        Me.buttCreateAccount.UseVisualStyleBackColor = True
        '
        'gxTechs
        '
        Me.gxTechs.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxTechs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gxTechs.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxTechs.Enabled = False
        Me.gxTechs.GroupByBoxVisible = False
        Me.gxTechs.Location = New System.Drawing.Point(24, 268)
        Me.gxTechs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxTechs.Name = "gxTechs"
        Me.gxTechs.Size = New System.Drawing.Size(507, 358)
        Me.gxTechs.TabIndex = 10
        '
        'lblTeamAssignments
        '
        Me.lblTeamAssignments.ForeColor = System.Drawing.Color.DimGray
        Me.lblTeamAssignments.Location = New System.Drawing.Point(27, 238)
        Me.lblTeamAssignments.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTeamAssignments.Name = "lblTeamAssignments"
        Me.lblTeamAssignments.Size = New System.Drawing.Size(237, 28)
        Me.lblTeamAssignments.TabIndex = 11
        Me.lblTeamAssignments.Text = "Team Assignment"
        Me.lblTeamAssignments.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gxAccounts
        '
        Me.gxAccounts.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxAccounts.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxAccounts.GroupByBoxVisible = False
        Me.gxAccounts.Location = New System.Drawing.Point(24, 88)
        Me.gxAccounts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxAccounts.Name = "gxAccounts"
        Me.gxAccounts.Size = New System.Drawing.Size(507, 146)
        Me.gxAccounts.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(27, 60)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 28)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Accounts"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cbShowAssigned
        '
        Me.cbShowAssigned.AutoSize = True
        Me.cbShowAssigned.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbShowAssigned.Location = New System.Drawing.Point(382, 243)
        Me.cbShowAssigned.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbShowAssigned.Name = "cbShowAssigned"
        Me.cbShowAssigned.Size = New System.Drawing.Size(145, 24)
        Me.cbShowAssigned.TabIndex = 14
        Me.cbShowAssigned.Text = "Show Assigned"
        Me.cbShowAssigned.UseVisualStyleBackColor = True
        '
        'cbPrePay_Dispatch
        '
        Me.cbPrePay_Dispatch.AutoCheck = False
        Me.cbPrePay_Dispatch.Location = New System.Drawing.Point(21, 29)
        Me.cbPrePay_Dispatch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbPrePay_Dispatch.Name = "cbPrePay_Dispatch"
        Me.cbPrePay_Dispatch.Size = New System.Drawing.Size(264, 115)
        Me.cbPrePay_Dispatch.TabIndex = 15
        Me.cbPrePay_Dispatch.Text = "Dispatch can send out PrePay Links." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*SMS Charges will apply"
        Me.cbPrePay_Dispatch.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbPrePay_Dispatch)
        Me.GroupBox1.Location = New System.Drawing.Point(560, 80)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(300, 154)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "MA Settings"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(22, 102)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(225, 82)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "*This account will be used if a PrePay link is sent out on a job that does not ha" & _
    "ve a tech assigned."
        '
        'buttDefaultAccount
        '
        Me.buttDefaultAccount.Location = New System.Drawing.Point(20, 62)
        Me.buttDefaultAccount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttDefaultAccount.Name = "buttDefaultAccount"
        Me.buttDefaultAccount.Size = New System.Drawing.Size(228, 35)
        Me.buttDefaultAccount.TabIndex = 16
        Me.buttDefaultAccount.Text = "Not Set"
        Me.buttDefaultAccount.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(22, 35)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(228, 28)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Default PrePay Account"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gbAccountSettings
        '
        Me.gbAccountSettings.Controls.Add(Me.lblServiceRestrictions)
        Me.gbAccountSettings.Controls.Add(Me.buttServiceRestriction)
        Me.gbAccountSettings.Controls.Add(Me.Label2)
        Me.gbAccountSettings.Controls.Add(Me.Label3)
        Me.gbAccountSettings.Controls.Add(Me.buttDefaultAccount)
        Me.gbAccountSettings.Enabled = False
        Me.gbAccountSettings.Location = New System.Drawing.Point(560, 260)
        Me.gbAccountSettings.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbAccountSettings.Name = "gbAccountSettings"
        Me.gbAccountSettings.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbAccountSettings.Size = New System.Drawing.Size(300, 366)
        Me.gbAccountSettings.TabIndex = 17
        Me.gbAccountSettings.TabStop = False
        Me.gbAccountSettings.Text = "Account Settings"
        '
        'lblServiceRestrictions
        '
        Me.lblServiceRestrictions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblServiceRestrictions.Location = New System.Drawing.Point(26, 268)
        Me.lblServiceRestrictions.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblServiceRestrictions.Name = "lblServiceRestrictions"
        Me.lblServiceRestrictions.Size = New System.Drawing.Size(225, 82)
        Me.lblServiceRestrictions.TabIndex = 21
        Me.lblServiceRestrictions.Text = "This Account will be used for all jobs"
        '
        'buttServiceRestriction
        '
        Me.buttServiceRestriction.Location = New System.Drawing.Point(20, 228)
        Me.buttServiceRestriction.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttServiceRestriction.Name = "buttServiceRestriction"
        Me.buttServiceRestriction.Size = New System.Drawing.Size(228, 35)
        Me.buttServiceRestriction.TabIndex = 19
        Me.buttServiceRestriction.Text = "Service Restriction"
        Me.buttServiceRestriction.UseVisualStyleBackColor = True
        '
        'lblSelected_Team
        '
        Me.lblSelected_Team.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSelected_Team.Location = New System.Drawing.Point(301, 32)
        Me.lblSelected_Team.Name = "lblSelected_Team"
        Me.lblSelected_Team.Size = New System.Drawing.Size(255, 26)
        Me.lblSelected_Team.TabIndex = 18
        Me.lblSelected_Team.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(293, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 26)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Selected Account"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'uc_ScanPay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblSelected_Team)
        Me.Controls.Add(Me.gbAccountSettings)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gxAccounts)
        Me.Controls.Add(Me.gxTechs)
        Me.Controls.Add(Me.buttCreateAccount)
        Me.Controls.Add(Me.lblTeamAssignments)
        Me.Controls.Add(Me.cbShowAssigned)
        Me.Controls.Add(Me.Label4)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "uc_ScanPay"
        Me.Size = New System.Drawing.Size(948, 671)
        CType(Me.gxTechs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxAccounts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.gbAccountSettings.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents buttCreateAccount As Button
    Friend WithEvents gxTechs As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblTeamAssignments As Label
    Friend WithEvents gxAccounts As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label1 As Label
    Friend WithEvents cbShowAssigned As CheckBox
    Friend WithEvents cbPrePay_Dispatch As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents buttDefaultAccount As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents gbAccountSettings As GroupBox
    Friend WithEvents lblServiceRestrictions As Label
    Friend WithEvents buttServiceRestriction As Button
    Friend WithEvents lblSelected_Team As Label
    Friend WithEvents Label4 As Label
End Class
