' Stores one typed extra value for an account and converts it to and from a delimited text block.
Namespace PRIRELOR.Calls
Public Class Account_Extra__Detail
    Public AE_Type As AE_Types
    Public Enum AE_Types
        Boost = 1
    End Enum
    Public Data As String

#Region "Compile and Decompile"

    Private Const key_mid As String = "If9("
    Private Const key_end As String = "Fm*s"

    ' ---- Save and Load
    Function Compile() As String
        Dim s As String
        s = ""
        s &= AE_Type & key_mid
        s &= Data & key_mid
        s &= key_end
        Return s
    End Function
    Sub DeCompile(ByRef sBlock As String)
        Dim _data As String

        _data = Cut(sBlock, key_end)
        ' Reads the fields in the order Compile wrote them, and the type comes back from its
        ' number, for example Boost from 1.
        AE_Type = CInt(Cut(_data, key_mid))
        Data = Cut(_data, key_mid)
    End Sub

#End Region
End Class
End Namespace
