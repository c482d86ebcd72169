<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SVP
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

    Friend WithEvents lvSVP As System.Windows.Forms.ListView
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents lvchTitle As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvchYearStart As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvchYearEnd As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvchExtraCharge As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvchMake As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvchModel As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvchNotes As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtExtra As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbMake As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents buttUpdate As System.Windows.Forms.Button
    Friend WithEvents buttAddNew As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents buttClear As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbModel As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFromYear As System.Windows.Forms.ComboBox
    Friend WithEvents cmbToYear As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLocs As System.Windows.Forms.ComboBox
    Friend WithEvents buttMatchList As System.Windows.Forms.Button
    Friend WithEvents buttDeleteSVP As System.Windows.Forms.Button
    Friend WithEvents gbSVP As System.Windows.Forms.GroupBox
    Friend WithEvents buttShowDup As System.Windows.Forms.Button
    Friend WithEvents cmbFilterModel As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbFilterMake As System.Windows.Forms.ComboBox
    Friend WithEvents txtEverything As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents buttHelp As System.Windows.Forms.Button
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents buttAddDefault As System.Windows.Forms.Button
    Friend WithEvents chId As System.Windows.Forms.ColumnHeader

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvSVP = New System.Windows.Forms.ListView()
        Me.lvchTitle = New System.Windows.Forms.ColumnHeader()
        Me.lvchYearStart = New System.Windows.Forms.ColumnHeader()
        Me.lvchYearEnd = New System.Windows.Forms.ColumnHeader()
        Me.lvchExtraCharge = New System.Windows.Forms.ColumnHeader()
        Me.lvchMake = New System.Windows.Forms.ColumnHeader()
        Me.lvchModel = New System.Windows.Forms.ColumnHeader()
        Me.lvchNotes = New System.Windows.Forms.ColumnHeader()
        Me.chId = New System.Windows.Forms.ColumnHeader()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtExtra = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbMake = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttUpdate = New System.Windows.Forms.Button()
        Me.buttAddNew = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.buttClear = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbModel = New System.Windows.Forms.ComboBox()
        Me.cmbFromYear = New System.Windows.Forms.ComboBox()
        Me.cmbToYear = New System.Windows.Forms.ComboBox()
        Me.cmbLocs = New System.Windows.Forms.ComboBox()
        Me.buttMatchList = New System.Windows.Forms.Button()
        Me.buttDeleteSVP = New System.Windows.Forms.Button()
        Me.gbSVP = New System.Windows.Forms.GroupBox()
        Me.buttAddDefault = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.buttShowDup = New System.Windows.Forms.Button()
        Me.cmbFilterModel = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbFilterMake = New System.Windows.Forms.ComboBox()
        Me.txtEverything = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.buttHelp = New System.Windows.Forms.Button()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.gbSVP.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvSVP
        '
        Me.lvSVP.BackColor = System.Drawing.Color.AliceBlue
        Me.lvSVP.CheckBoxes = True
        Me.lvSVP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvchTitle, Me.lvchYearStart, Me.lvchYearEnd, Me.lvchExtraCharge, Me.lvchMake, Me.lvchModel, Me.lvchNotes, Me.chId})
        Me.lvSVP.FullRowSelect = True
        Me.lvSVP.Location = New System.Drawing.Point(2, 36)
        Me.lvSVP.Name = "lvSVP"
        Me.lvSVP.Size = New System.Drawing.Size(689, 325)
        Me.lvSVP.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvSVP.TabIndex = 0
        Me.lvSVP.UseCompatibleStateImageBehavior = False
        Me.lvSVP.View = System.Windows.Forms.View.Details
        '
        'lvchTitle
        '
        Me.lvchTitle.Text = "Title"
        Me.lvchTitle.Width = 76
        '
        'lvchYearStart
        '
        Me.lvchYearStart.Text = "Year From"
        Me.lvchYearStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lvchYearEnd
        '
        Me.lvchYearEnd.Text = "Year To"
        Me.lvchYearEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lvchExtraCharge
        '
        Me.lvchExtraCharge.Text = "Extra Charge"
        Me.lvchExtraCharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvchExtraCharge.Width = 73
        '
        'lvchMake
        '
        Me.lvchMake.Text = "Make"
        Me.lvchMake.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvchMake.Width = 120
        '
        'lvchModel
        '
        Me.lvchModel.Text = "Model"
        Me.lvchModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.lvchModel.Width = 120
        '
        'lvchNotes
        '
        Me.lvchNotes.Text = "Notes"
        Me.lvchNotes.Width = 180
        '
        'chId
        '
        Me.chId.Text = "ID"
        Me.chId.Width = 0
        '
        'cmbLocation
        '
        Me.cmbLocation.BackColor = System.Drawing.Color.FloralWhite
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLocation.Location = New System.Drawing.Point(128, 6)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(285, 24)
        Me.cmbLocation.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(4, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 16)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Selected Location"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtTitle
        '
        Me.txtTitle.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTitle.Location = New System.Drawing.Point(58, 19)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(207, 22)
        Me.txtTitle.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Title"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Year From"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(139, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Year To"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtExtra
        '
        Me.txtExtra.BackColor = System.Drawing.Color.AliceBlue
        Me.txtExtra.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtra.Location = New System.Drawing.Point(78, 132)
        Me.txtExtra.Name = "txtExtra"
        Me.txtExtra.Size = New System.Drawing.Size(65, 22)
        Me.txtExtra.TabIndex = 6
        Me.txtExtra.Text = "0.00"
        Me.txtExtra.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Extra Charge"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cmbMake
        '
        Me.cmbMake.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbMake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMake.Location = New System.Drawing.Point(47, 159)
        Me.cmbMake.Name = "cmbMake"
        Me.cmbMake.Size = New System.Drawing.Size(88, 24)
        Me.cmbMake.Sorted = True
        Me.cmbMake.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Make"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'buttUpdate
        '
        Me.buttUpdate.BackColor = System.Drawing.Color.AliceBlue
        Me.buttUpdate.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttUpdate.ForeColor = System.Drawing.Color.Green
        Me.buttUpdate.Location = New System.Drawing.Point(185, 199)
        Me.buttUpdate.Name = "buttUpdate"
        Me.buttUpdate.Size = New System.Drawing.Size(80, 21)
        Me.buttUpdate.TabIndex = 3
        Me.buttUpdate.Text = "Update"
        Me.buttUpdate.UseVisualStyleBackColor = False
        '
        'buttAddNew
        '
        Me.buttAddNew.BackColor = System.Drawing.Color.AliceBlue
        Me.buttAddNew.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAddNew.ForeColor = System.Drawing.Color.Green
        Me.buttAddNew.Location = New System.Drawing.Point(13, 199)
        Me.buttAddNew.Name = "buttAddNew"
        Me.buttAddNew.Size = New System.Drawing.Size(80, 21)
        Me.buttAddNew.TabIndex = 4
        Me.buttAddNew.Text = "Add New"
        Me.buttAddNew.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(141, 163)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Model"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'buttDelete
        '
        Me.buttDelete.BackColor = System.Drawing.Color.AliceBlue
        Me.buttDelete.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttDelete.ForeColor = System.Drawing.Color.Firebrick
        Me.buttDelete.Location = New System.Drawing.Point(99, 199)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(80, 21)
        Me.buttDelete.TabIndex = 5
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = False
        '
        'buttClear
        '
        Me.buttClear.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttClear.ForeColor = System.Drawing.Color.RoyalBlue
        Me.buttClear.Location = New System.Drawing.Point(149, 305)
        Me.buttClear.Name = "buttClear"
        Me.buttClear.Size = New System.Drawing.Size(80, 21)
        Me.buttClear.TabIndex = 6
        Me.buttClear.Text = "Clear"
        Me.buttClear.Visible = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(126, 29)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "(set to zero to cover all vehicles in the past)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(152, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(126, 29)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "(set to 9999 to cover all vehicles in the future)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmbModel
        '
        Me.cmbModel.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbModel.Location = New System.Drawing.Point(190, 159)
        Me.cmbModel.Name = "cmbModel"
        Me.cmbModel.Size = New System.Drawing.Size(88, 24)
        Me.cmbModel.Sorted = True
        Me.cmbModel.TabIndex = 10
        '
        'cmbFromYear
        '
        Me.cmbFromYear.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbFromYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFromYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFromYear.Location = New System.Drawing.Point(78, 63)
        Me.cmbFromYear.Name = "cmbFromYear"
        Me.cmbFromYear.Size = New System.Drawing.Size(63, 24)
        Me.cmbFromYear.TabIndex = 17
        '
        'cmbToYear
        '
        Me.cmbToYear.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbToYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbToYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbToYear.Location = New System.Drawing.Point(215, 63)
        Me.cmbToYear.Name = "cmbToYear"
        Me.cmbToYear.Size = New System.Drawing.Size(63, 24)
        Me.cmbToYear.TabIndex = 18
        '
        'cmbLocs
        '
        Me.cmbLocs.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbLocs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocs.Enabled = False
        Me.cmbLocs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLocs.Location = New System.Drawing.Point(13, 256)
        Me.cmbLocs.Name = "cmbLocs"
        Me.cmbLocs.Size = New System.Drawing.Size(265, 24)
        Me.cmbLocs.TabIndex = 19
        Me.cmbLocs.Visible = False
        '
        'buttMatchList
        '
        Me.buttMatchList.BackColor = System.Drawing.Color.AliceBlue
        Me.buttMatchList.Enabled = False
        Me.buttMatchList.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttMatchList.ForeColor = System.Drawing.Color.OrangeRed
        Me.buttMatchList.Location = New System.Drawing.Point(12, 279)
        Me.buttMatchList.Name = "buttMatchList"
        Me.buttMatchList.Size = New System.Drawing.Size(267, 26)
        Me.buttMatchList.TabIndex = 20
        Me.buttMatchList.Text = "Replace Selected Location with the following"
        Me.buttMatchList.UseVisualStyleBackColor = False
        Me.buttMatchList.Visible = False
        '
        'buttDeleteSVP
        '
        Me.buttDeleteSVP.BackColor = System.Drawing.Color.AliceBlue
        Me.buttDeleteSVP.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttDeleteSVP.ForeColor = System.Drawing.Color.Firebrick
        Me.buttDeleteSVP.Location = New System.Drawing.Point(13, 229)
        Me.buttDeleteSVP.Name = "buttDeleteSVP"
        Me.buttDeleteSVP.Size = New System.Drawing.Size(134, 21)
        Me.buttDeleteSVP.TabIndex = 8
        Me.buttDeleteSVP.Text = "Delete All Checked"
        Me.buttDeleteSVP.UseVisualStyleBackColor = False
        '
        'gbSVP
        '
        Me.gbSVP.Controls.Add(Me.buttAddDefault)
        Me.gbSVP.Controls.Add(Me.Label14)
        Me.gbSVP.Controls.Add(Me.buttShowDup)
        Me.gbSVP.Controls.Add(Me.buttDeleteSVP)
        Me.gbSVP.Controls.Add(Me.buttMatchList)
        Me.gbSVP.Controls.Add(Me.cmbLocs)
        Me.gbSVP.Controls.Add(Me.cmbToYear)
        Me.gbSVP.Controls.Add(Me.cmbFromYear)
        Me.gbSVP.Controls.Add(Me.cmbModel)
        Me.gbSVP.Controls.Add(Me.Label10)
        Me.gbSVP.Controls.Add(Me.Label9)
        Me.gbSVP.Controls.Add(Me.buttClear)
        Me.gbSVP.Controls.Add(Me.buttDelete)
        Me.gbSVP.Controls.Add(Me.Label6)
        Me.gbSVP.Controls.Add(Me.buttAddNew)
        Me.gbSVP.Controls.Add(Me.buttUpdate)
        Me.gbSVP.Controls.Add(Me.Label5)
        Me.gbSVP.Controls.Add(Me.cmbMake)
        Me.gbSVP.Controls.Add(Me.Label4)
        Me.gbSVP.Controls.Add(Me.txtExtra)
        Me.gbSVP.Controls.Add(Me.Label3)
        Me.gbSVP.Controls.Add(Me.Label2)
        Me.gbSVP.Controls.Add(Me.Label1)
        Me.gbSVP.Controls.Add(Me.txtTitle)
        Me.gbSVP.Location = New System.Drawing.Point(697, 56)
        Me.gbSVP.Name = "gbSVP"
        Me.gbSVP.Size = New System.Drawing.Size(289, 305)
        Me.gbSVP.TabIndex = 2
        Me.gbSVP.TabStop = False
        '
        'buttAddDefault
        '
        Me.buttAddDefault.BackColor = System.Drawing.Color.AliceBlue
        Me.buttAddDefault.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.buttAddDefault.Location = New System.Drawing.Point(13, 257)
        Me.buttAddDefault.Name = "buttAddDefault"
        Me.buttAddDefault.Size = New System.Drawing.Size(135, 23)
        Me.buttAddDefault.TabIndex = 24
        Me.buttAddDefault.Text = "Add Default SVP"
        Me.buttAddDefault.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(58, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(207, 17)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "(its ok to leave this blank)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'buttShowDup
        '
        Me.buttShowDup.BackColor = System.Drawing.Color.AliceBlue
        Me.buttShowDup.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttShowDup.ForeColor = System.Drawing.Color.Goldenrod
        Me.buttShowDup.Location = New System.Drawing.Point(149, 229)
        Me.buttShowDup.Name = "buttShowDup"
        Me.buttShowDup.Size = New System.Drawing.Size(134, 21)
        Me.buttShowDup.TabIndex = 21
        Me.buttShowDup.Text = "Show Duplicated"
        Me.buttShowDup.UseVisualStyleBackColor = False
        '
        'cmbFilterModel
        '
        Me.cmbFilterModel.BackColor = System.Drawing.Color.FloralWhite
        Me.cmbFilterModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFilterModel.Location = New System.Drawing.Point(617, 6)
        Me.cmbFilterModel.Name = "cmbFilterModel"
        Me.cmbFilterModel.Size = New System.Drawing.Size(88, 24)
        Me.cmbFilterModel.Sorted = True
        Me.cmbFilterModel.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(568, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Model"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(430, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 16)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Make"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'cmbFilterMake
        '
        Me.cmbFilterMake.BackColor = System.Drawing.Color.FloralWhite
        Me.cmbFilterMake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFilterMake.Location = New System.Drawing.Point(474, 6)
        Me.cmbFilterMake.Name = "cmbFilterMake"
        Me.cmbFilterMake.Size = New System.Drawing.Size(88, 24)
        Me.cmbFilterMake.Sorted = True
        Me.cmbFilterMake.TabIndex = 12
        '
        'txtEverything
        '
        Me.txtEverything.BackColor = System.Drawing.Color.FloralWhite
        Me.txtEverything.Location = New System.Drawing.Point(712, 22)
        Me.txtEverything.Name = "txtEverything"
        Me.txtEverything.Size = New System.Drawing.Size(121, 20)
        Me.txtEverything.TabIndex = 16
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(713, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 16)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Everything"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(732, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 17)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "(press enter)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttHelp
        '
        Me.buttHelp.BackColor = System.Drawing.Color.White
        Me.buttHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttHelp.ForeColor = System.Drawing.Color.DodgerBlue
        Me.buttHelp.Image = My.Resources.help2
        Me.buttHelp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.buttHelp.Location = New System.Drawing.Point(882, 2)
        Me.buttHelp.Name = "buttHelp"
        Me.buttHelp.Size = New System.Drawing.Size(98, 57)
        Me.buttHelp.TabIndex = 85
        Me.buttHelp.Text = "Need Help?"
        Me.buttHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.buttHelp.UseVisualStyleBackColor = False
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.MintCream
        Me.buttExport.Image = My.Resources.excel
        Me.buttExport.Location = New System.Drawing.Point(839, 2)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(42, 57)
        Me.buttExport.TabIndex = 24
        Me.buttExport.UseVisualStyleBackColor = False
        '
        'frm_SVP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(988, 363)
        Me.Controls.Add(Me.buttExport)
        Me.Controls.Add(Me.buttHelp)
        Me.Controls.Add(Me.gbSVP)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtEverything)
        Me.Controls.Add(Me.cmbFilterModel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmbFilterMake)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbLocation)
        Me.Controls.Add(Me.lvSVP)
        Me.Name = "frm_SVP"
        Me.Text = "Special Vehicle Pricing"
        Me.gbSVP.ResumeLayout(False)
        Me.gbSVP.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
