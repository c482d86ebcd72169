Namespace PRIRELOR.Access
''' <summary>
''' An access profile of the older kind: Levels is a string of "1"/"0" flags, one per
''' Access_Details slot. Location is "*" for every location or location IDs separated by "*";
''' Owner_Location is the owning location's ID_Num as text ("000.0" for none).
''' </summary>
Public Class oldAccess_Levels__Detail
    Public ID As String = ""
    Public Title As String = ""
    Public Description As String = ""
    Public Levels As String = ""
    Public Location As String = ""
    Public Owner_Location As String = ""
    Public Loc_ID As Long
    Public Weight As Integer

    Private Const key_mid As String = "oL|u"
    Private Const key_end As String = "]ol;H"

    Public Function Compile_v5() As String
        Return ID & key_mid _
            & Title & key_mid _
            & Description & key_mid _
            & Levels & key_mid _
            & Location & key_mid _
            & Owner_Location & key_mid _
            & Loc_ID & key_mid _
            & Weight & key_mid _
            & key_end
    End Function
    Public Sub Decompile_v5(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_end)
        ID = Cut(s, key_mid)
        Title = Cut(s, key_mid)
        Description = Cut(s, key_mid)
        Levels = Cut(s, key_mid)
        Location = Cut(s, key_mid)
        Owner_Location = Cut(s, key_mid)
        Loc_ID = sLong(Cut(s, key_mid))
        Weight = sInt(Cut(s, key_mid))
    End Sub
End Class
End Namespace
