<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Image_Preview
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
        Panel1 = New System.Windows.Forms.Panel()
        buttCancel = New System.Windows.Forms.Button()
        buttOK = New System.Windows.Forms.Button()
        pbImage = New System.Windows.Forms.PictureBox()
        Panel1.SuspendLayout()
        CType(pbImage, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' Panel1
        ' 
        Panel1.Controls.Add(buttCancel)
        Panel1.Controls.Add(buttOK)
        Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Panel1.Location = New System.Drawing.Point(0, 438)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(427, 81)
        Panel1.TabIndex = 0
        ' 
        ' buttCancel
        ' 
        buttCancel.Anchor = System.Windows.Forms.AnchorStyles.Top
        buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        buttCancel.Location = New System.Drawing.Point(228, 18)
        buttCancel.Name = "buttCancel"
        buttCancel.Size = New System.Drawing.Size(97, 46)
        buttCancel.TabIndex = 1
        buttCancel.Text = "Cancel"
        buttCancel.UseVisualStyleBackColor = True
        ' 
        ' buttOK
        ' 
        buttOK.Anchor = System.Windows.Forms.AnchorStyles.Top
        buttOK.DialogResult = System.Windows.Forms.DialogResult.OK
        buttOK.Location = New System.Drawing.Point(92, 18)
        buttOK.Name = "buttOK"
        buttOK.Size = New System.Drawing.Size(97, 46)
        buttOK.TabIndex = 0
        buttOK.Text = "OK"
        buttOK.UseVisualStyleBackColor = True
        ' 
        ' pbImage
        ' 
        pbImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        pbImage.Dock = System.Windows.Forms.DockStyle.Fill
        pbImage.Location = New System.Drawing.Point(0, 0)
        pbImage.Name = "pbImage"
        pbImage.Size = New System.Drawing.Size(427, 438)
        pbImage.TabIndex = 1
        pbImage.TabStop = False
        ' 
        ' frm_Image_Preview
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(427, 519)
        Controls.Add(pbImage)
        Controls.Add(Panel1)
        Name = "frm_Image_Preview"
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Text = "Image Preview"
        Panel1.ResumeLayout(False)
        CType(pbImage, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents buttCancel As Button
    Friend WithEvents buttOK As Button
    Friend WithEvents pbImage As PictureBox
End Class
