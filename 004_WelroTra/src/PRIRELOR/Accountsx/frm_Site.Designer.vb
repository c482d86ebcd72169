Namespace PRIRELOR.Accountsx
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Site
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
        Me.lblSite__Geo_Marker = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.buttSite__GPS = New System.Windows.Forms.Button()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSubArea = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBusiness = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtCross1 = New System.Windows.Forms.TextBox()
        Me.txtCross2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtExtraInfo = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtZipcode = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.txtCallBack = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblSite__Geo_Marker
        '
        Me.lblSite__Geo_Marker.BackColor = System.Drawing.Color.White
        Me.lblSite__Geo_Marker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSite__Geo_Marker.Location = New System.Drawing.Point(107, 293)
        Me.lblSite__Geo_Marker.Name = "lblSite__Geo_Marker"
        Me.lblSite__Geo_Marker.Size = New System.Drawing.Size(135, 20)
        Me.lblSite__Geo_Marker.TabIndex = 111
        Me.lblSite__Geo_Marker.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(107, 92)
        Me.txtAddress.MaxLength = 50
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(207, 20)
        Me.txtAddress.TabIndex = 30
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(107, 15)
        Me.txtTitle.MaxLength = 50
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(158, 20)
        Me.txtTitle.TabIndex = 0
        '
        'buttSite__GPS
        '
        Me.buttSite__GPS.Location = New System.Drawing.Point(107, 326)
        Me.buttSite__GPS.Name = "buttSite__GPS"
        Me.buttSite__GPS.Size = New System.Drawing.Size(99, 34)
        Me.buttSite__GPS.TabIndex = 120
        Me.buttSite__GPS.Text = "Lookup Address"
        Me.buttSite__GPS.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.DimGray
        Me.Label81.Location = New System.Drawing.Point(40, 16)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(66, 16)
        Me.Label81.TabIndex = 105
        Me.Label81.Text = "Title"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(107, 207)
        Me.txtNotes.MaxLength = 200
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(273, 87)
        Me.txtNotes.TabIndex = 100
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.DimGray
        Me.Label82.Location = New System.Drawing.Point(10, 94)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(96, 16)
        Me.Label82.TabIndex = 106
        Me.Label82.Text = "Address"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.DimGray
        Me.Label83.Location = New System.Drawing.Point(10, 209)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(96, 85)
        Me.Label83.TabIndex = 107
        Me.Label83.Text = "Notes" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*Notes do not send out, only Extra Info"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.DimGray
        Me.Label84.Location = New System.Drawing.Point(12, 294)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(94, 16)
        Me.Label84.TabIndex = 110
        Me.Label84.Text = "Geo Marker"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(212, 319)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(168, 49)
        Me.Label85.TabIndex = 112
        Me.Label85.Text = "Answer Yes (lower right) to record the GPS"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(107, 53)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(158, 21)
        Me.cmbLocation.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(40, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 16)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = "Location"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbSubArea
        '
        Me.cmbSubArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSubArea.FormattingEnabled = True
        Me.cmbSubArea.Location = New System.Drawing.Point(107, 130)
        Me.cmbSubArea.Name = "cmbSubArea"
        Me.cmbSubArea.Size = New System.Drawing.Size(158, 21)
        Me.cmbSubArea.TabIndex = 60
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(40, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 16)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "City"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBusiness
        '
        Me.txtBusiness.Location = New System.Drawing.Point(107, 73)
        Me.txtBusiness.MaxLength = 50
        Me.txtBusiness.Name = "txtBusiness"
        Me.txtBusiness.Size = New System.Drawing.Size(158, 20)
        Me.txtBusiness.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(40, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 16)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "Business"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCross1
        '
        Me.txtCross1.Location = New System.Drawing.Point(107, 111)
        Me.txtCross1.MaxLength = 49
        Me.txtCross1.Name = "txtCross1"
        Me.txtCross1.Size = New System.Drawing.Size(124, 20)
        Me.txtCross1.TabIndex = 40
        '
        'txtCross2
        '
        Me.txtCross2.Location = New System.Drawing.Point(256, 111)
        Me.txtCross2.MaxLength = 49
        Me.txtCross2.Name = "txtCross2"
        Me.txtCross2.Size = New System.Drawing.Size(124, 20)
        Me.txtCross2.TabIndex = 50
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(15, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 24)
        Me.Label4.TabIndex = 121
        Me.Label4.Text = "Intersection"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.UseCompatibleTextRendering = True
        '
        'txtExtraInfo
        '
        Me.txtExtraInfo.Location = New System.Drawing.Point(107, 188)
        Me.txtExtraInfo.MaxLength = 50
        Me.txtExtraInfo.Name = "txtExtraInfo"
        Me.txtExtraInfo.Size = New System.Drawing.Size(273, 20)
        Me.txtExtraInfo.TabIndex = 90
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(10, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 16)
        Me.Label5.TabIndex = 123
        Me.Label5.Text = "Extra Info"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(336, 130)
        Me.txtState.MaxLength = 10
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(44, 20)
        Me.txtState.TabIndex = 70
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(276, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 16)
        Me.Label6.TabIndex = 125
        Me.Label6.Text = "State"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZipcode
        '
        Me.txtZipcode.Location = New System.Drawing.Point(107, 150)
        Me.txtZipcode.MaxLength = 50
        Me.txtZipcode.Name = "txtZipcode"
        Me.txtZipcode.Size = New System.Drawing.Size(124, 20)
        Me.txtZipcode.TabIndex = 80
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(10, 151)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 127
        Me.Label7.Text = "Zipcode"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(230, 109)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 24)
        Me.Label8.TabIndex = 128
        Me.Label8.Text = "&&"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.UseCompatibleTextRendering = True
        '
        'buttSave
        '
        Me.buttSave.Location = New System.Drawing.Point(76, 386)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(91, 41)
        Me.buttSave.TabIndex = 129
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(174, 386)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(91, 41)
        Me.buttCancel.TabIndex = 130
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttDelete
        '
        Me.buttDelete.Location = New System.Drawing.Point(304, 386)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(91, 41)
        Me.buttDelete.TabIndex = 131
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = True
        Me.buttDelete.Visible = False
        '
        'txtCallBack
        '
        Me.txtCallBack.Location = New System.Drawing.Point(107, 34)
        Me.txtCallBack.MaxLength = 50
        Me.txtCallBack.Name = "txtCallBack"
        Me.txtCallBack.Size = New System.Drawing.Size(158, 20)
        Me.txtCallBack.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(40, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 16)
        Me.Label9.TabIndex = 133
        Me.Label9.Text = "Call Back"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(107, 169)
        Me.txtEmailAddress.MaxLength = 600
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(273, 20)
        Me.txtEmailAddress.TabIndex = 90
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(10, 171)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 16)
        Me.Label10.TabIndex = 135
        Me.Label10.Text = "Email Address"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Site
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 442)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.txtCallBack)
        Me.Controls.Add(Me.cmbLocation)
        Me.Controls.Add(Me.txtBusiness)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.txtCross1)
        Me.Controls.Add(Me.cmbSubArea)
        Me.Controls.Add(Me.txtZipcode)
        Me.Controls.Add(Me.txtEmailAddress)
        Me.Controls.Add(Me.txtExtraInfo)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblSite__Geo_Marker)
        Me.Controls.Add(Me.buttDelete)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttSave)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtCross2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.buttSite__GPS)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Name = FILE_TAG
        Me.Text = "Account Site"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSite__Geo_Marker As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents buttSite__GPS As System.Windows.Forms.Button
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSubArea As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBusiness As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtCross1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCross2 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtExtraInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtZipcode As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents txtCallBack As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
End Namespace
