Namespace PRIRELOR.Master_Account.Royalties
Partial Class frm_Royalty_Sheet
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents buttReCal As System.Windows.Forms.Button
    Friend WithEvents buttPost_Changes As System.Windows.Forms.Button
    Friend WithEvents buttSubmit_Report As System.Windows.Forms.Button
    Friend WithEvents cbVerify As System.Windows.Forms.CheckBox
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtAd_Totals As System.Windows.Forms.TextBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtCDU_CM_Num As System.Windows.Forms.TextBox
    Friend WithEvents txtRoyalty_NA_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal_Open_Royalty As System.Windows.Forms.TextBox
    Friend WithEvents txtTrunk_CM_Num As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtOU_Rate_NA_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtService_CM_Num As System.Windows.Forms.TextBox
    Friend WithEvents txtSub_NA_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtGOA_CM_Num As System.Windows.Forms.TextBox
    Friend WithEvents txtTax_NA_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtEDU_CM_Num As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents txtDead_Call As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents txtTax_CM_Num As System.Windows.Forms.TextBox
    Friend WithEvents txtGOA_NA_Sales As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents txtTrunk_NA_Sales As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents txtCDU_NA_Sales As System.Windows.Forms.TextBox
End Class
End Namespace
