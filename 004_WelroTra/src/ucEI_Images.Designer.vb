<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucEI_Images
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.gxImages = New Janus.Windows.GridEX.GridEX()
        Me.Label16 = New System.Windows.Forms.Label()
        CType(Me.gxImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gxImages
        '
        Me.gxImages.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxImages.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gxImages.BackColor = System.Drawing.Color.White
        Me.gxImages.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxImages.GroupByBoxVisible = False
        Me.gxImages.Location = New System.Drawing.Point(29, 61)
        Me.gxImages.Name = "gxImages"
        Me.gxImages.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Custom
        Me.gxImages.Size = New System.Drawing.Size(478, 404)
        Me.gxImages.TabIndex = 46
        Me.gxImages.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label16.Location = New System.Drawing.Point(24, 19)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(172, 25)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "Attached Images"
        '
        'ucEI_Images
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.gxImages)
        Me.Name = "ucEI_Images"
        Me.Size = New System.Drawing.Size(552, 496)
        CType(Me.gxImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gxImages As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label16 As System.Windows.Forms.Label
End Class
