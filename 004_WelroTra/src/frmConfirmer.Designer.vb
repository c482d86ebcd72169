<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfirmer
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
        Me.gxDetails = New Janus.Windows.GridEX.GridEX()
        CType(Me.gxDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gxDetails
        '
        Me.gxDetails.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxDetails.BackColor = System.Drawing.Color.White
        Me.gxDetails.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxDetails.GroupByBoxVisible = False
        Me.gxDetails.Location = New System.Drawing.Point(12, 45)
        Me.gxDetails.Name = "gxDetails"
        Me.gxDetails.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxDetails.Size = New System.Drawing.Size(600, 235)
        Me.gxDetails.TabIndex = 86
        '
        'frmConfirmer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.gxDetails)
        Me.Name = "frmConfirmer"
        Me.Text = "Auto Confirmer"
        CType(Me.gxDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gxDetails As Janus.Windows.GridEX.GridEX
End Class
