' Builds a per-day activity summary for one technician from the Tech_Activity table, covering
' seven days from the requested start. Event_Log__By_Tech_ID__E2E decodes the criteria string and
' loads the technician's ordered events into a list. It then walks that list, skipping events
' before each session's first qualifying event, splitting sessions at time gaps and adding up
' seconds per calendar date. Date_Time_Tracker is called for each counted timestamp and keeps the
' earliest and latest time per date in three parallel lists. The result is one string: the
' per-date spans, a closing token, then the per-date second totals.
Imports System.Data.SqlClient

Public Class cls_Test

    ''' <summary>
    ''' One Tech_Activity row. TIQ holds the technician being reported on, so Is_Pulsar_Interaction
    ''' can compare it with Per_ID.
    ''' </summary>
    Public Structure strucEvent_Log
        Dim AutoNum As Long
        Dim Call_ID As Long
        Dim DT_Stamp As Date
        Dim Tech_ID As String
        Dim Action As Integer
        Dim Per_ID As String
        Dim Msg As String


        Dim TIQ As String
        ''' <summary>
        ''' True only when Per_ID is the queried technician and Action is 6, 31, 22 or 23. Rows with
        ''' those codes for another Per_ID never reach the list, so every listed row with those
        ''' codes tests true.
        ''' </summary>
        Function Is_Pulsar_Interaction() As Boolean

            If TIQ = Per_ID Then
                If Action = 6 Or Action = 31 Or Action = 22 Or Action = 23 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Function
    End Structure

    ''' <summary>
    ''' Shared connection string used to open the query connection.
    ''' </summary>
    Private Shared cString As String = ""

    ''' <summary>
    ''' Returns Nothing when the end date is before the start date, when no rows come back, or on
    ''' any exception. Otherwise it returns each date, first time and last time, each followed by a
    ''' fixed token, then a closing token, then date*seconds* entries, each followed by another
    ''' token.
    ''' </summary>
    Friend Shared Function Event_Log__By_Tech_ID__E2E(ByVal Cri As String) As String

        Dim sscConnection As SqlConnection = Nothing

        Try

            Dim oDetails As New frm_Report__Tech_E2E.Start_Details
            oDetails.DeCompile(Cri)

            Dim StartDate As Date
            Dim EndDate As Date


            EndDate = oDetails.End_Date
            StartDate = oDetails.Start_Date

            ' End_Date only rejects an inverted range; the query window below is always seven days
            ' from Start_Date.
            If EndDate < StartDate Then
                Return Nothing
            End If

            EndDate = StartDate.AddDays(7)


            ' Ordering by DT_Stamp is required because the walk measures gaps between consecutive
            ' rows.
            Dim st As String = "SELECT Call_ID,DT_Stamp,Action,[Per_ID],Tech_ID FROM Tech_Activity With (NOLOCK) WHERE (DT_Stamp >= @SD) AND (DT_Stamp <= @ED) AND (Tech_ID = @TID OR Per_ID = @TID) ORDER BY DT_Stamp"

            ' Incremented on every pass of the walk, including repeated passes over the same
            ' event. It stays -1 only when the list is empty, which makes the method return
            ' Nothing.
            Dim Count_Dud As Integer = -1
            Dim oEvent_Log As strucEvent_Log

            sscConnection = New SqlConnection
            sscConnection.ConnectionString = cString
            sscConnection.Open()

            Dim sscCommand1 As New SqlCommand(st, sscConnection)
            sscCommand1.Parameters.AddWithValue("@SD", StartDate)
            sscCommand1.Parameters.AddWithValue("@ED", EndDate)
            sscCommand1.Parameters.AddWithValue("@TID", oDetails.Tech_ID)

            Dim sscReader As SqlDataReader = sscCommand1.ExecuteReader()

            Dim New_Day As Boolean = False
            Dim Work_Time_Sum_Secs As Long = 0
            Dim WT_New_Day As String = ""
            Dim Work_Start_DT As Date = StartDate.ToLocalTime
            Dim Previous_DT_Stamp As Date = StartDate.ToLocalTime

            Dim Date_List As New List(Of String)
            Dim Date_Start_List As New List(Of Date)
            Dim Date_End_List As New List(Of Date)

            Dim z As Integer
            ' True at the start and after each new-day gap. While it is set, the walk looks ahead
            ' for a qualifying event and drops the events before it.
            Dim Is_Tech_Logged_On As Boolean = True
            Dim Is_First_Event_After_Gap As Boolean = False
            ' Set by action 3 or 4 when Work_Time is on. While set, gaps longer than Gap_Mod do
            ' not break the session, unless the gap exceeds Work_Time_Limit_Mins or an action 5
            ' arrives.
            Dim WT As Boolean = False

            Dim Event_Log_List As New List(Of strucEvent_Log)

            Dim Ignore_Notifications_Until_Job_Hit As Boolean = False

            ' Only the first session uses first_call_on here; later sessions take the flag from
            ' oDetails.Ignore_Notifications_Until_Job_Hit after a new-day gap.
            Ignore_Notifications_Until_Job_Hit = oDetails.first_call_on <> 0

            Try

                While sscReader.Read

                    oEvent_Log = Nothing
                    oEvent_Log.Call_ID = sscReader.Item("Call_ID")
                    oEvent_Log.DT_Stamp = sDate(sscReader.Item("DT_Stamp") & "").ToLocalTime
                    oEvent_Log.Action = sInt(sscReader.Item("Action") & "")
                    oEvent_Log.Per_ID = sscReader.Item("Per_ID") & ""
                    oEvent_Log.Tech_ID = sscReader.Item("Tech_ID") & ""
                    oEvent_Log.TIQ = oDetails.Tech_ID


                    If (oEvent_Log.Action = 6 Or
                        oEvent_Log.Action = 31 Or
                        oEvent_Log.Action = 22 Or
                        oEvent_Log.Action = 23) Then
                        If oDetails.Tech_ID <> oEvent_Log.Per_ID Then
                            Continue While
                        End If
                    End If

                    Event_Log_List.Add(oEvent_Log)

                End While

                ' i is changed inside the body. Setting i = z - 1 makes the next pass land on
                ' event z, and i -= 1 makes the next pass reprocess the same event as a new
                ' session start.
                For i As Integer = 0 To Event_Log_List.Count - 1
                    oEvent_Log = Event_Log_List.Item(i)
                    Count_Dud += 1

                    If oEvent_Log.Is_Pulsar_Interaction And Ignore_Notifications_Until_Job_Hit Then
                        GoTo Investigate_Next_Event
                    End If

                    If oEvent_Log.Is_Pulsar_Interaction Then
                        Is_Tech_Logged_On = False
                    End If

                    If Is_Tech_Logged_On Then
                        ' The scan starts at the next event. The first later interaction (unless
                        ' ignoring), or the first event with Action at least first_call_on,
                        ' becomes where processing resumes, and the current event is skipped. If
                        ' nothing matches, the current event is processed normally.
                        For z = (i + 1) To Event_Log_List.Count - 1
                            If Event_Log_List.Item(z).Is_Pulsar_Interaction Then
                                If Ignore_Notifications_Until_Job_Hit Then
                                    Continue For
                                End If

                                i = z - 1
                                Is_Tech_Logged_On = False
                                GoTo Investigate_Next_Event
                            End If

                            If Event_Log_List.Item(z).Action >= oDetails.first_call_on Then
                                i = z - 1
                                Is_Tech_Logged_On = False
                                ' Reaching the qualifying action ends the ignore phase for the
                                ' rest of the session.
                                Ignore_Notifications_Until_Job_Hit = False
                                GoTo Investigate_Next_Event
                            End If
                        Next
                    End If

                    If oDetails.Work_Time Then
                        If oEvent_Log.Action = 3 Or oEvent_Log.Action = 4 Then
                            WT = True
                        End If
                    End If

                    ' The first event of a session sets the reference times and records the date,
                    ' but adds no seconds.
                    If New_Day = False Then

                        Work_Start_DT = oEvent_Log.DT_Stamp
                        Previous_DT_Stamp = oEvent_Log.DT_Stamp

                        New_Day = True
                        Date_Time_Tracker(oEvent_Log.DT_Stamp, Date_Start_List, Date_End_List, Date_List)
                        Is_First_Event_After_Gap = True
                    Else
                        ' Example: with Gap_Mod 15, Work_Time_Limit_Mins 60 and New_Day_Gap above
                        ' 40, a 40-minute gap while WT is set reaches the final branch and adds
                        ' 2400 seconds. Without WT, the Gap_Mod branch ends the session instead.
                        If WT And (DateDiff(DateInterval.Minute, Previous_DT_Stamp, oEvent_Log.DT_Stamp)) > oDetails.Work_Time_Limit_Mins Then
                            WT = False
                        End If

                        ' A gap above New_Day_Gap resets the look-ahead, the ignore flag and WT,
                        ' then reprocesses this event as the new session start.
                        If (DateDiff(DateInterval.Minute, Previous_DT_Stamp, oEvent_Log.DT_Stamp)) > oDetails.New_Day_Gap Then

                            Is_Tech_Logged_On = True
                            Ignore_Notifications_Until_Job_Hit = oDetails.Ignore_Notifications_Until_Job_Hit
                            i -= 1
                            New_Day = False
                            WT = False

                            ' A session that ended after one event is credited
                            ' Pulsar_Interaction_Mins in seconds; for example, 5 adds 300.
                            If Is_First_Event_After_Gap Then
                                Work_Time_Sum_Secs += oDetails.Pulsar_Interaction_Mins * 60
                            End If
                            ' On a date change, the finished date's total is appended and the sum
                            ' restarts from the new event.
                            If Previous_DT_Stamp.Day <> oEvent_Log.DT_Stamp.Day Then

                                WT_New_Day += Work_Start_DT.ToShortDateString & "*" & Work_Time_Sum_Secs & "*"
                                WT_New_Day &= "JRqS"

                                Work_Start_DT = oEvent_Log.DT_Stamp
                                Work_Time_Sum_Secs = 0
                            End If


                        ElseIf WT = False And (DateDiff(DateInterval.Minute, Previous_DT_Stamp, oEvent_Log.DT_Stamp)) > oDetails.Gap_Mod Then


                            ' A break above Gap_Mod gets the same single-event credit and date
                            ' flush, but Is_Tech_Logged_On and the ignore flag keep their current
                            ' values.
                            If Is_First_Event_After_Gap Then
                                Work_Time_Sum_Secs += oDetails.Pulsar_Interaction_Mins * 60
                            End If
                            If Previous_DT_Stamp.Day <> oEvent_Log.DT_Stamp.Day Then

                                WT_New_Day += Work_Start_DT.ToShortDateString & "*" & Work_Time_Sum_Secs & "*"
                                WT_New_Day &= "JRqS"

                                Work_Start_DT = oEvent_Log.DT_Stamp
                                Work_Time_Sum_Secs = 0
                            End If
                            i -= 1
                            New_Day = False
                        Else
                            If WT And (oEvent_Log.Action = 5) Then
                                WT = False
                            End If

                            ' Continuous activity across midnight is split. Example: 23:50:00 then
                            ' 00:10:00 gives the old date 599 seconds (up to 23:59:59) and starts
                            ' the new date at 600 seconds, recording both boundary times as span
                            ' ends.
                            If Previous_DT_Stamp.Day <> oEvent_Log.DT_Stamp.Day Then
                                Work_Time_Sum_Secs += DateDiff(DateInterval.Second, Previous_DT_Stamp, sDate(Previous_DT_Stamp.ToShortDateString & " 23:59:59"))
                                Date_Time_Tracker(sDate(Previous_DT_Stamp.ToShortDateString & " 23:59:59"), Date_Start_List, Date_End_List, Date_List)

                                WT_New_Day += Work_Start_DT.ToShortDateString & "*" & Work_Time_Sum_Secs & "*"
                                WT_New_Day &= "JRqS"

                                Work_Start_DT = oEvent_Log.DT_Stamp

                                Work_Time_Sum_Secs = DateDiff(DateInterval.Second, sDate(oEvent_Log.DT_Stamp.ToShortDateString & " 00:00:00"), oEvent_Log.DT_Stamp)
                                Date_Time_Tracker(sDate(oEvent_Log.DT_Stamp.ToShortDateString & " 00:00:00"), Date_Start_List, Date_End_List, Date_List)

                                Previous_DT_Stamp = oEvent_Log.DT_Stamp
                                Date_Time_Tracker(oEvent_Log.DT_Stamp, Date_Start_List, Date_End_List, Date_List)

                                Is_First_Event_After_Gap = False

                            Else
                                Work_Time_Sum_Secs += DateDiff(DateInterval.Second, Previous_DT_Stamp, oEvent_Log.DT_Stamp)
                                Previous_DT_Stamp = oEvent_Log.DT_Stamp
                                Date_Time_Tracker(oEvent_Log.DT_Stamp, Date_Start_List, Date_End_List, Date_List)
                                Is_First_Event_After_Gap = False
                            End If

                        End If

                    End If


