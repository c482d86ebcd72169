<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AccessProfiles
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
        Me.gxProfiles = New Janus.Windows.GridEX.GridEX()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.gxLevels = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.NewProfileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectedMasterAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.buttEdit = New System.Windows.Forms.Button()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.buttNewProfile = New System.Windows.Forms.Button()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttDup = New System.Windows.Forms.Button()
        CType(Me.gxProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxLevels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gxProfiles
        '
        Me.gxProfiles.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxProfiles.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxProfiles.GroupByBoxVisible = False
        Me.gxProfiles.Location = New System.Drawing.Point(18, 63)
        Me.gxProfiles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxProfiles.Name = "gxProfiles"
        Me.gxProfiles.Size = New System.Drawing.Size(651, 877)
        Me.gxProfiles.TabIndex = 55
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.Color.DimGray
        Me.Label27.Location = New System.Drawing.Point(21, 26)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(183, 37)
        Me.Label27.TabIndex = 56
        Me.Label27.Text = "Profiles"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gxLevels
        '
        Me.gxLevels.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxLevels.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxLevels.GroupByBoxVisible = False
        Me.gxLevels.Location = New System.Drawing.Point(972, 95)
        Me.gxLevels.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxLevels.Name = "gxLevels"
        Me.gxLevels.Size = New System.Drawing.Size(430, 832)
        Me.gxLevels.TabIndex = 57
        '
        'MenuStrip1
        '
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewProfileToolStripMenuItem, Me.SelectedMasterAccountToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1448, 33)
        Me.MenuStrip1.TabIndex = 58
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'NewProfileToolStripMenuItem
        '
        Me.NewProfileToolStripMenuItem.Name = "NewProfileToolStripMenuItem"
        Me.NewProfileToolStripMenuItem.Size = New System.Drawing.Size(118, 29)
        Me.NewProfileToolStripMenuItem.Text = "New Profile"
        '
        'SelectedMasterAccountToolStripMenuItem
        '
        Me.SelectedMasterAccountToolStripMenuItem.Name = "SelectedMasterAccountToolStripMenuItem"
        Me.SelectedMasterAccountToolStripMenuItem.Size = New System.Drawing.Size(223, 29)
        Me.SelectedMasterAccountToolStripMenuItem.Text = "Selected Master Account"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(978, 68)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 29)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "Levels"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttEdit
        '
        Me.buttEdit.Location = New System.Drawing.Point(748, 608)
        Me.buttEdit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttEdit.Name = "buttEdit"
        Me.buttEdit.Size = New System.Drawing.Size(147, 35)
        Me.buttEdit.TabIndex = 60
        Me.buttEdit.Text = "Edit"
        Me.buttEdit.UseVisualStyleBackColor = True
        '
        'buttDelete
        '
        Me.buttDelete.Location = New System.Drawing.Point(748, 652)
        Me.buttDelete.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(147, 35)
        Me.buttDelete.TabIndex = 61
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = True
        '
        'buttNewProfile
        '
        Me.buttNewProfile.Location = New System.Drawing.Point(748, 491)
        Me.buttNewProfile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttNewProfile.Name = "buttNewProfile"
        Me.buttNewProfile.Size = New System.Drawing.Size(147, 35)
        Me.buttNewProfile.TabIndex = 62
        Me.buttNewProfile.Text = "New Profile"
        Me.buttNewProfile.UseVisualStyleBackColor = True
        '
        'txtTitle
        '
        Me.txtTitle.BackColor = System.Drawing.SystemColors.Control
        Me.txtTitle.Location = New System.Drawing.Point(686, 95)
        Me.txtTitle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.ReadOnly = True
        Me.txtTitle.Size = New System.Drawing.Size(276, 26)
        Me.txtTitle.TabIndex = 63
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(690, 68)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 29)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Title"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(690, 132)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(183, 37)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "Description"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(686, 168)
        Me.txtDescription.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDescription.MaxLength = 250
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(276, 158)
        Me.txtDescription.TabIndex = 65
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(678, 63)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(748, 878)
        Me.Label4.TabIndex = 67
        '
        'buttSave
        '
        Me.buttSave.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttSave.Enabled = False
        Me.buttSave.Location = New System.Drawing.Point(748, 365)
        Me.buttSave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(147, 35)
        Me.buttSave.TabIndex = 68
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = False
        '
        'buttCancel
        '
        Me.buttCancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.buttCancel.Enabled = False
        Me.buttCancel.Location = New System.Drawing.Point(748, 409)
        Me.buttCancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(147, 35)
        Me.buttCancel.TabIndex = 69
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = False
        '
        'buttDup
        '
        Me.buttDup.Enabled = False
        Me.buttDup.Location = New System.Drawing.Point(748, 535)
        Me.buttDup.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttDup.Name = "buttDup"
        Me.buttDup.Size = New System.Drawing.Size(147, 63)
        Me.buttDup.TabIndex = 70
        Me.buttDup.Text = "Duplicate Selected"
        Me.buttDup.UseVisualStyleBackColor = True
        '
        'frm_AccessProfiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1448, 958)
        Me.Controls.Add(Me.buttDup)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttSave)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.buttNewProfile)
        Me.Controls.Add(Me.buttDelete)
        Me.Controls.Add(Me.buttEdit)
        Me.Controls.Add(Me.gxLevels)
        Me.Controls.Add(Me.gxProfiles)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label27)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_AccessProfiles"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Access Profiles"
        CType(Me.gxProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxLevels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gxProfiles As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents gxLevels As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents NewProfileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttEdit As System.Windows.Forms.Button
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents buttNewProfile As System.Windows.Forms.Button
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttDup As System.Windows.Forms.Button
    Friend WithEvents SelectedMasterAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
