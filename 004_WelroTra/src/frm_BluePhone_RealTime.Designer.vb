<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_BluePhone_RealTime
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
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.lvBP = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.buttNewCall = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'buttRefresh
        '
        Me.buttRefresh.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttRefresh.Location = New System.Drawing.Point(0, 0)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(602, 23)
        Me.buttRefresh.TabIndex = 1
        Me.buttRefresh.Text = "Refresh"
        Me.buttRefresh.UseVisualStyleBackColor = True
        '
        'lvBP
        '
        Me.lvBP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader2, Me.ColumnHeader1, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader6, Me.ColumnHeader5})
        Me.lvBP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvBP.FullRowSelect = True
        Me.lvBP.GridLines = True
        Me.lvBP.Location = New System.Drawing.Point(0, 23)
        Me.lvBP.Name = "lvBP"
        Me.lvBP.Size = New System.Drawing.Size(602, 220)
        Me.lvBP.TabIndex = 3
        Me.lvBP.UseCompatibleStateImageBehavior = False
        Me.lvBP.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Date/Time"
        Me.ColumnHeader1.Width = 142
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Target Line"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Caller Name"
        Me.ColumnHeader3.Width = 76
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Caller ID"
        Me.ColumnHeader4.Width = 77
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Caller City"
        Me.ColumnHeader6.Width = 79
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Status"
        Me.ColumnHeader5.Width = 106
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "ID"
        Me.ColumnHeader7.Width = 0
        '
        'buttNewCall
        '
        Me.buttNewCall.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.buttNewCall.Location = New System.Drawing.Point(0, 243)
        Me.buttNewCall.Name = "buttNewCall"
        Me.buttNewCall.Size = New System.Drawing.Size(602, 23)
        Me.buttNewCall.TabIndex = 4
        Me.buttNewCall.Text = "Backup ( Only use this if your call never appears on the list )"
        Me.buttNewCall.UseVisualStyleBackColor = True
        '
        'frm_BluePhone_RealTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 266)
        Me.Controls.Add(Me.lvBP)
        Me.Controls.Add(Me.buttNewCall)
        Me.Controls.Add(Me.buttRefresh)
        Me.Name = "frm_BluePhone_RealTime"
        Me.Text = "Blue Phone"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents lvBP As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttNewCall As System.Windows.Forms.Button
End Class
