<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Condition_Check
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
        Me.lblSaveNote = New System.Windows.Forms.Label()
        Me.txtExample = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSelected_Field = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTargetValue = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.buttFormula = New System.Windows.Forms.Button()
        Me.lblSource = New System.Windows.Forms.Label()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.buttGetField = New System.Windows.Forms.Button()
        Me.cbCaseSensitive = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'lblSaveNote
        '
        Me.lblSaveNote.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSaveNote.ForeColor = System.Drawing.Color.DarkRed
        Me.lblSaveNote.Location = New System.Drawing.Point(363, 59)
        Me.lblSaveNote.Name = "lblSaveNote"
        Me.lblSaveNote.Size = New System.Drawing.Size(174, 20)
        Me.lblSaveNote.TabIndex = 52
        Me.lblSaveNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtExample
        '
        Me.txtExample.Location = New System.Drawing.Point(12, 58)
        Me.txtExample.Name = "txtExample"
        Me.txtExample.Size = New System.Drawing.Size(174, 20)
        Me.txtExample.TabIndex = 49
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(15, 78)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(171, 21)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "Example Result from Report"
        '
        'txtSelected_Field
        '
        Me.txtSelected_Field.Location = New System.Drawing.Point(12, 37)
        Me.txtSelected_Field.Name = "txtSelected_Field"
        Me.txtSelected_Field.Size = New System.Drawing.Size(145, 20)
        Me.txtSelected_Field.TabIndex = 57
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(15, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 21)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "Selected Field"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTargetValue
        '
        Me.txtTargetValue.Location = New System.Drawing.Point(363, 36)
        Me.txtTargetValue.Name = "txtTargetValue"
        Me.txtTargetValue.Size = New System.Drawing.Size(174, 20)
        Me.txtTargetValue.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(366, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 21)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "Value"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'buttFormula
        '
        Me.buttFormula.Location = New System.Drawing.Point(225, 36)
        Me.buttFormula.Name = "buttFormula"
        Me.buttFormula.Size = New System.Drawing.Size(105, 42)
        Me.buttFormula.TabIndex = 61
        Me.buttFormula.Text = "="
        Me.buttFormula.UseVisualStyleBackColor = True
        '
        'lblSource
        '
        Me.lblSource.ForeColor = System.Drawing.Color.DimGray
        Me.lblSource.Location = New System.Drawing.Point(99, 16)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(87, 21)
        Me.lblSource.TabIndex = 64
        Me.lblSource.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.Location = New System.Drawing.Point(102, 174)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(112, 55)
        Me.buttCancel.TabIndex = 66
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttSave
        '
        Me.buttSave.Location = New System.Drawing.Point(331, 174)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(112, 55)
        Me.buttSave.TabIndex = 65
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'buttGetField
        '
        Me.buttGetField.Location = New System.Drawing.Point(154, 36)
        Me.buttGetField.Name = "buttGetField"
        Me.buttGetField.Size = New System.Drawing.Size(32, 22)
        Me.buttGetField.TabIndex = 68
        Me.buttGetField.Text = "..."
        Me.buttGetField.UseVisualStyleBackColor = True
        '
        'cbCaseSensitive
        '
        Me.cbCaseSensitive.AutoSize = True
        Me.cbCaseSensitive.Location = New System.Drawing.Point(12, 113)
        Me.cbCaseSensitive.Name = "cbCaseSensitive"
        Me.cbCaseSensitive.Size = New System.Drawing.Size(96, 17)
        Me.cbCaseSensitive.TabIndex = 69
        Me.cbCaseSensitive.Text = "Case Sensitive"
        Me.cbCaseSensitive.UseVisualStyleBackColor = True
        '
        'frm_Condition_Check
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 241)
        Me.Controls.Add(Me.cbCaseSensitive)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttSave)
        Me.Controls.Add(Me.lblSource)
        Me.Controls.Add(Me.buttFormula)
        Me.Controls.Add(Me.txtTargetValue)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtSelected_Field)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblSaveNote)
        Me.Controls.Add(Me.txtExample)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.buttGetField)
        Me.Name = "frm_Condition_Check"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Condition Check"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSaveNote As System.Windows.Forms.Label
    Friend WithEvents txtExample As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSelected_Field As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTargetValue As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents buttFormula As System.Windows.Forms.Button
    Friend WithEvents lblSource As System.Windows.Forms.Label
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents buttGetField As Button
    Friend WithEvents cbCaseSensitive As CheckBox
End Class
