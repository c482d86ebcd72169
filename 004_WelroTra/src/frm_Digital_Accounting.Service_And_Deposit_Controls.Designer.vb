Partial Class frm_Digital_Accounting
    Inherits System.Windows.Forms.Form

    Friend WithEvents paymentMI_Accounts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TBAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TBConfirmedCallsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountingCallSearchToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FetchCallByCallIDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttReCal As System.Windows.Forms.Button
    Friend WithEvents ClearAllFiltersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CDUToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BatteryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JumpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TireToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutomotiveLocksmithToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BusinessLocksmithToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResidentialLocksmithToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllLocksmithToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PickToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetOrderOfColumnsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoPromptOnBalancedConfirmToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents NewDepositToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gxDeposits As Janus.Windows.GridEX.GridEX
    Friend WithEvents AutoReCalOnPendingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReformPartsAndLaborBasedOnTaxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaxesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TaxAreasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents buttExport_Deposits As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtraColumnsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuotedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayVsInvoicedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
