<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Admin_Settings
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
        Me.buttForce_Login = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.buttCenter = New System.Windows.Forms.Button()
        Me.buttRoadside_Veh = New System.Windows.Forms.Button()
        Me.buttLocksmith_Veh = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.buttCleanupDateIndex = New System.Windows.Forms.Button()
        Me.buttDBShiftReport = New System.Windows.Forms.Button()
        Me.buttLogViewer = New System.Windows.Forms.Button()
        Me.buttMgr = New System.Windows.Forms.Button()
        Me.buttSwoopControl = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.buttMassEmail = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'buttForce_Login
        '
        Me.buttForce_Login.Enabled = False
        Me.buttForce_Login.Location = New System.Drawing.Point(12, 12)
        Me.buttForce_Login.Name = "buttForce_Login"
        Me.buttForce_Login.Size = New System.Drawing.Size(187, 53)
        Me.buttForce_Login.TabIndex = 0
        Me.buttForce_Login.Text = "Force Connections to Backup"
        Me.buttForce_Login.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(205, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(205, 52)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "During an outage of the Primary Cluster, this will force new logins to auto conne" &
    "ct to the Backup Cluster"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'buttCenter
        '
        Me.buttCenter.BackColor = System.Drawing.Color.LightBlue
        Me.buttCenter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.AliceBlue
        Me.buttCenter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttCenter.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttCenter.ForeColor = System.Drawing.Color.Black
        Me.buttCenter.Location = New System.Drawing.Point(12, 71)
        Me.buttCenter.Name = "buttCenter"
        Me.buttCenter.Size = New System.Drawing.Size(187, 52)
        Me.buttCenter.TabIndex = 497
        Me.buttCenter.Text = "Dispatch Center Settings"
        Me.buttCenter.UseCompatibleTextRendering = True
        Me.buttCenter.UseVisualStyleBackColor = False
        '
        'buttRoadside_Veh
        '
        Me.buttRoadside_Veh.Location = New System.Drawing.Point(261, 201)
        Me.buttRoadside_Veh.Name = "buttRoadside_Veh"
        Me.buttRoadside_Veh.Size = New System.Drawing.Size(187, 53)
        Me.buttRoadside_Veh.TabIndex = 498
        Me.buttRoadside_Veh.Text = "Roadside Vehicles"
        Me.buttRoadside_Veh.UseVisualStyleBackColor = True
        Me.buttRoadside_Veh.Visible = False
        '
        'buttLocksmith_Veh
        '
        Me.buttLocksmith_Veh.Location = New System.Drawing.Point(12, 129)
        Me.buttLocksmith_Veh.Name = "buttLocksmith_Veh"
        Me.buttLocksmith_Veh.Size = New System.Drawing.Size(187, 53)
        Me.buttLocksmith_Veh.TabIndex = 499
        Me.buttLocksmith_Veh.Text = "Vehicles"
        Me.buttLocksmith_Veh.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(225, 135)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 60)
        Me.Button1.TabIndex = 500
        Me.Button1.Text = "Dont Press Me"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'buttCleanupDateIndex
        '
        Me.buttCleanupDateIndex.Location = New System.Drawing.Point(12, 188)
        Me.buttCleanupDateIndex.Name = "buttCleanupDateIndex"
        Me.buttCleanupDateIndex.Size = New System.Drawing.Size(187, 53)
        Me.buttCleanupDateIndex.TabIndex = 501
        Me.buttCleanupDateIndex.Text = "Cleanup Date Indexes"
        Me.buttCleanupDateIndex.UseVisualStyleBackColor = True
        '
        'buttDBShiftReport
        '
        Me.buttDBShiftReport.Location = New System.Drawing.Point(208, 70)
        Me.buttDBShiftReport.Name = "buttDBShiftReport"
        Me.buttDBShiftReport.Size = New System.Drawing.Size(187, 53)
        Me.buttDBShiftReport.TabIndex = 502
        Me.buttDBShiftReport.Text = "DB Shift Report"
        Me.buttDBShiftReport.UseVisualStyleBackColor = True
        '
        'buttLogViewer
        '
        Me.buttLogViewer.Location = New System.Drawing.Point(12, 247)
        Me.buttLogViewer.Name = "buttLogViewer"
        Me.buttLogViewer.Size = New System.Drawing.Size(187, 53)
        Me.buttLogViewer.TabIndex = 503
        Me.buttLogViewer.Text = "Logs"
        Me.buttLogViewer.UseVisualStyleBackColor = True
        '
        'buttMgr
        '
        Me.buttMgr.Location = New System.Drawing.Point(12, 306)
        Me.buttMgr.Name = "buttMgr"
        Me.buttMgr.Size = New System.Drawing.Size(187, 53)
        Me.buttMgr.TabIndex = 504
        Me.buttMgr.Text = "Mirror Manager"
        Me.buttMgr.UseVisualStyleBackColor = True
        '
        'buttSwoopControl
        '
        Me.buttSwoopControl.Location = New System.Drawing.Point(225, 306)
        Me.buttSwoopControl.Name = "buttSwoopControl"
        Me.buttSwoopControl.Size = New System.Drawing.Size(187, 53)
        Me.buttSwoopControl.TabIndex = 505
        Me.buttSwoopControl.Text = "Swoop Test"
        Me.buttSwoopControl.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(269, 260)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(187, 53)
        Me.Button2.TabIndex = 506
        Me.Button2.Text = "Test"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(12, 365)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(187, 53)
        Me.Button3.TabIndex = 507
        Me.Button3.Text = "Duplicate all Accounts from a location to another"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 424)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(444, 23)
        Me.ProgressBar1.TabIndex = 508
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(208, 129)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(187, 53)
        Me.Button4.TabIndex = 509
        Me.Button4.Text = "Skill Set"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'buttMassEmail
        '
        Me.buttMassEmail.Location = New System.Drawing.Point(225, 365)
        Me.buttMassEmail.Name = "buttMassEmail"
        Me.buttMassEmail.Size = New System.Drawing.Size(187, 53)
        Me.buttMassEmail.TabIndex = 499
        Me.buttMassEmail.Text = "Mass Email"
        Me.buttMassEmail.UseVisualStyleBackColor = True
        '
        'frm_Admin_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 459)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.buttSwoopControl)
        Me.Controls.Add(Me.buttMgr)
        Me.Controls.Add(Me.buttLogViewer)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.buttDBShiftReport)
        Me.Controls.Add(Me.buttCleanupDateIndex)
        Me.Controls.Add(Me.buttMassEmail)
        Me.Controls.Add(Me.buttLocksmith_Veh)
        Me.Controls.Add(Me.buttRoadside_Veh)
        Me.Controls.Add(Me.buttCenter)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.buttForce_Login)
        Me.Name = "frm_Admin_Settings"
        Me.Text = "Admin Settings"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents buttForce_Login As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents buttCenter As Button
    Friend WithEvents buttRoadside_Veh As Button
    Friend WithEvents buttLocksmith_Veh As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents buttCleanupDateIndex As Button
    Friend WithEvents buttDBShiftReport As Button
    Friend WithEvents buttLogViewer As Button
    Friend WithEvents buttMgr As Button
    Friend WithEvents buttSwoopControl As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Button4 As Button
    Friend WithEvents buttMassEmail As Button
End Class
