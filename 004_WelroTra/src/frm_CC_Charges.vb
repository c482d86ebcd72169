' On load, passes the combo box cmbPP to Settings_Mgr.Pay_Peroid__Set in the reports namespace.
Imports WelroTra.PRIRELOR.Reports


Public Class frm_CC_Charges

    Private Sub frm_CC_Charges_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      Call WelroTra.PRIRELOR.Reports.Settings_Mgr.Pay_Peroid__Set(cmbPP)

    End Sub
End Class
