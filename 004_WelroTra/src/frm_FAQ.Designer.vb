<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FAQ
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tvList = New System.Windows.Forms.TreeView()
        Me.txtFAQ = New System.Windows.Forms.TextBox()
        Me.txtSelected = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'tvList
        '
        Me.tvList.Location = New System.Drawing.Point(12, 31)
        Me.tvList.Name = "tvList"
        Me.tvList.Size = New System.Drawing.Size(196, 567)
        Me.tvList.TabIndex = 0
        '
        'txtFAQ
        '
        Me.txtFAQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFAQ.Location = New System.Drawing.Point(214, 31)
        Me.txtFAQ.Multiline = True
        Me.txtFAQ.Name = "txtFAQ"
        Me.txtFAQ.Size = New System.Drawing.Size(636, 567)
        Me.txtFAQ.TabIndex = 1
        '
        'txtSelected
        '
        Me.txtSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSelected.Location = New System.Drawing.Point(12, 3)
        Me.txtSelected.Name = "txtSelected"
        Me.txtSelected.ReadOnly = True
        Me.txtSelected.Size = New System.Drawing.Size(838, 26)
        Me.txtSelected.TabIndex = 2
        Me.txtSelected.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frm_FAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(862, 610)
        Me.Controls.Add(Me.txtSelected)
        Me.Controls.Add(Me.txtFAQ)
        Me.Controls.Add(Me.tvList)
        Me.Name = "frm_FAQ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tvList As System.Windows.Forms.TreeView
    Friend WithEvents txtFAQ As System.Windows.Forms.TextBox
    Friend WithEvents txtSelected As System.Windows.Forms.TextBox
End Class
