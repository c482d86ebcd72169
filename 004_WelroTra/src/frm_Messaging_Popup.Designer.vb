<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Messaging_Popup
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
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.buttClose = New System.Windows.Forms.Button
        Me.buttOpenCall = New System.Windows.Forms.Button
        Me.txtFrom = New System.Windows.Forms.TextBox
        Me.buttMarkCall = New System.Windows.Forms.Button
        Me.buttOpen = New System.Windows.Forms.Button
        Me.lblTech = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtTitle
        '
        Me.txtTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(32, 0)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(355, 29)
        Me.txtTitle.TabIndex = 0
        Me.txtTitle.TabStop = False
        Me.txtTitle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMessage
        '
        Me.txtMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(32, 49)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(355, 93)
        Me.txtMessage.TabIndex = 1
        Me.txtMessage.TabStop = False
        '
        'buttClose
        '
        Me.buttClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttClose.Location = New System.Drawing.Point(185, 142)
        Me.buttClose.Name = "buttClose"
        Me.buttClose.Size = New System.Drawing.Size(71, 33)
        Me.buttClose.TabIndex = 2
        Me.buttClose.Text = "Close"
        Me.buttClose.UseVisualStyleBackColor = True
        '
        'buttOpenCall
        '
        Me.buttOpenCall.Enabled = False
        Me.buttOpenCall.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttOpenCall.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttOpenCall.Location = New System.Drawing.Point(255, 142)
        Me.buttOpenCall.Name = "buttOpenCall"
        Me.buttOpenCall.Size = New System.Drawing.Size(131, 33)
        Me.buttOpenCall.TabIndex = 3
        Me.buttOpenCall.Text = "Open Call"
        Me.buttOpenCall.UseVisualStyleBackColor = True
        '
        'txtFrom
        '
        Me.txtFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrom.Location = New System.Drawing.Point(32, 28)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.Size = New System.Drawing.Size(355, 22)
        Me.txtFrom.TabIndex = 4
        Me.txtFrom.TabStop = False
        '
        'buttMarkCall
        '
        Me.buttMarkCall.Enabled = False
        Me.buttMarkCall.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttMarkCall.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttMarkCall.Location = New System.Drawing.Point(0, 142)
        Me.buttMarkCall.Name = "buttMarkCall"
        Me.buttMarkCall.Size = New System.Drawing.Size(186, 33)
        Me.buttMarkCall.TabIndex = 5
        Me.buttMarkCall.Text = "Close && Highlight"
        Me.buttMarkCall.UseVisualStyleBackColor = True
        '
        'buttOpen
        '
        Me.buttOpen.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttOpen.Location = New System.Drawing.Point(0, 0)
        Me.buttOpen.Name = "buttOpen"
        Me.buttOpen.Size = New System.Drawing.Size(32, 113)
        Me.buttOpen.TabIndex = 6
        Me.buttOpen.Text = "O P E N"
        Me.buttOpen.UseVisualStyleBackColor = True
        '
        'lblTech
        '
        Me.lblTech.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTech.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTech.Location = New System.Drawing.Point(0, 113)
        Me.lblTech.Name = "lblTech"
        Me.lblTech.Size = New System.Drawing.Size(32, 29)
        Me.lblTech.TabIndex = 7
        Me.lblTech.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Messaging_Popup
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(32, 175)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTech)
        Me.Controls.Add(Me.buttOpen)
        Me.Controls.Add(Me.buttMarkCall)
        Me.Controls.Add(Me.txtFrom)
        Me.Controls.Add(Me.buttClose)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.buttOpenCall)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Messaging_Popup"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Message From Tech"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents buttClose As System.Windows.Forms.Button
    Friend WithEvents buttOpenCall As System.Windows.Forms.Button
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents buttMarkCall As System.Windows.Forms.Button
    Friend WithEvents buttOpen As System.Windows.Forms.Button
    Friend WithEvents lblTech As System.Windows.Forms.Label
End Class
