<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Inv_Part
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
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbMFG = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCoG = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtRetail = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSKU = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.lblBriefNotes = New System.Windows.Forms.Label()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbPartType = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtInvoiceAlias = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.buttSaveSetStock = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtPartGroups = New System.Windows.Forms.TextBox()
        Me.buttPartGroups = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtInvoiceDescription = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(9, 34)
        Me.txtTitle.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTitle.MaxLength = 50
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(270, 26)
        Me.txtTitle.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Title"
        '
        'cmbMFG
        '
        Me.cmbMFG.FormattingEnabled = True
        Me.cmbMFG.Location = New System.Drawing.Point(9, 145)
        Me.cmbMFG.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbMFG.Name = "cmbMFG"
        Me.cmbMFG.Size = New System.Drawing.Size(180, 28)
        Me.cmbMFG.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(12, 125)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Mfg"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(12, 302)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Cost of Part"
        '
        'txtCoG
        '
        Me.txtCoG.Location = New System.Drawing.Point(9, 322)
        Me.txtCoG.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCoG.MaxLength = 50
        Me.txtCoG.Name = "txtCoG"
        Me.txtCoG.Size = New System.Drawing.Size(121, 26)
        Me.txtCoG.TabIndex = 40
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(12, 357)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Retail Price"
        '
        'txtRetail
        '
        Me.txtRetail.Location = New System.Drawing.Point(9, 377)
        Me.txtRetail.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRetail.MaxLength = 50
        Me.txtRetail.Name = "txtRetail"
        Me.txtRetail.Size = New System.Drawing.Size(121, 26)
        Me.txtRetail.TabIndex = 50
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(12, 69)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "SKU"
        '
        'txtSKU
        '
        Me.txtSKU.Location = New System.Drawing.Point(9, 89)
        Me.txtSKU.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSKU.MaxLength = 50
        Me.txtSKU.Name = "txtSKU"
        Me.txtSKU.Size = New System.Drawing.Size(223, 26)
        Me.txtSKU.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(12, 468)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 20)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(9, 488)
        Me.txtNotes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNotes.MaxLength = 100
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(406, 79)
        Me.txtNotes.TabIndex = 60
        '
        'lblBriefNotes
        '
        Me.lblBriefNotes.AutoSize = True
        Me.lblBriefNotes.ForeColor = System.Drawing.Color.DimGray
        Me.lblBriefNotes.Location = New System.Drawing.Point(264, 569)
        Me.lblBriefNotes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBriefNotes.Name = "lblBriefNotes"
        Me.lblBriefNotes.Size = New System.Drawing.Size(149, 20)
        Me.lblBriefNotes.TabIndex = 13
        Me.lblBriefNotes.Text = "0 of 100 Characters"
        '
        'buttSave
        '
        Me.buttSave.Location = New System.Drawing.Point(9, 734)
        Me.buttSave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(112, 54)
        Me.buttSave.TabIndex = 100
        Me.buttSave.Text = "Create Part"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(302, 734)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 54)
        Me.Button2.TabIndex = 115
        Me.Button2.Text = "Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(12, 183)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 20)
        Me.Label7.TabIndex = 116
        Me.Label7.Text = "Part Type"
        '
        'cmbPartType
        '
        Me.cmbPartType.FormattingEnabled = True
        Me.cmbPartType.Location = New System.Drawing.Point(9, 203)
        Me.cmbPartType.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbPartType.Name = "cmbPartType"
        Me.cmbPartType.Size = New System.Drawing.Size(180, 28)
        Me.cmbPartType.TabIndex = 32
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(12, 242)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(229, 20)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Customer Invoice/Receipt Alias"
        '
        'txtInvoiceAlias
        '
        Me.txtInvoiceAlias.Location = New System.Drawing.Point(9, 262)
        Me.txtInvoiceAlias.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtInvoiceAlias.MaxLength = 50
        Me.txtInvoiceAlias.Name = "txtInvoiceAlias"
        Me.txtInvoiceAlias.Size = New System.Drawing.Size(270, 26)
        Me.txtInvoiceAlias.TabIndex = 118
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(104, 292)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(169, 20)
        Me.Label9.TabIndex = 119
        Me.Label9.Text = "*Uses SKU if left blank"
        '
        'buttSaveSetStock
        '
        Me.buttSaveSetStock.Location = New System.Drawing.Point(130, 734)
        Me.buttSaveSetStock.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSaveSetStock.Name = "buttSaveSetStock"
        Me.buttSaveSetStock.Size = New System.Drawing.Size(162, 54)
        Me.buttSaveSetStock.TabIndex = 120
        Me.buttSaveSetStock.Text = "Create and Set Stock"
        Me.buttSaveSetStock.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(12, 412)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(105, 20)
        Me.Label16.TabIndex = 142
        Me.Label16.Text = "Part Group(s)"
        '
        'txtPartGroups
        '
        Me.txtPartGroups.Location = New System.Drawing.Point(9, 432)
        Me.txtPartGroups.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPartGroups.MaxLength = 50
        Me.txtPartGroups.Name = "txtPartGroups"
        Me.txtPartGroups.ReadOnly = True
        Me.txtPartGroups.Size = New System.Drawing.Size(340, 26)
        Me.txtPartGroups.TabIndex = 143
        '
        'buttPartGroups
        '
        Me.buttPartGroups.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPartGroups.Location = New System.Drawing.Point(348, 431)
        Me.buttPartGroups.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttPartGroups.Name = "buttPartGroups"
        Me.buttPartGroups.Size = New System.Drawing.Size(69, 34)
        Me.buttPartGroups.TabIndex = 144
        Me.buttPartGroups.Text = "Update"
        Me.buttPartGroups.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(264, 692)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(149, 20)
        Me.Label18.TabIndex = 147
        Me.Label18.Text = "0 of 500 Characters"
        '
        'txtInvoiceDescription
        '
        Me.txtInvoiceDescription.Location = New System.Drawing.Point(9, 611)
        Me.txtInvoiceDescription.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtInvoiceDescription.MaxLength = 100
        Me.txtInvoiceDescription.Multiline = True
        Me.txtInvoiceDescription.Name = "txtInvoiceDescription"
        Me.txtInvoiceDescription.Size = New System.Drawing.Size(406, 79)
        Me.txtInvoiceDescription.TabIndex = 146
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(12, 588)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(248, 22)
        Me.Label17.TabIndex = 145
        Me.Label17.Text = "Digital Invoice Description"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'frm_Inv_Part
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 802)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtInvoiceDescription)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtPartGroups)
        Me.Controls.Add(Me.buttPartGroups)
        Me.Controls.Add(Me.buttSaveSetStock)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtInvoiceAlias)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbPartType)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.buttSave)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtSKU)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtRetail)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCoG)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbMFG)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.lblBriefNotes)
        Me.Controls.Add(Me.Label9)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_Inv_Part"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Part"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtTitle As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbMFG As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtCoG As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtRetail As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtSKU As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtNotes As TextBox
    Friend WithEvents lblBriefNotes As Label
    Friend WithEvents buttSave As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents cmbPartType As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtInvoiceAlias As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents buttSaveSetStock As Button
    Friend WithEvents Label16 As Label
    Friend WithEvents txtPartGroups As TextBox
    Friend WithEvents buttPartGroups As Button
    Friend WithEvents Label18 As Label
    Friend WithEvents txtInvoiceDescription As TextBox
    Friend WithEvents Label17 As Label
End Class
