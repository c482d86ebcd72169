<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Tech_Hourly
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Report__Tech_Hourly))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.buttRunOld = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.rbGap_Standard = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.txtNewDay = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.rbGap_None = New System.Windows.Forms.RadioButton()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.buttPullTotals = New System.Windows.Forms.Button()
        Me.rbGap_Full = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.rbTimerReset_Daily = New System.Windows.Forms.RadioButton()
        Me.rbTimerReset_Never = New System.Windows.Forms.RadioButton()
        Me.rbTimerReset_WorkWeek = New System.Windows.Forms.RadioButton()
        Me.buttPullRange = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rbFirst_Onsite = New System.Windows.Forms.RadioButton()
        Me.rbFirst_Enroute = New System.Windows.Forms.RadioButton()
        Me.rbFirst_Dispatched = New System.Windows.Forms.RadioButton()
        Me.rbFirst_Accepted = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rbStart_Onsite = New System.Windows.Forms.RadioButton()
        Me.rbStart_Enroute = New System.Windows.Forms.RadioButton()
        Me.rbStart_Dispatched = New System.Windows.Forms.RadioButton()
        Me.rbStart_Accepted = New System.Windows.Forms.RadioButton()
        Me.txtMod = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.cbIgnoreVoids = New System.Windows.Forms.CheckBox()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.rf = New WelroTra.ucReport_Feilds()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.gxData = New Janus.Windows.GridEX.GridEX()
        Me.txtResultDescription = New System.Windows.Forms.TextBox()
        Me.tpRangeResults = New System.Windows.Forms.TabPage()
        Me.gxR = New Janus.Windows.GridEX.GridEX()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbuttExport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblWeighted_Avg2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.tstxtPercent_Base = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.tstxtAdjustment = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.tstxtCore_Limit = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.tstxtCore_Pent = New System.Windows.Forms.ToolStripTextBox()
        Me.lblWeighted_Avg = New System.Windows.Forms.ToolStripLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.gxData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpRangeResults.SuspendLayout()
        CType(Me.gxR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.tpRangeResults)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1052, 765)
        Me.TabControl1.TabIndex = 37
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Panel5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1044, 739)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report Criteria"
        '
        'Panel5
        '
        Me.Panel5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel5.Controls.Add(Me.Button4)
        Me.Panel5.Controls.Add(Me.buttRunOld)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.rbGap_Standard)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.rbGap_None)
        Me.Panel5.Controls.Add(Me.buttExport)
        Me.Panel5.Controls.Add(Me.buttPullTotals)
        Me.Panel5.Controls.Add(Me.rbGap_Full)
        Me.Panel5.Controls.Add(Me.Panel4)
        Me.Panel5.Controls.Add(Me.buttPullRange)
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Controls.Add(Me.Panel2)
        Me.Panel5.Controls.Add(Me.txtMod)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.HScrollBar1)
        Me.Panel5.Controls.Add(Me.cbIgnoreVoids)
        Me.Panel5.Controls.Add(Me.buttPullReport)
        Me.Panel5.Controls.Add(Me.rf)
        Me.Panel5.Location = New System.Drawing.Point(136, 33)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(808, 655)
        Me.Panel5.TabIndex = 93
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(88, 314)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(16, 19)
        Me.Button4.TabIndex = 84
        Me.Button4.Text = "?"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'buttRunOld
        '
        Me.buttRunOld.Location = New System.Drawing.Point(184, 485)
        Me.buttRunOld.Name = "buttRunOld"
        Me.buttRunOld.Size = New System.Drawing.Size(40, 41)
        Me.buttRunOld.TabIndex = 90
        Me.buttRunOld.Text = "Old"
        Me.buttRunOld.UseVisualStyleBackColor = True
        Me.buttRunOld.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(41, 185)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(161, 13)
        Me.Label12.TabIndex = 86
        Me.Label12.Text = "*Only used for Range and Totals"
        '
        'rbGap_Standard
        '
        Me.rbGap_Standard.AutoSize = True
        Me.rbGap_Standard.BackColor = System.Drawing.Color.White
        Me.rbGap_Standard.Checked = True
        Me.rbGap_Standard.Location = New System.Drawing.Point(34, 362)
        Me.rbGap_Standard.Name = "rbGap_Standard"
        Me.rbGap_Standard.Size = New System.Drawing.Size(113, 17)
        Me.rbGap_Standard.TabIndex = 61
        Me.rbGap_Standard.TabStop = True
        Me.rbGap_Standard.Text = "Pull Normal Report"
        Me.rbGap_Standard.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Controls.Add(Me.Button5)
        Me.Panel6.Controls.Add(Me.txtNewDay)
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Location = New System.Drawing.Point(567, 57)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(163, 55)
        Me.Panel6.TabIndex = 89
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(73, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 13)
        Me.Label15.TabIndex = 90
        Me.Label15.Text = "minutes"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(143, 32)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(16, 19)
        Me.Button5.TabIndex = 89
        Me.Button5.Text = "?"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'txtNewDay
        '
        Me.txtNewDay.Location = New System.Drawing.Point(20, 21)
        Me.txtNewDay.Name = "txtNewDay"
        Me.txtNewDay.Size = New System.Drawing.Size(51, 20)
        Me.txtNewDay.TabIndex = 87
        Me.txtNewDay.Text = "300"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(129, 13)
        Me.Label13.TabIndex = 88
        Me.Label13.Text = "New Work Day Gap Time"
        '
        'rbGap_None
        '
        Me.rbGap_None.BackColor = System.Drawing.Color.White
        Me.rbGap_None.Location = New System.Drawing.Point(34, 382)
        Me.rbGap_None.Name = "rbGap_None"
        Me.rbGap_None.Size = New System.Drawing.Size(225, 30)
        Me.rbGap_None.TabIndex = 62
        Me.rbGap_None.Text = "Pull Report with no Time Gap (time will start at the 1st call and end at the last " & _
    "call)"
        Me.rbGap_None.UseVisualStyleBackColor = False
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.White
        Me.buttExport.Image = My.Resources.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.Location = New System.Drawing.Point(575, 554)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(144, 41)
        Me.buttExport.TabIndex = 55
        Me.buttExport.Text = "Export Results"
        Me.buttExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttExport.UseVisualStyleBackColor = False
        Me.buttExport.Visible = False
        '
        'buttPullTotals
        '
        Me.buttPullTotals.Location = New System.Drawing.Point(34, 569)
        Me.buttPullTotals.Name = "buttPullTotals"
        Me.buttPullTotals.Size = New System.Drawing.Size(144, 41)
        Me.buttPullTotals.TabIndex = 65
        Me.buttPullTotals.Text = "Tech Totals v1.0"
        Me.buttPullTotals.UseVisualStyleBackColor = True
        '
        'rbGap_Full
        '
        Me.rbGap_Full.BackColor = System.Drawing.Color.White
        Me.rbGap_Full.Location = New System.Drawing.Point(34, 412)
        Me.rbGap_Full.Name = "rbGap_Full"
        Me.rbGap_Full.Size = New System.Drawing.Size(225, 30)
        Me.rbGap_Full.TabIndex = 63
        Me.rbGap_Full.Text = "Pull Report with Full Time Gap (Totals will only reflect Dispatched* to Completed " & _
    "on each call)"
        Me.rbGap_Full.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Button1)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.rbTimerReset_Daily)
        Me.Panel4.Controls.Add(Me.rbTimerReset_Never)
        Me.Panel4.Controls.Add(Me.rbTimerReset_WorkWeek)
        Me.Panel4.Location = New System.Drawing.Point(567, 356)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(163, 80)
        Me.Panel4.TabIndex = 82
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(143, 57)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(16, 19)
        Me.Button1.TabIndex = 83
        Me.Button1.Text = "?"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 83
        Me.Label10.Text = "Timer resets at:"
        '
        'rbTimerReset_Daily
        '
        Me.rbTimerReset_Daily.AutoSize = True
        Me.rbTimerReset_Daily.Location = New System.Drawing.Point(34, 74)
        Me.rbTimerReset_Daily.Name = "rbTimerReset_Daily"
        Me.rbTimerReset_Daily.Size = New System.Drawing.Size(48, 17)
        Me.rbTimerReset_Daily.TabIndex = 81
        Me.rbTimerReset_Daily.Text = "Daily"
        Me.rbTimerReset_Daily.UseVisualStyleBackColor = True
        Me.rbTimerReset_Daily.Visible = False
        '
        'rbTimerReset_Never
        '
        Me.rbTimerReset_Never.AutoSize = True
        Me.rbTimerReset_Never.Location = New System.Drawing.Point(34, 24)
        Me.rbTimerReset_Never.Name = "rbTimerReset_Never"
        Me.rbTimerReset_Never.Size = New System.Drawing.Size(54, 17)
        Me.rbTimerReset_Never.TabIndex = 79
        Me.rbTimerReset_Never.Text = "Never"
        Me.rbTimerReset_Never.UseVisualStyleBackColor = True
        '
        'rbTimerReset_WorkWeek
        '
        Me.rbTimerReset_WorkWeek.Checked = True
        Me.rbTimerReset_WorkWeek.Location = New System.Drawing.Point(34, 39)
        Me.rbTimerReset_WorkWeek.Name = "rbTimerReset_WorkWeek"
        Me.rbTimerReset_WorkWeek.Size = New System.Drawing.Size(116, 35)
        Me.rbTimerReset_WorkWeek.TabIndex = 80
        Me.rbTimerReset_WorkWeek.TabStop = True
        Me.rbTimerReset_WorkWeek.Text = "Beginning and End of work week"
        Me.rbTimerReset_WorkWeek.UseVisualStyleBackColor = True
        '
        'buttPullRange
        '
        Me.buttPullRange.Location = New System.Drawing.Point(34, 527)
        Me.buttPullRange.Name = "buttPullRange"
        Me.buttPullRange.Size = New System.Drawing.Size(144, 41)
        Me.buttPullRange.TabIndex = 70
        Me.buttPullRange.Text = "Tech Range v1.0"
        Me.buttPullRange.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.rbFirst_Onsite)
        Me.Panel3.Controls.Add(Me.rbFirst_Enroute)
        Me.Panel3.Controls.Add(Me.rbFirst_Dispatched)
        Me.Panel3.Controls.Add(Me.rbFirst_Accepted)
        Me.Panel3.Location = New System.Drawing.Point(567, 118)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(163, 111)
        Me.Panel3.TabIndex = 81
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(143, 88)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(16, 19)
        Me.Button2.TabIndex = 84
        Me.Button2.Text = "?"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(15, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 28)
        Me.Label9.TabIndex = 83
        Me.Label9.Text = "The 1st call of a New Work Day starts on:"
        '
        'rbFirst_Onsite
        '
        Me.rbFirst_Onsite.AutoSize = True
        Me.rbFirst_Onsite.Checked = True
        Me.rbFirst_Onsite.Location = New System.Drawing.Point(34, 84)
        Me.rbFirst_Onsite.Name = "rbFirst_Onsite"
        Me.rbFirst_Onsite.Size = New System.Drawing.Size(55, 17)
        Me.rbFirst_Onsite.TabIndex = 82
        Me.rbFirst_Onsite.TabStop = True
        Me.rbFirst_Onsite.Text = "Onsite"
        Me.rbFirst_Onsite.UseVisualStyleBackColor = True
        '
        'rbFirst_Enroute
        '
        Me.rbFirst_Enroute.AutoSize = True
        Me.rbFirst_Enroute.Location = New System.Drawing.Point(34, 69)
        Me.rbFirst_Enroute.Name = "rbFirst_Enroute"
        Me.rbFirst_Enroute.Size = New System.Drawing.Size(62, 17)
        Me.rbFirst_Enroute.TabIndex = 81
        Me.rbFirst_Enroute.Text = "Enroute"
        Me.rbFirst_Enroute.UseVisualStyleBackColor = True
        '
        'rbFirst_Dispatched
        '
        Me.rbFirst_Dispatched.AutoSize = True
        Me.rbFirst_Dispatched.Location = New System.Drawing.Point(34, 39)
        Me.rbFirst_Dispatched.Name = "rbFirst_Dispatched"
        Me.rbFirst_Dispatched.Size = New System.Drawing.Size(79, 17)
        Me.rbFirst_Dispatched.TabIndex = 79
        Me.rbFirst_Dispatched.Text = "Dispatched"
        Me.rbFirst_Dispatched.UseVisualStyleBackColor = True
        '
        'rbFirst_Accepted
        '
        Me.rbFirst_Accepted.AutoSize = True
        Me.rbFirst_Accepted.Location = New System.Drawing.Point(34, 54)
        Me.rbFirst_Accepted.Name = "rbFirst_Accepted"
        Me.rbFirst_Accepted.Size = New System.Drawing.Size(116, 17)
        Me.rbFirst_Accepted.TabIndex = 80
        Me.rbFirst_Accepted.Text = "Accepted/Directed"
        Me.rbFirst_Accepted.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(31, 318)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Time Gap"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.rbStart_Onsite)
        Me.Panel2.Controls.Add(Me.rbStart_Enroute)
        Me.Panel2.Controls.Add(Me.rbStart_Dispatched)
        Me.Panel2.Controls.Add(Me.rbStart_Accepted)
        Me.Panel2.Location = New System.Drawing.Point(567, 235)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(163, 115)
        Me.Panel2.TabIndex = 80
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(143, 92)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(16, 19)
        Me.Button3.TabIndex = 85
        Me.Button3.Text = "?"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(15, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(135, 28)
        Me.Label8.TabIndex = 83
        Me.Label8.Text = "After the 1st call, calls will start tracking on:"
        '
        'rbStart_Onsite
        '
        Me.rbStart_Onsite.AutoSize = True
        Me.rbStart_Onsite.Location = New System.Drawing.Point(34, 82)
        Me.rbStart_Onsite.Name = "rbStart_Onsite"
        Me.rbStart_Onsite.Size = New System.Drawing.Size(55, 17)
        Me.rbStart_Onsite.TabIndex = 82
        Me.rbStart_Onsite.Text = "Onsite"
        Me.rbStart_Onsite.UseVisualStyleBackColor = True
        '
        'rbStart_Enroute
        '
        Me.rbStart_Enroute.AutoSize = True
        Me.rbStart_Enroute.Location = New System.Drawing.Point(34, 67)
        Me.rbStart_Enroute.Name = "rbStart_Enroute"
        Me.rbStart_Enroute.Size = New System.Drawing.Size(62, 17)
        Me.rbStart_Enroute.TabIndex = 81
        Me.rbStart_Enroute.Text = "Enroute"
        Me.rbStart_Enroute.UseVisualStyleBackColor = True
        '
        'rbStart_Dispatched
        '
        Me.rbStart_Dispatched.AutoSize = True
        Me.rbStart_Dispatched.Checked = True
        Me.rbStart_Dispatched.Location = New System.Drawing.Point(34, 37)
        Me.rbStart_Dispatched.Name = "rbStart_Dispatched"
        Me.rbStart_Dispatched.Size = New System.Drawing.Size(79, 17)
        Me.rbStart_Dispatched.TabIndex = 79
        Me.rbStart_Dispatched.TabStop = True
        Me.rbStart_Dispatched.Text = "Dispatched"
        Me.rbStart_Dispatched.UseVisualStyleBackColor = True
        '
        'rbStart_Accepted
        '
        Me.rbStart_Accepted.AutoSize = True
        Me.rbStart_Accepted.Location = New System.Drawing.Point(34, 52)
        Me.rbStart_Accepted.Name = "rbStart_Accepted"
        Me.rbStart_Accepted.Size = New System.Drawing.Size(116, 17)
        Me.rbStart_Accepted.TabIndex = 80
        Me.rbStart_Accepted.Text = "Accepted/Directed"
        Me.rbStart_Accepted.UseVisualStyleBackColor = True
        '
        'txtMod
        '
        Me.txtMod.Location = New System.Drawing.Point(173, 329)
        Me.txtMod.Name = "txtMod"
        Me.txtMod.ReadOnly = True
        Me.txtMod.Size = New System.Drawing.Size(43, 20)
        Me.txtMod.TabIndex = 56
        Me.txtMod.Text = "61"
        Me.txtMod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(216, 333)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "minutes"
        '
        'HScrollBar1
        '
        Me.HScrollBar1.Location = New System.Drawing.Point(28, 332)
        Me.HScrollBar1.Maximum = 140
        Me.HScrollBar1.Minimum = 30
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(144, 17)
        Me.HScrollBar1.TabIndex = 59
        Me.HScrollBar1.Value = 61
        '
        'cbIgnoreVoids
        '
        Me.cbIgnoreVoids.AutoSize = True
        Me.cbIgnoreVoids.BackColor = System.Drawing.Color.White
        Me.cbIgnoreVoids.Checked = True
        Me.cbIgnoreVoids.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbIgnoreVoids.Location = New System.Drawing.Point(34, 450)
        Me.cbIgnoreVoids.Name = "cbIgnoreVoids"
        Me.cbIgnoreVoids.Size = New System.Drawing.Size(137, 17)
        Me.cbIgnoreVoids.TabIndex = 69
        Me.cbIgnoreVoids.Text = "Ignore Voids (tech only)"
        Me.cbIgnoreVoids.UseVisualStyleBackColor = False
        '
        'buttPullReport
        '
        Me.buttPullReport.Location = New System.Drawing.Point(34, 485)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 54
        Me.buttPullReport.Text = "Tech v1.0"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'rf
        '
        Me.rf.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(60, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.rf.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rf.Location = New System.Drawing.Point(0, 0)
        Me.rf.Name = "rf"
        Me.rf.Size = New System.Drawing.Size(808, 655)
        Me.rf.TabIndex = 92
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gxData)
        Me.TabPage1.Controls.Add(Me.txtResultDescription)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1044, 739)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Results"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gxData
        '
        Me.gxData.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxData.AlternatingColors = True
        Me.gxData.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxData.FrozenColumns = 1
        Me.gxData.Location = New System.Drawing.Point(3, 3)
        Me.gxData.Name = "gxData"
        Me.gxData.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxData.Size = New System.Drawing.Size(1038, 594)
        Me.gxData.TabIndex = 0
        '
        'txtResultDescription
        '
        Me.txtResultDescription.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtResultDescription.Location = New System.Drawing.Point(3, 597)
        Me.txtResultDescription.Multiline = True
        Me.txtResultDescription.Name = "txtResultDescription"
        Me.txtResultDescription.ReadOnly = True
        Me.txtResultDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResultDescription.Size = New System.Drawing.Size(1038, 139)
        Me.txtResultDescription.TabIndex = 1
        '
        'tpRangeResults
        '
        Me.tpRangeResults.Controls.Add(Me.gxR)
        Me.tpRangeResults.Location = New System.Drawing.Point(4, 22)
        Me.tpRangeResults.Name = "tpRangeResults"
        Me.tpRangeResults.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRangeResults.Size = New System.Drawing.Size(1044, 739)
        Me.tpRangeResults.TabIndex = 2
        Me.tpRangeResults.Text = "Range Results"
        Me.tpRangeResults.UseVisualStyleBackColor = True
        '
        'gxR
        '
        Me.gxR.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxR.AlternatingColors = True
        Me.gxR.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxR.FrozenColumns = 1
        Me.gxR.Location = New System.Drawing.Point(3, 3)
        Me.gxR.Name = "gxR"
        Me.gxR.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxR.Size = New System.Drawing.Size(1038, 733)
        Me.gxR.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbuttExport, Me.ToolStripSeparator1, Me.ToolStripButton1, Me.ToolStripSeparator2, Me.lblWeighted_Avg2, Me.ToolStripLabel1, Me.tstxtPercent_Base, Me.ToolStripLabel2, Me.ToolStripLabel3, Me.tstxtAdjustment, Me.ToolStripSeparator3, Me.ToolStripLabel4, Me.tstxtCore_Limit, Me.ToolStripLabel5, Me.ToolStripLabel6, Me.tstxtCore_Pent, Me.lblWeighted_Avg})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1052, 25)
        Me.ToolStrip1.TabIndex = 38
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbuttExport
        '
        Me.tsbuttExport.Image = My.Resources.Resources.excel
        Me.tsbuttExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbuttExport.Name = "tsbuttExport"
        Me.tsbuttExport.Size = New System.Drawing.Size(94, 22)
        Me.tsbuttExport.Text = "Export Excel"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripButton1.Text = "Show/Hide Times"
        Me.ToolStripButton1.ToolTipText = "Show/Hide Times"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'lblWeighted_Avg2
        '
        Me.lblWeighted_Avg2.Name = "lblWeighted_Avg2"
        Me.lblWeighted_Avg2.Size = New System.Drawing.Size(85, 22)
        Me.lblWeighted_Avg2.Text = "Weighted Avg:"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(100, 22)
        Me.ToolStripLabel1.Text = "Completion Limit"
        '
        'tstxtPercent_Base
        '
        Me.tstxtPercent_Base.Name = "tstxtPercent_Base"
        Me.tstxtPercent_Base.Size = New System.Drawing.Size(40, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(16, 22)
        Me.ToolStripLabel2.Text = "   "
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(46, 22)
        Me.ToolStripLabel3.Text = "Penalty"
        '
        'tstxtAdjustment
        '
        Me.tstxtAdjustment.Name = "tstxtAdjustment"
        Me.tstxtAdjustment.Size = New System.Drawing.Size(40, 25)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripLabel4.Text = "Core Limit"
        '
        'tstxtCore_Limit
        '
        Me.tstxtCore_Limit.Name = "tstxtCore_Limit"
        Me.tstxtCore_Limit.Size = New System.Drawing.Size(40, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(16, 22)
        Me.ToolStripLabel5.Text = "   "
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(46, 22)
        Me.ToolStripLabel6.Text = "Penalty"
        '
        'tstxtCore_Pent
        '
        Me.tstxtCore_Pent.Name = "tstxtCore_Pent"
        Me.tstxtCore_Pent.Size = New System.Drawing.Size(40, 25)
        '
        'lblWeighted_Avg
        '
        Me.lblWeighted_Avg.Name = "lblWeighted_Avg"
        Me.lblWeighted_Avg.Size = New System.Drawing.Size(85, 22)
        Me.lblWeighted_Avg.Text = "Weighted Avg:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1052, 765)
        Me.Panel1.TabIndex = 39
        '
        'frm_Report__Tech_Hourly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1052, 790)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frm_Report__Tech_Hourly"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tech Hourly"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.gxData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpRangeResults.ResumeLayout(False)
        CType(Me.gxR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tsbuttExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents rbGap_Full As System.Windows.Forms.RadioButton
    Friend WithEvents rbGap_None As System.Windows.Forms.RadioButton
    Friend WithEvents rbGap_Standard As System.Windows.Forms.RadioButton
    Friend WithEvents HScrollBar1 As System.Windows.Forms.HScrollBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMod As System.Windows.Forms.TextBox
    Friend WithEvents buttExport As System.Windows.Forms.Button
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
    Friend WithEvents gxData As Janus.Windows.GridEX.GridEX
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttPullTotals As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstxtPercent_Base As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstxtAdjustment As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstxtCore_Limit As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tstxtCore_Pent As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents lblWeighted_Avg As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblWeighted_Avg2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cbIgnoreVoids As System.Windows.Forms.CheckBox
    Friend WithEvents buttPullRange As System.Windows.Forms.Button
    Friend WithEvents tpRangeResults As System.Windows.Forms.TabPage
    Friend WithEvents gxR As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtResultDescription As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rbStart_Onsite As System.Windows.Forms.RadioButton
    Friend WithEvents rbStart_Enroute As System.Windows.Forms.RadioButton
    Friend WithEvents rbStart_Dispatched As System.Windows.Forms.RadioButton
    Friend WithEvents rbStart_Accepted As System.Windows.Forms.RadioButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rbTimerReset_Daily As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimerReset_Never As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimerReset_WorkWeek As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rbFirst_Onsite As System.Windows.Forms.RadioButton
    Friend WithEvents rbFirst_Enroute As System.Windows.Forms.RadioButton
    Friend WithEvents rbFirst_Dispatched As System.Windows.Forms.RadioButton
    Friend WithEvents rbFirst_Accepted As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents txtNewDay As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents buttRunOld As System.Windows.Forms.Button
    Friend WithEvents rf As WelroTra.ucReport_Feilds
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
End Class
