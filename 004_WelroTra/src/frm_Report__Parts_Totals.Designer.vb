<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Parts_Totals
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
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.dtp_To = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtp_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.buttPrint = New System.Windows.Forms.Button()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.lvLocations = New System.Windows.Forms.ListView()
        Me.chLoc_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tpCrit = New System.Windows.Forms.TabControl()
        Me.tpCriteria = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.llToday = New System.Windows.Forms.LinkLabel()
        Me.llLastMonth = New System.Windows.Forms.LinkLabel()
        Me.llLast7 = New System.Windows.Forms.LinkLabel()
        Me.llSoFar = New System.Windows.Forms.LinkLabel()
        Me.tpResults = New System.Windows.Forms.TabPage()
        Me.lvBreakdown = New System.Windows.Forms.ListView()
        Me.ch_Part = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Date_Used = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvParts = New System.Windows.Forms.ListView()
        Me.ch_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_LS_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Tech_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Call_Count = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Cash = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Checks = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Credit = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Account = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Parts_Cost = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Labor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Tax = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Parts = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tpCrit.SuspendLayout()
        Me.tpCriteria.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.tpResults.SuspendLayout()
        Me.SuspendLayout()
        '
        'buttPullReport
        '
        Me.buttPullReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullReport.Location = New System.Drawing.Point(35, 192)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 65
        Me.buttPullReport.Text = "Pull Report"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'dtp_To
        '
        Me.dtp_To.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_To.Location = New System.Drawing.Point(112, 29)
        Me.dtp_To.Name = "dtp_To"
        Me.dtp_To.Size = New System.Drawing.Size(97, 20)
        Me.dtp_To.TabIndex = 62
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(127, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "End Date"
        '
        'dtp_From
        '
        Me.dtp_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_From.Location = New System.Drawing.Point(10, 29)
        Me.dtp_From.Name = "dtp_From"
        Me.dtp_From.Size = New System.Drawing.Size(97, 20)
        Me.dtp_From.TabIndex = 61
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Start Date"
        '
        'buttPrint
        '
        Me.buttPrint.BackColor = System.Drawing.Color.White
        Me.buttPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPrint.Image = My.Resources.Print
        Me.buttPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttPrint.Location = New System.Drawing.Point(35, 279)
        Me.buttPrint.Name = "buttPrint"
        Me.buttPrint.Size = New System.Drawing.Size(144, 41)
        Me.buttPrint.TabIndex = 67
        Me.buttPrint.Text = "Print Results"
        Me.buttPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttPrint.UseVisualStyleBackColor = False
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttExport.Image = My.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.Location = New System.Drawing.Point(35, 239)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(144, 41)
        Me.buttExport.TabIndex = 66
        Me.buttExport.Text = "Export Results"
        Me.buttExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttExport.UseVisualStyleBackColor = False
        '
        'lvLocations
        '
        Me.lvLocations.CheckBoxes = True
        Me.lvLocations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chLoc_Name})
        Me.lvLocations.Location = New System.Drawing.Point(236, 13)
        Me.lvLocations.Name = "lvLocations"
        Me.lvLocations.Size = New System.Drawing.Size(239, 432)
        Me.lvLocations.TabIndex = 68
        Me.lvLocations.UseCompatibleStateImageBehavior = False
        Me.lvLocations.View = System.Windows.Forms.View.Details
        '
        'chLoc_Name
        '
        Me.chLoc_Name.Text = "Locations"
        Me.chLoc_Name.Width = 234
        '
        'tpCrit
        '
        Me.tpCrit.Controls.Add(Me.tpCriteria)
        Me.tpCrit.Controls.Add(Me.tpResults)
        Me.tpCrit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tpCrit.Location = New System.Drawing.Point(0, 0)
        Me.tpCrit.Name = "tpCrit"
        Me.tpCrit.SelectedIndex = 0
        Me.tpCrit.Size = New System.Drawing.Size(1016, 734)
        Me.tpCrit.TabIndex = 69
        '
        'tpCriteria
        '
        Me.tpCriteria.Controls.Add(Me.Panel9)
        Me.tpCriteria.Controls.Add(Me.Label1)
        Me.tpCriteria.Controls.Add(Me.lvLocations)
        Me.tpCriteria.Controls.Add(Me.buttExport)
        Me.tpCriteria.Controls.Add(Me.buttPrint)
        Me.tpCriteria.Controls.Add(Me.dtp_From)
        Me.tpCriteria.Controls.Add(Me.buttPullReport)
        Me.tpCriteria.Controls.Add(Me.Label2)
        Me.tpCriteria.Controls.Add(Me.dtp_To)
        Me.tpCriteria.Location = New System.Drawing.Point(4, 22)
        Me.tpCriteria.Name = "tpCriteria"
        Me.tpCriteria.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCriteria.Size = New System.Drawing.Size(1008, 708)
        Me.tpCriteria.TabIndex = 0
        Me.tpCriteria.Text = "Criteria"
        Me.tpCriteria.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.llToday)
        Me.Panel9.Controls.Add(Me.llLastMonth)
        Me.Panel9.Controls.Add(Me.llLast7)
        Me.Panel9.Controls.Add(Me.llSoFar)
        Me.Panel9.Location = New System.Drawing.Point(35, 84)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(114, 78)
        Me.Panel9.TabIndex = 69
        '
        'llToday
        '
        Me.llToday.AutoSize = True
        Me.llToday.Location = New System.Drawing.Point(8, 9)
        Me.llToday.Name = "llToday"
        Me.llToday.Size = New System.Drawing.Size(37, 13)
        Me.llToday.TabIndex = 43
        Me.llToday.TabStop = True
        Me.llToday.Text = "Today"
        '
        'llLastMonth
        '
        Me.llLastMonth.AutoSize = True
        Me.llLastMonth.Location = New System.Drawing.Point(8, 48)
        Me.llLastMonth.Name = "llLastMonth"
        Me.llLastMonth.Size = New System.Drawing.Size(60, 13)
        Me.llLastMonth.TabIndex = 46
        Me.llLastMonth.TabStop = True
        Me.llLastMonth.Text = "Last Month"
        '
        'llLast7
        '
        Me.llLast7.AutoSize = True
        Me.llLast7.Location = New System.Drawing.Point(8, 22)
        Me.llLast7.Name = "llLast7"
        Me.llLast7.Size = New System.Drawing.Size(63, 13)
        Me.llLast7.TabIndex = 44
        Me.llLast7.TabStop = True
        Me.llLast7.Text = "Last 7 Days"
        '
        'llSoFar
        '
        Me.llSoFar.AutoSize = True
        Me.llSoFar.Location = New System.Drawing.Point(8, 35)
        Me.llSoFar.Name = "llSoFar"
        Me.llSoFar.Size = New System.Drawing.Size(94, 13)
        Me.llSoFar.TabIndex = 45
        Me.llSoFar.TabStop = True
        Me.llSoFar.Text = "So Far This Month"
        '
        'tpResults
        '
        Me.tpResults.Controls.Add(Me.lvBreakdown)
        Me.tpResults.Controls.Add(Me.lvParts)
        Me.tpResults.Location = New System.Drawing.Point(4, 22)
        Me.tpResults.Name = "tpResults"
        Me.tpResults.Padding = New System.Windows.Forms.Padding(3)
        Me.tpResults.Size = New System.Drawing.Size(1008, 708)
        Me.tpResults.TabIndex = 1
        Me.tpResults.Text = "Results"
        Me.tpResults.UseVisualStyleBackColor = True
        '
        'lvBreakdown
        '
        Me.lvBreakdown.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch_Part, Me.ch_Date_Used})
        Me.lvBreakdown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvBreakdown.GridLines = True
        Me.lvBreakdown.Location = New System.Drawing.Point(701, 3)
        Me.lvBreakdown.Name = "lvBreakdown"
        Me.lvBreakdown.Size = New System.Drawing.Size(304, 702)
        Me.lvBreakdown.TabIndex = 3
        Me.lvBreakdown.UseCompatibleStateImageBehavior = False
        Me.lvBreakdown.View = System.Windows.Forms.View.Details
        '
        'ch_Part
        '
        Me.ch_Part.Text = "Part"
        Me.ch_Part.Width = 171
        '
        'ch_Date_Used
        '
        Me.ch_Date_Used.Text = "Date Used"
        Me.ch_Date_Used.Width = 156
        '
        'lvParts
        '
        Me.lvParts.AllowColumnReorder = True
        Me.lvParts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch_ID, Me.ch_LS_ID, Me.ch_Tech_Name, Me.ch_Call_Count, Me.ch_Cash, Me.ch_Checks, Me.ch_Credit, Me.ch_Account, Me.ch_Parts_Cost, Me.ch_Labor, Me.ch_Tax, Me.ch_Parts})
        Me.lvParts.Dock = System.Windows.Forms.DockStyle.Left
        Me.lvParts.FullRowSelect = True
        Me.lvParts.GridLines = True
        Me.lvParts.Location = New System.Drawing.Point(3, 3)
        Me.lvParts.Name = "lvParts"
        Me.lvParts.Size = New System.Drawing.Size(698, 702)
        Me.lvParts.TabIndex = 2
        Me.lvParts.UseCompatibleStateImageBehavior = False
        Me.lvParts.View = System.Windows.Forms.View.Details
        '
        'ch_ID
        '
        Me.ch_ID.Text = "ID"
        Me.ch_ID.Width = 0
        '
        'ch_LS_ID
        '
        Me.ch_LS_ID.Text = "LS/Tech ID"
        Me.ch_LS_ID.Width = 0
        '
        'ch_Tech_Name
        '
        Me.ch_Tech_Name.Text = "LS/Tech Name"
        Me.ch_Tech_Name.Width = 123
        '
        'ch_Call_Count
        '
        Me.ch_Call_Count.Text = "Call Count"
        Me.ch_Call_Count.Width = 65
        '
        'ch_Cash
        '
        Me.ch_Cash.Text = "Cash"
        Me.ch_Cash.Width = 61
        '
        'ch_Checks
        '
        Me.ch_Checks.Text = "Checks"
        '
        'ch_Credit
        '
        Me.ch_Credit.Text = "Credit"
        '
        'ch_Account
        '
        Me.ch_Account.Text = "Account"
        Me.ch_Account.Width = 103
        '
        'ch_Parts_Cost
        '
        Me.ch_Parts_Cost.Text = "Parts"
        Me.ch_Parts_Cost.Width = 50
        '
        'ch_Labor
        '
        Me.ch_Labor.Text = "Labor"
        Me.ch_Labor.Width = 53
        '
        'ch_Tax
        '
        Me.ch_Tax.Text = "Tax"
        Me.ch_Tax.Width = 47
        '
        'ch_Parts
        '
        Me.ch_Parts.Text = "Parts Used"
        Me.ch_Parts.Width = 0
        '
        'frm_Report__Parts_Totals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.tpCrit)
        Me.Name = "frm_Report__Parts_Totals"
        Me.Text = "Locksmith - (Parts Totals)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tpCrit.ResumeLayout(False)
        Me.tpCriteria.ResumeLayout(False)
        Me.tpCriteria.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.tpResults.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents buttPrint As System.Windows.Forms.Button
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
    Friend WithEvents dtp_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents lvLocations As System.Windows.Forms.ListView
    Friend WithEvents chLoc_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents tpCrit As System.Windows.Forms.TabControl
    Friend WithEvents tpCriteria As System.Windows.Forms.TabPage
    Friend WithEvents tpResults As System.Windows.Forms.TabPage
    Friend WithEvents lvBreakdown As System.Windows.Forms.ListView
    Friend WithEvents ch_Part As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Date_Used As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvParts As System.Windows.Forms.ListView
    Friend WithEvents ch_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_LS_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Tech_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Call_Count As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Cash As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Checks As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Credit As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Account As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Parts_Cost As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Labor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Tax As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Parts As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents llToday As System.Windows.Forms.LinkLabel
    Friend WithEvents llLastMonth As System.Windows.Forms.LinkLabel
    Friend WithEvents llLast7 As System.Windows.Forms.LinkLabel
    Friend WithEvents llSoFar As System.Windows.Forms.LinkLabel
End Class
