''' <summary>
''' Any of the four area buttons copies its caption into the form's text, then hides the form.
''' </summary>
Public Class frm_CallScreen_CityCheck

    Private Sub buttArea1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttArea2.Click, buttArea4.Click, buttArea3.Click, buttArea1.Click
        Me.Text = CType(sender, Button).Text
        Me.Visible = False
    End Sub
End Class
