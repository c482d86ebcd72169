Imports WelroTra.PRIRELOR.Location
Imports WelroTra.PRIRELOR.Personnel
Imports WelroTra.PRIRELOR.Scheduling.Shifts

Namespace PRIRELOR
Partial Public Class Scheduling
    Public Class Schedule__Detail
        Private Const key_mid As String = "S12q"
        Private Const key_end As String = "A<N6_"

        Public Schedule_ID As Guid
        Public MA_ID As Long
        Public Title As String
        Public Activated As Boolean
        Public DT_Start As Date
        Public DT_End As Date
        Public Target_Locations As String
        Public Deleted_By As String
        Public Last_Updated As Date
        Public is_Updating As Boolean = False
        Public Repeat_Mode As Repeat_Modes
        ''' <summary>
        ''' Not part of Compile's output.
        ''' </summary>
        Public Shifts_List As New List(Of Shift__Detail)

        ''' <summary>
        ''' Compile stores these as their numbers 0 to 3, so reordering the members changes the
        ''' meaning of stored schedules.
        ''' </summary>
        Enum Repeat_Modes
            No_Repat
            Weekly
            Every_Other_Week
            Every_Four_Weeks
        End Enum

        ''' <summary>
        ''' Writes the fields in a fixed order, each followed by key_mid, then one key_end.
        ''' Activated becomes True or False text, dates go through Date_TS.get_SDT, and Repeat_Mode
        ''' becomes its number. No field may contain either key.
        ''' </summary>
        Public Function Compile() As String
            Compile = ""
            Compile += Schedule_ID.ToString & key_mid
            Compile += MA_ID & key_mid
            Compile += Title & key_mid
            Compile += Activated & key_mid
            Compile += Date_TS.get_SDT(DT_Start) & key_mid
            Compile += Date_TS.get_SDT(DT_End) & key_mid
            Compile += Target_Locations & key_mid
            Compile += Deleted_By & key_mid
            Compile += Date_TS.get_SDT(Last_Updated) & key_mid
            Compile += Repeat_Mode & key_mid

            Compile += key_end
        End Function
        ''' <summary>
        ''' Reads the fields in exactly the order Compile writes them, so the two methods must be
        ''' changed together.
        ''' </summary>
        Public Sub DeCompile(ByRef sBlock As String)
            Dim sHeader As String = Cut(sBlock, key_end)

            Schedule_ID = sGuid(Cut(sHeader, key_mid))
            MA_ID = sLong(Cut(sHeader, key_mid))
            Title = Cut(sHeader, key_mid)
            Activated = sBool(Cut(sHeader, key_mid))
            DT_Start = Date_TS.set_SDT(Cut(sHeader, key_mid))
            DT_End = Date_TS.set_SDT(Cut(sHeader, key_mid))
            Target_Locations = Cut(sHeader, key_mid)
            Deleted_By = Cut(sHeader, key_mid)
            Last_Updated = Date_TS.set_SDT(Cut(sHeader, key_mid))
            ' A number outside the enum is kept as it is; get_First_Day then treats it as weekly
            ' and get_Repeat_Mode returns an empty string.
            Repeat_Mode = sInt(Cut(sHeader, key_mid))
        End Sub

        ''' <summary>
        ''' Steps from DT_Start by the period length until it passes Now, then backs off one step.
        ''' Example: weekly, start on day 1, Now on day 16: d goes 1, 8, 15, 22, and day 15 is
        ''' returned. If DT_Start is later than Now, the loop never runs and the result is one
        ''' period before DT_Start.
        ''' </summary>
        Function get_First_Day() As Date
            Dim dInc As Integer
            Select Case Repeat_Mode
                Case Repeat_Modes.No_Repat
                    Return DT_Start
                Case Repeat_Modes.Weekly
                    dInc = 7
                Case Repeat_Modes.Every_Other_Week
                    dInc = 14
                Case Repeat_Modes.Every_Four_Weeks
                    dInc = 28
                Case Else
                    dInc = 7
            End Select

            Dim d As Date = DT_Start

            Do Until d > Now
                d = d.AddDays(dInc)
            Loop

            Return d.AddDays(-dInc)
        End Function
        Function First_Day() As Date
            Return get_First_Day()
        End Function
        ''' <summary>
        ''' Shift_Comp orders by title, then start weekday with Sunday (0) first, then start time.
        ''' </summary>
        Friend Sub Sort_List()
            Shifts_List.Sort(New Shift_Comp)
        End Sub

        ''' <summary>
        ''' An empty list means every location. Ids that no longer resolve are skipped, so a list
        ''' holding only unknown ids gives an empty string rather than All Locations. Example:
        ''' 12*34* gives the two full names joined by a comma and a space.
        ''' </summary>
        Friend Function get_Target_Locations() As String
            If String.IsNullOrEmpty(Target_Locations) Then Return "All Locations"

            Dim Loc As Location__Detail
            Dim sList As String = ""
            Dim sBlock As String = Target_Locations
            Do Until String.IsNullOrEmpty(sBlock)
                Loc = Locations.Get_Location(sLong(Cut(sBlock, "*")))

                If Not IsNothing(Loc) Then sList += Loc.Loc_Name__Full() & ", "
            Loop

            If String.IsNullOrEmpty(sList) Then Return ""
            Return sList.Substring(0, sList.Length - 2).Trim
        End Function
        ''' <summary>
        ''' Each id is followed by a star, so 12 and 34 become 12*34*; an empty list gives an empty
        ''' string.
        ''' </summary>
        Friend Sub set_Target_Locations(LocList As List(Of Long))
            Dim sTarget_Location As String = ""

            For Each l As Long In LocList
                sTarget_Location += l.ToString & "*"
            Next

            Target_Locations = sTarget_Location
        End Sub
        ''' <summary>
        ''' For each technician, a clock walks forward day by day through their shifts in
        ''' Monday-to-Sunday order. Days before a shift's start day are recorded whole as off, and
        ''' the part of the start day before the shift is recorded as off. The clock then jumps to
        ''' one second after the shift ends. Off ranges end at 23:59:59.998 to stay inside their
        ''' day.
        ''' </summary>
        Friend Function Collect_OffShift() As List(Of Shift_Breakdown__Detail)
            Collect_OffShift = New List(Of Shift_Breakdown__Detail)

            ' Distinct technicians in list order; disabled shifts count here, although get_Shifts
            ' later leaves them out.
            Dim Techs As New List(Of String)
            For Each s As Shift__Detail In Shifts_List
                If Not String.IsNullOrEmpty(s.Tech_Assigned) Then
                    If Not Techs.Contains(s.Tech_Assigned) Then Techs.Add(s.Tech_Assigned)
                End If
            Next

            Dim latest As Shift__Detail
            Dim db As Shift_Breakdown__Detail
            Dim dtClock As Date
            Dim dtCutoff As Date
            Dim shifts As List(Of Shift__Detail)
            latest = New Shift__Detail
            Dim nextStart As Date
            Dim Wks As Integer

            nextStart = get_First_Day()
            ' swks is the number of weeks walked and dayinc the number of extra weeks skipped
            ' after each one. Example: Every_Other_Week walks 4 weeks with 7 days skipped after
            ' each, so it spans 8 calendar weeks; an unlisted mode keeps the weekly values.
            Dim swks As Integer = 4
            Dim dayinc As Integer = 0

            Select Case Repeat_Mode
                Case Repeat_Modes.No_Repat : swks = 1
                Case Repeat_Modes.Weekly : dayinc = 0
                Case Repeat_Modes.Every_Other_Week : dayinc = 1
                Case Repeat_Modes.Every_Four_Weeks : dayinc = 3
            End Select

            For Each t As String In Techs
                shifts = get_Shifts(t)
                ' Monday-first order lets the clock move only forward through the week.
                shifts.Sort(New Shift_Newest)
                db = New Shift_Breakdown__Detail()
                db.Tech = t
                dtClock = nextStart.AddSeconds(1)

                For Wks = 1 To swks
                    For Each latest In shifts

                        ' Each pass that is not on the shift's start weekday records the rest of
                        ' that day as off and moves to 00:00:01 on the next day.
                        Do
                            ' On the start day the clock is either inside the shift, with no gap
                            ' recorded, or before it, with a gap up to one second before the
                            ' start. In both cases the clock moves past the shift's end and leaves
                            ' the Do.
                            If latest.Sch_Start_DoW = CType(dtClock.DayOfWeek, Integer) Then
                                'On day of occurence
                                If latest.is_Between(dtClock) Then

                                    If latest.Sch_End_DoW = CType(dtClock.DayOfWeek, Integer) Then 'and it's in the same day
                                        'day is filled
                                        dtClock = New Date(dtClock.Year, dtClock.Month, dtClock.Day, latest.Sch_End_Time.Hours, latest.Sch_End_Time.Minutes, latest.Sch_End_Time.Seconds, 0).AddSeconds(1)
                                    Else
                                        'day is filled
                                        dtClock = New Date(dtClock.Year, dtClock.Month, dtClock.Day, latest.Sch_End_Time.Hours, latest.Sch_End_Time.Minutes, latest.Sch_End_Time.Seconds, 0).AddSeconds(1)
                                        ' Only a single day is added, whatever the end weekday is.
                                        dtClock = dtClock.AddDays(1)
                                    End If
                                    Exit Do
                                Else
                                    ' Example: clock at Tue 00:00:01 and shift Tue 08:00 to 16:00
                                    ' give an off range from 00:00:01 to 07:59:59, and the clock
                                    ' moves to 16:00:01.
                                    dtCutoff = New Date(dtClock.Year, dtClock.Month, dtClock.Day, latest.Sch_Start_Time.Hours, latest.Sch_Start_Time.Minutes, latest.Sch_Start_Time.Seconds, 0)
                                    dtCutoff = dtCutoff.AddSeconds(-1)
                                    db.Shifts.Add(New Shift_Breakdown__Date_Range(dtClock, dtCutoff)) 'off shift for not started

                                    If latest.Sch_End_DoW = CType(dtClock.DayOfWeek, Integer) Then
                                        dtClock = New Date(dtClock.Year, dtClock.Month, dtClock.Day, latest.Sch_End_Time.Hours, latest.Sch_End_Time.Minutes, latest.Sch_End_Time.Seconds, 0)
                                        dtClock = dtClock.AddSeconds(1)
                                    Else
                                        dtClock = New Date(dtClock.Year, dtClock.Month, dtClock.Day, latest.Sch_End_Time.Hours, latest.Sch_End_Time.Minutes, latest.Sch_End_Time.Seconds, 0)
                                        dtClock = dtClock.AddSeconds(1).AddDays(1)
                                    End If
                                    Exit Do

                                End If

                            Else
                                'Not on same day
                                db.Shifts.Add(New Shift_Breakdown__Date_Range(dtClock, New Date(dtClock.Year, dtClock.Month, dtClock.Day, 23, 59, 59, 998))) 'off shift
                                dtClock = New Date(dtClock.Year, dtClock.Month, dtClock.Day, 0, 0, 1, 0)
                                dtClock = dtClock.AddDays(1)
                            End If
                        Loop
                    Next

                    ' latest still holds the week's last shift from the For Each. If the clock
                    ' sits on that shift's end weekday, the rest of that day is recorded as off.
                    If dtClock.DayOfWeek = latest.Sch_End_DoW Then
                        'day is filled
                        dtClock = New Date(dtClock.Year, dtClock.Month, dtClock.Day, latest.Sch_End_Time.Hours, latest.Sch_End_Time.Minutes, latest.Sch_End_Time.Seconds, 0).AddSeconds(1)
                        db.Shifts.Add(New Shift_Breakdown__Date_Range(dtClock, New Date(dtClock.Year, dtClock.Month, dtClock.Day, 23, 59, 59, 998)))
                        dtClock = New Date(dtClock.Year, dtClock.Month, dtClock.Day, 0, 0, 1, 0)
                        dtClock = dtClock.AddDays(1)
                    Else
                        Select Case dtClock.DayOfWeek
                            Case Else

                        End Select
                    End If

                    ' A Monday clock is only reset to 00:00:01.
                    If dtClock.DayOfWeek = DayOfWeek.Sunday Then
                        'sunday is start of week
                        db.Shifts.Add(New Shift_Breakdown__Date_Range(dtClock, New Date(dtClock.Year, dtClock.Month, dtClock.Day, 23, 59, 59, 998)))
                        dtClock = New Date(dtClock.Year, dtClock.Month, dtClock.Day, 0, 0, 1, 0)
                        dtClock = dtClock.AddDays(1)

                    ElseIf dtClock.DayOfWeek = DayOfWeek.Monday Then
                        dtClock = New Date(dtClock.Year, dtClock.Month, dtClock.Day, 0, 0, 1, 0)
                    End If

                    ' Skips the idle weeks of the repeat: 0, 7 or 21 days.
                    dtClock = dtClock.AddDays(7 * dayinc)
                Next

                Collect_OffShift.Add(db)
            Next

        End Function
        ''' <summary>
        ''' Any other text leaves Repeat_Mode unchanged.
        ''' </summary>
        Friend Sub set_Repeat_Mode(text As String)
            Select Case text
                Case "No Repeat" : Repeat_Mode = Repeat_Modes.No_Repat
                Case "Weekly" : Repeat_Mode = Repeat_Modes.Weekly
                Case "Every Other Week" : Repeat_Mode = Repeat_Modes.Every_Other_Week
                Case "Every Four Weeks" : Repeat_Mode = Repeat_Modes.Every_Four_Weeks
                Case Else
            End Select
        End Sub
        Friend Function get_Repeat_Mode() As String
            Select Case Repeat_Mode
                Case Repeat_Modes.No_Repat : Return "No Repeat"
                Case Repeat_Modes.Every_Four_Weeks : Return "Every Four Weeks"
                Case Repeat_Modes.Every_Other_Week : Return "Every Other Week"
                Case Repeat_Modes.Weekly : Return "Weekly"
            End Select
            Return ""
        End Function
        ''' <summary>
        ''' Enabled shifts whose Tech_Assigned equals tech, kept in Shifts_List order.
        ''' </summary>
        Private Function get_Shifts(tech As String) As List(Of Shift__Detail)
            get_Shifts = New List(Of Shift__Detail)

            For Each s As Shift__Detail In Shifts_List
                If s.is_Disabled Then Continue For

                If s.Tech_Assigned = tech Then get_Shifts.Add(s)
            Next

        End Function

        Public Class Shift_Breakdown__Detail
            Public Tech As String
            Public Shifts As New List(Of Shift_Breakdown__Date_Range)
        End Class
        ''' <summary>
        ''' DT_Znd holds the last moment of the range, such as one second before a shift starts or
        ''' 23:59:59.998. The parameterless constructor leaves both fields at the default Date.
        ''' </summary>
        Public Class Shift_Breakdown__Date_Range
            Public DT_Start As Date
            Public DT_Znd As Date
            Public Sub New()

            End Sub
            Public Sub New(dtStart As Date, dtEnd As Date)
                DT_Start = dtStart
                DT_Znd = dtEnd
            End Sub
        End Class
    End Class

    Class Shift_Comp
        Implements IComparer(Of Shift__Detail)

        Public Function Compare(x As Shift__Detail, y As Shift__Detail) As Integer Implements IComparer(Of Shift__Detail).Compare
            Dim c As Integer = String.Compare(x.Title, y.Title)

            If c = 0 Then
                c = x.Sch_Start_DoW.CompareTo(y.Sch_Start_DoW)

                If c = 0 Then
                    Return TimeSpan.Compare(x.Sch_Start_Time, y.Sch_Start_Time)
                End If

                Return c
            End If

            Return c
        End Function
    End Class
    ''' <summary>
    ''' Sunday (0) is moved to 7 so the week runs Monday to Sunday; e.g. a Sunday 06:00 shift sorts
    ''' after a Saturday 22:00 one.
    ''' </summary>
    Class Shift_Newest
        Implements IComparer(Of Shift__Detail)

        Public Function Compare(x As Shift__Detail, y As Shift__Detail) As Integer Implements IComparer(Of Shift__Detail).Compare
            Dim xDay = x.Sch_Start_DoW
            Dim yDay = y.Sch_Start_DoW

            If xDay = 0 Then xDay = 7
            If yDay = 0 Then yDay = 7

            Dim c As Integer = xDay.CompareTo(yDay)

            If c = 0 Then
                Return TimeSpan.Compare(x.Sch_Start_Time, y.Sch_Start_Time)
            End If

            Return c

        End Function
    End Class
End Class
End Namespace
