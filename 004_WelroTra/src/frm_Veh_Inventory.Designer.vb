<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Veh_Inventory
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
        Me.tpActiveParts = New System.Windows.Forms.TabPage()
        Me.tpUsedParts = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpActiveParts)
        Me.TabControl1.Controls.Add(Me.tpUsedParts)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(805, 505)
        Me.TabControl1.TabIndex = 0
        '
        'tpActiveParts
        '
        Me.tpActiveParts.Location = New System.Drawing.Point(4, 22)
        Me.tpActiveParts.Name = "tpActiveParts"
        Me.tpActiveParts.Padding = New System.Windows.Forms.Padding(3)
        Me.tpActiveParts.Size = New System.Drawing.Size(797, 479)
        Me.tpActiveParts.TabIndex = 0
        Me.tpActiveParts.Text = "Active Parts"
        Me.tpActiveParts.UseVisualStyleBackColor = True
        '
        'tpUsedParts
        '
        Me.tpUsedParts.Location = New System.Drawing.Point(4, 22)
        Me.tpUsedParts.Name = "tpUsedParts"
        Me.tpUsedParts.Padding = New System.Windows.Forms.Padding(3)
        Me.tpUsedParts.Size = New System.Drawing.Size(797, 479)
        Me.tpUsedParts.TabIndex = 1
        Me.tpUsedParts.Text = "Used Parts"
        Me.tpUsedParts.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(797, 479)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Vehicle/Facility Details"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'frm_Veh_Inventory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(805, 505)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "frm_Veh_Inventory"
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents tpActiveParts As TabPage
    Friend WithEvents tpUsedParts As TabPage
    Friend WithEvents TabPage3 As TabPage
End Class
