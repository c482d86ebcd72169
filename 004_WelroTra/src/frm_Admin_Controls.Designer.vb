<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Admin_Controls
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
        Me.buttRunIntegCheck = New System.Windows.Forms.Button()
        Me.txtMA_ID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbInteg_Check_FullSweep = New System.Windows.Forms.CheckBox()
        Me.buttMassIntegCheck = New System.Windows.Forms.Button()
        Me.buttActivateMassInteg = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.buttTestSettings = New System.Windows.Forms.Button()
        Me.buttStart_Followups = New System.Windows.Forms.Button()
        Me.buttGPSTest = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.buttStatusCheck = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'buttRunIntegCheck
        '
        Me.buttRunIntegCheck.Location = New System.Drawing.Point(12, 22)
        Me.buttRunIntegCheck.Name = "buttRunIntegCheck"
        Me.buttRunIntegCheck.Size = New System.Drawing.Size(75, 23)
        Me.buttRunIntegCheck.TabIndex = 0
        Me.buttRunIntegCheck.Text = "Integ Check"
        Me.buttRunIntegCheck.UseVisualStyleBackColor = True
        '
        'txtMA_ID
        '
        Me.txtMA_ID.Location = New System.Drawing.Point(123, 25)
        Me.txtMA_ID.Name = "txtMA_ID"
        Me.txtMA_ID.Size = New System.Drawing.Size(151, 20)
        Me.txtMA_ID.TabIndex = 1
        Me.txtMA_ID.Text = "100000002"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(125, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "MA ID"
        '
        'cbInteg_Check_FullSweep
        '
        Me.cbInteg_Check_FullSweep.AutoSize = True
        Me.cbInteg_Check_FullSweep.Location = New System.Drawing.Point(12, 51)
        Me.cbInteg_Check_FullSweep.Name = "cbInteg_Check_FullSweep"
        Me.cbInteg_Check_FullSweep.Size = New System.Drawing.Size(89, 17)
        Me.cbInteg_Check_FullSweep.TabIndex = 3
        Me.cbInteg_Check_FullSweep.Text = "Is Full Sweep"
        Me.cbInteg_Check_FullSweep.UseVisualStyleBackColor = True
        '
        'buttMassIntegCheck
        '
        Me.buttMassIntegCheck.Location = New System.Drawing.Point(12, 111)
        Me.buttMassIntegCheck.Name = "buttMassIntegCheck"
        Me.buttMassIntegCheck.Size = New System.Drawing.Size(75, 73)
        Me.buttMassIntegCheck.TabIndex = 4
        Me.buttMassIntegCheck.Text = "Integ Check All MAs"
        Me.buttMassIntegCheck.UseVisualStyleBackColor = True
        '
        'buttActivateMassInteg
        '
        Me.buttActivateMassInteg.Location = New System.Drawing.Point(93, 111)
        Me.buttActivateMassInteg.Name = "buttActivateMassInteg"
        Me.buttActivateMassInteg.Size = New System.Drawing.Size(75, 73)
        Me.buttActivateMassInteg.TabIndex = 5
        Me.buttActivateMassInteg.Text = "Activate Mass Integ Check"
        Me.buttActivateMassInteg.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(93, 190)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 73)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Stop Mass Integ Check"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'buttTestSettings
        '
        Me.buttTestSettings.Location = New System.Drawing.Point(313, 25)
        Me.buttTestSettings.Name = "buttTestSettings"
        Me.buttTestSettings.Size = New System.Drawing.Size(75, 73)
        Me.buttTestSettings.TabIndex = 7
        Me.buttTestSettings.Text = "Test Save"
        Me.buttTestSettings.UseVisualStyleBackColor = True
        '
        'buttStart_Followups
        '
        Me.buttStart_Followups.Location = New System.Drawing.Point(12, 280)
        Me.buttStart_Followups.Name = "buttStart_Followups"
        Me.buttStart_Followups.Size = New System.Drawing.Size(75, 73)
        Me.buttStart_Followups.TabIndex = 8
        Me.buttStart_Followups.Text = "Start Full A Sweep"
        Me.buttStart_Followups.UseVisualStyleBackColor = True
        '
        'buttGPSTest
        '
        Me.buttGPSTest.Location = New System.Drawing.Point(270, 161)
        Me.buttGPSTest.Name = "buttGPSTest"
        Me.buttGPSTest.Size = New System.Drawing.Size(75, 23)
        Me.buttGPSTest.TabIndex = 9
        Me.buttGPSTest.Text = "GPS Test"
        Me.buttGPSTest.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(410, 305)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'buttStatusCheck
        '
        Me.buttStatusCheck.Location = New System.Drawing.Point(55, 392)
        Me.buttStatusCheck.Name = "buttStatusCheck"
        Me.buttStatusCheck.Size = New System.Drawing.Size(92, 23)
        Me.buttStatusCheck.TabIndex = 11
        Me.buttStatusCheck.Text = "Status Check"
        Me.buttStatusCheck.UseVisualStyleBackColor = True
        '
        'frm_Admin_Controls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.buttStatusCheck)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.buttGPSTest)
        Me.Controls.Add(Me.buttStart_Followups)
        Me.Controls.Add(Me.buttTestSettings)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.buttActivateMassInteg)
        Me.Controls.Add(Me.buttMassIntegCheck)
        Me.Controls.Add(Me.cbInteg_Check_FullSweep)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtMA_ID)
        Me.Controls.Add(Me.buttRunIntegCheck)
        Me.Name = "frm_Admin_Controls"
        Me.Text = "Admin Controls"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents buttRunIntegCheck As Button
    Friend WithEvents txtMA_ID As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cbInteg_Check_FullSweep As CheckBox
    Friend WithEvents buttMassIntegCheck As Button
    Friend WithEvents buttActivateMassInteg As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents buttTestSettings As Button
    Friend WithEvents buttStart_Followups As Button
    Friend WithEvents buttGPSTest As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents buttStatusCheck As Button
End Class
