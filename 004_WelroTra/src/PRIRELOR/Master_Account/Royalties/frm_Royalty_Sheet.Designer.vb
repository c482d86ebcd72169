Namespace PRIRELOR.Master_Account.Royalties
Partial Class frm_Royalty_Sheet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.buttReCal = New System.Windows.Forms.Button()
        Me.buttPost_Changes = New System.Windows.Forms.Button()
        Me.buttSubmit_Report = New System.Windows.Forms.Button()
        Me.cbVerify = New System.Windows.Forms.CheckBox()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtAd_Totals = New System.Windows.Forms.TextBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCDU_MC2_Num = New System.Windows.Forms.TextBox()
        Me.txtTrunk_MC2_Num = New System.Windows.Forms.TextBox()
        Me.txtRoyalty_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.txtOU_Rate_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.txtGOA_MC2_Num = New System.Windows.Forms.TextBox()
        Me.txtSub_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.txtTax_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.txtGOA_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.txtTrunk_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.txtCDU_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox68 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtCDU_CM_Num = New System.Windows.Forms.TextBox()
        Me.txtRoyalty_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtTotal_Open_Royalty = New System.Windows.Forms.TextBox()
        Me.txtTrunk_CM_Num = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtOU_Rate_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtService_CM_Num = New System.Windows.Forms.TextBox()
        Me.txtSub_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtGOA_CM_Num = New System.Windows.Forms.TextBox()
        Me.txtTax_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtEDU_CM_Num = New System.Windows.Forms.TextBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.txtDead_Call = New System.Windows.Forms.TextBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.txtTax_CM_Num = New System.Windows.Forms.TextBox()
        Me.txtGOA_NA_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox51 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.txtTrunk_NA_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.txtCDU_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtCDU_CM_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.txtTrunk_CM_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.txtService_CM_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox58 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox59 = New System.Windows.Forms.TextBox()
        Me.txtTax_CM_Sales = New System.Windows.Forms.TextBox()
        Me.txtGOA_NA_Num = New System.Windows.Forms.TextBox()
        Me.txtSub_CM_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox61 = New System.Windows.Forms.TextBox()
        Me.txtOU_Rate_CM_Sales = New System.Windows.Forms.TextBox()
        Me.txtTrunk_NA_Num = New System.Windows.Forms.TextBox()
        Me.txtRoyalty_CM_Sales = New System.Windows.Forms.TextBox()
        Me.txtCDU_NA_Num = New System.Windows.Forms.TextBox()
        Me.txtCDU_MC_Num = New System.Windows.Forms.TextBox()
        Me.txtTrunk_MC_Num = New System.Windows.Forms.TextBox()
        Me.txtRoyalty_MC_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.txtOU_Rate_MC_Sales = New System.Windows.Forms.TextBox()
        Me.txtGOA_MC_Num = New System.Windows.Forms.TextBox()
        Me.txtSub_MC_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.txtTax_MC_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.txtGOA_MC_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.txtTrunk_MC_Sales = New System.Windows.Forms.TextBox()
        Me.txtCDU_MC_Sales = New System.Windows.Forms.TextBox()
        Me.txtTotal_Royalty = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.txtAD_Fee = New System.Windows.Forms.TextBox()
        Me.txtAD_Gross = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtTire_MC2_Num = New System.Windows.Forms.TextBox()
        Me.txtJump_MC2_Num = New System.Windows.Forms.TextBox()
        Me.txtFuel_MC2_Num = New System.Windows.Forms.TextBox()
        Me.txtOther_MC2_Num = New System.Windows.Forms.TextBox()
        Me.txtRA_Payment_MC2 = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.txtRA_Rate_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.txtRA_Sub_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.txtRA_Tax_MC2 = New System.Windows.Forms.TextBox()
        Me.TextBox52 = New System.Windows.Forms.TextBox()
        Me.txtOther_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.txtFuel_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.txtJump_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.txtTire_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtRoad_Totals = New System.Windows.Forms.TextBox()
        Me.txtTire_CM_Num = New System.Windows.Forms.TextBox()
        Me.txtJump_CM_Num = New System.Windows.Forms.TextBox()
        Me.txtFuel_CM_Num = New System.Windows.Forms.TextBox()
        Me.txtRA_Payment_NA = New System.Windows.Forms.TextBox()
        Me.txtOther_CM_Num = New System.Windows.Forms.TextBox()
        Me.txtRA_Rate_NA_Sales = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox73 = New System.Windows.Forms.TextBox()
        Me.txtRA_Sub_NA_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox75 = New System.Windows.Forms.TextBox()
        Me.txtRA_Tax_NA = New System.Windows.Forms.TextBox()
        Me.TextBox77 = New System.Windows.Forms.TextBox()
        Me.txtOther_NA_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox79 = New System.Windows.Forms.TextBox()
        Me.txtFuel_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtJump_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtTire_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtTire_CM_Sales = New System.Windows.Forms.TextBox()
        Me.txtJump_CM_Sales = New System.Windows.Forms.TextBox()
        Me.txtFuel_CM_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox90 = New System.Windows.Forms.TextBox()
        Me.txtOther_CM_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox92 = New System.Windows.Forms.TextBox()
        Me.txtRA_Tax_CM = New System.Windows.Forms.TextBox()
        Me.TextBox94 = New System.Windows.Forms.TextBox()
        Me.txtRA_Sub_CM_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox96 = New System.Windows.Forms.TextBox()
        Me.txtRA_Rate_CM_Sales = New System.Windows.Forms.TextBox()
        Me.txtOther_NA_Num = New System.Windows.Forms.TextBox()
        Me.txtRA_Payment_CM = New System.Windows.Forms.TextBox()
        Me.txtFuel_NA_Num = New System.Windows.Forms.TextBox()
        Me.txtJump_NA_Num = New System.Windows.Forms.TextBox()
        Me.txtTire_NA_Num = New System.Windows.Forms.TextBox()
        Me.txtTire_MC_Num = New System.Windows.Forms.TextBox()
        Me.txtJump_MC_Num = New System.Windows.Forms.TextBox()
        Me.txtFuel_MC_Num = New System.Windows.Forms.TextBox()
        Me.txtOther_MC_Num = New System.Windows.Forms.TextBox()
        Me.txtRA_Payment_MC = New System.Windows.Forms.TextBox()
        Me.TextBox112 = New System.Windows.Forms.TextBox()
        Me.txtRA_Rate_MC_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox114 = New System.Windows.Forms.TextBox()
        Me.txtRA_Sub_MC_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox116 = New System.Windows.Forms.TextBox()
        Me.txtRA_Tax_MC = New System.Windows.Forms.TextBox()
        Me.TextBox118 = New System.Windows.Forms.TextBox()
        Me.txtOther_MC_Sales = New System.Windows.Forms.TextBox()
        Me.txtFuel_MC_Sales = New System.Windows.Forms.TextBox()
        Me.txtJump_MC_Sales = New System.Windows.Forms.TextBox()
        Me.txtTire_MC_Sales = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtLS_Service_MC2_Num = New System.Windows.Forms.TextBox()
        Me.TextBox65 = New System.Windows.Forms.TextBox()
        Me.TextBox67 = New System.Windows.Forms.TextBox()
        Me.TextBox69 = New System.Windows.Forms.TextBox()
        Me.TextBox70 = New System.Windows.Forms.TextBox()
        Me.txtLS_Payment_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Rate_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Sub_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Tax_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Service_MC2_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox66 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtLS_Totals = New System.Windows.Forms.TextBox()
        Me.txtLS_Service_CM_Num = New System.Windows.Forms.TextBox()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.TextBox86 = New System.Windows.Forms.TextBox()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox107 = New System.Windows.Forms.TextBox()
        Me.txtLS_Payment_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Rate_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Sub_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Tax_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Service_NA_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Service_CM_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Tax_CM_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Sub_CM_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Rate_CM_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Payment_CM_Sales = New System.Windows.Forms.TextBox()
        Me.TextBox140 = New System.Windows.Forms.TextBox()
        Me.TextBox142 = New System.Windows.Forms.TextBox()
        Me.TextBox144 = New System.Windows.Forms.TextBox()
        Me.TextBox145 = New System.Windows.Forms.TextBox()
        Me.txtLS_Service_NA_Num = New System.Windows.Forms.TextBox()
        Me.txtLS_Service_MC_Num = New System.Windows.Forms.TextBox()
        Me.TextBox148 = New System.Windows.Forms.TextBox()
        Me.TextBox149 = New System.Windows.Forms.TextBox()
        Me.TextBox150 = New System.Windows.Forms.TextBox()
        Me.TextBox152 = New System.Windows.Forms.TextBox()
        Me.txtLS_Payment_MC_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Rate_MC_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Sub_MC_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Tax_MC_Sales = New System.Windows.Forms.TextBox()
        Me.txtLS_Service_MC_Sales = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AcceptRoyaltiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RejectRoyaltiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel11.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel11
        '
        Me.Panel11.AutoScroll = True
        Me.Panel11.BackColor = System.Drawing.Color.LightGray
        Me.Panel11.Controls.Add(Me.Panel16)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11.Location = New System.Drawing.Point(0, 24)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1005, 638)
        Me.Panel11.TabIndex = 180
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel16.Controls.Add(Me.buttReCal)
        Me.Panel16.Controls.Add(Me.buttPost_Changes)
        Me.Panel16.Controls.Add(Me.buttSubmit_Report)
        Me.Panel16.Controls.Add(Me.cbVerify)
        Me.Panel16.Controls.Add(Me.Panel18)
        Me.Panel16.Controls.Add(Me.txtAd_Totals)
        Me.Panel16.Controls.Add(Me.Panel8)
        Me.Panel16.Controls.Add(Me.txtTotal_Royalty)
        Me.Panel16.Controls.Add(Me.Label46)
        Me.Panel16.Controls.Add(Me.Panel14)
        Me.Panel16.Controls.Add(Me.Panel9)
        Me.Panel16.Controls.Add(Me.Panel13)
        Me.Panel16.Controls.Add(Me.Label45)
        Me.Panel16.Location = New System.Drawing.Point(14, 3)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(971, 1026)
        Me.Panel16.TabIndex = 180
        '
        'buttReCal
        '
        Me.buttReCal.Location = New System.Drawing.Point(21, 902)
        Me.buttReCal.Name = "buttReCal"
        Me.buttReCal.Size = New System.Drawing.Size(82, 41)
        Me.buttReCal.TabIndex = 188
        Me.buttReCal.Text = "Re-Calculate"
        Me.buttReCal.UseVisualStyleBackColor = True
        Me.buttReCal.Visible = False
        '
        'buttPost_Changes
        '
        Me.buttPost_Changes.Enabled = False
        Me.buttPost_Changes.Location = New System.Drawing.Point(300, 945)
        Me.buttPost_Changes.Name = "buttPost_Changes"
        Me.buttPost_Changes.Size = New System.Drawing.Size(197, 41)
        Me.buttPost_Changes.TabIndex = 308
        Me.buttPost_Changes.Text = "Post Changes"
        Me.buttPost_Changes.UseVisualStyleBackColor = True
        Me.buttPost_Changes.Visible = False
        '
        'buttSubmit_Report
        '
        Me.buttSubmit_Report.Enabled = False
        Me.buttSubmit_Report.Location = New System.Drawing.Point(300, 969)
        Me.buttSubmit_Report.Name = "buttSubmit_Report"
        Me.buttSubmit_Report.Size = New System.Drawing.Size(197, 41)
        Me.buttSubmit_Report.TabIndex = 306
        Me.buttSubmit_Report.Text = "Post Report"
        Me.buttSubmit_Report.UseVisualStyleBackColor = True
        Me.buttSubmit_Report.Visible = False
        '
        'cbVerify
        '
        Me.cbVerify.AutoSize = True
        Me.cbVerify.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbVerify.Location = New System.Drawing.Point(165, 933)
        Me.cbVerify.Name = "cbVerify"
        Me.cbVerify.Size = New System.Drawing.Size(542, 20)
        Me.cbVerify.TabIndex = 305
        Me.cbVerify.Text = "I certify that the above data is true and correct to the best of my knowledge."
        Me.cbVerify.UseVisualStyleBackColor = True
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel18.Controls.Add(Me.Label35)
        Me.Panel18.Controls.Add(Me.Label36)
        Me.Panel18.Location = New System.Drawing.Point(25, 970)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(804, 39)
        Me.Panel18.TabIndex = 184
        Me.Panel18.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(9, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(156, 13)
        Me.Label35.TabIndex = 35
        Me.Label35.Text = "Owner/Manager Signature"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(529, 16)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(30, 13)
        Me.Label36.TabIndex = 36
        Me.Label36.Text = "Date"
        '
        'txtAd_Totals
        '
        Me.txtAd_Totals.Location = New System.Drawing.Point(732, 889)
        Me.txtAd_Totals.Name = "txtAd_Totals"
        Me.txtAd_Totals.Size = New System.Drawing.Size(75, 20)
        Me.txtAd_Totals.TabIndex = 304
        Me.txtAd_Totals.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.LightGray
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.Label1)
        Me.Panel8.Controls.Add(Me.Label51)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Controls.Add(Me.Label50)
        Me.Panel8.Controls.Add(Me.Panel2)
        Me.Panel8.Controls.Add(Me.Label49)
        Me.Panel8.Controls.Add(Me.Panel7)
        Me.Panel8.Location = New System.Drawing.Point(3, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(965, 286)
        Me.Panel8.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(645, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 185
        Me.Label1.Text = "Motor Club over $25"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(815, 5)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(76, 13)
        Me.Label51.TabIndex = 185
        Me.Label51.Text = "Nat'l Accounts"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "OPENING/UNLOCKING"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(501, 5)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(112, 13)
        Me.Label50.TabIndex = 135
        Me.Label50.Text = "Motor Club $25 or less"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Location = New System.Drawing.Point(8, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(282, 250)
        Me.Panel2.TabIndex = 48
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(143, 16)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Car Door Unlocking"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Trunk Opening"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(5, 63)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(229, 16)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Service Call (All Service Types)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(213, 16)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Paid GOA (All Service Types)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(5, 101)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(225, 16)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Emergency Car Door Unlocking"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(214, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Dead Call (All Service Types)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(5, 139)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 16)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "LESS Sales Tax"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(5, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(263, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Sales Subtotals (Opening/Unlocking)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 177)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(244, 16)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Royalty Rate (Opening/Unlocking)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(5, 196)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(271, 16)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Royalty Payment (Opening/Unlocking)"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(354, 5)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(65, 13)
        Me.Label49.TabIndex = 41
        Me.Label49.Text = "Core Market"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.DimGray
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.txtCDU_MC2_Num)
        Me.Panel7.Controls.Add(Me.txtTrunk_MC2_Num)
        Me.Panel7.Controls.Add(Me.txtRoyalty_MC2_Sales)
        Me.Panel7.Controls.Add(Me.TextBox4)
        Me.Panel7.Controls.Add(Me.txtOU_Rate_MC2_Sales)
        Me.Panel7.Controls.Add(Me.txtGOA_MC2_Num)
        Me.Panel7.Controls.Add(Me.txtSub_MC2_Sales)
        Me.Panel7.Controls.Add(Me.TextBox10)
        Me.Panel7.Controls.Add(Me.txtTax_MC2_Sales)
        Me.Panel7.Controls.Add(Me.TextBox13)
        Me.Panel7.Controls.Add(Me.TextBox14)
        Me.Panel7.Controls.Add(Me.TextBox15)
        Me.Panel7.Controls.Add(Me.TextBox18)
        Me.Panel7.Controls.Add(Me.TextBox21)
        Me.Panel7.Controls.Add(Me.txtGOA_MC2_Sales)
        Me.Panel7.Controls.Add(Me.TextBox28)
        Me.Panel7.Controls.Add(Me.TextBox29)
        Me.Panel7.Controls.Add(Me.TextBox31)
        Me.Panel7.Controls.Add(Me.txtTrunk_MC2_Sales)
        Me.Panel7.Controls.Add(Me.txtCDU_MC2_Sales)
        Me.Panel7.Controls.Add(Me.TextBox68)
        Me.Panel7.Controls.Add(Me.Label62)
        Me.Panel7.Controls.Add(Me.Label63)
        Me.Panel7.Controls.Add(Me.Label60)
        Me.Panel7.Controls.Add(Me.Label61)
        Me.Panel7.Controls.Add(Me.Label59)
        Me.Panel7.Controls.Add(Me.Label54)
        Me.Panel7.Controls.Add(Me.txtCDU_CM_Num)
        Me.Panel7.Controls.Add(Me.txtRoyalty_NA_Sales)
        Me.Panel7.Controls.Add(Me.txtTotal_Open_Royalty)
        Me.Panel7.Controls.Add(Me.txtTrunk_CM_Num)
        Me.Panel7.Controls.Add(Me.Label47)
        Me.Panel7.Controls.Add(Me.txtOU_Rate_NA_Sales)
        Me.Panel7.Controls.Add(Me.txtService_CM_Num)
        Me.Panel7.Controls.Add(Me.txtSub_NA_Sales)
        Me.Panel7.Controls.Add(Me.txtGOA_CM_Num)
        Me.Panel7.Controls.Add(Me.txtTax_NA_Sales)
        Me.Panel7.Controls.Add(Me.txtEDU_CM_Num)
        Me.Panel7.Controls.Add(Me.TextBox48)
        Me.Panel7.Controls.Add(Me.txtDead_Call)
        Me.Panel7.Controls.Add(Me.TextBox49)
        Me.Panel7.Controls.Add(Me.txtTax_CM_Num)
        Me.Panel7.Controls.Add(Me.txtGOA_NA_Sales)
        Me.Panel7.Controls.Add(Me.TextBox24)
        Me.Panel7.Controls.Add(Me.TextBox51)
        Me.Panel7.Controls.Add(Me.TextBox27)
        Me.Panel7.Controls.Add(Me.txtTrunk_NA_Sales)
        Me.Panel7.Controls.Add(Me.TextBox30)
        Me.Panel7.Controls.Add(Me.txtCDU_NA_Sales)
        Me.Panel7.Controls.Add(Me.txtCDU_CM_Sales)
        Me.Panel7.Controls.Add(Me.TextBox54)
        Me.Panel7.Controls.Add(Me.txtTrunk_CM_Sales)
        Me.Panel7.Controls.Add(Me.TextBox55)
        Me.Panel7.Controls.Add(Me.txtService_CM_Sales)
        Me.Panel7.Controls.Add(Me.TextBox56)
        Me.Panel7.Controls.Add(Me.TextBox41)
        Me.Panel7.Controls.Add(Me.TextBox57)
        Me.Panel7.Controls.Add(Me.TextBox40)
        Me.Panel7.Controls.Add(Me.TextBox58)
        Me.Panel7.Controls.Add(Me.TextBox39)
        Me.Panel7.Controls.Add(Me.TextBox59)
        Me.Panel7.Controls.Add(Me.txtTax_CM_Sales)
        Me.Panel7.Controls.Add(Me.txtGOA_NA_Num)
        Me.Panel7.Controls.Add(Me.txtSub_CM_Sales)
        Me.Panel7.Controls.Add(Me.TextBox61)
        Me.Panel7.Controls.Add(Me.txtOU_Rate_CM_Sales)
        Me.Panel7.Controls.Add(Me.txtTrunk_NA_Num)
        Me.Panel7.Controls.Add(Me.txtRoyalty_CM_Sales)
        Me.Panel7.Controls.Add(Me.txtCDU_NA_Num)
        Me.Panel7.Controls.Add(Me.txtCDU_MC_Num)
        Me.Panel7.Controls.Add(Me.txtTrunk_MC_Num)
        Me.Panel7.Controls.Add(Me.txtRoyalty_MC_Sales)
        Me.Panel7.Controls.Add(Me.TextBox26)
        Me.Panel7.Controls.Add(Me.txtOU_Rate_MC_Sales)
        Me.Panel7.Controls.Add(Me.txtGOA_MC_Num)
        Me.Panel7.Controls.Add(Me.txtSub_MC_Sales)
        Me.Panel7.Controls.Add(Me.TextBox23)
        Me.Panel7.Controls.Add(Me.txtTax_MC_Sales)
        Me.Panel7.Controls.Add(Me.TextBox22)
        Me.Panel7.Controls.Add(Me.TextBox7)
        Me.Panel7.Controls.Add(Me.TextBox20)
        Me.Panel7.Controls.Add(Me.TextBox8)
        Me.Panel7.Controls.Add(Me.TextBox19)
        Me.Panel7.Controls.Add(Me.txtGOA_MC_Sales)
        Me.Panel7.Controls.Add(Me.TextBox17)
        Me.Panel7.Controls.Add(Me.TextBox11)
        Me.Panel7.Controls.Add(Me.TextBox16)
        Me.Panel7.Controls.Add(Me.txtTrunk_MC_Sales)
        Me.Panel7.Controls.Add(Me.txtCDU_MC_Sales)
        Me.Panel7.Location = New System.Drawing.Point(296, 21)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(662, 251)
        Me.Panel7.TabIndex = 176
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(416, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 206
        Me.Label2.Text = "Sales"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(335, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 16)
        Me.Label10.TabIndex = 205
        Me.Label10.Text = "Number"
        '
        'txtCDU_MC2_Num
        '
        Me.txtCDU_MC2_Num.Location = New System.Drawing.Point(327, 22)
        Me.txtCDU_MC2_Num.Name = "txtCDU_MC2_Num"
        Me.txtCDU_MC2_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtCDU_MC2_Num.TabIndex = 184
        Me.txtCDU_MC2_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTrunk_MC2_Num
        '
        Me.txtTrunk_MC2_Num.Location = New System.Drawing.Point(327, 41)
        Me.txtTrunk_MC2_Num.Name = "txtTrunk_MC2_Num"
        Me.txtTrunk_MC2_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtTrunk_MC2_Num.TabIndex = 186
        Me.txtTrunk_MC2_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRoyalty_MC2_Sales
        '
        Me.txtRoyalty_MC2_Sales.Location = New System.Drawing.Point(401, 193)
        Me.txtRoyalty_MC2_Sales.Name = "txtRoyalty_MC2_Sales"
        Me.txtRoyalty_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtRoyalty_MC2_Sales.TabIndex = 204
        Me.txtRoyalty_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox4.Location = New System.Drawing.Point(327, 60)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(75, 20)
        Me.TextBox4.TabIndex = 187
        '
        'txtOU_Rate_MC2_Sales
        '
        Me.txtOU_Rate_MC2_Sales.BackColor = System.Drawing.Color.LightYellow
        Me.txtOU_Rate_MC2_Sales.Location = New System.Drawing.Point(401, 174)
        Me.txtOU_Rate_MC2_Sales.Name = "txtOU_Rate_MC2_Sales"
        Me.txtOU_Rate_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtOU_Rate_MC2_Sales.TabIndex = 203
        Me.txtOU_Rate_MC2_Sales.Text = "6.0%"
        Me.txtOU_Rate_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGOA_MC2_Num
        '
        Me.txtGOA_MC2_Num.Location = New System.Drawing.Point(327, 79)
        Me.txtGOA_MC2_Num.Name = "txtGOA_MC2_Num"
        Me.txtGOA_MC2_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtGOA_MC2_Num.TabIndex = 188
        Me.txtGOA_MC2_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSub_MC2_Sales
        '
        Me.txtSub_MC2_Sales.Location = New System.Drawing.Point(401, 155)
        Me.txtSub_MC2_Sales.Name = "txtSub_MC2_Sales"
        Me.txtSub_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtSub_MC2_Sales.TabIndex = 202
        Me.txtSub_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox10.Location = New System.Drawing.Point(327, 98)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(75, 20)
        Me.TextBox10.TabIndex = 189
        '
        'txtTax_MC2_Sales
        '
        Me.txtTax_MC2_Sales.Location = New System.Drawing.Point(401, 136)
        Me.txtTax_MC2_Sales.Name = "txtTax_MC2_Sales"
        Me.txtTax_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtTax_MC2_Sales.TabIndex = 201
        Me.txtTax_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox13.Location = New System.Drawing.Point(327, 117)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(75, 20)
        Me.TextBox13.TabIndex = 190
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox14.Location = New System.Drawing.Point(401, 117)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(75, 20)
        Me.TextBox14.TabIndex = 200
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox15.Location = New System.Drawing.Point(327, 136)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(75, 20)
        Me.TextBox15.TabIndex = 191
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox18.Location = New System.Drawing.Point(401, 98)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(75, 20)
        Me.TextBox18.TabIndex = 199
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(327, 155)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.ReadOnly = True
        Me.TextBox21.Size = New System.Drawing.Size(75, 20)
        Me.TextBox21.TabIndex = 192
        Me.TextBox21.Text = "1C-->"
        Me.TextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGOA_MC2_Sales
        '
        Me.txtGOA_MC2_Sales.Location = New System.Drawing.Point(401, 79)
        Me.txtGOA_MC2_Sales.Name = "txtGOA_MC2_Sales"
        Me.txtGOA_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtGOA_MC2_Sales.TabIndex = 198
        Me.txtGOA_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox28.Location = New System.Drawing.Point(327, 174)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(75, 20)
        Me.TextBox28.TabIndex = 193
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox29.Location = New System.Drawing.Point(401, 60)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(75, 20)
        Me.TextBox29.TabIndex = 197
        Me.TextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(327, 193)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(75, 20)
        Me.TextBox31.TabIndex = 194
        Me.TextBox31.Text = "1G-->"
        Me.TextBox31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTrunk_MC2_Sales
        '
        Me.txtTrunk_MC2_Sales.Location = New System.Drawing.Point(401, 41)
        Me.txtTrunk_MC2_Sales.Name = "txtTrunk_MC2_Sales"
        Me.txtTrunk_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtTrunk_MC2_Sales.TabIndex = 196
        Me.txtTrunk_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCDU_MC2_Sales
        '
        Me.txtCDU_MC2_Sales.Location = New System.Drawing.Point(401, 22)
        Me.txtCDU_MC2_Sales.Name = "txtCDU_MC2_Sales"
        Me.txtCDU_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtCDU_MC2_Sales.TabIndex = 195
        Me.txtCDU_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox68
        '
        Me.TextBox68.Location = New System.Drawing.Point(482, 220)
        Me.TextBox68.Name = "TextBox68"
        Me.TextBox68.ReadOnly = True
        Me.TextBox68.Size = New System.Drawing.Size(75, 20)
        Me.TextBox68.TabIndex = 183
        Me.TextBox68.Text = "1I-->"
        Me.TextBox68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(570, 6)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(48, 16)
        Me.Label62.TabIndex = 182
        Me.Label62.Text = "Sales"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(490, 6)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(62, 16)
        Me.Label63.TabIndex = 181
        Me.Label63.Text = "Number"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(261, 6)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(48, 16)
        Me.Label60.TabIndex = 180
        Me.Label60.Text = "Sales"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.White
        Me.Label61.Location = New System.Drawing.Point(180, 6)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(62, 16)
        Me.Label61.TabIndex = 179
        Me.Label61.Text = "Number"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.White
        Me.Label59.Location = New System.Drawing.Point(105, 6)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(48, 16)
        Me.Label59.TabIndex = 178
        Me.Label59.Text = "Sales"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(24, 6)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(62, 16)
        Me.Label54.TabIndex = 177
        Me.Label54.Text = "Number"
        '
        'txtCDU_CM_Num
        '
        Me.txtCDU_CM_Num.Location = New System.Drawing.Point(17, 22)
        Me.txtCDU_CM_Num.Name = "txtCDU_CM_Num"
        Me.txtCDU_CM_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtCDU_CM_Num.TabIndex = 1
        Me.txtCDU_CM_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRoyalty_NA_Sales
        '
        Me.txtRoyalty_NA_Sales.Location = New System.Drawing.Point(556, 193)
        Me.txtRoyalty_NA_Sales.Name = "txtRoyalty_NA_Sales"
        Me.txtRoyalty_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtRoyalty_NA_Sales.TabIndex = 175
        Me.txtRoyalty_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotal_Open_Royalty
        '
        Me.txtTotal_Open_Royalty.Location = New System.Drawing.Point(556, 220)
        Me.txtTotal_Open_Royalty.Name = "txtTotal_Open_Royalty"
        Me.txtTotal_Open_Royalty.ReadOnly = True
        Me.txtTotal_Open_Royalty.Size = New System.Drawing.Size(75, 20)
        Me.txtTotal_Open_Royalty.TabIndex = 176
        Me.txtTotal_Open_Royalty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTrunk_CM_Num
        '
        Me.txtTrunk_CM_Num.Location = New System.Drawing.Point(17, 41)
        Me.txtTrunk_CM_Num.Name = "txtTrunk_CM_Num"
        Me.txtTrunk_CM_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtTrunk_CM_Num.TabIndex = 58
        Me.txtTrunk_CM_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(205, 219)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(269, 20)
        Me.Label47.TabIndex = 50
        Me.Label47.Text = "Total Opening/Unlocking Royalty"
        '
        'txtOU_Rate_NA_Sales
        '
        Me.txtOU_Rate_NA_Sales.BackColor = System.Drawing.Color.LightYellow
        Me.txtOU_Rate_NA_Sales.Location = New System.Drawing.Point(556, 174)
        Me.txtOU_Rate_NA_Sales.Name = "txtOU_Rate_NA_Sales"
        Me.txtOU_Rate_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtOU_Rate_NA_Sales.TabIndex = 174
        Me.txtOU_Rate_NA_Sales.Text = "6.0%"
        Me.txtOU_Rate_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtService_CM_Num
        '
        Me.txtService_CM_Num.Location = New System.Drawing.Point(17, 60)
        Me.txtService_CM_Num.Name = "txtService_CM_Num"
        Me.txtService_CM_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtService_CM_Num.TabIndex = 61
        Me.txtService_CM_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSub_NA_Sales
        '
        Me.txtSub_NA_Sales.Location = New System.Drawing.Point(556, 155)
        Me.txtSub_NA_Sales.Name = "txtSub_NA_Sales"
        Me.txtSub_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtSub_NA_Sales.TabIndex = 173
        Me.txtSub_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGOA_CM_Num
        '
        Me.txtGOA_CM_Num.BackColor = System.Drawing.Color.DarkGray
        Me.txtGOA_CM_Num.Location = New System.Drawing.Point(17, 79)
        Me.txtGOA_CM_Num.Name = "txtGOA_CM_Num"
        Me.txtGOA_CM_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtGOA_CM_Num.TabIndex = 64
        '
        'txtTax_NA_Sales
        '
        Me.txtTax_NA_Sales.Location = New System.Drawing.Point(556, 136)
        Me.txtTax_NA_Sales.Name = "txtTax_NA_Sales"
        Me.txtTax_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtTax_NA_Sales.TabIndex = 172
        Me.txtTax_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEDU_CM_Num
        '
        Me.txtEDU_CM_Num.Location = New System.Drawing.Point(17, 98)
        Me.txtEDU_CM_Num.Name = "txtEDU_CM_Num"
        Me.txtEDU_CM_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtEDU_CM_Num.TabIndex = 67
        Me.txtEDU_CM_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox48
        '
        Me.TextBox48.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox48.Location = New System.Drawing.Point(556, 117)
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.Size = New System.Drawing.Size(75, 20)
        Me.TextBox48.TabIndex = 171
        Me.TextBox48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDead_Call
        '
        Me.txtDead_Call.Location = New System.Drawing.Point(17, 117)
        Me.txtDead_Call.Name = "txtDead_Call"
        Me.txtDead_Call.Size = New System.Drawing.Size(75, 20)
        Me.txtDead_Call.TabIndex = 70
        Me.txtDead_Call.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox49
        '
        Me.TextBox49.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox49.Location = New System.Drawing.Point(556, 98)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.Size = New System.Drawing.Size(75, 20)
        Me.TextBox49.TabIndex = 170
        Me.TextBox49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTax_CM_Num
        '
        Me.txtTax_CM_Num.BackColor = System.Drawing.Color.DarkGray
        Me.txtTax_CM_Num.Location = New System.Drawing.Point(17, 136)
        Me.txtTax_CM_Num.Name = "txtTax_CM_Num"
        Me.txtTax_CM_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtTax_CM_Num.TabIndex = 73
        '
        'txtGOA_NA_Sales
        '
        Me.txtGOA_NA_Sales.Location = New System.Drawing.Point(556, 79)
        Me.txtGOA_NA_Sales.Name = "txtGOA_NA_Sales"
        Me.txtGOA_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtGOA_NA_Sales.TabIndex = 169
        Me.txtGOA_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox24
        '
        Me.TextBox24.ForeColor = System.Drawing.Color.Red
        Me.TextBox24.Location = New System.Drawing.Point(17, 155)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(75, 20)
        Me.TextBox24.TabIndex = 76
        Me.TextBox24.Text = "1A-->"
        Me.TextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox51
        '
        Me.TextBox51.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox51.Location = New System.Drawing.Point(556, 60)
        Me.TextBox51.Name = "TextBox51"
        Me.TextBox51.Size = New System.Drawing.Size(75, 20)
        Me.TextBox51.TabIndex = 168
        Me.TextBox51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox27
        '
        Me.TextBox27.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox27.Location = New System.Drawing.Point(17, 174)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(75, 20)
        Me.TextBox27.TabIndex = 79
        '
        'txtTrunk_NA_Sales
        '
        Me.txtTrunk_NA_Sales.Location = New System.Drawing.Point(556, 41)
        Me.txtTrunk_NA_Sales.Name = "txtTrunk_NA_Sales"
        Me.txtTrunk_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtTrunk_NA_Sales.TabIndex = 167
        Me.txtTrunk_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(17, 193)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(75, 20)
        Me.TextBox30.TabIndex = 82
        Me.TextBox30.Text = "1E-->"
        Me.TextBox30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCDU_NA_Sales
        '
        Me.txtCDU_NA_Sales.Location = New System.Drawing.Point(556, 22)
        Me.txtCDU_NA_Sales.Name = "txtCDU_NA_Sales"
        Me.txtCDU_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtCDU_NA_Sales.TabIndex = 166
        Me.txtCDU_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCDU_CM_Sales
        '
        Me.txtCDU_CM_Sales.Location = New System.Drawing.Point(91, 22)
        Me.txtCDU_CM_Sales.Name = "txtCDU_CM_Sales"
        Me.txtCDU_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtCDU_CM_Sales.TabIndex = 83
        Me.txtCDU_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox54
        '
        Me.TextBox54.Location = New System.Drawing.Point(482, 193)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ReadOnly = True
        Me.TextBox54.Size = New System.Drawing.Size(75, 20)
        Me.TextBox54.TabIndex = 165
        Me.TextBox54.Text = "1H-->"
        Me.TextBox54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTrunk_CM_Sales
        '
        Me.txtTrunk_CM_Sales.Location = New System.Drawing.Point(91, 41)
        Me.txtTrunk_CM_Sales.Name = "txtTrunk_CM_Sales"
        Me.txtTrunk_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtTrunk_CM_Sales.TabIndex = 84
        Me.txtTrunk_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox55
        '
        Me.TextBox55.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox55.Location = New System.Drawing.Point(482, 174)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(75, 20)
        Me.TextBox55.TabIndex = 164
        '
        'txtService_CM_Sales
        '
        Me.txtService_CM_Sales.Location = New System.Drawing.Point(91, 60)
        Me.txtService_CM_Sales.Name = "txtService_CM_Sales"
        Me.txtService_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtService_CM_Sales.TabIndex = 85
        Me.txtService_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox56
        '
        Me.TextBox56.Location = New System.Drawing.Point(482, 155)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.ReadOnly = True
        Me.TextBox56.Size = New System.Drawing.Size(75, 20)
        Me.TextBox56.TabIndex = 163
        Me.TextBox56.Text = "1D-->"
        Me.TextBox56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox41
        '
        Me.TextBox41.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox41.Location = New System.Drawing.Point(91, 79)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(75, 20)
        Me.TextBox41.TabIndex = 86
        Me.TextBox41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox57
        '
        Me.TextBox57.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox57.Location = New System.Drawing.Point(482, 136)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.Size = New System.Drawing.Size(75, 20)
        Me.TextBox57.TabIndex = 162
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox40.Location = New System.Drawing.Point(91, 98)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(75, 20)
        Me.TextBox40.TabIndex = 87
        Me.TextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox58
        '
        Me.TextBox58.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox58.Location = New System.Drawing.Point(482, 117)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(75, 20)
        Me.TextBox58.TabIndex = 161
        '
        'TextBox39
        '
        Me.TextBox39.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox39.Location = New System.Drawing.Point(91, 117)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(75, 20)
        Me.TextBox39.TabIndex = 88
        Me.TextBox39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox59
        '
        Me.TextBox59.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox59.Location = New System.Drawing.Point(482, 98)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(75, 20)
        Me.TextBox59.TabIndex = 160
        '
        'txtTax_CM_Sales
        '
        Me.txtTax_CM_Sales.Location = New System.Drawing.Point(91, 136)
        Me.txtTax_CM_Sales.Name = "txtTax_CM_Sales"
        Me.txtTax_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtTax_CM_Sales.TabIndex = 89
        Me.txtTax_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGOA_NA_Num
        '
        Me.txtGOA_NA_Num.Location = New System.Drawing.Point(482, 79)
        Me.txtGOA_NA_Num.Name = "txtGOA_NA_Num"
        Me.txtGOA_NA_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtGOA_NA_Num.TabIndex = 159
        Me.txtGOA_NA_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSub_CM_Sales
        '
        Me.txtSub_CM_Sales.Location = New System.Drawing.Point(91, 155)
        Me.txtSub_CM_Sales.Name = "txtSub_CM_Sales"
        Me.txtSub_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtSub_CM_Sales.TabIndex = 90
        Me.txtSub_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox61
        '
        Me.TextBox61.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox61.Location = New System.Drawing.Point(482, 60)
        Me.TextBox61.Name = "TextBox61"
        Me.TextBox61.Size = New System.Drawing.Size(75, 20)
        Me.TextBox61.TabIndex = 158
        '
        'txtOU_Rate_CM_Sales
        '
        Me.txtOU_Rate_CM_Sales.BackColor = System.Drawing.Color.LightYellow
        Me.txtOU_Rate_CM_Sales.Location = New System.Drawing.Point(91, 174)
        Me.txtOU_Rate_CM_Sales.Name = "txtOU_Rate_CM_Sales"
        Me.txtOU_Rate_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtOU_Rate_CM_Sales.TabIndex = 91
        Me.txtOU_Rate_CM_Sales.Text = "6.0%"
        Me.txtOU_Rate_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTrunk_NA_Num
        '
        Me.txtTrunk_NA_Num.Location = New System.Drawing.Point(482, 41)
        Me.txtTrunk_NA_Num.Name = "txtTrunk_NA_Num"
        Me.txtTrunk_NA_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtTrunk_NA_Num.TabIndex = 157
        Me.txtTrunk_NA_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRoyalty_CM_Sales
        '
        Me.txtRoyalty_CM_Sales.Location = New System.Drawing.Point(91, 193)
        Me.txtRoyalty_CM_Sales.Name = "txtRoyalty_CM_Sales"
        Me.txtRoyalty_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtRoyalty_CM_Sales.TabIndex = 92
        Me.txtRoyalty_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCDU_NA_Num
        '
        Me.txtCDU_NA_Num.Location = New System.Drawing.Point(482, 22)
        Me.txtCDU_NA_Num.Name = "txtCDU_NA_Num"
        Me.txtCDU_NA_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtCDU_NA_Num.TabIndex = 155
        Me.txtCDU_NA_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCDU_MC_Num
        '
        Me.txtCDU_MC_Num.Location = New System.Drawing.Point(172, 22)
        Me.txtCDU_MC_Num.Name = "txtCDU_MC_Num"
        Me.txtCDU_MC_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtCDU_MC_Num.TabIndex = 134
        Me.txtCDU_MC_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTrunk_MC_Num
        '
        Me.txtTrunk_MC_Num.Location = New System.Drawing.Point(172, 41)
        Me.txtTrunk_MC_Num.Name = "txtTrunk_MC_Num"
        Me.txtTrunk_MC_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtTrunk_MC_Num.TabIndex = 136
        Me.txtTrunk_MC_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRoyalty_MC_Sales
        '
        Me.txtRoyalty_MC_Sales.Location = New System.Drawing.Point(246, 193)
        Me.txtRoyalty_MC_Sales.Name = "txtRoyalty_MC_Sales"
        Me.txtRoyalty_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtRoyalty_MC_Sales.TabIndex = 154
        Me.txtRoyalty_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox26
        '
        Me.TextBox26.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox26.Location = New System.Drawing.Point(172, 60)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(75, 20)
        Me.TextBox26.TabIndex = 137
        '
        'txtOU_Rate_MC_Sales
        '
        Me.txtOU_Rate_MC_Sales.BackColor = System.Drawing.Color.LightYellow
        Me.txtOU_Rate_MC_Sales.Location = New System.Drawing.Point(246, 174)
        Me.txtOU_Rate_MC_Sales.Name = "txtOU_Rate_MC_Sales"
        Me.txtOU_Rate_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtOU_Rate_MC_Sales.TabIndex = 153
        Me.txtOU_Rate_MC_Sales.Text = "6.0%"
        Me.txtOU_Rate_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGOA_MC_Num
        '
        Me.txtGOA_MC_Num.Location = New System.Drawing.Point(172, 79)
        Me.txtGOA_MC_Num.Name = "txtGOA_MC_Num"
        Me.txtGOA_MC_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtGOA_MC_Num.TabIndex = 138
        Me.txtGOA_MC_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSub_MC_Sales
        '
        Me.txtSub_MC_Sales.Location = New System.Drawing.Point(246, 155)
        Me.txtSub_MC_Sales.Name = "txtSub_MC_Sales"
        Me.txtSub_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtSub_MC_Sales.TabIndex = 152
        Me.txtSub_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox23.Location = New System.Drawing.Point(172, 98)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(75, 20)
        Me.TextBox23.TabIndex = 139
        '
        'txtTax_MC_Sales
        '
        Me.txtTax_MC_Sales.Location = New System.Drawing.Point(246, 136)
        Me.txtTax_MC_Sales.Name = "txtTax_MC_Sales"
        Me.txtTax_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtTax_MC_Sales.TabIndex = 151
        Me.txtTax_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox22.Location = New System.Drawing.Point(172, 117)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(75, 20)
        Me.TextBox22.TabIndex = 140
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox7.Location = New System.Drawing.Point(246, 117)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(75, 20)
        Me.TextBox7.TabIndex = 150
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox20.Location = New System.Drawing.Point(172, 136)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(75, 20)
        Me.TextBox20.TabIndex = 141
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox8.Location = New System.Drawing.Point(246, 98)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(75, 20)
        Me.TextBox8.TabIndex = 149
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(172, 155)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(75, 20)
        Me.TextBox19.TabIndex = 142
        Me.TextBox19.Text = "1B-->"
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGOA_MC_Sales
        '
        Me.txtGOA_MC_Sales.Location = New System.Drawing.Point(246, 79)
        Me.txtGOA_MC_Sales.Name = "txtGOA_MC_Sales"
        Me.txtGOA_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtGOA_MC_Sales.TabIndex = 148
        Me.txtGOA_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox17.Location = New System.Drawing.Point(172, 174)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(75, 20)
        Me.TextBox17.TabIndex = 143
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox11.Location = New System.Drawing.Point(246, 60)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(75, 20)
        Me.TextBox11.TabIndex = 147
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox16
        '
        Me.TextBox16.Location = New System.Drawing.Point(172, 193)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(75, 20)
        Me.TextBox16.TabIndex = 144
        Me.TextBox16.Text = "1F-->"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTrunk_MC_Sales
        '
        Me.txtTrunk_MC_Sales.Location = New System.Drawing.Point(246, 41)
        Me.txtTrunk_MC_Sales.Name = "txtTrunk_MC_Sales"
        Me.txtTrunk_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtTrunk_MC_Sales.TabIndex = 146
        Me.txtTrunk_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCDU_MC_Sales
        '
        Me.txtCDU_MC_Sales.Location = New System.Drawing.Point(246, 22)
        Me.txtCDU_MC_Sales.Name = "txtCDU_MC_Sales"
        Me.txtCDU_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtCDU_MC_Sales.TabIndex = 145
        Me.txtCDU_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotal_Royalty
        '
        Me.txtTotal_Royalty.Location = New System.Drawing.Point(732, 763)
        Me.txtTotal_Royalty.Name = "txtTotal_Royalty"
        Me.txtTotal_Royalty.Size = New System.Drawing.Size(75, 20)
        Me.txtTotal_Royalty.TabIndex = 301
        Me.txtTotal_Royalty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(160, 765)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(567, 16)
        Me.Label46.TabIndex = 46
        Me.Label46.Text = "Total Royalty Fee - Please make check payable to Example Franchise Group, Inc. "
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.Label32)
        Me.Panel14.Controls.Add(Me.Panel5)
        Me.Panel14.Controls.Add(Me.Panel15)
        Me.Panel14.Location = New System.Drawing.Point(24, 794)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(805, 85)
        Me.Panel14.TabIndex = 183
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(5, 9)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(118, 13)
        Me.Label32.TabIndex = 32
        Me.Label32.Text = "ADVERTISING FEE"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Label34)
        Me.Panel5.Controls.Add(Me.Label33)
        Me.Panel5.Location = New System.Drawing.Point(9, 25)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(124, 51)
        Me.Panel5.TabIndex = 53
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(4, 7)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(66, 13)
        Me.Label34.TabIndex = 34
        Me.Label34.Text = "Gross Sales "
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 26)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(80, 13)
        Me.Label33.TabIndex = 33
        Me.Label33.Text = "Advertising Fee"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.DimGray
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.txtAD_Fee)
        Me.Panel15.Controls.Add(Me.txtAD_Gross)
        Me.Panel15.Location = New System.Drawing.Point(139, 25)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(652, 51)
        Me.Panel15.TabIndex = 185
        '
        'txtAD_Fee
        '
        Me.txtAD_Fee.Location = New System.Drawing.Point(511, 23)
        Me.txtAD_Fee.Name = "txtAD_Fee"
        Me.txtAD_Fee.Size = New System.Drawing.Size(121, 20)
        Me.txtAD_Fee.TabIndex = 303
        Me.txtAD_Fee.Text = "6%"
        Me.txtAD_Fee.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAD_Gross
        '
        Me.txtAD_Gross.Location = New System.Drawing.Point(511, 4)
        Me.txtAD_Gross.Name = "txtAD_Gross"
        Me.txtAD_Gross.Size = New System.Drawing.Size(121, 20)
        Me.txtAD_Gross.TabIndex = 302
        Me.txtAD_Gross.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.LightGray
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.Label42)
        Me.Panel9.Controls.Add(Me.Label40)
        Me.Panel9.Controls.Add(Me.Label58)
        Me.Panel9.Controls.Add(Me.Label53)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Controls.Add(Me.Label17)
        Me.Panel9.Controls.Add(Me.Panel3)
        Me.Panel9.Location = New System.Drawing.Point(3, 295)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(965, 258)
        Me.Panel9.TabIndex = 100
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(645, 6)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(103, 13)
        Me.Label42.TabIndex = 187
        Me.Label42.Text = "Motor Club over $25"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(501, 6)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(112, 13)
        Me.Label40.TabIndex = 186
        Me.Label40.Text = "Motor Club $25 or less"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(815, 6)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(76, 13)
        Me.Label58.TabIndex = 185
        Me.Label58.Text = "Nat'l Accounts"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(354, 6)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(65, 13)
        Me.Label53.TabIndex = 177
        Me.Label53.Text = "Core Market"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.DimGray
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.Label11)
        Me.Panel10.Controls.Add(Me.Label37)
        Me.Panel10.Controls.Add(Me.txtTire_MC2_Num)
        Me.Panel10.Controls.Add(Me.txtJump_MC2_Num)
        Me.Panel10.Controls.Add(Me.txtFuel_MC2_Num)
        Me.Panel10.Controls.Add(Me.txtOther_MC2_Num)
        Me.Panel10.Controls.Add(Me.txtRA_Payment_MC2)
        Me.Panel10.Controls.Add(Me.TextBox43)
        Me.Panel10.Controls.Add(Me.txtRA_Rate_MC2_Sales)
        Me.Panel10.Controls.Add(Me.TextBox45)
        Me.Panel10.Controls.Add(Me.txtRA_Sub_MC2_Sales)
        Me.Panel10.Controls.Add(Me.TextBox47)
        Me.Panel10.Controls.Add(Me.txtRA_Tax_MC2)
        Me.Panel10.Controls.Add(Me.TextBox52)
        Me.Panel10.Controls.Add(Me.txtOther_MC2_Sales)
        Me.Panel10.Controls.Add(Me.txtFuel_MC2_Sales)
        Me.Panel10.Controls.Add(Me.txtJump_MC2_Sales)
        Me.Panel10.Controls.Add(Me.txtTire_MC2_Sales)
        Me.Panel10.Controls.Add(Me.TextBox32)
        Me.Panel10.Controls.Add(Me.Label68)
        Me.Panel10.Controls.Add(Me.Label69)
        Me.Panel10.Controls.Add(Me.Label66)
        Me.Panel10.Controls.Add(Me.Label67)
        Me.Panel10.Controls.Add(Me.Label64)
        Me.Panel10.Controls.Add(Me.Label65)
        Me.Panel10.Controls.Add(Me.txtRoad_Totals)
        Me.Panel10.Controls.Add(Me.txtTire_CM_Num)
        Me.Panel10.Controls.Add(Me.txtJump_CM_Num)
        Me.Panel10.Controls.Add(Me.txtFuel_CM_Num)
        Me.Panel10.Controls.Add(Me.txtRA_Payment_NA)
        Me.Panel10.Controls.Add(Me.txtOther_CM_Num)
        Me.Panel10.Controls.Add(Me.txtRA_Rate_NA_Sales)
        Me.Panel10.Controls.Add(Me.Label25)
        Me.Panel10.Controls.Add(Me.TextBox73)
        Me.Panel10.Controls.Add(Me.txtRA_Sub_NA_Sales)
        Me.Panel10.Controls.Add(Me.TextBox75)
        Me.Panel10.Controls.Add(Me.txtRA_Tax_NA)
        Me.Panel10.Controls.Add(Me.TextBox77)
        Me.Panel10.Controls.Add(Me.txtOther_NA_Sales)
        Me.Panel10.Controls.Add(Me.TextBox79)
        Me.Panel10.Controls.Add(Me.txtFuel_NA_Sales)
        Me.Panel10.Controls.Add(Me.txtJump_NA_Sales)
        Me.Panel10.Controls.Add(Me.txtTire_NA_Sales)
        Me.Panel10.Controls.Add(Me.txtTire_CM_Sales)
        Me.Panel10.Controls.Add(Me.txtJump_CM_Sales)
        Me.Panel10.Controls.Add(Me.txtFuel_CM_Sales)
        Me.Panel10.Controls.Add(Me.TextBox90)
        Me.Panel10.Controls.Add(Me.txtOther_CM_Sales)
        Me.Panel10.Controls.Add(Me.TextBox92)
        Me.Panel10.Controls.Add(Me.txtRA_Tax_CM)
        Me.Panel10.Controls.Add(Me.TextBox94)
        Me.Panel10.Controls.Add(Me.txtRA_Sub_CM_Sales)
        Me.Panel10.Controls.Add(Me.TextBox96)
        Me.Panel10.Controls.Add(Me.txtRA_Rate_CM_Sales)
        Me.Panel10.Controls.Add(Me.txtOther_NA_Num)
        Me.Panel10.Controls.Add(Me.txtRA_Payment_CM)
        Me.Panel10.Controls.Add(Me.txtFuel_NA_Num)
        Me.Panel10.Controls.Add(Me.txtJump_NA_Num)
        Me.Panel10.Controls.Add(Me.txtTire_NA_Num)
        Me.Panel10.Controls.Add(Me.txtTire_MC_Num)
        Me.Panel10.Controls.Add(Me.txtJump_MC_Num)
        Me.Panel10.Controls.Add(Me.txtFuel_MC_Num)
        Me.Panel10.Controls.Add(Me.txtOther_MC_Num)
        Me.Panel10.Controls.Add(Me.txtRA_Payment_MC)
        Me.Panel10.Controls.Add(Me.TextBox112)
        Me.Panel10.Controls.Add(Me.txtRA_Rate_MC_Sales)
        Me.Panel10.Controls.Add(Me.TextBox114)
        Me.Panel10.Controls.Add(Me.txtRA_Sub_MC_Sales)
        Me.Panel10.Controls.Add(Me.TextBox116)
        Me.Panel10.Controls.Add(Me.txtRA_Tax_MC)
        Me.Panel10.Controls.Add(Me.TextBox118)
        Me.Panel10.Controls.Add(Me.txtOther_MC_Sales)
        Me.Panel10.Controls.Add(Me.txtFuel_MC_Sales)
        Me.Panel10.Controls.Add(Me.txtJump_MC_Sales)
        Me.Panel10.Controls.Add(Me.txtTire_MC_Sales)
        Me.Panel10.Location = New System.Drawing.Point(296, 22)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(662, 215)
        Me.Panel10.TabIndex = 180
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(416, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 16)
        Me.Label11.TabIndex = 203
        Me.Label11.Text = "Sales"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(335, 6)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(62, 16)
        Me.Label37.TabIndex = 202
        Me.Label37.Text = "Number"
        '
        'txtTire_MC2_Num
        '
        Me.txtTire_MC2_Num.Location = New System.Drawing.Point(327, 22)
        Me.txtTire_MC2_Num.Name = "txtTire_MC2_Num"
        Me.txtTire_MC2_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtTire_MC2_Num.TabIndex = 186
        Me.txtTire_MC2_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtJump_MC2_Num
        '
        Me.txtJump_MC2_Num.Location = New System.Drawing.Point(327, 41)
        Me.txtJump_MC2_Num.Name = "txtJump_MC2_Num"
        Me.txtJump_MC2_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtJump_MC2_Num.TabIndex = 187
        Me.txtJump_MC2_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFuel_MC2_Num
        '
        Me.txtFuel_MC2_Num.Location = New System.Drawing.Point(327, 60)
        Me.txtFuel_MC2_Num.Name = "txtFuel_MC2_Num"
        Me.txtFuel_MC2_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtFuel_MC2_Num.TabIndex = 188
        Me.txtFuel_MC2_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOther_MC2_Num
        '
        Me.txtOther_MC2_Num.Location = New System.Drawing.Point(327, 79)
        Me.txtOther_MC2_Num.Name = "txtOther_MC2_Num"
        Me.txtOther_MC2_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtOther_MC2_Num.TabIndex = 189
        Me.txtOther_MC2_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRA_Payment_MC2
        '
        Me.txtRA_Payment_MC2.Location = New System.Drawing.Point(401, 155)
        Me.txtRA_Payment_MC2.Name = "txtRA_Payment_MC2"
        Me.txtRA_Payment_MC2.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Payment_MC2.TabIndex = 201
        Me.txtRA_Payment_MC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox43
        '
        Me.TextBox43.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox43.Location = New System.Drawing.Point(327, 98)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        Me.TextBox43.Size = New System.Drawing.Size(75, 20)
        Me.TextBox43.TabIndex = 190
        '
        'txtRA_Rate_MC2_Sales
        '
        Me.txtRA_Rate_MC2_Sales.BackColor = System.Drawing.Color.LightYellow
        Me.txtRA_Rate_MC2_Sales.Location = New System.Drawing.Point(401, 136)
        Me.txtRA_Rate_MC2_Sales.Name = "txtRA_Rate_MC2_Sales"
        Me.txtRA_Rate_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Rate_MC2_Sales.TabIndex = 200
        Me.txtRA_Rate_MC2_Sales.Text = "6.0%"
        Me.txtRA_Rate_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(327, 117)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.ReadOnly = True
        Me.TextBox45.Size = New System.Drawing.Size(75, 20)
        Me.TextBox45.TabIndex = 191
        Me.TextBox45.Text = "2C-->"
        Me.TextBox45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRA_Sub_MC2_Sales
        '
        Me.txtRA_Sub_MC2_Sales.Location = New System.Drawing.Point(401, 117)
        Me.txtRA_Sub_MC2_Sales.Name = "txtRA_Sub_MC2_Sales"
        Me.txtRA_Sub_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Sub_MC2_Sales.TabIndex = 199
        Me.txtRA_Sub_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox47
        '
        Me.TextBox47.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox47.Location = New System.Drawing.Point(327, 136)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(75, 20)
        Me.TextBox47.TabIndex = 192
        '
        'txtRA_Tax_MC2
        '
        Me.txtRA_Tax_MC2.Location = New System.Drawing.Point(401, 98)
        Me.txtRA_Tax_MC2.Name = "txtRA_Tax_MC2"
        Me.txtRA_Tax_MC2.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Tax_MC2.TabIndex = 198
        Me.txtRA_Tax_MC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox52
        '
        Me.TextBox52.Location = New System.Drawing.Point(327, 155)
        Me.TextBox52.Name = "TextBox52"
        Me.TextBox52.ReadOnly = True
        Me.TextBox52.Size = New System.Drawing.Size(75, 20)
        Me.TextBox52.TabIndex = 193
        Me.TextBox52.Text = "2G-->"
        Me.TextBox52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOther_MC2_Sales
        '
        Me.txtOther_MC2_Sales.Location = New System.Drawing.Point(401, 79)
        Me.txtOther_MC2_Sales.Name = "txtOther_MC2_Sales"
        Me.txtOther_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtOther_MC2_Sales.TabIndex = 197
        Me.txtOther_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFuel_MC2_Sales
        '
        Me.txtFuel_MC2_Sales.Location = New System.Drawing.Point(401, 60)
        Me.txtFuel_MC2_Sales.Name = "txtFuel_MC2_Sales"
        Me.txtFuel_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtFuel_MC2_Sales.TabIndex = 196
        Me.txtFuel_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJump_MC2_Sales
        '
        Me.txtJump_MC2_Sales.Location = New System.Drawing.Point(401, 41)
        Me.txtJump_MC2_Sales.Name = "txtJump_MC2_Sales"
        Me.txtJump_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtJump_MC2_Sales.TabIndex = 195
        Me.txtJump_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTire_MC2_Sales
        '
        Me.txtTire_MC2_Sales.Location = New System.Drawing.Point(401, 22)
        Me.txtTire_MC2_Sales.Name = "txtTire_MC2_Sales"
        Me.txtTire_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtTire_MC2_Sales.TabIndex = 194
        Me.txtTire_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(482, 181)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(75, 20)
        Me.TextBox32.TabIndex = 185
        Me.TextBox32.Text = "2I-->"
        Me.TextBox32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.White
        Me.Label68.Location = New System.Drawing.Point(570, 6)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(48, 16)
        Me.Label68.TabIndex = 184
        Me.Label68.Text = "Sales"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.White
        Me.Label69.Location = New System.Drawing.Point(490, 6)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(62, 16)
        Me.Label69.TabIndex = 183
        Me.Label69.Text = "Number"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.White
        Me.Label66.Location = New System.Drawing.Point(261, 6)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(48, 16)
        Me.Label66.TabIndex = 182
        Me.Label66.Text = "Sales"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Location = New System.Drawing.Point(180, 6)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(62, 16)
        Me.Label67.TabIndex = 181
        Me.Label67.Text = "Number"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.White
        Me.Label64.Location = New System.Drawing.Point(105, 6)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(48, 16)
        Me.Label64.TabIndex = 180
        Me.Label64.Text = "Sales"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.White
        Me.Label65.Location = New System.Drawing.Point(24, 6)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(62, 16)
        Me.Label65.TabIndex = 179
        Me.Label65.Text = "Number"
        '
        'txtRoad_Totals
        '
        Me.txtRoad_Totals.Location = New System.Drawing.Point(556, 181)
        Me.txtRoad_Totals.Name = "txtRoad_Totals"
        Me.txtRoad_Totals.ReadOnly = True
        Me.txtRoad_Totals.Size = New System.Drawing.Size(75, 20)
        Me.txtRoad_Totals.TabIndex = 177
        Me.txtRoad_Totals.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTire_CM_Num
        '
        Me.txtTire_CM_Num.Location = New System.Drawing.Point(17, 22)
        Me.txtTire_CM_Num.Name = "txtTire_CM_Num"
        Me.txtTire_CM_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtTire_CM_Num.TabIndex = 1
        Me.txtTire_CM_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtJump_CM_Num
        '
        Me.txtJump_CM_Num.Location = New System.Drawing.Point(17, 41)
        Me.txtJump_CM_Num.Name = "txtJump_CM_Num"
        Me.txtJump_CM_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtJump_CM_Num.TabIndex = 58
        Me.txtJump_CM_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFuel_CM_Num
        '
        Me.txtFuel_CM_Num.Location = New System.Drawing.Point(17, 60)
        Me.txtFuel_CM_Num.Name = "txtFuel_CM_Num"
        Me.txtFuel_CM_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtFuel_CM_Num.TabIndex = 61
        Me.txtFuel_CM_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRA_Payment_NA
        '
        Me.txtRA_Payment_NA.Location = New System.Drawing.Point(556, 155)
        Me.txtRA_Payment_NA.Name = "txtRA_Payment_NA"
        Me.txtRA_Payment_NA.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Payment_NA.TabIndex = 173
        Me.txtRA_Payment_NA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOther_CM_Num
        '
        Me.txtOther_CM_Num.Location = New System.Drawing.Point(17, 79)
        Me.txtOther_CM_Num.Name = "txtOther_CM_Num"
        Me.txtOther_CM_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtOther_CM_Num.TabIndex = 64
        Me.txtOther_CM_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRA_Rate_NA_Sales
        '
        Me.txtRA_Rate_NA_Sales.BackColor = System.Drawing.Color.LightYellow
        Me.txtRA_Rate_NA_Sales.Location = New System.Drawing.Point(556, 136)
        Me.txtRA_Rate_NA_Sales.Name = "txtRA_Rate_NA_Sales"
        Me.txtRA_Rate_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Rate_NA_Sales.TabIndex = 172
        Me.txtRA_Rate_NA_Sales.Text = "6.0%"
        Me.txtRA_Rate_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(187, 181)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(287, 20)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = "Total Roadside Assistance Royalty"
        '
        'TextBox73
        '
        Me.TextBox73.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox73.Location = New System.Drawing.Point(17, 98)
        Me.TextBox73.Name = "TextBox73"
        Me.TextBox73.ReadOnly = True
        Me.TextBox73.Size = New System.Drawing.Size(75, 20)
        Me.TextBox73.TabIndex = 67
        '
        'txtRA_Sub_NA_Sales
        '
        Me.txtRA_Sub_NA_Sales.Location = New System.Drawing.Point(556, 117)
        Me.txtRA_Sub_NA_Sales.Name = "txtRA_Sub_NA_Sales"
        Me.txtRA_Sub_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Sub_NA_Sales.TabIndex = 171
        Me.txtRA_Sub_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox75
        '
        Me.TextBox75.Location = New System.Drawing.Point(17, 117)
        Me.TextBox75.Name = "TextBox75"
        Me.TextBox75.ReadOnly = True
        Me.TextBox75.Size = New System.Drawing.Size(75, 20)
        Me.TextBox75.TabIndex = 70
        Me.TextBox75.Text = "2A-->"
        Me.TextBox75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRA_Tax_NA
        '
        Me.txtRA_Tax_NA.Location = New System.Drawing.Point(556, 98)
        Me.txtRA_Tax_NA.Name = "txtRA_Tax_NA"
        Me.txtRA_Tax_NA.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Tax_NA.TabIndex = 170
        Me.txtRA_Tax_NA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox77
        '
        Me.TextBox77.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox77.Location = New System.Drawing.Point(17, 136)
        Me.TextBox77.Name = "TextBox77"
        Me.TextBox77.Size = New System.Drawing.Size(75, 20)
        Me.TextBox77.TabIndex = 73
        '
        'txtOther_NA_Sales
        '
        Me.txtOther_NA_Sales.Location = New System.Drawing.Point(556, 79)
        Me.txtOther_NA_Sales.Name = "txtOther_NA_Sales"
        Me.txtOther_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtOther_NA_Sales.TabIndex = 169
        Me.txtOther_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox79
        '
        Me.TextBox79.Location = New System.Drawing.Point(17, 155)
        Me.TextBox79.Name = "TextBox79"
        Me.TextBox79.ReadOnly = True
        Me.TextBox79.Size = New System.Drawing.Size(75, 20)
        Me.TextBox79.TabIndex = 76
        Me.TextBox79.Text = "2E-->"
        Me.TextBox79.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFuel_NA_Sales
        '
        Me.txtFuel_NA_Sales.Location = New System.Drawing.Point(556, 60)
        Me.txtFuel_NA_Sales.Name = "txtFuel_NA_Sales"
        Me.txtFuel_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtFuel_NA_Sales.TabIndex = 168
        Me.txtFuel_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJump_NA_Sales
        '
        Me.txtJump_NA_Sales.Location = New System.Drawing.Point(556, 41)
        Me.txtJump_NA_Sales.Name = "txtJump_NA_Sales"
        Me.txtJump_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtJump_NA_Sales.TabIndex = 167
        Me.txtJump_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTire_NA_Sales
        '
        Me.txtTire_NA_Sales.Location = New System.Drawing.Point(556, 22)
        Me.txtTire_NA_Sales.Name = "txtTire_NA_Sales"
        Me.txtTire_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtTire_NA_Sales.TabIndex = 166
        Me.txtTire_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTire_CM_Sales
        '
        Me.txtTire_CM_Sales.Location = New System.Drawing.Point(91, 22)
        Me.txtTire_CM_Sales.Name = "txtTire_CM_Sales"
        Me.txtTire_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtTire_CM_Sales.TabIndex = 83
        Me.txtTire_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJump_CM_Sales
        '
        Me.txtJump_CM_Sales.Location = New System.Drawing.Point(91, 41)
        Me.txtJump_CM_Sales.Name = "txtJump_CM_Sales"
        Me.txtJump_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtJump_CM_Sales.TabIndex = 84
        Me.txtJump_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFuel_CM_Sales
        '
        Me.txtFuel_CM_Sales.Location = New System.Drawing.Point(91, 60)
        Me.txtFuel_CM_Sales.Name = "txtFuel_CM_Sales"
        Me.txtFuel_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtFuel_CM_Sales.TabIndex = 85
        Me.txtFuel_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox90
        '
        Me.TextBox90.Location = New System.Drawing.Point(482, 155)
        Me.TextBox90.Name = "TextBox90"
        Me.TextBox90.ReadOnly = True
        Me.TextBox90.Size = New System.Drawing.Size(75, 20)
        Me.TextBox90.TabIndex = 163
        Me.TextBox90.Text = "2H-->"
        Me.TextBox90.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOther_CM_Sales
        '
        Me.txtOther_CM_Sales.Location = New System.Drawing.Point(91, 79)
        Me.txtOther_CM_Sales.Name = "txtOther_CM_Sales"
        Me.txtOther_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtOther_CM_Sales.TabIndex = 86
        Me.txtOther_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox92
        '
        Me.TextBox92.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox92.Location = New System.Drawing.Point(482, 136)
        Me.TextBox92.Name = "TextBox92"
        Me.TextBox92.Size = New System.Drawing.Size(75, 20)
        Me.TextBox92.TabIndex = 162
        '
        'txtRA_Tax_CM
        '
        Me.txtRA_Tax_CM.Location = New System.Drawing.Point(91, 98)
        Me.txtRA_Tax_CM.Name = "txtRA_Tax_CM"
        Me.txtRA_Tax_CM.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Tax_CM.TabIndex = 87
        Me.txtRA_Tax_CM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox94
        '
        Me.TextBox94.Location = New System.Drawing.Point(482, 117)
        Me.TextBox94.Name = "TextBox94"
        Me.TextBox94.ReadOnly = True
        Me.TextBox94.Size = New System.Drawing.Size(75, 20)
        Me.TextBox94.TabIndex = 161
        Me.TextBox94.Text = "2D-->"
        Me.TextBox94.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRA_Sub_CM_Sales
        '
        Me.txtRA_Sub_CM_Sales.Location = New System.Drawing.Point(91, 117)
        Me.txtRA_Sub_CM_Sales.Name = "txtRA_Sub_CM_Sales"
        Me.txtRA_Sub_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Sub_CM_Sales.TabIndex = 88
        Me.txtRA_Sub_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox96
        '
        Me.TextBox96.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox96.Location = New System.Drawing.Point(482, 98)
        Me.TextBox96.Name = "TextBox96"
        Me.TextBox96.ReadOnly = True
        Me.TextBox96.Size = New System.Drawing.Size(75, 20)
        Me.TextBox96.TabIndex = 160
        '
        'txtRA_Rate_CM_Sales
        '
        Me.txtRA_Rate_CM_Sales.BackColor = System.Drawing.Color.LightYellow
        Me.txtRA_Rate_CM_Sales.Location = New System.Drawing.Point(91, 136)
        Me.txtRA_Rate_CM_Sales.Name = "txtRA_Rate_CM_Sales"
        Me.txtRA_Rate_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Rate_CM_Sales.TabIndex = 89
        Me.txtRA_Rate_CM_Sales.Text = "6.0%"
        Me.txtRA_Rate_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOther_NA_Num
        '
        Me.txtOther_NA_Num.Location = New System.Drawing.Point(482, 79)
        Me.txtOther_NA_Num.Name = "txtOther_NA_Num"
        Me.txtOther_NA_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtOther_NA_Num.TabIndex = 159
        Me.txtOther_NA_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRA_Payment_CM
        '
        Me.txtRA_Payment_CM.Location = New System.Drawing.Point(91, 155)
        Me.txtRA_Payment_CM.Name = "txtRA_Payment_CM"
        Me.txtRA_Payment_CM.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Payment_CM.TabIndex = 90
        Me.txtRA_Payment_CM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFuel_NA_Num
        '
        Me.txtFuel_NA_Num.Location = New System.Drawing.Point(482, 60)
        Me.txtFuel_NA_Num.Name = "txtFuel_NA_Num"
        Me.txtFuel_NA_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtFuel_NA_Num.TabIndex = 158
        Me.txtFuel_NA_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtJump_NA_Num
        '
        Me.txtJump_NA_Num.Location = New System.Drawing.Point(482, 41)
        Me.txtJump_NA_Num.Name = "txtJump_NA_Num"
        Me.txtJump_NA_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtJump_NA_Num.TabIndex = 157
        Me.txtJump_NA_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTire_NA_Num
        '
        Me.txtTire_NA_Num.Location = New System.Drawing.Point(482, 22)
        Me.txtTire_NA_Num.Name = "txtTire_NA_Num"
        Me.txtTire_NA_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtTire_NA_Num.TabIndex = 155
        Me.txtTire_NA_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTire_MC_Num
        '
        Me.txtTire_MC_Num.Location = New System.Drawing.Point(172, 22)
        Me.txtTire_MC_Num.Name = "txtTire_MC_Num"
        Me.txtTire_MC_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtTire_MC_Num.TabIndex = 134
        Me.txtTire_MC_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtJump_MC_Num
        '
        Me.txtJump_MC_Num.Location = New System.Drawing.Point(172, 41)
        Me.txtJump_MC_Num.Name = "txtJump_MC_Num"
        Me.txtJump_MC_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtJump_MC_Num.TabIndex = 136
        Me.txtJump_MC_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFuel_MC_Num
        '
        Me.txtFuel_MC_Num.Location = New System.Drawing.Point(172, 60)
        Me.txtFuel_MC_Num.Name = "txtFuel_MC_Num"
        Me.txtFuel_MC_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtFuel_MC_Num.TabIndex = 137
        Me.txtFuel_MC_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOther_MC_Num
        '
        Me.txtOther_MC_Num.Location = New System.Drawing.Point(172, 79)
        Me.txtOther_MC_Num.Name = "txtOther_MC_Num"
        Me.txtOther_MC_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtOther_MC_Num.TabIndex = 138
        Me.txtOther_MC_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRA_Payment_MC
        '
        Me.txtRA_Payment_MC.Location = New System.Drawing.Point(246, 155)
        Me.txtRA_Payment_MC.Name = "txtRA_Payment_MC"
        Me.txtRA_Payment_MC.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Payment_MC.TabIndex = 152
        Me.txtRA_Payment_MC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox112
        '
        Me.TextBox112.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox112.Location = New System.Drawing.Point(172, 98)
        Me.TextBox112.Name = "TextBox112"
        Me.TextBox112.ReadOnly = True
        Me.TextBox112.Size = New System.Drawing.Size(75, 20)
        Me.TextBox112.TabIndex = 139
        '
        'txtRA_Rate_MC_Sales
        '
        Me.txtRA_Rate_MC_Sales.BackColor = System.Drawing.Color.LightYellow
        Me.txtRA_Rate_MC_Sales.Location = New System.Drawing.Point(246, 136)
        Me.txtRA_Rate_MC_Sales.Name = "txtRA_Rate_MC_Sales"
        Me.txtRA_Rate_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Rate_MC_Sales.TabIndex = 151
        Me.txtRA_Rate_MC_Sales.Text = "6.0%"
        Me.txtRA_Rate_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox114
        '
        Me.TextBox114.Location = New System.Drawing.Point(172, 117)
        Me.TextBox114.Name = "TextBox114"
        Me.TextBox114.ReadOnly = True
        Me.TextBox114.Size = New System.Drawing.Size(75, 20)
        Me.TextBox114.TabIndex = 140
        Me.TextBox114.Text = "2B-->"
        Me.TextBox114.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRA_Sub_MC_Sales
        '
        Me.txtRA_Sub_MC_Sales.Location = New System.Drawing.Point(246, 117)
        Me.txtRA_Sub_MC_Sales.Name = "txtRA_Sub_MC_Sales"
        Me.txtRA_Sub_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Sub_MC_Sales.TabIndex = 150
        Me.txtRA_Sub_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox116
        '
        Me.TextBox116.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox116.Location = New System.Drawing.Point(172, 136)
        Me.TextBox116.Name = "TextBox116"
        Me.TextBox116.Size = New System.Drawing.Size(75, 20)
        Me.TextBox116.TabIndex = 141
        '
        'txtRA_Tax_MC
        '
        Me.txtRA_Tax_MC.Location = New System.Drawing.Point(246, 98)
        Me.txtRA_Tax_MC.Name = "txtRA_Tax_MC"
        Me.txtRA_Tax_MC.Size = New System.Drawing.Size(75, 20)
        Me.txtRA_Tax_MC.TabIndex = 149
        Me.txtRA_Tax_MC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox118
        '
        Me.TextBox118.Location = New System.Drawing.Point(172, 155)
        Me.TextBox118.Name = "TextBox118"
        Me.TextBox118.ReadOnly = True
        Me.TextBox118.Size = New System.Drawing.Size(75, 20)
        Me.TextBox118.TabIndex = 142
        Me.TextBox118.Text = "2F-->"
        Me.TextBox118.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOther_MC_Sales
        '
        Me.txtOther_MC_Sales.Location = New System.Drawing.Point(246, 79)
        Me.txtOther_MC_Sales.Name = "txtOther_MC_Sales"
        Me.txtOther_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtOther_MC_Sales.TabIndex = 148
        Me.txtOther_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFuel_MC_Sales
        '
        Me.txtFuel_MC_Sales.Location = New System.Drawing.Point(246, 60)
        Me.txtFuel_MC_Sales.Name = "txtFuel_MC_Sales"
        Me.txtFuel_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtFuel_MC_Sales.TabIndex = 147
        Me.txtFuel_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtJump_MC_Sales
        '
        Me.txtJump_MC_Sales.Location = New System.Drawing.Point(246, 41)
        Me.txtJump_MC_Sales.Name = "txtJump_MC_Sales"
        Me.txtJump_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtJump_MC_Sales.TabIndex = 146
        Me.txtJump_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTire_MC_Sales
        '
        Me.txtTire_MC_Sales.Location = New System.Drawing.Point(246, 22)
        Me.txtTire_MC_Sales.Name = "txtTire_MC_Sales"
        Me.txtTire_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtTire_MC_Sales.TabIndex = 145
        Me.txtTire_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(5, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(152, 13)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "ROADSIDE ASSISTANCE"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Location = New System.Drawing.Point(8, 21)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(282, 216)
        Me.Panel3.TabIndex = 49
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 15)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Tire Change"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 45)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 15)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Jump Start"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(3, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 15)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Fuel Delivery"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(3, 83)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(268, 15)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Other Services (Description -                  )"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(3, 102)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(109, 15)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "LESS Sales Tax"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 121)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(254, 15)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "Sales Subtotals (Roadside Assistance)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, 140)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(234, 15)
        Me.Label23.TabIndex = 23
        Me.Label23.Text = "Royalty Rate (Roadside Assistance)"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(3, 159)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(259, 15)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "Royalty Payment (Roadside Assistance)"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.Label43)
        Me.Panel13.Controls.Add(Me.Label41)
        Me.Panel13.Controls.Add(Me.Label56)
        Me.Panel13.Controls.Add(Me.Label57)
        Me.Panel13.Controls.Add(Me.Label48)
        Me.Panel13.Controls.Add(Me.Panel12)
        Me.Panel13.Controls.Add(Me.Panel4)
        Me.Panel13.Location = New System.Drawing.Point(3, 559)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(965, 189)
        Me.Panel13.TabIndex = 200
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(645, 4)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(103, 13)
        Me.Label43.TabIndex = 188
        Me.Label43.Text = "Motor Club over $25"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(501, 4)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(112, 13)
        Me.Label41.TabIndex = 187
        Me.Label41.Text = "Motor Club $25 or less"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(352, 4)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(65, 13)
        Me.Label56.TabIndex = 182
        Me.Label56.Text = "Core Market"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(815, 4)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(76, 13)
        Me.Label57.TabIndex = 184
        Me.Label57.Text = "Nat'l Accounts"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(3, 4)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(143, 13)
        Me.Label48.TabIndex = 52
        Me.Label48.Text = "LOCKSMITH SERVICES"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.DimGray
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.Label38)
        Me.Panel12.Controls.Add(Me.Label39)
        Me.Panel12.Controls.Add(Me.txtLS_Service_MC2_Num)
        Me.Panel12.Controls.Add(Me.TextBox65)
        Me.Panel12.Controls.Add(Me.TextBox67)
        Me.Panel12.Controls.Add(Me.TextBox69)
        Me.Panel12.Controls.Add(Me.TextBox70)
        Me.Panel12.Controls.Add(Me.txtLS_Payment_MC2_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Rate_MC2_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Sub_MC2_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Tax_MC2_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Service_MC2_Sales)
        Me.Panel12.Controls.Add(Me.TextBox66)
        Me.Panel12.Controls.Add(Me.Label74)
        Me.Panel12.Controls.Add(Me.Label75)
        Me.Panel12.Controls.Add(Me.Label72)
        Me.Panel12.Controls.Add(Me.Label73)
        Me.Panel12.Controls.Add(Me.Label70)
        Me.Panel12.Controls.Add(Me.Label71)
        Me.Panel12.Controls.Add(Me.txtLS_Totals)
        Me.Panel12.Controls.Add(Me.txtLS_Service_CM_Num)
        Me.Panel12.Controls.Add(Me.TextBox83)
        Me.Panel12.Controls.Add(Me.TextBox86)
        Me.Panel12.Controls.Add(Me.TextBox101)
        Me.Panel12.Controls.Add(Me.Label31)
        Me.Panel12.Controls.Add(Me.TextBox107)
        Me.Panel12.Controls.Add(Me.txtLS_Payment_NA_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Rate_NA_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Sub_NA_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Tax_NA_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Service_NA_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Service_CM_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Tax_CM_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Sub_CM_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Rate_CM_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Payment_CM_Sales)
        Me.Panel12.Controls.Add(Me.TextBox140)
        Me.Panel12.Controls.Add(Me.TextBox142)
        Me.Panel12.Controls.Add(Me.TextBox144)
        Me.Panel12.Controls.Add(Me.TextBox145)
        Me.Panel12.Controls.Add(Me.txtLS_Service_NA_Num)
        Me.Panel12.Controls.Add(Me.txtLS_Service_MC_Num)
        Me.Panel12.Controls.Add(Me.TextBox148)
        Me.Panel12.Controls.Add(Me.TextBox149)
        Me.Panel12.Controls.Add(Me.TextBox150)
        Me.Panel12.Controls.Add(Me.TextBox152)
        Me.Panel12.Controls.Add(Me.txtLS_Payment_MC_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Rate_MC_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Sub_MC_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Tax_MC_Sales)
        Me.Panel12.Controls.Add(Me.txtLS_Service_MC_Sales)
        Me.Panel12.Location = New System.Drawing.Point(296, 20)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(660, 157)
        Me.Panel12.TabIndex = 181
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(418, 6)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 16)
        Me.Label38.TabIndex = 197
        Me.Label38.Text = "Sales"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(337, 6)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(62, 16)
        Me.Label39.TabIndex = 196
        Me.Label39.Text = "Number"
        '
        'txtLS_Service_MC2_Num
        '
        Me.txtLS_Service_MC2_Num.Location = New System.Drawing.Point(327, 22)
        Me.txtLS_Service_MC2_Num.Name = "txtLS_Service_MC2_Num"
        Me.txtLS_Service_MC2_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Service_MC2_Num.TabIndex = 186
        Me.txtLS_Service_MC2_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox65
        '
        Me.TextBox65.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox65.Location = New System.Drawing.Point(327, 41)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(75, 20)
        Me.TextBox65.TabIndex = 187
        Me.TextBox65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox67
        '
        Me.TextBox67.Location = New System.Drawing.Point(327, 60)
        Me.TextBox67.Name = "TextBox67"
        Me.TextBox67.ReadOnly = True
        Me.TextBox67.Size = New System.Drawing.Size(75, 20)
        Me.TextBox67.TabIndex = 188
        Me.TextBox67.Text = "3C-->"
        Me.TextBox67.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox69
        '
        Me.TextBox69.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox69.Location = New System.Drawing.Point(327, 79)
        Me.TextBox69.Name = "TextBox69"
        Me.TextBox69.Size = New System.Drawing.Size(75, 20)
        Me.TextBox69.TabIndex = 189
        Me.TextBox69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox70
        '
        Me.TextBox70.Location = New System.Drawing.Point(327, 98)
        Me.TextBox70.Name = "TextBox70"
        Me.TextBox70.ReadOnly = True
        Me.TextBox70.Size = New System.Drawing.Size(75, 20)
        Me.TextBox70.TabIndex = 190
        Me.TextBox70.Text = "3G-->"
        Me.TextBox70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLS_Payment_MC2_Sales
        '
        Me.txtLS_Payment_MC2_Sales.Location = New System.Drawing.Point(401, 98)
        Me.txtLS_Payment_MC2_Sales.Name = "txtLS_Payment_MC2_Sales"
        Me.txtLS_Payment_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Payment_MC2_Sales.TabIndex = 195
        Me.txtLS_Payment_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Rate_MC2_Sales
        '
        Me.txtLS_Rate_MC2_Sales.BackColor = System.Drawing.Color.LightYellow
        Me.txtLS_Rate_MC2_Sales.Location = New System.Drawing.Point(401, 79)
        Me.txtLS_Rate_MC2_Sales.Name = "txtLS_Rate_MC2_Sales"
        Me.txtLS_Rate_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Rate_MC2_Sales.TabIndex = 194
        Me.txtLS_Rate_MC2_Sales.Text = "6.0%"
        Me.txtLS_Rate_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLS_Sub_MC2_Sales
        '
        Me.txtLS_Sub_MC2_Sales.Location = New System.Drawing.Point(401, 60)
        Me.txtLS_Sub_MC2_Sales.Name = "txtLS_Sub_MC2_Sales"
        Me.txtLS_Sub_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Sub_MC2_Sales.TabIndex = 193
        Me.txtLS_Sub_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Tax_MC2_Sales
        '
        Me.txtLS_Tax_MC2_Sales.Location = New System.Drawing.Point(401, 41)
        Me.txtLS_Tax_MC2_Sales.Name = "txtLS_Tax_MC2_Sales"
        Me.txtLS_Tax_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Tax_MC2_Sales.TabIndex = 192
        Me.txtLS_Tax_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Service_MC2_Sales
        '
        Me.txtLS_Service_MC2_Sales.Location = New System.Drawing.Point(401, 22)
        Me.txtLS_Service_MC2_Sales.Name = "txtLS_Service_MC2_Sales"
        Me.txtLS_Service_MC2_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Service_MC2_Sales.TabIndex = 191
        Me.txtLS_Service_MC2_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox66
        '
        Me.TextBox66.Location = New System.Drawing.Point(482, 125)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.ReadOnly = True
        Me.TextBox66.Size = New System.Drawing.Size(75, 20)
        Me.TextBox66.TabIndex = 185
        Me.TextBox66.Text = "3I-->"
        Me.TextBox66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(572, 6)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(48, 16)
        Me.Label74.TabIndex = 184
        Me.Label74.Text = "Sales"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(492, 6)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(62, 16)
        Me.Label75.TabIndex = 183
        Me.Label75.Text = "Number"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(263, 6)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(48, 16)
        Me.Label72.TabIndex = 182
        Me.Label72.Text = "Sales"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.White
        Me.Label73.Location = New System.Drawing.Point(182, 6)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(62, 16)
        Me.Label73.TabIndex = 181
        Me.Label73.Text = "Number"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Location = New System.Drawing.Point(107, 6)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(48, 16)
        Me.Label70.TabIndex = 180
        Me.Label70.Text = "Sales"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Location = New System.Drawing.Point(26, 6)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(62, 16)
        Me.Label71.TabIndex = 179
        Me.Label71.Text = "Number"
        '
        'txtLS_Totals
        '
        Me.txtLS_Totals.Location = New System.Drawing.Point(556, 125)
        Me.txtLS_Totals.Name = "txtLS_Totals"
        Me.txtLS_Totals.ReadOnly = True
        Me.txtLS_Totals.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Totals.TabIndex = 177
        Me.txtLS_Totals.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Service_CM_Num
        '
        Me.txtLS_Service_CM_Num.Location = New System.Drawing.Point(17, 22)
        Me.txtLS_Service_CM_Num.Name = "txtLS_Service_CM_Num"
        Me.txtLS_Service_CM_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Service_CM_Num.TabIndex = 1
        Me.txtLS_Service_CM_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox83
        '
        Me.TextBox83.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox83.Location = New System.Drawing.Point(17, 41)
        Me.TextBox83.Name = "TextBox83"
        Me.TextBox83.Size = New System.Drawing.Size(75, 20)
        Me.TextBox83.TabIndex = 58
        Me.TextBox83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox86
        '
        Me.TextBox86.Location = New System.Drawing.Point(17, 60)
        Me.TextBox86.Name = "TextBox86"
        Me.TextBox86.ReadOnly = True
        Me.TextBox86.Size = New System.Drawing.Size(75, 20)
        Me.TextBox86.TabIndex = 61
        Me.TextBox86.Text = "3A-->"
        Me.TextBox86.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox101
        '
        Me.TextBox101.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox101.Location = New System.Drawing.Point(17, 79)
        Me.TextBox101.Name = "TextBox101"
        Me.TextBox101.Size = New System.Drawing.Size(75, 20)
        Me.TextBox101.TabIndex = 64
        Me.TextBox101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(203, 124)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(272, 20)
        Me.Label31.TabIndex = 31
        Me.Label31.Text = "Total Locksmith Services Royalty"
        '
        'TextBox107
        '
        Me.TextBox107.Location = New System.Drawing.Point(17, 98)
        Me.TextBox107.Name = "TextBox107"
        Me.TextBox107.ReadOnly = True
        Me.TextBox107.Size = New System.Drawing.Size(75, 20)
        Me.TextBox107.TabIndex = 67
        Me.TextBox107.Text = "3E-->"
        Me.TextBox107.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLS_Payment_NA_Sales
        '
        Me.txtLS_Payment_NA_Sales.Location = New System.Drawing.Point(556, 98)
        Me.txtLS_Payment_NA_Sales.Name = "txtLS_Payment_NA_Sales"
        Me.txtLS_Payment_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Payment_NA_Sales.TabIndex = 170
        Me.txtLS_Payment_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Rate_NA_Sales
        '
        Me.txtLS_Rate_NA_Sales.BackColor = System.Drawing.Color.LightYellow
        Me.txtLS_Rate_NA_Sales.Location = New System.Drawing.Point(556, 79)
        Me.txtLS_Rate_NA_Sales.Name = "txtLS_Rate_NA_Sales"
        Me.txtLS_Rate_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Rate_NA_Sales.TabIndex = 169
        Me.txtLS_Rate_NA_Sales.Text = "6.0%"
        Me.txtLS_Rate_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLS_Sub_NA_Sales
        '
        Me.txtLS_Sub_NA_Sales.Location = New System.Drawing.Point(556, 60)
        Me.txtLS_Sub_NA_Sales.Name = "txtLS_Sub_NA_Sales"
        Me.txtLS_Sub_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Sub_NA_Sales.TabIndex = 168
        Me.txtLS_Sub_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Tax_NA_Sales
        '
        Me.txtLS_Tax_NA_Sales.Location = New System.Drawing.Point(556, 41)
        Me.txtLS_Tax_NA_Sales.Name = "txtLS_Tax_NA_Sales"
        Me.txtLS_Tax_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Tax_NA_Sales.TabIndex = 167
        Me.txtLS_Tax_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Service_NA_Sales
        '
        Me.txtLS_Service_NA_Sales.Location = New System.Drawing.Point(556, 22)
        Me.txtLS_Service_NA_Sales.Name = "txtLS_Service_NA_Sales"
        Me.txtLS_Service_NA_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Service_NA_Sales.TabIndex = 166
        Me.txtLS_Service_NA_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Service_CM_Sales
        '
        Me.txtLS_Service_CM_Sales.Location = New System.Drawing.Point(91, 22)
        Me.txtLS_Service_CM_Sales.Name = "txtLS_Service_CM_Sales"
        Me.txtLS_Service_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Service_CM_Sales.TabIndex = 83
        Me.txtLS_Service_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Tax_CM_Sales
        '
        Me.txtLS_Tax_CM_Sales.Location = New System.Drawing.Point(91, 41)
        Me.txtLS_Tax_CM_Sales.Name = "txtLS_Tax_CM_Sales"
        Me.txtLS_Tax_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Tax_CM_Sales.TabIndex = 84
        Me.txtLS_Tax_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Sub_CM_Sales
        '
        Me.txtLS_Sub_CM_Sales.Location = New System.Drawing.Point(91, 60)
        Me.txtLS_Sub_CM_Sales.Name = "txtLS_Sub_CM_Sales"
        Me.txtLS_Sub_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Sub_CM_Sales.TabIndex = 85
        Me.txtLS_Sub_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Rate_CM_Sales
        '
        Me.txtLS_Rate_CM_Sales.BackColor = System.Drawing.Color.LightYellow
        Me.txtLS_Rate_CM_Sales.Location = New System.Drawing.Point(91, 79)
        Me.txtLS_Rate_CM_Sales.Name = "txtLS_Rate_CM_Sales"
        Me.txtLS_Rate_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Rate_CM_Sales.TabIndex = 86
        Me.txtLS_Rate_CM_Sales.Text = "6.0%"
        Me.txtLS_Rate_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLS_Payment_CM_Sales
        '
        Me.txtLS_Payment_CM_Sales.Location = New System.Drawing.Point(91, 98)
        Me.txtLS_Payment_CM_Sales.Name = "txtLS_Payment_CM_Sales"
        Me.txtLS_Payment_CM_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Payment_CM_Sales.TabIndex = 87
        Me.txtLS_Payment_CM_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox140
        '
        Me.TextBox140.Location = New System.Drawing.Point(482, 98)
        Me.TextBox140.Name = "TextBox140"
        Me.TextBox140.ReadOnly = True
        Me.TextBox140.Size = New System.Drawing.Size(75, 20)
        Me.TextBox140.TabIndex = 160
        Me.TextBox140.Text = "3H-->"
        Me.TextBox140.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox142
        '
        Me.TextBox142.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox142.Location = New System.Drawing.Point(482, 79)
        Me.TextBox142.Name = "TextBox142"
        Me.TextBox142.Size = New System.Drawing.Size(75, 20)
        Me.TextBox142.TabIndex = 159
        Me.TextBox142.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox144
        '
        Me.TextBox144.Location = New System.Drawing.Point(482, 60)
        Me.TextBox144.Name = "TextBox144"
        Me.TextBox144.ReadOnly = True
        Me.TextBox144.Size = New System.Drawing.Size(75, 20)
        Me.TextBox144.TabIndex = 158
        Me.TextBox144.Text = "3D-->"
        Me.TextBox144.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox145
        '
        Me.TextBox145.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox145.Location = New System.Drawing.Point(482, 41)
        Me.TextBox145.Name = "TextBox145"
        Me.TextBox145.Size = New System.Drawing.Size(75, 20)
        Me.TextBox145.TabIndex = 157
        Me.TextBox145.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Service_NA_Num
        '
        Me.txtLS_Service_NA_Num.Location = New System.Drawing.Point(482, 22)
        Me.txtLS_Service_NA_Num.Name = "txtLS_Service_NA_Num"
        Me.txtLS_Service_NA_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Service_NA_Num.TabIndex = 155
        Me.txtLS_Service_NA_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLS_Service_MC_Num
        '
        Me.txtLS_Service_MC_Num.Location = New System.Drawing.Point(172, 22)
        Me.txtLS_Service_MC_Num.Name = "txtLS_Service_MC_Num"
        Me.txtLS_Service_MC_Num.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Service_MC_Num.TabIndex = 134
        Me.txtLS_Service_MC_Num.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox148
        '
        Me.TextBox148.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox148.Location = New System.Drawing.Point(172, 41)
        Me.TextBox148.Name = "TextBox148"
        Me.TextBox148.Size = New System.Drawing.Size(75, 20)
        Me.TextBox148.TabIndex = 136
        Me.TextBox148.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox149
        '
        Me.TextBox149.Location = New System.Drawing.Point(172, 60)
        Me.TextBox149.Name = "TextBox149"
        Me.TextBox149.ReadOnly = True
        Me.TextBox149.Size = New System.Drawing.Size(75, 20)
        Me.TextBox149.TabIndex = 137
        Me.TextBox149.Text = "3B-->"
        Me.TextBox149.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox150
        '
        Me.TextBox150.BackColor = System.Drawing.Color.DarkGray
        Me.TextBox150.Location = New System.Drawing.Point(172, 79)
        Me.TextBox150.Name = "TextBox150"
        Me.TextBox150.Size = New System.Drawing.Size(75, 20)
        Me.TextBox150.TabIndex = 138
        Me.TextBox150.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox152
        '
        Me.TextBox152.Location = New System.Drawing.Point(172, 98)
        Me.TextBox152.Name = "TextBox152"
        Me.TextBox152.ReadOnly = True
        Me.TextBox152.Size = New System.Drawing.Size(75, 20)
        Me.TextBox152.TabIndex = 139
        Me.TextBox152.Text = "3F-->"
        Me.TextBox152.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLS_Payment_MC_Sales
        '
        Me.txtLS_Payment_MC_Sales.Location = New System.Drawing.Point(246, 98)
        Me.txtLS_Payment_MC_Sales.Name = "txtLS_Payment_MC_Sales"
        Me.txtLS_Payment_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Payment_MC_Sales.TabIndex = 149
        Me.txtLS_Payment_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Rate_MC_Sales
        '
        Me.txtLS_Rate_MC_Sales.BackColor = System.Drawing.Color.LightYellow
        Me.txtLS_Rate_MC_Sales.Location = New System.Drawing.Point(246, 79)
        Me.txtLS_Rate_MC_Sales.Name = "txtLS_Rate_MC_Sales"
        Me.txtLS_Rate_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Rate_MC_Sales.TabIndex = 148
        Me.txtLS_Rate_MC_Sales.Text = "6.0%"
        Me.txtLS_Rate_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLS_Sub_MC_Sales
        '
        Me.txtLS_Sub_MC_Sales.Location = New System.Drawing.Point(246, 60)
        Me.txtLS_Sub_MC_Sales.Name = "txtLS_Sub_MC_Sales"
        Me.txtLS_Sub_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Sub_MC_Sales.TabIndex = 147
        Me.txtLS_Sub_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Tax_MC_Sales
        '
        Me.txtLS_Tax_MC_Sales.Location = New System.Drawing.Point(246, 41)
        Me.txtLS_Tax_MC_Sales.Name = "txtLS_Tax_MC_Sales"
        Me.txtLS_Tax_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Tax_MC_Sales.TabIndex = 146
        Me.txtLS_Tax_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLS_Service_MC_Sales
        '
        Me.txtLS_Service_MC_Sales.Location = New System.Drawing.Point(246, 22)
        Me.txtLS_Service_MC_Sales.Name = "txtLS_Service_MC_Sales"
        Me.txtLS_Service_MC_Sales.Size = New System.Drawing.Size(75, 20)
        Me.txtLS_Service_MC_Sales.TabIndex = 145
        Me.txtLS_Service_MC_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Location = New System.Drawing.Point(8, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(282, 157)
        Me.Panel4.TabIndex = 51
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(3, 25)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(142, 16)
        Me.Label26.TabIndex = 26
        Me.Label26.Text = "Locksmith Services"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(3, 44)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(120, 16)
        Me.Label27.TabIndex = 27
        Me.Label27.Text = "LESS Sales Tax"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 63)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(265, 16)
        Me.Label28.TabIndex = 28
        Me.Label28.Text = "Sales Subtotals (Locksmith Services)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(3, 82)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(246, 16)
        Me.Label29.TabIndex = 29
        Me.Label29.Text = "Royalty Rate (Locksmith Services)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(3, 101)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(273, 16)
        Me.Label30.TabIndex = 30
        Me.Label30.Text = "Royalty Payment (Locksmith Services)"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(107, 891)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(621, 16)
        Me.Label45.TabIndex = 45
        Me.Label45.Text = "Total Advertising Fee - Please make check payable to Example Advertising Fund, Inc."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcceptRoyaltiesToolStripMenuItem, Me.RejectRoyaltiesToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1005, 24)
        Me.MenuStrip1.TabIndex = 181
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AcceptRoyaltiesToolStripMenuItem
        '
        Me.AcceptRoyaltiesToolStripMenuItem.Name = "AcceptRoyaltiesToolStripMenuItem"
        Me.AcceptRoyaltiesToolStripMenuItem.Size = New System.Drawing.Size(106, 20)
        Me.AcceptRoyaltiesToolStripMenuItem.Text = "Accept Royalties"
        '
        'RejectRoyaltiesToolStripMenuItem
        '
        Me.RejectRoyaltiesToolStripMenuItem.Name = "RejectRoyaltiesToolStripMenuItem"
        Me.RejectRoyaltiesToolStripMenuItem.Size = New System.Drawing.Size(101, 20)
        Me.RejectRoyaltiesToolStripMenuItem.Text = "Reject Royalties"
        '
        'frm_Royalty_Sheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1005, 662)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = FILE_TAG
        Me.Text = "Royalty Sheet"
        Me.Panel11.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
