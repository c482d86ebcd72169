Partial Class frm_FID_Manager
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvLoc = New System.Windows.Forms.ListView()
        Me.chID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLocation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.buttCopy2 = New System.Windows.Forms.Button()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.buttCopy1 = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.loc_txtS4_Address = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.loc_txtS4_City = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.loc_txtS4_State = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.loc_txtS4_Zip = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.loc_txtS3_Address = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.loc_txtS3_City = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.loc_txtS3_State = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.loc_txtS3_Zip = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.loc_txtS2_Address = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.loc_txtS2_City = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.loc_txtS2_State = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.loc_txtS2_Zip = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.loc_txtS1_Address = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.loc_txtS1_City = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.loc_txtS1_State = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.loc_txtS1_Zip = New System.Windows.Forms.TextBox()
        Me.loc_txtRadius = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.loc_txtZip = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.loc_txtMSA = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.billing_txtAddress = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.billing_txtCity = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.billing_txtState = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.billing_txtZip = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.billing_txtPOC_Name = New System.Windows.Forms.TextBox()
        Me.buttCopy = New System.Windows.Forms.Button()
        Me.billing_txtPOC_EMail = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.billing_txtOwner_Email = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.billing_txtOwner_Name = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cbShowInactive = New System.Windows.Forms.CheckBox()
        Me.lvPer = New System.Windows.Forms.ListView()
        Me.chName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cdTechID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cdEmail = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWork = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chPer = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chHome = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.TextBox60 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.TextBox62 = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.TextBox63 = New System.Windows.Forms.TextBox()
        Me.TextBox64 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.TextBox53 = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.TextBox97 = New System.Windows.Forms.TextBox()
        Me.TextBox96 = New System.Windows.Forms.TextBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TextBox91 = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.TextBox92 = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TextBox93 = New System.Windows.Forms.TextBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.TextBox94 = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.TextBox88 = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.TextBox90 = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.TextBox87 = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.TextBox89 = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.TextBox84 = New System.Windows.Forms.TextBox()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.TextBox85 = New System.Windows.Forms.TextBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.TextBox86 = New System.Windows.Forms.TextBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.TextBox74 = New System.Windows.Forms.TextBox()
        Me.TextBox76 = New System.Windows.Forms.TextBox()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.TextBox77 = New System.Windows.Forms.TextBox()
        Me.TextBox72 = New System.Windows.Forms.TextBox()
        Me.TextBox78 = New System.Windows.Forms.TextBox()
        Me.TextBox71 = New System.Windows.Forms.TextBox()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.TextBox80 = New System.Windows.Forms.TextBox()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.ListView3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.ListView4 = New System.Windows.Forms.ListView()
        Me.chAccountNot = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.chAccount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAccID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chDateCreated = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblLoc = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.buttLoadFid = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvLoc
        '
        Me.lvLoc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chID, Me.chLocation})
        Me.lvLoc.FullRowSelect = True
        Me.lvLoc.GridLines = True
        Me.lvLoc.Location = New System.Drawing.Point(3, 3)
        Me.lvLoc.Name = "lvLoc"
        Me.lvLoc.Size = New System.Drawing.Size(142, 669)
        Me.lvLoc.TabIndex = 0
        Me.lvLoc.UseCompatibleStateImageBehavior = False
        Me.lvLoc.View = System.Windows.Forms.View.Details
        '
        'chID
        '
        Me.chID.Text = ""
        Me.chID.Width = 0
        '
        'chLocation
        '
        Me.chLocation.Text = "Location"
        Me.chLocation.Width = 115
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(150, 73)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(873, 606)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.buttLoadFid)
        Me.TabPage1.Controls.Add(Me.Panel12)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(865, 580)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.Label112)
        Me.Panel12.Location = New System.Drawing.Point(39, 81)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(324, 174)
        Me.Panel12.TabIndex = 7
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(89, 23)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(120, 16)
        Me.Label112.TabIndex = 50
        Me.Label112.Text = "Location Details"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel5)
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(865, 580)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Contact"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.AutoScroll = True
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Label61)
        Me.Panel5.Controls.Add(Me.Label60)
        Me.Panel5.Controls.Add(Me.TextBox43)
        Me.Panel5.Controls.Add(Me.Label56)
        Me.Panel5.Controls.Add(Me.Label57)
        Me.Panel5.Controls.Add(Me.TextBox44)
        Me.Panel5.Controls.Add(Me.Label58)
        Me.Panel5.Controls.Add(Me.TextBox45)
        Me.Panel5.Controls.Add(Me.Label59)
        Me.Panel5.Controls.Add(Me.TextBox46)
        Me.Panel5.Controls.Add(Me.buttCopy2)
        Me.Panel5.Controls.Add(Me.TextBox39)
        Me.Panel5.Controls.Add(Me.Label52)
        Me.Panel5.Controls.Add(Me.Label53)
        Me.Panel5.Controls.Add(Me.TextBox40)
        Me.Panel5.Controls.Add(Me.Label54)
        Me.Panel5.Controls.Add(Me.TextBox41)
        Me.Panel5.Controls.Add(Me.Label55)
        Me.Panel5.Controls.Add(Me.TextBox42)
        Me.Panel5.Controls.Add(Me.buttCopy1)
        Me.Panel5.Controls.Add(Me.Label51)
        Me.Panel5.Location = New System.Drawing.Point(452, 337)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(336, 241)
        Me.Panel5.TabIndex = 35
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(112, 135)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(114, 17)
        Me.Label61.TabIndex = 42
        Me.Label61.Text = "Heavy Shipping"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(112, 36)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(112, 17)
        Me.Label60.TabIndex = 41
        Me.Label60.Text = "Light Shipping"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TextBox43
        '
        Me.TextBox43.Location = New System.Drawing.Point(91, 152)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Size = New System.Drawing.Size(196, 20)
        Me.TextBox43.TabIndex = 33
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(28, 155)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(62, 14)
        Me.Label56.TabIndex = 32
        Me.Label56.Text = "Address"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(28, 174)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(62, 14)
        Me.Label57.TabIndex = 34
        Me.Label57.Text = "City"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(91, 171)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(62, 20)
        Me.TextBox44.TabIndex = 35
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(154, 174)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(33, 14)
        Me.Label58.TabIndex = 36
        Me.Label58.Text = "State"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(189, 171)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(25, 20)
        Me.TextBox45.TabIndex = 37
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(216, 174)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(24, 14)
        Me.Label59.TabIndex = 38
        Me.Label59.Text = "Zip"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(241, 171)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(46, 20)
        Me.TextBox46.TabIndex = 39
        '
        'buttCopy2
        '
        Me.buttCopy2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttCopy2.Location = New System.Drawing.Point(91, 190)
        Me.buttCopy2.Name = "buttCopy2"
        Me.buttCopy2.Size = New System.Drawing.Size(196, 40)
        Me.buttCopy2.TabIndex = 40
        Me.buttCopy2.TabStop = False
        Me.buttCopy2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.buttCopy2.UseVisualStyleBackColor = True
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(91, 54)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(196, 20)
        Me.TextBox39.TabIndex = 24
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(28, 57)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(62, 14)
        Me.Label52.TabIndex = 23
        Me.Label52.Text = "Address"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(28, 76)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(62, 14)
        Me.Label53.TabIndex = 25
        Me.Label53.Text = "City"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(91, 73)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(62, 20)
        Me.TextBox40.TabIndex = 26
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(154, 76)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(33, 14)
        Me.Label54.TabIndex = 27
        Me.Label54.Text = "State"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(189, 73)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(25, 20)
        Me.TextBox41.TabIndex = 28
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(216, 76)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(24, 14)
        Me.Label55.TabIndex = 29
        Me.Label55.Text = "Zip"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(241, 73)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(46, 20)
        Me.TextBox42.TabIndex = 30
        '
        'buttCopy1
        '
        Me.buttCopy1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttCopy1.Location = New System.Drawing.Point(91, 92)
        Me.buttCopy1.Name = "buttCopy1"
        Me.buttCopy1.Size = New System.Drawing.Size(196, 40)
        Me.buttCopy1.TabIndex = 31
        Me.buttCopy1.TabStop = False
        Me.buttCopy1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.buttCopy1.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(129, 14)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(111, 16)
        Me.Label51.TabIndex = 22
        Me.Label51.Text = "Local Shipping"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Panel4
        '
        Me.Panel4.AutoScroll = True
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label46)
        Me.Panel4.Controls.Add(Me.loc_txtS4_Address)
        Me.Panel4.Controls.Add(Me.Label47)
        Me.Panel4.Controls.Add(Me.Label48)
        Me.Panel4.Controls.Add(Me.loc_txtS4_City)
        Me.Panel4.Controls.Add(Me.Label49)
        Me.Panel4.Controls.Add(Me.loc_txtS4_State)
        Me.Panel4.Controls.Add(Me.Label50)
        Me.Panel4.Controls.Add(Me.loc_txtS4_Zip)
        Me.Panel4.Controls.Add(Me.Label41)
        Me.Panel4.Controls.Add(Me.loc_txtS3_Address)
        Me.Panel4.Controls.Add(Me.Label42)
        Me.Panel4.Controls.Add(Me.Label43)
        Me.Panel4.Controls.Add(Me.loc_txtS3_City)
        Me.Panel4.Controls.Add(Me.Label44)
        Me.Panel4.Controls.Add(Me.loc_txtS3_State)
        Me.Panel4.Controls.Add(Me.Label45)
        Me.Panel4.Controls.Add(Me.loc_txtS3_Zip)
        Me.Panel4.Controls.Add(Me.Label36)
        Me.Panel4.Controls.Add(Me.loc_txtS2_Address)
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.loc_txtS2_City)
        Me.Panel4.Controls.Add(Me.Label39)
        Me.Panel4.Controls.Add(Me.loc_txtS2_State)
        Me.Panel4.Controls.Add(Me.Label40)
        Me.Panel4.Controls.Add(Me.loc_txtS2_Zip)
        Me.Panel4.Controls.Add(Me.Label35)
        Me.Panel4.Controls.Add(Me.loc_txtS1_Address)
        Me.Panel4.Controls.Add(Me.Label31)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.loc_txtS1_City)
        Me.Panel4.Controls.Add(Me.Label33)
        Me.Panel4.Controls.Add(Me.loc_txtS1_State)
        Me.Panel4.Controls.Add(Me.Label34)
        Me.Panel4.Controls.Add(Me.loc_txtS1_Zip)
        Me.Panel4.Controls.Add(Me.loc_txtRadius)
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.loc_txtZip)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.loc_txtMSA)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Location = New System.Drawing.Point(35, 274)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(336, 303)
        Me.Panel4.TabIndex = 34
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(85, 297)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(143, 14)
        Me.Label46.TabIndex = 77
        Me.Label46.Text = "Street Address 4"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'loc_txtS4_Address
        '
        Me.loc_txtS4_Address.Location = New System.Drawing.Point(88, 312)
        Me.loc_txtS4_Address.Name = "loc_txtS4_Address"
        Me.loc_txtS4_Address.Size = New System.Drawing.Size(196, 20)
        Me.loc_txtS4_Address.TabIndex = 70
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(25, 315)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(62, 14)
        Me.Label47.TabIndex = 69
        Me.Label47.Text = "Address"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(25, 334)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(62, 14)
        Me.Label48.TabIndex = 71
        Me.Label48.Text = "City"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtS4_City
        '
        Me.loc_txtS4_City.Location = New System.Drawing.Point(88, 331)
        Me.loc_txtS4_City.Name = "loc_txtS4_City"
        Me.loc_txtS4_City.Size = New System.Drawing.Size(62, 20)
        Me.loc_txtS4_City.TabIndex = 72
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(151, 334)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(33, 14)
        Me.Label49.TabIndex = 73
        Me.Label49.Text = "State"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtS4_State
        '
        Me.loc_txtS4_State.Location = New System.Drawing.Point(186, 331)
        Me.loc_txtS4_State.Name = "loc_txtS4_State"
        Me.loc_txtS4_State.Size = New System.Drawing.Size(25, 20)
        Me.loc_txtS4_State.TabIndex = 74
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(213, 334)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(24, 14)
        Me.Label50.TabIndex = 75
        Me.Label50.Text = "Zip"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtS4_Zip
        '
        Me.loc_txtS4_Zip.Location = New System.Drawing.Point(238, 331)
        Me.loc_txtS4_Zip.Name = "loc_txtS4_Zip"
        Me.loc_txtS4_Zip.Size = New System.Drawing.Size(46, 20)
        Me.loc_txtS4_Zip.TabIndex = 76
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(85, 239)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(143, 14)
        Me.Label41.TabIndex = 68
        Me.Label41.Text = "Street Address 3"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'loc_txtS3_Address
        '
        Me.loc_txtS3_Address.Location = New System.Drawing.Point(88, 254)
        Me.loc_txtS3_Address.Name = "loc_txtS3_Address"
        Me.loc_txtS3_Address.Size = New System.Drawing.Size(196, 20)
        Me.loc_txtS3_Address.TabIndex = 61
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(25, 257)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(62, 14)
        Me.Label42.TabIndex = 60
        Me.Label42.Text = "Address"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(25, 276)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(62, 14)
        Me.Label43.TabIndex = 62
        Me.Label43.Text = "City"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtS3_City
        '
        Me.loc_txtS3_City.Location = New System.Drawing.Point(88, 273)
        Me.loc_txtS3_City.Name = "loc_txtS3_City"
        Me.loc_txtS3_City.Size = New System.Drawing.Size(62, 20)
        Me.loc_txtS3_City.TabIndex = 63
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(151, 276)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(33, 14)
        Me.Label44.TabIndex = 64
        Me.Label44.Text = "State"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtS3_State
        '
        Me.loc_txtS3_State.Location = New System.Drawing.Point(186, 273)
        Me.loc_txtS3_State.Name = "loc_txtS3_State"
        Me.loc_txtS3_State.Size = New System.Drawing.Size(25, 20)
        Me.loc_txtS3_State.TabIndex = 65
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(213, 276)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(24, 14)
        Me.Label45.TabIndex = 66
        Me.Label45.Text = "Zip"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtS3_Zip
        '
        Me.loc_txtS3_Zip.Location = New System.Drawing.Point(238, 273)
        Me.loc_txtS3_Zip.Name = "loc_txtS3_Zip"
        Me.loc_txtS3_Zip.Size = New System.Drawing.Size(46, 20)
        Me.loc_txtS3_Zip.TabIndex = 67
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(85, 183)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(143, 14)
        Me.Label36.TabIndex = 59
        Me.Label36.Text = "Street Address 2"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'loc_txtS2_Address
        '
        Me.loc_txtS2_Address.Location = New System.Drawing.Point(88, 198)
        Me.loc_txtS2_Address.Name = "loc_txtS2_Address"
        Me.loc_txtS2_Address.Size = New System.Drawing.Size(196, 20)
        Me.loc_txtS2_Address.TabIndex = 52
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(25, 201)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(62, 14)
        Me.Label37.TabIndex = 51
        Me.Label37.Text = "Address"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(25, 220)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(62, 14)
        Me.Label38.TabIndex = 53
        Me.Label38.Text = "City"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtS2_City
        '
        Me.loc_txtS2_City.Location = New System.Drawing.Point(88, 217)
        Me.loc_txtS2_City.Name = "loc_txtS2_City"
        Me.loc_txtS2_City.Size = New System.Drawing.Size(62, 20)
        Me.loc_txtS2_City.TabIndex = 54
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(151, 220)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(33, 14)
        Me.Label39.TabIndex = 55
        Me.Label39.Text = "State"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtS2_State
        '
        Me.loc_txtS2_State.Location = New System.Drawing.Point(186, 217)
        Me.loc_txtS2_State.Name = "loc_txtS2_State"
        Me.loc_txtS2_State.Size = New System.Drawing.Size(25, 20)
        Me.loc_txtS2_State.TabIndex = 56
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(213, 220)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(24, 14)
        Me.Label40.TabIndex = 57
        Me.Label40.Text = "Zip"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtS2_Zip
        '
        Me.loc_txtS2_Zip.Location = New System.Drawing.Point(238, 217)
        Me.loc_txtS2_Zip.Name = "loc_txtS2_Zip"
        Me.loc_txtS2_Zip.Size = New System.Drawing.Size(46, 20)
        Me.loc_txtS2_Zip.TabIndex = 58
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(85, 126)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(143, 14)
        Me.Label35.TabIndex = 50
        Me.Label35.Text = "Street Address 1"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'loc_txtS1_Address
        '
        Me.loc_txtS1_Address.Location = New System.Drawing.Point(88, 141)
        Me.loc_txtS1_Address.Name = "loc_txtS1_Address"
        Me.loc_txtS1_Address.Size = New System.Drawing.Size(196, 20)
        Me.loc_txtS1_Address.TabIndex = 43
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(25, 144)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(62, 14)
        Me.Label31.TabIndex = 42
        Me.Label31.Text = "Address"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(25, 163)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(62, 14)
        Me.Label32.TabIndex = 44
        Me.Label32.Text = "City"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtS1_City
        '
        Me.loc_txtS1_City.Location = New System.Drawing.Point(88, 160)
        Me.loc_txtS1_City.Name = "loc_txtS1_City"
        Me.loc_txtS1_City.Size = New System.Drawing.Size(62, 20)
        Me.loc_txtS1_City.TabIndex = 45
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(151, 163)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(33, 14)
        Me.Label33.TabIndex = 46
        Me.Label33.Text = "State"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtS1_State
        '
        Me.loc_txtS1_State.Location = New System.Drawing.Point(186, 160)
        Me.loc_txtS1_State.Name = "loc_txtS1_State"
        Me.loc_txtS1_State.Size = New System.Drawing.Size(25, 20)
        Me.loc_txtS1_State.TabIndex = 47
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(213, 163)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(24, 14)
        Me.Label34.TabIndex = 48
        Me.Label34.Text = "Zip"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtS1_Zip
        '
        Me.loc_txtS1_Zip.Location = New System.Drawing.Point(238, 160)
        Me.loc_txtS1_Zip.Name = "loc_txtS1_Zip"
        Me.loc_txtS1_Zip.Size = New System.Drawing.Size(46, 20)
        Me.loc_txtS1_Zip.TabIndex = 49
        '
        'loc_txtRadius
        '
        Me.loc_txtRadius.Location = New System.Drawing.Point(238, 97)
        Me.loc_txtRadius.Name = "loc_txtRadius"
        Me.loc_txtRadius.Size = New System.Drawing.Size(46, 20)
        Me.loc_txtRadius.TabIndex = 40
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(153, 100)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(84, 14)
        Me.Label30.TabIndex = 41
        Me.Label30.Text = "Radius in Miles "
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtZip
        '
        Me.loc_txtZip.Location = New System.Drawing.Point(88, 98)
        Me.loc_txtZip.Name = "loc_txtZip"
        Me.loc_txtZip.Size = New System.Drawing.Size(46, 20)
        Me.loc_txtZip.TabIndex = 38
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(31, 100)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 14)
        Me.Label29.TabIndex = 39
        Me.Label29.Text = "Zip"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(85, 81)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(143, 14)
        Me.Label28.TabIndex = 37
        Me.Label28.Text = "Radius Zip Code from MSA"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(28, 44)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 14)
        Me.Label27.TabIndex = 36
        Me.Label27.Text = "MSA"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'loc_txtMSA
        '
        Me.loc_txtMSA.Location = New System.Drawing.Point(88, 41)
        Me.loc_txtMSA.Name = "loc_txtMSA"
        Me.loc_txtMSA.Size = New System.Drawing.Size(196, 20)
        Me.loc_txtMSA.TabIndex = 34
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(111, 62)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(143, 14)
        Me.Label26.TabIndex = 35
        Me.Label26.Text = "(Name of area you service)"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(131, 11)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(67, 16)
        Me.Label25.TabIndex = 31
        Me.Label25.Text = "Location"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.TextBox17)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.TextBox18)
        Me.Panel3.Controls.Add(Me.TextBox19)
        Me.Panel3.Controls.Add(Me.TextBox13)
        Me.Panel3.Controls.Add(Me.TextBox14)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.TextBox15)
        Me.Panel3.Controls.Add(Me.TextBox16)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Location = New System.Drawing.Point(452, 148)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(336, 185)
        Me.Panel3.TabIndex = 33
        '
        'TextBox17
        '
        Me.TextBox17.Location = New System.Drawing.Point(113, 110)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(196, 20)
        Me.TextBox17.TabIndex = 39
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(9, 151)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(103, 14)
        Me.Label22.TabIndex = 44
        Me.Label22.Text = "Mangement E-Mail"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(9, 131)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(103, 14)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "Management Fax"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(6, 113)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(106, 14)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "Phone"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(113, 148)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(196, 20)
        Me.TextBox18.TabIndex = 42
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(113, 129)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(196, 20)
        Me.TextBox19.TabIndex = 41
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(113, 36)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(196, 20)
        Me.TextBox13.TabIndex = 31
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(113, 55)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(196, 20)
        Me.TextBox14.TabIndex = 32
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(3, 96)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(109, 14)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "Dispatch Contact"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(24, 38)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 14)
        Me.Label19.TabIndex = 33
        Me.Label19.Text = "Voice Contact"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(50, 76)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 14)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "E-Mail"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(39, 58)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(73, 14)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "Fax Contact"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox15
        '
        Me.TextBox15.Location = New System.Drawing.Point(113, 93)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(196, 20)
        Me.TextBox15.TabIndex = 36
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(113, 74)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(196, 20)
        Me.TextBox16.TabIndex = 35
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(110, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(118, 16)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "Dispatch Center"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.TextBox10)
        Me.Panel2.Controls.Add(Me.TextBox7)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.TextBox11)
        Me.Panel2.Controls.Add(Me.TextBox12)
        Me.Panel2.Location = New System.Drawing.Point(452, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(336, 139)
        Me.Panel2.TabIndex = 32
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(144, 12)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 16)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Profile Info"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(91, 41)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(196, 20)
        Me.TextBox10.TabIndex = 22
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(91, 60)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(196, 20)
        Me.TextBox7.TabIndex = 23
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(28, 101)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 14)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Email"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(2, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 14)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Contact Person"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(28, 81)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 14)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Fax"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(17, 63)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 14)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Phone"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(91, 98)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(196, 20)
        Me.TextBox11.TabIndex = 27
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(91, 79)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(196, 20)
        Me.TextBox12.TabIndex = 26
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.billing_txtAddress)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.billing_txtCity)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.billing_txtState)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.billing_txtZip)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.billing_txtPOC_Name)
        Me.Panel1.Controls.Add(Me.buttCopy)
        Me.Panel1.Controls.Add(Me.billing_txtPOC_EMail)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.billing_txtOwner_Email)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.billing_txtOwner_Name)
        Me.Panel1.Location = New System.Drawing.Point(35, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(336, 266)
        Me.Panel1.TabIndex = 31
        '
        'billing_txtAddress
        '
        Me.billing_txtAddress.Location = New System.Drawing.Point(91, 38)
        Me.billing_txtAddress.Name = "billing_txtAddress"
        Me.billing_txtAddress.Size = New System.Drawing.Size(196, 20)
        Me.billing_txtAddress.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(28, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Address"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(144, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Billing Info"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(28, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 14)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "City"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'billing_txtCity
        '
        Me.billing_txtCity.Location = New System.Drawing.Point(91, 57)
        Me.billing_txtCity.Name = "billing_txtCity"
        Me.billing_txtCity.Size = New System.Drawing.Size(62, 20)
        Me.billing_txtCity.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(154, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 14)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "State"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'billing_txtState
        '
        Me.billing_txtState.Location = New System.Drawing.Point(189, 57)
        Me.billing_txtState.Name = "billing_txtState"
        Me.billing_txtState.Size = New System.Drawing.Size(25, 20)
        Me.billing_txtState.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(216, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 14)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Zip"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'billing_txtZip
        '
        Me.billing_txtZip.Location = New System.Drawing.Point(241, 57)
        Me.billing_txtZip.Name = "billing_txtZip"
        Me.billing_txtZip.Size = New System.Drawing.Size(46, 20)
        Me.billing_txtZip.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(28, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(186, 14)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Billing Point of Contact (POC)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'billing_txtPOC_Name
        '
        Me.billing_txtPOC_Name.Location = New System.Drawing.Point(91, 147)
        Me.billing_txtPOC_Name.Name = "billing_txtPOC_Name"
        Me.billing_txtPOC_Name.Size = New System.Drawing.Size(196, 20)
        Me.billing_txtPOC_Name.TabIndex = 10
        '
        'buttCopy
        '
        Me.buttCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttCopy.Location = New System.Drawing.Point(91, 76)
        Me.buttCopy.Name = "buttCopy"
        Me.buttCopy.Size = New System.Drawing.Size(196, 40)
        Me.buttCopy.TabIndex = 20
        Me.buttCopy.TabStop = False
        Me.buttCopy.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.buttCopy.UseVisualStyleBackColor = True
        '
        'billing_txtPOC_EMail
        '
        Me.billing_txtPOC_EMail.Location = New System.Drawing.Point(91, 166)
        Me.billing_txtPOC_EMail.Name = "billing_txtPOC_EMail"
        Me.billing_txtPOC_EMail.Size = New System.Drawing.Size(196, 20)
        Me.billing_txtPOC_EMail.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(28, 230)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 14)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Email"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(28, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 14)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Name"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(28, 210)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 14)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Name"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(28, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 14)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Email"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'billing_txtOwner_Email
        '
        Me.billing_txtOwner_Email.Location = New System.Drawing.Point(91, 227)
        Me.billing_txtOwner_Email.Name = "billing_txtOwner_Email"
        Me.billing_txtOwner_Email.Size = New System.Drawing.Size(196, 20)
        Me.billing_txtOwner_Email.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(91, 191)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(123, 14)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Owner/Manager"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'billing_txtOwner_Name
        '
        Me.billing_txtOwner_Name.Location = New System.Drawing.Point(91, 208)
        Me.billing_txtOwner_Name.Name = "billing_txtOwner_Name"
        Me.billing_txtOwner_Name.Size = New System.Drawing.Size(196, 20)
        Me.billing_txtOwner_Name.TabIndex = 16
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel7)
        Me.TabPage3.Controls.Add(Me.Panel6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(865, 580)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Personnel"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.cbShowInactive)
        Me.Panel7.Controls.Add(Me.lvPer)
        Me.Panel7.Controls.Add(Me.Label87)
        Me.Panel7.Location = New System.Drawing.Point(356, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(511, 571)
        Me.Panel7.TabIndex = 33
        '
        'cbShowInactive
        '
        Me.cbShowInactive.AutoSize = True
        Me.cbShowInactive.Location = New System.Drawing.Point(46, 552)
        Me.cbShowInactive.Name = "cbShowInactive"
        Me.cbShowInactive.Size = New System.Drawing.Size(95, 17)
        Me.cbShowInactive.TabIndex = 5
        Me.cbShowInactive.Text = "Show InActive"
        Me.cbShowInactive.UseVisualStyleBackColor = True
        '
        'lvPer
        '
        Me.lvPer.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.cdTechID, Me.cdEmail, Me.chWork, Me.chPer, Me.chHome})
        Me.lvPer.FullRowSelect = True
        Me.lvPer.GridLines = True
        Me.lvPer.Location = New System.Drawing.Point(3, 38)
        Me.lvPer.Name = "lvPer"
        Me.lvPer.Size = New System.Drawing.Size(501, 512)
        Me.lvPer.TabIndex = 4
        Me.lvPer.UseCompatibleStateImageBehavior = False
        Me.lvPer.View = System.Windows.Forms.View.Details
        '
        'chName
        '
        Me.chName.Text = "Name"
        Me.chName.Width = 79
        '
        'cdTechID
        '
        Me.cdTechID.Text = "Tech ID"
        Me.cdTechID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.cdTechID.Width = 55
        '
        'cdEmail
        '
        Me.cdEmail.Text = "Email"
        Me.cdEmail.Width = 90
        '
        'chWork
        '
        Me.chWork.Text = "Work #"
        Me.chWork.Width = 80
        '
        'chPer
        '
        Me.chPer.Text = "Per #"
        Me.chPer.Width = 80
        '
        'chHome
        '
        Me.chHome.Text = "Home #"
        Me.chHome.Width = 80
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(182, 10)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(126, 16)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "Velmora Personnel"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Panel6
        '
        Me.Panel6.AutoScroll = True
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Label77)
        Me.Panel6.Controls.Add(Me.Label78)
        Me.Panel6.Controls.Add(Me.TextBox59)
        Me.Panel6.Controls.Add(Me.TextBox60)
        Me.Panel6.Controls.Add(Me.Label79)
        Me.Panel6.Controls.Add(Me.Label80)
        Me.Panel6.Controls.Add(Me.TextBox61)
        Me.Panel6.Controls.Add(Me.TextBox62)
        Me.Panel6.Controls.Add(Me.Label81)
        Me.Panel6.Controls.Add(Me.Label82)
        Me.Panel6.Controls.Add(Me.Label83)
        Me.Panel6.Controls.Add(Me.TextBox63)
        Me.Panel6.Controls.Add(Me.TextBox64)
        Me.Panel6.Controls.Add(Me.Label84)
        Me.Panel6.Controls.Add(Me.Label85)
        Me.Panel6.Controls.Add(Me.TextBox65)
        Me.Panel6.Controls.Add(Me.TextBox66)
        Me.Panel6.Controls.Add(Me.Label86)
        Me.Panel6.Controls.Add(Me.Label72)
        Me.Panel6.Controls.Add(Me.Label73)
        Me.Panel6.Controls.Add(Me.TextBox55)
        Me.Panel6.Controls.Add(Me.TextBox56)
        Me.Panel6.Controls.Add(Me.Label74)
        Me.Panel6.Controls.Add(Me.Label75)
        Me.Panel6.Controls.Add(Me.TextBox57)
        Me.Panel6.Controls.Add(Me.TextBox58)
        Me.Panel6.Controls.Add(Me.Label76)
        Me.Panel6.Controls.Add(Me.Label71)
        Me.Panel6.Controls.Add(Me.Label67)
        Me.Panel6.Controls.Add(Me.TextBox51)
        Me.Panel6.Controls.Add(Me.TextBox52)
        Me.Panel6.Controls.Add(Me.Label68)
        Me.Panel6.Controls.Add(Me.Label69)
        Me.Panel6.Controls.Add(Me.TextBox53)
        Me.Panel6.Controls.Add(Me.TextBox54)
        Me.Panel6.Controls.Add(Me.Label70)
        Me.Panel6.Controls.Add(Me.Label65)
        Me.Panel6.Controls.Add(Me.TextBox49)
        Me.Panel6.Controls.Add(Me.TextBox50)
        Me.Panel6.Controls.Add(Me.Label66)
        Me.Panel6.Controls.Add(Me.Label64)
        Me.Panel6.Controls.Add(Me.TextBox48)
        Me.Panel6.Controls.Add(Me.TextBox47)
        Me.Panel6.Controls.Add(Me.Label62)
        Me.Panel6.Controls.Add(Me.Label63)
        Me.Panel6.Location = New System.Drawing.Point(15, 6)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(336, 571)
        Me.Panel6.TabIndex = 32
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(66, 456)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(87, 14)
        Me.Label77.TabIndex = 61
        Me.Label77.Text = "Notice 4"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(17, 533)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(62, 14)
        Me.Label78.TabIndex = 60
        Me.Label78.Text = "E-Mail"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox59
        '
        Me.TextBox59.Location = New System.Drawing.Point(80, 530)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(196, 20)
        Me.TextBox59.TabIndex = 59
        '
        'TextBox60
        '
        Me.TextBox60.Location = New System.Drawing.Point(80, 511)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(196, 20)
        Me.TextBox60.TabIndex = 58
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(17, 514)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(62, 14)
        Me.Label79.TabIndex = 57
        Me.Label79.Text = "Nextel"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(17, 495)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(62, 14)
        Me.Label80.TabIndex = 56
        Me.Label80.Text = "Phone"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox61
        '
        Me.TextBox61.Location = New System.Drawing.Point(80, 492)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(196, 20)
        Me.TextBox61.TabIndex = 55
        '
        'TextBox62
        '
        Me.TextBox62.Location = New System.Drawing.Point(80, 473)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(196, 20)
        Me.TextBox62.TabIndex = 54
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(-8, 476)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(87, 14)
        Me.Label81.TabIndex = 53
        Me.Label81.Text = "Name"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(66, 348)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(87, 14)
        Me.Label82.TabIndex = 52
        Me.Label82.Text = "Notice 3"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(17, 425)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(62, 14)
        Me.Label83.TabIndex = 51
        Me.Label83.Text = "E-Mail"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox63
        '
        Me.TextBox63.Location = New System.Drawing.Point(80, 422)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(196, 20)
        Me.TextBox63.TabIndex = 50
        '
        'TextBox64
        '
        Me.TextBox64.Location = New System.Drawing.Point(80, 403)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(196, 20)
        Me.TextBox64.TabIndex = 49
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(17, 406)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(62, 14)
        Me.Label84.TabIndex = 48
        Me.Label84.Text = "Nextel"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(17, 387)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(62, 14)
        Me.Label85.TabIndex = 47
        Me.Label85.Text = "Phone"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox65
        '
        Me.TextBox65.Location = New System.Drawing.Point(80, 384)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(196, 20)
        Me.TextBox65.TabIndex = 46
        '
        'TextBox66
        '
        Me.TextBox66.Location = New System.Drawing.Point(80, 365)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(196, 20)
        Me.TextBox66.TabIndex = 45
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(-8, 368)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(87, 14)
        Me.Label86.TabIndex = 44
        Me.Label86.Text = "Name"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(77, 239)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(87, 14)
        Me.Label72.TabIndex = 43
        Me.Label72.Text = "Notice 2"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(28, 316)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(62, 14)
        Me.Label73.TabIndex = 42
        Me.Label73.Text = "E-Mail"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(91, 313)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(196, 20)
        Me.TextBox55.TabIndex = 41
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(91, 294)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.Size = New System.Drawing.Size(196, 20)
        Me.TextBox56.TabIndex = 40
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(28, 297)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(62, 14)
        Me.Label74.TabIndex = 39
        Me.Label74.Text = "Nextel"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label75
        '
        Me.Label75.Location = New System.Drawing.Point(28, 278)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(62, 14)
        Me.Label75.TabIndex = 38
        Me.Label75.Text = "Phone"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox57
        '
        Me.TextBox57.Location = New System.Drawing.Point(91, 275)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(196, 20)
        Me.TextBox57.TabIndex = 37
        '
        'TextBox58
        '
        Me.TextBox58.Location = New System.Drawing.Point(91, 256)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(196, 20)
        Me.TextBox58.TabIndex = 36
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(3, 259)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(87, 14)
        Me.Label76.TabIndex = 35
        Me.Label76.Text = "Name"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label71
        '
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(77, 131)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(87, 14)
        Me.Label71.TabIndex = 34
        Me.Label71.Text = "Notice 1"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(28, 208)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(62, 14)
        Me.Label67.TabIndex = 33
        Me.Label67.Text = "E-Mail"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox51
        '
        Me.TextBox51.Location = New System.Drawing.Point(91, 205)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(196, 20)
        Me.TextBox51.TabIndex = 32
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(91, 186)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.Size = New System.Drawing.Size(196, 20)
        Me.TextBox52.TabIndex = 31
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(28, 189)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(62, 14)
        Me.Label68.TabIndex = 30
        Me.Label68.Text = "Nextel"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(28, 170)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(62, 14)
        Me.Label69.TabIndex = 29
        Me.Label69.Text = "Phone"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox53
        '
        Me.TextBox53.Location = New System.Drawing.Point(91, 167)
        Me.TextBox53.Name = "TextBox53"
        Me.TextBox53.Size = New System.Drawing.Size(196, 20)
        Me.TextBox53.TabIndex = 28
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(91, 148)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(196, 20)
        Me.TextBox54.TabIndex = 27
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(3, 151)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(87, 14)
        Me.Label70.TabIndex = 26
        Me.Label70.Text = "Name"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(28, 98)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(62, 14)
        Me.Label65.TabIndex = 25
        Me.Label65.Text = "E-Mail"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox49
        '
        Me.TextBox49.Location = New System.Drawing.Point(91, 95)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(196, 20)
        Me.TextBox49.TabIndex = 24
        '
        'TextBox50
        '
        Me.TextBox50.Location = New System.Drawing.Point(91, 76)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.Size = New System.Drawing.Size(196, 20)
        Me.TextBox50.TabIndex = 23
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(28, 79)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(62, 14)
        Me.Label66.TabIndex = 22
        Me.Label66.Text = "Nextel"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(28, 60)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(62, 14)
        Me.Label64.TabIndex = 21
        Me.Label64.Text = "Phone"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(91, 57)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(196, 20)
        Me.TextBox48.TabIndex = 20
        '
        'TextBox47
        '
        Me.TextBox47.Location = New System.Drawing.Point(91, 38)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(196, 20)
        Me.TextBox47.TabIndex = 1
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(3, 41)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(87, 14)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "Contact Name"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(77, 10)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(149, 16)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "Manager Information"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Panel10)
        Me.TabPage4.Controls.Add(Me.Panel9)
        Me.TabPage4.Controls.Add(Me.Panel8)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(865, 580)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Locksmith Pricing"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.Label110)
        Me.Panel10.Controls.Add(Me.Label109)
        Me.Panel10.Controls.Add(Me.TextBox97)
        Me.Panel10.Controls.Add(Me.TextBox96)
        Me.Panel10.Controls.Add(Me.CheckBox9)
        Me.Panel10.Controls.Add(Me.CheckBox10)
        Me.Panel10.Controls.Add(Me.CheckBox11)
        Me.Panel10.Controls.Add(Me.CheckBox12)
        Me.Panel10.Controls.Add(Me.CheckBox5)
        Me.Panel10.Controls.Add(Me.CheckBox6)
        Me.Panel10.Controls.Add(Me.CheckBox7)
        Me.Panel10.Controls.Add(Me.CheckBox8)
        Me.Panel10.Controls.Add(Me.CheckBox3)
        Me.Panel10.Controls.Add(Me.CheckBox4)
        Me.Panel10.Controls.Add(Me.CheckBox2)
        Me.Panel10.Controls.Add(Me.CheckBox1)
        Me.Panel10.Controls.Add(Me.Label108)
        Me.Panel10.Location = New System.Drawing.Point(473, 41)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(336, 263)
        Me.Panel10.TabIndex = 50
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(204, 131)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(105, 14)
        Me.Label110.TabIndex = 66
        Me.Label110.Text = "per stair step."
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label109
        '
        Me.Label109.Location = New System.Drawing.Point(204, 111)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(105, 14)
        Me.Label109.TabIndex = 65
        Me.Label109.Text = "per pound over 200."
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TextBox97
        '
        Me.TextBox97.Location = New System.Drawing.Point(140, 126)
        Me.TextBox97.Name = "TextBox97"
        Me.TextBox97.Size = New System.Drawing.Size(63, 20)
        Me.TextBox97.TabIndex = 63
        Me.TextBox97.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox96
        '
        Me.TextBox96.Location = New System.Drawing.Point(140, 107)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.Size = New System.Drawing.Size(63, 20)
        Me.TextBox96.TabIndex = 62
        Me.TextBox96.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(46, 229)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(151, 17)
        Me.CheckBox9.TabIndex = 61
        Me.CheckBox9.Text = "High-Security (Automotive)"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(46, 212)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox10.TabIndex = 60
        Me.CheckBox10.Text = "Reflashing"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(46, 195)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(86, 17)
        Me.CheckBox11.TabIndex = 59
        Me.CheckBox11.Text = "Transponder"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(46, 178)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(55, 17)
        Me.CheckBox12.TabIndex = 58
        Me.CheckBox12.Text = "Locks"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(46, 161)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(154, 17)
        Me.CheckBox5.TabIndex = 57
        Me.CheckBox5.Text = "Access Control (Hardwired)"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(46, 144)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(164, 17)
        Me.CheckBox6.TabIndex = 56
        Me.CheckBox6.Text = "Access Control (Stand Alone)"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(46, 127)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox7.TabIndex = 55
        Me.CheckBox7.Text = "Safe Install"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(46, 110)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(78, 17)
        Me.CheckBox8.TabIndex = 54
        Me.CheckBox8.Text = "Safe Install"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(46, 93)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(219, 17)
        Me.CheckBox3.TabIndex = 53
        Me.CheckBox3.Text = "Safe Install (Bolt Down Less then 200lbs)"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(46, 76)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(152, 17)
        Me.CheckBox4.TabIndex = 52
        Me.CheckBox4.Text = "Safe (Unlock And Service)"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(46, 59)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox2.TabIndex = 51
        Me.CheckBox2.Text = "Safe (Combo Change)"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(46, 42)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(54, 17)
        Me.CheckBox1.TabIndex = 50
        Me.CheckBox1.Text = "CCTV"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(102, 15)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(136, 16)
        Me.Label108.TabIndex = 49
        Me.Label108.Text = "Services Provided"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.Label104)
        Me.Panel9.Controls.Add(Me.TextBox91)
        Me.Panel9.Controls.Add(Me.Label105)
        Me.Panel9.Controls.Add(Me.TextBox92)
        Me.Panel9.Controls.Add(Me.Label106)
        Me.Panel9.Controls.Add(Me.TextBox93)
        Me.Panel9.Controls.Add(Me.Label107)
        Me.Panel9.Controls.Add(Me.TextBox94)
        Me.Panel9.Controls.Add(Me.Label102)
        Me.Panel9.Controls.Add(Me.TextBox88)
        Me.Panel9.Controls.Add(Me.Label103)
        Me.Panel9.Controls.Add(Me.TextBox90)
        Me.Panel9.Controls.Add(Me.Label101)
        Me.Panel9.Controls.Add(Me.TextBox87)
        Me.Panel9.Controls.Add(Me.Label100)
        Me.Panel9.Controls.Add(Me.TextBox89)
        Me.Panel9.Controls.Add(Me.Label99)
        Me.Panel9.Controls.Add(Me.Label98)
        Me.Panel9.Controls.Add(Me.Label97)
        Me.Panel9.Location = New System.Drawing.Point(55, 253)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(336, 225)
        Me.Panel9.TabIndex = 49
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(158, 175)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(83, 14)
        Me.Label104.TabIndex = 69
        Me.Label104.Text = "Per Keyhole"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox91
        '
        Me.TextBox91.Location = New System.Drawing.Point(84, 172)
        Me.TextBox91.Name = "TextBox91"
        Me.TextBox91.Size = New System.Drawing.Size(63, 20)
        Me.TextBox91.TabIndex = 66
        Me.TextBox91.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(6, 175)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(77, 14)
        Me.Label105.TabIndex = 67
        Me.Label105.Text = "Without Keys"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox92
        '
        Me.TextBox92.Location = New System.Drawing.Point(242, 172)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(63, 20)
        Me.TextBox92.TabIndex = 68
        Me.TextBox92.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(158, 156)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(83, 14)
        Me.Label106.TabIndex = 65
        Me.Label106.Text = "Per Keyhole"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox93
        '
        Me.TextBox93.Location = New System.Drawing.Point(84, 153)
        Me.TextBox93.Name = "TextBox93"
        Me.TextBox93.Size = New System.Drawing.Size(63, 20)
        Me.TextBox93.TabIndex = 62
        Me.TextBox93.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label107
        '
        Me.Label107.Location = New System.Drawing.Point(20, 156)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(63, 14)
        Me.Label107.TabIndex = 63
        Me.Label107.Text = "With Keys"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox94
        '
        Me.TextBox94.Location = New System.Drawing.Point(242, 153)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.Size = New System.Drawing.Size(63, 20)
        Me.TextBox94.TabIndex = 64
        Me.TextBox94.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(159, 93)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(83, 14)
        Me.Label102.TabIndex = 61
        Me.Label102.Text = "Per Keyhole"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox88
        '
        Me.TextBox88.Location = New System.Drawing.Point(85, 90)
        Me.TextBox88.Name = "TextBox88"
        Me.TextBox88.Size = New System.Drawing.Size(63, 20)
        Me.TextBox88.TabIndex = 58
        Me.TextBox88.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(3, 93)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(81, 14)
        Me.Label103.TabIndex = 59
        Me.Label103.Text = "Without Keys"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox90
        '
        Me.TextBox90.Location = New System.Drawing.Point(243, 90)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.Size = New System.Drawing.Size(63, 20)
        Me.TextBox90.TabIndex = 60
        Me.TextBox90.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(159, 74)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(83, 14)
        Me.Label101.TabIndex = 57
        Me.Label101.Text = "Per Keyhole"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox87
        '
        Me.TextBox87.Location = New System.Drawing.Point(85, 71)
        Me.TextBox87.Name = "TextBox87"
        Me.TextBox87.Size = New System.Drawing.Size(63, 20)
        Me.TextBox87.TabIndex = 52
        Me.TextBox87.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(21, 74)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(63, 14)
        Me.Label100.TabIndex = 53
        Me.Label100.Text = "With Keys"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox89
        '
        Me.TextBox89.Location = New System.Drawing.Point(243, 71)
        Me.TextBox89.Name = "TextBox89"
        Me.TextBox89.Size = New System.Drawing.Size(63, 20)
        Me.TextBox89.TabIndex = 54
        Me.TextBox89.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(56, 131)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(80, 16)
        Me.Label99.TabIndex = 51
        Me.Label99.Text = "Commercial"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(58, 48)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(76, 16)
        Me.Label98.TabIndex = 50
        Me.Label98.Text = "Residential"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(119, 15)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(94, 16)
        Me.Label97.TabIndex = 49
        Me.Label97.Text = "ReKey Price"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.Label96)
        Me.Panel8.Controls.Add(Me.TextBox67)
        Me.Panel8.Controls.Add(Me.Label95)
        Me.Panel8.Controls.Add(Me.TextBox68)
        Me.Panel8.Controls.Add(Me.TextBox83)
        Me.Panel8.Controls.Add(Me.Label88)
        Me.Panel8.Controls.Add(Me.TextBox84)
        Me.Panel8.Controls.Add(Me.TextBox69)
        Me.Panel8.Controls.Add(Me.Label94)
        Me.Panel8.Controls.Add(Me.TextBox70)
        Me.Panel8.Controls.Add(Me.TextBox85)
        Me.Panel8.Controls.Add(Me.Label89)
        Me.Panel8.Controls.Add(Me.TextBox86)
        Me.Panel8.Controls.Add(Me.Label90)
        Me.Panel8.Controls.Add(Me.TextBox75)
        Me.Panel8.Controls.Add(Me.TextBox74)
        Me.Panel8.Controls.Add(Me.TextBox76)
        Me.Panel8.Controls.Add(Me.TextBox73)
        Me.Panel8.Controls.Add(Me.Label92)
        Me.Panel8.Controls.Add(Me.Label91)
        Me.Panel8.Controls.Add(Me.TextBox77)
        Me.Panel8.Controls.Add(Me.TextBox72)
        Me.Panel8.Controls.Add(Me.TextBox78)
        Me.Panel8.Controls.Add(Me.TextBox71)
        Me.Panel8.Controls.Add(Me.TextBox79)
        Me.Panel8.Controls.Add(Me.TextBox82)
        Me.Panel8.Controls.Add(Me.TextBox80)
        Me.Panel8.Controls.Add(Me.TextBox81)
        Me.Panel8.Controls.Add(Me.Label93)
        Me.Panel8.Location = New System.Drawing.Point(55, 41)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(336, 173)
        Me.Panel8.TabIndex = 48
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(99, 15)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(129, 16)
        Me.Label96.TabIndex = 48
        Me.Label96.Text = "Locksmith Pricing"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox67
        '
        Me.TextBox67.Location = New System.Drawing.Point(22, 58)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.Size = New System.Drawing.Size(62, 20)
        Me.TextBox67.TabIndex = 0
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(47, 43)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(89, 14)
        Me.Label95.TabIndex = 47
        Me.Label95.Text = "Time Range"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBox68
        '
        Me.TextBox68.Location = New System.Drawing.Point(105, 58)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.Size = New System.Drawing.Size(62, 20)
        Me.TextBox68.TabIndex = 1
        '
        'TextBox83
        '
        Me.TextBox83.Location = New System.Drawing.Point(242, 134)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(63, 20)
        Me.TextBox83.TabIndex = 46
        Me.TextBox83.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(85, 61)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(19, 14)
        Me.Label88.TabIndex = 22
        Me.Label88.Text = "to"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBox84
        '
        Me.TextBox84.Location = New System.Drawing.Point(173, 134)
        Me.TextBox84.Name = "TextBox84"
        Me.TextBox84.Size = New System.Drawing.Size(63, 20)
        Me.TextBox84.TabIndex = 45
        Me.TextBox84.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox69
        '
        Me.TextBox69.Location = New System.Drawing.Point(173, 58)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(63, 20)
        Me.TextBox69.TabIndex = 23
        Me.TextBox69.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(85, 137)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(19, 14)
        Me.Label94.TabIndex = 44
        Me.Label94.Text = "to"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBox70
        '
        Me.TextBox70.Location = New System.Drawing.Point(242, 58)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.Size = New System.Drawing.Size(63, 20)
        Me.TextBox70.TabIndex = 24
        Me.TextBox70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox85
        '
        Me.TextBox85.Location = New System.Drawing.Point(105, 134)
        Me.TextBox85.Name = "TextBox85"
        Me.TextBox85.Size = New System.Drawing.Size(62, 20)
        Me.TextBox85.TabIndex = 43
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(173, 43)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(63, 14)
        Me.Label89.TabIndex = 25
        Me.Label89.Text = "Service Call"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBox86
        '
        Me.TextBox86.Location = New System.Drawing.Point(22, 134)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.Size = New System.Drawing.Size(62, 20)
        Me.TextBox86.TabIndex = 42
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(240, 43)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(63, 14)
        Me.Label90.TabIndex = 26
        Me.Label90.Text = "Hourly Rate"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBox75
        '
        Me.TextBox75.Location = New System.Drawing.Point(242, 115)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.Size = New System.Drawing.Size(63, 20)
        Me.TextBox75.TabIndex = 41
        Me.TextBox75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox74
        '
        Me.TextBox74.Location = New System.Drawing.Point(22, 77)
        Me.TextBox74.Name = "TextBox74"
        Me.TextBox74.Size = New System.Drawing.Size(62, 20)
        Me.TextBox74.TabIndex = 27
        '
        'TextBox76
        '
        Me.TextBox76.Location = New System.Drawing.Point(173, 115)
        Me.TextBox76.Name = "TextBox76"
        Me.TextBox76.Size = New System.Drawing.Size(63, 20)
        Me.TextBox76.TabIndex = 40
        Me.TextBox76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox73
        '
        Me.TextBox73.Location = New System.Drawing.Point(105, 77)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.Size = New System.Drawing.Size(62, 20)
        Me.TextBox73.TabIndex = 28
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(85, 118)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(19, 14)
        Me.Label92.TabIndex = 39
        Me.Label92.Text = "to"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(85, 80)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(19, 14)
        Me.Label91.TabIndex = 29
        Me.Label91.Text = "to"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TextBox77
        '
        Me.TextBox77.Location = New System.Drawing.Point(105, 115)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(62, 20)
        Me.TextBox77.TabIndex = 38
        '
        'TextBox72
        '
        Me.TextBox72.Location = New System.Drawing.Point(173, 77)
        Me.TextBox72.Name = "TextBox72"
        Me.TextBox72.Size = New System.Drawing.Size(63, 20)
        Me.TextBox72.TabIndex = 30
        Me.TextBox72.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox78
        '
        Me.TextBox78.Location = New System.Drawing.Point(22, 115)
        Me.TextBox78.Name = "TextBox78"
        Me.TextBox78.Size = New System.Drawing.Size(62, 20)
        Me.TextBox78.TabIndex = 37
        '
        'TextBox71
        '
        Me.TextBox71.Location = New System.Drawing.Point(242, 77)
        Me.TextBox71.Name = "TextBox71"
        Me.TextBox71.Size = New System.Drawing.Size(63, 20)
        Me.TextBox71.TabIndex = 31
        Me.TextBox71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox79
        '
        Me.TextBox79.Location = New System.Drawing.Point(242, 96)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.Size = New System.Drawing.Size(63, 20)
        Me.TextBox79.TabIndex = 36
        Me.TextBox79.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox82
        '
        Me.TextBox82.Location = New System.Drawing.Point(22, 96)
        Me.TextBox82.Name = "TextBox82"
        Me.TextBox82.Size = New System.Drawing.Size(62, 20)
        Me.TextBox82.TabIndex = 32
        '
        'TextBox80
        '
        Me.TextBox80.Location = New System.Drawing.Point(173, 96)
        Me.TextBox80.Name = "TextBox80"
        Me.TextBox80.Size = New System.Drawing.Size(63, 20)
        Me.TextBox80.TabIndex = 35
        Me.TextBox80.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox81
        '
        Me.TextBox81.Location = New System.Drawing.Point(105, 96)
        Me.TextBox81.Name = "TextBox81"
        Me.TextBox81.Size = New System.Drawing.Size(62, 20)
        Me.TextBox81.TabIndex = 33
        '
        'Label93
        '
        Me.Label93.Location = New System.Drawing.Point(85, 99)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(19, 14)
        Me.Label93.TabIndex = 34
        Me.Label93.Text = "to"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel16)
        Me.TabPage5.Controls.Add(Me.Panel13)
        Me.TabPage5.Controls.Add(Me.Panel11)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(865, 580)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Accounts"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.Label116)
        Me.Panel16.Controls.Add(Me.ListView3)
        Me.Panel16.Location = New System.Drawing.Point(544, 6)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(221, 568)
        Me.Panel16.TabIndex = 8
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(27, 10)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(169, 16)
        Me.Label116.TabIndex = 50
        Me.Label116.Text = "Clubs && Other Accounts"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ListView3
        '
        Me.ListView3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7, Me.ColumnHeader8})
        Me.ListView3.FullRowSelect = True
        Me.ListView3.GridLines = True
        Me.ListView3.Location = New System.Drawing.Point(3, 42)
        Me.ListView3.Name = "ListView3"
        Me.ListView3.Size = New System.Drawing.Size(210, 514)
        Me.ListView3.TabIndex = 5
        Me.ListView3.UseCompatibleStateImageBehavior = False
        Me.ListView3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Account"
        Me.ColumnHeader7.Width = 90
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "ID"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader8.Width = 87
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.Label113)
        Me.Panel13.Controls.Add(Me.ListView4)
        Me.Panel13.Location = New System.Drawing.Point(400, 6)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(138, 568)
        Me.Panel13.TabIndex = 7
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(7, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(121, 39)
        Me.Label113.TabIndex = 50
        Me.Label113.Text = "Accounts not signed up for"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListView4
        '
        Me.ListView4.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAccountNot})
        Me.ListView4.FullRowSelect = True
        Me.ListView4.GridLines = True
        Me.ListView4.Location = New System.Drawing.Point(5, 42)
        Me.ListView4.Name = "ListView4"
        Me.ListView4.Size = New System.Drawing.Size(124, 514)
        Me.ListView4.TabIndex = 5
        Me.ListView4.UseCompatibleStateImageBehavior = False
        Me.ListView4.View = System.Windows.Forms.View.Details
        '
        'chAccountNot
        '
        Me.chAccountNot.Text = "Account"
        Me.chAccountNot.Width = 90
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.Label111)
        Me.Panel11.Controls.Add(Me.ListView2)
        Me.Panel11.Location = New System.Drawing.Point(89, 6)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(305, 568)
        Me.Panel11.TabIndex = 6
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(74, 10)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(133, 16)
        Me.Label111.TabIndex = 50
        Me.Label111.Text = "National Accounts"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chAccount, Me.chAccID, Me.chDateCreated})
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Location = New System.Drawing.Point(3, 42)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(295, 514)
        Me.ListView2.TabIndex = 5
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'chAccount
        '
        Me.chAccount.Text = "Account"
        Me.chAccount.Width = 90
        '
        'chAccID
        '
        Me.chAccID.Text = "ID"
        Me.chAccID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chAccID.Width = 87
        '
        'chDateCreated
        '
        Me.chDateCreated.Text = "Signed On"
        Me.chDateCreated.Width = 87
        '
        'lblLoc
        '
        Me.lblLoc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoc.Location = New System.Drawing.Point(150, 3)
        Me.lblLoc.Name = "lblLoc"
        Me.lblLoc.Size = New System.Drawing.Size(873, 67)
        Me.lblLoc.TabIndex = 3
        Me.lblLoc.Text = "Select a Location"
        Me.lblLoc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Location = New System.Drawing.Point(2, 3)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1029, 701)
        Me.TabControl2.TabIndex = 4
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.lvLoc)
        Me.TabPage6.Controls.Add(Me.TabControl1)
        Me.TabPage6.Controls.Add(Me.lblLoc)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1021, 675)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "Location View"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Panel15)
        Me.TabPage7.Controls.Add(Me.Panel14)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1021, 675)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "Account View"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.TextBox1)
        Me.Panel15.Controls.Add(Me.Label115)
        Me.Panel15.Location = New System.Drawing.Point(617, 6)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(401, 659)
        Me.Panel15.TabIndex = 8
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(3, 42)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(391, 610)
        Me.TextBox1.TabIndex = 51
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(114, 13)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(184, 16)
        Me.Label115.TabIndex = 50
        Me.Label115.Text = "Important Acccount Notes"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.Label114)
        Me.Panel14.Controls.Add(Me.ListView1)
        Me.Panel14.Location = New System.Drawing.Point(6, 6)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(605, 659)
        Me.Panel14.TabIndex = 7
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(208, 13)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(133, 16)
        Me.Label114.TabIndex = 50
        Me.Label114.Text = "National Accounts"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(3, 42)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(595, 610)
        Me.ListView1.TabIndex = 5
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Account"
        Me.ColumnHeader1.Width = 90
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Setup Date"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader2.Width = 87
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "# Locs Signed"
        Me.ColumnHeader3.Width = 87
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "# Locs Not Signed"
        Me.ColumnHeader4.Width = 101
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Contact Name"
        Me.ColumnHeader5.Width = 99
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Contact Number"
        Me.ColumnHeader6.Width = 96
        '
        'buttLoadFid
        '
        Me.buttLoadFid.Location = New System.Drawing.Point(54, 362)
        Me.buttLoadFid.Name = "buttLoadFid"
        Me.buttLoadFid.Size = New System.Drawing.Size(134, 50)
        Me.buttLoadFid.TabIndex = 8
        Me.buttLoadFid.Text = "Load FID"
        Me.buttLoadFid.UseVisualStyleBackColor = True
        '
        'frm_FID_Manager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 702)
        Me.Controls.Add(Me.TabControl2)
        Me.Name = "frm_FID_Manager"
        Me.Text = "FID Manager"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
