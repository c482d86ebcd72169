<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Disputes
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
        Me.lvDisputes = New System.Windows.Forms.ListView()
        Me.chCallID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chRequest = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chChangeReq = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chProcessed = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chApproved = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAddress = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chTask = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chAppMessage = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmbMonth = New System.Windows.Forms.ComboBox()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.buttRefresh = New System.Windows.Forms.Button()
        Me.buttExport = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lvDisputes
        '
        Me.lvDisputes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chCallID, Me.chRequest, Me.chChangeReq, Me.chProcessed, Me.chApproved, Me.chAddress, Me.chTask, Me.chDate, Me.chAppMessage})
        Me.lvDisputes.FullRowSelect = True
        Me.lvDisputes.GridLines = True
        Me.lvDisputes.Location = New System.Drawing.Point(3, 27)
        Me.lvDisputes.Name = "lvDisputes"
        Me.lvDisputes.Size = New System.Drawing.Size(869, 545)
        Me.lvDisputes.TabIndex = 0
        Me.lvDisputes.UseCompatibleStateImageBehavior = False
        Me.lvDisputes.View = System.Windows.Forms.View.Details
        '
        'chCallID
        '
        Me.chCallID.Text = "Call ID"
        '
        'chRequest
        '
        Me.chRequest.Text = "Billing Request"
        Me.chRequest.Width = 110
        '
        'chChangeReq
        '
        Me.chChangeReq.Text = "Change Req"
        Me.chChangeReq.Width = 80
        '
        'chProcessed
        '
        Me.chProcessed.Text = "Processed"
        Me.chProcessed.Width = 65
        '
        'chApproved
        '
        Me.chApproved.Text = "Approved"
        Me.chApproved.Width = 65
        '
        'chAddress
        '
        Me.chAddress.Text = "Address"
        Me.chAddress.Width = 100
        '
        'chTask
        '
        Me.chTask.Text = "Task"
        Me.chTask.Width = 42
        '
        'chDate
        '
        Me.chDate.Text = "Dispatched"
        Me.chDate.Width = 125
        '
        'chAppMessage
        '
        Me.chAppMessage.Text = "Responce"
        Me.chAppMessage.Width = 500
        '
        'cmbMonth
        '
        Me.cmbMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMonth.FormattingEnabled = True
        Me.cmbMonth.Location = New System.Drawing.Point(3, 7)
        Me.cmbMonth.Name = "cmbMonth"
        Me.cmbMonth.Size = New System.Drawing.Size(145, 21)
        Me.cmbMonth.TabIndex = 1
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(196, 7)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(145, 21)
        Me.cmbLocation.TabIndex = 2
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(154, 8)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(36, 20)
        Me.txtYear.TabIndex = 3
        Me.txtYear.Text = "2000"
        Me.txtYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'buttRefresh
        '
        Me.buttRefresh.BackColor = System.Drawing.Color.MintCream
        Me.buttRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttRefresh.Location = New System.Drawing.Point(357, 8)
        Me.buttRefresh.Name = "buttRefresh"
        Me.buttRefresh.Size = New System.Drawing.Size(114, 20)
        Me.buttRefresh.TabIndex = 4
        Me.buttRefresh.Text = "Refresh"
        Me.buttRefresh.UseVisualStyleBackColor = False
        '
        'buttExport
        '
        Me.buttExport.BackColor = System.Drawing.Color.MintCream
        Me.buttExport.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.buttExport.Image = My.Resources.Resources.excel
        Me.buttExport.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttExport.Location = New System.Drawing.Point(497, 1)
        Me.buttExport.Name = "buttExport"
        Me.buttExport.Size = New System.Drawing.Size(80, 27)
        Me.buttExport.TabIndex = 5
        Me.buttExport.Text = "Export"
        Me.buttExport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttExport.UseVisualStyleBackColor = False
        '
        'frm_Disputes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(877, 577)
        Me.Controls.Add(Me.buttExport)
        Me.Controls.Add(Me.buttRefresh)
        Me.Controls.Add(Me.txtYear)
        Me.Controls.Add(Me.cmbLocation)
        Me.Controls.Add(Me.cmbMonth)
        Me.Controls.Add(Me.lvDisputes)
        Me.Name = "frm_Disputes"
        Me.Text = "Disputes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvDisputes As System.Windows.Forms.ListView
    Friend WithEvents cmbMonth As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents buttRefresh As System.Windows.Forms.Button
    Friend WithEvents chCallID As System.Windows.Forms.ColumnHeader
    Friend WithEvents chRequest As System.Windows.Forms.ColumnHeader
    Friend WithEvents chChangeReq As System.Windows.Forms.ColumnHeader
    Friend WithEvents chProcessed As System.Windows.Forms.ColumnHeader
    Friend WithEvents chApproved As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAddress As System.Windows.Forms.ColumnHeader
    Friend WithEvents chTask As System.Windows.Forms.ColumnHeader
    Friend WithEvents chDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents chAppMessage As System.Windows.Forms.ColumnHeader
    Friend WithEvents buttExport As System.Windows.Forms.Button
End Class
