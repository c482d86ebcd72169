' Keeps a per-location record of three board texts plus who changed it and when, and syncs that
' list from the server into a local cache file. Sync__Start clears BB_List and starts
' Sync__Thread, which first loads the cache (unless told to ignore it) to get the last sync stamp.
' It then requests changed records from the server page by page and replaces entries by Loc_ID.
' When paging ends, Sync__DL__Finished marks the list loaded and rewrites the cache if anything
' changed. BB_Lock guards BB_List between the sync thread and Get_BB callers.
Imports WelroTra.PRIRELOR.Loggingx
Namespace PRIRELOR
Public Class BB
    Inherits Object
    Private Const FILE_TAG As String = "BB"

    Public Class BB__Detail
        Inherits Object
        Private Const key_mid = "f{`x"
        Public Const key_end = "knksw"
        Public Loc_ID As Long
        Public RS__Board As String
        Public LS__Board As String
        Public II__Board As String
        Public DT_Changed As Date
        Public Changed_By As Long
        ''' <summary>
        ''' Output is six fields, each followed by key_mid, and then key_end.
        ''' </summary>
        Public Function Compile() As String
            Return "" &
                Loc_ID & key_mid &
                RS__Board & key_mid &
                LS__Board & key_mid &
                II__Board & key_mid &
                Date_TS.get_SDT(DT_Changed) & key_mid &
                Changed_By & key_mid &
                key_end
        End Function
        ''' <summary>
        ''' Takes one record off the front of sBlock up to key_end, which shortens the caller's
        ''' string, so repeated calls walk through a concatenated block.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim cur As String = Cut(sBlock, key_end)
            Loc_ID = sLong(Cut(cur, key_mid))
            RS__Board = Cut(cur, key_mid)
            LS__Board = Cut(cur, key_mid)
            II__Board = Cut(cur, key_mid)
            DT_Changed = Date_TS.set_SDT(Cut(cur, key_mid))
            Changed_By = sLong(Cut(cur, key_mid))
        End Sub
        Public Function Log_Title() As String
            Return DT_Changed.ToLocalTime & ": " & II__Board
        End Function
    End Class
    Public Shared Location_BB__Loaded As Boolean = False
    Public Shared BB_List As New List(Of BB__Detail)
    Private Shared ReadOnly BB_Lock As New Object
    ''' <summary>
    ''' Returns the listed instance itself, so changes made by the caller show in BB_List. Returns
    ''' Nothing when no entry has that Loc_ID.
    ''' </summary>
    Friend Shared Function Get_BB(loc_id As Long) As BB__Detail
        SyncLock BB_Lock
            For Each B As BB__Detail In BB_List
                If B.Loc_ID = loc_id Then Return B
            Next
        End SyncLock
        Return Nothing
    End Function
    Friend Shared Sub Update_BB(data As String, loc_id As Long)
        If String.IsNullOrEmpty(data) Then Exit Sub
        Dim B = Get_BB(loc_id)
        If IsNothing(B) Then Exit Sub
        B.DeCompile(data)
    End Sub
    '==================================================================
    '==================================================================
