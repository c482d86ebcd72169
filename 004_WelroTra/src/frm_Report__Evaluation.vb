''' <summary>
''' Hosts the evaluation report: loading records itself in the shared frmR_Eval and opens a
''' maximized control child inside it, and disposal clears that reference.
''' </summary>
Public Class frm_Report__Evaluation

    Private Sub frm_Report__Evaluation_Disposed( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles Me.Disposed

        frmR_Eval = Nothing

    End Sub

    Private Sub frm_Report__Evaluation_Load( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs) _
        Handles MyBase.Load

        frmR_Eval = Me

        Icon = My.Resources.icon_report

        Dim frmC As New frm_Report__Evaluation_Control
        ' Assigning MdiParent works only while this form is an MDI container.
        frmC.MdiParent = Me
        frmC.Visible = True
        frmC.WindowState = FormWindowState.Maximized

    End Sub

End Class
