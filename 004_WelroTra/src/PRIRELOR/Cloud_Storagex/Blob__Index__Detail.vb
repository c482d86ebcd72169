Namespace PRIRELOR.Cloud_Storagex
Public Class Blob__Index__Detail
    Private Const key_mid = "lcul"
    Private Const key_end = "]wkgt"
    Public AutoNum As Long
    Public ID1 As Long
    Public ID2 As Long
    Public File_Title As String
    Public File_Ext As String
    Public Source_Type As Integer
    Public GMT_Stamp As Date
    Public Description As String
    Public File_Size As Long
    Public File_ID As Guid
    Public Function Compile() As String
        Dim ret As String = ""
        ret &= AutoNum & key_mid
        ret &= ID1 & key_mid
        ret &= ID2 & key_mid
        ret &= File_Title & key_mid
        ret &= File_Ext & key_mid
        ret &= Source_Type & key_mid
        ret &= Date_TS.get_SDT(GMT_Stamp) & key_mid
        ret &= Description & key_mid
        ret &= File_Size & key_mid
        ' The Guid is written as text so that sGuid can parse it back.
        ret &= File_ID.ToString & key_mid
        ret &= key_end
        Return ret
    End Function
    ''' <summary>
    ''' Numeric fields go through sLong and sInt and the date through Date_TS.set_SDT. Each line
    ''' here must sit in the same position as its counterpart in Compile.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim sPacket As String = Cut(sBlock, key_end)
        AutoNum = sLong(Cut(sPacket, key_mid))
        ID1 = sLong(Cut(sPacket, key_mid))
        ID2 = sLong(Cut(sPacket, key_mid))
        File_Title = Cut(sPacket, key_mid)
        File_Ext = Cut(sPacket, key_mid)
        Source_Type = sInt(Cut(sPacket, key_mid))
        GMT_Stamp = Date_TS.set_SDT(Cut(sPacket, key_mid))
        Description = Cut(sPacket, key_mid)
        File_Size = sLong(Cut(sPacket, key_mid))
        File_ID = sGuid(Cut(sPacket, key_mid))
    End Sub
End Class
End Namespace
