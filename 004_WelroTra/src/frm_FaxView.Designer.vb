<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FaxView
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvFaxes = New System.Windows.Forms.ListView
        Me.chFax_DateTime = New System.Windows.Forms.ColumnHeader
        Me.chName = New System.Windows.Forms.ColumnHeader
        Me.chFax_ID = New System.Windows.Forms.ColumnHeader
        Me.chFax_PO = New System.Windows.Forms.ColumnHeader
        Me.gbFaxes = New System.Windows.Forms.GroupBox
        Me.pFaxes = New System.Windows.Forms.Panel
        Me.pbFaxes = New System.Windows.Forms.PictureBox
        Me.buttRefresh = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker
        Me.dtpStart = New System.Windows.Forms.DateTimePicker
        Me.buttPrint = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.buttCopy = New System.Windows.Forms.Button
        Me.buttExport = New System.Windows.Forms.Button
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.buttStop = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.gbFaxes.SuspendLayout()
        Me.pFaxes.SuspendLayout()
        CType(Me.pbFaxes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvFaxes
        '
        Me.lvFaxes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chFax_DateTime, Me.chName, Me.chFax_ID, Me.chFax_PO})
        Me.lvFaxes.FullRowSelect = True
        Me.lvFaxes.Location = New System.Drawing.Point(3, 3)
        Me.lvFaxes.Name = "lvFaxes"
        Me.lvFaxes.Size = New System.Drawing.Size(379, 547)
        Me.lvFaxes.TabIndex = 1
        Me.lvFaxes.UseCompatibleStateImageBehavior = False
        Me.lvFaxes.View = System.Windows.Forms.View.Details
        '
        'chFax_DateTime
        '
        Me.chFax_DateTime.Text = "Date & Time"
        Me.chFax_DateTime.Width = 107
        '
        'chName
        '
        Me.chName.DisplayIndex = 2
        Me.chName.Text = "Name"
        Me.chName.Width = 78
        '
        'chFax_ID
        '
        Me.chFax_ID.DisplayIndex = 1
        Me.chFax_ID.Width = 0
        '
        'chFax_PO
        '
        Me.chFax_PO.Text = "Confirmed PO"
        Me.chFax_PO.Width = 160
        '
        'gbFaxes
        '
        Me.gbFaxes.Controls.Add(Me.pFaxes)
        Me.gbFaxes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbFaxes.Location = New System.Drawing.Point(0, 0)
        Me.gbFaxes.Name = "gbFaxes"
        Me.gbFaxes.Size = New System.Drawing.Size(640, 659)
        Me.gbFaxes.TabIndex = 38
        Me.gbFaxes.TabStop = False
        '
        'pFaxes
        '
        Me.pFaxes.AutoScroll = True
        Me.pFaxes.Controls.Add(Me.pbFaxes)
        Me.pFaxes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pFaxes.Location = New System.Drawing.Point(3, 16)
        Me.pFaxes.Name = "pFaxes"
        Me.pFaxes.Size = New System.Drawing.Size(634, 640)
        Me.pFaxes.TabIndex = 0
        '
        'pbFaxes
        '
        Me.pbFaxes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pbFaxes.Location = New System.Drawing.Point(0, 0)
        Me.pbFaxes.Name = "pbFaxes"
        Me.pbFaxes.Size = New System.Drawing.Size(634, 640)
        Me.pbFaxes.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbFaxes.TabIndex = 5
        Me.pbFaxes.TabStop = False
        '
        'buttRefresh
        '
        Me.buttRefresh.Location = New System.Drawing.Point(249, 580)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(52, 67)
        Me.buttRefresh.TabIndex = 39
        Me.buttRefresh.Text = "Refresh Faxes"
        Me.buttRefresh.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(19, 574)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 16)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "Dates && Times"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 611)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "To"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpEnd
        '
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(3, 627)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(240, 20)
        Me.dtpEnd.TabIndex = 41
        Me.dtpEnd.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(3, 590)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtpStart.Size = New System.Drawing.Size(240, 20)
        Me.dtpStart.TabIndex = 40
        Me.dtpStart.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'buttPrint
        '
        Me.buttPrint.Image = My.Resources.Resources.Print
        Me.buttPrint.Location = New System.Drawing.Point(302, 602)
        Me.buttPrint.Name = "buttPrint"
        Me.buttPrint.Size = New System.Drawing.Size(63, 23)
        Me.buttPrint.TabIndex = 44
        Me.buttPrint.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'buttCopy
        '
        Me.buttCopy.BackColor = System.Drawing.Color.White
        Me.buttCopy.Location = New System.Drawing.Point(302, 580)
        Me.buttCopy.Name = "buttCopy"
        Me.buttCopy.Size = New System.Drawing.Size(63, 23)
        Me.buttCopy.TabIndex = 45
        Me.buttCopy.Text = "Copy"
        Me.buttCopy.UseVisualStyleBackColor = False
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Location = New System.Drawing.Point(302, 624)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(63, 23)
        Me.buttExport.TabIndex = 46
        Me.buttExport.Text = "Export"
        Me.buttExport.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 552)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(379, 23)
        Me.ProgressBar1.TabIndex = 47
        '
        'buttStop
        '
        Me.buttStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttStop.Location = New System.Drawing.Point(249, 581)
        Me.buttStop.Name = "buttStop"
        Me.buttStop.Size = New System.Drawing.Size(52, 67)
        Me.buttStop.TabIndex = 48
        Me.buttStop.Text = "Stop"
        Me.buttStop.UseVisualStyleBackColor = True
        Me.buttStop.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.lvFaxes)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttStop)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttRefresh)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ProgressBar1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtpStart)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttExport)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtpEnd)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttCopy)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttPrint)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.gbFaxes)
        Me.SplitContainer1.Size = New System.Drawing.Size(1029, 659)
        Me.SplitContainer1.SplitterDistance = 385
        Me.SplitContainer1.TabIndex = 49
        '
        'frm_FaxView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1029, 659)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_FaxView"
        Me.Text = "Fax View"
        Me.gbFaxes.ResumeLayout(False)
        Me.pFaxes.ResumeLayout(False)
        CType(Me.pbFaxes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvFaxes As System.Windows.Forms.ListView
    Friend WithEvents chFax_DateTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents chFax_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents chFax_PO As System.Windows.Forms.ColumnHeader
    Friend WithEvents gbFaxes As System.Windows.Forms.GroupBox
    Friend WithEvents pFaxes As System.Windows.Forms.Panel
    Friend WithEvents pbFaxes As System.Windows.Forms.PictureBox
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents buttPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents buttCopy As System.Windows.Forms.Button
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents buttStop As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
End Class
