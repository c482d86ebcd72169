<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Location_Zones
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
        Me.gb = New System.Windows.Forms.GroupBox()
        Me.txtSubName = New System.Windows.Forms.TextBox()
        Me.lblTargetLoc = New System.Windows.Forms.Label()
        Me.txtTargetLoc = New System.Windows.Forms.TextBox()
        Me.cbTimeRange2 = New System.Windows.Forms.CheckBox()
        Me.cbTimeRange1 = New System.Windows.Forms.CheckBox()
        Me.cbNoPick = New System.Windows.Forms.CheckBox()
        Me.buttSaveScreen = New System.Windows.Forms.Button()
        Me.buttAddNew = New System.Windows.Forms.Button()
        Me.buttClear = New System.Windows.Forms.Button()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.buttUpdate = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAddedPrice = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAddedETA = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpLS_End = New System.Windows.Forms.DateTimePicker()
        Me.dtpLS_Start = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpCore_End = New System.Windows.Forms.DateTimePicker()
        Me.dtpCore_Start = New System.Windows.Forms.DateTimePicker()
        Me.cbNoLocksmith = New System.Windows.Forms.CheckBox()
        Me.cbNoCore = New System.Windows.Forms.CheckBox()
        Me.cbNoAccount = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNameofZone = New System.Windows.Forms.TextBox()
        Me.lvZones = New System.Windows.Forms.ListView()
        Me.chName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAccounts = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPublic = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLS = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPick = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAddedETA = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAddedPrice = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMessage = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCoreRange = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLSRange = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTargetLoc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSubName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.gbMap = New System.Windows.Forms.GroupBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.gb.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gb
        '
        Me.gb.Controls.Add(Me.txtSubName)
        Me.gb.Controls.Add(Me.gbMap)
        Me.gb.Controls.Add(Me.lblTargetLoc)
        Me.gb.Controls.Add(Me.txtTargetLoc)
        Me.gb.Controls.Add(Me.cbTimeRange2)
        Me.gb.Controls.Add(Me.cbTimeRange1)
        Me.gb.Controls.Add(Me.cbNoPick)
        Me.gb.Controls.Add(Me.buttSaveScreen)
        Me.gb.Controls.Add(Me.buttAddNew)
        Me.gb.Controls.Add(Me.buttClear)
        Me.gb.Controls.Add(Me.buttDelete)
        Me.gb.Controls.Add(Me.buttUpdate)
        Me.gb.Controls.Add(Me.Label11)
        Me.gb.Controls.Add(Me.txtAddedPrice)
        Me.gb.Controls.Add(Me.Label10)
        Me.gb.Controls.Add(Me.txtMessage)
        Me.gb.Controls.Add(Me.Label9)
        Me.gb.Controls.Add(Me.Label8)
        Me.gb.Controls.Add(Me.Label7)
        Me.gb.Controls.Add(Me.Label6)
        Me.gb.Controls.Add(Me.txtAddedETA)
        Me.gb.Controls.Add(Me.Label5)
        Me.gb.Controls.Add(Me.Label4)
        Me.gb.Controls.Add(Me.Label3)
        Me.gb.Controls.Add(Me.dtpLS_End)
        Me.gb.Controls.Add(Me.dtpLS_Start)
        Me.gb.Controls.Add(Me.Label2)
        Me.gb.Controls.Add(Me.dtpCore_End)
        Me.gb.Controls.Add(Me.dtpCore_Start)
        Me.gb.Controls.Add(Me.cbNoLocksmith)
        Me.gb.Controls.Add(Me.cbNoCore)
        Me.gb.Controls.Add(Me.cbNoAccount)
        Me.gb.Controls.Add(Me.Label1)
        Me.gb.Controls.Add(Me.txtNameofZone)
        Me.gb.Location = New System.Drawing.Point(588, 3)
        Me.gb.Name = "gb"
        Me.gb.Size = New System.Drawing.Size(420, 244)
        Me.gb.TabIndex = 0
        Me.gb.TabStop = False
        '
        'txtSubName
        '
        Me.txtSubName.Location = New System.Drawing.Point(296, 111)
        Me.txtSubName.Name = "txtSubName"
        Me.txtSubName.Size = New System.Drawing.Size(100, 20)
        Me.txtSubName.TabIndex = 31
        '
        'lblTargetLoc
        '
        Me.lblTargetLoc.AutoSize = True
        Me.lblTargetLoc.Location = New System.Drawing.Point(156, 114)
        Me.lblTargetLoc.Name = "lblTargetLoc"
        Me.lblTargetLoc.Size = New System.Drawing.Size(82, 13)
        Me.lblTargetLoc.TabIndex = 30
        Me.lblTargetLoc.Text = "Target Location"
        '
        'txtTargetLoc
        '
        Me.txtTargetLoc.Location = New System.Drawing.Point(244, 111)
        Me.txtTargetLoc.Name = "txtTargetLoc"
        Me.txtTargetLoc.Size = New System.Drawing.Size(46, 20)
        Me.txtTargetLoc.TabIndex = 29
        '
        'cbTimeRange2
        '
        Me.cbTimeRange2.AutoSize = True
        Me.cbTimeRange2.Location = New System.Drawing.Point(220, 159)
        Me.cbTimeRange2.Name = "cbTimeRange2"
        Me.cbTimeRange2.Size = New System.Drawing.Size(15, 14)
        Me.cbTimeRange2.TabIndex = 28
        Me.cbTimeRange2.UseVisualStyleBackColor = True
        '
        'cbTimeRange1
        '
        Me.cbTimeRange1.AutoSize = True
        Me.cbTimeRange1.Location = New System.Drawing.Point(9, 160)
        Me.cbTimeRange1.Name = "cbTimeRange1"
        Me.cbTimeRange1.Size = New System.Drawing.Size(15, 14)
        Me.cbTimeRange1.TabIndex = 27
        Me.cbTimeRange1.UseVisualStyleBackColor = True
        '
        'cbNoPick
        '
        Me.cbNoPick.AutoSize = True
        Me.cbNoPick.Location = New System.Drawing.Point(7, 110)
        Me.cbNoPick.Name = "cbNoPick"
        Me.cbNoPick.Size = New System.Drawing.Size(126, 17)
        Me.cbNoPick.TabIndex = 26
        Me.cbNoPick.Text = "Do Not Accept Picks"
        Me.cbNoPick.UseVisualStyleBackColor = True
        '
        'buttSaveScreen
        '
        Me.buttSaveScreen.Location = New System.Drawing.Point(304, 194)
        Me.buttSaveScreen.Name = "buttSaveScreen"
        Me.buttSaveScreen.Size = New System.Drawing.Size(112, 47)
        Me.buttSaveScreen.TabIndex = 2
        Me.buttSaveScreen.Text = "Save Changes"
        Me.buttSaveScreen.UseVisualStyleBackColor = True
        '
        'buttAddNew
        '
        Me.buttAddNew.BackColor = System.Drawing.Color.Honeydew
        Me.buttAddNew.Location = New System.Drawing.Point(117, 218)
        Me.buttAddNew.Name = "buttAddNew"
        Me.buttAddNew.Size = New System.Drawing.Size(87, 23)
        Me.buttAddNew.TabIndex = 25
        Me.buttAddNew.Text = "Insert as New"
        Me.buttAddNew.UseCompatibleTextRendering = True
        Me.buttAddNew.UseVisualStyleBackColor = False
        '
        'buttClear
        '
        Me.buttClear.BackColor = System.Drawing.Color.AliceBlue
        Me.buttClear.Location = New System.Drawing.Point(210, 194)
        Me.buttClear.Name = "buttClear"
        Me.buttClear.Size = New System.Drawing.Size(88, 23)
        Me.buttClear.TabIndex = 24
        Me.buttClear.Text = "Clear Screen"
        Me.buttClear.UseCompatibleTextRendering = True
        Me.buttClear.UseVisualStyleBackColor = False
        '
        'buttDelete
        '
        Me.buttDelete.BackColor = System.Drawing.Color.SeaShell
        Me.buttDelete.Location = New System.Drawing.Point(210, 218)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(88, 23)
        Me.buttDelete.TabIndex = 23
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseCompatibleTextRendering = True
        Me.buttDelete.UseVisualStyleBackColor = False
        '
        'buttUpdate
        '
        Me.buttUpdate.BackColor = System.Drawing.Color.Honeydew
        Me.buttUpdate.Enabled = False
        Me.buttUpdate.Location = New System.Drawing.Point(117, 194)
        Me.buttUpdate.Name = "buttUpdate"
        Me.buttUpdate.Size = New System.Drawing.Size(87, 23)
        Me.buttUpdate.TabIndex = 22
        Me.buttUpdate.Text = "Update Entry"
        Me.buttUpdate.UseCompatibleTextRendering = True
        Me.buttUpdate.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(37, 223)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Added Price"
        '
        'txtAddedPrice
        '
        Me.txtAddedPrice.Location = New System.Drawing.Point(6, 220)
        Me.txtAddedPrice.Name = "txtAddedPrice"
        Me.txtAddedPrice.Size = New System.Drawing.Size(29, 20)
        Me.txtAddedPrice.TabIndex = 20
        Me.txtAddedPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(216, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Message"
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(210, 23)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(199, 87)
        Me.txtMessage.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(38, 197)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Added ETA"
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(17, 187)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(379, 4)
        Me.Label8.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(17, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(384, 4)
        Me.Label7.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(18, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(176, 4)
        Me.Label6.TabIndex = 14
        '
        'txtAddedETA
        '
        Me.txtAddedETA.Location = New System.Drawing.Point(7, 194)
        Me.txtAddedETA.Name = "txtAddedETA"
        Me.txtAddedETA.Size = New System.Drawing.Size(29, 20)
        Me.txtAddedETA.TabIndex = 13
        Me.txtAddedETA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(318, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "to"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(108, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "to"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(215, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Do Not accept locksmith calls between"
        '
        'dtpLS_End
        '
        Me.dtpLS_End.CustomFormat = "hh:mm tt"
        Me.dtpLS_End.Enabled = False
        Me.dtpLS_End.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLS_End.Location = New System.Drawing.Point(340, 156)
        Me.dtpLS_End.Name = "dtpLS_End"
        Me.dtpLS_End.ShowUpDown = True
        Me.dtpLS_End.Size = New System.Drawing.Size(76, 20)
        Me.dtpLS_End.TabIndex = 9
        Me.dtpLS_End.Value = New Date(2000, 1, 1, 11, 0, 0, 0)
        '
        'dtpLS_Start
        '
        Me.dtpLS_Start.CustomFormat = "hh:mm tt"
        Me.dtpLS_Start.Enabled = False
        Me.dtpLS_Start.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLS_Start.Location = New System.Drawing.Point(235, 156)
        Me.dtpLS_Start.Name = "dtpLS_Start"
        Me.dtpLS_Start.ShowUpDown = True
        Me.dtpLS_Start.Size = New System.Drawing.Size(76, 20)
        Me.dtpLS_Start.TabIndex = 8
        Me.dtpLS_Start.Value = New Date(2000, 1, 1, 11, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 142)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(202, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Do Not accept public/core calls between"
        '
        'dtpCore_End
        '
        Me.dtpCore_End.CustomFormat = "hh:mm tt"
        Me.dtpCore_End.Enabled = False
        Me.dtpCore_End.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCore_End.Location = New System.Drawing.Point(128, 156)
        Me.dtpCore_End.Name = "dtpCore_End"
        Me.dtpCore_End.ShowUpDown = True
        Me.dtpCore_End.Size = New System.Drawing.Size(76, 20)
        Me.dtpCore_End.TabIndex = 6
        Me.dtpCore_End.Value = New Date(2000, 1, 1, 11, 0, 0, 0)
        '
        'dtpCore_Start
        '
        Me.dtpCore_Start.CustomFormat = "hh:mm tt"
        Me.dtpCore_Start.Enabled = False
        Me.dtpCore_Start.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCore_Start.Location = New System.Drawing.Point(24, 156)
        Me.dtpCore_Start.Name = "dtpCore_Start"
        Me.dtpCore_Start.ShowUpDown = True
        Me.dtpCore_Start.Size = New System.Drawing.Size(76, 20)
        Me.dtpCore_Start.TabIndex = 5
        Me.dtpCore_Start.Value = New Date(2000, 1, 1, 11, 0, 0, 0)
        '
        'cbNoLocksmith
        '
        Me.cbNoLocksmith.AutoSize = True
        Me.cbNoLocksmith.Location = New System.Drawing.Point(7, 94)
        Me.cbNoLocksmith.Name = "cbNoLocksmith"
        Me.cbNoLocksmith.Size = New System.Drawing.Size(148, 17)
        Me.cbNoLocksmith.TabIndex = 4
        Me.cbNoLocksmith.Text = "Do Not Accept Locksmith"
        Me.cbNoLocksmith.UseVisualStyleBackColor = True
        '
        'cbNoCore
        '
        Me.cbNoCore.AutoSize = True
        Me.cbNoCore.Location = New System.Drawing.Point(7, 78)
        Me.cbNoCore.Name = "cbNoCore"
        Me.cbNoCore.Size = New System.Drawing.Size(156, 17)
        Me.cbNoCore.TabIndex = 3
        Me.cbNoCore.Text = "Do Not Accept Public/Core"
        Me.cbNoCore.UseVisualStyleBackColor = True
        '
        'cbNoAccount
        '
        Me.cbNoAccount.AutoSize = True
        Me.cbNoAccount.Location = New System.Drawing.Point(7, 62)
        Me.cbNoAccount.Name = "cbNoAccount"
        Me.cbNoAccount.Size = New System.Drawing.Size(145, 17)
        Me.cbNoAccount.TabIndex = 2
        Me.cbNoAccount.Text = "Do Not Accept Accounts"
        Me.cbNoAccount.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name of Zone"
        '
        'txtNameofZone
        '
        Me.txtNameofZone.Location = New System.Drawing.Point(6, 30)
        Me.txtNameofZone.Name = "txtNameofZone"
        Me.txtNameofZone.Size = New System.Drawing.Size(198, 20)
        Me.txtNameofZone.TabIndex = 0
        '
        'lvZones
        '
        Me.lvZones.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chAccounts, Me.chPublic, Me.chLS, Me.chPick, Me.chAddedETA, Me.chAddedPrice, Me.chMessage, Me.chCoreRange, Me.chLSRange, Me.chTargetLoc, Me.chSubName})
        Me.lvZones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvZones.FullRowSelect = True
        Me.lvZones.Location = New System.Drawing.Point(3, 3)
        Me.lvZones.Name = "lvZones"
        Me.lvZones.Size = New System.Drawing.Size(579, 244)
        Me.lvZones.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvZones.TabIndex = 1
        Me.lvZones.UseCompatibleStateImageBehavior = False
        Me.lvZones.View = System.Windows.Forms.View.Details
        '
        'chName
        '
        Me.chName.Text = "Name"
        Me.chName.Width = 95
        '
        'chAccounts
        '
        Me.chAccounts.Text = "Acc"
        Me.chAccounts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAccounts.Width = 38
        '
        'chPublic
        '
        Me.chPublic.Text = "Pub"
        Me.chPublic.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPublic.Width = 40
        '
        'chLS
        '
        Me.chLS.Text = "LS"
        Me.chLS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chLS.Width = 37
        '
        'chPick
        '
        Me.chPick.Text = "Pick"
        Me.chPick.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPick.Width = 42
        '
        'chAddedETA
        '
        Me.chAddedETA.Text = "+ ETA"
        Me.chAddedETA.Width = 56
        '
        'chAddedPrice
        '
        Me.chAddedPrice.Text = "+ Price"
        Me.chAddedPrice.Width = 59
        '
        'chMessage
        '
        Me.chMessage.Text = "Message"
        Me.chMessage.Width = 227
        '
        'chCoreRange
        '
        Me.chCoreRange.Text = "Core Range"
        '
        'chLSRange
        '
        Me.chLSRange.Text = "LS Range"
        '
        'chTargetLoc
        '
        Me.chTargetLoc.Text = "Target Location"
        '
        'gbMap
        '
        Me.gbMap.Location = New System.Drawing.Point(169, 67)
        Me.gbMap.Name = "gbMap"
        Me.gbMap.Size = New System.Drawing.Size(33, 28)
        Me.gbMap.TabIndex = 2
        Me.gbMap.TabStop = False
        Me.gbMap.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lvZones)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gb)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1029, 716)
        Me.SplitContainer1.SplitterDistance = 252
        Me.SplitContainer1.TabIndex = 3
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1029, 460)
        Me.WebBrowser1.TabIndex = 1
        '
        'frm_Location_Zones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1029, 716)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Location_Zones"
        Me.Text = "Map Zones"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gb.ResumeLayout(False)
        Me.gb.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gb As System.Windows.Forms.GroupBox
    Friend WithEvents cbNoAccount As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNameofZone As System.Windows.Forms.TextBox
    Friend WithEvents cbNoCore As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoLocksmith As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpCore_End As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpCore_Start As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpLS_End As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpLS_Start As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAddedETA As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAddedPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents lvZones As System.Windows.Forms.ListView
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAccounts As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPublic As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLS As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAddedETA As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAddedPrice As System.Windows.Forms.ColumnHeader
    Friend WithEvents chMessage As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents buttUpdate As System.Windows.Forms.Button
    Friend WithEvents chCoreRange As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLSRange As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttClear As System.Windows.Forms.Button
    Friend WithEvents buttAddNew As System.Windows.Forms.Button
    Friend WithEvents buttSaveScreen As System.Windows.Forms.Button
    Friend WithEvents gbMap As System.Windows.Forms.GroupBox
    Friend WithEvents cbNoPick As System.Windows.Forms.CheckBox
    Friend WithEvents chPick As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbTimeRange2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTimeRange1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblTargetLoc As System.Windows.Forms.Label
    Friend WithEvents txtTargetLoc As System.Windows.Forms.TextBox
    Friend WithEvents chTargetLoc As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtSubName As System.Windows.Forms.TextBox
    Friend WithEvents chSubName As System.Windows.Forms.ColumnHeader
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
End Class
