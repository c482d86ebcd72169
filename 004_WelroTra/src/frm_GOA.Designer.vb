<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_GOA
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
        Me.lvGOA = New System.Windows.Forms.ListView()
        Me.chID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chClub = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chNumber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblNumber = New System.Windows.Forms.Label()
        Me.txtAccount = New System.Windows.Forms.TextBox()
        Me.gbChange = New System.Windows.Forms.GroupBox()
        Me.buttExcel = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.txtAccount_Holding = New System.Windows.Forms.TextBox()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.buttUpdate = New System.Windows.Forms.Button()
        Me.buttNew_Contact = New System.Windows.Forms.Button()
        Me.gbChange.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvGOA
        '
        Me.lvGOA.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chID, Me.chClub, Me.chNumber})
        Me.lvGOA.FullRowSelect = True
        Me.lvGOA.GridLines = True
        Me.lvGOA.HideSelection = False
        Me.lvGOA.Location = New System.Drawing.Point(12, 64)
        Me.lvGOA.Name = "lvGOA"
        Me.lvGOA.Size = New System.Drawing.Size(347, 465)
        Me.lvGOA.TabIndex = 0
        Me.lvGOA.UseCompatibleStateImageBehavior = False
        Me.lvGOA.View = System.Windows.Forms.View.Details
        '
        'chID
        '
        Me.chID.DisplayIndex = 2
        Me.chID.Text = "ID"
        Me.chID.Width = 0
        '
        'chClub
        '
        Me.chClub.DisplayIndex = 0
        Me.chClub.Text = "Account"
        Me.chClub.Width = 184
        '
        'chNumber
        '
        Me.chNumber.DisplayIndex = 1
        Me.chNumber.Text = "Contact"
        Me.chNumber.Width = 130
        '
        'lblNumber
        '
        Me.lblNumber.Location = New System.Drawing.Point(9, 9)
        Me.lblNumber.Name = "lblNumber"
        Me.lblNumber.Size = New System.Drawing.Size(350, 52)
        Me.lblNumber.TabIndex = 1
        Me.lblNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAccount
        '
        Me.txtAccount.Location = New System.Drawing.Point(7, 36)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Size = New System.Drawing.Size(131, 20)
        Me.txtAccount.TabIndex = 2
        '
        'gbChange
        '
        Me.gbChange.Controls.Add(Me.buttExcel)
        Me.gbChange.Controls.Add(Me.Label2)
        Me.gbChange.Controls.Add(Me.Label1)
        Me.gbChange.Controls.Add(Me.txtContact)
        Me.gbChange.Controls.Add(Me.txtAccount_Holding)
        Me.gbChange.Controls.Add(Me.buttDelete)
        Me.gbChange.Controls.Add(Me.buttUpdate)
        Me.gbChange.Controls.Add(Me.buttNew_Contact)
        Me.gbChange.Controls.Add(Me.txtAccount)
        Me.gbChange.Enabled = False
        Me.gbChange.Location = New System.Drawing.Point(12, 535)
        Me.gbChange.Name = "gbChange"
        Me.gbChange.Size = New System.Drawing.Size(347, 87)
        Me.gbChange.TabIndex = 3
        Me.gbChange.TabStop = False
        Me.gbChange.Text = "Changes"
        '
        'buttExcel
        '
        Me.buttExcel.BackColor = System.Drawing.Color.Honeydew
        Me.buttExcel.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.buttExcel.Location = New System.Drawing.Point(194, 41)
        Me.buttExcel.Name = "buttExcel"
        Me.buttExcel.Size = New System.Drawing.Size(42, 40)
        Me.buttExcel.TabIndex = 10
        Me.buttExcel.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(144, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Contact"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(144, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Account"
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(7, 55)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(131, 20)
        Me.txtContact.TabIndex = 7
        '
        'txtAccount_Holding
        '
        Me.txtAccount_Holding.Location = New System.Drawing.Point(105, 10)
        Me.txtAccount_Holding.Name = "txtAccount_Holding"
        Me.txtAccount_Holding.ReadOnly = True
        Me.txtAccount_Holding.Size = New System.Drawing.Size(131, 20)
        Me.txtAccount_Holding.TabIndex = 6
        '
        'buttDelete
        '
        Me.buttDelete.Location = New System.Drawing.Point(242, 60)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(99, 23)
        Me.buttDelete.TabIndex = 4
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = True
        '
        'buttUpdate
        '
        Me.buttUpdate.Location = New System.Drawing.Point(242, 38)
        Me.buttUpdate.Name = "buttUpdate"
        Me.buttUpdate.Size = New System.Drawing.Size(99, 23)
        Me.buttUpdate.TabIndex = 5
        Me.buttUpdate.Text = "Update"
        Me.buttUpdate.UseVisualStyleBackColor = True
        '
        'buttNew_Contact
        '
        Me.buttNew_Contact.Location = New System.Drawing.Point(242, 16)
        Me.buttNew_Contact.Name = "buttNew_Contact"
        Me.buttNew_Contact.Size = New System.Drawing.Size(99, 23)
        Me.buttNew_Contact.TabIndex = 3
        Me.buttNew_Contact.Text = "New"
        Me.buttNew_Contact.UseVisualStyleBackColor = True
        '
        'frm_GOA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 535)
        Me.Controls.Add(Me.gbChange)
        Me.Controls.Add(Me.lblNumber)
        Me.Controls.Add(Me.lvGOA)
        Me.Name = "frm_GOA"
        Me.Text = "GOA Contact List"
        Me.gbChange.ResumeLayout(False)
        Me.gbChange.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvGOA As System.Windows.Forms.ListView
    Friend WithEvents chClub As System.Windows.Forms.ColumnHeader
    Friend WithEvents chNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblNumber As System.Windows.Forms.Label
    Friend WithEvents txtAccount As System.Windows.Forms.TextBox
    Friend WithEvents gbChange As System.Windows.Forms.GroupBox
    Friend WithEvents buttNew_Contact As System.Windows.Forms.Button
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents buttUpdate As System.Windows.Forms.Button
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtAccount_Holding As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chID As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttExcel As System.Windows.Forms.Button
End Class
