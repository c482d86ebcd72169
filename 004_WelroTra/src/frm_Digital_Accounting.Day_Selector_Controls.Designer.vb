Partial Class frm_Digital_Accounting
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblD13 As System.Windows.Forms.Label
    Friend WithEvents lblD12 As System.Windows.Forms.Label
    Friend WithEvents lblD11 As System.Windows.Forms.Label
    Friend WithEvents lblD10 As System.Windows.Forms.Label
    Friend WithEvents lblD9 As System.Windows.Forms.Label
    Friend WithEvents lblD8 As System.Windows.Forms.Label
    Friend WithEvents lblD7 As System.Windows.Forms.Label
    Friend WithEvents lblD6 As System.Windows.Forms.Label
    Friend WithEvents lblD5 As System.Windows.Forms.Label
    Friend WithEvents lblD4 As System.Windows.Forms.Label
    Friend WithEvents lblD3 As System.Windows.Forms.Label
    Friend WithEvents lblD2 As System.Windows.Forms.Label
    Friend WithEvents lblD1 As System.Windows.Forms.Label
    Friend WithEvents lblAllDays As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LocationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoGuidesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayPeriodSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpensesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SquareCCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaySelectorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartsTaxedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartsNonTaxedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaborTaxedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaborNonTaxedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SurchargeTaxedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SurchangeNonTaxedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartsLaborSurchargeTaxedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartsLaborSurchargeNonTaxedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScanPayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents buttLocationSearch As System.Windows.Forms.Button
    Friend WithEvents TechNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents gxTech_List As Janus.Windows.GridEX.GridEX
    Friend WithEvents ClearOOAOnAccountsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel8 As Panel
End Class
