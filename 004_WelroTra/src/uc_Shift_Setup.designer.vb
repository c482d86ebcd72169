<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Shift_Setup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Shift_Setup))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gxShifts = New Janus.Windows.GridEX.GridEX()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gxWeekView = New Janus.Windows.GridEX.GridEX()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.buttTechAssigned = New System.Windows.Forms.Button()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.cmbDoW_End = New System.Windows.Forms.ComboBox()
        Me.cmbDoW_Start = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.gxZones = New Janus.Windows.GridEX.GridEX()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbDisable = New System.Windows.Forms.CheckBox()
        Me.dtpMonday_End = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dtpMonday_Start = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.pbItemLock = New System.Windows.Forms.PictureBox()
        Me.lvLocs = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttApply_Location = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.buttChangeView = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MondayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TuesdayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WednesdayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThursdayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FridayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaturdayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SundayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblError = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cbActivated = New System.Windows.Forms.CheckBox()
        Me.dtpSchedule_End = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtSchedule_Title = New System.Windows.Forms.TextBox()
        Me.dtpSchedule_Start = New System.Windows.Forms.DateTimePicker()
        Me.pbLockTop = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbRepeat = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me.gxShifts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gxWeekView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxZones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbItemLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.pbLockTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(17, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(169, 24)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "*Daytime, Overnight, etc.."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Shifts"
        '
        'gxShifts
        '
        Me.gxShifts.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxShifts.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxShifts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxShifts.GroupByBoxVisible = False
        Me.gxShifts.Location = New System.Drawing.Point(0, 13)
        Me.gxShifts.Name = "gxShifts"
        Me.gxShifts.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxShifts.Size = New System.Drawing.Size(477, 457)
        Me.gxShifts.TabIndex = 23
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gxWeekView)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gxShifts)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttTechAssigned)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttDelete)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbDoW_End)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbDoW_Start)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.gxZones)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cbDisable)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dtpMonday_End)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dtpMonday_Start)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtTitle)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pbItemLock)
        Me.SplitContainer1.Size = New System.Drawing.Size(863, 470)
        Me.SplitContainer1.SplitterDistance = 477
        Me.SplitContainer1.TabIndex = 26
        '
        'gxWeekView
        '
        Me.gxWeekView.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxWeekView.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxWeekView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxWeekView.GroupByBoxVisible = False
        Me.gxWeekView.Location = New System.Drawing.Point(0, 13)
        Me.gxWeekView.Name = "gxWeekView"
        Me.gxWeekView.Size = New System.Drawing.Size(477, 457)
        Me.gxWeekView.TabIndex = 25
        Me.gxWeekView.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(20, 87)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 13)
        Me.Label13.TabIndex = 47
        Me.Label13.Text = "Tech Assigned"
        '
        'buttTechAssigned
        '
        Me.buttTechAssigned.Location = New System.Drawing.Point(18, 100)
        Me.buttTechAssigned.Name = "buttTechAssigned"
        Me.buttTechAssigned.Size = New System.Drawing.Size(168, 23)
        Me.buttTechAssigned.TabIndex = 46
        Me.buttTechAssigned.UseVisualStyleBackColor = True
        '
        'buttDelete
        '
        Me.buttDelete.Enabled = False
        Me.buttDelete.Location = New System.Drawing.Point(54, 294)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(85, 41)
        Me.buttDelete.TabIndex = 43
        Me.buttDelete.Text = "Delete Selected"
        Me.buttDelete.UseVisualStyleBackColor = True
        '
        'cmbDoW_End
        '
        Me.cmbDoW_End.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoW_End.FormattingEnabled = True
        Me.cmbDoW_End.Items.AddRange(New Object() {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday", "Monday"})
        Me.cmbDoW_End.Location = New System.Drawing.Point(16, 199)
        Me.cmbDoW_End.Name = "cmbDoW_End"
        Me.cmbDoW_End.Size = New System.Drawing.Size(69, 21)
        Me.cmbDoW_End.TabIndex = 41
        '
        'cmbDoW_Start
        '
        Me.cmbDoW_Start.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDoW_Start.FormattingEnabled = True
        Me.cmbDoW_Start.Items.AddRange(New Object() {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday", "Monday"})
        Me.cmbDoW_Start.Location = New System.Drawing.Point(16, 160)
        Me.cmbDoW_Start.Name = "cmbDoW_Start"
        Me.cmbDoW_Start.Size = New System.Drawing.Size(69, 21)
        Me.cmbDoW_Start.TabIndex = 40
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(205, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 13)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Zones Covered"
        '
        'gxZones
        '
        Me.gxZones.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxZones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gxZones.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxZones.GroupByBoxVisible = False
        Me.gxZones.Location = New System.Drawing.Point(202, 34)
        Me.gxZones.Name = "gxZones"
        Me.gxZones.Size = New System.Drawing.Size(170, 433)
        Me.gxZones.TabIndex = 35
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(15, 187)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Shift Ends"
        '
        'cbDisable
        '
        Me.cbDisable.AutoSize = True
        Me.cbDisable.Location = New System.Drawing.Point(18, 238)
        Me.cbDisable.Name = "cbDisable"
        Me.cbDisable.Size = New System.Drawing.Size(85, 17)
        Me.cbDisable.TabIndex = 31
        Me.cbDisable.Text = "Disable Shift"
        Me.cbDisable.UseVisualStyleBackColor = True
        '
        'dtpMonday_End
        '
        Me.dtpMonday_End.CustomFormat = "h:mm tt"
        Me.dtpMonday_End.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonday_End.Location = New System.Drawing.Point(91, 200)
        Me.dtpMonday_End.MaxDate = New Date(2999, 1, 7, 0, 0, 0, 0)
        Me.dtpMonday_End.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.dtpMonday_End.Name = "dtpMonday_End"
        Me.dtpMonday_End.ShowUpDown = True
        Me.dtpMonday_End.Size = New System.Drawing.Size(91, 20)
        Me.dtpMonday_End.TabIndex = 33
        Me.dtpMonday_End.Value = New Date(2001, 1, 1, 0, 0, 0, 0)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(15, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Shift Starts"
        '
        'dtpMonday_Start
        '
        Me.dtpMonday_Start.CustomFormat = "h:mm tt"
        Me.dtpMonday_Start.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMonday_Start.Location = New System.Drawing.Point(91, 160)
        Me.dtpMonday_Start.MaxDate = New Date(2999, 1, 7, 0, 0, 0, 0)
        Me.dtpMonday_Start.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.dtpMonday_Start.Name = "dtpMonday_Start"
        Me.dtpMonday_Start.ShowUpDown = True
        Me.dtpMonday_Start.Size = New System.Drawing.Size(91, 20)
        Me.dtpMonday_Start.TabIndex = 31
        Me.dtpMonday_Start.Value = New Date(2001, 1, 1, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(19, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Title"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(16, 34)
        Me.txtTitle.MaxLength = 50
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(170, 20)
        Me.txtTitle.TabIndex = 26
        '
        'pbItemLock
        '
        Me.pbItemLock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbItemLock.Image = My.Resources.Resources.pEdit
        Me.pbItemLock.Location = New System.Drawing.Point(350, 0)
        Me.pbItemLock.Name = "pbItemLock"
        Me.pbItemLock.Size = New System.Drawing.Size(32, 34)
        Me.pbItemLock.TabIndex = 49
        Me.pbItemLock.TabStop = False
        '
        'lvLocs
        '
        Me.lvLocs.BackColor = System.Drawing.SystemColors.Window
        Me.lvLocs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvLocs.FullRowSelect = True
        Me.lvLocs.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvLocs.HideSelection = False
        Me.lvLocs.Location = New System.Drawing.Point(517, 19)
        Me.lvLocs.Name = "lvLocs"
        Me.lvLocs.Size = New System.Drawing.Size(170, 57)
        Me.lvLocs.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvLocs.TabIndex = 29
        Me.lvLocs.UseCompatibleStateImageBehavior = False
        Me.lvLocs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Location"
        Me.ColumnHeader1.Width = 137
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(520, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Specific Location(s)"
        '
        'buttApply_Location
        '
        Me.buttApply_Location.Location = New System.Drawing.Point(693, 19)
        Me.buttApply_Location.Name = "buttApply_Location"
        Me.buttApply_Location.Size = New System.Drawing.Size(91, 23)
        Me.buttApply_Location.TabIndex = 37
        Me.buttApply_Location.Text = "Add Location"
        Me.buttApply_Location.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(693, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 34)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "*Double click to remove"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(863, 4)
        Me.Label3.TabIndex = 28
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Controls.Add(Me.ToolStrip2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(863, 495)
        Me.Panel1.TabIndex = 29
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator3, Me.buttChangeView, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.ToolStripSeparator2, Me.ToolStripDropDownButton1})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(863, 25)
        Me.ToolStrip2.TabIndex = 0
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackColor = System.Drawing.Color.Honeydew
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripButton1.Text = "&New Shift"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'buttChangeView
        '
        Me.buttChangeView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttChangeView.Image = CType(resources.GetObject("buttChangeView.Image"), System.Drawing.Image)
        Me.buttChangeView.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttChangeView.Name = "buttChangeView"
        Me.buttChangeView.Size = New System.Drawing.Size(68, 22)
        Me.buttChangeView.Text = "Week View"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(194, 22)
        Me.ToolStripLabel1.Text = "Right Click Menu Options Available"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MondayToolStripMenuItem, Me.TuesdayToolStripMenuItem, Me.WednesdayToolStripMenuItem, Me.ThursdayToolStripMenuItem, Me.FridayToolStripMenuItem, Me.SaturdayToolStripMenuItem, Me.SundayToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(115, 22)
        Me.ToolStripDropDownButton1.Text = "Day of Week Filter"
        '
        'MondayToolStripMenuItem
        '
        Me.MondayToolStripMenuItem.Name = "MondayToolStripMenuItem"
        Me.MondayToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.MondayToolStripMenuItem.Text = "Monday"
        '
        'TuesdayToolStripMenuItem
        '
        Me.TuesdayToolStripMenuItem.Name = "TuesdayToolStripMenuItem"
        Me.TuesdayToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.TuesdayToolStripMenuItem.Text = "Tuesday"
        '
        'WednesdayToolStripMenuItem
        '
        Me.WednesdayToolStripMenuItem.Name = "WednesdayToolStripMenuItem"
        Me.WednesdayToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.WednesdayToolStripMenuItem.Text = "Wednesday"
        '
        'ThursdayToolStripMenuItem
        '
        Me.ThursdayToolStripMenuItem.Name = "ThursdayToolStripMenuItem"
        Me.ThursdayToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.ThursdayToolStripMenuItem.Text = "Thursday"
        '
        'FridayToolStripMenuItem
        '
        Me.FridayToolStripMenuItem.Name = "FridayToolStripMenuItem"
        Me.FridayToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.FridayToolStripMenuItem.Text = "Friday"
        '
        'SaturdayToolStripMenuItem
        '
        Me.SaturdayToolStripMenuItem.Name = "SaturdayToolStripMenuItem"
        Me.SaturdayToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.SaturdayToolStripMenuItem.Text = "Saturday"
        '
        'SundayToolStripMenuItem
        '
        Me.SundayToolStripMenuItem.Name = "SundayToolStripMenuItem"
        Me.SundayToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.SundayToolStripMenuItem.Text = "Sunday"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 4)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.lvLocs)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel1.Controls.Add(Me.buttApply_Location)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel2)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Size = New System.Drawing.Size(863, 580)
        Me.SplitContainer2.SplitterDistance = 81
        Me.SplitContainer2.TabIndex = 30
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.lblError)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.cbActivated)
        Me.Panel2.Controls.Add(Me.dtpSchedule_End)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.txtSchedule_Title)
        Me.Panel2.Controls.Add(Me.dtpSchedule_Start)
        Me.Panel2.Controls.Add(Me.pbLockTop)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.cmbRepeat)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Location = New System.Drawing.Point(3, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(860, 78)
        Me.Panel2.TabIndex = 49
        '
        'lblError
        '
        Me.lblError.ForeColor = System.Drawing.Color.Red
        Me.lblError.Location = New System.Drawing.Point(451, 16)
        Me.lblError.Name = "lblError"
        Me.lblError.Size = New System.Drawing.Size(55, 57)
        Me.lblError.TabIndex = 49
        Me.lblError.Text = "Schedule must Start on a Monday"
        Me.lblError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblError.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(246, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 13)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "End Sunday"
        '
        'cbActivated
        '
        Me.cbActivated.AutoSize = True
        Me.cbActivated.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cbActivated.Location = New System.Drawing.Point(183, 29)
        Me.cbActivated.Name = "cbActivated"
        Me.cbActivated.Size = New System.Drawing.Size(56, 31)
        Me.cbActivated.TabIndex = 46
        Me.cbActivated.Text = "Activated"
        Me.cbActivated.UseVisualStyleBackColor = True
        '
        'dtpSchedule_End
        '
        Me.dtpSchedule_End.Enabled = False
        Me.dtpSchedule_End.Location = New System.Drawing.Point(245, 51)
        Me.dtpSchedule_End.Name = "dtpSchedule_End"
        Me.dtpSchedule_End.Size = New System.Drawing.Size(200, 20)
        Me.dtpSchedule_End.TabIndex = 44
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(246, 1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 13)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "Start Monday"
        '
        'txtSchedule_Title
        '
        Me.txtSchedule_Title.Location = New System.Drawing.Point(12, 16)
        Me.txtSchedule_Title.MaxLength = 50
        Me.txtSchedule_Title.Name = "txtSchedule_Title"
        Me.txtSchedule_Title.Size = New System.Drawing.Size(168, 20)
        Me.txtSchedule_Title.TabIndex = 47
        '
        'dtpSchedule_Start
        '
        Me.dtpSchedule_Start.Location = New System.Drawing.Point(245, 15)
        Me.dtpSchedule_Start.Name = "dtpSchedule_Start"
        Me.dtpSchedule_Start.Size = New System.Drawing.Size(200, 20)
        Me.dtpSchedule_Start.TabIndex = 40
        '
        'pbLockTop
        '
        Me.pbLockTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLockTop.Image = My.Resources.Resources.pEdit
        Me.pbLockTop.Location = New System.Drawing.Point(824, 0)
        Me.pbLockTop.Name = "pbLockTop"
        Me.pbLockTop.Size = New System.Drawing.Size(32, 34)
        Me.pbLockTop.TabIndex = 48
        Me.pbLockTop.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(12, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Schedule"
        '
        'cmbRepeat
        '
        Me.cmbRepeat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRepeat.FormattingEnabled = True
        Me.cmbRepeat.Items.AddRange(New Object() {"No Repeat", "Weekly", "Every Other Week", "Every Four Weeks"})
        Me.cmbRepeat.Location = New System.Drawing.Point(12, 52)
        Me.cmbRepeat.Name = "cmbRepeat"
        Me.cmbRepeat.Size = New System.Drawing.Size(165, 21)
        Me.cmbRepeat.TabIndex = 50
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(14, 39)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 13)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "Repeat"
        '
        'uc_Shift_Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer2)
        Me.Controls.Add(Me.Label3)
        Me.Name = "uc_Shift_Setup"
        Me.Size = New System.Drawing.Size(863, 584)
        CType(Me.gxShifts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gxWeekView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxZones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbItemLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pbLockTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gxShifts As Janus.Windows.GridEX.GridEX
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lvLocs As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpMonday_Start As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpMonday_End As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbDisable As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents gxZones As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttApply_Location As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbDoW_End As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDoW_Start As System.Windows.Forms.ComboBox
    Friend WithEvents gxWeekView As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents buttChangeView As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents dtpSchedule_Start As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbActivated As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents dtpSchedule_End As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents buttTechAssigned As System.Windows.Forms.Button
    Friend WithEvents txtSchedule_Title As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pbLockTop As System.Windows.Forms.PictureBox
    Friend WithEvents pbItemLock As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MondayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TuesdayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WednesdayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThursdayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FridayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaturdayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SundayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbRepeat As System.Windows.Forms.ComboBox
End Class
