<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Report__DailyTimeScale
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbIgnoreSybevia = New System.Windows.Forms.CheckBox()
        Me.cbDayAvg = New System.Windows.Forms.CheckBox()
        Me.lvDates = New System.Windows.Forms.ListView()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.rf = New WelroTra.ucReport_Feilds()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lvTimes = New System.Windows.Forms.ListView()
        Me.chTimeRange = New System.Windows.Forms.ColumnHeader()
        Me.chTotal = New System.Windows.Forms.ColumnHeader()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabControl1.Size = New System.Drawing.Size(936, 689)
        Me.TabControl1.TabIndex = 36
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(928, 663)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report Criteria"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.Controls.Add(Me.cbIgnoreSybevia)
        Me.Panel1.Controls.Add(Me.cbDayAvg)
        Me.Panel1.Controls.Add(Me.lvDates)
        Me.Panel1.Controls.Add(Me.buttPullReport)
        Me.Panel1.Controls.Add(Me.buttExport)
        Me.Panel1.Controls.Add(Me.rf)
        Me.Panel1.Location = New System.Drawing.Point(175, 10)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(549, 632)
        Me.Panel1.TabIndex = 44
        '
        'cbIgnoreSybevia
        '
        Me.cbIgnoreSybevia.AutoSize = True
        Me.cbIgnoreSybevia.BackColor = System.Drawing.Color.White
        Me.cbIgnoreSybevia.Location = New System.Drawing.Point(40, 337)
        Me.cbIgnoreSybevia.Name = "cbIgnoreSybevia"
        Me.cbIgnoreSybevia.Size = New System.Drawing.Size(87, 17)
        Me.cbIgnoreSybevia.TabIndex = 42
        Me.cbIgnoreSybevia.Text = "Ignore Sybevia"
        Me.cbIgnoreSybevia.UseVisualStyleBackColor = False
        '
        'cbDayAvg
        '
        Me.cbDayAvg.AutoSize = True
        Me.cbDayAvg.BackColor = System.Drawing.Color.White
        Me.cbDayAvg.Location = New System.Drawing.Point(40, 314)
        Me.cbDayAvg.Name = "cbDayAvg"
        Me.cbDayAvg.Size = New System.Drawing.Size(118, 17)
        Me.cbDayAvg.TabIndex = 40
        Me.cbDayAvg.Text = "Run 4 day Average"
        Me.cbDayAvg.UseVisualStyleBackColor = False
        '
        'lvDates
        '
        Me.lvDates.FullRowSelect = True
        Me.lvDates.GridLines = True
        Me.lvDates.HideSelection = False
        Me.lvDates.Location = New System.Drawing.Point(40, 375)
        Me.lvDates.Name = "lvDates"
        Me.lvDates.Size = New System.Drawing.Size(175, 75)
        Me.lvDates.TabIndex = 41
        Me.lvDates.UseCompatibleStateImageBehavior = False
        Me.lvDates.View = System.Windows.Forms.View.List
        '
        'buttPullReport
        '
        Me.buttPullReport.Location = New System.Drawing.Point(40, 482)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 37
        Me.buttPullReport.Text = "Pull Report"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Image = My.Resources.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.Location = New System.Drawing.Point(40, 538)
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
        Me.rf.Size = New System.Drawing.Size(549, 632)
        Me.rf.TabIndex = 43
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.SplitContainer1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(928, 663)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Results"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lvTimes)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Chart1)
        Me.SplitContainer1.Size = New System.Drawing.Size(922, 657)
        Me.SplitContainer1.SplitterDistance = 207
        Me.SplitContainer1.TabIndex = 0
        '
        'lvTimes
        '
        Me.lvTimes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chTimeRange, Me.chTotal})
        Me.lvTimes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvTimes.FullRowSelect = True
        Me.lvTimes.HideSelection = False
        Me.lvTimes.Location = New System.Drawing.Point(0, 0)
        Me.lvTimes.Name = "lvTimes"
        Me.lvTimes.Size = New System.Drawing.Size(207, 657)
        Me.lvTimes.TabIndex = 2
        Me.lvTimes.UseCompatibleStateImageBehavior = False
        Me.lvTimes.View = System.Windows.Forms.View.Details
        '
        'chTimeRange
        '
        Me.chTimeRange.Text = "Range"
        Me.chTimeRange.Width = 98
        '
        'chTotal
        '
        Me.chTotal.Text = "Total"
        Me.chTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chart1
        '
        ChartArea3.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea3)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend3)
        Me.Chart1.Location = New System.Drawing.Point(0, 0)
        Me.Chart1.Name = "Chart1"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Size = New System.Drawing.Size(711, 657)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        '
        'frm_Report__DailyTimeScale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(936, 689)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Name = "frm_Report__DailyTimeScale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Daily Time Scale"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lvTimes As System.Windows.Forms.ListView
    Friend WithEvents chTimeRange As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTotal As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvDates As System.Windows.Forms.ListView
    Friend WithEvents cbDayAvg As System.Windows.Forms.CheckBox
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents cbIgnoreSybevia As System.Windows.Forms.CheckBox
    Friend WithEvents rf As WelroTra.ucReport_Feilds
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
