<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Units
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lvUnits = New System.Windows.Forms.ListView()
        Me.chUnit_ID = New System.Windows.Forms.ColumnHeader()
        Me.chUnit_Cell = New System.Windows.Forms.ColumnHeader()
        Me.chUnit_EmailA = New System.Windows.Forms.ColumnHeader()
        Me.chUnit_EmailB = New System.Windows.Forms.ColumnHeader()
        Me.lblLoading = New System.Windows.Forms.Label()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.buttSaveChanges = New System.Windows.Forms.Button()
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lvUnits
        '
        Me.lvUnits.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chUnit_ID, Me.chUnit_Cell, Me.chUnit_EmailA, Me.chUnit_EmailB})
        Me.lvUnits.Enabled = False
        Me.lvUnits.FullRowSelect = True
        Me.lvUnits.GridLines = True
        Me.lvUnits.Location = New System.Drawing.Point(-1, 23)
        Me.lvUnits.MultiSelect = False
        Me.lvUnits.Name = "lvUnits"
        Me.lvUnits.Size = New System.Drawing.Size(670, 390)
        Me.lvUnits.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvUnits.TabIndex = 0
        Me.lvUnits.UseCompatibleStateImageBehavior = False
        Me.lvUnits.View = System.Windows.Forms.View.Details
        '
        'chUnit_ID
        '
        Me.chUnit_ID.Text = "Unit ID"
        Me.chUnit_ID.Width = 100
        '
        'chUnit_Cell
        '
        Me.chUnit_Cell.Text = "Cell Number"
        Me.chUnit_Cell.Width = 140
        '
        'chUnit_EmailA
        '
        Me.chUnit_EmailA.Text = "Email A"
        Me.chUnit_EmailA.Width = 200
        '
        'chUnit_EmailB
        '
        Me.chUnit_EmailB.Text = "Email B"
        Me.chUnit_EmailB.Width = 200
        '
        'lblLoading
        '
        Me.lblLoading.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoading.Location = New System.Drawing.Point(190, 171)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Size = New System.Drawing.Size(268, 34)
        Me.lblLoading.TabIndex = 1
        Me.lblLoading.Text = "Loading . . ."
        Me.lblLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLoading.Visible = False
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(43, 1)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(199, 21)
        Me.cmbLocation.TabIndex = 2
        '
        'buttSaveChanges
        '
        Me.buttSaveChanges.BackColor = System.Drawing.Color.MintCream
        Me.buttSaveChanges.Enabled = False
        Me.buttSaveChanges.Location = New System.Drawing.Point(426, 1)
        Me.buttSaveChanges.Name = "buttSaveChanges"
        Me.buttSaveChanges.Size = New System.Drawing.Size(172, 22)
        Me.buttSaveChanges.TabIndex = 3
        Me.buttSaveChanges.Text = "Save Changes"
        Me.buttSaveChanges.UseVisualStyleBackColor = False
        '
        'buttRefresh
        '
        Me.buttRefresh.BackColor = System.Drawing.Color.AliceBlue
        Me.buttRefresh.Enabled = False
        Me.buttRefresh.Location = New System.Drawing.Point(248, 1)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(172, 22)
        Me.buttRefresh.TabIndex = 4
        Me.buttRefresh.Text = "Refresh"
        Me.buttRefresh.UseVisualStyleBackColor = False
        '
        'frm_Units
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(670, 413)
        Me.Controls.Add(Me.buttRefresh)
        Me.Controls.Add(Me.buttSaveChanges)
        Me.Controls.Add(Me.cmbLocation)
        Me.Controls.Add(Me.lblLoading)
        Me.Controls.Add(Me.lvUnits)
        Me.Name = "frm_Units"
        Me.Text = "Manage Units"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvUnits As System.Windows.Forms.ListView
    Friend WithEvents chUnit_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents chUnit_Cell As System.Windows.Forms.ColumnHeader
    Friend WithEvents chUnit_EmailA As System.Windows.Forms.ColumnHeader
    Friend WithEvents chUnit_EmailB As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblLoading As System.Windows.Forms.Label
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents buttSaveChanges As Button
    Friend WithEvents buttRefresh As Button
End Class
