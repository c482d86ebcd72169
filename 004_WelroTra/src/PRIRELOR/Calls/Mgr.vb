Imports WelroTra.PRIRELOR.Loggingx

Namespace PRIRELOR.Calls
    ''' <summary>
    ''' The call manager: holds the active calls, the board that shows them (Call_Board) and the
    ''' board's location filters, and applies the Syncer's call changes to both. Its action codes
    ''' are the call event log's own (Mgr.Tech_Actions is Event_Log.Tech_Actions).
    ''' </summary>
    Public Class Mgr
        Inherits Event_Log

        Private Const FILE_TAG As String = "Calls.Mgr"

        Public Shared Call_Board As frm_CallList_v6
        Public Shared Calls_Loaded As Boolean = False

        Public Shared Call_List__All_Locations As Boolean = True
        Public Shared Call_List__Location_Filter As New List(Of Long)
        Public Shared Access_Call_View_Filter As New List(Of Long)
        Public Shared Access_Call_View_Filter__Setup As Boolean = False

        Private Shared ReadOnly Active_List As New List(Of Call__Detail)
        ''' <summary>Cleaned phone numbers of the calls that have left the board this session.</summary>
        Private Shared ReadOnly Old_Numbers As New List(Of String)

        Public Shared ReadOnly Tag__Public_Call As New Tag__Detail(1, "Public Call", Tag__Detail.TagTypes.Permanent)
        Public Shared ReadOnly Tag__Account_Call As New Tag__Detail(2, "Account Call", Tag__Detail.TagTypes.Permanent)
        Public Shared ReadOnly Tag__Public_Account_Call As New Tag__Detail(3, "Public Account Call", Tag__Detail.TagTypes.Permanent)
        Public Shared ReadOnly Tag__Quoted As New Tag__Detail(4, "Quoted", Tag__Detail.TagTypes.Anyone__Can_Remove)
        Public Shared ReadOnly Tag__PrePaid As New Tag__Detail(5, "PrePaid", Tag__Detail.TagTypes.Accounting__Can_Remove)
        Public Shared ReadOnly Tag__Digital As New Tag__Detail(6, "Digital", Tag__Detail.TagTypes.Permanent)

        ''' <summary>One setting handed to a call screen when it opens (Header 500: shopper success).</summary>
        Public Class Call__Settings
            Public Header As Integer
            Public Data As String
        End Class

        ''' <summary>The board's colours; frm_Settings_v3 changes General_BK.</summary>
        Public Class Colors
            Public Shared General_BK As Color = Color.LightBlue
            Public Shared General_BK_OLD As Color = Color.FromArgb(200, 225, 240)
            Public Shared General_LS_BK As Color = Color.FromArgb(255, 224, 192)
            Public Shared Marked_Job As Color = Color.Khaki
            Public Shared Shopper As Color = Color.Plum
            Public Shared Scheduled As Color = Color.LightGoldenrodYellow
            Public Shared Scheduled__UnAssigned As Color = Color.Orange
            Public Shared Cancelled_Bk As Color = Color.LightCoral
            Public Shared Call_Req As Color = Color.LightSalmon
            Public Shared No_Tech_Assigned As Color = Color.Yellow
            Public Shared EDU_Fore As Color = Color.DarkGreen
            Public Shared Highlighted As Color = Color.SkyBlue
        End Class

        ''' <summary>
        ''' The scheduled calls: the board's timeline (uc_Schedule in the lower panel, or popped out
        ''' into frm_CallList__Schedule) and the list it shows.
        ''' </summary>
        Public Class Scheduled
            Public Shared Scheduled__List As New List(Of Scheduled__Detail)
            Private Shared Sch_Control As uc_Schedule
            Private Shared Floater As frm_CallList__Schedule

            Friend Shared Sub Setup(ctrl As uc_Schedule)
                Sch_Control = ctrl
                Reset_List()
            End Sub
            ''' <summary>Rebuilds the list for the board's location filter and shows it.</summary>
            Friend Shared Sub Reset_List()
                If Call_List__All_Locations Then
                    Dim all As New List(Of Long)
                    For Each c In Active_Call__List()
                        If Not all.Contains(c.Loc_ID) Then all.Add(c.Loc_ID)
                    Next
                    Scheduled__List = Get_Scheduled_list(all)
                Else
                    Scheduled__List = Get_Scheduled_list(Call_List__Location_Filter)
                End If
                If Not IsNothing(Sch_Control) AndAlso Not Sch_Control.IsDisposed Then On_UI(Sub() Sch_Control.Refresh_List())
            End Sub
            Friend Shared Sub Refresh_List()
                Reset_List()
            End Sub
            Friend Shared Sub Open_Floater()
                If IsNothing(Sch_Control) Then Exit Sub
                If IsNothing(Floater) OrElse Floater.IsDisposed Then Floater = New frm_CallList__Schedule(Sch_Control)
                ' A floater shown before took the timeline back to the board when it was hidden.
                Floater.Controls.Add(Sch_Control)
                Floater.Show()
                Floater.BringToFront()
            End Sub
            ''' <summary>Hides the floater and gives the timeline back to the board's lower panel.</summary>
            Friend Shared Sub Close_Floater()
                If IsNothing(Floater) OrElse Floater.IsDisposed Then Exit Sub
                Floater.Hide()
                If Not IsNothing(Call_Board) AndAlso Not IsNothing(Sch_Control) Then
                    Call_Board.scMain.Panel2.Controls.Add(Sch_Control)
                    Sch_Control.Dock = DockStyle.Fill
                End If
            End Sub
            Friend Shared Sub Cleanup()
                If Not IsNothing(Floater) AndAlso Not Floater.IsDisposed Then Floater.Close()
                Floater = Nothing
            End Sub
        End Class