#Region "BB Sync"

    Friend Shared Sub Sync__Start(ReSync As Boolean, Ignore_Load As Boolean)
        SyncLock BB_Lock
            BB_List.Clear()
        End SyncLock
        Dim T As New Threading.Thread(AddressOf Sync__Thread)
        T.Start(New Sync.Sync_Header(ReSync, Ignore_Load))
    End Sub
    Private Shared Sub Sync__Thread(h As Sync.Sync_Header)
        ' The cache sits in a per-user folder under Paths.Data, named by My_Settings.MeMe.ID.
        Dim sFolder As String = Paths.Data & My_Settings.MeMe.ID & "\"
        Dim sFile As String = sFolder & "dbb6.dat"
        ' With no usable cache, the request starts from 1980 and so asks for everything.
        Dim sLast As String = Date_TS.get_SDT(#1/1/1980#)
        If Not h.Ignore_Load Then
            If IO.File.Exists(sFile) Then sLast = Sync__Load_Data(sFile)
        End If
        Dim Err_No As Integer
        Dim sData, TF As String
        ' TF is sent as TRUE on the first request only and as FALSE on every later page.
        TF = "TRUE"
        Err_No = 0
        Dim Changes_Made As Boolean = False
        Dim Last_Good_Date As Date = Date_TS.set_SDT(sLast)
        While True
            If WCF_Engine.Shut_Down Then Exit Sub
            sData = WCF_Engine.Send_Data__Direct__PHASOUT(5030, sLast & "*" & TF, "", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
            ' An empty reply counts as a failure. Err_No never resets, so four empty replies in
            ' total, not only in a row, abandon the sync. Changes_Made is then cleared, and the
            ' cache file is left as it was.
            If String.IsNullOrEmpty(sData) Then
                Err_No += 1
                If Err_No = 4 Then
                    Logger.Record("Failed to sync bbs after 4 attempts", "BB Sync", FILE_TAG, True, "")
                    Changes_Made = False
                    Exit While
                Else
                    System.Threading.Thread.Sleep(1000)
                End If
            Else
                ' Sync__Thread__Process returns True when this page was the last.
                If Sync__Thread__Process(sData, sLast, Changes_Made, Last_Good_Date) Then Exit While
                TF = "FALSE"
            End If
        End While
        Sync__DL__Finished(sFile, sFolder, sLast, Changes_Made)
        sLast = ""
        TF = CStr(True)
    End Sub
    Private Shared Sub Sync__DL__Finished(sFile As String, sFolder As String, sLast As String, Changes_Made As Boolean)
        ' Set even when the sync failed, so it means the attempt finished, not that data arrived.
        Location_BB__Loaded = True
        If Not Changes_Made Then
            Logger.Record("BB Up to date - No Changes: " & BB_List.Count.ToString, "BB Sync", FILE_TAG, True, "")
            Exit Sub
        ElseIf BB_List.Count = 0 Then
            Logger.Record("BB Sync Fail, no records", "BB Sync", FILE_TAG, True, "")
            Exit Sub
        End If
        Try
            If IO.File.Exists(sFile) Then IO.File.Delete(sFile)
        Catch ex As Exception
        End Try
        DoEvents()
        Threading.Thread.Sleep(2000)
        DoEvents()
        Try
            If Not IO.Directory.Exists(sFolder) Then IO.Directory.CreateDirectory(sFolder)
            Using SW As New IO.StreamWriter(sFile)
                ' File layout: the sync stamp followed by "*" on the first line, then every
                ' compiled record back to back, which is what Sync__Load_Data parses.
                SW.WriteLine(sLast & "*")
                SyncLock BB_Lock
                    For Each BB As BB__Detail In BB_List
                        SW.Write(BB.Compile)
                    Next
                End SyncLock
                SW.Close()
            End Using
        Catch ex As Exception
            Logger.Record(ex, "BB DL Finished Sync", FILE_TAG, True)
        End Try
        Logger.Record(New Exception("BB Sync Completed: " & BB_List.Count.ToString), "BB Sync", FILE_TAG, True)
    End Sub
    Private Shared Function Sync__Load_Data(sFile As String) As String
        Dim Data As String = IO.File.ReadAllText(sFile)
        Dim Last As String = Cut(Data, "*")
        ' A stamp before 1950 makes the cache unusable: nothing is loaded and an empty stamp is
        ' returned.
        If Date_TS.set_SDT(Last).Year < 1950 Then Return ""
        While Data.Contains(BB__Detail.key_end)
            Dim LL As New BB__Detail
            LL.DeCompile(Data)
            SyncLock BB_Lock
                BB_List.Add(LL)
            End SyncLock
        End While
        Return Last
    End Function
    ''' <summary>
    ''' Reply layout: expected record count, last row ID and page timestamp, each ending in "*",
    ''' then the compiled records. sNext only moves forward, taking the page stamp only when it is
    ''' not older than Last_Good_Date.
    ''' </summary>
    Private Shared Function Sync__Thread__Process(data As String, ByRef sNext As String, ByRef Changes_Made As Boolean, ByRef Last_Good_Date As Date) As Boolean
        Dim rcdx As Integer = sInt(Cut(data, "*"))
        Dim sLast As String = ""
        Dim Last_Row_ID As Long = Cut(data, "*")
        sLast = Cut(data, "*")
        Dim DT As Date = Date_TS.set_SDT(sLast)
        If DT >= Last_Good_Date Then
            Last_Good_Date = DT
            sNext = sLast
        End If
        ' A page with no records ends paging without marking any change.
        If String.IsNullOrEmpty(data) Then Return True
        Changes_Made = True
        Dim BB As BB__Detail
        Dim B_id As Integer = 0
        While Not String.IsNullOrEmpty(data)
            BB = New BB__Detail
            BB.DeCompile(data)
            SyncLock BB_Lock
                ' An entry with the same Loc_ID is removed before the new one is added, so each
                ' location appears once. The GoTo leaves the For Each right after Remove, before
                ' the enumerator is used again.
                For Each B As BB__Detail In BB_List
                    If B.Loc_ID = BB.Loc_ID Then
                        BB_List.Remove(B)
                        GoTo ADD_NEW
                    End If
                Next
ADD_NEW:
                BB_List.Add(BB)
            End SyncLock
            B_id += 1
        End While
        ' Fewer records than the announced rcdx marks the final page. For example, with rcdx 100,
        ' parsing 100 records asks for another page and parsing 37 stops.
        If B_id < rcdx Then Return True
        Return False
    End Function
#End Region
    '==================================================================

End Class
End Namespace
