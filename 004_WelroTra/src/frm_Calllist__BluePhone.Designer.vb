<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Calllist__BluePhone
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.llNew = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCallerName = New System.Windows.Forms.Label()
        Me.lblCallerNumber = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.llOpenAlreadyLive = New System.Windows.Forms.LinkLabel()
        Me.lblLoc = New System.Windows.Forms.Label()
        Me.lblLine = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(91, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Caller ID Information"
        '
        'llNew
        '
        Me.llNew.AutoSize = True
        Me.llNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llNew.Location = New System.Drawing.Point(68, 133)
        Me.llNew.Name = "llNew"
        Me.llNew.Size = New System.Drawing.Size(141, 20)
        Me.llNew.TabIndex = 1
        Me.llNew.TabStop = True
        Me.llNew.Text = "Open a New Call"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(46, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(49, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Number"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(51, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Location"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCallerName
        '
        Me.lblCallerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallerName.Location = New System.Drawing.Point(119, 59)
        Me.lblCallerName.Name = "lblCallerName"
        Me.lblCallerName.Size = New System.Drawing.Size(104, 13)
        Me.lblCallerName.TabIndex = 2
        Me.lblCallerName.Text = "Name"
        Me.lblCallerName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCallerNumber
        '
        Me.lblCallerNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCallerNumber.Location = New System.Drawing.Point(119, 79)
        Me.lblCallerNumber.Name = "lblCallerNumber"
        Me.lblCallerNumber.Size = New System.Drawing.Size(90, 13)
        Me.lblCallerNumber.TabIndex = 2
        Me.lblCallerNumber.Text = "Number"
        Me.lblCallerNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.Location = New System.Drawing.Point(119, 100)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(90, 13)
        Me.lblLocation.TabIndex = 2
        Me.lblLocation.Text = "Location"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'llOpenAlreadyLive
        '
        Me.llOpenAlreadyLive.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llOpenAlreadyLive.Location = New System.Drawing.Point(12, 163)
        Me.llOpenAlreadyLive.Name = "llOpenAlreadyLive"
        Me.llOpenAlreadyLive.Size = New System.Drawing.Size(268, 46)
        Me.llOpenAlreadyLive.TabIndex = 3
        Me.llOpenAlreadyLive.TabStop = True
        Me.llOpenAlreadyLive.Text = "This customer has already called.  Click to open Live Call."
        Me.llOpenAlreadyLive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.llOpenAlreadyLive.Visible = False
        '
        'lblLoc
        '
        Me.lblLoc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoc.Location = New System.Drawing.Point(0, 0)
        Me.lblLoc.Name = "lblLoc"
        Me.lblLoc.Size = New System.Drawing.Size(292, 23)
        Me.lblLoc.TabIndex = 4
        Me.lblLoc.Text = "Location"
        Me.lblLoc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLine
        '
        Me.lblLine.AutoSize = True
        Me.lblLine.Location = New System.Drawing.Point(-3, 205)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(13, 13)
        Me.lblLine.TabIndex = 5
        Me.lblLine.Text = "0"
        '
        'frm_Calllist__BluePhone
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 217)
        Me.Controls.Add(Me.lblLine)
        Me.Controls.Add(Me.lblLoc)
        Me.Controls.Add(Me.llOpenAlreadyLive)
        Me.Controls.Add(Me.lblLocation)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblCallerNumber)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCallerName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.llNew)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frm_Calllist__BluePhone"
        Me.Text = "Blue Phone Detail"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents llNew As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCallerName As System.Windows.Forms.Label
    Friend WithEvents lblCallerNumber As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents llOpenAlreadyLive As System.Windows.Forms.LinkLabel
    Friend WithEvents lblLoc As System.Windows.Forms.Label
    Friend WithEvents lblLine As System.Windows.Forms.Label

End Class
