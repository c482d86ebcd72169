<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_BluePhone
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
        Me.buttPull = New System.Windows.Forms.Button()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.cbKillDups = New System.Windows.Forms.CheckBox()
        Me.cmbLine = New System.Windows.Forms.ComboBox()
        Me.cbBreakdown = New System.Windows.Forms.CheckBox()
        Me.cbMain800Filter = New System.Windows.Forms.CheckBox()
        Me.buttShowTotals = New System.Windows.Forms.Button()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.buttPullAllDay = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDialedDigits = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtLine = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtStation = New System.Windows.Forms.TextBox()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDetail = New System.Windows.Forms.TextBox()
        Me.lvCalls = New System.Windows.Forms.ListView()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'buttPull
        '
        Me.buttPull.Location = New System.Drawing.Point(505, 34)
        Me.buttPull.Name = "buttPull"
        Me.buttPull.Size = New System.Drawing.Size(112, 20)
        Me.buttPull.TabIndex = 0
        Me.buttPull.Text = "Pull Range"
        Me.buttPull.UseVisualStyleBackColor = True
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(46, 12)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtpStart.Size = New System.Drawing.Size(240, 20)
        Me.dtpStart.TabIndex = 3
        Me.dtpStart.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'dtpEnd
        '
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(46, 31)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(240, 20)
        Me.dtpEnd.TabIndex = 4
        Me.dtpEnd.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ProgressBar1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbKillDups)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbLine)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbBreakdown)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbMain800Filter)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttShowTotals)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttExport)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttPullAllDay)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtDialedDigits)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtLine)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtStation)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblTotal)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmbType)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtSearch)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtDetail)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtpStart)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttPull)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtpEnd)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lvCalls)
        Me.SplitContainer1.Size = New System.Drawing.Size(987, 608)
        Me.SplitContainer1.SplitterDistance = 122
        Me.SplitContainer1.TabIndex = 5
        '
        'cbKillDups
        '
        Me.cbKillDups.AutoSize = True
        Me.cbKillDups.Location = New System.Drawing.Point(201, 97)
        Me.cbKillDups.Name = "cbKillDups"
        Me.cbKillDups.Size = New System.Drawing.Size(119, 17)
        Me.cbKillDups.TabIndex = 26
        Me.cbKillDups.Text = "Remove Duplicates"
        Me.cbKillDups.UseVisualStyleBackColor = True
        '
        'cmbLine
        '
        Me.cmbLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLine.FormattingEnabled = True
        Me.cmbLine.Items.AddRange(New Object() {""})
        Me.cmbLine.Location = New System.Drawing.Point(46, 97)
        Me.cmbLine.Name = "cmbLine"
        Me.cmbLine.Size = New System.Drawing.Size(121, 21)
        Me.cmbLine.TabIndex = 25
        Me.cmbLine.Visible = False
        '
        'cbBreakdown
        '
        Me.cbBreakdown.AutoSize = True
        Me.cbBreakdown.Location = New System.Drawing.Point(350, 98)
        Me.cbBreakdown.Name = "cbBreakdown"
        Me.cbBreakdown.Size = New System.Drawing.Size(80, 17)
        Me.cbBreakdown.TabIndex = 24
        Me.cbBreakdown.Text = "Breakdown"
        Me.cbBreakdown.UseVisualStyleBackColor = True
        '
        'cbMain800Filter
        '
        Me.cbMain800Filter.AutoSize = True
        Me.cbMain800Filter.Location = New System.Drawing.Point(350, 81)
        Me.cbMain800Filter.Name = "cbMain800Filter"
        Me.cbMain800Filter.Size = New System.Drawing.Size(117, 17)
        Me.cbMain800Filter.TabIndex = 23
        Me.cbMain800Filter.Text = "877-555-0100 Filter"
        Me.cbMain800Filter.UseVisualStyleBackColor = True
        '
        'buttShowTotals
        '
        Me.buttShowTotals.Location = New System.Drawing.Point(551, 80)
        Me.buttShowTotals.Name = "buttShowTotals"
        Me.buttShowTotals.Size = New System.Drawing.Size(66, 35)
        Me.buttShowTotals.TabIndex = 22
        Me.buttShowTotals.Text = "Show Totals"
        Me.buttShowTotals.UseVisualStyleBackColor = True
        '
        'buttExport
        '
        Me.buttExport.Image = My.Resources.Resources.excel
        Me.buttExport.Location = New System.Drawing.Point(505, 80)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(40, 35)
        Me.buttExport.TabIndex = 21
        Me.buttExport.UseVisualStyleBackColor = True
        '
        'buttPullAllDay
        '
        Me.buttPullAllDay.Location = New System.Drawing.Point(505, 54)
        Me.buttPullAllDay.Name = "buttPullAllDay"
        Me.buttPullAllDay.Size = New System.Drawing.Size(112, 20)
        Me.buttPullAllDay.TabIndex = 19
        Me.buttPullAllDay.Text = "Pull All Day"
        Me.buttPullAllDay.UseVisualStyleBackColor = True
        Me.buttPullAllDay.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(113, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Dialed Digits"
        Me.Label8.Visible = False
        '
        'txtDialedDigits
        '
        Me.txtDialedDigits.Location = New System.Drawing.Point(180, 57)
        Me.txtDialedDigits.Name = "txtDialedDigits"
        Me.txtDialedDigits.Size = New System.Drawing.Size(63, 20)
        Me.txtDialedDigits.TabIndex = 16
        Me.txtDialedDigits.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 81)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Line"
        '
        'txtLine
        '
        Me.txtLine.Location = New System.Drawing.Point(46, 78)
        Me.txtLine.Name = "txtLine"
        Me.txtLine.Size = New System.Drawing.Size(63, 20)
        Me.txtLine.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Station"
        Me.Label6.Visible = False
        '
        'txtStation
        '
        Me.txtStation.Location = New System.Drawing.Point(46, 57)
        Me.txtStation.Name = "txtStation"
        Me.txtStation.Size = New System.Drawing.Size(63, 20)
        Me.txtStation.TabIndex = 12
        Me.txtStation.Visible = False
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Location = New System.Drawing.Point(559, 12)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(13, 13)
        Me.lblTotal.TabIndex = 11
        Me.lblTotal.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(517, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Total"
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {"*ALL*", "Incoming", "Outgoing", "Roll-Over", "Roll-Through"})
        Me.cmbType.Location = New System.Drawing.Point(359, 35)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(140, 21)
        Me.cmbType.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(324, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Type"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(315, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Search"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(359, 12)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(140, 20)
        Me.txtSearch.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Start"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "End"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDetail
        '
        Me.txtDetail.Location = New System.Drawing.Point(623, 5)
        Me.txtDetail.Multiline = True
        Me.txtDetail.Name = "txtDetail"
        Me.txtDetail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDetail.Size = New System.Drawing.Size(352, 114)
        Me.txtDetail.TabIndex = 5
        '
        'lvCalls
        '
        Me.lvCalls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvCalls.FullRowSelect = True
        Me.lvCalls.GridLines = True
        Me.lvCalls.Location = New System.Drawing.Point(0, 0)
        Me.lvCalls.Name = "lvCalls"
        Me.lvCalls.Size = New System.Drawing.Size(987, 482)
        Me.lvCalls.TabIndex = 0
        Me.lvCalls.UseCompatibleStateImageBehavior = False
        Me.lvCalls.View = System.Windows.Forms.View.Details
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(505, 54)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(112, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 27
        '
        'frm_BluePhone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(987, 608)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_BluePhone"
        Me.Text = "Blue Phone Detail"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents buttPull As System.Windows.Forms.Button
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lvCalls As System.Windows.Forms.ListView
    Friend WithEvents txtDetail As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtDialedDigits As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtLine As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtStation As System.Windows.Forms.TextBox
    Friend WithEvents buttPullAllDay As System.Windows.Forms.Button
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents buttShowTotals As System.Windows.Forms.Button
    Friend WithEvents cbMain800Filter As System.Windows.Forms.CheckBox
    Friend WithEvents cbBreakdown As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLine As System.Windows.Forms.ComboBox
    Friend WithEvents cbKillDups As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
