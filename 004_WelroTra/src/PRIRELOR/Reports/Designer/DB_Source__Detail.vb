' Holds one report data source's target database and table, and looks up single values from that
' table by matching its link field. Setup must run first: it clears the result cache, opens the
' connection and, for the "Call Storage" source, chooses a per-MA_ID table. getResult then reuses
' that open connection and the cache until Cleanup closes it. Link and Fields are set by other
' code and must be filled before getResult or getField_Names_for_SELECT is called.
Imports System.Configuration
Imports System.Data.SqlClient

Namespace PRIRELOR.Reports.Designer
    Public Class DB_Source__Detail
        Public DB_Source As String
        Public Target_DB As String
        Public Target_Table As String
        Public Today_Condition As String

        Friend Link As Link__Detail
        Friend Fields As List(Of Field__Detail)

        Friend SQLConnection As SqlConnection
        Private cacheList As New Dictionary(Of String, String)

        Friend Sub Setup(MA_ID As Long)
            cacheList.Clear()
            ' Target_DB is used as the name of a connection-string entry in the application
            ' configuration, not as a database name.
            SQLConnection = New SqlConnection(ConfigurationManager.ConnectionStrings(Target_DB).ConnectionString())
            SQLConnection.Open()

            ' This overwrites Target_Table on this instance, so the next Setup call replaces the
            ' table chosen by the last one. For example, MA_ID 42 gives
            ' [dbo].[MA_42__Call_Storage].
            If DB_Source = "Call Storage" Then
                Target_Table = String.Format("[dbo].[MA_{0}__Call_Storage]", MA_ID)
            End If
        End Sub
        Friend Sub Cleanup()
            SQLConnection.Close()
        End Sub

        Friend Function getField_By_Title(value As String) As Field__Detail
            For Each item In Fields
                If item.Field_Title = value Then
                    Return item
                End If
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Joins the Field_Name values in list order. For example, A and B give "A,B". Only an
        ''' empty Fields list leaves names empty and throws.
        ''' </summary>
        Friend Function getField_Names_for_SELECT() As String
            Dim names As String = ""

            For Each item In Fields
                names &= item.Field_Name & ","
            Next
            If String.IsNullOrEmpty(names) Then
                Throw New Exception("Missing Fields")
            Else
                Return names.Substring(0, names.Length - 1)
            End If
        End Function

        Friend Function getResult(fieldName As String, fieldValue As String) As String
            ' Results are kept until the next Setup, keyed by fieldName and fieldValue.
            Dim cacheKey As String = fieldName & ChrW(0) & fieldValue
            If cacheList.ContainsKey(cacheKey) Then
                Return cacheList(cacheKey)
            Else
                ' Only the looked-up value is sent as a parameter. The column, table and
                ' link-field names go into the SQL text as they are.
                Dim objCommand As New SqlCommand(String.Format("SELECT TOP 1 {0} FROM {1} WHERE {2}=@TARGET",
                                                                fieldName,
                                                                Target_Table,
                                                                Link.Target_Field.Field_Name),
                                                 SQLConnection)
                objCommand.Parameters.AddWithValue("@TARGET", fieldValue)
                ' When no row matches, ExecuteScalar returns Nothing, which & "" turns into "".
                ' That empty result is cached like any other.
                Dim result As String = objCommand.ExecuteScalar() & ""
                cacheList.Add(cacheKey, result)
                Return result
            End If
        End Function
    End Class
End Namespace
