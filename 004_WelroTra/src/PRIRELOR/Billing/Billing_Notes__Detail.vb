Namespace PRIRELOR.Billing
''' <summary>
''' A single billing note stored as four fields, each ended by MidKey, with ZndKey closing the
''' record.
''' </summary>
Public Class Billing_Notes__Detail
    Private Const MidKey As String = ">JV$"
    Private Const ZndKey As String = "k#}V-"
    Public AutoNum As Long
    Public DT_Created As Date
    Public Created_By As String
    Public Notes As String
    Public Function Compile() As String
        Dim sPacket As String = ""
        sPacket &= AutoNum & MidKey
        sPacket &= Date_TS.get_SDT(DT_Created) & MidKey
        sPacket &= Created_By & MidKey
        sPacket &= Notes & MidKey
        sPacket &= ZndKey
        Return sPacket
    End Function

    ''' <summary>
    ''' Reads the fields back in Compile's order; DT_Created goes through Date_TS.set_SDT to undo
    ''' get_SDT.
    ''' </summary>
    Public Sub Decompile(ByRef data As String)
        Dim sPacket As String = Cut(data, ZndKey)
        AutoNum = Cut(sPacket, MidKey)
        DT_Created = Date_TS.set_SDT(Cut(sPacket, MidKey))
        Created_By = Cut(sPacket, MidKey)
        Notes = Cut(sPacket, MidKey)
    End Sub

End Class
End Namespace
