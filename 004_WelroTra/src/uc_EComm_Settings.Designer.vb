<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_EComm_Settings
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
        Me.buttExceptions = New System.Windows.Forms.Button()
        Me.txtExceptions = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttSettings = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtBump_Gas = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtBump_Tire = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtBump_Jump = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtBump_BusLS = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtBump_Pick = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBump_AutoLS = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtBump_CDU = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtASAPPriceBump = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.buttReport = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttStatus1 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pbStatus3 = New System.Windows.Forms.PictureBox()
        Me.lblStatus3 = New System.Windows.Forms.Label()
        Me.pbStatus2 = New System.Windows.Forms.PictureBox()
        Me.lblStatus2 = New System.Windows.Forms.Label()
        Me.pbStatus1 = New System.Windows.Forms.PictureBox()
        Me.lblStatus1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.txtExceptions__Title = New System.Windows.Forms.TextBox()
        Me.pbItemLock = New System.Windows.Forms.PictureBox()
        Me.buttMarkkups = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.pbStatus3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbStatus2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbStatus1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbItemLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'buttExceptions
        '
        Me.buttExceptions.Location = New System.Drawing.Point(192, 31)
        Me.buttExceptions.Name = "buttExceptions"
        Me.buttExceptions.Size = New System.Drawing.Size(46, 23)
        Me.buttExceptions.TabIndex = 0
        Me.buttExceptions.Text = "..."
        Me.buttExceptions.UseVisualStyleBackColor = True
        '
        'txtExceptions
        '
        Me.txtExceptions.Location = New System.Drawing.Point(11, 33)
        Me.txtExceptions.Name = "txtExceptions"
        Me.txtExceptions.ReadOnly = True
        Me.txtExceptions.Size = New System.Drawing.Size(175, 20)
        Me.txtExceptions.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.buttSettings)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.buttReport)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.buttStatus1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.gx)
        Me.Panel1.Controls.Add(Me.txtExceptions__Title)
        Me.Panel1.Controls.Add(Me.buttExceptions)
        Me.Panel1.Controls.Add(Me.pbItemLock)
        Me.Panel1.Controls.Add(Me.txtExceptions)
        Me.Panel1.Controls.Add(Me.buttMarkkups)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(961, 463)
        Me.Panel1.TabIndex = 2
        '
        'buttSettings
        '
        Me.buttSettings.Location = New System.Drawing.Point(543, 82)
        Me.buttSettings.Name = "buttSettings"
        Me.buttSettings.Size = New System.Drawing.Size(89, 48)
        Me.buttSettings.TabIndex = 90
        Me.buttSettings.Text = "Settings"
        Me.buttSettings.UseVisualStyleBackColor = True
        Me.buttSettings.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtBump_Gas)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtBump_Tire)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtBump_Jump)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtBump_BusLS)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtBump_Pick)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtBump_AutoLS)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtBump_CDU)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtASAPPriceBump)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(802, 78)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 365)
        Me.GroupBox1.TabIndex = 89
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ASAP Price Increase"
        '
        'txtBump_Gas
        '
        Me.txtBump_Gas.Location = New System.Drawing.Point(11, 330)
        Me.txtBump_Gas.Name = "txtBump_Gas"
        Me.txtBump_Gas.Size = New System.Drawing.Size(134, 20)
        Me.txtBump_Gas.TabIndex = 96
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(11, 311)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(134, 20)
        Me.Label10.TabIndex = 95
        Me.Label10.Text = "Gas"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBump_Tire
        '
        Me.txtBump_Tire.Location = New System.Drawing.Point(12, 289)
        Me.txtBump_Tire.Name = "txtBump_Tire"
        Me.txtBump_Tire.Size = New System.Drawing.Size(134, 20)
        Me.txtBump_Tire.TabIndex = 94
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(12, 270)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(134, 20)
        Me.Label11.TabIndex = 93
        Me.Label11.Text = "Tire"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBump_Jump
        '
        Me.txtBump_Jump.Location = New System.Drawing.Point(10, 248)
        Me.txtBump_Jump.Name = "txtBump_Jump"
        Me.txtBump_Jump.Size = New System.Drawing.Size(134, 20)
        Me.txtBump_Jump.TabIndex = 92
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(10, 229)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 20)
        Me.Label9.TabIndex = 91
        Me.Label9.Text = "Jump"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBump_BusLS
        '
        Me.txtBump_BusLS.Location = New System.Drawing.Point(11, 207)
        Me.txtBump_BusLS.Name = "txtBump_BusLS"
        Me.txtBump_BusLS.Size = New System.Drawing.Size(134, 20)
        Me.txtBump_BusLS.TabIndex = 90
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(11, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(134, 20)
        Me.Label8.TabIndex = 89
        Me.Label8.Text = "Bus.LS"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBump_Pick
        '
        Me.txtBump_Pick.Location = New System.Drawing.Point(10, 166)
        Me.txtBump_Pick.Name = "txtBump_Pick"
        Me.txtBump_Pick.Size = New System.Drawing.Size(134, 20)
        Me.txtBump_Pick.TabIndex = 88
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(10, 147)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 20)
        Me.Label7.TabIndex = 87
        Me.Label7.Text = "Pick"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBump_AutoLS
        '
        Me.txtBump_AutoLS.Location = New System.Drawing.Point(10, 125)
        Me.txtBump_AutoLS.Name = "txtBump_AutoLS"
        Me.txtBump_AutoLS.Size = New System.Drawing.Size(134, 20)
        Me.txtBump_AutoLS.TabIndex = 86
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(10, 106)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(134, 20)
        Me.Label6.TabIndex = 85
        Me.Label6.Text = "LS.Auto"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBump_CDU
        '
        Me.txtBump_CDU.Location = New System.Drawing.Point(10, 86)
        Me.txtBump_CDU.Name = "txtBump_CDU"
        Me.txtBump_CDU.Size = New System.Drawing.Size(134, 20)
        Me.txtBump_CDU.TabIndex = 84
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(10, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 20)
        Me.Label4.TabIndex = 83
        Me.Label4.Text = "CDU"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtASAPPriceBump
        '
        Me.txtASAPPriceBump.Location = New System.Drawing.Point(10, 34)
        Me.txtASAPPriceBump.Name = "txtASAPPriceBump"
        Me.txtASAPPriceBump.Size = New System.Drawing.Size(134, 20)
        Me.txtASAPPriceBump.TabIndex = 82
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(10, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 20)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "All Services"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttReport
        '
        Me.buttReport.Location = New System.Drawing.Point(685, 82)
        Me.buttReport.Name = "buttReport"
        Me.buttReport.Size = New System.Drawing.Size(89, 48)
        Me.buttReport.TabIndex = 87
        Me.buttReport.Text = "Report"
        Me.buttReport.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(521, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 86
        Me.Label5.Text = "Status Checks"
        '
        'buttStatus1
        '
        Me.buttStatus1.Location = New System.Drawing.Point(636, 31)
        Me.buttStatus1.Name = "buttStatus1"
        Me.buttStatus1.Size = New System.Drawing.Size(89, 40)
        Me.buttStatus1.TabIndex = 84
        Me.buttStatus1.Text = "Fix Map"
        Me.buttStatus1.UseVisualStyleBackColor = True
        Me.buttStatus1.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.pbStatus3)
        Me.Panel2.Controls.Add(Me.lblStatus3)
        Me.Panel2.Controls.Add(Me.pbStatus2)
        Me.Panel2.Controls.Add(Me.lblStatus2)
        Me.Panel2.Controls.Add(Me.pbStatus1)
        Me.Panel2.Controls.Add(Me.lblStatus1)
        Me.Panel2.Location = New System.Drawing.Point(518, 157)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(268, 262)
        Me.Panel2.TabIndex = 85
        '
        'pbStatus3
        '
        Me.pbStatus3.Image = My.Resources.Resources.checkun_0_1x
        Me.pbStatus3.Location = New System.Drawing.Point(8, 12)
        Me.pbStatus3.Name = "pbStatus3"
        Me.pbStatus3.Size = New System.Drawing.Size(40, 40)
        Me.pbStatus3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbStatus3.TabIndex = 89
        Me.pbStatus3.TabStop = False
        '
        'lblStatus3
        '
        Me.lblStatus3.Location = New System.Drawing.Point(54, 12)
        Me.lblStatus3.Name = "lblStatus3"
        Me.lblStatus3.Size = New System.Drawing.Size(201, 40)
        Me.lblStatus3.TabIndex = 88
        Me.lblStatus3.Text = "Enable Ecommerce"
        Me.lblStatus3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbStatus2
        '
        Me.pbStatus2.Image = My.Resources.Resources.checkun_0_1x
        Me.pbStatus2.Location = New System.Drawing.Point(8, 118)
        Me.pbStatus2.Name = "pbStatus2"
        Me.pbStatus2.Size = New System.Drawing.Size(40, 40)
        Me.pbStatus2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbStatus2.TabIndex = 87
        Me.pbStatus2.TabStop = False
        '
        'lblStatus2
        '
        Me.lblStatus2.Location = New System.Drawing.Point(54, 118)
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(201, 40)
        Me.lblStatus2.TabIndex = 86
        Me.lblStatus2.Text = "Check Map Zones"
        Me.lblStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbStatus1
        '
        Me.pbStatus1.Image = My.Resources.Resources.checkun_0_1x
        Me.pbStatus1.Location = New System.Drawing.Point(8, 66)
        Me.pbStatus1.Name = "pbStatus1"
        Me.pbStatus1.Size = New System.Drawing.Size(40, 40)
        Me.pbStatus1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbStatus1.TabIndex = 85
        Me.pbStatus1.TabStop = False
        '
        'lblStatus1
        '
        Me.lblStatus1.Location = New System.Drawing.Point(54, 66)
        Me.lblStatus1.Name = "lblStatus1"
        Me.lblStatus1.Size = New System.Drawing.Size(201, 40)
        Me.lblStatus1.TabIndex = 83
        Me.lblStatus1.Text = "Check Map Zones"
        Me.lblStatus1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(14, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "Markups"
        '
        'gx
        '
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(11, 92)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(496, 352)
        Me.gx.TabIndex = 79
        '
        'txtExceptions__Title
        '
        Me.txtExceptions__Title.Location = New System.Drawing.Point(11, 33)
        Me.txtExceptions__Title.Name = "txtExceptions__Title"
        Me.txtExceptions__Title.Size = New System.Drawing.Size(175, 20)
        Me.txtExceptions__Title.TabIndex = 52
        '
        'pbItemLock
        '
        Me.pbItemLock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbItemLock.Image = My.Resources.Resources.pEdit
        Me.pbItemLock.Location = New System.Drawing.Point(927, 0)
        Me.pbItemLock.Name = "pbItemLock"
        Me.pbItemLock.Size = New System.Drawing.Size(32, 34)
        Me.pbItemLock.TabIndex = 50
        Me.pbItemLock.TabStop = False
        '
        'buttMarkkups
        '
        Me.buttMarkkups.Location = New System.Drawing.Point(461, 71)
        Me.buttMarkkups.Name = "buttMarkkups"
        Me.buttMarkkups.Size = New System.Drawing.Size(46, 23)
        Me.buttMarkkups.TabIndex = 88
        Me.buttMarkkups.Text = "..."
        Me.buttMarkkups.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(14, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 20)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "Exceptions"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'uc_EComm_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "uc_EComm_Settings"
        Me.Size = New System.Drawing.Size(968, 492)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.pbStatus3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbStatus2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbStatus1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbItemLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents buttExceptions As System.Windows.Forms.Button
    Friend WithEvents txtExceptions As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents pbItemLock As PictureBox
    Friend WithEvents txtExceptions__Title As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtASAPPriceBump As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents lblStatus1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents pbStatus1 As PictureBox
    Friend WithEvents buttStatus1 As Button
    Friend WithEvents buttReport As Button
    Friend WithEvents buttMarkkups As Button
    Friend WithEvents pbStatus2 As PictureBox
    Friend WithEvents lblStatus2 As Label
    Friend WithEvents pbStatus3 As PictureBox
    Friend WithEvents lblStatus3 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtBump_Gas As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtBump_Tire As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtBump_Jump As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtBump_BusLS As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtBump_Pick As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtBump_AutoLS As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtBump_CDU As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents buttSettings As Button
End Class
