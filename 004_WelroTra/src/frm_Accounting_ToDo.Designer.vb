<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Accounting_ToDo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Accounting_ToDo))
        Me.lvPersonnelList = New System.Windows.Forms.ListView()
        Me.chPerID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader58 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader59 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader65 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader61 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader57 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader62 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader63 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader60 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbuttRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tscmbLoc = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tslblStart = New System.Windows.Forms.ToolStripLabel()
        Me.tsbuttStartDate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.tslblEnd = New System.Windows.Forms.ToolStripLabel()
        Me.tsbuttEndDate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tscmbPP = New System.Windows.Forms.ToolStripComboBox()
        Me.tslblPP = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvPersonnelList
        '
        Me.lvPersonnelList.AllowColumnReorder = True
        Me.lvPersonnelList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chPerID, Me.ColumnHeader58, Me.ColumnHeader59, Me.ColumnHeader65, Me.ColumnHeader61, Me.ColumnHeader57, Me.ColumnHeader62, Me.ColumnHeader63, Me.ColumnHeader60})
        Me.lvPersonnelList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPersonnelList.FullRowSelect = True
        Me.lvPersonnelList.GridLines = True
        Me.lvPersonnelList.HideSelection = False
        Me.lvPersonnelList.Location = New System.Drawing.Point(0, 0)
        Me.lvPersonnelList.Name = "lvPersonnelList"
        Me.lvPersonnelList.Size = New System.Drawing.Size(853, 579)
        Me.lvPersonnelList.TabIndex = 79
        Me.lvPersonnelList.UseCompatibleStateImageBehavior = False
        Me.lvPersonnelList.View = System.Windows.Forms.View.Details
        '
        'chPerID
        '
        Me.chPerID.Text = "Per Num"
        Me.chPerID.Width = 0
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "Tech ID"
        Me.ColumnHeader58.Width = 82
        '
        'ColumnHeader59
        '
        Me.ColumnHeader59.Text = "Name"
        Me.ColumnHeader59.Width = 143
        '
        'ColumnHeader65
        '
        Me.ColumnHeader65.Text = "Title"
        Me.ColumnHeader65.Width = 113
        '
        'ColumnHeader61
        '
        Me.ColumnHeader61.Text = "Unconfirmed"
        Me.ColumnHeader61.Width = 82
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "Pending"
        '
        'ColumnHeader62
        '
        Me.ColumnHeader62.Text = "Confirmed"
        Me.ColumnHeader62.Width = 67
        '
        'ColumnHeader63
        '
        Me.ColumnHeader63.Text = "Unreported"
        Me.ColumnHeader63.Width = 73
        '
        'ColumnHeader60
        '
        Me.ColumnHeader60.Text = "Percent Complete"
        Me.ColumnHeader60.Width = 99
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbuttRefresh, Me.ToolStripSeparator1, Me.tscmbLoc, Me.ToolStripSeparator2, Me.tslblStart, Me.tsbuttStartDate, Me.ToolStripLabel2, Me.tslblEnd, Me.tsbuttEndDate, Me.ToolStripSeparator4, Me.tscmbPP, Me.tslblPP, Me.ToolStripSeparator3, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(853, 25)
        Me.ToolStrip1.TabIndex = 80
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbuttRefresh
        '
        Me.tsbuttRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbuttRefresh.Image = CType(resources.GetObject("tsbuttRefresh.Image"), System.Drawing.Image)
        Me.tsbuttRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttRefresh.Name = "tsbuttRefresh"
        Me.tsbuttRefresh.Size = New System.Drawing.Size(50, 22)
        Me.tsbuttRefresh.Text = "Refresh"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tscmbLoc
        '
        Me.tscmbLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscmbLoc.Name = "tscmbLoc"
        Me.tscmbLoc.Size = New System.Drawing.Size(121, 25)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tslblStart
        '
        Me.tslblStart.Name = "tslblStart"
        Me.tslblStart.Size = New System.Drawing.Size(31, 22)
        Me.tslblStart.Text = "Start"
        '
        'tsbuttStartDate
        '
        Me.tsbuttStartDate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbuttStartDate.Image = CType(resources.GetObject("tsbuttStartDate.Image"), System.Drawing.Image)
        Me.tsbuttStartDate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttStartDate.Name = "tsbuttStartDate"
        Me.tsbuttStartDate.Size = New System.Drawing.Size(62, 22)
        Me.tsbuttStartDate.Text = "Start Date"
        Me.tsbuttStartDate.Visible = False
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(18, 22)
        Me.ToolStripLabel2.Text = "to"
        '
        'tslblEnd
        '
        Me.tslblEnd.Name = "tslblEnd"
        Me.tslblEnd.Size = New System.Drawing.Size(27, 22)
        Me.tslblEnd.Text = "End"
        '
        'tsbuttEndDate
        '
        Me.tsbuttEndDate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbuttEndDate.Image = CType(resources.GetObject("tsbuttEndDate.Image"), System.Drawing.Image)
        Me.tsbuttEndDate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttEndDate.Name = "tsbuttEndDate"
        Me.tsbuttEndDate.Size = New System.Drawing.Size(58, 22)
        Me.tsbuttEndDate.Text = "End Date"
        Me.tsbuttEndDate.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator4.Visible = False
        '
        'tscmbPP
        '
        Me.tscmbPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tscmbPP.Name = "tscmbPP"
        Me.tscmbPP.Size = New System.Drawing.Size(121, 25)
        Me.tscmbPP.Visible = False
        '
        'tslblPP
        '
        Me.tslblPP.Name = "tslblPP"
        Me.tslblPP.Size = New System.Drawing.Size(63, 22)
        Me.tslblPP.Text = "Pay Period"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.excel
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lvPersonnelList)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(853, 579)
        Me.Panel1.TabIndex = 81
        '
        'frm_Accounting_ToDo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 604)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frm_Accounting_ToDo"
        Me.Text = "To Do List"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvPersonnelList As System.Windows.Forms.ListView
    Friend WithEvents chPerID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader58 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader59 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader65 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader61 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader57 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader62 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader63 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader60 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tsbuttRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tscmbLoc As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbuttStartDate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbuttEndDate As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tscmbPP As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents tslblPP As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslblStart As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tslblEnd As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
End Class
