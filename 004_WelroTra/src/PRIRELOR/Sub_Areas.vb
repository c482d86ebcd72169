Namespace PRIRELOR
Partial Public Class Sub_Areas
    Public Const FILE_TAG As String = "Sub_Areas"

    ''' <summary>
    ''' Progress signals for a listener, tagged with FILE_TAG: PB_Setup carries the pending record
    ''' count from a reply header and PB_Tick the number of records handled in that batch.
    ''' </summary>
    Public Shared Event PB_Tick(ByVal v As Integer, ByVal owner As String)
    Public Shared Event PB_Setup(ByVal v As Integer, ByVal owner As String)

    ''' <summary>
    ''' Shared by the sync thread and callers; code touching it locks on the list itself.
    ''' </summary>
    Public Shared SubArea_List As New List(Of Area__Detail)
    ''' <summary>
    ''' Set False by Sync__Start and True only in Sync__DL__Finished, so a sync that exits on
    ''' shutdown leaves it False.
    ''' </summary>
    Public Shared Sub_Areas__Loaded As Boolean = False

    ''' <summary>Area__Detail.CoverType: 0 - city, 1 - State, 2 - National, 3 - Area Of Effect.</summary>
    Public Enum CoverType__Enum As Byte
        City = 0
        State = 1
        National = 2
        Area_Of_Effect = 3
    End Enum

    '4.23

    Class Area__Detail

        ''' <summary>
        ''' Entries with UID 0 are skipped by both Build_List functions.
        ''' </summary>
        Public UID As Long
        Public Area_Name As String
        Public Tax_Rate As Decimal
        Public OOA_Charge As Decimal
        Public Location_Num__PHASEOUT As Single
        Public Location_Pointer As Integer 'should ==0 for any loaded data ... only used prior to pointer system startup
        Public OOA_Charge_night As Decimal
        Public CoverType As Byte            'Right now, only cover Zone=0... Port__City=1...
        Public Message As String
        Public Inside_Zone As Byte     'indicates if the location Is in Battery Park
        Public State_Initial As String
        Public Dup As Boolean
        Public Do_Not_Cover__Message As String
        Public Additional_Charge As String          '4.22
        Public Additional_ETA As String
        Public No_EDU As Boolean
        Public Services_Provided As String
        'v5.3
        Public Loc_ID As Long
        Public Tax_Area As String

        ''' <summary>
        ''' Filled on demand by Location_Set and cleared by Update when Loc_ID changes; it is not
        ''' part of Compile, so it never reaches the cache or the server.
        ''' </summary>
        Public Location As Location.Location__Detail

        ''' <summary>
        ''' Field separator inside one compiled record.
        ''' </summary>
        Private Const Key_Mid As String = "hg95ks"
        ''' <summary>
        ''' Record terminator; public because Sync__Load_Data scans for it to know a full record has
        ''' been read.
        ''' </summary>
        Public Const Key_Znd As String = "juAfj4"
        '5.3
        Public Function Location_Set() As Boolean

            ' Fetches the location only once; later calls return True from the cached object
            ' without looking it up again.
            If IsNothing(Location) Then
                Location = Locations.Get_Location(Loc_ID)
                If IsNothing(Location) Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If

        End Function
        '5.3
        Public Function Compile() As String
            Dim S As String = ""

            S &= UID & Key_Mid & Area_Name & Key_Mid & Tax_Rate & Key_Mid
            S &= OOA_Charge & Key_Mid
            S &= Location_Num__PHASEOUT & Key_Mid & OOA_Charge_night & Key_Mid
            S &= CoverType & Key_Mid & Message & Key_Mid & Inside_Zone & Key_Mid
            S &= State_Initial & Key_Mid & Dup & Key_Mid & Do_Not_Cover__Message & Key_Mid
            S &= Additional_Charge & Key_Mid & Additional_ETA & Key_Mid & No_EDU & Key_Mid
            S &= Services_Provided & Key_Mid
            S &= Tax_Area & Key_Mid
            S &= Loc_ID.ToString & Key_Mid
            S &= Key_Znd

            Return S

        End Function
        '5.3
        Public Sub DeCompile(ByRef sBlock As String)
            ' Takes the first record off the front of sBlock (the loops in this class rely on Cut
            ' removing what it returns from the ByRef text), then reads its fields in Compile's
            ' order.
            Dim S As String = Cut(sBlock, Key_Znd)

            UID = sLong(Cut(S, Key_Mid))
            Area_Name = Cut(S, Key_Mid)
            Tax_Rate = Val(Cut(S, Key_Mid))
            OOA_Charge = Val(Cut(S, Key_Mid))
            Location_Num__PHASEOUT = Val(Cut(S, Key_Mid))
            OOA_Charge_night = Val(Cut(S, Key_Mid))
            CoverType = Val(Cut(S, Key_Mid))
            Message = Cut(S, Key_Mid)
            Inside_Zone = Val(Cut(S, Key_Mid))
            State_Initial = Cut(S, Key_Mid)
            ' Dup and No_EDU come back as the text Compile wrote for a Boolean and are converted
            ' on assignment.
            Dup = Cut(S, Key_Mid)
            Do_Not_Cover__Message = Cut(S, Key_Mid)
            Additional_Charge = Cut(S, Key_Mid)
            Additional_ETA = Cut(S, Key_Mid)
            No_EDU = Cut(S, Key_Mid)
            Services_Provided = Cut(S, Key_Mid)
            Tax_Area = Cut(S, Key_Mid)
            Loc_ID = sLong(Cut(S, Key_Mid))

        End Sub
    End Class
    '5.1 -
    Friend Shared Function Get_SubArea(ByVal uid As Long) As Area__Detail

        ' Linear scan; returns the first entry with that UID, or Nothing when none matches.
        SyncLock SubArea_List
            For Each Z As Area__Detail In SubArea_List
                If Z.UID = uid Then Return Z
            Next
        End SyncLock

        Return Nothing

    End Function
    '5.3
    Friend Shared Function Get_SubArea(ByVal loc_id As Long, ByVal title As String) As Area__Detail

        SyncLock SubArea_List
            For Each Z As Area__Detail In SubArea_List
                ' Both the location and the area name must match; the first such entry wins.
                If Z.Loc_ID = loc_id AndAlso Z.Area_Name = title Then Return Z
            Next
        End SyncLock

        Return Nothing

    End Function
    '4.23
    Friend Shared Sub Insert(ByRef x As Area__Detail)
        SyncLock SubArea_List
            ' Appends with no UID or duplicate check.
            SubArea_List.Add(x)
        End SyncLock
    End Sub
    '4.23
    Friend Shared Sub Update(ByRef x As Area__Detail)
        SyncLock SubArea_List
            For Each Z As Area__Detail In SubArea_List
                If Z.UID = x.UID Then
                    '4.23
                    Dim Old_Loc_ID As Long = Z.Loc_ID
                    Z.DeCompile(x.Compile)
                    ' Drops the cached location so the next Location_Set loads the one for the new
                    ' Loc_ID.
                    If Z.Loc_ID <> Old_Loc_ID Then Z.Location = Nothing
                    Exit Sub
                End If
            Next
        End SyncLock
    End Sub
    '4.23
    Friend Shared Function Build_List(ByVal loc_ID As Long) As List(Of Area__Detail)

        Dim SubL As New List(Of Area__Detail)

        SyncLock SubArea_List
            For Each Z As Area__Detail In SubArea_List
                ' Returns a new list, but its items are the same objects that SubArea_List holds.
                If Z.UID <> 0 AndAlso Z.Loc_ID = loc_ID Then SubL.Add(Z)
            Next
        End SyncLock

        Return SubL

    End Function
    '4.23
    Friend Shared Function Build_List__from_MA(ByRef MA As WelroTra.PRIRELOR.Master_Account.Master_Account__Detail) As List(Of Area__Detail)

        Dim SubL As New List(Of Area__Detail)

        SyncLock SubArea_List
            For Each Z As Area__Detail In SubArea_List
                ' An entry is included if its Loc_ID is anywhere in the master account's Loc_List.
                If Z.UID <> 0 AndAlso MA.Loc_List.Contains(Z.Loc_ID) Then SubL.Add(Z)
            Next
        End SyncLock

        Return SubL
    End Function
    '4.23 - spiffed up the reload logic
    Friend Shared Sub Sync__Start(ByVal ReSync As Boolean, ByVal Ignore_Load As Boolean)
        ' The list is emptied before the thread starts, so readers see a partly filled list until
        ' Sub_Areas__Loaded turns True.
        Sub_Areas__Loaded = False
        SyncLock SubArea_List
            SubArea_List.Clear()
        End SyncLock

        Dim Y As New Threading.Thread(AddressOf Sync__Thread)
        Y.Start(New Sync.Sync_Header(ReSync, Ignore_Load))
    End Sub
    '4.23 - consolidated changes and repair calls, removed FK update and Location set call

    Private Shared Sub Sync__Thread(ByVal h As Sync.Sync_Header)
        Try
            ' The user copy is the working cache; the install copy only seeds it when missing, or
            ' replaces it when Ignore_Load is set.
            Dim U As String = Paths.User & "dsa6.dat"
            Dim X As String = Paths.Install__Data & "dsa6.dat"
            Dim SFL As String = Date_TS.SDT(New Date(1980, 1, 1))
            Dim Data As String = "", Mode As String = "TRUE", Err_Ct As Integer = 0

            If Not IO.File.Exists(U) Then
                If IO.File.Exists(X) Then
                    IO.File.Copy(X, U)
                End If
            Else
                If h.Ignore_Load Then
                    IO.File.Delete(U)
                    If IO.File.Exists(X) Then IO.File.Copy(X, U)
                End If
            End If

            ' Gives the date stored in the cache header; it is used as the starting point of the
            ' first server request.
            SFL = Sync__Load_Data(U)

            '4.23 added a change counter
            Dim Changes_Made As Boolean = False
            Dim Last_Good_Date As Date = Date_TS.set_SDT(SFL)
            Dim Dup_Checked__Now As Boolean = False

            '4.23 - detect and repair Duplicates first
            '5.3
            If Not Settingsx.Sub_Areas.Dup_Checked Then
                Settingsx.Sub_Areas.Dup_Checked = True
                Settingsx.Mgr.Save()
                Changes_Made = True
                Dup_Checked__Now = True
            End If

            Do
                '4.23
                If WCF_Engine.Shut_Down Then Exit Sub
                ' The request is the last good date, "*", and Mode, which is "TRUE" for the first
                ' request and "FALSE" for each later batch.
                Data = WCF_Engine.Send_Data__Direct__PHASOUT(TCPIP.TCPIP_Server.Command.Sync__Sub_Areas,
                                                      SFL & "*" & Mode, "", 0, 0, 0, 0,
                                                      WCF_Engine.Sections.Location_Settings)   '4.23

                If String.IsNullOrEmpty(Data) Then
                    Err_Ct += 1
                    ' Err_Ct is never reset, so the fifth empty reply over the whole sync ends it,
                    ' with a one-second wait after each earlier one, and Changes_Made is cleared
                    ' so the cache is not rewritten.
                    If Err_Ct > 4 Then
                        Logger.Record("Failed to sync Sub Area after 4 attempts", "Sub Area Sync", FILE_TAG,
                                  True, "")
                        Changes_Made = False
                        Exit Do
                    Else
                        Threading.Thread.Sleep(1000)

                    End If
                Else
                    ' True means the last batch arrived or processing failed; otherwise SFL now
                    ' holds the newest date and the loop asks for the next batch.
                    If Sync__Thread__Process(Data, SFL, Changes_Made, Last_Good_Date) Then Exit Do
                    Mode = "FALSE"
                End If
            Loop
            ' The Dup flags found on this load were not saved, so they are checked again next time.
            If Dup_Checked__Now AndAlso Not Changes_Made Then
                Settingsx.Sub_Areas.Dup_Checked = False
                Settingsx.Mgr.Save()
            End If

            ' Runs after both success and give-up; Changes_Made decides whether the file is
            ' rewritten.
            Sync__DL__Finished(U, Paths.User, SFL, Changes_Made)

        Catch ex As Exception
            Logger.Record(ex, "Sync__Thread", FILE_TAG, True)
        End Try

    End Sub
    '4.23 - added error checks, added change check, repair calls
    Private Shared Function Sync__Thread__Process(ByVal data As String, ByRef sNext As String, ByRef Changes_Made As Boolean, ByRef Last_Good_Date As Date) As Boolean
        Try
            '4.21 - rewrote how the header and tail data is controlled.  

            Dim Expected_Ct As Integer = sInt(Cut(data, "*"))
            ' Reply layout is expected count, "*", pending count, "*", good date, "*", then
            ' compiled records back to back.
            Dim Records_Pending As Long = Cut(data, "*")
            Dim Good_Date As String = Cut(data, "*")

            Dim G As Date = Date_TS.set_SDT(Good_Date)
            '4.23 - record most recent date for next request
            If G >= Last_Good_Date Then
                Last_Good_Date = G
                sNext = Good_Date
            End If

            Dim F As Area__Detail
            Dim Ct As Integer

            If Records_Pending > 0 Then RaiseEvent PB_Setup(Records_Pending, FILE_TAG)

            ' A header with no records ends the sync.
            If String.IsNullOrEmpty(data) Then
                RaiseEvent PB_Tick(0, FILE_TAG)
                Return True
            End If

            Changes_Made = True

            Ct = 0
            '4.1 - changed how we replace existing codes
            While Not String.IsNullOrEmpty(data)
                F = New Area__Detail
                F.DeCompile(data)
                ' Records with an empty name are counted but not stored.
                If String.IsNullOrEmpty(F.Area_Name) Then
                    Ct += 1
                Else

                    '4.23 - check for duplicates and to see if update or insert
                    SyncLock SubArea_List
                    For Each Z As Area__Detail In SubArea_List
                        ' A matching UID means the incoming record replaces the stored one; Exit
                        ' For follows at once because the list was changed during For Each.
                        If F.UID = Z.UID Then
                            '4.23
                            SubArea_List.Remove(Z)
                            Exit For
                        Else
                            ' Only City entries (CoverType 0) with the same state and name are
                            ' marked, and both sides get the mark; entries after a UID match are
                            ' not compared.
                            If Z.CoverType = 0 AndAlso F.CoverType = 0 AndAlso '4.23
                                    F.State_Initial = Z.State_Initial AndAlso
                                    F.Area_Name = Z.Area_Name Then
                                F.Dup = True
                                Z.Dup = True

                            End If
                        End If
                    Next

                    ' "DELETED" as the name removes the old entry without adding a new one.
                    If F.Area_Name <> "DELETED" Then SubArea_List.Add(F)
                    End SyncLock
                    Ct += 1

                End If
            End While

            RaiseEvent PB_Tick(Ct, FILE_TAG)

            ' A batch shorter than the expected count is taken as the last one; for example,
            ' expected 500 and 120 handled returns True, while 500 handled returns False and
            ' another batch is requested.
            If Ct < Expected_Ct Then Return True

        Catch ex As Exception
            Logger.Record(ex, "Sync__Thread__Process", FILE_TAG, True)
            ' Clearing Changes_Made on failure keeps Sync__DL__Finished from writing a partial
            ' list to the cache.
            Changes_Made = False
            Return True
        End Try

        Return False

    End Function

    Private Shared Sub Sync__DL__Finished(ByVal sFile As String, ByVal sFolder As String, ByVal sLast As String, ByVal Changes_Made As Boolean)
        Try 'THIS IS OLD CODE
            ' The array gets one more slot than the list has entries, and entries fill slots 0 to
            ' Count-1 in list order.
            ReDim Locs.Area(SubArea_List.Count)
            Dim D As New strucArea
            '4.1 - fix reload issue
            Locs.Area(0) = D
            Dim Ct As Integer = 0
            For Each V As Area__Detail In SubArea_List
                D = New strucArea
                D.DeCompile(V.Compile)
                D.Loc_ID = V.Loc_ID
                Locs.Area(Ct) = D
                Ct += 1
            Next
        Catch ex As Exception
            Logger.Record(ex, "Sync__DL__Finished: OLD", FILE_TAG, True)
        End Try

        Try
            '4.23 - no longer calling FK responder and location set
            Sub_Areas__Loaded = True

            ' The loaded flag is set before this check, so callers are released even when nothing
            ' is written.
            If Not Changes_Made Then
                Logger.Record("Sub Area Up to date - No Changes: " & SubArea_List.Count.ToString, "Sub Area Sync", FILE_TAG,
                  True, "")
                Exit Sub
            End If


            ' An empty list is never written, so an existing cache is not replaced by an empty
            ' one.
            If SubArea_List.Count = 0 Then
                Logger.Record("Sub Area Sync Fail, no records", "Sub Area Sync", FILE_TAG,
                  True, "")
                Exit Sub

            End If

            '4.23
            Try
                ' A failed delete is ignored; the StreamWriter below still opens the path and
                ' overwrites it.
                If IO.File.Exists(sFile) Then IO.File.Delete(sFile)
            Catch ex As Exception
            End Try
            DoEvents()
            Threading.Thread.Sleep(2000)
            DoEvents()

            If Not IO.Directory.Exists(sFolder) Then IO.Directory.CreateDirectory(sFolder)
            Using oWrite As New IO.StreamWriter(sFile)
                ' Header line is the date followed by "*", which Sync__Load_Data splits off with
                ' Cut before reading records.
                oWrite.WriteLine(sLast & "*")
                For Each Z As Area__Detail In SubArea_List
                    '4.23
                    oWrite.WriteLine(Z.Compile)
                Next
                oWrite.Close()
            End Using

        Catch ex As Exception
            Logger.Record(ex.Message, "Sub Area Sync", FILE_TAG,
                  True, "")

        End Try

        '4.23 - moved record of completed out ouf error trap to ensure it gets called
        Logger.Record("Sub Area Sync Completed: " & SubArea_List.Count.ToString, "Sub Area Sync", FILE_TAG,
                  True, "")

    End Sub

    ''' <summary>
    ''' Sorts SubArea_List by Area_Name without taking its lock, then tidies the legacy Locs.Area
    ''' array: blank names reset UID and pointer to 0, and a named entry with a zero pointer and
    ''' nonzero UID gets the index of the first Locs.Location whose nonzero ID_Num equals its
    ''' Location_Num__PHASEOUT.
    ''' </summary>
    Public Shared Sub Fix_Old_Crap()
        '3.9 - added old code to handle old data
        '4.1 - fixed reload problem

        SubArea_List.Sort(Function(x, y) x.Area_Name.CompareTo(y.Area_Name))

        Dim iLoc As Integer
        For Ct As Integer = 0 To Locs.Area.GetUpperBound(0)
            If IsNothing(Locs.Area(Ct).Area_Name) Then
                Locs.Area(Ct).Area_Name = ""
                Locs.Area(Ct).UID = 0
                Locs.Area(Ct).Location_Pointer = 0
            ElseIf String.IsNullOrEmpty(Locs.Area(Ct).Area_Name) Then
                Locs.Area(Ct).Area_Name = ""
                Locs.Area(Ct).UID = 0
                Locs.Area(Ct).Location_Pointer = 0
            Else
                If IsNothing(Locs.Area(Ct).Location_Pointer) Then Locs.Area(Ct).Location_Pointer = 0
                If Locs.Area(Ct).Location_Pointer = 0 AndAlso Locs.Area(Ct).UID <> 0 Then
                    For iLoc = 0 To Locs.Location.GetUpperBound(0)
                        If Locs.Location(iLoc).ID_Num <> 0 AndAlso
                            Locs.Location(iLoc).ID_Num = Locs.Area(Ct).Location_Num__PHASEOUT Then
                            Locs.Area(Ct).Location_Pointer = iLoc
                            Exit For
                        End If
                    Next
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' 4.23 - added duplicate checks and Compare instead of equality comparisons
    ''' </summary>
    Private Shared Function Sync__Load_Data(ByVal sFile As String) As String
        Dim Last_Date__Found As String = ""
        Try

            Using oRead As New IO.StreamReader(sFile)
                Dim sAll As String = oRead.ReadLine
                ' The text after "*" stays in sAll and is read as the start of the record data.
                Last_Date__Found = Cut(sAll, "*")
                Dim iDate As Date = Date_TS.set_SDT(Last_Date__Found)
                ' A cache with an older date is treated as empty: nothing is loaded, and the empty
                ' date is returned.
                If iDate.Year < 1950 Then
                    Return ""
                End If

                Dim dx As Area__Detail

                Do Until oRead.EndOfStream
                    ' Lines are joined without line breaks until a Key_Znd appears, then every
                    ' complete record in the buffer is parsed and removed, leaving any partial
                    ' record for the next line.
                    sAll &= oRead.ReadLine
                    Do Until Not sAll.Contains(Area__Detail.Key_Znd)
                        dx = New Area__Detail
                        dx.DeCompile(sAll)
                        If Not String.IsNullOrEmpty(dx.Area_Name) Then
                            If Not Settingsx.Sub_Areas.Dup_Checked Then Check_Dup(dx)
                            SubArea_List.Add(dx)
                        End If
                    Loop
                Loop

                ' Only does work when the file holds just the header line, so the outer loop never
                ' ran and records on that line are still unparsed.
                Do Until Not sAll.Contains(Area__Detail.Key_Znd)
                    dx = New Area__Detail
                    dx.DeCompile(sAll)
                    If Not String.IsNullOrEmpty(dx.Area_Name) Then
                        If Not Settingsx.Sub_Areas.Dup_Checked Then Check_Dup(dx)
                        SubArea_List.Add(dx)
                    End If
                Loop

                oRead.Close()
            End Using

        Catch ex As Exception
            Logger.Record(ex, "Sync__Load_Data", FILE_TAG, True)
        End Try

        Return Last_Date__Found

    End Function
    ''' <summary>
    ''' 4.23 - completely rewrote
    ''' </summary>
    Private Shared Sub Check_Dup(ByVal a As Area__Detail)
        ' Checks each record before it is added, so a never compares with itself; non-City records
        ' and ones already marked Dup are skipped.
        If a.CoverType <> 0 OrElse a.Dup Then Exit Sub
        '4.23 - compared new value to entire list rather than the record before... this was an error

        For Each b As Area__Detail In SubArea_List
            ' The scan goes through the whole list, so every earlier City entry with the same
            ' state and name is marked along with a.
            If b.CoverType <> 0 Then Continue For
            If b.State_Initial = a.State_Initial AndAlso
                b.Area_Name = a.Area_Name Then
                b.Dup = True
                a.Dup = True
            End If
        Next
    End Sub

End Class
End Namespace
