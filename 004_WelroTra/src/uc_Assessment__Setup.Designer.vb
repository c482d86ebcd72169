<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_Assessment__Setup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uc_Assessment__Setup))
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.buttNewAssignment = New System.Windows.Forms.ToolStripDropDownButton()
        Me.QuestionnaireToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 25)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(741, 494)
        Me.gx.TabIndex = 80
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.buttNewAssignment})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(741, 25)
        Me.ToolStrip1.TabIndex = 82
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'buttNewAssignment
        '
        Me.buttNewAssignment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttNewAssignment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuestionnaireToolStripMenuItem, Me.QuoteToolStripMenuItem})
        Me.buttNewAssignment.Image = CType(resources.GetObject("buttNewAssignment.Image"), System.Drawing.Image)
        Me.buttNewAssignment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttNewAssignment.Name = "buttNewAssignment"
        Me.buttNewAssignment.Size = New System.Drawing.Size(109, 22)
        Me.buttNewAssignment.Text = "New Assessment"
        '
        'QuestionnaireToolStripMenuItem
        '
        Me.QuestionnaireToolStripMenuItem.Name = "QuestionnaireToolStripMenuItem"
        Me.QuestionnaireToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.QuestionnaireToolStripMenuItem.Text = "Questionnaire"
        '
        'QuoteToolStripMenuItem
        '
        Me.QuoteToolStripMenuItem.Name = "QuoteToolStripMenuItem"
        Me.QuoteToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.QuoteToolStripMenuItem.Text = "Quote"
        '
        'uc_Assessment__Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "uc_Assessment__Setup"
        Me.Size = New System.Drawing.Size(741, 519)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents buttNewAssignment As ToolStripDropDownButton
    Friend WithEvents QuestionnaireToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QuoteToolStripMenuItem As ToolStripMenuItem
End Class
