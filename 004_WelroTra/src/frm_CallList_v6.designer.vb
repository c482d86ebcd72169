Partial Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

    Friend WithEvents pMore As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents buttYellowPages As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttWhitePages As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttDiscounts As System.Windows.Forms.Button
    Friend WithEvents buttMasterAccount As System.Windows.Forms.Button
    Friend WithEvents buttPSettings As System.Windows.Forms.Button
    Friend WithEvents buttSVP As System.Windows.Forms.Button
    Friend WithEvents buttAccounts As System.Windows.Forms.Button
    Friend WithEvents buttPersonnel As System.Windows.Forms.Button
    Friend WithEvents buttLocation As System.Windows.Forms.Button
    Friend WithEvents buttAccountsPayable As System.Windows.Forms.Button
    Friend WithEvents buttReport As System.Windows.Forms.Button
    Friend WithEvents buttAccountManager As System.Windows.Forms.Button
    Friend WithEvents buttCallTotals As System.Windows.Forms.Button
    Friend WithEvents buttBilling As System.Windows.Forms.Button
    Friend WithEvents buttETAList As System.Windows.Forms.Button
    Friend WithEvents buttDispatchRanking As System.Windows.Forms.Button
    Friend WithEvents buttPopList As System.Windows.Forms.Button
    Friend WithEvents buttComplaints As System.Windows.Forms.Button
    Friend WithEvents buttComplaintForm As System.Windows.Forms.Button
    Friend WithEvents buttFAQ As System.Windows.Forms.Button
    Friend WithEvents buttContactMsg As System.Windows.Forms.Button
    Friend WithEvents buttCallMap As System.Windows.Forms.Button
    Friend WithEvents buttScheduledLocksmith As System.Windows.Forms.Button
    Friend WithEvents buttTechSheet As System.Windows.Forms.Button
    Friend WithEvents buttOpenings As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents buttPulsar_Settings As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttDigital As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttCallSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttNewCall As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttMore As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtFilter_Search As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtPO As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents buttTitle As System.Windows.Forms.ToolStripButton
    Friend WithEvents gCalls As System.Windows.Forms.DataGridView
    Friend WithEvents pFilter_locs As System.Windows.Forms.Panel
End Class
