<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uc_Filter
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
        Me.grpMain = New System.Windows.Forms.GroupBox()
        Me.lstBox1 = New System.Windows.Forms.ListBox()
        Me.grpPreferred = New System.Windows.Forms.GroupBox()
        Me.lstBox2 = New System.Windows.Forms.ListBox()
        Me.chkLimitLookup = New System.Windows.Forms.CheckBox()
        Me.grpExcluded = New System.Windows.Forms.GroupBox()
        Me.lstBox3 = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.grpMain.SuspendLayout()
        Me.grpPreferred.SuspendLayout()
        Me.grpExcluded.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMain
        '
        Me.grpMain.Controls.Add(Me.lstBox1)
        Me.grpMain.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.grpMain.Location = New System.Drawing.Point(10, 10)
        Me.grpMain.Name = "grpMain"
        Me.grpMain.Size = New System.Drawing.Size(250, 359)
        Me.grpMain.TabIndex = 0
        Me.grpMain.TabStop = False
        Me.grpMain.Text = "Available Items"
        '
        'lstBox1
        '
        Me.lstBox1.FormattingEnabled = True
        Me.lstBox1.ItemHeight = 17
        Me.lstBox1.Location = New System.Drawing.Point(10, 25)
        Me.lstBox1.Name = "lstBox1"
        Me.lstBox1.Size = New System.Drawing.Size(230, 327)
        Me.lstBox1.TabIndex = 0
        '
        'grpPreferred
        '
        Me.grpPreferred.Controls.Add(Me.lstBox2)
        Me.grpPreferred.Controls.Add(Me.chkLimitLookup)
        Me.grpPreferred.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.grpPreferred.Location = New System.Drawing.Point(270, 10)
        Me.grpPreferred.Name = "grpPreferred"
        Me.grpPreferred.Size = New System.Drawing.Size(200, 163)
        Me.grpPreferred.TabIndex = 1
        Me.grpPreferred.TabStop = False
        Me.grpPreferred.Text = "Preferred Items"
        '
        'lstBox2
        '
        Me.lstBox2.FormattingEnabled = True
        Me.lstBox2.ItemHeight = 17
        Me.lstBox2.Location = New System.Drawing.Point(10, 49)
        Me.lstBox2.Name = "lstBox2"
        Me.lstBox2.Size = New System.Drawing.Size(180, 106)
        Me.lstBox2.TabIndex = 1
        '
        'chkLimitLookup
        '
        Me.chkLimitLookup.AutoSize = True
        Me.chkLimitLookup.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkLimitLookup.Location = New System.Drawing.Point(29, 24)
        Me.chkLimitLookup.Name = "chkLimitLookup"
        Me.chkLimitLookup.Size = New System.Drawing.Size(161, 19)
        Me.chkLimitLookup.TabIndex = 2
        Me.chkLimitLookup.Text = "Limit Lookup to Preferred"
        Me.chkLimitLookup.UseVisualStyleBackColor = True
        '
        'grpExcluded
        '
        Me.grpExcluded.Controls.Add(Me.lstBox3)
        Me.grpExcluded.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.grpExcluded.Location = New System.Drawing.Point(270, 174)
        Me.grpExcluded.Name = "grpExcluded"
        Me.grpExcluded.Size = New System.Drawing.Size(200, 142)
        Me.grpExcluded.TabIndex = 2
        Me.grpExcluded.TabStop = False
        Me.grpExcluded.Text = "Excluded Items"
        '
        'lstBox3
        '
        Me.lstBox3.FormattingEnabled = True
        Me.lstBox3.ItemHeight = 17
        Me.lstBox3.Location = New System.Drawing.Point(10, 25)
        Me.lstBox3.Name = "lstBox3"
        Me.lstBox3.Size = New System.Drawing.Size(180, 106)
        Me.lstBox3.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(338, 323)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "&Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'uc_Filter
        '
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.grpExcluded)
        Me.Controls.Add(Me.grpPreferred)
        Me.Controls.Add(Me.grpMain)
        Me.Name = "uc_Filter"
        Me.Size = New System.Drawing.Size(498, 409)
        Me.grpMain.ResumeLayout(False)
        Me.grpPreferred.ResumeLayout(False)
        Me.grpPreferred.PerformLayout()
        Me.grpExcluded.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grpMain As GroupBox
    Friend WithEvents grpPreferred As GroupBox
    Friend WithEvents lstBox1 As ListBox
    Friend WithEvents lstBox2 As ListBox
    Friend WithEvents chkLimitLookup As CheckBox
    Friend WithEvents grpExcluded As GroupBox
    Friend WithEvents lstBox3 As ListBox
    Friend WithEvents Button1 As Button
End Class
