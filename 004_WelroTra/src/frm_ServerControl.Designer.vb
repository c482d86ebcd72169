Imports Janus.Windows.GridEX
Partial Class frm_ServerControl
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.buttChangeVersion = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttClose = New System.Windows.Forms.Button()
        Me.buttSendShutdown = New System.Windows.Forms.Button()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.buttForceReconnect = New System.Windows.Forms.Button()
        Me.buttSaveMonth = New System.Windows.Forms.Button()
        Me.cmbMonth = New System.Windows.Forms.ComboBox()
        Me.buttForceMapUpdates = New System.Windows.Forms.Button()
        Me.lvOnline = New System.Windows.Forms.ListView()
        Me.chPer = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chIndex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLoginTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chIP = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chHouse = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLocations = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.cmbFTitle = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtFHouse = New System.Windows.Forms.TextBox()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.buttKickoff = New System.Windows.Forms.Button()
        Me.buttAddNewLoc = New System.Windows.Forms.Button()
        Me.buttErrorLog = New System.Windows.Forms.Button()
        Me.txtOutput = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.gxOnline = New Janus.Windows.GridEX.GridEX()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.txtLocID = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.gxOnline, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'buttChangeVersion
        '
        Me.buttChangeVersion.ForeColor = System.Drawing.Color.Gold
        Me.buttChangeVersion.Location = New System.Drawing.Point(24, 136)
        Me.buttChangeVersion.Name = "buttChangeVersion"
        Me.buttChangeVersion.Size = New System.Drawing.Size(120, 24)
        Me.buttChangeVersion.TabIndex = 0
        Me.buttChangeVersion.TabStop = False
        Me.buttChangeVersion.Text = "Change Version"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gold
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "*WARNING*"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gold
        Me.Label2.Location = New System.Drawing.Point(1051, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "*WARNING*"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gold
        Me.Label3.Location = New System.Drawing.Point(0, 531)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(165, 40)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "*WARNING*"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gold
        Me.Label4.Location = New System.Drawing.Point(1051, 531)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(156, 40)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "*WARNING*"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gold
        Me.Label5.Location = New System.Drawing.Point(187, -3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(844, 53)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "DO NOT touch anything unless you know what you are doing"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttClose
        '
        Me.buttClose.ForeColor = System.Drawing.Color.Gold
        Me.buttClose.Location = New System.Drawing.Point(24, 290)
        Me.buttClose.Name = "buttClose"
        Me.buttClose.Size = New System.Drawing.Size(120, 24)
        Me.buttClose.TabIndex = 6
        Me.buttClose.TabStop = False
        Me.buttClose.Text = "Close"
        '
        'buttSendShutdown
        '
        Me.buttSendShutdown.ForeColor = System.Drawing.Color.Gold
        Me.buttSendShutdown.Location = New System.Drawing.Point(24, 168)
        Me.buttSendShutdown.Name = "buttSendShutdown"
        Me.buttSendShutdown.Size = New System.Drawing.Size(120, 24)
        Me.buttSendShutdown.TabIndex = 7
        Me.buttSendShutdown.TabStop = False
        Me.buttSendShutdown.Text = "Send Shutdown"
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(24, 228)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(183, 21)
        Me.cmbLocation.TabIndex = 8
        '
        'buttForceReconnect
        '
        Me.buttForceReconnect.ForeColor = System.Drawing.Color.Gold
        Me.buttForceReconnect.Location = New System.Drawing.Point(24, 198)
        Me.buttForceReconnect.Name = "buttForceReconnect"
        Me.buttForceReconnect.Size = New System.Drawing.Size(120, 24)
        Me.buttForceReconnect.TabIndex = 9
        Me.buttForceReconnect.TabStop = False
        Me.buttForceReconnect.Text = "Force Reconnect"
        '
        'buttSaveMonth
        '
        Me.buttSaveMonth.ForeColor = System.Drawing.Color.Gold
        Me.buttSaveMonth.Location = New System.Drawing.Point(119, 248)
        Me.buttSaveMonth.Name = "buttSaveMonth"
        Me.buttSaveMonth.Size = New System.Drawing.Size(88, 24)
        Me.buttSaveMonth.TabIndex = 10
        Me.buttSaveMonth.TabStop = False
        Me.buttSaveMonth.Text = "Save Month"
        '
        'cmbMonth
        '
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.FormattingEnabled = True
        Me.cmbMonth.Location = New System.Drawing.Point(24, 248)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(89, 21)
        Me.cmbMonth.TabIndex = 11
        '
        'buttForceMapUpdates
        '
        Me.buttForceMapUpdates.ForeColor = System.Drawing.Color.Gold
        Me.buttForceMapUpdates.Location = New System.Drawing.Point(213, 225)
        Me.buttForceMapUpdates.Name = "buttForceMapUpdates"
        Me.buttForceMapUpdates.Size = New System.Drawing.Size(120, 24)
        Me.buttForceMapUpdates.TabIndex = 12
        Me.buttForceMapUpdates.TabStop = False
        Me.buttForceMapUpdates.Text = "Force Map Updates"
        '
        'lvOnline
        '
        Me.lvOnline.BackColor = System.Drawing.SystemColors.Window
        Me.lvOnline.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chPer, Me.chName, Me.chTitle, Me.chIndex, Me.chLoginTime, Me.chIP, Me.chHouse, Me.chStatus, Me.chLocations})
        Me.lvOnline.FullRowSelect = True
        Me.lvOnline.GridLines = True
        Me.lvOnline.Location = New System.Drawing.Point(6, 3)
        Me.lvOnline.Name = "lvOnline"
        Me.lvOnline.Size = New System.Drawing.Size(863, 456)
        Me.lvOnline.TabIndex = 13
        Me.lvOnline.UseCompatibleStateImageBehavior = False
        Me.lvOnline.View = System.Windows.Forms.View.Details
        '
        'chPer
        '
        Me.chPer.Text = ""
        Me.chPer.Width = 0
        '
        'chName
        '
        Me.chName.Text = "Name"
        Me.chName.Width = 167
        '
        'chTitle
        '
        Me.chTitle.Text = "Title"
        Me.chTitle.Width = 97
        '
        'chIndex
        '
        Me.chIndex.Text = "Index"
        Me.chIndex.Width = 41
        '
        'chLoginTime
        '
        Me.chLoginTime.Text = "Login"
        Me.chLoginTime.Width = 128
        '
        'chIP
        '
        Me.chIP.Text = "IP"
        Me.chIP.Width = 126
        '
        'chHouse
        '
        Me.chHouse.Text = "House"
        Me.chHouse.Width = 46
        '
        'chStatus
        '
        Me.chStatus.Text = "Status"
        Me.chStatus.Width = 45
        '
        'chLocations
        '
        Me.chLocations.Text = "Locations"
        Me.chLocations.Width = 176
        '
        'buttRefresh
        '
        Me.buttRefresh.ForeColor = System.Drawing.Color.Gold
        Me.buttRefresh.Location = New System.Drawing.Point(395, 531)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(120, 24)
        Me.buttRefresh.TabIndex = 14
        Me.buttRefresh.TabStop = False
        Me.buttRefresh.Text = "Refresh"
        '
        'cmbFTitle
        '
        Me.cmbFTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFTitle.FormattingEnabled = True
        Me.cmbFTitle.Location = New System.Drawing.Point(6, 19)
        Me.cmbFTitle.Name = "cmbFTitle"
        Me.cmbFTitle.Size = New System.Drawing.Size(188, 21)
        Me.cmbFTitle.TabIndex = 15
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtLocID)
        Me.GroupBox1.Controls.Add(Me.txtFHouse)
        Me.GroupBox1.Controls.Add(Me.cmbFTitle)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Gold
        Me.GroupBox1.Location = New System.Drawing.Point(133, 428)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filters"
        '
        'txtFHouse
        '
        Me.txtFHouse.Location = New System.Drawing.Point(6, 46)
        Me.txtFHouse.Name = "txtFHouse"
        Me.txtFHouse.Size = New System.Drawing.Size(68, 20)
        Me.txtFHouse.TabIndex = 16
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCount.ForeColor = System.Drawing.Color.Gold
        Me.lblCount.Location = New System.Drawing.Point(1161, 528)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(15, 15)
        Me.lblCount.TabIndex = 17
        Me.lblCount.Text = "0"
        '
        'buttKickoff
        '
        Me.buttKickoff.ForeColor = System.Drawing.Color.Gold
        Me.buttKickoff.Location = New System.Drawing.Point(521, 531)
        Me.buttKickoff.Name = "buttKickoff"
        Me.buttKickoff.Size = New System.Drawing.Size(120, 24)
        Me.buttKickoff.TabIndex = 18
        Me.buttKickoff.TabStop = False
        Me.buttKickoff.Text = "Kick"
        '
        'buttAddNewLoc
        '
        Me.buttAddNewLoc.ForeColor = System.Drawing.Color.Gold
        Me.buttAddNewLoc.Location = New System.Drawing.Point(24, 72)
        Me.buttAddNewLoc.Name = "buttAddNewLoc"
        Me.buttAddNewLoc.Size = New System.Drawing.Size(120, 24)
        Me.buttAddNewLoc.TabIndex = 19
        Me.buttAddNewLoc.TabStop = False
        Me.buttAddNewLoc.Text = "Add New Location"
        '
        'buttErrorLog
        '
        Me.buttErrorLog.ForeColor = System.Drawing.Color.Gold
        Me.buttErrorLog.Location = New System.Drawing.Point(24, 320)
        Me.buttErrorLog.Name = "buttErrorLog"
        Me.buttErrorLog.Size = New System.Drawing.Size(120, 24)
        Me.buttErrorLog.TabIndex = 20
        Me.buttErrorLog.TabStop = False
        Me.buttErrorLog.Text = "Error Log"
        '
        'txtOutput
        '
        Me.txtOutput.Location = New System.Drawing.Point(4, 4)
        Me.txtOutput.Multiline = True
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtOutput.Size = New System.Drawing.Size(861, 453)
        Me.txtOutput.TabIndex = 21
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(333, 41)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(884, 489)
        Me.TabControl1.TabIndex = 22
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvOnline)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(876, 463)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Online"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtOutput)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(876, 463)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Output"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gxOnline)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(876, 463)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Output2"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'gxOnline
        '
        Me.gxOnline.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxOnline.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxOnline.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxOnline.Location = New System.Drawing.Point(3, 3)
        Me.gxOnline.Name = "gxOnline"
        Me.gxOnline.Size = New System.Drawing.Size(870, 457)
        Me.gxOnline.TabIndex = 0
        '
        'buttExport
        '
        Me.buttExport.ForeColor = System.Drawing.Color.Gold
        Me.buttExport.Location = New System.Drawing.Point(24, 369)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(120, 24)
        Me.buttExport.TabIndex = 23
        Me.buttExport.TabStop = False
        Me.buttExport.Text = "Export"
        '
        'txtLocID
        '
        Me.txtLocID.Location = New System.Drawing.Point(110, 74)
        Me.txtLocID.Name = "txtLocID"
        Me.txtLocID.Size = New System.Drawing.Size(68, 20)
        Me.txtLocID.TabIndex = 24
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(119, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "LocID"
        '
        'frm_ServerControl
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.DarkRed
        Me.ClientSize = New System.Drawing.Size(1207, 570)
        Me.ControlBox = False
        Me.Controls.Add(Me.buttExport)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.buttErrorLog)
        Me.Controls.Add(Me.buttAddNewLoc)
        Me.Controls.Add(Me.buttKickoff)
        Me.Controls.Add(Me.lblCount)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.buttRefresh)
        Me.Controls.Add(Me.buttForceMapUpdates)
        Me.Controls.Add(Me.cmbMonth)
        Me.Controls.Add(Me.buttSaveMonth)
        Me.Controls.Add(Me.buttForceReconnect)
        Me.Controls.Add(Me.cmbLocation)
        Me.Controls.Add(Me.buttSendShutdown)
        Me.Controls.Add(Me.buttClose)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.buttChangeVersion)
        Me.Name = "frm_ServerControl"
        Me.Text = "Server Control Panel"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.gxOnline, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents buttChangeVersion As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents buttClose As System.Windows.Forms.Button
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents buttForceReconnect As System.Windows.Forms.Button
    Friend WithEvents buttSaveMonth As System.Windows.Forms.Button
    Friend WithEvents cmbMonth As System.Windows.Forms.ComboBox
    Friend WithEvents buttForceMapUpdates As System.Windows.Forms.Button
    Friend WithEvents lvOnline As System.Windows.Forms.ListView
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents chIndex As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLoginTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents chIP As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLocations As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents cmbFTitle As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chPer As System.Windows.Forms.ColumnHeader
    Friend WithEvents chHouse As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents txtFHouse As System.Windows.Forms.TextBox
    Friend WithEvents buttKickoff As System.Windows.Forms.Button
    Friend WithEvents chStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttAddNewLoc As System.Windows.Forms.Button
    Friend WithEvents buttErrorLog As System.Windows.Forms.Button
    Friend WithEvents txtOutput As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents gxOnline As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLocID As System.Windows.Forms.TextBox
    Friend WithEvents buttSendShutdown As System.Windows.Forms.Button
End Class
