Namespace PRIRELOR.Master_Account.Royalties
Partial Class frm_Royalty_Sheet
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label32 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Panel15 As Panel
    Friend WithEvents txtAD_Fee As TextBox
    Friend WithEvents txtAD_Gross As TextBox
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Label58 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents Panel10 As Panel
    Friend WithEvents TextBox32 As TextBox
    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents txtRoad_Totals As TextBox
    Friend WithEvents txtTire_CM_Num As TextBox
    Friend WithEvents txtJump_CM_Num As TextBox
    Friend WithEvents txtFuel_CM_Num As TextBox
    Friend WithEvents txtRA_Payment_NA As TextBox
    Friend WithEvents txtOther_CM_Num As TextBox
    Friend WithEvents txtRA_Rate_NA_Sales As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents TextBox73 As TextBox
    Friend WithEvents txtRA_Sub_NA_Sales As TextBox
    Friend WithEvents TextBox75 As TextBox
    Friend WithEvents txtRA_Tax_NA As TextBox
    Friend WithEvents TextBox77 As TextBox
    Friend WithEvents txtOther_NA_Sales As TextBox
    Friend WithEvents TextBox79 As TextBox
    Friend WithEvents txtFuel_NA_Sales As TextBox
    Friend WithEvents txtJump_NA_Sales As TextBox
    Friend WithEvents txtTire_NA_Sales As TextBox
    Friend WithEvents txtTire_CM_Sales As TextBox
    Friend WithEvents txtJump_CM_Sales As TextBox
    Friend WithEvents txtFuel_CM_Sales As TextBox
    Friend WithEvents TextBox90 As TextBox
    Friend WithEvents txtOther_CM_Sales As TextBox
    Friend WithEvents TextBox92 As TextBox
    Friend WithEvents txtRA_Tax_CM As TextBox
    Friend WithEvents TextBox94 As TextBox
    Friend WithEvents txtRA_Sub_CM_Sales As TextBox
    Friend WithEvents TextBox96 As TextBox
    Friend WithEvents txtRA_Rate_CM_Sales As TextBox
    Friend WithEvents txtOther_NA_Num As TextBox
    Friend WithEvents txtRA_Payment_CM As TextBox
End Class
End Namespace
