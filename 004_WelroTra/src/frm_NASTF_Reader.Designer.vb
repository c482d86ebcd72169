<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_NASTF_Reader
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpOptions = New System.Windows.Forms.TabPage()
        Me.pPullByDate = New System.Windows.Forms.Panel()
        Me.cmbPP = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtp_From = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtp_To = New System.Windows.Forms.DateTimePicker()
        Me.rbPull_By_No = New System.Windows.Forms.RadioButton()
        Me.rbPull_by_Date = New System.Windows.Forms.RadioButton()
        Me.buttPullData = New System.Windows.Forms.Button()
        Me.buttSelectLocations = New System.Windows.Forms.Button()
        Me.lblLocations = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.gx = New Janus.Windows.GridEX.GridEX()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintNewEntriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintAllEntriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintOnlyAlreadyPrintedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoubleClickToPrintASingleFormToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControl1.SuspendLayout()
        Me.tpOptions.SuspendLayout()
        Me.pPullByDate.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpOptions)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(588, 540)
        Me.TabControl1.TabIndex = 0
        '
        'tpOptions
        '
        Me.tpOptions.Controls.Add(Me.pPullByDate)
        Me.tpOptions.Controls.Add(Me.rbPull_By_No)
        Me.tpOptions.Controls.Add(Me.rbPull_by_Date)
        Me.tpOptions.Controls.Add(Me.buttPullData)
        Me.tpOptions.Controls.Add(Me.buttSelectLocations)
        Me.tpOptions.Controls.Add(Me.lblLocations)
        Me.tpOptions.Controls.Add(Me.Label4)
        Me.tpOptions.Location = New System.Drawing.Point(4, 22)
        Me.tpOptions.Name = "tpOptions"
        Me.tpOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOptions.Size = New System.Drawing.Size(580, 514)
        Me.tpOptions.TabIndex = 0
        Me.tpOptions.Text = "Options"
        Me.tpOptions.UseVisualStyleBackColor = True
        '
        'pPullByDate
        '
        Me.pPullByDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pPullByDate.Controls.Add(Me.cmbPP)
        Me.pPullByDate.Controls.Add(Me.Label1)
        Me.pPullByDate.Controls.Add(Me.dtp_From)
        Me.pPullByDate.Controls.Add(Me.Label3)
        Me.pPullByDate.Controls.Add(Me.Label2)
        Me.pPullByDate.Controls.Add(Me.dtp_To)
        Me.pPullByDate.Enabled = False
        Me.pPullByDate.Location = New System.Drawing.Point(25, 89)
        Me.pPullByDate.Name = "pPullByDate"
        Me.pPullByDate.Size = New System.Drawing.Size(211, 159)
        Me.pPullByDate.TabIndex = 65
        '
        'cmbPP
        '
        Me.cmbPP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPP.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPP.Location = New System.Drawing.Point(15, 22)
        Me.cmbPP.MaxDropDownItems = 40
        Me.cmbPP.Name = "cmbPP"
        Me.cmbPP.Size = New System.Drawing.Size(175, 23)
        Me.cmbPP.TabIndex = 54
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Start Date"
        '
        'dtp_From
        '
        Me.dtp_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_From.Location = New System.Drawing.Point(10, 74)
        Me.dtp_From.Name = "dtp_From"
        Me.dtp_From.Size = New System.Drawing.Size(97, 20)
        Me.dtp_From.TabIndex = 52
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "Pay Period"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "End Date"
        '
        'dtp_To
        '
        Me.dtp_To.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_To.Location = New System.Drawing.Point(10, 115)
        Me.dtp_To.Name = "dtp_To"
        Me.dtp_To.Size = New System.Drawing.Size(97, 20)
        Me.dtp_To.TabIndex = 53
        '
        'rbPull_By_No
        '
        Me.rbPull_By_No.AutoSize = True
        Me.rbPull_By_No.Checked = True
        Me.rbPull_By_No.Location = New System.Drawing.Point(25, 30)
        Me.rbPull_By_No.Name = "rbPull_By_No"
        Me.rbPull_By_No.Size = New System.Drawing.Size(211, 17)
        Me.rbPull_By_No.TabIndex = 64
        Me.rbPull_By_No.TabStop = True
        Me.rbPull_By_No.Text = "Pull all forms that have not been printed"
        Me.rbPull_By_No.UseVisualStyleBackColor = True
        '
        'rbPull_by_Date
        '
        Me.rbPull_by_Date.AutoSize = True
        Me.rbPull_by_Date.Location = New System.Drawing.Point(25, 66)
        Me.rbPull_by_Date.Name = "rbPull_by_Date"
        Me.rbPull_by_Date.Size = New System.Drawing.Size(83, 17)
        Me.rbPull_by_Date.TabIndex = 63
        Me.rbPull_by_Date.Text = "Pull By Date"
        Me.rbPull_by_Date.UseVisualStyleBackColor = True
        '
        'buttPullData
        '
        Me.buttPullData.Location = New System.Drawing.Point(25, 274)
        Me.buttPullData.Name = "buttPullData"
        Me.buttPullData.Size = New System.Drawing.Size(117, 23)
        Me.buttPullData.TabIndex = 62
        Me.buttPullData.Text = "Pull Forms"
        Me.buttPullData.UseVisualStyleBackColor = True
        '
        'buttSelectLocations
        '
        Me.buttSelectLocations.Location = New System.Drawing.Point(290, 47)
        Me.buttSelectLocations.Name = "buttSelectLocations"
        Me.buttSelectLocations.Size = New System.Drawing.Size(117, 23)
        Me.buttSelectLocations.TabIndex = 61
        Me.buttSelectLocations.Text = "Select Locations"
        Me.buttSelectLocations.UseVisualStyleBackColor = True
        '
        'lblLocations
        '
        Me.lblLocations.AutoSize = True
        Me.lblLocations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLocations.Location = New System.Drawing.Point(290, 104)
        Me.lblLocations.Name = "lblLocations"
        Me.lblLocations.Size = New System.Drawing.Size(117, 15)
        Me.lblLocations.TabIndex = 60
        Me.lblLocations.Text = "No Locations Selected"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(293, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = "Locations"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gx)
        Me.TabPage2.Controls.Add(Me.MenuStrip1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(580, 514)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Forms"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'gx
        '
        Me.gx.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.gx.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gx.GroupByBoxVisible = False
        Me.gx.Location = New System.Drawing.Point(3, 27)
        Me.gx.Name = "gx"
        Me.gx.Size = New System.Drawing.Size(574, 484)
        Me.gx.TabIndex = 1
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintToolStripMenuItem, Me.DoubleClickToPrintASingleFormToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(574, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintNewEntriesToolStripMenuItem, Me.PrintAllEntriesToolStripMenuItem, Me.PrintOnlyAlreadyPrintedToolStripMenuItem, Me.PrintSelectedToolStripMenuItem})
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'PrintNewEntriesToolStripMenuItem
        '
        Me.PrintNewEntriesToolStripMenuItem.Name = "PrintNewEntriesToolStripMenuItem"
        Me.PrintNewEntriesToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.PrintNewEntriesToolStripMenuItem.Text = "Only New Forms"
        '
        'PrintAllEntriesToolStripMenuItem
        '
        Me.PrintAllEntriesToolStripMenuItem.Name = "PrintAllEntriesToolStripMenuItem"
        Me.PrintAllEntriesToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.PrintAllEntriesToolStripMenuItem.Text = "All Forms"
        '
        'PrintOnlyAlreadyPrintedToolStripMenuItem
        '
        Me.PrintOnlyAlreadyPrintedToolStripMenuItem.Name = "PrintOnlyAlreadyPrintedToolStripMenuItem"
        Me.PrintOnlyAlreadyPrintedToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.PrintOnlyAlreadyPrintedToolStripMenuItem.Text = "Only Already Printed"
        '
        'PrintSelectedToolStripMenuItem
        '
        Me.PrintSelectedToolStripMenuItem.Name = "PrintSelectedToolStripMenuItem"
        Me.PrintSelectedToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.PrintSelectedToolStripMenuItem.Text = "Selected/Highlighted Forms"
        '
        'DoubleClickToPrintASingleFormToolStripMenuItem
        '
        Me.DoubleClickToPrintASingleFormToolStripMenuItem.Enabled = False
        Me.DoubleClickToPrintASingleFormToolStripMenuItem.Name = "DoubleClickToPrintASingleFormToolStripMenuItem"
        Me.DoubleClickToPrintASingleFormToolStripMenuItem.Size = New System.Drawing.Size(197, 20)
        Me.DoubleClickToPrintASingleFormToolStripMenuItem.Text = "double click to print a single form"
        '
        'frm_NASTF_Reader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 540)
        Me.Controls.Add(Me.TabControl1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_NASTF_Reader"
        Me.Text = "NASTF Forms"
        Me.TabControl1.ResumeLayout(False)
        Me.tpOptions.ResumeLayout(False)
        Me.tpOptions.PerformLayout()
        Me.pPullByDate.ResumeLayout(False)
        Me.pPullByDate.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.gx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpOptions As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtp_To As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbPP As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtp_From As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents buttSelectLocations As System.Windows.Forms.Button
    Friend WithEvents lblLocations As System.Windows.Forms.Label
    Friend WithEvents buttPullData As System.Windows.Forms.Button
    Friend WithEvents gx As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintNewEntriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintAllEntriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintOnlyAlreadyPrintedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pPullByDate As System.Windows.Forms.Panel
    Friend WithEvents rbPull_By_No As System.Windows.Forms.RadioButton
    Friend WithEvents rbPull_by_Date As System.Windows.Forms.RadioButton
    Friend WithEvents DoubleClickToPrintASingleFormToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
