Namespace PRIRELOR.Reports.Designer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport_Edit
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
        Me.addBttn = New System.Windows.Forms.Button()
        Me.gxCol_Details = New Janus.Windows.GridEX.GridEX()
        Me.rangeComboBox = New System.Windows.Forms.ComboBox()
        Me.gxPreview = New Janus.Windows.GridEX.GridEX()
        Me.buttSetGroupBy = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gxSources = New Janus.Windows.GridEX.GridEX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gxLinks = New Janus.Windows.GridEX.GridEX()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.buttAddLink = New System.Windows.Forms.Button()
        Me.buttAddCondition = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gxConditions = New Janus.Windows.GridEX.GridEX()
        Me.buttRunReport = New System.Windows.Forms.Button()
        Me.buttRunReport_Options = New System.Windows.Forms.Button()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.buttPublish = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblDescription = New System.Windows.Forms.Label()
        CType(Me.gxCol_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.gxSources, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxConditions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'addBttn
        '
        Me.addBttn.Location = New System.Drawing.Point(1155, 110)
        Me.addBttn.Name = "addBttn"
        Me.addBttn.Size = New System.Drawing.Size(107, 23)
        Me.addBttn.TabIndex = 3
        Me.addBttn.Text = "Add Column"
        Me.addBttn.UseVisualStyleBackColor = True
        '
        'gxCol_Details
        '
        Me.gxCol_Details.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxCol_Details.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxCol_Details.GroupByBoxVisible = False
        Me.gxCol_Details.Location = New System.Drawing.Point(2, 28)
        Me.gxCol_Details.Name = "gxCol_Details"
        Me.gxCol_Details.Size = New System.Drawing.Size(353, 428)
        Me.gxCol_Details.TabIndex = 5
        '
        'rangeComboBox
        '
        Me.rangeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.rangeComboBox.FormattingEnabled = True
        Me.rangeComboBox.Location = New System.Drawing.Point(185, 45)
        Me.rangeComboBox.Name = "rangeComboBox"
        Me.rangeComboBox.Size = New System.Drawing.Size(127, 21)
        Me.rangeComboBox.TabIndex = 8
        '
        'gxPreview
        '
        Me.gxPreview.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxPreview.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxPreview.GroupByBoxVisible = False
        Me.gxPreview.Location = New System.Drawing.Point(400, 155)
        Me.gxPreview.Name = "gxPreview"
        Me.gxPreview.Size = New System.Drawing.Size(862, 460)
        Me.gxPreview.TabIndex = 20
        '
        'buttSetGroupBy
        '
        Me.buttSetGroupBy.Location = New System.Drawing.Point(269, 4)
        Me.buttSetGroupBy.Name = "buttSetGroupBy"
        Me.buttSetGroupBy.Size = New System.Drawing.Size(86, 23)
        Me.buttSetGroupBy.TabIndex = 21
        Me.buttSetGroupBy.Text = "Set Group By"
        Me.buttSetGroupBy.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1291, 24)
        Me.MenuStrip1.TabIndex = 22
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Enabled = False
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.SaveToolStripMenuItem.Text = "Save"
        Me.SaveToolStripMenuItem.Visible = False
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem, Me.ImportToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.ImportToolStripMenuItem.Text = "Import"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(13, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 23)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Data Tables Included"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gxSources
        '
        Me.gxSources.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxSources.GroupByBoxVisible = False
        Me.gxSources.Location = New System.Drawing.Point(12, 45)
        Me.gxSources.Name = "gxSources"
        Me.gxSources.Size = New System.Drawing.Size(148, 82)
        Me.gxSources.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(6, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 23)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Column Details"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(187, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 23)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Totals Frequency"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(190, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 58)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Report will total all columns based on this frequency."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(402, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 23)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Report"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gxLinks
        '
        Me.gxLinks.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxLinks.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxLinks.GroupByBoxVisible = False
        Me.gxLinks.Location = New System.Drawing.Point(2, 28)
        Me.gxLinks.Name = "gxLinks"
        Me.gxLinks.Size = New System.Drawing.Size(353, 428)
        Me.gxLinks.TabIndex = 34
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(4, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 23)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Links"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttAddLink
        '
        Me.buttAddLink.Location = New System.Drawing.Point(269, 4)
        Me.buttAddLink.Name = "buttAddLink"
        Me.buttAddLink.Size = New System.Drawing.Size(86, 23)
        Me.buttAddLink.TabIndex = 36
        Me.buttAddLink.Text = "Add Link"
        Me.buttAddLink.UseVisualStyleBackColor = True
        '
        'buttAddCondition
        '
        Me.buttAddCondition.Location = New System.Drawing.Point(269, 4)
        Me.buttAddCondition.Name = "buttAddCondition"
        Me.buttAddCondition.Size = New System.Drawing.Size(86, 23)
        Me.buttAddCondition.TabIndex = 39
        Me.buttAddCondition.Text = "Edit Conditions"
        Me.buttAddCondition.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(4, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 23)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Report Conditions"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gxConditions
        '
        Me.gxConditions.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxConditions.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxConditions.GroupByBoxVisible = False
        Me.gxConditions.Location = New System.Drawing.Point(2, 28)
        Me.gxConditions.Name = "gxConditions"
        Me.gxConditions.Size = New System.Drawing.Size(353, 428)
        Me.gxConditions.TabIndex = 37
        '
        'buttRunReport
        '
        Me.buttRunReport.Location = New System.Drawing.Point(1155, 132)
        Me.buttRunReport.Name = "buttRunReport"
        Me.buttRunReport.Size = New System.Drawing.Size(86, 23)
        Me.buttRunReport.TabIndex = 40
        Me.buttRunReport.Text = "Run Report"
        Me.buttRunReport.UseVisualStyleBackColor = True
        '
        'buttRunReport_Options
        '
        Me.buttRunReport_Options.Location = New System.Drawing.Point(1238, 132)
        Me.buttRunReport_Options.Name = "buttRunReport_Options"
        Me.buttRunReport_Options.Size = New System.Drawing.Size(24, 23)
        Me.buttRunReport_Options.TabIndex = 41
        Me.buttRunReport_Options.Text = "..."
        Me.buttRunReport_Options.UseVisualStyleBackColor = True
        '
        'cmbType
        '
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {"Dispatched", "Completed", "Pay Period"})
        Me.cmbType.Location = New System.Drawing.Point(329, 45)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(127, 21)
        Me.cmbType.TabIndex = 43
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(333, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 23)
        Me.Label7.TabIndex = 44
        Me.Label7.Text = "Date Type"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(329, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(127, 58)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Statistical reports are normally Dispatched and Financial/Payroll are Pay Period " & _
    "or Completed"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(16, 133)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(369, 486)
        Me.TabControl1.TabIndex = 46
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.gxCol_Details)
        Me.TabPage1.Controls.Add(Me.buttSetGroupBy)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(361, 460)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Columns"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.gxLinks)
        Me.TabPage2.Controls.Add(Me.buttAddLink)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(361, 460)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Links"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.buttAddCondition)
        Me.TabPage3.Controls.Add(Me.gxConditions)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(361, 460)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Conditions"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'buttPublish
        '
        Me.buttPublish.Location = New System.Drawing.Point(890, 37)
        Me.buttPublish.Name = "buttPublish"
        Me.buttPublish.Size = New System.Drawing.Size(114, 82)
        Me.buttPublish.TabIndex = 47
        Me.buttPublish.Text = "Publish Report"
        Me.buttPublish.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.DimGray
        Me.Label10.Location = New System.Drawing.Point(474, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 23)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "Title"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(473, 45)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(213, 20)
        Me.txtTitle.TabIndex = 49
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(473, 69)
        Me.txtDescription.MaxLength = 500
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(326, 55)
        Me.txtDescription.TabIndex = 50
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.DimGray
        Me.Label11.Location = New System.Drawing.Point(688, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 23)
        Me.Label11.TabIndex = 51
        Me.Label11.Text = "Description"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblDescription
        '
        Me.lblDescription.ForeColor = System.Drawing.Color.DimGray
        Me.lblDescription.Location = New System.Drawing.Point(687, 124)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(110, 23)
        Me.lblDescription.TabIndex = 52
        Me.lblDescription.Text = "0 / 500"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmReport_Edit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1291, 623)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.buttPublish)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmbType)
        Me.Controls.Add(Me.buttRunReport_Options)
        Me.Controls.Add(Me.buttRunReport)
        Me.Controls.Add(Me.rangeComboBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.gxSources)
        Me.Controls.Add(Me.gxPreview)
        Me.Controls.Add(Me.addBttn)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblDescription)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmReport_Edit"
        Me.Text = "frmReport_Edit"
        CType(Me.gxCol_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.gxSources, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxLinks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxConditions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents addBttn As Button
    Friend WithEvents gxCol_Details As Janus.Windows.GridEX.GridEX
    Friend WithEvents rangeComboBox As ComboBox
    Friend WithEvents gxPreview As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttSetGroupBy As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label1 As Label
    Friend WithEvents gxSources As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents gxLinks As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label8 As Label
    Friend WithEvents buttAddLink As Button
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ImportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents buttAddCondition As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents gxConditions As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttRunReport As Button
    Friend WithEvents buttRunReport_Options As Button
    Friend WithEvents cmbType As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents buttPublish As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents txtTitle As TextBox
    Friend WithEvents txtDescription As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents lblDescription As Label
End Class
End Namespace
