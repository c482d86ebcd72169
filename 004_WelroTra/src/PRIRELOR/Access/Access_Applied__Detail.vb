Namespace PRIRELOR.Access
''' <summary>
''' One access profile given to one person for one master account or one location.
''' </summary>
Public Class Access_Applied__Detail
    ''' <summary>
    ''' Target_Type says what Target_ID holds: a master account ID (MA, 1) or a location ID (Loc,
    ''' 2), and Compile stores it as that number.
    ''' </summary>
    Public Enum Target_Types
        MA = 1
        Loc = 2
    End Enum

    Public AutoNum As Long
    Public Profile_ID As Integer
    Public Per_ID As String
    Public Target_ID As Long
    Public Target_Type As Target_Types

    Private Const key_mid As String = "aA}w"
    Private Const key_end As String = "]ap;J"

    ''' <summary>
    ''' Both the type and the ID must match, so a master account and a location that share an ID
    ''' such as 9 are never confused.
    ''' </summary>
    Public Function isTargetOf(tType As Target_Types, tID As Long) As Boolean
        Return Target_Type = tType AndAlso Target_ID = tID
    End Function

    Public Function Compile() As String
        Return AutoNum & key_mid _
            & Profile_ID & key_mid _
            & Per_ID & key_mid _
            & Target_ID & key_mid _
            & CInt(Target_Type) & key_mid _
            & key_end
    End Function
    ''' <summary>
    ''' Reads the record up to key_end, then its fields in the order Compile wrote them, so a new
    ''' field needs the same place in both methods.
    ''' </summary>
    Public Sub DeCompile(ByRef sBlock As String)
        Dim s As String = Cut(sBlock, key_end)
        AutoNum = sLong(Cut(s, key_mid))
        Profile_ID = sInt(Cut(s, key_mid))
        Per_ID = Cut(s, key_mid)
        Target_ID = sLong(Cut(s, key_mid))
        Target_Type = sInt(Cut(s, key_mid))
    End Sub
End Class
End Namespace
