' Runs one SQL statement against a SQL Server and, when a second server address is given, against
' that server as well, gathering the rows from both into one DataSet that callers read through
' Reader. The connection strings are built from the address, port, catalog and login fields. Every
' property setter rebuilds both strings, so they always reflect the latest values. Callers set
' SQL_Statement, call Get_Data, check the returned text for an error, read Reader and then call
' Cleanup to release the DataSet.
Option Strict On

Imports System.Data.SqlClient

Public Class cls_DBCon

    Dim SQL_Con As New SqlConnection
    ''' <summary>
    ''' Both servers fill this same DataSet, so with a secondary server the rows the query returns
    ''' from each server end up together.
    ''' </summary>
    Dim SQL_DS As New DataSet
    Public Reader As DataTableReader

    Private primary_connection_string As String
    Private primary_server_ip As String = "203.0.113.10"
    Private primary_server_port As String = "1433"
    Private primary_login_name As String = "<db-login>"
    Private primary_login_password As String = "<db-password>"
    Private primary_table_name As String = "Pulsar_Settings"

#Region "    'secondary Connection"
    Private secondary_connection_string As String
    Private secondary_server_ip As String
    Private secondary_server_port As String = "1433"
    Private secondary_login_name As String = ""
    Private secondary_login_password As String = ""
    Private secondary_table_name As String = ""
#End Region
    Public SQL_Statement As String
    Public Use_Secondary_Server As Boolean

    ''' <summary>
    ''' An empty primary address keeps the built-in default, and an empty secondary address turns
    ''' the secondary query off. Use_Secondary_Server is set only here or directly by the caller;
    ''' setting Secondary_Server__IP later does not change it.
    ''' </summary>
    Public Sub New(Optional ByVal primary__server_ip As String = "", Optional ByVal secondary__server_ip As String = "")
        If primary__server_ip <> "" Then primary_server_ip = primary__server_ip
        secondary_server_ip = secondary__server_ip
        If secondary_server_ip <> "" Then Use_Secondary_Server = True Else Use_Secondary_Server = False
        Create_Connection_Strings()
    End Sub

    ''' <summary>
    ''' Returns an empty string on success, or the exception message prefixed with "P: " for a
    ''' primary failure or "S: " for a secondary one. A primary failure returns before Reader is
    ''' set, so Reader keeps its previous value. A secondary failure still exposes the primary rows
    ''' through Reader.
    ''' </summary>
    Public Function Get_Data() As String
        Try
            'Primary
            SQL_Con.ConnectionString = primary_connection_string   '(the connection string for the database has to go here)
            SQL_Con.Open()
            Dim adapter As New SqlDataAdapter(SQL_Statement, SQL_Con)
            adapter.Fill(SQL_DS)
            SQL_Con.Close()
        Catch Ex As Exception
            SQL_Con.Close()
            Return "P: " & Ex.Message
        End Try

        If Use_Secondary_Server Then
            Try
                'Secondary
                SQL_Con = New SqlConnection
                SQL_Con.ConnectionString = secondary_connection_string   '(the connection string for the database has to go here)
                SQL_Con.Open()
                Dim adapter As New SqlDataAdapter(SQL_Statement, SQL_Con)
                adapter.Fill(SQL_DS)
                SQL_Con.Close()
            Catch Ex As Exception
                Reader = SQL_DS.CreateDataReader()
                SQL_Con.Dispose()
                Return "S: " & Ex.Message
            End Try
        End If
        SQL_Con.Dispose()
        ' Reader is created only after all fills, so it walks the primary rows and any secondary
        ' rows.
        Reader = SQL_DS.CreateDataReader()
        Return ""
    End Function

    ''' <summary>
    ''' The empty Catch absorbs the error from closing a Reader that was never set, so the DataSet
    ''' is still cleared and disposed.
    ''' </summary>
    Public Sub Cleanup()
        Try
            Reader.Close()
        Catch
        End Try
        SQL_DS.Clear()
        SQL_DS.Dispose()
        Reader = Nothing
    End Sub

    Private Sub Create_Connection_Strings()
        ' DBMSSOCN selects the TCP/IP network library, and the server is given as address,port.
        ' The table-name field supplies Initial Catalog, which is the database to open.
        primary_connection_string = "Data Source=" & primary_server_ip & "," & primary_server_port & ";Network Library=DBMSSOCN;Initial Catalog=" & primary_table_name & ";User ID=" & primary_login_name & ";Password=" & primary_login_password & ";"
        secondary_connection_string = "Data Source=" & secondary_server_ip & "," & secondary_server_port & ";Network Library=DBMSSOCN;Initial Catalog=" & secondary_table_name & ";User ID=" & secondary_login_name & ";Password=" & secondary_login_password & ";"
    End Sub

    Property Primary_Server__IP() As String
        Get
            Return primary_server_ip
        End Get
        Set(ByVal value As String)
            primary_server_ip = value
            Create_Connection_Strings()
        End Set
    End Property
    Property Primary_Server__Port() As String
        Get
            Return primary_server_port
        End Get
        Set(ByVal value As String)
            primary_server_port = value
            Create_Connection_Strings()
        End Set
    End Property
    ''' <summary>
    ''' Both login getters return the fixed text "private" instead of the stored value. The setters
    ''' still update the connection strings.
    ''' </summary>
    Property Primary_Server__Login_Username() As String
        Get
            Return "private"
        End Get
        Set(ByVal value As String)
            primary_login_name = value
            Create_Connection_Strings()
        End Set
    End Property
    Property Primary_Server__Login_Password() As String
        Get
            Return "private"
        End Get
        Set(ByVal value As String)
            primary_login_password = value
            Create_Connection_Strings()
        End Set
    End Property
    Property Primary_Server__Table_Name() As String
        Get
            Return primary_table_name
        End Get
        Set(ByVal value As String)
            primary_table_name = value
            Create_Connection_Strings()
        End Set
    End Property

#Region "    'secondary Properties"
    Property Secondary_Server__IP() As String
        Get
            Return secondary_server_ip
        End Get
        Set(ByVal value As String)
            secondary_server_ip = value
            Create_Connection_Strings()
        End Set
    End Property
    Property Secondary_Server__Port() As String
        Get
            Return secondary_server_port
        End Get
        Set(ByVal value As String)
            secondary_server_port = value
            Create_Connection_Strings()
        End Set
    End Property
    Property Secondary_Server__Login_Username() As String
        Get
            Return "private"
        End Get
        Set(ByVal value As String)
            secondary_login_name = value
            Create_Connection_Strings()
        End Set
    End Property
    Property Secondary_Server__Login_Password() As String
        Get
            Return "private"
        End Get
        Set(ByVal value As String)
            secondary_login_password = value
            Create_Connection_Strings()
        End Set
    End Property
    Property Secondary_Server__Table_Name() As String
        Get
            Return secondary_table_name
        End Get
        Set(ByVal value As String)
            secondary_table_name = value
            Create_Connection_Strings()
        End Set
    End Property
#End Region

End Class
