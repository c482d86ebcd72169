<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Memos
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Memos))
        Me.gxMemos = New Janus.Windows.GridEX.GridEX()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.buttSelect_MA = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.buttRefresh_Live = New System.Windows.Forms.ToolStripButton()
        Me.buttRefresh_Finished = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MemoSimpleMessageWithAcknowledgementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttachmentURLLinkWithATitleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentsNoAckOnlyShowsInTheListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WriteUpSingleUserSignatureRequiredToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.gxMemos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gxMemos
        '
        Me.gxMemos.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gxMemos.BackColor = System.Drawing.Color.MintCream
        Me.gxMemos.BoundMode = Janus.Windows.GridEX.BoundMode.Bound
        Me.gxMemos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gxMemos.GroupByBoxVisible = False
        Me.gxMemos.ImageList = Me.ImageList1
        Me.gxMemos.Location = New System.Drawing.Point(0, 25)
        Me.gxMemos.Name = "gxMemos"
        Me.gxMemos.RowFormatStyle.BackColor = System.Drawing.Color.MintCream
        Me.gxMemos.Size = New System.Drawing.Size(1177, 522)
        Me.gxMemos.TabIndex = 2
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.buttSelect_MA, Me.ToolStripSeparator1, Me.buttRefresh_Live, Me.buttRefresh_Finished, Me.ToolStripSeparator2, Me.ToolStripDropDownButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1177, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(94, 22)
        Me.ToolStripLabel1.Text = "Master Account:"
        '
        'buttSelect_MA
        '
        Me.buttSelect_MA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttSelect_MA.Image = CType(resources.GetObject("buttSelect_MA.Image"), System.Drawing.Image)
        Me.buttSelect_MA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttSelect_MA.Name = "buttSelect_MA"
        Me.buttSelect_MA.Size = New System.Drawing.Size(64, 22)
        Me.buttSelect_MA.Text = "Select MA"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'buttRefresh_Live
        '
        Me.buttRefresh_Live.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttRefresh_Live.Image = CType(resources.GetObject("buttRefresh_Live.Image"), System.Drawing.Image)
        Me.buttRefresh_Live.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttRefresh_Live.Name = "buttRefresh_Live"
        Me.buttRefresh_Live.Size = New System.Drawing.Size(117, 22)
        Me.buttRefresh_Live.Text = "Refresh Live Memos"
        '
        'buttRefresh_Finished
        '
        Me.buttRefresh_Finished.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.buttRefresh_Finished.Image = CType(resources.GetObject("buttRefresh_Finished.Image"), System.Drawing.Image)
        Me.buttRefresh_Finished.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.buttRefresh_Finished.Name = "buttRefresh_Finished"
        Me.buttRefresh_Finished.Size = New System.Drawing.Size(140, 22)
        Me.buttRefresh_Finished.Text = "Refresh Finished Memos"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MemoSimpleMessageWithAcknowledgementToolStripMenuItem, Me.AttachmentURLLinkWithATitleToolStripMenuItem, Me.DocumentsNoAckOnlyShowsInTheListToolStripMenuItem, Me.WriteUpSingleUserSignatureRequiredToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripDropDownButton1.Text = "New Entry"
        '
        'MemoSimpleMessageWithAcknowledgementToolStripMenuItem
        '
        Me.MemoSimpleMessageWithAcknowledgementToolStripMenuItem.Name = "MemoSimpleMessageWithAcknowledgementToolStripMenuItem"
        Me.MemoSimpleMessageWithAcknowledgementToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.MemoSimpleMessageWithAcknowledgementToolStripMenuItem.Text = "Memo:  Simple Message with Acknowledgement"
        '
        'AttachmentURLLinkWithATitleToolStripMenuItem
        '
        Me.AttachmentURLLinkWithATitleToolStripMenuItem.Name = "AttachmentURLLinkWithATitleToolStripMenuItem"
        Me.AttachmentURLLinkWithATitleToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.AttachmentURLLinkWithATitleToolStripMenuItem.Text = "Attachment:  URL Link with a Title"
        '
        'DocumentsNoAckOnlyShowsInTheListToolStripMenuItem
        '
        Me.DocumentsNoAckOnlyShowsInTheListToolStripMenuItem.Name = "DocumentsNoAckOnlyShowsInTheListToolStripMenuItem"
        Me.DocumentsNoAckOnlyShowsInTheListToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.DocumentsNoAckOnlyShowsInTheListToolStripMenuItem.Text = "Documents:  No Ack, only shows in the List"
        '
        'WriteUpSingleUserSignatureRequiredToolStripMenuItem
        '
        Me.WriteUpSingleUserSignatureRequiredToolStripMenuItem.Name = "WriteUpSingleUserSignatureRequiredToolStripMenuItem"
        Me.WriteUpSingleUserSignatureRequiredToolStripMenuItem.Size = New System.Drawing.Size(332, 22)
        Me.WriteUpSingleUserSignatureRequiredToolStripMenuItem.Text = "Write Up:  Single User Signature Required"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "icon__clipb__small .png")
        Me.ImageList1.Images.SetKeyName(1, "icon__attach__small.png")
        Me.ImageList1.Images.SetKeyName(2, "icon__docs__small .png")
        Me.ImageList1.Images.SetKeyName(3, "icon__ex__small.png")
        '
        'frm_Memos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1177, 547)
        Me.Controls.Add(Me.gxMemos)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frm_Memos"
        Me.Text = "Memos"
        CType(Me.gxMemos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gxMemos As Janus.Windows.GridEX.GridEX
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents buttSelect_MA As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MemoSimpleMessageWithAcknowledgementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttachmentURLLinkWithATitleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentsNoAckOnlyShowsInTheListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteUpSingleUserSignatureRequiredToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttRefresh_Live As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttRefresh_Finished As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
