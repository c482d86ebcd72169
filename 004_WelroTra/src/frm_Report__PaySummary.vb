''' <summary>
''' On load, gives the form the report icon and opens a frm_Report__PaySummary_Control built with
''' this form as a maximized child window inside it.
''' </summary>
Public Class frm_Report__PaySummary
    Private Sub frm_Report__PaySummary_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

    End Sub

    Private Sub frm_Report__PaySummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_report

        With Me
            Dim NewMdi_Caller = New frm_Report__PaySummary_Control(Me)
            ' The form acts as MDI parent of the control window it hosts.
            NewMdi_Caller.MdiParent = Me
            NewMdi_Caller.Visible = True
            NewMdi_Caller.WindowState = FormWindowState.Maximized


        End With
    End Sub
End Class
