<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucLSPricing
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Keyinfo = New System.Windows.Forms.TabControl()
        Me.Vehicle_info = New System.Windows.Forms.TabPage()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.buttFind = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.vYear = New System.Windows.Forms.ComboBox()
        Me.vModel = New System.Windows.Forms.ComboBox()
        Me.vMake = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.vVendor = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lon = New System.Windows.Forms.TextBox()
        Me.lat = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.buttLockPrice = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rAddInfo = New System.Windows.Forms.TextBox()
        Me.rVendor = New System.Windows.Forms.TextBox()
        Me.rPrice = New System.Windows.Forms.TextBox()
        Me.rSku = New System.Windows.Forms.TextBox()
        Me.rType = New System.Windows.Forms.TextBox()
        Me.rMake = New System.Windows.Forms.TextBox()
        Me.rModel = New System.Windows.Forms.TextBox()
        Me.rYear = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.Keyinfo.SuspendLayout()
        Me.Vehicle_info.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Keyinfo
        '
        Me.Keyinfo.Controls.Add(Me.Vehicle_info)
        Me.Keyinfo.Controls.Add(Me.TabPage2)
        Me.Keyinfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Keyinfo.Location = New System.Drawing.Point(0, 0)
        Me.Keyinfo.Name = "Keyinfo"
        Me.Keyinfo.SelectedIndex = 0
        Me.Keyinfo.Size = New System.Drawing.Size(687, 566)
        Me.Keyinfo.TabIndex = 9
        '
        'Vehicle_info
        '
        Me.Vehicle_info.Controls.Add(Me.TextBox1)
        Me.Vehicle_info.Controls.Add(Me.Label8)
        Me.Vehicle_info.Controls.Add(Me.Label7)
        Me.Vehicle_info.Controls.Add(Me.buttFind)
        Me.Vehicle_info.Controls.Add(Me.Label6)
        Me.Vehicle_info.Controls.Add(Me.Panel1)
        Me.Vehicle_info.Controls.Add(Me.Label2)
        Me.Vehicle_info.Controls.Add(Me.vVendor)
        Me.Vehicle_info.Controls.Add(Me.Label1)
        Me.Vehicle_info.Controls.Add(Me.lon)
        Me.Vehicle_info.Controls.Add(Me.lat)
        Me.Vehicle_info.Location = New System.Drawing.Point(4, 22)
        Me.Vehicle_info.Name = "Vehicle_info"
        Me.Vehicle_info.Padding = New System.Windows.Forms.Padding(3)
        Me.Vehicle_info.Size = New System.Drawing.Size(679, 540)
        Me.Vehicle_info.TabIndex = 0
        Me.Vehicle_info.Text = "TabPage1"
        Me.Vehicle_info.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(287, 95)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(248, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "lon"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(39, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "lat"
        '
        'buttFind
        '
        Me.buttFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttFind.Location = New System.Drawing.Point(195, 363)
        Me.buttFind.Name = "buttFind"
        Me.buttFind.Size = New System.Drawing.Size(75, 31)
        Me.buttFind.TabIndex = 14
        Me.buttFind.Text = "&Find"
        Me.buttFind.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(21, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Vehicle Info"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.vYear)
        Me.Panel1.Controls.Add(Me.vModel)
        Me.Panel1.Controls.Add(Me.vMake)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(26, 160)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(244, 183)
        Me.Panel1.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Year"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Model"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Make"
        '
        'vYear
        '
        Me.vYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vYear.FormattingEnabled = True
        Me.vYear.Location = New System.Drawing.Point(12, 127)
        Me.vYear.Name = "vYear"
        Me.vYear.Size = New System.Drawing.Size(197, 28)
        Me.vYear.TabIndex = 2
        '
        'vModel
        '
        Me.vModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vModel.FormattingEnabled = True
        Me.vModel.Location = New System.Drawing.Point(12, 79)
        Me.vModel.Name = "vModel"
        Me.vModel.Size = New System.Drawing.Size(197, 28)
        Me.vModel.TabIndex = 1
        '
        'vMake
        '
        Me.vMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vMake.FormattingEnabled = True
        Me.vMake.Location = New System.Drawing.Point(12, 29)
        Me.vMake.Name = "vMake"
        Me.vMake.Size = New System.Drawing.Size(197, 28)
        Me.vMake.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Primary Vendor Selection"
        '
        'vVendor
        '
        Me.vVendor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vVendor.FormattingEnabled = True
        Me.vVendor.Location = New System.Drawing.Point(24, 95)
        Me.vVendor.Name = "vVendor"
        Me.vVendor.Size = New System.Drawing.Size(214, 28)
        Me.vVendor.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Geocode to be provided by pulsar"
        '
        'lon
        '
        Me.lon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lon.Location = New System.Drawing.Point(269, 34)
        Me.lon.Name = "lon"
        Me.lon.ReadOnly = True
        Me.lon.Size = New System.Drawing.Size(161, 26)
        Me.lon.TabIndex = 8
        Me.lon.Text = "-82.5003588"
        '
        'lat
        '
        Me.lat.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lat.Location = New System.Drawing.Point(63, 34)
        Me.lat.Name = "lat"
        Me.lat.ReadOnly = True
        Me.lat.Size = New System.Drawing.Size(149, 26)
        Me.lat.TabIndex = 7
        Me.lat.Text = "27.983922"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.buttLockPrice)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.DataGridView1)
        Me.TabPage2.Controls.Add(Me.CheckedListBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(679, 540)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'buttLockPrice
        '
        Me.buttLockPrice.Location = New System.Drawing.Point(59, 184)
        Me.buttLockPrice.Name = "buttLockPrice"
        Me.buttLockPrice.Size = New System.Drawing.Size(88, 23)
        Me.buttLockPrice.TabIndex = 4
        Me.buttLockPrice.Text = "Lock Price"
        Me.buttLockPrice.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rAddInfo)
        Me.Panel2.Controls.Add(Me.rVendor)
        Me.Panel2.Controls.Add(Me.rPrice)
        Me.Panel2.Controls.Add(Me.rSku)
        Me.Panel2.Controls.Add(Me.rType)
        Me.Panel2.Controls.Add(Me.rMake)
        Me.Panel2.Controls.Add(Me.rModel)
        Me.Panel2.Controls.Add(Me.rYear)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Location = New System.Drawing.Point(7, 215)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(217, 305)
        Me.Panel2.TabIndex = 2
        '
        'rAddInfo
        '
        Me.rAddInfo.Location = New System.Drawing.Point(3, 229)
        Me.rAddInfo.Multiline = True
        Me.rAddInfo.Name = "rAddInfo"
        Me.rAddInfo.ReadOnly = True
        Me.rAddInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.rAddInfo.Size = New System.Drawing.Size(205, 68)
        Me.rAddInfo.TabIndex = 10
        '
        'rVendor
        '
        Me.rVendor.Location = New System.Drawing.Point(3, 203)
        Me.rVendor.Name = "rVendor"
        Me.rVendor.ReadOnly = True
        Me.rVendor.Size = New System.Drawing.Size(177, 20)
        Me.rVendor.TabIndex = 8
        '
        'rPrice
        '
        Me.rPrice.Location = New System.Drawing.Point(3, 177)
        Me.rPrice.Name = "rPrice"
        Me.rPrice.ReadOnly = True
        Me.rPrice.Size = New System.Drawing.Size(177, 20)
        Me.rPrice.TabIndex = 7
        '
        'rSku
        '
        Me.rSku.Location = New System.Drawing.Point(3, 151)
        Me.rSku.Name = "rSku"
        Me.rSku.ReadOnly = True
        Me.rSku.Size = New System.Drawing.Size(177, 20)
        Me.rSku.TabIndex = 6
        '
        'rType
        '
        Me.rType.Location = New System.Drawing.Point(3, 125)
        Me.rType.Name = "rType"
        Me.rType.ReadOnly = True
        Me.rType.Size = New System.Drawing.Size(177, 20)
        Me.rType.TabIndex = 5
        '
        'rMake
        '
        Me.rMake.Location = New System.Drawing.Point(4, 99)
        Me.rMake.Name = "rMake"
        Me.rMake.ReadOnly = True
        Me.rMake.Size = New System.Drawing.Size(177, 20)
        Me.rMake.TabIndex = 4
        '
        'rModel
        '
        Me.rModel.Location = New System.Drawing.Point(4, 73)
        Me.rModel.Name = "rModel"
        Me.rModel.ReadOnly = True
        Me.rModel.Size = New System.Drawing.Size(177, 20)
        Me.rModel.TabIndex = 3
        '
        'rYear
        '
        Me.rYear.Location = New System.Drawing.Point(4, 47)
        Me.rYear.Name = "rYear"
        Me.rYear.ReadOnly = True
        Me.rYear.Size = New System.Drawing.Size(177, 20)
        Me.rYear.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Data for pulsar to Collect"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(225, 24)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(493, 488)
        Me.DataGridView1.TabIndex = 1
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(21, 24)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(167, 154)
        Me.CheckedListBox1.TabIndex = 0
        '
        'ucLSPricing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Keyinfo)
        Me.Name = "ucLSPricing"
        Me.Size = New System.Drawing.Size(687, 566)
        Me.Keyinfo.ResumeLayout(False)
        Me.Vehicle_info.ResumeLayout(False)
        Me.Vehicle_info.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Keyinfo As System.Windows.Forms.TabControl
    Friend WithEvents Vehicle_info As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents buttFind As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents vYear As System.Windows.Forms.ComboBox
    Friend WithEvents vModel As System.Windows.Forms.ComboBox
    Friend WithEvents vMake As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents vVendor As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lon As System.Windows.Forms.TextBox
    Friend WithEvents lat As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rVendor As System.Windows.Forms.TextBox
    Friend WithEvents rPrice As System.Windows.Forms.TextBox
    Friend WithEvents rSku As System.Windows.Forms.TextBox
    Friend WithEvents rType As System.Windows.Forms.TextBox
    Friend WithEvents rMake As System.Windows.Forms.TextBox
    Friend WithEvents rModel As System.Windows.Forms.TextBox
    Friend WithEvents rYear As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents buttLockPrice As System.Windows.Forms.Button
    Friend WithEvents rAddInfo As System.Windows.Forms.TextBox

End Class
