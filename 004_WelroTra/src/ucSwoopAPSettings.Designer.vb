<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucSwoopAPSettings
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbCollected_Match = New System.Windows.Forms.CheckBox()
        Me.gbMatch_Rules = New System.Windows.Forms.GroupBox()
        Me.rbProcess_Match = New System.Windows.Forms.RadioButton()
        Me.rbProcess_All = New System.Windows.Forms.RadioButton()
        Me.rbProcess_Disabled = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.gbMatch_Rules.SuspendLayout()
        Me.SuspendLayout()
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
        Me.gx.BackColor = System.Drawing.Color.White
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(259, 26)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(394, 271)
        Me.gx.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbProcess_Match)
        Me.GroupBox1.Controls.Add(Me.gbMatch_Rules)
        Me.GroupBox1.Controls.Add(Me.gx)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.rbProcess_Disabled)
        Me.GroupBox1.Controls.Add(Me.rbProcess_All)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(689, 337)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Auto Process Swoop Jobs"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 39)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Everynight after 2am CST"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbCollected_Match
        '
        Me.cbCollected_Match.AutoCheck = False
        Me.cbCollected_Match.Checked = True
        Me.cbCollected_Match.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbCollected_Match.Location = New System.Drawing.Point(6, 19)
        Me.cbCollected_Match.Name = "cbCollected_Match"
        Me.cbCollected_Match.Size = New System.Drawing.Size(169, 54)
        Me.cbCollected_Match.TabIndex = 9
        Me.cbCollected_Match.Text = "Collected amount reflected on the job must match Swoop's amounts"
        Me.cbCollected_Match.UseVisualStyleBackColor = True
        '
        'gbMatch_Rules
        '
        Me.gbMatch_Rules.Controls.Add(Me.cbCollected_Match)
        Me.gbMatch_Rules.Location = New System.Drawing.Point(34, 151)
        Me.gbMatch_Rules.Name = "gbMatch_Rules"
        Me.gbMatch_Rules.Size = New System.Drawing.Size(200, 100)
        Me.gbMatch_Rules.TabIndex = 10
        Me.gbMatch_Rules.TabStop = False
        Me.gbMatch_Rules.Text = "Required Rules"
        '
        'rbProcess_Match
        '
        Me.rbProcess_Match.Location = New System.Drawing.Point(9, 94)
        Me.rbProcess_Match.Name = "rbProcess_Match"
        Me.rbProcess_Match.Size = New System.Drawing.Size(225, 51)
        Me.rbProcess_Match.TabIndex = 11
        Me.rbProcess_Match.TabStop = True
        Me.rbProcess_Match.Text = "Swoop jobs posted on the prior day will be submitted.  All successfully submitted" & _
    " jobs will be pushed to pending."
        Me.rbProcess_Match.UseVisualStyleBackColor = True
        '
        'rbProcess_All
        '
        Me.rbProcess_All.Location = New System.Drawing.Point(9, 245)
        Me.rbProcess_All.Name = "rbProcess_All"
        Me.rbProcess_All.Size = New System.Drawing.Size(225, 51)
        Me.rbProcess_All.TabIndex = 12
        Me.rbProcess_All.TabStop = True
        Me.rbProcess_All.Text = "All Swoop entries will be submitted."
        Me.rbProcess_All.UseVisualStyleBackColor = True
        '
        'rbProcess_Disabled
        '
        Me.rbProcess_Disabled.Location = New System.Drawing.Point(9, 58)
        Me.rbProcess_Disabled.Name = "rbProcess_Disabled"
        Me.rbProcess_Disabled.Size = New System.Drawing.Size(225, 35)
        Me.rbProcess_Disabled.TabIndex = 13
        Me.rbProcess_Disabled.TabStop = True
        Me.rbProcess_Disabled.Text = "Disabled"
        Me.rbProcess_Disabled.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(261, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(157, 18)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Account Status"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ucSwoopAPSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ucSwoopAPSettings"
        Me.Size = New System.Drawing.Size(752, 445)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.gbMatch_Rules.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbProcess_All As System.Windows.Forms.RadioButton
    Friend WithEvents rbProcess_Match As System.Windows.Forms.RadioButton
    Friend WithEvents gbMatch_Rules As System.Windows.Forms.GroupBox
    Friend WithEvents cbCollected_Match As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbProcess_Disabled As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
