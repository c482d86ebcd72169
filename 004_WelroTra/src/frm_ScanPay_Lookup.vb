''' <summary>
''' The ScanPay card charges of a pay period, opened from frm_Digital_Accounting: the charge lookup
''' that frm_Verify shows for its ScanPay section, in a window of its own.
''' </summary>
Public Class frm_ScanPay_Lookup
    Inherits System.Windows.Forms.Form

    Private WithEvents CC_Charges As New ucCC_Lookup

    Public Sub New(ByVal MA As PRIRELOR.Master_Account.Master_Account__Detail, ByVal PP As PRIRELOR.Accounting.Pay_Period__Detail,
                   ByVal Target_Tech_ID As String, ByVal working_Jobs As List(Of PRIRELOR.Accounting.ACall__Detail))
        Text = "ScanPay"
        Size = New Size(1000, 600)
        CC_Charges.Dock = DockStyle.Fill
        Controls.Add(CC_Charges)
        CC_Charges.Setup(MA, "ScanPay", PP, Target_Tech_ID, True, working_Jobs)
    End Sub

    Private Sub frm_ScanPay_Lookup_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        CC_Charges.Cleanup()
    End Sub
End Class
