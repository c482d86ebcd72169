''' <summary>
''' Form whose load handler is empty, so opening it runs no setup.
''' </summary>
Public Class frmConfirmer

    Private Sub frmConfirmer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
