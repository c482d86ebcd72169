<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Ranking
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Ranking))
        Me.lvRanking = New System.Windows.Forms.ListView()
        Me.chName = New System.Windows.Forms.ColumnHeader()
        Me.chCenter = New System.Windows.Forms.ColumnHeader()
        Me.chScore = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.buttExcel = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtRank_Info = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtRank_Bulk = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtRank_Speed = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pbFast = New System.Windows.Forms.PictureBox()
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pbFast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvRanking
        '
        Me.lvRanking.BackColor = System.Drawing.Color.White
        Me.lvRanking.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chName, Me.chCenter, Me.chScore, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader1, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvRanking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvRanking.FullRowSelect = True
        Me.lvRanking.GridLines = True
        Me.lvRanking.Location = New System.Drawing.Point(0, 19)
        Me.lvRanking.Name = "lvRanking"
        Me.lvRanking.Size = New System.Drawing.Size(660, 427)
        Me.lvRanking.TabIndex = 0
        Me.lvRanking.UseCompatibleStateImageBehavior = False
        Me.lvRanking.View = System.Windows.Forms.View.Details
        '
        'chName
        '
        Me.chName.Text = "Dispatcher"
        Me.chName.Width = 98
        '
        'chCenter
        '
        Me.chCenter.Text = "Center"
        Me.chCenter.Width = 91
        '
        'chScore
        '
        Me.chScore.Text = "Score"
        Me.chScore.Width = 68
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Under 1 min"
        Me.ColumnHeader2.Width = 73
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Under 1 1/2 mins"
        Me.ColumnHeader3.Width = 97
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Under 2 mins"
        Me.ColumnHeader4.Width = 77
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Over 2 mins"
        Me.ColumnHeader1.Width = 71
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Informative"
        Me.ColumnHeader5.Width = 68
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Northwind Calls"
        Me.ColumnHeader6.Width = 44
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttExcel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.PictureBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pbFast)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lvRanking)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttRefresh)
        Me.SplitContainer1.Size = New System.Drawing.Size(660, 607)
        Me.SplitContainer1.SplitterDistance = 157
        Me.SplitContainer1.TabIndex = 1
        '
        'buttExcel
        '
        Me.buttExcel.BackColor = System.Drawing.Color.Honeydew
        Me.buttExcel.Image = My.Resources.Resources.excel
        Me.buttExcel.Location = New System.Drawing.Point(723, 1)
        Me.buttExcel.Name = "buttExcel"
        Me.buttExcel.Size = New System.Drawing.Size(36, 155)
        Me.buttExcel.TabIndex = 7
        Me.buttExcel.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(84, 151)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.txtRank_Info)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(408, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(162, 151)
        Me.Panel3.TabIndex = 5
        '
        'txtRank_Info
        '
        Me.txtRank_Info.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRank_Info.Location = New System.Drawing.Point(3, 20)
        Me.txtRank_Info.Multiline = True
        Me.txtRank_Info.Name = "txtRank_Info"
        Me.txtRank_Info.Size = New System.Drawing.Size(155, 124)
        Me.txtRank_Info.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Most Informative"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.txtRank_Bulk)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(247, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(162, 151)
        Me.Panel2.TabIndex = 4
        '
        'txtRank_Bulk
        '
        Me.txtRank_Bulk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRank_Bulk.Location = New System.Drawing.Point(3, 20)
        Me.txtRank_Bulk.Multiline = True
        Me.txtRank_Bulk.Name = "txtRank_Bulk"
        Me.txtRank_Bulk.Size = New System.Drawing.Size(155, 124)
        Me.txtRank_Bulk.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Taken Most Calls"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtRank_Speed)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(86, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(162, 151)
        Me.Panel1.TabIndex = 3
        '
        'txtRank_Speed
        '
        Me.txtRank_Speed.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRank_Speed.Location = New System.Drawing.Point(3, 20)
        Me.txtRank_Speed.Multiline = True
        Me.txtRank_Speed.Name = "txtRank_Speed"
        Me.txtRank_Speed.Size = New System.Drawing.Size(155, 124)
        Me.txtRank_Speed.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(155, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Fastest Dispatcher"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbFast
        '
        Me.pbFast.Image = CType(resources.GetObject("pbFast.Image"), System.Drawing.Image)
        Me.pbFast.Location = New System.Drawing.Point(572, 3)
        Me.pbFast.Name = "pbFast"
        Me.pbFast.Size = New System.Drawing.Size(84, 151)
        Me.pbFast.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbFast.TabIndex = 2
        Me.pbFast.TabStop = False
        '
        'buttRefresh
        '
        Me.buttRefresh.BackColor = System.Drawing.Color.MintCream
        Me.buttRefresh.Dock = System.Windows.Forms.DockStyle.Top
        Me.buttRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttRefresh.ForeColor = System.Drawing.Color.ForestGreen
        Me.buttRefresh.Location = New System.Drawing.Point(0, 0)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(660, 19)
        Me.buttRefresh.TabIndex = 0
        Me.buttRefresh.Text = "Refresh"
        Me.buttRefresh.UseVisualStyleBackColor = False
        '
        'frm_Ranking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(660, 607)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frm_Ranking"
        Me.Text = "Ranking"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbFast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvRanking As System.Windows.Forms.ListView
    Friend WithEvents chName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chCenter As System.Windows.Forms.ColumnHeader
    Friend WithEvents chScore As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents pbFast As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtRank_Speed As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtRank_Info As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtRank_Bulk As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents buttExcel As System.Windows.Forms.Button
End Class
