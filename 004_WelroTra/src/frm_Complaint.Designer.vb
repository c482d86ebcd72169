<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Complaint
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Complaint))
        Me.txtIncident = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpDescription = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttGetTask = New System.Windows.Forms.Button()
        Me.buttSetInvoice = New System.Windows.Forms.Button()
        Me.gbFollowup = New System.Windows.Forms.GroupBox()
        Me.cbFollowup = New System.Windows.Forms.CheckBox()
        Me.txtFollowupNotes = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblFollowup_len = New System.Windows.Forms.Label()
        Me.lblFollowup_Label = New System.Windows.Forms.Label()
        Me.dtFollowup = New System.Windows.Forms.DateTimePicker()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.buttLookupCollected = New System.Windows.Forms.Button()
        Me.buttDigitalInvoice = New System.Windows.Forms.Button()
        Me.buttLookup_Invoice = New System.Windows.Forms.Button()
        Me.txtTech = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtStatusNotes = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbTechAtFault = New System.Windows.Forms.CheckBox()
        Me.txtRefundedAmt = New System.Windows.Forms.TextBox()
        Me.cbRefunded = New System.Windows.Forms.CheckBox()
        Me.txtTotalDamages = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pbItemLock = New System.Windows.Forms.PictureBox()
        Me.cmbCStatus = New System.Windows.Forms.ComboBox()
        Me.txtContactNumber_Cell = New System.Windows.Forms.TextBox()
        Me.buttCopyNumber_Cell = New System.Windows.Forms.Button()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.txtCustomerName = New System.Windows.Forms.TextBox()
        Me.buttCopyEmail = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.buttTechSelection = New System.Windows.Forms.Button()
        Me.gbVeh = New System.Windows.Forms.GroupBox()
        Me.txtCarMake = New System.Windows.Forms.TextBox()
        Me.txtCarYear = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtCarModel = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbResolved = New System.Windows.Forms.CheckBox()
        Me.txtResolution = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblResolved = New System.Windows.Forms.Label()
        Me.dtResolutionDate = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblResolutionNotes = New System.Windows.Forms.Label()
        Me.lblStatusNotes = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtTask = New System.Windows.Forms.TextBox()
        Me.gxNotes = New Janus.Windows.GridEX.GridEX()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.buttSaveChanges = New System.Windows.Forms.Button()
        Me.buttActions = New System.Windows.Forms.Button()
        Me.tpNote = New System.Windows.Forms.TabPage()
        Me.txtNotes_Selected = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.NewComplaintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompleteAllInvoicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbMA = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbLoc = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.buttPullMonth = New System.Windows.Forms.ToolStripButton()
        Me.tsbuttStart = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbuttEndRange = New System.Windows.Forms.ToolStripButton()
        Me.cmbMonth = New System.Windows.Forms.ToolStripComboBox()
        Me.cmbYear = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.bravebexExportCurrent = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.buttHide = New System.Windows.Forms.Button()
        Me.pMCal = New System.Windows.Forms.Panel()
        Me.lblCal = New System.Windows.Forms.Label()
        Me.buttAccept = New Janus.Windows.EditControls.UIButton()
        Me.buttCancel = New Janus.Windows.EditControls.UIButton()
        Me.mcal = New System.Windows.Forms.MonthCalendar()
        Me.TabControl1.SuspendLayout()
        Me.tpDescription.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbFollowup.SuspendLayout()
        CType(Me.pbItemLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbVeh.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.gxNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.tpNote.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pMCal.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtIncident
        '
        Me.txtIncident.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtIncident.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncident.Location = New System.Drawing.Point(0, 368)
        Me.txtIncident.Multiline = True
        Me.txtIncident.Name = "txtIncident"
        Me.txtIncident.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtIncident.Size = New System.Drawing.Size(516, 123)
        Me.txtIncident.TabIndex = 9
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpDescription)
        Me.TabControl1.Controls.Add(Me.tpNote)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1200, 523)
        Me.TabControl1.TabIndex = 10
        '
        'tpDescription
        '
        Me.tpDescription.Controls.Add(Me.SplitContainer3)
        Me.tpDescription.Location = New System.Drawing.Point(4, 22)
        Me.tpDescription.Name = "tpDescription"
        Me.tpDescription.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDescription.Size = New System.Drawing.Size(1192, 497)
        Me.tpDescription.TabIndex = 0
        Me.tpDescription.Text = "Description of Complaint"
        Me.tpDescription.UseVisualStyleBackColor = True
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.txtIncident)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer3.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.gxNotes)
        Me.SplitContainer3.Panel2.Controls.Add(Me.txtNotes)
        Me.SplitContainer3.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer3.Size = New System.Drawing.Size(1186, 491)
        Me.SplitContainer3.SplitterDistance = 516
        Me.SplitContainer3.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(0, 355)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Incident"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.buttGetTask)
        Me.Panel1.Controls.Add(Me.buttSetInvoice)
        Me.Panel1.Controls.Add(Me.gbFollowup)
        Me.Panel1.Controls.Add(Me.buttLookupCollected)
        Me.Panel1.Controls.Add(Me.buttDigitalInvoice)
        Me.Panel1.Controls.Add(Me.buttLookup_Invoice)
        Me.Panel1.Controls.Add(Me.txtTech)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtStatusNotes)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.cbTechAtFault)
        Me.Panel1.Controls.Add(Me.txtRefundedAmt)
        Me.Panel1.Controls.Add(Me.cbRefunded)
        Me.Panel1.Controls.Add(Me.txtTotalDamages)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.pbItemLock)
        Me.Panel1.Controls.Add(Me.cmbCStatus)
        Me.Panel1.Controls.Add(Me.txtContactNumber_Cell)
        Me.Panel1.Controls.Add(Me.buttCopyNumber_Cell)
        Me.Panel1.Controls.Add(Me.txtEmailAddress)
        Me.Panel1.Controls.Add(Me.txtCustomerName)
        Me.Panel1.Controls.Add(Me.buttCopyEmail)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.buttTechSelection)
        Me.Panel1.Controls.Add(Me.gbVeh)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.lblStatusNotes)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.txtTask)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(516, 355)
        Me.Panel1.TabIndex = 11
        '
        'buttGetTask
        '
        Me.buttGetTask.Image = My.Resources.Resources.lookup
        Me.buttGetTask.Location = New System.Drawing.Point(77, 97)
        Me.buttGetTask.Name = "buttGetTask"
        Me.buttGetTask.Size = New System.Drawing.Size(24, 22)
        Me.buttGetTask.TabIndex = 177
        Me.buttGetTask.UseVisualStyleBackColor = True
        '
        'buttSetInvoice
        '
        Me.buttSetInvoice.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttSetInvoice.Location = New System.Drawing.Point(475, 99)
        Me.buttSetInvoice.Name = "buttSetInvoice"
        Me.buttSetInvoice.Size = New System.Drawing.Size(32, 22)
        Me.buttSetInvoice.TabIndex = 176
        Me.buttSetInvoice.Text = "Set"
        Me.buttSetInvoice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttSetInvoice.UseVisualStyleBackColor = True
        '
        'gbFollowup
        '
        Me.gbFollowup.Controls.Add(Me.cbFollowup)
        Me.gbFollowup.Controls.Add(Me.txtFollowupNotes)
        Me.gbFollowup.Controls.Add(Me.Label17)
        Me.gbFollowup.Controls.Add(Me.lblFollowup_len)
        Me.gbFollowup.Controls.Add(Me.lblFollowup_Label)
        Me.gbFollowup.Controls.Add(Me.dtFollowup)
        Me.gbFollowup.Controls.Add(Me.Label19)
        Me.gbFollowup.ForeColor = System.Drawing.Color.DimGray
        Me.gbFollowup.Location = New System.Drawing.Point(6, 168)
        Me.gbFollowup.Name = "gbFollowup"
        Me.gbFollowup.Size = New System.Drawing.Size(351, 86)
        Me.gbFollowup.TabIndex = 175
        Me.gbFollowup.TabStop = False
        Me.gbFollowup.Text = "Followup"
        '
        'cbFollowup
        '
        Me.cbFollowup.AutoSize = True
        Me.cbFollowup.ForeColor = System.Drawing.Color.DimGray
        Me.cbFollowup.Location = New System.Drawing.Point(6, 18)
        Me.cbFollowup.Name = "cbFollowup"
        Me.cbFollowup.Size = New System.Drawing.Size(109, 17)
        Me.cbFollowup.TabIndex = 151
        Me.cbFollowup.Text = "Followup Needed"
        Me.cbFollowup.UseVisualStyleBackColor = True
        '
        'txtFollowupNotes
        '
        Me.txtFollowupNotes.Location = New System.Drawing.Point(6, 52)
        Me.txtFollowupNotes.MaxLength = 50
        Me.txtFollowupNotes.Name = "txtFollowupNotes"
        Me.txtFollowupNotes.Size = New System.Drawing.Size(336, 20)
        Me.txtFollowupNotes.TabIndex = 140
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(8, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 20)
        Me.Label17.TabIndex = 143
        Me.Label17.Text = "Followup Notes"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblFollowup_len
        '
        Me.lblFollowup_len.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFollowup_len.ForeColor = System.Drawing.Color.DimGray
        Me.lblFollowup_len.Location = New System.Drawing.Point(290, 71)
        Me.lblFollowup_len.Name = "lblFollowup_len"
        Me.lblFollowup_len.Size = New System.Drawing.Size(53, 16)
        Me.lblFollowup_len.TabIndex = 153
        Me.lblFollowup_len.Text = "0/50"
        Me.lblFollowup_len.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFollowup_Label
        '
        Me.lblFollowup_Label.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFollowup_Label.Location = New System.Drawing.Point(142, 29)
        Me.lblFollowup_Label.Name = "lblFollowup_Label"
        Me.lblFollowup_Label.Size = New System.Drawing.Size(200, 20)
        Me.lblFollowup_Label.TabIndex = 152
        Me.lblFollowup_Label.Text = "No Followup"
        Me.lblFollowup_Label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtFollowup
        '
        Me.dtFollowup.CustomFormat = "ddd MM/dd/yyyy hh:mm:ss tt"
        Me.dtFollowup.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFollowup.Location = New System.Drawing.Point(142, 30)
        Me.dtFollowup.Name = "dtFollowup"
        Me.dtFollowup.Size = New System.Drawing.Size(200, 20)
        Me.dtFollowup.TabIndex = 142
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(143, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(93, 20)
        Me.Label19.TabIndex = 144
        Me.Label19.Text = "Alert Date && Time"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttLookupCollected
        '
        Me.buttLookupCollected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttLookupCollected.ForeColor = System.Drawing.Color.DarkGreen
        Me.buttLookupCollected.Location = New System.Drawing.Point(455, 99)
        Me.buttLookupCollected.Name = "buttLookupCollected"
        Me.buttLookupCollected.Size = New System.Drawing.Size(24, 22)
        Me.buttLookupCollected.TabIndex = 174
        Me.buttLookupCollected.Text = "$"
        Me.buttLookupCollected.UseVisualStyleBackColor = True
        '
        'buttDigitalInvoice
        '
        Me.buttDigitalInvoice.Image = My.Resources.Resources.bluelight
        Me.buttDigitalInvoice.Location = New System.Drawing.Point(433, 99)
        Me.buttDigitalInvoice.Name = "buttDigitalInvoice"
        Me.buttDigitalInvoice.Size = New System.Drawing.Size(24, 22)
        Me.buttDigitalInvoice.TabIndex = 173
        Me.buttDigitalInvoice.UseVisualStyleBackColor = True
        '
        'buttLookup_Invoice
        '
        Me.buttLookup_Invoice.Image = My.Resources.Resources.lookup
        Me.buttLookup_Invoice.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttLookup_Invoice.Location = New System.Drawing.Point(363, 99)
        Me.buttLookup_Invoice.Name = "buttLookup_Invoice"
        Me.buttLookup_Invoice.Size = New System.Drawing.Size(72, 22)
        Me.buttLookup_Invoice.TabIndex = 172
        Me.buttLookup_Invoice.Text = "Open Call"
        Me.buttLookup_Invoice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttLookup_Invoice.UseVisualStyleBackColor = True
        '
        'txtTech
        '
        Me.txtTech.Location = New System.Drawing.Point(363, 62)
        Me.txtTech.Name = "txtTech"
        Me.txtTech.Size = New System.Drawing.Size(121, 20)
        Me.txtTech.TabIndex = 158
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(363, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 17)
        Me.Label6.TabIndex = 159
        Me.Label6.Text = "Tech"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(6, 81)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 17)
        Me.Label5.TabIndex = 157
        Me.Label5.Text = "Task"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtStatusNotes
        '
        Me.txtStatusNotes.Location = New System.Drawing.Point(177, 100)
        Me.txtStatusNotes.MaxLength = 50
        Me.txtStatusNotes.Name = "txtStatusNotes"
        Me.txtStatusNotes.Size = New System.Drawing.Size(175, 20)
        Me.txtStatusNotes.TabIndex = 154
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(179, 83)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 17)
        Me.Label13.TabIndex = 155
        Me.Label13.Text = "Status Notes"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cbTechAtFault
        '
        Me.cbTechAtFault.AutoSize = True
        Me.cbTechAtFault.ForeColor = System.Drawing.Color.DimGray
        Me.cbTechAtFault.Location = New System.Drawing.Point(366, 25)
        Me.cbTechAtFault.Name = "cbTechAtFault"
        Me.cbTechAtFault.Size = New System.Drawing.Size(89, 17)
        Me.cbTechAtFault.TabIndex = 153
        Me.cbTechAtFault.Text = "Tech at Fault"
        Me.cbTechAtFault.UseVisualStyleBackColor = True
        '
        'txtRefundedAmt
        '
        Me.txtRefundedAmt.Enabled = False
        Me.txtRefundedAmt.Location = New System.Drawing.Point(240, 146)
        Me.txtRefundedAmt.Name = "txtRefundedAmt"
        Me.txtRefundedAmt.Size = New System.Drawing.Size(112, 20)
        Me.txtRefundedAmt.TabIndex = 148
        '
        'cbRefunded
        '
        Me.cbRefunded.AutoSize = True
        Me.cbRefunded.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbRefunded.ForeColor = System.Drawing.Color.DimGray
        Me.cbRefunded.Location = New System.Drawing.Point(176, 133)
        Me.cbRefunded.Name = "cbRefunded"
        Me.cbRefunded.Size = New System.Drawing.Size(58, 31)
        Me.cbRefunded.TabIndex = 147
        Me.cbRefunded.Text = "Refunded"
        Me.cbRefunded.UseVisualStyleBackColor = True
        '
        'txtTotalDamages
        '
        Me.txtTotalDamages.Location = New System.Drawing.Point(6, 135)
        Me.txtTotalDamages.Name = "txtTotalDamages"
        Me.txtTotalDamages.Size = New System.Drawing.Size(112, 20)
        Me.txtTotalDamages.TabIndex = 145
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(8, 118)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 17)
        Me.Label11.TabIndex = 146
        Me.Label11.Text = "Total Damages"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'pbItemLock
        '
        Me.pbItemLock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbItemLock.Image = My.Resources.Resources.pEdit
        Me.pbItemLock.Location = New System.Drawing.Point(484, 0)
        Me.pbItemLock.Name = "pbItemLock"
        Me.pbItemLock.Size = New System.Drawing.Size(32, 34)
        Me.pbItemLock.TabIndex = 139
        Me.pbItemLock.TabStop = False
        '
        'cmbCStatus
        '
        Me.cmbCStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCStatus.FormattingEnabled = True
        Me.cmbCStatus.Items.AddRange(New Object() {"Dispatched", "Customer Needs Contacted", "Waiting on Customer", "Complaint Pending", "Complaint Completed"})
        Me.cmbCStatus.Location = New System.Drawing.Point(177, 62)
        Me.cmbCStatus.Name = "cmbCStatus"
        Me.cmbCStatus.Size = New System.Drawing.Size(175, 21)
        Me.cmbCStatus.TabIndex = 13
        '
        'txtContactNumber_Cell
        '
        Me.txtContactNumber_Cell.Location = New System.Drawing.Point(6, 61)
        Me.txtContactNumber_Cell.Name = "txtContactNumber_Cell"
        Me.txtContactNumber_Cell.Size = New System.Drawing.Size(139, 20)
        Me.txtContactNumber_Cell.TabIndex = 2
        '
        'buttCopyNumber_Cell
        '
        Me.buttCopyNumber_Cell.Image = My.Resources.Resources.clipboard2
        Me.buttCopyNumber_Cell.Location = New System.Drawing.Point(142, 60)
        Me.buttCopyNumber_Cell.Name = "buttCopyNumber_Cell"
        Me.buttCopyNumber_Cell.Size = New System.Drawing.Size(24, 22)
        Me.buttCopyNumber_Cell.TabIndex = 6
        Me.buttCopyNumber_Cell.UseVisualStyleBackColor = True
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(177, 24)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(155, 20)
        Me.txtEmailAddress.TabIndex = 4
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Location = New System.Drawing.Point(6, 24)
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Size = New System.Drawing.Size(160, 20)
        Me.txtCustomerName.TabIndex = 0
        '
        'buttCopyEmail
        '
        Me.buttCopyEmail.Image = My.Resources.Resources.clipboard2
        Me.buttCopyEmail.Location = New System.Drawing.Point(328, 23)
        Me.buttCopyEmail.Name = "buttCopyEmail"
        Me.buttCopyEmail.Size = New System.Drawing.Size(24, 22)
        Me.buttCopyEmail.TabIndex = 7
        Me.buttCopyEmail.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(6, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Contact Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(9, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Customer Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(180, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Email Address"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(180, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 18)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Status"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttTechSelection
        '
        Me.buttTechSelection.Image = My.Resources.Resources.lookup
        Me.buttTechSelection.Location = New System.Drawing.Point(482, 61)
        Me.buttTechSelection.Name = "buttTechSelection"
        Me.buttTechSelection.Size = New System.Drawing.Size(24, 22)
        Me.buttTechSelection.TabIndex = 166
        Me.buttTechSelection.UseVisualStyleBackColor = True
        '
        'gbVeh
        '
        Me.gbVeh.Controls.Add(Me.txtCarMake)
        Me.gbVeh.Controls.Add(Me.txtCarYear)
        Me.gbVeh.Controls.Add(Me.Label15)
        Me.gbVeh.Controls.Add(Me.txtCarModel)
        Me.gbVeh.Controls.Add(Me.Label14)
        Me.gbVeh.Controls.Add(Me.Label7)
        Me.gbVeh.ForeColor = System.Drawing.Color.DimGray
        Me.gbVeh.Location = New System.Drawing.Point(363, 129)
        Me.gbVeh.Name = "gbVeh"
        Me.gbVeh.Size = New System.Drawing.Size(143, 136)
        Me.gbVeh.TabIndex = 167
        Me.gbVeh.TabStop = False
        Me.gbVeh.Text = "Vehicle"
        '
        'txtCarMake
        '
        Me.txtCarMake.Location = New System.Drawing.Point(15, 26)
        Me.txtCarMake.Name = "txtCarMake"
        Me.txtCarMake.Size = New System.Drawing.Size(112, 20)
        Me.txtCarMake.TabIndex = 160
        '
        'txtCarYear
        '
        Me.txtCarYear.Location = New System.Drawing.Point(15, 110)
        Me.txtCarYear.Name = "txtCarYear"
        Me.txtCarYear.Size = New System.Drawing.Size(112, 20)
        Me.txtCarYear.TabIndex = 162
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(17, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 16)
        Me.Label15.TabIndex = 163
        Me.Label15.Text = "Make"
        '
        'txtCarModel
        '
        Me.txtCarModel.Location = New System.Drawing.Point(15, 68)
        Me.txtCarModel.Name = "txtCarModel"
        Me.txtCarModel.Size = New System.Drawing.Size(112, 20)
        Me.txtCarModel.TabIndex = 161
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(17, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 16)
        Me.Label14.TabIndex = 164
        Me.Label14.Text = "Model"
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(17, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 165
        Me.Label7.Text = "Year"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbResolved)
        Me.GroupBox2.Controls.Add(Me.txtResolution)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.lblResolved)
        Me.GroupBox2.Controls.Add(Me.dtResolutionDate)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lblResolutionNotes)
        Me.GroupBox2.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox2.Location = New System.Drawing.Point(4, 257)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(351, 86)
        Me.GroupBox2.TabIndex = 168
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Resolution"
        '
        'cbResolved
        '
        Me.cbResolved.AutoSize = True
        Me.cbResolved.ForeColor = System.Drawing.Color.DimGray
        Me.cbResolved.Location = New System.Drawing.Point(6, 18)
        Me.cbResolved.Name = "cbResolved"
        Me.cbResolved.Size = New System.Drawing.Size(82, 17)
        Me.cbResolved.TabIndex = 151
        Me.cbResolved.Text = "Is Resolved"
        Me.cbResolved.UseVisualStyleBackColor = True
        '
        'txtResolution
        '
        Me.txtResolution.Location = New System.Drawing.Point(6, 52)
        Me.txtResolution.MaxLength = 50
        Me.txtResolution.Name = "txtResolution"
        Me.txtResolution.Size = New System.Drawing.Size(336, 20)
        Me.txtResolution.TabIndex = 140
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(8, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 20)
        Me.Label9.TabIndex = 143
        Me.Label9.Text = "Resolved Notes"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblResolved
        '
        Me.lblResolved.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResolved.Location = New System.Drawing.Point(142, 29)
        Me.lblResolved.Name = "lblResolved"
        Me.lblResolved.Size = New System.Drawing.Size(200, 20)
        Me.lblResolved.TabIndex = 152
        Me.lblResolved.Text = "Not Resolved"
        Me.lblResolved.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtResolutionDate
        '
        Me.dtResolutionDate.Location = New System.Drawing.Point(142, 30)
        Me.dtResolutionDate.Name = "dtResolutionDate"
        Me.dtResolutionDate.Size = New System.Drawing.Size(200, 20)
        Me.dtResolutionDate.TabIndex = 142
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(143, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 20)
        Me.Label10.TabIndex = 144
        Me.Label10.Text = "Date Resolved"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblResolutionNotes
        '
        Me.lblResolutionNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResolutionNotes.ForeColor = System.Drawing.Color.DimGray
        Me.lblResolutionNotes.Location = New System.Drawing.Point(290, 71)
        Me.lblResolutionNotes.Name = "lblResolutionNotes"
        Me.lblResolutionNotes.Size = New System.Drawing.Size(53, 16)
        Me.lblResolutionNotes.TabIndex = 153
        Me.lblResolutionNotes.Text = "0/50"
        Me.lblResolutionNotes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblStatusNotes
        '
        Me.lblStatusNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusNotes.ForeColor = System.Drawing.Color.DimGray
        Me.lblStatusNotes.Location = New System.Drawing.Point(299, 121)
        Me.lblStatusNotes.Name = "lblStatusNotes"
        Me.lblStatusNotes.Size = New System.Drawing.Size(53, 16)
        Me.lblStatusNotes.TabIndex = 170
        Me.lblStatusNotes.Text = "0/50"
        Me.lblStatusNotes.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(242, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 17)
        Me.Label12.TabIndex = 149
        Me.Label12.Text = "Refunded Amount"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(365, 79)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 20)
        Me.Label16.TabIndex = 171
        Me.Label16.Text = "Invoice"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTask
        '
        Me.txtTask.Location = New System.Drawing.Point(6, 98)
        Me.txtTask.Name = "txtTask"
        Me.txtTask.Size = New System.Drawing.Size(72, 20)
        Me.txtTask.TabIndex = 156
        '
        'gxNotes
        '
        Me.gxNotes.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxNotes.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxNotes.GroupByBoxVisible = False
        Me.gxNotes.Location = New System.Drawing.Point(0, 0)
        Me.gxNotes.Name = "gxNotes"
        Me.gxNotes.Size = New System.Drawing.Size(666, 412)
        Me.gxNotes.TabIndex = 12
        '
        'txtNotes
        '
        Me.txtNotes.BackColor = System.Drawing.Color.Ivory
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(0, 412)
        Me.txtNotes.MaxLength = 2500
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(666, 47)
        Me.txtNotes.TabIndex = 10
        Me.txtNotes.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.buttSaveChanges)
        Me.Panel2.Controls.Add(Me.buttActions)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 459)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(666, 32)
        Me.Panel2.TabIndex = 13
        '
        'buttSaveChanges
        '
        Me.buttSaveChanges.BackColor = System.Drawing.Color.LightYellow
        Me.buttSaveChanges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.buttSaveChanges.Location = New System.Drawing.Point(68, 0)
        Me.buttSaveChanges.Name = "buttSaveChanges"
        Me.buttSaveChanges.Size = New System.Drawing.Size(598, 32)
        Me.buttSaveChanges.TabIndex = 11
        Me.buttSaveChanges.Text = "Add New Note"
        Me.buttSaveChanges.UseVisualStyleBackColor = False
        '
        'buttActions
        '
        Me.buttActions.BackColor = System.Drawing.Color.LightYellow
        Me.buttActions.Dock = System.Windows.Forms.DockStyle.Left
        Me.buttActions.Location = New System.Drawing.Point(0, 0)
        Me.buttActions.Name = "buttActions"
        Me.buttActions.Size = New System.Drawing.Size(68, 32)
        Me.buttActions.TabIndex = 150
        Me.buttActions.Text = "Actions"
        Me.buttActions.UseVisualStyleBackColor = False
        '
        'tpNote
        '
        Me.tpNote.Controls.Add(Me.txtNotes_Selected)
        Me.tpNote.Location = New System.Drawing.Point(4, 22)
        Me.tpNote.Name = "tpNote"
        Me.tpNote.Padding = New System.Windows.Forms.Padding(3)
        Me.tpNote.Size = New System.Drawing.Size(1192, 497)
        Me.tpNote.TabIndex = 2
        Me.tpNote.Text = "Selected Note"
        Me.tpNote.UseVisualStyleBackColor = True
        '
        'txtNotes_Selected
        '
        Me.txtNotes_Selected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes_Selected.Location = New System.Drawing.Point(3, 3)
        Me.txtNotes_Selected.Multiline = True
        Me.txtNotes_Selected.Name = "txtNotes_Selected"
        Me.txtNotes_Selected.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes_Selected.Size = New System.Drawing.Size(1186, 491)
        Me.txtNotes_Selected.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1, Me.ToolStripSeparator2, Me.ToolStripLabel3, Me.cmbMA, Me.ToolStripButton3, Me.ToolStripLabel2, Me.cmbLoc, Me.ToolStripSeparator6, Me.ToolStripButton2, Me.ToolStripSeparator5, Me.buttPullMonth, Me.tsbuttStart, Me.ToolStripLabel1, Me.tsbuttEndRange, Me.cmbMonth, Me.cmbYear, Me.ToolStripSeparator1, Me.ToolStripButton1, Me.ToolStripSeparator3, Me.bravebexExportCurrent, Me.ToolStripSeparator4, Me.ToolStripButton4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1200, 25)
        Me.ToolStrip1.TabIndex = 11
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewComplaintToolStripMenuItem, Me.AdvancedToolStripMenuItem, Me.CloseToolStripMenuItem})
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripDropDownButton1.Text = "Menu"
        '
        'NewComplaintToolStripMenuItem
        '
        Me.NewComplaintToolStripMenuItem.Name = "NewComplaintToolStripMenuItem"
        Me.NewComplaintToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.NewComplaintToolStripMenuItem.Text = "New Complaint"
        '
        'AdvancedToolStripMenuItem
        '
        Me.AdvancedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompleteAllInvoicesToolStripMenuItem})
        Me.AdvancedToolStripMenuItem.Name = "AdvancedToolStripMenuItem"
        Me.AdvancedToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.AdvancedToolStripMenuItem.Text = "Advanced"
        '
        'CompleteAllInvoicesToolStripMenuItem
        '
        Me.CompleteAllInvoicesToolStripMenuItem.Name = "CompleteAllInvoicesToolStripMenuItem"
        Me.CompleteAllInvoicesToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.CompleteAllInvoicesToolStripMenuItem.Text = "Flag all Active Complaints as Completed"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.CloseToolStripMenuItem.Text = "&Close"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(26, 22)
        Me.ToolStripLabel3.Text = "MA"
        '
        'cmbMA
        '
        Me.cmbMA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMA.Name = "cmbMA"
        Me.cmbMA.Size = New System.Drawing.Size(140, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(24, 22)
        Me.ToolStripButton3.Text = "..."
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(53, 22)
        Me.ToolStripLabel2.Text = "Location"
        '
        'cmbLoc
        '
        Me.cmbLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoc.Enabled = False
        Me.cmbLoc.Name = "cmbLoc"
        Me.cmbLoc.Size = New System.Drawing.Size(140, 25)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(144, 22)
        Me.ToolStripButton2.Text = "Pull Active Incidents"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'buttPullMonth
        '
        Me.buttPullMonth.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttPullMonth.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.buttPullMonth.Image = CType(resources.GetObject("buttPullMonth.Image"), System.Drawing.Image)
        Me.buttPullMonth.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttPullMonth.Name = "buttPullMonth"
        Me.buttPullMonth.Size = New System.Drawing.Size(99, 22)
        Me.buttPullMonth.Text = "Pull by Range"
        '
        'tsbuttStart
        '
        Me.tsbuttStart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbuttStart.Image = CType(resources.GetObject("tsbuttStart.Image"), System.Drawing.Image)
        Me.tsbuttStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttStart.Name = "tsbuttStart"
        Me.tsbuttStart.Size = New System.Drawing.Size(71, 22)
        Me.tsbuttStart.Text = "Start Range"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(12, 22)
        Me.ToolStripLabel1.Text = "-"
        '
        'tsbuttEndRange
        '
        Me.tsbuttEndRange.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbuttEndRange.Image = CType(resources.GetObject("tsbuttEndRange.Image"), System.Drawing.Image)
        Me.tsbuttEndRange.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttEndRange.Name = "tsbuttEndRange"
        Me.tsbuttEndRange.Size = New System.Drawing.Size(67, 22)
        Me.tsbuttEndRange.Text = "End Range"
        '
        'cmbMonth
        '
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(121, 25)
        Me.cmbMonth.Visible = False
        '
        'cmbYear
        '
        Me.cmbYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Size = New System.Drawing.Size(75, 25)
        Me.cmbYear.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.excel
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(78, 22)
        Me.ToolStripButton1.Text = "Export All"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'bravebexExportCurrent
        '
        Me.bravebexExportCurrent.Image = My.Resources.Resources.excel
        Me.bravebexExportCurrent.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bravebexExportCurrent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bravebexExportCurrent.Name = "bravebexExportCurrent"
        Me.bravebexExportCurrent.Size = New System.Drawing.Size(95, 22)
        Me.bravebexExportCurrent.Text = "Export Notes"
        Me.bravebexExportCurrent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripButton4.Text = "New Complaint"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gx)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttHide)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1200, 681)
        Me.SplitContainer1.SplitterDistance = 154
        Me.SplitContainer1.TabIndex = 12
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.ImageList = Me.ImageList1
        Me.gx.Location = New System.Drawing.Point(0, 0)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(1200, 154)
        Me.gx.TabIndex = 2
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "ex.png")
        '
        'buttHide
        '
        Me.buttHide.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttHide.Location = New System.Drawing.Point(1142, 0)
        Me.buttHide.Name = "buttHide"
        Me.buttHide.Size = New System.Drawing.Size(49, 19)
        Me.buttHide.TabIndex = 11
        Me.buttHide.Text = "Hide"
        Me.buttHide.UseVisualStyleBackColor = True
        '
        'pMCal
        '
        Me.pMCal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pMCal.Controls.Add(Me.lblCal)
        Me.pMCal.Controls.Add(Me.buttAccept)
        Me.pMCal.Controls.Add(Me.buttCancel)
        Me.pMCal.Controls.Add(Me.mcal)
        Me.pMCal.Location = New System.Drawing.Point(444, 115)
        Me.pMCal.Name = "pMCal"
        Me.pMCal.Size = New System.Drawing.Size(250, 213)
        Me.pMCal.TabIndex = 1
        Me.pMCal.Visible = False
        '
        'lblCal
        '
        Me.lblCal.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCal.Location = New System.Drawing.Point(0, 0)
        Me.lblCal.Name = "lblCal"
        Me.lblCal.Size = New System.Drawing.Size(246, 23)
        Me.lblCal.TabIndex = 97
        Me.lblCal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttAccept
        '
        Me.buttAccept.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAccept.HighlightActiveButton = False
        Me.buttAccept.Location = New System.Drawing.Point(21, 188)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.buttAccept.Office2007CustomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.buttAccept.Size = New System.Drawing.Size(95, 18)
        Me.buttAccept.TabIndex = 96
        Me.buttAccept.Text = "Accept"
        Me.buttAccept.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'buttCancel
        '
        Me.buttCancel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCancel.HighlightActiveButton = False
        Me.buttCancel.Location = New System.Drawing.Point(129, 188)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.buttCancel.Office2007CustomColor = System.Drawing.Color.Red
        Me.buttCancel.Size = New System.Drawing.Size(95, 18)
        Me.buttCancel.TabIndex = 95
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'mcal
        '
        Me.mcal.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.mcal.Location = New System.Drawing.Point(9, 26)
        Me.mcal.MaxSelectionCount = 1
        Me.mcal.Name = "mcal"
        Me.mcal.TabIndex = 0
        '
        'frm_Complaint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 706)
        Me.Controls.Add(Me.pMCal)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frm_Complaint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabControl1.ResumeLayout(False)
        Me.tpDescription.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        Me.SplitContainer3.Panel2.PerformLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbFollowup.ResumeLayout(False)
        Me.gbFollowup.PerformLayout()
        CType(Me.pbItemLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbVeh.ResumeLayout(False)
        Me.gbVeh.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.gxNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.tpNote.ResumeLayout(False)
        Me.tpNote.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pMCal.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtIncident As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpDescription As System.Windows.Forms.TabPage
    Friend WithEvents buttSaveChanges As System.Windows.Forms.Button
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbMA As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbCStatus As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bravebexExportCurrent As System.Windows.Forms.ToolStripButton
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmbMonth As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents buttPullMonth As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbYear As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents gxNotes As Janus.Windows.GridEX.GridEX
    Friend WithEvents tpNote As System.Windows.Forms.TabPage
    Friend WithEvents txtNotes_Selected As System.Windows.Forms.TextBox
    Friend WithEvents tsbuttStart As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbuttEndRange As System.Windows.Forms.ToolStripButton
    Friend WithEvents pMCal As System.Windows.Forms.Panel
    Friend WithEvents mcal As System.Windows.Forms.MonthCalendar
    Friend WithEvents buttCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents buttAccept As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblCal As System.Windows.Forms.Label
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cmbLoc As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents AdvancedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompleteAllInvoicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtContactNumber_Cell As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents buttCopyNumber_Cell As System.Windows.Forms.Button
    Friend WithEvents buttCopyEmail As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents buttHide As System.Windows.Forms.Button
    Friend WithEvents pbItemLock As System.Windows.Forms.PictureBox
    Friend WithEvents txtRefundedAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbRefunded As System.Windows.Forms.CheckBox
    Friend WithEvents txtTotalDamages As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtResolutionDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtResolution As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents buttActions As System.Windows.Forms.Button
    Friend WithEvents lblResolved As System.Windows.Forms.Label
    Friend WithEvents cbResolved As System.Windows.Forms.CheckBox
    Friend WithEvents cbTechAtFault As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtStatusNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtTask As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTech As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NewComplaintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttTechSelection As System.Windows.Forms.Button
    Friend WithEvents gbVeh As System.Windows.Forms.GroupBox
    Friend WithEvents txtCarMake As System.Windows.Forms.TextBox
    Friend WithEvents txtCarYear As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtCarModel As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblResolutionNotes As System.Windows.Forms.Label
    Friend WithEvents lblStatusNotes As System.Windows.Forms.Label
    Friend WithEvents buttDigitalInvoice As System.Windows.Forms.Button
    Friend WithEvents buttLookup_Invoice As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents buttLookupCollected As System.Windows.Forms.Button
    Friend WithEvents gbFollowup As System.Windows.Forms.GroupBox
    Friend WithEvents cbFollowup As System.Windows.Forms.CheckBox
    Friend WithEvents txtFollowupNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents dtFollowup As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblFollowup_len As System.Windows.Forms.Label
    Friend WithEvents lblFollowup_Label As System.Windows.Forms.Label
    Friend WithEvents buttSetInvoice As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents buttGetTask As System.Windows.Forms.Button
End Class
