Partial Class frm_LocationN
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents tpAccess As System.Windows.Forms.TabPage

    Friend WithEvents tcAccess As System.Windows.Forms.TabControl
    Friend WithEvents tpAccess_Profiles As System.Windows.Forms.TabPage
    Friend WithEvents tpAccess_Grant As System.Windows.Forms.TabPage
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents gxAccess_Digital As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents gxAccess_Dispatch As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents buttGrant_Location_Admin As System.Windows.Forms.Button
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents buttGrant_Owner As System.Windows.Forms.Button
    Friend WithEvents buttAccess_Digital_Add As System.Windows.Forms.Button
    Friend WithEvents buttAccess_Dispatch__Add As System.Windows.Forms.Button
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents gxGranted_Access As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tpIntegrations As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpLanmenix As System.Windows.Forms.TabPage
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents txtLanmenixID As System.Windows.Forms.TextBox
    Friend WithEvents lblLanmenixID As System.Windows.Forms.Label
    Friend WithEvents buttLanmenix_Setup As System.Windows.Forms.Button
    Friend WithEvents lblLanmenixStatus As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents ser_rbTax_NeverTax As System.Windows.Forms.RadioButton
    Friend WithEvents ser_rbTax_Always As System.Windows.Forms.RadioButton
    Friend WithEvents ser_rbTax_Standard As System.Windows.Forms.RadioButton
    Friend WithEvents ser_buttPasteEntry As System.Windows.Forms.Button
    Friend WithEvents ser_buttCopyEntry As System.Windows.Forms.Button
    Friend WithEvents cmbAccess_User_Filter As System.Windows.Forms.ComboBox
    Friend WithEvents cbGranted_Access__Hide_Local As System.Windows.Forms.CheckBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents txtDigital_Contact_Number As System.Windows.Forms.TextBox
    Friend WithEvents buttLanmenix_Admin_Update As System.Windows.Forms.Button
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents ser_txtLanmenix_AutoAssign As System.Windows.Forms.TextBox
    Friend WithEvents ser_cbLanmenix_AutoAssign As System.Windows.Forms.CheckBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents cbTreat_Roadside_As_Locksmith As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents buttServices__Copy As System.Windows.Forms.Button
    Friend WithEvents buttServices__Paste As System.Windows.Forms.Button
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents tpOldOverride As TabPage
End Class
