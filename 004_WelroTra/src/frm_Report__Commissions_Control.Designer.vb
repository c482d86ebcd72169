<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Commissions_Control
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
        Me.Label4 = New System.Windows.Forms.Label
        Me.buttPullReport = New System.Windows.Forms.Button
        Me.buttExport = New System.Windows.Forms.Button
        Me.lvTechs = New System.Windows.Forms.ListView
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.buttPrint = New System.Windows.Forms.Button
        Me.rf = New WelroTra.ucReport_Feilds
        Me.cbInclude_Payroll_Adj = New System.Windows.Forms.CheckBox
        Me.cbOnlyShowOptedIn = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(233, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "Techs"
        '
        'buttPullReport
        '
        Me.buttPullReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullReport.Location = New System.Drawing.Point(41, 432)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 56
        Me.buttPullReport.Text = "Pull Report"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttExport.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.Location = New System.Drawing.Point(41, 477)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(144, 41)
        Me.buttExport.TabIndex = 57
        Me.buttExport.Text = "Export Results"
        Me.buttExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttExport.UseVisualStyleBackColor = False
        '
        'lvTechs
        '
        Me.lvTechs.CheckBoxes = True
        Me.lvTechs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader1, Me.ColumnHeader8})
        Me.lvTechs.FullRowSelect = True
        Me.lvTechs.HideSelection = False
        Me.lvTechs.Location = New System.Drawing.Point(540, 24)
        Me.lvTechs.Name = "lvTechs"
        Me.lvTechs.Size = New System.Drawing.Size(247, 598)
        Me.lvTechs.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvTechs.TabIndex = 49
        Me.lvTechs.UseCompatibleStateImageBehavior = False
        Me.lvTechs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Tech ID"
        Me.ColumnHeader7.Width = 63
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Tech ID (real)"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Name"
        Me.ColumnHeader8.Width = 119
        '
        'buttPrint
        '
        Me.buttPrint.BackColor = System.Drawing.Color.White
        Me.buttPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPrint.Image = Global.WelroTra.My.Resources.Resources.Print
        Me.buttPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttPrint.Location = New System.Drawing.Point(41, 517)
        Me.buttPrint.Name = "buttPrint"
        Me.buttPrint.Size = New System.Drawing.Size(144, 41)
        Me.buttPrint.TabIndex = 59
        Me.buttPrint.Text = "Print Results"
        Me.buttPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttPrint.UseVisualStyleBackColor = False
        '
        'rf
        '
        Me.rf.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.rf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rf.Location = New System.Drawing.Point(0, 0)
        Me.rf.Name = "rf"
        Me.rf.Size = New System.Drawing.Size(809, 643)
        Me.rf.TabIndex = 60
        '
        'cbInclude_Payroll_Adj
        '
        Me.cbInclude_Payroll_Adj.BackColor = System.Drawing.Color.White
        Me.cbInclude_Payroll_Adj.Location = New System.Drawing.Point(41, 343)
        Me.cbInclude_Payroll_Adj.Name = "cbInclude_Payroll_Adj"
        Me.cbInclude_Payroll_Adj.Size = New System.Drawing.Size(150, 45)
        Me.cbInclude_Payroll_Adj.TabIndex = 62
        Me.cbInclude_Payroll_Adj.Text = "Include Payroll Adjustment Notes && Amount"
        Me.cbInclude_Payroll_Adj.UseVisualStyleBackColor = False
        '
        'cbOnlyShowOptedIn
        '
        Me.cbOnlyShowOptedIn.BackColor = System.Drawing.Color.White
        Me.cbOnlyShowOptedIn.Location = New System.Drawing.Point(41, 369)
        Me.cbOnlyShowOptedIn.Name = "cbOnlyShowOptedIn"
        Me.cbOnlyShowOptedIn.Size = New System.Drawing.Size(144, 45)
        Me.cbOnlyShowOptedIn.TabIndex = 61
        Me.cbOnlyShowOptedIn.Text = "Only Show Opt In Accounting/Reports"
        Me.cbOnlyShowOptedIn.UseVisualStyleBackColor = False
        Me.cbOnlyShowOptedIn.Visible = False
        '
        'frm_Report__Commissions_Control
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(809, 643)
        Me.Controls.Add(Me.cbInclude_Payroll_Adj)
        Me.Controls.Add(Me.cbOnlyShowOptedIn)
        Me.Controls.Add(Me.buttPrint)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.buttPullReport)
        Me.Controls.Add(Me.buttExport)
        Me.Controls.Add(Me.lvTechs)
        Me.Controls.Add(Me.rf)
        Me.Name = "frm_Report__Commissions_Control"
        Me.Text = "Criteria"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents lvTechs As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttPrint As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents rf As WelroTra.ucReport_Feilds
    Friend WithEvents cbInclude_Payroll_Adj As System.Windows.Forms.CheckBox
    Friend WithEvents cbOnlyShowOptedIn As System.Windows.Forms.CheckBox
End Class
