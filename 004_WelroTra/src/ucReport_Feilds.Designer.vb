<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucReport_Feilds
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbMA = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lvLocations = New System.Windows.Forms.ListView()
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.dtp_To = New System.Windows.Forms.DateTimePicker()
        Me.cmbPP = New System.Windows.Forms.ComboBox()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblDateSelTitle = New System.Windows.Forms.Label()
        Me.dtp_From = New System.Windows.Forms.DateTimePicker()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.UcDate_Setter1 = New WelroTra.ucDate_Setter()
        Me.buttLocFilter = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(297, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 13)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "Master Account"
        '
        'cmbMA
        '
        Me.cmbMA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMA.Location = New System.Drawing.Point(294, 46)
        Me.cmbMA.MaxDropDownItems = 40
        Me.cmbMA.Name = "cmbMA"
        Me.cmbMA.Size = New System.Drawing.Size(197, 23)
        Me.cmbMA.Sorted = True
        Me.cmbMA.TabIndex = 77
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(291, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "Locations"
        '
        'lvLocations
        '
        Me.lvLocations.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvLocations.CheckBoxes = True
        Me.lvLocations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvLocations.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvLocations.HideSelection = False
        Me.lvLocations.Location = New System.Drawing.Point(283, 120)
        Me.lvLocations.Name = "lvLocations"
        Me.lvLocations.Size = New System.Drawing.Size(244, 503)
        Me.lvLocations.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvLocations.TabIndex = 75
        Me.lvLocations.UseCompatibleStateImageBehavior = False
        Me.lvLocations.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 220
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 0
        '
        'dtp_To
        '
        Me.dtp_To.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_To.Location = New System.Drawing.Point(38, 165)
        Me.dtp_To.Name = "dtp_To"
        Me.dtp_To.Size = New System.Drawing.Size(97, 20)
        Me.dtp_To.TabIndex = 80
        '
        'cmbPP
        '
        Me.cmbPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPP.Location = New System.Drawing.Point(38, 70)
        Me.cmbPP.MaxDropDownItems = 40
        Me.cmbPP.Name = "cmbPP"
        Me.cmbPP.Size = New System.Drawing.Size(175, 23)
        Me.cmbPP.TabIndex = 81
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.BackColor = System.Drawing.Color.White
        Me.lblEndDate.ForeColor = System.Drawing.Color.DimGray
        Me.lblEndDate.Location = New System.Drawing.Point(41, 151)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(52, 13)
        Me.lblEndDate.TabIndex = 83
        Me.lblEndDate.Text = "End Date"
        '
        'lblDateSelTitle
        '
        Me.lblDateSelTitle.AutoSize = True
        Me.lblDateSelTitle.BackColor = System.Drawing.Color.White
        Me.lblDateSelTitle.ForeColor = System.Drawing.Color.DimGray
        Me.lblDateSelTitle.Location = New System.Drawing.Point(42, 56)
        Me.lblDateSelTitle.Name = "lblDateSelTitle"
        Me.lblDateSelTitle.Size = New System.Drawing.Size(58, 13)
        Me.lblDateSelTitle.TabIndex = 84
        Me.lblDateSelTitle.Text = "Pay Period"
        '
        'dtp_From
        '
        Me.dtp_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_From.Location = New System.Drawing.Point(38, 122)
        Me.dtp_From.Name = "dtp_From"
        Me.dtp_From.Size = New System.Drawing.Size(97, 20)
        Me.dtp_From.TabIndex = 79
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.BackColor = System.Drawing.Color.White
        Me.lblStartDate.ForeColor = System.Drawing.Color.DimGray
        Me.lblStartDate.Location = New System.Drawing.Point(41, 108)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(55, 13)
        Me.lblStartDate.TabIndex = 82
        Me.lblStartDate.Text = "Start Date"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.report_backpanels_exp
        Me.PictureBox1.Location = New System.Drawing.Point(17, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(825, 619)
        Me.PictureBox1.TabIndex = 86
        Me.PictureBox1.TabStop = False
        '
        'UcDate_Setter1
        '
        Me.UcDate_Setter1.BackColor = System.Drawing.Color.White
        Me.UcDate_Setter1.Location = New System.Drawing.Point(38, 206)
        Me.UcDate_Setter1.Name = "UcDate_Setter1"
        Me.UcDate_Setter1.Size = New System.Drawing.Size(122, 99)
        Me.UcDate_Setter1.TabIndex = 85
        '
        'buttLocFilter
        '
        Me.buttLocFilter.BackColor = System.Drawing.SystemColors.Control
        Me.buttLocFilter.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.buttLocFilter.Location = New System.Drawing.Point(490, 46)
        Me.buttLocFilter.Name = "buttLocFilter"
        Me.buttLocFilter.Size = New System.Drawing.Size(25, 23)
        Me.buttLocFilter.TabIndex = 87
        Me.buttLocFilter.Text = "..."
        Me.buttLocFilter.UseVisualStyleBackColor = False
        '
        'ucReport_Feilds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.Controls.Add(Me.cmbMA)
        Me.Controls.Add(Me.buttLocFilter)
        Me.Controls.Add(Me.UcDate_Setter1)
        Me.Controls.Add(Me.dtp_To)
        Me.Controls.Add(Me.cmbPP)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblDateSelTitle)
        Me.Controls.Add(Me.dtp_From)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lvLocations)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "ucReport_Feilds"
        Me.Size = New System.Drawing.Size(1114, 723)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As Label
    Friend WithEvents cmbMA As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents lvLocations As ListView
    Friend WithEvents ColumnHeader6 As ColumnHeader
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents dtp_To As DateTimePicker
    Friend WithEvents cmbPP As ComboBox
    Friend WithEvents lblEndDate As Label
    Friend WithEvents lblDateSelTitle As Label
    Friend WithEvents dtp_From As DateTimePicker
    Friend WithEvents lblStartDate As Label
    Friend WithEvents UcDate_Setter1 As ucDate_Setter
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents buttLocFilter As Button
End Class
