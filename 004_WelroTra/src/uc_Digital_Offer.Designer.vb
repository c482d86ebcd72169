<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Digital_Offer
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
		Me.Label1 = New System.Windows.Forms.Label()
		Me.lblName = New System.Windows.Forms.Label()
		Me.lblContact = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.lblPhone = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.lblAmount = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.buttAccept = New System.Windows.Forms.Button()
		Me.buttReject = New System.Windows.Forms.Button()
		Me.buttCounterOffer = New System.Windows.Forms.Button()
		Me.txtCounterAmount = New System.Windows.Forms.TextBox()
		Me.lblCounterTitle = New System.Windows.Forms.Label()
		Me.lblExpire_In = New System.Windows.Forms.Label()
		Me.lblStatus = New System.Windows.Forms.Label()
		Me.txtPayment = New System.Windows.Forms.TextBox()
		Me.lblPayment = New System.Windows.Forms.Label()
		Me.lblPaymentNote = New System.Windows.Forms.Label()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(40, 92)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(135, 23)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Name:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblName
		'
		Me.lblName.AutoSize = True
		Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblName.Location = New System.Drawing.Point(181, 93)
		Me.lblName.Name = "lblName"
		Me.lblName.Size = New System.Drawing.Size(14, 20)
		Me.lblName.TabIndex = 1
		Me.lblName.Text = "-"
		'
		'lblContact
		'
		Me.lblContact.AutoSize = True
		Me.lblContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblContact.Location = New System.Drawing.Point(181, 115)
		Me.lblContact.Name = "lblContact"
		Me.lblContact.Size = New System.Drawing.Size(14, 20)
		Me.lblContact.TabIndex = 3
		Me.lblContact.Text = "-"
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(40, 115)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(135, 20)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "Contact:"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblPhone
		'
		Me.lblPhone.AutoSize = True
		Me.lblPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPhone.Location = New System.Drawing.Point(181, 135)
		Me.lblPhone.Name = "lblPhone"
		Me.lblPhone.Size = New System.Drawing.Size(14, 20)
		Me.lblPhone.TabIndex = 5
		Me.lblPhone.Text = "-"
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(40, 135)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(135, 20)
		Me.Label5.TabIndex = 4
		Me.Label5.Text = "Phone:"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label6
		'
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(36, 155)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(139, 28)
		Me.Label6.TabIndex = 4
		Me.Label6.Text = "Job Offer Amount:"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblAmount
		'
		Me.lblAmount.AutoSize = True
		Me.lblAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblAmount.Location = New System.Drawing.Point(181, 158)
		Me.lblAmount.Name = "lblAmount"
		Me.lblAmount.Size = New System.Drawing.Size(14, 20)
		Me.lblAmount.TabIndex = 6
		Me.lblAmount.Text = "-"
		'
		'Label8
		'
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.Location = New System.Drawing.Point(29, 23)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(208, 23)
		Me.Label8.TabIndex = 7
		Me.Label8.Text = "Digital Offer Expires In: "
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'buttAccept
		'
		Me.buttAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.buttAccept.Location = New System.Drawing.Point(57, 219)
		Me.buttAccept.Name = "buttAccept"
		Me.buttAccept.Size = New System.Drawing.Size(100, 49)
		Me.buttAccept.TabIndex = 8
		Me.buttAccept.Text = "Accept"
		Me.buttAccept.UseVisualStyleBackColor = True
		'
		'buttReject
		'
		Me.buttReject.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.buttReject.Location = New System.Drawing.Point(163, 219)
		Me.buttReject.Name = "buttReject"
		Me.buttReject.Size = New System.Drawing.Size(100, 49)
		Me.buttReject.TabIndex = 9
		Me.buttReject.Text = "Reject"
		Me.buttReject.UseVisualStyleBackColor = True
		'
		'buttCounterOffer
		'
		Me.buttCounterOffer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.buttCounterOffer.Location = New System.Drawing.Point(269, 264)
		Me.buttCounterOffer.Name = "buttCounterOffer"
		Me.buttCounterOffer.Size = New System.Drawing.Size(100, 49)
		Me.buttCounterOffer.TabIndex = 10
		Me.buttCounterOffer.Text = "Counter Offer"
		Me.buttCounterOffer.UseVisualStyleBackColor = True
		'
		'txtCounterAmount
		'
		Me.txtCounterAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCounterAmount.Location = New System.Drawing.Point(269, 220)
		Me.txtCounterAmount.Name = "txtCounterAmount"
		Me.txtCounterAmount.Size = New System.Drawing.Size(100, 26)
		Me.txtCounterAmount.TabIndex = 11
		'
		'lblCounterTitle
		'
		Me.lblCounterTitle.AutoSize = True
		Me.lblCounterTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCounterTitle.Location = New System.Drawing.Point(274, 246)
		Me.lblCounterTitle.Name = "lblCounterTitle"
		Me.lblCounterTitle.Size = New System.Drawing.Size(95, 13)
		Me.lblCounterTitle.TabIndex = 12
		Me.lblCounterTitle.Text = "Amount to Counter"
		'
		'lblExpire_In
		'
		Me.lblExpire_In.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblExpire_In.Location = New System.Drawing.Point(228, 23)
		Me.lblExpire_In.Name = "lblExpire_In"
		Me.lblExpire_In.Size = New System.Drawing.Size(99, 23)
		Me.lblExpire_In.TabIndex = 13
		Me.lblExpire_In.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblStatus
		'
		Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatus.ForeColor = System.Drawing.Color.Black
		Me.lblStatus.Location = New System.Drawing.Point(57, 193)
		Me.lblStatus.Name = "lblStatus"
		Me.lblStatus.Size = New System.Drawing.Size(312, 23)
		Me.lblStatus.TabIndex = 14
		Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'txtPayment
		'
		Me.txtPayment.Location = New System.Drawing.Point(57, 330)
		Me.txtPayment.Multiline = True
		Me.txtPayment.Name = "txtPayment"
		Me.txtPayment.Size = New System.Drawing.Size(312, 86)
		Me.txtPayment.TabIndex = 15
		Me.txtPayment.Visible = False
		'
		'lblPayment
		'
		Me.lblPayment.AutoSize = True
		Me.lblPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPayment.ForeColor = System.Drawing.Color.DimGray
		Me.lblPayment.Location = New System.Drawing.Point(58, 317)
		Me.lblPayment.Name = "lblPayment"
		Me.lblPayment.Size = New System.Drawing.Size(103, 13)
		Me.lblPayment.TabIndex = 16
		Me.lblPayment.Text = "Payment Information"
		Me.lblPayment.Visible = False
		'
		'lblPaymentNote
		'
		Me.lblPaymentNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPaymentNote.Location = New System.Drawing.Point(58, 419)
		Me.lblPaymentNote.Name = "lblPaymentNote"
		Me.lblPaymentNote.Size = New System.Drawing.Size(311, 34)
		Me.lblPaymentNote.TabIndex = 17
		Me.lblPaymentNote.Text = "Payment Information is NOT stored in Pulsar, please make sure to make a note of i" &
    "t before adding the job."
		Me.lblPaymentNote.Visible = False
		'
		'uc_Digital_Offer
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.lblPaymentNote)
		Me.Controls.Add(Me.lblPayment)
		Me.Controls.Add(Me.txtPayment)
		Me.Controls.Add(Me.lblStatus)
		Me.Controls.Add(Me.lblExpire_In)
		Me.Controls.Add(Me.lblCounterTitle)
		Me.Controls.Add(Me.txtCounterAmount)
		Me.Controls.Add(Me.buttCounterOffer)
		Me.Controls.Add(Me.buttReject)
		Me.Controls.Add(Me.buttAccept)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.lblAmount)
		Me.Controls.Add(Me.lblPhone)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.lblContact)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.lblName)
		Me.Controls.Add(Me.Label1)
		Me.Name = "uc_Digital_Offer"
		Me.Size = New System.Drawing.Size(469, 496)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents buttAccept As System.Windows.Forms.Button
    Friend WithEvents buttReject As System.Windows.Forms.Button
    Friend WithEvents buttCounterOffer As System.Windows.Forms.Button
    Friend WithEvents txtCounterAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblCounterTitle As System.Windows.Forms.Label
    Friend WithEvents lblExpire_In As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtPayment As System.Windows.Forms.TextBox
    Friend WithEvents lblPayment As System.Windows.Forms.Label
    Friend WithEvents lblPaymentNote As System.Windows.Forms.Label

End Class
