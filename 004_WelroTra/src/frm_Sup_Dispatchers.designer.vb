<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Sup_Dispatchers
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
        Me.buttGet_Dispatchers = New System.Windows.Forms.Button()
        Me.lvOutput = New System.Windows.Forms.ListView()
        Me.chTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAction = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chOther = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWorked = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmbWho = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.cmbJobTitle = New System.Windows.Forms.ComboBox()
        Me.buttExport_Excel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'buttGet_Dispatchers
        '
        Me.buttGet_Dispatchers.Location = New System.Drawing.Point(439, 636)
        Me.buttGet_Dispatchers.Name = "buttGet_Dispatchers"
        Me.buttGet_Dispatchers.Size = New System.Drawing.Size(69, 21)
        Me.buttGet_Dispatchers.TabIndex = 0
        Me.buttGet_Dispatchers.Text = "Pull"
        Me.buttGet_Dispatchers.UseVisualStyleBackColor = True
        '
        'lvOutput
        '
        Me.lvOutput.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chTime, Me.chAction, Me.chOther, Me.chWorked})
        Me.lvOutput.FullRowSelect = True
        Me.lvOutput.GridLines = True
        Me.lvOutput.Location = New System.Drawing.Point(12, 12)
        Me.lvOutput.Name = "lvOutput"
        Me.lvOutput.Size = New System.Drawing.Size(514, 570)
        Me.lvOutput.TabIndex = 1
        Me.lvOutput.UseCompatibleStateImageBehavior = False
        Me.lvOutput.View = System.Windows.Forms.View.Details
        '
        'chTime
        '
        Me.chTime.Text = "Time"
        Me.chTime.Width = 124
        '
        'chAction
        '
        Me.chAction.Text = "Action"
        Me.chAction.Width = 87
        '
        'chOther
        '
        Me.chOther.Text = "IP"
        Me.chOther.Width = 62
        '
        'chWorked
        '
        Me.chWorked.Text = "Worked"
        Me.chWorked.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chWorked.Width = 198
        '
        'cmbWho
        '
        Me.cmbWho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWho.FormattingEnabled = True
        Me.cmbWho.Location = New System.Drawing.Point(303, 603)
        Me.cmbWho.Name = "cmbWho"
        Me.cmbWho.Size = New System.Drawing.Size(205, 21)
        Me.cmbWho.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(28, 588)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Dates && Times"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 627)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "To"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpEnd
        '
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(12, 644)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(240, 20)
        Me.dtpEnd.TabIndex = 7
        Me.dtpEnd.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(12, 604)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtpStart.Size = New System.Drawing.Size(240, 20)
        Me.dtpStart.TabIndex = 6
        Me.dtpStart.Value = New Date(2005, 4, 17, 0, 0, 0, 0)
        '
        'cmbJobTitle
        '
        Me.cmbJobTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJobTitle.FormattingEnabled = True
        Me.cmbJobTitle.Items.AddRange(New Object() {"", "Dispatcher", "Field Manager", "Supervisor", "Owner"})
        Me.cmbJobTitle.Location = New System.Drawing.Point(303, 637)
        Me.cmbJobTitle.Name = "cmbJobTitle"
        Me.cmbJobTitle.Size = New System.Drawing.Size(126, 21)
        Me.cmbJobTitle.TabIndex = 10
        '
        'buttExport_Excel
        '
        Me.buttExport_Excel.Image = My.Resources.Resources.excel
        Me.buttExport_Excel.Location = New System.Drawing.Point(255, 598)
        Me.buttExport_Excel.Name = "buttExport_Excel"
        Me.buttExport_Excel.Size = New System.Drawing.Size(42, 32)
        Me.buttExport_Excel.TabIndex = 40
        Me.buttExport_Excel.UseVisualStyleBackColor = True
        '
        'frm_Sup_Dispatchers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 670)
        Me.Controls.Add(Me.buttExport_Excel)
        Me.Controls.Add(Me.cmbJobTitle)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpEnd)
        Me.Controls.Add(Me.dtpStart)
        Me.Controls.Add(Me.cmbWho)
        Me.Controls.Add(Me.lvOutput)
        Me.Controls.Add(Me.buttGet_Dispatchers)
        Me.Name = "frm_Sup_Dispatchers"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents buttGet_Dispatchers As System.Windows.Forms.Button
    Friend WithEvents lvOutput As System.Windows.Forms.ListView
    Friend WithEvents cmbWho As System.Windows.Forms.ComboBox
    Friend WithEvents chTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAction As System.Windows.Forms.ColumnHeader
    Friend WithEvents chOther As System.Windows.Forms.ColumnHeader
    Friend WithEvents chWorked As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbJobTitle As System.Windows.Forms.ComboBox
    Friend WithEvents buttExport_Excel As System.Windows.Forms.Button
End Class
