' Keeps the in-memory roster of personnel records and their app statuses, fills it from a local
' cache file and from the server, and answers lookups and filtered lists over it. Sync__Start
' clears the roster and starts Sync__Thread. That thread loads the dp5.dat cache, pulls changed
' records in batches and starts the status sync, then sorts the roster, mirrors it into
' Personnel_OLD_LIST and rewrites the cache. Per_List is shared by the form and the sync threads,
' and PerLock guards it; the query methods copy their matches into new lists under that lock. The
' shared Loaded flags and the PB_ events tell the rest of the program how far the background
' threads have got.
Imports System.IO
Imports System.Threading
Imports WelroTra.PRIRELOR.Loggingx
Imports WelroTra.Per

Namespace PRIRELOR.Personnel
Public Class Mgr
    ''' <summary>
    ''' Personnel_Loaded goes False in Sync__Start and True only at the end of Sync__Thread, so it
    ''' stays False if that thread throws. Personnel_Status_Loaded is set by the status thread once
    ''' its loop ends, either by completing or after five failed tries.
    ''' </summary>
    Friend Shared Personnel_Loaded As Boolean
    Friend Shared Personnel_Status_Loaded As Boolean
    ''' <summary>
    ''' Reset by AL__Sync__Start and set when the access-level thread's loop ends.
    ''' </summary>
    Friend Shared Access_Levels__Loaded As Boolean

    Public Const FILE_TAG As String = "Personnel"
    ''' <summary>
    ''' Order is only by name after Sync__DL__Finished sorts it; Add and sync updates append at the
    ''' end.
    ''' </summary>
    Private Shared Per_List As New List(Of Personnel__Detail) 'Master List Of Personnel
    Private Shared PerLock As New Object 'Master Lock for Thread Safty 
    ''' <summary>
    ''' Single reused instance of the personnel form; Open_Personnel replaces it when it is Nothing
    ''' or disposed.
    ''' </summary>
    Friend Shared Per_Box As frm_Personnel_2 = Nothing

#Region "Events"
    ''' <summary>
    ''' PB_Setup announces a total and PB_Tick a count done, both tagged with an owner string
    ''' (FILE_TAG or "Per Status") so handlers can tell the syncs apart. PB_Finished is raised only
    ''' when a personnel sync wrote the cache.
    ''' </summary>
    Public Delegate Sub PB_TickEventHandler(v As Integer, owner As String)
    Public Shared Event PB_Tick As PB_TickEventHandler
    Public Delegate Sub PB_SetupEventHandler(v As Integer, owner As String)
    Public Shared Event PB_Setup As PB_SetupEventHandler
    Public Delegate Sub PB_FinishedEventHandler()
    Public Shared Event PB_Finished As PB_FinishedEventHandler

    ''' <summary>
    ''' Raised with the matching record after its App_Status changes, from inside SyncLock PerLock,
    ''' so handlers run while the lock is held.
    ''' </summary>
    Public Delegate Sub Status_UpdatedEventHandler(p As Personnel__Detail)
    Public Shared Event Status_Updated As Status_UpdatedEventHandler
#End Region

    ''' <summary>
    ''' Stored as Byte and compared with JobTitle in the list filters. GetJob and GetJob_Num map
    ''' these values to and from display text, and they also know 19 as Salesman, which has no
    ''' member here.
    ''' </summary>
    Public Enum Job_Titles As Byte
        None = 0
        Tech = 20
        Locksmith = 21
        Dispatcher = 10
        Navigator = 11
        Special_Account = 15
        Assistant_Supervisor = 29
        Supervisor = 31
        Dispatch_Manager = 33
        Admin = 99
        Administrator = 100
        Owner = 90
        Field_Manager = 30
        Accounting = 32
    End Enum

    ''' <summary>
    ''' True only when the signed-in user's Emp_ID equals the one fixed value; no other property is
    ''' checked.
    ''' </summary>
    Friend Shared Function Is_Server() As Boolean
        If My_Settings.MeMe.Emp_ID = 201703151855472619 Then
            Return True
        End If
        Return False
    End Function

