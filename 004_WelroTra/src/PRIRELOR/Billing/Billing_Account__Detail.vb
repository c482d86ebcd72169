Namespace PRIRELOR.Billing
Public Class Billing_Account__Detail
    Public Name As String
    Public LastBilled As String
    Public Address As String
    Public LocMA_ID As String
    Public Notes As String
    Public ID As String
    ''' <summary>
    ''' The contact fields are Friend but still belong to the stored record and are written last.
    ''' </summary>
    Friend Contact_Name As String
    Friend Contat_Number As String
    Friend Contact_Email As String
    Private Const MidKey As String = "hg95ks"
    Private Const ZndKey As String = "juAfj4"

    ''' <summary>
    ''' Numbered 0, 1 and 2 in declaration order; Self_Dispatch_ stores these as a plain integer.
    ''' </summary>
    Public Enum Self_Dispatch__Option
        none
        Only_Self_Dispatch
        Block_Self_Dispatch
    End Enum

    ''' <summary>
    ''' Text view of Self_Dispatch_: 1 and 2 map to their labels and every other number reads as
    ''' "none". Setting any text other than the two exact labels stores 0, so a misspelt label
    ''' becomes none.
    ''' </summary>
    Public Property Self_Dispatch As String
        Get
            Select Case Self_Dispatch_
                Case 1
                    Return "Only Self Dispatch"
                Case 2
                    Return "Block Self Dispatch"
                Case Else
                    Return "none"
            End Select
        End Get
        Set(value As String)
            Select Case value
                Case "Only Self Dispatch"
                    Self_Dispatch_ = Self_Dispatch__Option.Only_Self_Dispatch
                Case "Block Self Dispatch"
                    Self_Dispatch_ = Self_Dispatch__Option.Block_Self_Dispatch
                Case Else
                    Self_Dispatch_ = Self_Dispatch__Option.none
            End Select
        End Set
    End Property
    Public Billing_Pref As String
    Public Self_Dispatch_ As Integer
    Public Self_Dispatch_Rate As Decimal
    Public Function Compile() As String
        Dim sPacket As String = ""
        sPacket &= Name & MidKey
        sPacket &= LastBilled & MidKey
        sPacket &= Address & MidKey
        sPacket &= LocMA_ID & MidKey
        sPacket &= Notes & MidKey
        sPacket &= ID & MidKey
        sPacket &= Billing_Pref & MidKey
        sPacket &= Self_Dispatch_ & MidKey
        sPacket &= Self_Dispatch_Rate & MidKey
        sPacket &= Contact_Name & MidKey
        sPacket &= Contat_Number & MidKey
        sPacket &= Contact_Email & MidKey
        sPacket &= ZndKey
        Return sPacket
    End Function

    ''' <summary>
    ''' Removes this record's text up to ZndKey from sBlock and fills the fields from it. The order
    ''' here must match Compile exactly.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim sPacket As String = Cut(sBlock, ZndKey)
        Name = Cut(sPacket, MidKey)
        LastBilled = Cut(sPacket, MidKey)
        Address = Cut(sPacket, MidKey)
        LocMA_ID = Cut(sPacket, MidKey)
        Notes = Cut(sPacket, MidKey)
        ID = Cut(sPacket, MidKey)
        Billing_Pref = Cut(sPacket, MidKey)
        Self_Dispatch_ = sInt(Cut(sPacket, MidKey))
        Self_Dispatch_Rate = sDecimal(Cut(sPacket, MidKey))
        Contact_Name = Cut(sPacket, MidKey)
        Contat_Number = Cut(sPacket, MidKey)
        Contact_Email = Cut(sPacket, MidKey)
    End Sub

End Class
End Namespace
