' Caches schedules and their shifts from server replies and answers lookups by account, location
' and date. Setup hooks Connection__Response to Req.Response and asks for the schedules of every
' master account, and the reply to header 3160 replaces the cached list. Shifts load on demand:
' check_Shift_Tracked requests them for schedules with none, and each Shifts__Get reply appends a
' page and asks for the next one while pages come back full. Replies are matched by My_Page_ID,
' and the shared list is guarded by SyncLock on itself. Cleanup unhooks the handler.
Imports WelroTra.PRIRELOR.Scheduling.Shifts

Namespace PRIRELOR
Partial Public Class Scheduling

Public Class Schedule_Manager

    ''' <summary>
    ''' Shared by all callers and also the lock object; code that walks or changes this list takes
    ''' SyncLock Schedules first.
    ''' </summary>
    Private Shared Schedules As New List(Of Schedule__Detail)
    ''' <summary>
    ''' Sent with every request from here; Connection__Response drops replies with any other page id
    ''' arriving on the shared Req.Response event.
    ''' </summary>
    Private Shared My_Page_ID As Long = Get_Special_ID()

    ''' <summary>
    ''' The handler is attached before the request goes out, so the reply is handled even if it
    ''' comes back at once. Calling Setup twice without Cleanup attaches the handler twice.
    ''' </summary>
    Public Shared Sub Setup()

        AddHandler Req.Response, AddressOf Connection__Response

        Dim lst = Master_Account.MA_Mgr.get_MA_ID_List
        Send_Data__Phaseout(3160, 0, Sections.Location_Settings, My_Page_ID, Nothing, lst.ToArray, Nothing)


    End Sub

    ''' <summary>
    ''' The returned list is new, but its items are the shared schedule objects, so changes made
    ''' through them reach the cache.
    ''' </summary>
    Friend Shared Function get_Schedule_List(MA_ID As Long) As List(Of Schedule__Detail)
        SyncLock Schedules
            Dim ret As New List(Of Schedule__Detail)
            For Each x In Schedules
                If x.MA_ID = MA_ID Then
                    ret.Add(x)
                End If
            Next
            Return ret
        End SyncLock
    End Function
    Friend Shared Function Schedule_List(MA_ID As Long) As List(Of Schedule__Detail)
        Return get_Schedule_List(MA_ID)
    End Function

    Public Shared Sub Cleanup()
        RemoveHandler Req.Response, AddressOf Connection__Response
    End Sub

    ''' <summary>
    ''' Runs for every response on Req.Response; only this manager's page id and the two headers
    ''' below have any effect.
    ''' </summary>
    Private Shared Sub Connection__Response(r As Request_Details)
        Dim GUID_DT_Out As Guid
        Dim sLoc As Schedule__Detail = Nothing

        ' An exception while handling a shift page clears that schedule's shifts so they are
        ' asked for again.
        Try
            If r.Page_ID <> My_Page_ID Then Exit Sub

            Select Case r.header
                Case WCF_Engine.Headers.Shifts__Get
                    '************ DATA COMING BACK FROM THE SERVER ******************** 
                    Dim sql As String = r.Results
                    ' cnt counts the shifts in this page, and GUID_DT_Out keeps the last shift's
                    ' id as the point to resume from.
                    Dim cnt As Integer = 0
                    ' r.g(0) carries the schedule id sent with the request; if that schedule is no
                    ' longer cached, the page is dropped.
                    sLoc = Get_Schedule(r.g(0))
                    If IsNothing(sLoc) Then Exit Sub
                    SyncLock Schedules
                        While Not String.IsNullOrEmpty(sql)
                            Dim ns As New Shifts.Shift__Detail
                            ns.DeCompile(sql)
                            cnt += 1
                            GUID_DT_Out = ns.id
                            sLoc.Shifts_List.Add(ns)
                        End While
                    End SyncLock
                    ' A page of exactly 50 is taken as full, so the next page is requested from
                    ' the last shift id. For example, 120 shifts arrive as 50, 50 and 20, and only
                    ' the third reply clears is_Updating and sorts. With exactly 100, a third
                    ' reply holding no shifts ends the run.
                    If cnt = 50 Then
                        Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Get, r.l(0), Sections.Location_Settings, My_Page_ID, Nothing, New Long() {r.l(0)}, New Guid() {r.g(0), GUID_DT_Out})
                    Else
                        sLoc.is_Updating = False
                        sLoc.Sort_List()
                    End If

                Case 3160
                    SyncLock Schedules
                        ' The reply replaces the whole cache: schedules missing from it are
                        ' dropped, and so are shifts loaded on the old objects.
                        Schedules.Clear()
                        Dim sql As String = r.Results
                        While Not String.IsNullOrEmpty(sql)
                            Dim ns As New Schedule__Detail
                            ns.DeCompile(sql)
                            Schedules.Add(ns)
                        End While
                    End SyncLock

                Case Else
                    Exit Sub
            End Select

        Catch ex As Exception
            System.Diagnostics.Debug.WriteLine(ex.ToString)
            ' sLoc is set only on the shift path, so a failure while loading schedules is only
            ' logged.
            If sLoc IsNot Nothing Then
                SyncLock Schedules
                    sLoc.Shifts_List.Clear()
                End SyncLock
                sLoc.is_Updating = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Linear search by id; returns Nothing when the id is absent.
    ''' </summary>
    Public Shared Function get_Schedule(Schedule_ID As Guid) As Schedule__Detail
        SyncLock Schedules
            For Each x In Schedules
                If x.Schedule_ID = Schedule_ID Then Return x
            Next
            Return Nothing 'Not found
        End SyncLock
    End Function


    ''' <summary>
    ''' Returns every activated schedule of the account that targets the location, in list order.
    ''' </summary>
    Public Shared Function get_Schedules(locid As Long, MA_ID As Long, DT_Local As Date) As List(Of Schedule__Detail)
        SyncLock Schedules
            Dim ret As New List(Of Schedule__Detail)
            For Each x In Schedules
                If x.Activated AndAlso x.MA_ID = MA_ID Then
                    ' An empty Target_Locations means every location. Otherwise the id is matched
                    ' against each number in that text.
                    If String.IsNullOrEmpty(x.Target_Locations) OrElse Targets_Location(x.Target_Locations, locid) Then
                        ret.Add(x)
                    End If
                End If
            Next
            Return ret
        End SyncLock
    End Function

    Friend Shared Sub delete_Schedule(guid As Guid)
        SyncLock Schedules
            For Each x In Schedules
                ' Exit Sub right after Remove leaves the For Each before the changed list is
                ' enumerated again, which List(Of T) rejects with an exception; only the first
                ' match is removed.
                If x.Schedule_ID = guid Then Schedules.Remove(x) : Exit Sub
            Next
        End SyncLock
    End Sub


    ''' <summary>
    ''' Returns the first schedule in list order that is activated, belongs to the account, targets
    ''' the location and matches the date by its repeat mode, or Nothing.
    ''' </summary>
    Public Shared Function get_Schedule(locid As Long, MA_ID As Long, DT_Local As Date) As Schedule__Detail
        SyncLock Schedules
            For Each s In Schedules
                If s.Activated AndAlso s.MA_ID = MA_ID Then
                    If String.IsNullOrEmpty(s.Target_Locations) OrElse Targets_Location(s.Target_Locations, locid) Then
                        Select Case s.Repeat_Mode
                            ' A one-off schedule matches only when DT_Local lies between DT_Start
                            ' and DT_End, both ends included.
                            Case Schedule__Detail.Repeat_Modes.No_Repat
                                If DT_Local >= s.DT_Start AndAlso DT_Local <= s.DT_End Then
                                    Return s
                                End If
                            Case Schedule__Detail.Repeat_Modes.Weekly
                                ' A weekly schedule matches any date.
                                Return s
                            Case Schedule__Detail.Repeat_Modes.Every_Other_Week
                                ' Matches only from get_First_Day up to exactly six days later;
                                ' the four-week case below uses the same window.
                                Dim std = s.get_First_Day()
                                If DT_Local >= std AndAlso DT_Local <= std.AddDays(6) Then
                                    Return s
                                End If
                            Case Schedule__Detail.Repeat_Modes.Every_Four_Weeks
                                Dim std = s.get_First_Day()
                                If DT_Local >= std AndAlso DT_Local <= std.AddDays(6) Then
                                    Return s
                                End If
                            ' Any other mode never matches, and the search moves on to the next
                            ' schedule.
                            Case Else
                        End Select
                    End If
                End If
            Next
            Return Nothing 'No schedule found
        End SyncLock
    End Function
    Public Shared Function Schedule(Schedule_ID As Guid) As Schedule__Detail
        Return get_Schedule(Schedule_ID)
    End Function
    Public Shared Function Schedule(locid As Long, MA_ID As Long, DT_Local As Date) As Schedule__Detail
        Return get_Schedule(locid, MA_ID, DT_Local)
    End Function

    ''' <summary>
    ''' Removes the first shift with that id from the given schedule; an unknown schedule or shift
    ''' changes nothing.
    ''' </summary>
    Public Shared Sub delete_Shift(Shift_ID As Guid, Schedule_ID As Guid)
        SyncLock Schedules
            For Each s In Schedules
                If s.Schedule_ID = Schedule_ID Then
                    For Each sh In s.Shifts_List
                        If sh.id = Shift_ID Then
                            s.Shifts_List.Remove(sh)
                            Exit Sub
                        End If
                    Next
                    Exit Sub 'Shift Not found
                End If
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Replaces the shift with the same id or appends it; a replaced shift moves to the end and the
    ''' list is not re-sorted here. If no schedule has the id, the shift is dropped.
    ''' </summary>
    Public Shared Sub update_Shift(x As String, Schedule_ID As Guid)
        SyncLock Schedules
            Dim ns As New Shifts.Shift__Detail
            ns.DeCompile(x)
            For Each s In Schedules
                If s.Schedule_ID = Schedule_ID Then
                    For Each sh In s.Shifts_List
                        If sh.id = ns.id Then
                            s.Shifts_List.Remove(sh)
                            s.Shifts_List.Add(ns)
                            Exit Sub
                        End If
                    Next
                    s.Shifts_List.Add(ns)
                    Exit Sub 'Shift Not found
                End If
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Replace-or-add by Schedule_ID; the new object goes to the end of the list, and shifts loaded
    ''' on the old object are not copied to it.
    ''' </summary>
    Public Shared Sub update_Schedule(x As String)
        SyncLock Schedules
            Dim ns As New Schedule__Detail
            ns.DeCompile(x)
            For Each s In Schedules
                If s.Schedule_ID = ns.Schedule_ID Then
                    Schedules.Remove(s)
                    Schedules.Add(ns)
                    Exit Sub
                End If
            Next
            Schedules.Add(ns)
            Exit Sub 'Not found
        End SyncLock
    End Sub

    ''' <summary>
    ''' Requests the first page of shifts, with Guid.Empty as the resume id, for each schedule that
    ''' has none and no request pending. is_Updating is set before sending, so a repeat call sends
    ''' no second request.
    ''' </summary>
    Friend Shared Sub check_Shift_Tracked(schLst As List(Of Schedule__Detail))
        For Each s In schLst
            If s.Shifts_List.Count = 0 AndAlso Not s.is_Updating Then
                s.is_Updating = True
                Send_Data__Phaseout(WCF_Engine.Headers.Shifts__Get, s.MA_ID, Sections.Location_Settings, My_Page_ID, Nothing, New Long() {s.MA_ID}, New Guid() {s.Schedule_ID, Guid.Empty})
            End If
        Next

    End Sub
    Friend Shared Function is_Shift_Tracked(sch As Schedule__Detail) As Boolean
        Return sch.Shifts_List.Count > 0
    End Function

    ''' <summary>
    ''' Returns False both for an unknown id and for a schedule whose shifts are not loaded.
    ''' </summary>
    Friend Shared Function is_Shift_Tracked(target_UID As Guid) As Boolean
        SyncLock Schedules
            For Each s In Schedules
                If s.Schedule_ID = target_UID Then
                    Return s.Shifts_List.Count > 0
                End If
            Next
            Return False
        End SyncLock
    End Function
End Class

    ''' <summary>
    ''' Splits the text on runs of non-digits and looks for an exact text match of the id; for
    ''' example, "12, 7;30" holds 7 but not 1 or 3.
    ''' </summary>
    Private Shared Function Targets_Location(targets As String, locid As Long) As Boolean
        Return Array.IndexOf(System.Text.RegularExpressions.Regex.Split(targets, "\D+"), locid.ToString) >= 0
    End Function
End Class
End Namespace
