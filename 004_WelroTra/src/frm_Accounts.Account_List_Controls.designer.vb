Imports Janus.Windows.GridEX.EditControls
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.UI.Tab
Imports Janus.Windows.UI
Imports Janus.Windows.GridEX

Partial Class frm_Accounts
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtLSCut_PerKhl As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtCusQuote_PerKhl As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents cbDisabled_Accounts As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents VisualStyleManager1 As Janus.Windows.Common.VisualStyleManager
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer_AccountList As System.Windows.Forms.SplitContainer
    Friend WithEvents cmbLocTo As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents gxAccounts As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttNeedHelp As Janus.Windows.EditControls.UIButton
    Friend WithEvents buttSignupAccount As Janus.Windows.EditControls.UIButton
    Friend WithEvents buttNewAccount As Janus.Windows.EditControls.UIButton
    Friend WithEvents buttSaveChanges As Janus.Windows.EditControls.UIButton
    Friend WithEvents tcDetails As Janus.Windows.UI.Tab.UITab
    Friend WithEvents tpRules As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents buttAddAccount As Janus.Windows.EditControls.UIButton
    Friend WithEvents tpOptions As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents buttDisableAcc As Janus.Windows.EditControls.UIButton
    Friend WithEvents buttDelete As Janus.Windows.EditControls.UIButton
    Friend WithEvents buttRenameAcc As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents buttAddSingup As Janus.Windows.EditControls.UIButton
    Friend WithEvents buttSpecialInfo As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblRename As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox3 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox7 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents gnServicePricing As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox5 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox4 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents tpDispReq As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents tpLocationsAssigned As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents gxAssigned As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents buttAssignAccount As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents buttUpdateAssigned As Janus.Windows.EditControls.UIButton
    Friend WithEvents tpAdvancedSettings As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents gxStates As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtSendOutInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtWebpageLink As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
End Class
