''' <summary>
''' Keeps its output text box sized to the form, 20 pixels narrower and 100 shorter, both on load
''' and on every resize.
''' </summary>
Public Class frm_OT
    Private Sub frm_OT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.icon_tech
        txtOutput.Width = Me.Width - 20
        txtOutput.Height = Me.Height - 100
    End Sub
    Private Sub frm_OT_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        txtOutput.Width = Me.Width - 20
        txtOutput.Height = Me.Height - 100
    End Sub

End Class
