<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDate_Setter
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.buttMore = New System.Windows.Forms.Button
        Me.buttYesterday = New System.Windows.Forms.Button
        Me.buttToday = New System.Windows.Forms.Button
        Me.buttLastSevenDays = New System.Windows.Forms.Button
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.buttMore)
        Me.Panel9.Controls.Add(Me.buttYesterday)
        Me.Panel9.Controls.Add(Me.buttToday)
        Me.Panel9.Controls.Add(Me.buttLastSevenDays)
        Me.Panel9.Location = New System.Drawing.Point(3, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(114, 98)
        Me.Panel9.TabIndex = 51
        '
        'buttMore
        '
        Me.buttMore.Location = New System.Drawing.Point(4, 71)
        Me.buttMore.Name = "buttMore"
        Me.buttMore.Size = New System.Drawing.Size(102, 23)
        Me.buttMore.TabIndex = 52
        Me.buttMore.Text = "More"
        Me.buttMore.UseVisualStyleBackColor = True
        '
        'buttYesterday
        '
        Me.buttYesterday.Location = New System.Drawing.Point(4, 25)
        Me.buttYesterday.Name = "buttYesterday"
        Me.buttYesterday.Size = New System.Drawing.Size(102, 23)
        Me.buttYesterday.TabIndex = 50
        Me.buttYesterday.Text = "Yesterday"
        Me.buttYesterday.UseVisualStyleBackColor = True
        '
        'buttToday
        '
        Me.buttToday.Location = New System.Drawing.Point(4, 2)
        Me.buttToday.Name = "buttToday"
        Me.buttToday.Size = New System.Drawing.Size(102, 23)
        Me.buttToday.TabIndex = 49
        Me.buttToday.Text = "Today"
        Me.buttToday.UseVisualStyleBackColor = True
        '
        'buttLastSevenDays
        '
        Me.buttLastSevenDays.Location = New System.Drawing.Point(4, 48)
        Me.buttLastSevenDays.Name = "buttLastSevenDays"
        Me.buttLastSevenDays.Size = New System.Drawing.Size(102, 23)
        Me.buttLastSevenDays.TabIndex = 51
        Me.buttLastSevenDays.Text = "Last 7 Days"
        Me.buttLastSevenDays.UseVisualStyleBackColor = True
        '
        'ucDate_Setter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel9)
        Me.Name = "ucDate_Setter"
        Me.Size = New System.Drawing.Size(122, 104)
        Me.Panel9.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents buttMore As System.Windows.Forms.Button
    Friend WithEvents buttYesterday As System.Windows.Forms.Button
    Friend WithEvents buttToday As System.Windows.Forms.Button
    Friend WithEvents buttLastSevenDays As System.Windows.Forms.Button

End Class
