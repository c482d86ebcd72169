''' <summary>
''' Acts as an MDI container for the parts report: it publishes itself through frmR_Part while open
''' and shows a frm_Report__Parts_Control child inside.
''' </summary>
Public Class frm_Report__Parts
    Private Sub frm_Report__Parts_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        frmR_Part = Nothing
    End Sub

    Private Sub frm_Report__Parts_Load(sender As Object, e As EventArgs) Handles Me.Load
        frmR_Part = Me
        Me.Icon = My.Resources.icon_report

        Dim X As New frm_Report__Parts_Control
        X.MdiParent = Me
        X.Visible = True
    End Sub

End Class
