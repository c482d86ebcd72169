<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Inv_Bulk_Transfer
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
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gxA = New Janus.Windows.GridEX.GridEX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pbVeh1Pic = New System.Windows.Forms.PictureBox()
        Me.cmbGroupA = New System.Windows.Forms.ComboBox()
        Me.txtSearchA = New System.Windows.Forms.TextBox()
        Me.cmbVehA = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.gxTrans = New Janus.Windows.GridEX.GridEX()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.buttReset = New System.Windows.Forms.Button()
        Me.buttConfirmTransfer = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.buttUndo = New System.Windows.Forms.Button()
        Me.buttTrans_Confirm = New System.Windows.Forms.Button()
        Me.lblPartTitle = New System.Windows.Forms.Label()
        Me.lblTran_Shift = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtTran_Part2 = New System.Windows.Forms.TextBox()
        Me.txtTran_Part1 = New System.Windows.Forms.TextBox()
        Me.hscrollTrans = New System.Windows.Forms.HScrollBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.gxB = New Janus.Windows.GridEX.GridEX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pbVeh2Pic = New System.Windows.Forms.PictureBox()
        Me.cmbGroupB = New System.Windows.Forms.ComboBox()
        Me.txtSearchB = New System.Windows.Forms.TextBox()
        Me.cmbVehB = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.gxA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.pbVeh1Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.gxTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.gxB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pbVeh2Pic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.gxA)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1016, 638)
        Me.SplitContainer1.SplitterDistance = 350
        Me.SplitContainer1.TabIndex = 0
        '
        'gxA
        '
        Me.gxA.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxA.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxA.GroupByBoxVisible = False
        Me.gxA.Location = New System.Drawing.Point(0, 100)
        Me.gxA.Name = "gxA"
        Me.gxA.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxA.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxA.Size = New System.Drawing.Size(350, 538)
        Me.gxA.TabIndex = 36
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pbVeh1Pic)
        Me.Panel2.Controls.Add(Me.cmbGroupA)
        Me.Panel2.Controls.Add(Me.txtSearchA)
        Me.Panel2.Controls.Add(Me.cmbVehA)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(350, 100)
        Me.Panel2.TabIndex = 0
        '
        'pbVeh1Pic
        '
        Me.pbVeh1Pic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbVeh1Pic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbVeh1Pic.Location = New System.Drawing.Point(218, 7)
        Me.pbVeh1Pic.Name = "pbVeh1Pic"
        Me.pbVeh1Pic.Size = New System.Drawing.Size(100, 60)
        Me.pbVeh1Pic.TabIndex = 6
        Me.pbVeh1Pic.TabStop = False
        '
        'cmbGroupA
        '
        Me.cmbGroupA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroupA.FormattingEnabled = True
        Me.cmbGroupA.Location = New System.Drawing.Point(136, 73)
        Me.cmbGroupA.Name = "cmbGroupA"
        Me.cmbGroupA.Size = New System.Drawing.Size(157, 21)
        Me.cmbGroupA.TabIndex = 4
        '
        'txtSearchA
        '
        Me.txtSearchA.Location = New System.Drawing.Point(13, 74)
        Me.txtSearchA.Name = "txtSearchA"
        Me.txtSearchA.Size = New System.Drawing.Size(117, 20)
        Me.txtSearchA.TabIndex = 2
        '
        'cmbVehA
        '
        Me.cmbVehA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVehA.FormattingEnabled = True
        Me.cmbVehA.Location = New System.Drawing.Point(12, 22)
        Me.cmbVehA.Name = "cmbVehA"
        Me.cmbVehA.Size = New System.Drawing.Size(159, 21)
        Me.cmbVehA.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(138, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 22)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Group"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(16, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 22)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Search"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(14, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 22)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Vehicle/Facility"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.gxTrans)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel3)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.gxB)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Size = New System.Drawing.Size(662, 638)
        Me.SplitContainer2.SplitterDistance = 292
        Me.SplitContainer2.TabIndex = 0
        '
        'gxTrans
        '
        Me.gxTrans.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxTrans.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxTrans.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxTrans.GroupByBoxVisible = False
        Me.gxTrans.Location = New System.Drawing.Point(0, 196)
        Me.gxTrans.Name = "gxTrans"
        Me.gxTrans.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxTrans.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxTrans.Size = New System.Drawing.Size(292, 342)
        Me.gxTrans.TabIndex = 37
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.buttReset)
        Me.Panel4.Controls.Add(Me.buttConfirmTransfer)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 538)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(292, 100)
        Me.Panel4.TabIndex = 1
        '
        'buttReset
        '
        Me.buttReset.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttReset.Location = New System.Drawing.Point(181, 31)
        Me.buttReset.Name = "buttReset"
        Me.buttReset.Size = New System.Drawing.Size(79, 37)
        Me.buttReset.TabIndex = 132
        Me.buttReset.Text = "Reset All"
        Me.buttReset.UseVisualStyleBackColor = True
        '
        'buttConfirmTransfer
        '
        Me.buttConfirmTransfer.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttConfirmTransfer.Location = New System.Drawing.Point(32, 31)
        Me.buttConfirmTransfer.Name = "buttConfirmTransfer"
        Me.buttConfirmTransfer.Size = New System.Drawing.Size(139, 37)
        Me.buttConfirmTransfer.TabIndex = 132
        Me.buttConfirmTransfer.Text = "Confirm Transfer"
        Me.buttConfirmTransfer.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.buttUndo)
        Me.Panel3.Controls.Add(Me.buttTrans_Confirm)
        Me.Panel3.Controls.Add(Me.lblPartTitle)
        Me.Panel3.Controls.Add(Me.lblTran_Shift)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.txtTran_Part2)
        Me.Panel3.Controls.Add(Me.txtTran_Part1)
        Me.Panel3.Controls.Add(Me.hscrollTrans)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(292, 196)
        Me.Panel3.TabIndex = 0
        '
        'buttUndo
        '
        Me.buttUndo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttUndo.Enabled = False
        Me.buttUndo.Location = New System.Drawing.Point(209, 157)
        Me.buttUndo.Name = "buttUndo"
        Me.buttUndo.Size = New System.Drawing.Size(64, 24)
        Me.buttUndo.TabIndex = 132
        Me.buttUndo.Text = "Cancel"
        Me.buttUndo.UseVisualStyleBackColor = True
        '
        'buttTrans_Confirm
        '
        Me.buttTrans_Confirm.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.buttTrans_Confirm.Enabled = False
        Me.buttTrans_Confirm.Location = New System.Drawing.Point(104, 157)
        Me.buttTrans_Confirm.Name = "buttTrans_Confirm"
        Me.buttTrans_Confirm.Size = New System.Drawing.Size(79, 24)
        Me.buttTrans_Confirm.TabIndex = 131
        Me.buttTrans_Confirm.Text = "Confirm"
        Me.buttTrans_Confirm.UseVisualStyleBackColor = True
        '
        'lblPartTitle
        '
        Me.lblPartTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblPartTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPartTitle.Location = New System.Drawing.Point(28, 13)
        Me.lblPartTitle.Name = "lblPartTitle"
        Me.lblPartTitle.Size = New System.Drawing.Size(231, 44)
        Me.lblPartTitle.TabIndex = 130
        Me.lblPartTitle.Text = "No Selected Part"
        Me.lblPartTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTran_Shift
        '
        Me.lblTran_Shift.ForeColor = System.Drawing.Color.Black
        Me.lblTran_Shift.Location = New System.Drawing.Point(25, 105)
        Me.lblTran_Shift.Name = "lblTran_Shift"
        Me.lblTran_Shift.Size = New System.Drawing.Size(195, 13)
        Me.lblTran_Shift.TabIndex = 129
        Me.lblTran_Shift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(3, 182)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Transfer List"
        '
        'txtTran_Part2
        '
        Me.txtTran_Part2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTran_Part2.Location = New System.Drawing.Point(221, 81)
        Me.txtTran_Part2.Name = "txtTran_Part2"
        Me.txtTran_Part2.Size = New System.Drawing.Size(64, 20)
        Me.txtTran_Part2.TabIndex = 3
        Me.txtTran_Part2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTran_Part1
        '
        Me.txtTran_Part1.Location = New System.Drawing.Point(6, 82)
        Me.txtTran_Part1.Name = "txtTran_Part1"
        Me.txtTran_Part1.Size = New System.Drawing.Size(64, 20)
        Me.txtTran_Part1.TabIndex = 2
        '
        'hscrollTrans
        '
        Me.hscrollTrans.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hscrollTrans.LargeChange = 1
        Me.hscrollTrans.Location = New System.Drawing.Point(6, 118)
        Me.hscrollTrans.Minimum = -100
        Me.hscrollTrans.Name = "hscrollTrans"
        Me.hscrollTrans.Size = New System.Drawing.Size(279, 34)
        Me.hscrollTrans.TabIndex = 126
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(224, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 24)
        Me.Label14.TabIndex = 123
        Me.Label14.Text = "Stock"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(9, 57)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 24)
        Me.Label13.TabIndex = 122
        Me.Label13.Text = "Stock"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'gxB
        '
        Me.gxB.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxB.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        Me.gxB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxB.GroupByBoxVisible = False
        Me.gxB.Location = New System.Drawing.Point(0, 100)
        Me.gxB.Name = "gxB"
        Me.gxB.PreviewRowFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.gxB.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.gxB.Size = New System.Drawing.Size(366, 538)
        Me.gxB.TabIndex = 36
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pbVeh2Pic)
        Me.Panel1.Controls.Add(Me.cmbGroupB)
        Me.Panel1.Controls.Add(Me.txtSearchB)
        Me.Panel1.Controls.Add(Me.cmbVehB)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(366, 100)
        Me.Panel1.TabIndex = 0
        '
        'pbVeh2Pic
        '
        Me.pbVeh2Pic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbVeh2Pic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbVeh2Pic.Location = New System.Drawing.Point(220, 8)
        Me.pbVeh2Pic.Name = "pbVeh2Pic"
        Me.pbVeh2Pic.Size = New System.Drawing.Size(100, 60)
        Me.pbVeh2Pic.TabIndex = 8
        Me.pbVeh2Pic.TabStop = False
        '
        'cmbGroupB
        '
        Me.cmbGroupB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGroupB.FormattingEnabled = True
        Me.cmbGroupB.Location = New System.Drawing.Point(138, 74)
        Me.cmbGroupB.Name = "cmbGroupB"
        Me.cmbGroupB.Size = New System.Drawing.Size(157, 21)
        Me.cmbGroupB.TabIndex = 6
        '
        'txtSearchB
        '
        Me.txtSearchB.Location = New System.Drawing.Point(15, 74)
        Me.txtSearchB.Name = "txtSearchB"
        Me.txtSearchB.Size = New System.Drawing.Size(117, 20)
        Me.txtSearchB.TabIndex = 4
        '
        'cmbVehB
        '
        Me.cmbVehB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVehB.FormattingEnabled = True
        Me.cmbVehB.Location = New System.Drawing.Point(15, 22)
        Me.cmbVehB.Name = "cmbVehB"
        Me.cmbVehB.Size = New System.Drawing.Size(159, 21)
        Me.cmbVehB.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(140, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 22)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Group"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(18, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 22)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Search"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(17, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 22)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Vehicle/Facility"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'frm_Inv_Bulk_Transfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 638)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Inv_Bulk_Transfer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bulk Transfer"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.gxA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pbVeh1Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.gxTrans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.gxB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbVeh2Pic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents gxA As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbVehA As System.Windows.Forms.ComboBox
    Friend WithEvents gxB As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbVehB As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSearchA As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSearchB As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbGroupA As System.Windows.Forms.ComboBox
    Friend WithEvents gxTrans As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbGroupB As System.Windows.Forms.ComboBox
    Friend WithEvents lblPartTitle As System.Windows.Forms.Label
    Friend WithEvents lblTran_Shift As System.Windows.Forms.Label
    Friend WithEvents txtTran_Part2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTran_Part1 As System.Windows.Forms.TextBox
    Friend WithEvents hscrollTrans As System.Windows.Forms.HScrollBar
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents buttTrans_Confirm As System.Windows.Forms.Button
    Friend WithEvents buttUndo As System.Windows.Forms.Button
    Friend WithEvents buttConfirmTransfer As System.Windows.Forms.Button
    Friend WithEvents buttReset As System.Windows.Forms.Button
    Friend WithEvents pbVeh1Pic As System.Windows.Forms.PictureBox
    Friend WithEvents pbVeh2Pic As System.Windows.Forms.PictureBox
End Class
