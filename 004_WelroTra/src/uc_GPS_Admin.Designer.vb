<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_GPS_Admin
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
        Me.gxGPS = New Janus.Windows.GridEX.GridEX()
        Me.lblGPS_Loading = New System.Windows.Forms.Label()
        Me.buttGPS_Trial = New System.Windows.Forms.Button()
        CType(Me.gxGPS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gxGPS
        '
        Me.gxGPS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gxGPS.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxGPS.GroupByBoxVisible = False
        Me.gxGPS.Location = New System.Drawing.Point(3, 3)
        Me.gxGPS.Name = "gxGPS"
        Me.gxGPS.Size = New System.Drawing.Size(400, 434)
        Me.gxGPS.TabIndex = 1
        '
        'lblGPS_Loading
        '
        Me.lblGPS_Loading.AutoSize = True
        Me.lblGPS_Loading.Location = New System.Drawing.Point(430, 32)
        Me.lblGPS_Loading.Name = "lblGPS_Loading"
        Me.lblGPS_Loading.Size = New System.Drawing.Size(136, 13)
        Me.lblGPS_Loading.TabIndex = 2
        Me.lblGPS_Loading.Text = "Loading List, Please Wait..."
        Me.lblGPS_Loading.Visible = False
        '
        'buttGPS_Trial
        '
        Me.buttGPS_Trial.Location = New System.Drawing.Point(433, 70)
        Me.buttGPS_Trial.Name = "buttGPS_Trial"
        Me.buttGPS_Trial.Size = New System.Drawing.Size(128, 44)
        Me.buttGPS_Trial.TabIndex = 3
        Me.buttGPS_Trial.Text = "Start Free Trial"
        Me.buttGPS_Trial.UseVisualStyleBackColor = True
        Me.buttGPS_Trial.Visible = False
        '
        'uc_GPS_Admin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.buttGPS_Trial)
        Me.Controls.Add(Me.lblGPS_Loading)
        Me.Controls.Add(Me.gxGPS)
        Me.Name = "uc_GPS_Admin"
        Me.Size = New System.Drawing.Size(683, 440)
        CType(Me.gxGPS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gxGPS As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblGPS_Loading As System.Windows.Forms.Label
    Friend WithEvents buttGPS_Trial As System.Windows.Forms.Button

End Class
