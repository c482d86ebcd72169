Namespace PRIRELOR.LORRILIA
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pricing_Profile__Select_Group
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
        Me.lvPP = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttOK = New System.Windows.Forms.Button()
        Me.tv = New System.Windows.Forms.TreeView()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvPP
        '
        Me.lvPP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvPP.CheckBoxes = True
        Me.lvPP.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2})
        Me.lvPP.FullRowSelect = True
        Me.lvPP.GridLines = True
        Me.lvPP.Location = New System.Drawing.Point(12, 12)
        Me.lvPP.Name = "lvPP"
        Me.lvPP.Size = New System.Drawing.Size(329, 222)
        Me.lvPP.TabIndex = 4
        Me.lvPP.UseCompatibleStateImageBehavior = False
        Me.lvPP.View = System.Windows.Forms.View.Details
        Me.lvPP.Visible = False
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Title"
        Me.ColumnHeader2.Width = 120
        '
        'buttCancel
        '
        Me.buttCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.Location = New System.Drawing.Point(266, 249)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(75, 23)
        Me.buttCancel.TabIndex = 3
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttOK
        '
        Me.buttOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.buttOK.Enabled = False
        Me.buttOK.Location = New System.Drawing.Point(185, 249)
        Me.buttOK.Name = "buttOK"
        Me.buttOK.Size = New System.Drawing.Size(75, 23)
        Me.buttOK.TabIndex = 2
        Me.buttOK.Text = "Select"
        Me.buttOK.UseVisualStyleBackColor = True
        '
        'tv
        '
        Me.tv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tv.CheckBoxes = True
        Me.tv.Location = New System.Drawing.Point(12, 12)
        Me.tv.Name = "tv"
        Me.tv.Size = New System.Drawing.Size(329, 222)
        Me.tv.TabIndex = 5
        '
        'gx
        '
        Me.gx.AllowChildTableGroups = True
        Me.gx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.ColumnAutoResize = True
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(12, 12)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(329, 222)
        Me.gx.TabIndex = 6
        '
        'frm_Pricing_Profile__Select_Group
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(353, 284)
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.tv)
        Me.Controls.Add(Me.lvPP)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttOK)
        Me.Name = "frm_Pricing_Profile__Select_Group"
        Me.Text = "Select Vehicle Groups"
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvPP As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttOK As System.Windows.Forms.Button
    Friend WithEvents tv As System.Windows.Forms.TreeView
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
End Class
End Namespace
