<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_LanmenixSetup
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
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPhoneNum = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.buttSubmit = New System.Windows.Forms.Button()
        Me.txt4DigitCode = New System.Windows.Forms.TextBox()
        Me.buttVerify = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pVerify = New System.Windows.Forms.Panel()
        Me.txtTempID = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCreatedID = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtreply = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtJID = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pVerify.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(315, 14)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(228, 20)
        Me.txtAddress.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(213, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Email Address"
        '
        'txtPhoneNum
        '
        Me.txtPhoneNum.Location = New System.Drawing.Point(315, 33)
        Me.txtPhoneNum.Name = "txtPhoneNum"
        Me.txtPhoneNum.Size = New System.Drawing.Size(129, 20)
        Me.txtPhoneNum.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(209, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Phone Number"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(315, 52)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(129, 20)
        Me.txtFirstName.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(236, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "First Name"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(315, 71)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(129, 20)
        Me.txtLastName.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(236, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Last Name"
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(12, 14)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(191, 136)
        Me.lblStatus.TabIndex = 9
        Me.lblStatus.Text = "Enter in all the information, click submit, and you will receive a confirmation t" & _
    "ext message."
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttSubmit
        '
        Me.buttSubmit.Location = New System.Drawing.Point(283, 113)
        Me.buttSubmit.Name = "buttSubmit"
        Me.buttSubmit.Size = New System.Drawing.Size(105, 34)
        Me.buttSubmit.TabIndex = 10
        Me.buttSubmit.Text = "Submit"
        Me.buttSubmit.UseVisualStyleBackColor = True
        '
        'txt4DigitCode
        '
        Me.txt4DigitCode.Location = New System.Drawing.Point(22, 25)
        Me.txt4DigitCode.Name = "txt4DigitCode"
        Me.txt4DigitCode.Size = New System.Drawing.Size(105, 20)
        Me.txt4DigitCode.TabIndex = 11
        '
        'buttVerify
        '
        Me.buttVerify.Location = New System.Drawing.Point(22, 51)
        Me.buttVerify.Name = "buttVerify"
        Me.buttVerify.Size = New System.Drawing.Size(105, 34)
        Me.buttVerify.TabIndex = 12
        Me.buttVerify.Text = "Verify"
        Me.buttVerify.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(22, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "4 Digit Code"
        '
        'pVerify
        '
        Me.pVerify.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pVerify.Controls.Add(Me.txt4DigitCode)
        Me.pVerify.Controls.Add(Me.buttVerify)
        Me.pVerify.Controls.Add(Me.Label5)
        Me.pVerify.Enabled = False
        Me.pVerify.Location = New System.Drawing.Point(563, 29)
        Me.pVerify.Name = "pVerify"
        Me.pVerify.Size = New System.Drawing.Size(151, 100)
        Me.pVerify.TabIndex = 14
        '
        'txtTempID
        '
        Me.txtTempID.Location = New System.Drawing.Point(732, 20)
        Me.txtTempID.Name = "txtTempID"
        Me.txtTempID.Size = New System.Drawing.Size(80, 20)
        Me.txtTempID.TabIndex = 15
        Me.txtTempID.Text = "YOUR-USER-ID"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(735, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "id (Temp)"
        '
        'txtCreatedID
        '
        Me.txtCreatedID.Location = New System.Drawing.Point(732, 56)
        Me.txtCreatedID.Name = "txtCreatedID"
        Me.txtCreatedID.Size = New System.Drawing.Size(80, 20)
        Me.txtCreatedID.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(735, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "cid (Temp)"
        '
        'txtreply
        '
        Me.txtreply.Location = New System.Drawing.Point(818, 20)
        Me.txtreply.Multiline = True
        Me.txtreply.Name = "txtreply"
        Me.txtreply.Size = New System.Drawing.Size(191, 127)
        Me.txtreply.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(827, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 16)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "reply (Temp)"
        '
        'txtJID
        '
        Me.txtJID.Location = New System.Drawing.Point(732, 109)
        Me.txtJID.Name = "txtJID"
        Me.txtJID.Size = New System.Drawing.Size(80, 20)
        Me.txtJID.TabIndex = 21
        Me.txtJID.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(735, 94)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 16)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "jid (Temp)"
        Me.Label9.Visible = False
        '
        'frm_LanmenixSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(728, 159)
        Me.Controls.Add(Me.txtJID)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtreply)
        Me.Controls.Add(Me.txtCreatedID)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtTempID)
        Me.Controls.Add(Me.pVerify)
        Me.Controls.Add(Me.buttSubmit)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPhoneNum)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Name = "frm_LanmenixSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Setup"
        Me.pVerify.ResumeLayout(False)
        Me.pVerify.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAddress As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtPhoneNum As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtFirstName As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtLastName As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents lblStatus As Label
    Friend WithEvents buttSubmit As Button
    Friend WithEvents txt4DigitCode As TextBox
    Friend WithEvents buttVerify As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents pVerify As Panel
    Friend WithEvents txtTempID As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtCreatedID As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtreply As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtJID As TextBox
    Friend WithEvents Label9 As Label
End Class
