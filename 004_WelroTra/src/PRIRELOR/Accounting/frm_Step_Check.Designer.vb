Namespace PRIRELOR.Accounting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Step_Check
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Step_Check))
        Me.rbUnReported = New System.Windows.Forms.RadioButton()
        Me.rbPending = New System.Windows.Forms.RadioButton()
        Me.rbConfirmed = New System.Windows.Forms.RadioButton()
        Me.rb3Step = New System.Windows.Forms.RadioButton()
        Me.rb4Step = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'rbUnReported
        '
        Me.rbUnReported.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbUnReported.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rbUnReported.Enabled = False
        Me.rbUnReported.ForeColor = System.Drawing.Color.Teal
        Me.rbUnReported.Location = New System.Drawing.Point(92, 239)
        Me.rbUnReported.Name = "rbUnReported"
        Me.rbUnReported.Size = New System.Drawing.Size(136, 48)
        Me.rbUnReported.TabIndex = 90
        Me.rbUnReported.Text = "Unconfirmed:  These calls have not been looked at."
        Me.rbUnReported.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbUnReported.UseVisualStyleBackColor = False
        '
        'rbPending
        '
        Me.rbPending.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPending.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rbPending.Enabled = False
        Me.rbPending.ForeColor = System.Drawing.Color.Teal
        Me.rbPending.Location = New System.Drawing.Point(227, 239)
        Me.rbPending.Name = "rbPending"
        Me.rbPending.Size = New System.Drawing.Size(136, 48)
        Me.rbPending.TabIndex = 88
        Me.rbPending.Text = "Pending:  Current working batch."
        Me.rbPending.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbPending.UseVisualStyleBackColor = False
        '
        'rbConfirmed
        '
        Me.rbConfirmed.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbConfirmed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.rbConfirmed.Enabled = False
        Me.rbConfirmed.ForeColor = System.Drawing.Color.Teal
        Me.rbConfirmed.Location = New System.Drawing.Point(362, 239)
        Me.rbConfirmed.Name = "rbConfirmed"
        Me.rbConfirmed.Size = New System.Drawing.Size(136, 48)
        Me.rbConfirmed.TabIndex = 89
        Me.rbConfirmed.Text = "Confirmed:  Accurate and Locked."
        Me.rbConfirmed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbConfirmed.UseVisualStyleBackColor = False
        '
        'rb3Step
        '
        Me.rb3Step.AutoSize = True
        Me.rb3Step.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb3Step.Location = New System.Drawing.Point(69, 204)
        Me.rb3Step.Name = "rb3Step"
        Me.rb3Step.Size = New System.Drawing.Size(176, 29)
        Me.rb3Step.TabIndex = 92
        Me.rb3Step.TabStop = True
        Me.rb3Step.Text = "3 Step Process"
        Me.rb3Step.UseVisualStyleBackColor = True
        '
        'rb4Step
        '
        Me.rb4Step.AutoSize = True
        Me.rb4Step.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb4Step.Location = New System.Drawing.Point(69, 344)
        Me.rb4Step.Name = "rb4Step"
        Me.rb4Step.Size = New System.Drawing.Size(176, 29)
        Me.rb4Step.TabIndex = 93
        Me.rb4Step.TabStop = True
        Me.rb4Step.Text = "4 Step Process"
        Me.rb4Step.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton3.Enabled = False
        Me.RadioButton3.ForeColor = System.Drawing.Color.Teal
        Me.RadioButton3.Location = New System.Drawing.Point(363, 379)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(136, 48)
        Me.RadioButton3.TabIndex = 97
        Me.RadioButton3.Text = "Reconcile:  Final Verification"
        Me.RadioButton3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton3.UseVisualStyleBackColor = False
        '
        'RadioButton4
        '
        Me.RadioButton4.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton4.Enabled = False
        Me.RadioButton4.ForeColor = System.Drawing.Color.Teal
        Me.RadioButton4.Location = New System.Drawing.Point(92, 379)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(136, 48)
        Me.RadioButton4.TabIndex = 96
        Me.RadioButton4.Text = "Unconfirmed:  These calls have not been looked at."
        Me.RadioButton4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton4.UseVisualStyleBackColor = False
        '
        'RadioButton5
        '
        Me.RadioButton5.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton5.Enabled = False
        Me.RadioButton5.ForeColor = System.Drawing.Color.Teal
        Me.RadioButton5.Location = New System.Drawing.Point(227, 379)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(136, 48)
        Me.RadioButton5.TabIndex = 94
        Me.RadioButton5.Text = "Pending:  Current working batch."
        Me.RadioButton5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton5.UseVisualStyleBackColor = False
        '
        'RadioButton6
        '
        Me.RadioButton6.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioButton6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RadioButton6.Enabled = False
        Me.RadioButton6.ForeColor = System.Drawing.Color.Teal
        Me.RadioButton6.Location = New System.Drawing.Point(499, 379)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(136, 48)
        Me.RadioButton6.TabIndex = 95
        Me.RadioButton6.Text = "Confirmed:  Accurate and Locked."
        Me.RadioButton6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButton6.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(693, 167)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(63, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(593, 95)
        Me.Label3.TabIndex = 100
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(63, 340)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(593, 95)
        Me.Label4.TabIndex = 101
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(174, 452)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 44)
        Me.Button1.TabIndex = 102
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(462, 452)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(135, 44)
        Me.Button2.TabIndex = 103
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frm_Step_Check
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 508)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RadioButton3)
        Me.Controls.Add(Me.RadioButton4)
        Me.Controls.Add(Me.RadioButton5)
        Me.Controls.Add(Me.RadioButton6)
        Me.Controls.Add(Me.rb4Step)
        Me.Controls.Add(Me.rb3Step)
        Me.Controls.Add(Me.rbUnReported)
        Me.Controls.Add(Me.rbPending)
        Me.Controls.Add(Me.rbConfirmed)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Name = "frm_Step_Check"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Wizard"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbUnReported As RadioButton
    Friend WithEvents rbPending As RadioButton
    Friend WithEvents rbConfirmed As RadioButton
    Friend WithEvents rb3Step As RadioButton
    Friend WithEvents rb4Step As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
End Class
End Namespace
