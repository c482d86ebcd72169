<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Payroll_v2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.lvServices = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.buttAccounts_Add = New System.Windows.Forms.Button()
        Me.lvAccounts = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbPublic = New System.Windows.Forms.CheckBox()
        Me.cbAccounts_All = New System.Windows.Forms.CheckBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.buttService_Add = New System.Windows.Forms.Button()
        Me.cbServices_All = New System.Windows.Forms.CheckBox()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttTC_Add = New System.Windows.Forms.Button()
        Me.cbTC_All = New System.Windows.Forms.CheckBox()
        Me.lvTCs = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAmountDetail = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.buttHelp = New System.Windows.Forms.Button()
        Me.cbCollected_Required = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbPay_On_No_Collected = New System.Windows.Forms.CheckBox()
        Me.Panel17.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvServices
        '
        Me.lvServices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lvServices.FullRowSelect = True
        Me.lvServices.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvServices.Location = New System.Drawing.Point(5, 72)
        Me.lvServices.Name = "lvServices"
        Me.lvServices.Size = New System.Drawing.Size(184, 180)
        Me.lvServices.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvServices.TabIndex = 15
        Me.lvServices.UseCompatibleStateImageBehavior = False
        Me.lvServices.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Width = 150
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.buttAccounts_Add)
        Me.Panel17.Controls.Add(Me.lvAccounts)
        Me.Panel17.Controls.Add(Me.Label3)
        Me.Panel17.Controls.Add(Me.Label2)
        Me.Panel17.Controls.Add(Me.cbPublic)
        Me.Panel17.Controls.Add(Me.cbAccounts_All)
        Me.Panel17.Location = New System.Drawing.Point(5, 92)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(148, 259)
        Me.Panel17.TabIndex = 40
        '
        'buttAccounts_Add
        '
        Me.buttAccounts_Add.Location = New System.Drawing.Point(5, 100)
        Me.buttAccounts_Add.Name = "buttAccounts_Add"
        Me.buttAccounts_Add.Size = New System.Drawing.Size(75, 23)
        Me.buttAccounts_Add.TabIndex = 26
        Me.buttAccounts_Add.Text = "Add Specific"
        Me.buttAccounts_Add.UseVisualStyleBackColor = True
        '
        'lvAccounts
        '
        Me.lvAccounts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.lvAccounts.FullRowSelect = True
        Me.lvAccounts.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvAccounts.Location = New System.Drawing.Point(5, 142)
        Me.lvAccounts.Name = "lvAccounts"
        Me.lvAccounts.Size = New System.Drawing.Size(135, 110)
        Me.lvAccounts.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvAccounts.TabIndex = 25
        Me.lvAccounts.UseCompatibleStateImageBehavior = False
        Me.lvAccounts.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Width = 103
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(8, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Specific Account(s)"
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(7, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(118, 42)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "*Other Rules with Specific Account(s) overrule All Accounts."
        '
        'cbPublic
        '
        Me.cbPublic.AutoSize = True
        Me.cbPublic.Location = New System.Drawing.Point(5, 14)
        Me.cbPublic.Name = "cbPublic"
        Me.cbPublic.Size = New System.Drawing.Size(80, 17)
        Me.cbPublic.TabIndex = 8
        Me.cbPublic.Text = "Public Calls"
        Me.cbPublic.UseVisualStyleBackColor = True
        '
        'cbAccounts_All
        '
        Me.cbAccounts_All.AutoSize = True
        Me.cbAccounts_All.Location = New System.Drawing.Point(5, 37)
        Me.cbAccounts_All.Name = "cbAccounts_All"
        Me.cbAccounts_All.Size = New System.Drawing.Size(85, 17)
        Me.cbAccounts_All.TabIndex = 7
        Me.cbAccounts_All.Text = "All Accounts"
        Me.cbAccounts_All.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.Label6)
        Me.Panel16.Controls.Add(Me.buttService_Add)
        Me.Panel16.Controls.Add(Me.cbServices_All)
        Me.Panel16.Controls.Add(Me.lvServices)
        Me.Panel16.Location = New System.Drawing.Point(275, 92)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(199, 258)
        Me.Panel16.TabIndex = 80
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(7, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Selected Service(s)"
        '
        'buttService_Add
        '
        Me.buttService_Add.Location = New System.Drawing.Point(5, 31)
        Me.buttService_Add.Name = "buttService_Add"
        Me.buttService_Add.Size = New System.Drawing.Size(96, 23)
        Me.buttService_Add.TabIndex = 28
        Me.buttService_Add.Text = "Add Service"
        Me.buttService_Add.UseVisualStyleBackColor = True
        '
        'cbServices_All
        '
        Me.cbServices_All.AutoSize = True
        Me.cbServices_All.Location = New System.Drawing.Point(5, 8)
        Me.cbServices_All.Name = "cbServices_All"
        Me.cbServices_All.Size = New System.Drawing.Size(81, 17)
        Me.cbServices_All.TabIndex = 18
        Me.cbServices_All.Text = "All Services"
        Me.cbServices_All.UseVisualStyleBackColor = True
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.Label5)
        Me.Panel15.Controls.Add(Me.buttTC_Add)
        Me.Panel15.Controls.Add(Me.cbTC_All)
        Me.Panel15.Controls.Add(Me.lvTCs)
        Me.Panel15.Location = New System.Drawing.Point(158, 92)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(111, 258)
        Me.Panel15.TabIndex = 60
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(8, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Selected TC(s)"
        '
        'buttTC_Add
        '
        Me.buttTC_Add.Location = New System.Drawing.Point(5, 31)
        Me.buttTC_Add.Name = "buttTC_Add"
        Me.buttTC_Add.Size = New System.Drawing.Size(96, 23)
        Me.buttTC_Add.TabIndex = 27
        Me.buttTC_Add.Text = "Add Time Code"
        Me.buttTC_Add.UseVisualStyleBackColor = True
        '
        'cbTC_All
        '
        Me.cbTC_All.AutoSize = True
        Me.cbTC_All.Location = New System.Drawing.Point(6, 8)
        Me.cbTC_All.Name = "cbTC_All"
        Me.cbTC_All.Size = New System.Drawing.Size(96, 17)
        Me.cbTC_All.TabIndex = 17
        Me.cbTC_All.Text = "All Time Codes"
        Me.cbTC_All.UseVisualStyleBackColor = True
        '
        'lvTCs
        '
        Me.lvTCs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvTCs.FullRowSelect = True
        Me.lvTCs.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvTCs.Location = New System.Drawing.Point(5, 72)
        Me.lvTCs.Name = "lvTCs"
        Me.lvTCs.Size = New System.Drawing.Size(98, 180)
        Me.lvTCs.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvTCs.TabIndex = 16
        Me.lvTCs.UseCompatibleStateImageBehavior = False
        Me.lvTCs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 70
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(282, 26)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(81, 20)
        Me.txtAmount.TabIndex = 20
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(8, 26)
        Me.txtTitle.MaxLength = 50
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(256, 20)
        Me.txtTitle.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(11, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Title"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(285, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Amount"
        '
        'lblAmountDetail
        '
        Me.lblAmountDetail.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAmountDetail.Location = New System.Drawing.Point(378, 16)
        Me.lblAmountDetail.Name = "lblAmountDetail"
        Me.lblAmountDetail.Size = New System.Drawing.Size(93, 42)
        Me.lblAmountDetail.TabIndex = 24
        Me.lblAmountDetail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(282, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 30)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "*Include % for Percents"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Total Parts", "Parts - Cost of Goods", "Gone On Arrival", "Total Labor", "Service Labor", "Out Of Area", "Holiday Additional", "Completed Call", "Labor Group 1", "Labor Group 2", "Labor Group 3", "Labor Group 4", "Labor Group 5", "Labor Group 6", "Labor Group 7", "Labor Group 8", "Labor Group 9", "Labor Group 10"})
        Me.ComboBox1.Location = New System.Drawing.Point(8, 65)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(166, 21)
        Me.ComboBox1.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(11, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Line Item Type"
        '
        'buttHelp
        '
        Me.buttHelp.Location = New System.Drawing.Point(180, 64)
        Me.buttHelp.Name = "buttHelp"
        Me.buttHelp.Size = New System.Drawing.Size(27, 22)
        Me.buttHelp.TabIndex = 81
        Me.buttHelp.Text = "?"
        Me.buttHelp.UseVisualStyleBackColor = True
        '
        'cbCollected_Required
        '
        Me.cbCollected_Required.Location = New System.Drawing.Point(7, 8)
        Me.cbCollected_Required.Name = "cbCollected_Required"
        Me.cbCollected_Required.Size = New System.Drawing.Size(116, 46)
        Me.cbCollected_Required.TabIndex = 82
        Me.cbCollected_Required.Text = "Pay only if an amount has been collected"
        Me.cbCollected_Required.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.cbPay_On_No_Collected)
        Me.Panel1.Controls.Add(Me.cbCollected_Required)
        Me.Panel1.Location = New System.Drawing.Point(480, 92)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(130, 258)
        Me.Panel1.TabIndex = 83
        '
        'cbPay_On_No_Collected
        '
        Me.cbPay_On_No_Collected.Location = New System.Drawing.Point(7, 60)
        Me.cbPay_On_No_Collected.Name = "cbPay_On_No_Collected"
        Me.cbPay_On_No_Collected.Size = New System.Drawing.Size(116, 46)
        Me.cbPay_On_No_Collected.TabIndex = 83
        Me.cbPay_On_No_Collected.Text = "Pay only if no amount has been collected"
        Me.cbPay_On_No_Collected.UseVisualStyleBackColor = True
        '
        'uc_Payroll_v2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.buttHelp)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.lblAmountDetail)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Label7)
        Me.Name = "uc_Payroll_v2"
        Me.Size = New System.Drawing.Size(618, 360)
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvServices As System.Windows.Forms.ListView
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents lvTCs As System.Windows.Forms.ListView
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbPublic As System.Windows.Forms.CheckBox
    Friend WithEvents cbAccounts_All As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttAccounts_Add As System.Windows.Forms.Button
    Friend WithEvents lvAccounts As System.Windows.Forms.ListView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents buttService_Add As System.Windows.Forms.Button
    Friend WithEvents cbServices_All As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents buttTC_Add As System.Windows.Forms.Button
    Friend WithEvents cbTC_All As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblAmountDetail As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents buttHelp As System.Windows.Forms.Button
    Friend WithEvents cbCollected_Required As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cbPay_On_No_Collected As System.Windows.Forms.CheckBox

End Class
