' Turns one part entry into a text block of four fields, each followed by key_mid and closed by
' key_end, and parses such a block back by reading the fields in the same order they were written.
Namespace PRIRELOR.Ecomm
Public Class EComm_Part_Value

    Const key_mid As String = "9(<,"
    Const key_end As String = "ta)}a"

    Public AutoNum As Long
    Public F_Type As String
    Public F_Section As String
    Public F_Value As String

    Public Function Compile() As String

        Dim ret As String = ""

        ret &= AutoNum & key_mid
        ret &= F_Type & key_mid
        ret &= F_Section & key_mid
        ret &= F_Value & key_mid

        ret &= key_end

        Return ret

    End Function

    Public Sub DeCompile(ByRef sBlock As String)

        Dim s_block As String

        s_block = Cut(sBlock, key_end)

        ' The text read back is converted implicitly to Long, so the first field must hold a
        ' number.
        AutoNum = Cut(s_block, key_mid)
        F_Type = Cut(s_block, key_mid)
        F_Section = Cut(s_block, key_mid)
        F_Value = Cut(s_block, key_mid)

    End Sub

End Class
End Namespace
