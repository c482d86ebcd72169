<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_EmailCall
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.buttSend = New System.Windows.Forms.Button()
		Me.buttCancel = New System.Windows.Forms.Button()
		Me.txtTarget = New System.Windows.Forms.TextBox()
		Me.cmbPersonnelFirst = New System.Windows.Forms.ComboBox()
		Me.cmbEmails = New System.Windows.Forms.ComboBox()
		Me.cmbPersonnelLast = New System.Windows.Forms.ComboBox()
		Me.cmbPersonnelID = New System.Windows.Forms.ComboBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.buttAdd = New System.Windows.Forms.Button()
		Me.txtNote = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'buttSend
		'
		Me.buttSend.ForeColor = System.Drawing.Color.DarkGreen
		Me.buttSend.Location = New System.Drawing.Point(12, 38)
		Me.buttSend.Name = "buttSend"
		Me.buttSend.Size = New System.Drawing.Size(75, 23)
		Me.buttSend.TabIndex = 0
		Me.buttSend.Text = "Send"
		Me.buttSend.UseVisualStyleBackColor = True
		'
		'buttCancel
		'
		Me.buttCancel.ForeColor = System.Drawing.Color.Maroon
		Me.buttCancel.Location = New System.Drawing.Point(12, 60)
		Me.buttCancel.Name = "buttCancel"
		Me.buttCancel.Size = New System.Drawing.Size(75, 23)
		Me.buttCancel.TabIndex = 1
		Me.buttCancel.Text = "Cancel"
		Me.buttCancel.UseVisualStyleBackColor = True
		'
		'txtTarget
		'
		Me.txtTarget.Location = New System.Drawing.Point(39, 12)
		Me.txtTarget.Name = "txtTarget"
		Me.txtTarget.Size = New System.Drawing.Size(521, 20)
		Me.txtTarget.TabIndex = 3
		'
		'cmbPersonnelFirst
		'
		Me.cmbPersonnelFirst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbPersonnelFirst.FormattingEnabled = True
		Me.cmbPersonnelFirst.Location = New System.Drawing.Point(93, 38)
		Me.cmbPersonnelFirst.MaxDropDownItems = 20
		Me.cmbPersonnelFirst.Name = "cmbPersonnelFirst"
		Me.cmbPersonnelFirst.Size = New System.Drawing.Size(154, 21)
		Me.cmbPersonnelFirst.Sorted = True
		Me.cmbPersonnelFirst.TabIndex = 4
		'
		'cmbEmails
		'
		Me.cmbEmails.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbEmails.FormattingEnabled = True
		Me.cmbEmails.Location = New System.Drawing.Point(253, 38)
		Me.cmbEmails.Name = "cmbEmails"
		Me.cmbEmails.Size = New System.Drawing.Size(307, 21)
		Me.cmbEmails.TabIndex = 5
		'
		'cmbPersonnelLast
		'
		Me.cmbPersonnelLast.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbPersonnelLast.FormattingEnabled = True
		Me.cmbPersonnelLast.Location = New System.Drawing.Point(93, 65)
		Me.cmbPersonnelLast.MaxDropDownItems = 20
		Me.cmbPersonnelLast.Name = "cmbPersonnelLast"
		Me.cmbPersonnelLast.Size = New System.Drawing.Size(154, 21)
		Me.cmbPersonnelLast.Sorted = True
		Me.cmbPersonnelLast.TabIndex = 6
		'
		'cmbPersonnelID
		'
		Me.cmbPersonnelID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbPersonnelID.FormattingEnabled = True
		Me.cmbPersonnelID.Location = New System.Drawing.Point(93, 92)
		Me.cmbPersonnelID.MaxDropDownItems = 20
		Me.cmbPersonnelID.Name = "cmbPersonnelID"
		Me.cmbPersonnelID.Size = New System.Drawing.Size(154, 21)
		Me.cmbPersonnelID.Sorted = True
		Me.cmbPersonnelID.TabIndex = 7
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(0, 13)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(31, 16)
		Me.Label1.TabIndex = 8
		Me.Label1.Text = "To:"
		'
		'buttAdd
		'
		Me.buttAdd.Enabled = False
		Me.buttAdd.ForeColor = System.Drawing.Color.RoyalBlue
		Me.buttAdd.Location = New System.Drawing.Point(253, 58)
		Me.buttAdd.Name = "buttAdd"
		Me.buttAdd.Size = New System.Drawing.Size(307, 23)
		Me.buttAdd.TabIndex = 9
		Me.buttAdd.Text = "Add"
		Me.buttAdd.UseVisualStyleBackColor = True
		'
		'txtNote
		'
		Me.txtNote.Location = New System.Drawing.Point(253, 87)
		Me.txtNote.Multiline = True
		Me.txtNote.Name = "txtNote"
		Me.txtNote.Size = New System.Drawing.Size(307, 74)
		Me.txtNote.TabIndex = 10
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(125, 145)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(122, 16)
		Me.Label2.TabIndex = 11
		Me.Label2.Text = "Added Message"
		'
		'frm_EmailCall
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(572, 173)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.txtNote)
		Me.Controls.Add(Me.buttAdd)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.cmbPersonnelID)
		Me.Controls.Add(Me.cmbPersonnelLast)
		Me.Controls.Add(Me.cmbEmails)
		Me.Controls.Add(Me.cmbPersonnelFirst)
		Me.Controls.Add(Me.txtTarget)
		Me.Controls.Add(Me.buttCancel)
		Me.Controls.Add(Me.buttSend)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Name = "frm_EmailCall"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Email Call"
		Me.TopMost = True
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents buttSend As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents txtTarget As System.Windows.Forms.TextBox
    Friend WithEvents cmbPersonnelFirst As System.Windows.Forms.ComboBox
    Friend WithEvents cmbEmails As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPersonnelLast As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPersonnelID As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttAdd As System.Windows.Forms.Button
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
