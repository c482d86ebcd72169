Namespace PRIRELOR.LORRILIA
Partial Class frm_Pricing_Profile_v3
    Inherits System.Windows.Forms.Form

    Friend WithEvents gxAna_Dups As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip7 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExportToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Only1YearMakeAndModelWillBeUsedDuplicatesBadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miniToolStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents gxAna As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtDupChangeLog As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExportToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshUnassignedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotAssignedToAnyGroupAutoForcedToCallLocksmithForQuoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents gxSnapshot As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip6 As System.Windows.Forms.MenuStrip
    Friend WithEvents ExportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tpVehicleSearch As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents gxVS As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents UiTabPage4 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents tcMain As Janus.Windows.UI.Tab.UITab
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents gxVehicles As Janus.Windows.GridEX.GridEX
    Friend WithEvents MenuStrip3 As System.Windows.Forms.MenuStrip
    Friend WithEvents NewEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllYMMsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents buttPaste As System.Windows.Forms.Button
    Friend WithEvents buttCopy As System.Windows.Forms.Button
    Friend WithEvents cmbMakes As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents cmbModel As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents txtYearEnd As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtYearStart As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblYearStart As System.Windows.Forms.Label
    Friend WithEvents lblYearEnd As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
End Namespace
