Namespace PRIRELOR.LORRILIA
Partial Class frm_Pricing_Profile_v3
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ImportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VehicleGroupsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label6 As Label
    Friend WithEvents SplitContainer4 As SplitContainer
    Friend WithEvents buttSaveChanges As Janus.Windows.EditControls.UIButton
    Friend WithEvents txtCode As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents txtMod_Upcharge As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtMod_Svr_Prog As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtMod_Labor As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtMod_Markup_Percents As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtMod_CoG As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label22 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents VehicleGroupsToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents FromSpecificToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MasterGroupToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents pGlobalMods As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents MasterExceptionsProfileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AutoSyncToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MasterPricingProfileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MasterExceptionsProfileToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents GlobalModsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents UpdateThisProfileWithLatestMasterProfileChangesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AllToJSONToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JSONFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents buttConvertToEcomOverride As Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents gxAccess As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents buttAddAccess As Button
    Friend WithEvents tpAdmin As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents lblUpdate_Child As System.Windows.Forms.Label
    Friend WithEvents pbUpdate_Child As System.Windows.Forms.ProgressBar
    Friend WithEvents buttStartUpdate As System.Windows.Forms.Button
    Friend WithEvents tpDuplicates As Janus.Windows.UI.Tab.UITabPage
End Class
End Namespace
