<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Call_Errors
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbDispatchCenter = New System.Windows.Forms.ComboBox()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.dtp_To = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtp_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lvDisp_Errors = New System.Windows.Forms.ListView()
        Me.chPer_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLogin = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chNumber_of_Calls = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chNumber_of_Errors = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chERPER = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tpResults = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.llToday = New System.Windows.Forms.LinkLabel()
        Me.llLastMonth = New System.Windows.Forms.LinkLabel()
        Me.llLast7 = New System.Windows.Forms.LinkLabel()
        Me.llSoFar = New System.Windows.Forms.LinkLabel()
        Me.tpResults.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(53, 180)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "Dispatch Center"
        '
        'cmbDispatchCenter
        '
        Me.cmbDispatchCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDispatchCenter.FormattingEnabled = True
        Me.cmbDispatchCenter.Location = New System.Drawing.Point(56, 196)
        Me.cmbDispatchCenter.Name = "cmbDispatchCenter"
        Me.cmbDispatchCenter.Size = New System.Drawing.Size(200, 21)
        Me.cmbDispatchCenter.TabIndex = 52
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttExport.Image = My.Resources.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.Location = New System.Drawing.Point(82, 298)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(144, 41)
        Me.buttExport.TabIndex = 51
        Me.buttExport.Text = "Export Results"
        Me.buttExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttExport.UseVisualStyleBackColor = False
        '
        'buttPullReport
        '
        Me.buttPullReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullReport.Location = New System.Drawing.Point(82, 235)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 50
        Me.buttPullReport.Text = "Pull Report"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'dtp_To
        '
        Me.dtp_To.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_To.Location = New System.Drawing.Point(161, 70)
        Me.dtp_To.Name = "dtp_To"
        Me.dtp_To.Size = New System.Drawing.Size(97, 20)
        Me.dtp_To.TabIndex = 47
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(174, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "End Date"
        '
        'dtp_From
        '
        Me.dtp_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_From.Location = New System.Drawing.Point(58, 70)
        Me.dtp_From.Name = "dtp_From"
        Me.dtp_From.Size = New System.Drawing.Size(97, 20)
        Me.dtp_From.TabIndex = 46
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(71, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Start Date"
        '
        'lvDisp_Errors
        '
        Me.lvDisp_Errors.BackColor = System.Drawing.SystemColors.Window
        Me.lvDisp_Errors.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chPer_Name, Me.chLogin, Me.chNumber_of_Calls, Me.chNumber_of_Errors, Me.chERPER})
        Me.lvDisp_Errors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvDisp_Errors.GridLines = True
        Me.lvDisp_Errors.Location = New System.Drawing.Point(3, 3)
        Me.lvDisp_Errors.Name = "lvDisp_Errors"
        Me.lvDisp_Errors.Size = New System.Drawing.Size(754, 478)
        Me.lvDisp_Errors.TabIndex = 54
        Me.lvDisp_Errors.UseCompatibleStateImageBehavior = False
        Me.lvDisp_Errors.View = System.Windows.Forms.View.Details
        '
        'chPer_Name
        '
        Me.chPer_Name.Text = "Name"
        Me.chPer_Name.Width = 179
        '
        'chLogin
        '
        Me.chLogin.Text = "Login Name"
        Me.chLogin.Width = 246
        '
        'chNumber_of_Calls
        '
        Me.chNumber_of_Calls.Text = "Number of Calls"
        Me.chNumber_of_Calls.Width = 114
        '
        'chNumber_of_Errors
        '
        Me.chNumber_of_Errors.Text = "Number of Errors"
        Me.chNumber_of_Errors.Width = 124
        '
        'chERPER
        '
        Me.chERPER.Text = "Error %"
        '
        'tpResults
        '
        Me.tpResults.Controls.Add(Me.lvDisp_Errors)
        Me.tpResults.Location = New System.Drawing.Point(4, 22)
        Me.tpResults.Name = "tpResults"
        Me.tpResults.Padding = New System.Windows.Forms.Padding(3)
        Me.tpResults.Size = New System.Drawing.Size(760, 484)
        Me.tpResults.TabIndex = 0
        Me.tpResults.Text = "Results"
        Me.tpResults.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel9)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.buttPullReport)
        Me.TabPage2.Controls.Add(Me.dtp_From)
        Me.TabPage2.Controls.Add(Me.buttExport)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.dtp_To)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.cmbDispatchCenter)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(760, 484)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report Criteria"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.tpResults)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(768, 510)
        Me.TabControl1.TabIndex = 56
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.llToday)
        Me.Panel9.Controls.Add(Me.llLastMonth)
        Me.Panel9.Controls.Add(Me.llLast7)
        Me.Panel9.Controls.Add(Me.llSoFar)
        Me.Panel9.Location = New System.Drawing.Point(58, 96)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(114, 78)
        Me.Panel9.TabIndex = 54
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
        'frm_Report__Call_Errors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(768, 510)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frm_Report__Call_Errors"
        Me.Text = "Dipatcher Error Report"
        Me.tpResults.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbDispatchCenter As System.Windows.Forms.ComboBox
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
    Friend WithEvents dtp_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lvDisp_Errors As System.Windows.Forms.ListView
    Friend WithEvents chPer_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLogin As System.Windows.Forms.ColumnHeader
    Friend WithEvents chNumber_of_Calls As System.Windows.Forms.ColumnHeader
    Friend WithEvents chNumber_of_Errors As System.Windows.Forms.ColumnHeader
    Friend WithEvents chERPER As System.Windows.Forms.ColumnHeader
    Friend WithEvents tpResults As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents llToday As System.Windows.Forms.LinkLabel
    Friend WithEvents llLastMonth As System.Windows.Forms.LinkLabel
    Friend WithEvents llLast7 As System.Windows.Forms.LinkLabel
    Friend WithEvents llSoFar As System.Windows.Forms.LinkLabel
End Class
