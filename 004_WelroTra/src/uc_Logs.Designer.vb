<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_Logs
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.pTop = New System.Windows.Forms.Panel()
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.pRegFilter = New System.Windows.Forms.Panel()
        Me.cbMasterAccount = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtp_Start = New System.Windows.Forms.DateTimePicker()
        Me.lvLocs = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = DirectCast(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbPersonnel = New System.Windows.Forms.CheckBox()
        Me.cbAccunts = New System.Windows.Forms.CheckBox()
        Me.cbLocations = New System.Windows.Forms.CheckBox()
        Me.dtp_End = New System.Windows.Forms.DateTimePicker()
        Me.lblPerLookup = New System.Windows.Forms.Label()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTop.SuspendLayout()
        Me.pRegFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.Location = New System.Drawing.Point(0, 174)
        Me.gx.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(921, 534)
        Me.gx.TabIndex = 1
        '
        'pTop
        '
        Me.pTop.Controls.Add(Me.buttRefresh)
        Me.pTop.Controls.Add(Me.pRegFilter)
        Me.pTop.Controls.Add(Me.lblPerLookup)
        Me.pTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pTop.Enabled = False
        Me.pTop.Location = New System.Drawing.Point(0, 0)
        Me.pTop.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pTop.Name = "pTop"
        Me.pTop.Size = New System.Drawing.Size(921, 174)
        Me.pTop.TabIndex = 2
        '
        'buttRefresh
        '
        Me.buttRefresh.Location = New System.Drawing.Point(14, 31)
        Me.buttRefresh.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(112, 118)
        Me.buttRefresh.TabIndex = 0
        Me.buttRefresh.Text = "Refresh"
        Me.buttRefresh.UseVisualStyleBackColor = True
        '
        'pRegFilter
        '
        Me.pRegFilter.Controls.Add(Me.Label1)
        Me.pRegFilter.Controls.Add(Me.Label3)
        Me.pRegFilter.Controls.Add(Me.Label4)
        Me.pRegFilter.Controls.Add(Me.dtp_Start)
        Me.pRegFilter.Controls.Add(Me.lvLocs)
        Me.pRegFilter.Controls.Add(Me.Label2)
        Me.pRegFilter.Controls.Add(Me.cbPersonnel)
        Me.pRegFilter.Controls.Add(Me.cbAccunts)
        Me.pRegFilter.Controls.Add(Me.cbLocations)
        Me.pRegFilter.Controls.Add(Me.dtp_End)
        Me.pRegFilter.Controls.Add(Me.cbMasterAccount)
        Me.pRegFilter.Location = New System.Drawing.Point(135, 0)
        Me.pRegFilter.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pRegFilter.Name = "pRegFilter"
        Me.pRegFilter.Size = New System.Drawing.Size(786, 174)
        Me.pRegFilter.TabIndex = 12
        '
        'cbMasterAccount
        '
        Me.cbMasterAccount.AutoSize = True
        Me.cbMasterAccount.Checked = True
        Me.cbMasterAccount.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbMasterAccount.Location = New System.Drawing.Point(9, 132)
        Me.cbMasterAccount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbMasterAccount.Name = "cbMasterAccount"
        Me.cbMasterAccount.Size = New System.Drawing.Size(147, 24)
        Me.cbMasterAccount.TabIndex = 11
        Me.cbMasterAccount.Text = "Master Account"
        Me.cbMasterAccount.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(18, 29)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Section"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(226, 80)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 20)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Between"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(442, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 25)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Location Filter"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dtp_Start
        '
        Me.dtp_Start.Location = New System.Drawing.Point(130, 49)
        Me.dtp_Start.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtp_Start.Name = "dtp_Start"
        Me.dtp_Start.Size = New System.Drawing.Size(298, 26)
        Me.dtp_Start.TabIndex = 4
        '
        'lvLocs
        '
        Me.lvLocs.CheckBoxes = True
        Me.lvLocs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvLocs.HideSelection = False
        Me.lvLocs.Location = New System.Drawing.Point(440, 25)
        Me.lvLocs.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lvLocs.Name = "lvLocs"
        Me.lvLocs.Size = New System.Drawing.Size(331, 147)
        Me.lvLocs.TabIndex = 1
        Me.lvLocs.UseCompatibleStateImageBehavior = False
        Me.lvLocs.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Location"
        Me.ColumnHeader1.Width = 193
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(132, 14)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(172, 35)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Search Range"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cbPersonnel
        '
        Me.cbPersonnel.AutoSize = True
        Me.cbPersonnel.Checked = True
        Me.cbPersonnel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbPersonnel.Location = New System.Drawing.Point(8, 54)
        Me.cbPersonnel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbPersonnel.Name = "cbPersonnel"
        Me.cbPersonnel.Size = New System.Drawing.Size(106, 24)
        Me.cbPersonnel.TabIndex = 2
        Me.cbPersonnel.Text = "Personnel"
        Me.cbPersonnel.UseVisualStyleBackColor = True
        '
        'cbAccunts
        '
        Me.cbAccunts.AutoSize = True
        Me.cbAccunts.Checked = True
        Me.cbAccunts.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAccunts.Location = New System.Drawing.Point(8, 80)
        Me.cbAccunts.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbAccunts.Name = "cbAccunts"
        Me.cbAccunts.Size = New System.Drawing.Size(102, 24)
        Me.cbAccunts.TabIndex = 3
        Me.cbAccunts.Text = "Accounts"
        Me.cbAccunts.UseVisualStyleBackColor = True
        '
        'cbLocations
        '
        Me.cbLocations.AutoSize = True
        Me.cbLocations.Checked = True
        Me.cbLocations.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbLocations.Location = New System.Drawing.Point(8, 106)
        Me.cbLocations.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cbLocations.Name = "cbLocations"
        Me.cbLocations.Size = New System.Drawing.Size(104, 24)
        Me.cbLocations.TabIndex = 6
        Me.cbLocations.Text = "Locations"
        Me.cbLocations.UseVisualStyleBackColor = True
        '
        'dtp_End
        '
        Me.dtp_End.Location = New System.Drawing.Point(130, 104)
        Me.dtp_End.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtp_End.Name = "dtp_End"
        Me.dtp_End.Size = New System.Drawing.Size(298, 26)
        Me.dtp_End.TabIndex = 5
        '
        'lblPerLookup
        '
        Me.lblPerLookup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerLookup.Location = New System.Drawing.Point(132, 31)
        Me.lblPerLookup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPerLookup.Name = "lblPerLookup"
        Me.lblPerLookup.Size = New System.Drawing.Size(284, 46)
        Me.lblPerLookup.TabIndex = 11
        Me.lblPerLookup.Text = "Label5"
        Me.lblPerLookup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPerLookup.Visible = False
        '
        'uc_Logs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gx)
        Me.Controls.Add(Me.pTop)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "uc_Logs"
        Me.Size = New System.Drawing.Size(921, 708)
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTop.ResumeLayout(False)
        Me.pRegFilter.ResumeLayout(False)
        Me.pRegFilter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents pTop As Panel
    Friend WithEvents buttRefresh As Button
    Friend WithEvents lvLocs As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cbAccunts As System.Windows.Forms.CheckBox
    Friend WithEvents cbPersonnel As System.Windows.Forms.CheckBox
    Friend WithEvents dtp_End As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_Start As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbLocations As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblPerLookup As System.Windows.Forms.Label
    Friend WithEvents pRegFilter As System.Windows.Forms.Panel
    Friend WithEvents cbMasterAccount As System.Windows.Forms.CheckBox
End Class
