<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Alert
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
        Me.components = New System.ComponentModel.Container()
        Me.buttClose = New System.Windows.Forms.Button()
        Me.tmrTick = New System.Windows.Forms.Timer(Me.components)
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'buttClose
        '
        Me.buttClose.Location = New System.Drawing.Point(28, 195)
        Me.buttClose.Name = "buttClose"
        Me.buttClose.Size = New System.Drawing.Size(412, 23)
        Me.buttClose.TabIndex = 0
        Me.buttClose.Text = "Close"
        Me.buttClose.UseVisualStyleBackColor = True
        '
        'tmrTick
        '
        Me.tmrTick.Interval = 1000
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(12, 3)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(451, 186)
        Me.txtMessage.TabIndex = 1
        '
        'frm_Alert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 221)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.buttClose)
        Me.Name = "frm_Alert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents buttClose As System.Windows.Forms.Button
    Friend WithEvents tmrTick As System.Windows.Forms.Timer
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
End Class
