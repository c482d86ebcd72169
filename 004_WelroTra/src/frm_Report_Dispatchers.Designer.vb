<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Report_Dispatchers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lvOutput = New System.Windows.Forms.ListView()
        Me.chName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTechTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLSTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTotal = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAvgTech = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAvgLS = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQuotes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTechComp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTechCanGOA = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTechCompPer = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLSComp = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLSCanGOA = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chQuotePercent = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvOutput
        '
        Me.lvOutput.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chTechTotal, Me.chLSTotal, Me.chTotal, Me.chAvgTech, Me.chAvgLS, Me.chQuotes, Me.chTechComp, Me.chTechCanGOA, Me.chTechCompPer, Me.chLSComp, Me.chLSCanGOA, Me.chQuotePercent})
        Me.lvOutput.FullRowSelect = True
        Me.lvOutput.Location = New System.Drawing.Point(12, 27)
        Me.lvOutput.Name = "lvOutput"
        Me.lvOutput.Size = New System.Drawing.Size(986, 406)
        Me.lvOutput.TabIndex = 0
        Me.lvOutput.UseCompatibleStateImageBehavior = False
        Me.lvOutput.View = System.Windows.Forms.View.Details
        '
        'chName
        '
        Me.chName.Text = "Dispatcher"
        Me.chName.Width = 100
        '
        'chTechTotal
        '
        Me.chTechTotal.Text = "Tech"
        Me.chTechTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTechTotal.Width = 40
        '
        'chLSTotal
        '
        Me.chLSTotal.Text = "LS"
        Me.chLSTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chLSTotal.Width = 40
        '
        'chTotal
        '
        Me.chTotal.Text = "Total"
        Me.chTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTotal.Width = 40
        '
        'chAvgTech
        '
        Me.chAvgTech.Text = "Avg Tech"
        Me.chAvgTech.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAvgTech.Width = 65
        '
        'chAvgLS
        '
        Me.chAvgLS.Text = "Avg LS"
        Me.chAvgLS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAvgLS.Width = 65
        '
        'chQuotes
        '
        Me.chQuotes.Text = "Quotes"
        Me.chQuotes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chQuotes.Width = 50
        '
        'chTechComp
        '
        Me.chTechComp.Text = "T Completes"
        Me.chTechComp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTechComp.Width = 87
        '
        'chTechCanGOA
        '
        Me.chTechCanGOA.Text = "T Cancel/GOA"
        Me.chTechCanGOA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTechCanGOA.Width = 87
        '
        'chTechCompPer
        '
        Me.chTechCompPer.Text = "T Complete %"
        Me.chTechCompPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chTechCompPer.Width = 87
        '
        'chLSComp
        '
        Me.chLSComp.Text = "LS Completes"
        Me.chLSComp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chLSComp.Width = 87
        '
        'chLSCanGOA
        '
        Me.chLSCanGOA.Text = "LS Cancel/GOA"
        Me.chLSCanGOA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chLSCanGOA.Width = 92
        '
        'chQuotePercent
        '
        Me.chQuotePercent.Text = "Quote %"
        Me.chQuotePercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chQuotePercent.Width = 87
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1010, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ReportToolStripMenuItem
        '
        Me.ReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintToolStripMenuItem, Me.ExcelToolStripMenuItem})
        Me.ReportToolStripMenuItem.Name = "ReportToolStripMenuItem"
        Me.ReportToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.ReportToolStripMenuItem.Text = "&Report"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'ExcelToolStripMenuItem
        '
        Me.ExcelToolStripMenuItem.Name = "ExcelToolStripMenuItem"
        Me.ExcelToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ExcelToolStripMenuItem.Text = "&Excel"
        '
        'frm_Report_Dispatchers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 439)
        Me.Controls.Add(Me.lvOutput)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_Report_Dispatchers"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lvOutput As System.Windows.Forms.ListView
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTechTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLSTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAvgTech As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAvgLS As System.Windows.Forms.ColumnHeader
    Friend WithEvents chQuotes As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTechComp As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTechCanGOA As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTechCompPer As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLSComp As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLSCanGOA As System.Windows.Forms.ColumnHeader
    Friend WithEvents chQuotePercent As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
