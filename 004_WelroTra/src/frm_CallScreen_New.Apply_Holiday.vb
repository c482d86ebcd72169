Imports System.Net.WebRequestMethods
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization.Json
Imports System.Web.Script.Serialization
Imports Janus.Windows.ButtonBar
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient
Imports System.Timers
Imports LiveCharts
Imports Microsoft.Maps.MapControl.WPF
Imports Microsoft.VisualBasic.FileIO
Imports Newtonsoft.Json
Imports System.Drawing.Printing
Imports System.Xml.Serialization

Partial Public Class frm_CallScreen_New
    Inherits System.Windows.Forms.Form

#Region "DECLARATIONS"


#End Region


#Region "PROCEDURES"
    ''' <summary>
    ''' Returns the surcharge for the first enabled holiday slot whose date and hour window match
    ''' the branch's local time, or 0 when none match. Each index of cExtra, dStart and dEnd stands
    ''' for one fixed holiday, set by the Select Case below. If two slots match at the same moment,
    ''' the lower index wins.
    ''' </summary>
    Private Function Refresh__Screen_Apply_Holiday() As Decimal
        ' dTemp_Date is computed once, before the loop, so every slot is tested against the same
        ' instant. A call that runs across an hour boundary still sees a single hour.
        Dim dTemp_Date As Date
        ' Byte caps the loop index at 255. If cExtra's upper bound ever goes past 255,
        ' incrementing the index raises an OverflowException.
        Dim iCount As Byte


        ' The order matters here: shift back to Eastern first, then apply the branch's own offset.
        ' For example, with Time_Zone 2 and TimeAdj -1, 15:00 on this machine becomes 13:00
        ' Eastern and then 12:00 at the branch. Near midnight the shift can move the date by a
        ' day, and that changes which holiday matches.
        dTemp_Date = Now.AddHours(-My_Settings.Time_Zone) 'Use Eastern Time as "holiday standard" then increment to local time
        ' TimeAdj is added as hours without any range check. An offset of 24 or more moves the
        ' date by at least one whole day before any holiday test runs.
        dTemp_Date = dTemp_Date.AddHours(Selected_Location.TimeAdj)

        'upon time zone selection
        For iCount = 1 To cExtra.GetUpperBound(0)
            ' A rate of zero or less leaves that holiday switched off, so it is never checked.
            ' Index 0 is never read, because the loop starts at 1.
            If cExtra(iCount) > 0 Then
                ' Only indices 1 through 11 have a Case. If cExtra has more slots than that, the
                ' extra indices pass through this Select with nothing matched, and their rates are
                ' never returned.
                Select Case iCount
                    Case 1
                        ' Slot 1 fires on the day before Easter, since the local date plus one day
                        ' must be Easter itself.
                        If IDSS.Date_TS.Is_Easter(dTemp_Date.AddDays(1)) Then
                            ' Only whole hours are compared, and both ends are inclusive. A window
                            ' of 08:30 to 17:15 matches from 08:00 through 17:59. A window whose
                            ' end hour is earlier than its start hour, such as 18 to 6, never
                            ' matches, so a window cannot run past midnight. dStart and dEnd must
                            ' have an entry at every index cExtra has, or this line throws an
                            ' IndexOutOfRangeException.
                            If dTemp_Date.Hour >= dStart(iCount).Hour And dTemp_Date.Hour <= dEnd(iCount).Hour Then
                                ' Assigning to the function name and then exiting returns this
                                ' slot's rate right away, so later slots are never checked.
                                Refresh__Screen_Apply_Holiday = cExtra(iCount)
                                Exit Function
                            End If
                        End If
                    Case 2
                        ' Slot 2 is Easter Sunday itself, checked against the branch's local date.
                        If IDSS.Date_TS.Is_Easter(dTemp_Date) Then
                            ' Both hour comparisons are joined with And rather than AndAlso, so
                            ' both sides are always evaluated. Neither side has side effects, so
                            ' the result is the same either way.
                            If dTemp_Date.Hour >= dStart(iCount).Hour And dTemp_Date.Hour <= dEnd(iCount).Hour Then
                                Refresh__Screen_Apply_Holiday = cExtra(iCount)
                                Exit Function
                            End If
                        End If
                    Case 3
                        ' Slot 3 is a fixed calendar date. When it falls on a weekend, no other
                        ' day is matched in its place. The same holds for slots 5 through 8.
                        If dTemp_Date.Month = 7 And dTemp_Date.Day = 4 Then
                            If dTemp_Date.Hour >= dStart(iCount).Hour And dTemp_Date.Hour <= dEnd(iCount).Hour Then
                                Refresh__Screen_Apply_Holiday = cExtra(iCount)
                                Exit Function
                            End If
                        End If
                    Case 4
                        ' Only November dates reach the Thanksgiving check.
                        If dTemp_Date.Month = 11 Then
                            ' When the helper returns True for a November date, the slot's hour
                            ' window must still pass before cExtra(4) is returned. If it fails,
                            ' the loop goes on to slot 5.
                            If IDSS.Date_TS.Is_Thanksgiving(dTemp_Date) Then
                                If dTemp_Date.Hour >= dStart(iCount).Hour And dTemp_Date.Hour <= dEnd(iCount).Hour Then
                                    Refresh__Screen_Apply_Holiday = cExtra(iCount)
                                    Exit Function
                                End If
                            End If
                        End If
                    ' Slots 5 and 6 carry separate rates and separate hour windows. For example,
                    ' 23:30 local time on December 24 can only match slot 5, and 00:30 on December
                    ' 25 can only match slot 6.
                    Case 5
                        ' Slot 5 is December 24.
                        If dTemp_Date.Month = 12 And dTemp_Date.Day = 24 Then
                            If dTemp_Date.Hour >= dStart(iCount).Hour And dTemp_Date.Hour <= dEnd(iCount).Hour Then
                                Refresh__Screen_Apply_Holiday = cExtra(iCount)
                                Exit Function
                            End If
                        End If
                    Case 6
                        ' Slot 6 is December 25.
                        If dTemp_Date.Month = 12 And dTemp_Date.Day = 25 Then
                            If dTemp_Date.Hour >= dStart(iCount).Hour And dTemp_Date.Hour <= dEnd(iCount).Hour Then
                                Refresh__Screen_Apply_Holiday = cExtra(iCount)
                                Exit Function
                            End If
                        End If
                    Case 7
                        ' Slot 7 is December 31. Its hour window applies only to that date, so
                        ' hours after midnight fall under slot 8 instead.
                        If dTemp_Date.Month = 12 And dTemp_Date.Day = 31 Then
                            If dTemp_Date.Hour >= dStart(iCount).Hour And dTemp_Date.Hour <= dEnd(iCount).Hour Then
                                Refresh__Screen_Apply_Holiday = cExtra(iCount)
                                Exit Function
                            End If
                        End If
                    ' Neither window can cross midnight, so slots 7 and 8 together cover the whole
                    ' turn of the year only when slot 7's end hour is 23 and slot 8's start hour
                    ' is 0.
                    Case 8
                        ' Slot 8 is January 1.
                        If dTemp_Date.Month = 1 And dTemp_Date.Day = 1 Then
                            If dTemp_Date.Hour >= dStart(iCount).Hour And dTemp_Date.Hour <= dEnd(iCount).Hour Then
                                Refresh__Screen_Apply_Holiday = cExtra(iCount)
                                Exit Function
                            End If
                        End If
                    Case 9
                        ' Slot 9 has no month pre-filter, so every date goes to the helper.
                        If IDSS.Date_TS.Is_MardiGras(dTemp_Date) Then
                            ' The hour window works the same way as in the other slots: whole
                            ' hours, inclusive at both ends, compared on the branch-local time.
                            If dTemp_Date.Hour >= dStart(iCount).Hour And dTemp_Date.Hour <= dEnd(iCount).Hour Then
                                Refresh__Screen_Apply_Holiday = cExtra(iCount)
                                Exit Function
                            End If
                        End If
                    Case 10
                        ' Only September dates reach the Labor Day check.
                        If dTemp_Date.Month = 9 Then
                            ' Slot 10 is tested only after slots 1 through 9 have failed for this
                            ' instant. A September date that also satisfied an earlier enabled
                            ' slot would return that slot's rate instead.
                            If IDSS.Date_TS.Is_Laborday(dTemp_Date) Then
                                If dTemp_Date.Hour >= dStart(iCount).Hour And dTemp_Date.Hour <= dEnd(iCount).Hour Then
                                    Refresh__Screen_Apply_Holiday = cExtra(iCount)
                                    Exit Function
                                End If
                            End If
                        End If
                    Case 11
                        ' Only January dates reach the MLK Day check.
                        If dTemp_Date.Month = 1 Then
                            ' Slots 8 and 11 both look at January dates. Each is tested on its
                            ' own, with its own rate and hour window, against the same
                            ' branch-local instant.
                            If IDSS.Date_TS.Is_MLKDay(dTemp_Date) Then
                                If dTemp_Date.Hour >= dStart(iCount).Hour And dTemp_Date.Hour <= dEnd(iCount).Hour Then
                                    Refresh__Screen_Apply_Holiday = cExtra(iCount)
                                    Exit Function
                                End If
                            End If
                        End If
                End Select
            End If
        Next

        'New for 2023 ..... - Merge
        If Now.Month <> 14 Then
            ' No configured slot matched, so the surcharge is 0. DateTime.Month only runs from 1
            ' to 12, so the Else branch below is never taken and every call that gets past the
            ' loop ends here.
            Refresh__Screen_Apply_Holiday = 0
            Exit Function
        Else
            'Fallback holiday    - means not paid DDA
            If Now.Month = 9 Then
                ' Inside this Else branch, day and hour come straight from Now, which is the
                ' machine clock. Neither Time_Zone nor TimeAdj is applied, except at the few
                ' checks that add TimeAdj themselves.
                If Now.Day = 2 Then
                    'Labor day  rules for Fallback Holidays
                    Select Case Selected_Location.Loc_Name
                        ' Loc_Name is matched as a whole string against each listed name. A name
                        ' that is not listed drops out of the Select and goes on to the later
                        ' checks. When nothing assigns a value, the function returns its default
                        ' of 0.
                        Case "Greeley", "Cheyenne", "Fort Collins"
                            ' The colon puts the assignment and Exit Function on one line. This
                            ' behaves the same as writing them on two lines.
                            Refresh__Screen_Apply_Holiday = 10 : Exit Function
                        Case "Houston"
                            Refresh__Screen_Apply_Holiday = 5 : Exit Function
                    End Select
                End If
                ' Colorado Springs is tested before the Select on the same day. At shifted hour 6
                ' or earlier it does not match, and because it is not listed in the Select below,
                ' it gets no surcharge on day 3.
                If Now.Day = 3 Then
                    If Selected_Location.Loc_Name = "Colorado Springs" Then
                        ' Only TimeAdj is added here, not the Time_Zone step used for dTemp_Date.
                        ' With TimeAdj -2, 08:00 on the machine becomes hour 6, which fails the
                        ' test; 09:00 becomes hour 7 and returns 10.
                        If Now.AddHours(Selected_Location.TimeAdj).Hour > 6 Then
                            Refresh__Screen_Apply_Holiday = 10
                            Exit Function
                        End If
                    End If
                    Select Case Selected_Location.Loc_Name
                        Case "Greeley", "Cheyenne", "Fort Collins"
                            Refresh__Screen_Apply_Holiday = 10 : Exit Function
                        Case "Houston", "Seattle", "Tacoma"
                            Refresh__Screen_Apply_Holiday = 5 : Exit Function
                    End Select
                End If
                ' Two Case arms here both return 10. A Select takes the first arm that lists the
                ' name, so moving a name between arms only matters if the rates differ.
                If Now.Day = 4 Then
                    Select Case Selected_Location.Loc_Name
                        Case "Colorado Springs", "Greeley", "Cheyenne", "Fort Collins", "Houston"
                            Refresh__Screen_Apply_Holiday = 10 : Exit Function
                        Case "Memphis", "East St Tammany", "West St Tammany"
                            Refresh__Screen_Apply_Holiday = 5 : Exit Function
                        Case "Orange County"
                            Refresh__Screen_Apply_Holiday = 20 : Exit Function
                        Case "Seattle", "Tacoma", "New Orleans", "Baton Rouge"
                            Refresh__Screen_Apply_Holiday = 10 : Exit Function
                    End Select
                End If
                If Now.Day = 5 Then
                    Select Case Selected_Location.Loc_Name
                        Case "Colorado Springs", "Seattle", "Tacoma"
                            ' The day test reads the unshifted machine date, while the hour test
                            ' reads the shifted one. With TimeAdj +2, 23:00 on the machine on day
                            ' 5 gives shifted hour 1, which is under 7, so it returns 10.
                            If Now.AddHours(Selected_Location.TimeAdj).Hour < 7 Then
                                Refresh__Screen_Apply_Holiday = 10 : Exit Function
                            End If
                    End Select
                End If
            End If
            ' Any July day other than the 4th returns 0 at once. July calls therefore never reach
            ' the December, January, November or April blocks below.
            If Now.Month = 7 Then
                If Now.Day <> 4 Then
                    Refresh__Screen_Apply_Holiday = 0 : Exit Function
                Else
                    ' The TAMMANY test runs on the upper-cased name, so any location whose name
                    ' contains that text, in any letter case, gets 5. This happens before the
                    ' exact-name Select is consulted.
                    If Selected_Location.Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then
                        Refresh__Screen_Apply_Holiday = 5 : Exit Function
                    End If
                    ' These names must match exactly. Each listed name here returns 10, except
                    ' Lafayette at 5 and Houston at 20.
                    Select Case Selected_Location.Loc_Name
                        Case "Kansas City, MO", "Kansas City, KS"
                            Refresh__Screen_Apply_Holiday = 10 : Exit Function
                        Case "Lafayette Locksmith", "Riverside County", "Baton Rouge", "New Orleans", "Boston"
                            Refresh__Screen_Apply_Holiday = 10 : Exit Function
                        Case "Lafayette"
                            Refresh__Screen_Apply_Holiday = 5 : Exit Function
                        Case "Atlanta"
                            Refresh__Screen_Apply_Holiday = 10 : Exit Function
                        Case "Las Vegas", "Dayton", "Knoxville", "Placer", "Sacramento"
                            Refresh__Screen_Apply_Holiday = 10 : Exit Function
                        Case "Houston"
                            Refresh__Screen_Apply_Holiday = 20 : Exit Function
                    End Select
                End If
            End If
            ' This is an ElseIf chain, so only the first true condition returns. The TAMMANY tests
            ' come first, which means a name containing that text is never given the per-name
            ' rates further down.
            If Now.Month = 12 Then
                'New Years Holiday
                If Now.Day = 24 And Now.Hour > 17 And Selected_Location.Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 25 And Selected_Location.Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 31 And Now.Hour > 17 And Selected_Location.Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 24 And Selected_Location.Loc_Name = "Sacramento" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 24 And Selected_Location.Loc_Name = "Placer" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 25 And Selected_Location.Loc_Name = "Sacramento" Then
                    Refresh__Screen_Apply_Holiday = 15 : Exit Function
                ElseIf Now.Day = 25 And Selected_Location.Loc_Name = "Placer" Then
                    Refresh__Screen_Apply_Holiday = 15 : Exit Function
                ElseIf Now.Day = 31 And Selected_Location.Loc_Name = "Sacramento" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 31 And Selected_Location.Loc_Name = "Placer" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 24 And Now.Hour > 4 And Selected_Location.Loc_Name = "Dayton" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 25 And Selected_Location.Loc_Name = "Dayton" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 26 And Now.Hour < 12 And Selected_Location.Loc_Name = "Dayton" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 31 And Now.Hour > 4 And Selected_Location.Loc_Name = "Dayton" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 25 And Selected_Location.Loc_Name = "Eugene" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 24 And Now.Hour > 17 And Selected_Location.Loc_Name = "Eugene" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 26 And Now.Hour < 6 And Selected_Location.Loc_Name = "Eugene" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 31 And Now.Hour > 17 And Selected_Location.Loc_Name = "Eugene" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 24 And Selected_Location.Loc_Name = "Dallas" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 25 And Selected_Location.Loc_Name = "Dallas" Then
                    Refresh__Screen_Apply_Holiday = 20 : Exit Function
                ElseIf Now.Day = 31 And Selected_Location.Loc_Name = "Dallas" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 24 And Selected_Location.Loc_Name = "Fort Worth" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 25 And Selected_Location.Loc_Name = "Fort Worth" Then
                    Refresh__Screen_Apply_Holiday = 20 : Exit Function
                ElseIf Now.Day = 31 And Selected_Location.Loc_Name = "Fort Worth" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 25 And Selected_Location.Loc_Name = "Houston" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 24 And Now.Hour > 11 And Selected_Location.Loc_Name = "Lafayette" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 25 And Selected_Location.Loc_Name = "Lafayette" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 31 And Now.Hour > 11 And Selected_Location.Loc_Name = "Lafayette" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 24 Or Now.Day = 25 Or Now.Day = 31 Then
                    Select Case Selected_Location.Loc_Name
                        Case "Cheyenne", "Greeley", "Fort Collins"
                            Refresh__Screen_Apply_Holiday = 20 : Exit Function
                        Case "New Orleans", "Baton Rouge"
                            Refresh__Screen_Apply_Holiday = 10 : Exit Function
                    End Select
                End If
            End If
            ' The January rules are reached only on day 1 of the machine clock. Every other
            ' January day returns 0 at the function's end.
            If Now.Month = 1 Then
                If Now.Day = 1 Then
                    If Now.Day = 1 And Selected_Location.Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then
                        Refresh__Screen_Apply_Holiday = 10 : Exit Function
                    ElseIf Now.Day = 1 And Selected_Location.Loc_Name = "Eugene" Then
                        Refresh__Screen_Apply_Holiday = 10 : Exit Function
                    ElseIf Now.Day = 2 And Now.Hour < 6 And Selected_Location.Loc_Name = "Eugene" Then
                        Refresh__Screen_Apply_Holiday = 10 : Exit Function
                    ElseIf Now.Day = 1 And Selected_Location.Loc_Name = "Dallas" Then
                        Refresh__Screen_Apply_Holiday = 20 : Exit Function
                    ElseIf Now.Day = 1 And Selected_Location.Loc_Name = "Fort Worth" Then
                        Refresh__Screen_Apply_Holiday = 20 : Exit Function
                    ElseIf Now.Day = 1 And Selected_Location.Loc_Name = "Houston" Then
                        Refresh__Screen_Apply_Holiday = 10 : Exit Function
                    Else
                        ' This Select covers names that none of the arms above matched. For
                        ' example, Placer returns 15, Greeley returns 20 and Dayton returns 10.
                        Select Case Selected_Location.Loc_Name
                            Case "Lafayette"
                                Refresh__Screen_Apply_Holiday = 10 : Exit Function
                            Case "Sacramento", "Placer"
                                Refresh__Screen_Apply_Holiday = 15 : Exit Function
                            Case "Cheyenne", "Greeley", "Fort Collins"
                                Refresh__Screen_Apply_Holiday = 20 : Exit Function
                            Case "New Orleans", "Baton Rouge", "Dayton"
                                Refresh__Screen_Apply_Holiday = 10 : Exit Function
                        End Select
                    End If
                End If
            End If
            If Now.Month = 11 Then
                ' The two Eugene tests run before the day-23 filter. They give Eugene a rate from
                ' 20:00 on the 22nd and before 06:00 on the 24th, even though those days otherwise
                ' return 0.
                If Now.Day = 22 And Now.Hour >= 20 And Selected_Location.Loc_Name = "Eugene" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day = 24 And Now.Hour < 6 And Selected_Location.Loc_Name = "Eugene" Then
                    Refresh__Screen_Apply_Holiday = 10 : Exit Function
                ElseIf Now.Day <> 23 Then
                    Refresh__Screen_Apply_Holiday = 0 : Exit Function
                Else
                    If Selected_Location.Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then
                        Refresh__Screen_Apply_Holiday = 10 : Exit Function
                    ElseIf Selected_Location.Loc_Name.ToUpper.IndexOf("NJ -") > -1 Then
                        Refresh__Screen_Apply_Holiday = 25 : Exit Function
                    ElseIf Selected_Location.Loc_Name = "Knoxville" And Now.Hour >= 6 Then
                        Refresh__Screen_Apply_Holiday = 10 : Exit Function
                    Else
                        ' Names listed in this Select must match exactly. Placer and Sacramento
                        ' return 15, Houston returns 5, and the county and Colorado groups return
                        ' 20.
                        Select Case Selected_Location.Loc_Name
                            Case "Daytona"
                                Refresh__Screen_Apply_Holiday = 10 : Exit Function
                            Case "Placer", "Sacramento"
                                Refresh__Screen_Apply_Holiday = 15 : Exit Function
                            Case "Cheyenne", "Greeley", "Fort Collins", "Montgomery County", "Riverside County"
                                Refresh__Screen_Apply_Holiday = 20 : Exit Function
                            Case "Indianapolis", "Eugene", "Lafayette", "Lafayette Locksmith", "New Orleans", "Baton Rouge"
                                Refresh__Screen_Apply_Holiday = 10 : Exit Function
                            Case "Houston"
                                Refresh__Screen_Apply_Holiday = 5 : Exit Function
                            Case "Oakland County", "Orange County"
                                Refresh__Screen_Apply_Holiday = 20 : Exit Function
                            Case "Seattle", "Tacoma", "Las Vegas", "Atlanta", "Kansas City, MO", "Kansas City, KS"
                                Refresh__Screen_Apply_Holiday = 10 : Exit Function
                        End Select
                    End If
                End If
            End If
            ' April is the last block tested. A call that reaches this point with any other month
            ' ends with the default 0.
            If Now.Month = 4 Then
                ' This branch sets 0 but does not exit. Since nothing follows the April block, the
                ' function still returns 0.
                If Now.Day <> 16 Then
                    Refresh__Screen_Apply_Holiday = 0
                Else
                    ' On the 16th, the TAMMANY substring test runs before the exact-name Select,
                    ' in the same way as in the July and November blocks.
                    If Selected_Location.Loc_Name.ToUpper.IndexOf("TAMMANY") > -1 Then
                        Refresh__Screen_Apply_Holiday = 10 : Exit Function
                    Else
                        ' Houston, Placer and Sacramento return 20 on this day, and every other
                        ' listed name returns 10. An unlisted name leaves the return value at its
                        ' default of 0.
                        Select Case Selected_Location.Loc_Name
                            Case "Lafayette", "Lafayette Locksmith", "Boston", "New Orleans", "Baton Rouge", "Las Vegas"
                                Refresh__Screen_Apply_Holiday = 10 : Exit Function
                            Case "Houston"
                                Refresh__Screen_Apply_Holiday = 20 : Exit Function
                            Case "Knoxville", "Dayton"
                                Refresh__Screen_Apply_Holiday = 10 : Exit Function
                            Case "Placer", "Sacramento"
                                Refresh__Screen_Apply_Holiday = 20 : Exit Function
                            Case "Kansas City, MO", "Kansas City, KS"
                                Refresh__Screen_Apply_Holiday = 10 : Exit Function
                        End Select
                    End If
                End If
            End If


        End If
    End Function

#End Region

End Class
