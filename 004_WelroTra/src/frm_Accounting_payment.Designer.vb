<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Accounting_payment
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCash As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttAccept As System.Windows.Forms.Button
    Friend WithEvents txtCheck As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditCard As System.Windows.Forms.TextBox
    Friend WithEvents txtAccount As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents txtLabor As System.Windows.Forms.TextBox
    Friend WithEvents txtParts As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtShortOver As System.Windows.Forms.TextBox
    Friend WithEvents txtHoliday As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbTaxArea As System.Windows.Forms.ComboBox
    Friend WithEvents cbAlterTax As System.Windows.Forms.CheckBox
    Friend WithEvents lblTaxStyle As System.Windows.Forms.Label
    Friend WithEvents txtCostofGoods As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents gxAA As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtBase As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCash = New System.Windows.Forms.TextBox()
        Me.txtCheck = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCreditCard = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAccount = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttAccept = New System.Windows.Forms.Button()
        Me.txtTax = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLabor = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtParts = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBase = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtShortOver = New System.Windows.Forms.TextBox()
        Me.txtHoliday = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbTaxArea = New System.Windows.Forms.ComboBox()
        Me.cbAlterTax = New System.Windows.Forms.CheckBox()
        Me.lblTaxStyle = New System.Windows.Forms.Label()
        Me.txtCostofGoods = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.gxAA = New Janus.Windows.GridEX.GridEX()
        Me.Label12 = New System.Windows.Forms.Label()
        CType(Me.gxAA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cash"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCash
        '
        Me.txtCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCash.Location = New System.Drawing.Point(102, 12)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Size = New System.Drawing.Size(104, 29)
        Me.txtCash.TabIndex = 10
        Me.txtCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCheck
        '
        Me.txtCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheck.Location = New System.Drawing.Point(102, 60)
        Me.txtCheck.Name = "txtCheck"
        Me.txtCheck.Size = New System.Drawing.Size(104, 29)
        Me.txtCheck.TabIndex = 20
        Me.txtCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 32)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Check"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCreditCard
        '
        Me.txtCreditCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditCard.Location = New System.Drawing.Point(102, 108)
        Me.txtCreditCard.Name = "txtCreditCard"
        Me.txtCreditCard.Size = New System.Drawing.Size(104, 29)
        Me.txtCreditCard.TabIndex = 30
        Me.txtCreditCard.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 100)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 48)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Credit Card"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAccount
        '
        Me.txtAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccount.Location = New System.Drawing.Point(102, 156)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Size = New System.Drawing.Size(104, 29)
        Me.txtAccount.TabIndex = 40
        Me.txtAccount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(5, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 32)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Account"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'buttCancel
        '
        Me.buttCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCancel.ForeColor = System.Drawing.Color.Firebrick
        Me.buttCancel.Location = New System.Drawing.Point(115, 487)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(80, 48)
        Me.buttCancel.TabIndex = 120
        Me.buttCancel.Text = "Cancel"
        '
        'buttAccept
        '
        Me.buttAccept.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAccept.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.buttAccept.Location = New System.Drawing.Point(35, 487)
        Me.buttAccept.Name = "buttAccept"
        Me.buttAccept.Size = New System.Drawing.Size(80, 48)
        Me.buttAccept.TabIndex = 110
        Me.buttAccept.Text = "Accept Changes"
        '
        'txtTax
        '
        Me.txtTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTax.Location = New System.Drawing.Point(102, 421)
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(104, 29)
        Me.txtTax.TabIndex = 100
        Me.txtTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 421)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 32)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Tax"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLabor
        '
        Me.txtLabor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLabor.Location = New System.Drawing.Point(102, 359)
        Me.txtLabor.Name = "txtLabor"
        Me.txtLabor.Size = New System.Drawing.Size(104, 29)
        Me.txtLabor.TabIndex = 80
        Me.txtLabor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 359)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 32)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Labor"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtParts
        '
        Me.txtParts.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParts.Location = New System.Drawing.Point(102, 319)
        Me.txtParts.Name = "txtParts"
        Me.txtParts.Size = New System.Drawing.Size(104, 29)
        Me.txtParts.TabIndex = 70
        Me.txtParts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 319)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 32)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Parts"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBase
        '
        Me.txtBase.BackColor = System.Drawing.Color.Gainsboro
        Me.txtBase.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBase.Location = New System.Drawing.Point(102, 204)
        Me.txtBase.Name = "txtBase"
        Me.txtBase.Size = New System.Drawing.Size(104, 29)
        Me.txtBase.TabIndex = 15
        Me.txtBase.TabStop = False
        Me.txtBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 196)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 48)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Base Pay"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtShortOver
        '
        Me.txtShortOver.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtShortOver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShortOver.ForeColor = System.Drawing.Color.Black
        Me.txtShortOver.Location = New System.Drawing.Point(102, 456)
        Me.txtShortOver.Name = "txtShortOver"
        Me.txtShortOver.Size = New System.Drawing.Size(104, 20)
        Me.txtShortOver.TabIndex = 17
        Me.txtShortOver.TabStop = False
        Me.txtShortOver.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHoliday
        '
        Me.txtHoliday.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoliday.Location = New System.Drawing.Point(102, 249)
        Me.txtHoliday.Name = "txtHoliday"
        Me.txtHoliday.Size = New System.Drawing.Size(104, 29)
        Me.txtHoliday.TabIndex = 50
        Me.txtHoliday.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 249)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 29)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Holiday"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbTaxArea
        '
        Me.cmbTaxArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTaxArea.FormattingEnabled = True
        Me.cmbTaxArea.Location = New System.Drawing.Point(18, 394)
        Me.cmbTaxArea.Name = "cmbTaxArea"
        Me.cmbTaxArea.Size = New System.Drawing.Size(197, 21)
        Me.cmbTaxArea.TabIndex = 90
        '
        'cbAlterTax
        '
        Me.cbAlterTax.Checked = True
        Me.cbAlterTax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAlterTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAlterTax.Location = New System.Drawing.Point(10, 541)
        Me.cbAlterTax.Name = "cbAlterTax"
        Me.cbAlterTax.Size = New System.Drawing.Size(202, 22)
        Me.cbAlterTax.TabIndex = 20
        Me.cbAlterTax.TabStop = False
        Me.cbAlterTax.Text = "Automatically Alter Labor Amount"
        Me.cbAlterTax.UseVisualStyleBackColor = True
        '
        'lblTaxStyle
        '
        Me.lblTaxStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxStyle.Location = New System.Drawing.Point(27, 555)
        Me.lblTaxStyle.Name = "lblTaxStyle"
        Me.lblTaxStyle.Size = New System.Drawing.Size(182, 20)
        Me.lblTaxStyle.TabIndex = 21
        '
        'txtCostofGoods
        '
        Me.txtCostofGoods.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostofGoods.Location = New System.Drawing.Point(102, 284)
        Me.txtCostofGoods.Name = "txtCostofGoods"
        Me.txtCostofGoods.Size = New System.Drawing.Size(104, 29)
        Me.txtCostofGoods.TabIndex = 60
        Me.txtCostofGoods.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(-16, 284)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 29)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "CoG"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 421)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 63)
        Me.Label11.TabIndex = 121
        Me.Label11.Text = "TIP:  Use your Enter key instead of Tab."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gxAA
        '
        Me.gxAA.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxAA.GroupByBoxVisible = False
        Me.gxAA.Location = New System.Drawing.Point(225, 16)
        Me.gxAA.Name = "gxAA"
        Me.gxAA.Size = New System.Drawing.Size(283, 545)
        Me.gxAA.TabIndex = 122
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(228, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 123
        Me.Label12.Text = "Auth Adj"
        '
        'frm_Accounting_payment
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(520, 573)
        Me.ControlBox = False
        Me.Controls.Add(Me.gxAA)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtCostofGoods)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblTaxStyle)
        Me.Controls.Add(Me.cbAlterTax)
        Me.Controls.Add(Me.cmbTaxArea)
        Me.Controls.Add(Me.txtHoliday)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtShortOver)
        Me.Controls.Add(Me.txtBase)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtTax)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtLabor)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtParts)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.buttAccept)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.txtAccount)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtCreditCard)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCheck)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCash)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_Accounting_payment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Payment"
        CType(Me.gxAA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
