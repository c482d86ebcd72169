<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_New_Chat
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
        Me.cmbTarget = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbPersonnel = New System.Windows.Forms.ComboBox()
        Me.lblPer = New System.Windows.Forms.Label()
        Me.rbDispatchCenter = New System.Windows.Forms.RadioButton()
        Me.rbLocation = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.buttStart = New System.Windows.Forms.Button()
        Me.rbPer = New System.Windows.Forms.RadioButton()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'cmbTarget
        '
        Me.cmbTarget.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTarget.Enabled = False
        Me.cmbTarget.FormattingEnabled = True
        Me.cmbTarget.Location = New System.Drawing.Point(151, 33)
        Me.cmbTarget.Name = "cmbTarget"
        Me.cmbTarget.Size = New System.Drawing.Size(199, 21)
        Me.cmbTarget.Sorted = True
        Me.cmbTarget.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(154, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Select Target"
        '
        'cmbPersonnel
        '
        Me.cmbPersonnel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPersonnel.FormattingEnabled = True
        Me.cmbPersonnel.Location = New System.Drawing.Point(151, 79)
        Me.cmbPersonnel.Name = "cmbPersonnel"
        Me.cmbPersonnel.Size = New System.Drawing.Size(199, 21)
        Me.cmbPersonnel.Sorted = True
        Me.cmbPersonnel.TabIndex = 6
        Me.cmbPersonnel.Visible = False
        '
        'lblPer
        '
        Me.lblPer.AutoSize = True
        Me.lblPer.ForeColor = System.Drawing.Color.DimGray
        Me.lblPer.Location = New System.Drawing.Point(154, 66)
        Me.lblPer.Name = "lblPer"
        Me.lblPer.Size = New System.Drawing.Size(54, 13)
        Me.lblPer.TabIndex = 7
        Me.lblPer.Text = "Personnel"
        Me.lblPer.Visible = False
        '
        'rbDispatchCenter
        '
        Me.rbDispatchCenter.AutoCheck = False
        Me.rbDispatchCenter.AutoSize = True
        Me.rbDispatchCenter.Enabled = False
        Me.rbDispatchCenter.Location = New System.Drawing.Point(17, 37)
        Me.rbDispatchCenter.Name = "rbDispatchCenter"
        Me.rbDispatchCenter.Size = New System.Drawing.Size(101, 17)
        Me.rbDispatchCenter.TabIndex = 8
        Me.rbDispatchCenter.TabStop = True
        Me.rbDispatchCenter.Text = "Dispatch Center"
        Me.rbDispatchCenter.UseVisualStyleBackColor = True
        '
        'rbLocation
        '
        Me.rbLocation.AutoCheck = False
        Me.rbLocation.AutoSize = True
        Me.rbLocation.Location = New System.Drawing.Point(17, 60)
        Me.rbLocation.Name = "rbLocation"
        Me.rbLocation.Size = New System.Drawing.Size(66, 17)
        Me.rbLocation.TabIndex = 8
        Me.rbLocation.TabStop = True
        Me.rbLocation.Text = "Location"
        Me.rbLocation.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(24, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Select Type"
        '
        'buttStart
        '
        Me.buttStart.Enabled = False
        Me.buttStart.Location = New System.Drawing.Point(397, 33)
        Me.buttStart.Name = "buttStart"
        Me.buttStart.Size = New System.Drawing.Size(127, 67)
        Me.buttStart.TabIndex = 10
        Me.buttStart.Text = "Select from the list"
        Me.buttStart.UseVisualStyleBackColor = True
        '
        'rbPer
        '
        Me.rbPer.AutoCheck = False
        Me.rbPer.AutoSize = True
        Me.rbPer.Location = New System.Drawing.Point(17, 83)
        Me.rbPer.Name = "rbPer"
        Me.rbPer.Size = New System.Drawing.Size(47, 17)
        Me.rbPer.TabIndex = 0
        Me.rbPer.TabStop = True
        Me.rbPer.Text = "User"
        Me.rbPer.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(397, 106)
        Me.txtMessage.MaxLength = 500
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(127, 20)
        Me.txtMessage.TabIndex = 11
        '
        'frm_New_Chat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 123)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.rbPer)
        Me.Controls.Add(Me.buttStart)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.rbLocation)
        Me.Controls.Add(Me.rbDispatchCenter)
        Me.Controls.Add(Me.lblPer)
        Me.Controls.Add(Me.cmbPersonnel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbTarget)
        Me.Name = "frm_New_Chat"
        Me.Text = "New Conversation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbTarget As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbPersonnel As System.Windows.Forms.ComboBox
    Friend WithEvents lblPer As System.Windows.Forms.Label
    Friend WithEvents rbDispatchCenter As System.Windows.Forms.RadioButton
    Friend WithEvents rbLocation As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents buttStart As System.Windows.Forms.Button
    Friend WithEvents rbPer As System.Windows.Forms.RadioButton
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
End Class
