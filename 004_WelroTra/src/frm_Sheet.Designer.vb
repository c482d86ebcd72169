<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Sheet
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
        Me.gxSheet = New Janus.Windows.GridEX.GridEX()
        Me.Ribbon1 = New Janus.Windows.Ribbon.Ribbon()
        Me.RibbonTab1 = New Janus.Windows.Ribbon.RibbonTab()
        Me.RibbonGroup1 = New Janus.Windows.Ribbon.RibbonGroup()
        Me.buttcColumn_Add = New Janus.Windows.Ribbon.ButtonCommand()
        Me.buttcColumn_Remove = New Janus.Windows.Ribbon.ButtonCommand()
        Me.RibbonGroup2 = New Janus.Windows.Ribbon.RibbonGroup()
        Me.buttcSaveChanges = New Janus.Windows.Ribbon.ButtonCommand()
        Me.buttcExport = New Janus.Windows.Ribbon.ButtonCommand()
        CType(Me.gxSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gxSheet
        '
        Me.gxSheet.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.gxSheet.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxSheet.GroupByBoxVisible = False
        Me.gxSheet.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.gxSheet.Location = New System.Drawing.Point(0, 146)
        Me.gxSheet.Name = "gxSheet"
        Me.gxSheet.Size = New System.Drawing.Size(452, 267)
        Me.gxSheet.TabIndex = 167
        Me.gxSheet.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'Ribbon1
        '
        Me.Ribbon1.ControlBoxMenu.SuperTipSettings.ImageListProvider = Me.Ribbon1.ControlBoxMenu
        Me.Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.Name = "Ribbon1"
        Me.Ribbon1.ShowControlBoxButton = False
        Me.Ribbon1.ShowCustomizeButton = False
        Me.Ribbon1.Size = New System.Drawing.Size(452, 146)
        Me.Ribbon1.SuperTipComponent.AutoPopDelay = 2000
        Me.Ribbon1.SuperTipComponent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ribbon1.SuperTipComponent.ImageList = Nothing
        Me.Ribbon1.TabIndex = 168
        Me.Ribbon1.Tabs.AddRange(New Janus.Windows.Ribbon.RibbonTab() {Me.RibbonTab1})
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.RibbonGroup1, Me.RibbonGroup2})
        Me.RibbonTab1.Key = "RibbonTab1"
        Me.RibbonTab1.Name = "RibbonTab1"
        Me.RibbonTab1.Text = "Sheet"
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.buttcColumn_Add, Me.buttcColumn_Remove})
        Me.RibbonGroup1.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup1
        Me.RibbonGroup1.Key = "RibbonGroup1"
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.SuperTipSettings.ImageListProvider = Me.RibbonGroup1
        Me.RibbonGroup1.Text = "Columns"
        '
        'buttcColumn_Add
        '
        Me.buttcColumn_Add.Key = "ButtonCommand1"
        Me.buttcColumn_Add.Name = "buttcColumn_Add"
        Me.buttcColumn_Add.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.ImageAndTextAlignedLeft
        Me.buttcColumn_Add.SuperTipSettings.ImageListProvider = Me.buttcColumn_Add
        Me.buttcColumn_Add.Text = "Add Column"
        '
        'buttcColumn_Remove
        '
        Me.buttcColumn_Remove.Key = "ButtonCommand2"
        Me.buttcColumn_Remove.Name = "buttcColumn_Remove"
        Me.buttcColumn_Remove.SizeStyle = Janus.Windows.Ribbon.CommandSizeStyle.ImageAndTextAlignedLeft
        Me.buttcColumn_Remove.SuperTipSettings.ImageListProvider = Me.buttcColumn_Remove
        Me.buttcColumn_Remove.Text = "Remove Column"
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.buttcSaveChanges, Me.buttcExport})
        Me.RibbonGroup2.DialogButtonSuperTipSettings.ImageListProvider = Me.RibbonGroup2
        Me.RibbonGroup2.Key = "RibbonGroup2"
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.SuperTipSettings.ImageListProvider = Me.RibbonGroup2
        Me.RibbonGroup2.Text = "Options"
        '
        'buttcSaveChanges
        '
        Me.buttcSaveChanges.Key = "ButtonCommand1"
        Me.buttcSaveChanges.Name = "buttcSaveChanges"
        Me.buttcSaveChanges.SuperTipSettings.ImageListProvider = Me.buttcSaveChanges
        Me.buttcSaveChanges.Text = "Save Changes"
        '
        'buttcExport
        '
        Me.buttcExport.Key = "ButtonCommand1"
        Me.buttcExport.Name = "buttcExport"
        Me.buttcExport.SuperTipSettings.ImageListProvider = Me.buttcExport
        Me.buttcExport.Text = "Excel Export"
        '
        'frm_Sheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(452, 413)
        Me.Controls.Add(Me.gxSheet)
        Me.Controls.Add(Me.Ribbon1)
        Me.Name = "frm_Sheet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gxSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gxSheet As Janus.Windows.GridEX.GridEX
    Friend WithEvents Ribbon1 As Janus.Windows.Ribbon.Ribbon
    Friend WithEvents RibbonTab1 As Janus.Windows.Ribbon.RibbonTab
    Friend WithEvents RibbonGroup1 As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents buttcColumn_Add As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents buttcColumn_Remove As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents RibbonGroup2 As Janus.Windows.Ribbon.RibbonGroup
    Friend WithEvents buttcSaveChanges As Janus.Windows.Ribbon.ButtonCommand
    Friend WithEvents buttcExport As Janus.Windows.Ribbon.ButtonCommand
End Class
