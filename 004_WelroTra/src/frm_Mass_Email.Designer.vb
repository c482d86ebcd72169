<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Mass_Email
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
        Me.buttSendOut = New System.Windows.Forms.Button()
        Me.cbIs_HTML = New System.Windows.Forms.CheckBox()
        Me.txtBody = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.buttPulsarUpdate = New System.Windows.Forms.Button()
        Me.txtVersion = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'buttSendOut
        '
        Me.buttSendOut.Location = New System.Drawing.Point(21, 6)
        Me.buttSendOut.Name = "buttSendOut"
        Me.buttSendOut.Size = New System.Drawing.Size(75, 23)
        Me.buttSendOut.TabIndex = 0
        Me.buttSendOut.Text = "Send"
        Me.buttSendOut.UseVisualStyleBackColor = True
        '
        'cbIs_HTML
        '
        Me.cbIs_HTML.AutoSize = True
        Me.cbIs_HTML.Location = New System.Drawing.Point(188, 12)
        Me.cbIs_HTML.Name = "cbIs_HTML"
        Me.cbIs_HTML.Size = New System.Drawing.Size(67, 17)
        Me.cbIs_HTML.TabIndex = 1
        Me.cbIs_HTML.Text = "Is HTML"
        Me.cbIs_HTML.UseVisualStyleBackColor = True
        '
        'txtBody
        '
        Me.txtBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBody.Location = New System.Drawing.Point(0, 52)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBody.Size = New System.Drawing.Size(685, 506)
        Me.txtBody.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtVersion)
        Me.Panel1.Controls.Add(Me.buttPulsarUpdate)
        Me.Panel1.Controls.Add(Me.cbIs_HTML)
        Me.Panel1.Controls.Add(Me.buttSendOut)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(685, 32)
        Me.Panel1.TabIndex = 3
        '
        'txtSubject
        '
        Me.txtSubject.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtSubject.Location = New System.Drawing.Point(0, 32)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(685, 20)
        Me.txtSubject.TabIndex = 4
        '
        'buttPulsarUpdate
        '
        Me.buttPulsarUpdate.Location = New System.Drawing.Point(310, 6)
        Me.buttPulsarUpdate.Name = "buttPulsarUpdate"
        Me.buttPulsarUpdate.Size = New System.Drawing.Size(99, 23)
        Me.buttPulsarUpdate.TabIndex = 2
        Me.buttPulsarUpdate.Text = "Pulsar Update"
        Me.buttPulsarUpdate.UseVisualStyleBackColor = True
        '
        'txtVersion
        '
        Me.txtVersion.Location = New System.Drawing.Point(481, 8)
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.Size = New System.Drawing.Size(100, 20)
        Me.txtVersion.TabIndex = 3
        '
        'frm_Mass_Email
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 558)
        Me.Controls.Add(Me.txtBody)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_Mass_Email"
        Me.Text = "frm_Mass_Email"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents buttSendOut As Button
    Friend WithEvents cbIs_HTML As CheckBox
    Friend WithEvents txtBody As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents txtSubject As TextBox
    Friend WithEvents buttPulsarUpdate As Button
    Friend WithEvents txtVersion As TextBox
End Class
