<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Inv_Import_Wiz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Inv_Import_Wiz))
        Me.buttNext = New System.Windows.Forms.Button()
        Me.pbStep1 = New System.Windows.Forms.PictureBox()
        Me.lblStep = New System.Windows.Forms.Label()
        Me.buttBack = New System.Windows.Forms.Button()
        CType(Me.pbStep1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'buttNext
        '
        Me.buttNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttNext.Location = New System.Drawing.Point(130, 340)
        Me.buttNext.Name = "buttNext"
        Me.buttNext.Size = New System.Drawing.Size(80, 33)
        Me.buttNext.TabIndex = 0
        Me.buttNext.Text = "Next"
        Me.buttNext.UseVisualStyleBackColor = True
        '
        'pbStep1
        '
        Me.pbStep1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbStep1.Image = CType(resources.GetObject("pbStep1.Image"), System.Drawing.Image)
        Me.pbStep1.Location = New System.Drawing.Point(12, 111)
        Me.pbStep1.Name = "pbStep1"
        Me.pbStep1.Size = New System.Drawing.Size(820, 191)
        Me.pbStep1.TabIndex = 1
        Me.pbStep1.TabStop = False
        '
        'lblStep
        '
        Me.lblStep.AutoSize = True
        Me.lblStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep.Location = New System.Drawing.Point(21, 23)
        Me.lblStep.Name = "lblStep"
        Me.lblStep.Size = New System.Drawing.Size(506, 72)
        Me.lblStep.TabIndex = 2
        Me.lblStep.Text = "Step 1)  Make sure your Columns are in the following order;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Title, SKU, Cost of P" &
    "art, Retail Price, Mfg, and Notes"
        '
        'buttBack
        '
        Me.buttBack.Enabled = False
        Me.buttBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttBack.Location = New System.Drawing.Point(25, 340)
        Me.buttBack.Name = "buttBack"
        Me.buttBack.Size = New System.Drawing.Size(80, 33)
        Me.buttBack.TabIndex = 3
        Me.buttBack.Text = "Back"
        Me.buttBack.UseVisualStyleBackColor = True
        '
        'frm_Inv_Import_Wiz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(849, 403)
        Me.Controls.Add(Me.buttBack)
        Me.Controls.Add(Me.lblStep)
        Me.Controls.Add(Me.pbStep1)
        Me.Controls.Add(Me.buttNext)
        Me.Name = "frm_Inv_Import_Wiz"
        Me.Text = "Part Import Wizard"
        CType(Me.pbStep1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents buttNext As Button
    Friend WithEvents pbStep1 As PictureBox
    Friend WithEvents lblStep As Label
    Friend WithEvents buttBack As Button
End Class
