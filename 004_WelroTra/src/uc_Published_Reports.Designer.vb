<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Published_Reports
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
        Me.gxPrivate = New Janus.Windows.GridEX.GridEX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpPrivate = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.gxPublic = New Janus.Windows.GridEX.GridEX()
        CType(Me.gxPrivate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpPrivate.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.gxPublic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gxPrivate
        '
        Me.gxPrivate.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxPrivate.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxPrivate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxPrivate.GroupByBoxVisible = False
        Me.gxPrivate.Hierarchical = True
        Me.gxPrivate.Location = New System.Drawing.Point(3, 3)
        Me.gxPrivate.Name = "gxPrivate"
        Me.gxPrivate.Size = New System.Drawing.Size(810, 373)
        Me.gxPrivate.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(6, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Reports"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label1.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(824, 24)
        Me.MenuStrip1.TabIndex = 11
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpPrivate)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(824, 405)
        Me.TabControl1.TabIndex = 12
        '
        'tpPrivate
        '
        Me.tpPrivate.Controls.Add(Me.Label1)
        Me.tpPrivate.Controls.Add(Me.gxPrivate)
        Me.tpPrivate.Location = New System.Drawing.Point(4, 22)
        Me.tpPrivate.Name = "tpPrivate"
        Me.tpPrivate.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPrivate.Size = New System.Drawing.Size(816, 379)
        Me.tpPrivate.TabIndex = 0
        Me.tpPrivate.Text = "Private Reports"
        Me.tpPrivate.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gxPublic)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(816, 379)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Public Report"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'gxPublic
        '
        Me.gxPublic.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxPublic.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxPublic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxPublic.GroupByBoxVisible = False
        Me.gxPublic.Hierarchical = True
        Me.gxPublic.Location = New System.Drawing.Point(3, 3)
        Me.gxPublic.Name = "gxPublic"
        Me.gxPublic.Size = New System.Drawing.Size(810, 373)
        Me.gxPublic.TabIndex = 10
        '
        'uc_Published_Reports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "uc_Published_Reports"
        Me.Size = New System.Drawing.Size(824, 429)
        CType(Me.gxPrivate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpPrivate.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.gxPublic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gxPrivate As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpPrivate As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents gxPublic As Janus.Windows.GridEX.GridEX

End Class
