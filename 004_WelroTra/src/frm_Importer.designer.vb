<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Importer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.pHeader = New System.Windows.Forms.Panel()
        Me.cbIgnoreFirstLine = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Enabled = False
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(102, 20)
        Me.ToolStripMenuItem1.Text = "Confirm Import"
        '
        'gx
        '
        Me.gx.AutomaticSort = False
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 78)
        Me.gx.Name = "gx"
        Me.gx.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gx.Size = New System.Drawing.Size(800, 372)
        Me.gx.TabIndex = 33
        '
        'pHeader
        '
        Me.pHeader.Controls.Add(Me.cbIgnoreFirstLine)
        Me.pHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pHeader.Location = New System.Drawing.Point(0, 24)
        Me.pHeader.Name = "pHeader"
        Me.pHeader.Size = New System.Drawing.Size(800, 54)
        Me.pHeader.TabIndex = 34
        '
        'cbIgnoreFirstLine
        '
        Me.cbIgnoreFirstLine.AutoSize = True
        Me.cbIgnoreFirstLine.Location = New System.Drawing.Point(23, 34)
        Me.cbIgnoreFirstLine.Name = "cbIgnoreFirstLine"
        Me.cbIgnoreFirstLine.Size = New System.Drawing.Size(106, 17)
        Me.cbIgnoreFirstLine.TabIndex = 0
        Me.cbIgnoreFirstLine.Text = "First line are titles"
        Me.cbIgnoreFirstLine.UseVisualStyleBackColor = True
        '
        'frm_Importer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.pHeader)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_Importer"
        Me.Text = "Importer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pHeader.ResumeLayout(False)
        Me.pHeader.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents pHeader As Panel
    Friend WithEvents cbIgnoreFirstLine As CheckBox
End Class
