<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report__Date_Selector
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
        Me.cmbPP = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtp_To = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtp_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.llToday = New System.Windows.Forms.LinkLabel()
        Me.llLastMonth = New System.Windows.Forms.LinkLabel()
        Me.llLast7 = New System.Windows.Forms.LinkLabel()
        Me.llSoFar = New System.Windows.Forms.LinkLabel()
        Me.buttPullReport = New System.Windows.Forms.Button()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbPP
        '
        Me.cmbPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPP.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPP.Items.AddRange(New Object() {"Pay Period", "January", "January - 1st Half", "January - 2nd Half", "February", "February - 1st Half", "February - 2nd Half", "March", "March - 1st Half", "March - 2nd Half", "April", "April - 1st Half", "April - 2nd Half", "May", "May - 1st Half", "May - 2nd Half", "June", "June - 1st Half", "June - 2nd Half", "July", "July - 1st Half", "July - 2nd Half", "August", "August - 1st Half", "August - 2nd Half", "September", "September - 1st Half", "September - 2nd Half", "October", "October - 1st Half", "October - 2nd Half", "November", "November - 1st Half", "November - 2nd Half", "December", "December - 1st Half", "December - 2nd Half"})
        Me.cmbPP.Location = New System.Drawing.Point(12, 33)
        Me.cmbPP.MaxDropDownItems = 40
        Me.cmbPP.Name = "cmbPP"
        Me.cmbPP.Size = New System.Drawing.Size(175, 23)
        Me.cmbPP.TabIndex = 34
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Pay Period"
        '
        'dtp_To
        '
        Me.dtp_To.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_To.Location = New System.Drawing.Point(12, 135)
        Me.dtp_To.Name = "dtp_To"
        Me.dtp_To.Size = New System.Drawing.Size(114, 20)
        Me.dtp_To.TabIndex = 37
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(27, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "End Date"
        '
        'dtp_From
        '
        Me.dtp_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_From.Location = New System.Drawing.Point(12, 82)
        Me.dtp_From.Name = "dtp_From"
        Me.dtp_From.Size = New System.Drawing.Size(114, 20)
        Me.dtp_From.TabIndex = 36
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Start Date"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.llToday)
        Me.Panel9.Controls.Add(Me.llLastMonth)
        Me.Panel9.Controls.Add(Me.llLast7)
        Me.Panel9.Controls.Add(Me.llSoFar)
        Me.Panel9.Location = New System.Drawing.Point(148, 82)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(114, 78)
        Me.Panel9.TabIndex = 50
        '
        'llToday
        '
        Me.llToday.AutoSize = True
        Me.llToday.Location = New System.Drawing.Point(8, 9)
        Me.llToday.Name = "llToday"
        Me.llToday.Size = New System.Drawing.Size(37, 13)
        Me.llToday.TabIndex = 43
        Me.llToday.TabStop = True
        Me.llToday.Text = "Today"
        '
        'llLastMonth
        '
        Me.llLastMonth.AutoSize = True
        Me.llLastMonth.Location = New System.Drawing.Point(8, 48)
        Me.llLastMonth.Name = "llLastMonth"
        Me.llLastMonth.Size = New System.Drawing.Size(60, 13)
        Me.llLastMonth.TabIndex = 46
        Me.llLastMonth.TabStop = True
        Me.llLastMonth.Text = "Last Month"
        '
        'llLast7
        '
        Me.llLast7.AutoSize = True
        Me.llLast7.Location = New System.Drawing.Point(8, 22)
        Me.llLast7.Name = "llLast7"
        Me.llLast7.Size = New System.Drawing.Size(63, 13)
        Me.llLast7.TabIndex = 44
        Me.llLast7.TabStop = True
        Me.llLast7.Text = "Last 7 Days"
        '
        'llSoFar
        '
        Me.llSoFar.AutoSize = True
        Me.llSoFar.Location = New System.Drawing.Point(8, 35)
        Me.llSoFar.Name = "llSoFar"
        Me.llSoFar.Size = New System.Drawing.Size(94, 13)
        Me.llSoFar.TabIndex = 45
        Me.llSoFar.TabStop = True
        Me.llSoFar.Text = "So Far This Month"
        '
        'buttPullReport
        '
        Me.buttPullReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttPullReport.Location = New System.Drawing.Point(62, 179)
        Me.buttPullReport.Name = "buttPullReport"
        Me.buttPullReport.Size = New System.Drawing.Size(144, 41)
        Me.buttPullReport.TabIndex = 51
        Me.buttPullReport.Text = "Run Report"
        Me.buttPullReport.UseVisualStyleBackColor = True
        '
        'frm_Report__Date_Selector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(283, 232)
        Me.Controls.Add(Me.buttPullReport)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.dtp_To)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtp_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbPP)
        Me.Controls.Add(Me.Label3)
        Me.Name = "frm_Report__Date_Selector"
        Me.Text = "Report Options"
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbPP As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtp_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtp_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents llToday As System.Windows.Forms.LinkLabel
    Friend WithEvents llLastMonth As System.Windows.Forms.LinkLabel
    Friend WithEvents llLast7 As System.Windows.Forms.LinkLabel
    Friend WithEvents llSoFar As System.Windows.Forms.LinkLabel
    Friend WithEvents buttPullReport As System.Windows.Forms.Button
End Class
