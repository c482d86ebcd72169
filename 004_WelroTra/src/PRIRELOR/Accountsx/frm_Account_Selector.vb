' Dialog that lists the names of accounts at one location and returns the chosen name. The
' constructor stores the location, Load fills the list, and the caller reads Selected_Account
' after an OK result.
Namespace PRIRELOR.Accountsx
Public Class frm_Account_Selector

    Dim Target_Loc As Long

    Sub New(loc_id As Long)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Target_Loc = loc_id

    End Sub
    Private Sub frm_Account_Selector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each act As Account__Detail In Accounts.Acc_List
            If act.Loc_ID = Target_Loc Then
                cmbAccount.Items.Add(act.Account_Name)
            End If
        Next
    End Sub

    Private Sub buttSelect_Click(sender As Object, e As EventArgs) Handles buttSelect.Click
        ' Selecting takes two clicks: the first only changes the caption to Confirm, and the
        ' second closes the dialog with OK.
        If buttSelect.Text = "Select" Then
            buttSelect.Text = "Confirm"
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub buttCancel_Click(sender As Object, e As EventArgs) Handles buttCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
    Public Selected_Account As String = ""
    Private Sub cmbAccount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAccount.SelectedIndexChanged
        ' Choosing another entry resets the caption, so each new choice must be confirmed again.
        buttSelect.Text = "Select"
        buttSelect.Enabled = True
        Selected_Account = cmbAccount.Text

    End Sub

End Class
End Namespace
