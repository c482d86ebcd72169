<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_RSO__Account_Search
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
        Me.txtTerms = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.buttFetchJob = New System.Windows.Forms.Button()
        Me.txtPO = New System.Windows.Forms.TextBox()
        Me.lblPO = New System.Windows.Forms.Label()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTerms
        '
        Me.txtTerms.Location = New System.Drawing.Point(57, 16)
        Me.txtTerms.Name = "txtTerms"
        Me.txtTerms.Size = New System.Drawing.Size(134, 20)
        Me.txtTerms.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(27, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Area"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Sub Areas"
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(0, 84)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(372, 286)
        Me.gx.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.buttFetchJob)
        Me.Panel1.Controls.Add(Me.txtPO)
        Me.Panel1.Controls.Add(Me.lblPO)
        Me.Panel1.Controls.Add(Me.txtTerms)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(372, 71)
        Me.Panel1.TabIndex = 3
        '
        'buttFetchJob
        '
        Me.buttFetchJob.Enabled = False
        Me.buttFetchJob.Location = New System.Drawing.Point(198, 12)
        Me.buttFetchJob.Name = "buttFetchJob"
        Me.buttFetchJob.Size = New System.Drawing.Size(105, 50)
        Me.buttFetchJob.TabIndex = 5
        Me.buttFetchJob.Text = "Select Area && Enter PO"
        Me.buttFetchJob.UseVisualStyleBackColor = True
        '
        'txtPO
        '
        Me.txtPO.Location = New System.Drawing.Point(57, 42)
        Me.txtPO.Name = "txtPO"
        Me.txtPO.Size = New System.Drawing.Size(134, 20)
        Me.txtPO.TabIndex = 3
        '
        'lblPO
        '
        Me.lblPO.AutoSize = True
        Me.lblPO.ForeColor = System.Drawing.Color.Black
        Me.lblPO.Location = New System.Drawing.Point(33, 45)
        Me.lblPO.Name = "lblPO"
        Me.lblPO.Size = New System.Drawing.Size(22, 13)
        Me.lblPO.TabIndex = 4
        Me.lblPO.Text = "PO"
        '
        'frm_RSO__Account_Search
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(372, 370)
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_RSO__Account_Search"
        Me.Text = "Account Search"
        Me.TopMost = True
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtTerms As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel1 As Panel
    Friend WithEvents buttFetchJob As Button
    Friend WithEvents txtPO As TextBox
    Friend WithEvents lblPO As Label
End Class
