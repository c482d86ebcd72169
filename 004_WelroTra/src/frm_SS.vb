''' <summary>
''' A form whose only code is an empty button click handler, so clicking the button runs nothing.
''' </summary>
Public Class frm_SS

    Private Sub buttGetSS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttGetSS.Click

    End Sub
End Class
