<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Accounting__AuthAdj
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
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtaa_Title = New System.Windows.Forms.TextBox()
        Me.txtaa_Amt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbAffectLabor = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.rbaa_Labor_CoG = New System.Windows.Forms.RadioButton()
        Me.rbaa_Invoiced = New System.Windows.Forms.RadioButton()
        Me.rbaa_Labor = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbReduceLabor = New System.Windows.Forms.CheckBox()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.cbSelectable = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbConfirm = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbTask_CDU = New System.Windows.Forms.CheckBox()
        Me.cbTask_LS_Auto = New System.Windows.Forms.CheckBox()
        Me.cbTask_LS_Res = New System.Windows.Forms.CheckBox()
        Me.cbTask_LS_Bus = New System.Windows.Forms.CheckBox()
        Me.cbTask_JS = New System.Windows.Forms.CheckBox()
        Me.cbTask_Gas = New System.Windows.Forms.CheckBox()
        Me.cbTask_Tire = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cbTask_All = New System.Windows.Forms.CheckBox()
        Me.cbSelectable_New = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(14, 47)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(43, 13)
        Me.Label49.TabIndex = 100
        Me.Label49.Text = "Amount"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(11, 11)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(27, 13)
        Me.Label45.TabIndex = 99
        Me.Label45.Text = "Title"
        '
        'txtaa_Title
        '
        Me.txtaa_Title.Location = New System.Drawing.Point(12, 23)
        Me.txtaa_Title.MaxLength = 20
        Me.txtaa_Title.Name = "txtaa_Title"
        Me.txtaa_Title.Size = New System.Drawing.Size(100, 20)
        Me.txtaa_Title.TabIndex = 0
        '
        'txtaa_Amt
        '
        Me.txtaa_Amt.Location = New System.Drawing.Point(12, 59)
        Me.txtaa_Amt.Name = "txtaa_Amt"
        Me.txtaa_Amt.Size = New System.Drawing.Size(84, 20)
        Me.txtaa_Amt.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(14, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 40)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "$ amt, % amt, or leave blank to be prompted"
        '
        'cbAffectLabor
        '
        Me.cbAffectLabor.AutoSize = True
        Me.cbAffectLabor.Location = New System.Drawing.Point(14, 255)
        Me.cbAffectLabor.Name = "cbAffectLabor"
        Me.cbAffectLabor.Size = New System.Drawing.Size(84, 17)
        Me.cbAffectLabor.TabIndex = 110
        Me.cbAffectLabor.Text = "Affect Gross"
        Me.cbAffectLabor.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(14, 271)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 40)
        Me.Label2.TabIndex = 104
        Me.Label2.Text = "Will update gross with (Labor - Amt)"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(14, 136)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(92, 13)
        Me.Label48.TabIndex = 107
        Me.Label48.Text = "Percent Based on"
        '
        'rbaa_Labor_CoG
        '
        Me.rbaa_Labor_CoG.AutoSize = True
        Me.rbaa_Labor_CoG.Location = New System.Drawing.Point(18, 163)
        Me.rbaa_Labor_CoG.Name = "rbaa_Labor_CoG"
        Me.rbaa_Labor_CoG.Size = New System.Drawing.Size(129, 17)
        Me.rbaa_Labor_CoG.TabIndex = 106
        Me.rbaa_Labor_CoG.TabStop = True
        Me.rbaa_Labor_CoG.Text = "Labor + (Parts - CoGs)"
        Me.rbaa_Labor_CoG.UseVisualStyleBackColor = True
        '
        'rbaa_Invoiced
        '
        Me.rbaa_Invoiced.AutoSize = True
        Me.rbaa_Invoiced.Location = New System.Drawing.Point(18, 148)
        Me.rbaa_Invoiced.Name = "rbaa_Invoiced"
        Me.rbaa_Invoiced.Size = New System.Drawing.Size(105, 17)
        Me.rbaa_Invoiced.TabIndex = 105
        Me.rbaa_Invoiced.TabStop = True
        Me.rbaa_Invoiced.Text = "Invoiced Amount"
        Me.rbaa_Invoiced.UseVisualStyleBackColor = True
        '
        'rbaa_Labor
        '
        Me.rbaa_Labor.AutoSize = True
        Me.rbaa_Labor.Location = New System.Drawing.Point(18, 178)
        Me.rbaa_Labor.Name = "rbaa_Labor"
        Me.rbaa_Labor.Size = New System.Drawing.Size(52, 17)
        Me.rbaa_Labor.TabIndex = 108
        Me.rbaa_Labor.TabStop = True
        Me.rbaa_Labor.Text = "Labor"
        Me.rbaa_Labor.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(20, 194)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 46)
        Me.Label3.TabIndex = 109
        Me.Label3.Text = "if a percent amt is entered, this will set what that percent is of"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(11, 320)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 40)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Will reduce labor and update gross"
        Me.Label4.Visible = False
        '
        'cbReduceLabor
        '
        Me.cbReduceLabor.AutoSize = True
        Me.cbReduceLabor.Location = New System.Drawing.Point(11, 304)
        Me.cbReduceLabor.Name = "cbReduceLabor"
        Me.cbReduceLabor.Size = New System.Drawing.Size(94, 17)
        Me.cbReduceLabor.TabIndex = 109
        Me.cbReduceLabor.Text = "Reduce Labor"
        Me.cbReduceLabor.UseVisualStyleBackColor = True
        Me.cbReduceLabor.Visible = False
        '
        'buttSave
        '
        Me.buttSave.Location = New System.Drawing.Point(12, 378)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(75, 23)
        Me.buttSave.TabIndex = 112
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.Location = New System.Drawing.Point(201, 378)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(75, 23)
        Me.buttCancel.TabIndex = 113
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'cbSelectable
        '
        Me.cbSelectable.AutoSize = True
        Me.cbSelectable.Location = New System.Drawing.Point(148, 47)
        Me.cbSelectable.Name = "cbSelectable"
        Me.cbSelectable.Size = New System.Drawing.Size(134, 17)
        Me.cbSelectable.TabIndex = 114
        Me.cbSelectable.Text = "Selectable on closeout"
        Me.cbSelectable.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(156, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 40)
        Me.Label5.TabIndex = 115
        Me.Label5.Text = "if this is checked it will appear when closing a call"
        '
        'cbConfirm
        '
        Me.cbConfirm.AutoSize = True
        Me.cbConfirm.Location = New System.Drawing.Point(148, 115)
        Me.cbConfirm.Name = "cbConfirm"
        Me.cbConfirm.Size = New System.Drawing.Size(130, 17)
        Me.cbConfirm.TabIndex = 116
        Me.cbConfirm.Text = "Auto Apply on Confirm"
        Me.cbConfirm.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(156, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 40)
        Me.Label6.TabIndex = 117
        Me.Label6.Text = "after a call has been confirmed, this will apply"
        '
        'cbTask_CDU
        '
        Me.cbTask_CDU.AutoSize = True
        Me.cbTask_CDU.Location = New System.Drawing.Point(148, 283)
        Me.cbTask_CDU.Name = "cbTask_CDU"
        Me.cbTask_CDU.Size = New System.Drawing.Size(49, 17)
        Me.cbTask_CDU.TabIndex = 121
        Me.cbTask_CDU.Text = "CDU"
        Me.cbTask_CDU.UseVisualStyleBackColor = True
        '
        'cbTask_LS_Auto
        '
        Me.cbTask_LS_Auto.AutoSize = True
        Me.cbTask_LS_Auto.Location = New System.Drawing.Point(148, 214)
        Me.cbTask_LS_Auto.Name = "cbTask_LS_Auto"
        Me.cbTask_LS_Auto.Size = New System.Drawing.Size(64, 17)
        Me.cbTask_LS_Auto.TabIndex = 118
        Me.cbTask_LS_Auto.Text = "LS Auto"
        Me.cbTask_LS_Auto.UseVisualStyleBackColor = True
        '
        'cbTask_LS_Res
        '
        Me.cbTask_LS_Res.AutoSize = True
        Me.cbTask_LS_Res.Location = New System.Drawing.Point(148, 237)
        Me.cbTask_LS_Res.Name = "cbTask_LS_Res"
        Me.cbTask_LS_Res.Size = New System.Drawing.Size(61, 17)
        Me.cbTask_LS_Res.TabIndex = 119
        Me.cbTask_LS_Res.Text = "LS Res"
        Me.cbTask_LS_Res.UseVisualStyleBackColor = True
        '
        'cbTask_LS_Bus
        '
        Me.cbTask_LS_Bus.AutoSize = True
        Me.cbTask_LS_Bus.Location = New System.Drawing.Point(148, 260)
        Me.cbTask_LS_Bus.Name = "cbTask_LS_Bus"
        Me.cbTask_LS_Bus.Size = New System.Drawing.Size(60, 17)
        Me.cbTask_LS_Bus.TabIndex = 120
        Me.cbTask_LS_Bus.Text = "LS Bus"
        Me.cbTask_LS_Bus.UseVisualStyleBackColor = True
        '
        'cbTask_JS
        '
        Me.cbTask_JS.AutoSize = True
        Me.cbTask_JS.Location = New System.Drawing.Point(148, 306)
        Me.cbTask_JS.Name = "cbTask_JS"
        Me.cbTask_JS.Size = New System.Drawing.Size(51, 17)
        Me.cbTask_JS.TabIndex = 122
        Me.cbTask_JS.Text = "Jump"
        Me.cbTask_JS.UseVisualStyleBackColor = True
        '
        'cbTask_Gas
        '
        Me.cbTask_Gas.AutoSize = True
        Me.cbTask_Gas.Location = New System.Drawing.Point(148, 329)
        Me.cbTask_Gas.Name = "cbTask_Gas"
        Me.cbTask_Gas.Size = New System.Drawing.Size(45, 17)
        Me.cbTask_Gas.TabIndex = 123
        Me.cbTask_Gas.Text = "Gas"
        Me.cbTask_Gas.UseVisualStyleBackColor = True
        '
        'cbTask_Tire
        '
        Me.cbTask_Tire.AutoSize = True
        Me.cbTask_Tire.Location = New System.Drawing.Point(148, 352)
        Me.cbTask_Tire.Name = "cbTask_Tire"
        Me.cbTask_Tire.Size = New System.Drawing.Size(44, 17)
        Me.cbTask_Tire.TabIndex = 124
        Me.cbTask_Tire.Text = "Tire"
        Me.cbTask_Tire.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(157, 174)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 125
        Me.Label7.Text = "Tasks"
        '
        'cbTask_All
        '
        Me.cbTask_All.AutoSize = True
        Me.cbTask_All.Checked = True
        Me.cbTask_All.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbTask_All.Location = New System.Drawing.Point(148, 191)
        Me.cbTask_All.Name = "cbTask_All"
        Me.cbTask_All.Size = New System.Drawing.Size(37, 17)
        Me.cbTask_All.TabIndex = 117
        Me.cbTask_All.Text = "All"
        Me.cbTask_All.UseVisualStyleBackColor = True
        '
        'cbSelectable_New
        '
        Me.cbSelectable_New.AutoSize = True
        Me.cbSelectable_New.Location = New System.Drawing.Point(148, 23)
        Me.cbSelectable_New.Name = "cbSelectable_New"
        Me.cbSelectable_New.Size = New System.Drawing.Size(138, 17)
        Me.cbSelectable_New.TabIndex = 126
        Me.cbSelectable_New.Text = "Selectable on new calls"
        Me.cbSelectable_New.UseVisualStyleBackColor = True
        '
        'frm_Accounting__AuthAdj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 404)
        Me.Controls.Add(Me.cbSelectable_New)
        Me.Controls.Add(Me.cbTask_All)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cbTask_Tire)
        Me.Controls.Add(Me.cbTask_Gas)
        Me.Controls.Add(Me.cbTask_JS)
        Me.Controls.Add(Me.cbTask_LS_Bus)
        Me.Controls.Add(Me.cbTask_LS_Res)
        Me.Controls.Add(Me.cbTask_LS_Auto)
        Me.Controls.Add(Me.cbTask_CDU)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbConfirm)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbSelectable)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttSave)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cbReduceLabor)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.rbaa_Labor)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.rbaa_Labor_CoG)
        Me.Controls.Add(Me.rbaa_Invoiced)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtaa_Title)
        Me.Controls.Add(Me.cbAffectLabor)
        Me.Controls.Add(Me.txtaa_Amt)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frm_Accounting__AuthAdj"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auth Adj"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label49 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents txtaa_Title As TextBox
    Friend WithEvents txtaa_Amt As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cbAffectLabor As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents rbaa_Labor_CoG As RadioButton
    Friend WithEvents rbaa_Invoiced As RadioButton
    Friend WithEvents rbaa_Labor As RadioButton
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents cbReduceLabor As CheckBox
    Friend WithEvents buttSave As Button
    Friend WithEvents buttCancel As Button
    Friend WithEvents cbSelectable As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cbConfirm As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cbTask_CDU As CheckBox
    Friend WithEvents cbTask_LS_Auto As CheckBox
    Friend WithEvents cbTask_LS_Res As CheckBox
    Friend WithEvents cbTask_LS_Bus As CheckBox
    Friend WithEvents cbTask_JS As CheckBox
    Friend WithEvents cbTask_Gas As CheckBox
    Friend WithEvents cbTask_Tire As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents cbTask_All As CheckBox
    Friend WithEvents cbSelectable_New As CheckBox
End Class
