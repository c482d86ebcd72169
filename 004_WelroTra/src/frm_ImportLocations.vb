' Declares confirmation and warning texts about erasing and repopulating the MasterExport table,
' plus a settings manager and SQL Server settings for the form; Option Compare Text makes string
' comparisons here ignore case.
Option Compare Text

Imports System.Windows.Forms

Partial Public Class frm_ImportLocations
    Private dateMgr As New WelroTra.PRIRELOR.Shared.Settings_Mgr
    Public Const MSG_CLEAR_IMPORT_DATA = "This will erase the data in MasterExport table.  Please click OK to Continue"
    ''' <summary>
    ''' ControlChars.CrLf breaks the text into separate lines.
    ''' </summary>
    Public Const MSG_EXPORT_MASTER = "Clicking OK will START the following:" & ControlChars.CrLf & " * Erase current data in MasterExport table." & ControlChars.CrLf & " * Start Executing scripts to populate MasterExport table." & ControlChars.CrLf & "NOTE: This could take upto 10 min."
    Public Const MSG_SHOW_CHECK_LIST As String = "Check List" & ControlChars.CrLf & "*FACILILTIES MUST BE ENTERED IN SERVICE CALL" & ControlChars.CrLf & "*FACLIITIES MUST BE ENTERD IN CUST SITE" & ControlChars.CrLf & "*FACILITY ABBV MUST HAVE SAME LOC ID AS FACILITY"
    Public Const ALREADY_RUNNING = "TSREX already running...you can not Run al script."
    ''' <summary>
    ''' Read once from the shared SelectedSqlSever when each form instance is constructed.
    ''' </summary>
    Public SqlSettings As WelroTra.SQLServer.DB_SQLServer = WelroTra.PRIRELOR.Shared.Settings_Mgr.SelectedSqlSever
End Class