Investigate_Next_Event:


                Next


            Catch ex As Exception
                ' A failure during reading or walking releases the reader and connection here and
                ' returns Nothing.
                PRIRELOR.Wrong_Code.Report_Error(ex, "Event_Log__By_Tech_ID__E2E")
                sscReader.Close()
                sscConnection.Dispose()
                sscConnection = Nothing
                Return Nothing
            End Try

            sscReader.Close()
            sscConnection.Close()
            sscConnection.Dispose()
            sscConnection = Nothing
            sscReader = Nothing
            st = Nothing

            If Count_Dud = -1 Then Return Nothing


            ' Appends the last date's total, since the walk only appends a total when the date
            ' changes.
            WT_New_Day += Work_Start_DT.ToShortDateString & "*" & Work_Time_Sum_Secs & "*"
            WT_New_Day &= "JRqS"

            Dim sLista As String = ""

            ' The three lists share indexes, so each date is written with its own earliest and
            ' latest time.
            For i As Integer = 0 To Date_List.Count - 1

                sLista &= Date_List.Item(i) & "wh~l"
                sLista &= PRIRELOR.Date_TS.SDT(Date_Start_List.Item(i)) & "wh~l"
                sLista &= PRIRELOR.Date_TS.SDT(Date_End_List.Item(i)) & "wh~l"

            Next

            sLista &= "`fyax"
            Return sLista & WT_New_Day
        Catch ex As Exception
            ' Covers decoding, connecting and building the output; the connection is disposed only
            ' if it was created.
            PRIRELOR.Wrong_Code.Report_Error(ex.Message, "Event_Log__By_Tech_ID__E2E")
            If sscConnection IsNot Nothing Then sscConnection.Dispose()
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Keys three same-indexed lists by dt's short date string. A new date appends dt as both start
    ''' and end; a known date moves its start earlier or its end later. Example: 09:00, 08:00 and
    ''' 17:00 on one date leave start 08:00 and end 17:00.
    ''' </summary>
    Private Shared Sub Date_Time_Tracker(ByVal dt As Date, ByRef Start_Dates As List(Of Date), ByRef End_Dates As List(Of Date), ByRef Date_List As List(Of String))

        ' look into the date list

        If Date_List.Contains(dt.ToShortDateString) Then

            ' We've seen this date before!
            For i1 As Integer = 0 To Date_List.Count - 1
                If Date_List.Item(i1) = dt.ToShortDateString Then
                    If DateTime.Compare(Start_Dates.Item(i1), dt) > 0 Then
                        Start_Dates.Item(i1) = dt
                    End If
                    If DateTime.Compare(End_Dates.Item(i1), dt) < 0 Then
                        End_Dates.Item(i1) = dt
                    End If
                    Exit For
                End If
            Next

        Else

            ' First time seeing this date!
            Date_List.Add(dt.ToShortDateString)
            Start_Dates.Add(dt)
            End_Dates.Add(dt)

        End If
    End Sub

End Class
