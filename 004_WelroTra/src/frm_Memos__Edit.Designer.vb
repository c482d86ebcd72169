<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Memos__Edit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Memos__Edit))
        Me.cmbAck = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbTarget = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.cmbLength = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpExpire = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBody = New System.Windows.Forms.TextBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblDetailTitle = New System.Windows.Forms.Label()
        Me.txtURL = New System.Windows.Forms.TextBox()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtExampleBody = New System.Windows.Forms.TextBox()
        Me.txtExample_Title = New System.Windows.Forms.TextBox()
        Me.buttAck = New System.Windows.Forms.Button()
        Me.buttSelectTargets = New System.Windows.Forms.Button()
        Me.lblTargets = New System.Windows.Forms.Label()
        Me.lblSelectedTargets = New System.Windows.Forms.Label()
        Me.lblTopRight = New System.Windows.Forms.Label()
        Me.pbSig = New System.Windows.Forms.PictureBox()
        Me.cbRequired = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.buttClose = New System.Windows.Forms.Button()
        Me.gxTechs = New Janus.Windows.GridEX.GridEX()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.buttFinish = New System.Windows.Forms.Button()
        Me.gbOptions = New System.Windows.Forms.GroupBox()
        Me.pbIcon1 = New System.Windows.Forms.PictureBox()
        Me.pbIcon2 = New System.Windows.Forms.PictureBox()
        Me.cbSticky = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.pbSig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxTechs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOptions.SuspendLayout()
        CType(Me.pbIcon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbIcon2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbAck
        '
        Me.cmbAck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAck.FormattingEnabled = True
        Me.cmbAck.Items.AddRange(New Object() {"No Acknowledgement", "Simple Acknowledgement", "Signature Acknowledgement"})
        Me.cmbAck.Location = New System.Drawing.Point(30, 143)
        Me.cmbAck.Name = "cmbAck"
        Me.cmbAck.Size = New System.Drawing.Size(200, 21)
        Me.cmbAck.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(32, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Acknowledgement"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(32, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Target"
        '
        'cmbTarget
        '
        Me.cmbTarget.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTarget.FormattingEnabled = True
        Me.cmbTarget.Items.AddRange(New Object() {"Everyone", "Location(s)", "Specific User"})
        Me.cmbTarget.Location = New System.Drawing.Point(30, 92)
        Me.cmbTarget.Name = "cmbTarget"
        Me.cmbTarget.Size = New System.Drawing.Size(200, 21)
        Me.cmbTarget.TabIndex = 15
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(32, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Type"
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {"Attachment", "Documents", "Memo", "Alert"})
        Me.cmbType.Location = New System.Drawing.Point(30, 41)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(161, 21)
        Me.cmbType.TabIndex = 10
        '
        'cmbLength
        '
        Me.cmbLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLength.FormattingEnabled = True
        Me.cmbLength.Items.AddRange(New Object() {"Forever", "Show until after Expire Date"})
        Me.cmbLength.Location = New System.Drawing.Point(30, 194)
        Me.cmbLength.Name = "cmbLength"
        Me.cmbLength.Size = New System.Drawing.Size(200, 21)
        Me.cmbLength.TabIndex = 30
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(33, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Duration"
        '
        'dtpExpire
        '
        Me.dtpExpire.Enabled = False
        Me.dtpExpire.Location = New System.Drawing.Point(30, 245)
        Me.dtpExpire.Name = "dtpExpire"
        Me.dtpExpire.Size = New System.Drawing.Size(200, 20)
        Me.dtpExpire.TabIndex = 40
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(32, 232)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Expires After"
        '
        'txtBody
        '
        Me.txtBody.Location = New System.Drawing.Point(26, 396)
        Me.txtBody.Margin = New System.Windows.Forms.Padding(2)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBody.Size = New System.Drawing.Size(750, 258)
        Me.txtBody.TabIndex = 8
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(30, 295)
        Me.txtTitle.Margin = New System.Windows.Forms.Padding(2)
        Me.txtTitle.MaxLength = 50
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(200, 20)
        Me.txtTitle.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(32, 281)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Title"
        '
        'lblDetailTitle
        '
        Me.lblDetailTitle.AutoSize = True
        Me.lblDetailTitle.BackColor = System.Drawing.Color.White
        Me.lblDetailTitle.ForeColor = System.Drawing.Color.DimGray
        Me.lblDetailTitle.Location = New System.Drawing.Point(29, 383)
        Me.lblDetailTitle.Name = "lblDetailTitle"
        Me.lblDetailTitle.Size = New System.Drawing.Size(31, 13)
        Me.lblDetailTitle.TabIndex = 17
        Me.lblDetailTitle.Text = "Body"
        '
        'txtURL
        '
        Me.txtURL.Location = New System.Drawing.Point(26, 345)
        Me.txtURL.Margin = New System.Windows.Forms.Padding(2)
        Me.txtURL.Multiline = True
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(461, 21)
        Me.txtURL.TabIndex = 4
        '
        'buttSave
        '
        Me.buttSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.buttSave.Location = New System.Drawing.Point(521, 326)
        Me.buttSave.Margin = New System.Windows.Forms.Padding(2)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(100, 51)
        Me.buttSave.TabIndex = 9
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(28, 332)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 301
        Me.Label5.Text = "URL"
        '
        'txtExampleBody
        '
        Me.txtExampleBody.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.txtExampleBody.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExampleBody.Location = New System.Drawing.Point(514, 90)
        Me.txtExampleBody.Margin = New System.Windows.Forms.Padding(2)
        Me.txtExampleBody.Multiline = True
        Me.txtExampleBody.Name = "txtExampleBody"
        Me.txtExampleBody.Size = New System.Drawing.Size(213, 151)
        Me.txtExampleBody.TabIndex = 302
        '
        'txtExample_Title
        '
        Me.txtExample_Title.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.txtExample_Title.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExample_Title.Location = New System.Drawing.Point(530, 62)
        Me.txtExample_Title.Margin = New System.Windows.Forms.Padding(2)
        Me.txtExample_Title.MaxLength = 50
        Me.txtExample_Title.Name = "txtExample_Title"
        Me.txtExample_Title.Size = New System.Drawing.Size(125, 13)
        Me.txtExample_Title.TabIndex = 303
        '
        'buttAck
        '
        Me.buttAck.Location = New System.Drawing.Point(524, 256)
        Me.buttAck.Margin = New System.Windows.Forms.Padding(2)
        Me.buttAck.Name = "buttAck"
        Me.buttAck.Size = New System.Drawing.Size(190, 37)
        Me.buttAck.TabIndex = 304
        Me.buttAck.TabStop = False
        Me.buttAck.Text = "I Understand and Accept the Above Statement(s)"
        Me.buttAck.UseVisualStyleBackColor = True
        Me.buttAck.Visible = False
        '
        'buttSelectTargets
        '
        Me.buttSelectTargets.Enabled = False
        Me.buttSelectTargets.Location = New System.Drawing.Point(274, 115)
        Me.buttSelectTargets.Margin = New System.Windows.Forms.Padding(2)
        Me.buttSelectTargets.Name = "buttSelectTargets"
        Me.buttSelectTargets.Size = New System.Drawing.Size(199, 26)
        Me.buttSelectTargets.TabIndex = 15
        Me.buttSelectTargets.Text = "Everyone Selected"
        Me.buttSelectTargets.UseVisualStyleBackColor = True
        '
        'lblTargets
        '
        Me.lblTargets.BackColor = System.Drawing.Color.White
        Me.lblTargets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTargets.ForeColor = System.Drawing.Color.DimGray
        Me.lblTargets.Location = New System.Drawing.Point(274, 163)
        Me.lblTargets.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTargets.Name = "lblTargets"
        Me.lblTargets.Size = New System.Drawing.Size(199, 152)
        Me.lblTargets.TabIndex = 306
        '
        'lblSelectedTargets
        '
        Me.lblSelectedTargets.AutoSize = True
        Me.lblSelectedTargets.BackColor = System.Drawing.Color.White
        Me.lblSelectedTargets.ForeColor = System.Drawing.Color.DimGray
        Me.lblSelectedTargets.Location = New System.Drawing.Point(277, 150)
        Me.lblSelectedTargets.Name = "lblSelectedTargets"
        Me.lblSelectedTargets.Size = New System.Drawing.Size(88, 13)
        Me.lblSelectedTargets.TabIndex = 307
        Me.lblSelectedTargets.Text = "Selected Targets"
        '
        'lblTopRight
        '
        Me.lblTopRight.AutoSize = True
        Me.lblTopRight.BackColor = System.Drawing.Color.White
        Me.lblTopRight.ForeColor = System.Drawing.Color.DimGray
        Me.lblTopRight.Location = New System.Drawing.Point(502, 34)
        Me.lblTopRight.Name = "lblTopRight"
        Me.lblTopRight.Size = New System.Drawing.Size(47, 13)
        Me.lblTopRight.TabIndex = 308
        Me.lblTopRight.Text = "Example"
        '
        'pbSig
        '
        Me.pbSig.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.pbSig.Image = CType(resources.GetObject("pbSig.Image"), System.Drawing.Image)
        Me.pbSig.Location = New System.Drawing.Point(558, 258)
        Me.pbSig.Margin = New System.Windows.Forms.Padding(2)
        Me.pbSig.Name = "pbSig"
        Me.pbSig.Size = New System.Drawing.Size(130, 32)
        Me.pbSig.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbSig.TabIndex = 309
        Me.pbSig.TabStop = False
        Me.pbSig.Visible = False
        '
        'cbRequired
        '
        Me.cbRequired.AutoSize = True
        Me.cbRequired.BackColor = System.Drawing.Color.White
        Me.cbRequired.Location = New System.Drawing.Point(259, 34)
        Me.cbRequired.Margin = New System.Windows.Forms.Padding(2)
        Me.cbRequired.Name = "cbRequired"
        Me.cbRequired.Size = New System.Drawing.Size(69, 17)
        Me.cbRequired.TabIndex = 310
        Me.cbRequired.Text = "Required"
        Me.cbRequired.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(253, 49)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(107, 64)
        Me.Label10.TabIndex = 311
        Me.Label10.Text = "*Tech will not be able to finish logging in until signed or acked."
        '
        'buttClose
        '
        Me.buttClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.buttClose.Location = New System.Drawing.Point(624, 326)
        Me.buttClose.Margin = New System.Windows.Forms.Padding(2)
        Me.buttClose.Name = "buttClose"
        Me.buttClose.Size = New System.Drawing.Size(100, 51)
        Me.buttClose.TabIndex = 312
        Me.buttClose.Text = "Close"
        Me.buttClose.UseVisualStyleBackColor = False
        '
        'gxTechs
        '
        Me.gxTechs.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxTechs.BackColor = System.Drawing.Color.MintCream
        Me.gxTechs.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxTechs.GroupByBoxVisible = False
        Me.gxTechs.Location = New System.Drawing.Point(506, 49)
        Me.gxTechs.Margin = New System.Windows.Forms.Padding(2)
        Me.gxTechs.Name = "gxTechs"
        Me.gxTechs.RowFormatStyle.BackColor = System.Drawing.Color.MintCream
        Me.gxTechs.Size = New System.Drawing.Size(228, 246)
        Me.gxTechs.TabIndex = 313
        '
        'buttDelete
        '
        Me.buttDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.buttDelete.ForeColor = System.Drawing.Color.Black
        Me.buttDelete.Location = New System.Drawing.Point(30, 86)
        Me.buttDelete.Margin = New System.Windows.Forms.Padding(2)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(130, 52)
        Me.buttDelete.TabIndex = 315
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = False
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.BackColor = System.Drawing.Color.White
        Me.lblStatus.ForeColor = System.Drawing.Color.DimGray
        Me.lblStatus.Location = New System.Drawing.Point(318, 143)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(37, 13)
        Me.lblStatus.TabIndex = 316
        Me.lblStatus.Text = "Status"
        Me.lblStatus.Visible = False
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Items.AddRange(New Object() {"Active", "Finished"})
        Me.cmbStatus.Location = New System.Drawing.Point(313, 166)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(116, 21)
        Me.cmbStatus.TabIndex = 317
        Me.cmbStatus.Visible = False
        '
        'buttFinish
        '
        Me.buttFinish.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.buttFinish.ForeColor = System.Drawing.Color.Black
        Me.buttFinish.Location = New System.Drawing.Point(30, 30)
        Me.buttFinish.Margin = New System.Windows.Forms.Padding(2)
        Me.buttFinish.Name = "buttFinish"
        Me.buttFinish.Size = New System.Drawing.Size(130, 52)
        Me.buttFinish.TabIndex = 318
        Me.buttFinish.Text = "Finish"
        Me.buttFinish.UseVisualStyleBackColor = False
        '
        'gbOptions
        '
        Me.gbOptions.BackColor = System.Drawing.Color.White
        Me.gbOptions.Controls.Add(Me.buttFinish)
        Me.gbOptions.Controls.Add(Me.buttDelete)
        Me.gbOptions.ForeColor = System.Drawing.Color.DimGray
        Me.gbOptions.Location = New System.Drawing.Point(274, 152)
        Me.gbOptions.Margin = New System.Windows.Forms.Padding(2)
        Me.gbOptions.Name = "gbOptions"
        Me.gbOptions.Padding = New System.Windows.Forms.Padding(2)
        Me.gbOptions.Size = New System.Drawing.Size(199, 163)
        Me.gbOptions.TabIndex = 319
        Me.gbOptions.TabStop = False
        Me.gbOptions.Text = "options"
        '
        'pbIcon1
        '
        Me.pbIcon1.BackColor = System.Drawing.Color.White
        Me.pbIcon1.Image = Global.WelroTra.My.Resources.Resources.icon__clipb__small
        Me.pbIcon1.Location = New System.Drawing.Point(197, 31)
        Me.pbIcon1.Margin = New System.Windows.Forms.Padding(2)
        Me.pbIcon1.Name = "pbIcon1"
        Me.pbIcon1.Size = New System.Drawing.Size(49, 52)
        Me.pbIcon1.TabIndex = 320
        Me.pbIcon1.TabStop = False
        '
        'pbIcon2
        '
        Me.pbIcon2.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.pbIcon2.Image = Global.WelroTra.My.Resources.Resources.icon__clip__small
        Me.pbIcon2.Location = New System.Drawing.Point(512, 60)
        Me.pbIcon2.Margin = New System.Windows.Forms.Padding(2)
        Me.pbIcon2.Name = "pbIcon2"
        Me.pbIcon2.Size = New System.Drawing.Size(14, 16)
        Me.pbIcon2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbIcon2.TabIndex = 321
        Me.pbIcon2.TabStop = False
        '
        'cbSticky
        '
        Me.cbSticky.AutoSize = True
        Me.cbSticky.BackColor = System.Drawing.Color.White
        Me.cbSticky.Location = New System.Drawing.Point(374, 34)
        Me.cbSticky.Margin = New System.Windows.Forms.Padding(2)
        Me.cbSticky.Name = "cbSticky"
        Me.cbSticky.Size = New System.Drawing.Size(55, 17)
        Me.cbSticky.TabIndex = 322
        Me.cbSticky.Text = "Sticky"
        Me.cbSticky.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(365, 49)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(126, 54)
        Me.Label6.TabIndex = 323
        Me.Label6.Text = "*This Memo will continue to be available on the App under Memos."
        '
        'frm_Memos__Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(804, 690)
        Me.Controls.Add(Me.gxTechs)
        Me.Controls.Add(Me.pbSig)
        Me.Controls.Add(Me.buttAck)
        Me.Controls.Add(Me.cbSticky)
        Me.Controls.Add(Me.pbIcon2)
        Me.Controls.Add(Me.pbIcon1)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.buttClose)
        Me.Controls.Add(Me.cbRequired)
        Me.Controls.Add(Me.lblTopRight)
        Me.Controls.Add(Me.txtExample_Title)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblSelectedTargets)
        Me.Controls.Add(Me.cmbAck)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtBody)
        Me.Controls.Add(Me.buttSelectTargets)
        Me.Controls.Add(Me.lblDetailTitle)
        Me.Controls.Add(Me.cmbTarget)
        Me.Controls.Add(Me.dtpExpire)
        Me.Controls.Add(Me.txtURL)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.buttSave)
        Me.Controls.Add(Me.cmbType)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtExampleBody)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbLength)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblTargets)
        Me.Controls.Add(Me.gbOptions)
        Me.DoubleBuffered = True
        Me.Name = "frm_Memos__Edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Memo"
        CType(Me.pbSig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxTechs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOptions.ResumeLayout(False)
        CType(Me.pbIcon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbIcon2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbAck As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbTarget As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbType As ComboBox
    Friend WithEvents cmbLength As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents dtpExpire As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents txtBody As TextBox
    Friend WithEvents txtTitle As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents lblDetailTitle As Label
    Friend WithEvents txtURL As TextBox
    Friend WithEvents buttSave As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents txtExampleBody As TextBox
    Friend WithEvents txtExample_Title As TextBox
    Friend WithEvents buttAck As Button
    Friend WithEvents buttSelectTargets As Button
    Friend WithEvents lblTargets As Label
    Friend WithEvents lblSelectedTargets As Label
    Friend WithEvents lblTopRight As Label
    Friend WithEvents pbSig As PictureBox
    Friend WithEvents cbRequired As CheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents buttClose As Button
    Friend WithEvents gxTechs As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttDelete As Button
    Friend WithEvents lblStatus As Label
    Friend WithEvents cmbStatus As ComboBox
    Friend WithEvents buttFinish As Button
    Friend WithEvents gbOptions As GroupBox
    Friend WithEvents pbIcon1 As PictureBox
    Friend WithEvents pbIcon2 As PictureBox
    Friend WithEvents cbSticky As CheckBox
    Friend WithEvents Label6 As Label
End Class
