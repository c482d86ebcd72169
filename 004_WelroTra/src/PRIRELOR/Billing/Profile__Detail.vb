Namespace PRIRELOR.Billing
''' <summary>
''' Billing profile with a rate, serialized as AutoNum, Title, Call_Types and Rate in that order.
''' </summary>
Public Class Profile__Detail
    Public Title As String
    Public Rate As Decimal
    Public Call_Types As String
    Public AutoNum As Long
    ''' <summary>
    ''' These separator strings are the same ones Billing_Account__Detail uses.
    ''' </summary>
    Private Const key_mid = "hg95ks"
    Private Const key_end = "juAfj4"
    Public Function Compile() As String
        Dim ret As String = ""
        ret &= AutoNum & key_mid
        ret &= Title & key_mid
        ret &= Call_Types & key_mid
        ret &= Rate & key_mid
        ret &= key_end
        Return ret
    End Function
    ''' <summary>
    ''' Reads the fields in Compile's order, converting AutoNum with sLong and Rate with sDecimal.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim sPacket As String = Cut(sBlock, key_end)
        AutoNum = sLong(Cut(sPacket, key_mid))
        Title = Cut(sPacket, key_mid)
        Call_Types = Cut(sPacket, key_mid)
        Rate = sDecimal(Cut(sPacket, key_mid))
    End Sub

End Class
End Namespace
