<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_Report_Billing
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lvOutput As System.Windows.Forms.ListView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtBilling As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.txtBilling = New System.Windows.Forms.TextBox()
        Me.lvOutput = New System.Windows.Forms.ListView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtBilling
        '
        Me.txtBilling.Location = New System.Drawing.Point(8, 8)
        Me.txtBilling.Multiline = True
        Me.txtBilling.Name = "txtBilling"
        Me.txtBilling.Size = New System.Drawing.Size(224, 208)
        Me.txtBilling.TabIndex = 1
        '
        'lvOutput
        '
        Me.lvOutput.Location = New System.Drawing.Point(8, 8)
        Me.lvOutput.Name = "lvOutput"
        Me.lvOutput.Size = New System.Drawing.Size(224, 208)
        Me.lvOutput.TabIndex = 2
        Me.lvOutput.UseCompatibleStateImageBehavior = False
        Me.lvOutput.View = System.Windows.Forms.View.Details
        Me.lvOutput.Visible = False
        '
        'Button1
        '
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(222, 206)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(10, 10)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frm_Report_Billing
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(240, 222)
        Me.Controls.Add(Me.lvOutput)
        Me.Controls.Add(Me.txtBilling)
        Me.Controls.Add(Me.Button1)
        Me.Name = "frm_Report_Billing"
        Me.Text = "Billing"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
