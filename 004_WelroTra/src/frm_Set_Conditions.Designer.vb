<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Set_Conditions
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblSaveNote = New System.Windows.Forms.Label()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.buttCancel = New System.Windows.Forms.Button()
        Me.buttSave = New System.Windows.Forms.Button()
        Me.txtExample = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.buttAddCondition = New System.Windows.Forms.Button()
        Me.rbAnd = New System.Windows.Forms.RadioButton()
        Me.rbOr = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(39, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 21)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Conditions"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblSaveNote
        '
        Me.lblSaveNote.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSaveNote.ForeColor = System.Drawing.Color.DarkRed
        Me.lblSaveNote.Location = New System.Drawing.Point(406, 11)
        Me.lblSaveNote.Name = "lblSaveNote"
        Me.lblSaveNote.Size = New System.Drawing.Size(116, 55)
        Me.lblSaveNote.TabIndex = 47
        Me.lblSaveNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSaveNote.Visible = False
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(37, 80)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(302, 140)
        Me.gx.TabIndex = 46
        '
        'buttCancel
        '
        Me.buttCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttCancel.Location = New System.Drawing.Point(84, 245)
        Me.buttCancel.Name = "buttCancel"
        Me.buttCancel.Size = New System.Drawing.Size(112, 55)
        Me.buttCancel.TabIndex = 43
        Me.buttCancel.Text = "Cancel"
        Me.buttCancel.UseVisualStyleBackColor = True
        '
        'buttSave
        '
        Me.buttSave.Location = New System.Drawing.Point(455, 245)
        Me.buttSave.Name = "buttSave"
        Me.buttSave.Size = New System.Drawing.Size(112, 55)
        Me.buttSave.TabIndex = 42
        Me.buttSave.Text = "Save"
        Me.buttSave.UseVisualStyleBackColor = True
        '
        'txtExample
        '
        Me.txtExample.Location = New System.Drawing.Point(191, 31)
        Me.txtExample.Name = "txtExample"
        Me.txtExample.Size = New System.Drawing.Size(206, 20)
        Me.txtExample.TabIndex = 41
        Me.txtExample.Visible = False
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(194, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 21)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Example Result from Report"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Label5.Visible = False
        '
        'buttAddCondition
        '
        Me.buttAddCondition.Location = New System.Drawing.Point(37, 25)
        Me.buttAddCondition.Name = "buttAddCondition"
        Me.buttAddCondition.Size = New System.Drawing.Size(94, 31)
        Me.buttAddCondition.TabIndex = 49
        Me.buttAddCondition.Text = "Add Condition"
        Me.buttAddCondition.UseVisualStyleBackColor = True
        '
        'rbAnd
        '
        Me.rbAnd.AutoSize = True
        Me.rbAnd.Checked = True
        Me.rbAnd.Location = New System.Drawing.Point(388, 114)
        Me.rbAnd.Name = "rbAnd"
        Me.rbAnd.Size = New System.Drawing.Size(246, 17)
        Me.rbAnd.TabIndex = 54
        Me.rbAnd.TabStop = True
        Me.rbAnd.Text = "And List:  Every condition listed must pass true."
        Me.rbAnd.UseVisualStyleBackColor = True
        '
        'rbOr
        '
        Me.rbOr.AutoSize = True
        Me.rbOr.Location = New System.Drawing.Point(388, 137)
        Me.rbOr.Name = "rbOr"
        Me.rbOr.Size = New System.Drawing.Size(214, 17)
        Me.rbOr.TabIndex = 55
        Me.rbOr.Text = "Or List:  Only 1 condition must pass true."
        Me.rbOr.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(403, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 21)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Conditions"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(369, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(279, 91)
        Me.Label4.TabIndex = 57
        '
        'frm_Set_Conditions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(671, 318)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.rbOr)
        Me.Controls.Add(Me.rbAnd)
        Me.Controls.Add(Me.buttAddCondition)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblSaveNote)
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.buttCancel)
        Me.Controls.Add(Me.buttSave)
        Me.Controls.Add(Me.txtExample)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Name = "frm_Set_Conditions"
        Me.Text = "Conditions"
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSaveNote As System.Windows.Forms.Label
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttCancel As System.Windows.Forms.Button
    Friend WithEvents buttSave As System.Windows.Forms.Button
    Friend WithEvents txtExample As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents buttAddCondition As System.Windows.Forms.Button
    Friend WithEvents rbAnd As System.Windows.Forms.RadioButton
    Friend WithEvents rbOr As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
