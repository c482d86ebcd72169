<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_RelayControl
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvRelayA As System.Windows.Forms.ListBox
    Friend WithEvents lvRelayB As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents buttUpdate As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.lvRelayA = New System.Windows.Forms.ListBox
        Me.lvRelayB = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.buttRefresh = New System.Windows.Forms.Button
        Me.buttUpdate = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Relay Server A"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lvRelayA
        '
        Me.lvRelayA.Location = New System.Drawing.Point(32, 32)
        Me.lvRelayA.Name = "lvRelayA"
        Me.lvRelayA.Size = New System.Drawing.Size(136, 238)
        Me.lvRelayA.Sorted = True
        Me.lvRelayA.TabIndex = 1
        '
        'lvRelayB
        '
        Me.lvRelayB.Location = New System.Drawing.Point(192, 32)
        Me.lvRelayB.Name = "lvRelayB"
        Me.lvRelayB.Size = New System.Drawing.Size(136, 238)
        Me.lvRelayB.Sorted = True
        Me.lvRelayB.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(192, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Relay Server B"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttRefresh
        '
        Me.buttRefresh.Location = New System.Drawing.Point(32, 272)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(296, 24)
        Me.buttRefresh.TabIndex = 4
        Me.buttRefresh.Text = "Refresh"
        '
        'buttUpdate
        '
        Me.buttUpdate.Location = New System.Drawing.Point(48, 328)
        Me.buttUpdate.Name = "buttUpdate"
        Me.buttUpdate.Size = New System.Drawing.Size(120, 24)
        Me.buttUpdate.TabIndex = 5
        Me.buttUpdate.Text = "Update Server List"
        '
        'frm_RelayControl
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(360, 374)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.buttUpdate, Me.buttRefresh, Me.lvRelayB, Me.Label2, Me.lvRelayA, Me.Label1})
        Me.Name = "frm_RelayControl"
        Me.Text = "Relay Server Control"
        Me.ResumeLayout(False)

    End Sub
End Class
