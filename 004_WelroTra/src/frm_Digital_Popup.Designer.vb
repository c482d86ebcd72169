<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Digital_Popup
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
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.buttDismiss = New System.Windows.Forms.Button()
        Me.buttFetch = New System.Windows.Forms.Button()
        Me.lblCountDown = New System.Windows.Forms.Label()
        Me.pDetails = New System.Windows.Forms.Panel()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.lblVis_ID = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.pDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.Azure
        Me.lblMsg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(0, 0)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(113, 91)
        Me.lblMsg.TabIndex = 0
        Me.lblMsg.Text = "Torsarix"
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMsg.Visible = False
        '
        'buttDismiss
        '
        Me.buttDismiss.Dock = System.Windows.Forms.DockStyle.Right
        Me.buttDismiss.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttDismiss.Location = New System.Drawing.Point(188, 0)
        Me.buttDismiss.Name = "buttDismiss"
        Me.buttDismiss.Size = New System.Drawing.Size(75, 91)
        Me.buttDismiss.TabIndex = 1
        Me.buttDismiss.TabStop = False
        Me.buttDismiss.Text = "Dismiss"
        Me.buttDismiss.UseVisualStyleBackColor = True
        '
        'buttFetch
        '
        Me.buttFetch.Dock = System.Windows.Forms.DockStyle.Right
        Me.buttFetch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttFetch.Location = New System.Drawing.Point(113, 0)
        Me.buttFetch.Name = "buttFetch"
        Me.buttFetch.Size = New System.Drawing.Size(75, 91)
        Me.buttFetch.TabIndex = 2
        Me.buttFetch.TabStop = False
        Me.buttFetch.Text = "Fetch"
        Me.buttFetch.UseVisualStyleBackColor = True
        '
        'lblCountDown
        '
        Me.lblCountDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCountDown.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCountDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountDown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCountDown.Location = New System.Drawing.Point(263, 0)
        Me.lblCountDown.Name = "lblCountDown"
        Me.lblCountDown.Size = New System.Drawing.Size(80, 91)
        Me.lblCountDown.TabIndex = 3
        Me.lblCountDown.Text = "59 sec"
        Me.lblCountDown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pDetails
        '
        Me.pDetails.Controls.Add(Me.lblVis_ID)
        Me.pDetails.Controls.Add(Me.lblLocation)
        Me.pDetails.Controls.Add(Me.lblAccount)
        Me.pDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pDetails.Location = New System.Drawing.Point(0, 0)
        Me.pDetails.Name = "pDetails"
        Me.pDetails.Size = New System.Drawing.Size(113, 91)
        Me.pDetails.TabIndex = 4
        '
        'lblAccount
        '
        Me.lblAccount.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccount.Location = New System.Drawing.Point(0, 0)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(113, 18)
        Me.lblAccount.TabIndex = 0
        Me.lblAccount.Text = "Torsarix"
        Me.lblAccount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVis_ID
        '
        Me.lblVis_ID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVis_ID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblVis_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVis_ID.Location = New System.Drawing.Point(0, 18)
        Me.lblVis_ID.Name = "lblVis_ID"
        Me.lblVis_ID.Size = New System.Drawing.Size(113, 55)
        Me.lblVis_ID.TabIndex = 1
        Me.lblVis_ID.Text = "Torsarix Torsarix Torsarix"
        Me.lblVis_ID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLocation
        '
        Me.lblLocation.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.Location = New System.Drawing.Point(0, 73)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(113, 18)
        Me.lblLocation.TabIndex = 2
        Me.lblLocation.Text = "Torsarix"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Digital_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(343, 91)
        Me.ControlBox = False
        Me.Controls.Add(Me.pDetails)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.buttFetch)
        Me.Controls.Add(Me.buttDismiss)
        Me.Controls.Add(Me.lblCountDown)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Digital_Popup"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "New Digital"
        Me.TopMost = True
        Me.pDetails.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents buttDismiss As System.Windows.Forms.Button
    Friend WithEvents buttFetch As System.Windows.Forms.Button
    Friend WithEvents lblCountDown As System.Windows.Forms.Label
    Friend WithEvents pDetails As System.Windows.Forms.Panel
    Friend WithEvents lblVis_ID As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lblAccount As System.Windows.Forms.Label
End Class