#Region "Fetch"
    ''' <summary>
    ''' Copies Per_List under the lock so the caller can enumerate the result while sync threads
    ''' keep changing the master list.
    ''' </summary>
    Friend Shared Function Personnel_List() As List(Of Personnel__Detail)
        SyncLock PerLock
            Dim x As New List(Of Personnel__Detail)
            x.AddRange(Per_List)
            Return x
        End SyncLock
    End Function
    Private Shared Function Personnel_List__Fetch(x As List(Of Personnel__Detail)) As List(Of Personnel__Detail)
        Return x
    End Function

    ''' <summary>
    ''' Lanmenix counterpart of Build_List__Operations: it uses the same Ignore_Standard, Location
    ''' and Opt_Operations gates, but keeps only records where isLanmenix is True and ignores job
    ''' title.
    ''' </summary>
    Friend Shared Function Build_List__Lanmenix(ByVal id_string As String, MA As Master_Account.Master_Account__Detail) As List(Of Personnel__Detail)
        Dim Personnel_List As New List(Of Personnel__Detail)

        SyncLock PerLock
            For Each x In Per_List
                If x.Ignore_Standard = True Then Continue For
                If String.IsNullOrEmpty(x.Location) Then Continue For
                If x.Opt_Operations = False Then Continue For
                If Not x.isLanmenix() Then Continue For

                ' Location is matched by id_string between "*" marks, so location 2 does not match
                ' "12*", here and in the overloads below.
                If MA.Loc_List.Contains(x.Master_Location_New) AndAlso ("*" & x.Location).Contains("*" & id_string & "*") Then
                    Personnel_List.Add(x)
                End If
            Next
        End SyncLock

        Return Personnel_List
    End Function
    ''' <summary>
    ''' Unlike Build_List with a title, this also drops Ignore_Standard and Lanmenix records and never
    ''' looks at the Ignore flag.
    ''' </summary>
    Friend Shared Function Build_List__Operations(ByVal title As Integer, ByVal id_string As String, MA As Master_Account.Master_Account__Detail) As List(Of Personnel__Detail)
        Dim Personnel_List As New List(Of Personnel__Detail)

        SyncLock PerLock
            For Each x In Per_List
                If x.Ignore_Standard = True Then Continue For
                If String.IsNullOrEmpty(x.Location) Then Continue For
                If x.Opt_Operations = False Then Continue For
                If MA.Loc_List.Contains(x.Master_Location_New) = False Then Continue For
                ' title is compared as an Integer against JobTitle, so callers pass a Job_Titles
                ' value such as 20 for Tech.
                If x.JobTitle <> title Then Continue For
                If x.isLanmenix() Then Continue For

                If ("*" & x.Location).Contains("*" & id_string & "*") Then
                    Personnel_List.Add(x)
                End If
            Next
        End SyncLock

        Return Personnel_List
    End Function
    ''' <summary>
    ''' The only location filter here is Master_Location_New being in LocList. The flagged Location
    ''' string must be non-empty, but its contents aren't matched.
    ''' </summary>
    Friend Shared Function Build_List__Operations(ByVal LocList As List(Of Long)) As List(Of Personnel__Detail)
        Dim Personnel_List As New List(Of Personnel__Detail)

        SyncLock PerLock
            For Each x In Per_List
                If x.Ignore_Standard = True Then Continue For
                If String.IsNullOrEmpty(x.Location) Then Continue For
                If x.Opt_Operations = False Then Continue For
                If LocList.Contains(x.Master_Location_New) = False Then Continue For
                If x.isLanmenix() Then Continue For

                Personnel_List.Add(x)
            Next
        End SyncLock

        Return Personnel_List
    End Function
    ''' <summary>
    ''' Checks Ignore only when Include_Ignore_Check is set, and never looks at Ignore_Standard or
    ''' isLanmenix.
    ''' </summary>
    Friend Shared Function Build_List(ByVal title As Integer, ByVal id_string As String, MA As Master_Account.Master_Account__Detail, Optional Include_Ignore_Check As Boolean = True) As List(Of Personnel__Detail)
        Dim Personnel_List As New List(Of Personnel__Detail)

        SyncLock PerLock
            For Each x In Per_List
                If x.Opt_Operations = False Then Continue For
                If String.IsNullOrEmpty(x.Location) Then Continue For
                If MA.Loc_List.Contains(x.Master_Location_New) = False Then Continue For
                If x.JobTitle <> title Then Continue For

                ' With the default True, records marked Ignore are dropped; pass False to keep
                ' them.
                If Include_Ignore_Check AndAlso x.Ignore = True Then Continue For

                ' For Location "3*12*" and id_string "12", the test is "*3*12*" containing "*12*",
                ' which matches. id_string "3" also matches, through the leading "*" added in
                ' front of Location.
                If ("*" & x.Location).Contains("*" & id_string & "*") Then
                    Personnel_List.Add(x)
                End If
            Next
        End SyncLock

        Return Personnel_List
    End Function
    ''' <summary>
    ''' Matches on the account's location list only; Opt_Operations and job title play no part.
    ''' </summary>
    Friend Shared Function Build_List(MA As Master_Account.Master_Account__Detail, Optional Include_Ignore_Check As Boolean = True) As List(Of Personnel__Detail)
        Dim Personnel_List As New List(Of Personnel__Detail)

        SyncLock PerLock
            For Each x In Per_List
                If Include_Ignore_Check AndAlso x.Ignore = True Then Continue For
                If String.IsNullOrEmpty(x.Location) Then Continue For
                If MA.Loc_List.Contains(x.Master_Location_New) = False Then Continue For

                Personnel_List.Add(x)
            Next
        End SyncLock

        Return Personnel_List
    End Function
    ''' <summary>
    ''' Matches on the flagged locations string alone, with no account or opt-in filter.
    ''' </summary>
    Friend Shared Function Build_List(ByVal id_string As String, Optional Include_Ignore_Check As Boolean = True) As List(Of Personnel__Detail)
        Dim Personnel_List As New List(Of Personnel__Detail)

        SyncLock PerLock
            For Each x In Per_List
                If Include_Ignore_Check AndAlso x.Ignore = True Then Continue For
                If String.IsNullOrEmpty(x.Location) Then Continue For

                If ("*" & x.Location).Contains("*" & id_string & "*") Then
                    Personnel_List.Add(x)
                End If
            Next
        End SyncLock

        Return Personnel_List
    End Function
    ''' <summary>
    ''' Looks the location up by number and matches its ID_String; an unknown loc_id returns an
    ''' empty list without taking the lock. Empty Location values aren't skipped first, but "*"
    ''' alone can't contain "*id*" for a non-empty ID_String.
    ''' </summary>
    Friend Shared Function Build_List(ByVal loc_id As Long, Optional Include_Ignore_Check As Boolean = True) As List(Of Personnel__Detail)
        Dim Personnel_List As New List(Of Personnel__Detail)
        Dim Loc As Location.Location__Detail = Location.Locations.Get_Location(loc_id)
        If IsNothing(Loc) Then Return Personnel_List

        SyncLock PerLock
            For Each x In Per_List
                If Include_Ignore_Check AndAlso x.Ignore = True Then Continue For

                If ("*" & x.Location).Contains("*" & Loc.ID_String & "*") Then
                    Personnel_List.Add(x)
                End If
            Next
        End SyncLock

        Return Personnel_List
    End Function
    ''' <summary>
    ''' Returns every record, or every record without Ignore set. The Try swallows any exception and
    ''' returns whatever was gathered so far.
    ''' </summary>
    Friend Shared Function Build_List(Optional Include_Ignore_Check As Boolean = True) As List(Of Personnel__Detail)
        Dim Personnel_List As New List(Of Personnel__Detail)


        Try
            SyncLock PerLock
                For Each x In Per_List
                    If Include_Ignore_Check AndAlso x.Ignore = True Then Continue For
                    Personnel_List.Add(x)
                Next
            End SyncLock

        Catch ex As Exception

        End Try

        Return Personnel_List
    End Function

    ''' <summary>
    ''' Reuses one form instance, restoring it from minimized before showing it and bringing it
    ''' forward.
    ''' </summary>
    Friend Shared Sub Open_Personnel()
        If IsNothing(Per_Box) Then
            Per_Box = New frm_Personnel_2
        ElseIf Per_Box.IsDisposed Then
            Per_Box = New frm_Personnel_2
        End If
        If Per_Box.WindowState = FormWindowState.Minimized Then Per_Box.WindowState = FormWindowState.Normal
        Per_Box.Show()
        Per_Box.BringToFront()
    End Sub

    ''' <summary>
    ''' Linear scan returning the first record whose ID equals per_id. A null or empty ID returns
    ''' Nothing without locking, and an exception during the scan is logged and also yields Nothing.
    ''' </summary>
    Friend Shared Function Get_Per(per_id As String) As Personnel__Detail
        If String.IsNullOrEmpty(per_id) Then Return Nothing
        SyncLock PerLock
            Try
                For Each pp In Per_List
                    If pp.ID = per_id Then
                        Return pp
                    End If
                Next
            Catch ex As Exception
                Logger.Record(ex, "Get_Per", FILE_TAG)
            End Try
            Return Nothing
        End SyncLock
    End Function
    ''' <summary>
    ''' Guid.Empty is rejected before locking; any other value is matched against UID in list order.
    ''' </summary>
    Friend Shared Function Get_Per(per_uid As Guid) As Personnel__Detail
        If IsNothing(per_uid) OrElse per_uid = Guid.Empty Then Return Nothing

        SyncLock PerLock
            For Each pp In Per_List
                If pp.UID = per_uid Then
                    Return pp
                End If
            Next
            Return Nothing
        End SyncLock
    End Function
    ''' <summary>
    ''' No guard on zero here; Get_Per__Name checks emp_id = 0 itself before calling.
    ''' </summary>
    Friend Shared Function Get_Per(emp_id As Long) As Personnel__Detail
        SyncLock PerLock
            For Each pp In Per_List
                If pp.Emp_ID = emp_id Then
                    Return pp
                End If
            Next
            Return Nothing
        End SyncLock
    End Function
    ''' <summary>
    ''' Returns the first record whose GPS__Device_ID matches; Fetch_Per__By_Device_ID further down
    ''' does the same search.
    ''' </summary>
    Friend Shared Function get_Per__By_GPS_Device_ID(device_ID As Long) As Personnel__Detail
        SyncLock PerLock
            For Each pp In Per_List
                If pp.GPS__Device_ID = device_ID Then
                    Return pp
                End If
            Next
            Return Nothing
        End SyncLock
    End Function

    ''' <summary>
    ''' An empty string stands for both a missing ID and an unknown record, so callers can't tell
    ''' the two apart from the result.
    ''' </summary>
    Friend Shared Function Get_Per__Name(Per_id As String) As String
        If String.IsNullOrEmpty(Per_id) Then Return ""

        Dim o = Get_Per(Per_id)
        If IsNothing(o) Then Return ""

        Return o.Get_Name
    End Function
    Friend Shared Function Get_Per__Name(emp_id As Long) As String
        If emp_id = 0 Then
            Return ""
        End If

        Dim x = Get_Per(emp_id)
        If IsNothing(x) = True Then Return ""
        Return x.Get_Name
    End Function
    Friend Shared Function Get_Per__Name(emp_uid As Guid) As String
        If emp_uid = Guid.Empty Then Return ""
        Dim x = Get_Per(emp_uid)
        If IsNothing(x) = True Then Return ""
        Return x.Get_Name
    End Function

    ''' <summary>
    ''' Falls back to the ID text when no record matches, so an unknown "T17" comes back as "T17",
    ''' while a null or empty ID gives "".
    ''' </summary>
    Friend Shared Function Get_Per__Name_or_ID(Per_id As String) As String
        If String.IsNullOrEmpty(Per_id) Then Return ""

        Dim o = Get_Per(Per_id)
        If IsNothing(o) Then Return Per_id

        Return o.Get_Name
    End Function

    ''' <summary>
    ''' Removes from both stores: the record leaves Per_List, and the Personnel_OLD_LIST slot with
    ''' that ID is cleared and set up again rather than removed. This keeps the array's length, so
    ''' other slots keep their indexes. Get_Per runs before the lock here, so the lookup and the
    ''' removal are separate locked steps.
    ''' </summary>
    Friend Shared Sub Remove(per_id As String)
        Dim per = Get_Per(per_id)
        If IsNothing(per) = True Then Exit Sub

        SyncLock PerLock
            Per_List.Remove(per)
        End SyncLock

        For i = 0 To Personnel_OLD_LIST.GetUpperBound(0)
            If Personnel_OLD_LIST(i).ID = per_id Then
                Personnel_OLD_LIST(i) = Nothing
                Personnel_OLD_LIST(i).Setup()
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Filters by MA_ID. Opt_In_Ops True also requires Opt_Operations, and a Title above zero
    ''' requires that exact JobTitle, so Title 0 means any title.
    ''' </summary>
    Friend Shared Function get_Personnel(mA_ID As Long, Optional Opt_In_Ops As Boolean = False, Optional Title As Integer = 0) As List(Of Personnel__Detail)
        SyncLock PerLock
            Dim out As New List(Of Personnel__Detail)
            For Each x In Per_List
                If Opt_In_Ops = True AndAlso x.Opt_Operations = False Then Continue For
                If Title > 0 AndAlso x.JobTitle <> Title Then Continue For

                If x.MA_ID = mA_ID Then
                    out.Add(x)
                End If
            Next
            Return out
        End SyncLock
    End Function
    ''' <summary>
    ''' Resolves each location number to its ID_String first, dropping numbers that don't resolve,
    ''' then keeps each record whose flagged locations contain any of them. Exit For adds a record
    ''' once even when it matches several locations, and isScheduleLookup also drops
    ''' Hide_From_Schedule records. Example: Loc_List {4, 9} resolving to "A" and "B", with Location
    ''' "B*A*", adds the person once, on the "A" test.
    ''' </summary>
    Friend Shared Function get_Personnel(Loc_List As List(Of Long), Optional Opt_In_Ops As Boolean = False, Optional Title As Integer = 0, Optional isScheduleLookup As Boolean = False) As List(Of Personnel__Detail)
        SyncLock PerLock
            Dim ID_List As New List(Of String)

            For Each loc As Long In Loc_List
                Dim Loca As WelroTra.PRIRELOR.Location.Location__Detail = WelroTra.PRIRELOR.Location.Locations.Get_Location(loc)
                If IsNothing(Loca) = False Then
                    ID_List.Add(Loca.ID_String)
                End If
            Next


            Dim out As New List(Of Personnel__Detail)
            For Each x In Per_List
                If IsNothing(x.Location) Then Continue For
                If isScheduleLookup AndAlso x.Hide_From_Schedule Then Continue For

                If Opt_In_Ops = True AndAlso x.Opt_Operations = False Then Continue For
                If Title > 0 AndAlso x.JobTitle <> Title Then Continue For

                For Each id In ID_List
                    If ("*" & x.Location).Contains("*" & id & "*") Then
                        out.Add(x)
                        Exit For
                    End If
                Next
            Next
            Return out

        End SyncLock

    End Function

    ''' <summary>
    ''' Same as the string overload, but takes the ID from the record found by Emp_ID before
    ''' removing it.
    ''' </summary>
    Friend Shared Sub Remove(emp_id As Long)
        Dim per = Get_Per(emp_id)
        If IsNothing(per) = True Then Exit Sub

        Dim id = per.ID

        SyncLock PerLock
            Per_List.Remove(per)
        End SyncLock

        For i = 0 To Personnel_OLD_LIST.GetUpperBound(0)
            If Personnel_OLD_LIST(i).ID = id Then
                Personnel_OLD_LIST(i) = Nothing
                Personnel_OLD_LIST(i).Setup()
                Exit Sub
            End If
        Next
    End Sub

    Friend Shared Function Add(data As String) As Personnel__Detail
        Dim x As New Personnel__Detail
        x.Decompile_v5(data)

        SyncLock PerLock
            Per_List.Add(x)
        End SyncLock

        'Old stuff below "temp bridge"
        Dim away As New mod_Per.strucPersonnel
        away.Decompile_v5(x.Compile_v5)
        Dim i = Personnel_OLD_LIST.GetUpperBound(0) + 1
        ReDim Preserve Personnel_OLD_LIST(i)
        Personnel_OLD_LIST(i) = away


        Return x
    End Function
    Friend Shared Sub Report_to_Old(selected_Per As Personnel__Detail)

    End Sub

    ''' <summary>
    ''' For each record with Master_Location 0, copies ID_Num from the first Locs.Location entry
    ''' whose Loc_ID equals Master_Location_New; records with no matching entry keep 0.
    ''' </summary>
    Friend Shared Sub Temp_ID_Fix()
        SyncLock PerLock
            For Each per As Personnel__Detail In Per_List
                If per.Master_Location = 0 Then
                    For Each loc As strucLocation In Locs.Location
                        If loc.Loc_ID = per.Master_Location_New Then
                            per.Master_Location = loc.ID_Num
                            Exit For
                        End If
                    Next

                End If
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' Matches on the vehicle's active GPS ID from get_Vehicle_GPS_Active_ID rather than the
    ''' person's own GPS__Device_ID; the first match in list order wins.
    ''' </summary>
    Friend Shared Function Fetch_Per__By_Veh_Device_ID(device_id As Long) As Personnel__Detail
        SyncLock PerLock
            For Each per As Personnel__Detail In Per_List
                If per.get_Vehicle_GPS_Active_ID = device_id Then
                    Return per
                End If
            Next
        End SyncLock
        Return Nothing
    End Function
    Friend Shared Function Fetch_Per__By_Device_ID(device_id As Long) As Personnel__Detail
        SyncLock PerLock
            For Each x In Per_List
                If x.GPS__Device_ID = device_id Then
                    Return x
                End If
            Next
        End SyncLock
        Return Nothing
    End Function

    Friend Shared Sub Status__Update(data As String)
        SyncLock PerLock
            Dim p As New Per_Status__Detail
            p.DeCompile(data)

            For Each x In Per_List
                If x.ID = p.Per_ID Then
                    x.App_Status.DeCompile(p.Compile)
                    RaiseEvent Status_Updated(x)
                    Exit Sub
                End If
            Next

        End SyncLock
    End Sub

    ''' <summary>
    ''' Parses data once only to learn the ID. A new ID goes through Add, which also feeds
    ''' Personnel_OLD_LIST. A known ID is parsed again into the existing record in place, and
    ''' Personnel_OLD_LIST isn't touched in that case.
    ''' </summary>
    Friend Shared Function Per__Update(data As String) As Personnel__Detail
        Dim x As New Personnel__Detail
        x.Decompile_v5(data.ToString)
        Dim pp = Get_Per(x.ID)

        If IsNothing(pp) Then
            Return Add(data)
        End If

        pp.Decompile_v5(data)
        Return pp
    End Function
    ''' <summary>
    ''' Removes the first record with this ID; Exit Sub right after Remove stops the For Each before
    ''' it steps over the changed list. Unlike Remove, it leaves Personnel_OLD_LIST as it is.
    ''' </summary>
    Friend Shared Sub Per__Delete(Per_ID As String)
        SyncLock PerLock
            For Each x In Per_List
                If x.ID = Per_ID Then
                    Per_List.Remove(x)
                    Exit Sub
                End If
            Next

        End SyncLock
    End Sub
    ''' <summary>
    ''' Marks the record Offline with the current UTC time and raises Status_Updated; an unknown ID
    ''' does nothing.
    ''' </summary>
    Friend Shared Sub Status__Update__Offline(per_id As String)
        SyncLock PerLock
            For Each p In Per_List
                If p.ID = per_id Then
                    p.App_Status.Last_Updated = Now.ToUniversalTime
                    p.App_Status.Status = "Offline"
                    RaiseEvent Status_Updated(p)
                    Exit For
                End If
            Next
        End SyncLock
    End Sub

