''' <summary>
''' Returns a connection string from the program's config by name, wrapped in a small object whose
''' ConnectionString property callers read.
''' </summary>
Public Class ConfigurationManager
    Public Class ConnectionDetail
        Public Property ConnectionString As String
    End Class

    Public Shared Function ConnectionStrings(ByVal v As String) As ConnectionDetail
        Dim connDetail As New ConnectionDetail
        ' Only "pulsar" and "pulsar_active" are looked up; any other name leaves ConnectionString
        ' as Nothing, not "".
        Select Case v
            Case "pulsar"
                connDetail.ConnectionString = From_Config(v)
            Case "pulsar_active"
                connDetail.ConnectionString = From_Config(v)
        End Select

        Return connDetail
    End Function

    ''' <summary>The named entry of the program's config (app.config connectionStrings), or "" without one.</summary>
    Private Shared Function From_Config(ByVal v As String) As String
        Dim c As System.Configuration.ConnectionStringSettings = System.Configuration.ConfigurationManager.ConnectionStrings(v)
        Return If(c Is Nothing, "", c.ConnectionString)
    End Function

End Class
