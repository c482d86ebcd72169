Partial Class frm_CallSearch_Cloud
    Inherits System.Windows.Forms.Form

    Friend WithEvents Task As System.Windows.Forms.ColumnHeader
    Friend WithEvents task_buttCancel As System.Windows.Forms.Button
    Friend WithEvents task_buttAccept As System.Windows.Forms.Button
    Friend WithEvents buttTask As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents task_buttPickLS As System.Windows.Forms.Button
    Friend WithEvents task_buttClear As System.Windows.Forms.Button
    Friend WithEvents task_buttNonService As System.Windows.Forms.Button
    Friend WithEvents task_buttAllService As System.Windows.Forms.Button
    Friend WithEvents task_buttLocksmith As System.Windows.Forms.Button
    Friend WithEvents task_buttTech As System.Windows.Forms.Button
    Friend WithEvents pbCalls As System.Windows.Forms.ProgressBar
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents gbSection_Customer As System.Windows.Forms.GroupBox
    Friend WithEvents gbSection_Vehicle As System.Windows.Forms.GroupBox
    Friend WithEvents txtBusiness As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtPrime As System.Windows.Forms.TextBox
    Friend WithEvents txtPrefix As System.Windows.Forms.TextBox
    Friend WithEvents txtAreaCode As System.Windows.Forms.TextBox
    Friend WithEvents gbSection_Account As System.Windows.Forms.GroupBox
    Friend WithEvents gbSection_Service As System.Windows.Forms.GroupBox
    Friend WithEvents gbSection_CallCenter As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cbOverETA As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtCallAge As System.Windows.Forms.TextBox
    Friend WithEvents cmbTimeEnd As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTimeStart As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cbTimeRange As System.Windows.Forms.CheckBox
    Friend WithEvents tsPullRequest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gxColumns As Janus.Windows.GridEX.GridEX
    Friend WithEvents gxData As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttColumns As System.Windows.Forms.Button
    Friend WithEvents cbHoldValues As System.Windows.Forms.CheckBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents buttView_SCard As System.Windows.Forms.Button
    Friend WithEvents buttView_Card As System.Windows.Forms.Button
    Friend WithEvents buttView_Table As System.Windows.Forms.Button
    Friend WithEvents GridEXPrintDocument1 As Janus.Windows.GridEX.GridEXPrintDocument
End Class
