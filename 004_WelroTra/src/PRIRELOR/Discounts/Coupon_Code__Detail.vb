Namespace PRIRELOR.Discounts
''' <summary>
''' Coupon record linking a code to a discount by Discount_ID. It is stored as four fields, each
''' ended by key_mid, with key_end closing the record.
''' </summary>
Public Class Coupon_Code__Detail
    Private Const key_mid = "%&"
    Private Const key_end = "'`"
    Public AutoNum As Long
    Public Coupon_Code As String
    Public Coupon_Uses As Integer ' -1 for unlimited
    Public Discount_ID As Long ' ID for the discount code
    Public Function Compile() As String
        Dim ret As String = ""
        ret &= AutoNum & key_mid
        ret &= Coupon_Code & key_mid
        ret &= Coupon_Uses & key_mid
        ret &= Discount_ID & key_mid
        ret &= key_end
        Return ret
    End Function
    ''' <summary>
    ''' Fields come back in Compile's order and rely on implicit conversion from text to Long and
    ''' Integer.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim sPacket As String = Cut(sBlock, key_end)
        AutoNum = Cut(sPacket, key_mid)
        Coupon_Code = Cut(sPacket, key_mid)
        Coupon_Uses = Cut(sPacket, key_mid)
        Discount_ID = Cut(sPacket, key_mid)
    End Sub

    ''' <summary>
    ''' -1 means unlimited; any other count, including 0, is shown as its number.
    ''' </summary>
    Friend Function getCoupon_Uses() As String
        If Coupon_Uses = -1 Then Return "Unlimited" Else Return Coupon_Uses
    End Function
End Class
End Namespace
