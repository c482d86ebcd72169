<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Auth_Adjustment__Item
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
        Me.cbSelectable_New = New System.Windows.Forms.CheckBox()
        Me.cbTask_All = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbTask_Tire = New System.Windows.Forms.CheckBox()
        Me.cbTask_Gas = New System.Windows.Forms.CheckBox()
        Me.cbTask_JS = New System.Windows.Forms.CheckBox()
        Me.cbTask_LS_Bus = New System.Windows.Forms.CheckBox()
        Me.cbTask_LS_Res = New System.Windows.Forms.CheckBox()
        Me.cbTask_LS_Auto = New System.Windows.Forms.CheckBox()
        Me.cbTask_CDU = New System.Windows.Forms.CheckBox()
        Me.cbConfirm = New System.Windows.Forms.CheckBox()
        Me.cbSelectable = New System.Windows.Forms.CheckBox()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.rbaa_Labor = New System.Windows.Forms.RadioButton()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.rbaa_Labor_CoG = New System.Windows.Forms.RadioButton()
        Me.rbaa_Invoiced = New System.Windows.Forms.RadioButton()
        Me.txtaa_Title = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtAmt_Whole = New System.Windows.Forms.TextBox()
        Me.txtAmt_Percentage = New System.Windows.Forms.TextBox()
        Me.rbAmt_Percent = New System.Windows.Forms.RadioButton()
        Me.rbAmt_Whole = New System.Windows.Forms.RadioButton()
        Me.rbAmt__Prompt = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cbTask_Battery = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbDefault_Checked = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbReduce_Labor = New System.Windows.Forms.RadioButton()
        Me.rbReduce_Pay = New System.Windows.Forms.RadioButton()
        Me.rbReduce_None = New System.Windows.Forms.RadioButton()
        Me.buttDelete = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cmbLabor_Group_ID = New System.Windows.Forms.ComboBox()
        Me.cbEnableLaborGroup = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbReRunNumbersOnChange = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbSelectable_New
        '
        Me.cbSelectable_New.Enabled = False
        Me.cbSelectable_New.Location = New System.Drawing.Point(494, 365)
        Me.cbSelectable_New.Name = "cbSelectable_New"
        Me.cbSelectable_New.Size = New System.Drawing.Size(177, 42)
        Me.cbSelectable_New.TabIndex = 156
        Me.cbSelectable_New.Text = "Allow anyone to apply this AA when Adding a New Call"
        Me.cbSelectable_New.UseVisualStyleBackColor = True
        Me.cbSelectable_New.Visible = False
        '
        'cbTask_All
        '
        Me.cbTask_All.AutoSize = True
        Me.cbTask_All.Checked = True
        Me.cbTask_All.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTask_All.Location = New System.Drawing.Point(16, 98)
        Me.cbTask_All.Name = "cbTask_All"
        Me.cbTask_All.Size = New System.Drawing.Size(37, 17)
        Me.cbTask_All.TabIndex = 147
        Me.cbTask_All.Text = "All"
        Me.cbTask_All.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(151, 13)
        Me.Label7.TabIndex = 155
        Me.Label7.Text = "Apply only for selected Task(s)"
        '
        'cbTask_Tire
        '
        Me.cbTask_Tire.AutoSize = True
        Me.cbTask_Tire.Location = New System.Drawing.Point(16, 259)
        Me.cbTask_Tire.Name = "cbTask_Tire"
        Me.cbTask_Tire.Size = New System.Drawing.Size(44, 17)
        Me.cbTask_Tire.TabIndex = 154
        Me.cbTask_Tire.Text = "Tire"
        Me.cbTask_Tire.UseVisualStyleBackColor = True
        '
        'cbTask_Gas
        '
        Me.cbTask_Gas.AutoSize = True
        Me.cbTask_Gas.Location = New System.Drawing.Point(16, 236)
        Me.cbTask_Gas.Name = "cbTask_Gas"
        Me.cbTask_Gas.Size = New System.Drawing.Size(45, 17)
        Me.cbTask_Gas.TabIndex = 153
        Me.cbTask_Gas.Text = "Gas"
        Me.cbTask_Gas.UseVisualStyleBackColor = True
        '
        'cbTask_JS
        '
        Me.cbTask_JS.AutoSize = True
        Me.cbTask_JS.Location = New System.Drawing.Point(16, 213)
        Me.cbTask_JS.Name = "cbTask_JS"
        Me.cbTask_JS.Size = New System.Drawing.Size(51, 17)
        Me.cbTask_JS.TabIndex = 152
        Me.cbTask_JS.Text = "Jump"
        Me.cbTask_JS.UseVisualStyleBackColor = True
        '
        'cbTask_LS_Bus
        '
        Me.cbTask_LS_Bus.AutoSize = True
        Me.cbTask_LS_Bus.Location = New System.Drawing.Point(16, 167)
        Me.cbTask_LS_Bus.Name = "cbTask_LS_Bus"
        Me.cbTask_LS_Bus.Size = New System.Drawing.Size(60, 17)
        Me.cbTask_LS_Bus.TabIndex = 150
        Me.cbTask_LS_Bus.Text = "LS Bus"
        Me.cbTask_LS_Bus.UseVisualStyleBackColor = True
        '
        'cbTask_LS_Res
        '
        Me.cbTask_LS_Res.AutoSize = True
        Me.cbTask_LS_Res.Location = New System.Drawing.Point(16, 144)
        Me.cbTask_LS_Res.Name = "cbTask_LS_Res"
        Me.cbTask_LS_Res.Size = New System.Drawing.Size(61, 17)
        Me.cbTask_LS_Res.TabIndex = 149
        Me.cbTask_LS_Res.Text = "LS Res"
        Me.cbTask_LS_Res.UseVisualStyleBackColor = True
        '
        'cbTask_LS_Auto
        '
        Me.cbTask_LS_Auto.AutoSize = True
        Me.cbTask_LS_Auto.Location = New System.Drawing.Point(16, 121)
        Me.cbTask_LS_Auto.Name = "cbTask_LS_Auto"
        Me.cbTask_LS_Auto.Size = New System.Drawing.Size(64, 17)
        Me.cbTask_LS_Auto.TabIndex = 148
        Me.cbTask_LS_Auto.Text = "LS Auto"
        Me.cbTask_LS_Auto.UseVisualStyleBackColor = True
        '
        'cbTask_CDU
        '
        Me.cbTask_CDU.AutoSize = True
        Me.cbTask_CDU.Location = New System.Drawing.Point(16, 190)
        Me.cbTask_CDU.Name = "cbTask_CDU"
        Me.cbTask_CDU.Size = New System.Drawing.Size(49, 17)
        Me.cbTask_CDU.TabIndex = 151
        Me.cbTask_CDU.Text = "CDU"
        Me.cbTask_CDU.UseVisualStyleBackColor = True
        '
        'cbConfirm
        '
        Me.cbConfirm.Location = New System.Drawing.Point(16, 19)
        Me.cbConfirm.Name = "cbConfirm"
        Me.cbConfirm.Size = New System.Drawing.Size(167, 56)
        Me.cbConfirm.TabIndex = 145
        Me.cbConfirm.Text = "I want this AA to automatically apply to a call when I right click and Confirm it." &
    ""
        Me.cbConfirm.UseVisualStyleBackColor = True
        '
        'cbSelectable
        '
        Me.cbSelectable.Location = New System.Drawing.Point(5, 19)
        Me.cbSelectable.Name = "cbSelectable"
        Me.cbSelectable.Size = New System.Drawing.Size(177, 35)
        Me.cbSelectable.TabIndex = 143
        Me.cbSelectable.Text = "Allow anyone to apply this AA when Closing a Live Call"
        Me.cbSelectable.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.Location = New System.Drawing.Point(381, 492)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(120, 23)
        Me.buttCancel.TabIndex = 142
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttSave
        '
        Me.buttSave.Location = New System.Drawing.Point(160, 492)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(120, 23)
        Me.buttSave.TabIndex = 141
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'rbaa_Labor
        '
        Me.rbaa_Labor.AutoSize = True
        Me.rbaa_Labor.Location = New System.Drawing.Point(38, 243)
        Me.rbaa_Labor.Name = "rbaa_Labor"
        Me.rbaa_Labor.Size = New System.Drawing.Size(52, 17)
        Me.rbaa_Labor.TabIndex = 136
        Me.rbaa_Labor.TabStop = True
        Me.rbaa_Labor.Text = "Labor"
        Me.rbaa_Labor.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(34, 201)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(92, 13)
        Me.Label48.TabIndex = 135
        Me.Label48.Text = "Percent Based on"
        '
        'rbaa_Labor_CoG
        '
        Me.rbaa_Labor_CoG.AutoSize = True
        Me.rbaa_Labor_CoG.Location = New System.Drawing.Point(38, 228)
        Me.rbaa_Labor_CoG.Name = "rbaa_Labor_CoG"
        Me.rbaa_Labor_CoG.Size = New System.Drawing.Size(129, 17)
        Me.rbaa_Labor_CoG.TabIndex = 134
        Me.rbaa_Labor_CoG.TabStop = True
        Me.rbaa_Labor_CoG.Text = "Labor + (Parts - CoGs)"
        Me.rbaa_Labor_CoG.UseVisualStyleBackColor = True
        '
        'rbaa_Invoiced
        '
        Me.rbaa_Invoiced.AutoSize = True
        Me.rbaa_Invoiced.Location = New System.Drawing.Point(38, 213)
        Me.rbaa_Invoiced.Name = "rbaa_Invoiced"
        Me.rbaa_Invoiced.Size = New System.Drawing.Size(105, 17)
        Me.rbaa_Invoiced.TabIndex = 133
        Me.rbaa_Invoiced.TabStop = True
        Me.rbaa_Invoiced.Text = "Invoiced Amount"
        Me.rbaa_Invoiced.UseVisualStyleBackColor = True
        '
        'txtaa_Title
        '
        Me.txtaa_Title.Location = New System.Drawing.Point(12, 24)
        Me.txtaa_Title.MaxLength = 20
        Me.txtaa_Title.Name = "txtaa_Title"
        Me.txtaa_Title.Size = New System.Drawing.Size(155, 20)
        Me.txtaa_Title.TabIndex = 127
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(12, 63)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(137, 13)
        Me.Label49.TabIndex = 130
        Me.Label49.Text = "AA Amount per Occurrence"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(11, 12)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(27, 13)
        Me.Label45.TabIndex = 129
        Me.Label45.Text = "Title"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(16, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 17)
        Me.Label1.TabIndex = 131
        Me.Label1.Text = "$"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtAmt_Whole)
        Me.Panel1.Controls.Add(Me.txtAmt_Percentage)
        Me.Panel1.Controls.Add(Me.rbAmt_Percent)
        Me.Panel1.Controls.Add(Me.rbAmt_Whole)
        Me.Panel1.Controls.Add(Me.rbAmt__Prompt)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(10, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 123)
        Me.Panel1.TabIndex = 157
        '
        'txtAmt_Whole
        '
        Me.txtAmt_Whole.Location = New System.Drawing.Point(27, 48)
        Me.txtAmt_Whole.Name = "txtAmt_Whole"
        Me.txtAmt_Whole.Size = New System.Drawing.Size(71, 20)
        Me.txtAmt_Whole.TabIndex = 158
        '
        'txtAmt_Percentage
        '
        Me.txtAmt_Percentage.Enabled = False
        Me.txtAmt_Percentage.Location = New System.Drawing.Point(27, 95)
        Me.txtAmt_Percentage.Name = "txtAmt_Percentage"
        Me.txtAmt_Percentage.Size = New System.Drawing.Size(71, 20)
        Me.txtAmt_Percentage.TabIndex = 159
        '
        'rbAmt_Percent
        '
        Me.rbAmt_Percent.AutoSize = True
        Me.rbAmt_Percent.Location = New System.Drawing.Point(5, 77)
        Me.rbAmt_Percent.Name = "rbAmt_Percent"
        Me.rbAmt_Percent.Size = New System.Drawing.Size(128, 17)
        Me.rbAmt_Percent.TabIndex = 2
        Me.rbAmt_Percent.TabStop = True
        Me.rbAmt_Percent.Text = "Amount is percentage"
        Me.rbAmt_Percent.UseVisualStyleBackColor = True
        '
        'rbAmt_Whole
        '
        Me.rbAmt_Whole.AutoSize = True
        Me.rbAmt_Whole.Location = New System.Drawing.Point(3, 28)
        Me.rbAmt_Whole.Name = "rbAmt_Whole"
        Me.rbAmt_Whole.Size = New System.Drawing.Size(91, 17)
        Me.rbAmt_Whole.TabIndex = 1
        Me.rbAmt_Whole.TabStop = True
        Me.rbAmt_Whole.Text = "Dollar Amount"
        Me.rbAmt_Whole.UseVisualStyleBackColor = True
        '
        'rbAmt__Prompt
        '
        Me.rbAmt__Prompt.AutoSize = True
        Me.rbAmt__Prompt.Location = New System.Drawing.Point(3, 3)
        Me.rbAmt__Prompt.Name = "rbAmt__Prompt"
        Me.rbAmt__Prompt.Size = New System.Drawing.Size(122, 17)
        Me.rbAmt__Prompt.TabIndex = 0
        Me.rbAmt__Prompt.TabStop = True
        Me.rbAmt__Prompt.Text = "Prompt when adding"
        Me.rbAmt__Prompt.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(97, 99)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 17)
        Me.Label3.TabIndex = 160
        Me.Label3.Text = "%"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbTask_Battery)
        Me.GroupBox1.Controls.Add(Me.cbConfirm)
        Me.GroupBox1.Controls.Add(Me.cbTask_CDU)
        Me.GroupBox1.Controls.Add(Me.cbTask_LS_Auto)
        Me.GroupBox1.Controls.Add(Me.cbTask_All)
        Me.GroupBox1.Controls.Add(Me.cbTask_LS_Res)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cbTask_LS_Bus)
        Me.GroupBox1.Controls.Add(Me.cbTask_Tire)
        Me.GroupBox1.Controls.Add(Me.cbTask_JS)
        Me.GroupBox1.Controls.Add(Me.cbTask_Gas)
        Me.GroupBox1.Location = New System.Drawing.Point(228, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(191, 301)
        Me.GroupBox1.TabIndex = 158
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Auto Apply"
        '
        'cbTask_Battery
        '
        Me.cbTask_Battery.AutoSize = True
        Me.cbTask_Battery.Location = New System.Drawing.Point(16, 281)
        Me.cbTask_Battery.Name = "cbTask_Battery"
        Me.cbTask_Battery.Size = New System.Drawing.Size(59, 17)
        Me.cbTask_Battery.TabIndex = 156
        Me.cbTask_Battery.Text = "Battery"
        Me.cbTask_Battery.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbDefault_Checked)
        Me.GroupBox2.Controls.Add(Me.cbSelectable)
        Me.GroupBox2.Location = New System.Drawing.Point(228, 319)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(191, 100)
        Me.GroupBox2.TabIndex = 159
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Visibility"
        '
        'cbDefault_Checked
        '
        Me.cbDefault_Checked.Enabled = False
        Me.cbDefault_Checked.Location = New System.Drawing.Point(23, 52)
        Me.cbDefault_Checked.Name = "cbDefault_Checked"
        Me.cbDefault_Checked.Size = New System.Drawing.Size(156, 35)
        Me.cbDefault_Checked.TabIndex = 157
        Me.cbDefault_Checked.Text = "Selected/Checked by Default"
        Me.cbDefault_Checked.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbReduce_Labor)
        Me.GroupBox3.Controls.Add(Me.rbReduce_Pay)
        Me.GroupBox3.Controls.Add(Me.rbReduce_None)
        Me.GroupBox3.Location = New System.Drawing.Point(482, 413)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(198, 71)
        Me.GroupBox3.TabIndex = 160
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Accounting Payroll Adjustments"
        Me.GroupBox3.Visible = False
        '
        'rbReduce_Labor
        '
        Me.rbReduce_Labor.AutoSize = True
        Me.rbReduce_Labor.Location = New System.Drawing.Point(4, 49)
        Me.rbReduce_Labor.Name = "rbReduce_Labor"
        Me.rbReduce_Labor.Size = New System.Drawing.Size(178, 17)
        Me.rbReduce_Labor.TabIndex = 142
        Me.rbReduce_Labor.TabStop = True
        Me.rbReduce_Labor.Text = "Reduce Labor by amount above"
        Me.rbReduce_Labor.UseVisualStyleBackColor = True
        Me.rbReduce_Labor.Visible = False
        '
        'rbReduce_Pay
        '
        Me.rbReduce_Pay.AutoSize = True
        Me.rbReduce_Pay.Location = New System.Drawing.Point(4, 34)
        Me.rbReduce_Pay.Name = "rbReduce_Pay"
        Me.rbReduce_Pay.Size = New System.Drawing.Size(169, 17)
        Me.rbReduce_Pay.TabIndex = 141
        Me.rbReduce_Pay.TabStop = True
        Me.rbReduce_Pay.Text = "Reduce Pay by amount above"
        Me.rbReduce_Pay.UseVisualStyleBackColor = True
        '
        'rbReduce_None
        '
        Me.rbReduce_None.AutoSize = True
        Me.rbReduce_None.Location = New System.Drawing.Point(4, 19)
        Me.rbReduce_None.Name = "rbReduce_None"
        Me.rbReduce_None.Size = New System.Drawing.Size(79, 17)
        Me.rbReduce_None.TabIndex = 140
        Me.rbReduce_None.TabStop = True
        Me.rbReduce_None.Text = "No Change"
        Me.rbReduce_None.UseVisualStyleBackColor = True
        '
        'buttDelete
        '
        Me.buttDelete.Location = New System.Drawing.Point(12, 19)
        Me.buttDelete.Name = "buttDelete"
        Me.buttDelete.Size = New System.Drawing.Size(111, 23)
        Me.buttDelete.TabIndex = 161
        Me.buttDelete.Text = "Delete"
        Me.buttDelete.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.buttDelete)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 416)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(198, 52)
        Me.GroupBox4.TabIndex = 162
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Advanced"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cmbLabor_Group_ID)
        Me.GroupBox5.Controls.Add(Me.cbEnableLaborGroup)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Location = New System.Drawing.Point(443, 12)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(191, 138)
        Me.GroupBox5.TabIndex = 164
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Labor Groups"
        '
        'cmbLabor_Group_ID
        '
        Me.cmbLabor_Group_ID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLabor_Group_ID.Enabled = False
        Me.cmbLabor_Group_ID.FormattingEnabled = True
        Me.cmbLabor_Group_ID.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbLabor_Group_ID.Location = New System.Drawing.Point(16, 75)
        Me.cmbLabor_Group_ID.Name = "cmbLabor_Group_ID"
        Me.cmbLabor_Group_ID.Size = New System.Drawing.Size(58, 21)
        Me.cmbLabor_Group_ID.TabIndex = 156
        '
        'cbEnableLaborGroup
        '
        Me.cbEnableLaborGroup.Location = New System.Drawing.Point(16, 19)
        Me.cbEnableLaborGroup.Name = "cbEnableLaborGroup"
        Me.cbEnableLaborGroup.Size = New System.Drawing.Size(167, 56)
        Me.cbEnableLaborGroup.TabIndex = 145
        Me.cbEnableLaborGroup.Text = "Set Labor Group With AA Amount"
        Me.cbEnableLaborGroup.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(77, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 155
        Me.Label2.Text = "Labor Group ID"
        '
        'cbReRunNumbersOnChange
        '
        Me.cbReRunNumbersOnChange.Location = New System.Drawing.Point(14, 271)
        Me.cbReRunNumbersOnChange.Name = "cbReRunNumbersOnChange"
        Me.cbReRunNumbersOnChange.Size = New System.Drawing.Size(190, 33)
        Me.cbReRunNumbersOnChange.TabIndex = 163
        Me.cbReRunNumbersOnChange.Text = "ReRun numbers while unconfirmed/pending"
        Me.cbReRunNumbersOnChange.UseVisualStyleBackColor = True
        '
        'frm_Auth_Adjustment__Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(683, 542)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.cbSelectable_New)
        Me.Controls.Add(Me.cbReRunNumbersOnChange)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttSave)
        Me.Controls.Add(Me.rbaa_Labor)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.rbaa_Labor_CoG)
        Me.Controls.Add(Me.rbaa_Invoiced)
        Me.Controls.Add(Me.txtaa_Title)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "frm_Auth_Adjustment__Item"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Authorized Adjustment"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbSelectable_New As System.Windows.Forms.CheckBox
    Friend WithEvents cbTask_All As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbTask_Tire As System.Windows.Forms.CheckBox
    Friend WithEvents cbTask_Gas As System.Windows.Forms.CheckBox
    Friend WithEvents cbTask_JS As System.Windows.Forms.CheckBox
    Friend WithEvents cbTask_LS_Bus As System.Windows.Forms.CheckBox
    Friend WithEvents cbTask_LS_Res As System.Windows.Forms.CheckBox
    Friend WithEvents cbTask_LS_Auto As System.Windows.Forms.CheckBox
    Friend WithEvents cbTask_CDU As System.Windows.Forms.CheckBox
    Friend WithEvents cbConfirm As System.Windows.Forms.CheckBox
    Friend WithEvents cbSelectable As System.Windows.Forms.CheckBox
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents rbaa_Labor As System.Windows.Forms.RadioButton
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents rbaa_Labor_CoG As System.Windows.Forms.RadioButton
    Friend WithEvents rbaa_Invoiced As System.Windows.Forms.RadioButton
    Friend WithEvents txtaa_Title As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rbAmt_Percent As System.Windows.Forms.RadioButton
    Friend WithEvents rbAmt_Whole As System.Windows.Forms.RadioButton
    Friend WithEvents rbAmt__Prompt As System.Windows.Forms.RadioButton
    Friend WithEvents txtAmt_Whole As System.Windows.Forms.TextBox
    Friend WithEvents txtAmt_Percentage As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents buttDelete As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbReduce_Labor As System.Windows.Forms.RadioButton
    Friend WithEvents rbReduce_Pay As System.Windows.Forms.RadioButton
    Friend WithEvents rbReduce_None As System.Windows.Forms.RadioButton
    Friend WithEvents cbDefault_Checked As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbLabor_Group_ID As System.Windows.Forms.ComboBox
    Friend WithEvents cbEnableLaborGroup As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbTask_Battery As CheckBox
    Friend WithEvents cbReRunNumbersOnChange As CheckBox
End Class
