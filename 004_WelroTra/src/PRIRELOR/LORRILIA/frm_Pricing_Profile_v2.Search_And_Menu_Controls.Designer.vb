Namespace PRIRELOR.LORRILIA
Partial Class frm_Pricing_Profile_v2
    Inherits System.Windows.Forms.Form

    Friend WithEvents buttStartUpdate As System.Windows.Forms.Button
    Friend WithEvents lblUpdate_Child As System.Windows.Forms.Label
    Friend WithEvents pbUpdate_Child As System.Windows.Forms.ProgressBar
    Friend WithEvents cbApply_Mods As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tpVehicleSearch As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents gxVS As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip6 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents tpDuplicates As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents MenuStrip7 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotAssignedToAnyGroupAutoForcedToCallLocksmithForQuoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Only1YearMakeAndModelWillBeUsedDuplicatesBadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtDupChangeLog As System.Windows.Forms.TextBox
    Friend WithEvents GuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gxAccess As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttAddAccess As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MasterExceptionsProfileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoSyncToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasterPricingProfileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasterExceptionsProfileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GlobalModsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents buttShowExample2 As System.Windows.Forms.Button
    Friend WithEvents txtMessage_To_Customer As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ExportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents buttConvertToEcomOverride As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents AllToJSONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JSONFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
