<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Pricing_Groups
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gxPricing_Group = New Janus.Windows.GridEX.GridEX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.p = New System.Windows.Forms.Panel()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.buttNew_Entry = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.buttAdminTransfer = New System.Windows.Forms.Button()
        CType(Me.gxPricing_Group, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(18, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 26)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Pricing Groups"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gxPricing_Group
        '
        Me.gxPricing_Group.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxPricing_Group.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxPricing_Group.GroupByBoxVisible = False
        Me.gxPricing_Group.Location = New System.Drawing.Point(14, 26)
        Me.gxPricing_Group.Name = "gxPricing_Group"
        Me.gxPricing_Group.Size = New System.Drawing.Size(226, 188)
        Me.gxPricing_Group.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(246, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 26)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Entry Details"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'p
        '
        Me.p.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.p.Controls.Add(Me.buttDelete)
        Me.p.Controls.Add(Me.buttCancel)
        Me.p.Controls.Add(Me.txtTitle)
        Me.p.Controls.Add(Me.buttSave)
        Me.p.Controls.Add(Me.Label4)
        Me.p.Enabled = False
        Me.p.Location = New System.Drawing.Point(246, 26)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(163, 188)
        Me.p.TabIndex = 13
        '
        'buttDelete
        '
        Me.buttDelete.Location = New System.Drawing.Point(32, 151)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(75, 28)
        Me.buttDelete.TabIndex = 14
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(32, 121)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(75, 28)
        Me.buttCancel.TabIndex = 13
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(11, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 22)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Title"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(10, 22)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(120, 20)
        Me.txtTitle.TabIndex = 9
        '
        'buttSave
        '
        Me.buttSave.Location = New System.Drawing.Point(32, 61)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(75, 28)
        Me.buttSave.TabIndex = 8
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'buttNew_Entry
        '
        Me.buttNew_Entry.Location = New System.Drawing.Point(280, 119)
        Me.buttNew_Entry.Name = "buttNew_Entry"
        Me.buttNew_Entry.Size = New System.Drawing.Size(75, 28)
        Me.buttNew_Entry.TabIndex = 15
        Me.buttNew_Entry.Text = "New Entry"
        Me.buttNew_Entry.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 217)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(222, 94)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "**All part pricing will be stored under these groups.  Typically all techs should" &
    " be assigned the same one."
        '
        'buttAdminTransfer
        '
        Me.buttAdminTransfer.Location = New System.Drawing.Point(290, 217)
        Me.buttAdminTransfer.Name = "buttAdminTransfer"
        Me.buttAdminTransfer.Size = New System.Drawing.Size(119, 22)
        Me.buttAdminTransfer.TabIndex = 26
        Me.buttAdminTransfer.Text = "Admin Transfer"
        Me.buttAdminTransfer.UseVisualStyleBackColor = True
        '
        'uc_Pricing_Groups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.buttAdminTransfer)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.buttNew_Entry)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gxPricing_Group)
        Me.Name = "uc_Pricing_Groups"
        Me.Size = New System.Drawing.Size(636, 342)
        CType(Me.gxPricing_Group, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gxPricing_Group As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents buttNew_Entry As System.Windows.Forms.Button
    Friend WithEvents Label2 As Label
    Friend WithEvents buttAdminTransfer As Button
End Class
