<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucMap_Lookup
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
        Me.ElementHost1 = New System.Windows.Forms.Integration.ElementHost()
        Me.MapUserControl1 = New WelroTra.BingMapsWinForm.MapUserControl()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.buttZoomIn = New System.Windows.Forms.Button()
        Me.buttZoomOut = New System.Windows.Forms.Button()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ElementHost1
        '
        Me.ElementHost1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ElementHost1.Location = New System.Drawing.Point(0, 0)
        Me.ElementHost1.Name = "ElementHost1"
        Me.ElementHost1.Size = New System.Drawing.Size(538, 493)
        Me.ElementHost1.TabIndex = 0
        Me.ElementHost1.Text = "ElementHost1"
        Me.ElementHost1.Child = Me.MapUserControl1
        '
        'gx
        '
        Me.gx.AllowChildTableGroups = True
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.GroupByBoxVisible = False
        Me.gx.Hierarchical = True
        Me.gx.Location = New System.Drawing.Point(258, 12)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(265, 162)
        Me.gx.TabIndex = 2
        Me.gx.Visible = False
        '
        'buttZoomIn
        '
        Me.buttZoomIn.Location = New System.Drawing.Point(3, 3)
        Me.buttZoomIn.Name = "buttZoomIn"
        Me.buttZoomIn.Size = New System.Drawing.Size(26, 26)
        Me.buttZoomIn.TabIndex = 3
        Me.buttZoomIn.Text = "+"
        Me.buttZoomIn.UseVisualStyleBackColor = True
        '
        'buttZoomOut
        '
        Me.buttZoomOut.Location = New System.Drawing.Point(3, 35)
        Me.buttZoomOut.Name = "buttZoomOut"
        Me.buttZoomOut.Size = New System.Drawing.Size(26, 26)
        Me.buttZoomOut.TabIndex = 4
        Me.buttZoomOut.Text = "-"
        Me.buttZoomOut.UseVisualStyleBackColor = True
        '
        'ucMap_Lookup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.buttZoomOut)
        Me.Controls.Add(Me.buttZoomIn)
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.ElementHost1)
        Me.Name = "ucMap_Lookup"
        Me.Size = New System.Drawing.Size(538, 493)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ElementHost1 As System.Windows.Forms.Integration.ElementHost
    Friend MapUserControl1 As WelroTra.BingMapsWinForm.MapUserControl
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttZoomIn As System.Windows.Forms.Button
    Friend WithEvents buttZoomOut As System.Windows.Forms.Button

End Class
