<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Call_Search_v6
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdLocation = New System.Windows.Forms.ComboBox()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.buttColumns = New System.Windows.Forms.Button()
        Me.rbScanCompleted = New System.Windows.Forms.RadioButton()
        Me.rbScanDispatched = New System.Windows.Forms.RadioButton()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.gxLocs = New Janus.Windows.GridEX.GridEX()
        Me.buttSearch = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttLocation_Add = New System.Windows.Forms.Button()
        Me.buttLocations_Clear = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gxData = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FetchCallByIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gxColumns = New Janus.Windows.GridEX.GridEX()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        CType(Me.gxLocs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.gxColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.cmdLocation)
        Me.Panel1.Controls.Add(Me.lblTotal)
        Me.Panel1.Controls.Add(Me.buttColumns)
        Me.Panel1.Controls.Add(Me.rbScanCompleted)
        Me.Panel1.Controls.Add(Me.rbScanDispatched)
        Me.Panel1.Controls.Add(Me.dtpStart)
        Me.Panel1.Controls.Add(Me.dtpEnd)
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.gxLocs)
        Me.Panel1.Controls.Add(Me.buttSearch)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.buttLocation_Add)
        Me.Panel1.Controls.Add(Me.buttLocations_Clear)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1011, 108)
        Me.Panel1.TabIndex = 0
        '
        'cmdLocation
        '
        Me.cmdLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdLocation.FormattingEnabled = True
        Me.cmdLocation.Location = New System.Drawing.Point(165, 18)
        Me.cmdLocation.Name = "cmdLocation"
        Me.cmdLocation.Size = New System.Drawing.Size(167, 21)
        Me.cmdLocation.TabIndex = 1
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(704, 7)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(204, 19)
        Me.lblTotal.TabIndex = 71
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttColumns
        '
        Me.buttColumns.Location = New System.Drawing.Point(10, 81)
        Me.buttColumns.Name = "buttColumns"
        Me.buttColumns.Size = New System.Drawing.Size(144, 23)
        Me.buttColumns.TabIndex = 69
        Me.buttColumns.Text = "Edit Columns"
        Me.buttColumns.UseVisualStyleBackColor = True
        '
        'rbScanCompleted
        '
        Me.rbScanCompleted.AutoSize = True
        Me.rbScanCompleted.Location = New System.Drawing.Point(431, 80)
        Me.rbScanCompleted.Name = "rbScanCompleted"
        Me.rbScanCompleted.Size = New System.Drawing.Size(126, 17)
        Me.rbScanCompleted.TabIndex = 42
        Me.rbScanCompleted.Text = "Local Completed time"
        Me.rbScanCompleted.UseVisualStyleBackColor = True
        '
        'rbScanDispatched
        '
        Me.rbScanDispatched.AutoSize = True
        Me.rbScanDispatched.Checked = True
        Me.rbScanDispatched.Location = New System.Drawing.Point(431, 63)
        Me.rbScanDispatched.Name = "rbScanDispatched"
        Me.rbScanDispatched.Size = New System.Drawing.Size(130, 17)
        Me.rbScanDispatched.TabIndex = 43
        Me.rbScanDispatched.TabStop = True
        Me.rbScanDispatched.Text = "Local Dispatched time"
        Me.rbScanDispatched.UseVisualStyleBackColor = True
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(425, 19)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtpStart.Size = New System.Drawing.Size(259, 20)
        Me.dtpStart.TabIndex = 7
        Me.dtpStart.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'dtpEnd
        '
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(425, 38)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(259, 20)
        Me.dtpEnd.TabIndex = 8
        Me.dtpEnd.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(699, 42)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(285, 20)
        Me.txtSearch.TabIndex = 0
        '
        'gxLocs
        '
        Me.gxLocs.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxLocs.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxLocs.GroupByBoxVisible = False
        Me.gxLocs.Location = New System.Drawing.Point(165, 38)
        Me.gxLocs.Name = "gxLocs"
        Me.gxLocs.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxLocs.Size = New System.Drawing.Size(167, 60)
        Me.gxLocs.TabIndex = 3
        '
        'buttSearch
        '
        Me.buttSearch.Location = New System.Drawing.Point(10, 3)
        Me.buttSearch.Name = "buttSearch"
        Me.buttSearch.Size = New System.Drawing.Size(144, 75)
        Me.buttSearch.TabIndex = 2
        Me.buttSearch.Text = "Search"
        Me.buttSearch.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(399, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "from"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(410, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "to"
        '
        'buttLocation_Add
        '
        Me.buttLocation_Add.Location = New System.Drawing.Point(330, 39)
        Me.buttLocation_Add.Name = "buttLocation_Add"
        Me.buttLocation_Add.Size = New System.Drawing.Size(54, 39)
        Me.buttLocation_Add.TabIndex = 44
        Me.buttLocation_Add.Text = "Set"
        Me.buttLocation_Add.UseVisualStyleBackColor = True
        '
        'buttLocations_Clear
        '
        Me.buttLocations_Clear.Location = New System.Drawing.Point(330, 75)
        Me.buttLocations_Clear.Name = "buttLocations_Clear"
        Me.buttLocations_Clear.Size = New System.Drawing.Size(54, 23)
        Me.buttLocations_Clear.TabIndex = 45
        Me.buttLocations_Clear.Text = "Clear"
        Me.buttLocations_Clear.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(168, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 18)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Location(s)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(428, -2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(159, 22)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Date Range"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(702, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Search Term(s)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(699, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(259, 39)
        Me.Label6.TabIndex = 70
        Me.Label6.Text = "*Press Enter key to search.  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Term Examples: ""CDU HONDA"", ""Elm Grove St" & _
            """," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """LS New Orleans"""
        '
        'gxData
        '
        Me.gxData.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxData.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxData.GroupByBoxVisible = False
        Me.gxData.Location = New System.Drawing.Point(184, 132)
        Me.gxData.Name = "gxData"
        Me.gxData.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxData.Size = New System.Drawing.Size(827, 435)
        Me.gxData.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1011, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FetchCallByIDToolStripMenuItem, Me.ExportToolStripMenuItem})
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.MenuToolStripMenuItem.Text = "Menu"
        '
        'FetchCallByIDToolStripMenuItem
        '
        Me.FetchCallByIDToolStripMenuItem.Name = "FetchCallByIDToolStripMenuItem"
        Me.FetchCallByIDToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.FetchCallByIDToolStripMenuItem.Text = "Fetch Call By ID"
        '
        'gxColumns
        '
        Me.gxColumns.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxColumns.Dock = System.Windows.Forms.DockStyle.Left
        Me.gxColumns.GroupByBoxVisible = False
        Me.gxColumns.Location = New System.Drawing.Point(0, 132)
        Me.gxColumns.Name = "gxColumns"
        Me.gxColumns.Size = New System.Drawing.Size(184, 435)
        Me.gxColumns.TabIndex = 4
        Me.gxColumns.Visible = False
        Me.gxColumns.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'frm_Call_Search_v6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1011, 567)
        Me.Controls.Add(Me.gxData)
        Me.Controls.Add(Me.gxColumns)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_Call_Search_v6"
        Me.Text = "Keyword Call Search"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.gxLocs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.gxColumns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gxData As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttSearch As System.Windows.Forms.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents gxLocs As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbScanCompleted As System.Windows.Forms.RadioButton
    Friend WithEvents rbScanDispatched As System.Windows.Forms.RadioButton
    Friend WithEvents buttLocation_Add As System.Windows.Forms.Button
    Friend WithEvents buttLocations_Clear As System.Windows.Forms.Button
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttColumns As System.Windows.Forms.Button
    Friend WithEvents gxColumns As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents cmdLocation As System.Windows.Forms.ComboBox
    Friend WithEvents FetchCallByIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
