<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Parts_Child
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
        Me.lvParts = New System.Windows.Forms.ListView()
        Me.ch_Auto_ID = New System.Windows.Forms.ColumnHeader()
        Me.ch_Date = New System.Windows.Forms.ColumnHeader()
        Me.ch_Invoice = New System.Windows.Forms.ColumnHeader()
        Me.ch_Cash = New System.Windows.Forms.ColumnHeader()
        Me.ch_Check = New System.Windows.Forms.ColumnHeader()
        Me.ch_Credit = New System.Windows.Forms.ColumnHeader()
        Me.ch_Account = New System.Windows.Forms.ColumnHeader()
        Me.ch_Parts_Charged = New System.Windows.Forms.ColumnHeader()
        Me.ch_Labor = New System.Windows.Forms.ColumnHeader()
        Me.ch_Tax = New System.Windows.Forms.ColumnHeader()
        Me.ch_Parts_Used = New System.Windows.Forms.ColumnHeader()
        Me.ch_Parts_Cost = New System.Windows.Forms.ColumnHeader()
        Me.ch_Difference = New System.Windows.Forms.ColumnHeader()
        Me.lvBreakdown = New System.Windows.Forms.ListView()
        Me.ch_ID = New System.Windows.Forms.ColumnHeader()
        Me.ch_Part_Name = New System.Windows.Forms.ColumnHeader()
        Me.ch_Part_Qty = New System.Windows.Forms.ColumnHeader()
        Me.ch_Part_Cost = New System.Windows.Forms.ColumnHeader()
        Me.ch_Part_Price = New System.Windows.Forms.ColumnHeader()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ExportToExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvParts
        '
        Me.lvParts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch_Auto_ID, Me.ch_Date, Me.ch_Invoice, Me.ch_Cash, Me.ch_Check, Me.ch_Credit, Me.ch_Account, Me.ch_Parts_Charged, Me.ch_Labor, Me.ch_Tax, Me.ch_Parts_Used, Me.ch_Parts_Cost, Me.ch_Difference})
        Me.lvParts.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvParts.FullRowSelect = True
        Me.lvParts.GridLines = True
        Me.lvParts.Location = New System.Drawing.Point(0, 24)
        Me.lvParts.Name = "lvParts"
        Me.lvParts.Size = New System.Drawing.Size(704, 710)
        Me.lvParts.TabIndex = 0
        Me.lvParts.UseCompatibleStateImageBehavior = False
        Me.lvParts.View = System.Windows.Forms.View.Details
        '
        'ch_Auto_ID
        '
        Me.ch_Auto_ID.Text = "Auto_ID"
        Me.ch_Auto_ID.Width = 0
        '
        'ch_Date
        '
        Me.ch_Date.Text = "Date"
        Me.ch_Date.Width = 124
        '
        'ch_Invoice
        '
        Me.ch_Invoice.Text = "Invoice #"
        Me.ch_Invoice.Width = 77
        '
        'ch_Cash
        '
        Me.ch_Cash.Text = "Cash"
        '
        'ch_Check
        '
        Me.ch_Check.Text = "Check"
        '
        'ch_Credit
        '
        Me.ch_Credit.Text = "Credit"
        '
        'ch_Account
        '
        Me.ch_Account.Text = "Account"
        Me.ch_Account.Width = 79
        '
        'ch_Parts_Charged
        '
        Me.ch_Parts_Charged.Text = "Parts Charged"
        Me.ch_Parts_Charged.Width = 87
        '
        'ch_Labor
        '
        Me.ch_Labor.Text = "Labor Charged"
        Me.ch_Labor.Width = 91
        '
        'ch_Tax
        '
        Me.ch_Tax.Text = "Tax"
        '
        'ch_Parts_Used
        '
        Me.ch_Parts_Used.Text = "Parts Used"
        Me.ch_Parts_Used.Width = 0
        '
        'ch_Parts_Cost
        '
        Me.ch_Parts_Cost.Text = "Parts Cost"
        Me.ch_Parts_Cost.Width = 0
        '
        'ch_Difference
        '
        Me.ch_Difference.Text = "Difference"
        Me.ch_Difference.Width = 0
        '
        'lvBreakdown
        '
        Me.lvBreakdown.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch_ID, Me.ch_Part_Name, Me.ch_Part_Qty, Me.ch_Part_Cost, Me.ch_Part_Price})
        Me.lvBreakdown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvBreakdown.GridLines = True
        Me.lvBreakdown.Location = New System.Drawing.Point(704, 24)
        Me.lvBreakdown.Name = "lvBreakdown"
        Me.lvBreakdown.Size = New System.Drawing.Size(312, 710)
        Me.lvBreakdown.TabIndex = 1
        Me.lvBreakdown.UseCompatibleStateImageBehavior = False
        Me.lvBreakdown.View = System.Windows.Forms.View.Details
        '
        'ch_ID
        '
        Me.ch_ID.Width = 0
        '
        'ch_Part_Name
        '
        Me.ch_Part_Name.Text = "Part"
        Me.ch_Part_Name.Width = 129
        '
        'ch_Part_Qty
        '
        Me.ch_Part_Qty.Text = "Qty."
        '
        'ch_Part_Cost
        '
        Me.ch_Part_Cost.Text = "Cost"
        '
        'ch_Part_Price
        '
        Me.ch_Part_Price.Text = "Price"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToExcelToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ExportToExcelToolStripMenuItem
        '
        Me.ExportToExcelToolStripMenuItem.Name = "ExportToExcelToolStripMenuItem"
        Me.ExportToExcelToolStripMenuItem.Size = New System.Drawing.Size(92, 20)
        Me.ExportToExcelToolStripMenuItem.Text = "Export to Excel"
        '
        'frm_Report__Parts_Child
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.lvBreakdown)
        Me.Controls.Add(Me.lvParts)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_Report__Parts_Child"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lvParts As System.Windows.Forms.ListView
    Friend WithEvents ch_Auto_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Date As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Invoice As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Cash As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Check As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Credit As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Account As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Parts_Charged As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Labor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Tax As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Parts_Used As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Parts_Cost As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Difference As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvBreakdown As System.Windows.Forms.ListView
    Friend WithEvents ch_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Part_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Part_Qty As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Part_Cost As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Part_Price As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExportToExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
