Namespace PRIRELOR.Master_Account.Royalties
Partial Class frm_Royalty_Sheet
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtFuel_NA_Num As TextBox
    Friend WithEvents txtJump_NA_Num As TextBox
    Friend WithEvents txtTire_NA_Num As TextBox
    Friend WithEvents txtTire_MC_Num As TextBox
    Friend WithEvents txtJump_MC_Num As TextBox
    Friend WithEvents txtFuel_MC_Num As TextBox
    Friend WithEvents txtOther_MC_Num As TextBox
    Friend WithEvents txtRA_Payment_MC As TextBox
    Friend WithEvents TextBox112 As TextBox
    Friend WithEvents txtRA_Rate_MC_Sales As TextBox
    Friend WithEvents TextBox114 As TextBox
    Friend WithEvents txtRA_Sub_MC_Sales As TextBox
    Friend WithEvents TextBox116 As TextBox
    Friend WithEvents txtRA_Tax_MC As TextBox
    Friend WithEvents TextBox118 As TextBox
    Friend WithEvents txtOther_MC_Sales As TextBox
    Friend WithEvents txtFuel_MC_Sales As TextBox
    Friend WithEvents txtJump_MC_Sales As TextBox
    Friend WithEvents txtTire_MC_Sales As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Panel12 As Panel
    Friend WithEvents TextBox66 As TextBox
    Friend WithEvents Label74 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents txtLS_Totals As TextBox
    Friend WithEvents txtLS_Service_CM_Num As TextBox
    Friend WithEvents TextBox83 As TextBox
    Friend WithEvents TextBox86 As TextBox
    Friend WithEvents TextBox101 As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents TextBox107 As TextBox
    Friend WithEvents txtLS_Payment_NA_Sales As TextBox
    Friend WithEvents txtLS_Rate_NA_Sales As TextBox
    Friend WithEvents txtLS_Sub_NA_Sales As TextBox
End Class
End Namespace
