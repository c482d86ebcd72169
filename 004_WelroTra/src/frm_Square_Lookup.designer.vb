<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Square_Lookup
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.buttPull = New System.Windows.Forms.Button()
        Me.cmbPP = New System.Windows.Forms.ComboBox()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.cmbTech = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.Panel1.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.buttPull)
        Me.Panel1.Controls.Add(Me.cmbPP)
        Me.Panel1.Controls.Add(Me.dtpFrom)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dtpTo)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cmbLocation)
        Me.Panel1.Controls.Add(Me.cmbTech)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(800, 77)
        Me.Panel1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(412, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Date Ranges"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttPull
        '
        Me.buttPull.Location = New System.Drawing.Point(665, 25)
        Me.buttPull.Name = "buttPull"
        Me.buttPull.Size = New System.Drawing.Size(75, 42)
        Me.buttPull.TabIndex = 14
        Me.buttPull.Text = "Refresh"
        Me.buttPull.UseVisualStyleBackColor = True
        '
        'cmbPP
        '
        Me.cmbPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPP.ItemHeight = 13
        Me.cmbPP.Location = New System.Drawing.Point(409, 25)
        Me.cmbPP.MaxDropDownItems = 40
        Me.cmbPP.Name = "cmbPP"
        Me.cmbPP.Size = New System.Drawing.Size(200, 21)
        Me.cmbPP.TabIndex = 13
        '
        'dtpFrom
        '
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(409, 47)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(88, 20)
        Me.dtpFrom.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(499, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 16)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "To"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dtpTo
        '
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(521, 47)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(88, 20)
        Me.dtpTo.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(219, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Tech"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(32, 42)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(166, 21)
        Me.cmbLocation.TabIndex = 0
        '
        'cmbTech
        '
        Me.cmbTech.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTech.FormattingEnabled = True
        Me.cmbTech.Location = New System.Drawing.Point(217, 42)
        Me.cmbTech.Name = "cmbTech"
        Me.cmbTech.Size = New System.Drawing.Size(166, 21)
        Me.cmbTech.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(33, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Location"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gx.BackColor = System.Drawing.Color.White
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 77)
        Me.gx.Name = "gx"
        Me.gx.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gx.Size = New System.Drawing.Size(800, 461)
        Me.gx.TabIndex = 88
        '
        'frm_Square_Lookup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 538)
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_Square_Lookup"
        Me.Text = "Square Lookup"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbTech As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents buttPull As System.Windows.Forms.Button
    Friend WithEvents cmbPP As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
