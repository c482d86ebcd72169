<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Accounting_Payables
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Accounting_Payables))
        Me.lvItems = New System.Windows.Forms.ListView()
        Me.chID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAmtOwed = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAmtPaid = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRecipient = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chReference = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chNotes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chDetail = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.bravebexStart = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.bravebexEnd = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbuttExcel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbuttColor_OverPaid = New System.Windows.Forms.ToolStripButton()
        Me.tsbuttColor_PaidFull = New System.Windows.Forms.ToolStripButton()
        Me.tsbuttColor_NotFullyPaid = New System.Windows.Forms.ToolStripButton()
        Me.tsbuttColor_NotPaid = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.pbEdit_Payments = New System.Windows.Forms.PictureBox()
        Me.pbEdit_Detail = New System.Windows.Forms.PictureBox()
        Me.pbEdit_Notes = New System.Windows.Forms.PictureBox()
        Me.lvPayments = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtInvoiceDetail = New System.Windows.Forms.TextBox()
        Me.pDateChange = New System.Windows.Forms.Panel()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttAccept = New System.Windows.Forms.Button()
        Me.pbClose = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtp_End = New System.Windows.Forms.DateTimePicker()
        Me.dtp_Start = New System.Windows.Forms.DateTimePicker()
        Me.pLocs = New System.Windows.Forms.Panel()
        Me.lvLocations = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.buttClose_Locs = New System.Windows.Forms.Button()
        Me.buttAccept_Locs = New System.Windows.Forms.Button()
        Me.pbClose_Locs = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pChangeDate = New System.Windows.Forms.Panel()
        Me.buttClose_CD = New System.Windows.Forms.Button()
        Me.buttAccept_CD = New System.Windows.Forms.Button()
        Me.pbClose_CD = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtpNewDate = New System.Windows.Forms.DateTimePicker()
        Me.pApplyPayment = New System.Windows.Forms.Panel()
        Me.txtPaidNumber = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPaidAmt = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.buttClose_Paid = New System.Windows.Forms.Button()
        Me.buttAccept_Paid = New System.Windows.Forms.Button()
        Me.pbClose_Paid = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtpPaidDate = New System.Windows.Forms.DateTimePicker()
        Me.pNewPayable = New System.Windows.Forms.Panel()
        Me.txtNewInvoice = New System.Windows.Forms.TextBox()
        Me.txtNewNotes = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtReference = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtRecipient = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtAmtOwed = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dtp_NewPayable = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.buttClose_NewPayable = New System.Windows.Forms.Button()
        Me.buttAccept_Payble = New System.Windows.Forms.Button()
        Me.pbClose_NewPayable = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.pbEdit_Payments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbEdit_Detail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbEdit_Notes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pDateChange.SuspendLayout()
        CType(Me.pbClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pLocs.SuspendLayout()
        CType(Me.pbClose_Locs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pChangeDate.SuspendLayout()
        CType(Me.pbClose_CD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pApplyPayment.SuspendLayout()
        CType(Me.pbClose_Paid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pNewPayable.SuspendLayout()
        CType(Me.pbClose_NewPayable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvItems
        '
        Me.lvItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chID, Me.chDate, Me.chAmtOwed, Me.chAmtPaid, Me.chRecipient, Me.chReference, Me.chNotes, Me.chDetail})
        Me.lvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvItems.FullRowSelect = True
        Me.lvItems.GridLines = True
        Me.lvItems.HideSelection = False
        Me.lvItems.Location = New System.Drawing.Point(0, 0)
        Me.lvItems.Name = "lvItems"
        Me.lvItems.Size = New System.Drawing.Size(529, 558)
        Me.lvItems.TabIndex = 0
        Me.lvItems.UseCompatibleStateImageBehavior = False
        Me.lvItems.View = System.Windows.Forms.View.Details
        '
        'chID
        '
        Me.chID.Text = "ID"
        Me.chID.Width = 0
        '
        'chDate
        '
        Me.chDate.Text = "Date"
        Me.chDate.Width = 74
        '
        'chAmtOwed
        '
        Me.chAmtOwed.Text = "Amount Owed"
        Me.chAmtOwed.Width = 82
        '
        'chAmtPaid
        '
        Me.chAmtPaid.Text = "Amount Paid"
        Me.chAmtPaid.Width = 77
        '
        'chRecipient
        '
        Me.chRecipient.Text = "Recipient"
        Me.chRecipient.Width = 114
        '
        'chReference
        '
        Me.chReference.Text = "Reference"
        Me.chReference.Width = 68
        '
        'chNotes
        '
        Me.chNotes.Text = "Notes"
        Me.chNotes.Width = 142
        '
        'chDetail
        '
        Me.chDetail.Text = "Invoice Details"
        Me.chDetail.Width = 124
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripSeparator1, Me.bravebexStart, Me.ToolStripLabel1, Me.bravebexEnd, Me.ToolStripSeparator2, Me.ToolStripButton3, Me.ToolStripSeparator8, Me.ToolStripButton2, Me.ToolStripSeparator4, Me.tsbuttExcel, Me.ToolStripSeparator5, Me.ToolStripLabel3, Me.ToolStripSeparator7, Me.tsbuttColor_OverPaid, Me.tsbuttColor_PaidFull, Me.tsbuttColor_NotFullyPaid, Me.tsbuttColor_NotPaid, Me.ToolStripSeparator6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(725, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackColor = System.Drawing.Color.Orange
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(91, 22)
        Me.ToolStripButton1.Text = "Select Location"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'bravebexStart
        '
        Me.bravebexStart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bravebexStart.Image = CType(resources.GetObject("bravebexStart.Image"), System.Drawing.Image)
        Me.bravebexStart.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bravebexStart.Name = "bravebexStart"
        Me.bravebexStart.Size = New System.Drawing.Size(23, 22)
        Me.bravebexStart.Text = "-"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(24, 22)
        Me.ToolStripLabel1.Text = " to "
        '
        'bravebexEnd
        '
        Me.bravebexEnd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bravebexEnd.Image = CType(resources.GetObject("bravebexEnd.Image"), System.Drawing.Image)
        Me.bravebexEnd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bravebexEnd.Name = "bravebexEnd"
        Me.bravebexEnd.Size = New System.Drawing.Size(23, 22)
        Me.bravebexEnd.Text = "-"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = My.Resources.Resources.Down_Arrow
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripButton3.Text = "Refresh"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = My.Resources.Resources.confirm
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(120, 22)
        Me.ToolStripButton2.Text = "Add New Payable"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'tsbuttExcel
        '
        Me.tsbuttExcel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbuttExcel.Image = My.Resources.Resources.excel
        Me.tsbuttExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttExcel.Name = "tsbuttExcel"
        Me.tsbuttExcel.Size = New System.Drawing.Size(23, 22)
        Me.tsbuttExcel.Text = "ToolStripButton2"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(58, 22)
        Me.ToolStripLabel3.Text = "Color Key"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'tsbuttColor_OverPaid
        '
        Me.tsbuttColor_OverPaid.BackColor = System.Drawing.Color.PaleGreen
        Me.tsbuttColor_OverPaid.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbuttColor_OverPaid.Image = CType(resources.GetObject("tsbuttColor_OverPaid.Image"), System.Drawing.Image)
        Me.tsbuttColor_OverPaid.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttColor_OverPaid.Name = "tsbuttColor_OverPaid"
        Me.tsbuttColor_OverPaid.Size = New System.Drawing.Size(62, 22)
        Me.tsbuttColor_OverPaid.Text = "Over Paid"
        '
        'tsbuttColor_PaidFull
        '
        Me.tsbuttColor_PaidFull.BackColor = System.Drawing.Color.LightCyan
        Me.tsbuttColor_PaidFull.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbuttColor_PaidFull.Image = CType(resources.GetObject("tsbuttColor_PaidFull.Image"), System.Drawing.Image)
        Me.tsbuttColor_PaidFull.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttColor_PaidFull.Name = "tsbuttColor_PaidFull"
        Me.tsbuttColor_PaidFull.Size = New System.Drawing.Size(56, 22)
        Me.tsbuttColor_PaidFull.Text = "Paid Full"
        '
        'tsbuttColor_NotFullyPaid
        '
        Me.tsbuttColor_NotFullyPaid.BackColor = System.Drawing.Color.Khaki
        Me.tsbuttColor_NotFullyPaid.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbuttColor_NotFullyPaid.Image = CType(resources.GetObject("tsbuttColor_NotFullyPaid.Image"), System.Drawing.Image)
        Me.tsbuttColor_NotFullyPaid.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttColor_NotFullyPaid.Name = "tsbuttColor_NotFullyPaid"
        Me.tsbuttColor_NotFullyPaid.Size = New System.Drawing.Size(85, 22)
        Me.tsbuttColor_NotFullyPaid.Text = "Not Fully Paid"
        '
        'tsbuttColor_NotPaid
        '
        Me.tsbuttColor_NotPaid.BackColor = System.Drawing.SystemColors.Window
        Me.tsbuttColor_NotPaid.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbuttColor_NotPaid.Image = CType(resources.GetObject("tsbuttColor_NotPaid.Image"), System.Drawing.Image)
        Me.tsbuttColor_NotPaid.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttColor_NotPaid.Name = "tsbuttColor_NotPaid"
        Me.tsbuttColor_NotPaid.Size = New System.Drawing.Size(57, 22)
        Me.tsbuttColor_NotPaid.Text = "Not Paid"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'txtNotes
        '
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Location = New System.Drawing.Point(0, 32)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ReadOnly = True
        Me.txtNotes.Size = New System.Drawing.Size(192, 88)
        Me.txtNotes.TabIndex = 2
        '
        'pbEdit_Payments
        '
        Me.pbEdit_Payments.Image = My.Resources.Resources.pEdit
        Me.pbEdit_Payments.Location = New System.Drawing.Point(162, 1)
        Me.pbEdit_Payments.Name = "pbEdit_Payments"
        Me.pbEdit_Payments.Size = New System.Drawing.Size(30, 30)
        Me.pbEdit_Payments.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbEdit_Payments.TabIndex = 9
        Me.pbEdit_Payments.TabStop = False
        '
        'pbEdit_Detail
        '
        Me.pbEdit_Detail.Image = My.Resources.Resources.pEdit
        Me.pbEdit_Detail.Location = New System.Drawing.Point(163, 0)
        Me.pbEdit_Detail.Name = "pbEdit_Detail"
        Me.pbEdit_Detail.Size = New System.Drawing.Size(30, 30)
        Me.pbEdit_Detail.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbEdit_Detail.TabIndex = 8
        Me.pbEdit_Detail.TabStop = False
        '
        'pbEdit_Notes
        '
        Me.pbEdit_Notes.Image = My.Resources.Resources.pEdit
        Me.pbEdit_Notes.Location = New System.Drawing.Point(163, 0)
        Me.pbEdit_Notes.Name = "pbEdit_Notes"
        Me.pbEdit_Notes.Size = New System.Drawing.Size(30, 30)
        Me.pbEdit_Notes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbEdit_Notes.TabIndex = 6
        Me.pbEdit_Notes.TabStop = False
        '
        'lvPayments
        '
        Me.lvPayments.BackColor = System.Drawing.SystemColors.Control
        Me.lvPayments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader11, Me.ColumnHeader3})
        Me.lvPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPayments.FullRowSelect = True
        Me.lvPayments.GridLines = True
        Me.lvPayments.HideSelection = False
        Me.lvPayments.Location = New System.Drawing.Point(0, 33)
        Me.lvPayments.Name = "lvPayments"
        Me.lvPayments.Size = New System.Drawing.Size(192, 263)
        Me.lvPayments.TabIndex = 6
        Me.lvPayments.UseCompatibleStateImageBehavior = False
        Me.lvPayments.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Date"
        Me.ColumnHeader4.Width = 76
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Amount"
        Me.ColumnHeader11.Width = 53
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Check"
        Me.ColumnHeader3.Width = 47
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(192, 33)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Payments"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 32)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Notes"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(192, 32)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Invoice Detail"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtInvoiceDetail
        '
        Me.txtInvoiceDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtInvoiceDetail.Location = New System.Drawing.Point(0, 32)
        Me.txtInvoiceDetail.Multiline = True
        Me.txtInvoiceDetail.Name = "txtInvoiceDetail"
        Me.txtInvoiceDetail.ReadOnly = True
        Me.txtInvoiceDetail.Size = New System.Drawing.Size(192, 106)
        Me.txtInvoiceDetail.TabIndex = 5
        '
        'pDateChange
        '
        Me.pDateChange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pDateChange.Controls.Add(Me.buttCancel)
        Me.pDateChange.Controls.Add(Me.buttAccept)
        Me.pDateChange.Controls.Add(Me.pbClose)
        Me.pDateChange.Controls.Add(Me.Label4)
        Me.pDateChange.Controls.Add(Me.Label3)
        Me.pDateChange.Controls.Add(Me.dtp_End)
        Me.pDateChange.Controls.Add(Me.dtp_Start)
        Me.pDateChange.Location = New System.Drawing.Point(271, 172)
        Me.pDateChange.Name = "pDateChange"
        Me.pDateChange.Size = New System.Drawing.Size(247, 140)
        Me.pDateChange.TabIndex = 4
        Me.pDateChange.Visible = False
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(126, 103)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(75, 23)
        Me.buttCancel.TabIndex = 4
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttAccept
        '
        Me.buttAccept.Location = New System.Drawing.Point(28, 103)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(75, 23)
        Me.buttAccept.TabIndex = 4
        Me.buttAccept.Text = "Accept"
        Me.buttAccept.UseVisualStyleBackColor = True
        '
        'pbClose
        '
        Me.pbClose.Image = My.Resources.Resources.x
        Me.pbClose.Location = New System.Drawing.Point(227, 0)
        Me.pbClose.Name = "pbClose"
        Me.pbClose.Size = New System.Drawing.Size(19, 19)
        Me.pbClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbClose.TabIndex = 3
        Me.pbClose.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(-1, -1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(247, 21)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Change Date Range"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(96, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "to"
        '
        'dtp_End
        '
        Me.dtp_End.Location = New System.Drawing.Point(18, 72)
        Me.dtp_End.Name = "dtp_End"
        Me.dtp_End.Size = New System.Drawing.Size(200, 20)
        Me.dtp_End.TabIndex = 0
        '
        'dtp_Start
        '
        Me.dtp_Start.Location = New System.Drawing.Point(18, 33)
        Me.dtp_Start.Name = "dtp_Start"
        Me.dtp_Start.Size = New System.Drawing.Size(200, 20)
        Me.dtp_Start.TabIndex = 0
        '
        'pLocs
        '
        Me.pLocs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pLocs.Controls.Add(Me.lvLocations)
        Me.pLocs.Controls.Add(Me.buttClose_Locs)
        Me.pLocs.Controls.Add(Me.buttAccept_Locs)
        Me.pLocs.Controls.Add(Me.pbClose_Locs)
        Me.pLocs.Controls.Add(Me.Label5)
        Me.pLocs.Location = New System.Drawing.Point(267, 122)
        Me.pLocs.Name = "pLocs"
        Me.pLocs.Size = New System.Drawing.Size(247, 323)
        Me.pLocs.TabIndex = 5
        Me.pLocs.Visible = False
        '
        'lvLocations
        '
        Me.lvLocations.CheckBoxes = True
        Me.lvLocations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvLocations.FullRowSelect = True
        Me.lvLocations.GridLines = True
        Me.lvLocations.HideSelection = False
        Me.lvLocations.Location = New System.Drawing.Point(6, 27)
        Me.lvLocations.Name = "lvLocations"
        Me.lvLocations.Size = New System.Drawing.Size(236, 262)
        Me.lvLocations.TabIndex = 5
        Me.lvLocations.UseCompatibleStateImageBehavior = False
        Me.lvLocations.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Location"
        Me.ColumnHeader1.Width = 204
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ID"
        Me.ColumnHeader2.Width = 0
        '
        'buttClose_Locs
        '
        Me.buttClose_Locs.Location = New System.Drawing.Point(147, 295)
        Me.buttClose_Locs.Name = "buttClose_Locs"
        Me.buttClose_Locs.Size = New System.Drawing.Size(75, 23)
        Me.buttClose_Locs.TabIndex = 4
        Me.buttClose_Locs.Text = "Cancel"
        Me.buttClose_Locs.UseVisualStyleBackColor = True
        '
        'buttAccept_Locs
        '
        Me.buttAccept_Locs.Location = New System.Drawing.Point(21, 295)
        Me.buttAccept_Locs.Name = "buttAccept_Locs"
        Me.buttAccept_Locs.Size = New System.Drawing.Size(75, 23)
        Me.buttAccept_Locs.TabIndex = 4
        Me.buttAccept_Locs.Text = "Accept"
        Me.buttAccept_Locs.UseVisualStyleBackColor = True
        '
        'pbClose_Locs
        '
        Me.pbClose_Locs.Image = My.Resources.Resources.x
        Me.pbClose_Locs.Location = New System.Drawing.Point(227, 0)
        Me.pbClose_Locs.Name = "pbClose_Locs"
        Me.pbClose_Locs.Size = New System.Drawing.Size(19, 19)
        Me.pbClose_Locs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbClose_Locs.TabIndex = 3
        Me.pbClose_Locs.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(-1, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(247, 21)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Change Locations"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pChangeDate
        '
        Me.pChangeDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pChangeDate.Controls.Add(Me.buttClose_CD)
        Me.pChangeDate.Controls.Add(Me.buttAccept_CD)
        Me.pChangeDate.Controls.Add(Me.pbClose_CD)
        Me.pChangeDate.Controls.Add(Me.Label7)
        Me.pChangeDate.Controls.Add(Me.dtpNewDate)
        Me.pChangeDate.Location = New System.Drawing.Point(243, 196)
        Me.pChangeDate.Name = "pChangeDate"
        Me.pChangeDate.Size = New System.Drawing.Size(247, 103)
        Me.pChangeDate.TabIndex = 6
        Me.pChangeDate.Visible = False
        '
        'buttClose_CD
        '
        Me.buttClose_CD.Location = New System.Drawing.Point(125, 62)
        Me.buttClose_CD.Name = "buttClose_CD"
        Me.buttClose_CD.Size = New System.Drawing.Size(75, 23)
        Me.buttClose_CD.TabIndex = 4
        Me.buttClose_CD.Text = "Cancel"
        Me.buttClose_CD.UseVisualStyleBackColor = True
        '
        'buttAccept_CD
        '
        Me.buttAccept_CD.Location = New System.Drawing.Point(27, 62)
        Me.buttAccept_CD.Name = "buttAccept_CD"
        Me.buttAccept_CD.Size = New System.Drawing.Size(75, 23)
        Me.buttAccept_CD.TabIndex = 4
        Me.buttAccept_CD.Text = "Accept"
        Me.buttAccept_CD.UseVisualStyleBackColor = True
        '
        'pbClose_CD
        '
        Me.pbClose_CD.Image = My.Resources.Resources.x
        Me.pbClose_CD.Location = New System.Drawing.Point(227, 0)
        Me.pbClose_CD.Name = "pbClose_CD"
        Me.pbClose_CD.Size = New System.Drawing.Size(19, 19)
        Me.pbClose_CD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbClose_CD.TabIndex = 3
        Me.pbClose_CD.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(-1, -1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(247, 21)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Change Date"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpNewDate
        '
        Me.dtpNewDate.Location = New System.Drawing.Point(18, 33)
        Me.dtpNewDate.Name = "dtpNewDate"
        Me.dtpNewDate.Size = New System.Drawing.Size(200, 20)
        Me.dtpNewDate.TabIndex = 0
        '
        'pApplyPayment
        '
        Me.pApplyPayment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pApplyPayment.Controls.Add(Me.txtPaidNumber)
        Me.pApplyPayment.Controls.Add(Me.Label11)
        Me.pApplyPayment.Controls.Add(Me.txtPaidAmt)
        Me.pApplyPayment.Controls.Add(Me.Label10)
        Me.pApplyPayment.Controls.Add(Me.Label9)
        Me.pApplyPayment.Controls.Add(Me.buttClose_Paid)
        Me.pApplyPayment.Controls.Add(Me.buttAccept_Paid)
        Me.pApplyPayment.Controls.Add(Me.pbClose_Paid)
        Me.pApplyPayment.Controls.Add(Me.Label8)
        Me.pApplyPayment.Controls.Add(Me.dtpPaidDate)
        Me.pApplyPayment.Location = New System.Drawing.Point(280, 185)
        Me.pApplyPayment.Name = "pApplyPayment"
        Me.pApplyPayment.Size = New System.Drawing.Size(247, 148)
        Me.pApplyPayment.TabIndex = 7
        Me.pApplyPayment.Visible = False
        '
        'txtPaidNumber
        '
        Me.txtPaidNumber.Location = New System.Drawing.Point(100, 90)
        Me.txtPaidNumber.Name = "txtPaidNumber"
        Me.txtPaidNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtPaidNumber.TabIndex = 8
        Me.txtPaidNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Check Number"
        '
        'txtPaidAmt
        '
        Me.txtPaidAmt.Location = New System.Drawing.Point(100, 71)
        Me.txtPaidAmt.Name = "txtPaidAmt"
        Me.txtPaidAmt.Size = New System.Drawing.Size(100, 20)
        Me.txtPaidAmt.TabIndex = 6
        Me.txtPaidAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(26, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Date Paid"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(27, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Amount Paid"
        '
        'buttClose_Paid
        '
        Me.buttClose_Paid.Location = New System.Drawing.Point(126, 119)
        Me.buttClose_Paid.Name = "buttClose_Paid"
        Me.buttClose_Paid.Size = New System.Drawing.Size(75, 23)
        Me.buttClose_Paid.TabIndex = 4
        Me.buttClose_Paid.Text = "Cancel"
        Me.buttClose_Paid.UseVisualStyleBackColor = True
        '
        'buttAccept_Paid
        '
        Me.buttAccept_Paid.Location = New System.Drawing.Point(28, 119)
        Me.buttAccept_Paid.Name = "buttAccept_Paid"
        Me.buttAccept_Paid.Size = New System.Drawing.Size(75, 23)
        Me.buttAccept_Paid.TabIndex = 4
        Me.buttAccept_Paid.Text = "Accept"
        Me.buttAccept_Paid.UseVisualStyleBackColor = True
        '
        'pbClose_Paid
        '
        Me.pbClose_Paid.Image = My.Resources.Resources.x
        Me.pbClose_Paid.Location = New System.Drawing.Point(227, 0)
        Me.pbClose_Paid.Name = "pbClose_Paid"
        Me.pbClose_Paid.Size = New System.Drawing.Size(19, 19)
        Me.pbClose_Paid.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbClose_Paid.TabIndex = 3
        Me.pbClose_Paid.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(-1, -1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(247, 21)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Apply Payment"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dtpPaidDate
        '
        Me.dtpPaidDate.Location = New System.Drawing.Point(19, 39)
        Me.dtpPaidDate.Name = "dtpPaidDate"
        Me.dtpPaidDate.Size = New System.Drawing.Size(200, 20)
        Me.dtpPaidDate.TabIndex = 0
        '
        'pNewPayable
        '
        Me.pNewPayable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pNewPayable.Controls.Add(Me.txtNewInvoice)
        Me.pNewPayable.Controls.Add(Me.txtNewNotes)
        Me.pNewPayable.Controls.Add(Me.Label19)
        Me.pNewPayable.Controls.Add(Me.txtReference)
        Me.pNewPayable.Controls.Add(Me.Label18)
        Me.pNewPayable.Controls.Add(Me.txtRecipient)
        Me.pNewPayable.Controls.Add(Me.Label17)
        Me.pNewPayable.Controls.Add(Me.txtAmtOwed)
        Me.pNewPayable.Controls.Add(Me.Label16)
        Me.pNewPayable.Controls.Add(Me.dtp_NewPayable)
        Me.pNewPayable.Controls.Add(Me.Label15)
        Me.pNewPayable.Controls.Add(Me.Label14)
        Me.pNewPayable.Controls.Add(Me.Label13)
        Me.pNewPayable.Controls.Add(Me.cmbLocation)
        Me.pNewPayable.Controls.Add(Me.buttClose_NewPayable)
        Me.pNewPayable.Controls.Add(Me.buttAccept_Payble)
        Me.pNewPayable.Controls.Add(Me.pbClose_NewPayable)
        Me.pNewPayable.Controls.Add(Me.Label12)
        Me.pNewPayable.Location = New System.Drawing.Point(197, 89)
        Me.pNewPayable.Name = "pNewPayable"
        Me.pNewPayable.Size = New System.Drawing.Size(303, 399)
        Me.pNewPayable.TabIndex = 8
        Me.pNewPayable.Visible = False
        '
        'txtNewInvoice
        '
        Me.txtNewInvoice.Location = New System.Drawing.Point(85, 238)
        Me.txtNewInvoice.Multiline = True
        Me.txtNewInvoice.Name = "txtNewInvoice"
        Me.txtNewInvoice.Size = New System.Drawing.Size(172, 107)
        Me.txtNewInvoice.TabIndex = 6
        '
        'txtNewNotes
        '
        Me.txtNewNotes.Location = New System.Drawing.Point(85, 132)
        Me.txtNewNotes.Multiline = True
        Me.txtNewNotes.Name = "txtNewNotes"
        Me.txtNewNotes.Size = New System.Drawing.Size(172, 107)
        Me.txtNewNotes.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 244)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 13)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Invoice Details"
        '
        'txtReference
        '
        Me.txtReference.Location = New System.Drawing.Point(85, 113)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(172, 20)
        Me.txtReference.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(44, 136)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Notes"
        '
        'txtRecipient
        '
        Me.txtRecipient.Location = New System.Drawing.Point(85, 94)
        Me.txtRecipient.Name = "txtRecipient"
        Me.txtRecipient.Size = New System.Drawing.Size(172, 20)
        Me.txtRecipient.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(25, 114)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Reference"
        '
        'txtAmtOwed
        '
        Me.txtAmtOwed.Location = New System.Drawing.Point(85, 75)
        Me.txtAmtOwed.Name = "txtAmtOwed"
        Me.txtAmtOwed.Size = New System.Drawing.Size(100, 20)
        Me.txtAmtOwed.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(28, 97)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Recipient"
        '
        'dtp_NewPayable
        '
        Me.dtp_NewPayable.Location = New System.Drawing.Point(85, 56)
        Me.dtp_NewPayable.Name = "dtp_NewPayable"
        Me.dtp_NewPayable.Size = New System.Drawing.Size(200, 20)
        Me.dtp_NewPayable.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Amount Owed"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(49, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Date"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(34, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Location"
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(85, 36)
        Me.cmbLocation.MaxDropDownItems = 20
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(172, 21)
        Me.cmbLocation.TabIndex = 0
        '
        'buttClose_NewPayable
        '
        Me.buttClose_NewPayable.Location = New System.Drawing.Point(189, 361)
        Me.buttClose_NewPayable.Name = "buttClose_NewPayable"
        Me.buttClose_NewPayable.Size = New System.Drawing.Size(75, 23)
        Me.buttClose_NewPayable.TabIndex = 8
        Me.buttClose_NewPayable.Text = "Cancel"
        Me.buttClose_NewPayable.UseVisualStyleBackColor = True
        '
        'buttAccept_Payble
        '
        Me.buttAccept_Payble.Location = New System.Drawing.Point(45, 361)
        Me.buttAccept_Payble.Name = "buttAccept_Payble"
        Me.buttAccept_Payble.Size = New System.Drawing.Size(75, 23)
        Me.buttAccept_Payble.TabIndex = 7
        Me.buttAccept_Payble.Text = "Accept"
        Me.buttAccept_Payble.UseVisualStyleBackColor = True
        '
        'pbClose_NewPayable
        '
        Me.pbClose_NewPayable.Image = My.Resources.Resources.x
        Me.pbClose_NewPayable.Location = New System.Drawing.Point(282, 0)
        Me.pbClose_NewPayable.Name = "pbClose_NewPayable"
        Me.pbClose_NewPayable.Size = New System.Drawing.Size(19, 19)
        Me.pbClose_NewPayable.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbClose_NewPayable.TabIndex = 3
        Me.pbClose_NewPayable.TabStop = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(-1, -1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(303, 21)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "New Payable"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.lvItems)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(725, 558)
        Me.SplitContainer1.SplitterDistance = 529
        Me.SplitContainer1.TabIndex = 9
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.pbEdit_Payments)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lvPayments)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label6)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer2.Size = New System.Drawing.Size(192, 558)
        Me.SplitContainer2.SplitterDistance = 296
        Me.SplitContainer2.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pbEdit_Detail)
        Me.Panel3.Controls.Add(Me.txtInvoiceDetail)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 120)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(192, 138)
        Me.Panel3.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pbEdit_Notes)
        Me.Panel2.Controls.Add(Me.txtNotes)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(192, 120)
        Me.Panel2.TabIndex = 3
        '
        'frm_Accounting_Payables
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 583)
        Me.Controls.Add(Me.pNewPayable)
        Me.Controls.Add(Me.pApplyPayment)
        Me.Controls.Add(Me.pChangeDate)
        Me.Controls.Add(Me.pLocs)
        Me.Controls.Add(Me.pDateChange)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frm_Accounting_Payables"
        Me.Text = "Account Payables"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.pbEdit_Payments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbEdit_Detail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbEdit_Notes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pDateChange.ResumeLayout(False)
        Me.pDateChange.PerformLayout()
        CType(Me.pbClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pLocs.ResumeLayout(False)
        Me.pLocs.PerformLayout()
        CType(Me.pbClose_Locs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pChangeDate.ResumeLayout(False)
        Me.pChangeDate.PerformLayout()
        CType(Me.pbClose_CD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pApplyPayment.ResumeLayout(False)
        Me.pApplyPayment.PerformLayout()
        CType(Me.pbClose_Paid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pNewPayable.ResumeLayout(False)
        Me.pNewPayable.PerformLayout()
        CType(Me.pbClose_NewPayable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lvItems As ListView
    Friend WithEvents chID As ColumnHeader
    Friend WithEvents chDate As ColumnHeader
    Friend WithEvents chAmtOwed As ColumnHeader
    Friend WithEvents chAmtPaid As ColumnHeader
    Friend WithEvents chRecipient As ColumnHeader
    Friend WithEvents chReference As ColumnHeader
    Friend WithEvents chNotes As ColumnHeader
    Friend WithEvents chDetail As ColumnHeader
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents bravebexStart As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents bravebexEnd As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripButton3 As ToolStripButton
    Friend WithEvents txtNotes As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtInvoiceDetail As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents pDateChange As Panel
    Friend WithEvents pbClose As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents dtp_End As DateTimePicker
    Friend WithEvents dtp_Start As DateTimePicker
    Friend WithEvents buttCancel As Button
    Friend WithEvents buttAccept As Button
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents pLocs As Panel
    Friend WithEvents buttClose_Locs As Button
    Friend WithEvents buttAccept_Locs As Button
    Friend WithEvents pbClose_Locs As PictureBox
    Friend WithEvents Label5 As Label
    Friend WithEvents lvLocations As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents lvPayments As ListView
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader11 As ColumnHeader
    Friend WithEvents Label6 As Label
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents pbEdit_Detail As PictureBox
    Friend WithEvents pbEdit_Notes As PictureBox
    Friend WithEvents pChangeDate As Panel
    Friend WithEvents buttClose_CD As Button
    Friend WithEvents buttAccept_CD As Button
    Friend WithEvents pbClose_CD As PictureBox
    Friend WithEvents Label7 As Label
    Friend WithEvents dtpNewDate As DateTimePicker
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents pApplyPayment As Panel
    Friend WithEvents txtPaidNumber As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtPaidAmt As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents buttClose_Paid As Button
    Friend WithEvents buttAccept_Paid As Button
    Friend WithEvents pbClose_Paid As PictureBox
    Friend WithEvents Label8 As Label
    Friend WithEvents dtpPaidDate As DateTimePicker
    Friend WithEvents tsbuttExcel As ToolStripButton
    Friend WithEvents pbEdit_Payments As PictureBox
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As ToolStripLabel
    Friend WithEvents tsbuttColor_OverPaid As ToolStripButton
    Friend WithEvents tsbuttColor_PaidFull As ToolStripButton
    Friend WithEvents tsbuttColor_NotPaid As ToolStripButton
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents tsbuttColor_NotFullyPaid As ToolStripButton
    Friend WithEvents pNewPayable As Panel
    Friend WithEvents buttClose_NewPayable As Button
    Friend WithEvents buttAccept_Payble As Button
    Friend WithEvents pbClose_NewPayable As PictureBox
    Friend WithEvents Label12 As Label
    Friend WithEvents cmbLocation As ComboBox
    Friend WithEvents dtp_NewPayable As DateTimePicker
    Friend WithEvents Label13 As Label
    Friend WithEvents txtAmtOwed As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents txtNewInvoice As TextBox
    Friend WithEvents txtNewNotes As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txtReference As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txtRecipient As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
End Class
