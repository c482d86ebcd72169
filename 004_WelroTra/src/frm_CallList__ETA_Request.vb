''' <summary>
''' Shows an ETA request form filled in from a call. The constructor stores the call, and Load
''' copies its customer name and callback number into the text boxes along with a fixed message.
''' When focus leaves the callback box, a plain or single-dashed phone number is reformatted as
''' dashed 3-3-rest groups. Cancel closes the form only after the user confirms.
''' </summary>
Public Class frm_CallList__ETA_Request
    Private The_Call As Call_old__Detail
    Private Sub frm_CallList__ETA_Request_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtCustomerName.Text = The_Call.Cus_Name
        Me.txtCallBack.Text = The_Call.Phone_CallBack
        Me.txtMessage.Text = "Customer called for ETA,  Please contact them ASAP."

    End Sub

    Public Sub New(ByVal oCall As Object)
        InitializeComponent()

        ' The form's Load reads this field, so it must hold a call before the form is shown.
        Me.The_Call = oCall

    End Sub

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        ' Only Yes closes the form; No and Cancel both leave it open.
        If System.Windows.Forms.MessageBox.Show(Me, "Are you sure you want to cancel this request?", "ETA Request", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub buttSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttSubmit.Click

    End Sub

    Private Sub txtCallBack_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCallBack.Leave
        ' Ten characters are split 3-3-rest, so "1234567890" becomes "123-456-7890". Any other
        ' length, including an already formatted 12-character number, is left as it is.
        If Me.txtCallBack.Text.Length = 10 Then
            Me.txtCallBack.Text = Me.txtCallBack.Text.Substring(0, 3) & "-" & Me.txtCallBack.Text.Substring(3, 3) & "-" & Me.txtCallBack.Text.Substring(6)
        ElseIf Me.txtCallBack.Text.Length = 11 Then
            ' An 11-character value such as "123-4567890" has its dashes removed and is then
            ' regrouped into "123-456-7890".
            If Me.txtCallBack.Text.IndexOf("-") > -1 Then
                Me.txtCallBack.Text = Me.txtCallBack.Text.Replace("-", "")
                Me.txtCallBack.Text = Me.txtCallBack.Text.Substring(0, 3) & "-" & Me.txtCallBack.Text.Substring(3, 3) & "-" & Me.txtCallBack.Text.Substring(6)
            End If
        End If
    End Sub

    Private Sub txtCallBack_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCallBack.TextChanged

    End Sub
End Class
