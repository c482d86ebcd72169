<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_EI_Books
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
        Me.buttNew_Entry = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.p = New System.Windows.Forms.Panel()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gxMainList = New Janus.Windows.GridEX.GridEX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.buttAdminTransfer = New System.Windows.Forms.Button()
        Me.p.SuspendLayout()
        CType(Me.gxMainList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'buttNew_Entry
        '
        Me.buttNew_Entry.Location = New System.Drawing.Point(280, 119)
        Me.buttNew_Entry.Name = "buttNew_Entry"
        Me.buttNew_Entry.Size = New System.Drawing.Size(75, 28)
        Me.buttNew_Entry.TabIndex = 20
        Me.buttNew_Entry.Text = "New Entry"
        Me.buttNew_Entry.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(246, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 26)
        Me.Label3.TabIndex = 19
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
        Me.p.TabIndex = 18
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
        Me.Label4.Size = New System.Drawing.Size(51, 22)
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
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(18, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 26)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Invoice Books"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gxMainList
        '
        Me.gxMainList.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxMainList.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxMainList.GroupByBoxVisible = False
        Me.gxMainList.Location = New System.Drawing.Point(14, 26)
        Me.gxMainList.Name = "gxMainList"
        Me.gxMainList.Size = New System.Drawing.Size(226, 188)
        Me.gxMainList.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 217)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(222, 49)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "**Each Invoice Book starts at 1.  All techs in a single area should use the same " &
    "book."
        '
        'buttAdminTransfer
        '
        Me.buttAdminTransfer.Location = New System.Drawing.Point(290, 217)
        Me.buttAdminTransfer.Name = "buttAdminTransfer"
        Me.buttAdminTransfer.Size = New System.Drawing.Size(119, 22)
        Me.buttAdminTransfer.TabIndex = 25
        Me.buttAdminTransfer.Text = "Admin Transfer"
        Me.buttAdminTransfer.UseVisualStyleBackColor = True
        '
        'uc_EI_Books
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.buttAdminTransfer)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.buttNew_Entry)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gxMainList)
        Me.Name = "uc_EI_Books"
        Me.Size = New System.Drawing.Size(474, 266)
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        CType(Me.gxMainList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents buttNew_Entry As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents p As Panel
    Friend WithEvents buttDelete As Button
    Friend WithEvents buttCancel As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents txtTitle As TextBox
    Friend WithEvents buttSave As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents gxMainList As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label2 As Label
    Friend WithEvents buttAdminTransfer As Button
End Class
