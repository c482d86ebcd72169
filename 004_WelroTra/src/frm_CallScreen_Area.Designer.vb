<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CallScreen_Area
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
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents buttClose As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpBB As System.Windows.Forms.TabPage
    Friend WithEvents tplsBB As System.Windows.Forms.TabPage
    Friend WithEvents txtLSText As System.Windows.Forms.TextBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtImportInfo As System.Windows.Forms.TextBox
    Friend WithEvents wbRoadside As System.Windows.Forms.WebBrowser
    Friend WithEvents wbLS As System.Windows.Forms.WebBrowser
    Friend WithEvents wbII As System.Windows.Forms.WebBrowser
    Friend WithEvents txtText As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtText = New System.Windows.Forms.TextBox()
        Me.buttClose = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpBB = New System.Windows.Forms.TabPage()
        Me.wbRoadside = New System.Windows.Forms.WebBrowser()
        Me.tplsBB = New System.Windows.Forms.TabPage()
        Me.wbLS = New System.Windows.Forms.WebBrowser()
        Me.txtLSText = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.wbII = New System.Windows.Forms.WebBrowser()
        Me.txtImportInfo = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.tpBB.SuspendLayout()
        Me.tplsBB.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(625, 32)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtText
        '
        Me.txtText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtText.HideSelection = False
        Me.txtText.Location = New System.Drawing.Point(3, 3)
        Me.txtText.Multiline = True
        Me.txtText.Name = "txtText"
        Me.txtText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtText.Size = New System.Drawing.Size(611, 287)
        Me.txtText.TabIndex = 1
        '
        'buttClose
        '
        Me.buttClose.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.buttClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttClose.Location = New System.Drawing.Point(0, 351)
        Me.buttClose.Name = "buttClose"
        Me.buttClose.Size = New System.Drawing.Size(625, 33)
        Me.buttClose.TabIndex = 2
        Me.buttClose.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(592, 149)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(10, 10)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.tpBB)
        Me.TabControl1.Controls.Add(Me.tplsBB)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 32)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(625, 319)
        Me.TabControl1.TabIndex = 3
        '
        'tpBB
        '
        Me.tpBB.Controls.Add(Me.wbRoadside)
        Me.tpBB.Controls.Add(Me.txtText)
        Me.tpBB.Location = New System.Drawing.Point(4, 4)
        Me.tpBB.Name = "tpBB"
        Me.tpBB.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBB.Size = New System.Drawing.Size(617, 293)
        Me.tpBB.TabIndex = 0
        Me.tpBB.Text = "CDU, JS, Gas, Tire, Etc ..."
        Me.tpBB.UseVisualStyleBackColor = True
        '
        'wbRoadside
        '
        Me.wbRoadside.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbRoadside.Location = New System.Drawing.Point(3, 3)
        Me.wbRoadside.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbRoadside.Name = "wbRoadside"
        Me.wbRoadside.Size = New System.Drawing.Size(611, 287)
        Me.wbRoadside.TabIndex = 2
        '
        'tplsBB
        '
        Me.tplsBB.Controls.Add(Me.wbLS)
        Me.tplsBB.Controls.Add(Me.txtLSText)
        Me.tplsBB.Location = New System.Drawing.Point(4, 4)
        Me.tplsBB.Name = "tplsBB"
        Me.tplsBB.Padding = New System.Windows.Forms.Padding(3)
        Me.tplsBB.Size = New System.Drawing.Size(457, 227)
        Me.tplsBB.TabIndex = 1
        Me.tplsBB.Text = "Locksmith Board"
        Me.tplsBB.UseVisualStyleBackColor = True
        '
        'wbLS
        '
        Me.wbLS.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbLS.Location = New System.Drawing.Point(3, 3)
        Me.wbLS.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbLS.Name = "wbLS"
        Me.wbLS.Size = New System.Drawing.Size(451, 221)
        Me.wbLS.TabIndex = 5
        '
        'txtLSText
        '
        Me.txtLSText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLSText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSText.HideSelection = False
        Me.txtLSText.Location = New System.Drawing.Point(3, 3)
        Me.txtLSText.Multiline = True
        Me.txtLSText.Name = "txtLSText"
        Me.txtLSText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLSText.Size = New System.Drawing.Size(451, 221)
        Me.txtLSText.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.wbII)
        Me.TabPage1.Controls.Add(Me.txtImportInfo)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(457, 227)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Important Information"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'wbII
        '
        Me.wbII.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbII.Location = New System.Drawing.Point(3, 3)
        Me.wbII.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbII.Name = "wbII"
        Me.wbII.Size = New System.Drawing.Size(451, 221)
        Me.wbII.TabIndex = 6
        '
        'txtImportInfo
        '
        Me.txtImportInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportInfo.HideSelection = False
        Me.txtImportInfo.Location = New System.Drawing.Point(3, 3)
        Me.txtImportInfo.Multiline = True
        Me.txtImportInfo.Name = "txtImportInfo"
        Me.txtImportInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtImportInfo.Size = New System.Drawing.Size(451, 221)
        Me.txtImportInfo.TabIndex = 5
        '
        'frm_CallScreen_Area
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(625, 384)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.buttClose)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblTitle)
        Me.Location = New System.Drawing.Point(500, 80)
        Me.Name = "frm_CallScreen_Area"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Dispatch Bulletin Board"
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.tpBB.ResumeLayout(False)
        Me.tpBB.PerformLayout()
        Me.tplsBB.ResumeLayout(False)
        Me.tplsBB.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
