''' <summary>
''' Stretches the form from two pixels above and left of the screen origin to 8000 pixels each way,
''' so it covers the display past its edges. Only a right mouse press on the form or Label1 closes
''' it.
''' </summary>
Public Class frm_BSOD

    Private Sub frmBSOD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = -2
        Me.Top = -2
        Me.Width = 8000
        Me.Height = 8000
    End Sub

    Private Sub frmBSOD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.Close()
        End If
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.Close()
        End If
    End Sub
End Class
