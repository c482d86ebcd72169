<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report_Designer__Chart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Report_Designer__Chart))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbLines = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbYAxies = New System.Windows.Forms.ComboBox()
        Me.cmbXAxies = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbRange_Last4 = New System.Windows.Forms.RadioButton()
        Me.rbRange_LastYear = New System.Windows.Forms.RadioButton()
        Me.rbRange_Current = New System.Windows.Forms.RadioButton()
        Me.rbRange_Custom = New System.Windows.Forms.RadioButton()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cmbLines)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.cmbYAxies)
        Me.Panel1.Controls.Add(Me.cmbXAxies)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.txtTitle)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(904, 119)
        Me.Panel1.TabIndex = 0
        '
        'cmbLines
        '
        Me.cmbLines.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLines.FormattingEnabled = True
        Me.cmbLines.Location = New System.Drawing.Point(500, 64)
        Me.cmbLines.Name = "cmbLines"
        Me.cmbLines.Size = New System.Drawing.Size(121, 21)
        Me.cmbLines.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(394, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 23)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Lines"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(669, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(109, 91)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(657, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 86)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "X" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "x" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "i" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "s"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbYAxies
        '
        Me.cmbYAxies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYAxies.FormattingEnabled = True
        Me.cmbYAxies.Location = New System.Drawing.Point(500, 44)
        Me.cmbYAxies.Name = "cmbYAxies"
        Me.cmbYAxies.Size = New System.Drawing.Size(121, 21)
        Me.cmbYAxies.TabIndex = 7
        '
        'cmbXAxies
        '
        Me.cmbXAxies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbXAxies.FormattingEnabled = True
        Me.cmbXAxies.Location = New System.Drawing.Point(500, 24)
        Me.cmbXAxies.Name = "cmbXAxies"
        Me.cmbXAxies.Size = New System.Drawing.Size(121, 21)
        Me.cmbXAxies.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(394, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "X Axies"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbRange_Last4)
        Me.GroupBox1.Controls.Add(Me.rbRange_LastYear)
        Me.GroupBox1.Controls.Add(Me.rbRange_Current)
        Me.GroupBox1.Controls.Add(Me.rbRange_Custom)
        Me.GroupBox1.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox1.Location = New System.Drawing.Point(222, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(153, 98)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Period Range"
        '
        'rbRange_Last4
        '
        Me.rbRange_Last4.AutoSize = True
        Me.rbRange_Last4.ForeColor = System.Drawing.Color.Black
        Me.rbRange_Last4.Location = New System.Drawing.Point(26, 38)
        Me.rbRange_Last4.Name = "rbRange_Last4"
        Me.rbRange_Last4.Size = New System.Drawing.Size(54, 17)
        Me.rbRange_Last4.TabIndex = 8
        Me.rbRange_Last4.Text = "Last 4"
        Me.rbRange_Last4.UseVisualStyleBackColor = True
        '
        'rbRange_LastYear
        '
        Me.rbRange_LastYear.AutoSize = True
        Me.rbRange_LastYear.ForeColor = System.Drawing.Color.Black
        Me.rbRange_LastYear.Location = New System.Drawing.Point(26, 74)
        Me.rbRange_LastYear.Name = "rbRange_LastYear"
        Me.rbRange_LastYear.Size = New System.Drawing.Size(56, 17)
        Me.rbRange_LastYear.TabIndex = 7
        Me.rbRange_LastYear.Text = "1 Year"
        Me.rbRange_LastYear.UseVisualStyleBackColor = True
        '
        'rbRange_Current
        '
        Me.rbRange_Current.AutoSize = True
        Me.rbRange_Current.ForeColor = System.Drawing.Color.Black
        Me.rbRange_Current.Location = New System.Drawing.Point(26, 19)
        Me.rbRange_Current.Name = "rbRange_Current"
        Me.rbRange_Current.Size = New System.Drawing.Size(59, 17)
        Me.rbRange_Current.TabIndex = 2
        Me.rbRange_Current.Text = "Current"
        Me.rbRange_Current.UseVisualStyleBackColor = True
        '
        'rbRange_Custom
        '
        Me.rbRange_Custom.AutoSize = True
        Me.rbRange_Custom.ForeColor = System.Drawing.Color.Black
        Me.rbRange_Custom.Location = New System.Drawing.Point(26, 55)
        Me.rbRange_Custom.Name = "rbRange_Custom"
        Me.rbRange_Custom.Size = New System.Drawing.Size(60, 17)
        Me.rbRange_Custom.TabIndex = 3
        Me.rbRange_Custom.Text = "Custom"
        Me.rbRange_Custom.UseVisualStyleBackColor = True
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(25, 32)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(174, 20)
        Me.txtTitle.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(28, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Title"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(684, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 24)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Y Axies"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(394, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Y Axies"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Report_Designer__Chart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(904, 450)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_Report_Designer__Chart"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbRange_LastYear As System.Windows.Forms.RadioButton
    Friend WithEvents rbRange_Current As System.Windows.Forms.RadioButton
    Friend WithEvents rbRange_Custom As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbYAxies As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbXAxies As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbLines As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rbRange_Last4 As System.Windows.Forms.RadioButton
End Class
