Namespace PRIRELOR.AccX.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Printer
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttPrintPreview = New System.Windows.Forms.Button()
        Me.buttPrint_Details = New System.Windows.Forms.Button()
        Me.buttPrint = New System.Windows.Forms.Button()
        Me.wb = New System.Windows.Forms.WebBrowser()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.buttPrintPreview)
        Me.Panel1.Controls.Add(Me.buttPrint_Details)
        Me.Panel1.Controls.Add(Me.buttPrint)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 627)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(772, 36)
        Me.Panel1.TabIndex = 3
        '
        'buttPrintPreview
        '
        Me.buttPrintPreview.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttPrintPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPrintPreview.Location = New System.Drawing.Point(428, 3)
        Me.buttPrintPreview.Name = "buttPrintPreview"
        Me.buttPrintPreview.Size = New System.Drawing.Size(150, 30)
        Me.buttPrintPreview.TabIndex = 5
        Me.buttPrintPreview.Text = "Print Preview"
        Me.buttPrintPreview.UseVisualStyleBackColor = True
        '
        'buttPrint_Details
        '
        Me.buttPrint_Details.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttPrint_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPrint_Details.Location = New System.Drawing.Point(272, 3)
        Me.buttPrint_Details.Name = "buttPrint_Details"
        Me.buttPrint_Details.Size = New System.Drawing.Size(150, 30)
        Me.buttPrint_Details.TabIndex = 4
        Me.buttPrint_Details.Text = "Print with Options"
        Me.buttPrint_Details.UseVisualStyleBackColor = True
        '
        'buttPrint
        '
        Me.buttPrint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPrint.Location = New System.Drawing.Point(191, 3)
        Me.buttPrint.Name = "buttPrint"
        Me.buttPrint.Size = New System.Drawing.Size(75, 30)
        Me.buttPrint.TabIndex = 1
        Me.buttPrint.Text = "Print"
        Me.buttPrint.UseVisualStyleBackColor = True
        '
        'wb
        '
        Me.wb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wb.Location = New System.Drawing.Point(0, 0)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(772, 627)
        Me.wb.TabIndex = 4
        '
        'frm_Printer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 663)
        Me.Controls.Add(Me.wb)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_Printer"
        Me.Text = "NASTF Form"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents buttPrintPreview As System.Windows.Forms.Button
    Friend WithEvents buttPrint_Details As System.Windows.Forms.Button
    Friend WithEvents buttPrint As System.Windows.Forms.Button
    Friend WithEvents wb As System.Windows.Forms.WebBrowser
End Class
End Namespace
