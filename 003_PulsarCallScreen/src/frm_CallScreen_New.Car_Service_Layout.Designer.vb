Partial Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_CallScreen_New))
        Me.rbCustomerCovers.TabStop = True
        Me.rbCustomerCovers.Text = "Customer Pays"
        Me.rbCustomerCovers.UseVisualStyleBackColor = False
        '
        'rbRCCovers
        '
        Me.rbRCCovers.AutoSize = True
        Me.rbRCCovers.BackColor = System.Drawing.Color.White
        Me.rbRCCovers.Location = New System.Drawing.Point(42, 29)
        Me.rbRCCovers.Name = "rbRCCovers"
        Me.rbRCCovers.Size = New System.Drawing.Size(76, 17)
        Me.rbRCCovers.TabIndex = 37
        Me.rbRCCovers.TabStop = True
        Me.rbRCCovers.Text = "RC Covers"
        Me.rbRCCovers.UseVisualStyleBackColor = False
        '
        'pbGasLoc
        '
        Me.pbGasLoc.BackColor = System.Drawing.Color.White
        Me.pbGasLoc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGasLoc.Image = My.Resources.Resources.gas_can
        Me.pbGasLoc.Location = New System.Drawing.Point(3, 3)
        Me.pbGasLoc.Name = "pbGasLoc"
        Me.pbGasLoc.Size = New System.Drawing.Size(140, 92)
        Me.pbGasLoc.TabIndex = 36
        Me.pbGasLoc.TabStop = False
        '
        'buttServiceNote
        '
        Me.buttServiceNote.BackColor = System.Drawing.Color.White
        Me.buttServiceNote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttServiceNote.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttServiceNote.ForeColor = System.Drawing.Color.CadetBlue
        Me.buttServiceNote.Location = New System.Drawing.Point(296, 16)
        Me.buttServiceNote.Name = "buttServiceNote"
        Me.buttServiceNote.Size = New System.Drawing.Size(16, 16)
        Me.buttServiceNote.TabIndex = 35
        Me.buttServiceNote.Text = "S"
        Me.buttServiceNote.UseCompatibleTextRendering = True
        Me.buttServiceNote.UseVisualStyleBackColor = False
        '
        'lblKeyLoc
        '
        Me.lblKeyLoc.Location = New System.Drawing.Point(200, 116)
        Me.lblKeyLoc.Name = "lblKeyLoc"
        Me.lblKeyLoc.Size = New System.Drawing.Size(88, 16)
        Me.lblKeyLoc.TabIndex = 32
        Me.lblKeyLoc.Text = "Key Location"
        Me.lblKeyLoc.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblKeyLoc.Visible = False
        '
        'pbCarTrunk
        '
        Me.pbCarTrunk.BackColor = System.Drawing.Color.White
        Me.pbCarTrunk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCarTrunk.Image = CType(resources.GetObject("pbCarTrunk.Image"), System.Drawing.Image)
        Me.pbCarTrunk.Location = New System.Drawing.Point(176, 168)
        Me.pbCarTrunk.Name = "pbCarTrunk"
        Me.pbCarTrunk.Size = New System.Drawing.Size(8, 8)
        Me.pbCarTrunk.TabIndex = 31
        Me.pbCarTrunk.TabStop = False
        Me.pbCarTrunk.Visible = False
        '
        'pbCarCar
        '
        Me.pbCarCar.BackColor = System.Drawing.Color.White
        Me.pbCarCar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCarCar.Image = CType(resources.GetObject("pbCarCar.Image"), System.Drawing.Image)
        Me.pbCarCar.Location = New System.Drawing.Point(176, 184)
        Me.pbCarCar.Name = "pbCarCar"
        Me.pbCarCar.Size = New System.Drawing.Size(8, 8)
        Me.pbCarCar.TabIndex = 30
        Me.pbCarCar.TabStop = False
        Me.pbCarCar.Visible = False
        '
        'pbCarInt
        '
        Me.pbCarInt.BackColor = System.Drawing.Color.White
        Me.pbCarInt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCarInt.Image = CType(resources.GetObject("pbCarInt.Image"), System.Drawing.Image)
        Me.pbCarInt.Location = New System.Drawing.Point(176, 200)
        Me.pbCarInt.Name = "pbCarInt"
        Me.pbCarInt.Size = New System.Drawing.Size(8, 8)
        Me.pbCarInt.TabIndex = 29
        Me.pbCarInt.TabStop = False
        Me.pbCarInt.Visible = False
        '
        'lblKeyLocation
        '
        Me.lblKeyLocation.BackColor = System.Drawing.Color.White
        Me.lblKeyLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKeyLocation.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKeyLocation.ForeColor = System.Drawing.Color.DarkOrange
        Me.lblKeyLocation.Location = New System.Drawing.Point(200, 192)
        Me.lblKeyLocation.Name = "lblKeyLocation"
        Me.lblKeyLocation.Size = New System.Drawing.Size(88, 16)
        Me.lblKeyLocation.TabIndex = 28
        Me.lblKeyLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblKeyLocation.Visible = False
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(232, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Car Year"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(232, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 16)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Adj Price"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Label11.Visible = False
        '
        'cmbColor
        '
        Me.cmbColor.BackColor = System.Drawing.SystemColors.Window
        Me.cmbColor.Location = New System.Drawing.Point(176, 88)
        Me.cmbColor.MaxDropDownItems = 20
        Me.cmbColor.Name = "cmbColor"
        Me.cmbColor.Size = New System.Drawing.Size(136, 21)
        Me.cmbColor.TabIndex = 14
        '
        'cmbModel
        '
        Me.cmbModel.Location = New System.Drawing.Point(176, 64)
        Me.cmbModel.MaxDropDownItems = 20
        Me.cmbModel.Name = "cmbModel"
        Me.cmbModel.Size = New System.Drawing.Size(136, 21)
        Me.cmbModel.TabIndex = 13
        '
        'cmbMake
        '
        Me.cmbMake.Location = New System.Drawing.Point(176, 40)
        Me.cmbMake.MaxDropDownItems = 20
        Me.cmbMake.Name = "cmbMake"
        Me.cmbMake.Size = New System.Drawing.Size(136, 21)
        Me.cmbMake.Sorted = True
        Me.cmbMake.TabIndex = 12
        '
        'txtCarYear
        '
        Me.txtCarYear.Location = New System.Drawing.Point(184, 16)
        Me.txtCarYear.Name = "txtCarYear"
        Me.txtCarYear.Size = New System.Drawing.Size(40, 20)
        Me.txtCarYear.TabIndex = 11
        '
        'pbCar
        '
        Me.pbCar.BackColor = System.Drawing.Color.White
        Me.pbCar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbCar.Image = CType(resources.GetObject("pbCar.Image"), System.Drawing.Image)
        Me.pbCar.Location = New System.Drawing.Point(192, 133)
        Me.pbCar.Name = "pbCar"
        Me.pbCar.Size = New System.Drawing.Size(104, 80)
        Me.pbCar.TabIndex = 27
        Me.pbCar.TabStop = False
        Me.pbCar.Visible = False
        '
        'pExtraLocks
        '
        Me.pExtraLocks.Controls.Add(Me.Label64)
        Me.pExtraLocks.Controls.Add(Me.txtLockCount)
        Me.pExtraLocks.Controls.Add(Me.PictureBox2)
        Me.pExtraLocks.Controls.Add(Me.PictureBox1)
        Me.pExtraLocks.Location = New System.Drawing.Point(174, 114)
        Me.pExtraLocks.Name = "pExtraLocks"
        Me.pExtraLocks.Size = New System.Drawing.Size(144, 99)
        Me.pExtraLocks.TabIndex = 38
        Me.pExtraLocks.Visible = False
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(59, 21)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(62, 31)
        Me.Label64.TabIndex = 40
        Me.Label64.Text = "How many locks?"
        '
        'txtLockCount
        '
        Me.txtLockCount.Location = New System.Drawing.Point(70, 55)
        Me.txtLockCount.Name = "txtLockCount"
        Me.txtLockCount.Size = New System.Drawing.Size(51, 20)
        Me.txtLockCount.TabIndex = 39
        Me.txtLockCount.Text = "1"
        Me.txtLockCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = My.Resources.Resources.locks
        Me.PictureBox2.Location = New System.Drawing.Point(6, 18)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(44, 50)
        Me.PictureBox2.TabIndex = 38
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(2, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(140, 92)
        Me.PictureBox1.TabIndex = 37
        Me.PictureBox1.TabStop = False
        '
        'lvServices
        '
        Me.lvServices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lvServices.BackColor = System.Drawing.Color.White
        Me.lvServices.CheckBoxes = True
        Me.lvServices.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvServices.LabelWrap = False
        Me.lvServices.Location = New System.Drawing.Point(8, 16)
        Me.lvServices.MultiSelect = False
        Me.lvServices.Name = "lvServices"
        Me.lvServices.Size = New System.Drawing.Size(165, 248)
        Me.lvServices.SmallImageList = Me.ImageListSmall
        Me.lvServices.TabIndex = 15
        Me.lvServices.UseCompatibleStateImageBehavior = False
        Me.lvServices.View = System.Windows.Forms.View.Details
        '
        'ImageListSmall
        '
        Me.ImageListSmall.ImageStream = CType(resources.GetObject("ImageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListSmall.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListSmall.Images.SetKeyName(0, "")
        Me.ImageListSmall.Images.SetKeyName(1, "")
        Me.ImageListSmall.Images.SetKeyName(2, "")
        Me.ImageListSmall.Images.SetKeyName(3, "")
        Me.ImageListSmall.Images.SetKeyName(4, "")
        Me.ImageListSmall.Images.SetKeyName(5, "")
        Me.ImageListSmall.Images.SetKeyName(6, "")
        Me.ImageListSmall.Images.SetKeyName(7, "")
        Me.ImageListSmall.Images.SetKeyName(8, "")
        Me.ImageListSmall.Images.SetKeyName(9, "")
        Me.ImageListSmall.Images.SetKeyName(10, "Battery.bmp")
        Me.ImageListSmall.Images.SetKeyName(11, "thunder1.bmp")
        Me.ImageListSmall.Images.SetKeyName(12, "house1.bmp")
        Me.ImageListSmall.Images.SetKeyName(13, "tirechange2.bmp")
        Me.ImageListSmall.Images.SetKeyName(14, "tmsg.gif")
        Me.ImageListSmall.Images.SetKeyName(15, "lookup.gif")
        '
        'gbOther
        '
        Me.gbOther.Controls.Add(Me.buttClose)
        Me.gbOther.Controls.Add(Me.txtCClosed)
        Me.gbOther.Controls.Add(Me.lblClosed)
        Me.gbOther.Controls.Add(Me.txtCTook)
        Me.gbOther.Controls.Add(Me.lblTook)
        Me.gbOther.Controls.Add(Me.buttCloseCallAsQuote)
        Me.gbOther.Location = New System.Drawing.Point(332, 279)
        Me.gbOther.Name = "gbOther"
        Me.gbOther.Size = New System.Drawing.Size(128, 96)
        Me.gbOther.TabIndex = 14
        Me.gbOther.TabStop = False
        '
        'buttClose
        '
        Me.buttClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttClose.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttClose.ForeColor = System.Drawing.Color.Red
        Me.buttClose.Location = New System.Drawing.Point(8, 68)
        Me.buttClose.Name = "buttClose"
        Me.buttClose.Size = New System.Drawing.Size(112, 24)
        Me.buttClose.TabIndex = 0
        Me.buttClose.Text = "Close Screen"
        '
        'txtCClosed
        '
        Me.txtCClosed.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCClosed.Enabled = False
        Me.txtCClosed.Location = New System.Drawing.Point(48, 48)
        Me.txtCClosed.Name = "txtCClosed"
        Me.txtCClosed.Size = New System.Drawing.Size(72, 20)
        Me.txtCClosed.TabIndex = 5
        Me.txtCClosed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCClosed.Visible = False
        '
        'lblClosed
        '
        Me.lblClosed.Location = New System.Drawing.Point(8, 48)
        Me.lblClosed.Name = "lblClosed"
        Me.lblClosed.Size = New System.Drawing.Size(40, 16)
        Me.lblClosed.TabIndex = 4
        Me.lblClosed.Text = "Closed"
        Me.lblClosed.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblClosed.Visible = False
        '
        'txtCTook
        '
        Me.txtCTook.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCTook.Enabled = False
        Me.txtCTook.Location = New System.Drawing.Point(48, 24)
        Me.txtCTook.Name = "txtCTook"
        Me.txtCTook.Size = New System.Drawing.Size(72, 20)
        Me.txtCTook.TabIndex = 3
        Me.txtCTook.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCTook.Visible = False
        '
        'lblTook
        '
        Me.lblTook.Location = New System.Drawing.Point(8, 24)
        Me.lblTook.Name = "lblTook"
        Me.lblTook.Size = New System.Drawing.Size(32, 16)
        Me.lblTook.TabIndex = 2
        Me.lblTook.Text = "Took"
        Me.lblTook.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblTook.Visible = False
        '
        'buttCloseCallAsQuote
        '
        Me.buttCloseCallAsQuote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttCloseCallAsQuote.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCloseCallAsQuote.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCloseCallAsQuote.ForeColor = System.Drawing.Color.Blue
        Me.buttCloseCallAsQuote.Location = New System.Drawing.Point(4, 12)
        Me.buttCloseCallAsQuote.Name = "buttCloseCallAsQuote"
        Me.buttCloseCallAsQuote.Size = New System.Drawing.Size(120, 56)
        Me.buttCloseCallAsQuote.TabIndex = 14
        Me.buttCloseCallAsQuote.Text = "Close Quote"
        Me.buttCloseCallAsQuote.UseCompatibleTextRendering = True
        Me.buttCloseCallAsQuote.Visible = False
        '
        'buttLive
        '
        Me.buttLive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttLive.BackColor = System.Drawing.Color.White
        Me.buttLive.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttLive.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttLive.ForeColor = System.Drawing.Color.CadetBlue
        Me.buttLive.Location = New System.Drawing.Point(480, 46)
        Me.buttLive.Name = "buttLive"
        Me.buttLive.Size = New System.Drawing.Size(93, 21)
        Me.buttLive.TabIndex = 34
        Me.buttLive.TabStop = False
        Me.buttLive.Text = "Bulletin Board"
        Me.buttLive.UseCompatibleTextRendering = True
        Me.buttLive.UseVisualStyleBackColor = False
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(348, 48)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(54, 16)
        Me.Label35.TabIndex = 30
        Me.Label35.Text = "REMOTE"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(171, 48)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 16)
        Me.Label33.TabIndex = 29
        Me.Label33.Text = "LOCAL"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLocTime
        '
        Me.lblLocTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLocTime.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocTime.ForeColor = System.Drawing.Color.Navy
        Me.lblLocTime.Location = New System.Drawing.Point(282, 48)
        Me.lblLocTime.Name = "lblLocTime"
        Me.lblLocTime.Size = New System.Drawing.Size(64, 16)
        Me.lblLocTime.TabIndex = 28
        Me.lblLocTime.Text = "-"
        Me.lblLocTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOurTime
        '
        Me.lblOurTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOurTime.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOurTime.ForeColor = System.Drawing.Color.Navy
        Me.lblOurTime.Location = New System.Drawing.Point(210, 48)
        Me.lblOurTime.Name = "lblOurTime"
        Me.lblOurTime.Size = New System.Drawing.Size(64, 16)
        Me.lblOurTime.TabIndex = 27
        Me.lblOurTime.Text = "-"
        Me.lblOurTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTitle
        '
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1028, 42)
        Me.lblTitle.TabIndex = 40
        Me.lblTitle.Text = "UNKNOWN"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'menu_buttMenu
        '
        Me.menu_buttMenu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.menu_buttMenu.BackColor = System.Drawing.Color.White
        Me.menu_buttMenu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.menu_buttMenu.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menu_buttMenu.ForeColor = System.Drawing.Color.Black
        Me.menu_buttMenu.Image = My.Resources.Resources.star_gold_topscore
        Me.menu_buttMenu.Location = New System.Drawing.Point(950, 46)
        Me.menu_buttMenu.Name = "menu_buttMenu"
        Me.menu_buttMenu.Size = New System.Drawing.Size(68, 21)
        Me.menu_buttMenu.TabIndex = 42
        Me.menu_buttMenu.TabStop = False
        Me.menu_buttMenu.Text = "Options"
        Me.menu_buttMenu.UseVisualStyleBackColor = False
        Me.menu_buttMenu.Visible = False
        '
        'tmrUpdateClocks
        '
        Me.tmrUpdateClocks.Enabled = True
        Me.tmrUpdateClocks.Interval = 60000
        '
        'buttScheduleCall
        '
        Me.buttScheduleCall.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttScheduleCall.BackColor = System.Drawing.Color.LightYellow
        Me.buttScheduleCall.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttScheduleCall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttScheduleCall.Location = New System.Drawing.Point(584, 46)
        Me.buttScheduleCall.Name = "buttScheduleCall"
        Me.buttScheduleCall.Size = New System.Drawing.Size(120, 21)
        Me.buttScheduleCall.TabIndex = 47
        Me.buttScheduleCall.TabStop = False
        Me.buttScheduleCall.Text = "Schedule Call"
        Me.buttScheduleCall.UseCompatibleTextRendering = True
        Me.buttScheduleCall.UseVisualStyleBackColor = False
        '
        'buttCallRequired
        '
        Me.buttCallRequired.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttCallRequired.BackColor = System.Drawing.Color.LightYellow
        Me.buttCallRequired.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCallRequired.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCallRequired.Location = New System.Drawing.Point(703, 46)
        Me.buttCallRequired.Name = "buttCallRequired"
        Me.buttCallRequired.Size = New System.Drawing.Size(120, 21)
        Me.buttCallRequired.TabIndex = 49
        Me.buttCallRequired.TabStop = False
        Me.buttCallRequired.Text = "Call Required"
        Me.buttCallRequired.UseCompatibleTextRendering = True
        Me.buttCallRequired.UseVisualStyleBackColor = False
        '
        'pAccountPrompt
        '
        Me.pAccountPrompt.Controls.Add(Me.Label58)
        Me.pAccountPrompt.Controls.Add(Me.cmbAccPrompt)
        Me.pAccountPrompt.Location = New System.Drawing.Point(12, 110)
        Me.pAccountPrompt.Name = "pAccountPrompt"
        Me.pAccountPrompt.Size = New System.Drawing.Size(27, 20)
        Me.pAccountPrompt.TabIndex = 50
        Me.pAccountPrompt.Visible = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(69, 34)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(131, 20)
        Me.Label58.TabIndex = 1
        Me.Label58.Text = "Select Account"
        '
        'cmbAccPrompt
        '
        Me.cmbAccPrompt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAccPrompt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccPrompt.FormattingEnabled = True
        Me.cmbAccPrompt.Location = New System.Drawing.Point(61, 54)
        Me.cmbAccPrompt.MaxDropDownItems = 40
        Me.cmbAccPrompt.Name = "cmbAccPrompt"
        Me.cmbAccPrompt.Size = New System.Drawing.Size(253, 28)
        Me.cmbAccPrompt.Sorted = True
        Me.cmbAccPrompt.TabIndex = 0
        '
        'buttContactTech
        '
        Me.buttContactTech.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttContactTech.BackColor = System.Drawing.Color.Gold
        Me.buttContactTech.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttContactTech.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttContactTech.Location = New System.Drawing.Point(829, 0)
        Me.buttContactTech.Name = "buttContactTech"
        Me.buttContactTech.Size = New System.Drawing.Size(99, 42)
        Me.buttContactTech.TabIndex = 51
        Me.buttContactTech.Text = "Contact Tech"
        Me.buttContactTech.UseVisualStyleBackColor = False
        Me.buttContactTech.Visible = False
        '
        'buttContactLocksmith
        '
        Me.buttContactLocksmith.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttContactLocksmith.BackColor = System.Drawing.Color.Gold
        Me.buttContactLocksmith.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttContactLocksmith.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttContactLocksmith.Location = New System.Drawing.Point(927, 0)
        Me.buttContactLocksmith.Name = "buttContactLocksmith"
        Me.buttContactLocksmith.Size = New System.Drawing.Size(99, 42)
        Me.buttContactLocksmith.TabIndex = 52
        Me.buttContactLocksmith.Text = "Contact Locksmith"
        Me.buttContactLocksmith.UseVisualStyleBackColor = False
        Me.buttContactLocksmith.Visible = False
        '
        'cb411
        '
        Me.cb411.AutoSize = True
        Me.cb411.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb411.Location = New System.Drawing.Point(26, 11)
        Me.cb411.Name = "cb411"
        Me.cb411.Size = New System.Drawing.Size(82, 20)
        Me.cb411.TabIndex = 53
        Me.cb411.Text = "411 Call"
        Me.cb411.UseVisualStyleBackColor = True
        Me.cb411.Visible = False
        '
        'pHeader
        '
        Me.pHeader.Controls.Add(Me.buttContactLocksmith)
        Me.pHeader.Controls.Add(Me.txtClosePassword)
        Me.pHeader.Controls.Add(Me.buttContactTech)
        Me.pHeader.Controls.Add(Me.buttLive)
        Me.pHeader.Controls.Add(Me.lblTitle)
        Me.pHeader.Controls.Add(Me.cb411)
        Me.pHeader.Controls.Add(Me.menu_buttMenu)
        Me.pHeader.Controls.Add(Me.buttComplaint)
        Me.pHeader.Controls.Add(Me.Label35)
        Me.pHeader.Controls.Add(Me.buttCallRequired)
        Me.pHeader.Controls.Add(Me.Label33)
        Me.pHeader.Controls.Add(Me.buttScheduleCall)
        Me.pHeader.Controls.Add(Me.lblLocTime)
        Me.pHeader.Controls.Add(Me.lblOurTime)
        Me.pHeader.Controls.Add(Me.lblPhoneCitys)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 0)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(1028, 70)
        Me.pHeader.TabIndex = 54
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 70)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttWaitforEmail)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbCustomer_Info)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbOther)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbAccounts)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbCarService)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox4)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1028, 646)
        Me.SplitContainer1.SplitterDistance = 461
        Me.SplitContainer1.TabIndex = 55
        '
        'frm_CallScreen_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 716)
        Me.Controls.Add(Me.pAccountPrompt)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.pHeader)
        Me.Name = "frm_CallScreen_New"
        Me.pETA.ResumeLayout(False)
        Me.pETA.PerformLayout()
        CType(Me.gxETACalls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pSearch.ResumeLayout(False)
        Me.pSearch.PerformLayout()
        CType(Me.gxSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.tcView.ResumeLayout(False)
        Me.tpSubAreas.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.tpCommonLocations.ResumeLayout(False)
        Me.tpSchedule.ResumeLayout(False)
        Me.pScheduleRoadSide.ResumeLayout(False)
        Me.pScheduleRoadSide.PerformLayout()
        Me.pSchedule.ResumeLayout(False)
        Me.pSchedule.PerformLayout()
        Me.tpEventlog.ResumeLayout(False)
        Me.tpEventlog.PerformLayout()
        CType(Me.gxEventLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFaxes.ResumeLayout(False)
        Me.pFax_List.ResumeLayout(False)
        CType(Me.pbFaxes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDetails.ResumeLayout(False)
        Me.gbImportantInfo.ResumeLayout(False)
        Me.gbImportantInfo.PerformLayout()
        Me.tpBrowser.ResumeLayout(False)
        Me.tpSaveQuote.ResumeLayout(False)
        Me.pQuote.ResumeLayout(False)
        Me.tpDiscounts.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.tpAccountInformation.ResumeLayout(False)
        Me.tpAccountInformation.PerformLayout()
        Me.tpEmails.ResumeLayout(False)
        CType(Me.gxRCEmails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAutoLS.ResumeLayout(False)
        Me.tpAutoLS.PerformLayout()
        Me.tpRes.ResumeLayout(False)
        Me.pLS_Res.ResumeLayout(False)
        Me.gbLSRes_Final.ResumeLayout(False)
        Me.gbLSRes_Final.PerformLayout()
        Me.gbLS_5.ResumeLayout(False)
        Me.gbLS_5.PerformLayout()
        Me.gbPriceQuoteD.ResumeLayout(False)
        Me.gbPriceQuoteD.PerformLayout()
        Me.gbLS_1.ResumeLayout(False)
        Me.gbLS_2.ResumeLayout(False)
        Me.gbLS_4.ResumeLayout(False)
        Me.gbLS_3.ResumeLayout(False)
        Me.gbPriceQuoteC.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.pbCash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbChecks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCredit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pNav.ResumeLayout(False)
        CType(Me.gxNav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCustomer_Info.ResumeLayout(False)
        Me.gbCustomer_Info.PerformLayout()
        Me.gbAccounts.ResumeLayout(False)
        Me.gbAccounts.PerformLayout()
        Me.gbCarService.ResumeLayout(False)
        Me.gbCarService.PerformLayout()
        Me.pGas.ResumeLayout(False)
        Me.pGas.PerformLayout()
        CType(Me.pbGasLoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCarTrunk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCarCar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCarInt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pExtraLocks.ResumeLayout(False)
        Me.pExtraLocks.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOther.ResumeLayout(False)
        Me.gbOther.PerformLayout()
        Me.pAccountPrompt.ResumeLayout(False)
        Me.pAccountPrompt.PerformLayout()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
