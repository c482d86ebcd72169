Partial Class frm_CallSearch_Cloud
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents txtTechID As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents buttSaveOrder As System.Windows.Forms.Button
    Friend WithEvents buttResetOrder As System.Windows.Forms.Button
    Friend WithEvents cmbBilling As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents gxReport As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblNational As System.Windows.Forms.Label
    Friend WithEvents cmbNational As System.Windows.Forms.ComboBox
    Friend WithEvents StoredCriteriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomExportsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DateTimeBreakdownToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents txtDispatched_By As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents buttMapPointIt As Button
End Class
