<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_UpdateLog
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

    Friend WithEvents txtUpdates As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtUpdates = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtUpdates
        '
        Me.txtUpdates.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUpdates.Multiline = True
        Me.txtUpdates.Name = "txtUpdates"
        Me.txtUpdates.ReadOnly = True
        Me.txtUpdates.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtUpdates.Size = New System.Drawing.Size(728, 576)
        Me.txtUpdates.TabIndex = 0
        Me.txtUpdates.TabStop = False
        Me.txtUpdates.Text = ""
        '
        'frm_UpdateLog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(728, 574)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtUpdates})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frm_UpdateLog"
        Me.Text = "Update Log"
        Me.ResumeLayout(False)

    End Sub

End Class
