Partial Class frm_Digital_Accounting
    Inherits System.Windows.Forms.Form

    Friend WithEvents LaborPayVsInvoicedLaborPercentageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HolHazPayHolHazToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OOAOOAPayOOAToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents POToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditCardAuthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DigitalInvoicesRequiredToBePulledToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuthorizedAdjustmentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuitemNewAuthAdj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CDUBatteryGasJumpTireLockPickToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column__Service_Labor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisableAutoShiftTaxable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayBreakdownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PayBreakdownToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents NoPromptAndRollRightClickMenuOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RulesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanmenixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttConfirmer As System.Windows.Forms.Button
    Friend WithEvents DepositToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpenseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttSet_PayPeriod As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents buttSaveNotes As System.Windows.Forms.Button
    Friend WithEvents tpDepositsAndExpenses As System.Windows.Forms.TabPage
    Friend WithEvents gxDandE As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip3 As MenuStrip
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents DisableToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SquareToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents pDate_Selection As Panel
    Friend WithEvents lblAllDays2 As Label
    Friend WithEvents lblD16 As Label
    Friend WithEvents lblD15 As Label
    Friend WithEvents lblD14 As Label
End Class
