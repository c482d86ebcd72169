<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Sybevia_Sync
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpSettings = New System.Windows.Forms.TabPage()
        Me.cbDisable_Filter_Change = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cbFullScanOnFails = New System.Windows.Forms.CheckBox()
        Me.cbEnable_Taxes = New System.Windows.Forms.CheckBox()
        Me.lvMultiLoc = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cbMultiLoc = New System.Windows.Forms.CheckBox()
        Me.txtMileage_Amt = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.llSybevia = New System.Windows.Forms.LinkLabel()
        Me.buttStart = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtInvalid_Locations = New System.Windows.Forms.TextBox()
        Me.lblFigure_Mention = New System.Windows.Forms.Label()
        Me.rbMileage__Figure = New System.Windows.Forms.RadioButton()
        Me.rbMileage_Ignore = New System.Windows.Forms.RadioButton()
        Me.rbMileage__Random = New System.Windows.Forms.RadioButton()
        Me.rbMileage__Custom = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPW = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbApplyTaxes__Back_Out = New System.Windows.Forms.RadioButton()
        Me.rbApplyTaxes__Apply_On_Top = New System.Windows.Forms.RadioButton()
        Me.TabControl1.SuspendLayout()
        Me.tpSettings.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpSettings)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(405, 707)
        Me.TabControl1.TabIndex = 0
        '
        'tpSettings
        '
        Me.tpSettings.Controls.Add(Me.cbDisable_Filter_Change)
        Me.tpSettings.Controls.Add(Me.Label6)
        Me.tpSettings.Controls.Add(Me.cbFullScanOnFails)
        Me.tpSettings.Controls.Add(Me.cbEnable_Taxes)
        Me.tpSettings.Controls.Add(Me.lvMultiLoc)
        Me.tpSettings.Controls.Add(Me.cbMultiLoc)
        Me.tpSettings.Controls.Add(Me.txtMileage_Amt)
        Me.tpSettings.Controls.Add(Me.Label5)
        Me.tpSettings.Controls.Add(Me.Label4)
        Me.tpSettings.Controls.Add(Me.llSybevia)
        Me.tpSettings.Controls.Add(Me.buttStart)
        Me.tpSettings.Controls.Add(Me.Label3)
        Me.tpSettings.Controls.Add(Me.Panel1)
        Me.tpSettings.Controls.Add(Me.Label2)
        Me.tpSettings.Controls.Add(Me.txtPW)
        Me.tpSettings.Controls.Add(Me.Label1)
        Me.tpSettings.Controls.Add(Me.txtUsername)
        Me.tpSettings.Controls.Add(Me.Panel2)
        Me.tpSettings.Location = New System.Drawing.Point(4, 22)
        Me.tpSettings.Name = "tpSettings"
        Me.tpSettings.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tpSettings.Size = New System.Drawing.Size(397, 681)
        Me.tpSettings.TabIndex = 0
        Me.tpSettings.Text = "Settings"
        Me.tpSettings.UseVisualStyleBackColor = True
        '
        'cbDisable_Filter_Change
        '
        Me.cbDisable_Filter_Change.AutoSize = True
        Me.cbDisable_Filter_Change.Location = New System.Drawing.Point(17, 608)
        Me.cbDisable_Filter_Change.Name = "cbDisable_Filter_Change"
        Me.cbDisable_Filter_Change.Size = New System.Drawing.Size(294, 17)
        Me.cbDisable_Filter_Change.TabIndex = 67
        Me.cbDisable_Filter_Change.Text = "Use ""No Payments"" instead of ""Not Paid/Not Fully Paid"""
        Me.cbDisable_Filter_Change.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 553)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(221, 13)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "Your Account List Rules -> Payment Amounts"
        '
        'cbFullScanOnFails
        '
        Me.cbFullScanOnFails.AutoSize = True
        Me.cbFullScanOnFails.Location = New System.Drawing.Point(187, 257)
        Me.cbFullScanOnFails.Name = "cbFullScanOnFails"
        Me.cbFullScanOnFails.Size = New System.Drawing.Size(193, 17)
        Me.cbFullScanOnFails.TabIndex = 62
        Me.cbFullScanOnFails.Text = "Rescan all Logins on failed lookups"
        Me.cbFullScanOnFails.UseVisualStyleBackColor = True
        '
        'cbEnable_Taxes
        '
        Me.cbEnable_Taxes.AutoSize = True
        Me.cbEnable_Taxes.Location = New System.Drawing.Point(17, 531)
        Me.cbEnable_Taxes.Name = "cbEnable_Taxes"
        Me.cbEnable_Taxes.Size = New System.Drawing.Size(135, 17)
        Me.cbEnable_Taxes.TabIndex = 61
        Me.cbEnable_Taxes.Text = "Apply Taxes to All Calls"
        Me.cbEnable_Taxes.UseVisualStyleBackColor = True
        '
        'lvMultiLoc
        '
        Me.lvMultiLoc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvMultiLoc.Enabled = False
        Me.lvMultiLoc.FullRowSelect = True
        Me.lvMultiLoc.GridLines = True
        Me.lvMultiLoc.HideSelection = False
        Me.lvMultiLoc.Location = New System.Drawing.Point(17, 132)
        Me.lvMultiLoc.Name = "lvMultiLoc"
        Me.lvMultiLoc.Size = New System.Drawing.Size(353, 119)
        Me.lvMultiLoc.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvMultiLoc.TabIndex = 58
        Me.lvMultiLoc.UseCompatibleStateImageBehavior = False
        Me.lvMultiLoc.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Location"
        Me.ColumnHeader1.Width = 245
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Is Setup"
        Me.ColumnHeader2.Width = 61
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Loc ID"
        Me.ColumnHeader3.Width = 0
        '
        'cbMultiLoc
        '
        Me.cbMultiLoc.AutoSize = True
        Me.cbMultiLoc.Location = New System.Drawing.Point(17, 114)
        Me.cbMultiLoc.Name = "cbMultiLoc"
        Me.cbMultiLoc.Size = New System.Drawing.Size(176, 17)
        Me.cbMultiLoc.TabIndex = 60
        Me.cbMultiLoc.Text = "Enable Multiple Location Logins"
        Me.cbMultiLoc.UseVisualStyleBackColor = True
        '
        'txtMileage_Amt
        '
        Me.txtMileage_Amt.Location = New System.Drawing.Point(18, 290)
        Me.txtMileage_Amt.Name = "txtMileage_Amt"
        Me.txtMileage_Amt.Size = New System.Drawing.Size(76, 20)
        Me.txtMileage_Amt.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 278)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Average Miles"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(183, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(183, 53)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "This will require your Sybevia Username and Password.  You can verify those from Ag" & _
    "ero's main page."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'llSybevia
        '
        Me.llSybevia.AutoSize = True
        Me.llSybevia.Location = New System.Drawing.Point(213, 96)
        Me.llSybevia.Name = "llSybevia"
        Me.llSybevia.Size = New System.Drawing.Size(119, 13)
        Me.llSybevia.TabIndex = 53
        Me.llSybevia.TabStop = True
        Me.llSybevia.Text = "www.agerosupport.com"
        '
        'buttStart
        '
        Me.buttStart.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.buttStart.Location = New System.Drawing.Point(152, 629)
        Me.buttStart.Name = "buttStart"
        Me.buttStart.Size = New System.Drawing.Size(106, 44)
        Me.buttStart.TabIndex = 5
        Me.buttStart.Text = "Close"
        Me.buttStart.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 322)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "If no Mileage was entered on a job"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtInvalid_Locations)
        Me.Panel1.Controls.Add(Me.lblFigure_Mention)
        Me.Panel1.Controls.Add(Me.rbMileage__Figure)
        Me.Panel1.Controls.Add(Me.rbMileage_Ignore)
        Me.Panel1.Controls.Add(Me.rbMileage__Random)
        Me.Panel1.Controls.Add(Me.rbMileage__Custom)
        Me.Panel1.Location = New System.Drawing.Point(9, 338)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(358, 184)
        Me.Panel1.TabIndex = 7
        '
        'txtInvalid_Locations
        '
        Me.txtInvalid_Locations.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtInvalid_Locations.ForeColor = System.Drawing.Color.Maroon
        Me.txtInvalid_Locations.Location = New System.Drawing.Point(178, 61)
        Me.txtInvalid_Locations.Multiline = True
        Me.txtInvalid_Locations.Name = "txtInvalid_Locations"
        Me.txtInvalid_Locations.Size = New System.Drawing.Size(168, 120)
        Me.txtInvalid_Locations.TabIndex = 56
        '
        'lblFigure_Mention
        '
        Me.lblFigure_Mention.ForeColor = System.Drawing.Color.Maroon
        Me.lblFigure_Mention.Location = New System.Drawing.Point(173, 4)
        Me.lblFigure_Mention.Name = "lblFigure_Mention"
        Me.lblFigure_Mention.Size = New System.Drawing.Size(183, 58)
        Me.lblFigure_Mention.TabIndex = 55
        Me.lblFigure_Mention.Text = "**Figure Mileage requires a city center to be setup on the map.  The following Lo" & _
    "cation(s) maps are not setup and will not work."
        Me.lblFigure_Mention.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbMileage__Figure
        '
        Me.rbMileage__Figure.Location = New System.Drawing.Point(14, 32)
        Me.rbMileage__Figure.Name = "rbMileage__Figure"
        Me.rbMileage__Figure.Size = New System.Drawing.Size(135, 36)
        Me.rbMileage__Figure.TabIndex = 10
        Me.rbMileage__Figure.Text = "Figure Mileage based on Map**"
        Me.rbMileage__Figure.UseVisualStyleBackColor = True
        '
        'rbMileage_Ignore
        '
        Me.rbMileage_Ignore.Enabled = False
        Me.rbMileage_Ignore.Location = New System.Drawing.Point(14, 74)
        Me.rbMileage_Ignore.Name = "rbMileage_Ignore"
        Me.rbMileage_Ignore.Size = New System.Drawing.Size(135, 25)
        Me.rbMileage_Ignore.TabIndex = 9
        Me.rbMileage_Ignore.Text = "Don't Sync"
        Me.rbMileage_Ignore.UseVisualStyleBackColor = True
        '
        'rbMileage__Random
        '
        Me.rbMileage__Random.Location = New System.Drawing.Point(11, 134)
        Me.rbMileage__Random.Name = "rbMileage__Random"
        Me.rbMileage__Random.Size = New System.Drawing.Size(135, 36)
        Me.rbMileage__Random.TabIndex = 7
        Me.rbMileage__Random.Text = "Use a random number between 3 and 15"
        Me.rbMileage__Random.UseVisualStyleBackColor = True
        Me.rbMileage__Random.Visible = False
        '
        'rbMileage__Custom
        '
        Me.rbMileage__Custom.AutoSize = True
        Me.rbMileage__Custom.Location = New System.Drawing.Point(14, 12)
        Me.rbMileage__Custom.Name = "rbMileage__Custom"
        Me.rbMileage__Custom.Size = New System.Drawing.Size(114, 17)
        Me.rbMileage__Custom.TabIndex = 6
        Me.rbMileage__Custom.Text = "Use Average Miles"
        Me.rbMileage__Custom.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Password"
        '
        'txtPW
        '
        Me.txtPW.Location = New System.Drawing.Point(17, 83)
        Me.txtPW.Name = "txtPW"
        Me.txtPW.Size = New System.Drawing.Size(141, 20)
        Me.txtPW.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Username"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(17, 43)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(141, 20)
        Me.txtUsername.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbApplyTaxes__Back_Out)
        Me.Panel2.Controls.Add(Me.rbApplyTaxes__Apply_On_Top)
        Me.Panel2.Location = New System.Drawing.Point(27, 565)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(289, 40)
        Me.Panel2.TabIndex = 66
        '
        'rbApplyTaxes__Back_Out
        '
        Me.rbApplyTaxes__Back_Out.AutoSize = True
        Me.rbApplyTaxes__Back_Out.Location = New System.Drawing.Point(3, 3)
        Me.rbApplyTaxes__Back_Out.Name = "rbApplyTaxes__Back_Out"
        Me.rbApplyTaxes__Back_Out.Size = New System.Drawing.Size(125, 17)
        Me.rbApplyTaxes__Back_Out.TabIndex = 63
        Me.rbApplyTaxes__Back_Out.TabStop = True
        Me.rbApplyTaxes__Back_Out.Text = "Include taxes already"
        Me.rbApplyTaxes__Back_Out.UseVisualStyleBackColor = True
        '
        'rbApplyTaxes__Apply_On_Top
        '
        Me.rbApplyTaxes__Apply_On_Top.AutoSize = True
        Me.rbApplyTaxes__Apply_On_Top.Location = New System.Drawing.Point(3, 18)
        Me.rbApplyTaxes__Apply_On_Top.Name = "rbApplyTaxes__Apply_On_Top"
        Me.rbApplyTaxes__Apply_On_Top.Size = New System.Drawing.Size(265, 17)
        Me.rbApplyTaxes__Apply_On_Top.TabIndex = 64
        Me.rbApplyTaxes__Apply_On_Top.TabStop = True
        Me.rbApplyTaxes__Apply_On_Top.Text = "Do not include taxes and you want them caculated"
        Me.rbApplyTaxes__Apply_On_Top.UseVisualStyleBackColor = True
        '
        'frm_Sybevia_Sync
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(405, 707)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frm_Sybevia_Sync"
        Me.Text = "Sybevia Sync"
        Me.TabControl1.ResumeLayout(False)
        Me.tpSettings.ResumeLayout(False)
        Me.tpSettings.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpSettings As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPW As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUsername As System.Windows.Forms.TextBox
    Friend WithEvents buttStart As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtMileage_Amt As System.Windows.Forms.TextBox
    Friend WithEvents rbMileage__Random As System.Windows.Forms.RadioButton
    Friend WithEvents rbMileage__Custom As System.Windows.Forms.RadioButton
    Friend WithEvents rbMileage_Ignore As System.Windows.Forms.RadioButton
    Friend WithEvents llSybevia As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rbMileage__Figure As System.Windows.Forms.RadioButton
    Friend WithEvents txtInvalid_Locations As System.Windows.Forms.TextBox
    Friend WithEvents lblFigure_Mention As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lvMultiLoc As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbMultiLoc As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbEnable_Taxes As System.Windows.Forms.CheckBox
    Friend WithEvents cbFullScanOnFails As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rbApplyTaxes__Apply_On_Top As System.Windows.Forms.RadioButton
    Friend WithEvents rbApplyTaxes__Back_Out As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cbDisable_Filter_Change As System.Windows.Forms.CheckBox
End Class
