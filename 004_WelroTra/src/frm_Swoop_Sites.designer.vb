<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Swoop_Sites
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
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttCreate = New System.Windows.Forms.Button()
        Me.buttUpdate = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSite_Lon = New System.Windows.Forms.TextBox()
        Me.txtSite_lat = New System.Windows.Forms.TextBox()
        Me.txtSite_Title = New System.Windows.Forms.TextBox()
        Me.txtSite_GoogleID = New System.Windows.Forms.TextBox()
        Me.txtSite_Address = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.RefreshToolStripMenuItem, Me.NewSiteToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(12, 20)
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'NewSiteToolStripMenuItem
        '
        Me.NewSiteToolStripMenuItem.Name = "NewSiteToolStripMenuItem"
        Me.NewSiteToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.NewSiteToolStripMenuItem.Text = "New Site"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gx)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttCancel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtSite_Lon)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtSite_lat)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtSite_Title)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtSite_GoogleID)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtSite_Address)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttCreate)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttUpdate)
        Me.SplitContainer1.Size = New System.Drawing.Size(800, 426)
        Me.SplitContainer1.SplitterDistance = 431
        Me.SplitContainer1.TabIndex = 1
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 0)
        Me.gx.Name = "gx"
        Me.gx.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gx.Size = New System.Drawing.Size(431, 426)
        Me.gx.TabIndex = 1
        '
        'buttCancel
        '
        Me.buttCancel.Location = New System.Drawing.Point(209, 305)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(96, 31)
        Me.buttCancel.TabIndex = 700
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttCreate
        '
        Me.buttCreate.Location = New System.Drawing.Point(44, 305)
        Me.buttCreate.Name = "buttCreate"
        Me.buttCreate.Size = New System.Drawing.Size(96, 31)
        Me.buttCreate.TabIndex = 600
        Me.buttCreate.Text = "Create"
        Me.buttCreate.UseVisualStyleBackColor = True
        Me.buttCreate.Visible = False
        '
        'buttUpdate
        '
        Me.buttUpdate.Location = New System.Drawing.Point(44, 305)
        Me.buttUpdate.Name = "buttUpdate"
        Me.buttUpdate.Size = New System.Drawing.Size(96, 31)
        Me.buttUpdate.TabIndex = 600
        Me.buttUpdate.Text = "Update"
        Me.buttUpdate.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(34, 222)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "GPS Lon"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(34, 174)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "GPS Lat"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(34, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Tite"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(34, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Google Place ID"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(34, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Address"
        '
        'txtSite_Lon
        '
        Me.txtSite_Lon.Location = New System.Drawing.Point(31, 235)
        Me.txtSite_Lon.Name = "txtSite_Lon"
        Me.txtSite_Lon.Size = New System.Drawing.Size(121, 20)
        Me.txtSite_Lon.TabIndex = 500
        '
        'txtSite_lat
        '
        Me.txtSite_lat.Location = New System.Drawing.Point(31, 187)
        Me.txtSite_lat.Name = "txtSite_lat"
        Me.txtSite_lat.Size = New System.Drawing.Size(121, 20)
        Me.txtSite_lat.TabIndex = 400
        '
        'txtSite_Title
        '
        Me.txtSite_Title.Location = New System.Drawing.Point(31, 38)
        Me.txtSite_Title.Name = "txtSite_Title"
        Me.txtSite_Title.Size = New System.Drawing.Size(179, 20)
        Me.txtSite_Title.TabIndex = 100
        '
        'txtSite_GoogleID
        '
        Me.txtSite_GoogleID.Location = New System.Drawing.Point(31, 139)
        Me.txtSite_GoogleID.Name = "txtSite_GoogleID"
        Me.txtSite_GoogleID.Size = New System.Drawing.Size(308, 20)
        Me.txtSite_GoogleID.TabIndex = 300
        '
        'txtSite_Address
        '
        Me.txtSite_Address.Location = New System.Drawing.Point(31, 87)
        Me.txtSite_Address.Name = "txtSite_Address"
        Me.txtSite_Address.Size = New System.Drawing.Size(308, 20)
        Me.txtSite_Address.TabIndex = 200
        '
        'frm_Swoop_Sites
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_Swoop_Sites"
        Me.Text = "Swoop Sites"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents RefreshToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NewSiteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtSite_Lon As TextBox
    Friend WithEvents txtSite_lat As TextBox
    Friend WithEvents txtSite_Title As TextBox
    Friend WithEvents txtSite_GoogleID As TextBox
    Friend WithEvents txtSite_Address As TextBox
    Friend WithEvents buttCancel As Button
    Friend WithEvents buttCreate As Button
    Friend WithEvents buttUpdate As Button
End Class
