<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_EI_Header_Edit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_EI_Header_Edit))
        Me.Label86 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.txtDI_Box6 = New System.Windows.Forms.TextBox()
        Me.txtDI_Box5 = New System.Windows.Forms.TextBox()
        Me.txtDI_Box4 = New System.Windows.Forms.TextBox()
        Me.txtDI_Box3 = New System.Windows.Forms.TextBox()
        Me.txtDI_Box2 = New System.Windows.Forms.TextBox()
        Me.txtDI_Box1 = New System.Windows.Forms.TextBox()
        Me.txtDI_Title = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmbLoc = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.buttSave = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel60.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ForeColor = System.Drawing.Color.DimGray
        Me.Label86.Location = New System.Drawing.Point(24, 435)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(127, 20)
        Me.Label86.TabIndex = 5
        Me.Label86.Text = "Example Header"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 8)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(885, 138)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(754, 20)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(718, 115)
        Me.Label87.TabIndex = 8
        Me.Label87.Text = "Fill in the boxes below to customize your header.  The example below is only meant" &
    " as a reference, you can populate the boxes in any way that suits your needs."
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.ForeColor = System.Drawing.Color.DimGray
        Me.Label85.Location = New System.Drawing.Point(24, 133)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(175, 20)
        Me.Label85.TabIndex = 7
        Me.Label85.Text = "Receipt/Invoice Header"
        '
        'Panel60
        '
        Me.Panel60.BackgroundImage = CType(resources.GetObject("Panel60.BackgroundImage"), System.Drawing.Image)
        Me.Panel60.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Panel60.Controls.Add(Me.txtDI_Box6)
        Me.Panel60.Controls.Add(Me.txtDI_Box5)
        Me.Panel60.Controls.Add(Me.txtDI_Box4)
        Me.Panel60.Controls.Add(Me.txtDI_Box3)
        Me.Panel60.Controls.Add(Me.txtDI_Box2)
        Me.Panel60.Controls.Add(Me.txtDI_Box1)
        Me.Panel60.Controls.Add(Me.txtDI_Title)
        Me.Panel60.Location = New System.Drawing.Point(12, 1)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(1422, 262)
        Me.Panel60.TabIndex = 6
        '
        'txtDI_Box6
        '
        Me.txtDI_Box6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDI_Box6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Box6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Box6.Location = New System.Drawing.Point(1008, 222)
        Me.txtDI_Box6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Box6.MaxLength = 100
        Me.txtDI_Box6.Name = "txtDI_Box6"
        Me.txtDI_Box6.Size = New System.Drawing.Size(338, 26)
        Me.txtDI_Box6.TabIndex = 6
        '
        'txtDI_Box5
        '
        Me.txtDI_Box5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDI_Box5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Box5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Box5.Location = New System.Drawing.Point(1008, 188)
        Me.txtDI_Box5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Box5.MaxLength = 100
        Me.txtDI_Box5.Name = "txtDI_Box5"
        Me.txtDI_Box5.Size = New System.Drawing.Size(338, 26)
        Me.txtDI_Box5.TabIndex = 5
        '
        'txtDI_Box4
        '
        Me.txtDI_Box4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDI_Box4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Box4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Box4.Location = New System.Drawing.Point(522, 222)
        Me.txtDI_Box4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Box4.MaxLength = 100
        Me.txtDI_Box4.Name = "txtDI_Box4"
        Me.txtDI_Box4.Size = New System.Drawing.Size(338, 26)
        Me.txtDI_Box4.TabIndex = 4
        '
        'txtDI_Box3
        '
        Me.txtDI_Box3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDI_Box3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Box3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Box3.Location = New System.Drawing.Point(522, 188)
        Me.txtDI_Box3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Box3.MaxLength = 100
        Me.txtDI_Box3.Name = "txtDI_Box3"
        Me.txtDI_Box3.Size = New System.Drawing.Size(338, 26)
        Me.txtDI_Box3.TabIndex = 3
        '
        'txtDI_Box2
        '
        Me.txtDI_Box2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDI_Box2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Box2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Box2.Location = New System.Drawing.Point(22, 222)
        Me.txtDI_Box2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Box2.MaxLength = 100
        Me.txtDI_Box2.Name = "txtDI_Box2"
        Me.txtDI_Box2.Size = New System.Drawing.Size(338, 26)
        Me.txtDI_Box2.TabIndex = 2
        '
        'txtDI_Box1
        '
        Me.txtDI_Box1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDI_Box1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Box1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Box1.Location = New System.Drawing.Point(22, 188)
        Me.txtDI_Box1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Box1.MaxLength = 100
        Me.txtDI_Box1.Name = "txtDI_Box1"
        Me.txtDI_Box1.Size = New System.Drawing.Size(338, 26)
        Me.txtDI_Box1.TabIndex = 1
        '
        'txtDI_Title
        '
        Me.txtDI_Title.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtDI_Title.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDI_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDI_Title.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.txtDI_Title.Location = New System.Drawing.Point(22, 89)
        Me.txtDI_Title.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtDI_Title.MaxLength = 50
        Me.txtDI_Title.Name = "txtDI_Title"
        Me.txtDI_Title.Size = New System.Drawing.Size(838, 57)
        Me.txtDI_Title.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(18, 458)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(903, 158)
        Me.Panel1.TabIndex = 9
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Panel60)
        Me.Panel2.Enabled = False
        Me.Panel2.Location = New System.Drawing.Point(18, 156)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1460, 273)
        Me.Panel2.TabIndex = 10
        '
        'cmbLoc
        '
        Me.cmbLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLoc.FormattingEnabled = True
        Me.cmbLoc.Location = New System.Drawing.Point(18, 57)
        Me.cmbLoc.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbLoc.Name = "cmbLoc"
        Me.cmbLoc.Size = New System.Drawing.Size(432, 37)
        Me.cmbLoc.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(22, 35)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Location"
        '
        'buttSave
        '
        Me.buttSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSave.Location = New System.Drawing.Point(520, 26)
        Me.buttSave.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(170, 102)
        Me.buttSave.TabIndex = 13
        Me.buttSave.Text = "Unlock"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'uc_EI_Header_Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.buttSave)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbLoc)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label87)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "uc_EI_Header_Edit"
        Me.Size = New System.Drawing.Size(1509, 905)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label86 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label87 As Label
    Friend WithEvents Label85 As Label
    Friend WithEvents Panel60 As Panel
    Friend WithEvents txtDI_Box6 As TextBox
    Friend WithEvents txtDI_Box5 As TextBox
    Friend WithEvents txtDI_Box4 As TextBox
    Friend WithEvents txtDI_Box3 As TextBox
    Friend WithEvents txtDI_Box2 As TextBox
    Friend WithEvents txtDI_Box1 As TextBox
    Friend WithEvents txtDI_Title As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents cmbLoc As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents buttSave As Button
End Class