#End Region

#Region "Change Checking"
    ''' <summary>
    ''' Builds a change summary for logging by comparing an edited record with its original field by
    ''' field, in a fixed order, and appending a Logger.Title_This piece for each difference. Some
    ''' items, such as Access Levels, Flagged Locations and the pictures, log only that they
    ''' changed, not the new value. The result is trimmed, and an empty string means none of the
    ''' compared fields differ.
    ''' </summary>
    Friend Shared Function Get_Changes(ByRef x As Personnel__Detail, ByRef xOrg As Personnel__Detail) As String
        Dim anyChanges As String = ""

        'Basic/ID
        If Not x.Name_First = xOrg.Name_First Then
            anyChanges &= Logger.Title_This("Frist Name", x.Name_First)
        End If
        If Not x.Name_Last = xOrg.Name_Last Then
            anyChanges &= Logger.Title_This("Last Name", x.Name_Last)
        End If
        If Not x.Master_Location_New = xOrg.Master_Location_New Then
            anyChanges &= Logger.Title_This("Location Stored Under", x.Master_Location_New)
        End If

        If Not x.Location_Access = xOrg.Location_Access Then
            anyChanges &= Logger.Title_This("Access Levels")
        End If
        If Not x.Display_Name = xOrg.Display_Name Then
            anyChanges &= Logger.Title_This("Name", x.Display_Name)
        End If
        If Not x.Displayed_ID = xOrg.Displayed_ID Then
            anyChanges &= Logger.Title_This("Display ID", x.Displayed_ID)
        End If
        If Not x.JobTitle = xOrg.JobTitle Then
            anyChanges &= Logger.Title_This("Title", x.JobTitle)
        End If
        If Not x.Location = xOrg.Location Then
            anyChanges &= Logger.Title_This("Flagged Locations")
        End If

        If Not x.Call_Sign = xOrg.Call_Sign Then
            anyChanges &= Logger.Title_This("Handle/Callsign", x.Call_Sign)
        End If
        If Not x.House = xOrg.House Then
            anyChanges &= Logger.Title_This("House", x.House)
        End If
        If Not x.Techs_Color_Int = xOrg.Techs_Color_Int Then
            anyChanges &= Logger.Title_This("Tech's Color")
        End If
        If Not x.Invisible = xOrg.Invisible Then
            anyChanges &= Logger.Title_This("Invisible", x.Invisible)
        End If
        If Not x.InActive = xOrg.InActive Then
            anyChanges &= Logger.Title_This("InActive: Checked", x.InActive)
        End If

        'Contact Info
        If Not x.Dispatch_Center = xOrg.Dispatch_Center Then
            anyChanges &= Logger.Title_This("Dispatch Center", x.Dispatch_Center)
        End If
        If Not x.Contact_Work = xOrg.Contact_Work Then
            anyChanges &= Logger.Title_This("Contact Work", x.Contact_Work)
        End If
        If Not x.Contact_Home = xOrg.Contact_Home Then
            anyChanges &= Logger.Title_This("Contact Home", x.Contact_Home)
        End If
        If Not x.Contact_Per = xOrg.Contact_Per Then
            anyChanges &= Logger.Title_This("Contact Personal", x.Contact_Per)
        End If
        If Not x.Contact_Email = xOrg.Contact_Email Then
            anyChanges &= Logger.Title_This("Contact Email", x.Contact_Email)
        End If

        'Flags
        If Not x.Alert_Updates = xOrg.Alert_Updates Then
            anyChanges &= Logger.Title_This("Signup Updates", x.Alert_Updates)
        End If
        If Not x.Alert_Emergency = xOrg.Alert_Emergency Then
            anyChanges &= Logger.Title_This("Signup Emergency", x.Alert_Emergency)
        End If
        If Not x.Block_CDU = xOrg.Block_CDU Then
            anyChanges &= Logger.Title_This("Block CDU", x.Block_CDU)
        End If
        If Not x.Block_LP = xOrg.Block_LP Then
            anyChanges &= Logger.Title_This("Block Picks", x.Block_LP)
        End If
        If Not x.Block_LS = xOrg.Block_LS Then
            anyChanges &= Logger.Title_This("Block Locksmith", x.Block_LS)
        End If
        If Not x.Block_Msg = xOrg.Block_Msg Then
            anyChanges &= Logger.Title_This("Block Msg", x.Block_Msg)
        End If

        If Not x.GPS__Device_ID = xOrg.GPS__Device_ID Then
            anyChanges &= Logger.Title_This("GPS Device ID", x.GPS__Device_ID)
        End If
        If Not x.GPS__Active = xOrg.GPS__Active Then
            anyChanges &= Logger.Title_This("GPS Active", x.GPS__Active)
        End If

        ' Payroll is compared through its compiled text, so any difference in the serialized form
        ' counts as a change.
        If Not x.Payroll.Compile = xOrg.Payroll.Compile Then
            anyChanges &= Logger.Title_This("Payroll")
        End If

        'Other Keys
        For i = 1 To 4
            ' OutBound and OutBound_Used are read at indexes 1 through 4 and logged as Email 1 to
            ' Email 4.
            If Not x.OutBound(i) = xOrg.OutBound(i) Then
                anyChanges &= Logger.Title_This("Email " & i.ToString & " Address", x.OutBound(i))
            End If
            If Not x.OutBound_Used(i) = xOrg.OutBound_Used(i) Then
                anyChanges &= Logger.Title_This("Email " & i.ToString & " Active", x.OutBound_Used(i))
            End If
        Next
        If Not x.URL_Veh = xOrg.URL_Veh Then
            anyChanges &= Logger.Title_This("Vehicle Picture")
        End If
        If Not x.URL_Tech = xOrg.URL_Tech Then
            anyChanges &= Logger.Title_This("Tech Picture")
        End If
        If Not x.Mobile_Settings = xOrg.Mobile_Settings Then
            anyChanges &= Logger.Title_This("Mobile App Settings")
        End If
        If Not x.Trace_Logs = xOrg.Trace_Logs Then
            anyChanges &= Logger.Title_This("Debug Mode")
        End If

        'Access and Such
        If Not x.Opt_Operations = xOrg.Opt_Operations Then
            anyChanges &= Logger.Title_This("Opt in Operations", x.Opt_Operations)
        End If
        If Not x.Opt_AccReports = xOrg.Opt_AccReports Then
            anyChanges &= Logger.Title_This("Opt in Accounting/Reports", x.Opt_AccReports)
        End If
        ' Only the Location_Override access bit is compared, so changes to other bits in
        ' Access_Levels add nothing to the summary. The entry says Gained when the edited record
        ' has that bit.
        If Not mod_Per.Check_Access(x.Access_Levels, mod_Per.Access_Levels.Location_Override) = mod_Per.Check_Access(xOrg.Access_Levels, mod_Per.Access_Levels.Location_Override) Then
            anyChanges &= Logger.Title_This("Access to Loc Overrides", IIf(mod_Per.Check_Access(x.Access_Levels, mod_Per.Access_Levels.Location_Override), "Gained", "Lost"))
        End If
        If Not x.Payroll_Settings = xOrg.Payroll_Settings Then
            anyChanges &= Logger.Title_This("Payroll Pro Settings")
        End If
        If Not x.LANMENIX_ID = xOrg.LANMENIX_ID Then
            anyChanges &= Logger.Title_This("Lanmenix ID")
        End If
        If Not x.LANMENIX_Fraction_NEVERSEND = xOrg.LANMENIX_Fraction_NEVERSEND Then
            anyChanges &= Logger.Title_This("Lanmenix Fraction")
        End If
        If Not x.LANMENIX_Fee = xOrg.LANMENIX_Fee Then
            anyChanges &= Logger.Title_This("Lanmenix Fee")
        End If

        If Not x.Hide_From_Schedule = xOrg.Hide_From_Schedule Then
            anyChanges &= Logger.Title_This("Hide from Schedules", x.Hide_From_Schedule)
        End If


        Return anyChanges.Trim
    End Function
#End Region

#Region "Syncing"
    ''' <summary>
    ''' Stores the user's Location string in me0.dat under Paths.User and returns True only when the
    ''' stored text already equals the current one after trimming. The first run, a changed value
    ''' and any exception all return False, and the first two also rewrite the file with the current
    ''' value.
    ''' </summary>
    Friend Shared Function Sync__My_Flag_Check() As Boolean
        Try
            Dim sFile As String = Paths.User & "me0.dat"

            If File.Exists(sFile) = False Then
                File.WriteAllText(sFile, My_Settings.MeMe.Location)
                Return False
            End If

            Dim sRead = File.ReadAllText(sFile).Trim

            If sRead = My_Settings.MeMe.Location.Trim Then
                Return True
            End If

            Try
                File.Delete(sFile)
            Catch ex As Exception

            End Try
            File.WriteAllText(sFile, My_Settings.MeMe.Location)
            Return False
        Catch ex As Exception
            Logger.Record(ex, "Sync__My_Flag_Check", FILE_TAG)
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Resets both loaded flags and empties Per_List before the background thread starts, so
    ''' lookups find nothing until cache and server data come in. ReSync and Ignore_Load travel to
    ''' the thread in a Sync_Header.
    ''' </summary>
    Friend Shared Sub Sync__Start(ReSync As Boolean, Ignore_Load As Boolean)
        Personnel_Loaded = False
        Personnel_Status_Loaded = False

        SyncLock PerLock
            Per_List.Clear()
        End SyncLock

        Dim t As New Thread(AddressOf Sync__Thread)
        t.Start(New Sync.Sync_Header(ReSync, Ignore_Load))
    End Sub
    Private Shared Sub Sync__Thread(h As Sync.Sync_Header)
        Try
            'Sync Skill Sets and Groups
            Personnel.SkillSets.Mgr_Skill_Sets.Sync__Check_Skill_Sets(h)
            Personnel.SkillSets.Mgr_Skill_Sets.Sync__Check_Skill_Groups(h)

            ' dp5.dat is the cache: a first line with the last sync stamp, then one compiled
            ' record per line.
            Dim sFile As String = Paths.User & "dp5.dat"
            ' Without a cache, or when Ignore_Load is set, the request starts from 1 January 1980,
            ' asking for everything changed since then.
            Dim sLast As String = Date_TS.get_SDT(New DateTime(1980, 1, 1))

            If Not h.Ignore_Load Then
                'Load Data
                If File.Exists(sFile) Then
                    ' The loaded stamp replaces the default even when it is "", which
                    ' Sync__Load_Data returns for a stamp before 1950.
                    sLast = Sync__Load_Data(sFile)
                End If
            End If

            Dim sReceive As String = ""
            Dim sSend As String = sLast
            ' TRUE goes out only with the first request. After each batch that doesn't end the
            ' loop it becomes FALSE, and sSend carries the newest response stamp.
            Dim sResend As String = "TRUE"
            Dim iTries As Integer = 0
            Dim Changes_Made As Boolean = False
            Dim Last_Good_Date As DateTime = Date_TS.set_SDT(sSend)

            'Send request to server
            Do
                ' Each empty reply counts as a try, with a one-second pause, and the fifth empty
                ' reply ends the loop. A shutdown exits the thread outright, so Personnel_Loaded
                ' stays False and nothing is saved.
                If WCF_Engine.Shut_Down = True Then Exit Sub

                sReceive = WCF_Engine.Send_Data__Direct__PHASOUT(101, sSend & "*" & sResend, My_Settings.MeMe.ID, 0, 0, 0, 0, WCF_Engine.Sections.Personnel)

                If String.IsNullOrEmpty(sReceive) Then
                    iTries += 1

                    If iTries > 4 Then
                        Logger.Record("Failed to sync personnel after 4 attempts", "Personnel Sync", Mgr.FILE_TAG, True)
                        ' With Changes_Made reset, the cache isn't rewritten after a failed batch
                        ' loop unless the 108 request below brings records.
                        Changes_Made = False
                        Exit Do
                    Else
                        Thread.Sleep(1000)
                    End If

                Else
                    If Sync__Thread__Process(sReceive, sSend, Changes_Made, Last_Good_Date) = True Then Exit Do

                    sResend = "FALSE"
                End If
            Loop

            ' A second request, 108, goes out with the stamp the thread started from, and its
            ' records merge into Per_List the same way. If its response stamp is later than the
            ' newest stamp from the batch loop, that stamp is the one saved to the cache.
            sReceive = WCF_Engine.Send_Data__Direct__PHASOUT(108, sLast, My_Settings.MeMe.ID, 0, 0, 0, 0, WCF_Engine.Sections.Personnel)
            If String.IsNullOrEmpty(sReceive) = False Then
                Dim rDate As DateTime = Date_TS.set_SDT(sLast)
                Sync__Thread__Process(sReceive, sLast, Changes_Made, rDate)

                If rDate > Last_Good_Date Then
                    sSend = sLast
                End If
            End If


            'Sync Statuses after it is done
            Status__Sync__Start()

            'Finalize
            Sync__DL__Finished(sFile, Paths.User, sSend, Changes_Made)


            ' Placeholder record for Lanmenix, added after the cache was written, so it is never
            ' saved to disk, and after sorting, so it sits at the end. The fixed UID keeps it the
            ' same across runs, and Opt_Operations False keeps it out of every list that requires
            ' that flag.
            Dim xx = Get_Per("Lanmenix")
            ' Skipped when a record with ID "Lanmenix" is already in the list, for example one the
            ' server sent.
            If IsNothing(xx) Then
                xx = New Personnel__Detail
                xx.ID = "Lanmenix"
                xx.Displayed_ID = "Lanmenix"
                xx.UID = sGuid("f278b6c1-1951-48dc-926c-c3a6ac1eb3e3")
                xx.JobTitle = Job_Titles.Tech
                xx.Name_First = "Lanmenix"
                xx.Opt_AccReports = True
                xx.Opt_Operations = False
                SyncLock PerLock
                    Per_List.Add(xx)
                End SyncLock

            End If


            ' Reached only when no exception occurred. The status sync was started on its own
            ' thread before the cache write, so Personnel_Loaded can be True before
            ' Personnel_Status_Loaded.
            Personnel_Loaded = True

        Catch ex As Exception
            Logger.Record(ex, "Sync Thread", FILE_TAG, False)
        End Try
    End Sub

    ''' <summary>
    ''' Reads three header fields, each ended by "*" (iStored, a total and the response stamp), and
    ''' treats the rest of data as records. It returns True when the caller should stop: on an empty
    ''' record section, when fewer records than iStored arrived, or on an exception. Example:
    ''' iStored 500 with 500 records returns False, and the caller asks again from the new stamp;
    ''' 120 records returns True.
    ''' </summary>
    Private Shared Function Sync__Thread__Process(data As String, ByRef sNext As String, ByRef Changes_Made As Boolean, ByRef Last_Good_Date As DateTime) As Boolean
        Try
            Dim iStored As Integer = sInt(Cut(data, "*"))
            Dim iTotal As Long = CLng(Cut(data, "*"))
            Dim sResponse As String = Cut(data, "*")

            Dim res_date = Date_TS.set_SDT(sResponse)
            ' The cursor only moves forward; an older response stamp leaves sNext and
            ' Last_Good_Date as they were.
            If res_date >= Last_Good_Date Then
                Last_Good_Date = res_date
                sNext = sResponse
            End If

            ' Only a positive total starts a progress count; later batches that send 0 keep the
            ' earlier setup.
            If iTotal > 0 Then

                'run total count
                RaiseEvent PB_Setup(CInt(iTotal), FILE_TAG)

            End If

            'decompile data
            If String.IsNullOrEmpty(data) Then
                RaiseEvent PB_Tick(0, FILE_TAG)

                Return True
            End If

            ' Set before any record is parsed, so even a batch made up only of deletions marks the
            ' roster as changed and leads to a cache rewrite.
            Changes_Made = True

            Dim x As Integer = 0
            SyncLock PerLock
            Do Until String.IsNullOrEmpty(data)
                Dim a As New Personnel__Detail
                a.Decompile_v5(data)

                ' Deleted or Archived records remove the existing entry with that ID and are not
                ' added back.
                If a.Status = Sync.Sync_Status.Deleted Or a.Status = Sync.Sync_Status.Archived Then
                    For Each aa In Per_List
                        If aa.ID = a.ID Then
                            Per_List.Remove(aa)
                            Exit For
                        End If
                    Next
                    x += 1
                    Continue Do
                End If

                ' Any other record replaces the entry with the same ID by removal and append, so
                ' updated records move to the end until Sync__DL__Finished sorts the list. Exit
                ' For right after each Remove keeps the For Each from going on over the changed
                ' list.
                For Each aa In Per_List
                    If aa.ID = a.ID Then
                        Per_List.Remove(aa)
                        Exit For
                    End If
                Next
                Per_List.Add(a)

                x += 1
            Loop
            End SyncLock

            ' Reports how many records this batch held.
            RaiseEvent PB_Tick(x, FILE_TAG)

            If x < iStored Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Logger.Record(ex, "Sync  Thread  Process", FILE_TAG, False)
            'New setup so doubt an error in process isused any further
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Sorts Per_List by Get_Name and rebuilds Personnel_OLD_LIST from it. The cache is rewritten,
    ''' and PB_Finished raised, only when Changes_Made is set and the list is not empty.
    ''' </summary>
    Private Shared Sub Sync__DL__Finished(sFile As String, sFolder As String, sLast As String, Changes_Made As Boolean)

        SyncLock PerLock
            Per_List.Sort(Function(x, y) x.Get_Name.CompareTo(y.Get_Name))
        End SyncLock

        'Copy to OLD list
        Try
            ' The array gets Count + 1 slots: slot 0 is a blank set-up entry and records go from
            ' slot 1, so 3 personnel give slots 0 to 3. Each copy also carries Master_Location_New
            ' and Master_Location, set after the Compile_v5 round trip.
            ReDim Personnel_OLD_LIST(Per_List.Count)
            Dim xOld As New mod_Per.strucPersonnel
            xOld.Setup()
            Personnel_OLD_LIST(0) = xOld

            Dim ii As Integer = 1
            For Each x In Per_List
                xOld = Nothing
                xOld.Setup()
                xOld.Decompile_v5(x.Compile_v5)
                xOld.Master_Location_New = x.Master_Location_New
                xOld.Master_Loc__PHASEOUT = x.Master_Location
                Personnel_OLD_LIST(ii) = xOld
                ii += 1
            Next
        Catch ex As Exception
            Logger.Record(ex, "Sync DL  Finished-Old Shit", FILE_TAG)
        End Try

        ' With no changes the existing cache file is left in place and PB_Finished isn't raised.
        If Changes_Made = False Then
            Logger.Record("Personnel Up to date - No Changes: " & Per_List.Count.ToString, "Personnel Sync", FILE_TAG)
            Exit Sub
        End If

        If Per_List.Count = 0 Then
            Logger.Record("Personnel Sync Fail, no records", "Personnel Sync", FILE_TAG)
            Exit Sub
        End If

        'Remove the old file
        Try
            ' The old file is deleted first, and the thread pauses about two seconds with DoEvents
            ' on both sides before the new file is written. A failed delete is ignored; the
            ' StreamWriter then overwrites the file.
            If File.Exists(sFile) = True Then File.Delete(sFile)
        Catch ex As Exception

        End Try
        DoEvents()
        Thread.Sleep(2000)
        DoEvents()

        'Save
        Try
            If Directory.Exists(sFolder) = False Then
                Directory.CreateDirectory(sFolder)
            End If

            Using sWrite = New StreamWriter(sFile)
                ' The header line is the stamp followed by "*", which Sync__Load_Data cuts from
                ' the first line; each record then goes on its own line as Compile_v5 output.
                sWrite.WriteLine(sLast & "*")

                For Each b In Per_List
                    sWrite.WriteLine(b.Compile_v5)

                Next
                sWrite.Close()
            End Using

        Catch ex As Exception
            Logger.Record(ex.Message, "Personnel Sync", FILE_TAG)
        End Try


        Logger.Record("Personnel Sync Completed: " & Per_List.Count.ToString, "Personnel Sync", FILE_TAG)

        RaiseEvent PB_Finished()


    End Sub
    ''' <summary>
    ''' Reads the cache written by Sync__DL__Finished and returns the stamp from its first line. A
    ''' stamp whose year is before 1950 returns "" and loads no records. Otherwise each line is
    ''' appended to whatever data still holds, and records are parsed while data contains the marker
    ''' text the inner loop checks for, so text left over from one line joins the next.
    ''' </summary>
    Private Shared Function Sync__Load_Data(sFile As String) As String
        Dim sReturn As String = ""

        Try
            'Load Basic
            Using sRead = New StreamReader(sFile)
                Dim data As String = sRead.ReadLine
                sReturn = Cut(data, "*")

                Dim Last_Good_Date = Date_TS.set_SDT(sReturn)
                If Last_Good_Date.Year < 1950 Then
                    Return ""
                End If

                Do Until sRead.EndOfStream
                    'Records
                    data &= sRead.ReadLine

                    'Employees
                    Do While data.Contains("C_w,@")
                        Dim asset As New Personnel__Detail
                        asset.Decompile_v5(data)

                        SyncLock PerLock
                            Per_List.Add(asset)
                        End SyncLock
                    Loop
                Loop

                sRead.Close()
            End Using

        Catch ex As Exception
            Logger.Record(ex, "Sync__Load_Data", FILE_TAG)
        End Try


        Return sReturn
    End Function

    ''' <summary>
    ''' Starts the status download on its own thread and returns at once.
    ''' </summary>
    Friend Shared Sub Status__Sync__Start()
        Dim t As New Thread(AddressOf Status__Sync__Thread)
        t.Start()
    End Sub
    ''' <summary>
    ''' Follows the personnel sync's retry pattern with request 102 and an empty starting stamp:
    ''' five empty replies or a final batch end the loop. Personnel_Status_Loaded is set afterwards
    ''' unless the engine is shutting down.
    ''' </summary>
    Private Shared Sub Status__Sync__Thread()
        Dim sSend As String = ""
        Dim sResend As String = "TRUE"
        Dim sReceive As String = ""
        Dim iTries As Integer = 0

        Do
            If WCF_Engine.Shut_Down = True Then Exit Sub

            sReceive = WCF_Engine.Send_Data__Direct__PHASOUT(102, sSend & "*" & sResend, My_Settings.MeMe.ID, 0, 0, 0, 0, WCF_Engine.Sections.Personnel)

            If String.IsNullOrEmpty(sReceive) Then
                iTries += 1

                If iTries > 4 Then
                    Logger.Record("Failed to sync personnel status after 4 attempts", "Personnel Status Sync", Mgr.FILE_TAG, True)
                    Exit Do
                Else
                    Thread.Sleep(1000)
                End If
            Else
                If Status__Sync__Thread__Process(sReceive, sSend) = True Then Exit Do

                sResend = "FALSE"
            End If
        Loop

        Personnel_Status_Loaded = True

    End Sub
    ''' <summary>
    ''' Uses the same header fields as Sync__Thread__Process, but sNext always takes the response
    ''' stamp. Each status replaces the matching record's App_Status object outright, and statuses
    ''' for IDs not in Per_List are dropped but still counted. Progress is reported as 1 of 1 per
    ''' batch.
    ''' </summary>
    Private Shared Function Status__Sync__Thread__Process(data As String, ByRef sNext As String) As Boolean
        Dim iStored As Integer = sInt(Cut(data, "*"))
        Dim iTotal As Long = CLng(Cut(data, "*"))
        sNext = Cut(data, "*")

        'run total count
        RaiseEvent PB_Setup(1, "Per Status")

        'decompile data
        If String.IsNullOrEmpty(data) Then
            Return True
        End If

        Dim x As Integer = 0
        Do Until String.IsNullOrEmpty(data)
            Dim p As New Per_Status__Detail
            p.DeCompile(data)

            Dim per = Get_Per(p.Per_ID)

            If IsNothing(per) = False Then
                per.App_Status = p
            End If

            x += 1
        Loop

        RaiseEvent PB_Tick(1, "Per Status")

        If x < iStored Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Status snapshot for one person, carried as text with its fields joined by key_mid and closed
    ''' by key_end.
    ''' </summary>
    Public Class Per_Status__Detail
        Public Per_ID As String
        Public Status As String
        Public Last_Updated As DateTime
        Public App_Version As String
        Public Comment As String
        Public Vehicle_ID As Long
        Public Is_Driver As Boolean
        Public in_Vehicle As Vehicles.Vehicle_Details = Nothing

        Private Const key_mid = "gwsr"
        Private Const key_end = "q}gjc"

        Public Function Compile() As String
            Dim s As String = ""
            s &= Per_ID & key_mid
            s &= Status & key_mid
            s &= get_SDT(Last_Updated) & key_mid
            s &= App_Version & key_mid
            s &= Comment & key_mid
            s &= Vehicle_ID & key_mid
            s &= Is_Driver & key_mid


            Return s & key_end
        End Function
        ''' <summary>
        ''' Takes one block up to key_end from sBlock and splits it by key_mid. Callers that loop
        ''' until their string is empty rely on sBlock, passed ByRef, moving past each block.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim s As String = Cut(sBlock, key_end)
            Per_ID = Cut(s, key_mid)
            Status = Cut(s, key_mid)
            Last_Updated = set_SDT(Cut(s, key_mid))
            App_Version = Cut(s, key_mid)
            Comment = Cut(s, key_mid)
            Vehicle_ID = CLng(Cut(s, key_mid))
            Is_Driver = CBool(Cut(s, key_mid))
        End Sub

        Public Function App_Ver() As String
            Return Peek(App_Version, "*")
        End Function


    End Class

    ''' <summary>
    ''' Clears Access_Levels__Loaded and starts the access-level download on its own thread.
    ''' </summary>
    Friend Shared Sub AL__Sync__Start()
        Access_Levels__Loaded = False


        Dim t As New Thread(AddressOf AL__Sync__Thread)
        t.Start()
    End Sub
    ''' <summary>
    ''' Request 7200 goes to the Location_Settings section; the loop, retry count and stop rule
    ''' match the status sync.
    ''' </summary>
    Private Shared Sub AL__Sync__Thread()
        Dim sSend As String = ""
        Dim sResend As String = "TRUE"
        Dim sReceive As String = ""
        Dim iTries As Integer = 0

        Do
            If WCF_Engine.Shut_Down = True Then Exit Sub

            sReceive = WCF_Engine.Send_Data__Direct__PHASOUT(7200, sSend & "*" & sResend, My_Settings.MeMe.ID, 0, 0, 0, 0, WCF_Engine.Sections.Location_Settings)

            If String.IsNullOrEmpty(sReceive) Then
                iTries += 1

                If iTries > 4 Then
                    Logger.Record("Failed to sync personnel access levels after 4 attempts", "Personnel Access Levels Sync", Mgr.FILE_TAG, True)
                    Exit Do
                Else
                    Thread.Sleep(1000)
                End If
            Else
                If AL__Sync__Thread__Process(sReceive, sSend) = True Then Exit Do

                sResend = "FALSE"
            End If
        Loop

        Access_Levels__Loaded = True

    End Sub
    ''' <summary>
    ''' When iTotal is 0, the batch is appended after the last slot of Access_Lvls. Otherwise the
    ''' array is reset to one blank slot 0 and records start at index 1. Example: a batch with
    ''' iTotal 3 and three records leaves slots 0 to 3, and a following batch with iTotal 0 and two
    ''' records extends it to slot 5.
    ''' </summary>
    Private Shared Function AL__Sync__Thread__Process(data As String, ByRef sNext As String) As Boolean
        Dim iStored As Integer = sInt(Cut(data, "*"))
        Dim iTotal As Long = CLng(Cut(data, "*"))
        sNext = Cut(data, "*")

        'decompile data
        If String.IsNullOrEmpty(data) Then
            Return True
        End If

        Dim x As Integer
        If iTotal = 0 Then
            x = Access_Lvls.GetUpperBound(0)
        Else
            x = 0
            ReDim Access_Lvls(0)
            Access_Lvls(0) = New Access.oldAccess_Levels__Detail
        End If

        '------------------------------------------------------------------------------

        Dim i As Access.oldAccess_Levels__Detail
        Do Until String.IsNullOrEmpty(data)
            'decompile data
            i = New Access.oldAccess_Levels__Detail
            i.Decompile_v5(data)

            x += 1
            ' ReDim Preserve grows the array by one slot per record, keeping earlier entries.
            ReDim Preserve Access_Lvls(x)
            Access_Lvls(x) = i
        Loop

        '------------------------------------------------------------------------------

        If x < iStored Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region

#Region "Tools"

    ''' <summary>
    ''' Maps a job number to display text. Numbers not listed, including None (0), return "", and 19
    ''' comes back as Salesman though Job_Titles has no such member.
    ''' </summary>
    Public Shared Function GetJob(JobNum As Integer) As String
        Select Case JobNum
            Case 19 : Return "Salesman"
            Case JOB_TitleS.Tech : Return "Tech"
            Case JOB_TitleS.Locksmith : Return "Locksmith"
            Case JOB_TitleS.Dispatcher : Return "Dispatcher"
            Case JOB_TitleS.Navigator : Return "Navigator"
            Case JOB_TitleS.Special_Account : Return "Special Account"

            Case JOB_TitleS.Assistant_Supervisor : Return "Assitant Supervisor"
            Case JOB_TitleS.Supervisor : Return "Supervisor"
            Case JOB_TitleS.Dispatch_Manager : Return "Dispatch Manager"

            Case JOB_TitleS.Admin : Return "Admin"
            Case JOB_TitleS.Administrator : Return "Administrator"
            Case JOB_TitleS.Owner : Return "Owner"
            Case JOB_TitleS.Field_Manager : Return "Field Manager"
            Case JOB_TitleS.Accounting : Return "Accounting"

            Case Else : Return ""
        End Select
    End Function
    ''' <summary>
    ''' Inverse of GetJob for the same texts, matched exactly; any other text returns 0, the value
    ''' of None.
    ''' </summary>
    Public Shared Function GetJob_Num(Job As String) As Byte
        Select Case Job
            Case "Salesman" : Return 19
            Case "Tech" : Return 20
            Case "Locksmith" : Return 21
            Case "Dispatcher" : Return 10
            Case "Navigator" : Return 11
            Case "Special Account" : Return 15


            Case "Supervisor" : Return 31
            Case "Dispatch Manager" : Return 33

            Case "Administrator" : Return 100
            Case "Admin" : Return 99
            Case "Owner" : Return 90
            Case "Field Manager" : Return 30
            Case "Accounting" : Return 32
            Case "Assitant Supervisor" : Return 29

            Case Else : Return 0
        End Select
    End Function

#End Region

End Class
End Namespace
