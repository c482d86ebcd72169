''' <summary>
''' Shows the constructor's message and closes either on the close button or when a timer-driven
''' countdown, displayed on that button, reaches zero.
''' </summary>
Public Class frm_Alert

    Private Count_To_Close As Byte = 1

    Private Sub frm_Alert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces the field's initial value of 1.
        Count_To_Close = 20
        tmrTick.Enabled = True
        tmrTick.Start()
    End Sub

    Private Sub tmrTick_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrTick.Tick
        buttClose.Text = "Close  (Auto Close in " & Count_To_Close & "seconds)"
        Count_To_Close -= 1
        ' The text is set before the decrement, so the ticks show 20 down to 1 and the twentieth
        ' tick closes the form.
        If Count_To_Close = 0 Then
            tmrTick.Stop()
            tmrTick.Enabled = False
            Me.Close()
        End If
    End Sub

    Public Sub New(ByVal sMessage As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        txtMessage.Text = sMessage

    End Sub

    Private Sub buttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClose.Click

        Me.Close()

    End Sub
End Class
