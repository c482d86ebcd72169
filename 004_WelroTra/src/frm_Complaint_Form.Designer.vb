<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Complaint_Form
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpIncident = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtType = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCustomerName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNumber_Home = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNumber_Work = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtNumber_Cell = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtJob = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtInvoice = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTech = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtTask = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtJobLocation = New System.Windows.Forms.TextBox()
        Me.gbVehicle = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtCarYear = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtCarMake = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCarModel = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtIncident = New System.Windows.Forms.TextBox()
        Me.buttSubmit = New System.Windows.Forms.Button()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.gbVehicle.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Location"
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.MaxDropDownItems = 40
        Me.cmbLocation.Sorted = True
        Me.cmbLocation.Location = New System.Drawing.Point(110, 12)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(250, 21)
        Me.cmbLocation.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(6, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Date of Incident"
        '
        'dtpIncident
        '
        Me.dtpIncident.CustomFormat = "MM/dd/yyyy hh:mm tt"
        Me.dtpIncident.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpIncident.Location = New System.Drawing.Point(110, 38)
        Me.dtpIncident.Name = "dtpIncident"
        Me.dtpIncident.Size = New System.Drawing.Size(250, 20)
        Me.dtpIncident.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(6, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Complaint Type"
        '
        'txtType
        '
        Me.txtType.Location = New System.Drawing.Point(110, 64)
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(250, 20)
        Me.txtType.TabIndex = 5
        Me.txtType.Text = "Complaint"
        '
        'Label4
        '
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(6, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Customer Name"
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Location = New System.Drawing.Point(110, 90)
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Size = New System.Drawing.Size(250, 20)
        Me.txtCustomerName.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(6, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Home #"
        '
        'txtNumber_Home
        '
        Me.txtNumber_Home.Location = New System.Drawing.Point(110, 116)
        Me.txtNumber_Home.Name = "txtNumber_Home"
        Me.txtNumber_Home.Size = New System.Drawing.Size(250, 20)
        Me.txtNumber_Home.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(6, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Work #"
        '
        'txtNumber_Work
        '
        Me.txtNumber_Work.Location = New System.Drawing.Point(110, 142)
        Me.txtNumber_Work.Name = "txtNumber_Work"
        Me.txtNumber_Work.Size = New System.Drawing.Size(250, 20)
        Me.txtNumber_Work.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(6, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Cell #"
        '
        'txtNumber_Cell
        '
        Me.txtNumber_Cell.Location = New System.Drawing.Point(110, 168)
        Me.txtNumber_Cell.Name = "txtNumber_Cell"
        Me.txtNumber_Cell.Size = New System.Drawing.Size(250, 20)
        Me.txtNumber_Cell.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(6, 196)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(110, 194)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(250, 20)
        Me.txtEmail.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(6, 222)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 16)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Call ID"
        '
        'txtJob
        '
        Me.txtJob.Location = New System.Drawing.Point(110, 220)
        Me.txtJob.Name = "txtJob"
        Me.txtJob.Size = New System.Drawing.Size(250, 20)
        Me.txtJob.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(6, 248)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 16)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Invoice"
        '
        'txtInvoice
        '
        Me.txtInvoice.Location = New System.Drawing.Point(110, 246)
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Size = New System.Drawing.Size(250, 20)
        Me.txtInvoice.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Location = New System.Drawing.Point(6, 274)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 16)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Tech"
        '
        'txtTech
        '
        Me.txtTech.Location = New System.Drawing.Point(110, 272)
        Me.txtTech.Name = "txtTech"
        Me.txtTech.Size = New System.Drawing.Size(250, 20)
        Me.txtTech.TabIndex = 21
        '
        'Label12
        '
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Location = New System.Drawing.Point(6, 300)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 16)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "Task"
        '
        'txtTask
        '
        Me.txtTask.Location = New System.Drawing.Point(110, 298)
        Me.txtTask.Name = "txtTask"
        Me.txtTask.Size = New System.Drawing.Size(250, 20)
        Me.txtTask.TabIndex = 23
        '
        'Label13
        '
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Location = New System.Drawing.Point(6, 326)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 16)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Job Location"
        '
        'txtJobLocation
        '
        Me.txtJobLocation.Location = New System.Drawing.Point(110, 324)
        Me.txtJobLocation.Name = "txtJobLocation"
        Me.txtJobLocation.Size = New System.Drawing.Size(250, 20)
        Me.txtJobLocation.TabIndex = 25
        '
        'gbVehicle
        '
        Me.gbVehicle.Controls.Add(Me.Label14)
        Me.gbVehicle.Controls.Add(Me.txtCarYear)
        Me.gbVehicle.Controls.Add(Me.Label15)
        Me.gbVehicle.Controls.Add(Me.txtCarMake)
        Me.gbVehicle.Controls.Add(Me.Label16)
        Me.gbVehicle.Controls.Add(Me.txtCarModel)
        Me.gbVehicle.TabStop = False
        Me.gbVehicle.Location = New System.Drawing.Point(12, 352)
        Me.gbVehicle.Name = "gbVehicle"
        Me.gbVehicle.Size = New System.Drawing.Size(348, 50)
        Me.gbVehicle.TabIndex = 26
        Me.gbVehicle.Text = "Vehicle"
        '
        'Label14
        '
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.Location = New System.Drawing.Point(6, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 16)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Year"
        '
        'txtCarYear
        '
        Me.txtCarYear.Location = New System.Drawing.Point(42, 19)
        Me.txtCarYear.Name = "txtCarYear"
        Me.txtCarYear.Size = New System.Drawing.Size(50, 20)
        Me.txtCarYear.TabIndex = 28
        '
        'Label15
        '
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Location = New System.Drawing.Point(96, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 16)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Make"
        '
        'txtCarMake
        '
        Me.txtCarMake.Location = New System.Drawing.Point(138, 19)
        Me.txtCarMake.Name = "txtCarMake"
        Me.txtCarMake.Size = New System.Drawing.Size(80, 20)
        Me.txtCarMake.TabIndex = 30
        '
        'Label16
        '
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Location = New System.Drawing.Point(222, 21)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 16)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Model"
        '
        'txtCarModel
        '
        Me.txtCarModel.Location = New System.Drawing.Point(264, 19)
        Me.txtCarModel.Name = "txtCarModel"
        Me.txtCarModel.Size = New System.Drawing.Size(78, 20)
        Me.txtCarModel.TabIndex = 32
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(12, 408)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(200, 16)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Incident"
        '
        'txtIncident
        '
        Me.txtIncident.Multiline = True
        Me.txtIncident.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtIncident.Location = New System.Drawing.Point(12, 426)
        Me.txtIncident.Name = "txtIncident"
        Me.txtIncident.Size = New System.Drawing.Size(348, 90)
        Me.txtIncident.TabIndex = 34
        '
        'buttSubmit
        '
        Me.buttSubmit.UseVisualStyleBackColor = True
        Me.buttSubmit.Location = New System.Drawing.Point(12, 524)
        Me.buttSubmit.Name = "buttSubmit"
        Me.buttSubmit.Size = New System.Drawing.Size(258, 30)
        Me.buttSubmit.TabIndex = 35
        Me.buttSubmit.Text = "Submit Complaint"
        '
        'buttCancel
        '
        Me.buttCancel.UseVisualStyleBackColor = True
        Me.buttCancel.Location = New System.Drawing.Point(276, 524)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(84, 30)
        Me.buttCancel.TabIndex = 36
        Me.buttCancel.Text = "Cancel"
        '
        'frm_Complaint_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.buttCancel
        Me.ClientSize = New System.Drawing.Size(372, 566)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbLocation)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpIncident)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtType)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtCustomerName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtNumber_Home)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtNumber_Work)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtNumber_Cell)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtJob)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtInvoice)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtTech)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtTask)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtJobLocation)
        Me.Controls.Add(Me.gbVehicle)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtIncident)
        Me.Controls.Add(Me.buttSubmit)
        Me.Controls.Add(Me.buttCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frm_Complaint_Form"
        Me.Text = "New Complaint"
        Me.gbVehicle.ResumeLayout(False)
        Me.gbVehicle.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpIncident As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtType As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNumber_Home As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNumber_Work As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNumber_Cell As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtJob As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtInvoice As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTech As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtTask As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtJobLocation As System.Windows.Forms.TextBox
    Friend WithEvents gbVehicle As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtCarYear As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtCarMake As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCarModel As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtIncident As System.Windows.Forms.TextBox
    Friend WithEvents buttSubmit As System.Windows.Forms.Button
    Friend WithEvents buttCancel As System.Windows.Forms.Button
End Class
