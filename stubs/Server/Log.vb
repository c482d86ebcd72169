' Stand-in server (TPopServer): its log, on the console and in <Data_Folder>/server.log.
Public Module Log
    Private File As String
    Private ReadOnly Lock As New Object

    Public Sub Open(folder As String)
        File = Path.Combine(folder, "server.log")
    End Sub

    Public Sub Write(msg As String)
        Dim line = Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & "  " & msg
        SyncLock Lock
            Console.WriteLine(line)
            If File IsNot Nothing Then
                Try
                    IO.File.AppendAllText(File, line & vbLf)
                Catch
                End Try
            End If
        End SyncLock
    End Sub

    ''' <summary>A request no handler knows: section, header and arguments, so the log shows what each job asks.</summary>
    Public Sub Unknown(r As Req)
        Write("UNKNOWN " & r.Section & " " & r.Header & " " & r.Describe())
    End Sub
End Module
