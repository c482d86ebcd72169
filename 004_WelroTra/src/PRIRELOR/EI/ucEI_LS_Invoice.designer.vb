Namespace PRIRELOR.EI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucEI_LS_Invoice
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
        Me.txtWork_Performed = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtPart_QTY_1 = New System.Windows.Forms.TextBox()
        Me.pParts = New System.Windows.Forms.Panel()
        Me.buttAdd_Part_Line = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPart_Total_1 = New System.Windows.Forms.TextBox()
        Me.txtPart_Charge_Per_1 = New System.Windows.Forms.TextBox()
        Me.txtPart_Description_1 = New System.Windows.Forms.TextBox()
        Me.txtPart_GTotal = New System.Windows.Forms.TextBox()
        Me.lblPart_Total = New System.Windows.Forms.Label()
        Me.pLabor = New System.Windows.Forms.Panel()
        Me.buttAdd_Labor_Line = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtLabor_Total_1 = New System.Windows.Forms.TextBox()
        Me.txtLabor_Charge_Per_1 = New System.Windows.Forms.TextBox()
        Me.txtLabor_Description_1 = New System.Windows.Forms.TextBox()
        Me.txtLabor_QTY_1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pTax = New System.Windows.Forms.Panel()
        Me.txtGrand_Total = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtTax_Rate = New System.Windows.Forms.TextBox()
        Me.cbTax_Labor = New System.Windows.Forms.CheckBox()
        Me.cbTax_Parts = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtTax__Labor = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtTax__Parts = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtTax__GTotal = New System.Windows.Forms.TextBox()
        Me.cmbTax_Area = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pMisc = New System.Windows.Forms.Panel()
        Me.txtAgreement_Addition = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtLabor_GTotal = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.pPart_Breakdown = New System.Windows.Forms.Panel()
        Me.txtPD__MFG = New System.Windows.Forms.TextBox()
        Me.txtPD__SKU = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPD__CoG = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtPD__Description = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pParts.SuspendLayout()
        Me.pLabor.SuspendLayout()
        Me.pTax.SuspendLayout()
        Me.pMisc.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pPart_Breakdown.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtWork_Performed
        '
        Me.txtWork_Performed.Location = New System.Drawing.Point(134, 36)
        Me.txtWork_Performed.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtWork_Performed.Multiline = True
        Me.txtWork_Performed.Name = "txtWork_Performed"
        Me.txtWork_Performed.Size = New System.Drawing.Size(371, 127)
        Me.txtWork_Performed.TabIndex = 0
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.DimGray
        Me.Label28.Location = New System.Drawing.Point(12, 36)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(124, 20)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Work Performed"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label25.Location = New System.Drawing.Point(18, 8)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(62, 25)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Parts"
        '
        'txtPart_QTY_1
        '
        Me.txtPart_QTY_1.Location = New System.Drawing.Point(23, 61)
        Me.txtPart_QTY_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPart_QTY_1.Name = "txtPart_QTY_1"
        Me.txtPart_QTY_1.Size = New System.Drawing.Size(62, 26)
        Me.txtPart_QTY_1.TabIndex = 0
        Me.txtPart_QTY_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pParts
        '
        Me.pParts.Controls.Add(Me.buttAdd_Part_Line)
        Me.pParts.Controls.Add(Me.Label4)
        Me.pParts.Controls.Add(Me.Label3)
        Me.pParts.Controls.Add(Me.Label2)
        Me.pParts.Controls.Add(Me.Label1)
        Me.pParts.Controls.Add(Me.txtPart_Total_1)
        Me.pParts.Controls.Add(Me.txtPart_Charge_Per_1)
        Me.pParts.Controls.Add(Me.txtPart_Description_1)
        Me.pParts.Controls.Add(Me.Label25)
        Me.pParts.Controls.Add(Me.txtPart_QTY_1)
        Me.pParts.Dock = System.Windows.Forms.DockStyle.Top
        Me.pParts.Location = New System.Drawing.Point(0, 0)
        Me.pParts.Name = "pParts"
        Me.pParts.Size = New System.Drawing.Size(542, 92)
        Me.pParts.TabIndex = 29
        '
        'buttAdd_Part_Line
        '
        Me.buttAdd_Part_Line.Enabled = False
        Me.buttAdd_Part_Line.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAdd_Part_Line.Location = New System.Drawing.Point(507, 28)
        Me.buttAdd_Part_Line.Name = "buttAdd_Part_Line"
        Me.buttAdd_Part_Line.Size = New System.Drawing.Size(40, 59)
        Me.buttAdd_Part_Line.TabIndex = 34
        Me.buttAdd_Part_Line.Text = "Add Line"
        Me.buttAdd_Part_Line.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(424, 41)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 20)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Total"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(306, 41)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 20)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Charge Per"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(140, 41)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Description"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(29, 41)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "QTY"
        '
        'txtPart_Total_1
        '
        Me.txtPart_Total_1.Location = New System.Drawing.Point(400, 61)
        Me.txtPart_Total_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPart_Total_1.Name = "txtPart_Total_1"
        Me.txtPart_Total_1.Size = New System.Drawing.Size(100, 26)
        Me.txtPart_Total_1.TabIndex = 4
        Me.txtPart_Total_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPart_Charge_Per_1
        '
        Me.txtPart_Charge_Per_1.Location = New System.Drawing.Point(301, 61)
        Me.txtPart_Charge_Per_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPart_Charge_Per_1.Name = "txtPart_Charge_Per_1"
        Me.txtPart_Charge_Per_1.Size = New System.Drawing.Size(100, 26)
        Me.txtPart_Charge_Per_1.TabIndex = 3
        Me.txtPart_Charge_Per_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPart_Description_1
        '
        Me.txtPart_Description_1.Location = New System.Drawing.Point(84, 61)
        Me.txtPart_Description_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPart_Description_1.Name = "txtPart_Description_1"
        Me.txtPart_Description_1.Size = New System.Drawing.Size(218, 26)
        Me.txtPart_Description_1.TabIndex = 2
        Me.txtPart_Description_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPart_GTotal
        '
        Me.txtPart_GTotal.Location = New System.Drawing.Point(400, 2)
        Me.txtPart_GTotal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPart_GTotal.Name = "txtPart_GTotal"
        Me.txtPart_GTotal.Size = New System.Drawing.Size(100, 26)
        Me.txtPart_GTotal.TabIndex = 32
        Me.txtPart_GTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPart_Total
        '
        Me.lblPart_Total.AutoSize = True
        Me.lblPart_Total.ForeColor = System.Drawing.Color.DimGray
        Me.lblPart_Total.Location = New System.Drawing.Point(317, 5)
        Me.lblPart_Total.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPart_Total.Name = "lblPart_Total"
        Me.lblPart_Total.Size = New System.Drawing.Size(85, 20)
        Me.lblPart_Total.TabIndex = 33
        Me.lblPart_Total.Text = "Parts Total"
        '
        'pLabor
        '
        Me.pLabor.Controls.Add(Me.buttAdd_Labor_Line)
        Me.pLabor.Controls.Add(Me.Label9)
        Me.pLabor.Controls.Add(Me.Label10)
        Me.pLabor.Controls.Add(Me.Label11)
        Me.pLabor.Controls.Add(Me.Label12)
        Me.pLabor.Controls.Add(Me.txtLabor_Total_1)
        Me.pLabor.Controls.Add(Me.txtLabor_Charge_Per_1)
        Me.pLabor.Controls.Add(Me.txtLabor_Description_1)
        Me.pLabor.Controls.Add(Me.txtLabor_QTY_1)
        Me.pLabor.Controls.Add(Me.Label6)
        Me.pLabor.Dock = System.Windows.Forms.DockStyle.Top
        Me.pLabor.Location = New System.Drawing.Point(0, 248)
        Me.pLabor.Name = "pLabor"
        Me.pLabor.Size = New System.Drawing.Size(542, 84)
        Me.pLabor.TabIndex = 30
        '
        'buttAdd_Labor_Line
        '
        Me.buttAdd_Labor_Line.Enabled = False
        Me.buttAdd_Labor_Line.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttAdd_Labor_Line.Location = New System.Drawing.Point(507, 21)
        Me.buttAdd_Labor_Line.Name = "buttAdd_Labor_Line"
        Me.buttAdd_Labor_Line.Size = New System.Drawing.Size(40, 59)
        Me.buttAdd_Labor_Line.TabIndex = 40
        Me.buttAdd_Labor_Line.Text = "Add Line"
        Me.buttAdd_Labor_Line.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(424, 34)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 20)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "Total"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(306, 34)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 20)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "Charge Per"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(140, 34)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 20)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "Description"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(29, 34)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 20)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "QTY"
        '
        'txtLabor_Total_1
        '
        Me.txtLabor_Total_1.Location = New System.Drawing.Point(400, 54)
        Me.txtLabor_Total_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLabor_Total_1.Name = "txtLabor_Total_1"
        Me.txtLabor_Total_1.Size = New System.Drawing.Size(100, 26)
        Me.txtLabor_Total_1.TabIndex = 35
        Me.txtLabor_Total_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLabor_Charge_Per_1
        '
        Me.txtLabor_Charge_Per_1.Location = New System.Drawing.Point(301, 54)
        Me.txtLabor_Charge_Per_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLabor_Charge_Per_1.Name = "txtLabor_Charge_Per_1"
        Me.txtLabor_Charge_Per_1.Size = New System.Drawing.Size(100, 26)
        Me.txtLabor_Charge_Per_1.TabIndex = 34
        Me.txtLabor_Charge_Per_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLabor_Description_1
        '
        Me.txtLabor_Description_1.Location = New System.Drawing.Point(84, 54)
        Me.txtLabor_Description_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLabor_Description_1.Name = "txtLabor_Description_1"
        Me.txtLabor_Description_1.Size = New System.Drawing.Size(218, 26)
        Me.txtLabor_Description_1.TabIndex = 33
        Me.txtLabor_Description_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLabor_QTY_1
        '
        Me.txtLabor_QTY_1.Location = New System.Drawing.Point(23, 54)
        Me.txtLabor_QTY_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLabor_QTY_1.Name = "txtLabor_QTY_1"
        Me.txtLabor_QTY_1.Size = New System.Drawing.Size(62, 26)
        Me.txtLabor_QTY_1.TabIndex = 32
        Me.txtLabor_QTY_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(20, 4)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 25)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Labor"
        '
        'pTax
        '
        Me.pTax.Controls.Add(Me.txtGrand_Total)
        Me.pTax.Controls.Add(Me.Label22)
        Me.pTax.Controls.Add(Me.txtTax_Rate)
        Me.pTax.Controls.Add(Me.cbTax_Labor)
        Me.pTax.Controls.Add(Me.cbTax_Parts)
        Me.pTax.Controls.Add(Me.Label21)
        Me.pTax.Controls.Add(Me.txtTax__Labor)
        Me.pTax.Controls.Add(Me.Label20)
        Me.pTax.Controls.Add(Me.txtTax__Parts)
        Me.pTax.Controls.Add(Me.Label19)
        Me.pTax.Controls.Add(Me.txtTax__GTotal)
        Me.pTax.Controls.Add(Me.cmbTax_Area)
        Me.pTax.Controls.Add(Me.Label7)
        Me.pTax.Controls.Add(Me.Label8)
        Me.pTax.Controls.Add(Me.Label14)
        Me.pTax.Dock = System.Windows.Forms.DockStyle.Top
        Me.pTax.Location = New System.Drawing.Point(0, 363)
        Me.pTax.Name = "pTax"
        Me.pTax.Size = New System.Drawing.Size(542, 191)
        Me.pTax.TabIndex = 31
        '
        'txtGrand_Total
        '
        Me.txtGrand_Total.Location = New System.Drawing.Point(400, 156)
        Me.txtGrand_Total.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtGrand_Total.Name = "txtGrand_Total"
        Me.txtGrand_Total.Size = New System.Drawing.Size(100, 26)
        Me.txtGrand_Total.TabIndex = 43
        Me.txtGrand_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.Location = New System.Drawing.Point(15, 112)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 20)
        Me.Label22.TabIndex = 42
        Me.Label22.Text = "Tax Rate"
        '
        'txtTax_Rate
        '
        Me.txtTax_Rate.Location = New System.Drawing.Point(88, 109)
        Me.txtTax_Rate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTax_Rate.Name = "txtTax_Rate"
        Me.txtTax_Rate.Size = New System.Drawing.Size(100, 26)
        Me.txtTax_Rate.TabIndex = 41
        Me.txtTax_Rate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbTax_Labor
        '
        Me.cbTax_Labor.AutoSize = True
        Me.cbTax_Labor.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbTax_Labor.Location = New System.Drawing.Point(195, 49)
        Me.cbTax_Labor.Name = "cbTax_Labor"
        Me.cbTax_Labor.Size = New System.Drawing.Size(98, 24)
        Me.cbTax_Labor.TabIndex = 40
        Me.cbTax_Labor.Text = "Tax Labor"
        Me.cbTax_Labor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbTax_Labor.UseVisualStyleBackColor = True
        '
        'cbTax_Parts
        '
        Me.cbTax_Parts.AutoSize = True
        Me.cbTax_Parts.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbTax_Parts.Location = New System.Drawing.Point(199, 24)
        Me.cbTax_Parts.Name = "cbTax_Parts"
        Me.cbTax_Parts.Size = New System.Drawing.Size(94, 24)
        Me.cbTax_Parts.TabIndex = 39
        Me.cbTax_Parts.Text = "Tax Parts"
        Me.cbTax_Parts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbTax_Parts.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.DimGray
        Me.Label21.Location = New System.Drawing.Point(321, 51)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(79, 20)
        Me.Label21.TabIndex = 38
        Me.Label21.Text = "Labor Tax"
        '
        'txtTax__Labor
        '
        Me.txtTax__Labor.Location = New System.Drawing.Point(400, 48)
        Me.txtTax__Labor.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTax__Labor.Name = "txtTax__Labor"
        Me.txtTax__Labor.ReadOnly = True
        Me.txtTax__Labor.Size = New System.Drawing.Size(100, 26)
        Me.txtTax__Labor.TabIndex = 37
        Me.txtTax__Labor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.DimGray
        Me.Label20.Location = New System.Drawing.Point(325, 26)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(75, 20)
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "Parts Tax"
        '
        'txtTax__Parts
        '
        Me.txtTax__Parts.Location = New System.Drawing.Point(400, 23)
        Me.txtTax__Parts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTax__Parts.Name = "txtTax__Parts"
        Me.txtTax__Parts.ReadOnly = True
        Me.txtTax__Parts.Size = New System.Drawing.Size(100, 26)
        Me.txtTax__Parts.TabIndex = 35
        Me.txtTax__Parts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(327, 75)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(73, 20)
        Me.Label19.TabIndex = 34
        Me.Label19.Text = "Tax Total"
        '
        'txtTax__GTotal
        '
        Me.txtTax__GTotal.Location = New System.Drawing.Point(400, 73)
        Me.txtTax__GTotal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTax__GTotal.Name = "txtTax__GTotal"
        Me.txtTax__GTotal.Size = New System.Drawing.Size(100, 26)
        Me.txtTax__GTotal.TabIndex = 33
        Me.txtTax__GTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbTax_Area
        '
        Me.cmbTax_Area.FormattingEnabled = True
        Me.cmbTax_Area.Location = New System.Drawing.Point(19, 57)
        Me.cmbTax_Area.Name = "cmbTax_Area"
        Me.cmbTax_Area.Size = New System.Drawing.Size(170, 28)
        Me.cmbTax_Area.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(23, 8)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 24)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Tax"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(292, 156)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 24)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Grand Total"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(16, 39)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 20)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Tax Area"
        '
        'pMisc
        '
        Me.pMisc.Controls.Add(Me.txtAgreement_Addition)
        Me.pMisc.Controls.Add(Me.Label23)
        Me.pMisc.Controls.Add(Me.txtWork_Performed)
        Me.pMisc.Controls.Add(Me.Label28)
        Me.pMisc.Dock = System.Windows.Forms.DockStyle.Top
        Me.pMisc.Location = New System.Drawing.Point(0, 554)
        Me.pMisc.Name = "pMisc"
        Me.pMisc.Size = New System.Drawing.Size(542, 252)
        Me.pMisc.TabIndex = 33
        '
        'txtAgreement_Addition
        '
        Me.txtAgreement_Addition.Location = New System.Drawing.Point(134, 173)
        Me.txtAgreement_Addition.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAgreement_Addition.Multiline = True
        Me.txtAgreement_Addition.Name = "txtAgreement_Addition"
        Me.txtAgreement_Addition.Size = New System.Drawing.Size(371, 62)
        Me.txtAgreement_Addition.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.DimGray
        Me.Label23.Location = New System.Drawing.Point(12, 173)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(124, 43)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Agreement Addition"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtPart_GTotal)
        Me.Panel1.Controls.Add(Me.lblPart_Total)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 92)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(542, 31)
        Me.Panel1.TabIndex = 34
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtLabor_GTotal)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 332)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(542, 31)
        Me.Panel2.TabIndex = 35
        '
        'txtLabor_GTotal
        '
        Me.txtLabor_GTotal.Location = New System.Drawing.Point(400, 2)
        Me.txtLabor_GTotal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLabor_GTotal.Name = "txtLabor_GTotal"
        Me.txtLabor_GTotal.Size = New System.Drawing.Size(100, 26)
        Me.txtLabor_GTotal.TabIndex = 32
        Me.txtLabor_GTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(310, 5)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 20)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Labor Total"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(460, 41)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 20)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "MFG"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(263, 41)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 20)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "CoG"
        '
        'pPart_Breakdown
        '
        Me.pPart_Breakdown.Controls.Add(Me.txtPD__MFG)
        Me.pPart_Breakdown.Controls.Add(Me.txtPD__SKU)
        Me.pPart_Breakdown.Controls.Add(Me.Label18)
        Me.pPart_Breakdown.Controls.Add(Me.txtPD__CoG)
        Me.pPart_Breakdown.Controls.Add(Me.Label17)
        Me.pPart_Breakdown.Controls.Add(Me.txtPD__Description)
        Me.pPart_Breakdown.Controls.Add(Me.Label16)
        Me.pPart_Breakdown.Controls.Add(Me.Label13)
        Me.pPart_Breakdown.Controls.Add(Me.Label15)
        Me.pPart_Breakdown.Dock = System.Windows.Forms.DockStyle.Top
        Me.pPart_Breakdown.Location = New System.Drawing.Point(0, 123)
        Me.pPart_Breakdown.Name = "pPart_Breakdown"
        Me.pPart_Breakdown.Size = New System.Drawing.Size(542, 125)
        Me.pPart_Breakdown.TabIndex = 36
        '
        'txtPD__MFG
        '
        Me.txtPD__MFG.Location = New System.Drawing.Point(426, 60)
        Me.txtPD__MFG.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPD__MFG.Name = "txtPD__MFG"
        Me.txtPD__MFG.Size = New System.Drawing.Size(121, 26)
        Me.txtPD__MFG.TabIndex = 40
        Me.txtPD__MFG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPD__SKU
        '
        Me.txtPD__SKU.Location = New System.Drawing.Point(333, 60)
        Me.txtPD__SKU.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPD__SKU.Name = "txtPD__SKU"
        Me.txtPD__SKU.Size = New System.Drawing.Size(94, 26)
        Me.txtPD__SKU.TabIndex = 39
        Me.txtPD__SKU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.DimGray
        Me.Label18.Location = New System.Drawing.Point(356, 41)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(42, 20)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "SKU"
        '
        'txtPD__CoG
        '
        Me.txtPD__CoG.Location = New System.Drawing.Point(240, 60)
        Me.txtPD__CoG.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPD__CoG.Name = "txtPD__CoG"
        Me.txtPD__CoG.Size = New System.Drawing.Size(94, 26)
        Me.txtPD__CoG.TabIndex = 37
        Me.txtPD__CoG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(79, 40)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 20)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "Description"
        '
        'txtPD__Description
        '
        Me.txtPD__Description.Location = New System.Drawing.Point(23, 60)
        Me.txtPD__Description.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPD__Description.Name = "txtPD__Description"
        Me.txtPD__Description.ReadOnly = True
        Me.txtPD__Description.Size = New System.Drawing.Size(218, 26)
        Me.txtPD__Description.TabIndex = 35
        Me.txtPD__Description.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Silver
        Me.Label16.Location = New System.Drawing.Point(18, 13)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(123, 25)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "Part Details"
        '
        'ucEI_LS_Invoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.Controls.Add(Me.pMisc)
        Me.Controls.Add(Me.pTax)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pLabor)
        Me.Controls.Add(Me.pPart_Breakdown)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pParts)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "ucEI_LS_Invoice"
        Me.Size = New System.Drawing.Size(542, 667)
        Me.pParts.ResumeLayout(False)
        Me.pParts.PerformLayout()
        Me.pLabor.ResumeLayout(False)
        Me.pLabor.PerformLayout()
        Me.pTax.ResumeLayout(False)
        Me.pTax.PerformLayout()
        Me.pMisc.ResumeLayout(False)
        Me.pMisc.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pPart_Breakdown.ResumeLayout(False)
        Me.pPart_Breakdown.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtWork_Performed As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtPart_QTY_1 As System.Windows.Forms.TextBox
    Friend WithEvents pParts As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPart_Total_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_Charge_Per_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_Description_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPart_GTotal As System.Windows.Forms.TextBox
    Friend WithEvents lblPart_Total As System.Windows.Forms.Label
    Friend WithEvents pLabor As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents pTax As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pMisc As System.Windows.Forms.Panel
    Friend WithEvents buttAdd_Part_Line As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtLabor_Total_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLabor_Charge_Per_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLabor_Description_1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLabor_QTY_1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtLabor_GTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents buttAdd_Labor_Line As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents pPart_Breakdown As System.Windows.Forms.Panel
    Friend WithEvents txtPD__MFG As System.Windows.Forms.TextBox
    Friend WithEvents txtPD__SKU As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPD__CoG As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtPD__Description As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtGrand_Total As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtTax_Rate As System.Windows.Forms.TextBox
    Friend WithEvents cbTax_Labor As System.Windows.Forms.CheckBox
    Friend WithEvents cbTax_Parts As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtTax__Labor As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtTax__Parts As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtTax__GTotal As System.Windows.Forms.TextBox
    Friend WithEvents cmbTax_Area As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtAgreement_Addition As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
End Class
End Namespace
