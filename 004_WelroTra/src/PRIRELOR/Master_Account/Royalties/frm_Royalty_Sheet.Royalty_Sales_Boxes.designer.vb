Namespace PRIRELOR.Master_Account.Royalties
Partial Class frm_Royalty_Sheet
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtCDU_CM_Sales As TextBox
    Friend WithEvents TextBox54 As TextBox
    Friend WithEvents txtTrunk_CM_Sales As TextBox
    Friend WithEvents TextBox55 As TextBox
    Friend WithEvents txtService_CM_Sales As TextBox
    Friend WithEvents TextBox56 As TextBox
    Friend WithEvents TextBox41 As TextBox
    Friend WithEvents TextBox57 As TextBox
    Friend WithEvents TextBox40 As TextBox
    Friend WithEvents TextBox58 As TextBox
    Friend WithEvents TextBox39 As TextBox
    Friend WithEvents TextBox59 As TextBox
    Friend WithEvents txtTax_CM_Sales As TextBox
    Friend WithEvents txtGOA_NA_Num As TextBox
    Friend WithEvents txtSub_CM_Sales As TextBox
    Friend WithEvents TextBox61 As TextBox
    Friend WithEvents txtOU_Rate_CM_Sales As TextBox
    Friend WithEvents txtTrunk_NA_Num As TextBox
    Friend WithEvents txtRoyalty_CM_Sales As TextBox
    Friend WithEvents txtCDU_NA_Num As TextBox
    Friend WithEvents txtCDU_MC_Num As TextBox
    Friend WithEvents txtTrunk_MC_Num As TextBox
    Friend WithEvents txtRoyalty_MC_Sales As TextBox
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents txtOU_Rate_MC_Sales As TextBox
    Friend WithEvents txtGOA_MC_Num As TextBox
    Friend WithEvents txtSub_MC_Sales As TextBox
    Friend WithEvents TextBox23 As TextBox
    Friend WithEvents txtTax_MC_Sales As TextBox
    Friend WithEvents TextBox22 As TextBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox20 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents TextBox19 As TextBox
    Friend WithEvents txtGOA_MC_Sales As TextBox
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents txtTrunk_MC_Sales As TextBox
    Friend WithEvents txtCDU_MC_Sales As TextBox
    Friend WithEvents txtTotal_Royalty As TextBox
    Friend WithEvents Label46 As Label
    Friend WithEvents Panel14 As Panel
End Class
End Namespace
