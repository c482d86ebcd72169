<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Email_Test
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Email_Test))
        Me.lvCurrent = New System.Windows.Forms.ListView()
        Me.chMessage = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvPrior = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.buttEmailTest = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblStatus1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttRefreshLSF = New System.Windows.Forms.Button()
        Me.lvLog_LSF = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvCurrent_LSF = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvCurrent
        '
        Me.lvCurrent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chMessage})
        Me.lvCurrent.FullRowSelect = True
        Me.lvCurrent.GridLines = True
        Me.lvCurrent.Location = New System.Drawing.Point(12, 212)
        Me.lvCurrent.Name = "lvCurrent"
        Me.lvCurrent.Size = New System.Drawing.Size(389, 135)
        Me.lvCurrent.TabIndex = 0
        Me.lvCurrent.UseCompatibleStateImageBehavior = False
        Me.lvCurrent.View = System.Windows.Forms.View.Details
        '
        'chMessage
        '
        Me.chMessage.Text = "Message"
        Me.chMessage.Width = 340
        '
        'lvPrior
        '
        Me.lvPrior.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvPrior.FullRowSelect = True
        Me.lvPrior.GridLines = True
        Me.lvPrior.Location = New System.Drawing.Point(407, 212)
        Me.lvPrior.Name = "lvPrior"
        Me.lvPrior.Size = New System.Drawing.Size(389, 135)
        Me.lvPrior.TabIndex = 1
        Me.lvPrior.UseCompatibleStateImageBehavior = False
        Me.lvPrior.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Message"
        Me.ColumnHeader1.Width = 340
        '
        'buttEmailTest
        '
        Me.buttEmailTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttEmailTest.Location = New System.Drawing.Point(12, 355)
        Me.buttEmailTest.Name = "buttEmailTest"
        Me.buttEmailTest.Size = New System.Drawing.Size(243, 23)
        Me.buttEmailTest.TabIndex = 2
        Me.buttEmailTest.Text = "Refresh/Start GMail Test"
        Me.buttEmailTest.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 199)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Current Test"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(416, 199)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Last Test"
        '
        'Timer1
        '
        '
        'lblStatus1
        '
        Me.lblStatus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus1.Location = New System.Drawing.Point(64, 24)
        Me.lblStatus1.Name = "lblStatus1"
        Me.lblStatus1.Size = New System.Drawing.Size(477, 23)
        Me.lblStatus1.TabIndex = 5
        Me.lblStatus1.Text = "*Each test can only run 1 time every 60 seconds."
        Me.lblStatus1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(416, 411)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Last Test"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 411)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Current Test"
        '
        'buttRefreshLSF
        '
        Me.buttRefreshLSF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttRefreshLSF.Location = New System.Drawing.Point(12, 567)
        Me.buttRefreshLSF.Name = "buttRefreshLSF"
        Me.buttRefreshLSF.Size = New System.Drawing.Size(243, 23)
        Me.buttRefreshLSF.TabIndex = 9
        Me.buttRefreshLSF.Text = "Refresh/Start Telranex Test"
        Me.buttRefreshLSF.UseVisualStyleBackColor = True
        '
        'lvLog_LSF
        '
        Me.lvLog_LSF.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lvLog_LSF.FullRowSelect = True
        Me.lvLog_LSF.GridLines = True
        Me.lvLog_LSF.Location = New System.Drawing.Point(407, 424)
        Me.lvLog_LSF.Name = "lvLog_LSF"
        Me.lvLog_LSF.Size = New System.Drawing.Size(389, 135)
        Me.lvLog_LSF.TabIndex = 8
        Me.lvLog_LSF.UseCompatibleStateImageBehavior = False
        Me.lvLog_LSF.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Message"
        Me.ColumnHeader2.Width = 340
        '
        'lvCurrent_LSF
        '
        Me.lvCurrent_LSF.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.lvCurrent_LSF.FullRowSelect = True
        Me.lvCurrent_LSF.GridLines = True
        Me.lvCurrent_LSF.Location = New System.Drawing.Point(12, 424)
        Me.lvCurrent_LSF.Name = "lvCurrent_LSF"
        Me.lvCurrent_LSF.Size = New System.Drawing.Size(389, 135)
        Me.lvCurrent_LSF.TabIndex = 7
        Me.lvCurrent_LSF.UseCompatibleStateImageBehavior = False
        Me.lvCurrent_LSF.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Message"
        Me.ColumnHeader3.Width = 340
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(325, 167)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 25)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Gmail Test"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(271, 379)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(249, 25)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Telranex Test"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(204, 23)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Important Information"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(64, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(477, 122)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = My.Resources.Resources.email_loop
        Me.PictureBox1.Location = New System.Drawing.Point(547, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(247, 157)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'frm_Email_Test
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 594)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.buttRefreshLSF)
        Me.Controls.Add(Me.lvLog_LSF)
        Me.Controls.Add(Me.lvCurrent_LSF)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblStatus1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.buttEmailTest)
        Me.Controls.Add(Me.lvPrior)
        Me.Controls.Add(Me.lvCurrent)
        Me.Name = "frm_Email_Test"
        Me.Text = "Pulsar Email Test"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lvCurrent As System.Windows.Forms.ListView
    Friend WithEvents chMessage As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvPrior As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttEmailTest As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblStatus1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents buttRefreshLSF As Button
    Friend WithEvents lvLog_LSF As ListView
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents lvCurrent_LSF As ListView
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents PictureBox1 As PictureBox
End Class