#Region "Boot"
        ''' <summary>
        ''' Loads every active call (Commands.Get_Call_List, paged as the other boot loads:
        ''' "pageSize*total*SDT*" then Compile_5 records; the request carries "TRUE" on the first
        ''' page and the count already received). Five empty replies end the load.
        ''' </summary>
        Friend Shared Sub Sync__Start()
            Calls_Loaded = False
            ' On a resync the board's rows of the calls held so far go with them.
            Dim old = Active_Call__List()
            SyncLock Active_List
                Active_List.Clear()
            End SyncLock
            On_Board(Sub()
                         For Each c In old
                             Call_Board.Refresh_List__Remove(c, True)
                         Next
                     End Sub)
            Dim T As New Threading.Thread(AddressOf Sync__Thread)
            T.Start()
        End Sub
        Private Shared Sub Sync__Thread()
            Dim sSent As String = "TRUE"
            Dim iFails As Integer = 0
            Dim Received As Long = 0
            Try
                Do
                    If WCF_Engine.Shut_Down Then Exit Sub
                    Dim data As String = WCF_Engine.Send_Data__Direct(WCF_Engine.Commands.Get_Call_List, 0, WCF_Engine.Sections.Active_Jobs, {sSent}, {Received}, Nothing)
                    If String.IsNullOrEmpty(data) Then
                        iFails += 1
                        If iFails > 4 Then
                            Logger.Record("Failed to load the call list after 5 attempts", "Calls Sync", FILE_TAG, True, "")
                            Exit Do
                        End If
                        Threading.Thread.Sleep(1000)
                        Continue Do
                    End If
                    Dim Count As Integer = sInt(Cut(data, "*"))
                    Cut(data, "*")
                    Cut(data, "*")
                    Dim cCount As Integer = 0
                    Do Until String.IsNullOrEmpty(data)
                        Dim c As New Call__Detail
                        c.DeCompile_5(data)
                        Add_Or_Replace(c)
                        cCount += 1
                    Loop
                    Received += cCount
                    sSent = "FALSE"
                    If cCount < Count Or cCount = 0 Then Exit Do
                Loop
            Catch ex As Exception
                Logger.Record(ex, "Sync__Thread", FILE_TAG, True)
            End Try
            Calls_Loaded = True
            Dim lst = Active_Call__List()
            On_Board(Sub()
                         For Each c In lst
                             Call_Board.Refresh_List__Insert(c)
                         Next
                     End Sub)
        End Sub
        ''' <summary>
        ''' After the boot sync: locations and personnel are loaded now, so each call's location
        ''' names, colours and tech names are filled in.
        ''' </summary>
        Friend Shared Sub Fix_Calls()
            For Each c In Active_Call__List()
                c.Fill_In_Gaps()
                c.Decompile__Assigned_Techs()
            Next
        End Sub
        ''' <summary>
        ''' Run by the board's Load after Core.Setup: the last messages that DeCompile_5 skips
        ''' while loading are read now, and the stages are looked up.
        ''' </summary>
        Friend Shared Sub Setup__AfterBoot()
            For Each c In Active_Call__List()
                c.Decompile__Last_Messages()
                c.set_Stage(c.Job_Stage)
            Next
        End Sub
        ''' <summary>The locations this user may see on the board: all for an admin, else those of their own location list.</summary>
        Friend Shared Sub Access_Call_View__Setup()
            Dim l As New List(Of Long)
            If My_Settings.is_Admin() Then
                l.AddRange(Location.Locations.get__Loc_ID_List())
            Else
                l = Location.Locations.get_New_Locs_From_Old(My_Settings.MeMe.Location & "")
                If Not l.Contains(My_Settings.MeMe.Master_Location_New) Then l.Add(My_Settings.MeMe.Master_Location_New)
            End If
            Access_Call_View_Filter = l
            Access_Call_View_Filter__Setup = Location.Locations.Location_Loaded
        End Sub
