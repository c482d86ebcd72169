Namespace PRIRELOR.Calls
    Public Class Tag__Detail
        Public Tag_ID As Integer
        Public Title As String
        Public TagType As TagTypes

        Private Const key_mid As String = "^o"
        Private Const key_end As String = "*{"


        Public Enum TagTypes
            Anyone__Can_Remove = 0
            Permanent = 1
            Admin__Eyes_Only = 2
            Accounting__Can_Remove = 3
        End Enum

        Public Sub New()

        End Sub
        Sub New(_Tag_ID As Integer, _Title As String, _TagType As TagTypes)
            Tag_ID = _Tag_ID
            Title = _Title
            TagType = _TagType
        End Sub
        ''' <summary>
        ''' Strips both delimiters from Title, so the block always splits back into the same fields.
        ''' Title must be set first. Tag_ID is not written out.
        ''' </summary>
        Public Function Compile() As String
            Dim sMes As String = ""
            sMes &= Title.Replace(key_mid, "").Replace(key_end, "") & key_mid
            sMes &= TagType & key_mid
            sMes &= key_end
            Return sMes
        End Function
        ''' <summary>
        ''' Reverses Compile. CInt raises an exception if the TagType piece is not numeric.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sMes As String = Cut(sBlock, key_end)
            Title = Cut(sMes, key_mid)
            TagType = CType(CInt(Cut(sMes, key_mid)), TagTypes)
        End Sub

        ''' <summary>
        ''' Tag 5 gives "*5*", the same star framing used for task IDs and call tags.
        ''' </summary>
        Friend Function getTag_ID_Framed() As String
            Return $"*{Tag_ID}*"
        End Function

    End Class
End Namespace
