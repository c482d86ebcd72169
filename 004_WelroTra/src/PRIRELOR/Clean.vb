Namespace PRIRELOR
    Public Class Clean
        Public Shared Function XML_or_JSON(v As String) As String
            'Ensure that no data being passed can really mess with a XML or JSON
            Return v.Replace("<", "").Replace(">", "").Replace("&", "").Replace(ControlChars.Quote, "").Replace("'", "").Replace("\", "")
        End Function
    End Class
End Namespace
