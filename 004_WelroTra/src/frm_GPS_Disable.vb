''' <summary>
''' Exposes Device_ID and Result as public fields for a caller to set before showing the form and
''' read afterwards.
''' </summary>
Public Class frm_GPS_Disable
    Public Device_ID As String
    Public Result As Integer

    Private Sub frm_GPS_Disable_Load(sender As Object, e As EventArgs) Handles Me.Load


    End Sub

    Private Sub buttChangeDevice_Click(sender As Object, e As EventArgs) Handles buttChangeDevice.Click

    End Sub

    Private Sub buttDisableDevice_Click(sender As Object, e As EventArgs) Handles buttDisableDevice.Click

    End Sub
End Class
