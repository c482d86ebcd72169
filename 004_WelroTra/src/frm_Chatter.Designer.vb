<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_Chatter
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.gxUsers = New Janus.Windows.GridEX.GridEX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cbCenter = New System.Windows.Forms.CheckBox()
        Me.cbGlobal = New System.Windows.Forms.CheckBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.pbSending = New System.Windows.Forms.PictureBox()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.gxUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pbSending, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtMessage)
        Me.SplitContainer1.Panel2.Controls.Add(Me.pbSending)
        Me.SplitContainer1.Panel2MinSize = 20
        Me.SplitContainer1.Size = New System.Drawing.Size(704, 524)
        Me.SplitContainer1.SplitterDistance = 495
        Me.SplitContainer1.TabIndex = 4
        Me.SplitContainer1.TabStop = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.WebBrowser1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.gxUsers)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Size = New System.Drawing.Size(704, 495)
        Me.SplitContainer2.SplitterDistance = 590
        Me.SplitContainer2.TabIndex = 2
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(590, 495)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.TabStop = False
        '
        'gxUsers
        '
        Me.gxUsers.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxUsers.GroupByBoxVisible = False
        Me.gxUsers.Location = New System.Drawing.Point(0, 0)
        Me.gxUsers.Name = "gxUsers"
        Me.gxUsers.Size = New System.Drawing.Size(110, 449)
        Me.gxUsers.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cbCenter)
        Me.Panel1.Controls.Add(Me.cbGlobal)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 449)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(110, 46)
        Me.Panel1.TabIndex = 2
        '
        'cbCenter
        '
        Me.cbCenter.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbCenter.AutoCheck = False
        Me.cbCenter.Location = New System.Drawing.Point(5, 24)
        Me.cbCenter.Name = "cbCenter"
        Me.cbCenter.Size = New System.Drawing.Size(101, 24)
        Me.cbCenter.TabIndex = 3
        Me.cbCenter.Text = "Global"
        Me.cbCenter.UseVisualStyleBackColor = True
        '
        'cbGlobal
        '
        Me.cbGlobal.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbGlobal.AutoCheck = False
        Me.cbGlobal.Checked = True
        Me.cbGlobal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbGlobal.Location = New System.Drawing.Point(5, 1)
        Me.cbGlobal.Name = "cbGlobal"
        Me.cbGlobal.Size = New System.Drawing.Size(101, 24)
        Me.cbGlobal.TabIndex = 2
        Me.cbGlobal.Text = "Global"
        Me.cbGlobal.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.AcceptsReturn = True
        Me.txtMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMessage.Location = New System.Drawing.Point(16, 0)
        Me.txtMessage.MaxLength = 2000
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(688, 20)
        Me.txtMessage.TabIndex = 1
        '
        'pbSending
        '
        Me.pbSending.BackColor = System.Drawing.Color.White
        Me.pbSending.Dock = System.Windows.Forms.DockStyle.Left
        Me.pbSending.Image = My.Resources.Resources.arrows16
        Me.pbSending.Location = New System.Drawing.Point(0, 0)
        Me.pbSending.Name = "pbSending"
        Me.pbSending.Size = New System.Drawing.Size(16, 25)
        Me.pbSending.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbSending.TabIndex = 2
        Me.pbSending.TabStop = False
        Me.pbSending.Visible = False
        '
        'frm_Chatter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(704, 524)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Chatter"
        Me.Text = "Chatter"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.gxUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbSending, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents gxUsers As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents pbSending As System.Windows.Forms.PictureBox
    Friend WithEvents cbCenter As System.Windows.Forms.CheckBox
    Friend WithEvents cbGlobal As System.Windows.Forms.CheckBox
End Class
