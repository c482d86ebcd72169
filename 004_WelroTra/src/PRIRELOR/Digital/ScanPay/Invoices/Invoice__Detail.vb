' Data shapes for ScanPay invoices. Invoice_Req__Detial carries a request: account ID, key ID,
' test flag and named parameters. Invoice__Detail wraps the raw JSON page in Data, which holds a
' total count, the current page and the invoice list. Each Invoice has properties that mirror the
' JSON fields, plus local fields for the matching job, user and header.
Namespace PRIRELOR.Digital.ScanPay.Invoices
Public Class Invoice_Req__Detial

    Public Property MA_ID As Long
    Public Property Key_ID As Integer

    Public Property isTest As Boolean

    ''' <summary>
    ''' Created with the object, so a new request starts with an empty parameter dictionary rather
    ''' than Nothing.
    ''' </summary>
    Public Property params As New Dictionary(Of String, String)

End Class
Public Class Invoice__Detail
    Public Property data As Data

    ' -- Pulsar DB Data
    Public Header_ID As Integer

End Class

' -- Scanpay Raw JSON
Public Class Data
    Public Property totalCount As Integer
    Public Property currentPage As Integer
    Public Property invoices As List(Of Invoice)
End Class

' -- (Extened)
Public Class Invoice
    ''' <summary>
    ''' This is a public field, not a property, and it sits beside the raw JSON properties.
    ''' </summary>
    Public Pulsar_CCs As WelroTra.PRIRELOR.Accounting.CC.CC__Detail


    ' -- Scanpay Raw JSON
    Public Property id As String
    Public Property invoiceNumber As String
    Public Property amount As Decimal
    Public Property billAmount As Decimal
    Public Property payableAmount As Decimal
    Public Property serviceFee As Decimal
    Public Property serviceFeePercentage As Decimal
    Public Property additionalTaxAmount As Decimal
    Public Property additionalTaxPercentage As Decimal
    Public Property tipAmount As Decimal
    Public Property createdAt As Date
    Public Property customerEmail As String
    Public Property customerName As String
    Public Property customerPhone As String
    Public Property isPaid As Boolean
    Public Property memberId As Guid
    Public Property paymentMethod As String
    Public Property status As String

    ' -- Pulsar DB Data
    Public Property Pulsar_User As String
    Public Property Pulsar_Job_ID As Guid = Nothing
    Public Property Pulsar_Job_Status As String

    Public Property Header_ID As Integer


End Class

End Namespace
