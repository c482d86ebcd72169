<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Personnel_WriteUp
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.wu__buttCancel = New System.Windows.Forms.Button
        Me.wu__buttUpdate = New System.Windows.Forms.Button
        Me.wu__lblOther = New System.Windows.Forms.Label
        Me.wu__txtOther = New System.Windows.Forms.TextBox
        Me.buttExportPer = New System.Windows.Forms.Button
        Me.wu__buttPrint_Save = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.wu__cmbViolation = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.wu_cbWritten_Warning = New System.Windows.Forms.CheckBox
        Me.wu_cbSuspension = New System.Windows.Forms.CheckBox
        Me.wu_cbDismissal = New System.Windows.Forms.CheckBox
        Me.wu_cbProbation = New System.Windows.Forms.CheckBox
        Me.wu_cbVerb_Warning = New System.Windows.Forms.CheckBox
        Me.wu_dtpDate_Of_Violation = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.wu_txtSS_Number = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.wu_txtPosition = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.wu_txtEmp_Name = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.wu_rbNo = New System.Windows.Forms.RadioButton
        Me.wu_rbYes = New System.Windows.Forms.RadioButton
        Me.wu_txtViolation_loc = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.wu_txtEmp_Remarks = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.wu_txtWit_Remarks = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.wu_txtMgr_Description = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.wu__buttCancel)
        Me.Panel1.Controls.Add(Me.wu__buttUpdate)
        Me.Panel1.Controls.Add(Me.wu__lblOther)
        Me.Panel1.Controls.Add(Me.wu__txtOther)
        Me.Panel1.Controls.Add(Me.buttExportPer)
        Me.Panel1.Controls.Add(Me.wu__buttPrint_Save)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.wu__cmbViolation)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.wu_cbWritten_Warning)
        Me.Panel1.Controls.Add(Me.wu_cbSuspension)
        Me.Panel1.Controls.Add(Me.wu_cbDismissal)
        Me.Panel1.Controls.Add(Me.wu_cbProbation)
        Me.Panel1.Controls.Add(Me.wu_cbVerb_Warning)
        Me.Panel1.Controls.Add(Me.wu_dtpDate_Of_Violation)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.wu_txtSS_Number)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.wu_txtPosition)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.wu_txtEmp_Name)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.wu_rbNo)
        Me.Panel1.Controls.Add(Me.wu_rbYes)
        Me.Panel1.Controls.Add(Me.wu_txtViolation_loc)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(592, 328)
        Me.Panel1.TabIndex = 4
        '
        'wu__buttCancel
        '
        Me.wu__buttCancel.BackColor = System.Drawing.Color.LavenderBlush
        Me.wu__buttCancel.FlatAppearance.BorderColor = System.Drawing.Color.Crimson
        Me.wu__buttCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.wu__buttCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.wu__buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.wu__buttCancel.Location = New System.Drawing.Point(480, 32)
        Me.wu__buttCancel.Name = "wu__buttCancel"
        Me.wu__buttCancel.Size = New System.Drawing.Size(107, 23)
        Me.wu__buttCancel.TabIndex = 94
        Me.wu__buttCancel.TabStop = False
        Me.wu__buttCancel.Text = "Cancel"
        Me.wu__buttCancel.UseVisualStyleBackColor = False
        '
        'wu__buttUpdate
        '
        Me.wu__buttUpdate.BackColor = System.Drawing.Color.Honeydew
        Me.wu__buttUpdate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.wu__buttUpdate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.wu__buttUpdate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.wu__buttUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.wu__buttUpdate.Location = New System.Drawing.Point(480, 61)
        Me.wu__buttUpdate.Name = "wu__buttUpdate"
        Me.wu__buttUpdate.Size = New System.Drawing.Size(107, 23)
        Me.wu__buttUpdate.TabIndex = 93
        Me.wu__buttUpdate.TabStop = False
        Me.wu__buttUpdate.Text = "Update"
        Me.wu__buttUpdate.UseVisualStyleBackColor = False
        '
        'wu__lblOther
        '
        Me.wu__lblOther.AutoSize = True
        Me.wu__lblOther.Location = New System.Drawing.Point(421, 139)
        Me.wu__lblOther.Name = "wu__lblOther"
        Me.wu__lblOther.Size = New System.Drawing.Size(36, 13)
        Me.wu__lblOther.TabIndex = 92
        Me.wu__lblOther.Text = "Other:"
        '
        'wu__txtOther
        '
        Me.wu__txtOther.Location = New System.Drawing.Point(424, 155)
        Me.wu__txtOther.Name = "wu__txtOther"
        Me.wu__txtOther.Size = New System.Drawing.Size(150, 20)
        Me.wu__txtOther.TabIndex = 7
        Me.wu__txtOther.Visible = False
        '
        'buttExportPer
        '
        Me.buttExportPer.Image = Global.WelroTra.My.Resources.Resources.excel
        Me.buttExportPer.Location = New System.Drawing.Point(533, 286)
        Me.buttExportPer.Name = "buttExportPer"
        Me.buttExportPer.Size = New System.Drawing.Size(53, 35)
        Me.buttExportPer.TabIndex = 90
        Me.buttExportPer.UseVisualStyleBackColor = True
        Me.buttExportPer.Visible = False
        '
        'wu__buttPrint_Save
        '
        Me.wu__buttPrint_Save.BackColor = System.Drawing.Color.Honeydew
        Me.wu__buttPrint_Save.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.wu__buttPrint_Save.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.wu__buttPrint_Save.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.wu__buttPrint_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.wu__buttPrint_Save.Location = New System.Drawing.Point(480, 3)
        Me.wu__buttPrint_Save.Name = "wu__buttPrint_Save"
        Me.wu__buttPrint_Save.Size = New System.Drawing.Size(107, 23)
        Me.wu__buttPrint_Save.TabIndex = 15
        Me.wu__buttPrint_Save.TabStop = False
        Me.wu__buttPrint_Save.Text = "Print/Save/Close"
        Me.wu__buttPrint_Save.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(223, 138)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 13)
        Me.Label12.TabIndex = 89
        Me.Label12.Text = "Nature of Violation"
        '
        'wu__cmbViolation
        '
        Me.wu__cmbViolation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.wu__cmbViolation.FormattingEnabled = True
        Me.wu__cmbViolation.Items.AddRange(New Object() {"Absenteeism", "Carelessness", "Clocking Out Early", "Clocking Wrong Time Card", "Disobedience", "Failure to Follow Instruc tions", "Intoxication or Drugs", "Rudeness to Customers", "Tardiness", "Unsatisfactory Work Quality ", "Violation of Company Policies", "Violation of Safety Rules", "Willful Damage to Equipment", "Working on Personal Matters", "Wrongful Conduct", "Other:"})
        Me.wu__cmbViolation.Location = New System.Drawing.Point(228, 154)
        Me.wu__cmbViolation.Name = "wu__cmbViolation"
        Me.wu__cmbViolation.Size = New System.Drawing.Size(189, 21)
        Me.wu__cmbViolation.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 305)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(492, 13)
        Me.Label9.TabIndex = 87
        Me.Label9.Text = "This report is to be made part of the official record of the above-mentioned empl" & _
            "oyee."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 217)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 13)
        Me.Label1.TabIndex = 86
        Me.Label1.Text = "Action to be Taken:"
        '
        'wu_cbWritten_Warning
        '
        Me.wu_cbWritten_Warning.AutoSize = True
        Me.wu_cbWritten_Warning.Location = New System.Drawing.Point(10, 269)
        Me.wu_cbWritten_Warning.Name = "wu_cbWritten_Warning"
        Me.wu_cbWritten_Warning.Size = New System.Drawing.Size(103, 17)
        Me.wu_cbWritten_Warning.TabIndex = 12
        Me.wu_cbWritten_Warning.Text = "Written Warning"
        Me.wu_cbWritten_Warning.UseVisualStyleBackColor = True
        '
        'wu_cbSuspension
        '
        Me.wu_cbSuspension.AutoSize = True
        Me.wu_cbSuspension.Location = New System.Drawing.Point(179, 246)
        Me.wu_cbSuspension.Name = "wu_cbSuspension"
        Me.wu_cbSuspension.Size = New System.Drawing.Size(81, 17)
        Me.wu_cbSuspension.TabIndex = 10
        Me.wu_cbSuspension.Text = "Suspension"
        Me.wu_cbSuspension.UseVisualStyleBackColor = True
        '
        'wu_cbDismissal
        '
        Me.wu_cbDismissal.AutoSize = True
        Me.wu_cbDismissal.Location = New System.Drawing.Point(179, 269)
        Me.wu_cbDismissal.Name = "wu_cbDismissal"
        Me.wu_cbDismissal.Size = New System.Drawing.Size(69, 17)
        Me.wu_cbDismissal.TabIndex = 13
        Me.wu_cbDismissal.Text = "Dismissal"
        Me.wu_cbDismissal.UseVisualStyleBackColor = True
        '
        'wu_cbProbation
        '
        Me.wu_cbProbation.AutoSize = True
        Me.wu_cbProbation.Location = New System.Drawing.Point(266, 246)
        Me.wu_cbProbation.Name = "wu_cbProbation"
        Me.wu_cbProbation.Size = New System.Drawing.Size(71, 17)
        Me.wu_cbProbation.TabIndex = 11
        Me.wu_cbProbation.Text = "Probation"
        Me.wu_cbProbation.UseVisualStyleBackColor = True
        '
        'wu_cbVerb_Warning
        '
        Me.wu_cbVerb_Warning.AutoSize = True
        Me.wu_cbVerb_Warning.Location = New System.Drawing.Point(10, 246)
        Me.wu_cbVerb_Warning.Name = "wu_cbVerb_Warning"
        Me.wu_cbVerb_Warning.Size = New System.Drawing.Size(163, 17)
        Me.wu_cbVerb_Warning.TabIndex = 9
        Me.wu_cbVerb_Warning.Text = "Documented Verbal Warning"
        Me.wu_cbVerb_Warning.UseVisualStyleBackColor = True
        '
        'wu_dtpDate_Of_Violation
        '
        Me.wu_dtpDate_Of_Violation.Location = New System.Drawing.Point(10, 153)
        Me.wu_dtpDate_Of_Violation.Name = "wu_dtpDate_Of_Violation"
        Me.wu_dtpDate_Of_Violation.Size = New System.Drawing.Size(200, 20)
        Me.wu_dtpDate_Of_Violation.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 137)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 79
        Me.Label2.Text = "Date of Violation"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 76
        Me.Label6.Text = "Social Security #"
        '
        'wu_txtSS_Number
        '
        Me.wu_txtSS_Number.Location = New System.Drawing.Point(10, 68)
        Me.wu_txtSS_Number.Name = "wu_txtSS_Number"
        Me.wu_txtSS_Number.ReadOnly = True
        Me.wu_txtSS_Number.Size = New System.Drawing.Size(159, 20)
        Me.wu_txtSS_Number.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(225, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 13)
        Me.Label5.TabIndex = 74
        Me.Label5.Text = "Position"
        '
        'wu_txtPosition
        '
        Me.wu_txtPosition.Location = New System.Drawing.Point(228, 28)
        Me.wu_txtPosition.Name = "wu_txtPosition"
        Me.wu_txtPosition.ReadOnly = True
        Me.wu_txtPosition.Size = New System.Drawing.Size(200, 20)
        Me.wu_txtPosition.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 72
        Me.Label4.Text = "Name"
        '
        'wu_txtEmp_Name
        '
        Me.wu_txtEmp_Name.Location = New System.Drawing.Point(10, 28)
        Me.wu_txtEmp_Name.Name = "wu_txtEmp_Name"
        Me.wu_txtEmp_Name.ReadOnly = True
        Me.wu_txtEmp_Name.Size = New System.Drawing.Size(200, 20)
        Me.wu_txtEmp_Name.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(213, 13)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "Has the employee been previously warned?"
        '
        'wu_rbNo
        '
        Me.wu_rbNo.AutoSize = True
        Me.wu_rbNo.Location = New System.Drawing.Point(275, 186)
        Me.wu_rbNo.Name = "wu_rbNo"
        Me.wu_rbNo.Size = New System.Drawing.Size(39, 17)
        Me.wu_rbNo.TabIndex = 8
        Me.wu_rbNo.TabStop = True
        Me.wu_rbNo.Text = "No"
        Me.wu_rbNo.UseVisualStyleBackColor = True
        '
        'wu_rbYes
        '
        Me.wu_rbYes.AutoSize = True
        Me.wu_rbYes.Checked = True
        Me.wu_rbYes.Location = New System.Drawing.Point(226, 186)
        Me.wu_rbYes.Name = "wu_rbYes"
        Me.wu_rbYes.Size = New System.Drawing.Size(43, 17)
        Me.wu_rbYes.TabIndex = 7
        Me.wu_rbYes.TabStop = True
        Me.wu_rbYes.Text = "Yes"
        Me.wu_rbYes.UseVisualStyleBackColor = True
        '
        'wu_txtViolation_loc
        '
        Me.wu_txtViolation_loc.Location = New System.Drawing.Point(10, 107)
        Me.wu_txtViolation_loc.Name = "wu_txtViolation_loc"
        Me.wu_txtViolation_loc.Size = New System.Drawing.Size(418, 20)
        Me.wu_txtViolation_loc.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(103, 13)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "Location of Violation"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.wu_txtEmp_Remarks)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.wu_txtWit_Remarks)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.wu_txtMgr_Description)
        Me.Panel3.Location = New System.Drawing.Point(12, 346)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(592, 234)
        Me.Panel3.TabIndex = 6
        '
        'wu_txtEmp_Remarks
        '
        Me.wu_txtEmp_Remarks.Location = New System.Drawing.Point(10, 161)
        Me.wu_txtEmp_Remarks.Multiline = True
        Me.wu_txtEmp_Remarks.Name = "wu_txtEmp_Remarks"
        Me.wu_txtEmp_Remarks.Size = New System.Drawing.Size(566, 46)
        Me.wu_txtEmp_Remarks.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 146)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 13)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "Employee's Remarks"
        '
        'wu_txtWit_Remarks
        '
        Me.wu_txtWit_Remarks.Location = New System.Drawing.Point(10, 94)
        Me.wu_txtWit_Remarks.Multiline = True
        Me.wu_txtWit_Remarks.Name = "wu_txtWit_Remarks"
        Me.wu_txtWit_Remarks.Size = New System.Drawing.Size(566, 46)
        Me.wu_txtWit_Remarks.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(107, 13)
        Me.Label10.TabIndex = 68
        Me.Label10.Text = "Witness(es) Remarks"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(235, 13)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "Manager/Assist. Manager's Description of Event"
        '
        'wu_txtMgr_Description
        '
        Me.wu_txtMgr_Description.Location = New System.Drawing.Point(12, 30)
        Me.wu_txtMgr_Description.Multiline = True
        Me.wu_txtMgr_Description.Name = "wu_txtMgr_Description"
        Me.wu_txtMgr_Description.Size = New System.Drawing.Size(564, 46)
        Me.wu_txtMgr_Description.TabIndex = 14
        '
        'frm_Personnel_WriteUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 592)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_Personnel_WriteUp"
        Me.Text = "New Write Up"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents wu_txtViolation_loc As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents wu_rbNo As System.Windows.Forms.RadioButton
    Friend WithEvents wu_rbYes As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents wu_txtPosition As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents wu_txtEmp_Name As System.Windows.Forms.TextBox
    Friend WithEvents wu_dtpDate_Of_Violation As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents wu_txtSS_Number As System.Windows.Forms.TextBox
    Friend WithEvents wu_cbWritten_Warning As System.Windows.Forms.CheckBox
    Friend WithEvents wu_cbSuspension As System.Windows.Forms.CheckBox
    Friend WithEvents wu_cbDismissal As System.Windows.Forms.CheckBox
    Friend WithEvents wu_cbProbation As System.Windows.Forms.CheckBox
    Friend WithEvents wu_cbVerb_Warning As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents wu_txtEmp_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents wu_txtWit_Remarks As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents wu_txtMgr_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents wu__cmbViolation As System.Windows.Forms.ComboBox
    Friend WithEvents wu__buttPrint_Save As System.Windows.Forms.Button
    Friend WithEvents buttExportPer As System.Windows.Forms.Button
    Friend WithEvents wu__txtOther As System.Windows.Forms.TextBox
    Friend WithEvents wu__lblOther As System.Windows.Forms.Label
    Friend WithEvents wu__buttUpdate As System.Windows.Forms.Button
    Friend WithEvents wu__buttCancel As System.Windows.Forms.Button
End Class
