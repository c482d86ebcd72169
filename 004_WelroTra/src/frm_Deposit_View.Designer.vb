<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Deposit_View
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
        Me.pb = New System.Windows.Forms.PictureBox()
        Me.ButtClose = New System.Windows.Forms.Button()
        Me.buttConfirm = New System.Windows.Forms.Button()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttPP = New System.Windows.Forms.Button()
        Me.dtPayPeriod = New System.Windows.Forms.DateTimePicker()
        Me.buttAddImage = New System.Windows.Forms.Button()
        Me.dtDeposit = New System.Windows.Forms.DateTimePicker()
        Me.gxImgs = New Janus.Windows.GridEX.GridEX()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.lblPP = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ZoomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RotateRightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.gxImgs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pb
        '
        Me.pb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pb.Location = New System.Drawing.Point(0, 0)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(740, 595)
        Me.pb.TabIndex = 0
        Me.pb.TabStop = False
        '
        'ButtClose
        '
        Me.ButtClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtClose.Location = New System.Drawing.Point(399, 82)
        Me.ButtClose.Name = "ButtClose"
        Me.ButtClose.Size = New System.Drawing.Size(117, 37)
        Me.ButtClose.TabIndex = 1
        Me.ButtClose.Text = "Close"
        Me.ButtClose.UseVisualStyleBackColor = True
        '
        'buttConfirm
        '
        Me.buttConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttConfirm.Location = New System.Drawing.Point(399, 30)
        Me.buttConfirm.Name = "buttConfirm"
        Me.buttConfirm.Size = New System.Drawing.Size(117, 36)
        Me.buttConfirm.TabIndex = 2
        Me.buttConfirm.Text = "Confirm Amount"
        Me.buttConfirm.UseVisualStyleBackColor = True
        '
        'txtAmount
        '
        Me.txtAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(20, 33)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(154, 22)
        Me.txtAmount.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.buttPP)
        Me.Panel1.Controls.Add(Me.dtPayPeriod)
        Me.Panel1.Controls.Add(Me.buttAddImage)
        Me.Panel1.Controls.Add(Me.dtDeposit)
        Me.Panel1.Controls.Add(Me.gxImgs)
        Me.Panel1.Controls.Add(Me.txtComments)
        Me.Panel1.Controls.Add(Me.buttConfirm)
        Me.Panel1.Controls.Add(Me.txtAmount)
        Me.Panel1.Controls.Add(Me.ButtClose)
        Me.Panel1.Controls.Add(Me.lblPP)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(742, 175)
        Me.Panel1.TabIndex = 4
        '
        'buttPP
        '
        Me.buttPP.Location = New System.Drawing.Point(20, 75)
        Me.buttPP.Name = "buttPP"
        Me.buttPP.Size = New System.Drawing.Size(200, 23)
        Me.buttPP.TabIndex = 95
        Me.buttPP.Text = "PP 12 - 2022"
        Me.buttPP.UseVisualStyleBackColor = True
        '
        'dtPayPeriod
        '
        Me.dtPayPeriod.Location = New System.Drawing.Point(20, 75)
        Me.dtPayPeriod.Name = "dtPayPeriod"
        Me.dtPayPeriod.Size = New System.Drawing.Size(200, 20)
        Me.dtPayPeriod.TabIndex = 92
        '
        'buttAddImage
        '
        Me.buttAddImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAddImage.Location = New System.Drawing.Point(531, 141)
        Me.buttAddImage.Name = "buttAddImage"
        Me.buttAddImage.Size = New System.Drawing.Size(201, 27)
        Me.buttAddImage.TabIndex = 91
        Me.buttAddImage.Text = "Add Image"
        Me.buttAddImage.UseVisualStyleBackColor = True
        '
        'dtDeposit
        '
        Me.dtDeposit.Location = New System.Drawing.Point(182, 33)
        Me.dtDeposit.Name = "dtDeposit"
        Me.dtDeposit.Size = New System.Drawing.Size(200, 20)
        Me.dtDeposit.TabIndex = 89
        '
        'gxImgs
        '
        Me.gxImgs.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxImgs.BackColor = System.Drawing.Color.White
        Me.gxImgs.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxImgs.GroupByBoxVisible = False
        Me.gxImgs.Location = New System.Drawing.Point(532, 29)
        Me.gxImgs.Name = "gxImgs"
        Me.gxImgs.SelectionMode = Janus.Windows.GridEX.SelectionMode.SingleSelection
        Me.gxImgs.Size = New System.Drawing.Size(199, 112)
        Me.gxImgs.TabIndex = 88
        '
        'txtComments
        '
        Me.txtComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComments.Location = New System.Drawing.Point(20, 114)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(362, 50)
        Me.txtComments.TabIndex = 5
        '
        'lblPP
        '
        Me.lblPP.ForeColor = System.Drawing.Color.DimGray
        Me.lblPP.Location = New System.Drawing.Point(21, 58)
        Me.lblPP.Name = "lblPP"
        Me.lblPP.Size = New System.Drawing.Size(116, 16)
        Me.lblPP.TabIndex = 93
        Me.lblPP.Text = "Pay Period Date"
        Me.lblPP.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(183, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 23)
        Me.Label4.TabIndex = 90
        Me.Label4.Text = "Deposit Date"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(22, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Comments"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(21, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Deposit Amount"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(534, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 21)
        Me.Label6.TabIndex = 94
        Me.Label6.Text = "Images"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.MenuStrip1)
        Me.Panel2.Controls.Add(Me.pb)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 175)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(742, 616)
        Me.Panel2.TabIndex = 5
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomToolStripMenuItem, Me.RotateToolStripMenuItem, Me.RotateRightToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(740, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ZoomToolStripMenuItem
        '
        Me.ZoomToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoomToolStripMenuItem1, Me.FillToolStripMenuItem})
        Me.ZoomToolStripMenuItem.Name = "ZoomToolStripMenuItem"
        Me.ZoomToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.ZoomToolStripMenuItem.Text = "&Image"
        '
        'ZoomToolStripMenuItem1
        '
        Me.ZoomToolStripMenuItem1.Name = "ZoomToolStripMenuItem1"
        Me.ZoomToolStripMenuItem1.Size = New System.Drawing.Size(106, 22)
        Me.ZoomToolStripMenuItem1.Text = "Zoom"
        '
        'FillToolStripMenuItem
        '
        Me.FillToolStripMenuItem.Checked = True
        Me.FillToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FillToolStripMenuItem.Name = "FillToolStripMenuItem"
        Me.FillToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.FillToolStripMenuItem.Text = "Fill"
        '
        'RotateToolStripMenuItem
        '
        Me.RotateToolStripMenuItem.Name = "RotateToolStripMenuItem"
        Me.RotateToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.RotateToolStripMenuItem.Text = "Rotate &Left"
        '
        'RotateRightToolStripMenuItem
        '
        Me.RotateRightToolStripMenuItem.Name = "RotateRightToolStripMenuItem"
        Me.RotateRightToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.RotateRightToolStripMenuItem.Text = "Rotate &Right"
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label3.Location = New System.Drawing.Point(0, 595)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(740, 19)
        Me.Label3.TabIndex = 6
        '
        'frm_Deposit_View
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(742, 791)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_Deposit_View"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Deposit"
        CType(Me.pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.gxImgs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pb As System.Windows.Forms.PictureBox
    Friend WithEvents ButtClose As System.Windows.Forms.Button
    Friend WithEvents buttConfirm As System.Windows.Forms.Button
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ZoomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FillToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents gxImgs As Janus.Windows.GridEX.GridEX
    Friend WithEvents RotateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtDeposit As System.Windows.Forms.DateTimePicker
    Friend WithEvents RotateRightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttAddImage As System.Windows.Forms.Button
    Friend WithEvents lblPP As Label
    Friend WithEvents dtPayPeriod As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents buttPP As Button
End Class
