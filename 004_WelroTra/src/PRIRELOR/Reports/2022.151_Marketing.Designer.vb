Namespace PRIRELOR.Reports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Marketing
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pb = New System.Windows.Forms.ProgressBar()
        Me.buttPullProjected_EComm = New System.Windows.Forms.Button()
        Me.buttPullReport_EComm = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.buttPullDaily = New System.Windows.Forms.Button()
        Me.buttNumberIn_Confirmed = New System.Windows.Forms.Button()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.buttShowOther = New System.Windows.Forms.Button()
        Me.buttPrint = New System.Windows.Forms.Button()
        Me.buttPullProjected = New System.Windows.Forms.Button()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.rf = New ucReport_Feilds()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.gxDaily = New Janus.Windows.GridEX.GridEX()
        Me.lvOutput = New System.Windows.Forms.ListView()
        Me.chCallType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chInvoiced = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAvgTicket = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPerCalls = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPerSales = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPayroll = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.gxDaily, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabControl1.Size = New System.Drawing.Size(757, 716)
        Me.TabControl1.TabIndex = 35
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(749, 690)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report Criteria"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.Controls.Add(Me.pb)
        Me.Panel1.Controls.Add(Me.buttPullProjected_EComm)
        Me.Panel1.Controls.Add(Me.buttPullReport_EComm)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.buttPullDaily)
        Me.Panel1.Controls.Add(Me.buttNumberIn_Confirmed)
        Me.Panel1.Controls.Add(Me.buttPullReport)
        Me.Panel1.Controls.Add(Me.buttShowOther)
        Me.Panel1.Controls.Add(Me.buttPrint)
        Me.Panel1.Controls.Add(Me.buttPullProjected)
        Me.Panel1.Controls.Add(Me.buttExport)
        Me.Panel1.Controls.Add(Me.rf)
        Me.Panel1.Location = New System.Drawing.Point(112, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(551, 643)
        Me.Panel1.TabIndex = 80
        '
        'pb
        '
        Me.pb.Location = New System.Drawing.Point(40, 442)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(218, 84)
        Me.pb.TabIndex = 83
        Me.pb.Visible = False
        '
        'buttPullProjected_EComm
        '
        Me.buttPullProjected_EComm.BackColor = System.Drawing.SystemColors.Control
        Me.buttPullProjected_EComm.Location = New System.Drawing.Point(190, 353)
        Me.buttPullProjected_EComm.Name = "buttPullProjected_EComm"
        Me.buttPullProjected_EComm.Size = New System.Drawing.Size(35, 41)
        Me.buttPullProjected_EComm.TabIndex = 40
        Me.buttPullProjected_EComm.Text = "All"
        Me.buttPullProjected_EComm.UseVisualStyleBackColor = False
        '
        'buttPullReport_EComm
        '
        Me.buttPullReport_EComm.BackColor = System.Drawing.SystemColors.Control
        Me.buttPullReport_EComm.Location = New System.Drawing.Point(190, 312)
        Me.buttPullReport_EComm.Name = "buttPullReport_EComm"
        Me.buttPullReport_EComm.Size = New System.Drawing.Size(35, 41)
        Me.buttPullReport_EComm.TabIndex = 37
        Me.buttPullReport_EComm.Text = "Conf."
        Me.buttPullReport_EComm.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.Label2.Location = New System.Drawing.Point(222, 311)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 87)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "E" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "c" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "m" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "m" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "r" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "c" &
    "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(188, 305)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 98)
        Me.Label1.TabIndex = 81
        '
        'buttPullDaily
        '
        Me.buttPullDaily.Location = New System.Drawing.Point(40, 394)
        Me.buttPullDaily.Name = "buttPullDaily"
        Me.buttPullDaily.Size = New System.Drawing.Size(144, 41)
        Me.buttPullDaily.TabIndex = 80
        Me.buttPullDaily.Text = "Daily Detail"
        Me.buttPullDaily.UseVisualStyleBackColor = True
        '
        'buttNumberIn_Confirmed
        '
        Me.buttNumberIn_Confirmed.Location = New System.Drawing.Point(40, 575)
        Me.buttNumberIn_Confirmed.Name = "buttNumberIn_Confirmed"
        Me.buttNumberIn_Confirmed.Size = New System.Drawing.Size(144, 41)
        Me.buttNumberIn_Confirmed.TabIndex = 77
        Me.buttNumberIn_Confirmed.Text = "Number Inclusion (confirmed)"
        Me.buttNumberIn_Confirmed.UseVisualStyleBackColor = True
        '
        'buttPullReport
        '
        Me.buttPullReport.Location = New System.Drawing.Point(40, 312)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 37
        Me.buttPullReport.Text = "Pull Confirmed"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'buttShowOther
        '
        Me.buttShowOther.Location = New System.Drawing.Point(40, 534)
        Me.buttShowOther.Name = "buttShowOther"
        Me.buttShowOther.Size = New System.Drawing.Size(144, 41)
        Me.buttShowOther.TabIndex = 51
        Me.buttShowOther.Text = "Show Other"
        Me.buttShowOther.UseVisualStyleBackColor = True
        '
        'buttPrint
        '
        Me.buttPrint.BackColor = System.Drawing.Color.White
        Me.buttPrint.Image = My.Resources.Resources.Print
        Me.buttPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttPrint.Location = New System.Drawing.Point(40, 444)
        Me.buttPrint.Name = "buttPrint"
        Me.buttPrint.Size = New System.Drawing.Size(144, 41)
        Me.buttPrint.TabIndex = 38
        Me.buttPrint.Text = "Print Results"
        Me.buttPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttPrint.UseVisualStyleBackColor = False
        '
        'buttPullProjected
        '
        Me.buttPullProjected.Location = New System.Drawing.Point(40, 353)
        Me.buttPullProjected.Name = "buttPullProjected"
        Me.buttPullProjected.Size = New System.Drawing.Size(144, 41)
        Me.buttPullProjected.TabIndex = 40
        Me.buttPullProjected.Text = "Pull All Calls"
        Me.buttPullProjected.UseVisualStyleBackColor = True
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Image = My.Resources.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.Location = New System.Drawing.Point(40, 484)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(144, 41)
        Me.buttExport.TabIndex = 39
        Me.buttExport.Text = "Export Results"
        Me.buttExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttExport.UseVisualStyleBackColor = False
        '
        'rf
        '
        Me.rf.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.rf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rf.Location = New System.Drawing.Point(0, 0)
        Me.rf.Name = "rf"
        Me.rf.Size = New System.Drawing.Size(551, 643)
        Me.rf.TabIndex = 79
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gxDaily)
        Me.TabPage1.Controls.Add(Me.lvOutput)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(749, 690)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Results"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gxDaily
        '
        Me.gxDaily.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxDaily.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxDaily.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxDaily.GroupByBoxVisible = False
        Me.gxDaily.Location = New System.Drawing.Point(3, 3)
        Me.gxDaily.Name = "gxDaily"
        Me.gxDaily.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxDaily.Size = New System.Drawing.Size(743, 684)
        Me.gxDaily.TabIndex = 6
        Me.gxDaily.Visible = False
        '
        'lvOutput
        '
        Me.lvOutput.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chCallType, Me.chCount, Me.chInvoiced, Me.chAvgTicket, Me.chPerCalls, Me.chPerSales, Me.chPayroll})
        Me.lvOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvOutput.GridLines = True
        Me.lvOutput.HideSelection = False
        Me.lvOutput.Location = New System.Drawing.Point(3, 3)
        Me.lvOutput.Name = "lvOutput"
        Me.lvOutput.OwnerDraw = True
        Me.lvOutput.Size = New System.Drawing.Size(743, 684)
        Me.lvOutput.TabIndex = 4
        Me.lvOutput.UseCompatibleStateImageBehavior = False
        Me.lvOutput.View = System.Windows.Forms.View.Details
        '
        'chCallType
        '
        Me.chCallType.Text = "Call Type"
        Me.chCallType.Width = 114
        '
        'chCount
        '
        Me.chCount.Text = "Count"
        Me.chCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chCount.Width = 100
        '
        'chInvoiced
        '
        Me.chInvoiced.Text = "Invoiced"
        Me.chInvoiced.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chInvoiced.Width = 100
        '
        'chAvgTicket
        '
        Me.chAvgTicket.Text = "Avg Ticket"
        Me.chAvgTicket.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAvgTicket.Width = 100
        '
        'chPerCalls
        '
        Me.chPerCalls.Text = "% Calls"
        Me.chPerCalls.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPerCalls.Width = 100
        '
        'chPerSales
        '
        Me.chPerSales.Text = "% Sales"
        Me.chPerSales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPerSales.Width = 100
        '
        'chPayroll
        '
        Me.chPayroll.Text = "Payroll"
        Me.chPayroll.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chPayroll.Width = 100
        '
        'frm_Marketing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 716)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Name = "frm_Marketing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Marketing Summary"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.gxDaily, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
    Friend WithEvents buttPrint As System.Windows.Forms.Button
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents buttPullProjected As System.Windows.Forms.Button
    Friend WithEvents buttShowOther As System.Windows.Forms.Button
    Friend WithEvents buttNumberIn_Confirmed As System.Windows.Forms.Button
    Friend WithEvents rf As ucReport_Feilds
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chCallType As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCount As System.Windows.Forms.ColumnHeader
    Friend WithEvents chInvoiced As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAvgTicket As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPerCalls As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPerSales As System.Windows.Forms.ColumnHeader
    Friend WithEvents chPayroll As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttPullDaily As System.Windows.Forms.Button
    Friend WithEvents lvOutput As System.Windows.Forms.ListView
    Friend WithEvents gxDaily As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttPullReport_EComm As System.Windows.Forms.Button
    Friend WithEvents buttPullProjected_EComm As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
End Class
End Namespace
