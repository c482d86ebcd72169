<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SVP2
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttWarning = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbFilterModel = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbFilterMake = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.buttLocSearch = New System.Windows.Forms.Button()
        Me.buttDupListed = New System.Windows.Forms.Button()
        Me.cbNoTireChanges = New System.Windows.Forms.CheckBox()
        Me.cbLS_on_Trunk = New System.Windows.Forms.CheckBox()
        Me.cbLSOnly = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.buttNew = New System.Windows.Forms.Button()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbMake = New System.Windows.Forms.ComboBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbModel = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtExtra = New System.Windows.Forms.TextBox()
        Me.cmbToYear = New System.Windows.Forms.ComboBox()
        Me.cmbFromYear = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gx)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ProgressBar1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttDupListed)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cbNoTireChanges)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cbLS_on_Trunk)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cbLSOnly)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttSave)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttNew)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttDelete)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtTitle)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbMake)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtNotes)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbModel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtExtra)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbToYear)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmbFromYear)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer1.Size = New System.Drawing.Size(908, 427)
        Me.SplitContainer1.SplitterDistance = 708
        Me.SplitContainer1.TabIndex = 2
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 63)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(708, 364)
        Me.gx.TabIndex = 2
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 40)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(708, 23)
        Me.ProgressBar1.TabIndex = 4
        Me.ProgressBar1.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.buttWarning)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.cmbFilterModel)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.cmbFilterMake)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.cmbLocation)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.buttLocSearch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(708, 40)
        Me.Panel1.TabIndex = 3
        '
        'buttWarning
        '
        Me.buttWarning.ForeColor = System.Drawing.Color.Red
        Me.buttWarning.Location = New System.Drawing.Point(3, 3)
        Me.buttWarning.Name = "buttWarning"
        Me.buttWarning.Size = New System.Drawing.Size(75, 34)
        Me.buttWarning.TabIndex = 47
        Me.buttWarning.Text = "Warning!"
        Me.buttWarning.UseVisualStyleBackColor = True
        Me.buttWarning.Visible = False
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(3, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 19)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Filters"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbFilterModel
        '
        Me.cmbFilterModel.BackColor = System.Drawing.Color.FloralWhite
        Me.cmbFilterModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterModel.Location = New System.Drawing.Point(584, 7)
        Me.cmbFilterModel.Name = "cmbFilterModel"
        Me.cmbFilterModel.Size = New System.Drawing.Size(88, 21)
        Me.cmbFilterModel.Sorted = True
        Me.cmbFilterModel.TabIndex = 43
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(535, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 16)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "Model"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbFilterMake
        '
        Me.cmbFilterMake.BackColor = System.Drawing.Color.FloralWhite
        Me.cmbFilterMake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterMake.Location = New System.Drawing.Point(437, 7)
        Me.cmbFilterMake.Name = "cmbFilterMake"
        Me.cmbFilterMake.Size = New System.Drawing.Size(88, 21)
        Me.cmbFilterMake.Sorted = True
        Me.cmbFilterMake.TabIndex = 41
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(386, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(50, 16)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "Make"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLocation
        '
        Me.cmbLocation.BackColor = System.Drawing.Color.FloralWhite
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.Location = New System.Drawing.Point(169, 7)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(164, 21)
        Me.cmbLocation.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(50, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 16)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Selected Location"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttLocSearch
        '
        Me.buttLocSearch.Location = New System.Drawing.Point(332, 6)
        Me.buttLocSearch.Name = "buttLocSearch"
        Me.buttLocSearch.Size = New System.Drawing.Size(25, 22)
        Me.buttLocSearch.TabIndex = 46
        Me.buttLocSearch.Text = "..."
        Me.buttLocSearch.UseVisualStyleBackColor = True
        '
        'buttDupListed
        '
        Me.buttDupListed.Location = New System.Drawing.Point(96, 369)
        Me.buttDupListed.Name = "buttDupListed"
        Me.buttDupListed.Size = New System.Drawing.Size(75, 23)
        Me.buttDupListed.TabIndex = 48
        Me.buttDupListed.Text = "Dup Listed"
        Me.buttDupListed.UseVisualStyleBackColor = True
        Me.buttDupListed.Visible = False
        '
        'cbNoTireChanges
        '
        Me.cbNoTireChanges.AutoSize = True
        Me.cbNoTireChanges.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbNoTireChanges.Location = New System.Drawing.Point(63, 238)
        Me.cbNoTireChanges.Name = "cbNoTireChanges"
        Me.cbNoTireChanges.Size = New System.Drawing.Size(106, 17)
        Me.cbNoTireChanges.TabIndex = 47
        Me.cbNoTireChanges.Text = "No Tire Changes"
        Me.cbNoTireChanges.UseVisualStyleBackColor = True
        '
        'cbLS_on_Trunk
        '
        Me.cbLS_on_Trunk.AutoSize = True
        Me.cbLS_on_Trunk.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbLS_on_Trunk.Location = New System.Drawing.Point(54, 216)
        Me.cbLS_on_Trunk.Name = "cbLS_on_Trunk"
        Me.cbLS_on_Trunk.Size = New System.Drawing.Size(115, 17)
        Me.cbLS_on_Trunk.TabIndex = 46
        Me.cbLS_on_Trunk.Text = "Trunk Requires LS"
        Me.cbLS_on_Trunk.UseVisualStyleBackColor = True
        '
        'cbLSOnly
        '
        Me.cbLSOnly.AutoSize = True
        Me.cbLSOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbLSOnly.Location = New System.Drawing.Point(106, 195)
        Me.cbLSOnly.Name = "cbLSOnly"
        Me.cbLSOnly.Size = New System.Drawing.Size(63, 17)
        Me.cbLSOnly.TabIndex = 45
        Me.cbLSOnly.Text = "LS Only"
        Me.cbLSOnly.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(29, 395)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(142, 31)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "*Relog required for others to see changes"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttSave
        '
        Me.buttSave.Location = New System.Drawing.Point(96, 340)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(75, 23)
        Me.buttSave.TabIndex = 43
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'buttNew
        '
        Me.buttNew.Location = New System.Drawing.Point(15, 340)
        Me.buttNew.Name = "buttNew"
        Me.buttNew.Size = New System.Drawing.Size(75, 23)
        Me.buttNew.TabIndex = 41
        Me.buttNew.Text = "New Entry"
        Me.buttNew.UseVisualStyleBackColor = True
        '
        'buttDelete
        '
        Me.buttDelete.BackColor = System.Drawing.Color.MistyRose
        Me.buttDelete.Location = New System.Drawing.Point(15, 369)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(75, 23)
        Me.buttDelete.TabIndex = 42
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = False
        '
        'txtTitle
        '
        Me.txtTitle.BackColor = System.Drawing.Color.AliceBlue
        Me.txtTitle.Location = New System.Drawing.Point(15, 21)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(164, 20)
        Me.txtTitle.TabIndex = 24
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(36, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(143, 17)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "(its ok to leave this blank)"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(47, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 16)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Make"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(13, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 16)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Title"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbMake
        '
        Me.cmbMake.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbMake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMake.Location = New System.Drawing.Point(91, 145)
        Me.cmbMake.Name = "cmbMake"
        Me.cmbMake.Size = New System.Drawing.Size(88, 21)
        Me.cmbMake.Sorted = True
        Me.cmbMake.TabIndex = 30
        '
        'txtNotes
        '
        Me.txtNotes.BackColor = System.Drawing.Color.AliceBlue
        Me.txtNotes.Location = New System.Drawing.Point(15, 280)
        Me.txtNotes.MaxLength = 500
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(164, 55)
        Me.txtNotes.TabIndex = 39
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(39, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 16)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Extra Charge"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(13, 265)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 16)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "Notes"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbModel
        '
        Me.cmbModel.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModel.Location = New System.Drawing.Point(91, 168)
        Me.cmbModel.Name = "cmbModel"
        Me.cmbModel.Size = New System.Drawing.Size(88, 21)
        Me.cmbModel.Sorted = True
        Me.cmbModel.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(30, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Year From"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'txtExtra
        '
        Me.txtExtra.BackColor = System.Drawing.Color.AliceBlue
        Me.txtExtra.Location = New System.Drawing.Point(114, 117)
        Me.txtExtra.Name = "txtExtra"
        Me.txtExtra.Size = New System.Drawing.Size(65, 20)
        Me.txtExtra.TabIndex = 28
        Me.txtExtra.Text = "0.00"
        Me.txtExtra.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbToYear
        '
        Me.cmbToYear.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbToYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbToYear.Location = New System.Drawing.Point(104, 86)
        Me.cmbToYear.Name = "cmbToYear"
        Me.cmbToYear.Size = New System.Drawing.Size(75, 21)
        Me.cmbToYear.TabIndex = 37
        '
        'cmbFromYear
        '
        Me.cmbFromYear.BackColor = System.Drawing.Color.AliceBlue
        Me.cmbFromYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFromYear.Location = New System.Drawing.Point(104, 63)
        Me.cmbFromYear.Name = "cmbFromYear"
        Me.cmbFromYear.Size = New System.Drawing.Size(75, 21)
        Me.cmbFromYear.TabIndex = 36
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(25, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 16)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Year To"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(47, 170)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 16)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "Model"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frm_SVP2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(908, 427)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_SVP2"
        Me.Text = "SVP"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbToYear As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFromYear As System.Windows.Forms.ComboBox
    Friend WithEvents cmbModel As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbMake As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtExtra As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmbFilterModel As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbFilterMake As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents buttNew As System.Windows.Forms.Button
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cbLSOnly As System.Windows.Forms.CheckBox
    Friend WithEvents cbLS_on_Trunk As System.Windows.Forms.CheckBox
    Friend WithEvents cbNoTireChanges As System.Windows.Forms.CheckBox
    Friend WithEvents buttLocSearch As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents buttWarning As System.Windows.Forms.Button
    Friend WithEvents buttDupListed As System.Windows.Forms.Button
End Class
