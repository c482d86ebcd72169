<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ETA_Lookup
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
        Me.lblTech = New System.Windows.Forms.Label()
        Me.lblJob = New System.Windows.Forms.Label()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.buttClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblTech
        '
        Me.lblTech.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTech.Location = New System.Drawing.Point(12, 9)
        Me.lblTech.Name = "lblTech"
        Me.lblTech.Size = New System.Drawing.Size(320, 18)
        Me.lblTech.TabIndex = 0
        '
        'lblJob
        '
        Me.lblJob.ForeColor = System.Drawing.Color.DimGray
        Me.lblJob.Location = New System.Drawing.Point(12, 29)
        Me.lblJob.Name = "lblJob"
        Me.lblJob.Size = New System.Drawing.Size(320, 32)
        Me.lblJob.TabIndex = 1
        '
        'lblResult
        '
        Me.lblResult.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblResult.Location = New System.Drawing.Point(12, 66)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.Size = New System.Drawing.Size(320, 84)
        Me.lblResult.TabIndex = 2
        Me.lblResult.Text = "Looking up..."
        '
        'buttRefresh
        '
        Me.buttRefresh.UseVisualStyleBackColor = True
        Me.buttRefresh.Location = New System.Drawing.Point(12, 158)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(156, 28)
        Me.buttRefresh.TabIndex = 3
        Me.buttRefresh.Text = "Refresh"
        '
        'buttClose
        '
        Me.buttClose.UseVisualStyleBackColor = True
        Me.buttClose.Location = New System.Drawing.Point(176, 158)
        Me.buttClose.Name = "buttClose"
        Me.buttClose.Size = New System.Drawing.Size(156, 28)
        Me.buttClose.TabIndex = 4
        Me.buttClose.Text = "Close"
        '
        'frm_ETA_Lookup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.buttClose
        Me.ClientSize = New System.Drawing.Size(344, 198)
        Me.Controls.Add(Me.lblTech)
        Me.Controls.Add(Me.lblJob)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.buttRefresh)
        Me.Controls.Add(Me.buttClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frm_ETA_Lookup"
        Me.Text = "Get ETA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTech As System.Windows.Forms.Label
    Friend WithEvents lblJob As System.Windows.Forms.Label
    Friend WithEvents lblResult As System.Windows.Forms.Label
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents buttClose As System.Windows.Forms.Button
End Class
