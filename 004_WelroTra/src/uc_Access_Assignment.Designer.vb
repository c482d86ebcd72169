<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Access_Assignment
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
        Me.gxTarget = New Janus.Windows.GridEX.GridEX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbLoginPW = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.buttFetchUser = New System.Windows.Forms.Button()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.txtLoginName = New System.Windows.Forms.TextBox()
        Me.buttResetPassword = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AssignAccessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssignToAllMAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssignToAllLocationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveAllAccessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncludeLocationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageCustomProfilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.gxTarget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLoginPW.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gxTarget
        '
        Me.gxTarget.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxTarget.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxTarget.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxTarget.GroupByBoxVisible = False
        Me.gxTarget.Location = New System.Drawing.Point(0, 53)
        Me.gxTarget.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxTarget.Name = "gxTarget"
        Me.gxTarget.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxTarget.Size = New System.Drawing.Size(1127, 747)
        Me.gxTarget.TabIndex = 73
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(0, 33)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 20)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "Locations / Access"
        '
        'gbLoginPW
        '
        Me.gbLoginPW.BackColor = System.Drawing.Color.White
        Me.gbLoginPW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gbLoginPW.Controls.Add(Me.Label11)
        Me.gbLoginPW.Controls.Add(Me.buttFetchUser)
        Me.gbLoginPW.Controls.Add(Me.Label98)
        Me.gbLoginPW.Controls.Add(Me.txtLoginName)
        Me.gbLoginPW.Controls.Add(Me.buttResetPassword)
        Me.gbLoginPW.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbLoginPW.Location = New System.Drawing.Point(0, 804)
        Me.gbLoginPW.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gbLoginPW.Name = "gbLoginPW"
        Me.gbLoginPW.Size = New System.Drawing.Size(1131, 121)
        Me.gbLoginPW.TabIndex = 75
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(230, 11)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(159, 25)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Login Name"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'buttFetchUser
        '
        Me.buttFetchUser.Location = New System.Drawing.Point(556, 5)
        Me.buttFetchUser.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttFetchUser.Name = "buttFetchUser"
        Me.buttFetchUser.Size = New System.Drawing.Size(156, 34)
        Me.buttFetchUser.TabIndex = 7
        Me.buttFetchUser.Text = "Login Actions"
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(74, 32)
        Me.Label98.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(316, 92)
        Me.Label98.TabIndex = 6
        Me.Label98.Text = "Change Password (only can be done to someone already saved)"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLoginName
        '
        Me.txtLoginName.BackColor = System.Drawing.Color.AliceBlue
        Me.txtLoginName.Enabled = False
        Me.txtLoginName.Location = New System.Drawing.Point(392, 5)
        Me.txtLoginName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLoginName.Name = "txtLoginName"
        Me.txtLoginName.Size = New System.Drawing.Size(154, 26)
        Me.txtLoginName.TabIndex = 0
        '
        'buttResetPassword
        '
        Me.buttResetPassword.Location = New System.Drawing.Point(392, 48)
        Me.buttResetPassword.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttResetPassword.Name = "buttResetPassword"
        Me.buttResetPassword.Size = New System.Drawing.Size(156, 63)
        Me.buttResetPassword.TabIndex = 5
        Me.buttResetPassword.Text = "Reset Password"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.gxTarget)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.MenuStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1131, 804)
        Me.Panel1.TabIndex = 76
        '
        'MenuStrip1
        '
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AssignAccessToolStripMenuItem, Me.IncludeLocationsToolStripMenuItem, Me.ManageCustomProfilesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1127, 33)
        Me.MenuStrip1.TabIndex = 75
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AssignAccessToolStripMenuItem
        '
        Me.AssignAccessToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AssignToAllMAsToolStripMenuItem, Me.AssignToAllLocationsToolStripMenuItem, Me.RemoveAllAccessToolStripMenuItem})
        Me.AssignAccessToolStripMenuItem.Name = "AssignAccessToolStripMenuItem"
        Me.AssignAccessToolStripMenuItem.Size = New System.Drawing.Size(139, 29)
        Me.AssignAccessToolStripMenuItem.Text = "Assign Access"
        '
        'AssignToAllMAsToolStripMenuItem
        '
        Me.AssignToAllMAsToolStripMenuItem.Name = "AssignToAllMAsToolStripMenuItem"
        Me.AssignToAllMAsToolStripMenuItem.Size = New System.Drawing.Size(351, 34)
        Me.AssignToAllMAsToolStripMenuItem.Text = "Assign to All Master Accounts"
        '
        'AssignToAllLocationsToolStripMenuItem
        '
        Me.AssignToAllLocationsToolStripMenuItem.Name = "AssignToAllLocationsToolStripMenuItem"
        Me.AssignToAllLocationsToolStripMenuItem.Size = New System.Drawing.Size(351, 34)
        Me.AssignToAllLocationsToolStripMenuItem.Text = "Assign to All Locations"
        Me.AssignToAllLocationsToolStripMenuItem.Visible = False
        '
        'RemoveAllAccessToolStripMenuItem
        '
        Me.RemoveAllAccessToolStripMenuItem.Name = "RemoveAllAccessToolStripMenuItem"
        Me.RemoveAllAccessToolStripMenuItem.Size = New System.Drawing.Size(351, 34)
        Me.RemoveAllAccessToolStripMenuItem.Text = "Remove All Access"
        '
        'IncludeLocationsToolStripMenuItem
        '
        Me.IncludeLocationsToolStripMenuItem.Name = "IncludeLocationsToolStripMenuItem"
        Me.IncludeLocationsToolStripMenuItem.Size = New System.Drawing.Size(165, 29)
        Me.IncludeLocationsToolStripMenuItem.Text = "Include Locations"
        '
        'ManageCustomProfilesToolStripMenuItem
        '
        Me.ManageCustomProfilesToolStripMenuItem.Name = "ManageCustomProfilesToolStripMenuItem"
        Me.ManageCustomProfilesToolStripMenuItem.Size = New System.Drawing.Size(222, 29)
        Me.ManageCustomProfilesToolStripMenuItem.Text = "Manage Custom Profiles"
        '
        'uc_Access_Assignment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gbLoginPW)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "uc_Access_Assignment"
        Me.Size = New System.Drawing.Size(1131, 925)
        CType(Me.gxTarget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLoginPW.ResumeLayout(False)
        Me.gbLoginPW.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gxTarget As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbLoginPW As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents buttFetchUser As System.Windows.Forms.Button
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents txtLoginName As System.Windows.Forms.TextBox
    Friend WithEvents buttResetPassword As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AssignAccessToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssignToAllMAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllAccessToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssignToAllLocationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncludeLocationsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ManageCustomProfilesToolStripMenuItem As ToolStripMenuItem
End Class
