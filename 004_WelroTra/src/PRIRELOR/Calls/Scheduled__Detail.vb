Imports WelroTra.PRIRELOR.Calls.Stages
Imports Newtonsoft.Json

Namespace PRIRELOR.Calls
    Public Class Scheduled__Detail
        Private Const key_mid As String = "c|}y"
        Private Const key_end As String = "|floc"

        Public AutoNum As Long
        Public Call_UID As Guid
        Public Scheduled_Date As Date
        Public Range As Integer 'how much they want to add to either side
        Public Duration As Integer ' In minutes

        Public Notes As String 'This is used as the status history

        Public Loc_ID As Long
        Public Slot As Integer

        Public display_Tech As Boolean = False
        Public is_Schedule_Block As Boolean = False
        Public Specific_Tech As String = ""
        Public Specific_Tech_ID As String = ""
        Public Next_Due_Date As Date
        Public Next_Due_Date_Reason As String
        Public Scheduled_Status As Scheduled_Statuses
        Public Loc_Name As String

        ''' <summary>
        ''' Link to the parent call. Task, Brief, JobName, ToolTip, Job_Title and Lead_Tech all fall
        ''' back to placeholder text while it is Nothing.
        ''' </summary>
        Public Call_Data As Call__Detail = Nothing


        Public Enum Scheduled_Statuses
            Scheduled = 0
            To_Be_Scheduled = 1
            To_Be_Determined = 2
            Timing_Not_Critical = 3
        End Enum

        ''' <summary>
        ''' Takes the status from the Notes history using Peek with a line-feed delimiter.
        ''' </summary>
        Public Function get_Status() As String
            Return Peek(Notes, vbLf)
        End Function

        ''' <summary>
        ''' Links the call only if none is set yet, so a later call never replaces the first one
        ''' linked.
        ''' </summary>
        Public Sub check_Parent(c As Call__Detail)
            If IsNothing(Call_Data) Then
                Call_Data = c
            End If
        End Sub

        Public Function Compile() As String
            Dim sMes As String = ""
            sMes &= Range & key_mid
            sMes &= Duration & key_mid
            sMes &= Notes & key_mid
            sMes &= Slot & key_mid
            sMes &= Specific_Tech_ID & key_mid
            sMes &= Date_TS.get_SDT(Next_Due_Date) & key_mid
            sMes &= Next_Due_Date_Reason & key_mid
            sMes &= Scheduled_Status & key_mid
            sMes &= key_end
            Return sMes
        End Function

        ''' <summary>
        ''' Reads the block back in the order Compile wrote it. Each Cut call is relied on to take
        ''' the next piece. Slot uses CInt, so a non-numeric piece there raises an exception. The
        ''' other numbers go through sInt.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sMes As String = Cut(sBlock, key_end)
            Range = sInt(Cut(sMes, key_mid))
            Duration = sInt(Cut(sMes, key_mid))
            Notes = Cut(sMes, key_mid)
            Slot = CInt(Cut(sMes, key_mid))
            Specific_Tech_ID = Cut(sMes, key_mid)
            Next_Due_Date = Date_TS.set_SDT(Cut(sMes, key_mid))
            Next_Due_Date_Reason = Cut(sMes, key_mid)
            Scheduled_Status = CType(sInt(Cut(sMes, key_mid)), Scheduled_Statuses)
        End Sub

        ''' <summary>
        ''' Task text followed by the lead tech. Is_Scheduler searches this combined string.
        ''' </summary>
        Public ReadOnly Property Task As String
            Get
                If IsNothing(Call_Data) Then Return "Unknown"
                Return Call_Data.Task & ": " & Lead_Tech
            End Get
        End Property

        Public ReadOnly Property Brief As String
            Get
                If IsNothing(Call_Data) Then Return ""
                Return Call_Data.Address
            End Get
        End Property

        Public ReadOnly Property JobName As String
            Get
                If IsNothing(Call_Data) Then Return "Unknown"
                Return Call_Data.Task & " " & Call_Data.Address
            End Get
        End Property

        Public ReadOnly Property ToolTip As String
            Get
                If IsNothing(Call_Data) Then Return "Unknown"
                Return Call_Data.Task & vbCrLf &
                    Call_Data.Cus_Name & vbCrLf &
                    Call_Data.Address & ", " & Call_Data.LocCity & vbCrLf &
                    Call_Data.Selected_Zone & vbCrLf & vbCrLf &
                    Call_Data.Extra_Notes
            End Get
        End Property

        Public ReadOnly Property Job_Title() As String
            Get
                If IsNothing(Call_Data) Then Return "Unknown"
                Return Call_Data.Task
            End Get
        End Property

        Public ReadOnly Property Location() As String
            Get
                Return Loc_Name
            End Get
        End Property

        Public ReadOnly Property Lead_Tech As String
            Get
                If IsNothing(Call_Data) Then Return "Unkown"
                Return Call_Data.Tech_Displayed_ID
            End Get
        End Property

        ''' <summary>
        ''' ToLocalTime converts a value whose Kind is Unspecified as if it were UTC, so
        ''' Scheduled_Date is treated as UTC.
        ''' </summary>
        Public ReadOnly Property Scheduled_For As Date
            Get
                Return Scheduled_Date.ToLocalTime
            End Get
        End Property

        Public ReadOnly Property Scheduled_To As Date
            Get
                Return Scheduled_For.AddMinutes(Duration)
            End Get
        End Property
        ''' <summary>
        ''' For example, with Scheduled_For at 10:00, Duration 60 and Range 15, the estimate window
        ''' runs from 09:45 to 11:15.
        ''' </summary>
        Public ReadOnly Property Est_For As Date
            Get
                Return Scheduled_For.AddMinutes(-Range)
            End Get
        End Property
        Public ReadOnly Property Est_To As Date
            Get
                Return Scheduled_To.AddMinutes(Range)
            End Get
        End Property

        ''' <summary>
        ''' When display_Tech is set, the specific tech is shown, falling back to the lead tech.
        ''' Otherwise slot 0 shows " Unscheduled" and slots below 10 are padded, so slot 7 gives
        ''' "Slot:  7" and slot 12 gives "Slot: 12". The leading spaces make text ordering put "
        ''' Unscheduled" first and 9 before 10.
        ''' </summary>
        Public ReadOnly Property Slot_Number() As String
            Get
                If display_Tech Then
                    If String.IsNullOrEmpty(Specific_Tech) Then
                        Return Lead_Tech
                    Else
                        Return Specific_Tech
                    End If
                ElseIf Slot = 0 Then
                    Return " Unscheduled"
                Else
                    Return "Slot: " & IIf(Slot < 10, " " & Slot.ToString, Slot)
                End If
            End Get
        End Property

        ''' <summary>
        ''' The phrase can match in either the task or the lead-tech part of Task. With no call
        ''' linked, Task is "Unknown", so the result is False.
        ''' </summary>
        Public ReadOnly Property Is_Scheduler() As Boolean
            Get
                If Task.Contains("New Scheduled Job") Then Return True
                Return False
            End Get
        End Property
    End Class

