<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Extended_ETA
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Extended_ETA))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtETA = New System.Windows.Forms.TextBox()
        Me.buttSubmit = New System.Windows.Forms.Button()
        Me.rbBad_Weather = New System.Windows.Forms.RadioButton()
        Me.rbBad_Traffic = New System.Windows.Forms.RadioButton()
        Me.rbBad_Other = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pWeather = New System.Windows.Forms.Panel()
        Me.txtBad_Other = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbETAReason = New System.Windows.Forms.ComboBox()
        Me.pSwoop = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pWeather.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pSwoop.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(78, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Confirm ETA"
        '
        'txtETA
        '
        Me.txtETA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtETA.Location = New System.Drawing.Point(78, 45)
        Me.txtETA.Name = "txtETA"
        Me.txtETA.Size = New System.Drawing.Size(100, 26)
        Me.txtETA.TabIndex = 1
        '
        'buttSubmit
        '
        Me.buttSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSubmit.Location = New System.Drawing.Point(82, 87)
        Me.buttSubmit.Name = "buttSubmit"
        Me.buttSubmit.Size = New System.Drawing.Size(81, 29)
        Me.buttSubmit.TabIndex = 2
        Me.buttSubmit.Text = "Submit"
        Me.buttSubmit.UseVisualStyleBackColor = True
        '
        'rbBad_Weather
        '
        Me.rbBad_Weather.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbBad_Weather.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBad_Weather.Location = New System.Drawing.Point(10, 32)
        Me.rbBad_Weather.Name = "rbBad_Weather"
        Me.rbBad_Weather.Size = New System.Drawing.Size(93, 52)
        Me.rbBad_Weather.TabIndex = 3
        Me.rbBad_Weather.Text = "Bad Weather"
        Me.rbBad_Weather.UseVisualStyleBackColor = True
        '
        'rbBad_Traffic
        '
        Me.rbBad_Traffic.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbBad_Traffic.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBad_Traffic.Location = New System.Drawing.Point(10, 85)
        Me.rbBad_Traffic.Name = "rbBad_Traffic"
        Me.rbBad_Traffic.Size = New System.Drawing.Size(93, 52)
        Me.rbBad_Traffic.TabIndex = 4
        Me.rbBad_Traffic.Text = "Bad Traffic"
        Me.rbBad_Traffic.UseVisualStyleBackColor = True
        '
        'rbBad_Other
        '
        Me.rbBad_Other.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbBad_Other.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBad_Other.Location = New System.Drawing.Point(10, 138)
        Me.rbBad_Other.Name = "rbBad_Other"
        Me.rbBad_Other.Size = New System.Drawing.Size(93, 52)
        Me.rbBad_Other.TabIndex = 5
        Me.rbBad_Other.Text = "Other"
        Me.rbBad_Other.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(206, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "High ETA Reason Required"
        '
        'pWeather
        '
        Me.pWeather.Controls.Add(Me.txtBad_Other)
        Me.pWeather.Controls.Add(Me.rbBad_Traffic)
        Me.pWeather.Controls.Add(Me.PictureBox2)
        Me.pWeather.Controls.Add(Me.rbBad_Other)
        Me.pWeather.Controls.Add(Me.rbBad_Weather)
        Me.pWeather.Controls.Add(Me.PictureBox1)
        Me.pWeather.Controls.Add(Me.Label2)
        Me.pWeather.Controls.Add(Me.Label3)
        Me.pWeather.Controls.Add(Me.Label4)
        Me.pWeather.Controls.Add(Me.Label6)
        Me.pWeather.Controls.Add(Me.Label5)
        Me.pWeather.Enabled = False
        Me.pWeather.Location = New System.Drawing.Point(-1, 132)
        Me.pWeather.Name = "pWeather"
        Me.pWeather.Size = New System.Drawing.Size(282, 208)
        Me.pWeather.TabIndex = 7
        '
        'txtBad_Other
        '
        Me.txtBad_Other.Location = New System.Drawing.Point(107, 160)
        Me.txtBad_Other.Name = "txtBad_Other"
        Me.txtBad_Other.Size = New System.Drawing.Size(161, 20)
        Me.txtBad_Other.TabIndex = 12
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(102, 86)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(170, 50)
        Me.PictureBox2.TabIndex = 11
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(102, 33)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(170, 50)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(9, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(265, 54)
        Me.Label3.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(9, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(265, 54)
        Me.Label4.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(109, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Reason"
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(9, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(265, 54)
        Me.Label5.TabIndex = 10
        '
        'cmbETAReason
        '
        Me.cmbETAReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbETAReason.FormattingEnabled = True
        Me.cmbETAReason.Location = New System.Drawing.Point(20, 23)
        Me.cmbETAReason.Name = "cmbETAReason"
        Me.cmbETAReason.Size = New System.Drawing.Size(242, 21)
        Me.cmbETAReason.TabIndex = 14
        '
        'pSwoop
        '
        Me.pSwoop.Controls.Add(Me.cmbETAReason)
        Me.pSwoop.Controls.Add(Me.Label7)
        Me.pSwoop.Location = New System.Drawing.Point(-1, 134)
        Me.pSwoop.Name = "pSwoop"
        Me.pSwoop.Size = New System.Drawing.Size(282, 100)
        Me.pSwoop.TabIndex = 8
        Me.pSwoop.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(23, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(206, 20)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "High ETA Reason Required"
        '
        'frm_Extended_ETA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 333)
        Me.Controls.Add(Me.pSwoop)
        Me.Controls.Add(Me.pWeather)
        Me.Controls.Add(Me.buttSubmit)
        Me.Controls.Add(Me.txtETA)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frm_Extended_ETA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Accept Digital"
        Me.pWeather.ResumeLayout(False)
        Me.pWeather.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pSwoop.ResumeLayout(False)
        Me.pSwoop.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents txtETA As TextBox
    Friend WithEvents buttSubmit As Button
    Friend WithEvents rbBad_Weather As RadioButton
    Friend WithEvents rbBad_Traffic As RadioButton
    Friend WithEvents rbBad_Other As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents pWeather As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtBad_Other As TextBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cmbETAReason As ComboBox
    Friend WithEvents pSwoop As Panel
    Friend WithEvents Label7 As Label
End Class
