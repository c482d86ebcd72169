<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_BugReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbBugType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbArea As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbCover As System.Windows.Forms.RadioButton
    Friend WithEvents txtExtra As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents buttareaSend As System.Windows.Forms.Button
    Friend WithEvents cmbLoc As System.Windows.Forms.ComboBox
    Friend WithEvents txtAreaName As System.Windows.Forms.TextBox
    Friend WithEvents rbNoCover As System.Windows.Forms.RadioButton
    Friend WithEvents gbCommonLoc As System.Windows.Forms.GroupBox
    Friend WithEvents gbLocationInformation As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMainInter As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbArea As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbLocLoc As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBusinessTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents buttSendCommonLocation As System.Windows.Forms.Button
    Friend WithEvents buttClear As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmbBugType = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbLoc = New System.Windows.Forms.ComboBox()
        Me.gbArea = New System.Windows.Forms.GroupBox()
        Me.buttareaSend = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtExtra = New System.Windows.Forms.TextBox()
        Me.rbNoCover = New System.Windows.Forms.RadioButton()
        Me.rbCover = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAreaName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gbCommonLoc = New System.Windows.Forms.GroupBox()
        Me.gbLocationInformation = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMainInter = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbArea = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbLocLoc = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBusinessTitle = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.buttSendCommonLocation = New System.Windows.Forms.Button()
        Me.buttClear = New System.Windows.Forms.Button()
        Me.gbArea.SuspendLayout()
        Me.gbCommonLoc.SuspendLayout()
        Me.gbLocationInformation.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbBugType
        '
        Me.cmbBugType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBugType.Location = New System.Drawing.Point(24, 24)
        Me.cmbBugType.Name = "cmbBugType"
        Me.cmbBugType.Size = New System.Drawing.Size(208, 21)
        Me.cmbBugType.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "What kind of Bug?"
        '
        'cmbLoc
        '
        Me.cmbLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLoc.Location = New System.Drawing.Point(16, 32)
        Me.cmbLoc.Name = "cmbLoc"
        Me.cmbLoc.Size = New System.Drawing.Size(208, 21)
        Me.cmbLoc.TabIndex = 2
        '
        'gbArea
        '
        Me.gbArea.Controls.AddRange(New System.Windows.Forms.Control() {Me.buttareaSend, Me.Label4, Me.txtExtra, Me.rbNoCover, Me.rbCover, Me.Label3, Me.txtAreaName, Me.Label2, Me.cmbLoc})
        Me.gbArea.Location = New System.Drawing.Point(24, 56)
        Me.gbArea.Name = "gbArea"
        Me.gbArea.Size = New System.Drawing.Size(248, 248)
        Me.gbArea.TabIndex = 3
        Me.gbArea.TabStop = False
        '
        'buttareaSend
        '
        Me.buttareaSend.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttareaSend.Location = New System.Drawing.Point(64, 224)
        Me.buttareaSend.Name = "buttareaSend"
        Me.buttareaSend.Size = New System.Drawing.Size(112, 16)
        Me.buttareaSend.TabIndex = 10
        Me.buttareaSend.Text = "Send"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Extra info about area"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtExtra
        '
        Me.txtExtra.Location = New System.Drawing.Point(8, 160)
        Me.txtExtra.Multiline = True
        Me.txtExtra.Name = "txtExtra"
        Me.txtExtra.Size = New System.Drawing.Size(232, 56)
        Me.txtExtra.TabIndex = 8
        Me.txtExtra.Text = ""
        '
        'rbNoCover
        '
        Me.rbNoCover.Location = New System.Drawing.Point(32, 120)
        Me.rbNoCover.Name = "rbNoCover"
        Me.rbNoCover.Size = New System.Drawing.Size(112, 16)
        Me.rbNoCover.TabIndex = 7
        Me.rbNoCover.Text = "Does Not Cover"
        '
        'rbCover
        '
        Me.rbCover.Location = New System.Drawing.Point(32, 104)
        Me.rbCover.Name = "rbCover"
        Me.rbCover.Size = New System.Drawing.Size(104, 16)
        Me.rbCover.TabIndex = 6
        Me.rbCover.Text = "Cover"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Area Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtAreaName
        '
        Me.txtAreaName.Location = New System.Drawing.Point(16, 72)
        Me.txtAreaName.Name = "txtAreaName"
        Me.txtAreaName.Size = New System.Drawing.Size(208, 20)
        Me.txtAreaName.TabIndex = 4
        Me.txtAreaName.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Location"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gbCommonLoc
        '
        Me.gbCommonLoc.Controls.AddRange(New System.Windows.Forms.Control() {Me.buttClear, Me.buttSendCommonLocation, Me.GroupBox1, Me.gbLocationInformation})
        Me.gbCommonLoc.Location = New System.Drawing.Point(16, 56)
        Me.gbCommonLoc.Name = "gbCommonLoc"
        Me.gbCommonLoc.Size = New System.Drawing.Size(488, 288)
        Me.gbCommonLoc.TabIndex = 4
        Me.gbCommonLoc.TabStop = False
        Me.gbCommonLoc.Visible = False
        '
        'gbLocationInformation
        '
        Me.gbLocationInformation.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label9, Me.txtMainInter, Me.Label8, Me.cmbArea, Me.Label7, Me.cmbLocLoc, Me.Label6, Me.txtAddress, Me.Label5, Me.txtBusinessTitle, Me.Label10, Me.txtName})
        Me.gbLocationInformation.Location = New System.Drawing.Point(8, 16)
        Me.gbLocationInformation.Name = "gbLocationInformation"
        Me.gbLocationInformation.Size = New System.Drawing.Size(232, 232)
        Me.gbLocationInformation.TabIndex = 6
        Me.gbLocationInformation.TabStop = False
        Me.gbLocationInformation.Text = "Location Information"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 144)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 16)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Main Intersection"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtMainInter
        '
        Me.txtMainInter.Location = New System.Drawing.Point(8, 160)
        Me.txtMainInter.Name = "txtMainInter"
        Me.txtMainInter.Size = New System.Drawing.Size(216, 20)
        Me.txtMainInter.TabIndex = 13
        Me.txtMainInter.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(128, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Area"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbArea
        '
        Me.cmbArea.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbArea.Location = New System.Drawing.Point(120, 200)
        Me.cmbArea.Name = "cmbArea"
        Me.cmbArea.Size = New System.Drawing.Size(104, 21)
        Me.cmbArea.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 16)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Location"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmbLocLoc
        '
        Me.cmbLocLoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocLoc.Location = New System.Drawing.Point(8, 200)
        Me.cmbLocLoc.Name = "cmbLocLoc"
        Me.cmbLocLoc.Size = New System.Drawing.Size(104, 21)
        Me.cmbLocLoc.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Address"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(8, 120)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(216, 20)
        Me.txtAddress.TabIndex = 7
        Me.txtAddress.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Business Title"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBusinessTitle
        '
        Me.txtBusinessTitle.Location = New System.Drawing.Point(8, 80)
        Me.txtBusinessTitle.Name = "txtBusinessTitle"
        Me.txtBusinessTitle.Size = New System.Drawing.Size(216, 20)
        Me.txtBusinessTitle.TabIndex = 5
        Me.txtBusinessTitle.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 16)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Name"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(8, 40)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(216, 20)
        Me.txtName.TabIndex = 0
        Me.txtName.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label11, Me.TextBox1, Me.Label12, Me.ComboBox1, Me.Label13, Me.ComboBox2, Me.Label14, Me.TextBox2, Me.Label15, Me.TextBox3, Me.Label16, Me.TextBox4})
        Me.GroupBox1.Location = New System.Drawing.Point(248, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 232)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "EXAMPLE"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Location = New System.Drawing.Point(16, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 16)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Main Intersection"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox1.Location = New System.Drawing.Point(8, 160)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(216, 20)
        Me.TextBox1.TabIndex = 13
        Me.TextBox1.Text = "Boarders Ave"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(128, 184)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Area"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox1.Location = New System.Drawing.Point(120, 200)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox1.TabIndex = 11
        Me.ComboBox1.Text = "Baker"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 184)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 16)
        Me.Label13.TabIndex = 10
        Me.Label13.Text = "Location"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBox2.Location = New System.Drawing.Point(8, 200)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox2.TabIndex = 9
        Me.ComboBox2.Text = "Baton Rouge"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Address"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox2.Location = New System.Drawing.Point(8, 120)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(216, 20)
        Me.TextBox2.TabIndex = 7
        Me.TextBox2.Text = "5004 Plank Hwy"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 16)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Business Title"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox3.Location = New System.Drawing.Point(8, 80)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(216, 20)
        Me.TextBox3.TabIndex = 5
        Me.TextBox3.Text = "Walmart"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 16)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Name"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox4.Location = New System.Drawing.Point(8, 40)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(216, 20)
        Me.TextBox4.TabIndex = 0
        Me.TextBox4.Text = "Walmart (Plank)"
        '
        'buttSendCommonLocation
        '
        Me.buttSendCommonLocation.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttSendCommonLocation.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttSendCommonLocation.ForeColor = System.Drawing.Color.Green
        Me.buttSendCommonLocation.Location = New System.Drawing.Point(48, 250)
        Me.buttSendCommonLocation.Name = "buttSendCommonLocation"
        Me.buttSendCommonLocation.Size = New System.Drawing.Size(128, 16)
        Me.buttSendCommonLocation.TabIndex = 8
        Me.buttSendCommonLocation.Text = "Send Common Location"
        '
        'buttClear
        '
        Me.buttClear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttClear.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttClear.ForeColor = System.Drawing.Color.Blue
        Me.buttClear.Location = New System.Drawing.Point(48, 266)
        Me.buttClear.Name = "buttClear"
        Me.buttClear.Size = New System.Drawing.Size(128, 16)
        Me.buttClear.TabIndex = 9
        Me.buttClear.Text = "Clear"
        '
        'frm_BugReport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(512, 350)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.gbCommonLoc, Me.gbArea, Me.Label1, Me.cmbBugType})
        Me.Name = "frm_BugReport"
        Me.Text = "Bug Report"
        Me.gbArea.ResumeLayout(False)
        Me.gbCommonLoc.ResumeLayout(False)
        Me.gbLocationInformation.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
