Namespace PRIRELOR.Reports.Designer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucReport_Designer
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
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.NewReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupByReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GlobalReportByLocationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(15, 64)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(411, 275)
        Me.gx.TabIndex = 4
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewReportToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(832, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'NewReportToolStripMenuItem
        '
        Me.NewReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GroupByReportToolStripMenuItem, Me.GlobalReportByLocationToolStripMenuItem})
        Me.NewReportToolStripMenuItem.Enabled = False
        Me.NewReportToolStripMenuItem.Name = "NewReportToolStripMenuItem"
        Me.NewReportToolStripMenuItem.Size = New System.Drawing.Size(81, 20)
        Me.NewReportToolStripMenuItem.Text = "New Report"
        '
        'GroupByReportToolStripMenuItem
        '
        Me.GroupByReportToolStripMenuItem.Name = "GroupByReportToolStripMenuItem"
        Me.GroupByReportToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.GroupByReportToolStripMenuItem.Text = "Group By Report"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(18, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Reports"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GlobalReportByLocationToolStripMenuItem
        '
        Me.GlobalReportByLocationToolStripMenuItem.Name = "GlobalReportByLocationToolStripMenuItem"
        Me.GlobalReportByLocationToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.GlobalReportByLocationToolStripMenuItem.Text = "Global Report By Location"
        Me.GlobalReportByLocationToolStripMenuItem.Visible = False
        '
        'ucReport_Designer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ucReport_Designer"
        Me.Size = New System.Drawing.Size(832, 590)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents NewReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupByReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GlobalReportByLocationToolStripMenuItem As ToolStripMenuItem
End Class
End Namespace
