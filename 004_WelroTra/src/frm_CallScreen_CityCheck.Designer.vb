<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CallScreen_CityCheck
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
    Friend WithEvents lblAreaName As System.Windows.Forms.Label
    Friend WithEvents buttArea2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttArea1 As System.Windows.Forms.Button
    Friend WithEvents buttArea3 As System.Windows.Forms.Button
    Friend WithEvents buttArea4 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblAreaName = New System.Windows.Forms.Label()
        Me.buttArea2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.buttArea1 = New System.Windows.Forms.Button()
        Me.buttArea3 = New System.Windows.Forms.Button()
        Me.buttArea4 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblAreaName
        '
        Me.lblAreaName.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAreaName.Location = New System.Drawing.Point(8, 8)
        Me.lblAreaName.Name = "lblAreaName"
        Me.lblAreaName.Size = New System.Drawing.Size(200, 32)
        Me.lblAreaName.TabIndex = 0
        '
        'buttArea2
        '
        Me.buttArea2.Location = New System.Drawing.Point(184, 104)
        Me.buttArea2.Name = "buttArea2"
        Me.buttArea2.Size = New System.Drawing.Size(104, 24)
        Me.buttArea2.TabIndex = 1
        Me.buttArea2.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(272, 48)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Is in Multiple Locations, Verify which location this customer is in"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttArea1
        '
        Me.buttArea1.Location = New System.Drawing.Point(40, 104)
        Me.buttArea1.Name = "buttArea1"
        Me.buttArea1.Size = New System.Drawing.Size(104, 24)
        Me.buttArea1.TabIndex = 3
        Me.buttArea1.Visible = False
        '
        'buttArea3
        '
        Me.buttArea3.Location = New System.Drawing.Point(40, 136)
        Me.buttArea3.Name = "buttArea3"
        Me.buttArea3.Size = New System.Drawing.Size(104, 24)
        Me.buttArea3.TabIndex = 5
        Me.buttArea3.Visible = False
        '
        'buttArea4
        '
        Me.buttArea4.Location = New System.Drawing.Point(184, 136)
        Me.buttArea4.Name = "buttArea4"
        Me.buttArea4.Size = New System.Drawing.Size(104, 24)
        Me.buttArea4.TabIndex = 4
        Me.buttArea4.Visible = False
        '
        'frm_CallScreen_CityCheck
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.ClientSize = New System.Drawing.Size(328, 166)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.buttArea3, Me.buttArea4, Me.buttArea1, Me.Label1, Me.buttArea2, Me.lblAreaName})
        Me.Name = "frm_CallScreen_CityCheck"
        Me.Text = "City Check"
        Me.ResumeLayout(False)

    End Sub

End Class
