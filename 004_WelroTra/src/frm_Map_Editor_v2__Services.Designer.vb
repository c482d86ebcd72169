<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Map_Editor_v2__Services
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
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.buttAccept = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttCancel = New System.Windows.Forms.Button()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.FrozenColumns = 1
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 0)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(278, 349)
        Me.gx.TabIndex = 2
        '
        'buttAccept
        '
        Me.buttAccept.Location = New System.Drawing.Point(12, 5)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(91, 31)
        Me.buttAccept.TabIndex = 3
        Me.buttAccept.Text = "Accept"
        Me.buttAccept.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.buttCancel)
        Me.Panel1.Controls.Add(Me.buttAccept)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 307)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(278, 42)
        Me.Panel1.TabIndex = 4
        '
        'buttCancel
        '
        Me.buttCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttCancel.Location = New System.Drawing.Point(175, 5)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(91, 31)
        Me.buttCancel.TabIndex = 4
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'frm_Map_Editor_v2__Services
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(278, 349)
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_Map_Editor_v2__Services"
        Me.Text = "Services Excluded"
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttAccept As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents buttCancel As Button
End Class
