<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMasterList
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.add_Bttn = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.addSkillTxtBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.gxSkillSet = New Janus.Windows.GridEX.GridEX()
        Me.bttnDelete = New System.Windows.Forms.Button()
        Me.btRename = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbCategory = New System.Windows.Forms.ComboBox()
        Me.Panel1.SuspendLayout()
        CType(Me.gxSkillSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.cmbCategory)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.add_Bttn)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.addSkillTxtBox)
        Me.Panel1.Location = New System.Drawing.Point(27, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(216, 121)
        Me.Panel1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Please type in skill to add to skill list."
        '
        'add_Bttn
        '
        Me.add_Bttn.Location = New System.Drawing.Point(18, 91)
        Me.add_Bttn.Name = "add_Bttn"
        Me.add_Bttn.Size = New System.Drawing.Size(75, 23)
        Me.add_Bttn.TabIndex = 2
        Me.add_Bttn.Text = "Add"
        Me.add_Bttn.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Enter Skill:"
        '
        'addSkillTxtBox
        '
        Me.addSkillTxtBox.Location = New System.Drawing.Point(78, 34)
        Me.addSkillTxtBox.Name = "addSkillTxtBox"
        Me.addSkillTxtBox.Size = New System.Drawing.Size(100, 20)
        Me.addSkillTxtBox.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Add Skill "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Skills List"
        '
        'gxSkillSet
        '
        Me.gxSkillSet.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxSkillSet.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxSkillSet.GroupByBoxVisible = False
        Me.gxSkillSet.Location = New System.Drawing.Point(27, 184)
        Me.gxSkillSet.Name = "gxSkillSet"
        Me.gxSkillSet.Size = New System.Drawing.Size(664, 227)
        Me.gxSkillSet.TabIndex = 21
        '
        'bttnDelete
        '
        Me.bttnDelete.Location = New System.Drawing.Point(615, 155)
        Me.bttnDelete.Name = "bttnDelete"
        Me.bttnDelete.Size = New System.Drawing.Size(75, 23)
        Me.bttnDelete.TabIndex = 22
        Me.bttnDelete.Text = "Delete"
        Me.bttnDelete.UseVisualStyleBackColor = True
        '
        'btRename
        '
        Me.btRename.Location = New System.Drawing.Point(534, 155)
        Me.btRename.Name = "btRename"
        Me.btRename.Size = New System.Drawing.Size(75, 23)
        Me.btRename.TabIndex = 23
        Me.btRename.Text = "Rename"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Category:"
        '
        'cmbCategory
        '
        Me.cmbCategory.FormattingEnabled = True
        Me.cmbCategory.Location = New System.Drawing.Point(78, 63)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(100, 21)
        Me.cmbCategory.TabIndex = 6
        '
        'ucMasterList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.bttnDelete)
        Me.Controls.Add(Me.btRename)
        Me.Controls.Add(Me.gxSkillSet)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ucMasterList"
        Me.Size = New System.Drawing.Size(723, 437)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.gxSkillSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents add_Bttn As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents addSkillTxtBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents gxSkillSet As Janus.Windows.GridEX.GridEX
    Friend WithEvents bttnDelete As Button
    Friend WithEvents btRename As Button
    Friend WithEvents cmbCategory As ComboBox
    Friend WithEvents Label5 As Label
End Class
