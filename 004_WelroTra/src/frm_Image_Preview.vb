' Preview form whose Load handler runs no code of its own.
Imports System.Windows.Forms

Public Class frm_Image_Preview

    Private Sub frm_Image_Preview_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
