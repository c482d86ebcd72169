<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Shutdown_Log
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
        Me.gxOutput = New Janus.Windows.GridEX.GridEX()
        CType(Me.gxOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gxOutput
        '
        Me.gxOutput.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxOutput.Location = New System.Drawing.Point(0, 0)
        Me.gxOutput.Name = "gxOutput"
        Me.gxOutput.Size = New System.Drawing.Size(518, 642)
        Me.gxOutput.TabIndex = 0
        '
        'frm_Shutdown_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 642)
        Me.Controls.Add(Me.gxOutput)
        Me.Name = "frm_Shutdown_Log"
        Me.Text = "Location Shutdown Log"
        CType(Me.gxOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gxOutput As Janus.Windows.GridEX.GridEX
End Class
