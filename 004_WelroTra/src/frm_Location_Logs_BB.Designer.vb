<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Location_Logs_BB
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFAuthor = New System.Windows.Forms.TextBox()
        Me.txtBB = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.buttPull = New System.Windows.Forms.Button()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.lvList = New System.Windows.Forms.ListView()
        Me.chDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAuthor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLocation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chText = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(714, 413)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Author"
        '
        'txtFAuthor
        '
        Me.txtFAuthor.Location = New System.Drawing.Point(753, 410)
        Me.txtFAuthor.Name = "txtFAuthor"
        Me.txtFAuthor.Size = New System.Drawing.Size(100, 20)
        Me.txtFAuthor.TabIndex = 21
        '
        'txtBB
        '
        Me.txtBB.Location = New System.Drawing.Point(12, 437)
        Me.txtBB.Multiline = True
        Me.txtBB.Name = "txtBB"
        Me.txtBB.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBB.Size = New System.Drawing.Size(967, 183)
        Me.txtBB.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(313, 415)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "to"
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStart.Location = New System.Drawing.Point(12, 411)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(274, 20)
        Me.dtpStart.TabIndex = 18
        '
        'buttPull
        '
        Me.buttPull.Location = New System.Drawing.Point(633, 408)
        Me.buttPull.Name = "buttPull"
        Me.buttPull.Size = New System.Drawing.Size(75, 23)
        Me.buttPull.TabIndex = 17
        Me.buttPull.Text = "Gimmi"
        Me.buttPull.UseVisualStyleBackColor = True
        '
        'dtpEnd
        '
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnd.Location = New System.Drawing.Point(353, 411)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(274, 20)
        Me.dtpEnd.TabIndex = 16
        '
        'lvList
        '
        Me.lvList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chDate, Me.chAuthor, Me.chLocation, Me.chText})
        Me.lvList.FullRowSelect = True
        Me.lvList.Location = New System.Drawing.Point(12, 12)
        Me.lvList.Name = "lvList"
        Me.lvList.Size = New System.Drawing.Size(967, 392)
        Me.lvList.TabIndex = 15
        Me.lvList.UseCompatibleStateImageBehavior = False
        Me.lvList.View = System.Windows.Forms.View.Details
        '
        'chDate
        '
        Me.chDate.Text = "Date"
        Me.chDate.Width = 118
        '
        'chAuthor
        '
        Me.chAuthor.Text = "Author"
        Me.chAuthor.Width = 79
        '
        'chLocation
        '
        Me.chLocation.Text = "Location"
        Me.chLocation.Width = 127
        '
        'chText
        '
        Me.chText.Text = "Text"
        Me.chText.Width = 614
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(858, 409)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(121, 21)
        Me.cmbLocation.TabIndex = 23
        '
        'frm_Location_Logs_BB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 623)
        Me.Controls.Add(Me.cmbLocation)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtFAuthor)
        Me.Controls.Add(Me.txtBB)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpStart)
        Me.Controls.Add(Me.buttPull)
        Me.Controls.Add(Me.dtpEnd)
        Me.Controls.Add(Me.lvList)
        Me.Name = "frm_Location_Logs_BB"
        Me.Text = "Bulletin Logs"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFAuthor As System.Windows.Forms.TextBox
    Friend WithEvents txtBB As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents buttPull As System.Windows.Forms.Button
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lvList As System.Windows.Forms.ListView
    Friend WithEvents chDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAuthor As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLocation As System.Windows.Forms.ColumnHeader
    Friend WithEvents chText As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
End Class
