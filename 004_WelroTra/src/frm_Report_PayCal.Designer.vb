<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Report_PayCal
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
        Me.txtBaseSalary = New System.Windows.Forms.TextBox()
        Me.txtGross_TurnIn = New System.Windows.Forms.TextBox()
        Me.txtP_Gross = New System.Windows.Forms.TextBox()
        Me.txtCity_Sales = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtF_CitySales = New System.Windows.Forms.TextBox()
        Me.txtF_Commission = New System.Windows.Forms.TextBox()
        Me.txtF_Gross = New System.Windows.Forms.TextBox()
        Me.txtP_City = New System.Windows.Forms.TextBox()
        Me.txtP_Comm = New System.Windows.Forms.TextBox()
        Me.txtP_Base = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.txtAnnual_Earning = New System.Windows.Forms.TextBox()
        Me.txtPP = New System.Windows.Forms.TextBox()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtBaseSalary
        '
        Me.txtBaseSalary.Location = New System.Drawing.Point(111, 47)
        Me.txtBaseSalary.Name = "txtBaseSalary"
        Me.txtBaseSalary.Size = New System.Drawing.Size(86, 20)
        Me.txtBaseSalary.TabIndex = 0
        Me.txtBaseSalary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGross_TurnIn
        '
        Me.txtGross_TurnIn.Location = New System.Drawing.Point(111, 73)
        Me.txtGross_TurnIn.Name = "txtGross_TurnIn"
        Me.txtGross_TurnIn.Size = New System.Drawing.Size(86, 20)
        Me.txtGross_TurnIn.TabIndex = 1
        Me.txtGross_TurnIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP_Gross
        '
        Me.txtP_Gross.Location = New System.Drawing.Point(111, 121)
        Me.txtP_Gross.Name = "txtP_Gross"
        Me.txtP_Gross.ReadOnly = True
        Me.txtP_Gross.Size = New System.Drawing.Size(86, 20)
        Me.txtP_Gross.TabIndex = 2
        Me.txtP_Gross.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCity_Sales
        '
        Me.txtCity_Sales.Location = New System.Drawing.Point(111, 147)
        Me.txtCity_Sales.Name = "txtCity_Sales"
        Me.txtCity_Sales.Size = New System.Drawing.Size(86, 20)
        Me.txtCity_Sales.TabIndex = 3
        Me.txtCity_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Base Salary"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Gross Turn-In"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Commission Value"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "City Sales"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(111, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Base"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(203, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Factor"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(295, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Pay Due"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtF_CitySales
        '
        Me.txtF_CitySales.Location = New System.Drawing.Point(206, 147)
        Me.txtF_CitySales.Name = "txtF_CitySales"
        Me.txtF_CitySales.Size = New System.Drawing.Size(86, 20)
        Me.txtF_CitySales.TabIndex = 14
        Me.txtF_CitySales.Text = "1%"
        Me.txtF_CitySales.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF_Commission
        '
        Me.txtF_Commission.Location = New System.Drawing.Point(206, 121)
        Me.txtF_Commission.Name = "txtF_Commission"
        Me.txtF_Commission.Size = New System.Drawing.Size(86, 20)
        Me.txtF_Commission.TabIndex = 13
        Me.txtF_Commission.Text = "10%"
        Me.txtF_Commission.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtF_Gross
        '
        Me.txtF_Gross.Location = New System.Drawing.Point(206, 73)
        Me.txtF_Gross.Name = "txtF_Gross"
        Me.txtF_Gross.Size = New System.Drawing.Size(86, 20)
        Me.txtF_Gross.TabIndex = 12
        Me.txtF_Gross.Text = "-3000"
        Me.txtF_Gross.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP_City
        '
        Me.txtP_City.Location = New System.Drawing.Point(298, 147)
        Me.txtP_City.Name = "txtP_City"
        Me.txtP_City.ReadOnly = True
        Me.txtP_City.Size = New System.Drawing.Size(86, 20)
        Me.txtP_City.TabIndex = 18
        Me.txtP_City.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP_Comm
        '
        Me.txtP_Comm.Location = New System.Drawing.Point(298, 121)
        Me.txtP_Comm.Name = "txtP_Comm"
        Me.txtP_Comm.ReadOnly = True
        Me.txtP_Comm.Size = New System.Drawing.Size(86, 20)
        Me.txtP_Comm.TabIndex = 17
        Me.txtP_Comm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtP_Base
        '
        Me.txtP_Base.Location = New System.Drawing.Point(298, 47)
        Me.txtP_Base.Name = "txtP_Base"
        Me.txtP_Base.ReadOnly = True
        Me.txtP_Base.Size = New System.Drawing.Size(86, 20)
        Me.txtP_Base.TabIndex = 15
        Me.txtP_Base.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(206, 47)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(86, 20)
        Me.TextBox5.TabIndex = 19
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAnnual_Earning
        '
        Me.txtAnnual_Earning.Location = New System.Drawing.Point(298, 251)
        Me.txtAnnual_Earning.Name = "txtAnnual_Earning"
        Me.txtAnnual_Earning.ReadOnly = True
        Me.txtAnnual_Earning.Size = New System.Drawing.Size(86, 20)
        Me.txtAnnual_Earning.TabIndex = 22
        Me.txtAnnual_Earning.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPP
        '
        Me.txtPP.Location = New System.Drawing.Point(298, 225)
        Me.txtPP.Name = "txtPP"
        Me.txtPP.ReadOnly = True
        Me.txtPP.Size = New System.Drawing.Size(86, 20)
        Me.txtPP.TabIndex = 21
        Me.txtPP.Text = "24"
        Me.txtPP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(298, 199)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(86, 20)
        Me.txtTotal.TabIndex = 20
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(13, 202)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(273, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Total"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(13, 228)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(273, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Pay Periods"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(13, 254)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(273, 13)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Annual Earning"
        '
        'frm_Report_PayCal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(411, 320)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtAnnual_Earning)
        Me.Controls.Add(Me.txtPP)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.txtP_City)
        Me.Controls.Add(Me.txtP_Comm)
        Me.Controls.Add(Me.txtP_Base)
        Me.Controls.Add(Me.txtF_CitySales)
        Me.Controls.Add(Me.txtF_Commission)
        Me.Controls.Add(Me.txtF_Gross)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCity_Sales)
        Me.Controls.Add(Me.txtP_Gross)
        Me.Controls.Add(Me.txtGross_TurnIn)
        Me.Controls.Add(Me.txtBaseSalary)
        Me.Name = "frm_Report_PayCal"
        Me.Text = "Manager Pay Calculator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtBaseSalary As System.Windows.Forms.TextBox
    Friend WithEvents txtGross_TurnIn As System.Windows.Forms.TextBox
    Friend WithEvents txtP_Gross As System.Windows.Forms.TextBox
    Friend WithEvents txtCity_Sales As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtF_CitySales As System.Windows.Forms.TextBox
    Friend WithEvents txtF_Commission As System.Windows.Forms.TextBox
    Friend WithEvents txtF_Gross As System.Windows.Forms.TextBox
    Friend WithEvents txtP_City As System.Windows.Forms.TextBox
    Friend WithEvents txtP_Comm As System.Windows.Forms.TextBox
    Friend WithEvents txtP_Base As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnnual_Earning As System.Windows.Forms.TextBox
    Friend WithEvents txtPP As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
