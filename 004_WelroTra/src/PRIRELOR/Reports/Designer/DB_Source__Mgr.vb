' Turns a source title into a DB_Source__Detail. It first checks a shared in-memory list, and only
' on a miss loads the matching row from Report_Designer__Sources through the "pulsar" connection.
' Callers get the cached instance itself, so changes made to it, such as Setup rewriting
' Target_Table, stay visible to every later caller.
Imports System.Configuration
Imports System.Data.SqlClient

Namespace PRIRELOR.Reports.Designer
    Public Class DB_Source__Mgr
        Private Const FILE_TAG As String = "DB_Source__Mgr"

        ''' <summary>
        ''' Shared by all callers and never emptied. Titles that are not found are not added, so
        ''' each later lookup of such a title queries the database again.
        ''' </summary>
        Shared DB_List As New List(Of DB_Source__Detail)
        Friend Shared Function getDB(title As String) As DB_Source__Detail
            For Each item In DB_List
                If item.DB_Source = title Then
                    Return item
                End If
            Next
            Try
                Using SQLConnection As New SqlConnection(ConfigurationManager.ConnectionStrings("pulsar").ConnectionString())
                SQLConnection.Open()

                Dim objCommand As New SqlCommand("SELECT * FROM [dbo].[Report_Designer__Sources] WHERE [DB_Source]=@DB_Source", SQLConnection)
                objCommand.Parameters.AddWithValue("@DB_Source", title)

                Using objReader As SqlDataReader = objCommand.ExecuteReader()

                ' Only the first row that matches is used.
                If (objReader.Read()) Then
                    Dim row As New DB_Source__Detail
                    row.DB_Source = objReader("DB_Source") & ""
                    row.Target_DB = objReader("Target_DB") & ""
                    row.Target_Table = objReader("Target_Table") & ""
                    row.Today_Condition = objReader("Today_Condition") & ""

                    DB_List.Add(row)
                    objReader.Close()

                    SQLConnection.Close()
                    Return row
                End If
                objReader.Close()
                End Using

                SQLConnection.Close()
                End Using
            Catch ex As Exception
                ' An error is logged and falls through to Nothing, the same result as an unknown
                ' title.
                Logging.Report_Error(ex, "getDB", FILE_TAG)
            End Try
            Return Nothing
        End Function
    End Class
End Namespace
