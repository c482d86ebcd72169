' On load, fills the form with a new ucReport_Designer docked to its whole area.
Namespace PRIRELOR.Reports.Designer
Public Class frm_Report_Designer

    Private Sub frm_Report_Designer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim design As New ucReport_Designer
        Me.Controls.Add(design)
        design.Dock = DockStyle.Fill
    End Sub
End Class
End Namespace
