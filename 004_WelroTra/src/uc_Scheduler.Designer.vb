<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_Scheduler
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim TimeLineLayout1 As Janus.Windows.TimeLine.TimeLineLayout = New Janus.Windows.TimeLine.TimeLineLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Scheduler))
        Me.TimeLine1x = New Janus.Windows.TimeLine.TimeLine()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttSchedule = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSch_Status = New System.Windows.Forms.TextBox()
        Me.buttFullScreen = New System.Windows.Forms.Button()
        Me.buttLockSch = New System.Windows.Forms.Button()
        Me.lblRange = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.cmbRange = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbDuration = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpSch = New System.Windows.Forms.DateTimePicker()
        Me.Calendar1 = New Janus.Windows.Schedule.Calendar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.buttSelect_Tech = New System.Windows.Forms.Button()
        Me.cmbSlot = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.TimeLine1x, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Calendar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TimeLine1x
        '
        Me.TimeLine1x.AllowEdit = False
        TimeLineLayout1.LayoutString = resources.GetString("TimeLine1x_DesignTimeLayout.LayoutString")
        Me.TimeLine1x.DesignTimeLayout = TimeLineLayout1
        Me.TimeLine1x.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.TimeLine1x.DropDownCalendar.Name = ""
        Me.TimeLine1x.FirstDate = New Date(2014, 10, 17, 0, 0, 0, 0)
        Me.TimeLine1x.ItemsEstimatedBarFormatStyle.BackColor = System.Drawing.Color.LightBlue
        Me.TimeLine1x.ItemSizeMode = Janus.Windows.TimeLine.ItemSizeMode.Fill
        Me.TimeLine1x.ItemToolTip = Janus.Windows.TimeLine.ItemToolTip.DoubleClick
        Me.TimeLine1x.Location = New System.Drawing.Point(0, 137)
        Me.TimeLine1x.MultiSelect = False
        Me.TimeLine1x.Name = "TimeLine1x"
        Me.TimeLine1x.OwnerDrawnArea = Janus.Windows.TimeLine.OwnerDrawnArea.GroupRowBackground Or Janus.Windows.TimeLine.OwnerDrawnArea.GroupCaption Or Janus.Windows.TimeLine.OwnerDrawnArea.ItemBarArea
        Me.TimeLine1x.ShowItemsEstimatedDurationBar = True
        Me.TimeLine1x.Size = New System.Drawing.Size(825, 231)
        Me.TimeLine1x.TabIndex = 0
        Me.TimeLine1x.Text = "TimeLine1"
        Me.TimeLine1x.ThemedAreas = CType(((((Janus.Windows.TimeLine.ThemedArea.Items Or Janus.Windows.TimeLine.ThemedArea.Headers) _
            Or Janus.Windows.TimeLine.ThemedArea.ScrollButtons) _
            Or Janus.Windows.TimeLine.ThemedArea.AppointmentGroup) _
            Or Janus.Windows.TimeLine.ThemedArea.GridLines), Janus.Windows.TimeLine.ThemedArea)
        Me.TimeLine1x.TooltipFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeLine1x.WorkWeek = CType(((((((Janus.Windows.TimeLine.DayOfWeek.Monday Or Janus.Windows.TimeLine.DayOfWeek.Tuesday) _
            Or Janus.Windows.TimeLine.DayOfWeek.Wednesday) _
            Or Janus.Windows.TimeLine.DayOfWeek.Thursday) _
            Or Janus.Windows.TimeLine.DayOfWeek.Friday) _
            Or Janus.Windows.TimeLine.DayOfWeek.Saturday) _
            Or Janus.Windows.TimeLine.DayOfWeek.Sunday), Janus.Windows.TimeLine.DayOfWeek)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.buttSchedule)
        Me.Panel1.Controls.Add(Me.txtSch_Status)
        Me.Panel1.Controls.Add(Me.buttFullScreen)
        Me.Panel1.Controls.Add(Me.buttLockSch)
        Me.Panel1.Controls.Add(Me.lblRange)
        Me.Panel1.Controls.Add(Me.txtNotes)
        Me.Panel1.Controls.Add(Me.cmbRange)
        Me.Panel1.Controls.Add(Me.cmbDuration)
        Me.Panel1.Controls.Add(Me.dtpSch)
        Me.Panel1.Controls.Add(Me.Calendar1)
        Me.Panel1.Controls.Add(Me.buttSelect_Tech)
        Me.Panel1.Controls.Add(Me.cmbSlot)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(825, 137)
        Me.Panel1.TabIndex = 1
        '
        'buttSchedule
        '
        Me.buttSchedule.Location = New System.Drawing.Point(636, 3)
        Me.buttSchedule.Name = "buttSchedule"
        Me.buttSchedule.Size = New System.Drawing.Size(75, 23)
        Me.buttSchedule.TabIndex = 18
        Me.buttSchedule.Text = "Schedule"
        Me.buttSchedule.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(296, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(205, 19)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Schedule Status (1st line of Notes)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtSch_Status
        '
        Me.txtSch_Status.Location = New System.Drawing.Point(292, 70)
        Me.txtSch_Status.MaxLength = 400
        Me.txtSch_Status.Multiline = True
        Me.txtSch_Status.Name = "txtSch_Status"
        Me.txtSch_Status.ReadOnly = True
        Me.txtSch_Status.Size = New System.Drawing.Size(244, 21)
        Me.txtSch_Status.TabIndex = 16
        '
        'buttFullScreen
        '
        Me.buttFullScreen.Location = New System.Drawing.Point(716, 3)
        Me.buttFullScreen.Name = "buttFullScreen"
        Me.buttFullScreen.Size = New System.Drawing.Size(75, 23)
        Me.buttFullScreen.TabIndex = 15
        Me.buttFullScreen.Text = "Full Screen"
        Me.buttFullScreen.UseVisualStyleBackColor = True
        '
        'buttLockSch
        '
        Me.buttLockSch.Location = New System.Drawing.Point(542, 98)
        Me.buttLockSch.Name = "buttLockSch"
        Me.buttLockSch.Size = New System.Drawing.Size(249, 32)
        Me.buttLockSch.TabIndex = 14
        Me.buttLockSch.Text = "Lock Schedule"
        Me.buttLockSch.UseVisualStyleBackColor = True
        '
        'lblRange
        '
        Me.lblRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRange.ForeColor = System.Drawing.Color.DimGray
        Me.lblRange.Location = New System.Drawing.Point(292, 98)
        Me.lblRange.Name = "lblRange"
        Me.lblRange.Size = New System.Drawing.Size(244, 32)
        Me.lblRange.TabIndex = 9
        Me.lblRange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(542, 31)
        Me.txtNotes.MaxLength = 400
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(249, 60)
        Me.txtNotes.TabIndex = 7
        '
        'cmbRange
        '
        Me.cmbRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRange.FormattingEnabled = True
        Me.cmbRange.Items.AddRange(New Object() {"", "30 mins", "45 mins", "1 hour", "1.5 hours", "2 hours"})
        Me.cmbRange.Location = New System.Drawing.Point(165, 70)
        Me.cmbRange.Name = "cmbRange"
        Me.cmbRange.Size = New System.Drawing.Size(121, 21)
        Me.cmbRange.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(170, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 18)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Range Visit"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbDuration
        '
        Me.cmbDuration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDuration.FormattingEnabled = True
        Me.cmbDuration.Items.AddRange(New Object() {"30 mins", "1 hour", "1.5 hours", "2 hours", "2.5 hours", "3 hours", "3.5 hours", "4 hours", "4.5 hours", "5 hours", "5.5 hours", "6 hours", "6.5 hours", "7 hours", "7.5 hours", "8 hours"})
        Me.cmbDuration.Location = New System.Drawing.Point(403, 31)
        Me.cmbDuration.Name = "cmbDuration"
        Me.cmbDuration.Size = New System.Drawing.Size(133, 21)
        Me.cmbDuration.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(408, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 28)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Duration"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(170, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 29)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Customer Scheduled Date && Time"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dtpSch
        '
        Me.dtpSch.CustomFormat = "dddd MMMM, dd     hh:mm tt"
        Me.dtpSch.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSch.Location = New System.Drawing.Point(165, 32)
        Me.dtpSch.Name = "dtpSch"
        Me.dtpSch.Size = New System.Drawing.Size(232, 20)
        Me.dtpSch.TabIndex = 1
        '
        'Calendar1
        '
        Me.Calendar1.Location = New System.Drawing.Point(0, 0)
        Me.Calendar1.Name = "Calendar1"
        Me.Calendar1.Size = New System.Drawing.Size(148, 136)
        Me.Calendar1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(547, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 28)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Schedule Notes"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttSelect_Tech
        '
        Me.buttSelect_Tech.Location = New System.Drawing.Point(165, 109)
        Me.buttSelect_Tech.Name = "buttSelect_Tech"
        Me.buttSelect_Tech.Size = New System.Drawing.Size(121, 23)
        Me.buttSelect_Tech.TabIndex = 19
        Me.buttSelect_Tech.Text = "Select"
        Me.buttSelect_Tech.UseVisualStyleBackColor = True
        Me.buttSelect_Tech.Visible = False
        '
        'cmbSlot
        '
        Me.cmbSlot.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSlot.FormattingEnabled = True
        Me.cmbSlot.Location = New System.Drawing.Point(165, 109)
        Me.cmbSlot.Name = "cmbSlot"
        Me.cmbSlot.Size = New System.Drawing.Size(121, 21)
        Me.cmbSlot.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(170, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 19)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Slot"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'uc_Scheduler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TimeLine1x)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "uc_Scheduler"
        Me.Size = New System.Drawing.Size(825, 368)
        CType(Me.TimeLine1x, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Calendar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimeLine1x As Janus.Windows.TimeLine.TimeLine
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Calendar1 As Janus.Windows.Schedule.Calendar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpSch As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbRange As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbDuration As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblRange As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbSlot As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents buttLockSch As System.Windows.Forms.Button
    Friend WithEvents buttFullScreen As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtSch_Status As System.Windows.Forms.TextBox
    Friend WithEvents buttSchedule As System.Windows.Forms.Button
    Friend WithEvents buttSelect_Tech As System.Windows.Forms.Button

End Class