#End Region

#Region "List"
        ''' <summary>A copy, so callers on any thread can walk it while the Syncer changes the list.</summary>
        Public Shared Function Active_Call__List() As List(Of Call__Detail)
            SyncLock Active_List
                Return New List(Of Call__Detail)(Active_List)
            End SyncLock
        End Function
        Public Shared Function Get__Call(Call_UID As Guid) As Call__Detail
            SyncLock Active_List
                For Each c In Active_List
                    If c.Call_UID = Call_UID Then Return c
                Next
            End SyncLock
            Return Nothing
        End Function
        Public Shared Function Get__Call(Call_ID As Long) As Call__Detail
            SyncLock Active_List
                For Each c In Active_List
                    If c.Call_ID = Call_ID Then Return c
                Next
            End SyncLock
            Return Nothing
        End Function
        ''' <summary>The call whose club PO or tracking id (before its first "*") is rc_ID.</summary>
        Public Shared Function get__Call_by_RC_ID(rc_ID As String) As Call__Detail
            If String.IsNullOrEmpty(rc_ID) Then Return Nothing
            SyncLock Active_List
                For Each c In Active_List
                    If c.RCPO = rc_ID OrElse Peek(c.Account__Tracking_ID & "", "*") = rc_ID Then Return c
                Next
            End SyncLock
            Return Nothing
        End Function
        Public Shared Function Call_Exists(Call_UID As Guid) As Boolean
            Return Not IsNothing(Get__Call(Call_UID))
        End Function
        Public Shared Function Call_Exists(Call_ID As Long) As Boolean
            Return Not IsNothing(Get__Call(Call_ID))
        End Function

        Private Shared Function Add_Or_Replace(c As Call__Detail) As Call__Detail
            SyncLock Active_List
                For i = 0 To Active_List.Count - 1
                    If Active_List(i).Call_UID = c.Call_UID AndAlso c.Call_UID <> Guid.Empty OrElse
                       c.Call_UID = Guid.Empty AndAlso Active_List(i).Call_ID = c.Call_ID Then
                        c.Call_List_Row = Active_List(i).Call_List_Row
                        Active_List(i) = c
                        Return c
                    End If
                Next
                Active_List.Add(c)
            End SyncLock
            Return c
        End Function

        ''' <summary>A call the Syncer fetched (Compile_5 record): kept and shown on the board.</summary>
        Public Shared Function New__Entry(s As String) As Call__Detail
            Dim c As New Call__Detail
            c.DeCompile_5(s)
            If Not Core.Load_InProgress Then c.set_Stage(c.Job_Stage)
            c = Add_Or_Replace(c)
            On_Board(Sub()
                         If IsNothing(c.Call_List_Row) Then
                             Call_Board.Refresh_List__Insert(c)
                             If Core.Navitagor__Live Then Core.Navitagor_Window.New_Call__Insert(c)
                         Else
                             Call_Board.Refresh_Calls__Values__Set(c)
                         End If
                     End Sub)
            Return c
        End Function
        ''' <summary>A changed call (Compile_5 record) read into the call already held, so open screens keep their object.</summary>
        Public Shared Sub Update__Entry(s As String)
            If String.IsNullOrEmpty(s) OrElse s = "X" Then Exit Sub
            Dim n As New Call__Detail
            Dim sCopy As String = s
            n.DeCompile_5(sCopy)
            Dim c As Call__Detail = IIf(n.Call_UID = Guid.Empty, Get__Call(n.Call_ID), Get__Call(n.Call_UID))
            If IsNothing(c) Then New__Entry(s) : Exit Sub
            c.DeCompile_5(s)
            If Not Core.Load_InProgress Then
                c.Decompile__Last_Messages()
                c.set_Stage(c.Job_Stage)
            End If
            On_Board(Sub()
                         Call_Board.Refresh_Calls__Values__Set(c)
                         Call_Board.Refresh_List__Insert(c)
                         Call_Board.Refresh_Scheduled_List()
                     End Sub)
        End Sub
        Public Shared Sub Remove__Entry(Call_UID As Guid)
            Remove_This(Get__Call(Call_UID))
        End Sub
        Public Shared Sub Remove__Entry(Call_ID As Long)
            Remove_This(Get__Call(Call_ID))
        End Sub
        Private Shared Sub Remove_This(c As Call__Detail)
            If IsNothing(c) Then Exit Sub
            SyncLock Active_List
                Active_List.Remove(c)
            End SyncLock
            Dim num As String = Misc.PhoneNumber_Clean(c.Phone_CallBack & "")
            If num.Length > 0 AndAlso Not Old_Numbers.Contains(num) Then Old_Numbers.Add(num)
            On_Board(Sub()
                         Call_Board.Refresh_List__Remove(c, False)
                         Call_Board.Refresh_Scheduled_List()
                     End Sub)
        End Sub
        ''' <summary>The old system is no longer told about closes (as Locations.Report_to_Old).</summary>
        Friend Shared Sub Report_To_old__Close(Call_ID As Long)
        End Sub
#End Region

#Region "Changes from the Syncer"
        Public Shared Sub Update__Marked(Call_UID As Guid, Marked As Boolean)
            Dim c = Get__Call(Call_UID) : If IsNothing(c) Then Exit Sub
            c.isMarked = Marked
            On_Board(Sub() Call_Board.Refresh_Calls__Values__Set(c))
        End Sub
        Public Shared Sub update_Stage(Data_Target As String, Call_UID As Guid)
            Dim c = Get__Call(Call_UID) : If IsNothing(c) Then Exit Sub
            c.Job_Stage__Changed = Now.ToUniversalTime
            c.set_Stage(sInt(Data_Target))
            On_Board(Sub() Call_Board.Refresh_Tick__Update(c, False, True))
        End Sub
        Public Shared Sub update_Flag_Add(Data_Target As String, Call_UID As Guid)
            Dim c = Get__Call(Call_UID) : If IsNothing(c) Then Exit Sub
            c.set_Flag(sInt(Data_Target))
            On_Board(Sub() Call_Board.Refresh_Calls__Values__Set(c))
        End Sub
        Public Shared Sub update_Flag_Remove(Data_Target As String, Call_UID As Guid)
            Dim c = Get__Call(Call_UID) : If IsNothing(c) Then Exit Sub
            c.remove_Flag(sInt(Data_Target))
            On_Board(Sub() Call_Board.Refresh_Calls__Values__Set(c))
        End Sub
        Public Shared Sub update_Last_Message(Call_UID As Guid, s As String)
            Dim c = Get__Call(Call_UID) : If IsNothing(c) Then Exit Sub
            c.Last_Messages = s
            c.Decompile__Last_Messages()
            On_Board(Sub() Call_Board.Refresh_Calls__Values__Set(c))
        End Sub
        Public Shared Sub update_Tech_Assigned(Data_Target As String, Call_UID As Guid)
            Dim c = Get__Call(Call_UID) : If IsNothing(c) Then Exit Sub
            c.update_Assigned_Tech(Data_Target)
            On_Board(Sub() Call_Board.Refresh_Calls__Values__Set(c))
        End Sub
        Public Shared Sub update_Tech_UnAssigned(Data_Target As String, Call_UID As Guid)
            Dim c = Get__Call(Call_UID) : If IsNothing(c) Then Exit Sub
            c.remove_Assigned_Tech(Data_Target)
            On_Board(Sub() Call_Board.Refresh_Calls__Values__Set(c))
        End Sub
        ''' <summary>
        ''' A tech status change: the status, its time, and the tech (Data_Target is the tech id,
        ''' before "(}F0" when more follows). Status_Only keeps the tech; an ETA above 0 is stored.
        ''' </summary>
        Public Shared Sub Update__Status(Call_UID As Guid, Tech As String, Call_ID As Long, Status As Integer, Status_Only As Boolean, ETA As Integer)
            Dim c As Call__Detail = IIf(Call_UID = Guid.Empty, Get__Call(Call_ID), Get__Call(Call_UID))
            If IsNothing(c) Then Exit Sub
            c.Status = CType(Status, Call_Status)
            Select Case c.Status
                Case Call_Status.Accepted : c.StatusGMTDate.JobAccepted = Now.ToUniversalTime : c.StatusDate.JobAccepted = Now
                Case Call_Status.Enroute : c.StatusGMTDate.Enroute = Now.ToUniversalTime : c.StatusDate.Enroute = Now
                Case Call_Status.On_Site : c.StatusGMTDate.Arrived = Now.ToUniversalTime : c.StatusDate.Arrived = Now
            End Select
            If Not Status_Only Then
                Dim t As String = Tech & ""
                c.Tech_Direct = Cut(t, "(}F0")
                c.Fill_In_Gaps__Tech()
            End If
            If ETA > 0 Then c.ETA_Updates = ETA
            On_Board(Sub() Call_Board.Refresh_Tick__Update(c, True, False))
        End Sub
        Public Shared Sub Update__Status(Tech As String, Call_UID As Guid, Status As Call_Status, Status_Only As Boolean)
            Update__Status(Call_UID, Tech, 0, Status, Status_Only, 0)
        End Sub
        Public Shared Sub Update_Call_Status(Call_UID As Guid, Status_Text As String)
            Dim c = Get__Call(Call_UID) : If IsNothing(c) Then Exit Sub
            c.Call_Status = Status_Text
            On_Board(Sub() Call_Board.Refresh__Call_Status__Update(c, False, False))
        End Sub
        Public Shared Sub Update__ETA(Call_UID As Guid, ETA As Integer)
            Dim c = Get__Call(Call_UID) : If IsNothing(c) Then Exit Sub
            c.ETA_Updates = ETA
            On_Board(Sub() Call_Board.Refresh_Tick__Update(c, False, False))
        End Sub
        Public Shared Sub Cancel_Call(Call_UID As Guid)
            Update__Cancelled(Call_UID, True)
        End Sub
        Public Shared Sub Cancel_Call(Call_ID As Long)
            Dim c = Get__Call(Call_ID) : If IsNothing(c) Then Exit Sub
            Update__Cancelled(c.Call_UID, True)
        End Sub
        Public Shared Sub Update__Cancelled(Call_UID As Guid, Cancelled As Boolean)
            Dim c = Get__Call(Call_UID) : If IsNothing(c) Then Exit Sub
            c.Cancelled = Cancelled
            On_Board(Sub() Call_Board.Refresh_Calls__Values__Set(c))
        End Sub
        ''' <summary>The Syncer's board tick (every 50 s): ages, ETAs and expiry of every shown call.</summary>
        Public Shared Sub Refresh_Tick()
            Dim lst = Active_Call__List()
            On_Board(Sub()
                         For Each c In lst
                             If c.Cancelled Then
                                 Call_Board.Refresh_Tick__Cancel(c)
                             Else
                                 Call_Board.Refresh_Tick__Update(c, False, False)
                             End If
                         Next
                     End Sub)
        End Sub
