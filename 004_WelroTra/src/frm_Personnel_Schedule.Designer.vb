<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Personnel_Schedule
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Personnel_Schedule))
        Me.lvShiftTitles = New System.Windows.Forms.ListView()
        Me.chShiftTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvZones = New System.Windows.Forms.ListView()
        Me.chZones = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTotalHours = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTotalEmployees = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvSch = New System.Windows.Forms.ListView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pChangeTime = New System.Windows.Forms.Panel()
        Me.cmbSchTitle = New System.Windows.Forms.ComboBox()
        Me.cmbSchZone = New System.Windows.Forms.ComboBox()
        Me.lblSch_Title = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttTimeCancel = New System.Windows.Forms.Button()
        Me.buttTimeSave = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpTimeTo = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpTimeFrom = New System.Windows.Forms.DateTimePicker()
        Me.cmbTitle = New System.Windows.Forms.ComboBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tscmbWeek = New System.Windows.Forms.ToolStripComboBox()
        Me.tscmbLocs = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbuttSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.pChangeTime.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvShiftTitles
        '
        Me.lvShiftTitles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chShiftTitle})
        Me.lvShiftTitles.FullRowSelect = True
        Me.lvShiftTitles.GridLines = True
        Me.lvShiftTitles.Location = New System.Drawing.Point(649, 415)
        Me.lvShiftTitles.Name = "lvShiftTitles"
        Me.lvShiftTitles.Size = New System.Drawing.Size(276, 165)
        Me.lvShiftTitles.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvShiftTitles.TabIndex = 7
        Me.lvShiftTitles.TileSize = New System.Drawing.Size(200, 34)
        Me.lvShiftTitles.UseCompatibleStateImageBehavior = False
        Me.lvShiftTitles.View = System.Windows.Forms.View.Details
        '
        'chShiftTitle
        '
        Me.chShiftTitle.Text = "Shift Titles"
        Me.chShiftTitle.Width = 164
        '
        'lvZones
        '
        Me.lvZones.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chZones, Me.chTotalHours, Me.chTotalEmployees})
        Me.lvZones.FullRowSelect = True
        Me.lvZones.GridLines = True
        Me.lvZones.Location = New System.Drawing.Point(12, 415)
        Me.lvZones.Name = "lvZones"
        Me.lvZones.Size = New System.Drawing.Size(341, 165)
        Me.lvZones.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvZones.TabIndex = 6
        Me.lvZones.TileSize = New System.Drawing.Size(200, 34)
        Me.lvZones.UseCompatibleStateImageBehavior = False
        Me.lvZones.View = System.Windows.Forms.View.Details
        '
        'chZones
        '
        Me.chZones.Text = "Zone"
        Me.chZones.Width = 108
        '
        'chTotalHours
        '
        Me.chTotalHours.Text = "Total Hours"
        Me.chTotalHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTotalHours.Width = 100
        '
        'chTotalEmployees
        '
        Me.chTotalEmployees.Text = "Total Workers"
        Me.chTotalEmployees.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTotalEmployees.Width = 100
        '
        'lvSch
        '
        Me.lvSch.FullRowSelect = True
        Me.lvSch.Location = New System.Drawing.Point(12, 41)
        Me.lvSch.Name = "lvSch"
        Me.lvSch.Size = New System.Drawing.Size(913, 362)
        Me.lvSch.TabIndex = 4
        Me.lvSch.TileSize = New System.Drawing.Size(200, 34)
        Me.lvSch.UseCompatibleStateImageBehavior = False
        Me.lvSch.View = System.Windows.Forms.View.Details
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(786, 400)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Must be on a Monday"
        Me.Label2.Visible = False
        '
        'pChangeTime
        '
        Me.pChangeTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pChangeTime.Controls.Add(Me.cmbSchTitle)
        Me.pChangeTime.Controls.Add(Me.cmbSchZone)
        Me.pChangeTime.Controls.Add(Me.lblSch_Title)
        Me.pChangeTime.Controls.Add(Me.Label5)
        Me.pChangeTime.Controls.Add(Me.buttTimeCancel)
        Me.pChangeTime.Controls.Add(Me.buttTimeSave)
        Me.pChangeTime.Controls.Add(Me.Label4)
        Me.pChangeTime.Controls.Add(Me.dtpTimeTo)
        Me.pChangeTime.Controls.Add(Me.Label3)
        Me.pChangeTime.Controls.Add(Me.dtpTimeFrom)
        Me.pChangeTime.Location = New System.Drawing.Point(359, 415)
        Me.pChangeTime.Name = "pChangeTime"
        Me.pChangeTime.Size = New System.Drawing.Size(283, 165)
        Me.pChangeTime.TabIndex = 42
        Me.pChangeTime.Visible = False
        '
        'cmbSchTitle
        '
        Me.cmbSchTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSchTitle.FormattingEnabled = True
        Me.cmbSchTitle.Location = New System.Drawing.Point(155, 85)
        Me.cmbSchTitle.Name = "cmbSchTitle"
        Me.cmbSchTitle.Size = New System.Drawing.Size(121, 21)
        Me.cmbSchTitle.TabIndex = 18
        '
        'cmbSchZone
        '
        Me.cmbSchZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSchZone.FormattingEnabled = True
        Me.cmbSchZone.Location = New System.Drawing.Point(155, 57)
        Me.cmbSchZone.Name = "cmbSchZone"
        Me.cmbSchZone.Size = New System.Drawing.Size(121, 21)
        Me.cmbSchZone.TabIndex = 17
        '
        'lblSch_Title
        '
        Me.lblSch_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSch_Title.Location = New System.Drawing.Point(4, 0)
        Me.lblSch_Title.Name = "lblSch_Title"
        Me.lblSch_Title.Size = New System.Drawing.Size(278, 35)
        Me.lblSch_Title.TabIndex = 16
        Me.lblSch_Title.Text = "Schedule"
        Me.lblSch_Title.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Time Range"
        '
        'buttTimeCancel
        '
        Me.buttTimeCancel.ForeColor = System.Drawing.Color.Firebrick
        Me.buttTimeCancel.Location = New System.Drawing.Point(136, 131)
        Me.buttTimeCancel.Name = "buttTimeCancel"
        Me.buttTimeCancel.Size = New System.Drawing.Size(55, 21)
        Me.buttTimeCancel.TabIndex = 14
        Me.buttTimeCancel.Text = "Cancel"
        Me.buttTimeCancel.UseVisualStyleBackColor = True
        '
        'buttTimeSave
        '
        Me.buttTimeSave.ForeColor = System.Drawing.Color.DarkGreen
        Me.buttTimeSave.Location = New System.Drawing.Point(75, 131)
        Me.buttTimeSave.Name = "buttTimeSave"
        Me.buttTimeSave.Size = New System.Drawing.Size(55, 21)
        Me.buttTimeSave.TabIndex = 13
        Me.buttTimeSave.Text = "Save"
        Me.buttTimeSave.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(20, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "To"
        '
        'dtpTimeTo
        '
        Me.dtpTimeTo.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTimeTo.Location = New System.Drawing.Point(40, 84)
        Me.dtpTimeTo.Name = "dtpTimeTo"
        Me.dtpTimeTo.ShowUpDown = True
        Me.dtpTimeTo.Size = New System.Drawing.Size(90, 20)
        Me.dtpTimeTo.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "From"
        '
        'dtpTimeFrom
        '
        Me.dtpTimeFrom.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTimeFrom.Location = New System.Drawing.Point(40, 58)
        Me.dtpTimeFrom.Name = "dtpTimeFrom"
        Me.dtpTimeFrom.ShowUpDown = True
        Me.dtpTimeFrom.Size = New System.Drawing.Size(90, 20)
        Me.dtpTimeFrom.TabIndex = 0
        '
        'cmbTitle
        '
        Me.cmbTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTitle.FormattingEnabled = True
        Me.cmbTitle.Items.AddRange(New Object() {"*ALL*", "Tech", "Locksmith"})
        Me.cmbTitle.Location = New System.Drawing.Point(649, 400)
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Size = New System.Drawing.Size(101, 21)
        Me.cmbTitle.TabIndex = 44
        Me.cmbTitle.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripSeparator2, Me.tscmbWeek, Me.tscmbLocs, Me.ToolStripSeparator3, Me.tsbuttSave, Me.ToolStripSeparator4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(937, 25)
        Me.ToolStrip1.TabIndex = 46
        Me.ToolStrip1.Text = "Schedule Options"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintToolStripMenuItem, Me.ExportToExcelToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.clock
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButton1.Text = "Schedule"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'ExportToExcelToolStripMenuItem
        '
        Me.ExportToExcelToolStripMenuItem.Name = "ExportToExcelToolStripMenuItem"
        Me.ExportToExcelToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ExportToExcelToolStripMenuItem.Text = "Export to Excel"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tscmbWeek
        '
        Me.tscmbWeek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscmbWeek.Items.AddRange(New Object() {"Week 1", "Week 2"})
        Me.tscmbWeek.Name = "tscmbWeek"
        Me.tscmbWeek.Size = New System.Drawing.Size(121, 25)
        '
        'tscmbLocs
        '
        Me.tscmbLocs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscmbLocs.Name = "tscmbLocs"
        Me.tscmbLocs.Size = New System.Drawing.Size(140, 25)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'tsbuttSave
        '
        Me.tsbuttSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbuttSave.ForeColor = System.Drawing.Color.ForestGreen
        Me.tsbuttSave.Image = CType(resources.GetObject("tsbuttSave.Image"), System.Drawing.Image)
        Me.tsbuttSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttSave.Name = "tsbuttSave"
        Me.tsbuttSave.Size = New System.Drawing.Size(80, 22)
        Me.tsbuttSave.Text = "Save Changes"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'frm_Personnel_Schedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(937, 592)
        Me.Controls.Add(Me.cmbTitle)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.lvShiftTitles)
        Me.Controls.Add(Me.lvZones)
        Me.Controls.Add(Me.lvSch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.pChangeTime)
        Me.Name = "frm_Personnel_Schedule"
        Me.Text = "Schedule"
        Me.pChangeTime.ResumeLayout(False)
        Me.pChangeTime.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvShiftTitles As ListView
    Friend WithEvents chShiftTitle As ColumnHeader
    Friend WithEvents lvZones As ListView
    Friend WithEvents chZones As ColumnHeader
    Friend WithEvents chTotalHours As ColumnHeader
    Friend WithEvents chTotalEmployees As ColumnHeader
    Friend WithEvents lvSch As ListView
    Friend WithEvents Label2 As Label
    Friend WithEvents pChangeTime As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents dtpTimeFrom As DateTimePicker
    Friend WithEvents buttTimeCancel As Button
    Friend WithEvents buttTimeSave As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents dtpTimeTo As DateTimePicker
    Friend WithEvents cmbTitle As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents lblSch_Title As Label
    Friend WithEvents cmbSchTitle As ComboBox
    Friend WithEvents cmbSchZone As ComboBox
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tscmbWeek As ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As ToolStripDropDownButton
    Friend WithEvents PrintToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExportToExcelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tscmbLocs As ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents tsbuttSave As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
End Class
