<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Inventory__Order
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
        MenuStrip1 = New MenuStrip
        ExportToolStripMenuItem = New ToolStripMenuItem
        CurrentListToolStripMenuItem = New ToolStripMenuItem
        ConsolidatedToolStripMenuItem = New ToolStripMenuItem
        CompleteOrderToolStripMenuItem = New ToolStripMenuItem
        Panel1 = New Panel
        buttUnBox = New Button
        txtFulfilled = New TextBox
        Label4 = New Label
        txtOwner = New TextBox
        Label3 = New Label
        txtCreated_On = New TextBox
        Label2 = New Label
        txtPO = New TextBox
        Label1 = New Label
        gx = New Janus.Windows.GridEX.GridEX
        gxUnbox = New Janus.Windows.GridEX.GridEX
        MenuStrip1.SuspendLayout()
        Panel1.SuspendLayout()
        CType(gx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(gxUnbox, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        '
        'MenuStrip1
        '
        MenuStrip1.ImageScalingSize = New Size(20, 20)
        MenuStrip1.Items.AddRange(New ToolStripItem() {ExportToolStripMenuItem, CompleteOrderToolStripMenuItem})
        MenuStrip1.Location = New Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Padding = New Padding(4, 2, 0, 2)
        MenuStrip1.Size = New Size(515, 24)
        MenuStrip1.TabIndex = 0
        MenuStrip1.Text = "MenuStrip1"
        '
        'ExportToolStripMenuItem
        '
        ExportToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {CurrentListToolStripMenuItem, ConsolidatedToolStripMenuItem})
        ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        ExportToolStripMenuItem.Size = New Size(53, 20)
        ExportToolStripMenuItem.Text = "E&xport"
        '
        'CurrentListToolStripMenuItem
        '
        CurrentListToolStripMenuItem.Name = "CurrentListToolStripMenuItem"
        CurrentListToolStripMenuItem.Size = New Size(180, 22)
        CurrentListToolStripMenuItem.Text = "Current List"
        '
        'ConsolidatedToolStripMenuItem
        '
        ConsolidatedToolStripMenuItem.Name = "ConsolidatedToolStripMenuItem"
        ConsolidatedToolStripMenuItem.Size = New Size(180, 22)
        ConsolidatedToolStripMenuItem.Text = "Consolidated"
        '
        'CompleteOrderToolStripMenuItem
        '
        CompleteOrderToolStripMenuItem.Name = "CompleteOrderToolStripMenuItem"
        CompleteOrderToolStripMenuItem.Size = New Size(104, 20)
        CompleteOrderToolStripMenuItem.Text = "Complete Order"
        '
        'Panel1
        '
        Panel1.Controls.Add(buttUnBox)
        Panel1.Controls.Add(txtFulfilled)
        Panel1.Controls.Add(Label4)
        Panel1.Controls.Add(txtOwner)
        Panel1.Controls.Add(Label3)
        Panel1.Controls.Add(txtCreated_On)
        Panel1.Controls.Add(Label2)
        Panel1.Controls.Add(txtPO)
        Panel1.Controls.Add(Label1)
        Panel1.Dock = DockStyle.Top
        Panel1.Location = New Point(0, 24)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(515, 91)
        Panel1.TabIndex = 1
        '
        'buttUnBox
        '
        buttUnBox.Location = New Point(425, 17)
        buttUnBox.Name = "buttUnBox"
        buttUnBox.Size = New Size(75, 60)
        buttUnBox.TabIndex = 8
        buttUnBox.Text = "Unbox"
        buttUnBox.UseVisualStyleBackColor = True
        '
        'txtFulfilled
        '
        txtFulfilled.Location = New Point(197, 57)
        txtFulfilled.Name = "txtFulfilled"
        txtFulfilled.ReadOnly = True
        txtFulfilled.Size = New Size(78, 20)
        txtFulfilled.TabIndex = 6
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.ForeColor = Color.DimGray
        Label4.Location = New Point(198, 45)
        Label4.Name = "Label4"
        Label4.Size = New Size(42, 13)
        Label4.TabIndex = 7
        Label4.Text = "Fulfilled"
        '
        'txtOwner
        '
        txtOwner.Location = New Point(12, 57)
        txtOwner.Name = "txtOwner"
        txtOwner.ReadOnly = True
        txtOwner.Size = New Size(126, 20)
        txtOwner.TabIndex = 4
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.ForeColor = Color.DimGray
        Label3.Location = New Point(13, 45)
        Label3.Name = "Label3"
        Label3.Size = New Size(38, 13)
        Label3.TabIndex = 5
        Label3.Text = "Owner"
        '
        'txtCreated_On
        '
        txtCreated_On.Location = New Point(197, 21)
        txtCreated_On.Name = "txtCreated_On"
        txtCreated_On.ReadOnly = True
        txtCreated_On.Size = New Size(209, 20)
        txtCreated_On.TabIndex = 2
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.ForeColor = Color.DimGray
        Label2.Location = New Point(198, 9)
        Label2.Name = "Label2"
        Label2.Size = New Size(61, 13)
        Label2.TabIndex = 3
        Label2.Text = "Created On"
        '
        'txtPO
        '
        txtPO.Location = New Point(12, 21)
        txtPO.Name = "txtPO"
        txtPO.ReadOnly = True
        txtPO.Size = New Size(126, 20)
        txtPO.TabIndex = 0
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.ForeColor = Color.DimGray
        Label1.Location = New Point(13, 9)
        Label1.Name = "Label1"
        Label1.Size = New Size(22, 13)
        Label1.TabIndex = 1
        Label1.Text = "PO"
        '
        'gx
        '
        gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
        gx.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        gx.Dock = DockStyle.Fill
        gx.GroupByBoxVisible = False
        gx.Location = New Point(0, 115)
        gx.Name = "gx"
        gx.PreviewRowFormatStyle.ForeColor = Color.Black
        gx.Size = New Size(515, 304)
        gx.TabIndex = 36
        '
        'gxUnbox
        '
        gxUnbox.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
        gxUnbox.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        gxUnbox.Dock = DockStyle.Fill
        gxUnbox.GroupByBoxVisible = False
        gxUnbox.Location = New Point(0, 115)
        gxUnbox.Name = "gxUnbox"
        gxUnbox.PreviewRowFormatStyle.ForeColor = Color.Black
        gxUnbox.Size = New Size(515, 304)
        gxUnbox.TabIndex = 37
        gxUnbox.Visible = False
        '
        'frm_Inventory__Order
        '
        AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(515, 419)
        Controls.Add(gxUnbox)
        Controls.Add(gx)
        Controls.Add(Panel1)
        Controls.Add(MenuStrip1)
        MainMenuStrip = MenuStrip1
        Name = "frm_Inventory__Order"
        StartPosition = FormStartPosition.CenterScreen
        Text = "frm_Inventory__Order"
        MenuStrip1.ResumeLayout(False)
        MenuStrip1.PerformLayout()
        Panel1.ResumeLayout(False)
        Panel1.PerformLayout()
        CType(gx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(gxUnbox, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ExportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtCreated_On As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtPO As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtOwner As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtFulfilled As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents buttUnBox As Button
    Friend WithEvents gxUnbox As Janus.Windows.GridEX.GridEX
    Friend WithEvents CompleteOrderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CurrentListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConsolidatedToolStripMenuItem As ToolStripMenuItem
End Class
