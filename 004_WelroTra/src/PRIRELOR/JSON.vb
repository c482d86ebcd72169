' Removes angle brackets, ampersands, both quote marks and backslashes from a string.
Namespace PRIRELOR
Public Class JSON

    Public Shared Function XML_or_JSON(ByVal v As String) As String
        Return v.Replace("<", "").Replace(">", "").Replace("&", "").Replace("""", "").Replace("'", "").Replace("\", "")
    End Function

End Class
End Namespace
