' Keeps an in-memory list of SVP__Detail records that is rebuilt on a background thread from a
' local cache file and then brought up to date by paging changes from the server. Sync__Start
' clears the shared list and starts Sync__Thread, which seeds the cache from the install folder
' when needed, loads it, then requests pages keyed by the last timestamp until a short or empty
' page arrives. Sync__DL__Finished then mirrors the list into SVP_OLD, sets SVP_Loaded and
' rewrites the cache only when changes were applied. Add, delete and lookup lock the shared list,
' and progress is reported through the PB_Setup and PB_Tick events.
Imports WelroTra.PRIRELOR.Loggingx.Logger

Namespace PRIRELOR
Public Class SVP
    Public Const FILE_TAG = "SVP"
    ''' <summary>
    ''' Holds one entry per SVP_ID after a sync, since each incoming record replaces any entry with
    ''' the same ID.
    ''' </summary>
    Public Shared SVP_List As New List(Of SVP__Detail)
    ''' <summary>
    ''' False from Sync__Start until Sync__DL__Finished runs, including when the sync ended without
    ''' changes.
    ''' </summary>
    Public Shared SVP_Loaded As Boolean = False
    Public Shared Event PB_Tick(v As Integer, owner As String)
    Public Shared Event PB_Setup(v As Integer, owner As String)

    Friend Shared Function Add_SVP(s As SVP__Detail) As SVP__Detail
        Dim x As SVP__Detail

        SyncLock SVP_List
            SVP_List.Add(s)
            x = s
        End SyncLock

        Return x
    End Function
    ''' <summary>
    ''' Removes only the first match and returns at once, so the enumeration never continues after
    ''' the list has changed.
    ''' </summary>
    Friend Shared Sub Delete_SVP(id As Long)
        SyncLock SVP_List
            For Each v In SVP_List
                If v.SVP_ID = id Then
                    SVP_List.Remove(v)
                    Return
                End If
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Linear search under the lock; returns Nothing when no entry has that ID.
    ''' </summary>
    Friend Shared Function Get_SVP(lid As Long) As SVP__Detail
        SyncLock SVP_List
            For Each v In SVP_List
                If v.SVP_ID = lid Then Return v
            Next
        End SyncLock
        Return Nothing
    End Function

    ''' <summary>
    ''' The list is emptied before the thread starts, so it is rebuilt entirely from the cache file
    ''' and the server's pages.
    ''' </summary>
    Friend Shared Sub Sync__Start(ReSync As Boolean, Ignore_Load As Boolean)
        SVP_Loaded = False

        SVP_List.Clear()

        Dim T As New Threading.Thread(AddressOf Sync__Thread)
        T.Start(New Sync.Sync_Header(ReSync, Ignore_Load))
    End Sub
    Private Shared Sub Sync__Thread(h As Sync.Sync_Header)
        Dim fFolder As String = Paths.Data & My_Settings.MeMe.ID & "\"
        Dim fFile As String = fFolder & "dsvp3.dat"

        ' Default starting timestamp, used when there is no cache or the cache has no usable date,
        ' so the server is asked for everything since then.
        Dim sNext As String = Date_TS.get_SDT(New Date(1980, 1, 1))

        ' With no local cache the installed seed copy is used; with a cache, it is replaced by the
        ' seed only when Ignore_Load is set.
        If Not IO.File.Exists(fFile) Then
            If IO.File.Exists(Paths.Install__Data & "dsvp3.dat") Then
                If Not IO.Directory.Exists(fFolder) Then IO.Directory.CreateDirectory(fFolder)
                IO.File.Copy(Paths.Install__Data & "dsvp3.dat", fFile)
            End If
        Else
            If IO.File.Exists(Paths.Install__Data & "dsvp3.dat") Then
                If h.Ignore_Load Then
                    IO.File.Delete(fFile)
                    IO.File.Copy(Paths.Install__Data & "dsvp3.dat", fFile)
                End If
            End If
        End If
        If IO.File.Exists(fFile) Then
            Dim sLoaded As String = Sync__Load_Data(fFile)
            If Not String.IsNullOrEmpty(sLoaded) Then sNext = sLoaded
        End If

        Dim sResponse As String = ""
        ' TRUE marks the first request of this sync; every later page request sends FALSE.
        Dim ReSend$ = "TRUE"
        ' Counts empty responses for the whole sync and is never reset, so the fifth empty reply
        ' in total stops it, with a one second pause before each retry.
        Dim Convo% = 0

        Dim Changes_Made As Boolean = False
        Dim Last_Good_Date As Date = Date_TS.set_SDT(sNext)

Resend_Sync:
        If WCF_Engine.Shut_Down Then Return
        sResponse = WCF_Engine.Send_Data__Direct__PHASOUT(7000, sNext & "*" & ReSend$, "", 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings)
        If String.IsNullOrEmpty(sResponse) Then
            Convo = Convo + 1
            If Convo > 4 Then
                Record("Failed to sync svp after 4 attempts", "SVP Sync", FILE_TAG, True, "")
                Changes_Made = False
                GoTo Finished
            Else
                System.Threading.Thread.Sleep(1000)
                GoTo Resend_Sync
            End If
        End If

        ' True ends the sync, including after an exception. False requests the next page.
        If Sync__Thread__Process(sResponse, sNext, Changes_Made, Last_Good_Date) Then GoTo Finished
        ReSend$ = "FALSE"
        GoTo Resend_Sync

Finished:
        Sync__DL__Finished(fFile, fFolder, sNext, Changes_Made)
    End Sub
    ''' <summary>
    ''' The response layout is Count*Additional*timestamp* followed by records ending in the key_end
    ''' marker. sNext only moves forward, so an older timestamp in a reply never rewinds the next
    ''' request. Returns True to stop and False to fetch another page.
    ''' </summary>
    Private Shared Function Sync__Thread__Process(data As String, ByRef sNext As String, ByRef Changes_Made As Boolean, ByRef Last_Good_Date As DateTime) As Boolean
        Try
            Dim Count% = sInt(Cut(data, "*"))
            Dim Additional& = CLng(Cut(data, "*"))
            Dim tDate As String = Cut(data, "*")
            Dim nDate As New Date
            nDate = Date_TS.set_SDT(tDate)
            If nDate >= Last_Good_Date Then
                Last_Good_Date = nDate
                sNext = tDate
            End If

            If Additional > 0 Then
                RaiseEvent PB_Setup(CInt(Additional), FILE_TAG)
            End If

            ' An empty record section means there is nothing further to fetch.
            If String.IsNullOrEmpty(data) Then
                RaiseEvent PB_Tick(0, FILE_TAG)
                Return True
            End If

            Changes_Made = True

            Dim cCount% = 0
            Do Until String.IsNullOrEmpty(data)
                Dim d As New SVP__Detail
                d.DeCompile(data)

                ' Each record replaces the entry with its SVP_ID; a record whose Notes is DELETED
                ' only removes it.
                SyncLock SVP_List
                    For Each v In SVP_List
                        If d.SVP_ID = v.SVP_ID Then
                            SVP_List.Remove(v)
                            Exit For
                        End If
                    Next

                    If d.Notes <> "DELETED" Then
                        SVP_List.Add(d)
                    End If
                End SyncLock

                cCount = cCount + 1
            Loop
            RaiseEvent PB_Tick(cCount, FILE_TAG)
            ' A page with fewer records than Count is the last; for example Count 500 with 120
            ' records stops, while 500 of 500 asks for the next page.
            If cCount < Count Then Return True
        Catch ex As Exception
            Record(ex, NameOf(Sync__Thread__Process), FILE_TAG, True)
            ' Clearing the flag stops Sync__DL__Finished from rewriting the cache with a partly
            ' applied update.
            Changes_Made = False
            Return True
        End Try

        Return False
    End Function
    Private Shared Sub Sync__DL__Finished(sFile As String, sFolder As String, sLast As String, Changes_Made As Boolean)

        Try
            Dim c% = SVP_List.Count

            ' SVP_OLD gets Count+1 slots: slot 0 is a blank entry and slot c holds list item c-1,
            ' converted through its Compile string.
            SVP_OLD = New strucSVP(SVP_List.Count) {}

            SVP_OLD(0) = New strucSVP

            Dim x% = SVP_List.Count
            c = 1
            While c <= x
                If IsNothing(SVP_List(c - 1)) Then SVP_List(c - 1) = New SVP__Detail

                SVP_OLD(c) = New strucSVP
                With SVP_OLD(c)
                    .DeCompile_V5(SVP_List(c - 1).Compile)
                End With
                c += 1
            End While
        Catch ex As Exception
            Record(ex, NameOf(Sync__DL__Finished) & ": OLD", FILE_TAG, True)
        End Try

        Try
            ' Set before the checks below so the list counts as loaded even when nothing changed
            ' or the cache is not written.
            SVP_Loaded = True

            If Not Changes_Made Then
                Record("SVP Up to date - No Changes: " & SVP_List.Count.ToString, "SVP Sync", FILE_TAG, True, "")
                Return
            End If

            If SVP_List.Count = 0 Then
                Record("SVP Sync Fail, no records", "SVP Sync", FILE_TAG, True, "")
                Return
            End If

            Try
                If IO.File.Exists(sFile) Then
                    IO.File.Delete(sFile)
                End If
            Catch ex As Exception

            End Try

            DoEvents()
            System.Threading.Thread.Sleep(2000)
            DoEvents()

            If Not IO.Directory.Exists(sFolder) Then
                IO.Directory.CreateDirectory(sFolder)
            End If

            ' The first line holds the last timestamp followed by *, then one compiled record per
            ' line, which is the layout Sync__Load_Data reads.
            Using x As New IO.StreamWriter(sFile)
                x.WriteLine(sLast & "*")
                For Each v In SVP_List
                    x.WriteLine(v.Compile)
                Next

                x.Close()
            End Using
        Catch ex As Exception
            Record(ex, "SVP Sync", FILE_TAG, True)
        End Try
        Record("SVP Sync Completed: " & SVP_List.Count.ToString, "SVP Sync", FILE_TAG, True, "")
    End Sub
    ''' <summary>
    ''' Returns the stored timestamp, or an empty string when the stored date is before 1950 so the
    ''' caller keeps its 1980 default; no records are loaded in that case.
    ''' </summary>
    Private Shared Function Sync__Load_Data(sFile As String) As String
        Dim sLast As String = ""
        Try
            Using x As New IO.StreamReader(sFile)
                Dim c As String = x.ReadLine
                sLast = Cut(c, "*")
                If Date_TS.set_SDT(sLast).Year < 1950 Then Return ""

                ' Lines are appended to c and records are parsed while an end marker remains, so a
                ' record spanning several lines is read once its final line arrives; the loop
                ' after EndOfStream handles whatever is left.
                Do Until x.EndOfStream
                    c &= x.ReadLine
                    Do While c.Contains("fjndt")
                        Dim xc As New SVP__Detail
                        xc.DeCompile(c)
                        SVP_List.Add(xc)
                    Loop
                Loop

                Do While c.Contains("fjndt")
                    Dim xc As New SVP__Detail
                    xc.DeCompile(c)
                    SVP_List.Add(xc)
                Loop

                x.Close()
            End Using
        Catch ex As Exception
            Record(ex, NameOf(Sync__Load_Data), FILE_TAG, True)
        End Try

        Return sLast
    End Function

    Public Class SVP__Detail
        Public SVP_Name As String
        Public Year_Start As Integer
        Public Year_End As Integer
        Public Amt As Decimal
        Public Make As String
        Public Model As String
        Public Loc_ID As Long
        Public SVP_ID As Long
        Public Notes As String
        Public LS_Only As Boolean
        Public LS_on_Trunk As Boolean
        Public No_Tire_Changes As Boolean

        Private Const key_mid$ = "ptt`"
        Public Const key_end$ = "fjndt"
        Public Function Compile() As String
            Return "" & SVP_Name & key_mid & Year_Start & key_mid & Year_End & key_mid & Amt.ToString & key_mid & Make & key_mid & Model & key_mid & Loc_ID & key_mid & SVP_ID & key_mid & Notes & key_mid & LS_Only & key_mid & LS_on_Trunk & key_mid & No_Tire_Changes & key_mid & key_end
        End Function
        ''' <summary>
        ''' Takes one record from the start of sBlock up to key_end; sBlock is passed ByRef to Cut,
        ''' which callers rely on to advance through the remaining records.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sItem$

            sItem$ = Cut(sBlock, key_end)
            SVP_Name = Cut(sItem, key_mid)
            Year_Start = sInt(Cut(sItem, key_mid))
            Year_End = sInt(Cut(sItem, key_mid))
            Amt = sDecimal(Cut(sItem, key_mid))
            Make = Cut(sItem, key_mid)
            Model = Cut(sItem, key_mid)
            Loc_ID = sLong(Cut(sItem, key_mid))
            SVP_ID = sLong(Cut(sItem, key_mid))
            Notes = Cut(sItem, key_mid)
            LS_Only = sBool(Cut(sItem, key_mid))
            LS_on_Trunk = sBool(Cut(sItem, key_mid))
            No_Tire_Changes = sBool(Cut(sItem, key_mid))
        End Sub
        ''' <summary>
        ''' True when x's year range lies wholly within this entry's range, comparing the stored
        ''' bounds directly.
        ''' </summary>
        Friend Function isInRange(x As SVP__Detail) As Boolean
            Return x.Year_Start >= Year_Start And x.Year_End <= Year_End
        End Function
        ''' <summary>
        ''' A bound of 0 leaves that side open; for example Year_Start 2005 with Year_End 0 accepts
        ''' 2010 but rejects 2003.
        ''' </summary>
        Public Function isInRange(targetYear As Integer) As Boolean
            If Year_Start > 0 AndAlso targetYear < Year_Start Then
                Return False
            End If

            If Year_End > 0 AndAlso targetYear > Year_End Then
                Return False
            End If

            Return True
        End Function
        Friend Function Year_Range() As String
            ' Here 0 as the start and 9999 as the end are the open bounds.
            If Year_Start = 0 And Year_End = 9999 Then Return "All Years"
            If Year_Start = 0 Then Return "All up to " & Year_End.ToString
            If Year_End = 9999 Then Return Year_Start.ToString & " and Up"
            Return Year_Start.ToString & " to " & Year_End.ToString
        End Function

    End Class
End Class
End Namespace
