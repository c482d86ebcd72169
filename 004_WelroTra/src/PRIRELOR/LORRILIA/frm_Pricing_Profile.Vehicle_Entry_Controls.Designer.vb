Namespace PRIRELOR.LORRILIA
Partial Class frm_Pricing_Profile
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnPlus As Button
    Friend WithEvents Label41 As Label
    Friend WithEvents txtPriceMod As TextBox
    Friend WithEvents btnMinus As Button
    Friend WithEvents llClone As LinkLabel
    Friend WithEvents llDeleteEntry As LinkLabel
    Friend WithEvents llNewEntry As LinkLabel
    Friend WithEvents SplitContainer5 As SplitContainer
    Friend WithEvents buttShowExample As Button
    Friend WithEvents cbOverride As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Label39 As Label
    Friend WithEvents txtPrice2 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtMessage As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents txtPrice As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label28 As Label
    Friend WithEvents cbNotQuotable As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents txtGroupTitle As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents SplitContainer6 As SplitContainer
    Friend WithEvents buttCopy As Button
    Friend WithEvents buttPaste As Button
    Friend WithEvents gxVehicles As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label19 As Label
    Friend WithEvents buttClear As Button
    Friend WithEvents buttUpdate As Button
    Friend WithEvents cmbMakes As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents buttAddYMM As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents lblYearEnd As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents lblYearStart As Label
    Friend WithEvents txtYearStart As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtYearEnd As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents cmbModel As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents UiTabPage5 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents gxMG As Janus.Windows.GridEX.GridEX
    Friend WithEvents buttNewMasterGroup As Button
    Friend WithEvents SplitContainer4 As SplitContainer
    Friend WithEvents buttSaveChanges As Janus.Windows.EditControls.UIButton
    Friend WithEvents txtCode As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents gxAna As Janus.Windows.GridEX.GridEX
    Friend WithEvents SplitContainer2 As SplitContainer
End Class
End Namespace
