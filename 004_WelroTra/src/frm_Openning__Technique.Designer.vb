<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Openning__Technique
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
        Me.Label163 = New System.Windows.Forms.Label()
        Me.lblNoGo = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.txtOpening = New System.Windows.Forms.TextBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.lvOR = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label160 = New System.Windows.Forms.Label()
        Me.cmbOModel = New System.Windows.Forms.ComboBox()
        Me.cmbOMake = New System.Windows.Forms.ComboBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.pbLoad = New System.Windows.Forms.ProgressBar()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label163.Location = New System.Drawing.Point(484, 40)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(76, 20)
        Me.Label163.TabIndex = 24
        Me.Label163.Text = "Diagram"
        '
        'lblNoGo
        '
        Me.lblNoGo.AutoSize = True
        Me.lblNoGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoGo.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblNoGo.Location = New System.Drawing.Point(353, 8)
        Me.lblNoGo.Name = "lblNoGo"
        Me.lblNoGo.Size = New System.Drawing.Size(358, 20)
        Me.lblNoGo.TabIndex = 22
        Me.lblNoGo.Text = "* Can Not Open This Year Make and Model*"
        Me.lblNoGo.Visible = False
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label162.Location = New System.Drawing.Point(192, 40)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(76, 20)
        Me.Label162.TabIndex = 21
        Me.Label162.Text = "Opening"
        '
        'txtOpening
        '
        Me.txtOpening.Location = New System.Drawing.Point(183, 60)
        Me.txtOpening.Multiline = True
        Me.txtOpening.Name = "txtOpening"
        Me.txtOpening.ReadOnly = True
        Me.txtOpening.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOpening.Size = New System.Drawing.Size(288, 561)
        Me.txtOpening.TabIndex = 20
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label161.Location = New System.Drawing.Point(4, 143)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(161, 20)
        Me.Label161.TabIndex = 19
        Me.Label161.Text = "Select Year Range"
        '
        'lvOR
        '
        Me.lvOR.BackColor = System.Drawing.Color.OldLace
        Me.lvOR.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader3})
        Me.lvOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvOR.FullRowSelect = True
        Me.lvOR.Location = New System.Drawing.Point(1, 163)
        Me.lvOR.Name = "lvOR"
        Me.lvOR.Size = New System.Drawing.Size(176, 458)
        Me.lvOR.TabIndex = 18
        Me.lvOR.UseCompatibleStateImageBehavior = False
        Me.lvOR.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Year Range"
        Me.ColumnHeader3.Width = 147
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label160.Location = New System.Drawing.Point(4, 91)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(113, 20)
        Me.Label160.TabIndex = 17
        Me.Label160.Text = "Select Model"
        '
        'cmbOModel
        '
        Me.cmbOModel.BackColor = System.Drawing.Color.OldLace
        Me.cmbOModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOModel.FormattingEnabled = True
        Me.cmbOModel.Location = New System.Drawing.Point(1, 111)
        Me.cmbOModel.MaxDropDownItems = 40
        Me.cmbOModel.Name = "cmbOModel"
        Me.cmbOModel.Size = New System.Drawing.Size(176, 28)
        Me.cmbOModel.Sorted = True
        Me.cmbOModel.TabIndex = 16
        '
        'cmbOMake
        '
        Me.cmbOMake.BackColor = System.Drawing.Color.OldLace
        Me.cmbOMake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOMake.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOMake.FormattingEnabled = True
        Me.cmbOMake.Location = New System.Drawing.Point(1, 60)
        Me.cmbOMake.MaxDropDownItems = 40
        Me.cmbOMake.Name = "cmbOMake"
        Me.cmbOMake.Size = New System.Drawing.Size(176, 28)
        Me.cmbOMake.Sorted = True
        Me.cmbOMake.TabIndex = 14
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.DarkOrange
        Me.Label159.Location = New System.Drawing.Point(4, 40)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(108, 20)
        Me.Label159.TabIndex = 15
        Me.Label159.Text = "Select Make"
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(477, 60)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(478, 561)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 23
        Me.PictureBox4.TabStop = False
        '
        'pbLoad
        '
        Me.pbLoad.Dock = System.Windows.Forms.DockStyle.Top
        Me.pbLoad.Location = New System.Drawing.Point(0, 0)
        Me.pbLoad.Name = "pbLoad"
        Me.pbLoad.Size = New System.Drawing.Size(956, 37)
        Me.pbLoad.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pbLoad.TabIndex = 25
        Me.pbLoad.Value = 50
        '
        'frm_Openning__Technique
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(956, 623)
        Me.Controls.Add(Me.pbLoad)
        Me.Controls.Add(Me.Label163)
        Me.Controls.Add(Me.lblNoGo)
        Me.Controls.Add(Me.Label162)
        Me.Controls.Add(Me.txtOpening)
        Me.Controls.Add(Me.Label161)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.lvOR)
        Me.Controls.Add(Me.Label160)
        Me.Controls.Add(Me.cmbOModel)
        Me.Controls.Add(Me.cmbOMake)
        Me.Controls.Add(Me.Label159)
        Me.Name = "frm_Openning__Technique"
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label163 As Label
    Friend WithEvents lblNoGo As Label
    Friend WithEvents Label162 As Label
    Friend WithEvents txtOpening As TextBox
    Friend WithEvents Label161 As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents lvOR As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents Label160 As Label
    Friend WithEvents cmbOModel As ComboBox
    Friend WithEvents cmbOMake As ComboBox
    Friend WithEvents Label159 As Label
    Friend WithEvents pbLoad As ProgressBar
End Class
