''' <summary>
''' Windows form that, when it loads, sets its own window icon from the application's embedded
''' resources.
''' </summary>
Public Class frm_App_Diagnostic
    Private Sub frm_App_Diagnostic_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.pulsar40_2
    End Sub

    Private Sub FetchDevicesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FetchDevicesToolStripMenuItem.Click

    End Sub
End Class
