<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_SMS_Messages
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
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMsg = New System.Windows.Forms.TextBox()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.buttTestTwilio = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.p.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'buttNew_Entry
        '
        Me.buttNew_Entry.Location = New System.Drawing.Point(113, 399)
        Me.buttNew_Entry.Name = "buttNew_Entry"
        Me.buttNew_Entry.Size = New System.Drawing.Size(75, 28)
        Me.buttNew_Entry.TabIndex = 100
        Me.buttNew_Entry.Text = "New Entry"
        Me.buttNew_Entry.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(22, 197)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 18)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Entry Details"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'p
        '
        Me.p.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.p.Controls.Add(Me.Label8)
        Me.p.Controls.Add(Me.txtTitle)
        Me.p.Controls.Add(Me.Label2)
        Me.p.Controls.Add(Me.buttDelete)
        Me.p.Controls.Add(Me.buttCancel)
        Me.p.Controls.Add(Me.Label4)
        Me.p.Controls.Add(Me.txtMsg)
        Me.p.Controls.Add(Me.buttSave)
        Me.p.Enabled = False
        Me.p.Location = New System.Drawing.Point(13, 218)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(473, 220)
        Me.p.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(11, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 22)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Title"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(10, 22)
        Me.txtTitle.MaxLength = 50
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(262, 20)
        Me.txtTitle.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(341, 159)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 28)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "0 / 500 Characters"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'buttDelete
        '
        Me.buttDelete.Location = New System.Drawing.Point(248, 179)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(75, 28)
        Me.buttDelete.TabIndex = 50
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(173, 179)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(75, 28)
        Me.buttCancel.TabIndex = 40
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(11, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 28)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Message"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtMsg
        '
        Me.txtMsg.Location = New System.Drawing.Point(10, 73)
        Me.txtMsg.MaxLength = 2500
        Me.txtMsg.Multiline = True
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.Size = New System.Drawing.Size(444, 86)
        Me.txtMsg.TabIndex = 20
        '
        'buttSave
        '
        Me.buttSave.Location = New System.Drawing.Point(23, 179)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(75, 28)
        Me.buttSave.TabIndex = 30
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(17, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 21)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "SMS Messages"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(13, 37)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(701, 149)
        Me.gx.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Location = New System.Drawing.Point(492, 218)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(222, 129)
        Me.Panel1.TabIndex = 28
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 29)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "AC:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(43, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 29)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Personnel: Tech Work Phone"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 29)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "AB:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(43, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 29)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Personnel: Tech ID"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 29)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "AA:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(43, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 29)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Personnel: Displayed Name"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(11, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Substitution"
        '
        'buttTestTwilio
        '
        Me.buttTestTwilio.Location = New System.Drawing.Point(46, 34)
        Me.buttTestTwilio.Name = "buttTestTwilio"
        Me.buttTestTwilio.Size = New System.Drawing.Size(129, 38)
        Me.buttTestTwilio.TabIndex = 18
        Me.buttTestTwilio.Text = "Send a Test Msg"
        Me.buttTestTwilio.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.buttTestTwilio)
        Me.Panel2.Location = New System.Drawing.Point(492, 353)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(222, 85)
        Me.Panel2.TabIndex = 101
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(11, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(28, 13)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Test"
        '
        'uc_SMS_Messages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.buttNew_Entry)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.p)
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.Label1)
        Me.Name = "uc_SMS_Messages"
        Me.Size = New System.Drawing.Size(731, 455)
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents buttNew_Entry As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMsg As System.Windows.Forms.TextBox
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents buttTestTwilio As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
