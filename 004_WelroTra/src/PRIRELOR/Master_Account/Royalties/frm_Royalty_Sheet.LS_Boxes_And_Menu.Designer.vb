Namespace PRIRELOR.Master_Account.Royalties
Partial Class frm_Royalty_Sheet
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtLS_Tax_NA_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Service_NA_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Service_CM_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Tax_CM_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Sub_CM_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Rate_CM_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Payment_CM_Sales As System.Windows.Forms.TextBox
    Friend WithEvents TextBox140 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox142 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox144 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox145 As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Service_NA_Num As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Service_MC_Num As System.Windows.Forms.TextBox
    Friend WithEvents TextBox148 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox149 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox150 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox152 As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Payment_MC_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Rate_MC_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Sub_MC_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Tax_MC_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtLS_Service_MC_Sales As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AcceptRoyaltiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RejectRoyaltiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCDU_MC2_Num As System.Windows.Forms.TextBox
    Friend WithEvents txtTrunk_MC2_Num As System.Windows.Forms.TextBox
    Friend WithEvents txtRoyalty_MC2_Sales As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents txtOU_Rate_MC2_Sales As System.Windows.Forms.TextBox
    Friend WithEvents txtGOA_MC2_Num As System.Windows.Forms.TextBox
    Friend WithEvents txtSub_MC2_Sales As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents txtTax_MC2_Sales As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents txtGOA_MC2_Sales As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
End Class
End Namespace
