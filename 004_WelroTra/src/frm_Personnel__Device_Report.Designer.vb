<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Personnel__Device_Report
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Personnel__Device_Report))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtLocationService = New System.Windows.Forms.TextBox()
        Me.txtPer_GPS = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPer_SMS_Send = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPer_SMSB = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPer_Cam = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAppVersion = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAPI_Ver = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTotal_Ticks = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtAvg_Tick = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtLastTick = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtLast2_Tick = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtGPSDeviceID = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtGPSActive = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtGPSLastPing = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.pbEngine = New System.Windows.Forms.PictureBox()
        Me.txtEngine = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbEngine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(31, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(71, 22)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(228, 26)
        Me.txtName.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(120, 82)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(257, 226)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(31, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 167)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Location (GPS) Toggle for transmitting GPS." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This screen can be reached by drag" & _
    "ging your finger in the down motion."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtLocationService
        '
        Me.txtLocationService.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLocationService.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocationService.Location = New System.Drawing.Point(26, 223)
        Me.txtLocationService.Name = "txtLocationService"
        Me.txtLocationService.Size = New System.Drawing.Size(88, 26)
        Me.txtLocationService.TabIndex = 4
        Me.txtLocationService.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPer_GPS
        '
        Me.txtPer_GPS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPer_GPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPer_GPS.Location = New System.Drawing.Point(103, 362)
        Me.txtPer_GPS.Name = "txtPer_GPS"
        Me.txtPer_GPS.Size = New System.Drawing.Size(88, 26)
        Me.txtPer_GPS.TabIndex = 5
        Me.txtPer_GPS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(43, 339)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Permissions"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(23, 369)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Location/GPS"
        '
        'txtPer_SMS_Send
        '
        Me.txtPer_SMS_Send.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPer_SMS_Send.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPer_SMS_Send.Location = New System.Drawing.Point(103, 387)
        Me.txtPer_SMS_Send.Name = "txtPer_SMS_Send"
        Me.txtPer_SMS_Send.Size = New System.Drawing.Size(88, 26)
        Me.txtPer_SMS_Send.TabIndex = 5
        Me.txtPer_SMS_Send.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(68, 394)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "SMS"
        '
        'txtPer_SMSB
        '
        Me.txtPer_SMSB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPer_SMSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPer_SMSB.Location = New System.Drawing.Point(103, 412)
        Me.txtPer_SMSB.Name = "txtPer_SMSB"
        Me.txtPer_SMSB.Size = New System.Drawing.Size(88, 26)
        Me.txtPer_SMSB.TabIndex = 5
        Me.txtPer_SMSB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(60, 420)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Phone"
        '
        'txtPer_Cam
        '
        Me.txtPer_Cam.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPer_Cam.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPer_Cam.Location = New System.Drawing.Point(103, 437)
        Me.txtPer_Cam.Name = "txtPer_Cam"
        Me.txtPer_Cam.Size = New System.Drawing.Size(88, 26)
        Me.txtPer_Cam.TabIndex = 5
        Me.txtPer_Cam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(54, 445)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Camera"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(225, 339)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Details"
        '
        'txtAppVersion
        '
        Me.txtAppVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAppVersion.Location = New System.Drawing.Point(249, 362)
        Me.txtAppVersion.Name = "txtAppVersion"
        Me.txtAppVersion.ReadOnly = True
        Me.txtAppVersion.Size = New System.Drawing.Size(128, 26)
        Me.txtAppVersion.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(199, 369)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "App Ver"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(203, 393)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "OS Ver"
        '
        'txtAPI_Ver
        '
        Me.txtAPI_Ver.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPI_Ver.Location = New System.Drawing.Point(249, 387)
        Me.txtAPI_Ver.Name = "txtAPI_Ver"
        Me.txtAPI_Ver.ReadOnly = True
        Me.txtAPI_Ver.Size = New System.Drawing.Size(128, 26)
        Me.txtAPI_Ver.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(38, 504)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 25)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Total Ticks"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTotal_Ticks
        '
        Me.txtTotal_Ticks.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal_Ticks.Location = New System.Drawing.Point(103, 505)
        Me.txtTotal_Ticks.Name = "txtTotal_Ticks"
        Me.txtTotal_Ticks.ReadOnly = True
        Me.txtTotal_Ticks.Size = New System.Drawing.Size(128, 26)
        Me.txtTotal_Ticks.TabIndex = 12
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(20, 527)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 33)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Avg Ticks (sec)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAvg_Tick
        '
        Me.txtAvg_Tick.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvg_Tick.Location = New System.Drawing.Point(103, 530)
        Me.txtAvg_Tick.Name = "txtAvg_Tick"
        Me.txtAvg_Tick.ReadOnly = True
        Me.txtAvg_Tick.Size = New System.Drawing.Size(128, 26)
        Me.txtAvg_Tick.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(54, 482)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "App Stats"
        '
        'txtLastTick
        '
        Me.txtLastTick.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastTick.Location = New System.Drawing.Point(103, 555)
        Me.txtLastTick.Name = "txtLastTick"
        Me.txtLastTick.ReadOnly = True
        Me.txtLastTick.Size = New System.Drawing.Size(128, 26)
        Me.txtLastTick.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(20, 551)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 33)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Last Tick (sec)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLast2_Tick
        '
        Me.txtLast2_Tick.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLast2_Tick.Location = New System.Drawing.Point(103, 580)
        Me.txtLast2_Tick.Name = "txtLast2_Tick"
        Me.txtLast2_Tick.ReadOnly = True
        Me.txtLast2_Tick.Size = New System.Drawing.Size(128, 26)
        Me.txtLast2_Tick.TabIndex = 19
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(20, 581)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 22)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Prior Last"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(253, 535)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(55, 13)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "Device ID"
        '
        'txtGPSDeviceID
        '
        Me.txtGPSDeviceID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGPSDeviceID.Location = New System.Drawing.Point(314, 527)
        Me.txtGPSDeviceID.Name = "txtGPSDeviceID"
        Me.txtGPSDeviceID.ReadOnly = True
        Me.txtGPSDeviceID.Size = New System.Drawing.Size(128, 26)
        Me.txtGPSDeviceID.TabIndex = 24
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(271, 510)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(37, 13)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "Active"
        '
        'txtGPSActive
        '
        Me.txtGPSActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGPSActive.Location = New System.Drawing.Point(314, 502)
        Me.txtGPSActive.Name = "txtGPSActive"
        Me.txtGPSActive.ReadOnly = True
        Me.txtGPSActive.Size = New System.Drawing.Size(128, 26)
        Me.txtGPSActive.TabIndex = 22
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(290, 479)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 13)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "GPS Breakdown"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(254, 558)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 13)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "Last Ping"
        '
        'txtGPSLastPing
        '
        Me.txtGPSLastPing.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGPSLastPing.Location = New System.Drawing.Point(314, 552)
        Me.txtGPSLastPing.Name = "txtGPSLastPing"
        Me.txtGPSLastPing.ReadOnly = True
        Me.txtGPSLastPing.Size = New System.Drawing.Size(128, 26)
        Me.txtGPSLastPing.TabIndex = 26
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(203, 437)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 13)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Engine"
        '
        'pbEngine
        '
        Me.pbEngine.Image = CType(resources.GetObject("pbEngine.Image"), System.Drawing.Image)
        Me.pbEngine.Location = New System.Drawing.Point(383, 414)
        Me.pbEngine.Name = "pbEngine"
        Me.pbEngine.Size = New System.Drawing.Size(39, 50)
        Me.pbEngine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbEngine.TabIndex = 29
        Me.pbEngine.TabStop = False
        Me.pbEngine.Visible = False
        '
        'txtEngine
        '
        Me.txtEngine.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEngine.Location = New System.Drawing.Point(249, 431)
        Me.txtEngine.Name = "txtEngine"
        Me.txtEngine.ReadOnly = True
        Me.txtEngine.Size = New System.Drawing.Size(128, 26)
        Me.txtEngine.TabIndex = 30
        '
        'frm_Personnel__Device_Report
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(463, 612)
        Me.Controls.Add(Me.txtEngine)
        Me.Controls.Add(Me.pbEngine)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtGPSLastPing)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtGPSDeviceID)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtGPSActive)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtLast2_Tick)
        Me.Controls.Add(Me.txtLastTick)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtAvg_Tick)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtTotal_Ticks)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtAPI_Ver)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtAppVersion)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPer_Cam)
        Me.Controls.Add(Me.txtPer_SMSB)
        Me.Controls.Add(Me.txtPer_SMS_Send)
        Me.Controls.Add(Me.txtPer_GPS)
        Me.Controls.Add(Me.txtLocationService)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label12)
        Me.Name = "frm_Personnel__Device_Report"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbEngine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLocationService As System.Windows.Forms.TextBox
    Friend WithEvents txtPer_GPS As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPer_SMS_Send As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPer_SMSB As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPer_Cam As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAppVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAPI_Ver As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTotal_Ticks As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtAvg_Tick As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtLastTick As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtLast2_Tick As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtGPSDeviceID As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtGPSActive As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtGPSLastPing As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents pbEngine As System.Windows.Forms.PictureBox
    Friend WithEvents txtEngine As System.Windows.Forms.TextBox
End Class
