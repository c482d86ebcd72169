Namespace PRIRELOR.EI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Invoice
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
        Me.tcRoot = New System.Windows.Forms.TabControl()
        Me.tpCustomer = New System.Windows.Forms.TabPage()
        Me.UcEI_Customer1 = New WelroTra.PRIRELOR.EI.ucEI_Customer()
        Me.tpService = New System.Windows.Forms.TabPage()
        Me.UcEI_Service1 = New WelroTra.PRIRELOR.EI.ucEI_Service()
        Me.tpLocksmith = New System.Windows.Forms.TabPage()
        Me.UcEI_LS_Invoice1 = New WelroTra.PRIRELOR.EI.ucEI_LS_Invoice()
        Me.tpPayment = New System.Windows.Forms.TabPage()
        Me.UcEI_Payment1 = New WelroTra.PRIRELOR.EI.ucEI_Payment()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tcRoot.SuspendLayout()
        Me.tpCustomer.SuspendLayout()
        Me.tpService.SuspendLayout()
        Me.tpLocksmith.SuspendLayout()
        Me.tpPayment.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcRoot
        '
        Me.tcRoot.Controls.Add(Me.tpCustomer)
        Me.tcRoot.Controls.Add(Me.tpService)
        Me.tcRoot.Controls.Add(Me.tpLocksmith)
        Me.tcRoot.Controls.Add(Me.tpPayment)
        Me.tcRoot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcRoot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tcRoot.Location = New System.Drawing.Point(0, 24)
        Me.tcRoot.Name = "tcRoot"
        Me.tcRoot.SelectedIndex = 0
        Me.tcRoot.Size = New System.Drawing.Size(680, 588)
        Me.tcRoot.TabIndex = 0
        '
        'tpCustomer
        '
        Me.tpCustomer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpCustomer.Controls.Add(Me.UcEI_Customer1)
        Me.tpCustomer.Location = New System.Drawing.Point(4, 29)
        Me.tpCustomer.Name = "tpCustomer"
        Me.tpCustomer.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCustomer.Size = New System.Drawing.Size(672, 555)
        Me.tpCustomer.TabIndex = 0
        Me.tpCustomer.Text = "Customer Information"
        '
        'UcEI_Customer1
        '
        Me.UcEI_Customer1.AutoScroll = True
        Me.UcEI_Customer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcEI_Customer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcEI_Customer1.Location = New System.Drawing.Point(3, 3)
        Me.UcEI_Customer1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UcEI_Customer1.Name = "UcEI_Customer1"
        Me.UcEI_Customer1.Size = New System.Drawing.Size(666, 549)
        Me.UcEI_Customer1.TabIndex = 0
        '
        'tpService
        '
        Me.tpService.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpService.Controls.Add(Me.UcEI_Service1)
        Me.tpService.Location = New System.Drawing.Point(4, 29)
        Me.tpService.Name = "tpService"
        Me.tpService.Padding = New System.Windows.Forms.Padding(3)
        Me.tpService.Size = New System.Drawing.Size(672, 579)
        Me.tpService.TabIndex = 1
        Me.tpService.Text = "Service Details"
        '
        'UcEI_Service1
        '
        Me.UcEI_Service1.AutoScroll = True
        Me.UcEI_Service1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcEI_Service1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcEI_Service1.Location = New System.Drawing.Point(3, 3)
        Me.UcEI_Service1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UcEI_Service1.Name = "UcEI_Service1"
        Me.UcEI_Service1.Size = New System.Drawing.Size(666, 573)
        Me.UcEI_Service1.TabIndex = 23
        '
        'tpLocksmith
        '
        Me.tpLocksmith.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tpLocksmith.Controls.Add(Me.UcEI_LS_Invoice1)
        Me.tpLocksmith.Location = New System.Drawing.Point(4, 29)
        Me.tpLocksmith.Name = "tpLocksmith"
        Me.tpLocksmith.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLocksmith.Size = New System.Drawing.Size(672, 555)
        Me.tpLocksmith.TabIndex = 2
        Me.tpLocksmith.Text = "Invoice"
        '
        'UcEI_LS_Invoice1
        '
        Me.UcEI_LS_Invoice1.AutoScroll = True
        Me.UcEI_LS_Invoice1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcEI_LS_Invoice1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UcEI_LS_Invoice1.Location = New System.Drawing.Point(3, 3)
        Me.UcEI_LS_Invoice1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UcEI_LS_Invoice1.Name = "UcEI_LS_Invoice1"
        Me.UcEI_LS_Invoice1.Size = New System.Drawing.Size(666, 549)
        Me.UcEI_LS_Invoice1.TabIndex = 0
        '
        'tpPayment
        '
        Me.tpPayment.Controls.Add(Me.UcEI_Payment1)
        Me.tpPayment.Location = New System.Drawing.Point(4, 29)
        Me.tpPayment.Name = "tpPayment"
        Me.tpPayment.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPayment.Size = New System.Drawing.Size(672, 555)
        Me.tpPayment.TabIndex = 4
        Me.tpPayment.Text = "Payment"
        Me.tpPayment.UseVisualStyleBackColor = True
        '
        'UcEI_Payment1
        '
        Me.UcEI_Payment1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcEI_Payment1.Location = New System.Drawing.Point(3, 3)
        Me.UcEI_Payment1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UcEI_Payment1.Name = "UcEI_Payment1"
        Me.UcEI_Payment1.Size = New System.Drawing.Size(666, 549)
        Me.UcEI_Payment1.TabIndex = 0
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(680, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseToolStripMenuItem})
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.MenuToolStripMenuItem.Text = "Menu"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'frm_Invoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(680, 612)
        Me.Controls.Add(Me.tcRoot)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frm_Invoice"
        Me.Text = "Digital Invoice"
        Me.tcRoot.ResumeLayout(False)
        Me.tpCustomer.ResumeLayout(False)
        Me.tpService.ResumeLayout(False)
        Me.tpLocksmith.ResumeLayout(False)
        Me.tpPayment.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tcRoot As TabControl
    Friend WithEvents tpCustomer As TabPage
    Friend WithEvents tpService As TabPage
    Friend WithEvents tpLocksmith As TabPage
    Friend WithEvents tpPayment As TabPage
    Friend WithEvents UcEI_Customer1 As ucEI_Customer
    Friend WithEvents UcEI_Service1 As ucEI_Service
    Friend WithEvents UcEI_LS_Invoice1 As ucEI_LS_Invoice
    Friend WithEvents UcEI_Payment1 As ucEI_Payment
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents MenuToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As ToolStripMenuItem
End Class
End Namespace
