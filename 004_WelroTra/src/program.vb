Public Class ConfigurationManager
    Public Class ConnectionDetail
        Public ConnectionString As String
    End Class

    ''' <summary>
    ''' Returns a new ConnectionDetail on each call; an unmatched name leaves ConnectionString as
    ''' Nothing.
    ''' </summary>
    Public Shared Function ConnectionStrings(ByVal v As String) As ConnectionDetail
        Dim connDetail As New ConnectionDetail
        Select Case v
            Case "pulsar"
                connDetail.ConnectionString = ""
            Case "pulsar_active"
                connDetail.ConnectionString = ""
        End Select

        Return connDetail
    End Function

End Class
