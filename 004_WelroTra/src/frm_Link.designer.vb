Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Link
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
        Me.cmbSource1 = New System.Windows.Forms.ComboBox()
        Me.cmbSource2 = New System.Windows.Forms.ComboBox()
        Me.gxS1 = New Janus.Windows.GridEX.GridEX()
        Me.gxS2 = New Janus.Windows.GridEX.GridEX()
        Me.txtSourceField = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTargetField = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtExampleResult = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.gxS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gxS2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbSource1
        '
        Me.cmbSource1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource1.FormattingEnabled = True
        Me.cmbSource1.Location = New System.Drawing.Point(34, 157)
        Me.cmbSource1.Name = "cmbSource1"
        Me.cmbSource1.Size = New System.Drawing.Size(121, 21)
        Me.cmbSource1.TabIndex = 0
        '
        'cmbSource2
        '
        Me.cmbSource2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource2.FormattingEnabled = True
        Me.cmbSource2.Location = New System.Drawing.Point(332, 157)
        Me.cmbSource2.Name = "cmbSource2"
        Me.cmbSource2.Size = New System.Drawing.Size(121, 21)
        Me.cmbSource2.TabIndex = 1
        '
        'gxS1
        '
        Me.gxS1.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxS1.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxS1.GroupByBoxVisible = False
        Me.gxS1.Location = New System.Drawing.Point(34, 184)
        Me.gxS1.Name = "gxS1"
        Me.gxS1.Size = New System.Drawing.Size(244, 438)
        Me.gxS1.TabIndex = 35
        '
        'gxS2
        '
        Me.gxS2.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gxS2.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxS2.GroupByBoxVisible = False
        Me.gxS2.Location = New System.Drawing.Point(332, 184)
        Me.gxS2.Name = "gxS2"
        Me.gxS2.Size = New System.Drawing.Size(244, 438)
        Me.gxS2.TabIndex = 36
        '
        'txtSourceField
        '
        Me.txtSourceField.BackColor = System.Drawing.SystemColors.Window
        Me.txtSourceField.Location = New System.Drawing.Point(78, 41)
        Me.txtSourceField.Name = "txtSourceField"
        Me.txtSourceField.ReadOnly = True
        Me.txtSourceField.Size = New System.Drawing.Size(158, 20)
        Me.txtSourceField.TabIndex = 37
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(81, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 21)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Source Field"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTargetField
        '
        Me.txtTargetField.BackColor = System.Drawing.SystemColors.Window
        Me.txtTargetField.Location = New System.Drawing.Point(253, 41)
        Me.txtTargetField.Name = "txtTargetField"
        Me.txtTargetField.ReadOnly = True
        Me.txtTargetField.Size = New System.Drawing.Size(158, 20)
        Me.txtTargetField.TabIndex = 39
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(256, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 21)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Target Field"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(239, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "="
        '
        'buttSave
        '
        Me.buttSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.buttSave.Enabled = False
        Me.buttSave.Location = New System.Drawing.Point(466, 32)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(75, 75)
        Me.buttSave.TabIndex = 42
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(63, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(495, 104)
        Me.Label3.TabIndex = 43
        '
        'txtExampleResult
        '
        Me.txtExampleResult.Location = New System.Drawing.Point(78, 87)
        Me.txtExampleResult.Name = "txtExampleResult"
        Me.txtExampleResult.Size = New System.Drawing.Size(158, 20)
        Me.txtExampleResult.TabIndex = 44
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(81, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 21)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Example Result"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'frm_Link
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 665)
        Me.Controls.Add(Me.txtExampleResult)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.buttSave)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtTargetField)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSourceField)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.gxS2)
        Me.Controls.Add(Me.gxS1)
        Me.Controls.Add(Me.cmbSource2)
        Me.Controls.Add(Me.cmbSource1)
        Me.Controls.Add(Me.Label3)
        Me.Name = "frm_Link"
        Me.Text = "Link"
        CType(Me.gxS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gxS2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbSource1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSource2 As System.Windows.Forms.ComboBox
    Friend WithEvents gxS1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents gxS2 As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtSourceField As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTargetField As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtExampleResult As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
