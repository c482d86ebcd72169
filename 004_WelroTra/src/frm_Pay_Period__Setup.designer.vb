<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pay_Period__Setup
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
        Me.buttConfirm = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dtp = New System.Windows.Forms.DateTimePicker()
        Me.rbEvery2Weeks = New System.Windows.Forms.RadioButton()
        Me.rbWeekly = New System.Windows.Forms.RadioButton()
        Me.rbBiMonthly = New System.Windows.Forms.RadioButton()
        Me.rbNotSet = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.buttVGuide = New System.Windows.Forms.Button()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'buttConfirm
        '
        Me.buttConfirm.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttConfirm.Location = New System.Drawing.Point(111, 30)
        Me.buttConfirm.Name = "buttConfirm"
        Me.buttConfirm.Size = New System.Drawing.Size(108, 41)
        Me.buttConfirm.TabIndex = 0
        Me.buttConfirm.Text = "Save"
        Me.buttConfirm.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttCancel.Location = New System.Drawing.Point(242, 30)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(108, 41)
        Me.buttCancel.TabIndex = 1
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.BackColor = System.Drawing.Color.White
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 162)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(487, 300)
        Me.gx.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.buttConfirm)
        Me.Panel1.Controls.Add(Me.buttCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 462)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(487, 100)
        Me.Panel1.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.buttVGuide)
        Me.Panel2.Controls.Add(Me.dtp)
        Me.Panel2.Controls.Add(Me.rbEvery2Weeks)
        Me.Panel2.Controls.Add(Me.rbWeekly)
        Me.Panel2.Controls.Add(Me.rbBiMonthly)
        Me.Panel2.Controls.Add(Me.rbNotSet)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(487, 162)
        Me.Panel2.TabIndex = 7
        '
        'dtp
        '
        Me.dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp.Location = New System.Drawing.Point(293, 26)
        Me.dtp.Name = "dtp"
        Me.dtp.Size = New System.Drawing.Size(112, 20)
        Me.dtp.TabIndex = 9
        '
        'rbEvery2Weeks
        '
        Me.rbEvery2Weeks.AutoSize = True
        Me.rbEvery2Weeks.Location = New System.Drawing.Point(24, 122)
        Me.rbEvery2Weeks.Name = "rbEvery2Weeks"
        Me.rbEvery2Weeks.Size = New System.Drawing.Size(98, 17)
        Me.rbEvery2Weeks.TabIndex = 4
        Me.rbEvery2Weeks.TabStop = True
        Me.rbEvery2Weeks.Text = "Every 2 Weeks"
        Me.rbEvery2Weeks.UseVisualStyleBackColor = True
        '
        'rbWeekly
        '
        Me.rbWeekly.AutoSize = True
        Me.rbWeekly.Location = New System.Drawing.Point(24, 98)
        Me.rbWeekly.Name = "rbWeekly"
        Me.rbWeekly.Size = New System.Drawing.Size(61, 17)
        Me.rbWeekly.TabIndex = 3
        Me.rbWeekly.TabStop = True
        Me.rbWeekly.Text = "Weekly"
        Me.rbWeekly.UseVisualStyleBackColor = True
        '
        'rbBiMonthly
        '
        Me.rbBiMonthly.Location = New System.Drawing.Point(24, 53)
        Me.rbBiMonthly.Name = "rbBiMonthly"
        Me.rbBiMonthly.Size = New System.Drawing.Size(212, 40)
        Me.rbBiMonthly.TabIndex = 2
        Me.rbBiMonthly.TabStop = True
        Me.rbBiMonthly.Text = "Twice a Month:  1st to 15th and 16th to End of Month"
        Me.rbBiMonthly.UseVisualStyleBackColor = True
        '
        'rbNotSet
        '
        Me.rbNotSet.AutoSize = True
        Me.rbNotSet.Location = New System.Drawing.Point(24, 34)
        Me.rbNotSet.Name = "rbNotSet"
        Me.rbNotSet.Size = New System.Drawing.Size(66, 17)
        Me.rbNotSet.TabIndex = 0
        Me.rbNotSet.TabStop = True
        Me.rbNotSet.Text = "Disabled"
        Me.rbNotSet.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(296, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Start of Pay Period"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(21, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 27)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Pay Period Type"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(9, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Examples"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(290, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(143, 44)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "*Recommended to back this date up a few years."
        '
        'buttVGuide
        '
        Me.buttVGuide.Location = New System.Drawing.Point(293, 98)
        Me.buttVGuide.Name = "buttVGuide"
        Me.buttVGuide.Size = New System.Drawing.Size(112, 25)
        Me.buttVGuide.TabIndex = 12
        Me.buttVGuide.Text = "Video Guide"
        Me.buttVGuide.UseVisualStyleBackColor = True
        '
        'frm_Pay_Period__Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(487, 562)
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_Pay_Period__Setup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup Pay Period"
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents buttConfirm As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rbEvery2Weeks As System.Windows.Forms.RadioButton
    Friend WithEvents rbWeekly As System.Windows.Forms.RadioButton
    Friend WithEvents rbBiMonthly As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbNotSet As System.Windows.Forms.RadioButton
    Friend WithEvents dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents buttVGuide As System.Windows.Forms.Button
End Class
