<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Accounting_Deposits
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
        Me.cmbPP = New System.Windows.Forms.ComboBox
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpTo = New System.Windows.Forms.DateTimePicker
        Me.lvDeposits = New System.Windows.Forms.ListView
        Me.chDate_Entered = New System.Windows.Forms.ColumnHeader
        Me.chPayPeriod = New System.Windows.Forms.ColumnHeader
        Me.chAmount = New System.Windows.Forms.ColumnHeader
        Me.chTech = New System.Windows.Forms.ColumnHeader
        Me.chEntered_By = New System.Windows.Forms.ColumnHeader
        Me.chConfirmed_By = New System.Windows.Forms.ColumnHeader
        Me.chConfirmed_On = New System.Windows.Forms.ColumnHeader
        Me.chIndex = New System.Windows.Forms.ColumnHeader
        Me.cmbWho = New System.Windows.Forms.ComboBox
        Me.buttRefresh = New System.Windows.Forms.Button
        Me.buttNewDeposit = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbPP
        '
        Me.cmbPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPP.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPP.ItemHeight = 15
        Me.cmbPP.Items.AddRange(New Object() {"Pay Periods", "January", "January - 1st Half", "January - 2nd Half", "February", "February - 1st Half", "February - 2nd Half", "March", "March - 1st Half", "March - 2nd Half", "April", "April - 1st Half", "April - 2nd Half", "May", "May - 1st Half", "May - 2nd Half", "June", "June - 1st Half", "June - 2nd Half", "July", "July - 1st Half", "July - 2nd Half", "August", "August - 1st Half", "August - 2nd Half", "September", "September - 1st Half", "September - 2nd Half", "October", "October - 1st Half", "October - 2nd Half", "November", "November - 1st Half", "November - 2nd Half", "December", "December - 1st Half", "December - 2nd Half"})
        Me.cmbPP.Location = New System.Drawing.Point(13, 12)
        Me.cmbPP.MaxDropDownItems = 40
        Me.cmbPP.Name = "cmbPP"
        Me.cmbPP.Size = New System.Drawing.Size(200, 23)
        Me.cmbPP.TabIndex = 14
        '
        'dtpFrom
        '
        Me.dtpFrom.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFrom.Location = New System.Drawing.Point(13, 34)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(88, 20)
        Me.dtpFrom.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(103, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "To"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dtpTo
        '
        Me.dtpTo.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpTo.Location = New System.Drawing.Point(125, 34)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(88, 20)
        Me.dtpTo.TabIndex = 12
        '
        'lvDeposits
        '
        Me.lvDeposits.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chDate_Entered, Me.chPayPeriod, Me.chAmount, Me.chTech, Me.chEntered_By, Me.chConfirmed_By, Me.chConfirmed_On, Me.chIndex})
        Me.lvDeposits.FullRowSelect = True
        Me.lvDeposits.GridLines = True
        Me.lvDeposits.Location = New System.Drawing.Point(12, 82)
        Me.lvDeposits.Name = "lvDeposits"
        Me.lvDeposits.Size = New System.Drawing.Size(578, 263)
        Me.lvDeposits.TabIndex = 15
        Me.lvDeposits.UseCompatibleStateImageBehavior = False
        Me.lvDeposits.View = System.Windows.Forms.View.Details
        '
        'chDate_Entered
        '
        Me.chDate_Entered.Text = "Deposited On"
        Me.chDate_Entered.Width = 80
        '
        'chPayPeriod
        '
        Me.chPayPeriod.Text = "Pay Period"
        Me.chPayPeriod.Width = 80
        '
        'chAmount
        '
        Me.chAmount.Text = "Amount"
        Me.chAmount.Width = 55
        '
        'chTech
        '
        Me.chTech.Text = "Tech ID"
        Me.chTech.Width = 55
        '
        'chEntered_By
        '
        Me.chEntered_By.Text = "Entered By"
        Me.chEntered_By.Width = 80
        '
        'chConfirmed_By
        '
        Me.chConfirmed_By.Text = "Confirmed By"
        Me.chConfirmed_By.Width = 80
        '
        'chConfirmed_On
        '
        Me.chConfirmed_On.Text = "Confirmed On"
        Me.chConfirmed_On.Width = 116
        '
        'chIndex
        '
        Me.chIndex.Text = "Index"
        Me.chIndex.Width = 0
        '
        'cmbWho
        '
        Me.cmbWho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWho.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbWho.Location = New System.Drawing.Point(13, 53)
        Me.cmbWho.MaxDropDownItems = 20
        Me.cmbWho.Name = "cmbWho"
        Me.cmbWho.Size = New System.Drawing.Size(200, 23)
        Me.cmbWho.Sorted = True
        Me.cmbWho.TabIndex = 16
        '
        'buttRefresh
        '
        Me.buttRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttRefresh.ForeColor = System.Drawing.Color.ForestGreen
        Me.buttRefresh.Location = New System.Drawing.Point(229, 11)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(89, 65)
        Me.buttRefresh.TabIndex = 17
        Me.buttRefresh.Text = "Refresh"
        Me.buttRefresh.UseVisualStyleBackColor = True
        '
        'buttNewDeposit
        '
        Me.buttNewDeposit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttNewDeposit.ForeColor = System.Drawing.Color.RoyalBlue
        Me.buttNewDeposit.Location = New System.Drawing.Point(324, 11)
        Me.buttNewDeposit.Name = "buttNewDeposit"
        Me.buttNewDeposit.Size = New System.Drawing.Size(89, 65)
        Me.buttNewDeposit.TabIndex = 18
        Me.buttNewDeposit.Text = "Insert Deposit"
        Me.buttNewDeposit.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 363)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(605, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 19
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'frm_Accounting_Deposits
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(605, 385)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.buttNewDeposit)
        Me.Controls.Add(Me.buttRefresh)
        Me.Controls.Add(Me.cmbWho)
        Me.Controls.Add(Me.lvDeposits)
        Me.Controls.Add(Me.cmbPP)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpTo)
        Me.Name = "frm_Accounting_Deposits"
        Me.Text = "Deposits"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbPP As System.Windows.Forms.ComboBox
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents lvDeposits As System.Windows.Forms.ListView
    Friend WithEvents chDate_Entered As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAmount As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTech As System.Windows.Forms.ColumnHeader
    Friend WithEvents chEntered_By As System.Windows.Forms.ColumnHeader
    Friend WithEvents chConfirmed_By As System.Windows.Forms.ColumnHeader
    Friend WithEvents chConfirmed_On As System.Windows.Forms.ColumnHeader
    Friend WithEvents chIndex As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmbWho As System.Windows.Forms.ComboBox
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents chPayPeriod As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttNewDeposit As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
