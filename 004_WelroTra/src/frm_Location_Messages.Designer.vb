<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Location_Messages
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.gbLocationInfo = New System.Windows.Forms.GroupBox()
        Me.txtInfo = New System.Windows.Forms.TextBox()
        Me.buttSaveChanges = New System.Windows.Forms.Button()
        Me.gbServerNotes = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txtLS = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtCDU = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtTire = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtPick = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtGas = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtJS = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtTrunk = New System.Windows.Forms.TextBox()
        Me.tabcontrol = New System.Windows.Forms.TabControl()
        Me.tpMessages = New System.Windows.Forms.TabPage()
        Me.tbLSNotes = New System.Windows.Forms.TabPage()
        Me.txtLSInfo = New System.Windows.Forms.TextBox()
        Me.gbLocationInfo.SuspendLayout()
        Me.gbServerNotes.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.tabcontrol.SuspendLayout()
        Me.tpMessages.SuspendLayout()
        Me.tbLSNotes.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(903, 46)
        Me.lblTitle.TabIndex = 24
        Me.lblTitle.Text = "UNKNOWN"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbLocationInfo
        '
        Me.gbLocationInfo.Controls.Add(Me.txtInfo)
        Me.gbLocationInfo.Location = New System.Drawing.Point(6, 12)
        Me.gbLocationInfo.Name = "gbLocationInfo"
        Me.gbLocationInfo.Size = New System.Drawing.Size(596, 191)
        Me.gbLocationInfo.TabIndex = 25
        Me.gbLocationInfo.TabStop = False
        Me.gbLocationInfo.Text = "Permanent Location Info (no limit)"
        '
        'txtInfo
        '
        Me.txtInfo.ForeColor = System.Drawing.Color.IndianRed
        Me.txtInfo.Location = New System.Drawing.Point(8, 16)
        Me.txtInfo.Multiline = True
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.Size = New System.Drawing.Size(582, 169)
        Me.txtInfo.TabIndex = 0
        Me.txtInfo.TabStop = False
        '
        'buttSaveChanges
        '
        Me.buttSaveChanges.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttSaveChanges.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSaveChanges.ForeColor = System.Drawing.Color.ForestGreen
        Me.buttSaveChanges.Location = New System.Drawing.Point(268, 647)
        Me.buttSaveChanges.Name = "buttSaveChanges"
        Me.buttSaveChanges.Size = New System.Drawing.Size(345, 32)
        Me.buttSaveChanges.TabIndex = 26
        Me.buttSaveChanges.Text = "Save Changes"
        '
        'gbServerNotes
        '
        Me.gbServerNotes.Controls.Add(Me.GroupBox7)
        Me.gbServerNotes.Controls.Add(Me.GroupBox1)
        Me.gbServerNotes.Controls.Add(Me.GroupBox3)
        Me.gbServerNotes.Controls.Add(Me.GroupBox6)
        Me.gbServerNotes.Controls.Add(Me.GroupBox4)
        Me.gbServerNotes.Controls.Add(Me.GroupBox2)
        Me.gbServerNotes.Controls.Add(Me.GroupBox5)
        Me.gbServerNotes.Location = New System.Drawing.Point(6, 209)
        Me.gbServerNotes.Name = "gbServerNotes"
        Me.gbServerNotes.Size = New System.Drawing.Size(877, 287)
        Me.gbServerNotes.TabIndex = 27
        Me.gbServerNotes.TabStop = False
        Me.gbServerNotes.Text = "Service Notes"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtLS)
        Me.GroupBox7.Location = New System.Drawing.Point(444, 153)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(430, 61)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Locksmith"
        '
        'txtLS
        '
        Me.txtLS.ForeColor = System.Drawing.Color.IndianRed
        Me.txtLS.Location = New System.Drawing.Point(6, 15)
        Me.txtLS.Multiline = True
        Me.txtLS.Name = "txtLS"
        Me.txtLS.Size = New System.Drawing.Size(415, 40)
        Me.txtLS.TabIndex = 0
        Me.txtLS.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCDU)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(430, 61)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Car Door Unlocking"
        '
        'txtCDU
        '
        Me.txtCDU.ForeColor = System.Drawing.Color.IndianRed
        Me.txtCDU.Location = New System.Drawing.Point(8, 15)
        Me.txtCDU.Multiline = True
        Me.txtCDU.Name = "txtCDU"
        Me.txtCDU.Size = New System.Drawing.Size(417, 40)
        Me.txtCDU.TabIndex = 0
        Me.txtCDU.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtTire)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 153)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(430, 61)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tire Change"
        '
        'txtTire
        '
        Me.txtTire.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTire.Location = New System.Drawing.Point(6, 15)
        Me.txtTire.Multiline = True
        Me.txtTire.Name = "txtTire"
        Me.txtTire.Size = New System.Drawing.Size(417, 40)
        Me.txtTire.TabIndex = 0
        Me.txtTire.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtPick)
        Me.GroupBox6.Location = New System.Drawing.Point(442, 86)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(430, 61)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Pick"
        '
        'txtPick
        '
        Me.txtPick.ForeColor = System.Drawing.Color.IndianRed
        Me.txtPick.Location = New System.Drawing.Point(6, 15)
        Me.txtPick.Multiline = True
        Me.txtPick.Name = "txtPick"
        Me.txtPick.Size = New System.Drawing.Size(417, 40)
        Me.txtPick.TabIndex = 0
        Me.txtPick.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtGas)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 220)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(430, 61)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Gas Delivery"
        '
        'txtGas
        '
        Me.txtGas.ForeColor = System.Drawing.Color.IndianRed
        Me.txtGas.Location = New System.Drawing.Point(6, 15)
        Me.txtGas.Multiline = True
        Me.txtGas.Name = "txtGas"
        Me.txtGas.Size = New System.Drawing.Size(417, 40)
        Me.txtGas.TabIndex = 0
        Me.txtGas.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtJS)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 86)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(430, 61)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Jumpstart"
        '
        'txtJS
        '
        Me.txtJS.ForeColor = System.Drawing.Color.IndianRed
        Me.txtJS.Location = New System.Drawing.Point(6, 15)
        Me.txtJS.Multiline = True
        Me.txtJS.Name = "txtJS"
        Me.txtJS.Size = New System.Drawing.Size(417, 40)
        Me.txtJS.TabIndex = 0
        Me.txtJS.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtTrunk)
        Me.GroupBox5.Location = New System.Drawing.Point(442, 19)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(430, 61)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Trunk"
        '
        'txtTrunk
        '
        Me.txtTrunk.ForeColor = System.Drawing.Color.IndianRed
        Me.txtTrunk.Location = New System.Drawing.Point(6, 15)
        Me.txtTrunk.Multiline = True
        Me.txtTrunk.Name = "txtTrunk"
        Me.txtTrunk.Size = New System.Drawing.Size(417, 40)
        Me.txtTrunk.TabIndex = 0
        Me.txtTrunk.TabStop = False
        '
        'tabcontrol
        '
        Me.tabcontrol.Controls.Add(Me.tpMessages)
        Me.tabcontrol.Controls.Add(Me.tbLSNotes)
        Me.tabcontrol.Location = New System.Drawing.Point(0, 49)
        Me.tabcontrol.Name = "tabcontrol"
        Me.tabcontrol.SelectedIndex = 0
        Me.tabcontrol.Size = New System.Drawing.Size(909, 596)
        Me.tabcontrol.TabIndex = 28
        '
        'tpMessages
        '
        Me.tpMessages.Controls.Add(Me.gbLocationInfo)
        Me.tpMessages.Controls.Add(Me.gbServerNotes)
        Me.tpMessages.Location = New System.Drawing.Point(4, 22)
        Me.tpMessages.Name = "tpMessages"
        Me.tpMessages.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMessages.Size = New System.Drawing.Size(901, 505)
        Me.tpMessages.TabIndex = 0
        Me.tpMessages.Text = "Messages"
        Me.tpMessages.UseVisualStyleBackColor = True
        '
        'tbLSNotes
        '
        Me.tbLSNotes.Controls.Add(Me.txtLSInfo)
        Me.tbLSNotes.Location = New System.Drawing.Point(4, 22)
        Me.tbLSNotes.Name = "tbLSNotes"
        Me.tbLSNotes.Padding = New System.Windows.Forms.Padding(3)
        Me.tbLSNotes.Size = New System.Drawing.Size(901, 570)
        Me.tbLSNotes.TabIndex = 1
        Me.tbLSNotes.Text = "Locksmith Instructions"
        Me.tbLSNotes.UseVisualStyleBackColor = True
        '
        'txtLSInfo
        '
        Me.txtLSInfo.Location = New System.Drawing.Point(122, 2)
        Me.txtLSInfo.Multiline = True
        Me.txtLSInfo.Name = "txtLSInfo"
        Me.txtLSInfo.Size = New System.Drawing.Size(626, 562)
        Me.txtLSInfo.TabIndex = 0
        '
        'frm_Location_Messages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(949, 681)
        Me.Controls.Add(Me.tabcontrol)
        Me.Controls.Add(Me.buttSaveChanges)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "frm_Location_Messages"
        Me.gbLocationInfo.ResumeLayout(False)
        Me.gbLocationInfo.PerformLayout()
        Me.gbServerNotes.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tabcontrol.ResumeLayout(False)
        Me.tpMessages.ResumeLayout(False)
        Me.tbLSNotes.ResumeLayout(False)
        Me.tbLSNotes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As Label
    Friend WithEvents gbLocationInfo As GroupBox
    Friend WithEvents txtInfo As TextBox
    Friend WithEvents buttSaveChanges As Button
    Friend WithEvents gbServerNotes As GroupBox
    Friend WithEvents txtCDU As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtGas As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents txtTire As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtJS As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents txtPick As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents txtTrunk As TextBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents txtLS As TextBox
    Friend WithEvents tabcontrol As TabControl
    Friend WithEvents tpMessages As TabPage
    Friend WithEvents tbLSNotes As TabPage
    Friend WithEvents txtLSInfo As TextBox
End Class
