Partial Class frm_CallList_v6
    Inherits System.Windows.Forms.Form

    Friend WithEvents gxLocs As Janus.Windows.GridEX.GridEX
    Friend WithEvents cbFilter_All_Locations As System.Windows.Forms.CheckBox
    Friend WithEvents cbLocation_Filter As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents buttGrouped As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocationFilterPanelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowCityNamesInsteadOfLocationTitlesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChatPanelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pChat As System.Windows.Forms.Panel
    Friend WithEvents gxChat As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents buttChat_New As System.Windows.Forms.Button
    Friend WithEvents TechLocksmithPanelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pTechs As System.Windows.Forms.Panel
    Friend WithEvents gxTechs As Janus.Windows.GridEX.GridEX
    Friend WithEvents cmbTech_Location As System.Windows.Forms.ComboBox
    Friend WithEvents buttAlarms As System.Windows.Forms.Button
    Friend WithEvents buttAlert_Snooze As System.Windows.Forms.Button
    Friend WithEvents scMain As System.Windows.Forms.SplitContainer
    Friend WithEvents CallListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScheduleListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttDigital_Toasters As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SchedulePopoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents buttAcc_Payroll_Pro As System.Windows.Forms.Button
    Friend WithEvents buttAcc_Payroll_v7 As System.Windows.Forms.Button
    Friend WithEvents tsbLookup As System.Windows.Forms.ToolStripButton
    Friend WithEvents AdminOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttLocFilter As System.Windows.Forms.Button
    Friend WithEvents buttMemos As System.Windows.Forms.Button
    Friend WithEvents buttOpen_LS_Pricing_Profile As System.Windows.Forms.Button
    Friend WithEvents CallBoardColumnsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DispatchLengthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScheduledDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbSorting As System.Windows.Forms.CheckBox
    Friend WithEvents pSorting As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbSortP1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSortP6 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSortP5 As System.Windows.Forms.ComboBox
End Class
