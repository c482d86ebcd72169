<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Inventory_Control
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.cmbPricing_Group = New System.Windows.Forms.ComboBox()
        Me.buttGetFulfilledOrders = New System.Windows.Forms.Button()
        Me.buttParts_Used = New System.Windows.Forms.Button()
        Me.buttImport = New System.Windows.Forms.Button()
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpParts = New System.Windows.Forms.TabPage()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.tpOrders = New System.Windows.Forms.TabPage()
        Me.gxOrders = New Janus.Windows.GridEX.GridEX()
        Me.cmbVehicles = New System.Windows.Forms.ComboBox()
        Me.txtPricing_ID = New System.Windows.Forms.TextBox()
        Me.txtVehicle_ID = New System.Windows.Forms.TextBox()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpParts.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpOrders.SuspendLayout()
        CType(Me.gxOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Pricing ID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(169, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Vehicle ID"
        Me.Label2.Visible = False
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtVehicle_ID)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtPricing_ID)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbVehicles)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbPricing_Group)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttGetFulfilledOrders)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttParts_Used)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttImport)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttRefresh)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(792, 513)
        Me.SplitContainer1.SplitterDistance = 45
        Me.SplitContainer1.TabIndex = 4
        '
        'cmbPricing_Group
        '
        Me.cmbPricing_Group.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPricing_Group.FormattingEnabled = True
        Me.cmbPricing_Group.Location = New System.Drawing.Point(7, 20)
        Me.cmbPricing_Group.Name = "cmbPricing_Group"
        Me.cmbPricing_Group.Size = New System.Drawing.Size(142, 21)
        Me.cmbPricing_Group.TabIndex = 8
        '
        'buttGetFulfilledOrders
        '
        Me.buttGetFulfilledOrders.Enabled = False
        Me.buttGetFulfilledOrders.Location = New System.Drawing.Point(659, 10)
        Me.buttGetFulfilledOrders.Name = "buttGetFulfilledOrders"
        Me.buttGetFulfilledOrders.Size = New System.Drawing.Size(113, 30)
        Me.buttGetFulfilledOrders.TabIndex = 7
        Me.buttGetFulfilledOrders.Text = "Fulfilled Orders"
        Me.buttGetFulfilledOrders.UseVisualStyleBackColor = True
        '
        'buttParts_Used
        '
        Me.buttParts_Used.Enabled = False
        Me.buttParts_Used.Location = New System.Drawing.Point(302, 9)
        Me.buttParts_Used.Name = "buttParts_Used"
        Me.buttParts_Used.Size = New System.Drawing.Size(113, 30)
        Me.buttParts_Used.TabIndex = 6
        Me.buttParts_Used.Text = "Get Used Parts"
        Me.buttParts_Used.UseVisualStyleBackColor = True
        '
        'buttImport
        '
        Me.buttImport.Enabled = False
        Me.buttImport.Location = New System.Drawing.Point(540, 10)
        Me.buttImport.Name = "buttImport"
        Me.buttImport.Size = New System.Drawing.Size(113, 30)
        Me.buttImport.TabIndex = 5
        Me.buttImport.Text = "Import from Excel"
        Me.buttImport.UseVisualStyleBackColor = True
        '
        'buttRefresh
        '
        Me.buttRefresh.Enabled = False
        Me.buttRefresh.Location = New System.Drawing.Point(183, 9)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(113, 30)
        Me.buttRefresh.TabIndex = 4
        Me.buttRefresh.Text = "Refresh"
        Me.buttRefresh.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpParts)
        Me.TabControl1.Controls.Add(Me.tpOrders)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(792, 464)
        Me.TabControl1.TabIndex = 32
        '
        'tpParts
        '
        Me.tpParts.Controls.Add(Me.gx)
        Me.tpParts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpParts.Location = New System.Drawing.Point(4, 22)
        Me.tpParts.Name = "tpParts"
        Me.tpParts.Padding = New System.Windows.Forms.Padding(3)
        Me.tpParts.Size = New System.Drawing.Size(784, 438)
        Me.tpParts.TabIndex = 0
        Me.tpParts.Text = "Inventory"
        Me.tpParts.UseVisualStyleBackColor = True
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gx.AutomaticSort = False
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(3, 3)
        Me.gx.Name = "gx"
        Me.gx.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gx.Size = New System.Drawing.Size(778, 432)
        Me.gx.TabIndex = 31
        Me.gx.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'tpOrders
        '
        Me.tpOrders.Controls.Add(Me.gxOrders)
        Me.tpOrders.Location = New System.Drawing.Point(4, 22)
        Me.tpOrders.Name = "tpOrders"
        Me.tpOrders.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOrders.Size = New System.Drawing.Size(784, 438)
        Me.tpOrders.TabIndex = 1
        Me.tpOrders.Text = "Active Orders"
        Me.tpOrders.UseVisualStyleBackColor = True
        '
        'gxOrders
        '
        Me.gxOrders.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxOrders.AutomaticSort = False
        Me.gxOrders.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxOrders.GroupByBoxVisible = False
        Me.gxOrders.Location = New System.Drawing.Point(3, 3)
        Me.gxOrders.Name = "gxOrders"
        Me.gxOrders.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxOrders.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxOrders.Size = New System.Drawing.Size(778, 432)
        Me.gxOrders.TabIndex = 32
        Me.gxOrders.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'cmbVehicles
        '
        Me.cmbVehicles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVehicles.FormattingEnabled = True
        Me.cmbVehicles.Location = New System.Drawing.Point(172, 20)
        Me.cmbVehicles.Name = "cmbVehicles"
        Me.cmbVehicles.Size = New System.Drawing.Size(142, 21)
        Me.cmbVehicles.TabIndex = 9
        '
        'txtPricing_ID
        '
        Me.txtPricing_ID.Location = New System.Drawing.Point(453, 10)
        Me.txtPricing_ID.Name = "txtPricing_ID"
        Me.txtPricing_ID.Size = New System.Drawing.Size(100, 20)
        Me.txtPricing_ID.TabIndex = 10
        '
        'txtVehicle_ID
        '
        Me.txtVehicle_ID.Location = New System.Drawing.Point(346, 12)
        Me.txtVehicle_ID.Name = "txtVehicle_ID"
        Me.txtVehicle_ID.Size = New System.Drawing.Size(100, 20)
        Me.txtVehicle_ID.TabIndex = 11
        '
        'frm_Inventory_Control
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 513)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Inventory_Control"
        Me.Text = "Inventory Control"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpParts.ResumeLayout(False)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpOrders.ResumeLayout(False)
        CType(Me.gxOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttImport As System.Windows.Forms.Button
    Friend WithEvents buttParts_Used As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpParts As System.Windows.Forms.TabPage
    Friend WithEvents tpOrders As System.Windows.Forms.TabPage
    Friend WithEvents gxOrders As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttGetFulfilledOrders As System.Windows.Forms.Button
    Friend WithEvents cmbPricing_Group As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVehicles As System.Windows.Forms.ComboBox
    Friend WithEvents txtVehicle_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtPricing_ID As System.Windows.Forms.TextBox
End Class
