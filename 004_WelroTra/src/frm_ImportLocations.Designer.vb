Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ImportLocations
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
        Dim GridEX1_Layout_0 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.butt_ValidateZip = New System.Windows.Forms.Button()
        Me.buttChecklist = New System.Windows.Forms.Button()
        Me.buttClearMaster = New System.Windows.Forms.Button()
        Me.buttSaveMaster = New System.Windows.Forms.Button()
        Me.ButtEditRecord = New System.Windows.Forms.Button()
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.butt_ValidateZip)
        Me.Panel1.Controls.Add(Me.buttChecklist)
        Me.Panel1.Controls.Add(Me.buttClearMaster)
        Me.Panel1.Controls.Add(Me.buttSaveMaster)
        Me.Panel1.Controls.Add(Me.ButtEditRecord)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(594, 55)
        Me.Panel1.TabIndex = 0
        '
        'butt_ValidateZip
        '
        Me.butt_ValidateZip.Location = New System.Drawing.Point(387, 5)
        Me.butt_ValidateZip.Name = "butt_ValidateZip"
        Me.butt_ValidateZip.Size = New System.Drawing.Size(91, 45)
        Me.butt_ValidateZip.TabIndex = 1
        Me.butt_ValidateZip.Text = "validate Zip"
        Me.butt_ValidateZip.UseVisualStyleBackColor = True
        '
        'buttChecklist
        '
        Me.buttChecklist.Location = New System.Drawing.Point(484, 4)
        Me.buttChecklist.Name = "buttChecklist"
        Me.buttChecklist.Size = New System.Drawing.Size(91, 45)
        Me.buttChecklist.TabIndex = 0
        Me.buttChecklist.Text = "Check List"
        Me.buttChecklist.UseVisualStyleBackColor = True
        '
        'buttClearMaster
        '
        Me.buttClearMaster.Location = New System.Drawing.Point(175, 5)
        Me.buttClearMaster.Name = "buttClearMaster"
        Me.buttClearMaster.Size = New System.Drawing.Size(91, 45)
        Me.buttClearMaster.TabIndex = 1
        Me.buttClearMaster.Text = "Clear Master Table"
        Me.buttClearMaster.UseVisualStyleBackColor = True
        '
        'buttSaveMaster
        '
        Me.buttSaveMaster.Location = New System.Drawing.Point(78, 4)
        Me.buttSaveMaster.Name = "buttSaveMaster"
        Me.buttSaveMaster.Size = New System.Drawing.Size(91, 45)
        Me.buttSaveMaster.TabIndex = 0
        Me.buttSaveMaster.Text = "Save To Mater"
        Me.buttSaveMaster.UseVisualStyleBackColor = True
        '
        'ButtEditRecord
        '
        Me.ButtEditRecord.Location = New System.Drawing.Point(290, 4)
        Me.ButtEditRecord.Name = "ButtEditRecord"
        Me.ButtEditRecord.Size = New System.Drawing.Size(91, 45)
        Me.ButtEditRecord.TabIndex = 0
        Me.ButtEditRecord.Text = "Edit Record"
        Me.ButtEditRecord.UseVisualStyleBackColor = True
        '
        'GridEX1
        '
        GridEX1_Layout_0.IsCurrentLayout = True
        GridEX1_Layout_0.Key = "Layout0"
        GridEX1_Layout_0.Name = "Layout0"
        Me.GridEX1.Layouts.AddRange(New Janus.Windows.GridEX.GridEXLayout() {GridEX1_Layout_0})
        Me.GridEX1.Location = New System.Drawing.Point(0, 94)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.Size = New System.Drawing.Size(594, 117)
        Me.GridEX1.TabIndex = 1
        Me.GridEX1.ViewMode = Janus.Windows.GridEX.ViewMode.CardView
        '
        'frm_ImportLocations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(594, 262)
        Me.Controls.Add(Me.GridEX1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_ImportLocations"
        Me.Text = "Import Location Data"
        Me.Panel1.ResumeLayout(False)
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents ButtEditRecord As System.Windows.Forms.Button
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Private WithEvents buttSaveMaster As System.Windows.Forms.Button
    Private WithEvents buttClearMaster As System.Windows.Forms.Button
    Private WithEvents buttChecklist As System.Windows.Forms.Button
    Private WithEvents butt_ValidateZip As System.Windows.Forms.Button
End Class
