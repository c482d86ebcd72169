<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Discount_Promotions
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
        Dim JanusColorScheme1 As Janus.Windows.Common.JanusColorScheme = New Janus.Windows.Common.JanusColorScheme()
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.gxDP = New Janus.Windows.GridEX.GridEX()
        Me.VisualStyleManager1 = New Janus.Windows.Common.VisualStyleManager(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.gxLoc = New Janus.Windows.GridEX.GridEX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.gxService = New Janus.Windows.GridEX.GridEX()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTitle = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtDescription = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.lblExample = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAmount = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtDiscountCode = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.buttInsert = New Janus.Windows.EditControls.UIButton()
        Me.buttUpdate = New Janus.Windows.EditControls.UIButton()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.gxLoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxService, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'gxDP
        '
        Me.gxDP.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxDP.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxDP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxDP.GroupByBoxVisible = False
        Me.gxDP.Location = New System.Drawing.Point(0, 0)
        Me.gxDP.Name = "gxDP"
        Me.gxDP.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Black
        Me.gxDP.Size = New System.Drawing.Size(320, 511)
        Me.gxDP.TabIndex = 0
        Me.gxDP.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        Me.gxDP.VisualStyleManager = Me.VisualStyleManager1
        '
        'VisualStyleManager1
        '
        JanusColorScheme1.HighlightTextColor = System.Drawing.SystemColors.HighlightText
        JanusColorScheme1.Name = "Scheme0"
        JanusColorScheme1.Office2007ColorScheme = Janus.Windows.Common.Office2007ColorScheme.Black
        JanusColorScheme1.Office2007CustomColor = System.Drawing.Color.Empty
        JanusColorScheme1.VisualStyle = Janus.Windows.Common.VisualStyle.Office2010
        Me.VisualStyleManager1.ColorSchemes.Add(JanusColorScheme1)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gxDP)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttInsert)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttUpdate)
        Me.SplitContainer1.Size = New System.Drawing.Size(560, 511)
        Me.SplitContainer1.SplitterDistance = 320
        Me.SplitContainer1.TabIndex = 1
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 344)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.gxLoc)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label5)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.gxService)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer2.Size = New System.Drawing.Size(236, 167)
        Me.SplitContainer2.SplitterDistance = 113
        Me.SplitContainer2.TabIndex = 1
        '
        'gxLoc
        '
        Me.gxLoc.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxLoc.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxLoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxLoc.GroupByBoxVisible = False
        Me.gxLoc.Location = New System.Drawing.Point(0, 44)
        Me.gxLoc.Name = "gxLoc"
        Me.gxLoc.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Black
        Me.gxLoc.Size = New System.Drawing.Size(113, 123)
        Me.gxLoc.TabIndex = 9
        Me.gxLoc.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        Me.gxLoc.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 44)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Limit to only the following locations." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*Leave blank for all*"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gxService
        '
        Me.gxService.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxService.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxService.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxService.GroupByBoxVisible = False
        Me.gxService.Location = New System.Drawing.Point(0, 44)
        Me.gxService.Name = "gxService"
        Me.gxService.Office2007ColorScheme = Janus.Windows.GridEX.Office2007ColorScheme.Black
        Me.gxService.Size = New System.Drawing.Size(119, 123)
        Me.gxService.TabIndex = 10
        Me.gxService.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        Me.gxService.VisualStyleManager = Me.VisualStyleManager1
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 44)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Select Services" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "*Leave blank for all*"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtTitle)
        Me.Panel1.Controls.Add(Me.txtDescription)
        Me.Panel1.Controls.Add(Me.lblExample)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtAmount)
        Me.Panel1.Controls.Add(Me.txtDiscountCode)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 58)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(236, 286)
        Me.Panel1.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Discount Code"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(11, 58)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(216, 20)
        Me.txtTitle.TabIndex = 2
        Me.txtTitle.VisualStyleManager = Me.VisualStyleManager1
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(11, 96)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(216, 121)
        Me.txtDescription.TabIndex = 2
        Me.txtDescription.VisualStyleManager = Me.VisualStyleManager1
        '
        'lblExample
        '
        Me.lblExample.Location = New System.Drawing.Point(79, 220)
        Me.lblExample.Name = "lblExample"
        Me.lblExample.Size = New System.Drawing.Size(148, 59)
        Me.lblExample.TabIndex = 8
        Me.lblExample.Text = "Enter a whole amount or percent"
        Me.lblExample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Title"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(14, 230)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 29)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Amount Discounted"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Description"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(11, 259)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(67, 20)
        Me.txtAmount.TabIndex = 6
        Me.txtAmount.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtAmount.VisualStyleManager = Me.VisualStyleManager1
        '
        'txtDiscountCode
        '
        Me.txtDiscountCode.Location = New System.Drawing.Point(11, 22)
        Me.txtDiscountCode.Name = "txtDiscountCode"
        Me.txtDiscountCode.Size = New System.Drawing.Size(216, 20)
        Me.txtDiscountCode.TabIndex = 4
        Me.txtDiscountCode.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttInsert
        '
        Me.buttInsert.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttInsert.HighlightActiveButton = False
        Me.buttInsert.Location = New System.Drawing.Point(0, 29)
        Me.buttInsert.Name = "buttInsert"
        Me.buttInsert.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.buttInsert.Size = New System.Drawing.Size(236, 29)
        Me.buttInsert.TabIndex = 1
        Me.buttInsert.Text = "Add New"
        Me.buttInsert.VisualStyleManager = Me.VisualStyleManager1
        '
        'buttUpdate
        '
        Me.buttUpdate.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttUpdate.Enabled = False
        Me.buttUpdate.HighlightActiveButton = False
        Me.buttUpdate.Location = New System.Drawing.Point(0, 0)
        Me.buttUpdate.Name = "buttUpdate"
        Me.buttUpdate.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.buttUpdate.Size = New System.Drawing.Size(236, 29)
        Me.buttUpdate.TabIndex = 0
        Me.buttUpdate.Text = "Update"
        Me.buttUpdate.VisualStyleManager = Me.VisualStyleManager1
        '
        'frm_Discount_Promotions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 511)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Discount_Promotions"
        Me.Text = "Discount Promotions"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxDP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.gxLoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxService, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents gxDP As Janus.Windows.GridEX.GridEX
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents buttInsert As Janus.Windows.EditControls.UIButton
    Friend WithEvents buttUpdate As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAmount As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDiscountCode As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents lblExample As System.Windows.Forms.Label
    Friend WithEvents gxLoc As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents gxService As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
