Partial Class frm_Inventory
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Inventory))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.buttMA = New System.Windows.Forms.ToolStripButton()
        Me.buttPricing = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManagePartGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.buttRefresh = New System.Windows.Forms.ToolStripButton()
        Me.gxVehicles = New Janus.Windows.GridEX.GridEX()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpActive_Parts = New System.Windows.Forms.TabPage()
        Me.tcParts = New System.Windows.Forms.TabControl()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbFocus = New System.Windows.Forms.ToolStripComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.tpUsed = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gxUsed_Vehs = New Janus.Windows.GridEX.GridEX()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.scOrders = New System.Windows.Forms.SplitContainer()
        Me.gxUsed = New Janus.Windows.GridEX.GridEX()
        Me.gxOrder_Temp = New Janus.Windows.GridEX.GridEX()
        Me.pNewOrder = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.buttUsed_Order__Cancel = New System.Windows.Forms.Button()
        Me.buttUsed_Order__Create = New System.Windows.Forms.Button()
        Me.txtSupplier_Billing_Instructions = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSupplier__Notes = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbSupplier = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPO = New System.Windows.Forms.TextBox()
        Me.buttNewSupplier_FromOrder = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.buttSupplier__Update_Notes = New System.Windows.Forms.Button()
        Me.buttSupplier__Update_BillingInstructions = New System.Windows.Forms.Button()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbUsed_Vehicles = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cmbPart_Group = New System.Windows.Forms.ToolStripComboBox()
        Me.dropdownbuttCreateOrder = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.buttNewOrder = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.buttNew_Orders_Confirm = New System.Windows.Forms.ToolStripButton()
        Me.buttNew_Orders_Cancel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.DeleteAllUsedPartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.buttRefresh_Used = New System.Windows.Forms.ToolStripButton()
        Me.tpOrders = New System.Windows.Forms.TabPage()
        Me.gxOrders = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.PullActiveOrdersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PullCompletedOrdersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.gxSuppliers = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pbAP = New System.Windows.Forms.ProgressBar()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.gxVehicles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tpActive_Parts.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tpUsed.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.gxUsed_Vehs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.scOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scOrders.Panel1.SuspendLayout()
        Me.scOrders.Panel2.SuspendLayout()
        Me.scOrders.SuspendLayout()
        CType(Me.gxUsed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxOrder_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pNewOrder.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.tpOrders.SuspendLayout()
        CType(Me.gxOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.gxSuppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.buttMA, Me.buttPricing, Me.ToolStripSeparator1, Me.ToolStripDropDownButton1, Me.ToolStripSeparator4, Me.buttRefresh})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1684, 38)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'buttMA
        '
        Me.buttMA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttMA.Image = CType(resources.GetObject("buttMA.Image"), System.Drawing.Image)
        Me.buttMA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttMA.Name = "buttMA"
        Me.buttMA.Size = New System.Drawing.Size(34, 33)
        '
        'buttPricing
        '
        Me.buttPricing.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttPricing.Image = CType(resources.GetObject("buttPricing.Image"), System.Drawing.Image)
        Me.buttPricing.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttPricing.Name = "buttPricing"
        Me.buttPricing.Size = New System.Drawing.Size(34, 33)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem, Me.ManagePartGroupsToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(94, 33)
        Me.ToolStripDropDownButton1.Text = "&Options"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(276, 34)
        Me.ExportToolStripMenuItem.Text = "Export (selected tab)"
        '
        'ManagePartGroupsToolStripMenuItem
        '
        Me.ManagePartGroupsToolStripMenuItem.Name = "ManagePartGroupsToolStripMenuItem"
        Me.ManagePartGroupsToolStripMenuItem.Size = New System.Drawing.Size(276, 34)
        Me.ManagePartGroupsToolStripMenuItem.Text = "Manage Part Groups"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 38)
        '
        'buttRefresh
        '
        Me.buttRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttRefresh.Image = CType(resources.GetObject("buttRefresh.Image"), System.Drawing.Image)
        Me.buttRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(74, 33)
        Me.buttRefresh.Text = "Refresh"
        '
        'gxVehicles
        '
        Me.gxVehicles.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxVehicles.AutomaticSort = False
        Me.gxVehicles.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxVehicles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxVehicles.GroupByBoxVisible = False
        Me.gxVehicles.Location = New System.Drawing.Point(4, 5)
        Me.gxVehicles.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxVehicles.Name = "gxVehicles"
        Me.gxVehicles.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxVehicles.Size = New System.Drawing.Size(1668, 698)
        Me.gxVehicles.TabIndex = 32
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpActive_Parts)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.tpUsed)
        Me.TabControl1.Controls.Add(Me.tpOrders)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 73)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1684, 741)
        Me.TabControl1.TabIndex = 33
        '
        'tpActive_Parts
        '
        Me.tpActive_Parts.Controls.Add(Me.tcParts)
        Me.tpActive_Parts.Controls.Add(Me.ToolStrip3)
        Me.tpActive_Parts.Location = New System.Drawing.Point(4, 29)
        Me.tpActive_Parts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpActive_Parts.Name = "tpActive_Parts"
        Me.tpActive_Parts.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpActive_Parts.Size = New System.Drawing.Size(1676, 708)
        Me.tpActive_Parts.TabIndex = 0
        Me.tpActive_Parts.Text = "Active Parts"
        Me.tpActive_Parts.UseVisualStyleBackColor = True
        '
        'tcParts
        '
        Me.tcParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcParts.Location = New System.Drawing.Point(4, 43)
        Me.tcParts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tcParts.Name = "tcParts"
        Me.tcParts.SelectedIndex = 0
        Me.tcParts.Size = New System.Drawing.Size(1668, 660)
        Me.tcParts.TabIndex = 0
        '
        'ToolStrip3
        '
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.cmbFocus})
        Me.ToolStrip3.Location = New System.Drawing.Point(4, 5)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip3.Size = New System.Drawing.Size(1668, 38)
        Me.ToolStrip3.TabIndex = 1
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(117, 33)
        Me.ToolStripLabel1.Text = "Focus Vehicle"
        '
        'cmbFocus
        '
        Me.cmbFocus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFocus.Name = "cmbFocus"
        Me.cmbFocus.Size = New System.Drawing.Size(180, 38)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gxVehicles)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Size = New System.Drawing.Size(1676, 708)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Vehicles && Facilities"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'tpUsed
        '
        Me.tpUsed.Controls.Add(Me.SplitContainer1)
        Me.tpUsed.Location = New System.Drawing.Point(4, 29)
        Me.tpUsed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpUsed.Name = "tpUsed"
        Me.tpUsed.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpUsed.Size = New System.Drawing.Size(1676, 708)
        Me.tpUsed.TabIndex = 2
        Me.tpUsed.Text = "Used Parts"
        Me.tpUsed.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(4, 5)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1668, 698)
        Me.SplitContainer1.SplitterDistance = 278
        Me.SplitContainer1.SplitterWidth = 6
        Me.SplitContainer1.TabIndex = 38
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gxUsed_Vehs)
        Me.Panel1.Controls.Add(Me.cmbLocation)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(278, 698)
        Me.Panel1.TabIndex = 34
        '
        'gxUsed_Vehs
        '
        Me.gxUsed_Vehs.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxUsed_Vehs.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxUsed_Vehs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxUsed_Vehs.GroupByBoxVisible = False
        Me.gxUsed_Vehs.Location = New System.Drawing.Point(0, 48)
        Me.gxUsed_Vehs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxUsed_Vehs.Name = "gxUsed_Vehs"
        Me.gxUsed_Vehs.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxUsed_Vehs.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleRows
        Me.gxUsed_Vehs.Size = New System.Drawing.Size(278, 650)
        Me.gxUsed_Vehs.TabIndex = 35
        '
        'cmbLocation
        '
        Me.cmbLocation.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(0, 20)
        Me.cmbLocation.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(278, 28)
        Me.cmbLocation.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Location"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.scOrders)
        Me.Panel3.Controls.Add(Me.ToolStrip2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1384, 698)
        Me.Panel3.TabIndex = 37
        '
        'scOrders
        '
        Me.scOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scOrders.Location = New System.Drawing.Point(0, 34)
        Me.scOrders.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.scOrders.Name = "scOrders"
        '
        'scOrders.Panel1
        '
        Me.scOrders.Panel1.Controls.Add(Me.gxUsed)
        '
        'scOrders.Panel2
        '
        Me.scOrders.Panel2.Controls.Add(Me.gxOrder_Temp)
        Me.scOrders.Panel2.Controls.Add(Me.pNewOrder)
        Me.scOrders.Size = New System.Drawing.Size(1384, 664)
        Me.scOrders.SplitterDistance = 610
        Me.scOrders.SplitterWidth = 6
        Me.scOrders.TabIndex = 36
        '
        'gxUsed
        '
        Me.gxUsed.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxUsed.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxUsed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxUsed.GroupByBoxVisible = False
        Me.gxUsed.Location = New System.Drawing.Point(0, 0)
        Me.gxUsed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxUsed.Name = "gxUsed"
        Me.gxUsed.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxUsed.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleRows
        Me.gxUsed.Size = New System.Drawing.Size(610, 664)
        Me.gxUsed.TabIndex = 34
        '
        'gxOrder_Temp
        '
        Me.gxOrder_Temp.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxOrder_Temp.AutomaticSort = False
        Me.gxOrder_Temp.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxOrder_Temp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxOrder_Temp.GroupByBoxVisible = False
        Me.gxOrder_Temp.Hierarchical = True
        Me.gxOrder_Temp.Location = New System.Drawing.Point(0, 328)
        Me.gxOrder_Temp.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxOrder_Temp.Name = "gxOrder_Temp"
        Me.gxOrder_Temp.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxOrder_Temp.Size = New System.Drawing.Size(768, 336)
        Me.gxOrder_Temp.TabIndex = 35
        '
        'pNewOrder
        '
        Me.pNewOrder.Controls.Add(Me.GroupBox1)
        Me.pNewOrder.Dock = System.Windows.Forms.DockStyle.Top
        Me.pNewOrder.Location = New System.Drawing.Point(0, 0)
        Me.pNewOrder.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pNewOrder.Name = "pNewOrder"
        Me.pNewOrder.Size = New System.Drawing.Size(768, 328)
        Me.pNewOrder.TabIndex = 36
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.buttUsed_Order__Cancel)
        Me.GroupBox1.Controls.Add(Me.buttUsed_Order__Create)
        Me.GroupBox1.Controls.Add(Me.txtSupplier_Billing_Instructions)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtSupplier__Notes)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmbSupplier)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtPO)
        Me.GroupBox1.Controls.Add(Me.buttNewSupplier_FromOrder)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.buttSupplier__Update_Notes)
        Me.GroupBox1.Controls.Add(Me.buttSupplier__Update_BillingInstructions)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(751, 314)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Create Order"
        '
        'buttUsed_Order__Cancel
        '
        Me.buttUsed_Order__Cancel.Location = New System.Drawing.Point(200, 172)
        Me.buttUsed_Order__Cancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttUsed_Order__Cancel.Name = "buttUsed_Order__Cancel"
        Me.buttUsed_Order__Cancel.Size = New System.Drawing.Size(112, 69)
        Me.buttUsed_Order__Cancel.TabIndex = 14
        Me.buttUsed_Order__Cancel.Text = "Cancel"
        Me.buttUsed_Order__Cancel.UseVisualStyleBackColor = True
        '
        'buttUsed_Order__Create
        '
        Me.buttUsed_Order__Create.Location = New System.Drawing.Point(48, 172)
        Me.buttUsed_Order__Create.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttUsed_Order__Create.Name = "buttUsed_Order__Create"
        Me.buttUsed_Order__Create.Size = New System.Drawing.Size(112, 69)
        Me.buttUsed_Order__Create.TabIndex = 13
        Me.buttUsed_Order__Create.Text = "Create Order"
        Me.buttUsed_Order__Create.UseVisualStyleBackColor = True
        '
        'txtSupplier_Billing_Instructions
        '
        Me.txtSupplier_Billing_Instructions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSupplier_Billing_Instructions.Location = New System.Drawing.Point(339, 172)
        Me.txtSupplier_Billing_Instructions.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSupplier_Billing_Instructions.MaxLength = 50
        Me.txtSupplier_Billing_Instructions.Multiline = True
        Me.txtSupplier_Billing_Instructions.Name = "txtSupplier_Billing_Instructions"
        Me.txtSupplier_Billing_Instructions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSupplier_Billing_Instructions.Size = New System.Drawing.Size(401, 109)
        Me.txtSupplier_Billing_Instructions.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(339, 154)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Billing Instructions"
        '
        'txtSupplier__Notes
        '
        Me.txtSupplier__Notes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSupplier__Notes.Location = New System.Drawing.Point(339, 29)
        Me.txtSupplier__Notes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSupplier__Notes.MaxLength = 50
        Me.txtSupplier__Notes.Multiline = True
        Me.txtSupplier__Notes.Name = "txtSupplier__Notes"
        Me.txtSupplier__Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSupplier__Notes.Size = New System.Drawing.Size(401, 109)
        Me.txtSupplier__Notes.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(9, 75)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Supplier"
        '
        'cmbSupplier
        '
        Me.cmbSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSupplier.FormattingEnabled = True
        Me.cmbSupplier.Location = New System.Drawing.Point(76, 69)
        Me.cmbSupplier.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbSupplier.Name = "cmbSupplier"
        Me.cmbSupplier.Size = New System.Drawing.Size(193, 28)
        Me.cmbSupplier.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(44, 35)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "PO"
        '
        'txtPO
        '
        Me.txtPO.Location = New System.Drawing.Point(76, 29)
        Me.txtPO.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPO.MaxLength = 50
        Me.txtPO.Name = "txtPO"
        Me.txtPO.Size = New System.Drawing.Size(252, 26)
        Me.txtPO.TabIndex = 2
        '
        'buttNewSupplier_FromOrder
        '
        Me.buttNewSupplier_FromOrder.Location = New System.Drawing.Point(268, 68)
        Me.buttNewSupplier_FromOrder.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttNewSupplier_FromOrder.Name = "buttNewSupplier_FromOrder"
        Me.buttNewSupplier_FromOrder.Size = New System.Drawing.Size(62, 35)
        Me.buttNewSupplier_FromOrder.TabIndex = 6
        Me.buttNewSupplier_FromOrder.Text = "New"
        Me.buttNewSupplier_FromOrder.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(339, 11)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Notes"
        '
        'buttSupplier__Update_Notes
        '
        Me.buttSupplier__Update_Notes.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttSupplier__Update_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSupplier__Update_Notes.Location = New System.Drawing.Point(673, 131)
        Me.buttSupplier__Update_Notes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSupplier__Update_Notes.Name = "buttSupplier__Update_Notes"
        Me.buttSupplier__Update_Notes.Size = New System.Drawing.Size(69, 35)
        Me.buttSupplier__Update_Notes.TabIndex = 11
        Me.buttSupplier__Update_Notes.Text = "Update"
        Me.buttSupplier__Update_Notes.UseVisualStyleBackColor = True
        Me.buttSupplier__Update_Notes.Visible = False
        '
        'buttSupplier__Update_BillingInstructions
        '
        Me.buttSupplier__Update_BillingInstructions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttSupplier__Update_BillingInstructions.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSupplier__Update_BillingInstructions.Location = New System.Drawing.Point(673, 274)
        Me.buttSupplier__Update_BillingInstructions.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSupplier__Update_BillingInstructions.Name = "buttSupplier__Update_BillingInstructions"
        Me.buttSupplier__Update_BillingInstructions.Size = New System.Drawing.Size(69, 35)
        Me.buttSupplier__Update_BillingInstructions.TabIndex = 12
        Me.buttSupplier__Update_BillingInstructions.Text = "Update"
        Me.buttSupplier__Update_BillingInstructions.UseVisualStyleBackColor = True
        Me.buttSupplier__Update_BillingInstructions.Visible = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.cmbUsed_Vehicles, Me.ToolStripSeparator5, Me.ToolStripLabel2, Me.cmbPart_Group, Me.dropdownbuttCreateOrder, Me.ToolStripSeparator3, Me.buttNewOrder, Me.ToolStripSeparator2, Me.buttNew_Orders_Confirm, Me.buttNew_Orders_Cancel, Me.ToolStripDropDownButton2, Me.buttRefresh_Used})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStrip2.Size = New System.Drawing.Size(1384, 34)
        Me.ToolStrip2.TabIndex = 35
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(70, 29)
        Me.ToolStripLabel3.Text = "Vehicle:"
        '
        'cmbUsed_Vehicles
        '
        Me.cmbUsed_Vehicles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUsed_Vehicles.Name = "cmbUsed_Vehicles"
        Me.cmbUsed_Vehicles.Size = New System.Drawing.Size(180, 34)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 34)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(101, 29)
        Me.ToolStripLabel2.Text = "Part Group:"
        '
        'cmbPart_Group
        '
        Me.cmbPart_Group.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPart_Group.Name = "cmbPart_Group"
        Me.cmbPart_Group.Size = New System.Drawing.Size(180, 34)
        '
        'dropdownbuttCreateOrder
        '
        Me.dropdownbuttCreateOrder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.dropdownbuttCreateOrder.Image = CType(resources.GetObject("dropdownbuttCreateOrder.Image"), System.Drawing.Image)
        Me.dropdownbuttCreateOrder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dropdownbuttCreateOrder.Name = "dropdownbuttCreateOrder"
        Me.dropdownbuttCreateOrder.Size = New System.Drawing.Size(131, 29)
        Me.dropdownbuttCreateOrder.Text = "Create Order"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 34)
        '
        'buttNewOrder
        '
        Me.buttNewOrder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttNewOrder.Enabled = False
        Me.buttNewOrder.Image = CType(resources.GetObject("buttNewOrder.Image"), System.Drawing.Image)
        Me.buttNewOrder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttNewOrder.Name = "buttNewOrder"
        Me.buttNewOrder.Size = New System.Drawing.Size(264, 29)
        Me.buttNewOrder.Text = "Create a New Order for all Parts"
        Me.buttNewOrder.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 34)
        '
        'buttNew_Orders_Confirm
        '
        Me.buttNew_Orders_Confirm.BackColor = System.Drawing.Color.MintCream
        Me.buttNew_Orders_Confirm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttNew_Orders_Confirm.Image = CType(resources.GetObject("buttNew_Orders_Confirm.Image"), System.Drawing.Image)
        Me.buttNew_Orders_Confirm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttNew_Orders_Confirm.Name = "buttNew_Orders_Confirm"
        Me.buttNew_Orders_Confirm.Size = New System.Drawing.Size(149, 29)
        Me.buttNew_Orders_Confirm.Text = "Confirm Order(s)"
        Me.buttNew_Orders_Confirm.Visible = False
        '
        'buttNew_Orders_Cancel
        '
        Me.buttNew_Orders_Cancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttNew_Orders_Cancel.Image = CType(resources.GetObject("buttNew_Orders_Cancel.Image"), System.Drawing.Image)
        Me.buttNew_Orders_Cancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttNew_Orders_Cancel.Name = "buttNew_Orders_Cancel"
        Me.buttNew_Orders_Cancel.Size = New System.Drawing.Size(136, 29)
        Me.buttNew_Orders_Cancel.Text = "Cancel Order(s)"
        Me.buttNew_Orders_Cancel.Visible = False
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteAllUsedPartsToolStripMenuItem})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(94, 29)
        Me.ToolStripDropDownButton2.Text = "Options"
        '
        'DeleteAllUsedPartsToolStripMenuItem
        '
        Me.DeleteAllUsedPartsToolStripMenuItem.Name = "DeleteAllUsedPartsToolStripMenuItem"
        Me.DeleteAllUsedPartsToolStripMenuItem.Size = New System.Drawing.Size(277, 34)
        Me.DeleteAllUsedPartsToolStripMenuItem.Text = "Delete All Used Parts"
        '
        'buttRefresh_Used
        '
        Me.buttRefresh_Used.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttRefresh_Used.Image = CType(resources.GetObject("buttRefresh_Used.Image"), System.Drawing.Image)
        Me.buttRefresh_Used.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttRefresh_Used.Name = "buttRefresh_Used"
        Me.buttRefresh_Used.Size = New System.Drawing.Size(74, 29)
        Me.buttRefresh_Used.Text = "Refresh"
        '
        'tpOrders
        '
        Me.tpOrders.Controls.Add(Me.gxOrders)
        Me.tpOrders.Controls.Add(Me.MenuStrip1)
        Me.tpOrders.Location = New System.Drawing.Point(4, 29)
        Me.tpOrders.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpOrders.Name = "tpOrders"
        Me.tpOrders.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tpOrders.Size = New System.Drawing.Size(1676, 708)
        Me.tpOrders.TabIndex = 3
        Me.tpOrders.Text = "Active Orders"
        Me.tpOrders.UseVisualStyleBackColor = True
        '
        'gxOrders
        '
        Me.gxOrders.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxOrders.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxOrders.GroupByBoxVisible = False
        Me.gxOrders.Location = New System.Drawing.Point(4, 40)
        Me.gxOrders.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxOrders.Name = "gxOrders"
        Me.gxOrders.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxOrders.Size = New System.Drawing.Size(1668, 663)
        Me.gxOrders.TabIndex = 35
        '
        'MenuStrip1
        '
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PullActiveOrdersToolStripMenuItem, Me.PullCompletedOrdersToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(4, 5)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(6, 3, 0, 3)
        Me.MenuStrip1.Size = New System.Drawing.Size(1668, 35)
        Me.MenuStrip1.TabIndex = 36
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'PullActiveOrdersToolStripMenuItem
        '
        Me.PullActiveOrdersToolStripMenuItem.Name = "PullActiveOrdersToolStripMenuItem"
        Me.PullActiveOrdersToolStripMenuItem.Size = New System.Drawing.Size(168, 29)
        Me.PullActiveOrdersToolStripMenuItem.Text = "Pull Active Orders"
        '
        'PullCompletedOrdersToolStripMenuItem
        '
        Me.PullCompletedOrdersToolStripMenuItem.Name = "PullCompletedOrdersToolStripMenuItem"
        Me.PullCompletedOrdersToolStripMenuItem.Size = New System.Drawing.Size(208, 29)
        Me.PullCompletedOrdersToolStripMenuItem.Text = "Pull Completed Orders"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gxSuppliers)
        Me.TabPage1.Controls.Add(Me.MenuStrip2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Size = New System.Drawing.Size(1676, 708)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "Suppliers"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gxSuppliers
        '
        Me.gxSuppliers.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxSuppliers.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxSuppliers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxSuppliers.GroupByBoxVisible = False
        Me.gxSuppliers.Location = New System.Drawing.Point(4, 40)
        Me.gxSuppliers.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gxSuppliers.Name = "gxSuppliers"
        Me.gxSuppliers.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxSuppliers.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleRows
        Me.gxSuppliers.Size = New System.Drawing.Size(1668, 663)
        Me.gxSuppliers.TabIndex = 35
        '
        'MenuStrip2
        '
        Me.MenuStrip2.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip2.Location = New System.Drawing.Point(4, 5)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(6, 3, 0, 3)
        Me.MenuStrip2.Size = New System.Drawing.Size(1668, 35)
        Me.MenuStrip2.TabIndex = 37
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(133, 29)
        Me.ToolStripMenuItem1.Text = "New Supplier"
        '
        'pbAP
        '
        Me.pbAP.Dock = System.Windows.Forms.DockStyle.Top
        Me.pbAP.Location = New System.Drawing.Point(0, 38)
        Me.pbAP.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pbAP.Name = "pbAP"
        Me.pbAP.Size = New System.Drawing.Size(1684, 35)
        Me.pbAP.TabIndex = 0
        '
        'frm_Inventory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1684, 814)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.pbAP)
        Me.Controls.Add(Me.ToolStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_Inventory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.gxVehicles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.tpActive_Parts.ResumeLayout(False)
        Me.tpActive_Parts.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.tpUsed.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.gxUsed_Vehs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.scOrders.Panel1.ResumeLayout(False)
        Me.scOrders.Panel2.ResumeLayout(False)
        CType(Me.scOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scOrders.ResumeLayout(False)
        CType(Me.gxUsed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxOrder_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pNewOrder.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.tpOrders.ResumeLayout(False)
        Me.tpOrders.PerformLayout()
        CType(Me.gxOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.gxSuppliers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
