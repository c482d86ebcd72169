Namespace PRIRELOR.LORRILIA
Partial Class frm_Pricing_Profile_v2
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ImportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VehicleGroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tcMain As Janus.Windows.UI.Tab.UITab
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UiTabPage4 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents buttShowExample As System.Windows.Forms.Button
    Friend WithEvents cbOverride As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtMessage As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtKey_Usage As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents cbNotQuotable As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents txtGroupTitle As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents buttCopy As System.Windows.Forms.Button
    Friend WithEvents buttPaste As System.Windows.Forms.Button
    Friend WithEvents gxVehicles As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbMakes As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblYearEnd As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblYearStart As System.Windows.Forms.Label
    Friend WithEvents txtYearStart As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtYearEnd As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents cmbModel As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents buttSaveChanges As Janus.Windows.EditControls.UIButton
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents gxAna As Janus.Windows.GridEX.GridEX
    Friend WithEvents gxAna_Dups As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents RefreshUnassignedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbGroups As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip3 As System.Windows.Forms.MenuStrip
End Class
End Namespace
