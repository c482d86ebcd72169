Imports WelroTra.PRIRELOR.Digital

Namespace PRIRELOR.Accounting.CC
Public Class CC__Detail

    Private Const key_mid As String = "*}67"
    Private Const key_end As String = "cahs4"

    Public AutoNum As Long
    Public GMT_Stamp As Date
    Public MA_ID As Long
    Public Loc_ID As Long
    Public EI_Tech_ID As Long
    Public EI_Loc_ID As Long
    Public Amount As Decimal
    Public Approval_Code As String
    Public Call_UID As Guid

    Public Tech_ID As String
    Public Confirmed As Boolean

    Friend Location As String
    Friend Tech_Name As String
    Public ScanPay_Invoice As ScanPay.Invoices.Invoice = Nothing
    Friend Working_Detail As ACall__Detail = Nothing

    Public Sub New()

    End Sub

    Public Function Compile() As String
        Return "" &
            AutoNum & key_mid &
            Date_TS.get_SDT(GMT_Stamp) & key_mid &
            MA_ID & key_mid &
            Loc_ID & key_mid &
            EI_Tech_ID & key_mid &
            EI_Loc_ID & key_mid &
            Amount & key_mid &
            Approval_Code & key_mid &
            Call_UID.ToString & key_mid &
            Tech_ID & key_mid &
            key_end
    End Function
    Public Sub DeCompile(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_end)
        AutoNum = Cut(s, key_mid)
        GMT_Stamp = Date_TS.set_SDT(Cut(s, key_mid))
        MA_ID = Cut(s, key_mid)
        Loc_ID = Cut(s, key_mid)
        EI_Tech_ID = Cut(s, key_mid)
        EI_Loc_ID = Cut(s, key_mid)
        Amount = Cut(s, key_mid)
        Approval_Code = Cut(s, key_mid)
        Call_UID = sGuid(Cut(s, key_mid))
        Tech_ID = Cut(s, key_mid)
    End Sub

    ''' <summary>
    ''' Cut's return is discarded, and only what remains of the invoice number is parsed; any
    ''' failure leaves AutoNum at 0. The location and call links are zeroed, while Approval_Code and
    ''' Confirmed keep their previous values.
    ''' </summary>
    Friend Sub Import(inv As ScanPay.Invoices.Invoice, _MA_ID As Long)
        AutoNum = 0
        Try
            Dim inv_num As String = inv.invoiceNumber
            Cut(inv_num, "-")
            AutoNum = sLong(inv_num)
        Catch ex As Exception
        End Try

        GMT_Stamp = inv.createdAt
        MA_ID = _MA_ID
        Loc_ID = 0
        EI_Tech_ID = 0
        EI_Loc_ID = 0
        Amount = Cleand(inv.amount)
        Call_UID = Guid.Empty
        Tech_ID = inv.memberId.ToString
    End Sub


End Class
End Namespace
