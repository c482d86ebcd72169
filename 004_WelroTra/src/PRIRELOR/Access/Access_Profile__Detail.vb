Namespace PRIRELOR.Access
''' <summary>
''' An access profile: a named set of access level IDs (Per.mod_Per.Access_Levels values). MA_ID 0
''' marks a basic system profile shared by every master account.
''' </summary>
Public Class Access_Profile__Detail
    Public AutoNum As Integer
    Public Title As String
    Public Description As String
    Public MA_ID As Long
    Public Levels As New List(Of Integer)

    Private Const key_mid As String = "aP{v"
    Private Const key_end As String = "]pq;K"

    Public ReadOnly Property isSystemProfile As Boolean
        Get
            Return MA_ID = 0
        End Get
    End Property

    Public Function Compile() As String
        Dim sLevels As String = ""
        ' Each level ID is followed by "*", so levels 3 and 7 become "3*7*", all inside a single
        ' key_mid field.
        For Each l In Levels
            sLevels &= l & "*"
        Next
        Return AutoNum & key_mid _
            & Title & key_mid _
            & Description & key_mid _
            & MA_ID & key_mid _
            & sLevels & key_mid _
            & key_end
    End Function
    Public Sub DeCompile(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_end)
        AutoNum = sInt(Cut(s, key_mid))
        Title = Cut(s, key_mid)
        Description = Cut(s, key_mid)
        MA_ID = sLong(Cut(s, key_mid))
        Dim sLevels As String = Cut(s, key_mid)
        ' The list is cleared first so a reused object keeps no old levels, and an empty levels
        ' field leaves it empty.
        Levels.Clear()
        ' Each pass cuts one "*"-ended ID off sLevels, so "3*7*" yields 3, then 7, and the loop
        ' stops on the empty remainder.
        Do Until String.IsNullOrEmpty(sLevels)
            Levels.Add(sInt(Cut(sLevels, "*")))
        Loop
    End Sub
End Class
End Namespace
