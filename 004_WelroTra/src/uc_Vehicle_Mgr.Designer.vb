<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Vehicle_Mgr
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
        Me.gxVehicles = New Janus.Windows.GridEX.GridEX
        Me.Label1 = New System.Windows.Forms.Label
        Me.buttSave = New System.Windows.Forms.Button
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.p = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.buttDownload_Veh = New System.Windows.Forms.Button
        Me.pbVeh = New System.Windows.Forms.PictureBox
        Me.buttNewVeh = New System.Windows.Forms.Button
        Me.Label154 = New System.Windows.Forms.Label
        Me.buttGPSDevice = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtInitials = New System.Windows.Forms.TextBox
        Me.buttDelete = New System.Windows.Forms.Button
        Me.buttCancel = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.gxLocs = New Janus.Windows.GridEX.GridEX
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.buttNew_Entry = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.buttAdminTransfer = New System.Windows.Forms.Button
        CType(Me.gxVehicles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p.SuspendLayout()
        CType(Me.pbVeh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxLocs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gxVehicles
        '
        Me.gxVehicles.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxVehicles.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxVehicles.GroupByBoxVisible = False
        Me.gxVehicles.Location = New System.Drawing.Point(17, 40)
        Me.gxVehicles.Name = "gxVehicles"
        Me.gxVehicles.Size = New System.Drawing.Size(226, 270)
        Me.gxVehicles.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(21, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 26)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Vehicles && Facilities"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttSave
        '
        Me.buttSave.Location = New System.Drawing.Point(32, 142)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(75, 28)
        Me.buttSave.TabIndex = 8
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(10, 22)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(120, 20)
        Me.txtTitle.TabIndex = 9
        '
        'p
        '
        Me.p.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.p.Controls.Add(Me.Label8)
        Me.p.Controls.Add(Me.buttDownload_Veh)
        Me.p.Controls.Add(Me.pbVeh)
        Me.p.Controls.Add(Me.buttNewVeh)
        Me.p.Controls.Add(Me.Label154)
        Me.p.Controls.Add(Me.buttGPSDevice)
        Me.p.Controls.Add(Me.Label6)
        Me.p.Controls.Add(Me.txtInitials)
        Me.p.Controls.Add(Me.buttDelete)
        Me.p.Controls.Add(Me.buttCancel)
        Me.p.Controls.Add(Me.Label4)
        Me.p.Controls.Add(Me.Label2)
        Me.p.Controls.Add(Me.gxLocs)
        Me.p.Controls.Add(Me.txtTitle)
        Me.p.Controls.Add(Me.buttSave)
        Me.p.Controls.Add(Me.Label7)
        Me.p.Enabled = False
        Me.p.Location = New System.Drawing.Point(259, 40)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(775, 270)
        Me.p.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(372, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 22)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Vehicle Image"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttDownload_Veh
        '
        Me.buttDownload_Veh.Location = New System.Drawing.Point(418, 177)
        Me.buttDownload_Veh.Name = "buttDownload_Veh"
        Me.buttDownload_Veh.Size = New System.Drawing.Size(145, 23)
        Me.buttDownload_Veh.TabIndex = 22
        Me.buttDownload_Veh.Text = "download picture"
        Me.buttDownload_Veh.UseVisualStyleBackColor = True
        '
        'pbVeh
        '
        Me.pbVeh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbVeh.Location = New System.Drawing.Point(368, 22)
        Me.pbVeh.Name = "pbVeh"
        Me.pbVeh.Size = New System.Drawing.Size(243, 153)
        Me.pbVeh.TabIndex = 21
        Me.pbVeh.TabStop = False
        '
        'buttNewVeh
        '
        Me.buttNewVeh.Location = New System.Drawing.Point(617, 26)
        Me.buttNewVeh.Name = "buttNewVeh"
        Me.buttNewVeh.Size = New System.Drawing.Size(145, 23)
        Me.buttNewVeh.TabIndex = 20
        Me.buttNewVeh.Text = "Select New Picture"
        Me.buttNewVeh.UseVisualStyleBackColor = True
        '
        'Label154
        '
        Me.Label154.Location = New System.Drawing.Point(614, 52)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(154, 208)
        Me.Label154.TabIndex = 19
        Me.Label154.Text = "Vehicle stored as" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.375"" / 2.125""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "243px / 153px"
        '
        'buttGPSDevice
        '
        Me.buttGPSDevice.Location = New System.Drawing.Point(10, 106)
        Me.buttGPSDevice.Name = "buttGPSDevice"
        Me.buttGPSDevice.Size = New System.Drawing.Size(120, 23)
        Me.buttGPSDevice.TabIndex = 18
        Me.buttGPSDevice.Text = "GPS: Disabled"
        Me.buttGPSDevice.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(11, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 17)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Initials"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtInitials
        '
        Me.txtInitials.Location = New System.Drawing.Point(10, 62)
        Me.txtInitials.MaxLength = 10
        Me.txtInitials.Name = "txtInitials"
        Me.txtInitials.Size = New System.Drawing.Size(54, 20)
        Me.txtInitials.TabIndex = 15
        '
        'buttDelete
        '
        Me.buttDelete.Location = New System.Drawing.Point(32, 232)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(75, 28)
        Me.buttDelete.TabIndex = 14
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(32, 202)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(75, 28)
        Me.buttCancel.TabIndex = 13
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(11, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 22)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Title"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(140, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 22)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Locations"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gxLocs
        '
        Me.gxLocs.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxLocs.GroupByBoxVisible = False
        Me.gxLocs.Location = New System.Drawing.Point(136, 22)
        Me.gxLocs.Name = "gxLocs"
        Me.gxLocs.Size = New System.Drawing.Size(226, 238)
        Me.gxLocs.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(11, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "*3 or 4 Letter/Numbers"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(259, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 26)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Entry Details"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttNew_Entry
        '
        Me.buttNew_Entry.Location = New System.Drawing.Point(293, 214)
        Me.buttNew_Entry.Name = "buttNew_Entry"
        Me.buttNew_Entry.Size = New System.Drawing.Size(75, 28)
        Me.buttNew_Entry.TabIndex = 13
        Me.buttNew_Entry.Text = "New Entry"
        Me.buttNew_Entry.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(21, 311)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(222, 49)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "**Each Entry will contain its own Part Inventory.  You should create a entry for " & _
            "each vehicle you have operating."
        '
        'buttAdminTransfer
        '
        Me.buttAdminTransfer.Location = New System.Drawing.Point(504, 312)
        Me.buttAdminTransfer.Name = "buttAdminTransfer"
        Me.buttAdminTransfer.Size = New System.Drawing.Size(119, 22)
        Me.buttAdminTransfer.TabIndex = 24
        Me.buttAdminTransfer.Text = "Admin Transfer"
        Me.buttAdminTransfer.UseVisualStyleBackColor = True
        '
        'uc_Vehicle_Mgr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.buttAdminTransfer)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gxVehicles)
        Me.Controls.Add(Me.buttNew_Entry)
        Me.Controls.Add(Me.p)
        Me.Name = "uc_Vehicle_Mgr"
        Me.Size = New System.Drawing.Size(1054, 359)
        CType(Me.gxVehicles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        CType(Me.pbVeh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxLocs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gxVehicles As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gxLocs As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttNew_Entry As System.Windows.Forms.Button
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtInitials As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents buttAdminTransfer As Button
    Friend WithEvents buttGPSDevice As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents buttDownload_Veh As Button
    Friend WithEvents pbVeh As PictureBox
    Friend WithEvents buttNewVeh As Button
    Friend WithEvents Label154 As Label
End Class
