Partial Public Class frm_Update
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents progBar As System.Windows.Forms.ProgressBar
    Friend WithEvents lblCap As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.progBar = New System.Windows.Forms.ProgressBar
        Me.lblCap = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'progBar
        '
        Me.progBar.Location = New System.Drawing.Point(24, 33)
        Me.progBar.Name = "progBar"
        Me.progBar.Size = New System.Drawing.Size(320, 24)
        Me.progBar.TabIndex = 0
        '
        'lblCap
        '
        Me.lblCap.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCap.Location = New System.Drawing.Point(8, 8)
        Me.lblCap.Name = "lblCap"
        Me.lblCap.Size = New System.Drawing.Size(360, 24)
        Me.lblCap.TabIndex = 1
        Me.lblCap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Update
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(370, 64)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblCap, Me.progBar})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_Update"
        Me.Text = "Updater"
        Me.ResumeLayout(False)

    End Sub

End Class
