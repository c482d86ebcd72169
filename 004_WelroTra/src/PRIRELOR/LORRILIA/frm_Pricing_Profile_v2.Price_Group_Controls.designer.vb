Namespace PRIRELOR.LORRILIA
Partial Class frm_Pricing_Profile_v2
    Inherits System.Windows.Forms.Form

    Friend WithEvents NewEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllYMMsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents gxPrices As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip4 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip5 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttDelete_Group As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buttClone_Group As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCoG As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMarkup As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtUpcharge As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtSubTotal As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtServiceProgramming As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtLabor As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtMod_Upcharge As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtMod_Svr_Prog As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtMod_Labor As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtMod_Markup_Percents As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtMod_CoG As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents VehicleGroupsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FromSpecificToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MasterGroupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtParts_After_Markup As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents pGlobalMods As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents gxSnapshot As Janus.Windows.GridEX.GridEX
    Friend WithEvents cbLockPrice As System.Windows.Forms.CheckBox
    Friend WithEvents tpAdmin As Janus.Windows.UI.Tab.UITabPage
End Class
End Namespace
