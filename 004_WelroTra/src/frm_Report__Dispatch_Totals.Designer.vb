<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Dispatch_Totals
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
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmbPP = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.buttSelectLocations = New System.Windows.Forms.Button()
        Me.lblLocations = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rbCompleted = New System.Windows.Forms.RadioButton()
        Me.rbDispatched = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.llToday = New System.Windows.Forms.LinkLabel()
        Me.llLastMonth = New System.Windows.Forms.LinkLabel()
        Me.llLast7 = New System.Windows.Forms.LinkLabel()
        Me.llSoFar = New System.Windows.Forms.LinkLabel()
        Me.dtp_ToOT = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtp_FromOT = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbDispatchCenter = New System.Windows.Forms.ComboBox()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.dtp_To = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtp_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lvOutput = New System.Windows.Forms.ListView()
        Me.chDispatcher = New System.Windows.Forms.ColumnHeader()
        Me.chID = New System.Windows.Forms.ColumnHeader()
        Me.chCoreCompleted = New System.Windows.Forms.ColumnHeader()
        Me.chCoreCancelled = New System.Windows.Forms.ColumnHeader()
        Me.chLSCompleted = New System.Windows.Forms.ColumnHeader()
        Me.chLSCancelled = New System.Windows.Forms.ColumnHeader()
        Me.chLSQuote = New System.Windows.Forms.ColumnHeader()
        Me.chDigitals = New System.Windows.Forms.ColumnHeader()
        Me.chOther = New System.Windows.Forms.ColumnHeader()
        Me.lvOverNight = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(655, 693)
        Me.TabControl1.TabIndex = 36
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.cmbPP)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.buttSelectLocations)
        Me.TabPage2.Controls.Add(Me.lblLocations)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.rbCompleted)
        Me.TabPage2.Controls.Add(Me.rbDispatched)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Panel9)
        Me.TabPage2.Controls.Add(Me.dtp_ToOT)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.dtp_FromOT)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.cmbDispatchCenter)
        Me.TabPage2.Controls.Add(Me.buttExport)
        Me.TabPage2.Controls.Add(Me.buttPullReport)
        Me.TabPage2.Controls.Add(Me.dtp_To)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.dtp_From)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(647, 667)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report Criteria"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cmbPP
        '
        Me.cmbPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPP.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPP.Location = New System.Drawing.Point(58, 38)
        Me.cmbPP.MaxDropDownItems = 40
        Me.cmbPP.Name = "cmbPP"
        Me.cmbPP.Size = New System.Drawing.Size(175, 23)
        Me.cmbPP.TabIndex = 65
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(65, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "Pay Period"
        '
        'buttSelectLocations
        '
        Me.buttSelectLocations.Location = New System.Drawing.Point(346, 37)
        Me.buttSelectLocations.Name = "buttSelectLocations"
        Me.buttSelectLocations.Size = New System.Drawing.Size(117, 23)
        Me.buttSelectLocations.TabIndex = 64
        Me.buttSelectLocations.Text = "Select Locations"
        Me.buttSelectLocations.UseVisualStyleBackColor = True
        '
        'lblLocations
        '
        Me.lblLocations.AutoSize = True
        Me.lblLocations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLocations.Location = New System.Drawing.Point(346, 94)
        Me.lblLocations.Name = "lblLocations"
        Me.lblLocations.Size = New System.Drawing.Size(117, 15)
        Me.lblLocations.TabIndex = 63
        Me.lblLocations.Text = "No Locations Selected"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(349, 79)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "Locations"
        '
        'rbCompleted
        '
        Me.rbCompleted.AutoSize = True
        Me.rbCompleted.Location = New System.Drawing.Point(74, 426)
        Me.rbCompleted.Name = "rbCompleted"
        Me.rbCompleted.Size = New System.Drawing.Size(101, 17)
        Me.rbCompleted.TabIndex = 55
        Me.rbCompleted.Text = "Completed Time"
        Me.rbCompleted.UseVisualStyleBackColor = True
        '
        'rbDispatched
        '
        Me.rbDispatched.AutoSize = True
        Me.rbDispatched.Checked = True
        Me.rbDispatched.Location = New System.Drawing.Point(74, 403)
        Me.rbDispatched.Name = "rbDispatched"
        Me.rbDispatched.Size = New System.Drawing.Size(105, 17)
        Me.rbDispatched.TabIndex = 54
        Me.rbDispatched.TabStop = True
        Me.rbDispatched.Text = "Dispatched Time"
        Me.rbDispatched.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(73, 443)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(147, 31)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "*Report only runs on the last 3 months on Completed"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.llToday)
        Me.Panel9.Controls.Add(Me.llLastMonth)
        Me.Panel9.Controls.Add(Me.llLast7)
        Me.Panel9.Controls.Add(Me.llSoFar)
        Me.Panel9.Location = New System.Drawing.Point(58, 122)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(114, 78)
        Me.Panel9.TabIndex = 50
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
        'dtp_ToOT
        '
        Me.dtp_ToOT.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_ToOT.Location = New System.Drawing.Point(161, 223)
        Me.dtp_ToOT.Name = "dtp_ToOT"
        Me.dtp_ToOT.Size = New System.Drawing.Size(97, 20)
        Me.dtp_ToOT.TabIndex = 43
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(168, 209)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Overnight End"
        '
        'dtp_FromOT
        '
        Me.dtp_FromOT.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtp_FromOT.Location = New System.Drawing.Point(58, 223)
        Me.dtp_FromOT.Name = "dtp_FromOT"
        Me.dtp_FromOT.Size = New System.Drawing.Size(97, 20)
        Me.dtp_FromOT.TabIndex = 42
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(66, 209)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Overnight Start"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(69, 262)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Dispatch Center"
        '
        'cmbDispatchCenter
        '
        Me.cmbDispatchCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDispatchCenter.FormattingEnabled = True
        Me.cmbDispatchCenter.Location = New System.Drawing.Point(58, 276)
        Me.cmbDispatchCenter.Name = "cmbDispatchCenter"
        Me.cmbDispatchCenter.Size = New System.Drawing.Size(200, 21)
        Me.cmbDispatchCenter.TabIndex = 40
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttExport.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.Location = New System.Drawing.Point(58, 490)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(144, 41)
        Me.buttExport.TabIndex = 39
        Me.buttExport.Text = "Export Results"
        Me.buttExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttExport.UseVisualStyleBackColor = False
        '
        'buttPullReport
        '
        Me.buttPullReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullReport.Location = New System.Drawing.Point(58, 325)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 37
        Me.buttPullReport.Text = "Pull Report"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'dtp_To
        '
        Me.dtp_To.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_To.Location = New System.Drawing.Point(161, 96)
        Me.dtp_To.Name = "dtp_To"
        Me.dtp_To.Size = New System.Drawing.Size(97, 20)
        Me.dtp_To.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(174, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "End Date"
        '
        'dtp_From
        '
        Me.dtp_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_From.Location = New System.Drawing.Point(58, 96)
        Me.dtp_From.Name = "dtp_From"
        Me.dtp_From.Size = New System.Drawing.Size(97, 20)
        Me.dtp_From.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(71, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Start Date"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(647, 667)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Results"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lvOutput)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lvOverNight)
        Me.SplitContainer1.Size = New System.Drawing.Size(641, 661)
        Me.SplitContainer1.SplitterDistance = 330
        Me.SplitContainer1.TabIndex = 5
        '
        'lvOutput
        '
        Me.lvOutput.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chDispatcher, Me.chID, Me.chCoreCompleted, Me.chCoreCancelled, Me.chLSCompleted, Me.chLSCancelled, Me.chLSQuote, Me.chDigitals, Me.chOther})
        Me.lvOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvOutput.FullRowSelect = True
        Me.lvOutput.GridLines = True
        Me.lvOutput.HideSelection = False
        Me.lvOutput.Location = New System.Drawing.Point(0, 0)
        Me.lvOutput.Name = "lvOutput"
        Me.lvOutput.Size = New System.Drawing.Size(641, 330)
        Me.lvOutput.TabIndex = 3
        Me.lvOutput.UseCompatibleStateImageBehavior = False
        Me.lvOutput.View = System.Windows.Forms.View.Details
        '
        'chDispatcher
        '
        Me.chDispatcher.Text = "Dispatcher"
        Me.chDispatcher.Width = 98
        '
        'chID
        '
        Me.chID.Text = "ID"
        Me.chID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chID.Width = 40
        '
        'chCoreCompleted
        '
        Me.chCoreCompleted.Text = "Core Completed"
        Me.chCoreCompleted.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chCoreCompleted.Width = 92
        '
        'chCoreCancelled
        '
        Me.chCoreCancelled.Text = "Core Cancelled"
        Me.chCoreCancelled.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chCoreCancelled.Width = 92
        '
        'chLSCompleted
        '
        Me.chLSCompleted.Text = "LS Completed"
        Me.chLSCompleted.Width = 92
        '
        'chLSCancelled
        '
        Me.chLSCancelled.Text = "LS Cancelled"
        Me.chLSCancelled.Width = 92
        '
        'chLSQuote
        '
        Me.chLSQuote.Text = "LS Quote"
        Me.chLSQuote.Width = 92
        '
        'chDigitals
        '
        Me.chDigitals.Text = "Digitals"
        Me.chDigitals.Width = 92
        '
        'chOther
        '
        Me.chOther.Text = "Other"
        Me.chOther.Width = 92
        '
        'lvOverNight
        '
        Me.lvOverNight.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader9, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.lvOverNight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvOverNight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvOverNight.FullRowSelect = True
        Me.lvOverNight.GridLines = True
        Me.lvOverNight.HideSelection = False
        Me.lvOverNight.Location = New System.Drawing.Point(0, 0)
        Me.lvOverNight.Name = "lvOverNight"
        Me.lvOverNight.Size = New System.Drawing.Size(641, 327)
        Me.lvOverNight.TabIndex = 4
        Me.lvOverNight.UseCompatibleStateImageBehavior = False
        Me.lvOverNight.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Dispatcher"
        Me.ColumnHeader1.Width = 98
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "ID"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 40
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Core Completed"
        Me.ColumnHeader3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader3.Width = 92
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Core Cancelled"
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader4.Width = 92
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "LS Completed"
        Me.ColumnHeader5.Width = 92
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "LS Cancelled"
        Me.ColumnHeader6.Width = 92
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "LS Quote"
        Me.ColumnHeader9.Width = 92
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Digitals"
        Me.ColumnHeader7.Width = 92
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Other"
        Me.ColumnHeader8.Width = 92
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(208, 307)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 76)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "Dispatchers are required to have a Login Name to show"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Report__Dispatch_Totals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(655, 693)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frm_Report__Dispatch_Totals"
        Me.Text = "Dispatch Totals"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
    Friend WithEvents dtp_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lvOutput As System.Windows.Forms.ListView
    Friend WithEvents chDispatcher As System.Windows.Forms.ColumnHeader
    Friend WithEvents chID As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCoreCompleted As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCoreCancelled As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLSCompleted As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLSCancelled As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDigitals As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbDispatchCenter As System.Windows.Forms.ComboBox
    Friend WithEvents chOther As System.Windows.Forms.ColumnHeader
    Friend WithEvents dtp_ToOT As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtp_FromOT As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lvOverNight As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLSQuote As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents llToday As System.Windows.Forms.LinkLabel
    Friend WithEvents llLastMonth As System.Windows.Forms.LinkLabel
    Friend WithEvents llLast7 As System.Windows.Forms.LinkLabel
    Friend WithEvents llSoFar As System.Windows.Forms.LinkLabel
    Friend WithEvents rbCompleted As System.Windows.Forms.RadioButton
    Friend WithEvents rbDispatched As System.Windows.Forms.RadioButton
    Friend WithEvents buttSelectLocations As System.Windows.Forms.Button
    Friend WithEvents lblLocations As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbPP As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
