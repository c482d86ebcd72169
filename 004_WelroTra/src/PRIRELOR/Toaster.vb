' Shows queued messages on a label one at a time, moving to the next on each three-second timer
' tick, then hides the label and stops the timer once the queue is empty.
Namespace PRIRELOR
Public Class Toaster
    Private tmr As Windows.Forms.Timer
    Private Q As New Queue(Of String)
    Private Running As Boolean = False
    Private target_Label As Label
    Private Kill_Date As Date
    Private Stage As Integer = 0

    Public Sub New(ByRef lbl As Label)
        tmr = New Windows.Forms.Timer With {.Interval = 3000}
        AddHandler tmr.Tick, AddressOf tmr__Tick
        target_Label = lbl
    End Sub
    Private Sub tmr__Tick(sender As Object, e As EventArgs)
        Pop_Next()
    End Sub
    Private Sub Pop_Next()
        If Q.Count > 0 Then
            target_Label.Text = Q.Dequeue
            target_Label.Visible = True
            target_Label.BringToFront()
            Stage = 100
        Else
            target_Label.Visible = False
            tmr.Stop()
            Running = False
        End If
    End Sub
    Public Sub Toast_This(ByVal msg As String)
        Q.Enqueue(msg)
        ' While a message is showing, new ones wait in the queue for a later tick.
        If Running Then Return
        Running = True
        Pop_Next()
        tmr.Start()
    End Sub

End Class
End Namespace
