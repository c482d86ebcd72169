<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MA_Mover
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
        Me.cmbMA_Source = New System.Windows.Forms.ComboBox()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbTargetMA = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.buttGO = New System.Windows.Forms.Button()
        Me.lv = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cbPromptVehicle = New System.Windows.Forms.CheckBox()
        Me.cbAskAboutInvoiceBooks = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'cmbMA_Source
        '
        Me.cmbMA_Source.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMA_Source.FormattingEnabled = True
        Me.cmbMA_Source.Location = New System.Drawing.Point(43, 48)
        Me.cmbMA_Source.Name = "cmbMA_Source"
        Me.cmbMA_Source.Size = New System.Drawing.Size(195, 21)
        Me.cmbMA_Source.TabIndex = 0
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(43, 101)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(195, 21)
        Me.cmbLocation.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(43, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 23)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Source Master Account"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(43, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Location to Move"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbTargetMA
        '
        Me.cmbTargetMA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTargetMA.FormattingEnabled = True
        Me.cmbTargetMA.Location = New System.Drawing.Point(331, 48)
        Me.cmbTargetMA.Name = "cmbTargetMA"
        Me.cmbTargetMA.Size = New System.Drawing.Size(195, 21)
        Me.cmbTargetMA.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(331, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Destination Master Account"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttGO
        '
        Me.buttGO.Location = New System.Drawing.Point(46, 278)
        Me.buttGO.Name = "buttGO"
        Me.buttGO.Size = New System.Drawing.Size(195, 45)
        Me.buttGO.TabIndex = 6
        Me.buttGO.Text = "Go"
        Me.buttGO.UseVisualStyleBackColor = True
        '
        'lv
        '
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(265, 127)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(521, 337)
        Me.lv.TabIndex = 7
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "DT"
        Me.ColumnHeader1.Width = 101
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Note"
        Me.ColumnHeader2.Width = 364
        '
        'cbPromptVehicle
        '
        Me.cbPromptVehicle.Location = New System.Drawing.Point(46, 147)
        Me.cbPromptVehicle.Name = "cbPromptVehicle"
        Me.cbPromptVehicle.Size = New System.Drawing.Size(159, 68)
        Me.cbPromptVehicle.TabIndex = 8
        Me.cbPromptVehicle.Text = "Ask me about each vehicle.  (unchcked; all vehicles will be moved)"
        Me.cbPromptVehicle.UseVisualStyleBackColor = True
        '
        'cbAskAboutInvoiceBooks
        '
        Me.cbAskAboutInvoiceBooks.Location = New System.Drawing.Point(46, 204)
        Me.cbAskAboutInvoiceBooks.Name = "cbAskAboutInvoiceBooks"
        Me.cbAskAboutInvoiceBooks.Size = New System.Drawing.Size(159, 68)
        Me.cbAskAboutInvoiceBooks.TabIndex = 9
        Me.cbAskAboutInvoiceBooks.Text = "Ask me about each Invoice Book"
        Me.cbAskAboutInvoiceBooks.UseVisualStyleBackColor = True
        '
        'frm_MA_Mover
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 513)
        Me.Controls.Add(Me.cbAskAboutInvoiceBooks)
        Me.Controls.Add(Me.cbPromptVehicle)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.buttGO)
        Me.Controls.Add(Me.cmbTargetMA)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbLocation)
        Me.Controls.Add(Me.cmbMA_Source)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Name = "frm_MA_Mover"
        Me.Text = "Move Location to a different MA"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbMA_Source As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbTargetMA As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents buttGO As System.Windows.Forms.Button
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbPromptVehicle As System.Windows.Forms.CheckBox
    Friend WithEvents cbAskAboutInvoiceBooks As System.Windows.Forms.CheckBox
End Class
