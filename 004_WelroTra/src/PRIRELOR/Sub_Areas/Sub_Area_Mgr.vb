' Keeps the shared in-memory list of sub areas in step with the server. Sync__Start clears the
' list and starts a background thread that seeds a local dat file from the install copy and loads
' it. The thread then keeps asking the server for changes since the last-synced stamp and merges
' each batch into the list. When the loop ends, the list is copied into the legacy Locs.Area array
' and, if anything changed, written back to the local file with the new stamp. Lookups and list
' builders lock on the list itself and return the shared objects, not copies.
Imports System.IO
Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.PRIRELOR.Master_Account
Namespace PRIRELOR
Partial Public Class Sub_Areas
Public Class Sub_Area_Mgr
    Public Const FILE_TAG As String = "Sub_Area_Mgr"

    ''' <summary>
    ''' PB_Setup carries the server's total record count and PB_Tick the number of records handled
    ''' in a batch, both tagged with FILE_TAG.
    ''' </summary>
    Public Shared Event PB_Tick(v As Integer, owner As String)
    Public Shared Event PB_Setup(v As Integer, owner As String)

    Public Shared SubArea_List As New List(Of Area__Detail)
    Public Shared Sub_Areas__Loaded As Boolean = False

    Friend Shared Function Get_SubArea(uid As Long) As Area__Detail

        ' USed to convert uid to Sub Area Object

        SyncLock SubArea_List
            For Each o In SubArea_List
                If o.UID = uid Then
                    Return o
                End If
            Next
        End SyncLock

        Return Nothing
    End Function
    Friend Shared Function Get_SubArea(loc_id As Long, title As String) As Area__Detail

        ' Used to find a Sub Area Object by location and name

        SyncLock SubArea_List
            For Each o In SubArea_List
                If o.Loc_ID = loc_id Then
                    If o.Area_Name = title Then
                        Return o
                    End If
                End If
            Next
        End SyncLock

        Return Nothing
    End Function
    Friend Shared Sub Insert(ByRef x As Area__Detail)

        SyncLock SubArea_List
            SubArea_List.Add(x)
        End SyncLock
    End Sub
    Friend Shared Sub Update(ByRef x As Area__Detail)
        SyncLock SubArea_List
            For Each o In SubArea_List
                If o.UID = x.UID Then
                    Dim Old_Loc_ID As Long = o.Loc_ID
                    o.DeCompile(x.Compile)
                    If o.Loc_ID <> Old_Loc_ID Then o.Location = Nothing
                    Return
                End If
            Next
        End SyncLock
    End Sub
    ''' <summary>
    ''' Entries with UID 0 are skipped here and in the other builders.
    ''' </summary>
    Friend Shared Function Build_List(ByVal loc_ID As Long) As List(Of Area__Detail)

        ' Get a list of sub areas by location id

        Dim R As New List(Of Area__Detail)

        SyncLock SubArea_List
            For Each s In SubArea_List

                If s.UID <> 0 Then

                    If s.Loc_ID = loc_ID Then
                        R.Add(s)
                    End If
                End If
            Next
        End SyncLock
        Return R
    End Function
    Friend Shared Function Build_List__from_MA(ByRef MA As Master_Account__Detail) As List(Of Area__Detail)

        ' Get a list of sub areas by master account

        Dim R As New List(Of Area__Detail)

        SyncLock SubArea_List
            For Each s In SubArea_List

                If s.UID <> 0 Then
                    If MA.Loc_List.Contains(s.Loc_ID) Then
                        R.Add(s)
                    End If
                End If
            Next
        End SyncLock
        Return R
    End Function

    ''' <summary>
    ''' Sub_Areas__Loaded and the list are reset before the thread starts, so readers see an empty,
    ''' not-loaded list until the download finishes.
    ''' </summary>
    Friend Shared Sub Sync__Start(ByVal ReSync As Boolean, ByVal Ignore_Load As Boolean)

        Sub_Areas__Loaded = False
        SyncLock SubArea_List
            SubArea_List.Clear()
        End SyncLock

        ' Start thread
        Dim newThread As New Threading.Thread(AddressOf Sync__Thread)
        Dim X As New Sync.Sync_Header(ReSync, Ignore_Load)
        newThread.Start(X)

    End Sub
    Private Shared Sub Sync__Thread(ByVal h As Sync.Sync_Header)

        Try

            ' Continue Sync
            Dim FROM_FILE As String = Paths.User & "dsa6.dat"
            Dim TO_FILE As String = Paths.Install__Data & "dsa6.dat"
            Dim Last_Synced As String = Date_TS.get_SDT(New Date(1980, 1, 1))

            ' The user copy is seeded from the install copy when it is missing, and replaced by it
            ' when Ignore_Load asks for a full reload.
            If Not File.Exists(FROM_FILE) Then
                If File.Exists(TO_FILE) Then
                    File.Copy(TO_FILE, FROM_FILE)
                End If
            Else
                ' ReLoad  current from master (Will force all data to be load)
                If h.Ignore_Load = True Then
                    File.Delete(FROM_FILE)
                    If File.Exists(TO_FILE) Then
                        File.Copy(TO_FILE, FROM_FILE)
                    End If
                End If
            End If


            Last_Synced = Sync__Load_Data(FROM_FILE)

            Dim data As String = ""
            Dim sFirst As String = "TRUE"
            Dim t As Integer = 0
            Dim Changes_Made As Boolean = False
            Dim LastGoodDate As Date = Date_TS.set_SDT(Last_Synced)
            Dim Dup_Checked__Now As Boolean = False
            ' Sync__Load_Data above has already run Check_Dup while the flag was false; forcing
            ' Changes_Made makes the file be rewritten so those Dup flags are saved.
            If Settingsx.Sub_Areas.Dup_Checked = False Then
                Settingsx.Sub_Areas.Dup_Checked = True
                Settingsx.Mgr.Save()

                Changes_Made = True
                Dup_Checked__Now = True
            End If
            Do
                ' Returning here skips Sync__DL__Finished, so Sub_Areas__Loaded stays False.
                If Shut_Down Then Return

                data = Send_Data__Direct__PHASOUT(TCP_Base.IShared_TCP.Server_Ops.Sub_Areas__SYNC, Last_Synced & "*" & sFirst, "", 0, 0, 0, 0, Sections.Location_Settings)
                If String.IsNullOrEmpty(data) Then
                    ' If we get here , then we can't get Data From Server
                    t += 1
                    ' t is never reset, so the fifth empty reply over the whole loop ends the
                    ' sync, and clearing Changes_Made keeps the local file as it was.
                    If t > 4 Then
                        Logger.Record("Failed to sync Sub Area after 4 attempts", "Sub Area Sync", FILE_TAG, True)
                        Changes_Made = False
                        Exit Do
                    End If

                    Threading.Thread.Sleep(1000)
                Else
                    If Sync__Thread__Process(data, Last_Synced, Changes_Made, LastGoodDate) Then Exit Do
                    ' Only the first request of a run is flagged TRUE.
                    sFirst = "FALSE"
                End If
            Loop
            ' The Dup flags found on this load were not saved, so they are checked again next time.
            If Dup_Checked__Now AndAlso Not Changes_Made Then
                Settingsx.Sub_Areas.Dup_Checked = False
                Settingsx.Mgr.Save()
            End If

            Sync__DL__Finished(FROM_FILE, Paths.User, Last_Synced, Changes_Made)


        Catch ex As Exception
            Logger.Record(ex, "Sync__Thread", FILE_TAG, True)


        End Try
    End Sub
    ''' <summary>
    ''' Each reply starts with three '*'-separated fields: the records in this batch, the total
    ''' records, and the stamp of the last record sent. A True result tells the caller to stop
    ''' asking, while False means another batch should be requested from the updated stamp.
    ''' </summary>
    Private Shared Function Sync__Thread__Process(data As String, ByRef sNext As String, ByRef Changes_Made As Boolean, ByRef Last_Good_Date As Date) As Boolean

        Try

            Dim x1 As Integer = sInt(Cut(data, "*")) ' # of records in this download
            Dim total As Long = Cut(data, "*") ' total of records to download 

            Dim sNext_ As String = Cut(data, "*") ' Last processed record date stamp
            Dim Next_ As Date = Date_TS.set_SDT(sNext_)

            ' The stamp only moves forward, so an older stamp in a reply never rewinds the next
            ' request.
            If Next_ >= Last_Good_Date Then
                Last_Good_Date = Next_
                sNext = sNext_
            End If

            If total > 0 Then
                RaiseEvent PB_Setup(total, FILE_TAG)
            End If

            ' A header with no records means the server has nothing newer.
            If String.IsNullOrEmpty(data) Then

                ' Get new date so we dont download same crap twice.

                RaiseEvent PB_Tick(0, FILE_TAG)

                Return True
            End If

            Changes_Made = True

            Dim x As Integer = 0
            Do Until String.IsNullOrEmpty(data)
                Dim o As New Area__Detail
                o.DeCompile(data)


                ' Records without a name count toward the batch but are not stored.
                If String.IsNullOrEmpty(o.Area_Name) Then

                    ' We dont send the header record in the download anymore, this is old
                    x += 1
                Else


                    SyncLock SubArea_List
                    ' An entry with the same UID is replaced, and Exit For is needed because
                    ' removing during For Each would break the enumeration. When o is a City
                    ' record and an existing CoverType 0 entry has the same state and name, both
                    ' are flagged Dup.
                    For Each s In SubArea_List
                        If o.UID = s.UID Then
                            SubArea_List.Remove(s)
                            Exit For
                        End If

                        ' Check Dup At State and National level by Zip
                        If s.CoverType = 0 AndAlso o.CoverType = CoverType__Enum.City AndAlso s.State_Initial = o.State_Initial AndAlso s.Area_Name = o.Area_Name Then
                            o.Dup = True
                            s.Dup = True
                        End If
                    Next

                    ' A name of DELETED removes the entry without adding it back.
                    If o.Area_Name <> "DELETED" Then

                        SubArea_List.Add(o)
                    End If
                    End SyncLock

                    ' N/A REALLY
                    ' We can send a blank  to End . So it is suppose to hit the datastamp='1/1/1800' WHICH WILL BE THE FIRST RECORD
                    x += 1

                End If
            Loop

            RaiseEvent PB_Tick(x, FILE_TAG)

            ' A short batch ends the download: with a header of 500 and 320 records parsed the
            ' loop stops, while 500 parsed asks for more.
            If x < x1 Then Return True

        Catch ex As Exception
            Logger.Record(ex, "Sync__Thread__Process", FILE_TAG, True)
            ' A parse failure stops the loop and prevents the file rewrite.
            Changes_Made = False
            Return True
        End Try

        Return False

    End Function
    Private Shared Sub Sync__DL__Finished(ByVal sFile As String, ByVal sFolder As String, ByVal sLast As String, ByVal Changes_Made As Boolean)

        Try
            ' ReDim with an upper bound of Count gives Count+1 slots, and entries fill from index
            ' 0, so the last slot keeps a default strucArea.
            ReDim Locs.Area(SubArea_List.Count)
            Dim tmp As New strucArea


            Locs.Area(0) = tmp ' Blank out dsa.dat record

            Dim ix As Integer

            ix = 0
            For Each o In SubArea_List
                If Not IsNothing(o) Then
                    tmp = New strucArea
                    ' Conversion goes through the same compiled string, and Loc_ID is then set
                    ' explicitly.
                    tmp.DeCompile(o.Compile)
                    tmp.Loc_ID = o.Loc_ID

                    Locs.Area(ix) = tmp
                    ix += 1
                End If
            Next

        Catch ex As Exception
            Logger.Record(ex, "Sync__DL__Finished: OLD", FILE_TAG, True)

        End Try

        Try

            ' Do the actual Sync
            ' Data is only a sub for a single account, so its easy. just write/save our local copy

            Sub_Areas__Loaded = True


            ' The loaded flag is set even when nothing changed or the list is empty; in those
            ' cases only the file write is skipped, and the old file stays in place.
            If Changes_Made = False Then
                Logger.Record("Sub Area Up to date - No Changes: " & SubArea_List.Count.ToString, "Sub Area Sync", FILE_TAG, True)
                Exit Sub
            End If

            If SubArea_List.Count = 0 Then
                Logger.Record("Sub Area Sync Fail, no records", "Sub Area Sync", FILE_TAG, True)
                Exit Sub
            End If

            Try
                If File.Exists(sFile) Then File.Delete(sFile)
            Catch ex As Exception

            End Try

            DoEvents()
            Threading.Thread.Sleep(2000)
            DoEvents()
            If Not Directory.Exists(sFolder) Then
                Directory.CreateDirectory(sFolder)
            End If
            ' The first line holds the stamp followed by '*', then comes one compiled record per
            ' line, which is the layout Sync__Load_Data reads back.
            Using oWrite As New StreamWriter(sFile)

                oWrite.WriteLine(sLast & "*")
                For Each o In SubArea_List

                    oWrite.WriteLine(o.Compile())

                Next
                oWrite.Close()
            End Using

        Catch ex As Exception
            Logger.Record(ex.Message, "Sub Area Sync", FILE_TAG, True, "")

        End Try
        Logger.Record("Sub Area Sync Completed: " & SubArea_List.Count.ToString, "Sub Area Sync", FILE_TAG, True)

    End Sub

    ''' <summary>
    ''' Sorts the list by name, then cleans the legacy Locs.Area array. Entries with no name get UID
    ''' and Location_Pointer zeroed. Named entries with a UID but no pointer get the index of the
    ''' Locs.Location entry whose nonzero ID_Num equals Location_Num__PHASEOUT.
    ''' </summary>
    Public Shared Sub Fix_Old_Crap()
        ' Convert from old Z

        SubArea_List.Sort(Function(x, y) x.Area_Name.CompareTo(y.Area_Name))
        For i As Integer = 0 To Locs.Area.GetUpperBound(0)

            If IsNothing(Locs.Area(i).Area_Name) Then ' OLD DAT FILE 
                Locs.Area(i).Area_Name = ""
                Locs.Area(i).UID = 0
                Locs.Area(i).Location_Pointer = 0
            ElseIf String.IsNullOrEmpty(Locs.Area(i).Area_Name) Then
                Locs.Area(i).Area_Name = ""
                Locs.Area(i).UID = 0
                Locs.Area(i).Location_Pointer = 0
            Else

                If IsNothing(Locs.Area(i).Location_Pointer) Then Locs.Area(i).Location_Pointer = 0
                If Locs.Area(i).Location_Pointer = 0 Then
                    If Locs.Area(i).UID <> 0 Then
                        For x = 0 To Locs.Location.GetUpperBound(0)
                            If Locs.Location(x).ID_Num <> 0 Then
                                If Locs.Location(x).ID_Num = Locs.Area(i).Location_Num__PHASEOUT Then
                                    Locs.Area(i).Location_Pointer = x
                                    Exit For
                                End If
                            End If
                        Next
                    End If

                End If


            End If

            ' --- Ok we are testing adding  (ID.UID) to area of effect better  -----
            ' --- All Upgrades use Master Account repair function to fix this

        Next

    End Sub
    ''' <summary>
    ''' Returns the stamp from the first line. It returns an empty string when that stamp is before
    ''' 1950, in which case no records load, or when the file cannot be opened, for example when it
    ''' does not exist.
    ''' </summary>
    Private Shared Function Sync__Load_Data(ByVal sFile As String) As String
        Dim Last_Synced As String = ""
        Try

            Dim s As String
            Using oRead As New StreamReader(sFile)

                s = oRead.ReadLine
                Last_Synced = Cut(s, "*")
                Dim d = Date_TS.set_SDT(Last_Synced)
                If d.Year < 1950 Then
                    Return ""
                End If


                Do Until oRead.EndOfStream
                    s &= oRead.ReadLine
                    Do Until Not s.Contains(Area__Detail.Key_Znd)
                        Dim a As New Area__Detail
                        a.DeCompile(s)
                        If Not String.IsNullOrEmpty(a.Area_Name) Then

                            ' THIS IS FOR TESTING ONLY SINCE THE DAT HAS ALREADY BEEN CREATED!!!!
                            ' SHOULD BE ALL CHECKED NOW DONT NEED THIS ANYMORE
                            If Not Settingsx.Sub_Areas.Dup_Checked Then Check_Dup(a)
                            SubArea_List.Add(a)
                        End If
                    Loop
                Loop

                ' Handles any records still in the buffer after the last line.
                Do Until Not s.Contains(Area__Detail.Key_Znd)
                    Dim a As New Area__Detail
                    a.DeCompile(s)
                    If Not String.IsNullOrEmpty(a.Area_Name) Then
                        If Not Settingsx.Sub_Areas.Dup_Checked Then Check_Dup(a)
                        SubArea_List.Add(a)
                    End If
                Loop

                oRead.Close()
            End Using
        Catch ex As Exception
            Logger.Record(ex, "Sync__Load_Data", FILE_TAG, True)
        End Try

        Return Last_Synced
    End Function
    ''' <summary>
    ''' Only CoverType 0 entries not yet flagged are checked. Because a is compared before it is
    ''' added, it never matches itself, and every matching existing entry is flagged too.
    ''' </summary>
    Private Shared Sub Check_Dup(a As Area__Detail)

        If a.CoverType = 0 AndAlso Not a.Dup Then
            For Each s In SubArea_List
                'Test dup again
                If s.CoverType = 0 AndAlso s.State_Initial = a.State_Initial AndAlso s.Area_Name = a.Area_Name Then
                    s.Dup = True
                    a.Dup = True

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The lookup of location ids for the group runs inside the lock, and if it returns Nothing the
    ''' empty list is returned.
    ''' </summary>
    Friend Shared Function Build_List__from_Account_Group(filter_Group As Guid) As IEnumerable(Of Area__Detail)
        Dim R As New List(Of Area__Detail)

        SyncLock SubArea_List
            Dim loc = Location.Locations.get__Loc_ID_List_by_Account_Group(filter_Group)

            If IsNothing(loc) Then
                Return R
            End If

            For Each s In SubArea_List

                If s.UID <> 0 Then
                    If loc.Contains(s.Loc_ID) Then
                        R.Add(s)
                    End If
                End If
            Next
        End SyncLock
        Return R
    End Function

End Class
End Class
End Namespace
