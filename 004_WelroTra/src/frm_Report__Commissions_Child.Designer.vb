<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Commissions_Child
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
        Me.chInvoiceNumber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chDateTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPay = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chNotes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'lvOutput
        '
        Me.lvOutput.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chInvoiceNumber, Me.chDateTime, Me.chPay, Me.chNotes})
        Me.lvOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvOutput.FullRowSelect = True
        Me.lvOutput.GridLines = True
        Me.lvOutput.Location = New System.Drawing.Point(0, 0)
        Me.lvOutput.Name = "lvOutput"
        Me.lvOutput.Size = New System.Drawing.Size(292, 266)
        Me.lvOutput.TabIndex = 1
        Me.lvOutput.UseCompatibleStateImageBehavior = False
        Me.lvOutput.View = System.Windows.Forms.View.Details
        '
        'chInvoiceNumber
        '
        Me.chInvoiceNumber.Text = "Invoice Number"
        Me.chInvoiceNumber.Width = 110
        '
        'chDateTime
        '
        Me.chDateTime.Text = "Date"
        Me.chDateTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chDateTime.Width = 92
        '
        'chPay
        '
        Me.chPay.Text = "Pay"
        Me.chPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPay.Width = 75
        '
        'chNotes
        '
        Me.chNotes.Text = "Notes"
        Me.chNotes.Width = 262
        '
        'frm_Report__Commissions_Child
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.lvOutput)
        Me.Name = "frm_Report__Commissions_Child"
        Me.Text = "Commissions Report"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvOutput As System.Windows.Forms.ListView
    Friend WithEvents chInvoiceNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDateTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPay As System.Windows.Forms.ColumnHeader
    Friend WithEvents chNotes As System.Windows.Forms.ColumnHeader
End Class
