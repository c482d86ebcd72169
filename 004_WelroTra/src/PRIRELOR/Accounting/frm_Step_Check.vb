' Saves the chosen payroll step mode to application settings and closes with OK, or closes with
' Cancel without saving.
Namespace PRIRELOR.Accounting
Public Class frm_Step_Check

    Private Sub frm_Step_Check_Load(sender As Object, e As EventArgs) Handles Me.Load


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Stores "3" when rb3Step is checked and "4" otherwise, including when neither is checked.
        My.Settings.Acc_Payroll__Step_Mode = CStr(IIf(rb3Step.Checked, "3", "4"))
        My.Settings.Save()

        DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub rb3Step_CheckedChanged(sender As Object, e As EventArgs) Handles rb3Step.CheckedChanged, rb4Step.CheckedChanged
        ' Handles both radio buttons, so any change of selection enables Button1.
        Button1.Enabled = True
    End Sub
End Class
End Namespace
