''' <summary>
''' The ScanPay sign-up page of one ScanPay account of a master account (the setup page whose
''' address uc_ScanPay's Reg Key menu copies), opened when the account is created or registered.
''' </summary>
Public Class frm_Account_Setup
    Inherits System.Windows.Forms.Form

    Private wb As New WebBrowser With {.Dock = DockStyle.Fill}

    Public Sub New(ByVal MA_ID As Long, ByVal Account_ID As Integer)
        Text = "ScanPay Account Setup"
        Size = New Size(900, 700)
        Controls.Add(wb)
        wb.Navigate(String.Format("https://portal.example/scanpay/setup.aspx?mid={0}&aid={1}", MA_ID, Account_ID))
    End Sub
End Class
