<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Image_Crop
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
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.buttZoomOut = New System.Windows.Forms.Button()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.buttZoomIn = New System.Windows.Forms.Button()
    Me.buttCancel = New System.Windows.Forms.Button()
    Me.buttSave = New System.Windows.Forms.Button()
    Me.GroupBox1.SuspendLayout()
    Me.SuspendLayout()
    '
    'GroupBox1
    '
    Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox1.Controls.Add(Me.buttZoomOut)
    Me.GroupBox1.Controls.Add(Me.Label2)
    Me.GroupBox1.Controls.Add(Me.buttZoomIn)
    Me.GroupBox1.ForeColor = System.Drawing.Color.WhiteSmoke
    Me.GroupBox1.Location = New System.Drawing.Point(653, 21)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(139, 123)
    Me.GroupBox1.TabIndex = 8
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Zoom In/Out"
    '
    'buttZoomOut
    '
    Me.buttZoomOut.Cursor = System.Windows.Forms.Cursors.Default
    Me.buttZoomOut.ForeColor = System.Drawing.Color.Black
    Me.buttZoomOut.Location = New System.Drawing.Point(20, 88)
    Me.buttZoomOut.Name = "buttZoomOut"
    Me.buttZoomOut.Size = New System.Drawing.Size(100, 23)
    Me.buttZoomOut.TabIndex = 5
    Me.buttZoomOut.Text = "Zoom Out"
    Me.buttZoomOut.UseVisualStyleBackColor = True
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.Color.White
    Me.Label2.Location = New System.Drawing.Point(16, 16)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(113, 40)
    Me.Label2.TabIndex = 4
    Me.Label2.Text = "Mouse Wheel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OR"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'buttZoomIn
    '
    Me.buttZoomIn.Cursor = System.Windows.Forms.Cursors.Default
    Me.buttZoomIn.ForeColor = System.Drawing.Color.Black
    Me.buttZoomIn.Location = New System.Drawing.Point(21, 59)
    Me.buttZoomIn.Name = "buttZoomIn"
    Me.buttZoomIn.Size = New System.Drawing.Size(100, 23)
    Me.buttZoomIn.TabIndex = 2
    Me.buttZoomIn.Text = "Zoom In"
    Me.buttZoomIn.UseVisualStyleBackColor = True
    '
    'buttCancel
    '
    Me.buttCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.buttCancel.Cursor = System.Windows.Forms.Cursors.Default
    Me.buttCancel.Location = New System.Drawing.Point(673, 196)
    Me.buttCancel.Name = "buttCancel"
    Me.buttCancel.Size = New System.Drawing.Size(100, 23)
    Me.buttCancel.TabIndex = 7
    Me.buttCancel.Text = "Cancel"
    Me.buttCancel.UseVisualStyleBackColor = True
    '
    'buttSave
    '
    Me.buttSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.buttSave.Cursor = System.Windows.Forms.Cursors.Default
    Me.buttSave.Location = New System.Drawing.Point(673, 167)
    Me.buttSave.Name = "buttSave"
    Me.buttSave.Size = New System.Drawing.Size(100, 23)
    Me.buttSave.TabIndex = 6
    Me.buttSave.Text = "Save"
    Me.buttSave.UseVisualStyleBackColor = True
    '
    'Image_Crop
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.Black
    Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.ClientSize = New System.Drawing.Size(804, 501)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.buttCancel)
    Me.Controls.Add(Me.buttSave)
    Me.Cursor = System.Windows.Forms.Cursors.Cross
    Me.DoubleBuffered = True
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.Name = "Image_Crop"
    Me.Text = "Crop Image"
    Me.GroupBox1.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents buttZoomOut As System.Windows.Forms.Button
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents buttZoomIn As System.Windows.Forms.Button
  Friend WithEvents buttCancel As System.Windows.Forms.Button
  Friend WithEvents buttSave As System.Windows.Forms.Button
End Class
