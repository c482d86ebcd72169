<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Map_Downloader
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
        Me.buttDownload = New Janus.Windows.EditControls.UIButton()
        Me.gxLocs = New Janus.Windows.GridEX.GridEX()
        Me.pb = New Janus.Windows.EditControls.UIProgressBar()
        CType(Me.gxLocs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'buttDownload
        '
        Me.buttDownload.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttDownload.HighlightActiveButton = False
        Me.buttDownload.Location = New System.Drawing.Point(0, 0)
        Me.buttDownload.Name = "buttDownload"
        Me.buttDownload.Size = New System.Drawing.Size(498, 46)
        Me.buttDownload.TabIndex = 1
        Me.buttDownload.Text = "The following locations have new maps.  Click here to start downloading."
        Me.buttDownload.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'gxLocs
        '
        Me.gxLocs.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxLocs.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxLocs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxLocs.GroupByBoxVisible = False
        Me.gxLocs.Location = New System.Drawing.Point(0, 69)
        Me.gxLocs.Name = "gxLocs"
        Me.gxLocs.Size = New System.Drawing.Size(498, 404)
        Me.gxLocs.TabIndex = 2
        Me.gxLocs.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'pb
        '
        Me.pb.Dock = System.Windows.Forms.DockStyle.Top
        Me.pb.Location = New System.Drawing.Point(0, 46)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(498, 23)
        Me.pb.TabIndex = 3
        Me.pb.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'frm_Map_Downloader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(498, 473)
        Me.Controls.Add(Me.gxLocs)
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.buttDownload)
        Me.Name = "frm_Map_Downloader"
        Me.Text = "New Maps"
        CType(Me.gxLocs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents buttDownload As Janus.Windows.EditControls.UIButton
    Friend WithEvents gxLocs As Janus.Windows.GridEX.GridEX
    Friend WithEvents pb As Janus.Windows.EditControls.UIProgressBar
End Class