End Namespace

Namespace PRIRELOR.Calls.Stages
    Public Class Mgr
        ''' <summary>
        ''' Shared stage definitions. Every read and write locks on the list itself.
        ''' </summary>
        Friend Shared Stage_List As New List(Of Stages__Detail)
        Friend Shared Roadside__Scheduled As Integer = 18

        ''' <summary>
        ''' Matches framed task IDs such as "*CDU*" as substrings. Null or empty input is not
        ''' roadside.
        ''' </summary>
        Friend Shared Function isRoadside(Task_ID As String) As Boolean
            If String.IsNullOrEmpty(Task_ID) Then Return False
            If Task_ID.Contains("*CDU*") Then Return True
            If Task_ID.Contains("*Pick*") Then Return True
            If Task_ID.Contains("*Bat*") Then Return True
            If Task_ID.Contains("*Tire*") Then Return True
            If Task_ID.Contains("*Jump*") Then Return True
            If Task_ID.Contains("*Trunk*") Then Return True
            If Task_ID.Contains("*Gas*") Then Return True
            If Task_ID.Contains("*Air*") Then Return True
            Return False
        End Function

        ''' <summary>
        ''' Clears the list at once, before the thread fills it again. Until the fetch finishes,
        ''' lookups return "" or Nothing, and they keep doing so if the fetch fails.
        ''' </summary>
        Friend Shared Sub Sync__Start(ReSync As Boolean, ignore_Load As Boolean)
            SyncLock Stage_List
                Stage_List.Clear()
            End SyncLock
            Dim t As New Threading.Thread(AddressOf Sync__Thread)
            t.Start(New Sync.Sync_Header(ReSync, ignore_Load))
        End Sub
        ''' <summary>
        ''' Fetches the stage list as JSON under code 4100. An empty reply leaves the list empty.
        ''' </summary>
        Private Shared Sub Sync__Thread(h As Sync.Sync_Header)
            Dim s As String = ""
            s = WCF_Engine.Send_Data__Direct(4100, 0, WCF_Engine.Sections.Location_Settings, Nothing, Nothing, Nothing)
            If String.IsNullOrEmpty(s) Then Exit Sub
            Dim new_List As List(Of Stages__Detail) = JsonConvert.DeserializeObject(Of List(Of Stages__Detail))(s)
            For Each stage In new_List
                ' Steps__Roof becomes the highest Order_Num in the stage. It starts at 0, so steps
                ' 1, 2 and 3.5 give 3.5, and a stage without steps gives 0. It is computed here
                ' because the field is Friend, which Json.NET skips by default.
                Dim iRoof As Decimal = Nothing
                For Each s1 In stage.Steps
                    If iRoof < s1.Order_Num Then iRoof = s1.Order_Num
                Next
                stage.Steps__Roof = iRoof
            Next
            ' The new list is swapped in under the lock, so readers see either none of the new
            ' stages or all of them.
            SyncLock Stage_List
                Stage_List.Clear()
                Stage_List.AddRange(new_List)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Assigned_Tasks is searched as a substring. The first stage that contains task_ID and
        ''' also has a step whose Order_Num equals job_Stage supplies the title. If a matching stage
        ''' lacks that step, the remaining stages are still searched.
        ''' </summary>
        Friend Shared Function get_Job_Description(task_ID As String, job_Stage As Integer) As String
            SyncLock Stage_List
                For Each stage In Stage_List
                    If stage.Assigned_Tasks.Contains(task_ID) Then
                        For Each s In stage.Steps
                            If s.Order_Num = job_Stage Then
                                Return s.Title
                            End If
                        Next s
                    End If
                Next stage
                Return ""
            End SyncLock

        End Function

        ''' <summary>
        ''' Same search as get_Job_Description, but it returns the step and passes back that stage's
        ''' roof. Roof is left unchanged when nothing matches.
        ''' </summary>
        Friend Shared Function getStep(task_ID As String, job_Stage As Integer, ByRef Roof As Decimal) As Steps__Detail
            SyncLock Stage_List
                For Each stage In Stage_List
                    If stage.Assigned_Tasks.Contains(task_ID) Then
                        For Each s In stage.Steps
                            If s.Order_Num = job_Stage Then
                                Roof = stage.Steps__Roof
                                Return s
                            End If
                        Next s
                    End If
                Next stage
                Return Nothing
            End SyncLock
        End Function
        ''' <summary>
        ''' Any task maps to one of two stage keys. Tasks for which Task_Is_Locksmith returns true
        ''' use "*Auto.LS*", and all others use "*CDU*". The first stage that contains that key is
        ''' returned.
        ''' </summary>
        Friend Shared Function get_Stage(task_ID As String) As Stages__Detail
            SyncLock Stage_List
                Dim Task As String
                If mod_General.Task_Is_Locksmith(task_ID) Then Task = "*Auto.LS*" Else Task = "*CDU*"

                For Each stage In Stage_List
                    If stage.Assigned_Tasks.Contains(Task) Then
                        Return stage
                    End If
                Next stage
                Return Nothing
            End SyncLock
        End Function


    End Class
    Public Class Stages__Detail
        Public ID As Guid
        Public Title As String
        ''' <summary>
        ''' Framed task IDs held as one string and searched by substring.
        ''' </summary>
        Public Assigned_Tasks As String
        Public DT_Changed As Date
        Public Steps As New List(Of Steps__Detail)

        Friend Steps__Roof As Decimal = Nothing

        ''' <summary>
        ''' Looks a step up by AutoNum, not by Order_Num as the Mgr lookups do.
        ''' </summary>
        Friend Function get_Step(id As Integer) As Steps__Detail
            For Each s In Steps
                If s.AutoNum = id Then Return s
            Next
            Return Nothing
        End Function

    End Class
    Public Class Steps__Detail
        Public AutoNum As Integer
        ''' <summary>
        ''' Decimal, so stages can include fractional orders. The Mgr lookups compare it with a
        ''' whole job stage.
        ''' </summary>
        Public Order_Num As Decimal
        Public Title As String
        Public Title_Short As String

    End Class
End Namespace
