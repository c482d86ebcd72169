' Stand-in server (TPopServer): the sync log. Every save appends the entry the client's Syncer
' looks for (Sync.Sync_Detail, numbered by AutoNum); Collect_Max gives the newest number and
' Check_Updates_v3 the entries after the number a client has seen, so every client, the saving
' one included, learns of each save. Kept in <Data_Folder>/sync.log, one Base64 record a line.
Imports System.Text
Imports WelroTra.PRIRELOR

Public Module SyncLog
    Private ReadOnly Entries As New List(Of Sync.Sync_Detail)
    Private File As String
    Private Max_Num As Long = 0

    Public Sub Open(folder As String)
        File = Path.Combine(folder, "sync.log")
        SyncLock Entries
            Entries.Clear()
            Max_Num = 0
            If IO.File.Exists(File) Then
                For Each line In IO.File.ReadAllLines(File)
                    If line.Length = 0 Then Continue For
                    Dim s = Encoding.UTF8.GetString(Convert.FromBase64String(line))
                    Dim e As New Sync.Sync_Detail
                    e.DeCompile(s)
                    Entries.Add(e)
                    If e.AutoNum > Max_Num Then Max_Num = e.AutoNum
                Next
            End If
        End SyncLock
    End Sub

    ''' <summary>Appends an entry and returns its number.</summary>
    Public Function Add(header As Integer, Optional target_ID As Long = 0, Optional target_UID As Guid = Nothing,
                        Optional location_ID As Long = 0, Optional data_Target As String = "", Optional account_ID As Long = 0) As Long
        SyncLock Entries
            Max_Num += 1
            Dim e As New Sync.Sync_Detail With {.AutoNum = Max_Num, .Data_Header = header, .Target_ID = target_ID, .Target_UID = target_UID,
                                                .Location_ID = location_ID, .Data_Target = If(data_Target, ""), .Account_ID = account_ID,
                                                .GMT_Stamp = Date.UtcNow}
            Entries.Add(e)
            IO.File.AppendAllText(File, Convert.ToBase64String(Encoding.UTF8.GetBytes(e.Compile())) & vbLf)
            Log.Write("sync " & e.AutoNum & ": header " & header & " target " & target_ID & " " & target_UID.ToString & " loc " & location_ID)
            Return e.AutoNum
        End SyncLock
    End Function

    Public Function Max() As Long
        SyncLock Entries
            Return Max_Num
        End SyncLock
    End Function

    ''' <summary>
    ''' The entries after Sync_ID, compiled back to back (at most batch of them). A Sync_ID above
    ''' the newest number is a log this server never wrote: "OUTOFSYNC" sends the client into a
    ''' full resync.
    ''' </summary>
    Public Function After(sync_ID As Long, batch As Integer) As String
        SyncLock Entries
            If sync_ID > Max_Num Then Return "OUTOFSYNC"
            Dim sb As New StringBuilder
            Dim n = 0
            For Each e In Entries
                If e.AutoNum <= sync_ID Then Continue For
                sb.Append(e.Compile())
                n += 1
                If n >= batch Then Exit For
            Next
            Return sb.ToString()
        End SyncLock
    End Function
End Module