#End Region

#Region "Actions"
        ''' <summary>Marks a call cancelled (the board menu's 2101 status packet, status 5) with the given reason.</summary>
        Friend Shared Sub Mark_Cancelled(c As Call__Detail, reason As String)
            Dim del_char As String = "l}^w"
            Dim NewData As String = del_char & c.Loc_ID.ToString & del_char & c.Tech_Direct & del_char & CByte(5) & del_char &
                Date_TS.get_SDT(Now) & del_char & c.Get__Account_TID & del_char & My_Settings.MeMe.ID & del_char & reason & del_char
            WCF_Engine.Send_Data__Phaseout(2101, c.Loc_ID, WCF_Engine.Sections.Active_Jobs, 0, {NewData}, {c.Call_ID, 5}, {c.Call_UID})
        End Sub
        ''' <summary>The server's auto-close of a stale call: voided as the board's void menu does.</summary>
        Friend Shared Sub Server_Close(c As Call__Detail)
            Dim CP As New Call_Close__Packet
            CP.Close_Status = 7
            CP.Closed_By = My_Settings.MeMe.ID
            CP.Close_Reason = "Auto Closed"
            CP.MA_ID = Master_Account.MA_Mgr.getMA_ID__By_Loc_ID(c.Loc_ID)
            If CP.MA_ID = 0 Then Exit Sub
            WCF_Engine.Send_Data__Phaseout(5001, CP.Compile, c.Call_UID.ToString, c.Call_ID, c.Loc_ID, c.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, 0)
        End Sub
        ''' <summary>Moves a call to another location and sends the change (210).</summary>
        Friend Shared Sub Change_Location(c As Call__Detail, Loc As String, Loc_ID As Long)
            c.Loc = Loc
            c.Loc_ID = Loc_ID
            c.Fill_In_Gaps()
            Dim TD As New cls_TripleDes(My.Settings.TripleDES_Key)
            WCF_Engine.Send_Data__Phaseout(210, TD.Encrypt_B64(c.Compile_5), My_Settings.MeMe.ID, 0, 0, c.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, 0)
        End Sub
        ''' <summary>
        ''' A quoted caller becomes a shopper call-back: a copy of the quote as a new "Shopper" call
        ''' of the location, sent as a new call (202).
        ''' </summary>
        Friend Shared Sub Generate_Shopper(cDet As Call_old__Detail, Loc As Location.Location__Detail, Acc As Accountsx.Account__Detail)
            Dim s As Call_old__Detail = cDet
            s.Call_Type = "Shopper"
            s.Status = Call_Status.Call_Req
            s.Call_ID = Misc.Get_Special_ID
            s.Call_ID_Tracker = s.Call_ID
            s.Call_UID = Guid.NewGuid
            s.StatusGMTDate.Dispatched = Now.ToUniversalTime
            s.StatusDate.Dispatched = Now
            If Not IsNothing(Acc) Then s.RCName = Acc.Account_Name
            Dim TD As New cls_TripleDes(My.Settings.TripleDES_Key)
            WCF_Engine.Send_Data__Phaseout(202, TD.Encrypt_B64(s.Compile_4), "", sInt(Loc.TimeAdj), 0, Loc.Loc_ID, 0, WCF_Engine.Sections.Active_Jobs, 0)
        End Sub
        ''' <summary>The active call whose call-back number ends with the number; Guid.Empty if none.</summary>
        Friend Shared Function check_Number(num As String) As Guid
            For Each c In Active_Call__List()
                Dim n As String = Misc.PhoneNumber_Clean(c.Phone_CallBack & "")
                If n.Length > 0 AndAlso n.EndsWith(num) Then Return c.Call_UID
            Next
            Return Guid.Empty
        End Function
        ''' <summary>True when a call with this number has left the board this session.</summary>
        Friend Shared Function Check_Phone_Number_Is_Old(num As String) As Boolean
            For Each n In Old_Numbers
                If n.EndsWith(num) Then Return True
            Next
            Return False
        End Function
        ''' <summary>Expected work time on site, in seconds: an hour for locksmith work, half an hour otherwise.</summary>
        Friend Shared Function Find_Closest__Job_Time(Task As String) As Integer
            If Task_Is_Locksmith(Task & "") Then Return 3600
            Return 1800
        End Function
        ''' <summary>The scheduled calls of the given locations, each with its call.</summary>
        Friend Shared Function Get_Scheduled_list(Loc_List As List(Of Long)) As List(Of Scheduled__Detail)
            Dim l As New List(Of Scheduled__Detail)
            For Each c In Active_Call__List()
                If Not c.is_Scheduled() OrElse Not Loc_List.Contains(c.Loc_ID) Then Continue For
                l.Add(Scheduled_Of(c, False))
            Next
            Return l
        End Function
        ''' <summary>The scheduled calls directed or assigned to the given techs, shown by tech.</summary>
        Friend Shared Function Get_Scheduled_list(Tech_IDs As List(Of String)) As List(Of Scheduled__Detail)
            Dim l As New List(Of Scheduled__Detail)
            For Each c In Active_Call__List()
                If Not c.is_Scheduled() Then Continue For
                For Each t In Tech_IDs
                    If c.Tech_Direct = t OrElse (c.Assigned_Techs & "").Contains("*" & t & "*") Then
                        Dim sd = Scheduled_Of(c, True)
                        sd.Specific_Tech_ID = t
                        sd.Specific_Tech = Personnel.Mgr.Get_Per__Name_or_ID(t)
                        l.Add(sd)
                        Exit For
                    End If
                Next
            Next
            Return l
        End Function
        Private Shared Function Scheduled_Of(c As Call__Detail, by_Tech As Boolean) As Scheduled__Detail
            Dim sd = c.Schedule_Detail
            sd.Call_UID = c.Call_UID
            sd.Scheduled_Date = c.Scheduled_Date
            sd.Loc_ID = c.Loc_ID
            sd.Loc_Name = c.Loc_FullName
            sd.display_Tech = by_Tech
            sd.check_Parent(c)
            Return sd
        End Function
#End Region

        ''' <summary>Runs a board change on the board's thread; nothing while no board is shown.</summary>
        Private Shared Sub On_Board(a As Action)
            If IsNothing(Call_Board) OrElse Call_Board.IsDisposed OrElse Not Call_Board.IsHandleCreated Then Exit Sub
            On_UI(a)
        End Sub
        Private Shared Sub On_UI(a As Action)
            Try
                If Not IsNothing(Call_Board) AndAlso Call_Board.IsHandleCreated AndAlso Call_Board.InvokeRequired Then
                    Call_Board.Invoke(a)
                Else
                    a()
                End If
            Catch ex As Exception
                Logger.Record(ex, "On_UI", FILE_TAG, True)
            End Try
        End Sub
    End Class
End Namespace
