''' <summary>
''' Cancel reason for a Torsarix or SELVATIA job, asked by the board's "Mark Cancelled" menu: the
''' club is told through Digital.mgr.Submit_Cancel, and reason_Description goes back to the board for
''' the cancel packet.
''' </summary>
Public Class frm_Cancel_Reason

    Dim Selected_Call As IDSS.Calls.Call__Detail
    Dim form_ID As Long

    ''' <summary>The reason and its details ("Reason: details") once submitted.</summary>
    Public reason_Description As String = ""

    Friend Sub Setup(x As IDSS.Calls.Call__Detail, formID As Long)
        Me.Selected_Call = x
        Me.form_ID = formID
        lblCall.Text = x.RCName & "  " & x.RCPO & vbCrLf & x.Cus_Name & ", " & x.Address
    End Sub

    Private Sub refresh_Submit()
        If String.IsNullOrEmpty(cmbReason.Text) Then
            buttSubmit.Enabled = False
            buttSubmit.Text = "Reason Required"
        Else
            buttSubmit.Enabled = True
            buttSubmit.Text = "Submit: " & cmbReason.Text
        End If
    End Sub

    Private Sub cmbReason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbReason.SelectedIndexChanged
        refresh_Submit()
    End Sub

    Private Sub buttSubmit_Click(sender As Object, e As EventArgs) Handles buttSubmit.Click
        Dim reason As String = cmbReason.Text
        Dim details As String = txtDetails.Text.Trim

        reason_Description = reason
        If String.IsNullOrEmpty(details) = False Then reason_Description &= ": " & details

        IDSS.Digital.mgr.Submit_Cancel(Selected_Call.Call_UID, reason, details, Selected_Call.RCPO, cbTowRequired.Checked, cbCustomerContacted.Checked, Selected_Call.Account__Tracking_ID, reason)

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
