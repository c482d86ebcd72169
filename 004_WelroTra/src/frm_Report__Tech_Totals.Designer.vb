<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Tech_Totals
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.llToday = New System.Windows.Forms.LinkLabel()
        Me.llLastMonth = New System.Windows.Forms.LinkLabel()
        Me.llLast7 = New System.Windows.Forms.LinkLabel()
        Me.llSoFar = New System.Windows.Forms.LinkLabel()
        Me.buttPull_Log = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbLocations = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbTech = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtp_From = New System.Windows.Forms.DateTimePicker()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtp_To = New System.Windows.Forms.DateTimePicker()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lvBreakdown = New System.Windows.Forms.ListView()
        Me.ch_Auto_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Job_Type = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Cust_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Inv_Num = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Cash = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Check = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_CC = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Account_CH = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ViewAsDropGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortByDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputNewCallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lvLog = New System.Windows.Forms.ListView()
        Me.ch_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Date_of_Change = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Change_Type = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Changes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Change_Made_by = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ch_Tech = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ExportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(925, 543)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel9)
        Me.TabPage1.Controls.Add(Me.buttPull_Log)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.cmbLocations)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.cmbTech)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.dtp_From)
        Me.TabPage1.Controls.Add(Me.buttPullReport)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.dtp_To)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(917, 517)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Criteria"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.llToday)
        Me.Panel9.Controls.Add(Me.llLastMonth)
        Me.Panel9.Controls.Add(Me.llLast7)
        Me.Panel9.Controls.Add(Me.llSoFar)
        Me.Panel9.Location = New System.Drawing.Point(15, 65)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(114, 78)
        Me.Panel9.TabIndex = 81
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
        'buttPull_Log
        '
        Me.buttPull_Log.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPull_Log.Location = New System.Drawing.Point(33, 312)
        Me.buttPull_Log.Name = "buttPull_Log"
        Me.buttPull_Log.Size = New System.Drawing.Size(144, 41)
        Me.buttPull_Log.TabIndex = 80
        Me.buttPull_Log.Text = "Pull Log"
        Me.buttPull_Log.UseVisualStyleBackColor = True
        Me.buttPull_Log.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 79
        Me.Label4.Text = "Location"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbLocations
        '
        Me.cmbLocations.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocations.FormattingEnabled = True
        Me.cmbLocations.Location = New System.Drawing.Point(15, 174)
        Me.cmbLocations.Name = "cmbLocations"
        Me.cmbLocations.Size = New System.Drawing.Size(219, 21)
        Me.cmbLocations.TabIndex = 78
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 209)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Tech"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbTech
        '
        Me.cmbTech.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTech.FormattingEnabled = True
        Me.cmbTech.Location = New System.Drawing.Point(15, 223)
        Me.cmbTech.Name = "cmbTech"
        Me.cmbTech.Size = New System.Drawing.Size(219, 21)
        Me.cmbTech.TabIndex = 76
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = "Start Date"
        '
        'dtp_From
        '
        Me.dtp_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_From.Location = New System.Drawing.Point(15, 39)
        Me.dtp_From.Name = "dtp_From"
        Me.dtp_From.Size = New System.Drawing.Size(97, 20)
        Me.dtp_From.TabIndex = 69
        '
        'buttPullReport
        '
        Me.buttPullReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullReport.Location = New System.Drawing.Point(33, 265)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 73
        Me.buttPullReport.Text = "Pull Report"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(132, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 72
        Me.Label2.Text = "End Date"
        '
        'dtp_To
        '
        Me.dtp_To.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_To.Location = New System.Drawing.Point(117, 39)
        Me.dtp_To.Name = "dtp_To"
        Me.dtp_To.Size = New System.Drawing.Size(97, 20)
        Me.dtp_To.TabIndex = 70
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lvBreakdown)
        Me.TabPage2.Controls.Add(Me.MenuStrip1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(917, 517)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Results"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lvBreakdown
        '
        Me.lvBreakdown.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch_Auto_ID, Me.ch_Job_Type, Me.ch_Date, Me.ch_Cust_Name, Me.ch_Inv_Num, Me.ch_Cash, Me.ch_Check, Me.ch_CC, Me.ch_Account_CH})
        Me.lvBreakdown.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvBreakdown.FullRowSelect = True
        Me.lvBreakdown.GridLines = True
        Me.lvBreakdown.HideSelection = False
        Me.lvBreakdown.Location = New System.Drawing.Point(3, 27)
        Me.lvBreakdown.Name = "lvBreakdown"
        Me.lvBreakdown.Size = New System.Drawing.Size(911, 487)
        Me.lvBreakdown.TabIndex = 0
        Me.lvBreakdown.UseCompatibleStateImageBehavior = False
        Me.lvBreakdown.View = System.Windows.Forms.View.Details
        '
        'ch_Auto_ID
        '
        Me.ch_Auto_ID.Text = "ID"
        Me.ch_Auto_ID.Width = 0
        '
        'ch_Job_Type
        '
        Me.ch_Job_Type.Text = "Task"
        Me.ch_Job_Type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ch_Job_Type.Width = 68
        '
        'ch_Date
        '
        Me.ch_Date.Text = "Date Completed"
        Me.ch_Date.Width = 168
        '
        'ch_Cust_Name
        '
        Me.ch_Cust_Name.Text = "Customer Name"
        Me.ch_Cust_Name.Width = 163
        '
        'ch_Inv_Num
        '
        Me.ch_Inv_Num.Text = "Invoice #"
        Me.ch_Inv_Num.Width = 80
        '
        'ch_Cash
        '
        Me.ch_Cash.Text = "Cash"
        Me.ch_Cash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ch_Cash.Width = 90
        '
        'ch_Check
        '
        Me.ch_Check.Text = "Check"
        Me.ch_Check.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ch_Check.Width = 90
        '
        'ch_CC
        '
        Me.ch_CC.Text = "Credit Card"
        Me.ch_CC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ch_CC.Width = 90
        '
        'ch_Account_CH
        '
        Me.ch_Account_CH.Text = "Account Charged"
        Me.ch_Account_CH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ch_Account_CH.Width = 183
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewAsDropGToolStripMenuItem, Me.SortByDateToolStripMenuItem, Me.ExportToolStripMenuItem, Me.InputNewCallToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(911, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ViewAsDropGToolStripMenuItem
        '
        Me.ViewAsDropGToolStripMenuItem.Name = "ViewAsDropGToolStripMenuItem"
        Me.ViewAsDropGToolStripMenuItem.Size = New System.Drawing.Size(98, 20)
        Me.ViewAsDropGToolStripMenuItem.Text = "View as Drop G"
        '
        'SortByDateToolStripMenuItem
        '
        Me.SortByDateToolStripMenuItem.Name = "SortByDateToolStripMenuItem"
        Me.SortByDateToolStripMenuItem.Size = New System.Drawing.Size(97, 20)
        Me.SortByDateToolStripMenuItem.Text = "Sort By Invoice"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Image = My.Resources.Resources.excel
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(69, 20)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'InputNewCallToolStripMenuItem
        '
        Me.InputNewCallToolStripMenuItem.Name = "InputNewCallToolStripMenuItem"
        Me.InputNewCallToolStripMenuItem.Size = New System.Drawing.Size(97, 20)
        Me.InputNewCallToolStripMenuItem.Text = "Input New Call"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lvLog)
        Me.TabPage3.Controls.Add(Me.MenuStrip2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(917, 517)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Log"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lvLog
        '
        Me.lvLog.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ch_ID, Me.ch_Date_of_Change, Me.ch_Change_Type, Me.ch_Changes, Me.ch_Change_Made_by, Me.ch_Tech})
        Me.lvLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvLog.GridLines = True
        Me.lvLog.HideSelection = False
        Me.lvLog.Location = New System.Drawing.Point(3, 27)
        Me.lvLog.Name = "lvLog"
        Me.lvLog.Size = New System.Drawing.Size(911, 487)
        Me.lvLog.TabIndex = 0
        Me.lvLog.UseCompatibleStateImageBehavior = False
        Me.lvLog.View = System.Windows.Forms.View.Details
        '
        'ch_ID
        '
        Me.ch_ID.Text = "Auto_ID"
        Me.ch_ID.Width = 0
        '
        'ch_Date_of_Change
        '
        Me.ch_Date_of_Change.Text = "Date of Change"
        Me.ch_Date_of_Change.Width = 225
        '
        'ch_Change_Type
        '
        Me.ch_Change_Type.Text = "Change Type"
        Me.ch_Change_Type.Width = 134
        '
        'ch_Changes
        '
        Me.ch_Changes.Text = "Changes"
        Me.ch_Changes.Width = 225
        '
        'ch_Change_Made_by
        '
        Me.ch_Change_Made_by.DisplayIndex = 5
        Me.ch_Change_Made_by.Text = "Change Made By"
        Me.ch_Change_Made_by.Width = 220
        '
        'ch_Tech
        '
        Me.ch_Tech.DisplayIndex = 4
        Me.ch_Tech.Text = "Change Made To"
        Me.ch_Tech.Width = 220
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem1})
        Me.MenuStrip2.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(911, 24)
        Me.MenuStrip2.TabIndex = 1
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ExportToolStripMenuItem1
        '
        Me.ExportToolStripMenuItem1.Image = My.Resources.Resources.excel
        Me.ExportToolStripMenuItem1.Name = "ExportToolStripMenuItem1"
        Me.ExportToolStripMenuItem1.Size = New System.Drawing.Size(69, 20)
        Me.ExportToolStripMenuItem1.Text = "Export"
        '
        'frm_Report__Tech_Totals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(925, 543)
        Me.Controls.Add(Me.TabControl1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_Report__Tech_Totals"
        Me.Text = "Tech Drop Sheet"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtp_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents lvBreakdown As System.Windows.Forms.ListView
    Friend WithEvents ch_Auto_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Job_Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Date As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Cust_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Inv_Num As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Cash As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Check As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_CC As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Account_CH As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbTech As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbLocations As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lvLog As System.Windows.Forms.ListView
    Friend WithEvents ch_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Date_of_Change As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Change_Type As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Changes As System.Windows.Forms.ColumnHeader
    Friend WithEvents ch_Tech As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttPull_Log As System.Windows.Forms.Button
    Friend WithEvents ch_Change_Made_by As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ViewAsDropGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SortByDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents llToday As System.Windows.Forms.LinkLabel
    Friend WithEvents llLastMonth As System.Windows.Forms.LinkLabel
    Friend WithEvents llLast7 As System.Windows.Forms.LinkLabel
    Friend WithEvents llSoFar As System.Windows.Forms.LinkLabel
    Friend WithEvents InputNewCallToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
