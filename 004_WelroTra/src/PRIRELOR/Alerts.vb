' Check_Alerts tallies active calls into alert conditions, shows the result on a snooze button and
' backs it with a repeating warning sound. Setup must run first: it stores the button, reads the
' initial on/off state from My_Settings and wires the snooze click. Check_Alerts counts unassigned
' calls that have waited too long, by kind, plus per-tech loads, and joins them into one message.
' It then updates the button through Invoke and starts a Play_Again thread if none is running.
' Alarm_Stop, Alarm_Running and UnSnooze_At are the shared state through which Check_Alerts, the
' snooze click and the sound thread coordinate.
Imports WelroTra.PRIRELOR.Calls
Imports WelroTra.PRIRELOR.Personnel
Namespace PRIRELOR
Public Class Alerts
    Inherits Object
    ''' <summary>
    ''' Alarm_Running is True while a Play_Again loop is running, and Alarm_Stop tells that loop to
    ''' end on its next pass.
    ''' </summary>
    Private Shared Alarm_Running As Boolean = False
    Private Shared Alarm_Stop As Boolean = True
    Private Shared buttSnooze As Button
    Friend Shared Is_Active As Boolean
    ''' <summary>
    ''' Sound is suppressed until this time; Setup sets it to Now, so nothing is snoozed at start.
    ''' </summary>
    Private Shared UnSnooze_At As DateTime
    Friend Shared Sub Setup(ByRef btnSnooze As Button)
        buttSnooze = btnSnooze
        Is_Active = My_Settings.Alerts_Active
        UnSnooze_At = Now
        AddHandler buttSnooze.Click, AddressOf buttSnooze__Click
    End Sub
    ''' <summary>
    ''' Snoozing only mutes the sound for ten minutes; the button text and the sound loop carry on.
    ''' </summary>
    Private Shared Sub buttSnooze__Click(sender As Object, e As EventArgs)
        UnSnooze_At = Now.AddMinutes(10)
    End Sub
    Friend Shared Sub Enable()
        Alarm_Stop = False
        Is_Active = True
    End Sub
    ''' <summary>
    ''' Requires Setup to have run, since it touches buttSnooze. The sound loop ends on its next
    ''' pass.
    ''' </summary>
    Friend Shared Sub Disable()
        Is_Active = False
        buttSnooze.Visible = False
        Alarm_Stop = True
    End Sub
    ''' <summary>
    ''' Per-technician tally of active non-locksmith calls, keyed by Tech_Direct.
    ''' </summary>
    Private Class tech_count
        Public id As String
        Public total As Integer
    End Class
    Friend Shared Sub Check_Alerts()
        If Is_Active Then
            Dim acs As List(Of Call__Detail) = Calls.Mgr.Active_Call__List
            Dim unknown_job_count As Integer = 0
            Dim all_locs As Boolean = String.IsNullOrEmpty(My_Settings.Alerts_locations)
            Dim counts_list As New List(Of tech_count)
            Dim TC As tech_count
            Dim message As String = ""
            Dim Lock_Count As Integer = 0
            Dim Pick_Count As Integer = 0
            Dim Road_Count As Integer = 0
            ' Scheduled and sleeper-scheduled calls never count toward any alert.
            For Each ac As Call__Detail In acs
                If ac.is_Scheduled Then Continue For
                If ac.Sleeper_Schedule_Active Then Continue For
                ' A location matches when its ID followed by "*" appears as a whole entry in
                ' Alerts_locations; an empty setting means every location.
                If Not all_locs Then If Not ("*" & My_Settings.Alerts_locations).Contains("*" & ac.Loc_ID.ToString & "*") Then Continue For
                If String.IsNullOrEmpty(ac.Tech_Direct) Then
                    ' no tech
                    If ac.is_Locksmith Then
                        If My_Settings.Alerts_3_Active Then
                            ' Waiting time is the minutes from the Dispatched GMT stamp to Now in
                            ' UTC, and it must strictly exceed the setting. With a setting of 15,
                            ' a wait of 16 counts and a wait of 15 does not.
                            If DateDiff(DateInterval.Minute, ac.StatusGMTDate.Dispatched, Now.ToUniversalTime) > My_Settings.Alerts_3_Setting Then
                                Lock_Count += 1
                            End If
                        End If
                    Else
                        ' A Task containing "Pick" (case-sensitive) feeds Pick_Count and any other
                        ' task feeds Road_Count. Both add to unknown_job_count whatever their own
                        ' alert switch, while unassigned locksmith calls never do.
                        If ac.Task.Contains("Pick") Then
                            If My_Settings.Alerts_5_Active Then
                                If DateDiff(DateInterval.Minute, ac.StatusGMTDate.Dispatched, Now.ToUniversalTime) > My_Settings.Alerts_5_Setting Then
                                    Pick_Count += 1
                                End If
                            End If
                            unknown_job_count += 1
                        Else
                            If My_Settings.Alerts_4_Active Then
                                If DateDiff(DateInterval.Minute, ac.StatusGMTDate.Dispatched, Now.ToUniversalTime) > My_Settings.Alerts_4_Setting Then
                                    Road_Count += 1
                                End If
                            End If
                            unknown_job_count += 1
                        End If
                    End If
                Else
                    ' has a tech
                    If My_Settings.Alerts_2_Active Then
                        If Not ac.is_Locksmith Then
                            ' Linear search for an existing tally; on a match, the GoTo skips
                            ' creating a new entry and moves on to the next call.
                            For Each TC In counts_list
                                If TC.id = ac.Tech_Direct Then
                                    TC.total += 1
                                    GoTo CONTINUE_CALL_LOOP
                                End If
                            Next
                            TC = New tech_count
                            TC.id = ac.Tech_Direct
                            TC.total = 1
                            counts_list.Add(TC)
                        End If
                    End If
                End If
CONTINUE_CALL_LOOP:
            Next

            ' Every message part ends with ", ", and the last two characters are removed when the
            ' button is updated.
            If Road_Count = 1 Then
                message += "Disregarded Roadside Job, "
            ElseIf Road_Count > 1 Then
                message += (Road_Count.ToString & " Disregarded Roadside Jobs, ")
            End If
            If Lock_Count = 1 Then
                message += "Disregarded Locksmith Job, "
            ElseIf Lock_Count > 1 Then
                message += (Lock_Count.ToString & " Disregarded Locksmith Jobs, ")
            End If
            If Pick_Count = 1 Then
                message += "Disregarded Pick Job, "
            ElseIf Pick_Count > 1 Then
                message += (Pick_Count.ToString & " Disregarded Pick Jobs, ")
            End If
            If My_Settings.Alerts_1_Active Then
                ' Fires when the count is at or above the setting; for example, a setting of 3
                ' with 3 unassigned jobs adds "3 Jobs with noone assigned".
                If unknown_job_count >= My_Settings.Alerts_1_Setting Then
                    If unknown_job_count = 1 Then
                        message += "1 Job with noone assigned, "
                    Else
                        message += (unknown_job_count.ToString & " Jobs with noone assigned, ")
                    End If
                End If
            End If
            If My_Settings.Alerts_2_Active Then
                For Each TC In counts_list
                    ' A tech is listed once their count reaches Alerts_2_Setting. Their short
                    ' personnel name is used when Get_Per finds them, otherwise the raw
                    ' Tech_Direct ID.
                    If TC.total >= My_Settings.Alerts_2_Setting Then
                        Dim p As Personnel.Personnel__Detail = Personnel.Mgr.Get_Per(TC.id)
                        If IsNothing(p) Then
                            message += (TC.id & " with " & IIf(TC.total = 1, "1 job, ", TC.total.ToString & " jobs, "))
                        Else
                            message += (p.Get_Name_Short & " with " & IIf(TC.total = 1, "1 job, ", TC.total.ToString & " jobs, "))
                        End If
                    End If
                Next
            End If
            If String.IsNullOrEmpty(message) Then
                ' Button changes go through Invoke, so Check_Alerts can run off the UI thread. An
                ' empty message hides the button and lets any sound loop end.
                buttSnooze.Invoke(New MethodInvoker(AddressOf Clear_Button))
                Alarm_Stop = True
            Else
                buttSnooze.Invoke(New Update_Button_Delegate(AddressOf Update_Button), message.Substring(0, message.Length - 2).Trim)
                Alarm_Stop = False
                ' Only one sound thread is started; a running one simply sees Alarm_Stop cleared
                ' and keeps playing.
                If Not Alarm_Running Then
                    Dim T As New Threading.Thread(AddressOf Play_Again)
                    T.Start()
                End If
            End If
        End If
    End Sub
    Private Delegate Sub Update_Button_Delegate(s As String)
    Private Shared Sub Update_Button(s As String)
        buttSnooze.Text = "[Snooze 10mins] !! Alert: " & s
        buttSnooze.Visible = True
    End Sub
    Private Shared Sub Clear_Button()
        buttSnooze.Visible = False
        buttSnooze.Text = ""
    End Sub
    ''' <summary>
    ''' Plays the warning every five seconds until Alarm_Stop is set or Core.Shutdown is true, and
    ''' stays silent while snoozed. Exceptions are swallowed after the same pause so the loop keeps
    ''' going.
    ''' </summary>
    Private Shared Sub Play_Again()
        Alarm_Running = True
        While Not Alarm_Stop
            Try
                If Core.Shutdown Then Exit While
                If Now > UnSnooze_At Then
                    Audio.Play_Alert()
                End If
                System.Threading.Thread.Sleep(5000)
            Catch ex As Exception
                System.Threading.Thread.Sleep(5000)
            End Try
        End While
        Alarm_Running = False
    End Sub
End Class
End Namespace
