' Makes sure the local application data folder exists, creating it if it is missing.
Imports System.IO
Namespace PRIRELOR.Connection
Public Class Auto_Update
    Friend Shared Sub Check_Status()

        If Not Directory.Exists(Paths.App_Data_Local) Then
            Directory.CreateDirectory(Paths.App_Data_Local)
        End If

    End Sub

End Class
End Namespace
