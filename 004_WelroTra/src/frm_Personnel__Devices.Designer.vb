<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Personnel__Devices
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gxAllowed_Devices = New Janus.Windows.GridEX.GridEX()
        Me.gxRequests = New Janus.Windows.GridEX.GridEX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.buttRefreshList = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.buttAddDevice = New System.Windows.Forms.Button()
        Me.buttRemoveDevice = New System.Windows.Forms.Button()
        Me.buttAddDeviceManually = New System.Windows.Forms.Button()
        Me.lblLoading = New System.Windows.Forms.Label()
        CType(Me.gxAllowed_Devices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxRequests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Allowed Devices"
        '
        'gxAllowed_Devices
        '
        Me.gxAllowed_Devices.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxAllowed_Devices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gxAllowed_Devices.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxAllowed_Devices.Enabled = False
        Me.gxAllowed_Devices.GroupByBoxVisible = False
        Me.gxAllowed_Devices.Location = New System.Drawing.Point(4, 22)
        Me.gxAllowed_Devices.Name = "gxAllowed_Devices"
        Me.gxAllowed_Devices.Size = New System.Drawing.Size(622, 137)
        Me.gxAllowed_Devices.TabIndex = 2
        '
        'gxRequests
        '
        Me.gxRequests.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxRequests.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gxRequests.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxRequests.GroupByBoxVisible = False
        Me.gxRequests.Location = New System.Drawing.Point(4, 199)
        Me.gxRequests.Name = "gxRequests"
        Me.gxRequests.Size = New System.Drawing.Size(622, 150)
        Me.gxRequests.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(12, 186)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(147, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Devices requesting activation"
        '
        'buttRefreshList
        '
        Me.buttRefreshList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttRefreshList.Enabled = False
        Me.buttRefreshList.Location = New System.Drawing.Point(626, 199)
        Me.buttRefreshList.Name = "buttRefreshList"
        Me.buttRefreshList.Size = New System.Drawing.Size(64, 72)
        Me.buttRefreshList.TabIndex = 5
        Me.buttRefreshList.Text = "Refresh List"
        Me.buttRefreshList.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 351)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(421, 31)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "**The above list contains all devices needing activation, please don't fetch unkn" & _
    "own users.  Also note that requesting activations will only show for 2 hours."
        '
        'buttAddDevice
        '
        Me.buttAddDevice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttAddDevice.Enabled = False
        Me.buttAddDevice.Location = New System.Drawing.Point(626, 277)
        Me.buttAddDevice.Name = "buttAddDevice"
        Me.buttAddDevice.Size = New System.Drawing.Size(64, 59)
        Me.buttAddDevice.TabIndex = 7
        Me.buttAddDevice.Text = "Add Device"
        Me.buttAddDevice.UseVisualStyleBackColor = True
        '
        'buttRemoveDevice
        '
        Me.buttRemoveDevice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttRemoveDevice.Enabled = False
        Me.buttRemoveDevice.Location = New System.Drawing.Point(626, 22)
        Me.buttRemoveDevice.Name = "buttRemoveDevice"
        Me.buttRemoveDevice.Size = New System.Drawing.Size(64, 59)
        Me.buttRemoveDevice.TabIndex = 8
        Me.buttRemoveDevice.Text = "Remove Device"
        Me.buttRemoveDevice.UseVisualStyleBackColor = True
        '
        'buttAddDeviceManually
        '
        Me.buttAddDeviceManually.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttAddDeviceManually.Location = New System.Drawing.Point(626, 87)
        Me.buttAddDeviceManually.Name = "buttAddDeviceManually"
        Me.buttAddDeviceManually.Size = New System.Drawing.Size(64, 59)
        Me.buttAddDeviceManually.TabIndex = 9
        Me.buttAddDeviceManually.Text = "Add Device Manually"
        Me.buttAddDeviceManually.UseVisualStyleBackColor = True
        '
        'lblLoading
        '
        Me.lblLoading.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblLoading.AutoSize = True
        Me.lblLoading.BackColor = System.Drawing.Color.White
        Me.lblLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoading.Location = New System.Drawing.Point(222, 75)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Size = New System.Drawing.Size(166, 20)
        Me.lblLoading.TabIndex = 10
        Me.lblLoading.Text = "Loading Please Wait..."
        '
        'frm_Personnel__Devices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(697, 382)
        Me.Controls.Add(Me.lblLoading)
        Me.Controls.Add(Me.buttAddDeviceManually)
        Me.Controls.Add(Me.buttRemoveDevice)
        Me.Controls.Add(Me.buttAddDevice)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.buttRefreshList)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.gxRequests)
        Me.Controls.Add(Me.gxAllowed_Devices)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frm_Personnel__Devices"
        Me.Text = "Devices"
        CType(Me.gxAllowed_Devices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxRequests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gxAllowed_Devices As Janus.Windows.GridEX.GridEX
    Friend WithEvents gxRequests As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents buttRefreshList As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents buttAddDevice As System.Windows.Forms.Button
    Friend WithEvents buttRemoveDevice As System.Windows.Forms.Button
    Friend WithEvents buttAddDeviceManually As System.Windows.Forms.Button
    Friend WithEvents lblLoading As System.Windows.Forms.Label
End Class
