<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Schedule_Viewer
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
        Me.gxWeekView = New Janus.Windows.GridEX.GridEX()
        CType(Me.gxWeekView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gxWeekView
        '
        Me.gxWeekView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxWeekView.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxWeekView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxWeekView.GroupByBoxVisible = False
        Me.gxWeekView.Location = New System.Drawing.Point(0, 0)
        Me.gxWeekView.Name = "gxWeekView"
        Me.gxWeekView.Size = New System.Drawing.Size(874, 347)
        Me.gxWeekView.TabIndex = 26
        '
        'frm_Schedule_Viewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 347)
        Me.Controls.Add(Me.gxWeekView)
        Me.Name = "frm_Schedule_Viewer"
        Me.Text = "Schedule Viewer"
        CType(Me.gxWeekView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gxWeekView As Janus.Windows.GridEX.GridEX
End Class
