<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucInvList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucInvList))
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.buttAddItem = New System.Windows.Forms.ToolStripButton()
        Me.buttBulkTransfer = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtFilter = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.buttShowAllParts = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.buttExport = New System.Windows.Forms.ToolStripButton()
        Me.gxActive_Parts = New Janus.Windows.GridEX.GridEX()
        Me.buttImport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip3.SuspendLayout()
        CType(Me.gxActive_Parts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.buttAddItem, Me.buttBulkTransfer, Me.ToolStripSeparator3, Me.ToolStripLabel1, Me.txtFilter, Me.ToolStripSeparator1, Me.buttShowAllParts, Me.ToolStripSeparator5, Me.buttExport, Me.buttImport})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(792, 25)
        Me.ToolStrip3.TabIndex = 38
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'buttAddItem
        '
        Me.buttAddItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttAddItem.Image = CType(resources.GetObject("buttAddItem.Image"), System.Drawing.Image)
        Me.buttAddItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttAddItem.Name = "buttAddItem"
        Me.buttAddItem.Size = New System.Drawing.Size(60, 22)
        Me.buttAddItem.Text = "Add Item"
        '
        'buttBulkTransfer
        '
        Me.buttBulkTransfer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttBulkTransfer.Image = CType(resources.GetObject("buttBulkTransfer.Image"), System.Drawing.Image)
        Me.buttBulkTransfer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttBulkTransfer.Name = "buttBulkTransfer"
        Me.buttBulkTransfer.Size = New System.Drawing.Size(78, 22)
        Me.buttBulkTransfer.Text = "Bulk Transfer"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(33, 22)
        Me.ToolStripLabel1.Text = "Filter"
        '
        'txtFilter
        '
        Me.txtFilter.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(100, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'buttShowAllParts
        '
        Me.buttShowAllParts.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttShowAllParts.Enabled = False
        Me.buttShowAllParts.Image = CType(resources.GetObject("buttShowAllParts.Image"), System.Drawing.Image)
        Me.buttShowAllParts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttShowAllParts.Name = "buttShowAllParts"
        Me.buttShowAllParts.Size = New System.Drawing.Size(192, 22)
        Me.buttShowAllParts.Text = "Show Only Focused Vehicle's Parts"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'buttExport
        '
        Me.buttExport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttExport.Image = CType(resources.GetObject("buttExport.Image"), System.Drawing.Image)
        Me.buttExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(45, 22)
        Me.buttExport.Text = "Export"
        '
        'gxActive_Parts
        '
        Me.gxActive_Parts.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxActive_Parts.AutomaticSort = False
        Me.gxActive_Parts.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxActive_Parts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxActive_Parts.GroupByBoxVisible = False
        Me.gxActive_Parts.Location = New System.Drawing.Point(0, 25)
        Me.gxActive_Parts.Name = "gxActive_Parts"
        Me.gxActive_Parts.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxActive_Parts.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxActive_Parts.Size = New System.Drawing.Size(792, 690)
        Me.gxActive_Parts.TabIndex = 39
        '
        'buttImport
        '
        Me.buttImport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttImport.Image = CType(resources.GetObject("buttImport.Image"), System.Drawing.Image)
        Me.buttImport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttImport.Name = "buttImport"
        Me.buttImport.Size = New System.Drawing.Size(47, 22)
        Me.buttImport.Text = "Import"
        '
        'ucInvList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gxActive_Parts)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Name = "ucInvList"
        Me.Size = New System.Drawing.Size(792, 715)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        CType(Me.gxActive_Parts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip3 As ToolStrip
    Friend WithEvents buttAddItem As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents txtFilter As ToolStripTextBox
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents gxActive_Parts As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttExport As ToolStripButton
    Friend WithEvents buttBulkTransfer As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents buttShowAllParts As ToolStripButton
    Friend WithEvents buttImport As ToolStripButton
End Class
