' One ScanPay team assignment entry, as deserialized by getMemberIDs, which matches entries on
' P_ID.
Namespace PRIRELOR.Digital.ScanPay
Public Class Team_Assignment__Detail

    Public SP_ID As Guid
    Public P_ID As String
    Public Acc_ID As Integer

End Class
End Namespace
