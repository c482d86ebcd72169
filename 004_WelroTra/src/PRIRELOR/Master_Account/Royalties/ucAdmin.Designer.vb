Namespace PRIRELOR.Master_Account.Royalties
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucAdmin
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
        Me.gxPosted = New Janus.Windows.GridEX.GridEX()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.buttPullRoyalty_Report = New System.Windows.Forms.Button()
        Me.dtp_From = New System.Windows.Forms.DateTimePicker()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.cbRejected = New System.Windows.Forms.CheckBox()
        Me.cbAccepted = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        CType(Me.gxPosted, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gxPosted
        '
        Me.gxPosted.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxPosted.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gxPosted.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxPosted.GroupByBoxVisible = False
        Me.gxPosted.Location = New System.Drawing.Point(15, 82)
        Me.gxPosted.Name = "gxPosted"
        Me.gxPosted.Size = New System.Drawing.Size(776, 532)
        Me.gxPosted.TabIndex = 210
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(17, 69)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(80, 13)
        Me.Label38.TabIndex = 209
        Me.Label38.Text = "Posted Reports"
        '
        'buttPullRoyalty_Report
        '
        Me.buttPullRoyalty_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullRoyalty_Report.Location = New System.Drawing.Point(179, 22)
        Me.buttPullRoyalty_Report.Name = "buttPullRoyalty_Report"
        Me.buttPullRoyalty_Report.Size = New System.Drawing.Size(144, 41)
        Me.buttPullRoyalty_Report.TabIndex = 213
        Me.buttPullRoyalty_Report.Text = "Pull Royalty Report"
        Me.buttPullRoyalty_Report.UseVisualStyleBackColor = True
        '
        'dtp_From
        '
        Me.dtp_From.CustomFormat = "MMMM, yyyy"
        Me.dtp_From.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_From.Location = New System.Drawing.Point(15, 30)
        Me.dtp_From.Name = "dtp_From"
        Me.dtp_From.Size = New System.Drawing.Size(139, 20)
        Me.dtp_From.TabIndex = 211
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.DimGray
        Me.Label78.Location = New System.Drawing.Point(18, 17)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(77, 13)
        Me.Label78.TabIndex = 212
        Me.Label78.Text = "Date Selection"
        '
        'cbRejected
        '
        Me.cbRejected.AutoSize = True
        Me.cbRejected.ForeColor = System.Drawing.Color.Black
        Me.cbRejected.Location = New System.Drawing.Point(103, 19)
        Me.cbRejected.Name = "cbRejected"
        Me.cbRejected.Size = New System.Drawing.Size(69, 17)
        Me.cbRejected.TabIndex = 214
        Me.cbRejected.Text = "Rejected"
        Me.cbRejected.UseVisualStyleBackColor = True
        '
        'cbAccepted
        '
        Me.cbAccepted.AutoSize = True
        Me.cbAccepted.ForeColor = System.Drawing.Color.Black
        Me.cbAccepted.Location = New System.Drawing.Point(17, 19)
        Me.cbAccepted.Name = "cbAccepted"
        Me.cbAccepted.Size = New System.Drawing.Size(72, 17)
        Me.cbAccepted.TabIndex = 215
        Me.cbAccepted.Text = "Accepted"
        Me.cbAccepted.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbAccepted)
        Me.GroupBox1.Controls.Add(Me.cbRejected)
        Me.GroupBox1.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox1.Location = New System.Drawing.Point(391, 22)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 41)
        Me.GroupBox1.TabIndex = 216
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter"
        '
        'ucAdmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.buttPullRoyalty_Report)
        Me.Controls.Add(Me.dtp_From)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.gxPosted)
        Me.Controls.Add(Me.Label38)
        Me.Name = "ucAdmin"
        Me.Size = New System.Drawing.Size(822, 637)
        CType(Me.gxPosted, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gxPosted As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents buttPullRoyalty_Report As System.Windows.Forms.Button
    Friend WithEvents dtp_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents cbRejected As System.Windows.Forms.CheckBox
    Friend WithEvents cbAccepted As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

End Class
End Namespace
