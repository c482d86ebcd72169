''' <summary>
''' On load, sets the report icon, records itself in frmR_AdminCTB and opens a new
''' frm_Report__Admin_Call_Type_Billing_Control as its MDI child in normal window state.
''' </summary>
Public Class frm_Report__Admin_Call_Type_Billing

    Private Sub frm_Report__Admin_Call_Type_Billing_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Clearing it keeps frmR_AdminCTB from holding this disposed form.
        frmR_AdminCTB = Nothing
    End Sub

    Private Sub frm_Report__Admin_Call_Type_Billing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_report
        frmR_AdminCTB = Me
        Dim _control As New frm_Report__Admin_Call_Type_Billing_Control
        _control.MdiParent = Me
        _control.Visible = True
        _control.WindowState = FormWindowState.Normal
    End Sub
End Class
