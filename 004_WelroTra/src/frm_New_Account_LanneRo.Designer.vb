<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_New_Account_LanneRo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.buttCreate = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.cbShareAccount = New System.Windows.Forms.CheckBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cbYes = New System.Windows.Forms.CheckBox()
        Me.cbNo = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbDispatch = New System.Windows.Forms.CheckBox()
        Me.cbField = New System.Windows.Forms.CheckBox()
        Me.cbBoth = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(23, 158)
        Me.txtCompanyName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(347, 22)
        Me.txtCompanyName.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 141)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Your Company Name"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(393, 121)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(233, 102)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "This is required for Billing and can be updated under Master Accounts -> Company" &
    " Profile tab"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttCreate
        '
        Me.buttCreate.Location = New System.Drawing.Point(143, 375)
        Me.buttCreate.Margin = New System.Windows.Forms.Padding(4)
        Me.buttCreate.Name = "buttCreate"
        Me.buttCreate.Size = New System.Drawing.Size(173, 55)
        Me.buttCreate.TabIndex = 3
        Me.buttCreate.Text = "Create Account"
        Me.buttCreate.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(423, 375)
        Me.buttCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(100, 55)
        Me.buttCancel.TabIndex = 4
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'cbShareAccount
        '
        Me.cbShareAccount.Location = New System.Drawing.Point(25, 219)
        Me.cbShareAccount.Margin = New System.Windows.Forms.Padding(4)
        Me.cbShareAccount.Name = "cbShareAccount"
        Me.cbShareAccount.Size = New System.Drawing.Size(231, 48)
        Me.cbShareAccount.TabIndex = 5
        Me.cbShareAccount.Text = "Share this account to all locations under my Master Account"
        Me.cbShareAccount.UseVisualStyleBackColor = True
        Me.cbShareAccount.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(13, 19)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(631, 65)
        Me.lblTitle.TabIndex = 6
        Me.lblTitle.Text = "This will create a new LanneRo account for "
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(13, 98)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(622, 244)
        Me.Label3.TabIndex = 7
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbYes
        '
        Me.cbYes.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbYes.Checked = True
        Me.cbYes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbYes.Location = New System.Drawing.Point(258, 231)
        Me.cbYes.Margin = New System.Windows.Forms.Padding(4)
        Me.cbYes.Name = "cbYes"
        Me.cbYes.Size = New System.Drawing.Size(52, 22)
        Me.cbYes.TabIndex = 8
        Me.cbYes.Text = "Yes"
        Me.cbYes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbYes.UseVisualStyleBackColor = True
        '
        'cbNo
        '
        Me.cbNo.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbNo.Location = New System.Drawing.Point(309, 231)
        Me.cbNo.Margin = New System.Windows.Forms.Padding(4)
        Me.cbNo.Name = "cbNo"
        Me.cbNo.Size = New System.Drawing.Size(52, 22)
        Me.cbNo.TabIndex = 9
        Me.cbNo.Text = "No"
        Me.cbNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbNo.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(33, 226)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(219, 34)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Share this account to all locations under my Master Account"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(33, 287)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(219, 34)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Who can accept these digitals?"
        '
        'cbDispatch
        '
        Me.cbDispatch.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbDispatch.Location = New System.Drawing.Point(258, 284)
        Me.cbDispatch.Margin = New System.Windows.Forms.Padding(4)
        Me.cbDispatch.Name = "cbDispatch"
        Me.cbDispatch.Size = New System.Drawing.Size(79, 22)
        Me.cbDispatch.TabIndex = 12
        Me.cbDispatch.Text = "Dispatch"
        Me.cbDispatch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbDispatch.UseVisualStyleBackColor = True
        '
        'cbField
        '
        Me.cbField.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbField.Location = New System.Drawing.Point(345, 284)
        Me.cbField.Margin = New System.Windows.Forms.Padding(4)
        Me.cbField.Name = "cbField"
        Me.cbField.Size = New System.Drawing.Size(79, 22)
        Me.cbField.TabIndex = 12
        Me.cbField.Text = "Field"
        Me.cbField.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbField.UseVisualStyleBackColor = True
        '
        'cbBoth
        '
        Me.cbBoth.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbBoth.Checked = True
        Me.cbBoth.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbBoth.Location = New System.Drawing.Point(432, 284)
        Me.cbBoth.Margin = New System.Windows.Forms.Padding(4)
        Me.cbBoth.Name = "cbBoth"
        Me.cbBoth.Size = New System.Drawing.Size(79, 22)
        Me.cbBoth.TabIndex = 13
        Me.cbBoth.Text = "Both"
        Me.cbBoth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbBoth.UseVisualStyleBackColor = True
        '
        'frm_New_Account_LanneRo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 478)
        Me.Controls.Add(Me.cbBoth)
        Me.Controls.Add(Me.cbField)
        Me.Controls.Add(Me.cbDispatch)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbNo)
        Me.Controls.Add(Me.cbYes)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.cbShareAccount)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttCreate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frm_New_Account_LanneRo"
        Me.Text = "New Account"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtCompanyName As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents buttCreate As Button
    Friend WithEvents buttCancel As Button
    Friend WithEvents cbShareAccount As CheckBox
    Friend WithEvents lblTitle As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cbYes As CheckBox
    Friend WithEvents cbNo As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents cbDispatch As CheckBox
    Friend WithEvents cbField As CheckBox
    Friend WithEvents cbBoth As CheckBox
End Class
