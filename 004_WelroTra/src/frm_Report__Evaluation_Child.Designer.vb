<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Evaluation_Child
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
        Me.lvOutput = New System.Windows.Forms.ListView()
        Me.chError = New System.Windows.Forms.ColumnHeader()
        Me.chNumber_Of = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'lvOutput
        '
        Me.lvOutput.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chError, Me.chNumber_Of})
        Me.lvOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvOutput.FullRowSelect = True
        Me.lvOutput.GridLines = True
        Me.lvOutput.Location = New System.Drawing.Point(0, 0)
        Me.lvOutput.Name = "lvOutput"
        Me.lvOutput.Size = New System.Drawing.Size(510, 382)
        Me.lvOutput.TabIndex = 1
        Me.lvOutput.UseCompatibleStateImageBehavior = False
        Me.lvOutput.View = System.Windows.Forms.View.Details
        '
        'chError
        '
        Me.chError.Text = "Error Type"
        Me.chError.Width = 413
        '
        'chNumber_Of
        '
        Me.chNumber_Of.Text = "# of Each"
        Me.chNumber_Of.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chNumber_Of.Width = 92
        '
        'frm_Report__Evaluation_Child
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 382)
        Me.Controls.Add(Me.lvOutput)
        Me.Name = "frm_Report__Evaluation_Child"
        Me.Text = "Evaluation Report"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lvOutput As System.Windows.Forms.ListView
    Friend WithEvents chError As System.Windows.Forms.ColumnHeader
    Friend WithEvents chNumber_Of As System.Windows.Forms.ColumnHeader
End Class
