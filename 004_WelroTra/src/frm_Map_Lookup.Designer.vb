<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Map_Lookup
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
        Me.buttHide = New System.Windows.Forms.Button()
        Me.pGoodies = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtZone_Notes = New System.Windows.Forms.TextBox()
        Me.buttCus_Location__No = New System.Windows.Forms.Button()
        Me.buttCus_Location__Yes = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMileage = New System.Windows.Forms.TextBox()
        Me.buttGet_Mileage = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ucMap = New WelroTra.ucMap_Lookup()
        Me.buttShowDigitalPosition = New System.Windows.Forms.Button()
        Me.buttShowMyLastLookup = New System.Windows.Forms.Button()
        Me.pGoodies.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'buttHide
        '
        Me.buttHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.buttHide.Location = New System.Drawing.Point(0, 0)
        Me.buttHide.Name = "buttHide"
        Me.buttHide.Size = New System.Drawing.Size(75, 490)
        Me.buttHide.TabIndex = 1
        Me.buttHide.Text = "Close"
        Me.buttHide.UseVisualStyleBackColor = True
        '
        'pGoodies
        '
        Me.pGoodies.Controls.Add(Me.buttShowMyLastLookup)
        Me.pGoodies.Controls.Add(Me.buttShowDigitalPosition)
        Me.pGoodies.Controls.Add(Me.PictureBox1)
        Me.pGoodies.Controls.Add(Me.Label3)
        Me.pGoodies.Controls.Add(Me.txtZone_Notes)
        Me.pGoodies.Controls.Add(Me.buttCus_Location__No)
        Me.pGoodies.Controls.Add(Me.buttCus_Location__Yes)
        Me.pGoodies.Controls.Add(Me.Label2)
        Me.pGoodies.Controls.Add(Me.Label1)
        Me.pGoodies.Controls.Add(Me.txtMileage)
        Me.pGoodies.Controls.Add(Me.buttGet_Mileage)
        Me.pGoodies.Controls.Add(Me.lblTitle)
        Me.pGoodies.Controls.Add(Me.Label4)
        Me.pGoodies.Dock = System.Windows.Forms.DockStyle.Right
        Me.pGoodies.Location = New System.Drawing.Point(621, 0)
        Me.pGoodies.Name = "pGoodies"
        Me.pGoodies.Size = New System.Drawing.Size(159, 490)
        Me.pGoodies.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(118, 354)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(14, 19)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(6, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Notes"
        '
        'txtZone_Notes
        '
        Me.txtZone_Notes.Location = New System.Drawing.Point(3, 80)
        Me.txtZone_Notes.Multiline = True
        Me.txtZone_Notes.Name = "txtZone_Notes"
        Me.txtZone_Notes.ReadOnly = True
        Me.txtZone_Notes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtZone_Notes.Size = New System.Drawing.Size(153, 119)
        Me.txtZone_Notes.TabIndex = 8
        '
        'buttCus_Location__No
        '
        Me.buttCus_Location__No.Enabled = False
        Me.buttCus_Location__No.Location = New System.Drawing.Point(8, 444)
        Me.buttCus_Location__No.Name = "buttCus_Location__No"
        Me.buttCus_Location__No.Size = New System.Drawing.Size(139, 35)
        Me.buttCus_Location__No.TabIndex = 7
        Me.buttCus_Location__No.Text = "No, map could not locate"
        Me.buttCus_Location__No.UseVisualStyleBackColor = True
        '
        'buttCus_Location__Yes
        '
        Me.buttCus_Location__Yes.Enabled = False
        Me.buttCus_Location__Yes.Location = New System.Drawing.Point(7, 403)
        Me.buttCus_Location__Yes.Name = "buttCus_Location__Yes"
        Me.buttCus_Location__Yes.Size = New System.Drawing.Size(139, 35)
        Me.buttCus_Location__Yes.TabIndex = 6
        Me.buttCus_Location__Yes.Text = "Yes"
        Me.buttCus_Location__Yes.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 333)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 67)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Is this the correct location of the customer?"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(68, 238)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Miles"
        '
        'txtMileage
        '
        Me.txtMileage.Location = New System.Drawing.Point(6, 234)
        Me.txtMileage.Name = "txtMileage"
        Me.txtMileage.Size = New System.Drawing.Size(62, 20)
        Me.txtMileage.TabIndex = 3
        '
        'buttGet_Mileage
        '
        Me.buttGet_Mileage.Enabled = False
        Me.buttGet_Mileage.Location = New System.Drawing.Point(5, 205)
        Me.buttGet_Mileage.Name = "buttGet_Mileage"
        Me.buttGet_Mileage.Size = New System.Drawing.Size(151, 23)
        Me.buttGet_Mileage.TabIndex = 2
        Me.buttGet_Mileage.Text = "Get Mileage"
        Me.buttGet_Mileage.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(5, 9)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(151, 48)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "No Zone Selected"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(4, 253)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 69)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "*Mileage does not save on the current call and if figured based on a road drivet" &
    "ime route from the closest city center."
        Me.Label4.Visible = False
        '
        'ucMap
        '
        Me.ucMap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucMap.Location = New System.Drawing.Point(75, 0)
        Me.ucMap.Name = "ucMap"
        Me.ucMap.Size = New System.Drawing.Size(546, 490)
        Me.ucMap.TabIndex = 2
        '
        'buttShowDigitalPosition
        '
        Me.buttShowDigitalPosition.Location = New System.Drawing.Point(5, 281)
        Me.buttShowDigitalPosition.Name = "buttShowDigitalPosition"
        Me.buttShowDigitalPosition.Size = New System.Drawing.Size(151, 23)
        Me.buttShowDigitalPosition.TabIndex = 13
        Me.buttShowDigitalPosition.Text = "Show Digital GPS"
        Me.buttShowDigitalPosition.UseVisualStyleBackColor = True
        '
        'buttShowMyLastLookup
        '
        Me.buttShowMyLastLookup.Enabled = False
        Me.buttShowMyLastLookup.Location = New System.Drawing.Point(5, 303)
        Me.buttShowMyLastLookup.Name = "buttShowMyLastLookup"
        Me.buttShowMyLastLookup.Size = New System.Drawing.Size(151, 23)
        Me.buttShowMyLastLookup.TabIndex = 14
        Me.buttShowMyLastLookup.Text = "Show Address GPS"
        Me.buttShowMyLastLookup.UseVisualStyleBackColor = True
        '
        'frm_Map_Lookup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 490)
        Me.Controls.Add(Me.ucMap)
        Me.Controls.Add(Me.buttHide)
        Me.Controls.Add(Me.pGoodies)
        Me.Name = "frm_Map_Lookup"
        Me.Text = "Map"
        Me.TopMost = True
        Me.pGoodies.ResumeLayout(False)
        Me.pGoodies.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents buttHide As System.Windows.Forms.Button
    Friend WithEvents ucMap As WelroTra.ucMap_Lookup
    Friend WithEvents pGoodies As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As Label
    Friend WithEvents buttGet_Mileage As Button
    Friend WithEvents txtMileage As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents buttCus_Location__Yes As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents buttCus_Location__No As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txtZone_Notes As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents buttShowMyLastLookup As Button
    Friend WithEvents buttShowDigitalPosition As Button
End Class
