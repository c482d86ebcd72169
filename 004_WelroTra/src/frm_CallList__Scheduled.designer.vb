<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CallList__Scheduled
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Grid__List = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbuttRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SC__pSC_Date = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpSC_Date = New System.Windows.Forms.DateTimePicker()
        Me.SC__buttCancel = New System.Windows.Forms.Button()
        Me.sc__buttAccept_SC_Date = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.Grid__List, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SC__pSC_Date.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grid__List
        '
        Me.Grid__List.AllowUserToAddRows = False
        Me.Grid__List.AllowUserToDeleteRows = False
        Me.Grid__List.AllowUserToOrderColumns = True
        Me.Grid__List.BackgroundColor = System.Drawing.Color.MidnightBlue
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid__List.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Grid__List.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Grid__List.DefaultCellStyle = DataGridViewCellStyle2
        Me.Grid__List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid__List.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Grid__List.Location = New System.Drawing.Point(0, 25)
        Me.Grid__List.MultiSelect = False
        Me.Grid__List.Name = "Grid__List"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Grid__List.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Grid__List.RowHeadersVisible = False
        Me.Grid__List.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Grid__List.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid__List.Size = New System.Drawing.Size(1087, 627)
        Me.Grid__List.TabIndex = 446
        Me.Grid__List.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbuttRefresh, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1087, 25)
        Me.ToolStrip1.TabIndex = 447
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbuttRefresh
        '
        Me.tsbuttRefresh.Image = My.Resources.Resources.Up_Arrow
        Me.tsbuttRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttRefresh.Name = "tsbuttRefresh"
        Me.tsbuttRefresh.Size = New System.Drawing.Size(65, 22)
        Me.tsbuttRefresh.Text = "Refresh"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'SC__pSC_Date
        '
        Me.SC__pSC_Date.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SC__pSC_Date.Controls.Add(Me.PictureBox1)
        Me.SC__pSC_Date.Controls.Add(Me.Label2)
        Me.SC__pSC_Date.Controls.Add(Me.GroupBox1)
        Me.SC__pSC_Date.Location = New System.Drawing.Point(368, 211)
        Me.SC__pSC_Date.Name = "SC__pSC_Date"
        Me.SC__pSC_Date.Size = New System.Drawing.Size(394, 122)
        Me.SC__pSC_Date.TabIndex = 448
        Me.SC__pSC_Date.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dtpSC_Date)
        Me.GroupBox1.Controls.Add(Me.SC__buttCancel)
        Me.GroupBox1.Controls.Add(Me.sc__buttAccept_SC_Date)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(383, 100)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(151, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Scheduled Date"
        '
        'dtpSC_Date
        '
        Me.dtpSC_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSC_Date.Location = New System.Drawing.Point(60, 35)
        Me.dtpSC_Date.Name = "dtpSC_Date"
        Me.dtpSC_Date.Size = New System.Drawing.Size(266, 20)
        Me.dtpSC_Date.TabIndex = 6
        '
        'SC__buttCancel
        '
        Me.SC__buttCancel.Location = New System.Drawing.Point(194, 63)
        Me.SC__buttCancel.Name = "SC__buttCancel"
        Me.SC__buttCancel.Size = New System.Drawing.Size(75, 23)
        Me.SC__buttCancel.TabIndex = 5
        Me.SC__buttCancel.Text = "Cancel"
        Me.SC__buttCancel.UseVisualStyleBackColor = True
        '
        'sc__buttAccept_SC_Date
        '
        Me.sc__buttAccept_SC_Date.Location = New System.Drawing.Point(113, 63)
        Me.sc__buttAccept_SC_Date.Name = "sc__buttAccept_SC_Date"
        Me.sc__buttAccept_SC_Date.Size = New System.Drawing.Size(75, 23)
        Me.sc__buttAccept_SC_Date.TabIndex = 4
        Me.sc__buttAccept_SC_Date.Text = "Accept"
        Me.sc__buttAccept_SC_Date.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(390, 22)
        Me.Label2.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.x
        Me.PictureBox1.Location = New System.Drawing.Point(371, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 19)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'frm_CallList__Scheduled
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1087, 652)
        Me.Controls.Add(Me.SC__pSC_Date)
        Me.Controls.Add(Me.Grid__List)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frm_CallList__Scheduled"
        Me.Text = "Scheduled Calls"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Grid__List, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SC__pSC_Date.ResumeLayout(False)
        Me.SC__pSC_Date.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Grid__List As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbuttRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SC__pSC_Date As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpSC_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents SC__buttCancel As System.Windows.Forms.Button
    Friend WithEvents sc__buttAccept_SC_Date As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
